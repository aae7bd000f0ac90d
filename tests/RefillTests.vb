' Refill screen: unlock, autofill, partial refill, pump out, refill, optics service, units.
Public Class RefillTests
    Private Shared Function Open(ByVal ParamArray settings() As String) As ExLaserForm
        ' The Refill screen opens with the fill commands locked; Refil_Command8 unlocks them, and
        ' the hidden Refil_Label5 shows that it did.
        Dim f = Ui.Start(Ui.NewFolder(settings))
        f.Main_Cmd5Refill.PerformClick()
        Assert.False(f.Refil_Command4.Enabled)
        f.Refil_Command8.PerformClick()
        Assert.False(CType(Ui.Field("Refil_Label5"), Label).Visible)
        Return f
    End Function

    Private Shared Sub AssertRestored(ByVal f As ExLaserForm)
        ' Every finished or failed refill step must leave this state: commands enabled, Timer3
        ' off, Timer1 on and ValveState 0.
        Assert.True(f.Refil_Command1.Enabled And f.Refil_Command2.Enabled And f.Refil_Command4.Enabled And f.Refil_Command7.Enabled)
        Assert.False(f.Timer3.Enabled)
        Assert.True(f.Timer1.Enabled)
        Assert.Equal(0, CInt(Ui.Field("ValveState")))
    End Sub

    <Fact> Public Sub AutofillReplacesTheGas()
        Ui.Run(Sub() Replaces(Function(f) f.Refil_Command4, "TOTAL GAS REPLACEMENT COMPLETE"))
    End Sub

    <Fact> Public Sub PartialRefillReplacesPartOfTheGas()
        Ui.Run(Sub() Replaces(Function(f) f.Refil_Command7, "PARTIAL GAS REPLACEMENT COMPLETE"))
    End Sub

    ' One cycle from FillPress, answering the prompts; the quick stand-in pump out is warned of.
    Private Shared Sub Replaces(ByVal button As Func(Of ExLaserForm, Button), ByVal done As String)
        Dim f = Open("FillRate=20", "PumpRate=20")
        ' The three answers are taken in order; the Yes answers the premix question, which the
        ' next test answers No.
        Ui.Answer("OK", "Yes", "OK")
        button(f).PerformClick()
        Assert.Equal(done, f.Refil_Text2.Text)
        ' The dialog text is matched whole, including its leading space.
        Assert.Contains(" SHORT PUMP OUT WARNING", Ui.Dialogs)
        Assert.StartsWith("PUMP OUT IN 10 SECONDS", f.LaserMsg)
        ' For example, a FillPress of 2000 accepts pressures from 1990 to 2300.
        Assert.InRange(f.Pressure, f.FillPress - 10, f.FillPress + 300)
        AssertRestored(f)
    End Sub

    <Fact> Public Sub NoPremixChangesNothingAndAStalledPumpOutFails()
        Ui.Run(Sub()
                   ' A pump rate of 0 keeps the pressure from falling, so any pump out stalls.
                   Dim f = Open("PumpRate=0")
                   ' Answering No leaves the screen at LASER IDLE with Timer3 off.
                   Ui.Answer("OK", "No")
                   f.Refil_Command4.PerformClick()
                   Assert.Equal("LASER IDLE", f.Refil_Text2.Text)
                   Assert.False(f.Timer3.Enabled)
                   ' This time Yes starts the pump out, which fails because PumpRate is 0.
                   Ui.Answer("OK", "Yes", "OK")
                   f.Refil_Command4.PerformClick()
                   Assert.Equal(" TOTAL PUMP OUT ERROR", Ui.Dialogs.Last())
                   Assert.StartsWith("PUMP OUT FAILURE", f.LaserMsg)
                   AssertRestored(f)
               End Sub)
    End Sub

    ' The single pump out has the total pump time, not the shorter partial one.
    <Fact> Public Sub PumpOutThenRefill()
        Ui.Run(Sub()
                   Dim f = Open("FillRate=20")
                   ' A partial time of 1 would leave the pressure above 20, so the check below
                   ' shows that the total time was used.
                   Ui.SetField("PartialPumpTime", 1.0F)
                   Ui.Answer("OK")
                   f.Refil_Command2.PerformClick()
                   Assert.Equal("PUMP OUT COMPLETE", f.Refil_Text2.Text)
                   Assert.True(f.Pressure <= 20)
                   AssertRestored(f)
                   f.Refil_Command3.PerformClick()
                   Assert.Equal("GAS REFILL COMPLETE", f.Refil_Text2.Text)
                   Assert.InRange(f.Pressure, f.FillPress, f.FillPress + 300)
                   AssertRestored(f)
               End Sub)
    End Sub

    ' Started from the locked screen, the service leaves the fill commands locked. FINISH
    ' pumps the helium out before the premix fill; a failed pump out ends it there.
    <Fact> Public Sub OpticsServiceHoldsHeliumThenRefills()
        Ui.Run(Sub()
                   Dim f = Ui.Start(Ui.NewFolder("FillRate=20", "PumpRate=20"))
                   ' Refil_Command8 is not clicked, so the screen stays locked while the service
                   ' runs.
                   f.Main_Cmd5Refill.PerformClick()
                   Ui.Answer("OK")
                   f.Refil_Command5.PerformClick()
                   Assert.True(f.Refil_Command6.Enabled And f.Timer3.Enabled)
                   ' After the card input changes, the pressure must pass 850 and still be between
                   ' 850 and 1000 a further 1.5 seconds later.
                   Ui.Card("AI0", "1.5")
                   Ui.Until(Function() f.Pressure > 850, 10, "helium topped up")
                   Ui.Pump(1500)
                   Assert.InRange(f.Pressure, 850, 1000)
                   Dim lowest = f.Pressure
                   ' The click holds the thread, so the pressure is sampled every 20 ms during
                   ' FINISH; a lowest value of 20 or below shows that the helium was pumped out.
                   Dim t As New Timer With {.Interval = 20}
                   AddHandler t.Tick, Sub() lowest = Math.Min(lowest, f.Pressure)
                   t.Start()
                   Ui.Answer("OK")
                   f.Refil_Command6.PerformClick()
                   Assert.InRange(lowest, 0, 20)
                   Assert.Equal("GAS REFILL COMPLETE", f.Refil_Text2.Text)
                   Assert.InRange(f.Pressure, f.FillPress, f.FillPress + 300)
                   AssertServiceEnded(f)
                   Ui.Answer("OK")
                   f.Refil_Command5.PerformClick()
                   ' A pump rate of 0 on the card makes the second FINISH fail at its pump out.
                   Ui.Card("PumpRate", "0")
                   Ui.Answer("OK")
                   f.Refil_Command6.PerformClick()
                   Assert.Equal(" TOTAL PUMP OUT ERROR", Ui.Dialogs.Last())
                   AssertServiceEnded(f)
               End Sub)
    End Sub

    Private Shared Sub AssertServiceEnded(ByVal f As ExLaserForm)
        ' After FINISH, whether it succeeds or fails, the service and fill commands stay locked
        ' while Refill and service start remain open.
        Assert.False(f.Refil_Command6.Enabled Or f.Refil_Command4.Enabled Or f.Timer3.Enabled)
        Assert.True(f.Refil_Command1.Enabled And f.Refil_Command5.Enabled And f.Timer1.Enabled)
    End Sub

    <Fact> Public Sub PressureUnitsFollowTheChoice()
        Ui.Run(Sub()
                   Dim f = Open()
                   f.Refil_Option1.Checked = True
                   ' Each unit choice is waited on, since the text box changes on a later update.
                   Ui.Until(Function() f.Refil_Text1.Text = "3092.1", 10, "mBar")
                   f.Refil_Option2.Checked = True
                   Ui.Until(Function() f.Refil_Text1.Text = "309.2", 10, "kPascal")
                   f.Refil_Option3.Checked = True
                   Ui.Until(Function() f.Refil_Text1.Text = "2350.0", 10, "torr")
               End Sub)
    End Sub
End Class
