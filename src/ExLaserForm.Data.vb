Option Strict Off
Option Explicit On

Imports Automation.BDaq

Partial Public Class ExLaserForm
    Inherits System.Windows.Forms.Form

    Dim ThyTimeLeft As Double
    Dim PowerOnTime As Date
    Public PressCalOld As Double            ' Pressure calibration of the old gauge
    Public PressCalNew As Double            ' Pressure calibration of the new gauge
    Public EcalFactorUncal As Single        ' Energy factor and offset of the uncalib file
    Public EoffSetUncal As Single

    '===================================================================================
    '   Limits of the laser type from the ExLaser.ini file: a line "Key=Value" holds the
    '   default, a line "Type.Key=Value" the value for that laser type. The uncalib file
    '   holds the uncalibrated energy factor and offset, used at the start where Paramdata
    '   holds four fields.
    '===================================================================================
    Public Sub LaserData()
        Dim Limits As New Dictionary(Of String, Double)(StringComparer.OrdinalIgnoreCase)
        Dim Pair() As String
        Dim Key As String
        For Each Line As String In My.Computer.FileSystem.ReadAllText("ExLaser.ini").Split(vbLf)
            Pair = Line.Split(";")(0).Split("=")
            If Pair.Length = 2 Then
                Key = Pair(0).Trim()
                If Key.StartsWith(LaserTypeFlag & ".") Then
                    Limits(Key.Substring(Key.IndexOf(".") + 1)) = Val(Pair(1))
                ElseIf Not Key.Contains(".") And Not Limits.ContainsKey(Key) Then
                    Limits(Key) = Val(Pair(1))
                End If
            End If
        Next

        MaxTemp = Limits("MaxTemp")
        HiVoltMin = Limits("HiVoltMin")
        HiVoltMax = Limits("HiVoltMax")
        RepRateMax = Limits("RepRateMax")
        RepRateSlow = Limits("RepRateSlow")
        RepRateMedium = Limits("RepRateMedium")
        MaxEnergyVal = Limits("MaxEnergyVal")
        ThyTime = Limits("ThyTime")
        ThyLow = Limits("ThyLow")
        PressCalOld = Limits("PressCalOld")
        PressCalNew = Limits("PressCalNew")
        PressCalVal = IIf(Menu411_PressNew.Checked, PressCalNew, PressCalOld)
        MTmaxRPS = Limits("MTmaxRPS")
        MTminRPS = Limits("MTminRPS")
        MotorCN = Limits("MotorCN")
        Voffset = Limits("Voffset")
        Vfactor = Limits("Vfactor")
        VminMotor = Limits("VminMotor")
        StandbyInterval = Limits("StandbyInterval")
        BlowerTimeout = Limits("BlowerTimeout")
        MenuChecksSet()

        Pair = My.Computer.FileSystem.ReadAllText("Uncalib").Split(",")
        EcalFactorUncal = CSng(Pair(0))
        EoffSetUncal = CSng(Pair(1))
        If LaserInitialized Then
            ' Setup keeps the factor and offset in use, which a calibration may have changed.
        ElseIf ParamdataNum = 6 Then
            EcalFactor = CSng(ParamdataString(4))
            EoffSet = CSng(ParamdataString(5))
        Else
            EcalFactor = EcalFactorUncal
            EoffSet = EoffSetUncal
        End If

        Main_Text6.Text = CStr(TempSet)
        Advan_Text5.Text = CStr(TempSet)

        ' The sliders take the high voltage from HiVoltMin to HiVoltMax and the energy from
        ' 0.2 to 0.9 of MaxEnergyVal.
        If VoltSet < HiVoltMin Or VoltSet > HiVoltMax Then VoltSet = (HiVoltMin + HiVoltMax) / 2
        If SetEnergy < 0.2 * MaxEnergyVal Or SetEnergy > 0.9 * MaxEnergyVal Then SetEnergy = 0.55 * MaxEnergyVal
    End Sub

    '===================================================================================
    '   Digital output ports: both start at 00, shown in the panel, and each bit's picture
    '   toggles its bit when clicked.
    '===================================================================================
    Private Sub InitializePortState()
        Dim port, bit As Integer
        For port = 0 To 1
            HandleError(InstantDoCtrl1.Write(port, 0))
            m_portNum(port).Text = port.ToString()
            m_portHex(port).Text = "00"
            For bit = 0 To 7
                m_pictrueBox(port, bit).Image = imageList1.Images(0)
                m_pictrueBox(port, bit).Tag = New DoBitInformation(port, bit, 0)
                RemoveHandler m_pictrueBox(port, bit).Click, AddressOf PictureBox_Click
                AddHandler m_pictrueBox(port, bit).Click, AddressOf PictureBox_Click
            Next
        Next
    End Sub

End Class
