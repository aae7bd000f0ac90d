Option Strict Off
Option Explicit On

Partial Public Class ExLaserForm
    Inherits System.Windows.Forms.Form

    ' Minutes of the Blower Timeout items and seconds of the Sleep Mode Timing items, in the
    ' order of BlowerItems and SleepItems.
    Private ReadOnly BlowerMinutes() As Double = {15, 30, 45, 60}
    Private ReadOnly SleepSeconds() As Double = {300, 600, 1200, 1800, 3600, 7200}

    Private Function BlowerItems() As MenuItem()
        Return {Menu45_15min, Menu45_30min, Menu45_45min, Menu45_1hour}
    End Function

    Private Function SleepItems() As MenuItem()
        Return {Menu410_05min, Menu410_10min, Menu410_20min, Menu410_30min, Menu410_1hour, Menu410_2hour}
    End Function

    '===================================================================================
    '   File menu: the same actions as the ADVANCED, REFILL and EXIT buttons of the main screen.
    '===================================================================================
    Private Sub Menu11_Advance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu11_Advance.Click
        Main_Cmd8Advan_Click(sender, e)
    End Sub

    Private Sub Menu12_Refill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu12_Refill.Click
        Main_Cmd5Refill_Click(sender, e)
    End Sub

    Private Sub Menu13_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu13_Exit.Click
        Main_Cmd4Exit_Click(sender, e)
    End Sub

    '===================================================================================
    '   Setup menu > Blower Timeout: minutes that LaserRunExt waits, with no trigger, after
    '   the 20 s grace before it ends the run; Never keeps the run going.
    '===================================================================================
    Private Sub Menu45_Minutes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu45_15min.Click, Menu45_30min.Click, Menu45_45min.Click, Menu45_1hour.Click
        BlowerTimeout = BlowerMinutes(Array.IndexOf(BlowerItems(), sender))
        MenuCheck(BlowerItems(), BlowerMinutes, BlowerTimeout, Menu45_Never, Menu45_Custom, False)
    End Sub

    Private Sub Menu45_Never_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu45_Never.Click
        MenuCheck(BlowerItems(), BlowerMinutes, BlowerTimeout, Menu45_Never, Menu45_Custom, True)
    End Sub

    Private Sub Menu45_Custom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu45_Custom.Click
        Dim InputVal As String
        InputVal = InputBox("ENTER BLOWER TIMEOUT IN MINUTES", "SET BLOWER TIMEOUT", BlowerTimeout)
        If IsNumeric(InputVal) Then
            BlowerTimeout = InputVal
            MenuCheck(BlowerItems(), BlowerMinutes, BlowerTimeout, Menu45_Never, Menu45_Custom, False)
        End If
    End Sub

    '===================================================================================
    '   Setup menu > Sleep Mode Timing: idle time before the thyratron of an enhanced
    '   system sleeps; the countdown starts again, as Main_Label27's double-click does.
    '   Never stops the countdown in Timer1.
    '===================================================================================
    Private Sub Menu410_Minutes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu410_05min.Click, Menu410_10min.Click, Menu410_20min.Click, Menu410_30min.Click, Menu410_1hour.Click, Menu410_2hour.Click
        StandbyIntervalSet(SleepSeconds(Array.IndexOf(SleepItems(), sender)))
    End Sub

    Private Sub Menu410_Never_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu410_Never.Click
        SleepMenuCheck(True)
    End Sub

    Private Sub Menu410_Custom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu410_Custom.Click
        Dim InputVal As String
        InputVal = InputBox("ENTER IDLE TIME IN MINUTES BEFORE SWITCHING THYRATRON TO SLEEP MODE", "SET THYRATRON IDLE INTERVAL", StandbyInterval / 60)
        If IsNumeric(InputVal) Then
            StandbyIntervalSet(InputVal * 60)
        End If
    End Sub

    Private Sub StandbyIntervalSet(ByVal Seconds As Double)
        StandbyInterval = Seconds
        TimeStandby = Date.Now.AddSeconds(StandbyInterval)
        SleepMenuCheck(False)
    End Sub

    ' The sleep menu checks, and Main_Label27's tooltip shows, the idle time in use.
    Private Sub SleepMenuCheck(ByVal Never As Boolean)
        MenuCheck(SleepItems(), SleepSeconds, StandbyInterval, Menu410_Never, Menu410_Custom, Never)
        ToolTip1.SetToolTip(Main_Label27, StandbyInterval & " seconds: Double click to change idle time for thyratron sleep mode")
    End Sub

    ''' <summary>
    ''' Checks Never alone, or else the item of the value in use, or Custom for a value that no
    ''' item names.
    ''' </summary>
    Private Sub MenuCheck(ByVal Items() As MenuItem, ByVal Values() As Double, ByVal Value As Double, ByVal NeverItem As MenuItem, ByVal CustomItem As MenuItem, ByVal Never As Boolean)
        Dim Found As Boolean = False
        For i = 0 To Items.Length - 1
            Items(i).Checked = Not Never And Values(i) = Value
            Found = Found Or Items(i).Checked
        Next
        NeverItem.Checked = Never
        CustomItem.Checked = Not Never And Not Found
    End Sub

    ''' <summary>
    ''' Called by LaserData: the menus check the blower timeout and sleep interval it has set,
    ''' keeping Never where it is checked.
    ''' </summary>
    Public Sub MenuChecksSet()
        MenuCheck(BlowerItems(), BlowerMinutes, BlowerTimeout, Menu45_Never, Menu45_Custom, Menu45_Never.Checked)
        SleepMenuCheck(Menu410_Never.Checked)
    End Sub

    '===================================================================================
    '   Setup menu > Pressure Gauge: the calibration of the gauge chosen, which PressMes
    '   multiplies the pressure reading by.
    '===================================================================================
    Private Sub Menu411_Press_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu411_PressOld.Click, Menu411_PressNew.Click
        Menu411_PressOld.Checked = sender Is Menu411_PressOld
        Menu411_PressNew.Checked = sender Is Menu411_PressNew
        PressCalVal = IIf(Menu411_PressNew.Checked, PressCalNew, PressCalOld)
    End Sub

    '===================================================================================
    '   Setup menu > Enhanced Motor Mode: the enhanced system on or off.
    '===================================================================================
    Private Sub Menu49_EnhancedMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu49_EnhancedMode.Click
        Menu49_EnhancedMode.Checked = Not (Menu49_EnhancedMode.Checked)
        TM_SysSet(Menu49_EnhancedMode.Checked)
    End Sub

End Class
