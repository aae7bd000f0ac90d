' Build, start and the stand-in card: the program opens on its main screen.
Public Class StartTests
    <Fact> Public Sub OpensOnTheStandInCardWithItsReadings()
        Ui.Run(Sub()
                   ' These settings replace NewFolder's defaults of 4.8 and 2.5; the checks below
                   ' expect 3.1 V to show as 1500.0 and 2.73 V to show as 27.3.
                   Dim f = Ui.Start(Ui.NewFolder("AI0=3.1", "AI4=2.73"))
                   Ui.Pump(1500)
                   Assert.Contains("PCI-1711", f.ToolStripStatusLabel2.Text)
                   Assert.Equal("1500.0", f.Main_Text3.Text)
                   Assert.Equal("27.3", f.Main_Text7.Text)
                   Assert.Equal("POWER SUPPLY OK", f.Main_Text25.Text)
                   Assert.Equal("INTERLOCK ACTIVE", f.Main_Text26.Text)
                   ' Rewrites CardSim.ini mid-run, and Until allows 10 seconds for the reading to
                   ' follow, with 2.1 V expected to show as 1000.0.
                   Ui.Card("AI0", "2.1")
                   Ui.Until(Function() f.Main_Text3.Text = "1000.0", 10, "pressure follows the setting")
               End Sub)
    End Sub

    <Fact> Public Sub WarmUpCountsDownAndClickingSkipsIt()
        Ui.Run(Sub()
                   Dim f = Ui.Start(Ui.NewFolder())
                   ' Both conditions are needed so the disabled-START check below falls inside a
                   ' warm-up that is still counting.
                   Ui.Until(Function() f.Main_Text14.Visible And Val(f.Main_Text14.Text) > 0, 10, "countdown")
                   Assert.False(f.Main_Cmd2Start.Enabled)
                   Ui.WarmUp()
                   Assert.Equal("Thyratron Warm Up Completed", f.Main_Text8.Text)
               End Sub)
    End Sub

    ' Const V is the mode in use: the SET slider takes the type's 11 to 15 kV.
    <Fact> Public Sub StartSelectsConstVoltageWithItsLimits()
        Ui.Run(Sub()
                   Dim f = Ui.Start(Ui.NewFolder())
                   Assert.True(f.Main_Option2.Checked)
                   Assert.Equal("13.00", f.Main_Text11.Text)
                   ' The slider counts hundredths of a kV, so 1100 to 1500 spans 11 to 15 kV.
                   Assert.Equal(1100, f.Main_Slider1.Minimum)
                   Assert.Equal(1500, f.Main_Slider1.Maximum)
                   f.Main_Option1.PerformClick()
                   Assert.Equal(1, f.LaserMode)
                   f.Main_Option2.PerformClick()
                   Assert.Equal(0, f.LaserMode)
               End Sub)
    End Sub

    ' Standard system: each speed button sets its blower speed on port 0, bits 2 and 3.
    <Fact> Public Sub BlowerSpeedButtonsShowAndSetTheSpeed()
        Ui.Run(Sub()
                   Dim f = Ui.Start(Ui.NewFolder())
                   Dim buttons = {f.Main_Shape8, f.Main_Shape9, f.Main_Shape10}
                   For speed = 1 To 3
                       Assert.True(buttons(speed - 1).Visible)
                       Ui.Fire(buttons(speed - 1), "DoubleClick")
                       ' Masking with &HC keeps bits 2 and 3, so speeds 1, 2 and 3 expect 4, 8 and
                       ' 12.
                       Assert.Equal(speed << 2, AdvancedTests.Port(0) And &HC)
                   Next
                   Assert.Equal("Blower Fast", f.Main_Label36.Text)
               End Sub)
    End Sub

    <Fact> Public Sub NoCardIsReported()
        Ui.Run(Sub()
                   Dim f = Ui.Start(Ui.NewFolder("Cards="))
                   Ui.Until(Function() f.Main_Text8.Text = "No A/D Card Is Found!", 10, "no card message")
                   Assert.False(f.Main_Cmd2Start.Enabled)
               End Sub)
    End Sub

    <Fact> Public Sub TwoCardsAskForAChoice()
        Ui.Run(Sub()
                   ' The choice appears while Ui.Start is still running, so this timer must be
                   ' armed beforehand to answer it; it picks the second card and stops after one
                   ' answer.
                   Dim t As New System.Windows.Forms.Timer With {.Interval = 500}
                   Dim asked = False
                   AddHandler t.Tick, Sub()
                                          ' Ui.Form can still be Nothing on early ticks, and the
                                          ' label is only reachable through Ui.Field.
                                          If Ui.Form IsNot Nothing AndAlso CType(Ui.Field("Main_Label39"), Label).Visible Then
                                              asked = True
                                              Ui.Form.ComboBox1.SelectedIndex = 1
                                              Ui.Form.ComboBox1.SelectAll()
                                              t.Stop()
                                          End If
                                      End Sub
                   t.Start()
                   Dim f = Ui.Start(Ui.NewFolder("Cards=PCI-1711,PCI-1712"))
                   Assert.True(asked)
                   Assert.Contains("PCI-1712", f.ToolStripStatusLabel2.Text)
                   Ui.Pump(1500)
                   Assert.Equal("POWER SUPPLY OK", f.Main_Text25.Text)
               End Sub)
    End Sub

    <Fact> Public Sub OpenInterlockAndLostPowerAreShown()
        Ui.Run(Sub()
                   Dim f = Ui.Start(Ui.NewFolder("Interlock=0"))
                   Ui.Until(Function() f.Main_Text26.Text = "INTERLOCK OPEN", 10, "interlock open")
                   ' Dropping AI8 from its default 4.0 to 0 must read as lost power.
                   Ui.Card("AI8", "0")
                   Ui.Until(Function() f.Main_Text8.Text = "LASER IS SWITCHED OFF", 10, "switched off")
               End Sub)
    End Sub

    <Fact> Public Sub SetTemperatureSurvivesExit()
        Dim dir = Ui.NewFolder()
        ' Makes and saves the setting through Child.RunChild with the folder dir; Paramdata must
        ' then begin with 33, and a second start in the same folder must show it.
        Child.RunChild("do", dir, Nothing, "StartTests", "SetTemperatureThenExit")
        Assert.StartsWith("33,", File.ReadAllText(Path.Combine(dir, "Paramdata")))
        Ui.Run(Sub()
                   Dim f = Ui.Start(dir)
                   Assert.Equal("33", f.Main_Text6.Text)
               End Sub)
    End Sub

    Public Shared Sub SetTemperatureThenExit()
        ' The reply is queued before the double-click because the input box that the click opens
        ' blocks Fire until the Answerer timer types 33 and clicks OK.
        Ui.Answer("33")
        Ui.Fire(Ui.Form.Main_Text6, "DoubleClick")
        Ui.Form.Main_Cmd4Exit.PerformClick()
    End Sub
End Class
