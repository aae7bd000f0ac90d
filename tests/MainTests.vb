' Main screen: runs on the internal and the external trigger, pause and restart, Const E,
' sleep and wake, energy monitor, blower test and host events.
Public Class MainTests

    ' Starts the program, skips the warm-up and sets the maximum number of pulses (0: none).
    Private Shared Function Ready(ByVal maxPulses As Integer, ParamArray settings() As String) As ExLaserForm
        ' The settings strings, such as "Enhanced=1" or "ExtTrigger=10", go to Ui.NewFolder, and
        ' the program is started in the folder it returns.
        Dim f = Ui.Start(Ui.NewFolder(settings))
        Ui.WarmUp()
        ' Zero leaves the maximum unset, which NoMaximumOrTooHighARateDoesNotStart needs in order
        ' to reach its NO PULSES SET dialog; Ready(100) answers the button's prompt with "100".
        If maxPulses > 0 Then
            ' The answer is queued before the click, so it is already waiting when the max-pulse
            ' button asks for a number.
            Ui.Answer(maxPulses.ToString())
            f.Main_Cmd7MaxPulse.PerformClick()
        End If
        Return f
    End Function

    ' The same on an enhanced system, which the start finds by the filament in standby.
    Private Shared Function Enhanced() As ExLaserForm
        Return Ready(0, "Enhanced=1")
    End Function

    ' Calls step every 100 ms while a run holds the test's thread, until it returns True.
    Private Shared Sub During(ByVal [step] As Func(Of Boolean))
        ' A Windows Forms timer ticks on the UI thread, so step runs between the messages that a
        ' running PerformClick pumps and can click buttons and read the form directly; nothing
        ' ticks while the thread is blocked.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' Only a True return stops the timer; the observers that always
                               ' return False keep ticking after the run they watch.
                               If [step]() Then t.Stop()
                           End Sub
        t.Start()
    End Sub

    <Fact> Public Sub StartLaserEndsAtTheMaximumWithEnergyAndTotals()
        Ui.Run(Sub()
                   Dim f = Ready(100)
                   ' The total is read before the run so that the check afterward can expect
                   ' exactly 100 more, for example 500 before and 600 after.
                   Dim total = Val(f.Advan_Text8.Text)
                   Dim shown = False
                   ' Main_Frame3 must show during the run and hide after it, so every tick ORs its
                   ' visibility into shown and returns False to keep watching.
                   During(Function()
                              shown = shown Or CType(Ui.Field("Main_Frame3"), GroupBox).Visible
                              Return False
                          End Function)
                   ' The click returns only once the run has stopped at the maximum, so the
                   ' asserts below see its end state.
                   f.Main_Cmd2Start.PerformClick()
                   Assert.Equal("100", f.Main_Text5.Text)
                   Assert.True(Val(f.Main_Text1.Text) > 2, "energy " & f.Main_Text1.Text)
                   Assert.Equal(total + 100, Val(f.Advan_Text8.Text))
                   Assert.True(shown)
                   Assert.False(CType(Ui.Field("Main_Frame3"), GroupBox).Visible)
                   Assert.True(f.Main_Cmd2Start.Enabled)
               End Sub)
    End Sub

    <Fact> Public Sub PauseHoldsTheCountRestartGoesOnStopEnds()
        Ui.Run(Sub() PauseRestartStop(True))
    End Sub

    ' A 1711 without "1711 Ext Trig Counter" counts from the rate and the time.
    <Fact> Public Sub WithoutTheCounterPauseAndRestartCountFromTheTime()
        Ui.Run(Sub() PauseRestartStop(False))
    End Sub

    ''' <summary>
    ''' Start holds the thread until Stop ends the run, so pause, a second of holding, restart and
    ''' stop are all driven from one timer through a four-state machine.
    ''' </summary>
    Private Shared Sub PauseRestartStop(ByVal counter As Boolean)
        Dim f = Ready(0)
        ' Without this, Start with no maximum only shows NO PULSES SET, as
        ' NoMaximumOrTooHighARateDoesNotStart checks; here the run ends only when state 3 clicks
        ' Stop.
        f.Main_Cmd13Continu.PerformClick()
        If Not counter Then f.Menu44_1711CT.PerformClick()
        Dim n = Function() CLng(Ui.Field("PulseNum"))
        ' held is the count once the pause has taken hold, at is the time it was taken, and still
        ' records whether the count stayed there one second later.
        Dim state = 0, held = 0L, at = Date.Now, still = False
        ' Queued for the dialog shown when Stop ends the run, which the LASER HALTED check reads.
        Ui.Answer("OK")
        During(Function()
                   Select Case state
                       Case 0
                           If n() < 20 Then Return False
                           f.Main_Cmd16Pause.PerformClick()
                           state = 1
                       Case 1
                           ' held is taken only once CountFlag reads 2, not straight after the
                           ' Pause click, so pulses counted before that point cannot make still
                           ' false.
                           If Ui.Field("CountFlag") <> 2 Then Return False
                           held = n() : at = Date.Now : state = 2
                       Case 2
                           ' For example, a held count of 23 must still read 23 a full second
                           ' later.
                           If Date.Now < at.AddSeconds(1) Then Return False
                           still = n() = held
                           f.Main_Cmd18Restart.PerformClick()
                           state = 3
                       Case 3
                           ' With held at 23, Stop comes at 33 or more, which shows that the count
                           ' went on from where it paused.
                           If n() < held + 10 Then Return False
                           f.Main_Cmd17Stop.PerformClick()
                           ' True stops the timer, and the Stop click ends the run, so the Start
                           ' click below returns.
                           Return True
                   End Select
                   Return False
               End Function)
        f.Main_Cmd2Start.PerformClick()
        ' State 3 shows that every step ran before the run ended, rather than the run ending
        ' early.
        Assert.Equal(3, state)
        Assert.True(still, "the count went on while paused")
        Assert.Contains("LASER HALTED", Ui.Dialogs.Last())          ' LASER OPERATION STOPPED
        Assert.True(n() >= held + 10)
        Assert.Equal(n().ToString(), f.Main_Text5.Text)
    End Sub

    <Fact> Public Sub OnA1712PauseAndRestartKeepTheCount()
        Ui.Run(Sub()
                   Dim f = Ready(60, "Cards=PCI-1712")
                   Dim paused = False
                   During(Function()
                              If Not paused And CLng(Ui.Field("PulseNum")) >= 20 Then
                                  f.Main_Cmd16Pause.PerformClick()
                                  paused = True
                                  ' Ui.Pump keeps messages flowing for a second inside the tick,
                                  ' so the run sees the pause before the restart click.
                                  Ui.Pump(1000)
                                  f.Main_Cmd18Restart.PerformClick()
                                  Return True
                              End If
                              Return False
                          End Function)
                   f.Main_Cmd2Start.PerformClick()
                   Assert.True(paused)
                   ' The run may end one pulse past the maximum of 60, so both 60 and 61 pass.
                   Assert.InRange(Val(f.Main_Text5.Text), 60, 61)
               End Sub)
    End Sub

    <Fact> Public Sub NoMaximumOrTooHighARateDoesNotStart()
        Ui.Run(Sub()
                   Dim f = Ready(0)
                   ' Each refusal shows a dialog, so an answer is queued before each click.
                   Ui.Answer("OK")
                   f.Main_Cmd2Start.PerformClick()
                   Assert.Contains("NO PULSES SET", Ui.Dialogs.Last())
                   ' MaxNum is set directly so that the first check passes and the rate check is
                   ' reached; a RepRateMax of 500 would give a rate of 501.
                   Ui.SetField("MaxNum", 100L)
                   Ui.SetField("RepRate", f.RepRateMax + 1)
                   Ui.Answer("OK")
                   f.Main_Cmd2Start.PerformClick()
                   Assert.Contains("OVER REPETITION RATE", Ui.Dialogs.Last())
                   ' Neither refusal fires a pulse or shows the run frame.
                   Assert.Equal(0L, CLng(Ui.Field("PulseNum")))
                   Assert.False(CType(Ui.Field("Main_Frame3"), GroupBox).Visible)
               End Sub)
    End Sub

    ' Const E: the voltage moves toward the set energy; one out of reach halts the run.
    <Fact> Public Sub ConstEnergyMovesTheVoltageTowardTheSetEnergy()
        Ui.Run(Sub() ConstEnergy(6, ""))
    End Sub

    <Fact> Public Sub ConstEnergyAboveReachHaltsAtTheMaximumVoltage()
        Ui.Run(Sub() ConstEnergy(9, "MAXIMUM VOLTAGE REACHED"))
    End Sub

    <Fact> Public Sub ConstEnergyBelowReachHaltsAtTheMinimumVoltage()
        Ui.Run(Sub() ConstEnergy(2, "MINIMUM VOLTAGE REACHED"))
    End Sub

    Private Shared Sub ConstEnergy(ByVal energy As Double, ByVal halt As String)
        Dim f = Ready(0)
        ' The run is continuous, as in PauseRestartStop, so only Stop or a halt ends it.
        f.Main_Cmd13Continu.PerformClick()
        f.Main_Option1.PerformClick()
        ' The slider counts hundredths, so 6 mJ sets 600 and 9 mJ sets 900.
        f.Main_Slider1.Value = CInt(energy * 100)
        ' Setting Value in code raises no mouse event, so MouseUp is fired by hand to run the
        ' form's handler as it runs after a drag.
        Ui.Fire(f.Main_Slider1, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Ui.Answer("OK")
        ' Only the reachable energy needs a Stop; the other two runs end by halting.
        If halt = "" Then
            ' Energy = high voltage - 8 on the stand-in: 6 mJ at 14 kV.
            During(Function()
                       ' The step waits until VoltSet is within 0.1 of 14, that is between 13.9
                       ' and 14.1.
                       If Math.Abs(f.VoltSet - 14) > 0.1 Then Return False
                       f.Main_Cmd17Stop.PerformClick()
                       Return True
                   End Function)
        End If
        f.Main_Cmd2Start.PerformClick()
        If halt = "" Then
            Assert.Contains("LASER HALTED", Ui.Dialogs.Last())
        Else
            ' For example, setting 9 mJ gives "MAXIMUM VOLTAGE REACHED, OPERATION HALTED".
            Assert.Equal(halt & ", OPERATION HALTED", Ui.Field("LaserMsg"))
        End If
    End Sub

    <Fact> Public Sub ExternalTriggerRunEndsAtTheMaximum()
        Ui.Run(Sub()
                   Dim f = Ready(50, "ExtTrigger=10")
                   ' The label changes some time after the start rather than at once, so it is
                   ' waited for; while it shows, the internal Start is expected to be disabled.
                   Ui.Until(Function() f.Main_Label4.Text = "External Trigger", 10, "external trigger seen")
                   Assert.False(f.Main_Cmd2Start.Enabled)
                   f.Main_Cmd14StartExt.PerformClick()
                   Assert.Equal("50", f.Main_Text5.Text)
               End Sub)
    End Sub

    ' A trigger a little above the maximum, which the run goes on with, runs the blower fast.
    <Fact> Public Sub ExternalTriggerAboveTheMaximumRunsWithoutABox()
        Ui.Run(Sub()
                   Dim f = Ready(300, "ExtTrigger=65")
                   ' The maximum is lowered after the start, so the trigger of 65 is 5 above it,
                   ' about 8 percent.
                   f.RepRateMax = 60
                   Ui.Until(Function() f.Main_Label4.Text = "External Trigger", 10, "external trigger seen")
                   Dim fast = False
                   During(Function()
                              fast = fast Or f.MotorMode = 3
                              Return False
                          End Function)
                   ' Ten Yes answers are queued, more than the run asks for, so that any question
                   ' it puts is answered Yes.
                   Ui.Answer(Enumerable.Repeat("Yes", 10).ToArray())
                   f.Main_Cmd14StartExt.PerformClick()
                   ' The count may pass 300, so only a lower bound is checked.
                   Assert.True(Val(f.Main_Text5.Text) >= 300)
                   Assert.DoesNotContain(Ui.Dialogs, Function(d) d.Contains("Rep Rate"))
                   Assert.True(fast)
               End Sub)
    End Sub

    <Fact> Public Sub ExternalTriggerRangeTakesAFraction()
        Ui.Run(Sub()
                   Dim f = Ui.Start(Ui.NewFolder())
                   Ui.Answer("0.3")
                   f.Main_Cmd15SetExTrig.PerformClick()
                   Assert.Equal(0.3, CDbl(Ui.Field("RepRate")))
               End Sub)
    End Sub

    <Fact> Public Sub SleepThenWakeUp()
        Ui.Run(Sub()
                   Dim f = Enhanced()
                   ' Main_Label27's tooltip, checked in
                   ' SleepTimingRestartsTheCountdownAndNeverStopsIt, says that a double click
                   ' changes the idle time; "1" answers that prompt.
                   Ui.Answer("1")
                   Ui.Fire(f.Main_Label27, "DoubleClick")
                   Ui.Until(Function() f.Main_CmdSleep.Visible, 10, "sleeping")
                   Ui.SetField("StandbyInterval", 600.0)
                   f.Main_CmdSleep.PerformClick()
                   Assert.Equal("LASER IS WAKING UP IN 30 SECONDS", f.Main_Text8.Text)
                   Assert.False(f.Main_CmdSleep.Visible)
                   ' Setting TimeWakingup to now cuts the 30 second wait short, so LASER ACTIVE
                   ' appears within the 10 allowed.
                   Ui.SetField("TimeWakingup", Date.Now)
                   Ui.Until(Function() f.Main_Text8.Text = "LASER ACTIVE", 10, "active")
               End Sub)
    End Sub

    <Fact> Public Sub EnergyMonitorDrawsResetsAxesAndStatistics()
        Ui.Run(Sub()
                   Dim f = Ready(200)
                   f.Menu41_EvMonitor.PerformClick()
                   ' When Cmd20Reset is clicked, the 20 samples become the progress bar maximum
                   ' and Main_Text24 restarts at 0.
                   f.Main_TextSampleNum.Text = "20"
                   f.Main_Cmd20Reset.PerformClick()
                   Assert.Equal(20, f.Main_ProgressBar9.Maximum)
                   Assert.Equal("0", f.Main_Text24.Text)
                   ' EvReset applies the typed 8 to Y1Max, while EvCancel throws away the typed 99
                   ' and puts back 15.
                   f.Main_TextY1max.Text = "8"
                   f.Main_EvReset.PerformClick()
                   f.Main_TextY2max.Text = "99"
                   f.Main_EvCancel.PerformClick()
                   Assert.Equal("15", f.Main_TextY2max.Text)
                   Assert.Equal(8.0, CDbl(Ui.Field("Y1Max")))
                   Ui.SetField("XOldValue", 340L)                  ' near the right edge, where the trace scrolls
                   f.Main_Cmd2Start.PerformClick()
                   ' The trace starts at 340 and must have moved past 360 by the end of the run.
                   Assert.True(CLng(Ui.Field("XOldValue")) > 360)
                   Assert.NotNull(f.PictureEV.Image)
                   Assert.InRange(Val(f.Main_Text24.Text), 3, 7)
                   ' A graphics left holding its device context would end the program when freed.
                   GC.Collect()
                   GC.WaitForPendingFinalizers()
               End Sub)
    End Sub

    <Fact> Public Sub EvTestRunsUntilStop()
        Ui.Run(Sub()
                   Dim f = Ui.Start(Ui.NewFolder())
                   f.Menu41_EvMonitor.PerformClick()
                   Dim drawn = ""
                   During(Function()
                              ' The button reads Stop while the test runs; once the time label
                              ' reaches 5, the tick records that text and clicks again.
                              If Val(f.Main_LabelTimeNum.Text) >= 5 Then
                                  drawn = f.Main_Cmd24EvTest.Text
                                  f.Main_Cmd24EvTest.PerformClick()
                                  Return True
                              End If
                              Return False
                          End Function)
                   ' This click starts the test and returns only after the tick's click stops it.
                   f.Main_Cmd24EvTest.PerformClick()
                   Assert.Equal("Stop", drawn)
                   Assert.Equal("Test", f.Main_Cmd24EvTest.Text)
               End Sub)
    End Sub

    <Fact> Public Sub BlowerTestStepsSetsAndSaves()
        Ui.Run(Sub()
                   Dim f = Enhanced()
                   Assert.False(f.Main_Shape8.Visible Or f.Main_Shape9.Visible Or f.Main_Shape10.Visible)
                   ' Double-clicking the status label opens the blower test frame, Main_Frame12.
                   Ui.Fire(f.ToolStripStatusLabel2, "DoubleClick")
                   Assert.True(CType(Ui.Field("Main_Frame12"), GroupBox).Visible)
                   f.Main_CmdMvSet.PerformClick()
                   Dim v = f.MotorR2V(20)
                   Assert.Equal(v, CSng(Ui.Field("VoltMotorOld")), 3)
                   ' Two steps up and one down leave a net step of 0.05, so for example 2.000
                   ' becomes 2.050.
                   f.Main_CmdMvUp.PerformClick()
                   f.Main_CmdMvUp.PerformClick()
                   f.Main_CmdMvDn.PerformClick()
                   Assert.Equal(v + 0.05F, CSng(Ui.Field("VoltMotorOld")), 3)
                   Assert.Equal(Format(v + 0.05, "0.000"), f.Main_TextCtrlV.Text)
                   f.Main_CmdMvSave.PerformClick()
                   ' Voffset is cleared and LaserData is called so that MotorR2V(20) is worked out
                   ' again after the save; it must give v + 0.05.
                   f.Voffset = 0
                   f.LaserData()
                   Assert.Equal(v + 0.05F, f.MotorR2V(20), 3)
               End Sub)
    End Sub

    <Fact> Public Sub HostGetsMeasurementsAndStartsARun()
        Ui.Run(Sub()
                   Dim f = Ready(40)
                   Dim pressure = 0.0, energies = 0, last = 0L
                   AddHandler f.EvMeasurements, Sub(p, t, hv) pressure = p
                   AddHandler f.EvLaserRunning, Sub(e, n)
                                                    energies += 1
                                                    last = n
                                                End Sub
                   ' Event mode is set after the handlers are attached, and the wait below gives
                   ' the first measurement up to 10.
                   f.EvEventMode = True
                   Ui.Until(Function() pressure > 0, 10, "measurements")
                   Assert.Equal(2350, pressure, 0)
                   ' LaserStart is called directly rather than through a button, and it returns
                   ' when the 40-pulse run is over; the last event must carry 40.
                   f.LaserStart()
                   Assert.True(energies > 0)
                   Assert.Equal(40L, last)
               End Sub)
    End Sub
End Class
