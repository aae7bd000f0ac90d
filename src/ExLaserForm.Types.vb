' Host events: a program that sets EvEventMode receives these.
Public Delegate Sub EvLaserGasChangeEventHandler(ByVal LaserTypeFlag As Integer, ByVal GasFlag As Integer)
Public Delegate Sub EvDateTimeEventHandler(ByVal TimeText As String, ByVal DateText As String)
Public Delegate Sub EvMeasurementsEventHandler(ByVal Pressure As Double, ByVal Temperature As Double, ByVal HighVoltage As Double)
Public Delegate Sub EvLaserRunningEventHandler(ByVal Energy As Double, ByVal PulseNum As Long)
Public Delegate Sub EvRepRateEventHandler(ByVal RepRate As Double)

' An entry of the laser type list: its type number and the name the list shows.
Public Class LaserType
    Public ID As Integer
    Public Name As String
    Public Sub New(ByVal ID As Integer, ByVal Name As String)
        Me.ID = ID
        Me.Name = Name
    End Sub
    Public Overrides Function ToString() As String
        Return Name
    End Function
End Class

' An entry of the card list: device number, description and card model (1711 or 1712).
Public Class DeviceType
    Public ID As Integer
    Public Name As String
    Public Card As Integer
    Public Sub New(ByVal ID As Integer, ByVal Name As String, ByVal Card As Integer)
        Me.ID = ID
        Me.Name = Name
        Me.Card = Card
    End Sub
    Public Overrides Function ToString() As String
        Return Name
    End Function
End Class

' The port, bit and level behind one digital output bit's picture.
Public Structure DoBitInformation
    Public PortNum As Integer
    Public BitNum As Integer
    Public BitValue As Integer
    Public Sub New(ByVal PortNum As Integer, ByVal BitNum As Integer, ByVal BitValue As Integer)
        Me.PortNum = PortNum
        Me.BitNum = BitNum
        Me.BitValue = BitValue
    End Sub
End Structure

' A progress bar that fills from the bottom up.
Public Class MyVerticalProgessBar
    Inherits ProgressBar
    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
    End Sub
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim filled As Integer = 0
        If Maximum > Minimum Then filled = CInt(Height * (Value - Minimum) / (Maximum - Minimum))
        e.Graphics.Clear(BackColor)
        Using fill As New SolidBrush(ForeColor)
            e.Graphics.FillRectangle(fill, 0, Height - filled, Width, filled)
        End Using
        ControlPaint.DrawBorder3D(e.Graphics, ClientRectangle, Border3DStyle.SunkenOuter)
    End Sub
End Class
