' Calibration screen: the four runs, the fit and its save, reset to default.
Public Class CalibTests
    ' Skips the warm-up and opens the screen with CALIBRATION.
    Private Shared Function Calib(ByVal f As ExLaserForm) As ExLaserForm
        Ui.WarmUp()
        f.Main_Cmd3Calib.PerformClick()
        ' Tab index 1 is the calibration page, so a click that did not get through fails here at
        ' once.
        Assert.Equal(1, f.TabControl1.SelectedIndex)
        Return f
    End Function

    Private Shared Function Boxes(ByVal f As ExLaserForm, ByVal names As String) As String()
        ' Looks up each space-separated name as a form field and casts it to TextBox, so the texts
        ' come back in the order named. A name that is not a TextBox fails the cast.
        Return names.Split(" "c).Select(Function(n) CType(Ui.Field(n), TextBox).Text).ToArray()
    End Function

    <Fact> Public Sub EachRunFillsItsOwnEnergyBox()
        Ui.Run(Sub()
                   Dim f = Calib(Ui.Start(Ui.NewFolder()))
                   ' High voltages 11.5 to 14.5 kV give 2.875 to 3.625 V, energy (V - 2) x 4.
                   f.Calib_Command8.PerformClick()
                   ' Only the fourth run (Command8) has been done. Box 3 gets (3.625 − 2) × 4 =
                   ' 6.5, the other boxes keep their placeholder text, and focus moves to the
                   ' fourth reading box.
                   Assert.Equal({"Ei 1", "Ei 2", "Ei 3", "6.5"}, Boxes(f, "Calib_Text1_0 Calib_Text1_1 Calib_Text1_2 Calib_Text1_3"))
                   Assert.Equal({"Ex 1", "Ex 2", "Ex 3", ""}, Boxes(f, "Calib_Text2_0 Calib_Text2_1 Calib_Text2_2 Calib_Text2_3"))
                   Assert.Same(f.Calib_Text2_3, f.ActiveControl)
                   f.Calib_Command7.PerformClick()
                   f.Calib_Command6.PerformClick()
                   f.Calib_Command5.PerformClick()
                   ' Runs 3, 2 and 1 read 3.375, 3.125 and 2.875 V, giving 5.5, 4.5 and 3.5. Focus
                   ' ends on the reading box of the last run done.
                   Assert.Equal({"3.5", "4.5", "5.5", "6.5"}, Boxes(f, "Calib_Text1_0 Calib_Text1_1 Calib_Text1_2 Calib_Text1_3"))
                   Assert.Same(f.Calib_Text2_0, f.ActiveControl)
                   Assert.True(f.Calib_Command3.Enabled And f.Calib_Command8.Enabled)
               End Sub)
    End Sub

    <Fact> Public Sub AutoRunAndCalibrationFitAndSaveThenResetToDefault()
        Dim dir = Ui.NewFolder()
        Dim output As String = Nothing
        ' The fit and save run in a child process started with "do", the folder and the method
        ' name. A nonzero exit fails the test and shows the child's output. The form then starts
        ' afresh in the same folder and must load factor 8 and offset −2 from Paramdata.
        Assert.True(Child.RunChild("do", dir, output, "CalibTests", "AutoRunAndCalibrate") = 0, output)
        Ui.Run(Sub()
                   Dim f = Calib(Ui.Start(dir))
                   Assert.Equal({"8", "-2"}, Boxes(f, "Calib_Text0 Calib_Text9"))
                   f.Calib_Command9.PerformClick()
                   Assert.Equal({"4", "-2"}, Boxes(f, "Calib_Text0 Calib_Text9"))
                   ' Reset to default (Command9) restores 4 and −2 and leaves Save disabled. After
                   ' Command10 and a Yes answer, Save writes factor 5 and the kept offset −2 as
                   ' the last two fields.
                   Assert.False(f.Calib_Command4.Enabled)
                   f.Calib_Text0.Text = "5"
                   f.Calib_Command10.PerformClick()
                   Ui.Answer("Yes")
                   f.Calib_Command4.PerformClick()
                   Assert.EndsWith(",5,-2", File.ReadAllText("Paramdata"))
                   f.Calib_Command1.PerformClick()
                   Assert.Equal(0, f.TabControl1.SelectedIndex)
               End Sub)
    End Sub

    Public Shared Sub AutoRunAndCalibrate()
        Dim f = Calib(Ui.Form)
        f.Calib_Command2.PerformClick()
        ' Command2 does all four runs and gives the same 3.5 to 6.5 as the single runs.
        Assert.Equal({"3.5", "4.5", "5.5", "6.5"}, Boxes(f, "Calib_Text1_0 Calib_Text1_1 Calib_Text1_2 Calib_Text1_3"))
        ' Readings twice the energies: 8 x raw - 16 over the raw 2.875 to 3.625 V: factor 8, offset -2.
        f.Calib_Text2_0.Text = "7"
        f.Calib_Text2_1.Text = "9"
        f.Calib_Text2_2.Text = "11"
        f.Calib_Text2_3.Text = "13"
        Ui.Answer("Yes")
        ' The fit over the four pairs gives factor 8 and offset −2. The energy boxes are then
        ' recomputed with it, for example 8 × (2.875 − 2) = 7, and the saved Paramdata has six
        ' fields.
        f.Calib_Command3.PerformClick()
        Assert.Equal({"8", "-2"}, Boxes(f, "Calib_Text0 Calib_Text9"))
        Assert.Equal({"7", "9", "11", "13"}, Boxes(f, "Calib_Text1_0 Calib_Text1_1 Calib_Text1_2 Calib_Text1_3"))
        Assert.Equal(6, File.ReadAllText("Paramdata").Split(","c).Length)
    End Sub

    ' Setup's Save and Return keeps the factor and offset just saved, whether Paramdata held
    ' four fields at the start or six.
    <Fact> Public Sub SavedCalibrationSurvivesSetupExitAndStart()
        For Each params In {"30,1,1,1", "30,1,1,1,7,-3"}
            Dim dir = Ui.NewFolder()
            File.WriteAllText(Path.Combine(dir, "Paramdata"), params)
            Dim output As String = Nothing
            Assert.True(Child.RunChild("do", dir, output, "CalibTests", "SaveThenSetupThenExit") = 0, output)
            ' Both a four-field Paramdata and one already ending in 7 and −3 must end as the same
            ' first four fields followed by 5 and −1.
            Assert.Equal("30,1,1,1,5,-1", File.ReadAllText(Path.Combine(dir, "Paramdata")))
            ' The second child starts from the file alone, so the values it checks come from
            ' Paramdata and not from memory.
            Assert.True(Child.RunChild("do", dir, output, "CalibTests", "FiveAndMinusOneInUse") = 0, output)
        Next
    End Sub

    Public Shared Sub SaveThenSetupThenExit()
        Dim f = Calib(Ui.Form)
        f.Calib_Text0.Text = "5"
        f.Calib_Text9.Text = "-1"
        f.Calib_Command10.PerformClick()
        Ui.Answer("Yes")
        f.Calib_Command4.PerformClick()
        f.Calib_Command1.PerformClick()
        f.Menu40_Setup.PerformClick()
        ' Setup is opened from the menu and left through list entry 1 and Command1, which must
        ' land on the main tab. The values are checked in memory before Exit.
        f.Setup_List1.SelectedIndex = 1
        f.Setup_Command1.PerformClick()
        Assert.Equal(0, f.TabControl1.SelectedIndex)
        FiveAndMinusOneInUse()
        f.Main_Cmd4Exit.PerformClick()
    End Sub

    Public Shared Sub FiveAndMinusOneInUse()
        Assert.Equal(5.0F, Ui.Form.EcalFactor)
        Assert.Equal(-1.0F, Ui.Form.EoffSet)
    End Sub

    <Fact> Public Sub CalibrationStopsAtANonNumericBox()
        Ui.Run(Sub()
                   Dim f = Calib(Ui.Start(Ui.NewFolder()))
                   f.Calib_Text1_0.Text = "1"
                   f.Calib_Text1_1.Text = "2"
                   f.Calib_Text2_0.Text = "1"
                   f.Calib_Text2_1.Text = "2"
                   ' With only two pairs filled, Calibrate stops at the third energy box, leaving
                   ' it empty and focused. The default factor 4 and offset −2 are kept.
                   f.Calib_Command3.PerformClick()
                   Assert.Equal("", f.Calib_Text1_2.Text)
                   Assert.Same(f.Calib_Text1_2, f.ActiveControl)
                   Assert.Equal({"4", "-2"}, Boxes(f, "Calib_Text0 Calib_Text9"))
               End Sub)
    End Sub
End Class
