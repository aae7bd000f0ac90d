' Advanced screen: tests, enable, heater or thyratron, fans, blower tests, units, navigation.
Public Class AdvancedTests
    ''' <summary>
    ''' Parses the form's hex label for port n, entry n of the m_portHex label array, in base 16.
    ''' The tests therefore check port bits as the form shows them. On the simulated card, &amp;HC
    ''' on port 0 is the blower step and &amp;H80 gates the energy reading.
    ''' </summary>
    Friend Shared Function Port(ByVal n As Integer) As Integer
        Return Convert.ToInt32(CType(Ui.Field("m_portHex"), Label())(n).Text, 16)
    End Function

    ''' <summary>
    ''' Each setting string goes to Ui.NewFolder for the new working folder. After Ui.Start, the
    ''' Advanced button is clicked and 200 ms are pumped before the form is handed back.
    ''' </summary>
    Friend Shared Function Advanced(ByVal ParamArray settings() As String) As ExLaserForm
        Dim f = Ui.Start(Ui.NewFolder(settings))
        f.Main_Cmd8Advan.PerformClick()
        Ui.Pump(200)
        Return f
    End Function

    <Fact> Public Sub VoltTestShowsItsReadingUntilOff()
        Ui.Run(Sub()
                   Dim f = Advanced()
                   f.Advan_Command41.PerformClick()
                   ' The 12 V reading has up to 5 seconds to appear. Command40 must then clear the
                   ' indicator at once, while Timer4 gets up to 3 seconds to stop.
                   Ui.Until(Function() f.Advan_Text6.Text = "12.00", 5, "12 V reading")
                   Assert.True(f.Advan_Shape3.Visible)
                   f.Advan_Command40.PerformClick()
                   Assert.False(f.Advan_Shape3.Visible)
                   Ui.Until(Function() Not CType(Ui.Field("Timer4"), Timer).Enabled, 3, "Timer4 stopped")
                   ' Starting the optical test afterwards must set its own message without
                   ' bringing the volt indicator back.
                   f.Advan_Command12.PerformClick()
                   Assert.Equal("Optical Test", Ui.Field("TestMsg"))
                   Assert.False(f.Advan_Shape3.Visible)
               End Sub)
    End Sub

    ' Timer1 ticks during the measurement, here twice a second, leave the counter to Timer4.
    <Fact> Public Sub MeasureRepRateShowsTheExternalRateEachSecond()
        Ui.Run(Sub()
                   ' ExtTrigger=10 makes SimCard.Advance add 10 counts a second to each enabled
                   ' counter, on top of any pulse frequency. On a 1712, CounterValue hands back
                   ' blower turns for counter 1, so only the other counters carry the trigger
                   ' count.
                   Dim f = Advanced("Cards=PCI-1712", "ExtTrigger=10")
                   f.Advan_Command49.PerformClick()
                   ShowsRate(f, 10)
                   ' The new rate of 25 must show within the same 3-second limit that ShowsRate
                   ' allows.
                   Ui.Card("ExtTrigger", "25")
                   ShowsRate(f, 25)
                   Assert.True(f.Advan_Shape1.Visible)
                   f.Advan_Command32.PerformClick()
                   ' Off (Command32) must clear the second test message and hide the rate
                   ' indicator.
                   Assert.Equal("", Ui.Field("TestMsg2"))
                   Assert.False(f.Advan_Shape1.Visible)
               End Sub)
    End Sub

    ''' <summary>
    ''' Polls every half second until the shown rate is within 1.5 of the expected one, calling
    ''' Timer1_Tick by hand each round. Val of a blank or non-numeric box is 0, so an empty box
    ''' keeps the loop going until the 3-second limit throws with the last text.
    ''' </summary>
    Private Shared Sub ShowsRate(ByVal f As ExLaserForm, ByVal rate As Double)
        Dim sw = Stopwatch.StartNew()
        While Math.Abs(Val(f.Advan_Text10.Text) - rate) > 1.5
            If sw.Elapsed.TotalSeconds > 3 Then Throw New TimeoutException("No rate near " & rate & ": " & f.Advan_Text10.Text)
            Ui.Call("Timer1_Tick", Nothing, EventArgs.Empty)
            Ui.Pump(500)
        End While
    End Sub

    ' Off ends the DC charge mode that Internal DC set; Immediate sets it on its own.
    <Fact> Public Sub InternalDcTriggerPulsesInDcModeUntilOff()
        Ui.Run(Sub()
                   Dim f = Advanced()
                   f.Advan_Command46.PerformClick()
                   Assert.True(f.TimerPulseCtrl1.Enabled)
                   ' Bit 1 of port 0 (value 2) is the DC charge bit. Internal DC sets it with the
                   ' pulse control on, and Off clears both. Immediate (Command47) then sets the
                   ' bit without the pulse control, and Command48 clears it again.
                   Assert.Equal(2, Port(0) And 2)
                   f.Advan_Command32.PerformClick()
                   Assert.False(f.TimerPulseCtrl1.Enabled)
                   Assert.Equal(0, Port(0) And 2)
                   f.Advan_Command47.PerformClick()
                   Assert.Equal(2, Port(0) And 2)
                   f.Advan_Command48.PerformClick()
                   Assert.Equal(0, Port(0) And 2)
               End Sub)
    End Sub

    <Fact> Public Sub EnableOnSurvivesTimer1UntilEnableOff()
        Ui.Run(Sub()
                   Dim f = Advanced()
                   f.Advan_Command29.PerformClick()
                   Ui.Pump(2500)
                   ' After 2.5 seconds of pumping, enough for the form's timers to run, bit 7 of
                   ' port 0 must still be set. On the simulated card, this is the bit that lets
                   ' channel 1 report energy while pulsing.
                   Assert.Equal(&H80, Port(0) And &H80)
                   f.Advan_Command30.PerformClick()
                   Assert.Equal(0, Port(0) And &H80)
               End Sub)
    End Sub

    <Fact> Public Sub BlowerStepsShowOnTheMainScreenAndPort()
        Ui.Run(Sub()
                   Dim f = Advanced()
                   f.Advan_Command6.PerformClick()
                   ' &HC sets both blower step bits. SimCard reads them as step 3, giving 3 ×
                   ' TurnsPerStep 15 = 45 turns a second. The Off check uses &HE, so bit 1 must be
                   ' clear too.
                   Assert.Equal(&HC, Port(0) And &HC)
                   Assert.Equal(System.Drawing.Color.Red, f.Main_Shape10.BackColor)
                   Assert.True(f.Advan_Shape2.Visible)
                   f.Advan_Command5.PerformClick()
                   Assert.Equal(0, Port(0) And &HE)
                   Assert.Equal(System.Drawing.Color.White, f.Main_Shape8.BackColor)
                   Assert.False(f.Advan_Shape2.Visible)
               End Sub)
    End Sub

    <Fact> Public Sub EnhancedBlowerRunsAtTheChosenRateAndStops()
        Ui.Run(Sub()
                   Dim f = Advanced()
                   Ui.Call("TM_SysSet", True)
                   f.Advan_Slider2.Value = 100
                   ' Setting Value does not raise Scroll in WinForms, so the event is fired by
                   ' hand for the frequency label to update.
                   Ui.Fire(f.Advan_Slider2, "Scroll")
                   Assert.Equal("100", f.Advan_LabelMvFrq.Text)
                   f.Advan_CmdMvStart.PerformClick()
                   Assert.Equal("1.300", f.Advan_TextCtrlV.Text)
                   ' With TurnsPerVolt=16, 1.3 V on analog output 1 gives the simulated blower
                   ' 20.8 turns a second, or 1248 a minute, which clears the 1000 needed here.
                   Ui.Until(Function() Val(f.Advan_TextRPM.Text) > 1000, 10, "rpm")
                   f.Advan_CmdMvStop.PerformClick()
                   ' Stop must bring the control voltage back to 0.000 and stop Timer7 as well.
                   Assert.Equal("0.000", f.Advan_TextCtrlV.Text)
                   Assert.False(CType(Ui.Field("Timer7"), Timer).Enabled)
               End Sub)
    End Sub

    ' On a 1712 the blower's own counter gives the speed; Timer7 is stopped so the test alone reads it.
    <Fact> Public Sub OnA1712TheBlowerSpeedComesFromItsCounter()
        Ui.Run(Sub()
                   Dim f = Advanced("Cards=PCI-1712")
                   Ui.Call("TM_SysSet", True)
                   f.Advan_Slider2.Value = 100
                   f.Advan_CmdMvStart.PerformClick()
                   Ui.Until(Function() Val(f.Advan_TextRPM.Text) > 1000, 10, "rpm")
                   CType(Ui.Field("Timer7"), Timer).Stop()
                   ' On a simulated 1712, counter 1 reads the floor of all blower turns so far,
                   ' and SetCounter never resets that count. A speed therefore needs two readings;
                   ' the first call and the one-second pump give the second call that span.
                   f.MotorRpmMes()
                   Ui.Pump(1000)
                   ' The range leaves room on both sides of the 1248 rpm that 1.3 V gives the
                   ' simulated blower.
                   Assert.InRange(f.MotorRpmMes(), 1000, 1500)
               End Sub)
    End Sub

    <Fact> Public Sub OffsetAndFactorAskAndKeepTheOldValueOnABadAnswer()
        Ui.Run(Sub()
                   Dim f = Advanced()
                   Ui.Call("TM_SysSet", True)
                   ' After TM_SysSet(True), double-clicking the frame must reveal both the offset
                   ' and the factor buttons.
                   Ui.Fire(f.Advan_Frame12, "DoubleClick")
                   Assert.True(f.Advan_Command7.Visible And f.Advan_Command9.Visible)
                   ' The answers are used in order: 0.7 goes to the offset prompt, then "abc" and
                   ' an empty reply go to two factor prompts. Neither bad reply may replace the
                   ' factor, which stays at 4.
                   Ui.Answer("0.7", "abc", "")
                   f.Advan_Command7.PerformClick()
                   f.Advan_Command9.PerformClick()
                   f.Advan_Command9.PerformClick()
                   Assert.Equal(0.7F, f.Voffset)
                   Assert.Equal(4.0F, f.Vfactor)
               End Sub)
    End Sub

    <Fact> Public Sub HeaterButtonsSleepTheThyratronOnAnEnhancedSystem()
        Ui.Run(Sub()
                   Dim f = Advanced()
                   ' Without TM_SysSet, the heater buttons drive bit 5 of port 1. After
                   ' TM_SysSet(True) they drive bit 0 of port 0 instead. On the simulated card,
                   ' that bit switches channel 3 to FilamentStandby only when the Enhanced setting
                   ' is 1.
                   f.Advan_Command43.PerformClick()
                   Assert.Equal(&H20, Port(1) And &H20)
                   f.Advan_Command4.PerformClick()
                   Assert.Equal(0, Port(1) And &H20)
                   Ui.Call("TM_SysSet", True)
                   f.Advan_Command43.PerformClick()
                   Assert.Equal(1, Port(0) And 1)
                   f.Advan_Command4.PerformClick()
                   Assert.Equal(0, Port(0) And 1)
               End Sub)
    End Sub

    ' At 25 C, below the set 30, the thermostat would switch the fans on.
    <Fact> Public Sub FanTestHoldsTheFansUntilReturnToMain()
        Ui.Run(Sub()
                   Dim f = Advanced()
                   ' Fan off (Command38) must hold bit 4 of port 0 clear through 2.5 s of pumping,
                   ' even though the thermostat would want the fans on. Command37 then sets the
                   ' bit.
                   f.Advan_Command38.PerformClick()
                   Ui.Pump(2500)
                   Assert.Equal(0, Port(0) And &H10)
                   Assert.True(f.Advan_Shape14.Visible)
                   f.Advan_Command37.PerformClick()
                   Assert.Equal(&H10, Port(0) And &H10)
                   f.Advan_Command38.PerformClick()
                   ' Returning to the main screen releases the hold, so the thermostat has up to 3
                   ' seconds to set the bit again.
                   f.Advan_Command2.PerformClick()
                   Assert.False(f.Advan_Shape14.Visible)
                   Ui.Until(Function() (Port(0) And &H10) = &H10, 3, "the thermostat's fans on")
               End Sub)
    End Sub

    <Fact> Public Sub UnitsChangeThePressureShown()
        Ui.Run(Sub()
                   Dim f = Advanced()
                   ' With the default AI0 of 4.8 V and no valve bits on port 1, channel 0 of the
                   ' simulated card stays at 4.8 V while these texts are read.
                   f.Advan_Option1.Checked = True
                   Ui.Until(Function() f.Advan_Text2.Text = "3092.1", 5, "mBar")
                   f.Advan_Option2.Checked = True
                   Assert.Equal(2, f.Punits)
                   f.Advan_Option3.Checked = True
                   Ui.Until(Function() f.Advan_Text2.Text = "2350.0", 5, "torr")
               End Sub)
    End Sub

    <Fact> Public Sub ReturnToMainEndsTheTestsAndSetupOpens()
        Ui.Run(Sub()
                   Dim f = Advanced()
                   ' Four tests are started, then Return to Main (Command2) must end all of them.
                   ' Afterwards there must be no test message, no pulse output, no indicators, and
                   ' bits 2, 3 and 7 of port 0 must be clear.
                   f.Advan_Command33.PerformClick()
                   f.Advan_Command31.PerformClick()
                   f.Advan_Command8.PerformClick()
                   f.Advan_Command29.PerformClick()
                   f.Advan_Command2.PerformClick()
                   Assert.Equal(0, f.TabControl1.SelectedIndex)
                   Assert.Equal("", Ui.Field("TestMsg"))
                   Assert.False(f.TimerPulseCtrl1.Enabled)
                   Assert.Equal(0, Port(0) And &H8C)
                   Assert.False(f.Advan_Shape1.Visible Or f.Advan_Shape2.Visible Or f.Advan_Shape3.Visible)
                   f.Main_Cmd8Advan.PerformClick()
                   ' Setup (Command3) from the Advanced screen must open tab 3.
                   f.Advan_Command3.PerformClick()
                   Assert.Equal(3, f.TabControl1.SelectedIndex)
               End Sub)
    End Sub
End Class
