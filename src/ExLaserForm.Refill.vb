Option Strict Off
Option Explicit On

Partial Public Class ExLaserForm
    Inherits System.Windows.Forms.Form

    '===================================================================================
    '   Refill screen: the fill controls, the single pump out and refill steps, the
    '   optics service on helium and the pressure units.
    '===================================================================================
    Private Sub Refil_Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refil_Command1.Click
        CurTabIndex = 0
        TabControl1.SelectedIndex = 0
    End Sub

    Private Sub Refil_Command8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refil_Command8.Click
        Refil_Command2.Enabled = True           ' PUMP OUT
        Refil_Command3.Enabled = True           ' REFILL
        Refil_Command4.Enabled = True           ' AUTOFILL
        Refil_Command7.Enabled = True           ' PARTIAL GAS REPLACEMENT
        Refil_Label5.Hide()
    End Sub

    Private Sub Refil_Command4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refil_Command4.Click
        GasAutoRefill(CInt(Val(Refil_Text9.Text)))
    End Sub

    Private Sub Refil_Command7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refil_Command7.Click
        GasParitialRefill(CInt(Val(Refil_Text9.Text)))
    End Sub

    Private Sub Refil_Command2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refil_Command2.Click
        RefillBusy(True)
        If RefillPumpout() Then
            Refil_Text2.Text = "PUMP OUT COMPLETE"
            Refil_Text2.BackColor = Color.Cyan
        End If
        RefillBusy(False)
    End Sub

    Private Sub Refil_Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refil_Command3.Click
        RefillBusy(True)
        RefillPremix()
        RefillBusy(False)
    End Sub

    Private Sub Refil_Command5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refil_Command5.Click
        RefillBusy(True)
        If Not RefillPumpout() Then RefillBusy(False) : Exit Sub
        Refil_Text2.Text = "OPTICS SERVICE, HELIUM FILL"
        Refil_Text2.BackColor = Color.Red
        If Not HeliumFill(900, 5, PartialPumpTime) Then
            MsgBox(LaserMsg, MsgBoxStyle.Exclamation, "HELIUM FILL ERROR")
            RefillBusy(False)
            Exit Sub
        End If
        ' Timer3 keeps running and holds the helium between 850 and 950 torr while
        ' FINISH OPTICS SERVICE is enabled.
        Refil_Text2.Text = "OPTICS SERVICE, HELIUM HOLD"
        RefillTimeShown(False)
        Refil_Text2.BackColor = Color.Cyan
        Refil_Command6.Enabled = True
    End Sub

    Private Sub Refil_Command6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refil_Command6.Click
        Refil_Command6.Enabled = False          ' ends the helium hold in Timer3
        ValveSet(0)
        If RefillPumpout() Then RefillPremix()  ' the helium out first, as before every premix fill
        RefillBusy(False)
    End Sub

    Private Sub Refil_Option_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refil_Option1.CheckedChanged, Refil_Option2.CheckedChanged, Refil_Option3.CheckedChanged
        ' PressMes converts the pressure shown: 1 mBar, 2 kPascal, 0 torr.
        If Refil_Option1.Checked Then
            Punits = 1
        ElseIf Refil_Option2.Checked Then
            Punits = 2
        Else
            Punits = 0
        End If
    End Sub

    '===================================================================================
    '   The buttons, displays and timers of a gas step, as GasAutoRefill handles them:
    '   Timer3 updates the refill screen while Timer1 is stopped.
    '===================================================================================
    Private Sub RefillBusy(ByVal busy As Boolean)
        ' The fill commands come back only where they were unlocked.
        Dim fill As Boolean = Not busy And Not Refil_Label5.Visible
        Refil_Command1.Enabled = Not busy
        Refil_Command2.Enabled = fill
        Refil_Command3.Enabled = fill
        Refil_Command4.Enabled = fill
        Refil_Command5.Enabled = Not busy
        Refil_Command7.Enabled = fill
        RefillTimeShown(busy)
        If busy Then
            Timer1.Stop()
            Timer3.Start()
        Else
            Timer3.Stop()
            Timer1.Start()
        End If
    End Sub

    Private Sub RefillTimeShown(ByVal shown As Boolean)
        Refil_Text7.Visible = shown
        Refil_Label4.Visible = shown
        Refil_Shape1.Visible = shown
    End Sub

    ' Total pump out to 20 torr; False with LaserMsg shown on failure.
    Private Function RefillPumpout() As Boolean
        Dim Result As Integer
        Refil_Text2.Text = "TOTAL PUMP OUT IN PROGRESS"
        Select Case LaserTypeFlag
            Case 31, 33, 42, 58, 62, 63
                Result = GasPumpout(20, 3, TotalPumpTime)
            Case Else
                Result = GasPumpout(20, 15, TotalPumpTime)
        End Select
        Select Case Result
            Case 2, 3
                MsgBox(LaserMsg, MsgBoxStyle.Exclamation, "TOTAL PUMP OUT ERROR")
                Return False
            Case 1
                MsgBox(LaserMsg, MsgBoxStyle.Exclamation, "SHORT PUMP OUT WARNING")
        End Select
        Return True
    End Function

    ' Fills the laser with premix to FillPress, with LaserMsg shown on failure.
    Private Sub RefillPremix()
        Refil_Text2.Text = "REFILL LASER"
        Refil_Text2.BackColor = Color.Red
        If GasFill(FillPress, 5, PartialPumpTime) Then
            Refil_Text2.Text = "GAS REFILL COMPLETE"
            Refil_Text2.BackColor = Color.Cyan
        Else
            MsgBox(LaserMsg, MsgBoxStyle.Exclamation, "GAS REFILL ERROR")
        End If
    End Sub

End Class
