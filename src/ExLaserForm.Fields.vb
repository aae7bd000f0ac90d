Option Strict Off
Option Explicit On

Partial Public Class ExLaserForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for the form's designer components, released in Dispose.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Releases the component container only when called with disposing True, then always hands off
    ''' to the base form so its own cleanup still runs.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Declares the gdi32 BitBlt function, which copies a rectangle of pixels from a source device
    ''' context to a destination one. Device contexts are passed as IntPtr, and dwRop picks the
    ''' raster operation.
    ''' </summary>
    Private Declare Function BitBlt Lib "gdi32" (ByVal hDestDC As IntPtr, ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hSrcDC As IntPtr, ByVal xSrc As Integer, ByVal ySrc As Integer, ByVal dwRop As Integer) As Integer

    Public EvEventMode As Boolean           ' Set by a host program to receive the Ev... events
    Dim ExitFlag As Boolean                 ' Program is ending
    Dim SaveCPU As Boolean                  ' Low CPU: Waiting sleeps between message pumps

    ' Data files
    Dim TypedataString() As String
    Dim ParamdataString() As String
    Dim CounterString() As String
    Dim IndustrialString() As String
    Dim ParamdataNum As Integer
    Public PulsesCumTotal As Long
    Public PulsesThisFill As Long
    Public TempSet As Integer

    ' Limits of the laser type, set by LaserData
    Public RepRateMax As Double
    Public RepRateMedium As Double
    Public RepRateSlow As Double
    Public MaxEnergyVal As Single
    Public ThyTime As Integer
    Public ThyLow As Double
    Public PressCalVal As Double
    Public MTmaxRPS As Integer
    Public MTminRPS As Integer
    Public MotorCN As Long
    Public Voffset As Single
    Public Vfactor As Single
    Public VminMotor As Single
    Public StandbyInterval As Double
    Public BlowerTimeout As Double

    ' Gas and pressure
    Public FillPress0 As Single
    Public FillPress1 As Single
    Public FillPress2 As Single
    Public GasLimit As Single
    Public LimitPress As Single
    Public PLow As Single
    Public Punits As Integer
    ''' <summary>
    ''' In VB.NET a single As clause applies to every name in the list, so P1 through P4 are all
    ''' Double, not Variant.
    ''' </summary>
    Dim P1, P2, P3, P4 As Double
    Dim Pressure1 As Double
    Dim Pressure2 As Double
    ''' <summary>
    ''' T1 through T4 are likewise all Double.
    ''' </summary>
    Dim T1, T2, T3, T4 As Double

    ' Run
    Public VoltSet As Double
    Public VoltSetOld As Double
    Public SetEnergy As Double
    Public LaserMode As Integer
    Public ChargeMode As Integer
    ''' <summary>
    ''' MaxNum starts at 0 before any run sets it.
    ''' </summary>
    Public MaxNum As Long = 0
    Dim PulseNum1 As Long
    Dim VoltTime As Date
    Dim VoltTest As Double
    Dim RepRateOld As Double
    Dim ExtRepRate As Double
    Dim ExtRepRate1 As Double
    Dim ExtRepRate2 As Double
    Dim ExtTrigtime As Date
    Dim PreCounterValue As Long
    Dim ElapsedTime As Double
    Dim StartTime As Date
    Dim TimeBlower As Date
    Dim NoBlowerTimeout As Boolean
    ''' <summary>
    ''' All four State fields are Byte, so each holds 0 through 255.
    ''' </summary>
    Dim State1, State2, State3, State4 As Byte
    Dim ValveState As Integer
    Dim PanelText2a As String
    Dim PreTabIndex As Integer

    ' Energy
    Public Energy As Double
    Dim Energy1 As Double
    Dim Energy2 As Double
    Dim EnergyA As Double
    Dim Sigma As Double
    ''' <summary>
    ''' E1 through E10 are all Double under the same shared As clause.
    ''' </summary>
    Dim E1, E2, E3, E4, E5, E6, E7, E8, E9, E10 As Double

    ' Energy monitor plot and statistics
    Dim Start0 As Date
    Dim Start1 As Date
    Dim iSample As Integer
    ''' <summary>
    ''' SampleNum starts at 100 and iSample starts at 0, as does every field without an initializer.
    ''' </summary>
    Dim SampleNum As Integer = 100
    Dim EnergySum As Double
    Dim Energy2Sum As Double
    Dim HighEnergy As Double
    Dim LowEnergy As Double
    Dim XOldValue As Long
    ''' <summary>
    ''' Xpixels and Ypixels start at 350 and 170, and Xstep starts at 1.
    ''' </summary>
    Dim Xpixels As Long = 350
    Dim Ypixels As Long = 170
    Dim Xstep As Long = 1
    ''' <summary>
    ''' The two Y ranges start as 0 to 10 and 11 to 15, so they do not overlap.
    ''' </summary>
    Dim Y1Min As Double = 0
    Dim Y1Max As Double = 10
    Dim Y2Min As Double = 11
    Dim Y2Max As Double = 15
    ''' <summary>
    ''' Long is 64-bit in VB.NET, so hBmp is wide enough for a handle on either a 32-bit or a 64-bit
    ''' process.
    ''' </summary>
    Dim hBmp As Long
    Dim ii As Integer
    Dim ShowMode As Integer = 13369376      ' SRCCOPY

    ' Thyratron
    Public ThyState As Integer
    Public ThyStandby As Integer
    Dim ThyStandby0 As Integer
    Public ThyVolt As Double
    Dim PowerOffTime As Date
    Dim StandbyTime As Double
    Dim TimeStandby As Date
    Dim TimeWakingup As Date

    ' Blower
    Public MotorMode As Integer
    Dim MotorCT As Long
    Dim MotorCount As Long
    Dim MotorRPS As Double
    Dim MotorState As Long
    Dim TimeRPS As Date
    Dim TimeRPS0 As Date
    Dim TimeRPS1 As Date
    Dim RepRateMV As Double
    Dim ViniMotor As Single
    Dim VmesMotor As Single
    Dim VoltMotorOld As Single

End Class
