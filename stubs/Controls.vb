' Stand-in for the card maker's Automation.BDaq library (stubs/): the card controls the form
' holds, working on the simulated card in Card.vb.
Namespace Automation.BDaq

    Public Enum ErrorCode
        Success = 0
        ErrorParamOutOfRange = &HE0000001
        ErrorDeviceNotExist = &HE0000002
    End Enum

    Public Enum DioPortDir
        Input = 0
        Output = &HFF
    End Enum

    Public Class DeviceInformation
        Public DeviceNumber As Integer
        Public Sub New(ByVal deviceNumber As Integer)
            Me.DeviceNumber = deviceNumber
        End Sub
    End Class

    Public Class DeviceTreeNode
        Public DeviceNumber As Integer
        Public Description As String
    End Class

    <Serializable()> Public Class DeviceStateStreamer
    End Class

    Public Class PortDirectionSetting
        Public Direction As DioPortDir
    End Class

    Public Class DioFeatures
        ''' <summary>
        ''' The port count is a fixed 2 in this stub for any selected card, while the library
        ''' reports the port count of the selected device.
        ''' </summary>
        Public PortCount As Integer = 2
    End Class

    Public Class DeviceCtrlBase
        Inherits Component
        Private device As DeviceInformation
        Protected Card As SimCard
        Public _StateStream As DeviceStateStreamer

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property SelectedDevice As DeviceInformation
            Get
                Return device
            End Get
            Set(ByVal value As DeviceInformation)
                device = value
                Dim list = SimCard.List()
                Card = If(value IsNot Nothing AndAlso value.DeviceNumber >= 0 AndAlso value.DeviceNumber < list.Count, list(value.DeviceNumber), Nothing)
            End Set
        End Property

        Public ReadOnly Property Initialized As Boolean
            Get
                Return Card IsNot Nothing
            End Get
        End Property

        Public ReadOnly Property SupportedDevices As List(Of DeviceTreeNode)
            Get
                Dim nodes As New List(Of DeviceTreeNode)
                For Each c In SimCard.List()
                    nodes.Add(New DeviceTreeNode With {.DeviceNumber = nodes.Count, .Description = c.Description})
                Next
                Return nodes
            End Get
        End Property

        Public Sub Cleanup()
            Card = Nothing
        End Sub
    End Class

    Public Class InstantDoCtrl
        Inherits DeviceCtrlBase
        Public ReadOnly PortDirection() As PortDirectionSetting = {New PortDirectionSetting, New PortDirectionSetting}
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
        Public Function Write(ByVal port As Integer, ByVal data As Byte) As ErrorCode
            If Card Is Nothing Then Return ErrorCode.ErrorDeviceNotExist
            Return Card.WriteDo(port, data)
        End Function
    End Class

    Public Class InstantDiCtrl
        Inherits DeviceCtrlBase
        Public ReadOnly PortDirection() As PortDirectionSetting = {New PortDirectionSetting, New PortDirectionSetting}
        Public ReadOnly Features As New DioFeatures
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
        Public Function Read(ByVal port As Integer, ByRef data As Byte) As ErrorCode
            If Card Is Nothing Then Return ErrorCode.ErrorDeviceNotExist
            Return Card.ReadDi(port, data)
        End Function
    End Class

    Public Class InstantAoCtrl
        Inherits DeviceCtrlBase
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
        Public Function Write(ByVal channel As Integer, ByVal data As Double) As ErrorCode
            If Card Is Nothing Then Return ErrorCode.ErrorDeviceNotExist
            Return Card.WriteAo(channel, data)
        End Function
    End Class

    Public Class InstantAiCtrl
        Inherits DeviceCtrlBase
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
        Public Function Read(ByVal channel As Integer, ByRef data As Double) As ErrorCode
            If Card Is Nothing Then Return ErrorCode.ErrorDeviceNotExist
            Return Card.ReadAi(channel, data)
        End Function
    End Class

    Public Class FreqMeterCtrl
        Inherits DeviceCtrlBase
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class EventCounterCtrl
        Inherits DeviceCtrlBase
        Public Channel As Integer
        Private isOn As Boolean
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
        Public Property Enabled As Boolean
            Get
                Return isOn
            End Get
            Set(ByVal value As Boolean)
                isOn = value
                If Card IsNot Nothing Then Card.SetCounter(Channel, value)
            End Set
        End Property
        Public ReadOnly Property Value As Integer
            Get
                Return If(Card Is Nothing, 0, Card.CounterValue(Channel))
            End Get
        End Property
    End Class

    Public Class TimerPulseCtrl
        Inherits DeviceCtrlBase
        Public Channel As Integer
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
        Public Property Frequency As Double
            Get
                Return If(Card Is Nothing, 0, Card.PulseFrequency)
            End Get
            Set(ByVal value As Double)
                If Card IsNot Nothing Then Card.Advance() : Card.PulseFrequency = value
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return Card IsNot Nothing AndAlso Card.PulseEnabled
            End Get
            Set(ByVal value As Boolean)
                If Card IsNot Nothing Then Card.Advance() : Card.PulseEnabled = value
            End Set
        End Property
    End Class

End Namespace
