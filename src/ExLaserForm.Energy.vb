Imports Automation.BDaq
Imports System.Threading
Imports Microsoft.VisualBasic
Imports System.IO
Imports System.Math
Imports System.Media


Partial Public Class ExLaserForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Menu45_45min As System.Windows.Forms.MenuItem
    Friend WithEvents Menu45_1hour As System.Windows.Forms.MenuItem
    Friend WithEvents Menu45_Never As System.Windows.Forms.MenuItem
    Friend WithEvents Menu45_Bar As System.Windows.Forms.MenuItem
    Friend WithEvents Menu45_Custom As System.Windows.Forms.MenuItem

    '---------------------------------------------CalEvent----------------------------------------------------'
    Public Event EvLaserGasChange As EvLaserGasChangeEventHandler

    Public Event EvDateTime As EvDateTimeEventHandler

    Public Event EvMeasurements As EvMeasurementsEventHandler

    Public Event EvLaserRunning As EvLaserRunningEventHandler

    Public Event EvRepRate As EvRepRateEventHandler
    '-----------------------------------------------------------------------------------------------------------------------'

    Dim PCICard As Integer = -1
    Dim SelectCard As Boolean = False

    Public Wavelength() As String = {"", "157nm", "193nm", "248nm", "308nm", "351nm", "10060nm", "337nm"}
    Dim RepRate As Double = 20.0
    Dim PanelText1 As String = "Laser Type"
    Dim PanelText2 As String = "EXCIMER LASER CONTROL SOFTWARE"

    'ECtrlBase Instance
    Public ECisRunning As Boolean = True
    Dim EventCounterReset As Boolean = True
    Dim TestMsg As String = ""
    Dim TestMsg2 As String = ""

    Dim Pen1 As Pen = Pens.Lime         ' declares and defines Pen1 as a green pen.   
    Dim Pen2 As Pen = Pens.Yellow

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal deviceNumber As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.InstantDoCtrl1.SelectedDevice = New DeviceInformation(deviceNumber)
    End Sub

    '------------------------------------------------------Form_load--------------------------------------------------------'
    Private Sub ExLaserForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Height = 751
        Me.Width = 860
        InitializeLaser()
        Me.Show()

    End Sub
    '-----------------------------------------------------------------------------------------------------------------------'

    Private Sub Calibration()
        Dim EnergySet(4) As Single
        Dim VoltageSet(4) As Single
        Dim Sumen As Single
        Dim Sumvt As Single
        Dim Sumen2 As Single
        Dim Sumenvt As Single
        Dim Acal As Single
        Dim Bcal As Single


        If IsNumeric(Calib_Text1_0.Text) = True Then
            ' Turns the typed energy back into the raw reading with the current factor and offset,
            ' the inverse of EnergyMes. This has to use the old values, so the new ones are only
            ' stored below.
            EnergySet(0) = CSng(Calib_Text1_0.Text) / EcalFactor - EoffSet
        Else
            Calib_Text1_0.Text = ""
            Calib_Text1_0.Focus()
            Exit Sub
        End If

        If IsNumeric(Calib_Text2_0.Text) = True Then
            VoltageSet(0) = CSng(Calib_Text2_0.Text)
        Else
            Calib_Text2_0.Text = ""
            Calib_Text2_0.Focus()
            Exit Sub
        End If

        If IsNumeric(Calib_Text1_1.Text) = True Then
            EnergySet(1) = CSng(Calib_Text1_1.Text) / EcalFactor - EoffSet
        Else
            Calib_Text1_1.Text = ""
            Calib_Text1_1.Focus()
            Exit Sub
        End If

        If IsNumeric(Calib_Text2_1.Text) = True Then
            VoltageSet(1) = CSng(Calib_Text2_1.Text)
        Else
            Calib_Text2_1.Text = ""
            Calib_Text2_1.Focus()
            Exit Sub
        End If

        If IsNumeric(Calib_Text1_2.Text) = True Then
            EnergySet(2) = CSng(Calib_Text1_2.Text) / EcalFactor - EoffSet
        Else
            Calib_Text1_2.Text = ""
            Calib_Text1_2.Focus()
            Exit Sub
        End If

        If IsNumeric(Calib_Text2_2.Text) = True Then
            VoltageSet(2) = CSng(Calib_Text2_2.Text)
        Else
            Calib_Text2_2.Text = ""
            Calib_Text2_2.Focus()
            Exit Sub
        End If

        If IsNumeric(Calib_Text1_3.Text) = True Then
            EnergySet(3) = CSng(Calib_Text1_3.Text) / EcalFactor - EoffSet
        Else
            Calib_Text1_3.Text = ""
            Calib_Text1_3.Focus()
            Exit Sub
        End If

        If IsNumeric(Calib_Text2_3.Text) = True Then
            VoltageSet(3) = CSng(Calib_Text2_3.Text)
        Else
            Calib_Text2_3.Text = ""
            Calib_Text2_3.Focus()
            Exit Sub
        End If


        Sumen = EnergySet(0) + EnergySet(1) + EnergySet(2) + EnergySet(3)
        Sumvt = VoltageSet(0) + VoltageSet(1) + VoltageSet(2) + VoltageSet(3)
        Sumen2 = EnergySet(0) * EnergySet(0) + EnergySet(1) * EnergySet(1) + EnergySet(2) * EnergySet(2) + EnergySet(3) * EnergySet(3)
        Sumenvt = EnergySet(0) * VoltageSet(0) + EnergySet(1) * VoltageSet(1) + EnergySet(2) * VoltageSet(2) + EnergySet(3) * VoltageSet(3)

        ' Least-squares line through the four points, second column against the raw reading: Acal
        ' is the slope and Bcal the intercept. For raw 1, 2, 3, 4 against 10, 20, 30, 40:
        ' Sumen=10, Sumvt=100, Sumen2=30, Sumenvt=300, so Acal=(1200-1000)/(120-100)=10 and
        ' Bcal=0. The four energies must not all be equal, or the denominator is zero.
        Acal = (4 * Sumenvt - Sumen * Sumvt) / (4 * Sumen2 - Sumen * Sumen)
        Bcal = (Sumvt - Sumen * Acal) / 4
        ' Stored so that EnergyMes, (raw + Bcal/Acal) * Acal, gives Acal*raw + Bcal, the fitted
        ' line itself. Acal must not be zero.
        EoffSet = Bcal / Acal
        EcalFactor = Acal


        Calib_Text0.Text = EcalFactor
        Calib_Text9.Text = EoffSet
        ' Each box now shows the fitted value at its point, so the spread from the typed value
        ' shows the fit error.
        Calib_Text1_0.Text = EnergySet(0) * Acal + Bcal
        Calib_Text1_1.Text = EnergySet(1) * Acal + Bcal
        Calib_Text1_2.Text = EnergySet(2) * Acal + Bcal
        Calib_Text1_3.Text = EnergySet(3) * Acal + Bcal


        ' Setting ParamdataNum to 6 makes FilesWrite keep writing the factor and offset too.
        If (MsgBox("Do you want to save parameters to the file?", MsgBoxStyle.YesNo, "Save to file")) = vbYes Then

            ParamdataNum = 6
            My.Computer.FileSystem.WriteAllText("Paramdata", CStr(TempSet) & "," & CStr(InterState) & "," & CStr(EnergyMonitor) & "," & CStr(VoltsJoule) & "," & CStr(EcalFactor) & "," & CStr(EoffSet), False)
        Else
            Return
        End If

    End Sub

    Private Sub Calib_Auto(ByVal RepRateCal As Integer)
        Timer1.Stop()
        Me.EventCounterCtrl1.Enabled = False
        ECisRunning = False

        Waiting(100)
        Fan(0)
        MotorStart(RepRateCal)

        VoltageSet(Calib_Text10.Text)
        Pulse(RepRateCal)
        EnableLaser(1)

        LaserRunning = True

        Waiting(1000)
        ' 40 readings 100 ms apart, after a 1 s settle at each high-voltage step; every fifth
        ' average goes to the box.
        For i = 1 To 40
            EnergyMes()
            If i Mod 5 = 0 Then
                Calib_Text1_0.Text = Energy
            End If

            ' Keeps the earlier states in State2 to State4. A fault stops the run only if the
            ' state equals the one three cycles back and is still faulty on a recheck 200 ms
            ' later, so a single bad reading does not stop the laser.
            State4 = State3
            State3 = State2
            State2 = State1

            Status()
            If State4 = State1 And StatusTest(State1) > 0 Then
                Waiting(200)
                If StatusTest(Status()) > 0 Then
                    GoTo StopLaser
                End If
            End If

            Waiting(100)
        Next

        VoltageSet(Calib_Text11.Text)

        Waiting(1000)
        For i = 1 To 40
            EnergyMes()
            If i Mod 5 = 0 Then
                Calib_Text1_1.Text = Energy
            End If

            State4 = State3
            State3 = State2
            State2 = State1

            Status()
            If State4 = State1 And StatusTest(State1) > 0 Then
                Waiting(200)
                If StatusTest(Status()) > 0 Then
                    GoTo StopLaser
                End If
            End If

            Waiting(100)
        Next

        VoltageSet(Calib_Text12.Text)

        Waiting(1000)
        For i = 1 To 40
            EnergyMes()
            If i Mod 5 = 0 Then
                Calib_Text1_2.Text = Energy
            End If

            State4 = State3
            State3 = State2
            State2 = State1

            Status()
            If State4 = State1 And StatusTest(State1) > 0 Then
                Waiting(200)
                If StatusTest(Status()) > 0 Then
                    GoTo StopLaser
                End If
            End If

            Waiting(100)
        Next

        VoltageSet(Calib_Text13.Text)

        Waiting(1000)
        For i = 1 To 40
            EnergyMes()
            If i Mod 5 = 0 Then
                Calib_Text1_3.Text = Energy
            End If

            State4 = State3
            State3 = State2
            State2 = State1

            Status()
            If State4 = State1 And StatusTest(State1) > 0 Then
                Waiting(200)
                If StatusTest(Status()) > 0 Then
                    ' Last step: Exit For drops into the same shutdown that the earlier steps
                    ' reach by GoTo.
                    Exit For
                End If
            End If

            Waiting(100)
        Next

