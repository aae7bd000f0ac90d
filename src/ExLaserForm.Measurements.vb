' Measurement and hardware-control routines for the form: motor voltage ramps or mode steps, gas
' pressure and temperature readings from analog inputs, external trigger rate from an event
' counter, digital status bits, gas fill targets, and a scrolling trace test drawn with BitBlt.
' Pressure and temperature keep four-sample histories in form fields and return their average.
' RepRateMes must first start the counter through StartEventCounter, and later calls turn the
' count and the elapsed time into a rate. SetFillPress sets LimitPress, which PressError then
' checks the measured pressure against.
Option Strict Off
Option Explicit On
Imports System.Drawing
Imports System.IO.Ports

Imports Automation.BDaq

Partial Public Class ExLaserForm

	Inherits System.Windows.Forms.Form


#Region "Methods"

	''' <summary>
	''' With TM_Sys set, MotorVR is a voltage. The motor is moved toward it in small steps from
	''' VoltMotorOld, and each step is set, waited on and measured. Going to zero uses 0.1 steps,
	''' and changes between nonzero values use 0.05 steps. For example, moving from 1.0 to 1.2 sets
	''' about 1.05, 1.10 and 1.15 before the exact final set, though Single rounding can add or drop
	''' a step. Without TM_Sys, MotorVR is instead a mode number passed to Motor.
	''' </summary>
	Public Sub MotorVStart(ByVal MotorVR As Single)
		Dim i As Single
		If TM_Sys Then
			'Motor Voltage selection
			If MotorVR = 0 Then
				i = (VoltMotorOld - 0.1)
				While i > 0
					MotorVSet(i)
					Waiting(0)
					MotorVMes()
					i = i - 0.1
				End While
				MotorVSet(0.0#)
				MotorVon(0)
			Else
				' A stopped motor is switched on and first ramped from 0.05 up to the voltage
				' MotorR2V gives for half of RepRateMax, then held with Waiting(1000) before the
				' ramp to MotorVR below.
				If VoltMotorOld = 0 Then
					MotorVon(1)
					ViniMotor = MotorR2V(RepRateMax / 2)
					i = 0.05
					While i < ViniMotor
						MotorVSet(i)
						Waiting(0)
						MotorVMes()
						i = i + 0.05
					End While
					MotorVSet(ViniMotor)
					Waiting(1000)
				End If
				If MotorVR < VoltMotorOld Then
					i = (VoltMotorOld - 0.05)
					While i > MotorVR
						MotorVSet(i)
						Waiting(0)
						MotorVMes()
						i = i - 0.05
					End While
				ElseIf MotorVR > VoltMotorOld Then
					i = (VoltMotorOld + 0.05)
					While i < MotorVR
						MotorVSet(i)
						Waiting(0)
						MotorVMes()
						i = i + 0.05
					End While
				End If
				MotorVSet(MotorVR)
			End If
			RepRateMV = MotorVR
		Else
			' Starting from mode 0, the motor always enters mode 1 first. It then climbs through
			' mode 2 to mode 3 with waits between, rather than jumping straight to the requested
			' mode. From any other nonzero mode it switches directly, and a request of 0 stops it
			' with Motor(0, 0).
			If MotorVR > 0 Then
				If MotorMode = 0 Then
					Motor(1, ChargeMode)
					Waiting(3)
					If (MotorVR = 3) Then
						Motor(2, ChargeMode)
						Waiting(1)
						Motor(3, ChargeMode)
					ElseIf (MotorVR = 2) Then
						Motor(2, ChargeMode)
					End If
					Waiting(3)
				ElseIf (MotorMode <> MotorVR) Then
					Motor(MotorVR, ChargeMode)
				End If
			Else
				Motor(0, 0)
			End If
		End If

	End Sub
	''' <summary>
	''' Plots a sine trace into an off-screen bitmap shown by PictureEV until Main_Cmd24EvTest's
	''' text stops reading "Stop". Waiting(100) runs between points. Each pass advances k one degree
	''' and one pixel, and y = Height/2 - 50·sin(k°), rounded to Integer. At k = 90 the point sits
	''' 50 pixels above the middle. pi carries the previous y so each segment joins the last, and it
	''' starts at 90.
	''' </summary>
	Public Sub myBitbltTest(ByVal TestType As Integer)
		Dim k As Integer

		PictureEV.Image = Nothing

		Dim Width As Integer
		Dim Height As Integer
		Width = PictureEV.Width
		Height = PictureEV.Height

		Dim MyBitmap As Bitmap
		Dim myImage As Bitmap
		Dim pDest, pSrc As IntPtr
		Dim g As Graphics, myGraphics As Graphics
		myImage = New Bitmap(Width, Height)
		myGraphics = PictureEV.CreateGraphics
		' MyBitmap takes its resolution from the control's screen graphics, and it stays as
		' PictureEV.Image after the loop, so only g, myGraphics and myImage are disposed at the
		' end.
		MyBitmap = New Bitmap(Width, Height, myGraphics)
		g = Graphics.FromImage(MyBitmap)

		Dim i As Integer
		Dim pi As Integer
		pi = 90
		While Main_Cmd24EvTest.Text = "Stop"
			k = k + 1
			i = ((Height / 2 - 50 * Math.Sin(k * Math.PI / 180)))
			Main_LabelTimeNum.Text = k & ": " & Format(i, "0.00")
			' Until the trace reaches the right edge it is drawn column by column. After that,
			' each pass scrolls the picture and draws only the newest segment at the last columns.
			If k < Width - 1 Then
				g.DrawLine(Pens.LimeGreen, k - 1, pi, k, i)
				PictureEV.Image = MyBitmap
			Else
				pDest = g.GetHdc()
				pSrc = myGraphics.GetHdc()
				' ShowMode is the GDI SRCCOPY raster code. Copying from x=1 to x=0 over Width-1
				' columns scrolls the trace left by one pixel, and the next line redraws only the
				' freed right edge.
				BitBlt(pDest, 0, 0, Width - 1, Height, pSrc, 1, 0, ShowMode)
				g.ReleaseHdc(pDest)
				myGraphics.ReleaseHdc(pSrc)
				g.DrawLine(Pens.LimeGreen, Width - 3, pi, Width - 2, i)
				PictureEV.Image = MyBitmap
			End If
			pi = i
			Waiting(100)
		End While
		g.Dispose()
		myGraphics.Dispose()
		myImage.Dispose()
		My.Application.DoEvents()

	End Sub
	''' <summary>
	''' Returns a new bitmap the size of PictureEV, holding the contents of myGraphics shifted one
	''' pixel left, and the caller owns it. Despite the names, pSrc is the new bitmap's device
	''' context and is the BitBlt destination, while pDest is the source. The rightmost column of
	''' the result is never copied into.
	''' </summary>
	Public Function TestBitmap(ByVal myGraphics As Graphics) As Bitmap
		Dim pDest As IntPtr, pSrc As IntPtr
		Dim g As Graphics
		Dim myImage As Image
		Dim bmpSize As Size

		bmpSize = PictureEV.Size
		myImage = New Bitmap(bmpSize.Width, bmpSize.Height, myGraphics)
		g = Graphics.FromImage(myImage)
		pDest = myGraphics.GetHdc()
		pSrc = g.GetHdc()
		BitBlt(pSrc, 0, 0, bmpSize.Width - 1, bmpSize.Height, pDest, 1, 0, ShowMode)
		myGraphics.ReleaseHdc(pDest)
		g.ReleaseHdc(pSrc)
		g.Dispose()
		Return myImage
	End Function
	''' <summary>
	''' Same one-pixel left shift as TestBitmap, but the source is the given image and the result is
	''' sized to that image.
	''' </summary>
	Public Function TestImage(ByVal sImage As System.Drawing.Image) As Bitmap
		Dim pDest As IntPtr, pSrc As IntPtr
		Dim g As Graphics, gSys As Graphics
		Dim dImage As Bitmap
		Dim bmpSize As Size

		gSys = Graphics.FromImage(sImage)
		bmpSize = sImage.Size
		dImage = New Bitmap(bmpSize.Width, bmpSize.Height, gSys)
		g = Graphics.FromImage(dImage)
		pDest = gSys.GetHdc()
		pSrc = g.GetHdc()
		BitBlt(pSrc, 0, 0, bmpSize.Width - 1, bmpSize.Height, pDest, 1, 0, ShowMode)
		gSys.ReleaseHdc(pDest)
		g.ReleaseHdc(pSrc)
		gSys.Dispose()
		g.Dispose()
		Return dImage
	End Function
	''' <summary>
	''' Same one-pixel left shift, taking the source from the PictureBox's on-screen surface.
	''' </summary>
	Public Function TestPicture(ByVal pic As System.Windows.Forms.PictureBox) As Bitmap
		Dim pDest As IntPtr, pSrc As IntPtr
		Dim g As Graphics, gPic As Graphics
		Dim myImage As Image
		Dim bmpSize As Size

		gPic = pic.CreateGraphics
		bmpSize = pic.Size
		myImage = New Bitmap(bmpSize.Width, bmpSize.Height, gPic)
		g = Graphics.FromImage(myImage)
		pDest = gPic.GetHdc()
		pSrc = g.GetHdc()
		BitBlt(pSrc, 0, 0, bmpSize.Width - 1, bmpSize.Height, pDest, 1, 0, ShowMode)
		gPic.ReleaseHdc(pDest)
		g.ReleaseHdc(pSrc)
		gPic.Dispose()
		g.Dispose()
		Return myImage
	End Function

	''' <summary>
	''' Toggles one digital output bit when its picture is clicked. (Not v) And 1 flips 0 and 1, and
	''' the image index follows the new value. The port byte is rebuilt from the hex text box for
	''' that port: clear the bit, then OR in the new value. For example, "05" with BitNum 2 set to 0
	''' becomes 5 And Not 4 = 1, shown as "01" and written to the port.
	''' </summary>
	Private Sub PictureBox_Click(ByVal sender As Object, ByVal e As EventArgs)
		Dim dio As ErrorCode
		Dim io As PictureBox, port As Integer
		Dim pb As DoBitInformation
		dio = ErrorCode.Success
		io = CType(sender, PictureBox)
		pb = CType(io.Tag, DoBitInformation)
		pb.BitValue = (Not pb.BitValue) And 1
		io.Tag = pb
		io.Image = imageList1.Images(pb.BitValue)
		io.Invalidate()
		port = Int32.Parse(m_portHex(pb.PortNum).Text, System.Globalization.NumberStyles.AllowHexSpecifier)
		port = port And Not (1 << pb.BitNum)
		port = port Or (pb.BitValue << pb.BitNum)
		m_portHex(pb.PortNum).Text = port.ToString("X2")
		dio = InstantDoCtrl1.Write(pb.PortNum, CByte(port))
		If dio <> ErrorCode.Success Then
			HandleError(dio)
		End If
	End Sub

	''' <summary>
	''' Returns True when the start must be refused. The limits depend on LaserTypeFlag, and type 32
	''' only warns. A low-pressure warning returns False at once, so that path never reaches the
	''' LimitPress overpressure check. For example, a default type at 900 warns below 1200 and
	''' returns False. A failed read gives -20, which refuses the start for every type except 32.
	''' </summary>
	Public Function PressError() As Boolean
		Dim LowPressureWarn As Double, LowPressureStop As Double
		Pressure = PressMes()
		Select Case LaserTypeFlag
			Case Is = 32
				LowPressureWarn = 500.0
				If Pressure < LowPressureWarn Then
					Beep()
					MsgBox("LOW GAS PRESSURE WARNING", MsgBoxStyle.Exclamation, "LOW GAS PRESSURE")
					Return False
				End If
			Case Is = 50, 53, 55, 56, 57
				LowPressureStop = 400.0
				LowPressureWarn = 500.0
				If Pressure < LowPressureStop Then
					Beep()
					MsgBox("PRESSURE TOO LOW CANNOT START", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "START ABORT")
					Return True
				ElseIf Pressure < LowPressureWarn Then
					Beep()
					MsgBox("LOW GAS PRESSURE WARNING", MsgBoxStyle.Exclamation, "LOW GAS PRESSURE")
					Return False
				End If
			Case Else
				LowPressureStop = 500.0
				LowPressureWarn = 1200.0
				If Pressure < LowPressureStop Then
					Beep()
					MsgBox("PRESSURE TOO LOW CANNOT START", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "START ABORT")
					Return True
				ElseIf Pressure < LowPressureWarn Then
					Beep()
					MsgBox("LOW GAS PRESSURE WARNING", MsgBoxStyle.Exclamation, "LOW GAS PRESSURE")
					Return False
				End If
		End Select

		' LimitPress comes from SetFillPress, so that method must have run for this check to use
		' the gas and laser type in force.
		If Pressure > LimitPress Then
			Beep()
			MsgBox("HIGH GAS PRESSURE WARNING CANNOT START", MsgBoxStyle.Exclamation, "OVERPRESSURE")
			Return True
		Else
			Return False
		End If

	End Function
	''' <summary>
	''' Reads analog channel 0, shifts the P1..P4 history, and returns the mean of the last four
	''' samples. A negative mean is clamped to 0. Pressure2 holds the same value converted by
	''' Punits: unit 1 divides by 0.76, so 760 becomes 1000, and unit 2 divides by 7.6. A read
	''' failure shows a message and returns -20 without touching the history.
	''' </summary>
	Public Function PressMes() As Double
		Dim m_errorCode As ErrorCode
		m_errorCode = InstantAiCtrl1.Read(0, m_dataScaled)
		If m_errorCode <> ErrorCode.Success Then
			MessageBox.Show("Pressure - Instant Ai Failed!", "Ai Error")
			Return -20#
		Else
			P4 = P3
			P3 = P2
			P2 = P1
			If TM_Sys Then
				P1 = m_dataScaled * PressCalVal
			Else
				P1 = (m_dataScaled - 0.1) * PressCalVal
			End If
			Pressure1 = (P1 + P2 + P3 + P4) / 4
			If Pressure1 < 0 Then
				Pressure2 = 0
				Return 0
			Else
				If Punits = 1 Then
					Pressure2 = Pressure1 / 0.76
				ElseIf Punits = 2 Then
					Pressure2 = Pressure1 / 7.6
				Else
					Pressure2 = Pressure1
				End If
			End If
			Return Pressure1
		End If
	End Function
	''' <summary>
	''' Sets the internal trigger frequency. On a 1711 card a running event counter is switched off
	''' first. A rate of 0 disables the pulse timer, and a rate above RepRateMax changes nothing
	''' else. No value is returned explicitly, so callers always get False.
	''' </summary>
	Public Function Pulse(ByVal m_RepRate As Double) As Boolean
		If (PCICard = 1711 And EventCounterCtrl1.Enabled) Then
			EventCounterCtrl1.Enabled = False
			ECisRunning = False
		End If

		If m_RepRate = 0 Then
			TimerPulseCtrl1.Enabled = False
			Main_ProgressBar2.Value = 0
		ElseIf m_RepRate <= RepRateMax Then
			TimerPulseCtrl1.Frequency = m_RepRate
			Try
				TimerPulseCtrl1.Enabled = True
				Main_Label35.Text = TimerPulseCtrl1.Frequency.ToString
				If m_RepRate <= Main_ProgressBar2.Maximum Then
					Main_ProgressBar2.Value = CInt(m_RepRate)
				End If
			Catch ex As Exception
				ShowErrorMessage(ex)
				Main_Label35.Text = ""
			End Try
		End If
	End Function
	''' <summary>
	''' Measures the external trigger rate. The first call only starts the counter and returns
	''' False. Later calls return True once at least one second has passed, with rate = (count −
	''' previous count) / seconds; for example, 150 − 50 over 2 s gives 50. A positive rate switches
	''' the panel to external-trigger mode, and zero switches it back to internal.
	''' </summary>
	Public Function RepRateMes() As Boolean

		If ExitFlag Then Exit Function
		If PCICard = 1712 Or Menu44_1711CT.Checked Then
			Try
				If ECisRunning Then
					StopTime = DateTime.Now
					CurCounterValue = (EventCounterCtrl1.Value)
					ElapsedTime = StopTime.Subtract(StartTime).TotalSeconds
					If ElapsedTime >= 1 Then
						ExtRepRate = (CurCounterValue - PreCounterValue) / ElapsedTime
						If ExtRepRate > 0 Then
							Main_Shape5.Show()
							Main_Text34.Show()
							Main_Text4.Text = Format(ExtRepRate, "0.0")
							If ExtRepRate <= RepRateMax Then Main_ProgressBar2.Value = ExtRepRate

							Main_Label4.Text = "External Trigger"
							Main_Cmd2Start.Enabled = False
							Main_Cmd14StartExt.Enabled = ThyState.Equals(3)
							Main_Slider2.Visible = False
							Main_Label46.Visible = False
						Else
							Main_Shape5.Hide()
							Main_Text34.Hide()
							Main_Label35.Hide()
							Main_Text4.Text = RepRate.ToString
							Main_ProgressBar2.Value = 0
							Main_Label4.Text = "Internal Trigger"
							Main_Cmd2Start.Enabled = ThyState.Equals(3)
							Main_Cmd14StartExt.Enabled = ThyState.Equals(3)
							Main_Slider2.Visible = True
							Main_Label46.Visible = True
						End If
						' Past 10000 counts the counter is stopped rather than rebased, so the
						' next call restarts it through StartEventCounter with a zero baseline.
						If CurCounterValue > 10000L Then
							ECisRunning = False
							EventCounterCtrl1.Enabled = False
							Main_Text34.Hide()
						Else
							PreCounterValue = CurCounterValue
							StartTime = StopTime
						End If
						If EvEventMode Then
							RaiseEvent EvRepRate(ExtRepRate)
						End If
						Main_Label35.Text = (CurCounterValue).ToString
						Return True
					Else
						Return False
					End If
				Else
					StartEventCounter()
					Return False
				End If
			Catch ex As Exception
				ShowErrorMessage(ex)
				Return False
			End Try
		Else
			' Without a 1712 card or the 1711 counter menu option, no rate is measured. The panel
			' is reset to internal trigger and the counter is kept off.
			Main_Shape5.Hide()
			Main_Text34.Hide()
			Main_Label35.Hide()
			Main_Text4.Text = RepRate.ToString
			Main_ProgressBar2.Value = 0
			Main_Label4.Text = "Internal Trigger"
			If RepRateMax > RepRateMin Then
				Main_Slider2.Show()
				Main_Label46.Show()
				Main_Cmd2Start.Enabled = ThyState.Equals(3)
			End If
			Main_Cmd14StartExt.Enabled = ThyState.Equals(3)
			EventCounterCtrl1.Enabled = False
			ECisRunning = False
			Main_Slider2.Visible = True
			Main_Label46.Visible = True
			Return False
		End If
	End Function
	''' <summary>
	''' A lighter rate update that also shifts the two previous rates into ExtRepRate1 and
	''' ExtRepRate2, with ExtRepRate1 rounded to Integer. It neither starts the counter nor handles
	''' counter overflow, and it returns False when the counter is not running or the card does not
	''' qualify.
	''' </summary>
	Public Function RepRateMes1() As Boolean

		If PCICard = 1712 Or Menu44_1711CT.Checked Then
			Try
				If ECisRunning Then
					' StopTime and CurCounterValue are not read here. This works from the values
					' the run loop of RunLaser stores just before RateMes calls this.
					ElapsedTime = StopTime.Subtract(StartTime).TotalSeconds
					If ElapsedTime >= 1 Then
						ExtRepRate2 = ExtRepRate1
						ExtRepRate1 = CInt(ExtRepRate)
						ExtRepRate = (CurCounterValue - PreCounterValue) / ElapsedTime

						If ExtRepRate > 0 Then
							Main_Shape5.Show()
							Main_Text34.Show()
						Else
							Main_Shape5.Hide()
							Main_Text34.Hide()
							Main_Label35.Hide()
						End If
						Main_Text4.Text = Format(ExtRepRate, "0")
						If ExtRepRate <= RepRateMax Then
							Main_ProgressBar2.Value = CInt(ExtRepRate)
						End If
						PreCounterValue = CurCounterValue
						StartTime = StopTime
						Main_Label35.Text = CStr(CurCounterValue)
						Return True
					Else
						Return False
					End If
				End If
			Catch ex As Exception
				ShowErrorMessage(ex)
				Return False
			End Try
		End If

	End Function

	''' <summary>
	''' Chooses FillPress and GasLimit from GasFlag first, then lets LaserTypeFlag override them.
	''' The nitrogen and CO2 types below replace both values whatever the gas. A GasFlag outside 1
	''' to 5, with a type not in that list, leaves FillPress and GasLimit as they were before the
	''' call. The derived staging pressures and thresholds all follow from the final FillPress.
	''' </summary>
	Public Sub SetFillPress()
		Select Case GasFlag
			Case 2
				Refil_Text4.Text = "193nm Gas Fill"
				Refil_Frame2.Text = "ArF Operation"
				FillPress = 2350
				GasLimit = 2700
				Select Case LaserTypeFlag
					Case Is = 62, 63
						Refil_Frame2.Hide()
						FillPress = 4120
						GasLimit = 4500
					Case Is = 31, 33, 42, 58, 59, 60
						Refil_Frame2.Hide()
						FillPress = 3950
						GasLimit = 4400
				End Select
			Case 3
				Refil_Text4.Text = "248nm Gas Exchange"
				FillPress = 2350
				GasLimit = 2700
				Select Case LaserTypeFlag
					Case Is = 62, 63
						FillPress = 3750
						GasLimit = 4100
					Case Is = 31, 33, 42, 58
						FillPress = 3500
						GasLimit = 3900
				End Select
			Case 4
				Refil_Frame2.Hide()
				Refil_Text4.Text = "308nm Gas Exchange"
				FillPress = 2900
				GasLimit = 3300
				Select Case LaserTypeFlag
					Case Is = 3
						FillPress = 3600
						GasLimit = 4000
					Case Is = 4
						FillPress = 3500
						GasLimit = 4000
					Case Is = 5
						FillPress = 2850
						GasLimit = 3500
					Case Is = 9
						FillPress = 2150
						GasLimit = 2500
					Case Is = 15
						FillPress = 2750
						GasLimit = 3000
					Case Is = 17
						FillPress = 2350
						GasLimit = 2600
					Case Is = 54
						FillPress = 2350
						GasLimit = 2600
					Case Is = 18
						FillPress = 2350
						GasLimit = 2600
					Case Is = 19
						FillPress = 2350
						GasLimit = 2600
					Case Is = 6
						FillPress = 3500
						GasLimit = 4000
					Case Is = 31, 58
						FillPress = 3950
						GasLimit = 4400
					Case Is = 33
						FillPress = 3850
						GasLimit = 4400
					Case Is = 42
						FillPress = 3850
						GasLimit = 4400
				End Select
			Case 5
				Refil_Text4.Text = "351nm Gas Exchange"
				FillPress = 2350
				GasLimit = 2700
				Select Case LaserTypeFlag
					Case 9
						FillPress = 2150
						GasLimit = 2500
					Case 29
						FillPress = 2800
						GasLimit = 3200
					Case 31, 58
						FillPress = 3500
						GasLimit = 3800
					Case 33
						FillPress = 3500
						GasLimit = 3800
					Case 42
						FillPress = 3500
						GasLimit = 3800
				End Select
			Case 1
				Refil_Frame2.Text = "F2 Operation"
				Refil_Text4.Text = "157nm Gas Exchange"
				FillPress = 2350
				GasLimit = 2700
				Select Case LaserTypeFlag   '200 - 500 mJ F2 157nm
					Case 31, 58
						FillPress = 2500
						GasLimit = 2750
					Case 33
						FillPress = 2650
						GasLimit = 3000
					Case 42
						FillPress = 2650
						GasLimit = 3000
				End Select
		End Select

		'-------------------------------------------------
		If LaserTypeFlag = 32 Then      '100 - 200 mJ nitrogen 337nm
			FillPress = 1150
			GasLimit = 1250
			Refil_Text4.Text = "N2 337nm"
		ElseIf LaserTypeFlag = 50 Or LaserTypeFlag = 53 Or LaserTypeFlag = 57 Then
			FillPress = 850 '50 - 250 mJ CO2 10600nm
			GasLimit = 1100
			Refil_Text4.Text = "CO2 10600nm"
		ElseIf LaserTypeFlag = 55 Then
			FillPress = 1000
			GasLimit = 1300
			Refil_Text4.Text = "CO2 10600nm"
		ElseIf LaserTypeFlag = 56 Then
			FillPress = 770
			GasLimit = 1000
			Refil_Text4.Text = "CO2 10600nm"
		End If
		Refil_Text5.Text = "Fill to " & CStr(FillPress) & " Torr"
		FillPress0 = FillPress
		' Staging targets: 3950 gives stages 1800 and 3950, and 2350 gives 1800 and 2350. A fill
		' of 1150 gives 1050 and 1250, bracketing the target by ±100.
		If FillPress0 > 2350 Then
			FillPress2 = FillPress0
			FillPress1 = 1800
		ElseIf FillPress0 > 1800 Then
			FillPress2 = 2350
			FillPress1 = 1800
		ElseIf FillPress0 > 1600 Then
			FillPress2 = 2350
			FillPress1 = FillPress0
		Else
			FillPress2 = FillPress0 + 100
			FillPress1 = FillPress0 - 100
		End If

		' Bands are checked in rising order, so 850 falls in the second band and gets PFill 550
		' and PLow 450.
		If FillPress < 810 Then
			PFill = 500
			PLow = 400
		ElseIf FillPress < 1200 Then
			PFill = 550
			PLow = 450
		ElseIf FillPress < 2000 Then
			PFill = 1200
			PLow = 760
		Else
			PFill = 1600
			PLow = 760
		End If
		If FillPress < 1200 Then
			FillChange = 10
		Else
			FillChange = 30
		End If

		' GasFlag 4, 6 and 7 fix LimitPress outright. Every other gas takes its limit from the
		' laser type, with 3100 as the default.
		If GasFlag = 4 Then
			LimitPress = 4500
		ElseIf GasFlag = 6 Then
			LimitPress = 1200
		ElseIf GasFlag = 7 Then
			LimitPress = 1250
		Else
			Select Case LaserTypeFlag ' for xtra gas extend

				Case Is = 30
					LimitPress = 3200
				Case Is = 31, 33, 42, 58, 59, 60
					LimitPress = 4500
				Case Is = 62, 63
					LimitPress = 4600
				Case Is = 26, 28
					LimitPress = 4000
				Case Else
					LimitPress = 3100
			End Select
		End If
	End Sub

	''' <summary>
	''' Shows any caught exception's message in a plain message box. It is shared, so it needs no
	''' form instance.
	''' </summary>
	Private Shared Sub ShowErrorMessage(ByVal e As Exception)
		Dim errorString As String = "There's some error happened, the error information: "
		MessageBox.Show(errorString & e.Message)
	End Sub

	''' <summary>
	''' Reads the status byte from digital input port 0 on a 1711 card or port 1 on a 1712 card, and
	''' caches it in State1. While ValveState is above 0 on a 1712 card, the cached State1 is
	''' returned without a read. Any other card yields 0.
	''' </summary>
	Public Function Status() As Byte
		Dim Err As ErrorCode
		Dim localState As Byte
		localState = 0
		Err = ErrorCode.Success
		If PCICard = 1711 Then
			Err = InstantDiCtrl1.Read(0, localState)
		ElseIf PCICard = 1712 Then
			If ValveState > 0 Then
				Status = State1
				Exit Function
			Else
				Err = InstantDiCtrl1.Read(1, localState)
			End If
		End If
		State1 = localState
		Return localState
	End Function

	''' <summary>
	''' Decodes the status byte into the panel labels and returns an error mask: 1 for a power
	''' problem and 2 for an open interlock, or 3 for both. A 1711 card reads bits 0 and 2, and a
	''' 1712 card reads bits 7 and 6. For example, State 4 on a 1711 card returns 1. Other cards
	''' return 0 and leave the labels unchanged.
	''' </summary>
	Public Function StatusTest(ByVal State As Byte) As Integer
		Dim ErrType As Integer = 0
		If PCICard = 1711 Then
			If (((State) And 1) = 1) Then
				Main_Text25.Text = "POWER SUPPLY OK"
				Main_Text25.ForeColor = Color.LimeGreen
				Main_Shape2.BackColor = Color.LimeGreen
				Advan_Text3.Text = "POWER SUPPLY OK"
				Advan_Text3.ForeColor = Color.LimeGreen
			Else
				Main_Text25.Text = "POWER SUPPLY PROBLEM"
				Main_Text25.ForeColor = Color.Red
				Main_Shape2.BackColor = Color.Red
				Advan_Text3.Text = "POWER SUPPLY PROBLEM"
				Advan_Text3.ForeColor = Color.Red
				ErrType += 1
			End If
			If (((State) And 4) = 4) Then
				Main_Text26.Text = "INTERLOCK ACTIVE"
				Main_Text26.ForeColor = Color.LimeGreen
				Main_Shape3.BackColor = Color.LimeGreen
				Advan_Text4.Text = "INTERLOCK ACTIVE"
				Advan_Text4.ForeColor = Color.LimeGreen
			Else
				Main_Text26.Text = "INTERLOCK OPEN"
				Main_Text26.ForeColor = Color.Red
				Main_Shape3.BackColor = Color.Red
				Advan_Text4.Text = "INTERLOCK OPEN"
				Advan_Text4.ForeColor = Color.Red
				ErrType += 2
			End If

		ElseIf PCICard = 1712 Then
			If (((State) And 128) = 128) Then
				Main_Text25.Text = "POWER SUPPLY OK"
				Main_Text25.ForeColor = Color.LimeGreen
				Main_Shape2.BackColor = Color.LimeGreen
				Advan_Text3.Text = "POWER SUPPLY OK"
				Advan_Text3.ForeColor = Color.LimeGreen
			Else
				Main_Text25.Text = "POWER SUPPLY PROBLEM"
				Main_Text25.ForeColor = Color.Red
				Main_Shape2.BackColor = Color.Red
				Advan_Text3.Text = "POWER SUPPLY PROBLEM"
				Advan_Text3.ForeColor = Color.Red
				ErrType += 1
			End If
			If (((State) And 64) = 64) Then
				Main_Text26.Text = "INTERLOCK ACTIVE"
				Main_Text26.ForeColor = Color.LimeGreen
				Main_Shape3.BackColor = Color.LimeGreen
				Advan_Text4.Text = "INTERLOCK ACTIVE"
				Advan_Text4.ForeColor = Color.LimeGreen
			Else
				Main_Text26.Text = "INTERLOCK OPEN"
				Main_Text26.ForeColor = Color.Red
				Main_Shape3.BackColor = Color.Red
				Advan_Text4.Text = "INTERLOCK OPEN"
				Advan_Text4.ForeColor = Color.Red
				ErrType += 2
			End If
		End If
		Return ErrType
	End Function

	''' <summary>
	''' Enables the counter and sets the baseline that RepRateMes measures from. With
	''' PreCounterValue at 0, the first rate treats the whole counter value as counts since
	''' StartTime.
	''' </summary>
	Public Function StartEventCounter() As Boolean
		Try
			EventCounterCtrl1.Enabled = True

			ECisRunning = True
			StartTime = DateTime.Now
			PreCounterValue = 0L
			EventCounterReset = False
			Return True
		Catch ex As Exception
			ShowErrorMessage(ex)
			Return False
		End Try
	End Function
	''' <summary>
	''' Reads analog channel 4 and returns the mean of the last four samples, each scaled by 10 (2.5
	''' becomes 25). A read failure returns -100. A raw value above 9 turns the label red and
	''' reinitialises the analog controller on the digital output's device, but that sample still
	''' enters the average.
	''' </summary>
	Public Function TempMes() As Double
		Dim m_errorCode As ErrorCode
		m_errorCode = InstantAiCtrl1.Read(4, m_dataScaled)
		If m_errorCode <> ErrorCode.Success Then
			MessageBox.Show("Temperature - Instant Ai Failed!", "Ai Error")
			Return -100.0#
		Else
			If m_dataScaled > 9.0# Then
				Main_Label21.ForeColor = Color.Red
				InstantAiCtrl1.Cleanup()
				InstantAiCtrl1.SelectedDevice = InstantDoCtrl1.SelectedDevice
			Else
				Main_Label21.ForeColor = Color.Black
			End If
			T4 = T3
			T3 = T2
			T2 = T1
			T1 = m_dataScaled * 10
			Return (T1 + T2 + T3 + T4) / 4
		End If
	End Function
#End Region

End Class
