' Runs the laser for a set number of pulses under the internal or external trigger, and drives the
' blower through a digital output port and an analog control voltage. LaserStart, LaserRun and
' LaserRunExt all lead into RunLaser. RunLaser checks its limits, waits out the standby wake-up
' and spins up the blower. It then loops over pulse count, energy, rate, temperature and status
' until LaserRunning is cleared, MaxNum is reached or a limit trips. The Motor members share form
' state with that loop: MotorMode, ChargeModeOld, VoltMotorOld, MotorCT and MotorEnabled. The hex
' text in m_portHex(0) stands for the output port byte, which Motor and MotorVon read, modify and
' write back.
Option Strict Off
Option Explicit On

Imports Automation.BDaq

Partial Public Class ExLaserForm
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both branches end in RunLaser. The internal one goes through LaserRun, so the trigger source
    ''' is fixed only by ExtTrigger as it stands when this is called.
    ''' </summary>
    Public Sub LaserRunExt()

        If Not ExtTrigger Then
            LaserRun()
            Exit Sub
        End If
        RunLaser()
    End Sub

    ''' <summary>
    ''' The run of either trigger: LaserRunExt starts it for the external trigger, LaserRun for the
    ''' internal one (pulses from the card's pulse generator at RepRate).
    ''' </summary>
    Private Sub RunLaser()

        'check mode parameters to be safe
        'must have a maximum number of pulses
        If MaxNum < 1 Then
            ' Runs with MaxNum below 1 are refused because the main loop ends as soon as PulseNum
            ' reaches MaxNum.
            MsgBox("You must set a maximum number of pulses or choose continuous operation", MsgBoxStyle.Information, "NO PULSES SET")
            Exit Sub
        End If
        'don't let it go over 60 Hz if can't tolerate that or over 50 Hz in any case (laser spec)
        If ExtRepRate > RepRateMax + 10 Or (Not ExtTrigger And RepRate > RepRateMax) Then 'if set to 55 or 60
            Beep()
            MsgBox("REPETITION RATE TOO HIGH CANNOT START", MsgBoxStyle.Exclamation, "OVER REPETITION RATE")
            Exit Sub
        ElseIf ExtRepRate > RepRateMax And LaserTypeFlag = 44 Then
            Beep()
            MsgBox("REPETITION RATE TOO HIGH CANNOT START", MsgBoxStyle.Exclamation, "OVER REPETITION RATE")
            Exit Sub
        End If

        ' A True result from PressError cancels the start before any control is disabled, so
        ' nothing needs restoring.
        If PressError() Then Exit Sub

        'check temperature
        Temperature = TempMes()
        ' Readings of -100 or below skip the display and the limit check. MaxTemp is compared only
        ' once the reading is above 50. Between 10 and 50 the bar shows the reading times 100, so
        ' 23.4 gives 2340. At 10 or below the bar shows 1000.
        If Temperature > -100 Then
            Main_Text7.Text = Format(Temperature, "0.0")
            If Temperature > 50 Then
                Main_ProgressBar4.Value = 5000
                If Temperature > MaxTemp Then
                    LaserMsg = "LASER TEMPERATURE EXCEEDED, OPERATION CANCELLED"
                    MsgBox(LaserMsg)
                    Exit Sub
                End If
            ElseIf Temperature > 10 Then
                Main_ProgressBar4.Value = CInt(Temperature * 100)
            Else
                Main_ProgressBar4.Value = 1000
            End If
        End If

        ' These controls and Timer1 stay off for the whole run and are switched back on after the
        ' loop. A second start therefore can't begin while this one is inside its loop.
        Main_Cmd15SetExTrig.Enabled = False
        Main_Cmd14StartExt.Enabled = False
        Main_Cmd12Test.Enabled = False
        Main_Cmd11Pass.Enabled = False
        Main_Cmd9Cycle.Enabled = False
        Main_Cmd5Refill.Enabled = False
        Main_Cmd3Calib.Enabled = False
        Main_Cmd8Advan.Enabled = False
        Main_Cmd2Start.Enabled = False
        Main_Option1.Enabled = False
        Main_Option2.Enabled = False
        Timer1.Stop()
        Me.EventCounterCtrl1.Enabled = False
        ECisRunning = False
        Fan(0) 'don't want the fan on in case the pressure goes up during the running
        LaserRunning = True
        Main_ProgressBar1.Value = 0
        Main_ProgressBar1.Show()
        Refil_Option3.Select()

        VoltSetOld = 0 'so will set the high voltage when done
        PulseNum = 0 'initialize to 0 number of pulses every run
        PulseNum1 = 0 'initialize to 0 the last pulse number
        ' i counts consecutive over-rate readings in the RateMes block. Starting it at 1 shortens
        ' the grace by one reading for an overspeed present from the start.
        i = 1 'initialize counter for checking standby interval
        ThyStandbySet(0)
        ' The loop counts down to TimeWakingup once a second while ThyStandby is -1. When that
        ' time has passed, it clears the flag and goes on.
        While ThyStandby = -1
            StandbyTime = TimeWakingup.Subtract(Date.Now).TotalSeconds
            If StandbyTime > 0 Then
                Main_Text8.Text = "LASER IS WAKING UP IN " & CInt(StandbyTime) & " SECONDS"
                Main_Text8.BackColor = Color.Red
                Waiting(1000)
            Else
                ThyStandby = 0
                Exit While
            End If
            System.Windows.Forms.Application.DoEvents()
        End While

        FilamentCheck() 'if trigger modulator, then change delay based on filament current

        ' A busy wait of 5 seconds, pumping events, while the blower runs at the voltage that
        ' MotorR2V gives for RepRate.
        StartTime = Date.Now.AddSeconds(5) 'allow 5 second spin up season for mirrors
        MotorVStart(MotorR2V(CLng(RepRate)))
        While Date.Now < StartTime
            System.Windows.Forms.Application.DoEvents()
        End While

        If TM_Sys Then
            Timer7.Start()
            ' MotorCT is the call counter that MotorRpmMes uses on the 1711 card. Timer7 is
            ' stopped again after the run.
            MotorCT = 0 'initialize Motor Count
        End If
        LaserMsg = ""
        VoltageSet(VoltSet) 'initialize the high voltage
        VoltSetOld = VoltSet
        ' The high voltage gets one second to settle before EnableLaser and StartCounting begin
        ' the pulses.
        Waiting(1000)

        CountFlag = 0 'initialize counter
        EnableLaser(1)
        StartCounting()
        Start0 = Date.Now 'starting time
        Timer6.Start() 'start timer for processing
        iSample = 0 'initialize sample counter
        EnergySum = 0 'initialize energy sum for statistics
        Energy2Sum = 0 'initialize square energy sum
        HighEnergy = 0 'initialize highest energy
        LowEnergy = 250 'initialize lowest energy
        Main_Text8.Text = "Starting Running"

        ' When there are no pulses at the start, the 20 second idle timer used by the blower logic
        ' below starts at once.
        If ExtRepRate = 0 Then
            TimeBlower = Date.Now.AddSeconds(20)
            NoBlowerTimeout = True
        Else
            NoBlowerTimeout = False
        End If

        ' The loop ends in three ways: LaserStop clears LaserRunning, PulseNum reaches MaxNum, or
        ' an Exit While below sets LaserMsg. The blower idle path exits without a message.
        While LaserRunning And PulseNum < MaxNum
            Timer1.Stop()
            ' A VoltSet changed outside the loop is sent to the supply here, once per pass.
            If VoltSet <> VoltSetOld Then
                VoltageSet(VoltSet)
                VoltSetOld = VoltSet
            End If
            If ECisRunning Then
                StopTime = Date.Now
                CurCounterValue = Me.EventCounterCtrl1.Value
                ' With the external trigger PulseNum advances only while ECisRunning; otherwise
                ' MaxNum cannot end the loop. PulseNum1 holds the count before a pause.
                PulseNum = PulseNum1 + CurCounterValue
                Main_Text5.Text = PulseNum.ToString
            End If
            If Not ExtTrigger Then CountPulses()
            If EnergyMes() > 0 Then
                Main_Text1.Text = Format(Energy, "#0.0")
                Main_Text19.Text = Format(Sigma, "#0.00")

                ' In mode 1 this is a stepped feedback on the high voltage, with a dead band of
                ' ±0.02 around SetEnergy. With SetEnergy 10, an Energy of 10.6 lowers VoltSet by
                ' 0.01, and 9.7 raises it by 0.005.
                If LaserMode = 1 Then
                    'have to generate error signal to change high voltage
                    If Energy > (SetEnergy + 1) Then
                        'laser too energetic, reduce voltage
                        VoltSet = VoltSet - 0.02
                    ElseIf Energy > (SetEnergy + 0.5) Then
                        VoltSet = VoltSet - 0.01
                    ElseIf Energy > (SetEnergy + 0.2) Then
                        VoltSet = VoltSet - 0.005
                    ElseIf Energy > (SetEnergy + 0.02) Then
                        VoltSet = VoltSet - 0.001
                    ElseIf Energy > (SetEnergy - 0.02) Then
                        'good enough
                    ElseIf Energy > (SetEnergy - 0.2) Then
                        VoltSet = VoltSet + 0.001
                    ElseIf Energy > (SetEnergy - 0.5) Then
                        VoltSet = VoltSet + 0.005
                    ElseIf Energy > (SetEnergy - 1.0) Then
                        VoltSet = VoltSet + 0.01
                    Else
                        'laser is too weak, increase voltage
                        VoltSet = VoltSet + 0.02
                    End If

                    ' On the first pass at the ceiling, VoltTime is stamped. Later passes halt
                    ' only if Energy2 is still below SetEnergy more than 2 seconds after that.
                    ' VoltSet is then parked midway, so HiVoltMax 2.0 and HiVoltMin 1.2 leave 1.6.
                    If VoltSet >= HiVoltMax Then
                        'already set to maximum
                        Main_Text8.Text = "MAXIMUM VOLTAGE REACHED"
                        VoltSet = HiVoltMax
                        If VoltSetOld < HiVoltMax Then
                            VoltTime = Date.Now
                        ElseIf (Energy2 < SetEnergy) And Date.Now.Subtract(VoltTime).TotalSeconds > 2 Then
                            LaserMsg = "MAXIMUM VOLTAGE REACHED, OPERATION HALTED"
                            VoltSet = (HiVoltMax + HiVoltMin) / 2
                            Main_Label34.Text = Format(VoltSet, "#0.000") & "kV"
                            Exit While
                        End If
                    ElseIf VoltSet > HiVoltMax - 0.2 Then
                        ' Within 0.2 of the ceiling, the status box alternates red and cyan on
                        ' even and odd seconds as a warning.
                        If Date.Now.Second Mod 2 = 0 Then
                            Main_Text8.BackColor = Color.Red
                        Else
                            Main_Text8.BackColor = Color.Cyan
                        End If
                    ElseIf VoltSet <= HiVoltMin Then
                        Main_Text8.Text = "Minimum Voltage Reached"
                        VoltSet = HiVoltMin
                        If VoltSetOld > HiVoltMin Then
                            VoltTime = Date.Now
                        ElseIf (Energy2 > SetEnergy) And Date.Now.Subtract(VoltTime).TotalSeconds > 2 Then
                            LaserMsg = "MINIMUM VOLTAGE REACHED, OPERATION HALTED"
                            VoltSet = (HiVoltMax + HiVoltMin) / 2
                            Main_Label34.Text = Format(VoltSet, "#0.000") & "kV"
                            Exit While
                        End If

                    End If
                    ' The corrected voltage is written every pass in mode 1, even when the dead
                    ' band left it unchanged. Each write is followed by a 10 ms pause.
                    VoltageSet(VoltSet)
                    VoltSetOld = VoltSet
                    Waiting(10)

                    Main_Label34.Text = Format(VoltSet, "#0.000") & "kV"
                End If
            End If

            If EvEventMode Then
                ' When EvEventMode is set, listeners get the energy and pulse count on every pass,
                ' not only when RateMes reports.
                RaiseEvent EvLaserRunning(Energy, PulseNum)
            End If

            ' The slow measurements below run only when RateMes returns true.
            If RateMes() Then
                If EvEventMode Then
                    RaiseEvent EvRepRate(ExtRepRate)
                End If
                ' An overspeed must persist before it halts the run, because i is reset to 0 by
                ' any normal reading. From 0, readings two and three warn, the fourth is still a
                ' warning that makes i 3, and the next halts. In practice the fourth consecutive
                ' over-rate reading after a normal one leaves i at 3, and the one after that
                ' halts.
                If ExtRepRate > RepRateMax + 10 Then
                    If i > 2 Then
                        LaserMsg = "REPETITION RATE EXCEEDED-OPERATION HALTED"
                        Exit While
                    End If
                    Main_Text8.Text = "REPETITION RATE EXCEEDED-STOP IN 2 SECONDS"
                    Beep()
                    i = i + 1
                ElseIf ExtRepRate > RepRateMax And LaserTypeFlag = 44 Then
                    If i > 2 Then
                        LaserMsg = "REPETITION RATE EXCEEDED-OPERATION HALTED"
                        Exit While
                    End If
                    Main_Text8.Text = "REPETITION RATE EXCEEDED-STOP IN 2 SECONDS"
                    Beep()
                    i = i + 1
                Else
                    If i > 0 Then
                        i = 0
                        Main_Text8.Text = "LASER RUNNING"
                    End If
                    ' While pulses arrive, the blower follows the rate. ExtRepRate1 is preferred
                    ' when ExtRepRate2 is also nonzero.
                    If ExtRepRate > 0 And ExtRepRate1 > 0 Then
                        'don't want to raise the voltage unless is actually running
                        If ExtRepRate2 > 0 Then
                            MotorSet(ExtRepRate1)
                        Else
                            MotorSet(ExtRepRate)
                        End If
                    ElseIf ExtRepRate = 0 And ExtRepRate1 > 0 Then
                        TimeBlower = Date.Now.AddSeconds(20)
                        NoBlowerTimeout = True
                    ElseIf ExtRepRate = 0 And ExtRepRate1 = 0 Then
                        ' After 20 idle seconds, the blower drops to the speed for a quarter of
                        ' RepRateMax, but only if it runs faster now. A second timer of
                        ' BlowerTimeout minutes starts then. If that timer also expires, the run
                        ' ends. With Menu45_Never checked, only the flag is cleared and the run
                        ' never ends this way.
                        If Date.Now > TimeBlower Then
                            If Menu45_Never.Checked Then
                                NoBlowerTimeout = False
                            ElseIf NoBlowerTimeout Then
                                ' With RepRateMax 50, MotorSet gets 12.5, while MotorR2V compares
                                ' at CLng(12.5), which rounds half to even and gives 12.
                                If VoltMotorOld > MotorR2V(CLng(RepRateMax * 0.25)) Then
                                    MotorSet(RepRateMax * 0.25)
                                End If
                                NoBlowerTimeout = False
                                TimeBlower = Date.Now.AddMinutes(BlowerTimeout)

                            Else
                                Exit While
                            End If
                        End If
                    End If
                End If

                ' The displayed product is Energy times rate over 1000, so 10 at 50 pulses per
                ' second shows 0.50.
                Main_Text20.Text = Format(Energy * ExtRepRate / 1000, "#0.00")
                'check temperature and pressure 
                'These measurements slow the whole program down since AOMeasure is slow
                Temperature = TempMes()
                If Temperature > -100 Then
                    Main_Text7.Text = Format(Temperature, "0.0")
                    If Temperature > 50 Then
                        Main_ProgressBar4.Value = 5000
                        If Temperature > MaxTemp Then
                            LaserMsg = "LASER OPERATING TEMPERATURE EXCEEDED, OPERATION HALTED"
                            Exit While
                        End If
                    ElseIf Temperature > 10 Then
                        Main_ProgressBar4.Value = CInt(Temperature * 100)
                        ' With no pulses and once the first idle step has run, the fan follows
                        ' TempSet with a band of ±0.1. Inside the band the fan stays as it is.
                        ' While pulsing, the fan is kept off.
                        If ExtRepRate = 0 Then
                            'respect the Fan status set by the refil operations
                            If Not NoBlowerTimeout Then
                                If Temperature > TempSet + 0.1 Then
                                    Fan(0)
                                ElseIf Temperature < TempSet - 0.1 Then
                                    Fan(1)
                                End If
                            End If
                        Else
                            Fan(0)
                        End If
                    Else
                        Main_ProgressBar4.Value = 1000
                    End If
                End If
                Pressure = PressMes()
                Main_Text3.Text = Format(Pressure2, "0.0")

                'don't really need to measure these values unless have them
                If Main_Text44.Visible Then
                    ThyVolt = FilamentVoltMes()
                    Main_Text44.Text = Format(ThyVolt, "#0.00")
                    VoltTest = VoltTest12()
                    Main_Text43.Text = Format(VoltTest, "#0.00")
                End If

                HiVoltMes()
                Main_Text2.Text = Format(HiVoltMes(), "#0.00")
            End If

            ' ChargeModeOld is updated by Motor, so a ChargeMode changed elsewhere is applied once
            ' through Immediate.
            If ChargeModeOld <> ChargeMode Then
                Immediate(ChargeMode)
            End If

            ' State1 to State4 hold the last four Status readings. A stop needs the newest to
            ' match the one from three passes earlier and to fail StatusTest. A fresh Status read
            ' must then also fail, so one glitch can't halt the run.
            State4 = State3
            State3 = State2
            State2 = State1
            State1 = Status()
            If State4 = State1 And StatusTest(State1) > 0 Then
                If StatusTest(Status()) > 0 Then
                    LaserMsg = "STOPPED BY INTERLOCK/ENABLE"
                    Exit While
                End If
            End If
            Waiting(10)
        End While
        ' LaserStop has already called Halt and cleared LaserRunning. Halt runs here only when the
        ' loop ended by count or by a limit.
        If LaserRunning Then Halt()

        System.Windows.Forms.Application.DoEvents()
        If LaserMsg <> "" Then
            MsgBox(LaserMsg)
        End If
        HiVoltMes()
        Main_Text2.Text = Format(HiVoltMes(), "#0.00")

        Main_ProgressBar1.Hide()
        Main_Frame3.Hide()
        'can reactivate all commands
        Main_Cmd15SetExTrig.Enabled = True
        Main_Cmd14StartExt.Enabled = True
        Main_Cmd13Continu.Enabled = True
        Main_Cmd12Test.Enabled = True
        Main_Cmd11Pass.Enabled = True
        Main_Cmd9Cycle.Enabled = True
        Main_Cmd5Refill.Enabled = True
        Main_Cmd3Calib.Enabled = True
        Main_Cmd8Advan.Enabled = True
        Main_Cmd6SetRep.Enabled = True
        Main_Cmd7MaxPulse.Enabled = True
        Main_Cmd2Start.Enabled = True
        Main_Option1.Enabled = True
        Main_Option2.Enabled = True

        ' The totals take the pulses of this run, whatever the reason it ended.
        PulsesCumTotal = PulsesCumTotal + PulseNum
        PulsesThisFill = PulsesThisFill + PulseNum
        Advan_Text8.Text = CStr(PulsesCumTotal)
        Advan_Text9.Text = CStr(PulsesThisFill)
        Timer6.Stop()
        Timer7.Stop()
        Timer1.Start()

        ' The next standby is scheduled StandbyInterval seconds after the run.
        TimeStandby = Date.Now.AddSeconds(StandbyInterval)
    End Sub

    Public Sub LaserStart()
        ' Forces the internal trigger, so RunLaser checks RepRate against RepRateMax with no
        ' headroom.
        ExtTrigger = False
        LaserRun()
    End Sub

    ''' <summary>
    ''' The internal-trigger run.
    ''' </summary>
    Public Sub LaserRun()
        RunLaser()
    End Sub
    ''' <summary>
    ''' Clearing LaserRunning ends the loop in RunLaser, which then shows no LaserMsg of its own.
    ''' </summary>
    Public Sub LaserStop()
        Main_Text8.Text = "Operation Halted"
        'Halt the laser
        'This turn off the timer and all controls, it is not a normal stop
        Halt()

        LaserRunning = False
        MsgBox("LASER OPERATION STOPPED", MsgBoxStyle.Exclamation, "LASER HALTED")
    End Sub

    ''' <summary>
    ''' Writes the blower mode and charge mode into the port byte read back from m_portHex(0), with
    ''' ChMode in bit 1 and m_Mode in bits 2 and 3. With text FF, ChMode 1 and m_Mode 2, the mask
    ''' gives F1 and the result is FB. A failed write leaves MotorMode, the text and the display
    ''' unchanged and returns False.
    ''' </summary>
    Public Function Motor(ByVal m_Mode As Integer, ByVal ChMode As Integer) As Boolean
        Dim temp As Integer = System.Int32.Parse(m_portHex(0).Text, System.Globalization.NumberStyles.AllowHexSpecifier)

        ' mask off bits that will be changed (1 to 3)
        temp = temp And (Not &HE)
        temp = temp Or (ChMode << 1)         ' charge mode set to bit 1
        temp = temp Or (m_Mode << 2)         ' m_Mode set to bit 2

        Dim ret As ErrorCode = ErrorCode.Success
        ret = InstantDoCtrl1.Write(0, CByte(temp))
        If ret <> ErrorCode.Success Then
            HandleError(ret)
            Return False
        End If

        ' set Motor state 
        MotorMode = m_Mode
        ChargeModeOld = ChMode
        ' Only modes 0 to 3 change the shapes and label. The port byte and progress bar take
        ' m_Mode as given.
        Select Case m_Mode
            Case 0
                Main_Shape8.BackColor = System.Drawing.Color.White
                Main_Shape9.BackColor = System.Drawing.Color.White
                Main_Shape10.BackColor = System.Drawing.Color.White
                Main_Label36.Text = "Blower OFF"
            Case 1
                Main_Shape8.BackColor = System.Drawing.Color.Red
                Main_Shape9.BackColor = System.Drawing.Color.White
                Main_Shape10.BackColor = System.Drawing.Color.White
                Main_Label36.Text = "Blower Slow"
            Case 2
                Main_Shape8.BackColor = System.Drawing.Color.Red
                Main_Shape9.BackColor = System.Drawing.Color.Red
                Main_Shape10.BackColor = System.Drawing.Color.White
                Main_Label36.Text = "Blower Medium"
            Case 3
                Main_Shape8.BackColor = System.Drawing.Color.Red
                Main_Shape9.BackColor = System.Drawing.Color.Red
                Main_Shape10.BackColor = System.Drawing.Color.Red
                Main_Label36.Text = "Blower Fast"
        End Select
        Main_ProgressBar8.Value = m_Mode
        ' update ui controls
        m_portHex(0).Text = temp.ToString("X2")
        ' Each of the 8 pictures shows one bit of the new byte, indexing imageList1 with 0 or 1.
        For j = 0 To 7
            m_pictrueBox(0, j).Image = imageList1.Images((temp >> j) And 1)
            m_pictrueBox(0, j).Invalidate()
        Next j
        Return True

    End Function

    Public Function MotorMes() As Boolean
        ' Status bit 4 is blower on status
        MotorMes = (Status() And 16) = 16
    End Function

    ''' <summary>
    ''' The result means two things. With TM_Sys it is a control voltage, linear in rate and floored
    ''' at VminMotor; Voffset 1 and Vfactor 4 at 250 give 3. Otherwise it is a blower mode from 1 to
    ''' 3. LaserTypeFlag 1 always gives 3, and type 3 skips mode 2.
    ''' </summary>
    Public Function MotorR2V(ByVal ReprateSet As Long) As Single
        If TM_Sys Then
            MotorR2V = Voffset + Vfactor * ReprateSet / 500
            If MotorR2V < VminMotor Then
                MotorR2V = VminMotor
            End If
        Else
            If LaserTypeFlag = 1 Or ReprateSet > RepRateMedium Then
                MotorR2V = 3
            ElseIf LaserTypeFlag <> 3 And ReprateSet > RepRateSlow Then
                MotorR2V = 2
            Else
                MotorR2V = 1
            End If
        End If
    End Function
    Public Function MotorRpmMes() As Double

        ' On the 1711 card this polls status bit 4 for up to 700 ms. A high reading counts as an
        ' edge only after a low one, so a level already high at entry is ignored. The first edge
        ' stamps TimeRPS1, and the speed is 60 over the time to the MotorCN-th edge after it, so
        ' 0.02 s gives 3000.
        If PCICard = 1711 Then
            TimeRPS0 = Date.Now.AddMilliseconds(700)
            MotorRPS = 0
            MotorCount = 0
            MotorState = 0
            MotorCT += 1
            Do
                TimeRPS = Date.Now
                If ((Status() And &H10) = &H10) Then
                    If MotorState = -1L Then
                        If MotorCount = 0L Then
                            TimeRPS1 = TimeRPS
                        ElseIf MotorCount = MotorCN Then
                            If TimeRPS > TimeRPS1 Then
                                MotorRPS = 60.0# / TimeRPS.Subtract(TimeRPS1).TotalSeconds()
                                If TabControl1.SelectedIndex = 4 Then
                                    ' MotorCT Mod 2 alternates between 0 and 1 on each call,
                                    ' showing that the reading was refreshed.
                                    Advan_TextRPM.Text = Format(MotorRPS, "0") & ": " & CStr(MotorCT Mod 2)
                                Else
                                    Main_TextRPM.Text = Format(MotorRPS, "0") & ": " & CStr(MotorCT Mod 2)
                                    If MotorRPS < MTminRPS Then
                                        Main_Label36.Text = "Blower below minimum"
                                        Main_Shape11.BackColor = System.Drawing.Color.Orange
                                        Main_ProgressBar8.Value = CInt(MotorRPS)
                                    ElseIf MotorRPS < MTmaxRPS Then
                                        Main_Label36.Text = "Blower ON"
                                        Main_Shape11.BackColor = System.Drawing.Color.LimeGreen
                                        Main_ProgressBar8.Value = CInt(MotorRPS)
                                    Else
                                        Main_Label36.Text = "Blower above maximum"
                                        Main_Shape11.BackColor = System.Drawing.Color.Orange
                                        Main_ProgressBar8.Value = MTmaxRPS
                                    End If
                                End If
                            End If
                            Exit Do
                        End If
                        MotorCount = MotorCount + 1L
                    End If
                    MotorState = 1L
                Else
                    MotorState = -1L
                End If
                ' The timeout reports 0. The Stopped status appears only on the main tab, and only
                ' while MotorEnabled is set.
                If TimeRPS > TimeRPS0 Then
                    MotorRPS = 0
                    If TabControl1.SelectedIndex = 4 Then
                        Advan_TextRPM.Text = "0: " & CStr(MotorCT Mod 2)
                    ElseIf MotorEnabled Then
                        Main_TextRPM.Text = "0: " & CStr(MotorCT Mod 2)
                        Main_Label36.Text = "Blower Stopped"
                        Main_Shape11.BackColor = System.Drawing.Color.Red
                        Main_ProgressBar8.Value = 0
                    End If
                    Exit Do
                End If
                System.Windows.Forms.Application.DoEvents()
            Loop While MotorCount <= MotorCN

            MotorRpmMes = MotorRPS
        ElseIf PCICard = 1712 Then
            If EventCounterCtrl2.Enabled Then
                TimeRPS = Date.Now
                MotorCount = EventCounterCtrl2.Value
                MotorRPS = 60.0# * (MotorCount - MotorCT) / TimeRPS.Subtract(TimeRPS0).TotalSeconds
                If TabControl1.SelectedIndex = 4 Then
                    Advan_TextRPM.Text = Format(MotorRPS, "0") & ": " & CStr(MotorCount)
                Else
                    Main_TextRPM.Text = Format(MotorRPS, "0") & ": " & CStr(MotorCount)
                    If MotorEnabled Then
                        If MotorRPS < MTminRPS Then
                            Main_Label36.Text = "Blower too slow"
                            Main_Shape11.BackColor = System.Drawing.Color.Orange
                            Main_ProgressBar8.Value = CInt(MotorRPS)
                        ElseIf MotorRPS < MTmaxRPS Then
                            Main_Label36.Text = "Blower ON"
                            Main_Shape11.BackColor = System.Drawing.Color.LimeGreen
                            Main_ProgressBar8.Value = CInt(MotorRPS)
                        Else
                            Main_Label36.Text = "Blower too fast"
                            Main_Shape11.BackColor = System.Drawing.Color.Orange
                            Main_ProgressBar8.Value = MTmaxRPS
                        End If
                    End If
                End If
                ' Past 10000 counts the counter is disabled, so the next call takes the else
                ' branch, re-enables it and resets the baseline. That call returns the previous
                ' MotorRPS.
                If MotorCount > 10000 Then
                    EventCounterCtrl2.Enabled = False
                Else
                    TimeRPS0 = TimeRPS
                    MotorCT = MotorCount
                End If
            Else
                EventCounterCtrl2.Enabled = True
                TimeRPS0 = Date.Now
                MotorCT = EventCounterCtrl2.Value
            End If
            MotorRpmMes = MotorRPS
        Else
            ' -1 marks a card other than 1711 or 1712.
            MotorRpmMes = -1
        End If

    End Function
    ''' <summary>
    ''' Moving from slow to fast goes through medium with a 1 s pause. Modes 1 and 2 are not
    ''' rewritten when unchanged. During a run, which goes on a little above RepRateMax, such a
    ''' rate runs the blower fast; outside a run it leaves the blower as it is and returns False.
    ''' </summary>
    Public Function MotorSet(ByVal m_RepRate As Double) As Boolean
        If TM_Sys Then
            ' The TM_Sys branch and the unchanged cases of modes 1 and 2 assign no result, so the
            ' function returns False there.
            MotorVStart(MotorR2V(CLng(m_RepRate)))

        ElseIf m_RepRate <= RepRateSlow Then
            If MotorMode <> 1 Then
                'Laser mode is 1
                MotorSet = Motor(1, ChargeMode)
            Else
                'same mode, don't need to change
            End If
        ElseIf m_RepRate <= RepRateMedium Then
            If MotorMode <> 2 Then
                'Laser mode is 2
                MotorSet = Motor(2, ChargeMode)
            Else
                'same mode don't need to change
            End If
        ElseIf m_RepRate <= RepRateMax Or LaserRunning Then
            If MotorMode = 1 Then
                Motor(2, ChargeMode)
                Waiting(1000)
            End If
            MotorSet = Motor(3, ChargeMode)
        Else
            'change repetition rate to SLOW
            MsgBox("Rep Rate too High, Please Reduce it", MsgBoxStyle.YesNoCancel, "Rep Rate Overflow")
            MotorSet = False
        End If
    End Function


    'Start the motor in safe way
    Public Function MotorStart(ByVal m_RepRate As Double) As Boolean
        ' if the Rep rate is too high
        If m_RepRate > RepRateMax Then
            MsgBox("Rep Rate too High, Laser Operation Abort", MsgBoxStyle.YesNoCancel, "Rep Rate Overflow")
            MotorStart = False
            Exit Function
        Else
            'Start the motor at slow mode at start and change later based on the Rep Rate
            If Not Motor(1, ChargeMode) Then
                MotorStart = False
                Exit Function
            Else
                Main_Text8.Text = "Starting Motor"
                Waiting(3000)

                If m_RepRate > RepRateSlow Then
                    If Not Motor(2, ChargeMode) Then
                        MotorStart = False
                        Exit Function
                    End If
                    If m_RepRate > RepRateMedium Then
                        Waiting(1000)
                        If Not Motor(3, ChargeMode) Then
                            MotorStart = False
                            Exit Function
                        End If
                    End If
                End If
            End If
        End If
        Waiting(3000)                   ' Pausing before Warm up

        MotorStart = True
    End Function

    Public Function MotorVMes() As Single
        Dim ret As ErrorCode

        'measure motor control voltage
        ret = InstantAiCtrl1.Read(6, m_dataScaled)
        If ret <> ErrorCode.Success Then
            System.Windows.Forms.MessageBox.Show("Motor Voltage Measurement - Instant Ai Failed!", "Ai Error")
            MotorVMes = -20
            Exit Function
        End If
        MotorVMes = CSng(m_dataScaled * 5.25)

        If TabControl1.SelectedIndex = 4 Then
            Advan_Text24V.Text = Format(MotorVMes, "0.00")
        Else
            Main_Text24V.Text = Format(MotorVMes, "0.00")
        End If
    End Function

    ''' <summary>
    ''' Changes only bit 2 of the port byte, the same bit Motor uses as the low bit of the mode.
    ''' MotorOnState is used directly as the image index, so it is expected to be 0 or 1.
    ''' MotorEnabled, set here, gates the status display in MotorRpmMes.
    ''' </summary>
    Public Sub MotorVon(ByVal MotorOnState As Integer)
        Dim temp As Integer = System.Int32.Parse(m_portHex(0).Text, System.Globalization.NumberStyles.AllowHexSpecifier)

        ' mask off the bit that will be changed (bit 2)
        temp = temp And Not &H4
        temp = temp Or (MotorOnState << 2)         ' m_Mode set to bit 2

        Dim ret As ErrorCode = ErrorCode.Success
        ret = InstantDoCtrl1.Write(0, CByte(temp))
        If ret <> ErrorCode.Success Then
            HandleError(ret)
            Exit Sub
        End If

        ' update ui controls
        m_portHex(0).Text = temp.ToString("X2")
        m_pictrueBox(0, 2).Image = imageList1.Images(MotorOnState)
        m_pictrueBox(0, 2).Invalidate()

        If MotorOnState = 0 Then
            Main_ProgressBar8.Value = 0
            Main_Label36.Text = "Blower OFF"
            Main_Shape11.BackColor = System.Drawing.Color.Red
            MotorEnabled = False
        Else
            MotorEnabled = True
            Main_Label36.Text = "Blower ON"
            Main_Shape11.BackColor = System.Drawing.Color.LimeGreen
        End If
    End Sub

    Public Function MotorVSet(ByVal mVolt As Single) As Boolean
        ' The voltage is clamped to 0 through 5 before output, so 6.2 is written as 5.
        If mVolt < 0 Then
            mVolt = 0
        ElseIf mVolt > 5 Then
            mVolt = 5
        End If

        ' call this method to output one analog value 
        If InstantAoCtrl1.Write(1, mVolt) <> ErrorCode.Success Then
            System.Windows.Forms.MessageBox.Show("Set Motor Voltage - Instant Ao Failed!", "Ao Error")
            MotorVSet = False
            Exit Function
        Else
            ' VoltMotorOld records only voltages that were written successfully. RunLaser compares
            ' it against MotorR2V before slowing an idle blower.
            VoltMotorOld = mVolt

            If TabControl1.SelectedIndex = 4 Then
                Advan_TextCtrlV.Text = Format(mVolt, "0.000")
            Else
                Main_TextCtrlV.Text = Format(mVolt, "0.000")
            End If
            MotorVSet = True
        End If
    End Function

End Class
