Option Strict Off
Option Explicit On

Partial Public Class ExLaserForm
    Inherits System.Windows.Forms.Form

#Region "Calibration Commands"
    Private Sub Calib_Command7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Calib_Command7.Click
        Calib_Run(Calib_Text12, Calib_Text1_2, Calib_Text2_2)
    End Sub
    Private Sub Calib_Command8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Calib_Command8.Click
        Calib_Run(Calib_Text13, Calib_Text1_3, Calib_Text2_3)
    End Sub

    ' Reset to Default: the uncalibrated factor and offset that LaserData read from the
    ' Uncalib file.
    Private Sub Calib_Command9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Calib_Command9.Click
        EcalFactor = EcalFactorUncal
        EoffSet = EoffSetUncal
        Calib_Text0.Text = EcalFactor
        Calib_Text9.Text = EoffSet
    End Sub

    ' Change: the factor and offset typed in their boxes are used, and Save is enabled.
    Private Sub Calib_Command10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Calib_Command10.Click
        If IsNumeric(Calib_Text0.Text) And IsNumeric(Calib_Text9.Text) Then
            EcalFactor = CSng(Calib_Text0.Text)
            EoffSet = CSng(Calib_Text9.Text)
            Calib_Command4.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' One Run button of a calibration row: the energy at the row's high voltage goes to its
    ''' energy box and the cursor to its meter box, empty for the reading.
    ''' </summary>
    Private Sub Calib_Run(ByVal VoltBox As TextBox, ByVal EnergyBox As TextBox, ByVal MeterBox As TextBox)
        Calib_CommandsEnable(False)

        Calib_Energy(CSng(VoltBox.Text), CInt(Calib_Text14.Text), EnergyBox)
        MeterBox.Text = ""
        MeterBox.Focus()

        Calib_CommandsEnable(True)
    End Sub

    ' The buttons that start a run or the fit, disabled while a run lasts.
    Private Sub Calib_CommandsEnable(ByVal Enabled As Boolean)
        Calib_Command3.Enabled = Enabled
        Calib_Command5.Enabled = Enabled
        Calib_Command6.Enabled = Enabled
        Calib_Command7.Enabled = Enabled
        Calib_Command8.Enabled = Enabled
    End Sub
#End Region
End Class
