' Advanced screen: valves and gas handling on port 1.
Public Class ValveTests
    Private Shared Function Valves() As Integer
        Return AdvancedTests.Port(1) And &H1F
    End Function

    Private Shared Function Advanced(ByVal ParamArray settings() As String) As ExLaserForm
        Return AdvancedTests.Advanced(settings)
    End Function

    <Fact> Public Sub EachValveButtonOpensOnlyItsValve()
        Ui.Run(Sub()
                   Dim f = Advanced()
                   ' Each button is paired with the single bit it must leave set: 1, 16, 8, 4 and
                   ' 2, which together cover every bit under the &H1F mask.
                   For Each pair In {Tuple.Create(f.Advan_Command13, 1), Tuple.Create(f.Advan_Command50, 16),
                                     Tuple.Create(f.Advan_Command51, 8), Tuple.Create(f.Advan_Command52, 4), Tuple.Create(f.Advan_Command54, 2)}
                       pair.Item1.PerformClick()
                       Assert.Equal(pair.Item2, Valves())
                       Assert.True(f.Advan_Shape15.Visible)
                   Next
                   f.Advan_Command53.PerformClick()
                   Assert.Equal(0, Valves())
                   Assert.False(f.Advan_Shape15.Visible)
               End Sub)
    End Sub

    <Fact> Public Sub ManualFillRaisesAndPumpOutLowersThePressureUntilOff()
        Ui.Run(Sub()
                   Dim f = Advanced("AI0=2.1")
                   ' AI0=2.1 gives a start reading of 1000.0, a known base for the rise and fall
                   ' checks; &HA below is 8 + 2.
                   Ui.Until(Function() f.Advan_Text2.Text = "1000.0", 5, "1000 torr")
                   f.Advan_Command35.PerformClick()
                   Assert.Equal(&HA, Valves())
                   Ui.Until(Function() Val(f.Advan_Text2.Text) > 1500, 5, "pressure rising")
                   f.Advan_Command39.PerformClick()
                   Assert.Equal(0, Valves())
                   Assert.False(f.Advan_Shape4.Visible)
                   ' With every valve shut, the reading must stop moving; the 2500 ms wait lets it
                   ' settle before a 1500 ms stretch that must leave it unchanged.
                   Ui.Pump(2500)
                   Dim held = Val(f.Advan_Text2.Text)
                   Ui.Pump(1500)
                   Assert.Equal(held, Val(f.Advan_Text2.Text))
                   f.Advan_Command25.PerformClick()
                   ' &H19 is 16 + 8 + 1, and the pressure must then drop more than 500 below the
                   ' held value within 5 seconds.
                   Assert.Equal(&H19, Valves())
                   Assert.True(f.Advan_Shape4.Visible)
                   Ui.Until(Function() Val(f.Advan_Text2.Text) < held - 500, 5, "pressure falling")
               End Sub)
    End Sub

    <Fact> Public Sub HeliumFillReportsAStallThenReachesItsTarget()
        Ui.Run(Sub()
                   Dim f = Advanced("AI0=2.1", "FillRate=0")
                   Ui.Answer("OK")
                   f.Advan_Command18.PerformClick()
                   Assert.Contains("HELIUM FILL ERROR", Ui.Dialogs.Last())
                   Assert.Contains("FILL FAILURE", CStr(Ui.Field("LaserMsg")))
                   Assert.Equal(0, Valves())
                   ' With the rate restored, the same click must reach the fill target before
                   ' returning and then close every valve.
                   Ui.Card("FillRate", "2")
                   f.Advan_Command18.PerformClick()
                   Assert.True(f.Pressure >= f.FillPress)
                   Assert.Equal(0, Valves())
                   Assert.False(f.Advan_Shape5.Visible)
               End Sub)
    End Sub

    <Fact> Public Sub LineAndServiceButtonsOpenTheirLines()
        Ui.Run(Sub()
                   Dim f = Advanced()
                   ' Each click sets a whole new pattern: &H15 is 16+4+1, &H13 is 16+2+1, then 4
                   ' alone, &HC is 8+4 and &H17 is 16+4+2+1.
                   f.Advan_Command17.PerformClick()
                   Assert.Equal(&H15, Valves())
                   f.Advan_Command19.PerformClick()
                   Assert.Equal(&H13, Valves())
                   Assert.True(f.Advan_Shape8.Visible)
                   f.Advan_Command15.PerformClick()
                   Assert.Equal(4, Valves())
                   Assert.True(f.Advan_Shape5.Visible And Not f.Advan_Shape8.Visible)
                   f.Advan_Command11.PerformClick()
                   Assert.Equal(&HC, Valves())
                   f.Advan_Command27.PerformClick()
                   Assert.Equal(&H17, Valves())
                   f.Advan_Command28.PerformClick()
                   Assert.Equal(0, Valves())
                   Assert.False(f.Advan_Shape5.Visible)
               End Sub)
    End Sub

    <Fact> Public Sub FlushFillsTheLineThenPumpsItOutThenCloses()
        Ui.Run(Sub()
                   Dim f = Advanced()
                   Dim seen As New List(Of Integer)
                   ' PerformClick returns only after the flush, so this timer samples the port
                   ' while the handler runs and records each change of pattern.
                   Dim t As New Timer With {.Interval = 200}
                   AddHandler t.Tick, Sub()
                                          If seen.Count = 0 OrElse seen.Last() <> Valves() Then seen.Add(Valves())
                                      End Sub
                   t.Start()
                   f.Advan_Command36.PerformClick()
                   t.Stop()
                   ' The flush must show exactly two steps, bit 1 alone and then 16+2+1, before
                   ' closing to 0.
                   Assert.Equal({2, &H13}, seen)
                   Assert.Equal(0, Valves())
               End Sub)
    End Sub

    <Fact> Public Sub CloseAllValvesAndReturnToMainCloseEverything()
        Ui.Run(Sub()
                   Dim f = Advanced()
                   f.Advan_Command22.PerformClick()
                   Assert.Equal(2, Valves())
                   Assert.True(f.Advan_Shape17.Visible)
                   ' Shown by hand so the check below proves that Command1 hides these shapes as
                   ' well as the one its own button lit.
                   f.Advan_Shape4.Show()
                   f.Advan_Shape8.Show()
                   f.Advan_Command1.PerformClick()
                   Assert.Equal(0, Valves())
                   Assert.False(f.Advan_Shape4.Visible Or f.Advan_Shape8.Visible Or f.Advan_Shape17.Visible)
                   f.Advan_Command35.PerformClick()
                   f.Advan_Command2.PerformClick()
                   Assert.Equal(0, Valves())
               End Sub)
    End Sub
End Class
