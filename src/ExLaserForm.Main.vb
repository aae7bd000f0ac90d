Option Strict Off
Option Explicit On

Imports Automation.BDaq

Partial Public Class ExLaserForm
    Inherits System.Windows.Forms.Form

    '===================================================================================
    '   Internal trigger run: the card's pulse generator fires at RepRate. The pulses are
    '   counted by the event counter where one is in use (a 1712, or a 1711 with
    '   "1711 Ext Trig Counter" checked), else from RepRate and the time.
    '===================================================================================
    Private Function CounterInUse() As Boolean
        Return PCICard = 1712 Or Menu44_1711CT.Checked
    End Function

    Private Sub StartCounting()
        If ExtTrigger Then
            StartEventCounter()
            Exit Sub
        End If
        Pulse(RepRate)                                  ' On a 1711 Pulse stops the counter, so it starts after
        RepRateOld = RepRate
        CountTime = Date.Now
        If CounterInUse() Then StartEventCounter()
        Main_Cmd6SetRep.Enabled = False                 ' PAUSE lets the rate be set, RESTART takes it
        Main_Cmd16Pause.Enabled = True
        Main_Cmd18Restart.Enabled = False
        Main_Frame3.Show()                              ' INTERRUPT: PAUSE, STOP, RESTART
    End Sub

    ' On a 1711 PAUSE sets CountFlag 1 and RESTART 3: the count so far is kept in PulseNum1
    ' (CountFlag 2) and counting goes on from there (CountFlag 0).
    Private Sub CountPulses()
        If CountFlag = 1 And PCICard = 1711 Then
            If Menu44_1711CT.Checked Then PulseNum = PulseNum1 + EventCounterCtrl1.Value
            PulseNum1 = PulseNum
            CountFlag = 2
        ElseIf CountFlag = 3 Then
            If Menu44_1711CT.Checked Then StartEventCounter()
            CountFlag = 0
        ElseIf CountFlag = 0 And Not CounterInUse() Then
            PulseNum = PulseNum1 + CLng(RepRate * Date.Now.Subtract(CountTime).TotalSeconds)
            Main_Text5.Text = PulseNum.ToString
        End If
        ' The generator stops on the count that ends the run, so no pulse follows the maximum.
        If PulseNum >= MaxNum Then Pulse(0)
    End Sub

    ' True once a second with a new rate in ExtRepRate; without a counter the rate is the one
    ' set, or 0 while paused.
    Private Function RateMes() As Boolean
        If ExtTrigger Or CounterInUse() Then Return RepRateMes1()
        If Date.Now.Subtract(StartTime).TotalSeconds < 1 Then Return False
        StartTime = Date.Now
        ExtRepRate2 = ExtRepRate1
        ExtRepRate1 = CInt(ExtRepRate)
        ExtRepRate = IIf(CountFlag = 0, RepRate, 0)
        Return True
    End Function

    '===================================================================================
    '   Const. E: Main_Option2's handler sets the mode from Main_Option2, which is not
    '   checked at the start, so choosing Const. E then would not change it
    '===================================================================================
    Private Sub Main_Option1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Option1.CheckedChanged
        If Main_Option1.Checked Then Main_Option2_CheckedChanged(sender, e)
    End Sub

    '===================================================================================
    '   Wake up a sleeping thyratron; Timer1 then counts the wake-up
    '===================================================================================
    Private Sub Main_CmdSleep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_CmdSleep.Click, Main_Text8.Click
        ThyStandbySet(0)
    End Sub

    '===================================================================================
    '   Energy monitor: test trace, axes and statistics
    '===================================================================================
    Private Sub Main_Cmd24EvTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Cmd24EvTest.Click
        If Main_Cmd24EvTest.Text = "Test" Then
            Main_Cmd24EvTest.Text = "Stop"
            myBitbltTest(0)                             ' Runs while the caption reads "Stop"
        Else
            Main_Cmd24EvTest.Text = "Test"
        End If
    End Sub

    Private Sub Main_EvReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_EvReset.Click
        Y1Min = Val(Main_TextY1min.Text)
        Y1Max = Val(Main_TextY1max.Text)
        Y2Min = Val(Main_TextY2min.Text)
        Y2Max = Val(Main_TextY2max.Text)
        XOldValue = 1                                   ' The next point starts a new sweep
        PictureEV.Image = Nothing
        PictureEV.Refresh()
    End Sub

    Private Sub Main_EvCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_EvCancel.Click
        Main_TextY1min.Text = CStr(Y1Min)
        Main_TextY1max.Text = CStr(Y1Max)
        Main_TextY2min.Text = CStr(Y2Min)
        Main_TextY2max.Text = CStr(Y2Max)
    End Sub

    Private Sub Main_Cmd20Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Cmd20Reset.Click
        iSample = 0
        EnergySum = 0
        Energy2Sum = 0
        HighEnergy = 0
        LowEnergy = 250                                 ' As at the start of a run
        Main_Text22.Text = "0"
        Main_Text23.Text = "0"
        Main_Text24.Text = "0"
        Main_Text27.Text = "0"
        SampleNum = CInt(Val(Main_TextSampleNum.Text))
        Main_ProgressBar9.Value = 0
        Main_ProgressBar9.Maximum = SampleNum
    End Sub

    '===================================================================================
    '   Blower test: step the blower control voltage, set it for the rep rate, and save
    '   the voltage now set as the one for the rep rate (Voffset of this laser type in
    '   ExLaser.ini, read by LaserData)
    '===================================================================================
    Private Sub Main_CmdMvUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_CmdMvUp.Click
        MotorVSet(VoltMotorOld + 0.05)
        MotorVMes()
    End Sub

    Private Sub Main_CmdMvDn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_CmdMvDn.Click
        MotorVSet(VoltMotorOld - 0.05)
        MotorVMes()
    End Sub

    Private Sub Main_CmdMvSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_CmdMvSet.Click
        MotorVStart(MotorR2V(CLng(RepRate)))
        MotorVMes()
    End Sub

    Private Sub Main_CmdMvSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_CmdMvSave.Click
        Dim Lines As New List(Of String)
        Voffset = VoltMotorOld - Vfactor * CLng(RepRate) / 500    ' MotorR2V(RepRate) now gives VoltMotorOld
        For Each Line As String In IO.File.ReadAllLines("ExLaser.ini")
            If Not Line.StartsWith(LaserTypeFlag & ".Voffset=") Then Lines.Add(Line)
        Next
        Lines.Add(LaserTypeFlag & ".Voffset=" & Voffset.ToString(Globalization.CultureInfo.InvariantCulture))
        IO.File.WriteAllLines("ExLaser.ini", Lines)
    End Sub

End Class
