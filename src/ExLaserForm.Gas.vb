Imports System.Threading
Imports System.Globalization
Imports Microsoft.VisualBasic.FileIO
Imports Automation.BDaq


Partial Public Class ExLaserForm
    Inherits System.Windows.Forms.Form

    Dim i As Integer                                   ' Generic Integer Variable
    Private m_portHex() As Label
    Private m_pictrueBox(,) As PictureBox
    Private m_dataScaled As Double

    Private m_devicenum As Integer                     '/< Device Number.
    Private m_devicelist As List(Of DeviceTreeNode)    '/< Supported Device list.
    Private m_device As String
    Public LaserMsg As String               ' Status Message for Laser

    Public LaserTypeFlag As Integer         ' Laser Type
    Public List2Max As Integer              ' Setup_List2 Max

    Public PulseNum As Long                 ' Total Pulse Counter
    Public Voltage As Double                ' Last Set Voltage Reading
    Public ChargeModeOld As Integer         ' Charge Mode Status
    Public ExtTrigger As Boolean            ' External Trigger Mode ?
    Public LaserRunning As Boolean          ' Main Status Field
    Public CountFlag As Integer             ' Good Charged Pulse Counting Indicator
    Public CountTime As Date                ' Time at which counting begins

    Dim CurCounterValue As Long             ' Current Stop - Start Pulse Counter
    Dim StopTime As Date                    ' Time Laser Charging was Stopped

    Public Pressure As Double               ' Pressure in Torr
    Dim HV1 As Double                       ' Current High Voltage
    Dim HV2 As Double                       ' Back up High Voltage

    Public FillChange As Single             ' Smallest Change Detectable in Pressure
    Public FillPress As Single              ' Fill Pressure 
    Public FillPlus As Single               ' FillPress plus View maximum over show

    Public PFill As Single                  ' View Max Pressure
    Public PartialPumpTime As Single        ' View Max Partial Pump out Time
    Public TotalPumpTime As Single          ' View Max Total Pump out Time
    Public start As DateTime                ' Procedure Start time
    Public deltaTime As Double              ' Procedure Run Time
    Public testTime1 As Double              ' Interval Time

    Public psense As Double                 ' Sensitivity limits
    Public TM_Sys As Boolean                ' Tungsten Microstepper Motor ?
    Public MotorEnabled As Boolean          ' State of the motor power supply 

    '===================================================================================
    '       Manage Fill process with current tachnology one by one gas inlet valve.
    '===================================================================================
    Public Function GasFill(ByVal mPress As Single, ByVal testTime As Integer, ByVal pumpTime As Integer) As Boolean
        ' Fills through valve 10 until the pressure reaches mPress. Returns False with LaserMsg
        ' set on a stall or when pumpTime seconds pass.
        Pressure = PressMes()
        start = Date.Now                                'test if the pressure changes
        psense = Pressure                               ' back up pressure
        testTime1 = testTime
        ValveSet(10)                                    ' Open valve June 2010

        While Pressure < mPress                         ' while pressure is lower than set point
            deltaTime = Date.Now.Subtract(start).TotalSeconds
            Refil_Text7.Text = (pumpTime - CInt(deltaTime))   ' display remaining fill time

            If deltaTime > testTime1 Then
                ' Over each testTime window the pressure must rise by at least FillChange. With
                ' FillChange 1 and a baseline of 50 torr, a reading under 51 at the window end
                ' closes the valve and fails the fill. Otherwise the window moves on and the
                ' baseline becomes the current reading.
                If (Pressure - FillChange) < psense Then
                    ValveSet(0)                             ' close valve June 2010
                    LaserMsg = ("FILL FAILURE, THERE IS NO CHANGE IN GAS PRESSURE DURING GAS REFILL")
                    Return False
                End If
                testTime1 += testTime
                psense = Pressure
            ElseIf deltaTime > pumpTime Then
                ValveSet(0)                             ' close valve June 2010
                LaserMsg = ("THE LASER DID NOT REACH " & mPress & " TORR IN THE TIME ALLOWED, GAS FILL CANCELLED")
                Return False
            End If
            Pressure = PressMes()
            Application.DoEvents()
        End While

        ' Every exit from this function closes the valve first. If the pressure already meets
        ' mPress, the loop is skipped and the valve is closed at once.
        ValveSet(0)                                     ' close valve June 2010
        Return True
    End Function
    Public Function HeliumFill(ByVal mPress As Single, ByVal testTime As Integer, ByVal pumpTime As Integer) As Boolean
        ' Same scheme as GasFill on valve 12, without the remaining-time display.
        Pressure = PressMes()                           ' Read Pressure Gauge
        start = Date.Now                                ' test if the pressure changes
        psense = Pressure                               ' back up pressure
        testTime1 = testTime

        ValveSet(12)                                    ' Open Helium Valve June 2010

        While Pressure < mPress                         ' while pressure is lower than set point
            deltaTime = Date.Now.Subtract(start).TotalSeconds()

            If deltaTime > testTime1 Then
                If (Pressure - FillChange) < psense Then
                    ValveSet(0)                             ' Close Helium valve June 2010
                    LaserMsg = ("FILL FAILURE, THERE IS NO CHANGE IN GAS PRESSURE DURING GAS REFILL")
                    Return False
                End If
                testTime1 += testTime
                psense = Pressure
            ElseIf deltaTime > pumpTime Then
                ValveSet(0)                             ' close valve June 2010
                LaserMsg = ("THE LASER DID NOT REACH " & mPress & " TORR IN THE TIME ALLOWED, GAS FILL CANCELLED")
                Return False
            End If
            Pressure = PressMes()
            Application.DoEvents()
        End While

        ValveSet(0)                                     ' close Helium valve June 2010
        Return True
    End Function

    '===================================================================================
    '           Managing pump out process --- Time out Error 
    '===================================================================================
    Public Function GasPumpout(ByVal mPress As Single, ByVal testTime As Integer, ByVal PumpTime As Single) As Integer
        Pressure = PressMes()
        start = Date.Now                                ' test if the pressure changes
        psense = Pressure                               ' back up pressure
        testTime1 = testTime
        ValveSet(25)                                    ' May 2012 add a special valve line to pump the laser dry without also pumping the vacuum chamber.

        While Pressure > mPress                         ' while pressure is higher than set point
            deltaTime = Date.Now.Subtract(start).TotalSeconds
            Refil_Text7.Text = (PumpTime - CInt(deltaTime))    ' display the time left to pump out

            If deltaTime > testTime1 Then
                ' Mirror of the fill test: the pressure must fall by at least FillChange in each
                ' window.
                If (Pressure + FillChange) > psense Then
                    ValveSet(0)                                         ' closed pump out line June 2010
                    LaserMsg = ("PUMP OUT FAILURE, THERE IS NO CHANGE IN GAS PRESSURE")
                    Return 2
                End If
                testTime1 += testTime
                psense = Pressure
            ElseIf deltaTime > PumpTime Then
                ValveSet(0)                                             ' closed pump out line June 2010
                LaserMsg = ("THE LASER DID NOT REACH " & mPress & " TORR IN THE TIME ALLOWED, PUMP OUT CANCELLED")
                Return 3
            End If
            Pressure = PressMes()
            If deltaTime Mod 2 = 0 Then Refil_Text2.BackColor = Color.Red Else Refil_Text2.BackColor = Color.Cyan
            Application.DoEvents()
        End While

        ValveSet(0)                                                 ' close pumpout line June 2010
        If deltaTime < 10 Then
            LaserMsg = "PUMP OUT IN 10 SECONDS, MAKE CERTAIN THE LASER HEAD MANUAL VALVE IS OPEN"
            Return 1
        Else
            Return 0
        End If
    End Function

    '===================================================================================
    '4/3/2002
    '       Automatic full refill modified to eliminate the need for an open pressure 
    '       line. 
    '           1. CO2 Lasers now pump on the wall coolant/Wet pump channel line only. 
    '              This allows the Main Valve and Function Valves to stay closed.
    '           2. If liquid nitrogen filled then a Function Valve other than one in the
    '              liquid nitrogen trap will be exerciser during pump out.
    '   June 2010. New sugar coat do not work with the computer at same time.
    '   Just too many commands at sametime and we don't have a dedicated CPU. All
    '   commands have to be carried out in serial so everything is mingled.
    '   We need to minimize the simplify everything.
    '===================================================================================
    Public Function GasAutoRefill(ByVal mNum As Integer) As Boolean
        MsgBox("THE MANUAL VALVE MUST BE OPEN FOR THIS OPERATION", MsgBoxStyle.Exclamation, "MANUAL VALVE WARNING")
        ' This exit comes before any button or timer is touched, so it returns False without going
        ' through RestoreControls.
        If (MsgBox("IS A CYLINDER OF PREMIX GAS ATTACHED TO THE CORRECT LASER PORT, AND IS THE PREMIX LINE PUMPED OUT?", MsgBoxStyle.YesNo, "PREMIX GAS CYLINDER CHECK") = MsgBoxResult.No) Then Exit Function
        ' The fill and pump loops call Application.DoEvents, so these buttons stay disabled until
        ' RestoreControls to keep their clicks from running mid-cycle.
        Refil_Command3.Enabled = False          ' make sure laser is no longer charging
        Refil_Command2.Enabled = False          ' do not permit a temp increment change
        Refil_Command1.Enabled = False          ' do not to permit stop improve pump out time
        Refil_Command4.Enabled = False          ' make sure terminates correctly
        Refil_Command5.Enabled = False          ' disable Menu button
        Refil_Command7.Enabled = False          ' disable Single Command refill button
        ' Timer1 is stopped while Timer3 runs. Every path after this point reaches
        ' RestoreControls, which swaps them back.
        Timer1.Stop()                           ' no main screen updates, not enough time
        Timer3.Start()
        Refil_Option3.Select()                  ' select valve

        Pressure = PressMes()
        If Pressure < 0 Then
            MsgBox(("PRESSURE IS LESS THAN ZERO, CANNOT PROCEED"), MsgBoxStyle.Exclamation, "SERVICE REQUIRED")
            GoTo RestoreControls
        End If

        Refil_Text7.Show()
        Refil_Label4.Show()
        Refil_Shape1.Show()
        If (Pressure < PFill) Then
            If (MsgBox("THERE MAY BE A PROBLEM, THE CHAMBER PRESSURE READS LESS THAN " & PFill & " TORR, DO YOU WISH TO PROCEDE?", MsgBoxStyle.YesNo, "CHAMBER PRESSURE LOW") = MsgBoxResult.No) Then GoTo RestoreControls
            MsgBox("CHAMBER PRESSURE LOW, FILLING LASER TO " & PFill * 1.25 & " TORR, THEN BEGINNING PARTIAL GAS REPLACEMENT", MsgBoxStyle.Exclamation, "LOW PRESSURE")
            Refil_Text2.Text = ("POSSIBLE PROBLEM PLEASE WAIT")
            ' The recovery fill goes to 1.25 times PFill within 40 seconds, so PFill 40 gives 50
            ' torr.
            If Not GasFill(PFill * 1.25, 5, 40) Then MsgBox(LaserMsg, MsgBoxStyle.Exclamation, "INITIAL FILL ERROR") : GoTo RestoreControls
        End If

        FillPlus = 10                                  ' Initial test is 10 torr over
        i = mNum
        While i >= 1
            Refil_Text2.Text = ("TOTAL PUMP OUT IN PROGRESS: " & i)
            Select Case LaserTypeFlag
                Case 31, 33, 42, 58, 62, 63
                    ' Each cycle pumps down to 20 torr. The listed laser types use a 3-second
                    ' stall window, all others 15.
                    Select Case GasPumpout(20, 3, TotalPumpTime)
                        Case 2, 3
                            MsgBox(LaserMsg, MsgBoxStyle.Exclamation, "TOTAL PUMP OUT ERROR")
                            GoTo RestoreControls
                        Case 1
                            If (MsgBox(LaserMsg, MsgBoxStyle.OkCancel, "SHORT PUMP OUT WARNING") = MsgBoxResult.Cancel) Then GoTo RestoreControls
                    End Select
                Case Else
                    Select Case GasPumpout(20, 15, TotalPumpTime)
                        Case 2, 3
                            MsgBox(LaserMsg, MsgBoxStyle.Exclamation, "TOTAL PUMP OUT ERROR")
                            GoTo RestoreControls
                        Case 1
                            If (MsgBox(LaserMsg, MsgBoxStyle.OkCancel, "SHORT PUMP OUT WARNING") = MsgBoxResult.Cancel) Then GoTo RestoreControls
                    End Select
            End Select

            Refil_Text2.Text = ("TOTAL PUMP OUT OVER, REFILL LASER: " & i)
            Refil_Text2.BackColor = Color.Red
            If Not GasFill(FillPress + FillPlus, 5, PartialPumpTime) Then MsgBox(LaserMsg, MsgBoxStyle.Exclamation, "TOTAL GAS REFILL ERROR") : GoTo RestoreControls
            ' The pause and the discarded first reading let the pressure settle before it is
            ' measured.
            Waiting(1500)
            Pressure = PressMes()
            Pressure = PressMes()                                   ' second reading.
            ' FillPlus becomes the shortfall seen after settling, so the next pass overshoots by
            ' that much. Filling to 110 with FillPress 100 and settling at 95 gives a next target
            ' of 105. Settling above FillPress makes FillPlus negative.
            FillPlus = FillPress - Pressure
            i -= 1
        End While
        Do
            ' Each top-up aims 70 percent of the shortfall above FillPress. With FillPress 100 and
            ' Pressure 80 the target is 114. The loop runs at least once and stops once the
            ' settled pressure is within 10 torr of FillPress.
            FillPlus = (FillPress - Pressure) * 0.7                 ' Just for speed
            ' The 3-second limit is shorter than the 5-second stall window, so only the time limit
            ' applies here. A top-up that misses its target in 3 seconds ends the refill with an
            ' error.
            If Not GasFill(FillPress + FillPlus, 5, 3) Then MsgBox(LaserMsg, MsgBoxStyle.Exclamation, "TOTAL GAS REFILL ERROR") : GoTo RestoreControls
            Waiting(1500)
            Pressure = PressMes()
            Pressure = PressMes()       ' second reading.
        Loop While Pressure < FillPress - 10
        Refil_Text2.Text = ("TOTAL GAS REPLACEMENT COMPLETE")
        Refil_Text2.BackColor = Color.Cyan

