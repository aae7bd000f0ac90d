Option Strict Off
Option Explicit On

Partial Public Class ExLaserForm
    Inherits System.Windows.Forms.Form

    '===================================================================================
    '   Setup screen: the choices go to the working copies made by InitializeSetup and
    '   become the live settings only with Save and Return.
    '===================================================================================
    Private Sub Setup_List2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Setup_List2.SelectedIndexChanged
        If Setup_List2.SelectedIndex < 0 Then Exit Sub
        LaserTypeFlagNew = Setup_List2.SelectedItem.ID
        InitializeGasList(LaserTypeFlagNew, GasFlagNew, Setup_List1)
    End Sub

    Private Sub Setup_List1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Setup_List1.SelectedIndexChanged
        ' InitializeGasList clears the selection when the gas does not suit the laser type.
        If Setup_List1.SelectedIndex < 0 Then Exit Sub
        GasFlagNew = Setup_List1.SelectedIndex + 1
        Setup_Command1.Enabled = True
    End Sub

    Private Sub Setup_Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Setup_Command1.Click
        InterStateNew = IIf(Setup_Option4.Checked, 1, 0)
        EnergyMonitorNew = IIf(Setup_Option1.Checked, 1, 0)
        F2IndustNew = IIf(Setup_Option5.Checked, 1, 0)
        LaserTypeFlag = LaserTypeFlagNew
        GasFlag = GasFlagNew
        InterState = InterStateNew
        EnergyMonitor = EnergyMonitorNew
        VoltsJoule = VoltsJouleNew
        F2Indust = F2IndustNew
        LaserData()
        ' LaserData reads the type's default cut-out; the one on the screen is kept.
        MaxTemp = Val(Setup_Text5.Text)
        InitializeRefill()
        InitializeCalib()
        Main_Text33.Text = FillPress - 50
        Main_Text36.Text = FillPress + 50
        FilesWrite()
        If EvEventMode Then RaiseEvent EvLaserGasChange(LaserTypeFlag, GasFlag)
        SetupReturn()
    End Sub

    Private Sub Setup_Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Setup_Back.Click
        SetupReturn()
    End Sub

    ' The screen is set back to the live settings, then the main screen is shown.
    Private Sub SetupReturn()
        InitializeSetup()
        CurTabIndex = 0
        TabControl1.SelectedIndex = 0
    End Sub

    Private Sub Setup_Command6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Setup_Command6.Click
        PulsesThisFill = 0
        Advan_Text9.Text = CStr(PulsesThisFill)
        Setup_Command6.Text = "Pulses Since Last Fill Zeroed"
        Setup_Command6.Enabled = False
    End Sub

    Private Sub Setup_Command7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Setup_Command7.Click
        PulsesCumTotal = 0
        PulsesThisFill = 0
        Advan_Text8.Text = CStr(PulsesCumTotal)
        Advan_Text9.Text = CStr(PulsesThisFill)
        Setup_Command7.Text = "All Pulse Counters Zeroed"
    End Sub

End Class