' Shutdown order: pulses stop before the enable bit clears, then analog output channel 0 goes to
' zero and the motor stops.
StopLaser:
        Pulse(0)
        EnableLaser(0)
        InstantAoCtrl1.Write(0, 0)
        Motor(0, 0)
        LaserRunning = False

        Timer1.Start()

    End Sub

    Private Function Calib_Energy(ByVal HiVoltSet As Single, ByVal RepRateCal As Integer, ByRef txtBox As TextBox) As Single
        Timer1.Stop()
        Me.EventCounterCtrl1.Enabled = False
        ECisRunning = False

        Waiting(100)
        Fan(0)
        MotorStart(RepRateCal)

        VoltageSet(HiVoltSet)
        Pulse(RepRateCal)
        EnableLaser(1)

        LaserRunning = True

        Waiting(1000)
        ' Same measurement loop as one step of Calib_Auto, but for a single high voltage.
        For i = 1 To 40
            EnergyMes()
            If i Mod 5 = 0 Then
                txtBox.Text = Energy
            End If

            State4 = State3
            State3 = State2
            State2 = State1

            Status()
            If State4 = State1 And StatusTest(State1) > 0 Then
                Waiting(200)
                If StatusTest(Status()) > 0 Then
                    Exit For
                End If
            End If

            Waiting(100)
        Next

        Pulse(0)
        EnableLaser(0)
        InstantAoCtrl1.Write(0, 0)
        Motor(0, 0)
        LaserRunning = False

        Timer1.Start()

    End Function

    ' Copies the items and the selection of SourceList to TargetList.
    Public Sub CopyListBox(ByVal SourceList As ListBox, ByRef TargetList As ListBox)
        TargetList.Items.Clear()
        TargetList.Items.AddRange(SourceList.Items)
        ' Set after the items are copied so the index is valid; -1 leaves nothing selected.
        TargetList.SelectedIndex = SourceList.SelectedIndex
    End Sub

    '*************************************************************************************************************************
    ' This subroutine does the actual drawing on the Energy vs Pulses graph
    '
    Public Sub DataDisplay(ByVal Y1_Value As Double, ByVal Y2_Value As Double, ByVal X_Value As Long)
        Dim xLoc As Long     ' Shift right for X position of the dot
        Dim yLoc As Long     ' Shift up for the Y position 

        ' X_Value 1 starts a new sweep and wipes the old trace. Drawing through CreateGraphics is
        ' not kept, so any repaint of PictureEV also clears it.
        If X_Value = 1 Then
            Using g As Graphics = PictureEV.CreateGraphics
                g.Clear(PictureEV.BackColor)
            End Using
        End If

        xLoc = X_Value             'Shift the X location of the dot data over for drawing

        ' Points past the right edge are dropped, not wrapped.
        If xLoc > Xpixels Then
            Exit Sub
        End If

        ' ---------------------Energy an Voltage ----------------------
        If (Y1_Value > Y1Min) And (Y1_Value <= Y1Max) Then
            ' Maps Min..Max to the bottom..top pixel rows. With Ypixels=200, Min=0, Max=100, a
            ' value of 25 gives row 150. Values at or below Min or above Max are not drawn.
            yLoc = Ypixels - Ypixels * (Y1_Value - Y1Min) / (Y1Max - Y1Min)           'Shift the Y value right to plot data above bottom line      
            ' Each point is a short horizontal segment of width Xstep, ending at the current X.
            Using g As Graphics = PictureEV.CreateGraphics
                g.DrawLine(Pen1, CSng(xLoc - Xstep), CSng(yLoc), CSng(xLoc), CSng(yLoc))     'Draw a line at the current X, Y and precious Y, if there is data after the event go back
            End Using
        End If

        If (Y2_Value > Y2Min) And (Y2_Value <= Y2Max) Then
            yLoc = Ypixels - Ypixels * (Y2_Value - Y2Min) / (Y2Max - Y2Min)           'Shift the Y value right to plot data above bottom line      
            Using g As Graphics = PictureEV.CreateGraphics
                g.DrawLine(Pen2, CSng(xLoc - Xstep), CSng(yLoc), CSng(xLoc), CSng(yLoc))     'Draw a line at the current X, Y and precious Y, if there is data after the event go back
            End Using
        End If

    End Sub

    Public Sub EnableLaser(ByVal m_State As Integer)

        Dim returnValue As ErrorCode = ErrorCode.Success
        Dim setValue As Integer
        ' While TestMsg is "Enable", the output is left untouched.
        If TestMsg.Equals("Enable") Then
            Exit Sub
        End If

        ' The hex text of port 0 acts as the record of the port state, so the other output bits
        ' keep their values. It is updated only after a successful write.
        setValue = Integer.Parse(m_portHex(0).Text, System.Globalization.NumberStyles.AllowHexSpecifier)
        setValue = setValue And &HFFFFFF7F             'setValue and 01111111   digtal outport bit 7 as 0 
        ' m_State must be 0 or 1: it sets only bit 7 and also picks the indicator image. With the
        ' fan on (port "10"), enabling gives &H90.
        setValue = setValue Or (m_State << 7)      'Form outport value

        returnValue = InstantDoCtrl1.Write(0, setValue)              ' write value sequential to ports
        If returnValue <> ErrorCode.Success Then
            HandleError(returnValue)
            Exit Sub
        End If

        m_portHex(0).Text = setValue.ToString("X2")                           ' show outport value 
        m_pictrueBox(0, 7).Image = imageList1.Images.Item(m_State)
        m_pictrueBox(0, 7).Invalidate()

    End Sub
    '**************************************************************************************************************************
    ' This subroutine measures the Energy from the photodiode inside the laser
    ' It returns the value in Energy1
    '
    Public Function EnergyMes() As Double
        If InstantAiCtrl1.Read(1, m_dataScaled) <> ErrorCode.Success Then
            MessageBox.Show("Energy - Instant Ai Failed!", "Ai Error")
            ' -20 marks a failed or rejected reading. The history below is not updated in that
            ' case.
            Return -20
        End If


        Energy1 = (m_dataScaled + EoffSet) * EcalFactor                'Scaled from 1/5 Volt to Photodiode and photodiode will be affected by temperature

        ' Checks start only once the second-newest reading in the history is above 4.
        If E2 > 4.0 Then                          ' if E2>4, start error detects

            ' EnergyA is the mean of the last ten accepted readings. A reading below a fifth of
            ' that mean is rejected.
            If Energy1 < EnergyA / 5 Then                        ' if going down for 80% of previous value
                Return -20
            End If

            ' Upper limit is 450 for laser types 44 and 45, and 250 for the others.
            If LaserTypeFlag = 44 Or LaserTypeFlag = 45 Then
                If Energy1 > 450 Then
                    Return -20
                End If
            Else
                If Energy1 > 250 Then
                    Return -20
                End If
            End If
        End If
        '-----------------------------------------------------------------------------------------'

        'Ten Energy readings (reading result in 10 seconds),show average and standard deviation
        E10 = E9
        E9 = E8
        E8 = E7
        E7 = E6
        E6 = E5
        E5 = E4
        E4 = E3
        E3 = E2
        E2 = E1
        E1 = Energy1
        ' Energy returned is the ten-reading mean, not the single reading in Energy1. Energy2 is
        ' the mean of the last two readings.
        EnergyA = (E1 + E2 + E3 + E4 + E5 + E6 + E7 + E8 + E9 + E10) / 10.0
        If (EnergyA > 0.0) Then
            Energy = EnergyA                   'Checked, watched and accepted
            Energy2 = (E1 + E2) / 2.0
            ' Relative standard deviation in percent: sqrt(mean of squares / mean squared - 1) *
            ' 100. For readings alternating 9 and 11: 101/100 - 1 = 0.01, so Sigma = 10.
            Sigma = Sqrt((E1 ^ 2 + E2 ^ 2 + E3 ^ 2 + E4 ^ 2 + E5 ^ 2 + E6 ^ 2 + E7 ^ 2 + E8 ^ 2 + E9 ^ 2 + E10 ^ 2) / EnergyA / EnergyA / 10.0 - 1.0) * 100.0
        Else
            Energy = 0.0
            Sigma = 0.0
            Energy2 = 0.0
        End If

        Return Energy
    End Function

    '**************************************************************************************************************************
    ' Fanmode= 0, turn off Fan
    ' Fanmode= 1, turn on Fan
    Public Sub Fan(ByVal Fanmode As Integer)
        Dim returnValue As ErrorCode = ErrorCode.Success
        Dim setValue As Integer

        setValue = Integer.Parse(m_portHex(0).Text, System.Globalization.NumberStyles.AllowHexSpecifier)
        setValue = setValue And &HFFFFFFEF             'setValue and 11101111    digtal outport bit 4 as 0 
        ' Fanmode must be 0 or 1. It sets only bit 4 and keeps the other bits from the port text.
        setValue = setValue Or (Fanmode << 4)      'Form outport value

        returnValue = InstantDoCtrl1.Write(0, setValue)              ' write value sequential to ports
        If returnValue <> ErrorCode.Success Then
            HandleError(returnValue)
            Exit Sub
        End If

        m_portHex(0).Text = setValue.ToString("X2")                           ' show outport value 
        m_pictrueBox(0, 4).Image = imageList1.Images.Item(Fanmode)
        m_pictrueBox(0, 4).Invalidate()
    End Sub

    '**************************************************************************************************************************
    ' This subroutine measures the Filament Voltage
    ' If the Filament is too hot then the Hi shape is shown, if too cold then the Low shape is shown
    ' else if OK then the shape is hidden

    Public Sub FilamentCheck()       'Monitor Filament Voltage, put out alert in case of problems
        ThyVolt = FilamentVoltMes()

        ' ThyStandby below 1 uses the running limits; otherwise the sleep window of 4.2 to 5.2 V
        ' applies.
        If ThyStandby < 1 Then
            ' The order of the tests matters: the hard limits come before the warning bands. The
            ' warnings cover ThyLow to ThyLow+0.1 and 6.8 to 7 V. A failed read returns -20, which
            ' lands in the low branch and disables both start buttons.
            If ThyVolt < ThyLow Then
                Main_Shape4.Show()                                       'Very Low Filament Voltage operating condition
                Main_Text8.Text = "Low Filament Voltage"
                Main_Label27.Text = "Thyratron Low"
                ' The start buttons are only disabled here; this routine never enables them again.
                Main_Cmd14StartExt.Enabled = False
                Main_Cmd2Start.Enabled = False
                Main_Shape1.BackColor = System.Drawing.Color.Red
            ElseIf ThyVolt < (ThyLow + 0.1) Then
                Main_Shape4.Hide()
                Main_Text8.Text = "Low Filament Voltage Warning"            ' Low Warning
                Main_Label27.Text = "Thyratron L warning"
                Main_Shape1.BackColor = System.Drawing.Color.Orange
            ElseIf ThyVolt > 7 Then
                Main_Shape4.Show()                                          'Very High Filament Voltage operating condition
                Main_Text8.Text = "High Filament Voltage"
                Main_Label27.Text = "Thyratron High"
                Main_Cmd14StartExt.Enabled = False
                Main_Cmd2Start.Enabled = False
                Main_Shape1.BackColor = System.Drawing.Color.Red
            ElseIf ThyVolt > 6.8 Then
                Main_Shape4.Hide()
                Main_Text8.Text = "High Filament Voltage Warning"              '  High Warning
                Main_Label27.Text = "Thyratron H warning"
                Main_Shape1.BackColor = System.Drawing.Color.Orange
            Else
                Main_Shape4.Hide()
                Main_Label27.Text = "Thyratron OK"                             ' OK Show Green
                Main_Shape1.BackColor = System.Drawing.Color.LimeGreen
            End If

        Else
            If ThyVolt < 4.2 Then
                Main_Shape4.Show()                                           'Very Low Low Filament Voltage operating condition
                Main_Text8.Text = "Low Filament Sleep Voltage"
                Main_Label27.Text = "Thyratron Low"
                Main_Cmd14StartExt.Enabled = False
                Main_Cmd2Start.Enabled = False
                Main_Shape1.BackColor = System.Drawing.Color.Red
            ElseIf ThyVolt > 5.2 Then
                Main_Shape4.Show()                                            'Very High Filament Voltage operating condition
                Main_Text8.Text = "High Filament Sleep Voltage"
                Main_Label27.Text = "Thyratron High "
                Main_Cmd14StartExt.Enabled = False
                Main_Cmd2Start.Enabled = False
                Main_Shape1.BackColor = System.Drawing.Color.Red
            Else
                Main_Shape4.Hide()
                Main_Label27.Text = "Thyratron Sleep"
                Main_Shape1.BackColor = System.Drawing.Color.Yellow
            End If
        End If
    End Sub

    '**************************************************************************************************************************
    ' This subroutine measures the Filament voltage
    ' The value is scaled down to 0-5V in the power supply which is still too much for the DA channel
    ' The value read back is multiplied by 2 for the display voltage which gives the voltage up to 10V
    '
    Public Function FilamentVoltMes() As Double
        If InstantAiCtrl1.Read(3, m_dataScaled) <> ErrorCode.Success Then
            MessageBox.Show("Thyratron Voltage - Instant Ai Failed!", "Ai Error")
            Return -20
        End If

        ' The supply scales the voltage down by half, so for example 3.2 V read shows as 6.4 V.
        ' The -20 failure value is returned without doubling.
        Return m_dataScaled * 2.0
    End Function

    '*************************************************************************************************************************

    ' This subroutine reads the data files Typedata, Paramdata, Couter and Industrial
    ' The data in the files is accessed by different variables and buttons when the
    ' program is used
    ' This subroutine is called during program initialization

    Private Sub FilesRead()

        ' Relative names, so the files are looked up in the current working directory. A missing
        ' file, a missing field or a non-numeric field throws here.
        TypedataString = My.Computer.FileSystem.ReadAllText("Typedata").Split(",")
        ParamdataString = My.Computer.FileSystem.ReadAllText("Paramdata").Split(",")
        CounterString = My.Computer.FileSystem.ReadAllText("Counter").Split(",")
        IndustrialString = My.Computer.FileSystem.ReadAllText("Industrial").Split(",")

        ' The field count decides whether FilesWrite saves six fields or four.
        ParamdataNum = ParamdataString.Length

        LaserTypeFlag = CInt(TypedataString(0))
        GasFlag = CInt(TypedataString(1))

        TempSet = CInt(ParamdataString(0))
        InterState = CInt(ParamdataString(1))
        EnergyMonitor = CInt(ParamdataString(2))
        VoltsJoule = CInt(ParamdataString(3))

        PulsesCumTotal = CInt(CounterString(0))
        PulsesThisFill = CInt(CounterString(1))

        Advan_Text8.Text = CStr(PulsesCumTotal)
        Advan_Text9.Text = CStr(PulsesThisFill)

        F2Indust = CInt(IndustrialString(0))

    End Sub

    '*************************************************************************************************************************
    ' This subroutine writes the data files Typedata, Paramdata and Couter
    ' The data in the files is accessed by different variables and buttons when the
    ' program is used
    '
    Private Sub FilesWrite()

        If Menu45_Never.Checked = True Then
            ' The monitor setting (0 or 1) is saved with 2 added while Never is checked.
            EnergyMonitor = EnergyMonitor Mod 2 + 2
        End If

        If ParamdataNum = 6 Then

            ' Each write replaces the whole file.
            My.Computer.FileSystem.WriteAllText("Paramdata", CStr(TempSet) & "," & CStr(InterState) & "," & CStr(EnergyMonitor) & "," & CStr(VoltsJoule) & "," & CStr(EcalFactor) & "," & CStr(EoffSet), False)
        Else

            My.Computer.FileSystem.WriteAllText("Paramdata", CStr(TempSet) & "," & CStr(InterState) & "," & CStr(EnergyMonitor) & "," & CStr(VoltsJoule), False)
        End If

        My.Computer.FileSystem.WriteAllText("Typedata", CStr(LaserTypeFlag) & "," & CStr(GasFlag), False)
        My.Computer.FileSystem.WriteAllText("Counter", CStr(PulsesCumTotal) & "," & CStr(PulsesThisFill), False)
        My.Computer.FileSystem.WriteAllText("Industrial", CStr(F2Indust), False)

    End Sub

End Class