' Every error and cancel after the buttons were disabled jumps here to restore buttons, displays
' and timers. The function returns False on both success and failure.
RestoreControls:
        Refil_Command3.Enabled = True           ' turn Command4 "CHARGE" back ON 
        Refil_Command2.Enabled = True           ' allow temp up down Command2 GetFocus
        Refil_Command1.Enabled = True           ' turn Command1 "STOP" back ON
        Refil_Command4.Enabled = True           ' allow Temperature changes
        Refil_Command5.Enabled = True           ' turn Command5 "MENU" back ON
        Refil_Shape1.Hide()
        Refil_Text7.Hide()
        Refil_Label4.Hide()
        Refil_Command7.Enabled = True           ' enable refill Single Command refill button
        Timer3.Stop()
        Timer1.Start()                          ' No More updates until here
        Return False
    End Function

    '===================================================================================
    '           Managing partial refill process
    '4/3/2002
    '   CO2 Lasers now pump on the wall coolant/Wet pump channel line only. This allows 
    '   the Main Valve and Function Valves to stay closed.If liquid nitrogen filled then
    '   a Function Valve other than one in the liquid nitrogen trap will be exerciser 
    '   during pump out.
    '    Just too many commands at same time and we don't have a .Net Screamer CPU
    '   commands have to be carried out serially so everything is mingled. We need to
    '   minimize & simplify everything.
    '===================================================================================
    Public Function GasParitialRefill(ByVal mNum As Integer) As Boolean
        MsgBox("THE MANUAL VALVE MUST BE OPEN FOR THIS OPERATION", MsgBoxStyle.Exclamation, "MANUAL VALVE WARNING")
        If (MsgBox("IS A CYLINDER OF PREMIX GAS ATTACHED TO THE CORRECT LASER PORT, AND IS THE PREMIX LINE PUMPED OUT?", MsgBoxStyle.YesNo, "PREMIX GAS CYLINDER CHECK") = MsgBoxResult.No) Then Exit Function

        Refil_Command3.Enabled = False          ' make sure laser is no longer charging
        Refil_Command2.Enabled = False          ' do not permit a temp increment change
        Refil_Command1.Enabled = False          ' do not to permit stop improve pump out time
        Refil_Command4.Enabled = False          ' make sure terminates correctly
        Refil_Command5.Enabled = False          ' disable Menu button
        Refil_Command7.Enabled = False          ' disable Single Command refill button
        Timer1.Stop()                           ' no main screen updates, not enough time
        Timer3.Start()
        Refil_Option3.Select()                  ' select valve

        Pressure = PressMes()
        If (Pressure < 0) Then
            MsgBox("PRESSURE IS LESS THAN ZERO, CANNOT PROCEED", MsgBoxStyle.Exclamation, "SERVICE REQUIRED")
            GoTo RestoreControls
        End If

        Refil_Text7.Show()
        Refil_Label4.Show()
        Refil_Shape1.Show()
        If (Pressure < PFill) Then
            If (MsgBox("THERE MAY BE A PROBLEM, THE CHAMBER PRESSURE READS LESS THAN " & PFill & " TORR, DO YOU WISH TO PROCEDE?", MsgBoxStyle.YesNo, "CHAMBER PRESSURE LOW") = MsgBoxResult.No) Then GoTo RestoreControls
            MsgBox("CHAMBER PRESSURE LOW, FILLING LASER TO " & PFill * 1.25 & " TORR, THEN BEGINNING PARTIAL GAS REPLACEMENT", MsgBoxStyle.Exclamation, "LOW PRESSURE")
            Refil_Text2.Text = "POSSIBLE PROBLEM PLEASE WAIT"
            If Not GasFill(PFill * 1.25, 5, 40) Then MsgBox(LaserMsg, MsgBoxStyle.Exclamation, "INITIAL FILL ERROR") : GoTo RestoreControls
        End If

        FillPlus = 10    ' Initial test is 10 torr over
        i = mNum
        While i >= 1
            Refil_Text2.Text = ("PARTIAL PUMP OUT IN PROGRESS")
            Refil_Text9.Text = i
            Select Case LaserTypeFlag
                Case 31, 33, 42, 58, 62, 63
                    ' A partial pump out goes down to PFill instead of 20 torr.
                    Select Case GasPumpout(PFill, 3, PartialPumpTime)
                        Case 2, 3
                            MsgBox(LaserMsg, MsgBoxStyle.Exclamation, "PARTIAL PUMP OUT ERROR")
                            GoTo RestoreControls
                        Case 1
                            If (MsgBox(LaserMsg, MsgBoxStyle.OkCancel, "SHORT PUMP OUT WARNING") = MsgBoxResult.Cancel) Then GoTo RestoreControls
                    End Select
                Case Else
                    Select Case GasPumpout(PFill, 15, PartialPumpTime)
                        Case 2, 3
                            MsgBox(LaserMsg, MsgBoxStyle.Exclamation, "PARTIAL PUMP OUT ERROR")
                            GoTo RestoreControls
                        Case 1
                            If (MsgBox(LaserMsg, MsgBoxStyle.OkCancel, "SHORT PUMP OUT WARNING") = MsgBoxResult.Cancel) Then GoTo RestoreControls
                    End Select
            End Select

            Refil_Text2.Text = ("PARTIAL PUMP OUT OVER, REFILL LASER.")
            Refil_Text2.BackColor = Color.Red
            If Not GasFill(FillPress + FillPlus, 5, PartialPumpTime) Then MsgBox(LaserMsg, MsgBoxStyle.Exclamation, "PARTIAL GAS REFILL ERROR") : GoTo RestoreControls
            Waiting(1500)
            Pressure = PressMes()
            Pressure = PressMes()                                   ' second reading.
            FillPlus = FillPress - Pressure                         ' get a new value. If it's passed then over fill
            i -= 1                                                  ' one more pass through the loop
        End While
        Do
            ' The top-up overshoots by 25 torr when more than 50 torr short, otherwise by 10. With
            ' FillPress 200 and Pressure 140 the target is 225.
            If FillPress - Pressure > 50 Then
                FillPlus = 25
            Else
                FillPlus = 10
            End If

            If Not GasFill(FillPress + FillPlus, 5, 3) Then MsgBox(LaserMsg, MsgBoxStyle.Exclamation, "PARTIAL GAS REFILL ERROR") : GoTo RestoreControls
            Waiting(1500)
            Pressure = PressMes()
            Pressure = PressMes()                                       ' second reading.
        Loop While Pressure < FillPress - 10
        Refil_Text2.Text = ("PARTIAL GAS REPLACEMENT COMPLETE")
        Refil_Text2.BackColor = Color.Cyan

