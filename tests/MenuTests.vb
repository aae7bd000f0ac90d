' Menus: File, blower timeout, sleep timing, pressure gauge, enhanced mode, low CPU.
Public Class MenuTests
    <Fact> Public Sub FileMenuOpensScreensAndExitWritesTheFiles()
        Dim dir = Ui.NewFolder()
        ' Exit ends the program, so it runs in a child process in its own folder, and afterwards
        ' that folder is checked for the files Exit wrote.
        Child.RunChild("do", dir, Nothing, "MenuTests", "ExitFromTheFileMenu")
        ' ExitFromTheFileMenu deletes both files first, so they exist only if Exit wrote them
        ' again.
        Assert.True(File.Exists(Path.Combine(dir, "Counter")) And File.Exists(Path.Combine(dir, "Typedata")))
        Ui.Run(Sub()
                   Dim f = Ui.Start(Ui.NewFolder())
                   ' The Advance menu selects tab 4 and the Refill menu selects tab 2.
                   f.Menu11_Advance.PerformClick()
                   Assert.Equal(4, f.TabControl1.SelectedIndex)
                   f.CurTabIndex = 0
                   f.TabControl1.SelectedIndex = 0
                   f.Menu12_Refill.PerformClick()
                   Assert.Equal(2, f.TabControl1.SelectedIndex)
               End Sub)
    End Sub

    Public Shared Sub ExitFromTheFileMenu()
        ' The names are relative, so the deletes act on the child's working directory, which the
        ' parent's checks take to be dir.
        File.Delete("Counter")
        File.Delete("Typedata")
        Ui.Form.Menu13_Exit.PerformClick()
    End Sub

    ' Starts an external-trigger run with no trigger; the tick runs during the run, after
    ' the 20 s grace has been cut short.
    Private Shared Sub RunExt(ByVal f As ExLaserForm, ByVal tick As Action)
        ' The run is continuous, so with no trigger and no maximum it lasts until the blower
        ' timeout or Stop ends it.
        f.Main_Cmd13Continu.PerformClick()
        ' A Windows Forms timer, so tick runs on the UI thread while the run pumps messages.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 500}
        AddHandler t.Tick, Sub()
                               ' Ticks that come before the run starts or after it ends do
                               ' nothing.
                               If Not f.LaserRunning Then Return
                               If CBool(Ui.Field("NoBlowerTimeout")) Then Ui.SetField("TimeBlower", Date.Now)
                               tick()
                           End Sub
        t.Start()
        ' Ui.Fire raises Click itself, whereas PerformClick raises nothing on a button that cannot
        ' be selected, such as a disabled one.
        Ui.Fire(f.Main_Cmd14StartExt, "Click")
        ' The timer is stopped once the run returns, so this tick cannot act during the next run.
        t.Stop()
    End Sub

    <Fact> Public Sub BlowerTimeoutEndsARunWithoutTriggerUnlessNever()
        Ui.Run(Sub()
                   Dim f = Ui.Start(Ui.NewFolder("ExtTrigger=0"))
                   ' 30 minutes is the default choice.
                   Assert.True(f.Menu45_30min.Checked)
                   f.Menu45_15min.PerformClick()
                   Assert.Equal(15.0, f.BlowerTimeout)
                   Assert.True(f.Menu45_15min.Checked And Not f.Menu45_30min.Checked And Not f.Menu45_Custom.Checked)
                   Ui.WarmUp()
                   ' BlowerTimeout is in minutes (15min gives 15.0), so 0.05 means 3 seconds, and
                   ' the run must end between 2.5 and 15 seconds.
                   Ui.Answer("0.05")
                   f.Menu45_Custom.PerformClick()
                   Assert.True(f.Menu45_Custom.Checked And Not f.Menu45_15min.Checked)
                   Dim sw = Stopwatch.StartNew()
                   ' The tick has nothing to do here; the timeout alone ends this run.
                   RunExt(f, Sub() Return)
                   Assert.InRange(sw.Elapsed.TotalSeconds, 2.5, 15)

                   ' With Never the run must keep going, so the tick stops it after 8 seconds.
                   f.Menu45_Never.PerformClick()
                   Assert.True(f.Menu45_Never.Checked And Not f.Menu45_Custom.Checked)
                   sw.Restart()
                   RunExt(f, Sub()
                                 If sw.Elapsed.TotalSeconds > 8 Then
                                     ' Queued for the LASER HALTED dialog that the Stop brings.
                                     Ui.Answer("OK")
                                     Ui.Fire(f.Main_Cmd1Stop, "Click")
                                 End If
                             End Sub)
                   Assert.True(sw.Elapsed.TotalSeconds > 8)
                   Assert.Contains(Ui.Dialogs, Function(d) d.Contains("LASER HALTED"))
               End Sub)
    End Sub

    <Fact> Public Sub SleepTimingRestartsTheCountdownAndNeverStopsIt()
        Ui.Run(Sub()
                   Dim f = Ui.Start(Ui.NewFolder("Enhanced=1"))
                   Assert.True(f.TM_Sys And f.Menu410_SleepMode.Visible)
                   Assert.True(f.Menu410_10min.Checked)
                   Ui.WarmUp()
                   f.Menu410_05min.PerformClick()
                   ' Five minutes is 300 seconds, and TimeStandby lands between 298 and 300
                   ' seconds ahead.
                   Assert.Equal(300.0, f.StandbyInterval)
                   Assert.InRange(CDate(Ui.Field("TimeStandby")).Subtract(Date.Now).TotalSeconds, 298, 300)
                   Assert.Equal("300 seconds: Double click to change idle time for thyratron sleep mode", f.ToolTip1.GetToolTip(f.Main_Label27))
                   Assert.True(f.Menu410_05min.Checked And Not f.Menu410_10min.Checked)
                   ' Moving TimeStandby 5 seconds ahead makes the sleep countdown start within the
                   ' wait.
                   Ui.SetField("TimeStandby", Date.Now.AddSeconds(5))
                   Ui.Until(Function() f.Main_Text8.Text.StartsWith("LASER WILL SLEEP IN "), 10, "sleep countdown")
                   f.Menu410_Never.PerformClick()
                   Assert.True(f.Menu410_Never.Checked And Not f.Menu410_05min.Checked)
                   ' Seven seconds go past the old 5 second mark, yet the laser must stay active.
                   Ui.Pump(7000)
                   Assert.Equal("LASER ACTIVE", f.Main_Text8.Text)
               End Sub)
    End Sub

    <Fact> Public Sub CustomWithoutANumberChangesNothing()
        Ui.Run(Sub()
                   Dim f = Ui.Start(Ui.NewFolder())
                   ' Each Custom click takes one answer, in turn text and empty, and none of them
                   ' is a number.
                   Ui.Answer("abc", "", "abc", "")
                   f.Menu45_Custom.PerformClick()
                   f.Menu45_Custom.PerformClick()
                   f.Menu410_Custom.PerformClick()
                   f.Menu410_Custom.PerformClick()
                   ' There must be one prompt per click, four in all, and no other dialog.
                   Assert.Equal(4, Ui.Dialogs.Count)
                   Assert.Equal(30.0, f.BlowerTimeout)
                   Assert.Equal(600.0, f.StandbyInterval)
                   Assert.True(f.Menu45_30min.Checked And f.Menu410_10min.Checked And Not f.Menu45_Custom.Checked And Not f.Menu410_Custom.Checked)
                   Ui.Answer("2")
                   f.Menu410_Custom.PerformClick()
                   ' The answer is in minutes, so 2 gives 120 seconds.
                   Assert.Equal(120.0, f.StandbyInterval)
                   Assert.True(f.Menu410_Custom.Checked And Not f.Menu410_10min.Checked)
               End Sub)
    End Sub

    <Fact> Public Sub PressureGaugeSwitchChangesThePressureShown()
        Ui.Run(Sub()
                   Dim f = Ui.Start(Ui.NewFolder())
                   ' Each gauge is waited on, since the shown pressure changes on a later update
                   ' and not within the click.
                   Ui.Until(Function() f.Main_Text3.Text = "2350.0", 10, "old gauge pressure")
                   f.Menu411_PressNew.PerformClick()
                   Assert.True(f.Menu411_PressNew.Checked And Not f.Menu411_PressOld.Checked)
                   Ui.Until(Function() f.Main_Text3.Text = "2444.0", 10, "new gauge pressure")
                   f.Menu411_PressOld.PerformClick()
                   Ui.Until(Function() f.Main_Text3.Text = "2350.0", 10, "old gauge pressure again")
               End Sub)
    End Sub

    ' Run while the thyratron sleeps, the test sets no other bit of port 0.
    <Fact> Public Sub EnhancedModeTestWhileAsleepKeepsTheOtherBits()
        Ui.Run(Sub()
                   Dim f = AdvancedTests.Advanced("Enhanced=1")
                   f.Advan_Command43.PerformClick()
                   ' Bit 0 of port 0, set by Advan_Command43, is the state the menu test runs in.
                   Assert.Equal(1, AdvancedTests.Port(0) And 1)
                   f.Menu48_EnhancedTest.PerformClick()
                   Assert.True(f.TM_Sys)
                   ' Bit 1 of port 0 must stay clear after the test.
                   Assert.Equal(0, AdvancedTests.Port(0) And 2)
               End Sub)
    End Sub

    <Fact> Public Sub EnhancedModeAndLowCpuFollowTheirChecks()
        Ui.Run(Sub()
                   Dim f = Ui.Start(Ui.NewFolder())
                   ' Enhanced mode starts checked here, so the first click clears it and TM_Sys
                   ' with it, and the second click sets both back.
                   f.Menu49_EnhancedMode.PerformClick()
                   Assert.False(f.Menu49_EnhancedMode.Checked Or f.TM_Sys)
                   f.Menu49_EnhancedMode.PerformClick()
                   Assert.True(f.Menu49_EnhancedMode.Checked And f.TM_Sys And f.Menu410_SleepMode.Visible)
                   f.Menu43_LowCPU.PerformClick()
                   ' Each Low CPU click flips SaveCPU.
                   Assert.True(CBool(Ui.Field("SaveCPU")))
                   f.Menu43_LowCPU.PerformClick()
                   Assert.False(CBool(Ui.Field("SaveCPU")))
               End Sub)
    End Sub
End Class
