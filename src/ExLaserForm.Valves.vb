Option Strict Off
Option Explicit On

Imports Automation.BDaq

Partial Public Class ExLaserForm
    Inherits System.Windows.Forms.Form

#Region "Advanced Valve Commands"

    ' Valve bits of port 1, taken from the combinations ValveSet is given: premix fill 10 = 8 + 2,
    ' helium fill 12 = 8 + 4 and pump out 25 = 8 + 16 + 1 all hold 8, so 8 is the main (chamber)
    ' valve, 2 the premix and 4 the helium valve; 1 and 16 pump out, 1 the vacuum pump and 16 the
    ' pump-out line valve that was added to the pump-out combination later.
    Const VacPumpBit As Integer = 1
    Const PremixBit As Integer = 2
    Const HeliumBit As Integer = 4
    Const MainValveBit As Integer = 8
    Const PumpValveBit As Integer = 16
    Const PumpLineBits As Integer = VacPumpBit Or PumpValveBit

    '===================================================================================
    '   Opens just the given valves (0 closes all); the LED of the frame that opened them
    '   shows, the other valve LEDs go off with the valves they stood for.
    '===================================================================================
    Private Sub AdvanValves(ByVal m_Valve As Integer, ByVal Led As Label)
        ValveSet(m_Valve)
        ValveLedOff()
        If m_Valve <> 0 And Led IsNot Nothing Then Led.Show()
    End Sub

    '   Valve and Pump Test: one valve each
    Private Sub Advan_Command13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command13.Click
        AdvanValves(VacPumpBit, Advan_Shape15)
    End Sub

    Private Sub Advan_Command50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command50.Click
        AdvanValves(PumpValveBit, Advan_Shape15)
    End Sub

    Private Sub Advan_Command51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command51.Click
        AdvanValves(MainValveBit, Advan_Shape15)
    End Sub

    Private Sub Advan_Command52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command52.Click
        AdvanValves(HeliumBit, Advan_Shape15)
    End Sub

    Private Sub Advan_Command54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command54.Click
        AdvanValves(PremixBit, Advan_Shape15)
    End Sub

    Private Sub Advan_Command53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command53.Click
        AdvanValves(0, Nothing)
    End Sub

    '   Manual Refill: pump out or fill the laser chamber until Off
    Private Sub Advan_Command25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command25.Click
        AdvanValves(MainValveBit Or PumpLineBits, Advan_Shape4)
    End Sub

    Private Sub Advan_Command35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command35.Click
        AdvanValves(MainValveBit Or PremixBit, Advan_Shape4)
    End Sub

    Private Sub Advan_Command39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command39.Click
        AdvanValves(0, Nothing)
    End Sub

    '   Pump Gas Lines: a gas line is pumped out with the main valve closed
    Private Sub Advan_Command17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command17.Click
        AdvanValves(HeliumBit Or PumpLineBits, Advan_Shape8)
    End Sub

    Private Sub Advan_Command19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command19.Click
        AdvanValves(PremixBit Or PumpLineBits, Advan_Shape8)
    End Sub

    Private Sub Advan_Command14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command14.Click
        AdvanValves(0, Nothing)
    End Sub

    '   Service
    Private Sub Advan_Command18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command18.Click
        ValveLedOff()
        Advan_Shape5.Show()
        If Not HeliumFill(FillPress, 5, PartialPumpTime) Then
            MsgBox(LaserMsg, MsgBoxStyle.Exclamation, "HELIUM FILL ERROR")
        End If
        Advan_Shape5.Hide()
    End Sub

    Private Sub Advan_Command15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command15.Click
        AdvanValves(HeliumBit, Advan_Shape5)
    End Sub

    Private Sub Advan_Command11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command11.Click
        AdvanValves(MainValveBit Or HeliumBit, Advan_Shape5)
    End Sub

    Private Sub Advan_Command27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command27.Click
        AdvanValves(HeliumBit Or PremixBit Or PumpLineBits, Advan_Shape5)
    End Sub

    Private Sub Advan_Command28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command28.Click
        AdvanValves(0, Nothing)
    End Sub

    '   Flush Gas Lines: fill the line from its cylinder, pump it out, close
    Private Sub AdvanFlushLine(ByVal GasBit As Integer)
        AdvanValves(GasBit, Nothing)
        Waiting(3000)
        AdvanValves(GasBit Or PumpLineBits, Nothing)
        Waiting(5000)
        AdvanValves(0, Nothing)
    End Sub

    Private Sub Advan_Command36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command36.Click
        AdvanFlushLine(PremixBit)
    End Sub

    Private Sub Advan_Command16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command16.Click
        AdvanFlushLine(HeliumBit)
    End Sub

    '   Special
    Private Sub Advan_Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command1.Click
        AdvanValves(0, Nothing)
    End Sub

    Private Sub Advan_Command22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Advan_Command22.Click
        AdvanValves(PremixBit, Advan_Shape17)
    End Sub

#End Region

End Class
