' Drives the laser's data-acquisition card through Automation.BDaq controls and handles the main
' screen's menus, buttons and sliders. Bit 0 of digital output port 0 switches the thyratron
' between normal and standby, and port 1 carries the valve bits. Analog output channel 0 sets the
' high voltage, and analog input channels 7 and 8 read the high voltage and the 12 V supply. The
' hex text boxes in m_portHex hold the last value written to each port, and each write reads its
' port's box back first, so the two must stay in step. Tab changes are accepted only when code has
' first set CurTabIndex. Waiting loops pump the message queue, so other handlers can run during
' any delay.
Imports System.IO.Ports
Imports System.Threading
Imports System.Globalization
Imports System.Math
Imports System.Diagnostics
Imports System.Runtime
Imports Automation.BDaq
Imports System.Runtime.InteropServices


Partial Public Class ExLaserForm
    Inherits System.Windows.Forms.Form


#Region " To Be Put in ALL Tabs"

    ''' <summary>
    ''' Builds the new port-0 value from the hex text box rather than from the card, replacing only
    ''' bit 0. Example: box "0B" is 11; And &amp;HFFFFFFFE gives 10, then Or 1 gives 11 ("0B") and
    ''' Or 0 gives 10 ("0A"). StandbyState is also used as an image index, so callers pass 0 or 1.
    ''' </summary>
    Public Sub ThyStandbySet(ByVal StandbyState As Integer)
        ' PCICard is 0 when no card initialised (see ComboBox1_SelectedIndexChanged), so nothing
        ' is written and neither the UI nor ThyStandby changes.
        If PCICard = 0 Then Exit Sub 'ENHANCED TM system
        Dim errCode As ErrorCode
        Dim thyval As Integer
        thyval = Integer.Parse(m_portHex(0).Text, NumberStyles.AllowHexSpecifier)
        ' &HFFFFFFFE is the Integer -2, a mask that clears bit 0 and keeps every other output bit.
        thyval = thyval And &HFFFFFFFE
        thyval = thyval Or StandbyState
        errCode = ErrorCode.Success
        ' The write comes before any UI update; on failure the text box and picture keep the old
        ' value, so the next call builds on the old port state.
        errCode = InstantDoCtrl1.Write(0, thyval)
        If errCode <> ErrorCode.Success Then
            HandleError(errCode)
        Else
            ' Stored back so the next ThyStandbySet or other reader of m_portHex(0) starts from
            ' what was actually written.
            m_portHex(0).Text = thyval.ToString("X2")
            '-- Update pictrueBox
            m_pictrueBox(0, 0).Image = imageList1.Images(StandbyState)
            m_pictrueBox(0, 0).Invalidate()
            ' Without the enhanced system only the output bit and its picture change; the
            ' ThyStandby sleep state machine is left alone.
            If TM_Sys = False Then Exit Sub
            ' ThyStandby is 0 for normal, 2 for sleeping and -1 for waking up. Entering sleep only
            ' happens from 0 or -1, so a repeated sleep call while already at 2 does not restart
            ' the 5 second timer.
            If StandbyState = 1 Then ' sleeping now
                If ThyStandby < 1 Then
                    Main_CmdSleep.Show()
                    TimeWakingup = Date.Now.AddSeconds(5) 'after thy standby, wait at least 5 sec
                    ThyStandby = 2
                    Main_Text8.Text = "LASER IS SLEEPING, CLICK WAKEUP TO ACTIVATE 5"
                    Main_Text8.BackColor = Color.Yellow
                End If
            Else 'normal thy mode, not sleeping
                Main_CmdSleep.Hide()
                ' Only a sleeping thyratron (2) starts the 30 second wake-up; a call with 0 while
                ' at 0 or -1 just hides the sleep button.
                If ThyStandby > 0 Then
                    TimeWakingup = Date.Now.AddSeconds(30) 'after standby, wait at least x sec
                    ThyStandby = -1
                    Main_Text8.Text = "LASER IS WAKING UP IN 30 SECONDS"
                    Main_Text8.BackColor = Color.Red
                End If
            End If '0,1, -1, 2
        End If
    End Sub


    ''' <summary>
    ''' Detects the enhanced system by reading the filament voltage with standby off, then on. The
    ''' two loops wait until 1 s and 2 s after Sys_start, so a Sys_start in the past shortens the
    ''' waits. Main_Text14 counts down ThyTime minus the elapsed seconds.
    ''' </summary>
    Public Function TM_SysCheck(ByVal Sys_start As Date) As Boolean
        ' Saved before the probe because ThyStandbySet(0) changes ThyStandby when TM_Sys is
        ' already True, for example from 2 to -1.
        ThyStandby0 = ThyStandby
        ThyStandbySet(0)
        Dim vfil0 As Single
        Dim Sys_sec As Double
        Do
            Sys_sec = Date.Now.Subtract(Sys_start).TotalSeconds
            If Main_Text14.Visible Then Main_Text14.Text = ThyTime - Sys_sec
            ' Waiting keeps the form responsive; if ExitFlag makes it return early, the loop still
            ' runs until the elapsed time is reached.
            Waiting(10)
        Loop While Sys_sec < 1
        vfil0 = FilamentVoltMes()
        ThyStandbySet(1)
        Do
            Sys_sec = Date.Now.Subtract(Sys_start).TotalSeconds
            If Main_Text14.Visible Then Main_Text14.Text = ThyTime - Sys_sec
            Waiting(10)
        Loop While Sys_sec < 2
        ThyVolt = FilamentVoltMes()
        ' The filament voltage must drop by more than 1 V in standby. Example: 6.3 before and 5.0
        ' after gives 1.3, so enhanced; 6.3 and 5.5 gives 0.8, so not.
        TM_Sys = (vfil0 - ThyVolt) > 1

        ' Restores the standby state saved at entry, before the probe toggled it: the thyratron
        ' sleeps again only if it slept (2), not while it was waking up (-1).
        ThyStandbySet(IIf(ThyStandby0 = 2, 1, 0))
        ' After the restore above, this branch sets standby off again, so an enhanced system
        ' always ends awake, passing through the 30 second wake-up when ThyStandby was 2.
        If TM_Sys Then
            PanelText2a = " - Enhanced 2.0"
            Me.Text = " " & PanelText2 & PanelText2a
            Main_ProgressBar8.Maximum = MTmaxRPS
            Main_Label44.Text = MTmaxRPS
            Main_Label43.Text = "rpm"
            ThyStandbySet(0)
            MotorVSet(0)
            MotorVMes()
            Advan_Command43.Text = "Thy Sleep"
            Advan_Command4.Text = "Thy Normal"
        Else
            PanelText2a = " - Enhanced 1.0"
            Me.Text = " " & PanelText2 & PanelText2a
            Main_ProgressBar8.Maximum = 3
            Main_Label44.Text = "High"
            Main_Label43.Text = ""
            ' The standard system has no thyratron sleep, so the state machine is reset to normal.
            ThyStandby = 0
            Advan_Command4.Text = "Heater Off"
            Advan_Command43.Text = "Heater On"
        End If
        ' This tail matches TM_SysSet, so probing and forcing the mode leave the same panels
        ' shown.
        Advan_Command7.Visible = False
        Advan_Command9.Visible = False
        Advan_Frame12.Visible = TM_Sys
        Advan_Frame3.Visible = Not (TM_Sys)
        ' Main_Frame12 shows only while Main_Frame10 is open and the system is enhanced;
        ' ToolStripStatusLabel2_DoubleClick keeps the same rule.
        Main_Frame12.Visible = (Main_Frame10.Visible And TM_Sys)
        Menu410_SleepMode.Visible = TM_Sys
        Main_Shape8.Visible = Not (TM_Sys)                 ' the blower speed buttons, as TM_SysSet
        Main_Shape9.Visible = Not (TM_Sys)
        Main_Shape10.Visible = Not (TM_Sys)
    End Function

    ''' <summary>
    ''' Sets the mode directly without probing the hardware. It gives the same panel layout as
    ''' TM_SysCheck, with " - Enhanced" or " - Standard" titles, resets ThyStandby to 0 in both
    ''' cases and leaves the thyratron output and motor alone.
    ''' </summary>
    Public Sub TM_SysSet(ByVal TM_State As Boolean)
        TM_Sys = TM_State
        Menu410_SleepMode.Visible = TM_State
        If TM_Sys = True Then
            PanelText2a = " - Enhanced"
            Me.Text = " " & PanelText2 & PanelText2a
            Main_ProgressBar8.Maximum = MTmaxRPS
            Main_Shape8.Hide()
            Main_Shape9.Hide()
            Main_Shape10.Hide()
            Main_Label44.Text = MTmaxRPS
            Main_Label43.Text = "rpm"
            ThyStandby = 0
            Advan_Command43.Text = "Thy Sleep"
            Advan_Command4.Text = "Thy Normal"
        Else
            PanelText2a = " - Standard"
            Me.Text = " " & PanelText2 & PanelText2a
            Main_ProgressBar8.Maximum = 3
            Main_Shape8.Show()
            Main_Shape9.Show()
            Main_Shape10.Show()
            Main_Label44.Text = "High"
            Main_Label43.Text = ""
            ThyStandby = 0
            Advan_Command4.Text = "Heater Off"
            Advan_Command43.Text = "Heater On"
        End If
        Advan_Command7.Visible = False
        Advan_Command9.Visible = False
        Advan_Frame12.Visible = TM_Sys
        Advan_Frame3.Visible = Not (TM_Sys)
        Main_Frame12.Visible = (Main_Frame10.Visible And TM_Sys)
    End Sub

    ''' <summary>
    ''' Keeps bits 6 and 7 of port 1 from the hex box and replaces bits 0 to 5 with m_Valve.
    ''' Example: "C5" is 197; And &amp;HC0 gives 192, then Or 3 gives 195 ("C3"). A value above 63
    ''' would also set bits 6 or 7.
    ''' </summary>
    Public Sub ValveSet(ByVal m_Valve As Integer)
        Dim errCode As ErrorCode
        Dim Valveval As Integer
        Valveval = Integer.Parse(m_portHex(1).Text, NumberStyles.AllowHexSpecifier)
        Valveval = Valveval And &HC0
        Valveval = Valveval Or m_Valve
        errCode = ErrorCode.Success
        ' On the 1712 card, port 1 is switched to output before writing and back to input after a
        ' 0 is written. The switch back at the end runs whether or not the write succeeded.
        If PCICard = 1712 Then
            InstantDoCtrl1.PortDirection(1).Direction = DioPortDir.Output
        End If
        errCode = InstantDoCtrl1.Write(1, Valveval)
        If errCode <> ErrorCode.Success Then
            HandleError(errCode)
        Else
            m_portHex(1).Text = Valveval.ToString("X2")
            ' Each of the eight bits gets its own picture; the shift binds tighter than And.
            ' Example: 195 (11000011) gives 1 for j = 0 and 0 for j = 2.
            For j = 0 To 7
                '-- Update pictrueBox
                m_pictrueBox(1, j).Image = imageList1.Images(Valveval >> j And &H1)
                m_pictrueBox(1, j).Invalidate()
            Next
            ' ValveState changes only after a successful write, so it follows the last value the
            ' card accepted.
            ValveState = m_Valve
        End If
        If PCICard = 1712 And m_Valve = 0 Then
            InstantDiCtrl1.PortDirection(1).Direction = DioPortDir.Input
        End If
    End Sub
    ''' <summary>
    ''' Only hides the five valve indicator shapes; the valve outputs are not touched.
    ''' </summary>
    Public Sub ValveLedOff()
        '    Close Valve LED Display
        Advan_Shape15.Hide()
        Advan_Shape8.Hide()
        Advan_Shape5.Hide()
        Advan_Shape4.Hide()
        Advan_Shape17.Hide()
    End Sub


    ''' <summary>
    ''' AI channel 8 is scaled by 3, so a reading of 4.0 returns 12.0. The failure result of -100
    ''' cannot come from a real reading times 3 on this path, so callers can tell it apart.
    ''' </summary>
    Public Function VoltTest12() As Double '12V for Quicklog  Testing Laser
        Dim errCode As Integer
        errCode = ErrorCode.Success
        errCode = InstantAiCtrl1.Read(8, m_dataScaled)
        If errCode <> ErrorCode.Success Then
            MessageBox.Show("12V - Instant Ai Failed!", "Ai Error")
            Return -100
        End If
        Return m_dataScaled * 3
    End Function

    ''' <summary>
    ''' Reads AI channel 7 and updates the shared Voltage field only on success; on failure -20 is
    ''' returned and Voltage keeps its previous value.
    ''' </summary>
    Public Function VoltageMes() As Double
        Dim errCode As New ErrorCode
        errCode = ErrorCode.Success
        errCode = InstantAiCtrl1.Read(7, m_dataScaled)
        If errCode <> ErrorCode.Success Then
            MessageBox.Show("High Voltage - Instant Ai Failed!", "Ai Error")
            Return -20
        End If
        Voltage = m_dataScaled
        Return m_dataScaled
    End Function

    ''' <summary>
    ''' Writes 0 to AO channel 0. The bar drops to its minimum only if the write succeeds.
    ''' </summary>
    Public Function VoltageOff() As Boolean
        Dim errCode As New ErrorCode
        errCode = ErrorCode.Success
        errCode = InstantAoCtrl1.Write(0, 0)
        If errCode <> ErrorCode.Success Then
            MessageBox.Show("Set HiVoltage - Instant Ao Failed!", "Ao Error")
            Return False
        End If
        Main_ProgressBarHV.Value = Main_ProgressBarHV.Minimum
        Return True 'SET VOLTAGE SUCCESS

    End Function

    ''' <summary>
    ''' Turns the kV setpoint into the analog-output value using a divider chosen by LaserTypeFlag,
    ''' then caps it at 5. Example: 12 kV gives 4 for type 31, 2 for type 44 and 3 for the default;
    ''' 24 kV with the default gives 6, capped to 5. Negative setpoints are not capped.
    ''' </summary>
    Public Function VoltageSet(ByVal m_VoltSet As Double) As Boolean  ' SET HIGH VOLTAGE
        'MAXHIGHVOLT  KV
        Dim errCode As New ErrorCode
        Dim VoltDataScaled As Double
        Select Case LaserTypeFlag
            Case 31, 32, 33, 42, 50, 58, 62, 63
                VoltDataScaled = m_VoltSet / 3
            Case 44, 45, 55
                VoltDataScaled = m_VoltSet / 6
            Case Else
                VoltDataScaled = m_VoltSet / 4
        End Select
        If VoltDataScaled > 5 Then VoltDataScaled = 5
        errCode = ErrorCode.Success
        errCode = InstantAoCtrl1.Write(0, VoltDataScaled)
        If errCode <> ErrorCode.Success Then
            MessageBox.Show("Set HiVoltage - Instant Ao Failed!", "Ao Error")
            Return False
        End If
        ' The bar is in hundredths of a kV, so 8.5 kV sets 850. A setpoint above HiVoltMax leaves
        ' the bar unchanged.
        If m_VoltSet < HiVoltMin Then
            Main_ProgressBarHV.Value = Main_ProgressBarHV.Minimum
        ElseIf m_VoltSet <= HiVoltMax Then
            Main_ProgressBarHV.Value = m_VoltSet * 100
        End If
        Return True 'SET VOLTAGE SUCCESS
    End Function
#End Region

    ''' <summary>
    ''' A busy wait that pumps messages, so clicks and timers run during the delay. It ends early
    ''' once ExitFlag is set; with SaveCPU each pass also sleeps 1 ms.
    ''' </summary>
    Public Sub Waiting(ByVal WaitInterval As Integer)
        Dim sw As New Stopwatch()
        sw.Start()
        Do While sw.ElapsedMilliseconds < WaitInterval
            If ExitFlag = True Then Exit Do
            Application.DoEvents()
            If SaveCPU = True Then Thread.Sleep(1)
        Loop
    End Sub
    ''' <summary>
    ''' Ignores ExitFlag and SaveCPU, so it still waits the full interval during shutdown, after
    ''' ExitFlag has already made Waiting return at once.
    ''' </summary>
    Public Sub Waiting2(ByVal WaitInterval As Integer)
        Dim sw As New Stopwatch()
        sw.Start()
        Do While sw.ElapsedMilliseconds < WaitInterval
            Application.DoEvents()
        Loop
    End Sub


    ''' <summary>
    ''' SelectCard blocks re-entry. Setting SelectedIndex to -1 below raises this event again, and
    ''' that nested call returns at once because SelectCard is still False.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If SelectCard = False Then Exit Sub
        SelectCard = False
        ' Name, ID and Card are read late-bound from the selected item.
        m_device = ComboBox1.SelectedItem.Name
        m_devicenum = ComboBox1.SelectedItem.ID
        '-- When selected the item in ComboBox, initialize device
        If InitializeDevice(m_devicenum) Then
            '-- Initialize Ui state
            PCICard = ComboBox1.SelectedItem.Card
            InitializePortState()
        Else
            ' Clearing PCICard makes ThyStandbySet a no-op and sends the card-specific branches
            ' (1711, 1712) elsewhere down no path.
            PCICard = 0
            m_devicenum = -1
            ComboBox1.SelectedIndex = -1
            ComboBox1.SelectedText = "NO PCI Card"
            m_device = "NO PCI Card"
        End If
        ToolStripStatusLabel2.Text = m_device
        SelectCard = True
    End Sub

    ''' <summary>
    ''' The user cannot switch tabs directly: a tab click that differs from CurTabIndex is reversed.
    ''' That reversal raises this event again, and the nested call then matches. PreTabIndex makes
    ''' the timer reset happen once per real change; Timer1 runs and Timers 2 to 7 stop.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedIndex = CurTabIndex Then
            If PreTabIndex <> CurTabIndex Then
                Timer1.Start()
                Timer2.Stop()
                Timer3.Stop()
                Timer4.Stop()
                Timer5.Stop()
                Timer6.Stop()
                Timer7.Stop()
                ' Returning to the main tab re-enables the menus and, on an enhanced system not in
                ' sleep mode, restarts the idle countdown from now.
                If CurTabIndex = 0 Then
                    Menu1_File.Enabled = True
                    Menu4_Setup.Enabled = True
                    If TM_Sys And Not (Menu410_SleepMode.Checked) Then
                        TimeStandby = Date.Now.AddSeconds(StandbyInterval)
                    End If
                Else
                    Menu1_File.Enabled = False
                    Menu4_Setup.Enabled = False
                End If
                PreTabIndex = CurTabIndex
            End If
        Else
            TabControl1.SelectedIndex = CurTabIndex
        End If
        TabControl1.SelectedTab.Focus()
    End Sub

    ''' <summary>
    ''' Keeps Main_Frame12 tied to Main_Frame10 and the enhanced mode, as in TM_SysCheck.
    ''' </summary>
    Private Sub ToolStripStatusLabel2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel2.DoubleClick
        Main_Frame10.Visible = Not (Main_Frame10.Visible)
        Main_Frame12.Visible = Main_Frame10.Visible And TM_Sys
    End Sub

    ''' <summary>
    ''' CurTabIndex must be set before SelectedIndex, or the tab handler would switch the tab back.
    ''' </summary>
    Private Sub Menu40_Setup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu40_Setup.Click
        CurTabIndex = 3
        TabControl1.SelectedIndex = 3
    End Sub

    ''' <summary>
    ''' Toggles the energy-monitor panels together and mirrors the state into Main_ChkEvMonitor.
    ''' Main_Option2_CheckedChanged drives this through PerformClick.
    ''' </summary>
    Private Sub Menu41_EvMonitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu41_EvMonitor.Click
        Menu41_EvMonitor.Checked = Not (Menu41_EvMonitor.Checked)
        If Menu41_EvMonitor.Checked = True Then
            Main_Frame9.Visible = True
            Main_ProgressBarHV.Visible = True
            Main_LabelHV.Visible = True
            Main_LabelHVmax.Visible = True
            Main_LabelHVmin.Visible = True
            Main_ChkEvMonitor.Checked = True
            Main_Frame7.Visible = True
        Else
            Main_Frame9.Visible = False
            Main_ProgressBarHV.Visible = False
            Main_LabelHV.Visible = False
            Main_LabelHVmax.Visible = False
            Main_LabelHVmin.Visible = False
            Main_ChkEvMonitor.Checked = False
            Main_Frame7.Visible = False
        End If
    End Sub


    Private Sub Menu42_DioPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu42_DioPanel.Click
        Menu42_DioPanel.Checked = Not (Menu42_DioPanel.Checked)
        Main_DioPanel.Visible = Menu42_DioPanel.Checked
    End Sub

    ''' <summary>
    ''' SaveCPU is read on every pass of Waiting.
    ''' </summary>
    Private Sub Menu43_LowCPU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu43_LowCPU.Click
        Menu43_LowCPU.Checked = Not (Menu43_LowCPU.Checked)
        SaveCPU = Menu43_LowCPU.Checked
    End Sub

    ''' <summary>
    ''' Only the check mark changes here.
    ''' </summary>
    Private Sub Menu44_1711CT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu44_1711CT.Click
        Menu44_1711CT.Checked = Not (Menu44_1711CT.Checked)
    End Sub

    Private Sub Menu46_MotorAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu46_MotorAuto.Click
        Menu46_MotorAuto.Checked = Not (Menu46_MotorAuto.Checked)
    End Sub

    ''' <summary>
    ''' Switches the whole application between plain and themed drawing.
    ''' </summary>
    Private Sub Menu47_VisualStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu47_VisualStyle.Click
        If Menu47_VisualStyle.Checked Then
            Menu47_VisualStyle.Checked = False
            Application.VisualStyleState = System.Windows.Forms.VisualStyles.VisualStyleState.NoneEnabled
        Else
            Menu47_VisualStyle.Checked = True
            Application.VisualStyleState = System.Windows.Forms.VisualStyles.VisualStyleState.ClientAndNonClientAreasEnabled
        End If
    End Sub

    ''' <summary>
    ''' Starting from now means the two probe readings are taken about 1 s and 2 s after the click.
    ''' </summary>
    Private Sub Menu48_EnhancedTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu48_EnhancedTest.Click
        TM_SysCheck(Date.Now)
    End Sub

    Private Sub Main_Cmd1Stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Cmd1Stop.Click
        LaserStop()
    End Sub

    ''' <summary>
    ''' ExtTrigger is cleared so the run uses internal timing.
    ''' </summary>
    Private Sub Main_Cmd2Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Cmd2Start.Click
        ExtTrigger = False
        LaserRun()
    End Sub

    Private Sub Main_Cmd3Calib_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Cmd3Calib.Click
        CurTabIndex = 1
        TabControl1.SelectedIndex = 1
    End Sub
    'END PROGRAM
    Private Sub Main_Cmd4Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Cmd4Exit.Click
        ' ExitFlag is set first so any Waiting loop still running returns. During an
        ' energy-monitor event the form is only hidden and nothing is disposed here.
        ExitFlag = True
        Main_Cmd24EvTest.Text = "Test"
        If LaserRunning Then LaserStop()
        If EvEventMode Then
            Me.Hide() 'wait until ev event is done
        Else

            Timer1.Stop()
            ' Waiting2 is used because Waiting would return immediately now that ExitFlag is set.
            Waiting2(500)  '       Stop laser before exit
            InstantAiCtrl1.Dispose()
            InstantAoCtrl1.Dispose()
            InstantDiCtrl1.Dispose()
            InstantDoCtrl1.Dispose()
            TimerPulseCtrl1.Dispose()
            FreqMeterCtrl1.Dispose()
            EventCounterCtrl1.Dispose()
            EventCounterCtrl2.Dispose()
            ' Files are written after the card controls are released, and End then terminates the
            ' process.
            FilesWrite()
            Me.Dispose()
            End
        End If
    End Sub

    Private Sub Main_Cmd5Refill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Cmd5Refill.Click
        CurTabIndex = 2
        TabControl1.SelectedIndex = 2
    End Sub

    ''' <summary>
    ''' Loops until a valid rate is entered or the box is left empty (Cancel). CInt rounds to even,
    ''' so "20.6" becomes 21 and "20.5" becomes 20 before the range check.
    ''' </summary>
    Private Sub Main_Cmd6SetRep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Cmd6SetRep.Click
        Dim RepRateInput As String
        Dim RepRateSingle As Double
        Do
            RepRateInput = InputBox("Enter Repetition Rate between " & RepRateMin & " and " & RepRateMax, "SET REP RATE", 20)
            If IsNumeric(RepRateInput) Then
                RepRateSingle = CInt(RepRateInput)
                If (RepRateSingle < RepRateMin Or RepRateSingle > RepRateMax) Then
                    MsgBox("YOU MUST ENTER A VALID REPETITION RATE", , "INPUT ERROR")
                Else
                    RepRate = RepRateSingle
                    Main_Text4.Text = RepRate.ToString
                    Main_Slider2.Value = RepRate
                    Exit Do
                End If
            Else
                If RepRateInput = "" Then Exit Do
                MsgBox("YOU MUST ENTER A VALID REPETITION RATE", , "INPUT ERROR")
            End If
        Loop While True
    End Sub

    ''' <summary>
    ''' Counts above 10,000,000 are not stored. Instead the Continuous button is clicked, which sets
    ''' MaxNum to 50,000,000. Zero or negative values ask again.
    ''' </summary>
    Private Sub Main_Cmd7MaxPulse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Cmd7MaxPulse.Click
        Dim MaxNumInput As String
        Dim MaxNumLong As Long
        Do
            MaxNumInput = InputBox("Set Maximum Number of Pulses", "SET MAX PULSES", 100)
            If IsNumeric(MaxNumInput) Then
                MaxNumLong = CLng(MaxNumInput)
                If MaxNumLong <= 0 Then
                    MsgBox("YOU MUST ENTER A VALID NUMBER", , "INPUT ERROR")
                ElseIf MaxNumLong > 10000000 Then
                    MsgBox("TOO MANY PULSES, USE CONTINUOUS OPERATION", vbInformation, "OVERRANGE VIOLATION")
                    'SET MAX NUM TO CONTINUOUS
                    Main_Cmd13Continu.PerformClick()
                    Exit Do
                Else
                    MaxNum = MaxNumLong
                    Main_Text9.Text = MaxNum.ToString()
                    Main_Text9.Show()
                    Exit Do
                End If
            Else
                If MaxNumInput = "" Then Exit Do
                MsgBox("YOU MUST ENTER A VALID NUMBER", , "INPUT ERROR")
            End If
        Loop While True

    End Sub

    Private Sub Main_Cmd8Advan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Cmd8Advan.Click
        CurTabIndex = 4
        TabControl1.SelectedIndex = 4
    End Sub


    ''' <summary>
    ''' Continuous operation is a pulse limit of 50,000,000 rather than a separate mode.
    ''' </summary>
    Private Sub Main_Cmd13Continu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Cmd13Continu.Click
        MaxNum = 50000000
        Main_Text8.Text = "Continuous Operation Selected"
        Main_Text9.Text = "CONTINUOUS"
        Main_Text9.Show()
    End Sub

    ''' <summary>
    ''' ExtTrigger is set before LaserRunExt starts the run.
    ''' </summary>
    Private Sub Main_Cmd14StartExt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Cmd14StartExt.Click
        ExtTrigger = True
        LaserRunExt()
    End Sub

    ''' <summary>
    ''' Non-numeric input is mapped to -1 so the loop asks again, and an empty entry leaves without
    ''' changing anything. Fractional rates are kept as entered, and Main_Slider2 is not moved.
    ''' </summary>
    Private Sub Main_Cmd15SetExTrig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Cmd15SetExTrig.Click
        Dim RepRateInput As String
        Dim RepRateSingle As Double
        Do
            RepRateInput = InputBox("Enter External Trigger Rate between 0.1 and " & RepRateMax, "SET EXTERNAL TRIGGER RATE", RepRate.ToString)
            If IsNumeric(RepRateInput) Then
                RepRateSingle = CDbl(RepRateInput)
            ElseIf RepRateInput = "" Then
                Exit Sub
            Else
                RepRateSingle = -1
            End If
        Loop While (RepRateSingle < 0 Or RepRateSingle > RepRateMax)
        RepRate = RepRateSingle
        Main_Text4.Text = RepRate.ToString
    End Sub

    ''' <summary>
    ''' On the 1712, CountFlag is 1 while the pulses stop, then 2. On the 1711, pausing only acts
    ''' from CountFlag 0 and records CountTime.
    ''' </summary>
    Private Sub Main_Cmd16Pause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Cmd16Pause.Click
        If PCICard = 1712 Then
            CountFlag = 1
            Pulse(0)
            CountFlag = 2
        ElseIf PCICard = 1711 Then
            If CountFlag = 0 Then
                CountFlag = 1
                Pulse(0)
                CountTime = Date.Now
            End If
        End If
        ' Changing the rate is allowed only while paused; Restart disables it again.
        Main_Cmd6SetRep.Enabled = True
        Main_Cmd18Restart.Enabled = True
        Main_Cmd16Pause.Enabled = False
    End Sub

    Private Sub Main_Cmd17Stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Cmd17Stop.Click
        LaserStop()
    End Sub

    ''' <summary>
    ''' The motor is re-set only if the rate changed since the last MotorSet, tracked by RepRateOld,
    ''' so an unchanged rate resumes pulsing straight away. On the 1711 this needs CountFlag 2 and
    ''' sets it to 3; on the 1712 CountFlag returns to 0.
    ''' </summary>
    Private Sub Main_Cmd18Restart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Cmd18Restart.Click
        Main_Cmd6SetRep.Enabled = False
        Main_Cmd18Restart.Enabled = False
        Main_Cmd16Pause.Enabled = True
        If PCICard = 1712 Then
            If RepRateOld <> RepRate Then
                MotorSet(RepRate)
                RepRateOld = RepRate
            End If
            Pulse(RepRate)
            CountFlag = 0
        ElseIf PCICard = 1711 Then
            If CountFlag = 2 Then
                CountFlag = 3
                If RepRateOld <> RepRate Then
                    MotorSet(RepRate)
                    RepRateOld = RepRate
                End If
                Pulse(RepRate)
                CountTime = Date.Now
            End If
        End If
    End Sub

    ''' <summary>
    ''' Editable only on an enhanced system without sleep mode checked. The numeric text is
    ''' converted implicitly into StandbyInterval, and the countdown restarts from now.
    ''' </summary>
    Private Sub Main_Label27_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Label27.DoubleClick
        Dim InputVal As String
        If TM_Sys And Not (Menu410_SleepMode.Checked) Then
            InputVal = InputBox("ENTER IDLE TIME BEFORE SWITCHING THYRATRON TO SLEEP MODE", "SET THYRATRON IDLE INTERVAL", StandbyInterval)
            If IsNumeric(InputVal) Then
                StandbyInterval = InputVal
                TimeStandby = Date.Now.AddSeconds(StandbyInterval)
                ToolTip1.SetToolTip(Main_Label27, StandbyInterval & " seconds: Double click to change idle time for thyratron sleep mode")
            End If
        End If
    End Sub

    Private Sub Main_Label36a_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Label36a.DoubleClick
        If Main_Label36a.Text = "Blower OFF" Then
            ' The label text is the only blower state read here; MotorStart gets the rate as shown
            ' in Main_Text4.
            MotorStart(Main_Text4.Text)
        Else
            Motor(0, 0)
        End If
    End Sub

    ''' <summary>
    ''' While running on an external trigger with MotorMode 1, the blower is stepped to speed 2 and
    ''' then 3, about 1 ms apart. While stopped with Main_Frame10 open, the label toggles instead.
    ''' Turning it on needs ThyState above 0, and Timer7 starts only if Main_Frame12 is shown.
    ''' </summary>
    Private Sub Main_Label36_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Label36.DoubleClick
        If LaserRunning And ExtTrigger Then
            If MotorMode = 1 Then
                Motor(2, ChargeMode)
                ExtTrigtime = Date.Now
                Waiting(1)
                Motor(3, ChargeMode)
            End If
        ElseIf LaserRunning = False And Main_Frame10.Visible = True Then
            If Main_Label36.Text = "Blower OFF" Then
                If ThyState > 0 Then
                    Main_Label36.Text = "Blower ON"
                    MotorCT = 0
                    If Main_Frame12.Visible Then
                        Timer7.Start()
                    End If
                End If
            Else
                Main_Label36.Text = "Blower OFF"
                ' Switching off also zeroes the motor voltage, speed and measured-voltage values
                ' so the display starts fresh.
                MotorVStart(0)
                RepRateMV = 0
                Timer7.Stop()
                VmesMotor = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Voltage mode (LaserMode 0) uses the slider in hundredths of a kV; energy mode (LaserMode 1)
    ''' uses hundredths of a mJ. Minimum goes to 0 first so the new Maximum cannot fall below an old
    ''' Minimum. Example: HiVoltMin 1.5 and HiVoltMax 2.5 give 150 to 250, and VoltSet 2 puts the
    ''' slider at 200.
    ''' </summary>
    Private Sub Main_Option2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Option2.CheckedChanged
        If Main_Option2.Checked Then
            LaserMode = 0
            Main_Text12.Text = "SET HIGH VOLTAGE"
            Main_Text13.Text = "kV"
            Main_Slider1.Minimum = 0
            Main_Slider1.Maximum = 100 * HiVoltMax
            Main_Slider1.Minimum = 100 * HiVoltMin
            Main_Slider1.TickFrequency = 50
            Main_Slider1.Value = 100 * VoltSet
            Main_Text11.Text = Format(VoltSet, "0.00")
            Main_Label34.Hide()
            If Menu41_EvMonitor.Checked Then Menu41_EvMonitor.PerformClick()
        Else
            LaserMode = 1
            Main_Text12.Text = "SET ENERGY LEVEL"
            Main_Text13.Text = "mJ"
            ' Example: MaxEnergyVal 10 gives a range of 200 to 900, and SetEnergy 5 places the
            ' slider at 500.
            Main_Slider1.Minimum = 0
            Main_Slider1.Maximum = 90 * MaxEnergyVal
            Main_Slider1.Minimum = 20 * MaxEnergyVal
            Main_Slider1.TickFrequency = 100
            Main_Slider1.Value = 100 * SetEnergy
            Main_Text11.Text = Format(SetEnergy, "0.00")
            Main_Label34.Text = Format(VoltSet, "#.000") & "kV"
            Main_Label34.Show()
            ' Energy mode needs the monitor on, voltage mode turns it off; PerformClick toggles
            ' it, so it is clicked only when the state differs.
            If Not (Menu41_EvMonitor.Checked) Then Menu41_EvMonitor.PerformClick()
        End If
    End Sub

    Private Sub Main_Option4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Option4.CheckedChanged
        ' ChargeMode is passed to every Motor call from this screen: 0 when Option4 is checked, 1
        ' otherwise.
        ChargeMode = IIf(Main_Option4.Checked, 0, 1)
    End Sub

    '    MOTOR SET BUTTONS
    Private Sub Main_Shape8_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Shape8.DoubleClick
        ' The three shapes select blower speeds 1, 2 and 3 and are shown only on the standard
        ' system.
        Motor(1, ChargeMode)
    End Sub

    Private Sub Main_Shape9_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Shape9.DoubleClick
        Motor(2, ChargeMode)
    End Sub

    Private Sub Main_Shape10_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Shape10.DoubleClick
        Motor(3, ChargeMode)
    End Sub

    '    SLIDER SET VOLTAGE
    Private Sub Main_Slider1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Main_Slider1.MouseUp
        ' The setpoint is committed only on mouse release, while Scroll only updates the text.
        ' Example: slider 215 gives "2.15" and a setpoint of 2.15.
        Main_Text11.Text = Format(Main_Slider1.Value / 100, "0.00")
        If LaserMode = 0 Then
            VoltSet = Main_Slider1.Value / 100
        Else
            SetEnergy = Main_Slider1.Value / 100
        End If
    End Sub

    Private Sub Main_Slider1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Slider1.Scroll
        Main_Text11.Text = Format(Main_Slider1.Value / 100, "0.00")
    End Sub

    '    SLIDER SET REPETITION RATE
    Private Sub Main_Slider2_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Main_Slider2.MouseUp
        ' Slider positions below RepRateMin are raised to RepRateMin; the slider itself is not
        ' moved.
        If Main_Slider2.Value < RepRateMin Then
            Main_Text4.Text = RepRateMin
            RepRate = RepRateMin
        Else
            Main_Text4.Text = Main_Slider2.Value
            RepRate = Main_Slider2.Value
        End If
    End Sub

    Private Sub Main_Slider2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Slider2.Scroll
        If Main_Slider2.Value < RepRateMin Then
            Main_Text4.Text = RepRateMin
        Else
            Main_Text4.Text = Main_Slider2.Value
        End If
    End Sub
    'main_frame2 - fadeled TEXTBOX
    Private Sub Main_Text2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Text2.DoubleClick
        ' Toggles the panel and moves focus to whichever part is now visible.
        If Main_Frame2.Visible Then
            Main_Frame2.Hide()
            TabPage1.Focus()
        Else
            Main_Frame2.Show()
            Main_Frame2.Focus()
        End If
    End Sub

End Class
