Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class ExLaserForm
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExLaserForm))
        Me.imageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.InstantDoCtrl1 = New Automation.BDaq.InstantDoCtrl(Me.components)
        Me.InstantAoCtrl1 = New Automation.BDaq.InstantAoCtrl(Me.components)
        Me.InstantDiCtrl1 = New Automation.BDaq.InstantDiCtrl(Me.components)
        Me.InstantAiCtrl1 = New Automation.BDaq.InstantAiCtrl(Me.components)
        Me.FreqMeterCtrl1 = New Automation.BDaq.FreqMeterCtrl(Me.components)
        Me.EventCounterCtrl1 = New Automation.BDaq.EventCounterCtrl(Me.components)
        Me.TimerPulseCtrl1 = New Automation.BDaq.TimerPulseCtrl(Me.components)
        Me.Menu4_Setup = New System.Windows.Forms.MenuItem
        Me.Menu40_Setup = New System.Windows.Forms.MenuItem
        Me.Menu41_EvMonitor = New System.Windows.Forms.MenuItem
        Me.Menu42_DioPanel = New System.Windows.Forms.MenuItem
        Me.GAbar1 = New System.Windows.Forms.MenuItem
        Me.Menu43_LowCPU = New System.Windows.Forms.MenuItem
        Me.Menu44_1711CT = New System.Windows.Forms.MenuItem
        Me.Menu46_MotorAuto = New System.Windows.Forms.MenuItem
        Me.Menu47_VisualStyle = New System.Windows.Forms.MenuItem
        Me.Menu48_EnhancedTest = New System.Windows.Forms.MenuItem
        Me.Menu49_EnhancedMode = New System.Windows.Forms.MenuItem
        Me.Menu45_Blower = New System.Windows.Forms.MenuItem
        Me.Menu45_15min = New System.Windows.Forms.MenuItem
        Me.Menu45_30min = New System.Windows.Forms.MenuItem
        Me.Menu45_45min = New System.Windows.Forms.MenuItem
        Me.Menu45_1hour = New System.Windows.Forms.MenuItem
        Me.Menu45_Never = New System.Windows.Forms.MenuItem
        Me.Menu45_Bar = New System.Windows.Forms.MenuItem
        Me.Menu45_Custom = New System.Windows.Forms.MenuItem
        Me.Menu410_SleepMode = New System.Windows.Forms.MenuItem
        Me.Menu410_05min = New System.Windows.Forms.MenuItem
        Me.Menu410_10min = New System.Windows.Forms.MenuItem
        Me.Menu410_20min = New System.Windows.Forms.MenuItem
        Me.Menu410_30min = New System.Windows.Forms.MenuItem
        Me.Menu410_1hour = New System.Windows.Forms.MenuItem
        Me.Menu410_2hour = New System.Windows.Forms.MenuItem
        Me.Menu410_Never = New System.Windows.Forms.MenuItem
        Me.Menu410_Bar = New System.Windows.Forms.MenuItem
        Me.Menu410_Custom = New System.Windows.Forms.MenuItem
        Me.Menu411_PressGauge = New System.Windows.Forms.MenuItem
        Me.Menu411_PressOld = New System.Windows.Forms.MenuItem
        Me.Menu411_PressNew = New System.Windows.Forms.MenuItem
        Me.Menu31_Pump = New System.Windows.Forms.MenuItem
        Me.Menu3_Gas = New System.Windows.Forms.MenuItem
        Me.Menu30_Fill = New System.Windows.Forms.MenuItem
        Me.Menu6_About = New System.Windows.Forms.MenuItem
        Me.Menu1_File = New System.Windows.Forms.MenuItem
        Me.Menu10_Print = New System.Windows.Forms.MenuItem
        Me.Menu11_Advance = New System.Windows.Forms.MenuItem
        Me.Menu12_Refill = New System.Windows.Forms.MenuItem
        Me.Menu13_Exit = New System.Windows.Forms.MenuItem
        Me.Menu5_Help = New System.Windows.Forms.MenuItem
        Me.Menu20_Auto = New System.Windows.Forms.MenuItem
        Me.Menu2_Calib = New System.Windows.Forms.MenuItem
        Me.Menu21_Manu = New System.Windows.Forms.MenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Advan_Command35 = New System.Windows.Forms.Button
        Me.Advan_Command25 = New System.Windows.Forms.Button
        Me.Advan_Command31 = New System.Windows.Forms.Button
        Me.Advan_Command46 = New System.Windows.Forms.Button
        Me.Advan_Command24 = New System.Windows.Forms.Button
        Me.Advan_Command41 = New System.Windows.Forms.Button
        Me.Advan_Command42 = New System.Windows.Forms.Button
        Me.Advan_Command19 = New System.Windows.Forms.Button
        Me.Advan_Command17 = New System.Windows.Forms.Button
        Me.Advan_Command11 = New System.Windows.Forms.Button
        Me.Advan_Command18 = New System.Windows.Forms.Button
        Me.Refil_Command7 = New System.Windows.Forms.Button
        Me.Refil_Option4 = New System.Windows.Forms.RadioButton
        Me.Refil_Option5 = New System.Windows.Forms.RadioButton
        Me.Calib_Command2 = New System.Windows.Forms.Button
        Me.Main_CmdMvDn = New System.Windows.Forms.Button
        Me.Main_CmdMvUp = New System.Windows.Forms.Button
        Me.Advan_Command6 = New System.Windows.Forms.Button
        Me.Advan_Command8 = New System.Windows.Forms.Button
        Me.Advan_Command10 = New System.Windows.Forms.Button
        Me.Main_Slider2 = New System.Windows.Forms.TrackBar
        Me.Advan_CmdMvDn = New System.Windows.Forms.Button
        Me.Advan_CmdMvUp = New System.Windows.Forms.Button
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Main_Label39 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Advan_Shape13 = New System.Windows.Forms.Label
        Me.Advan_Shape12 = New System.Windows.Forms.Label
        Me.Advan_Frame12 = New System.Windows.Forms.GroupBox
        Me.Advan_TextCtrlV = New System.Windows.Forms.TextBox
        Me.Advan_LabelCtrlV = New System.Windows.Forms.Label
        Me.Advan_LabelMvFrq = New System.Windows.Forms.Label
        Me.Advan_Slider2 = New System.Windows.Forms.TrackBar
        Me.Advan_CmdMvStop = New System.Windows.Forms.Button
        Me.Advan_CmdMvStart = New System.Windows.Forms.Button
        Me.Advan_Text24V = New System.Windows.Forms.TextBox
        Me.Advan_TextRPM = New System.Windows.Forms.TextBox
        Me.Advan_LabelRPM = New System.Windows.Forms.Label
        Me.Advan_Label24V = New System.Windows.Forms.Label
        Me.Advan_Text5 = New System.Windows.Forms.TextBox
        Me.Advan_Command9 = New System.Windows.Forms.Button
        Me.Advan_Frame10 = New System.Windows.Forms.GroupBox
        Me.Advan_Command36 = New System.Windows.Forms.Button
        Me.Advan_Command16 = New System.Windows.Forms.Button
        Me.Advan_Frame2 = New System.Windows.Forms.GroupBox
        Me.Advan_Command13 = New System.Windows.Forms.Button
        Me.Advan_Command53 = New System.Windows.Forms.Button
        Me.Advan_Command54 = New System.Windows.Forms.Button
        Me.Advan_Command52 = New System.Windows.Forms.Button
        Me.Advan_Command51 = New System.Windows.Forms.Button
        Me.Advan_Command50 = New System.Windows.Forms.Button
        Me.Advan_Shape15 = New System.Windows.Forms.Label
        Me.Advan_Command7 = New System.Windows.Forms.Button
        Me.Advan_Command48 = New System.Windows.Forms.Button
        Me.Advan_Command47 = New System.Windows.Forms.Button
        Me.Advan_Text9 = New System.Windows.Forms.TextBox
        Me.Advan_Text8 = New System.Windows.Forms.TextBox
        Me.Advan_Text7 = New System.Windows.Forms.TextBox
        Me.Advan_Text4 = New System.Windows.Forms.TextBox
        Me.Advan_Text3 = New System.Windows.Forms.TextBox
        Me.Advan_Text2 = New System.Windows.Forms.TextBox
        Me.Advan_Text1 = New System.Windows.Forms.TextBox
        Me.Advan_Command20 = New System.Windows.Forms.Button
        Me.Advan_Command12 = New System.Windows.Forms.Button
        Me.Advan_Frame1 = New System.Windows.Forms.GroupBox
        Me.Advan_Option1 = New System.Windows.Forms.RadioButton
        Me.Advan_Option2 = New System.Windows.Forms.RadioButton
        Me.Advan_Option3 = New System.Windows.Forms.RadioButton
        Me.Advan_Command30 = New System.Windows.Forms.Button
        Me.Advan_Command29 = New System.Windows.Forms.Button
        Me.Advan_Command3 = New System.Windows.Forms.Button
        Me.Advan_Command2 = New System.Windows.Forms.Button
        Me.Advan_Shape20 = New System.Windows.Forms.Label
        Me.Advan_Label9 = New System.Windows.Forms.Label
        Me.Advan_Label8 = New System.Windows.Forms.Label
        Me.Advan_Shape11 = New System.Windows.Forms.Label
        Me.Advan_Label6 = New System.Windows.Forms.Label
        Me.Advan_Label5 = New System.Windows.Forms.Label
        Me.Advan_Label4 = New System.Windows.Forms.Label
        Me.Advan_Label3 = New System.Windows.Forms.Label
        Me.Advan_Label2 = New System.Windows.Forms.Label
        Me.Advan_Command4 = New System.Windows.Forms.Button
        Me.Advan_Command43 = New System.Windows.Forms.Button
        Me.Advan_ChkTestMode = New System.Windows.Forms.CheckBox
        Me.Advan_Frame11 = New System.Windows.Forms.GroupBox
        Me.Advan_Command1 = New System.Windows.Forms.Button
        Me.Advan_Command22 = New System.Windows.Forms.Button
        Me.Advan_Shape17 = New System.Windows.Forms.Label
        Me.Advan_Frame9 = New System.Windows.Forms.GroupBox
        Me.Advan_Command28 = New System.Windows.Forms.Button
        Me.Advan_Command27 = New System.Windows.Forms.Button
        Me.Advan_Command15 = New System.Windows.Forms.Button
        Me.Advan_Shape5 = New System.Windows.Forms.Label
        Me.Advan_Frame8 = New System.Windows.Forms.GroupBox
        Me.Advan_Command14 = New System.Windows.Forms.Button
        Me.Advan_Shape8 = New System.Windows.Forms.Label
        Me.Advan_Frame7 = New System.Windows.Forms.GroupBox
        Me.Advan_Command38 = New System.Windows.Forms.Button
        Me.Advan_Command37 = New System.Windows.Forms.Button
        Me.Advan_Shape14 = New System.Windows.Forms.Label
        Me.Advan_Frame5 = New System.Windows.Forms.GroupBox
        Me.Advan_Command33 = New System.Windows.Forms.Button
        Me.Advan_Text6 = New System.Windows.Forms.TextBox
        Me.Advan_Command40 = New System.Windows.Forms.Button
        Me.Advan_Shape3 = New System.Windows.Forms.Label
        Me.Advan_Label7 = New System.Windows.Forms.Label
        Me.Advan_Frame4 = New System.Windows.Forms.GroupBox
        Me.Advan_Text10 = New System.Windows.Forms.TextBox
        Me.Advan_Command49 = New System.Windows.Forms.Button
        Me.Advan_Command32 = New System.Windows.Forms.Button
        Me.Advan_Shape1 = New System.Windows.Forms.Label
        Me.Advan_Label10 = New System.Windows.Forms.Label
        Me.Advan_Frame6 = New System.Windows.Forms.GroupBox
        Me.Advan_Command39 = New System.Windows.Forms.Button
        Me.Advan_Shape4 = New System.Windows.Forms.Label
        Me.Advan_Label1 = New System.Windows.Forms.Label
        Me.Advan_Frame3 = New System.Windows.Forms.GroupBox
        Me.Advan_Command5 = New System.Windows.Forms.Button
        Me.Advan_Shape2 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Setup_Frame2 = New System.Windows.Forms.GroupBox
        Me.Setup_Text4 = New System.Windows.Forms.TextBox
        Me.Setup_Command3 = New System.Windows.Forms.Button
        Me.Setup_Text2 = New System.Windows.Forms.TextBox
        Me.Setup_Label6 = New System.Windows.Forms.Label
        Me.Setup_Label5 = New System.Windows.Forms.Label
        Me.Setup_Frame1 = New System.Windows.Forms.GroupBox
        Me.Setup_Text3 = New System.Windows.Forms.TextBox
        Me.Setup_Command2 = New System.Windows.Forms.Button
        Me.Setup_Text1 = New System.Windows.Forms.TextBox
        Me.Setup_Label4 = New System.Windows.Forms.Label
        Me.Setup_Label3 = New System.Windows.Forms.Label
        Me.Setup_Frame8 = New System.Windows.Forms.GroupBox
        Me.Setup_Command7 = New System.Windows.Forms.Button
        Me.Setup_Command6 = New System.Windows.Forms.Button
        Me.Setup_Frame7 = New System.Windows.Forms.GroupBox
        Me.Setup_Command5 = New System.Windows.Forms.Button
        Me.Setup_Option8 = New System.Windows.Forms.RadioButton
        Me.Setup_Option7 = New System.Windows.Forms.RadioButton
        Me.Setup_Frame5 = New System.Windows.Forms.GroupBox
        Me.Setup_Option4 = New System.Windows.Forms.RadioButton
        Me.Setup_Option3 = New System.Windows.Forms.RadioButton
        Me.Setup_Back = New System.Windows.Forms.Button
        Me.Setup_Frame6 = New System.Windows.Forms.GroupBox
        Me.Setup_Option6 = New System.Windows.Forms.RadioButton
        Me.Setup_Option5 = New System.Windows.Forms.RadioButton
        Me.Setup_Frame4 = New System.Windows.Forms.GroupBox
        Me.Setup_Check1 = New System.Windows.Forms.CheckBox
        Me.Setup_Option2 = New System.Windows.Forms.RadioButton
        Me.Setup_Option1 = New System.Windows.Forms.RadioButton
        Me.Setup_Frame3 = New System.Windows.Forms.GroupBox
        Me.Setup_Text5 = New System.Windows.Forms.TextBox
        Me.Setup_Label7 = New System.Windows.Forms.Label
        Me.Setup_List2 = New System.Windows.Forms.ListBox
        Me.Setup_List1 = New System.Windows.Forms.ListBox
        Me.Setup_Command1 = New System.Windows.Forms.Button
        Me.Setup_Label2 = New System.Windows.Forms.Label
        Me.Setup_Label1 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Refil_Text3 = New System.Windows.Forms.Label
        Me.Refil_Command4 = New System.Windows.Forms.Button
        Me.Refil_Command3 = New System.Windows.Forms.Button
        Me.Refil_Command2 = New System.Windows.Forms.Button
        Me.Refil_Text2 = New System.Windows.Forms.TextBox
        Me.Refil_Text1 = New System.Windows.Forms.TextBox
        Me.Refil_Text9 = New System.Windows.Forms.TextBox
        Me.Refil_Text8 = New System.Windows.Forms.TextBox
        Me.Refil_Text6 = New System.Windows.Forms.TextBox
        Me.Refil_Text7 = New System.Windows.Forms.TextBox
        Me.Refil_Text5 = New System.Windows.Forms.TextBox
        Me.Refil_Text4 = New System.Windows.Forms.TextBox
        Me.Refil_Command1 = New System.Windows.Forms.Button
        Me.Refil_Label5 = New System.Windows.Forms.Label
        Me.Refil_Label4 = New System.Windows.Forms.Label
        Me.Refil_Shape4 = New System.Windows.Forms.Label
        Me.Refil_Shape3 = New System.Windows.Forms.Label
        Me.Refil_Shape2 = New System.Windows.Forms.Label
        Me.Refil_Shape1 = New System.Windows.Forms.Label
        Me.Refil_Label3 = New System.Windows.Forms.Label
        Me.Refil_Label2 = New System.Windows.Forms.Label
        Me.Refil_Command8 = New System.Windows.Forms.Button
        Me.Refil_Frame2 = New System.Windows.Forms.GroupBox
        Me.Refil_Option6 = New System.Windows.Forms.RadioButton
        Me.Refil_Command6 = New System.Windows.Forms.Button
        Me.Refil_Command5 = New System.Windows.Forms.Button
        Me.Refil_Frame1 = New System.Windows.Forms.GroupBox
        Me.Refil_Option3 = New System.Windows.Forms.RadioButton
        Me.Refil_Option2 = New System.Windows.Forms.RadioButton
        Me.Refil_Option1 = New System.Windows.Forms.RadioButton
        Me.Refil_Label1 = New System.Windows.Forms.Label
        Me.Refil_ProgressBar1 = New MyVerticalProgessBar
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Calib_Text2_3 = New System.Windows.Forms.TextBox
        Me.Calib_Text2_2 = New System.Windows.Forms.TextBox
        Me.Calib_Text2_1 = New System.Windows.Forms.TextBox
        Me.Calib_Text1_3 = New System.Windows.Forms.TextBox
        Me.Calib_Text1_2 = New System.Windows.Forms.TextBox
        Me.Calib_Text1_1 = New System.Windows.Forms.TextBox
        Me.Calib_Text14 = New System.Windows.Forms.TextBox
        Me.Calib_Text13 = New System.Windows.Forms.TextBox
        Me.Calib_Text12 = New System.Windows.Forms.TextBox
        Me.Calib_Text11 = New System.Windows.Forms.TextBox
        Me.Calib_Text10 = New System.Windows.Forms.TextBox
        Me.Calib_Text9 = New System.Windows.Forms.TextBox
        Me.Calib_Text0 = New System.Windows.Forms.TextBox
        Me.Calib_Text2_0 = New System.Windows.Forms.TextBox
        Me.Calib_Text1_0 = New System.Windows.Forms.TextBox
        Me.Calib_Command10 = New System.Windows.Forms.Button
        Me.Calib_Command9 = New System.Windows.Forms.Button
        Me.Calib_Command8 = New System.Windows.Forms.Button
        Me.Calib_Command7 = New System.Windows.Forms.Button
        Me.Calib_Command6 = New System.Windows.Forms.Button
        Me.Calib_Command5 = New System.Windows.Forms.Button
        Me.Calib_Command4 = New System.Windows.Forms.Button
        Me.Calib_Command3 = New System.Windows.Forms.Button
        Me.Calib_Command1 = New System.Windows.Forms.Button
        Me.Calib_Label11 = New System.Windows.Forms.Label
        Me.Calib_Label10 = New System.Windows.Forms.Label
        Me.Calib_Label9 = New System.Windows.Forms.Label
        Me.Calib_Label8 = New System.Windows.Forms.Label
        Me.Calib_Label7 = New System.Windows.Forms.Label
        Me.Calib_Label6 = New System.Windows.Forms.Label
        Me.Calib_Label5 = New System.Windows.Forms.Label
        Me.Calib_Label4 = New System.Windows.Forms.Label
        Me.Calib_Label3 = New System.Windows.Forms.Label
        Me.Calib_Label2 = New System.Windows.Forms.Label
        Me.Calib_Label1 = New System.Windows.Forms.Label
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Main_Cmd6SetRep = New System.Windows.Forms.Button
        Me.Main_Label35 = New System.Windows.Forms.Label
        Me.Main_Frame1 = New System.Windows.Forms.GroupBox
        Me.Main_Option2 = New System.Windows.Forms.RadioButton
        Me.Main_Option1 = New System.Windows.Forms.RadioButton
        Me.Main_CmdSleep = New System.Windows.Forms.Button
        Me.Main_Text35 = New System.Windows.Forms.TextBox
        Me.Main_Frame12 = New System.Windows.Forms.GroupBox
        Me.Main_CmdMvSet = New System.Windows.Forms.Button
        Me.Main_CmdMvSave = New System.Windows.Forms.Button
        Me.Main_TextCtrlV = New System.Windows.Forms.TextBox
        Me.Main_LabelCtrlV = New System.Windows.Forms.Label
        Me.Main_Text24V = New System.Windows.Forms.TextBox
        Me.Main_TextRPM = New System.Windows.Forms.TextBox
        Me.Main_LabelRPM = New System.Windows.Forms.Label
        Me.Main_Label24V = New System.Windows.Forms.Label
        Me.Main_Frame9 = New System.Windows.Forms.GroupBox
        Me.Main_TextEvTest = New System.Windows.Forms.TextBox
        Me.Main_Cmd24EvTest = New System.Windows.Forms.Button
        Me.Main_LabelTimeNum = New System.Windows.Forms.Label
        Me.Main_LabelEmin = New System.Windows.Forms.Label
        Me.Main_LabelEmax = New System.Windows.Forms.Label
        Me.Main_EvCancel = New System.Windows.Forms.Button
        Me.Main_EvReset = New System.Windows.Forms.Button
        Me.Main_ChkEvMonitor = New System.Windows.Forms.CheckBox
        Me.Main_LabelY2HV = New System.Windows.Forms.Label
        Me.Main_LabelY1E = New System.Windows.Forms.Label
        Me.Main_LabelY2 = New System.Windows.Forms.Label
        Me.Main_LabelY1 = New System.Windows.Forms.Label
        Me.Main_TextY1min = New System.Windows.Forms.TextBox
        Me.Main_TextY1max = New System.Windows.Forms.TextBox
        Me.Main_TextY2min = New System.Windows.Forms.TextBox
        Me.Main_TextY2max = New System.Windows.Forms.TextBox
        Me.PictureEV = New System.Windows.Forms.PictureBox
        Me.Main_Text4 = New System.Windows.Forms.TextBox
        Me.Main_Label36 = New System.Windows.Forms.Label
        Me.Main_Shape11 = New System.Windows.Forms.Label
        Me.Main_ProgressBar8 = New MyVerticalProgessBar
        Me.Main_Label44 = New System.Windows.Forms.Label
        Me.Main_Label45 = New System.Windows.Forms.Label
        Me.Main_Frame10 = New System.Windows.Forms.GroupBox
        Me.Main_Text32 = New System.Windows.Forms.TextBox
        Me.Main_Text44 = New System.Windows.Forms.TextBox
        Me.Main_Text43 = New System.Windows.Forms.TextBox
        Me.Main_Label37 = New System.Windows.Forms.Label
        Me.Main_Label53 = New System.Windows.Forms.Label
        Me.Main_Label54 = New System.Windows.Forms.Label
        Me.Main_LabelHVmin = New System.Windows.Forms.TextBox
        Me.Main_LabelHVmax = New System.Windows.Forms.TextBox
        Me.Main_LabelHV = New System.Windows.Forms.Label
        Me.Main_ProgressBarHV = New MyVerticalProgessBar
        Me.Main_Frame6 = New System.Windows.Forms.GroupBox
        Me.Main_Cmd23SealOff = New System.Windows.Forms.Button
        Me.Main_Cmd22FlowGas = New System.Windows.Forms.Button
        Me.Main_Shape7 = New System.Windows.Forms.Label
        Me.Main_Shape6 = New System.Windows.Forms.Label
        Me.Main_ProgressBar4 = New MyVerticalProgessBar
        Me.Main_ProgressBar5 = New MyVerticalProgessBar
        Me.Main_ProgressBar7 = New MyVerticalProgessBar
        Me.Main_ProgressBar2 = New MyVerticalProgessBar
        Me.Main_ProgressBar3 = New MyVerticalProgessBar
        Me.Main_Label1 = New System.Windows.Forms.Label
        Me.Main_Label3 = New System.Windows.Forms.Label
        Me.Main_Label5 = New System.Windows.Forms.Label
        Me.Main_Text3 = New System.Windows.Forms.TextBox
        Me.Main_Text1 = New System.Windows.Forms.TextBox
        Me.Main_Text5 = New System.Windows.Forms.TextBox
        Me.Main_Text20 = New System.Windows.Forms.TextBox
        Me.Main_Text19 = New System.Windows.Forms.TextBox
        Me.Main_Text25 = New System.Windows.Forms.TextBox
        Me.Main_Text15 = New System.Windows.Forms.TextBox
        Me.Main_Text14 = New System.Windows.Forms.TextBox
        Me.Main_Text26 = New System.Windows.Forms.TextBox
        Me.Main_Text13 = New System.Windows.Forms.TextBox
        Me.Main_Text12 = New System.Windows.Forms.TextBox
        Me.Main_Text9 = New System.Windows.Forms.TextBox
        Me.Main_Text11 = New System.Windows.Forms.TextBox
        Me.Main_Text16 = New System.Windows.Forms.TextBox
        Me.Main_Text10 = New System.Windows.Forms.TextBox
        Me.Main_Text21 = New System.Windows.Forms.TextBox
        Me.Main_Text6 = New System.Windows.Forms.TextBox
        Me.Main_Text34 = New System.Windows.Forms.TextBox
        Me.Main_Text7 = New System.Windows.Forms.TextBox
        Me.Main_Text2 = New System.Windows.Forms.TextBox
        Me.Main_Label6 = New System.Windows.Forms.Label
        Me.Main_Frame5 = New System.Windows.Forms.GroupBox
        Me.Main_Text36 = New System.Windows.Forms.TextBox
        Me.Main_Text33 = New System.Windows.Forms.TextBox
        Me.Main_Text31 = New System.Windows.Forms.TextBox
        Me.Main_Text30 = New System.Windows.Forms.TextBox
        Me.Main_Cmd21SetPGR = New System.Windows.Forms.Button
        Me.Main_Option8 = New System.Windows.Forms.RadioButton
        Me.Main_Option3 = New System.Windows.Forms.RadioButton
        Me.Main_Label41 = New System.Windows.Forms.Label
        Me.Main_Label38 = New System.Windows.Forms.Label
        Me.Main_Label8 = New System.Windows.Forms.Label
        Me.Main_Label9 = New System.Windows.Forms.Label
        Me.Main_Frame4 = New System.Windows.Forms.GroupBox
        Me.Main_Text28 = New System.Windows.Forms.TextBox
        Me.Main_Text29 = New System.Windows.Forms.TextBox
        Me.Main_Cmd19SetInject = New System.Windows.Forms.Button
        Me.Main_Option7 = New System.Windows.Forms.RadioButton
        Me.Main_Option6 = New System.Windows.Forms.RadioButton
        Me.Main_Label12 = New System.Windows.Forms.Label
        Me.Main_Label13 = New System.Windows.Forms.Label
        Me.Main_Label10 = New System.Windows.Forms.Label
        Me.Main_Label16 = New System.Windows.Forms.Label
        Me.Main_Label18 = New System.Windows.Forms.Label
        Me.Main_Label20 = New System.Windows.Forms.Label
        Me.Main_Label23 = New System.Windows.Forms.Label
        Me.Main_Shape1 = New System.Windows.Forms.Label
        Me.Main_Label24 = New System.Windows.Forms.Label
        Me.Main_Label27 = New System.Windows.Forms.Label
        Me.Main_Shape2 = New System.Windows.Forms.Label
        Me.Main_Shape3 = New System.Windows.Forms.Label
        Me.Main_Label28 = New System.Windows.Forms.Label
        Me.Main_Cmd14StartExt = New System.Windows.Forms.Button
        Me.Main_Label29 = New System.Windows.Forms.Label
        Me.Main_Cmd12Test = New System.Windows.Forms.Button
        Me.Main_Shape5 = New System.Windows.Forms.Label
        Me.Main_Cmd11Pass = New System.Windows.Forms.Button
        Me.Main_Cmd9Cycle = New System.Windows.Forms.Button
        Me.Main_Cmd8Advan = New System.Windows.Forms.Button
        Me.Main_Shape4 = New System.Windows.Forms.Label
        Me.Main_Cmd5Refill = New System.Windows.Forms.Button
        Me.Main_Cmd4Exit = New System.Windows.Forms.Button
        Me.Main_Cmd7MaxPulse = New System.Windows.Forms.Button
        Me.Main_Cmd3Calib = New System.Windows.Forms.Button
        Me.Main_Cmd2Start = New System.Windows.Forms.Button
        Me.Main_Frame2 = New System.Windows.Forms.GroupBox
        Me.Main_Option5 = New System.Windows.Forms.RadioButton
        Me.Main_Option4 = New System.Windows.Forms.RadioButton
        Me.Main_Slider1 = New System.Windows.Forms.TrackBar
        Me.Main_Cmd1Stop = New System.Windows.Forms.Button
        Me.Main_Cmd13Continu = New System.Windows.Forms.Button
        Me.Main_Shape8 = New System.Windows.Forms.Label
        Me.Main_Frame3 = New System.Windows.Forms.GroupBox
        Me.Main_Cmd18Restart = New System.Windows.Forms.Button
        Me.Main_Cmd17Stop = New System.Windows.Forms.Button
        Me.Main_Cmd16Pause = New System.Windows.Forms.Button
        Me.Main_Shape9 = New System.Windows.Forms.Label
        Me.Main_Label4 = New System.Windows.Forms.Label
        Me.Main_Label21 = New System.Windows.Forms.Label
        Me.Main_Shape10 = New System.Windows.Forms.Label
        Me.Main_Label22 = New System.Windows.Forms.Label
        Me.Main_Label34 = New System.Windows.Forms.Label
        Me.Main_Label25 = New System.Windows.Forms.Label
        Me.Main_Label2 = New System.Windows.Forms.Label
        Me.Main_Label14 = New System.Windows.Forms.Label
        Me.Main_Label15 = New System.Windows.Forms.Label
        Me.Main_Label17 = New System.Windows.Forms.Label
        Me.Main_Label19 = New System.Windows.Forms.Label
        Me.Main_Label11 = New System.Windows.Forms.Label
        Me.Main_Frame7 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Main_TextSampleNum = New System.Windows.Forms.TextBox
        Me.Main_ProgressBar9 = New System.Windows.Forms.ProgressBar
        Me.Main_Text27 = New System.Windows.Forms.TextBox
        Me.Main_Text22 = New System.Windows.Forms.TextBox
        Me.Main_Text23 = New System.Windows.Forms.TextBox
        Me.Main_Text24 = New System.Windows.Forms.TextBox
        Me.Main_Label30 = New System.Windows.Forms.Label
        Me.Main_Label33 = New System.Windows.Forms.Label
        Me.Main_Label32 = New System.Windows.Forms.Label
        Me.Main_Label31 = New System.Windows.Forms.Label
        Me.Main_Cmd20Reset = New System.Windows.Forms.Button
        Me.Main_Frame8 = New System.Windows.Forms.GroupBox
        Me.Main_ProgressBar6 = New MyVerticalProgessBar
        Me.Main_Text18 = New System.Windows.Forms.TextBox
        Me.Main_Text17 = New System.Windows.Forms.TextBox
        Me.Main_Cmd10CycleOff = New System.Windows.Forms.Button
        Me.Main_Label26 = New System.Windows.Forms.Label
        Me.Main_Label7 = New System.Windows.Forms.Label
        Me.Main_DioPanel = New System.Windows.Forms.Panel
        Me.Main_Label42 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.groupBox7 = New System.Windows.Forms.GroupBox
        Me.pictureBox30 = New System.Windows.Forms.PictureBox
        Me.pictureBox31 = New System.Windows.Forms.PictureBox
        Me.pictureBox33 = New System.Windows.Forms.PictureBox
        Me.pictureBox32 = New System.Windows.Forms.PictureBox
        Me.PortHex3 = New System.Windows.Forms.Label
        Me.groupBox8 = New System.Windows.Forms.GroupBox
        Me.pictureBox34 = New System.Windows.Forms.PictureBox
        Me.pictureBox35 = New System.Windows.Forms.PictureBox
        Me.pictureBox37 = New System.Windows.Forms.PictureBox
        Me.pictureBox36 = New System.Windows.Forms.PictureBox
        Me.PortNum3 = New System.Windows.Forms.Label
        Me.groupBox5 = New System.Windows.Forms.GroupBox
        Me.pictureBox20 = New System.Windows.Forms.PictureBox
        Me.pictureBox21 = New System.Windows.Forms.PictureBox
        Me.pictureBox23 = New System.Windows.Forms.PictureBox
        Me.pictureBox22 = New System.Windows.Forms.PictureBox
        Me.PortHex2 = New System.Windows.Forms.Label
        Me.groupBox6 = New System.Windows.Forms.GroupBox
        Me.pictureBox24 = New System.Windows.Forms.PictureBox
        Me.pictureBox25 = New System.Windows.Forms.PictureBox
        Me.pictureBox27 = New System.Windows.Forms.PictureBox
        Me.pictureBox26 = New System.Windows.Forms.PictureBox
        Me.PortNum2 = New System.Windows.Forms.Label
        Me.groupBox3 = New System.Windows.Forms.GroupBox
        Me.pictureBox10 = New System.Windows.Forms.PictureBox
        Me.pictureBox11 = New System.Windows.Forms.PictureBox
        Me.pictureBox13 = New System.Windows.Forms.PictureBox
        Me.pictureBox12 = New System.Windows.Forms.PictureBox
        Me.PortHex1 = New System.Windows.Forms.Label
        Me.groupBox4 = New System.Windows.Forms.GroupBox
        Me.pictureBox14 = New System.Windows.Forms.PictureBox
        Me.pictureBox15 = New System.Windows.Forms.PictureBox
        Me.pictureBox17 = New System.Windows.Forms.PictureBox
        Me.pictureBox16 = New System.Windows.Forms.PictureBox
        Me.PortNum1 = New System.Windows.Forms.Label
        Me.groupBox2 = New System.Windows.Forms.GroupBox
        Me.pictureBox00 = New System.Windows.Forms.PictureBox
        Me.pictureBox01 = New System.Windows.Forms.PictureBox
        Me.pictureBox03 = New System.Windows.Forms.PictureBox
        Me.pictureBox02 = New System.Windows.Forms.PictureBox
        Me.PortHex0 = New System.Windows.Forms.Label
        Me.groupBox1 = New System.Windows.Forms.GroupBox
        Me.pictureBox04 = New System.Windows.Forms.PictureBox
        Me.pictureBox05 = New System.Windows.Forms.PictureBox
        Me.pictureBox07 = New System.Windows.Forms.PictureBox
        Me.pictureBox06 = New System.Windows.Forms.PictureBox
        Me.PortNum0 = New System.Windows.Forms.Label
        Me.Main_Text8 = New System.Windows.Forms.Label
        Me.Main_ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Main_Label43 = New System.Windows.Forms.Label
        Me.Main_Label36a = New System.Windows.Forms.Label
        Me.Main_Label46 = New System.Windows.Forms.Label
        Me.Main_Cmd15SetExTrig = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer0 = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me.EventCounterCtrl2 = New Automation.BDaq.EventCounterCtrl(Me.components)
        CType(Me.Main_Slider2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.Advan_Frame12.SuspendLayout()
        CType(Me.Advan_Slider2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Advan_Frame10.SuspendLayout()
        Me.Advan_Frame2.SuspendLayout()
        Me.Advan_Frame1.SuspendLayout()
        Me.Advan_Frame11.SuspendLayout()
        Me.Advan_Frame9.SuspendLayout()
        Me.Advan_Frame8.SuspendLayout()
        Me.Advan_Frame7.SuspendLayout()
        Me.Advan_Frame5.SuspendLayout()
        Me.Advan_Frame4.SuspendLayout()
        Me.Advan_Frame6.SuspendLayout()
        Me.Advan_Frame3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Setup_Frame2.SuspendLayout()
        Me.Setup_Frame1.SuspendLayout()
        Me.Setup_Frame8.SuspendLayout()
        Me.Setup_Frame7.SuspendLayout()
        Me.Setup_Frame5.SuspendLayout()
        Me.Setup_Frame6.SuspendLayout()
        Me.Setup_Frame4.SuspendLayout()
        Me.Setup_Frame3.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Refil_Frame2.SuspendLayout()
        Me.Refil_Frame1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Main_Frame1.SuspendLayout()
        Me.Main_Frame12.SuspendLayout()
        Me.Main_Frame9.SuspendLayout()
        CType(Me.PictureEV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Main_Frame10.SuspendLayout()
        Me.Main_Frame6.SuspendLayout()
        Me.Main_Frame5.SuspendLayout()
        Me.Main_Frame4.SuspendLayout()
        Me.Main_Frame2.SuspendLayout()
        CType(Me.Main_Slider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Main_Frame3.SuspendLayout()
        Me.Main_Frame7.SuspendLayout()
        Me.Main_Frame8.SuspendLayout()
        Me.Main_DioPanel.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox7.SuspendLayout()
        CType(Me.pictureBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox32, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox8.SuspendLayout()
        CType(Me.pictureBox34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox36, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox5.SuspendLayout()
        CType(Me.pictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox6.SuspendLayout()
        CType(Me.pictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox3.SuspendLayout()
        CType(Me.pictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox4.SuspendLayout()
        CType(Me.pictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox2.SuspendLayout()
        CType(Me.pictureBox00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox1.SuspendLayout()
        CType(Me.pictureBox04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox06, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'imageList1
        '
        Me.imageList1.ImageStream = CType(resources.GetObject("imageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.imageList1.Images.SetKeyName(0, "ButtonUp.png")
        Me.imageList1.Images.SetKeyName(1, "ButtonDown.png")
        Me.imageList1.Images.SetKeyName(2, "ButtonDisabled.png")
        Me.imageList1.Images.SetKeyName(3, "ledLow.png")
        Me.imageList1.Images.SetKeyName(4, "ledHigh.png")
        '
        'InstantDoCtrl1
        '
        CType(Me.InstantDoCtrl1, Automation.BDaq.DeviceCtrlBase)._StateStream = CType(resources.GetObject("InstantDoCtrl1._StateStream"), Automation.BDaq.DeviceStateStreamer)
        '
        'InstantAoCtrl1
        '
        CType(Me.InstantAoCtrl1, Automation.BDaq.DeviceCtrlBase)._StateStream = CType(resources.GetObject("InstantAoCtrl1._StateStream"), Automation.BDaq.DeviceStateStreamer)
        '
        'InstantDiCtrl1
        '
        CType(Me.InstantDiCtrl1, Automation.BDaq.DeviceCtrlBase)._StateStream = CType(resources.GetObject("InstantDiCtrl1._StateStream"), Automation.BDaq.DeviceStateStreamer)
        '
        'InstantAiCtrl1
        '
        CType(Me.InstantAiCtrl1, Automation.BDaq.DeviceCtrlBase)._StateStream = CType(resources.GetObject("InstantAiCtrl1._StateStream"), Automation.BDaq.DeviceStateStreamer)
        '
        'FreqMeterCtrl1
        '
        CType(Me.FreqMeterCtrl1, Automation.BDaq.DeviceCtrlBase)._StateStream = CType(resources.GetObject("FreqMeterCtrl1._StateStream"), Automation.BDaq.DeviceStateStreamer)
        '
        'EventCounterCtrl1
        '
        CType(Me.EventCounterCtrl1, Automation.BDaq.DeviceCtrlBase)._StateStream = CType(resources.GetObject("EventCounterCtrl1._StateStream"), Automation.BDaq.DeviceStateStreamer)
        '
        'TimerPulseCtrl1
        '
        CType(Me.TimerPulseCtrl1, Automation.BDaq.DeviceCtrlBase)._StateStream = CType(resources.GetObject("TimerPulseCtrl1._StateStream"), Automation.BDaq.DeviceStateStreamer)
        '
        'Menu4_Setup
        '
        Me.Menu4_Setup.Index = 3
        Me.Menu4_Setup.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Menu40_Setup, Me.Menu41_EvMonitor, Me.Menu42_DioPanel, Me.GAbar1, Me.Menu43_LowCPU, Me.Menu44_1711CT, Me.Menu46_MotorAuto, Me.Menu47_VisualStyle, Me.Menu48_EnhancedTest, Me.Menu49_EnhancedMode, Me.Menu45_Blower, Me.Menu410_SleepMode, Me.Menu411_PressGauge})
        Me.Menu4_Setup.Text = "&Setup"
        '
        'Menu40_Setup
        '
        Me.Menu40_Setup.Index = 0
        Me.Menu40_Setup.Text = "User Setup"
        '
        'Menu41_EvMonitor
        '
        Me.Menu41_EvMonitor.Index = 1
        Me.Menu41_EvMonitor.Text = "Energy && HV Monitor"
        '
        'Menu42_DioPanel
        '
        Me.Menu42_DioPanel.Index = 2
        Me.Menu42_DioPanel.Text = "Digital I/O Panel"
        Me.Menu42_DioPanel.Visible = False
        '
        'GAbar1
        '
        Me.GAbar1.Index = 3
        Me.GAbar1.Text = "-"
        '
        'Menu43_LowCPU
        '
        Me.Menu43_LowCPU.Index = 4
        Me.Menu43_LowCPU.Text = "Low CPU"
        '
        'Menu44_1711CT
        '
        Me.Menu44_1711CT.Checked = True
        Me.Menu44_1711CT.Index = 5
        Me.Menu44_1711CT.Text = "1711 Ext Trig Counter"
        '
        'Menu46_MotorAuto
        '
        Me.Menu46_MotorAuto.Checked = True
        Me.Menu46_MotorAuto.Index = 6
        Me.Menu46_MotorAuto.Text = "Automatic Motor Speed"
        Me.Menu46_MotorAuto.Visible = False
        '
        'Menu47_VisualStyle
        '
        Me.Menu47_VisualStyle.Checked = True
        Me.Menu47_VisualStyle.Index = 7
        Me.Menu47_VisualStyle.Text = "Visual Style"
        '
        'Menu48_EnhancedTest
        '
        Me.Menu48_EnhancedTest.Index = 8
        Me.Menu48_EnhancedTest.Text = "Enhanced Mode Test"
        Me.Menu48_EnhancedTest.Visible = False
        '
        'Menu49_EnhancedMode
        '
        Me.Menu49_EnhancedMode.Checked = True
        Me.Menu49_EnhancedMode.Index = 9
        Me.Menu49_EnhancedMode.Text = "Enhanced Motor Mode"
        Me.Menu49_EnhancedMode.Visible = False
        '
        'Menu45_Blower
        '
        Me.Menu45_Blower.Index = 10
        Me.Menu45_Blower.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Menu45_15min, Me.Menu45_30min, Me.Menu45_45min, Me.Menu45_1hour, Me.Menu45_Never, Me.Menu45_Bar, Me.Menu45_Custom})
        Me.Menu45_Blower.Text = "Blower Timeout"
        '
        'Menu45_15min
        '
        Me.Menu45_15min.Index = 0
        Me.Menu45_15min.Text = "15 Minutes"
        '
        'Menu45_30min
        '
        Me.Menu45_30min.Index = 1
        Me.Menu45_30min.Text = "30 Minutes"
        '
        'Menu45_45min
        '
        Me.Menu45_45min.Index = 2
        Me.Menu45_45min.Text = "45 Minutes"
        '
        'Menu45_1hour
        '
        Me.Menu45_1hour.Index = 3
        Me.Menu45_1hour.Text = "1 Hour"
        '
        'Menu45_Never
        '
        Me.Menu45_Never.Index = 4
        Me.Menu45_Never.Text = "Never"
        '
        'Menu45_Bar
        '
        Me.Menu45_Bar.Index = 5
        Me.Menu45_Bar.Text = "-"
        '
        'Menu45_Custom
        '
        Me.Menu45_Custom.Index = 6
        Me.Menu45_Custom.Text = "Custom..."
        '
        'Menu410_SleepMode
        '
        Me.Menu410_SleepMode.Index = 11
        Me.Menu410_SleepMode.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Menu410_05min, Me.Menu410_10min, Me.Menu410_20min, Me.Menu410_30min, Me.Menu410_1hour, Me.Menu410_2hour, Me.Menu410_Never, Me.Menu410_Bar, Me.Menu410_Custom})
        Me.Menu410_SleepMode.Text = "Sleep Mode Timing"
        '
        'Menu410_05min
        '
        Me.Menu410_05min.Index = 0
        Me.Menu410_05min.Text = " 5  Minutes"
        '
        'Menu410_10min
        '
        Me.Menu410_10min.Index = 1
        Me.Menu410_10min.Text = "10 Minutes"
        '
        'Menu410_20min
        '
        Me.Menu410_20min.Index = 2
        Me.Menu410_20min.Text = "20 Minutes"
        '
        'Menu410_30min
        '
        Me.Menu410_30min.Index = 3
        Me.Menu410_30min.Text = "30 Minutes"
        '
        'Menu410_1hour
        '
        Me.Menu410_1hour.Index = 4
        Me.Menu410_1hour.Text = "1 Hour"
        '
        'Menu410_2hour
        '
        Me.Menu410_2hour.Index = 5
        Me.Menu410_2hour.Text = "2 Hours"
        '
        'Menu410_Never
        '
        Me.Menu410_Never.Index = 6
        Me.Menu410_Never.Text = "Never"
        '
        'Menu410_Bar
        '
        Me.Menu410_Bar.Index = 7
        Me.Menu410_Bar.Text = "-"
        '
        'Menu410_Custom
        '
        Me.Menu410_Custom.Index = 8
        Me.Menu410_Custom.Text = "Custom..."
        '
        'Menu411_PressGauge
        '
        Me.Menu411_PressGauge.Index = 12
        Me.Menu411_PressGauge.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Menu411_PressOld, Me.Menu411_PressNew})
        Me.Menu411_PressGauge.Text = "Pressure Gauge"
        Me.Menu411_PressGauge.Visible = False
        '
        'Menu411_PressOld
        '
        Me.Menu411_PressOld.Checked = True
        Me.Menu411_PressOld.Index = 0
        Me.Menu411_PressOld.Text = "Old 100/200psi"
        '
        'Menu411_PressNew
        '
        Me.Menu411_PressNew.Index = 1
        Me.Menu411_PressNew.Text = "New 150psi"
        '
        'Menu31_Pump
        '
        Me.Menu31_Pump.Index = 1
        Me.Menu31_Pump.Text = "&Pump out"
        '
        'Menu3_Gas
        '
        Me.Menu3_Gas.Index = 2
        Me.Menu3_Gas.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Menu30_Fill, Me.Menu31_Pump})
        Me.Menu3_Gas.Text = "&Gas Control"
        Me.Menu3_Gas.Visible = False
        '
        'Menu30_Fill
        '
        Me.Menu30_Fill.Index = 0
        Me.Menu30_Fill.Text = "&Refill"
        '
        'Menu6_About
        '
        Me.Menu6_About.Index = 5
        Me.Menu6_About.Text = "&About"
        '
        'Menu1_File
        '
        Me.Menu1_File.Index = 0
        Me.Menu1_File.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Menu10_Print, Me.Menu11_Advance, Me.Menu12_Refill, Me.Menu13_Exit})
        Me.Menu1_File.Text = "&File"
        '
        'Menu10_Print
        '
        Me.Menu10_Print.Index = 0
        Me.Menu10_Print.Text = "&Print"
        Me.Menu10_Print.Visible = False
        '
        'Menu11_Advance
        '
        Me.Menu11_Advance.Index = 1
        Me.Menu11_Advance.Text = "Advanced Screen"
        '
        'Menu12_Refill
        '
        Me.Menu12_Refill.Index = 2
        Me.Menu12_Refill.Text = "Refill Screen"
        '
        'Menu13_Exit
        '
        Me.Menu13_Exit.Index = 3
        Me.Menu13_Exit.Text = "E&xit"
        '
        'Menu5_Help
        '
        Me.Menu5_Help.Index = 4
        Me.Menu5_Help.Text = "&Help"
        Me.Menu5_Help.Visible = False
        '
        'Menu20_Auto
        '
        Me.Menu20_Auto.Index = 0
        Me.Menu20_Auto.Text = "&Automatic"
        '
        'Menu2_Calib
        '
        Me.Menu2_Calib.Index = 1
        Me.Menu2_Calib.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Menu20_Auto, Me.Menu21_Manu})
        Me.Menu2_Calib.Text = "&Calibration"
        Me.Menu2_Calib.Visible = False
        '
        'Menu21_Manu
        '
        Me.Menu21_Manu.Index = 1
        Me.Menu21_Manu.Text = "&Manual"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 500
        '
        'Advan_Command35
        '
        Me.Advan_Command35.BackColor = System.Drawing.SystemColors.Control
        Me.Advan_Command35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Command35.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Command35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Command35.Location = New System.Drawing.Point(8, 16)
        Me.Advan_Command35.Name = "Advan_Command35"
        Me.Advan_Command35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Command35.Size = New System.Drawing.Size(73, 21)
        Me.Advan_Command35.TabIndex = 55
        Me.Advan_Command35.Text = "Fill"
        Me.ToolTip1.SetToolTip(Me.Advan_Command35, "Fill the laser with Premix gas")
        Me.Advan_Command35.UseVisualStyleBackColor = False
        '
        'Advan_Command25
        '
        Me.Advan_Command25.BackColor = System.Drawing.SystemColors.Control
        Me.Advan_Command25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Command25.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Command25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Command25.Location = New System.Drawing.Point(8, 40)
        Me.Advan_Command25.Name = "Advan_Command25"
        Me.Advan_Command25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Command25.Size = New System.Drawing.Size(73, 21)
        Me.Advan_Command25.TabIndex = 56
        Me.Advan_Command25.Text = "Pump Out"
        Me.ToolTip1.SetToolTip(Me.Advan_Command25, "Pump out laser chamber")
        Me.Advan_Command25.UseVisualStyleBackColor = False
        '
        'Advan_Command31
        '
        Me.Advan_Command31.BackColor = System.Drawing.SystemColors.Control
        Me.Advan_Command31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Command31.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Command31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Command31.Location = New System.Drawing.Point(8, 20)
        Me.Advan_Command31.Name = "Advan_Command31"
        Me.Advan_Command31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Command31.Size = New System.Drawing.Size(65, 21)
        Me.Advan_Command31.TabIndex = 41
        Me.Advan_Command31.Text = "Internal"
        Me.ToolTip1.SetToolTip(Me.Advan_Command31, "Test Internal Trigger")
        Me.Advan_Command31.UseVisualStyleBackColor = False
        '
        'Advan_Command46
        '
        Me.Advan_Command46.BackColor = System.Drawing.SystemColors.Control
        Me.Advan_Command46.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Command46.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Command46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Command46.Location = New System.Drawing.Point(8, 46)
        Me.Advan_Command46.Name = "Advan_Command46"
        Me.Advan_Command46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Command46.Size = New System.Drawing.Size(65, 21)
        Me.Advan_Command46.TabIndex = 42
        Me.Advan_Command46.Text = "Internal DC"
        Me.ToolTip1.SetToolTip(Me.Advan_Command46, "Test Internal Trigger in DC Charge Mode")
        Me.Advan_Command46.UseVisualStyleBackColor = False
        '
        'Advan_Command24
        '
        Me.Advan_Command24.BackColor = System.Drawing.SystemColors.Control
        Me.Advan_Command24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Command24.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Command24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Command24.Location = New System.Drawing.Point(8, 17)
        Me.Advan_Command24.Name = "Advan_Command24"
        Me.Advan_Command24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Command24.Size = New System.Drawing.Size(65, 21)
        Me.Advan_Command24.TabIndex = 47
        Me.Advan_Command24.Text = "Vprogram"
        Me.ToolTip1.SetToolTip(Me.Advan_Command24, "Chech the HVPS program voltage")
        Me.Advan_Command24.UseVisualStyleBackColor = False
        '
        'Advan_Command41
        '
        Me.Advan_Command41.BackColor = System.Drawing.SystemColors.Control
        Me.Advan_Command41.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Command41.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Command41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Command41.Location = New System.Drawing.Point(8, 39)
        Me.Advan_Command41.Name = "Advan_Command41"
        Me.Advan_Command41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Command41.Size = New System.Drawing.Size(65, 21)
        Me.Advan_Command41.TabIndex = 48
        Me.Advan_Command41.Text = "12V DC"
        Me.ToolTip1.SetToolTip(Me.Advan_Command41, "Check the 12V DC bus volatge")
        Me.Advan_Command41.UseVisualStyleBackColor = False
        '
        'Advan_Command42
        '
        Me.Advan_Command42.BackColor = System.Drawing.SystemColors.Control
        Me.Advan_Command42.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Command42.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Command42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Command42.Location = New System.Drawing.Point(8, 61)
        Me.Advan_Command42.Name = "Advan_Command42"
        Me.Advan_Command42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Command42.Size = New System.Drawing.Size(65, 21)
        Me.Advan_Command42.TabIndex = 49
        Me.Advan_Command42.Text = "Thyratron"
        Me.ToolTip1.SetToolTip(Me.Advan_Command42, "Check the Thyratron Filament voltage")
        Me.Advan_Command42.UseVisualStyleBackColor = False
        '
        'Advan_Command19
        '
        Me.Advan_Command19.BackColor = System.Drawing.SystemColors.Control
        Me.Advan_Command19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Command19.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Command19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Command19.Location = New System.Drawing.Point(8, 20)
        Me.Advan_Command19.Name = "Advan_Command19"
        Me.Advan_Command19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Command19.Size = New System.Drawing.Size(73, 21)
        Me.Advan_Command19.TabIndex = 63
        Me.Advan_Command19.Text = "Premix"
        Me.ToolTip1.SetToolTip(Me.Advan_Command19, "Pump out the Premix gas line")
        Me.Advan_Command19.UseVisualStyleBackColor = False
        '
        'Advan_Command17
        '
        Me.Advan_Command17.BackColor = System.Drawing.SystemColors.Control
        Me.Advan_Command17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Command17.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Command17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Command17.Location = New System.Drawing.Point(8, 44)
        Me.Advan_Command17.Name = "Advan_Command17"
        Me.Advan_Command17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Command17.Size = New System.Drawing.Size(73, 21)
        Me.Advan_Command17.TabIndex = 64
        Me.Advan_Command17.Text = "Helium"
        Me.ToolTip1.SetToolTip(Me.Advan_Command17, "Pump out teh Helium gas line")
        Me.Advan_Command17.UseVisualStyleBackColor = False
        '
        'Advan_Command11
        '
        Me.Advan_Command11.BackColor = System.Drawing.SystemColors.Control
        Me.Advan_Command11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Command11.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Command11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Command11.Location = New System.Drawing.Point(8, 16)
        Me.Advan_Command11.Name = "Advan_Command11"
        Me.Advan_Command11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Command11.Size = New System.Drawing.Size(73, 32)
        Me.Advan_Command11.TabIndex = 67
        Me.Advan_Command11.Text = "Hold Helium Open"
        Me.ToolTip1.SetToolTip(Me.Advan_Command11, "Hold Helium open for optics exchange")
        Me.Advan_Command11.UseVisualStyleBackColor = False
        '
        'Advan_Command18
        '
        Me.Advan_Command18.BackColor = System.Drawing.SystemColors.Control
        Me.Advan_Command18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Advan_Command18.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Advan_Command18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Advan_Command18.Location = New System.Drawing.Point(8, 50)
        Me.Advan_Command18.Name = "Advan_Command18"
        Me.Advan_Command18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Advan_Command18.Size = New System.Drawing.Size(73, 32)
        Me.Advan_Command18.TabIndex = 68
        Me.Advan_Command18.Text = "Helium Fill Laesr"
        Me.ToolTip1.SetToolTip(Me.Advan_Command18, "Fill the laser cahmber with Helium")
        Me.Advan_Command18.UseVisualStyleBackColor = False
        '
        'Refil_Command7
        '
        Me.Refil_Command7.BackColor = System.Drawing.SystemColors.Control
        Me.Refil_Command7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Refil_Command7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Refil_Command7.Location = New System.Drawing.Point(219, 350)
        Me.Refil_Command7.Name = "Refil_Command7"
        Me.Refil_Command7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Refil_Command7.Size = New System.Drawing.Size(233, 49)
        Me.Refil_Command7.TabIndex = 48
        Me.Refil_Command7.Text = " PARTIAL GAS REPLACEMENT (Recommended Refill Method)"
        Me.ToolTip1.SetToolTip(Me.Refil_Command7, "Recommended Refill Method")
        Me.Refil_Command7.UseVisualStyleBackColor = False
        '
        'Refil_Option4
        '
        Me.Refil_Option4.BackColor = System.Drawing.Color.LimeGreen
        Me.Refil_Option4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Refil_Option4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Refil_Option4.Location = New System.Drawing.Point(8, 24)
        Me.Refil_Option4.Name = "Refil_Option4"
        Me.Refil_Option4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Refil_Option4.Size = New System.Drawing.Size(97, 20)
        Me.Refil_Option4.TabIndex = 23
        Me.Refil_Option4.TabStop = True
        Me.Refil_Option4.Text = "Max. Energy"
        Me.ToolTip1.SetToolTip(Me.Refil_Option4, "High pressure Gas fill")
        Me.Refil_Option4.UseVisualStyleBackColor = False
        '
        'Refil_Option5
        '
        Me.Refil_Option5.BackColor = System.Drawing.Color.LimeGreen
        Me.Refil_Option5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Refil_Option5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Refil_Option5.Location = New System.Drawing.Point(8, 67)
        Me.Refil_Option5.Name = "Refil_Option5"
        Me.Refil_Option5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Refil_Option5.Size = New System.Drawing.Size(97, 20)
        Me.Refil_Option5.TabIndex = 24
        Me.Refil_Option5.TabStop = True
        Me.Refil_Option5.Text = "Max. Rep. Rate"
        Me.ToolTip1.SetToolTip(Me.Refil_Option5, "Medium Pressure Gas Fill")
        Me.Refil_Option5.UseVisualStyleBackColor = False
        '
        'Calib_Command2
        '
        Me.Calib_Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Calib_Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
    End Sub
#End Region
End Class
