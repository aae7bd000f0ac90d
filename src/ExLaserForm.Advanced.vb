Option Strict Off
Option Explicit On

Imports Automation.BDaq

Partial Public Class ExLaserForm
    Inherits System.Windows.Forms.Form

#Region "Advanced Commands"

    '===================================================================================
    '   Navigation. RETURN TO MAIN ends every test of this screen first; Timer3 also
    '   presses it when the 12 V supply is lost.
    '===================================================================================
    Private Sub Advan_Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command2.Click
        AdvanVoltTest("")
        ' An empty name ends any volt test, and if Enable On was held it first releases the enable
        ' bit; with TestMsg and TestMsg2 both cleared here, Timer4 stops itself on its next tick.
        If Advan_Shape1.Visible Then AdvanTriggerOff()
        TestMsg2 = ""
        ' Advan_Shape2 is only visible while the standard blower test runs at a speed above 0, so
        ' the blower is stopped only when this test started it.
        If Advan_Shape2.Visible Then AdvanBlower(0)
        ' Timer7 runs only while the enhanced blower test is measuring, so its Enabled state marks
        ' that test as active.
        If Timer7.Enabled Then AdvanBlowerStop()
        Advan_Shape14.Hide()                ' the thermostat takes the fans back
        ' The valves are closed only when ValveState is nonzero.
        If ValveState <> 0 Then AdvanValves(0, Nothing)
        ' CurTabIndex is set together with the selected tab so the two stay equal.
        CurTabIndex = 0
        TabControl1.SelectedIndex = 0
    End Sub

    Private Sub Advan_Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command3.Click
        CurTabIndex = 3
        TabControl1.SelectedIndex = 3
    End Sub

    '===================================================================================
    '   Volt tests and the optical monitor: Timer4 shows the reading named by TestMsg
    '   in Advan_Text6 each second, and stops itself once TestMsg and TestMsg2 are empty.
    '   An empty name ends the test and also releases Enable On.
    '===================================================================================
    Private Sub AdvanVoltTest(ByVal Msg As String)
        ' EnableLaser returns at once without writing while TestMsg is "Enable", so TestMsg has to
        ' be cleared before EnableLaser(0), or the enable bit would stay set.
        If TestMsg = "Enable" Then
            TestMsg = ""
            EnableLaser(0)
        End If
        TestMsg = Msg
        ' The lamp shows for the four volt tests but not for the optical monitor or an empty name.
        Advan_Shape3.Visible = (Msg <> "" And Msg <> "Optical Test")
        ' An empty name does not stop Timer4 here; the timer stops itself once both messages are
        ' empty.
        If Msg <> "" Then Timer4.Start()
    End Sub

    Private Sub Advan_Command33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command33.Click
        AdvanVoltTest("HV Supply")
    End Sub

    Private Sub Advan_Command42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command42.Click
        AdvanVoltTest("Thyratron")
    End Sub

    Private Sub Advan_Command41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command41.Click
        AdvanVoltTest("12V DC")
    End Sub

    Private Sub Advan_Command24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command24.Click
        AdvanVoltTest("Vprogram")
    End Sub

    Private Sub Advan_Command40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command40.Click
        AdvanVoltTest("")
    End Sub

    Private Sub Advan_Command12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command12.Click
        AdvanVoltTest("Optical Test")
    End Sub

    Private Sub Advan_Command20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command20.Click
        AdvanVoltTest("")
    End Sub

    '===================================================================================
    '   Trigger test: the external rate is measured by Timer4 (TestMsg2), the internal
    '   trigger pulses at the set rep rate, in DC charge mode for Internal DC.
    '===================================================================================
    Private Sub Advan_Command49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command49.Click
        ' Only TestMsg2 is set, so a running volt test in TestMsg keeps being shown; both share
        ' Timer4.
        TestMsg2 = "RepRate Read"
        Advan_Shape1.Show()
        Timer4.Start()
    End Sub

    Private Sub Advan_Command31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command31.Click
        ' Pulses at RepRate with the charge mode unchanged; Pulse(0) is what stops them.
        Pulse(RepRate)
        Advan_Shape1.Show()
    End Sub

    Private Sub Advan_Command46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command46.Click
        ' Immediate(1) is set before pulsing starts; AdvanTriggerOff restores the charge mode
        ' afterwards.
        Immediate(1)
        Pulse(RepRate)
        Advan_Shape1.Show()
    End Sub

    Private Sub Advan_Command32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command32.Click
        AdvanTriggerOff()
    End Sub

    Private Sub AdvanTriggerOff()
        ' Pulses stop before the charge mode is restored, so no pulse is fired in the changed
        ' mode.
        Pulse(0)
        If ChargeModeOld <> ChargeMode Then Immediate(ChargeMode)  ' ends Internal DC's mode
        TestMsg2 = ""
        Advan_Shape1.Hide()
    End Sub

    '===================================================================================
    '   Enable, immediate mode, heater or thyratron sleep
    '===================================================================================
    Private Sub Advan_Command29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command29.Click
        AdvanVoltTest("")
        ' EnableLaser(1) has to run before TestMsg becomes "Enable", because from then on
        ' EnableLaser exits without writing.
        EnableLaser(1)
        TestMsg = "Enable"          ' Timer1 leaves the enable output alone from now on
    End Sub

    Private Sub Advan_Command30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command30.Click
        ' Cleared first for the same reason, so that EnableLaser(0) actually writes the port.
        TestMsg = ""
        EnableLaser(0)
    End Sub

    Private Sub Advan_Command47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command47.Click
        Immediate(1)
    End Sub

    Private Sub Advan_Command48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command48.Click
        Immediate(0)
    End Sub

    Private Sub Advan_Command43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command43.Click
        ' TM_Sys chooses between thyratron standby and the heater; both buttons pass 1 to start
        ' and 0 to end.
        If TM_Sys Then ThyStandbySet(1) Else Heater(1)
    End Sub

    Private Sub Advan_Command4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command4.Click
        If TM_Sys Then ThyStandbySet(0) Else Heater(0)
    End Sub

    '===================================================================================
    '   Cooling fans; Advan_Shape14 shows while the test holds them, and Timer1 does not
    '   switch them on then.
    '===================================================================================
    Private Sub AdvanFans(ByVal Fanmode As Integer)
        ' Fan sets only bit 4 of port 0 and keeps the other bits, and Fanmode must be 0 or 1.
        Fan(Fanmode)
        ' The lamp is shown for both on and off, so the test holds the fans off as well; RETURN TO
        ' MAIN hides it.
        Advan_Shape14.Show()
    End Sub

    Private Sub Advan_Command37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command37.Click
        AdvanFans(1)
    End Sub

    Private Sub Advan_Command38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command38.Click
        AdvanFans(0)
    End Sub

    '===================================================================================
    '   Blower test, standard system: speed steps 1 to 3, 0 for off
    '===================================================================================
    Private Sub AdvanBlower(ByVal m_Mode As Integer)
        ' Off uses Motor(0, 0), the same call the calibration shutdown uses; the speeds 1 to 3
        ' pass the current ChargeMode.
        If m_Mode = 0 Then
            Motor(0, 0)
        Else
            Motor(m_Mode, ChargeMode)
        End If
        ' RETURN TO MAIN reads this lamp to decide whether the blower still needs stopping.
        Advan_Shape2.Visible = (m_Mode > 0)
    End Sub

    Private Sub Advan_Command10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command10.Click
        AdvanBlower(1)
    End Sub

    Private Sub Advan_Command8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command8.Click
        AdvanBlower(2)
    End Sub

    Private Sub Advan_Command6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command6.Click
        AdvanBlower(3)
    End Sub

    Private Sub Advan_Command5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command5.Click
        AdvanBlower(0)
    End Sub

    '===================================================================================
    '   Blower test, enhanced system: the slider picks a rep rate, the blower runs at
    '   its control voltage while Timer7 measures the rpm.
    '===================================================================================
    Private Sub Advan_Slider2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Slider2.Scroll
        ' The label follows both dragging and release, so it always shows the value the Start
        ' button will use.
        Advan_LabelMvFrq.Text = CStr(Advan_Slider2.Value)
    End Sub

    Private Sub Advan_Slider2_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Advan_Slider2.MouseUp
        Advan_LabelMvFrq.Text = CStr(Advan_Slider2.Value)
    End Sub

    Private Sub Advan_CmdMvUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_CmdMvUp.Click
        ' The bounds check is needed because a TrackBar throws when Value is set outside Minimum
        ' to Maximum; the label is set by hand since Scroll fires only for user changes.
        If Advan_Slider2.Value < Advan_Slider2.Maximum Then Advan_Slider2.Value += 1
        Advan_LabelMvFrq.Text = CStr(Advan_Slider2.Value)
    End Sub

    Private Sub Advan_CmdMvDn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_CmdMvDn.Click
        If Advan_Slider2.Value > Advan_Slider2.Minimum Then Advan_Slider2.Value -= 1
        Advan_LabelMvFrq.Text = CStr(Advan_Slider2.Value)
    End Sub

    Private Sub Advan_CmdMvStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_CmdMvStart.Click
        ' The slider value is a rep rate, which MotorR2V turns into a control voltage using
        ' Voffset and Vfactor.
        MotorVStart(MotorR2V(Advan_Slider2.Value))
        ' Starting Timer7 also marks the test as running for RETURN TO MAIN.
        Timer7.Start()
    End Sub

    Private Sub Advan_CmdMvStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_CmdMvStop.Click
        AdvanBlowerStop()
    End Sub

    Private Sub AdvanBlowerStop()
        ' The timer is stopped before the voltage goes to zero, and MotorVMes reads the result
        ' once the motor has been set to 0.
        Timer7.Stop()
        MotorVStart(0)
        MotorVMes()
    End Sub

    Private Sub Advan_Label24V_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Label24V.Click
        ' Toggles the supply: 0 while MotorEnabled is true, 1 otherwise.
        MotorVon(IIf(MotorEnabled, 0, 1))
    End Sub

    Private Sub Advan_LabelRPM_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_LabelRPM.DoubleClick
        MotorRpmMes()
    End Sub

    Private Sub Advan_Frame12_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Frame12.DoubleClick
        ' The Offset and Factor buttons are hidden until this double-click. Command9 copies
        ' Command7's new state so the two always show and hide together.
        Advan_Command7.Visible = Not Advan_Command7.Visible
        Advan_Command9.Visible = Advan_Command7.Visible
    End Sub

    ' Offset and Factor of the blower voltage (MotorR2V); an empty or non-numeric answer
    ' keeps the old value.
    Private Function AdvanAskValue(ByVal Prompt As String, ByVal OldValue As Single) As Single
        ' The box opens with the old value. Cancel returns an empty string, which IsNumeric
        ' rejects, so the old value stays.
        Dim Answer As String = InputBox(Prompt, "Blower Voltage", CStr(OldValue))
        ' CSng parses with the current culture's number format.
        If IsNumeric(Answer) Then Return CSng(Answer)
        Return OldValue
    End Function

    Private Sub Advan_Command7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command7.Click
        ' LaserData loads Voffset from ExLaser.ini, so a typed value lasts only until LaserData
        ' runs again, and it takes effect on the next blower start.
        Voffset = AdvanAskValue("ENTER THE BLOWER VOLTAGE OFFSET", Voffset)
    End Sub

    Private Sub Advan_Command9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command9.Click
        ' Like the offset, Vfactor is loaded again by LaserData and is used from the next MotorR2V
        ' call onwards.
        Vfactor = AdvanAskValue("ENTER THE BLOWER VOLTAGE FACTOR", Vfactor)
    End Sub

    '===================================================================================
    '   Pressure units, as on the Refill screen: 1 mBar, 2 kPascal, 0 torr
    '===================================================================================
    Private Sub Advan_Option1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Option1.CheckedChanged
        ' CheckedChanged also fires for the button being unchecked, so only the newly checked
        ' button sets Punits.
        If Advan_Option1.Checked Then Punits = 1
    End Sub

    Private Sub Advan_Option2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Option2.CheckedChanged
        If Advan_Option2.Checked Then Punits = 2
    End Sub

    Private Sub Advan_Option3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Option3.CheckedChanged
        If Advan_Option3.Checked Then Punits = 0
    End Sub

#End Region

End Class
