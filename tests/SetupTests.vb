' Setup screen: laser and gas type, save and return, return unchanged, zero the counters.
Public Class SetupTests
    Private Shared Sub Choose(ByVal laser As String)
        Dim list = Ui.Form.Setup_List2
        ' FindIndex gives -1 for an unknown name, and setting that index clears the selection.
        list.SelectedIndex = list.Items.Cast(Of LaserType)().ToList().FindIndex(Function(t) t.Name = laser)
    End Sub

    ' A gas the new type does not take locks Save and Return until a gas is chosen. With the
    ' blower timeout at Never, the saves of Save and Return and of EXIT both write the monitor
    ' setting plus 2.
    <Fact> Public Sub SavedLaserAndGasSurviveExit()
        Dim dir = Ui.NewFolder()
        Dim output As String = Nothing
        ' The child's output is passed as the assert message, so a failure shows the child's
        ' error.
        Assert.True(Child.RunChild("do", dir, output, "SetupTests", "SaveEx5aKrfThenExit") = 0, output)
        Assert.Equal("62,3", File.ReadAllText(Path.Combine(dir, "Typedata")))
        Assert.Equal("30,1,3,1", File.ReadAllText(Path.Combine(dir, "Paramdata")))
        Ui.Run(Sub()
                   ' A fresh start in the same folder must read back the laser, the gas and the
                   ' fill pressure.
                   Dim f = Ui.Start(dir)
                   Assert.Equal("EX5A/500", f.Setup_List2.Text)
                   Assert.Equal("KrF 248nm", f.Setup_List1.Text)
                   Assert.Equal("Fill to 3750 Torr", f.Refil_Text5.Text)
               End Sub)
    End Sub

    Public Shared Sub SaveEx5aKrfThenExit()
        Dim f = Ui.Form
        Dim raised As String = ""
        ' Event mode is on while the setup is saved and is turned off again before the exit.
        f.EvEventMode = True
        AddHandler f.EvLaserGasChange, Sub(laser, gas) raised = laser & "," & gas
        f.Menu45_Never.PerformClick()
        f.Menu40_Setup.PerformClick()
        ' Gas 3 is one that EX5A/500 does not take, so Save and Return stays locked until gas 2 is
        ' chosen.
        f.Setup_List1.SelectedIndex = 3
        Choose("EX5A/500")
        Assert.False(f.Setup_Command1.Enabled)
        f.Setup_List1.SelectedIndex = 2
        f.Setup_Command1.PerformClick()
        Assert.Equal(0, f.TabControl1.SelectedIndex)
        ' The event carries "62,3", the same text as Typedata.
        Assert.Equal("62,3", raised)
        Assert.Equal("248nm Gas Exchange", f.Refil_Text4.Text)
        Assert.Equal("Fill to 3750 Torr", f.Refil_Text5.Text)
        Assert.Equal(500.0, f.RepRateMax)
        f.EvEventMode = False
        f.Main_Cmd4Exit.PerformClick()
    End Sub

    <Fact> Public Sub FixedGasTypeThenReturnWithoutChange()
        Ui.Run(Sub()
                   Dim f = Ui.Start(Ui.NewFolder())
                   f.Menu40_Setup.PerformClick()
                   ' EX5MOPA/500 fixes the gas to ArF 193nm and locks the gas list.
                   Choose("EX5MOPA/500")
                   Assert.False(f.Setup_List1.Enabled)
                   Assert.Equal("ArF 193nm", f.Setup_List1.Text)
                   ' Return drops the choice: the type flag goes back to 12, EX50/500 is listed
                   ' and the gas list is open again.
                   f.Setup_Back.PerformClick()
                   Assert.Equal(0, f.TabControl1.SelectedIndex)
                   Assert.Equal(12, f.LaserTypeFlag)
                   Assert.Equal("EX50/500", f.Setup_List2.Text)
                   Assert.True(f.Setup_List1.Enabled)
                   Assert.Equal(12, f.LaserTypeFlagNew)
               End Sub)
    End Sub

    <Fact> Public Sub ZeroedCountersSurviveExit()
        Dim dir = Ui.NewFolder()
        ' The file starts with two counters, 500 and 40.
        File.WriteAllText(Path.Combine(dir, "Counter"), "500,40")
        Dim output As String = Nothing
        Assert.True(Child.RunChild("do", dir, output, "SetupTests", "ZeroCountersThenExit") = 0, output)
        Assert.Equal("0,0", File.ReadAllText(Path.Combine(dir, "Counter")))
    End Sub

    Public Shared Sub ZeroCountersThenExit()
        Dim f = Ui.Form
        f.Menu40_Setup.PerformClick()
        ' Setup_Command6 zeroes only the second counter, leaving 500, and then locks itself.
        f.Setup_Command6.PerformClick()
        Assert.Equal("500", f.Advan_Text8.Text)
        Assert.Equal("0", f.Advan_Text9.Text)
        Assert.False(f.Setup_Command6.Enabled)
        ' Setup_Command7 zeroes the rest, so the exit writes "0,0".
        f.Setup_Command7.PerformClick()
        Assert.Equal("0", f.Advan_Text8.Text)
        Assert.Equal("All Pulse Counters Zeroed", f.Setup_Command7.Text)
        f.Setup_Back.PerformClick()
        f.Main_Cmd4Exit.PerformClick()
    End Sub
End Class
