' These handlers run the laser form's periodic hardware polling and display updates from Windows
' Forms timers, plus a few control and calibration handlers. Timer1 is the main status loop: it
' checks for the acquisition card, reads pressure and temperature, treats a low 12V reading as
' power off, and steps the thyratron warm-up state machine kept in ThyState, with sleep substates
' in ThyStandby. The other timers each serve one view: digital input bits (Timer2), refill and
' advanced readings with valve control (Timer3), test readouts chosen by TestMsg (Timer4), a
' lighter refresh once ready (Timer5), the energy plot and statistics (Timer6) and blower motor
' readings (Timer7). Fields such as Pressure, Temperature, VoltTest and ThyState are written by
' several timers, so each holds whatever the most recent tick stored.
Option Strict Off
Option Explicit On
Imports Automation.BDaq
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.IO
Imports System.IO.Ports

Partial Public Class ExLaserForm
    Inherits System.Windows.Forms.Form

#Region " Controls"
    ''' <summary>
    ''' Asks again until the entry is an integer from 24 to 38 inclusive; an empty reply (including
    ''' Cancel) leaves TempSet unchanged. CInt rounds before the range check, so 38.4 becomes 38 and
    ''' is accepted, while 38.6 becomes 39 and is rejected.
    ''' </summary>
    Private Sub Main_Text6_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Text6.DoubleClick
        Dim i As Integer
        Dim Temp As String
        Do
            Temp = InputBox("ENTER OPERATING TEMPERATURE: CHOOSE A VALUE BETWEEN 24 and 38", "SET TEMPERATURE", CStr(TempSet))
            If IsNumeric(Temp) Then
                i = CInt(Temp)
                If i < 24 Or i > 38 Then
                    MsgBox("YOU MUST ENTER A VALID TEMPERATURE VALUE", MsgBoxStyle.OkOnly, "INPUT ERROR")
                Else
                    Exit Do
                End If
            ElseIf Temp = "" Then
                Exit Sub
            Else
                MsgBox("YOU MUST ENTER A VALID TEMPERATURE VALUE", MsgBoxStyle.OkOnly, "INPUT ERROR")
            End If
        Loop

        ' The setpoint is shown on both the main and advanced tabs, and Timer1 uses it for fan
        ' switching while the laser is not running.
        TempSet = i
        Main_Text6.Text = CStr(TempSet)
        Advan_Text5.Text = CStr(TempSet)
    End Sub
    Private Sub Main_Text10_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Text10.DoubleClick
        Main_Text10.Hide()
        Main_Label25.Hide()
        Main_Frame2.Hide()
        TabPage1.Focus()
    End Sub
    ''' <summary>
    ''' Setting ThyState to 1 makes the next Timer1 tick take its "warm-up completed" branch, which
    ''' skips whatever countdown is left.
    ''' </summary>
    Private Sub Main_Text14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Main_Text14.Click
        ThyState = 1
    End Sub
#End Region
#Region " Timer"
    ''' <summary>
    ''' Toggles the digital input display. On stop it clears picture rows 2 and 3, which Timer2
    ''' fills as row i + 2 for ports 0 and 1.
    ''' </summary>
    Private Sub PictureBox2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.DoubleClick
        Dim i, j As Integer
        If Timer2.Enabled Then
            Timer2.Stop()
            For i = 2 To 3
                For j = 0 To 7 Step 1
                    m_pictrueBox(i, j).Image = Nothing
                    m_pictrueBox(i, j).Invalidate()
                Next j
            Next i
        Else
            Timer2.Start()
        End If
    End Sub
    Private Sub Timer0_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer0.Tick
        ToolStripStatusLabel3.Text = Date.Now.ToString("hh:mm:ss tt")
        ToolStripStatusLabel4.Text = Date.Now.ToString("MM/dd/yyyy")
        If EvEventMode Then
            RaiseEvent EvDateTime(Date.Now.ToString("hh:mm:ss tt"), Date.Now.ToString("MM/dd/yyyy"))
        End If
    End Sub
    ''' <summary>
    ''' Main status loop. With no card it resets the display and returns early. Otherwise it
    ''' measures, handles power off, and advances the thyratron state.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' PCICard = 0 means no card was found. A state of 1 (warm-up just finished) is reset to 0,
        ' so warm-up starts over once measurements resume.
        If PCICard = 0 Then
            Main_Cmd2Start.Enabled = False
            Main_Cmd14StartExt.Enabled = False
            Main_Text8.Text = "No A/D Card Is Found!"
            If ThyState = 1 Then
                ThyState = 0
            End If
            Main_Text14.Hide()
            Main_Text26.Hide()
            Main_Label27.Text = "LASER OFF"
            Main_Text25.Text = "Power OFF"
            Main_Text25.ForeColor = Color.Red
            Main_Shape2.BackColor = Color.Red
            Main_Shape4.Hide()
            Main_Text2.Text = CStr(0)
            Main_Text3.Text = CStr(0)
            Main_Text7.Text = CStr(0)
            Main_ProgressBar4.Value = 2000
            Main_Shape1.BackColor = Color.Red
            Main_CmdSleep.Hide()
            Exit Sub
        End If
        ' Pressure and temperature are each read twice in a row, and only the second readings are
        ' kept.
        Pressure = PressMes()      ' Chamber pressure, torr
        Temperature = TempMes()     'laser temperature, C
        Pressure = PressMes()      ' Chamber pressure, torr
        Temperature = TempMes()     'laser temperature, C
        ' On the main tab, P1 below -40 together with T1 below -0.1 is taken to mean the connector
        ' is unplugged. The timer is stopped so that ticks do not stack message boxes while the
        ' modal box is open.
        If TabControl1.SelectedIndex = 0 And P1 < -40 And T1 < -0.1 Then
            Timer1.Stop()
            MsgBox("CONNECT THE 25 PIN CONNECTOR TO THE LASER", MsgBoxStyle.Information, "LASER NOT CONNECTED")
            Pressure = PressMes()      ' Chamber pressure, torr
            Temperature = TempMes()     'laser temperature, C
            Pressure = PressMes()      ' Chamber pressure, torr
            Temperature = TempMes()     'laser temperature, C
            Waiting(2000)
            Timer1.Start()
            Exit Sub
        End If
        ' A 12V reading below 10 is treated as the laser being switched off.
        VoltTest = VoltTest12()
        If VoltTest < 10 Then  '12V AO set to 0
            Main_Cmd2Start.Enabled = False
            Main_Cmd14StartExt.Enabled = False
            Main_Text8.Text = "LASER IS SWITCHED OFF"
            Main_Text8.BackColor = Color.Red
            Main_Text14.Hide()
            Main_Text26.Hide()
            Main_Label27.Text = "LASER OFF"
            Main_Text25.Text = "POWER OFF"
            ' Runs only on the first off tick: it records PowerOffTime and sets ThyState to -1, so
            ' later off ticks skip it. The next tick with power back on restarts warm-up.
            If ThyState > 0 Then
                PowerOffTime = Date.Now
                ThyState = -1
                Main_ProgressBar1.Hide()
                Main_Text8.BackColor = Color.Red
                CurTabIndex = 0
                If TabControl1.SelectedIndex > 0 Then TabControl1.SelectedIndex = 0
                ' The label text works as a flag, so the blower is stopped and its rate cache and
                ' Timer7 are reset only once.
                If Main_Label36.Text <> "Blower OFF" Then
                    Main_Label36.Text = "Blower OFF"
                    MotorVStart(0) 'reset rpm set to 0
                    RepRateMV = 0
                    Timer7.Stop()
                    VmesMotor = 0 ' V measured at Motor reset
                End If
            End If
            LaserRunning = False
            Main_Text25.ForeColor = Color.Red
            Main_Shape1.BackColor = Color.Red
            Main_Shape2.BackColor = Color.Red
            Main_Shape4.Hide()
            Main_Shape5.Hide()
            Main_Text34.Hide()
            Main_Text2.Text = CStr(0)
            Main_Text3.Text = CStr(0)
            Main_Text7.Text = CStr(0)
            Advan_Text1.Text = CStr(0)
            Advan_Text2.Text = CStr(0)
            Refil_Text1.Text = CStr(0)
            If Main_Text43.Visible Then
                Main_Text43.Text = CStr(0)
                Main_Text44.Text = CStr(0)
            End If
            Main_Text4.Text = RepRate.ToString
            Main_ProgressBar2.Value = 0
            Main_Label4.Text = "Internal Trigger"
            Main_Slider2.Visible = True
            Main_Label46.Visible = True
            Main_CmdSleep.Hide()
        Else
            'update chamber pressure readings
            If Pressure >= 0 Then
                ' A negative Pressure counts as a failed reading and nothing is updated. Otherwise
                ' Pressure2 is what gets displayed.
                Main_Text3.Text = Format(Pressure2, "0.0")
                Refil_Text1.Text = Format(Pressure2, "0.0")
                ' The value is clamped to the bar's Maximum, because a ProgressBar throws when
                ' Value is set above it.
                If Pressure2 <= Refil_ProgressBar1.Maximum Then
                    Refil_ProgressBar1.Value = Pressure2
                Else
                    Refil_ProgressBar1.Value = Refil_ProgressBar1.Maximum
                End If
                Advan_Text2.Text = Format(Pressure2, "0.0")
                ' Both the current reading and P1 must be above GasLimit. Timer1 is stopped around
                ' the modal prompt and restarted after the wait.
                If TabControl1.SelectedIndex = 0 And Pressure > GasLimit And P1 > GasLimit Then
                    Timer1.Stop()
                    If MsgBox("TORR GAS PRESSURE PROBLEM, THE LASER REQUIRES SERVICE. GO TO ADVANCED WINDOW?", MsgBoxStyle.YesNo, "SERVICE REQUIRED") = MsgBoxResult.Yes Then
                        Main_Cmd8Advan.PerformClick()
                    End If
                    Waiting(2000)
                    Timer1.Start()
                End If
            End If
            'Update chamber temperature reading
            If Temperature > -100 Then
                ' Readings of -100 or below are treated as invalid and leave the displays as they
                ' were.
                Main_Text7.Text = Format(Temperature, "0.0")
                Advan_Text1.Text = Format(Temperature, "0.0")
                ' Maps temperature onto the bar: above 50 gives 5000, from 10 to 50 gives the
                ' temperature times 100 (25.3 gives 2530), and anything lower gives 1000.
                If Temperature > 50 Then
                    Main_ProgressBar4.Value = 5000
                ElseIf Temperature > 10 Then
                    Main_ProgressBar4.Value = CInt(Temperature * 100)
                Else
                    Main_ProgressBar4.Value = 1000
                End If
                ' Only while not firing: the laser is enabled just long enough to read and test
                ' its status. Fan control then uses a band of ±0.1 around TempSet. With TempSet
                ' 30, above 30.1 gives Fan(0), below 29.9 gives Fan(1) unless Advan_Shape14 is
                ' showing, and between the two the fan is left as it is.
                If Not LaserRunning Then
                    EnableLaser(1)
                    StatusTest(Status())
                    EnableLaser(0)
                    If Temperature > TempSet + 0.1 Then
                        Fan(0)
                    ElseIf Temperature < TempSet - 0.1 Then
                        If Not Advan_Shape14.Visible Then Fan(1)
                    End If
                End If
            End If
            'Repetition rate update
            ' Not while Measure Rep Rate reads the counter in Timer4.
            If (Not TimerPulseCtrl1.Enabled Or PCICard = 1712) And TestMsg2 = "" Then RepRateMes()
            ' Thyratron state machine: -1 or 0 starts warm-up (2), 2 counts down to 1, 1 finishes
            ' and becomes ready (3), and 3 handles filament checks and sleep.
            Select Case ThyState
                ' Starts the warm-up clock from PowerOnTime, so the countdown measures real
                ' elapsed time rather than counting ticks.
                Case -1, 0
                    ThyState = 2
                    PowerOnTime = Date.Now
                    Main_ProgressBar1.Value = 0
                    Main_ProgressBar1.Show()
                    Main_Text14.Text = ThyTime.ToString
                    Main_Text14.Show()
                    Main_Text26.Show()
                    Main_Label27.Text = "Thyratron warm up"
                    Main_Shape4.Hide()
                    Main_Cmd2Start.Enabled = False
                    Main_Cmd14StartExt.Enabled = False
                ' Reached either after the countdown ends or from a click on Main_Text14. It
                ' enables the start buttons and arms the automatic sleep deadline StandbyInterval
                ' seconds from now.
                Case 1
                    ThyState = 3
                    Main_Shape1.BackColor = Color.LimeGreen
                    Main_Label27.Text = "Thyratron OK"
                    Main_Text14.Hide()
                    Main_Text14.Text = ""
                    Main_Text8.Focus()
                    Main_Text8.Text = "Thyratron Warm Up Completed"
                    Main_Text8.BackColor = Color.Cyan
                    Main_ProgressBar1.Hide()
                    Main_Cmd2Start.Enabled = True
                    Main_Cmd14StartExt.Enabled = True
                    TimeStandby = Date.Now.AddSeconds(StandbyInterval)
                Case 2
                    ' Example: ThyTime 180 with 45 s elapsed gives 135 s left and a bar value of
                    ' 1000*45/180 = 250, shown as "25%". Once no time is left the state becomes 1,
                    ' which is handled on the next tick.
                    ThyTimeLeft = ThyTime - Date.Now.Subtract(PowerOnTime).TotalSeconds
                    If ThyTimeLeft > 0 Then
                        Main_Text14.Text = CInt(ThyTimeLeft)
                        Main_ProgressBar1.Value = CInt(1000 * (ThyTime - ThyTimeLeft) / ThyTime)
                        Main_Text8.Text = "Thyratron Warm Up " & Format(Main_ProgressBar1.Value / 10, "0") & "%"
                    Else
                        ThyState = 1
                    End If
                Case 3
                    FilamentCheck()
                    ' ThyStandby 1 means sleeping. 2 counts down to TimeWakingup and then falls
                    ' back to 1. -1 counts down the wake-up and then returns to 0 and re-arms the
                    ' sleep deadline.
                    If ThyStandby = 1 Then
                        Main_Text8.Text = "LASER IS SLEEPING, MOVE MOUSE TO ACTIVATE"
                        Main_Text8.BackColor = Color.Yellow
                    ElseIf ThyStandby = 2 Then
                        StandbyTime = TimeWakingup.Subtract(Date.Now).TotalSeconds
                        If StandbyTime > 0 Then
                            Main_Text8.Text = "LASER IS SLEEPING, CLICK WAKEUP TO ACTIVATE " & CInt(StandbyTime)
                            Main_Text8.BackColor = Color.Yellow
                        Else
                            ThyStandby = 1
                            Main_Text8.Text = "LASER IS SLEEPING, MOVE MOUSE TO ACTIVATE"
                            Main_CmdSleep.Hide()
                        End If
                    ElseIf ThyStandby = -1 Then
                        StandbyTime = TimeWakingup.Subtract(Date.Now).TotalSeconds
                        If StandbyTime > 0 Then
                            Main_Text8.Text = "LASER IS WAKING UP IN " & CInt(StandbyTime) & " SECONDS"
                            Main_Text8.BackColor = Color.Red
                        Else
                            ThyStandby = 0
                            TimeStandby = Date.Now.AddSeconds(StandbyInterval)
                        End If
                    ElseIf TM_Sys And Not Menu410_Never.Checked And TabControl1.SelectedIndex = 0 Then
                        StandbyTime = TimeStandby.Subtract(Date.Now).TotalSeconds
                        If StandbyTime < 0 Then
                            ThyStandbySet(1)
                        ElseIf StandbyTime < 10.5 Then
                            Main_Text8.Text = "LASER WILL SLEEP IN " & CInt(StandbyTime) & " SECONDS"
                            Main_Text8.BackColor = Color.Cyan
                        Else
                            Main_Text8.Text = "LASER ACTIVE"
                            Main_Text8.BackColor = Color.Cyan
                        End If
                    Else
                        Main_Text8.Text = "LASER ACTIVE"
                        Main_Text8.BackColor = Color.Cyan
                    End If
            End Select
            ' Filament and 12V values are shown only while Main_Text44 is visible. The filament is
            ' measured here only before the ready state; in state 3 Timer5 refreshes it.
            If Main_Text44.Visible Then
                If ThyState < 3 Then ThyVolt = FilamentVoltMes()
                Main_Text44.Text = Format(ThyVolt, "#0.00") ' Filament Thyratron voltage 
                Main_Text43.Text = Format(VoltTest, "#0.00") ' 12V DC supply
                If Not Main_Label36.Text = "Blower OFF" And TabControl1.SelectedIndex = 0 Then              ' Update of the Motor Voltage Set in regards to the changes in the repetition rate set
                    ' And binds tighter than Or, so this reads as ExtRepRate = 0 Or (PCICard =
                    ' 1711 And Not checked). RepRateMV stores the last rate sent, so MotorVStart
                    ' is called only when the rate changes.
                    If ExtRepRate = 0 Or PCICard = 1711 And Not Menu44_1711CT.Checked Then
                        If Not RepRateMV = RepRate Then
                            MotorVStart(MotorR2V(CLng(RepRate))) 'repetition rate in Hz
                            RepRateMV = CLng(RepRate)
                        End If
                    ElseIf Not RepRateMV = ExtRepRate Then
                        MotorVStart(MotorR2V(CLng(ExtRepRate))) 'repetition rate in Hz
                        RepRateMV = CLng(ExtRepRate)
                    End If
                End If
            End If 'Main_Text44.Visible
            HiVoltMes()
            Main_Text2.Text = CStr(0)
            ' The event carries pressure, temperature and a fresh high-voltage reading taken while
            ' the event is raised.
            If EvEventMode Then RaiseEvent EvMeasurements(Pressure, Temperature, HiVoltMes())
        End If
    End Sub
    ''' <summary>
    ''' Reads each digital input port. On the first error it reports and skips the remaining ports
    ''' for this tick. Each port fills display row i + 2.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Dim value As Byte = 0
        Dim errCode As ErrorCode = ErrorCode.Success

        ' Read data from ports
        For i = 0 To InstantDiCtrl1.Features.PortCount - 1
            errCode = InstantDiCtrl1.Read(i, value)

            ' If the error code is not equal to Success, showing the reason.
            If errCode <> ErrorCode.Success Then
                HandleError(errCode)
                Exit For
            Else
                m_portNum(i + 2).Text = i.ToString()
                m_portHex(i + 2).Text = value.ToString("X2")
                For j = 0 To 8 - 1
                    ' Each bit j chooses image 3 for 0 or 4 for 1. For example, value &H05 lights
                    ' bits 0 and 2. The And &H7 keeps the shift count within 0 to 7.
                    m_pictrueBox(i + 2, j).Image = imageList1.Images(((value >> (j And &H7)) And &H1) + 3)
                    m_pictrueBox(i + 2, j).Invalidate()
                Next j
            End If
        Next i

    End Sub
    ''' <summary>
    ''' Runs only while ThyState is above 0. It refreshes the advanced and refill readings and
    ''' watches the 12V supply.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        If ThyState > 0 Then
            Pressure = PressMes()
            If Pressure >= 0 Then
                Advan_Text2.Text = Format(Pressure2, "0.0")
                Refil_Text1.Text = Format(Pressure2, "0.0")
                If Pressure2 <= Refil_ProgressBar1.Maximum Then
                    Refil_ProgressBar1.Value = Pressure2
                Else
                    Refil_ProgressBar1.Value = Refil_ProgressBar1.Maximum
                End If
            End If

            Temperature = TempMes()
            If Temperature > -100 Then Advan_Text1.Text = Format(Temperature, "0.0")

            VoltTest = VoltTest12()
            ' When power drops, it presses the stop command of the open tab (index 4 is advanced,
            ' 2 is refill) and restarts Timer1 so the main loop applies the power-off handling.
            If VoltTest < 10 Then '12V AO set to 0
                If TabControl1.SelectedIndex = 4 Then
                    Advan_Command2.Enabled = True
                    Advan_Command2.PerformClick()
                ElseIf TabControl1.SelectedIndex = 2 Then
                    Refil_Command1.Enabled = True
                    Refil_Command1.PerformClick()
                End If
                Timer1.Start()
            End If

            ' Valve hysteresis, active only while Refil_Command6 is enabled: above 950 gives
            ' ValveSet(0), below 850 gives ValveSet(12), and between them the valve is left as it
            ' is.
            If Refil_Command6.Enabled Then
                If Pressure > 950 Then
                    ValveSet(0)
                ElseIf Pressure < 850 Then
                    ValveSet(12)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' TestMsg chooses which single reading goes to Advan_Text6 on each tick.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        Select Case TestMsg
            Case "Thyratron"
                If ThyState > 0 Then ThyVolt = FilamentVoltMes()
                Advan_Text6.Text = Format(ThyVolt, "#0.00") ' Filament Thyratron voltage
            Case "HV Supply"
                HiVoltMes()
                Advan_Text6.Text = Format(HiVoltMes(), "#0.00") ' HV supply voltage
            ' On each tick the programming voltage is set to 10, read back, and returned to 0. A
            ' VoltageMes result of 0 or below is shown as "Failed".
            Case "Vprogram"
                VoltageSet(10)
                If VoltageMes() > 0 Then
                    Advan_Text6.Text = Format(Voltage, "#0.00")
                Else
                    Advan_Text6.Text = "Failed"
                End If
                VoltageSet(0)
            Case "12V DC"
                VoltTest = VoltTest12()
                If VoltTest > 0 Then
                    Advan_Text6.Text = Format(VoltTest, "#0.00")  ' 12Vdc supply
                Else
                    Advan_Text6.Text = "Failed"
                End If
            Case "Optical Test"
                Call EnergyMes()
                If Energy < 10 Then
                    Advan_Text6.Text = Format(Energy, "#0.0")
                Else
                    Advan_Text6.Text = Format(Energy, "#0.0")
                End If
            ' With no test selected, the timer stops only if TestMsg2 is also empty, because the
            ' rep-rate read below still needs ticks.
            Case ""
                If TestMsg2 = "" Then
                    Timer4.Stop()
                End If
        End Select

        ' The measured rate is displayed only when RepRateMes reports success.
        If TestMsg2 = "RepRate Read" Then
            If RepRateMes() Then
                Advan_Text10.Text = ExtRepRate.ToString
            End If
        End If
    End Sub
    ''' <summary>
    ''' Lighter refresh for the ready state (ThyState 3): pressure, filament, 12V, temperature and
    ''' the high-voltage meter.
    ''' </summary>
    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        If ThyState = 3 Then
            Pressure = PressMes()      'Chamber pressure, torr
            If Pressure >= 0 Then
                Main_Text3.Text = Format(Pressure2, "0.0")
            End If
            If Main_Text44.Visible Then
                ThyVolt = FilamentVoltMes()
                Main_Text44.Text = Format(ThyVolt, "#0.00")    ' Filament Thyratron voltage
                VoltTest = VoltTest12()
                Main_Text43.Text = Format(VoltTest, "#0.00")     ' 12V DC supply
            End If
            Temperature = TempMes()    'Laser temperature, C
            If Temperature > -100 Then
                Main_Text7.Text = Format(Temperature, "0.0")
                ' Uses the same temperature-to-bar mapping as Timer1.
                If Temperature > 50 Then
                    Main_ProgressBar4.Value = 5000
                ElseIf Temperature > 10 Then
                    Main_ProgressBar4.Value = CInt(Temperature * 100)
                Else
                    Main_ProgressBar4.Value = 1000
                End If
            End If
            HiVoltMes()      ' HV supply voltage
            Main_Text2.Text = Format(HiVoltMes(), "#0.00") ' HV meter
        End If
    End Sub
    ''' <summary>
    ''' Energy monitor. Ticks before Start0 are ignored, and sampling runs only when CountFlag is 0
    ''' and the monitor box is checked.
    ''' </summary>
    Private Sub Timer6_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer6.Tick
        Start1 = Date.Now
        If Start1 < Start0 Then Exit Sub
        If CountFlag = 0 And Main_ChkEvMonitor.Checked = True Then
            Call EnergyMes()
            ' Once the next x position reaches the right edge, BitBlt copies the picture onto
            ' itself from source x = 1, which shifts it one pixel left. The new point is then
            ' drawn in the last column. With Xstep 2 and Xpixels 400, scrolling starts at sample
            ' 200.
            If XOldValue * Xstep >= Xpixels Then
                Using g As Graphics = PictureEV.CreateGraphics
                    hBmp = CLng(g.GetHdc)
                    ii = BitBlt(CType(hBmp, IntPtr), 0, 0, CInt(Xpixels), CInt(Ypixels), CType(hBmp, IntPtr), 1, 0, ShowMode)
                    g.ReleaseHdc()
                End Using
                DataDisplay(E1, VoltSet, Xpixels - 1)
            Else
                DataDisplay(E1, VoltSet, XOldValue * Xstep)
            End If

            PictureEV.Image = TestPicture(PictureEV)
            XOldValue = XOldValue + 1
            Main_LabelY1E.Text = Format(E1, "0.000")
            Main_LabelY2HV.Text = Format(VoltSet, "0.000")
            iSample = iSample + 1
            If E1 > HighEnergy Then
                HighEnergy = E1
                Main_LabelEmax.Text = Format(HighEnergy, "0.000")
            End If
            If E1 < LowEnergy Then
                LowEnergy = E1
                Main_LabelEmin.Text = Format(LowEnergy, "0.000")
            End If
            ' Running sums for the block statistics. The deviation is sqrt(|Σx² − (Σx)²/n| / n).
            ' For samples 1, 2 and 3: 14 − 36/3 = 2, and sqrt(2/3) ≈ 0.816. Math.Abs stops
            ' rounding from giving a negative value under the root.
            EnergySum = EnergySum + E1
            Energy2Sum = Energy2Sum + E1 ^ 2
            If iSample >= SampleNum Then
                Main_Text22.Text = CStr(HighEnergy)
                Main_Text23.Text = CStr(LowEnergy)
                Main_Text24.Text = Format(EnergySum / iSample, "0.000")
                Main_Text27.Text = Format(Math.Sqrt(Math.Abs(Energy2Sum - EnergySum ^ 2 / iSample) / iSample), "0.000")
                ' Starts a new block of SampleNum samples. High starts at 0 and low at 250, so the
                ' first sample of the block replaces both.
                iSample = 0
                EnergySum = 0
                Energy2Sum = 0
                HighEnergy = 0
                LowEnergy = 250
            Else
                Main_ProgressBar9.Value = iSample
            End If
        End If
        ' Shows elapsed seconds since Start0 and the sample index, even on ticks that take no
        ' sample.
        Main_LabelTimeNum.Text = Format(Start1.Subtract(Start0).TotalSeconds, "0.0") & "s: " & CStr(XOldValue)
    End Sub
    ''' <summary>
    ''' Motor readings. Timer1 stops this timer when it detects power off.
    ''' </summary>
    Private Sub Timer7_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer7.Tick
        MotorRpmMes()
        MotorVMes()
    End Sub
#End Region
#Region "Calibration Commands"
    Private Sub Calib_Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Calib_Command1.Click
        CurTabIndex = 0
        TabControl1.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Calibration commands are disabled while Calib_Auto runs and enabled again afterwards. The
    ''' count comes from Calib_Text14 via CInt.
    ''' </summary>
    Private Sub Calib_Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Calib_Command2.Click
        Calib_CommandsEnable(False)

        Calib_Auto(CInt(Calib_Text14.Text))
        Calib_Text2_0.Text = ""
        Calib_Text2_0.Focus()

        Calib_CommandsEnable(True)
    End Sub
    Private Sub Calib_Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Calib_Command3.Click
        Calibration()
    End Sub
    ''' <summary>
    ''' Runs Command10 first, then may overwrite the file "Paramdata" in the current working
    ''' directory with six comma-separated values. ParamdataNum matches that count of 6.
    ''' </summary>
    Private Sub Calib_Command4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Calib_Command4.Click
        Calib_Command10.PerformClick()
        If MsgBox("Do you want to save parameters to the file?", MsgBoxStyle.YesNo, "Save to file") = MsgBoxResult.Yes Then
            ParamdataNum = 6
            My.Computer.FileSystem.WriteAllText("Paramdata", CStr(TempSet) & "," & CStr(InterState) & "," & CStr(EnergyMonitor) & "," & CStr(VoltsJoule) & "," & CStr(EcalFactor) & "," & CStr(EoffSet), False)
        End If
    End Sub
    ''' <summary>
    ''' Commands 5 and 6 run the same routine, each on its own set of text boxes.
    ''' </summary>
    Private Sub Calib_Command5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Calib_Command5.Click
        Calib_Run(Calib_Text10, Calib_Text1_0, Calib_Text2_0)
    End Sub
    Private Sub Calib_Command6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Calib_Command6.Click
        Calib_Run(Calib_Text11, Calib_Text1_1, Calib_Text2_1)
    End Sub

#End Region
End Class
