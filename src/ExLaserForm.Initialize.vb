' Brings up the data-acquisition hardware and the laser form's pages. InitializeDevice binds the
' digital, analog, counter and pulse controls to one device and sets channels and Timer7 by the
' PCICard value. InitializeLaser runs once: it builds the port-label and bit-picture arrays, loads
' settings, and fills the laser list before InitializeSetup selects from it. It then resets the
' refill and calibration pages and, when a card is present, takes first sensor readings before
' setting LaserInitialized and starting Timer1. InitializeGasList keeps five list rows for every
' laser type, using blank rows as padding, so a gas flag of n always maps to list index n - 1.
Imports Automation.BDaq
Imports System.Threading
Imports System.IO
Imports System.Data
Imports System.Drawing.Color

Partial Public Class ExLaserForm
    Inherits System.Windows.Forms.Form

#Region " Form Controls "

#End Region

#Region " Laser PCI card and Control Variables "

    ''' <summary>
    ''' Port-number labels in port order 0 to 3, filled by InitializeLaser.
    ''' </summary>
    Private m_portNum As Label()

    'Lasers sub window control
    Public CurTabIndex As Integer

    ''' <summary>
    ''' Set only at the end of InitializeLaser; once True, later calls to InitializeLaser return at
    ''' once.
    ''' </summary>
    Public LaserInitialized As Boolean
    ''' <summary>
    ''' One-based index into the gas list, so flag 2 selects row 1. Zero means no gas chosen; 6 and
    ''' 7 are set for the CO2 and N2 types, whose only row is left unselected.
    ''' </summary>
    Public GasFlag As Integer
    Public MaxTemp As Single
    Public InterState As Integer
    Public EnergyMonitor As Integer
    Public VoltsJoule As Integer
    Public F2Indust As Integer
    ''' <summary>
    ''' InitializeSetup seeds each of these from the live field of the same name without the suffix,
    ''' e.g. LaserTypeFlagNew from LaserTypeFlag.
    ''' </summary>
    Public LaserTypeFlagNew As Integer
    Public GasFlagNew As Integer
    Public InterStateNew As Integer
    Public EnergyMonitorNew As Integer
    Public VoltsJouleNew As Object
    Public F2IndustNew As Integer
    ''' <summary>
    ''' EcalFactor and EoffSet are shown on the calibration page by InitializeCalib.
    ''' </summary>
    Public EcalFactor As Single
    Public EoffSet As Single
    ''' <summary>
    ''' InitializeCalib places its four calibration voltages between HiVoltMin and HiVoltMax.
    ''' </summary>
    Public HiVoltMax As Single
    Public HiVoltMin As Single
    ''' <summary>
    ''' Lowest repetition rate, taken from the pulse generator's frequency and rounded up to one
    ''' decimal place.
    ''' </summary>
    Public RepRateMin As Double
    Public Temperature As Double

    ''' <summary>
    ''' Returns True only when every control initializes. The first control that fails shows a
    ''' message naming it and returns False, which leaves the later controls unconfigured. Any
    ''' exception shows DevNum and the error text, copies the combo box's selected text into
    ''' m_device and returns False.
    ''' </summary>
    Private Function InitializeDevice(ByVal DevNum As Integer) As Boolean
        Try
            '*****************************************************************************
            'Step 1: Set your device number
            InstantDoCtrl1.SelectedDevice = New DeviceInformation(DevNum)

            'You also could choose your device by using the property pages or the combo box.
            'If you will use Property Pages, you have to set the DeviceNumber property
            'of each control. And If you will use combo box, you have to set the
            'DeviceNumber of the control in this program's combo_SelectedIndexChanged
            'event.

            '*****************************************************************************
            'Step 2: Prepare the DO control
            'If you don't select a device in the Step 1, the "Initialized" will be false. Then you will can't do the
            'follow operation. Also the follow control have same function.
            If Not InstantDoCtrl1.Initialized Then
                MessageBox.Show("Please select a device in control property!", "Static DO")
                Return False
            End If

            ' With PCICard 1712, ports 0 and 1 are made outputs. With any other value, the port
            ' directions are left as the device has them.
            If PCICard = 1712 Then
                InstantDoCtrl1.PortDirection(0).Direction = DioPortDir.Output
                InstantDoCtrl1.PortDirection(1).Direction = DioPortDir.Output
            End If


            '*****************************************************************************
            'Step 3: Prepare the DI control
            'If you don't select a device in the Step 1, the "Initialized" will be false. Then you will can't do the
            'follow operation. Also the follow control have same function.
            InstantDiCtrl1.SelectedDevice = InstantDoCtrl1.SelectedDevice
            ' Each later control is bound to the same DeviceInformation as the DO control, so they
            ' all work on one board.
            If Not InstantDiCtrl1.Initialized Then
                MessageBox.Show("Please select a device in control property!", "Static DI")
                Return False
            End If

            InstantAoCtrl1.SelectedDevice = InstantDoCtrl1.SelectedDevice
            If Not InstantAoCtrl1.Initialized Then
                MessageBox.Show("Please select a device in control property!", "Instant AO")
                Return False
            End If

            InstantAiCtrl1.SelectedDevice = InstantDoCtrl1.SelectedDevice
            If Not InstantAiCtrl1.Initialized Then
                MessageBox.Show("Please select a device in control property!", "Instant AI")
                Return False
            End If

            EventCounterCtrl1.SelectedDevice = InstantDoCtrl1.SelectedDevice

            If Not EventCounterCtrl1.Initialized Then
                MessageBox.Show("Please select a device in control property!", "Event Counter")
                Return False
            End If

            ' The counter channel depends on the card. For any PCICard value other than 1711 or
            ' 1712, the channel is left unchanged.
            If PCICard = 1711 Then
                EventCounterCtrl1.Channel = 0 'use channel 0 for fluorine laser pulse count from tach pulse
            ElseIf PCICard = 1712 Then
                EventCounterCtrl1.Channel = 2 'use channel 2 for main counter
            End If
            ' The counter is disabled and ECisRunning is cleared together, so the flag matches the
            ' counter's state after setup.
            EventCounterCtrl1.Enabled = False
            ECisRunning = False

            'for user installed second counter
            If PCICard = 1711 Then
                ' With 1711, no second counter is set up and Timer7 runs at 3000 ms. With 1712,
                ' counter 2 is bound to channel 1 and Timer7 runs at 2000 ms.
                Timer7.Interval = 3000
            ElseIf PCICard = 1712 Then
                EventCounterCtrl2.SelectedDevice = InstantDoCtrl1.SelectedDevice
                If Not EventCounterCtrl2.Initialized Then
                    MessageBox.Show("Please select a device in control property!", "Event Counter")
                    Return False
                End If
                EventCounterCtrl2.Channel = 1
                Timer7.Interval = 2000
            End If


            'Setup time pulse
            TimerPulseCtrl1.SelectedDevice = InstantDoCtrl1.SelectedDevice
            If Not TimerPulseCtrl1.Initialized Then
                MessageBox.Show("Please select a device in control property!", "Timer Pulse")
                Return False
            End If
            TimerPulseCtrl1.Channel = 0 'laser trigger pulse

            ' The requested frequency is read back before rounding. A reported 0.1 gives
            ' Ceiling(1.0) / 10 = 0.1, while a reported 0.1003 gives Ceiling(1.003) / 10 = 0.2.
            TimerPulseCtrl1.Frequency = 0.1
            RepRateMin = System.Math.Ceiling(TimerPulseCtrl1.Frequency * 10) / 10
            ' The slider's minimum follows the rounded rate, not the raw frequency.
            Main_Slider2.Minimum = RepRateMin

            ' Setup ends with the trigger pulse generator off, so no laser pulses are produced by
            ' initialization.
            TimerPulseCtrl1.Enabled = False      'turn off laser pulse generator
            Return True
        Catch ex As Exception
            MsgBox(DevNum & ": " & Err.Description)
            m_device = ComboBox1.SelectedText
            ' Lets the message loop process pending events before returning False.
            Application.DoEvents()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Clears the list and adds exactly five rows. m_GasFlag is ByRef, so the caller's variable is
    ''' rewritten whenever a laser type forces a gas or rejects the current one. A rejected flag
    ''' disables Setup_Command1, and nothing here enables it again.
    ''' </summary>
    Public Sub InitializeGasList(ByVal m_LaserTypeFlag As Integer, ByRef m_GasFlag As Integer, ByRef m_GasList As ListBox)
        m_GasList.Items.Clear()
        Select Case m_LaserTypeFlag
            Case 44, 45
                m_GasList.Items.Add("FLUORINE 157nm")
                m_GasList.Items.Add("ArF 193nm")
                m_GasList.Items.Add("KrF 248nm")
                m_GasList.Items.Add("")
                m_GasList.Items.Add("")
                m_GasList.Enabled = True
                ' Only flags 1 to 3 are valid here. For example, flag 2 selects row 1 (ArF), while
                ' flag 5 is reset to 0 with no selection.
                If m_GasFlag < 1 Or m_GasFlag > 3 Then
                    Setup_Command1.Enabled = False
                    m_GasFlag = 0
                    m_GasList.SelectedIndex = -1
                Else
                    m_GasList.SelectedIndex = m_GasFlag - 1
                End If

            ' N2 is the only choice. The flag is forced to 7 and the list is disabled with nothing
            ' selected.
            Case 32
                m_GasList.Items.Add("")
                m_GasList.Items.Add("")
                m_GasList.Items.Add("N2 337nm")
                m_GasList.Items.Add("")
                m_GasList.Items.Add("")
                m_GasList.SelectedIndex = -1
                m_GasFlag = 7
                m_GasList.Enabled = False

            ' CO2 is the only choice. The flag is forced to 6 and, as with N2, the list shows no
            ' selection.
            Case 50, 53, 55, 56, 57
                m_GasList.Items.Add("")
                m_GasList.Items.Add("")
                m_GasList.Items.Add("CO2 10600nm")
                m_GasList.Items.Add("")
                m_GasList.Items.Add("")
                m_GasFlag = 6
                m_GasList.SelectedIndex = -1
                m_GasList.Enabled = False
                'gaslist not selectable if no choices

            Case 59, 60, 61
                ' ArF is the only choice. The flag is forced to 2 and row 1 is selected, which is
                ' consistent with the flag-minus-one rule.
                m_GasList.Items.Add("")
                m_GasList.Items.Add("ArF 193nm")
                m_GasList.Items.Add("")
                m_GasList.Items.Add("")
                m_GasList.Items.Add("")
                m_GasFlag = 2
                m_GasList.SelectedIndex = 1
                m_GasList.Enabled = False

            Case 62, 63 ' ex5A 500, 250
                m_GasList.Items.Add("")
                m_GasList.Items.Add("ArF 193nm")
                m_GasList.Items.Add("KrF 248nm")
                m_GasList.Items.Add("")
                m_GasList.Items.Add("")

                ' Only 2 and 3 are accepted. Flag 1 is rejected because row 0 is blank for these
                ' types.
                If m_GasFlag < 2 Or m_GasFlag > 3 Then
                    Setup_Command1.Enabled = False
                    m_GasFlag = 0
                    m_GasList.SelectedIndex = -1
                Else
                    m_GasList.SelectedIndex = m_GasFlag - 1
                End If


            ' For these codes, the incoming flag is ignored and fluorine, flag 1 at row 0, is
            ' always chosen.
            Case 1, 2, 7, 8, 9, 23, 34, 35, 36, 37, 47, 48
                '1=EX10F, 2=EX10F, 7=EX50F, 8=EX50F, 9=EX50F, 23=EX50F/250, 34=EX100F, 35=EX100F, 36=EX100F, 37=EX100F, 47=EX200F, 48=EX200F
                m_GasList.Items.Add("FLUORINE 157nm")
                m_GasList.Items.Add("ArF 193nm")
                m_GasList.Items.Add("KrF 248nm")
                m_GasList.Items.Add("XeCl 308nm")
                m_GasList.Items.Add("XeF 351nm")
                m_GasFlag = 1
                m_GasList.SelectedIndex = 0
                m_GasList.Enabled = True

            Case Else 'EXF regular
                m_GasList.Items.Add("FLUORINE 157nm")
                m_GasList.Items.Add("ArF 193nm")
                m_GasList.Items.Add("KrF 248nm")
                m_GasList.Items.Add("XeCl 308nm")
                m_GasList.Items.Add("XeF 351nm")
                m_GasList.Enabled = True
                ' Only the upper bound is checked. Flag 0 gives SelectedIndex -1, which means no
                ' selection, and leaves Setup_Command1 untouched.
                If m_GasFlag > 5 Then
                    Setup_Command1.Enabled = False
                    m_GasFlag = 0
                    m_GasList.SelectedIndex = -1
                Else
                    m_GasList.SelectedIndex = m_GasFlag - 1
                End If

        End Select
    End Sub

    ''' <summary>
    ''' The steps run in a fixed order. The device and files are read first, then the laser list is
    ''' filled before InitializeSetup selects from it, and InitializeRefill sets FillPress before
    ''' its ±50 bounds are shown.
    ''' </summary>
    Public Sub InitializeLaser()
        If LaserInitialized Then Exit Sub 'must connect to laser to initialize GUI

        ' The arrays let code address controls by index. m_pictrueBox(port, bit) has bounds 0 to 3
        ' and 0 to 7, one box per bit of four 8-bit ports.
        m_portNum = New Label() {PortNum0, PortNum1, PortNum2, PortNum3}
        m_portHex = New Label() {PortHex0, PortHex1, PortHex2, PortHex3}
        m_pictrueBox = New PictureBox(3, 7) {}
        m_pictrueBox(0, 0) = pictureBox00
        m_pictrueBox(0, 1) = pictureBox01
        m_pictrueBox(0, 2) = pictureBox02
        m_pictrueBox(0, 3) = pictureBox03
        m_pictrueBox(0, 4) = pictureBox04
        m_pictrueBox(0, 5) = pictureBox05
        m_pictrueBox(0, 6) = pictureBox06
        m_pictrueBox(0, 7) = pictureBox07
        m_pictrueBox(1, 0) = pictureBox10
        m_pictrueBox(1, 1) = pictureBox11
        m_pictrueBox(1, 2) = pictureBox12
        m_pictrueBox(1, 3) = pictureBox13
        m_pictrueBox(1, 4) = pictureBox14
        m_pictrueBox(1, 5) = pictureBox15
        m_pictrueBox(1, 6) = pictureBox16
        m_pictrueBox(1, 7) = pictureBox17
        m_pictrueBox(2, 0) = pictureBox20
        m_pictrueBox(2, 1) = pictureBox21
        m_pictrueBox(2, 2) = pictureBox22
        m_pictrueBox(2, 3) = pictureBox23
        m_pictrueBox(2, 4) = pictureBox24
        m_pictrueBox(2, 5) = pictureBox25
        m_pictrueBox(2, 6) = pictureBox26
        m_pictrueBox(2, 7) = pictureBox27
        m_pictrueBox(3, 0) = pictureBox30
        m_pictrueBox(3, 1) = pictureBox31
        m_pictrueBox(3, 2) = pictureBox32
        m_pictrueBox(3, 3) = pictureBox33
        m_pictrueBox(3, 4) = pictureBox34
        m_pictrueBox(3, 5) = pictureBox35
        m_pictrueBox(3, 6) = pictureBox36
        m_pictrueBox(3, 7) = pictureBox37

        ' The DIO panel's visibility follows the state of its menu check.
        Main_DioPanel.Visible = Menu42_DioPanel.Checked

        ' m_device is shown in the status bar only after InitialDeviceSelect has run.
        InitialDeviceSelect()
        ToolStripStatusLabel2.Text = m_device
        FilesRead()
        ' Must run before InitializeSetup, which picks the current laser's entry in Setup_List2.
        InitializeLaserList(Setup_List2)
        LaserData()  'read ini file and uncalib file
        ' Uses values loaded above, such as LaserTypeFlag, GasFlag and MaxTemp.
        InitializeSetup()
        InitializeRefill()
        InitializeCalib()
        ' The bounds are FillPress ±50, converted to text. For example, a FillPress of 2000 shows
        ' 1950 and 2050.
        Main_Text33.Text = FillPress - 50
        Main_Text36.Text = FillPress + 50

        Main_Option4.Select()
        ' The mode in use, so that its handler sets the SET slider's range from the limits above.
        If LaserMode = 0 Then Main_Option2.Checked = True Else Main_Option1.Checked = True
        If PCICard > 0 Then '0 make sure card loaded
            InitializePortState()
            ValveSet(0) '0 are off
            Pressure = PressMes()
            Temperature = TempMes()
            Pressure = PressMes() 'read again because the first reading helps set the gain on the instant ai card
            Temperature = TempMes()
            ' Called with the current time once the first sensor readings are in.
            TM_SysCheck(Date.Now)
        End If
        ' Resets the tab tracking and the visible tab to the first page.
        CurTabIndex = 0
        TabControl1.SelectedIndex = 0
        TabPage1.Focus()
        ' The flag is set only after every step above has finished, and Timer1 starts last.
        LaserInitialized = True
        Timer1.Start()
    End Sub
    ''' <summary>
    ''' Adds 56 entries grouped by model family, not by code, so a list index differs from the type
    ''' code: row 0 holds code 63. List2Max becomes the last valid index, 55.
    ''' </summary>
    Public Sub InitializeLaserList(ByRef m_LaserList As ListBox)
        m_LaserList.Items.Clear()

        m_LaserList.Items.Add(New LaserType(63, "EX5A/250"))
        m_LaserList.Items.Add(New LaserType(62, "EX5A/500"))
        m_LaserList.Items.Add(New LaserType(31, "EX5/250"))
        m_LaserList.Items.Add(New LaserType(33, "EX5/500"))
        m_LaserList.Items.Add(New LaserType(42, "EX5/750"))
        m_LaserList.Items.Add(New LaserType(58, "EX5LN/250"))
        m_LaserList.Items.Add(New LaserType(59, "EX5MOPA/500"))
        m_LaserList.Items.Add(New LaserType(60, "EX5MOPA/1000"))
        m_LaserList.Items.Add(New LaserType(50, "EX5CO2/200"))
        m_LaserList.Items.Add(New LaserType(3, "EX10/100"))
        m_LaserList.Items.Add(New LaserType(4, "EX10/200"))
        m_LaserList.Items.Add(New LaserType(5, "EX10/300"))
        m_LaserList.Items.Add(New LaserType(6, "EX10/600"))
        m_LaserList.Items.Add(New LaserType(26, "EX10/1000"))
        m_LaserList.Items.Add(New LaserType(1, "EX10F/300"))
        m_LaserList.Items.Add(New LaserType(2, "EX10F/600"))
        m_LaserList.Items.Add(New LaserType(46, "EX10BM/300"))
        m_LaserList.Items.Add(New LaserType(49, "EX10BM/600"))
        m_LaserList.Items.Add(New LaserType(43, "EX10BM/750"))
        m_LaserList.Items.Add(New LaserType(53, "EX10CO2/100"))
        m_LaserList.Items.Add(New LaserType(10, "EX50/100"))
        m_LaserList.Items.Add(New LaserType(11, "EX50/250"))
        m_LaserList.Items.Add(New LaserType(12, "EX50/500"))
        m_LaserList.Items.Add(New LaserType(13, "EX50/750"))
        m_LaserList.Items.Add(New LaserType(14, "EX50/1000"))
        m_LaserList.Items.Add(New LaserType(23, "EX50F/250"))
        m_LaserList.Items.Add(New LaserType(7, "EX50F/500"))
        m_LaserList.Items.Add(New LaserType(8, "EX50F/750"))
        m_LaserList.Items.Add(New LaserType(9, "EX50F/1000"))
        m_LaserList.Items.Add(New LaserType(25, "EX50LN/250"))
        m_LaserList.Items.Add(New LaserType(22, "EX50LN/750"))
        m_LaserList.Items.Add(New LaserType(61, "EX50MOPA/1000"))
        m_LaserList.Items.Add(New LaserType(27, "EX100/60"))
        m_LaserList.Items.Add(New LaserType(28, "EX100/125"))
        m_LaserList.Items.Add(New LaserType(29, "EX100/250"))
        m_LaserList.Items.Add(New LaserType(17, "EX100/500"))
        m_LaserList.Items.Add(New LaserType(18, "EX100/750"))
        m_LaserList.Items.Add(New LaserType(19, "EX100/1000"))
        m_LaserList.Items.Add(New LaserType(34, "EX100F/250"))
        m_LaserList.Items.Add(New LaserType(35, "EX100F/500"))
        m_LaserList.Items.Add(New LaserType(36, "EX100F/750"))
        m_LaserList.Items.Add(New LaserType(37, "EX100F/1000"))
        m_LaserList.Items.Add(New LaserType(38, "EX100HF/60"))
        m_LaserList.Items.Add(New LaserType(39, "EX100HF/125"))
        m_LaserList.Items.Add(New LaserType(40, "EX100HF/250"))
        m_LaserList.Items.Add(New LaserType(41, "EX100HF/500"))
        m_LaserList.Items.Add(New LaserType(54, "EX100LN/500"))
        m_LaserList.Items.Add(New LaserType(57, "EX100CO2/60"))
        m_LaserList.Items.Add(New LaserType(51, "EX200/60"))
        m_LaserList.Items.Add(New LaserType(52, "EX200/125"))
        m_LaserList.Items.Add(New LaserType(47, "EX200F/60"))
        m_LaserList.Items.Add(New LaserType(48, "EX200F/125"))
        m_LaserList.Items.Add(New LaserType(44, "EX350/20"))
        m_LaserList.Items.Add(New LaserType(45, "EX350/50"))
        m_LaserList.Items.Add(New LaserType(55, "EX350CO2/10"))
        m_LaserList.Items.Add(New LaserType(56, "CO2/1000"))
        List2Max = m_LaserList.Items.Count - 1
    End Sub

    ''' <summary>
    ''' The four calibration voltages step upward from HiVoltMin. For a Min of 20 and a Max of 26
    ''' they are 21, 22, 23 and 24. For a Max of 24 they are 20.5, 21.5, 22.5 and 23.5. Otherwise
    ''' they are 20, 21, 22 and 23.
    ''' </summary>
    Public Sub InitializeCalib()
        Calib_Text0.Text = EcalFactor.ToString()
        Calib_Text9.Text = EoffSet.ToString
        If HiVoltMin + 4.5 < HiVoltMax Then
            Calib_Text10.Text = HiVoltMin + 1
            Calib_Text11.Text = HiVoltMin + 2
            Calib_Text12.Text = HiVoltMin + 3
            Calib_Text13.Text = HiVoltMin + 4
        ElseIf HiVoltMin + 3.5 < HiVoltMax Then
            Calib_Text10.Text = HiVoltMin + 0.5
            Calib_Text11.Text = HiVoltMin + 1.5
            Calib_Text12.Text = HiVoltMin + 2.5
            Calib_Text13.Text = HiVoltMin + 3.5
        Else
            Calib_Text10.Text = HiVoltMin
            Calib_Text11.Text = HiVoltMin + 1
            Calib_Text12.Text = HiVoltMin + 2
            Calib_Text13.Text = HiVoltMin + 3
        End If

    End Sub

    ''' <summary>
    ''' Pump times in seconds depend on LaserTypeFlag, defaulting to 90 s partial and 360 s total.
    ''' The refill page is then reset to a full refill, with its action buttons disabled and its
    ''' progress shapes and fields hidden.
    ''' </summary>
    Public Sub InitializeRefill()

        Select Case LaserTypeFlag
            Case 44, 45
                PartialPumpTime = 120 'sec
            Case 53, 57
                PartialPumpTime = 180
            Case 55
                PartialPumpTime = 150
            Case Else
                PartialPumpTime = 90 'sec
        End Select

        ' Code 15 appears only in this table. It does not appear in InitializeLaserList.
        Select Case LaserTypeFlag
            Case 31, 33, 42, 58, 62, 63
                TotalPumpTime = 90 'sec
            Case 15
                TotalPumpTime = 500 'sec
            Case Else
                TotalPumpTime = 360 'sec
        End Select

        Refil_Text2.BackColor = Cyan
        Refil_Option4.Checked = True 'full refill
        Refil_Option6.Enabled = False
        Timer2.Stop()
        Refil_Command2.Enabled = False
        Refil_Command3.Enabled = False
        Refil_Command4.Enabled = False
        Refil_Command7.Enabled = False
        Refil_Command6.Enabled = False
        Refil_Shape1.Hide()
        Refil_Shape2.Hide()
        Refil_Shape3.Hide()
        Refil_Shape4.Hide()
        Refil_Text7.Hide()
        Refil_Text6.Hide()
        Refil_Text8.Hide()
        Refil_Label4.Hide()
        Refil_Frame2.Hide()
        ' Runs after the pump times are set. InitializeLaser reads FillPress right after this Sub
        ' returns.
        SetFillPress()
        Refil_Option3.Select()
    End Sub

    ''' <summary>
    ''' Copies the live settings into the New fields, then sets the setup page's list selections and
    ''' option buttons from the live values.
    ''' </summary>
    Public Sub InitializeSetup()
        Setup_Text5.Text = MaxTemp.ToString()
        InterStateNew = InterState
        EnergyMonitorNew = EnergyMonitor
        VoltsJouleNew = VoltsJoule
        F2IndustNew = F2Indust
        LaserTypeFlagNew = LaserTypeFlag
        GasFlagNew = GasFlag
        ' Setup_List2 is ordered by family, so the row is found through GetList2Index rather than
        ' by using the code as an index.
        Setup_List2.SelectedIndex = GetList2Index(LaserTypeFlag)
        ' GasFlag is passed ByRef and may be changed here, for example to 0, 1, 2, 6 or 7.
        ' GasFlagNew was copied before this call, so it keeps the value from before any such
        ' change.
        InitializeGasList(LaserTypeFlag, GasFlag, Setup_List1)


        Setup_Frame1.Hide()
        Setup_Frame6.Hide()
        Setup_Frame7.Hide()
        Setup_Check1.Hide()
        Setup_Option1.Checked = True
        ' A zero F2Indust selects Option6 and Option7. Any other value selects Option5 and leaves
        ' Option7 as it was.
        If F2Indust = 0 Then 'standard industrial warranty
            Setup_Option6.Checked = True
            Setup_Option5.Checked = False
            Setup_Option7.Checked = True
        Else
            Setup_Option6.Checked = False
            Setup_Option5.Checked = True
        End If
        Setup_Frame2.Hide()
        ' An InterState of 0 selects Option3, and any other value selects Option4.
        If InterState = 0 Then
            Setup_Option3.Checked = True 'laser off
        Else
            Setup_Option4.Checked = True
        End If
        Setup_Command6.Text = "Zero Pulses Since Last Fill"
        Setup_Command6.Enabled = True
        Setup_Command7.Text = "Zero Pulses All Counters"
    End Sub

#End Region

End Class