RestoreControls:
        Refil_Command3.Enabled = True           ' turn Command4 "CHARGE" back ON 
        Refil_Command2.Enabled = True           ' allow temp up down Command2 GetFocus
        Refil_Command1.Enabled = True           ' turn Command1 "STOP" back ON
        Refil_Command4.Enabled = True           ' allow Temperature changes
        Refil_Command5.Enabled = True           ' turn Command5 "MENU" back ON
        Refil_Shape1.Hide()
        Refil_Text7.Hide()
        Refil_Label4.Hide()
        Refil_Command7.Enabled = True           ' enable refill Single Command refill button
        ' Restores the count shown during the loop to the requested number of cycles.
        Refil_Text9.Text = mNum
        Timer3.Stop()
        Timer1.Start()                      ' No More updates until here
        Return False
    End Function

    '==================================================================
    '               Find A Laser's Type In The List2 Array
    '==================================================================
    Private Function GetList2Index(ByVal m_LaserType As Integer) As Integer
        Dim i As Integer
        For i = 0 To List2Max                                           ' Find the array index
            ' Returns the first index whose item ID matches, or -1 when none does. Indices run
            ' from 0 through List2Max.
            If Setup_List2.Items(i).ID = m_LaserType Then Return i
        Next
        Return -1
    End Function

    '==================================================================
    '                           Immediate Stop 
    '==================================================================
    Public Sub Halt()                                                   ' Immediate Stop
        ' Charging pulses stop before the high voltage is disabled. With an external trigger the
        ' pulse output is left alone.
        If Not ExtTrigger Then Pulse(0)                                 ' Stop Charging Pulses, external trigger harmless left active
        EnableLaser(0)                                                  ' shut off HV SCR, this stops everything
        If PCICard = 1712 Then                                          ' Are we using a 1712
            ' On a 1712 the counter is always read as the final pulse count. On a 1711 it is read
            ' only when the counter menu is checked and the counter is running.
            CurCounterValue = EventCounterCtrl1.Value                   ' Read the 1712 Event Counter, Stop the running counter
            PulseNum = PulseNum1 + CurCounterValue                      ' Set final pulse counter
            Main_Text5.Text = PulseNum.ToString                         ' Set final pulse counter on display
            ECisRunning = False                                         ' Inform Timer time is halted
            EventCounterCtrl1.Enabled = False                           ' Tell Timer1, the Event Counter is not active

        ElseIf Menu44_1711CT.Checked Then
            StopTime = Date.Now
            If ECisRunning Then
                CurCounterValue = EventCounterCtrl1.Value               ' Read the 1711 Counter
                PulseNum = PulseNum1 + CurCounterValue                  ' Set final pulse counter
                Main_Text5.Text = PulseNum.ToString                     ' Set final pulse counter on display
                ECisRunning = False                                     ' Inform Timer time is halted
                EventCounterCtrl1.Enabled = False                       ' Tell Timer1, the Event Counter is not active
            End If
        End If

        ' Analog output channel 0 is set to 0 on every halt, whatever card or motor is in use.
        InstantAoCtrl1.Write(0, 0)                                      ' Turn off Pulse Width Modulation

        If TM_Sys Then                                                  ' Tungsten Microstepper Motor Controller
            Immediate(0)                                                ' Turn off motor controller
            MotorVStart(0)                                              ' Turn off motor controller H-Drive
            ' The motor supply is switched off only when MotorEnabled is set.
            If MotorEnabled Then MotorVon(0)                            ' Turn off motor power supply
            MotorVMes()
        Else
            Motor(0, 0)                                                 ' In case we were charging, make certain the motor stops turning
        End If

        ' Only when CountFlag is 0 is it set to 1 and CountTime stamped. Other values are left as
        ' they are.
        If CountFlag = 0 Then                                           ' Next Charge will be the beginning of the first good one sequence
            CountFlag = 1                                               ' Set Count Flag to initialising
            CountTime = Date.Now                                        ' Not all versions, But I am not yet certain which ones do not need it.
        End If

        LaserRunning = False                                            ' Laser code and Timer1 shutdown

        Waiting(100)                                                    ' Wait One Sec
    End Sub

    '===================================================================================
    '           Check whether the instantDo operation was successful
    '===================================================================================
    Private Sub HandleError(ByVal err As ErrorCode)
        ' Success is silent. Any other code is shown to the operator.
        If (err <> ErrorCode.Success) Then
            MessageBox.Show("Sorry ! There're some errors happened, the error code is: " + err.ToString())
        End If
    End Sub

    '===================================================================================
    '                               Set Heater Power
    '===================================================================================
    Private Sub Heater(ByVal HeaterMode As Integer)
        Dim mData As Integer
        mData = Integer.Parse(m_portHex(1).Text, System.Globalization.NumberStyles.AllowHexSpecifier)
        ' Port 1 is rebuilt from the hex text of its label, which is rewritten only after a
        ' successful write, so it holds the last value sent. Bit 5 is cleared, then set from
        ' HeaterMode, so "0A" with mode 1 gives 2A. HeaterMode must be 0 or 1, since it also
        ' shifts into other bits and indexes the image list.
        mData = mData And &HFFFFFFDF                    ' Turn Old Heater Power Bit Off 
        mData = mData Or (HeaterMode << 5)              ' Construct New Value
        Dim err As ErrorCode = ErrorCode.Success        ' Otherwise, okay.
        err = InstantDoCtrl1.Write(1, mData)            ' Set New Value To Heater Power Speed
        If err <> ErrorCode.Success Then
            HandleError(err)
        Else
            m_portHex(1).Text = mData.ToString("X2")
            m_pictrueBox(1, 5).Image = imageList1.Images(HeaterMode)
            m_pictrueBox(1, 5).Invalidate()
        End If
    End Sub

    '==================================================================
    '               High Voltage Reading Function
    '==================================================================
    Public Function HiVoltMes() As Double
        ' Reads analog channel 2. The scaled value times 20 gives the level, clamped to 0 through
        ' 100.
        If InstantAiCtrl1.Read(2, m_dataScaled) <> ErrorCode.Success Then       ' Read current high voltage level
            MessageBox.Show("High Voltage - Instant Ai Failed!", "Ai Error")
            ' -20 lies outside the 0 to 100 clamp, so a failed read can be told apart from a real
            ' level. HV1 and HV2 keep their old values.
            Return -20
        End If                                      ' Failed to Read Data

        HV2 = HV1                                   ' Backup Last Reading
        HV1 = m_dataScaled * 20                     ' Read High Voltage Level
        ' The new reading is averaged with the previous one, so 2.5 scaled becomes 50, and with a
        ' previous 48 the result is 49. HV2 starts at 0, so the first call returns half the
        ' measured level.
        HiVoltMes = (HV1 + HV2) / 2                 ' Average in the Last Reading To Smooth Voltage Level
        If HiVoltMes < 0 Then
            Return 0
        ElseIf HiVoltMes > 100 Then
            Return 100
        Else
            Return HiVoltMes
        End If
    End Function

    '===================================================================================
    '                           Immediate Mode 
    '===================================================================================
    Public Sub Immediate(ByVal ChMode As Integer)
        Dim mData As Integer
        mData = Integer.Parse(m_portHex(0).Text, System.Globalization.NumberStyles.AllowHexSpecifier)
        ' Same scheme on port 0, bit 1: "05" with ChMode 1 gives 07. ChMode also picks the image,
        ' and ChargeModeOld changes only after a successful write.
        mData = mData And &HFFFFFFFD                    ' Immediate Mode Port bit off
        mData = mData Or (ChMode << 1)                  ' Immediate Mode bit on
        Dim err As ErrorCode = ErrorCode.Success        ' Otherwise, okay
        err = InstantDoCtrl1.Write(0, mData)            ' Do the Immediate Mode to the PCI Card
        If err <> ErrorCode.Success Then
            HandleError(err)
        Else
            m_portHex(0).Text = mData.ToString("X2")
            m_pictrueBox(0, 1).Image = imageList1.Images(ChMode)
            m_pictrueBox(0, 1).Invalidate()
            ChargeModeOld = ChMode
        End If
    End Sub

    '===================================================================================
    '           Automatically loads the PCI card device driver
    '===================================================================================
    Private Sub InitialDeviceSelect()

        m_devicelist = InstantDoCtrl1.SupportedDevices
        ComboBox1.Items.Clear()
        ' m_devicenum serves as the loop index here and is later overwritten with the chosen
        ' device number.
        For m_devicenum = 0 To m_devicelist.Count - 1
            m_device = m_devicelist(m_devicenum).Description
            ' Only devices whose description contains 1711 or 1712 are listed, and 1711 is tested
            ' first.
            If InStr(m_device, "1711") > 0 Then
                ComboBox1.Items.Add(New DeviceType(m_devicelist(m_devicenum).DeviceNumber, m_device, 1711))    ' In case we're an ISA Card
            ElseIf InStr(m_device, "1712") > 0 Then
                ComboBox1.Items.Add(New DeviceType(m_devicelist(m_devicenum).DeviceNumber, m_device, 1712))
            End If
        Next

        ' With no card, PCICard is 0, the list is hidden and SelectCard is left unchanged.
        If (ComboBox1.Items.Count = 0) Then
            PCICard = 0                                                         ' No PCI Card Installed
            m_devicenum = -1
            ComboBox1.SelectedIndex = -1
            ComboBox1.SelectedText() = "NO PCI Card"
            m_device = "NO PCI Card"
            ComboBox1.Hide()
        ElseIf (ComboBox1.Items.Count = 1) Then
            ' A single card is chosen without asking. If it fails to initialize, the form falls
            ' back to the no-card state but still sets SelectCard.
            ComboBox1.SelectedIndex = 0
            m_devicenum = ComboBox1.SelectedItem.ID
            PCICard = ComboBox1.SelectedItem.Card                               ' Select the PCI Card Type

            ComboBox1.Hide()                                                    ' Always Auto Select The Only Card
            If InitializeDevice(m_devicenum) Then
                m_device = ComboBox1.SelectedItem.Name
                Menu44_1711CT.Visible = PCICard.Equals(1711)
                Menu44_1711CT.Checked = Menu44_1711CT.Visible
            Else
                PCICard = 0
                m_devicenum = -1
                ComboBox1.SelectedIndex = -1
                ComboBox1.SelectedText() = "NO PCI Card"
                m_device = "NO PCI Card"
            End If
            SelectCard = True
        Else
            Main_Label39.Show()
            ' With several cards the dropdown is reopened until the operator picks one. There is
            ' no time limit.
            Do While ComboBox1.SelectedText = ""
                ComboBox1.DroppedDown = True
                Application.DoEvents()
                System.Threading.Thread.Sleep(10)
            Loop
            m_device = ComboBox1.SelectedItem.Name
            m_devicenum = ComboBox1.SelectedItem.ID
            PCICard = ComboBox1.SelectedItem.Card                        ' Select the PCI Card Type
            Main_Label39.Hide()
            If InitializeDevice(m_devicenum) Then                        ' Can we reach the last card selected ?
                m_device = ComboBox1.SelectedItem.Name
                ' The 1711 counter menu is shown and checked only for a 1711 card.
                Menu44_1711CT.Visible = PCICard.Equals(1711)
                Menu44_1711CT.Checked = Menu44_1711CT.Visible
            Else
                PCICard = 0                                             ' No PCI Card Installed
                m_devicenum = -1
                ComboBox1.SelectedIndex = -1
                ComboBox1.SelectedText() = "NO PCI Card"
                m_device = "NO PCI Card"
            End If
            SelectCard = True
        End If
    End Sub
End Class
