' Stand-in for the card maker's Automation.BDaq library (stubs/): a simulated PCI-1711/1712
' card. Its cards and starting inputs come from CardSim.ini in the working directory; the
' inputs then follow what the program writes to the outputs.
Namespace Automation.BDaq

    Public Class SimCard
        Public Shared SettingsFile As String = "CardSim.ini"
        Private Shared cards As List(Of SimCard)
        Private Shared settings As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Private Shared settingsTime As Date

        Public Description As String
        Public Model As Integer
        Public DoPort(1) As Byte
        Public Ao(1) As Double
        Public PressureVolts As Double
        Public PulseEnabled As Boolean
        Public PulseFrequency As Double
        Public Counter(2) As Double
        Public CounterOn(2) As Boolean
        Private tachTurns As Double
        Private last As Date = Date.Now

        ' Forgets the cards, so the next use reads the settings file again.
        Public Shared Sub Reset()
            cards = Nothing
        End Sub

        Public Shared Function List() As List(Of SimCard)
            If cards Is Nothing Then
                ReadSettings()
                cards = New List(Of SimCard)
                For Each name In Setting("Cards", "PCI-1711").Split(","c)
                    If name.Trim() = "" Then Continue For
                    Dim card As New SimCard With {.Description = name.Trim() & ",BID#" & cards.Count}
                    card.Model = If(name.Contains("1712"), 1712, 1711)
                    card.PressureVolts = Value("AI0")
                    cards.Add(card)
                Next
            End If
            Return cards
        End Function

        Private Shared Sub ReadSettings()
            If Not File.Exists(SettingsFile) Then
                ' Defaults: a healthy idle laser on one PCI-1711.
                File.WriteAllText(SettingsFile, String.Join(Environment.NewLine, {
                    "; Stand-in card (stubs/): edit and save while the program runs",
                    "Cards=PCI-1711", "Enhanced=0",
                    "AI0=4.8", "AI3=3.2", "AI4=2.5", "AI8=4.0", "AI5=0",
                    "PowerSupply=1", "Interlock=1", "ExtTrigger=0",
                    "FillRate=0.5", "PumpRate=0.5", "FilamentStandby=2.4",
                    "EnergyPerVolt=1", "TurnsPerVolt=16", "TurnsPerStep=15"}) & Environment.NewLine)
            End If
            settingsTime = File.GetLastWriteTime(SettingsFile)
            Dim oldPressure = Setting("AI0", "")
            settings.Clear()
            For Each line In File.ReadAllLines(SettingsFile)
                Dim pair = line.Split(";"c)(0).Split("="c)
                If pair.Length = 2 Then settings(pair(0).Trim()) = pair(1).Trim()
            Next
            ' A changed pressure setting sets the chamber pressure anew.
            If cards IsNot Nothing AndAlso Setting("AI0", "") <> oldPressure Then
                For Each card In cards
                    card.PressureVolts = Value("AI0")
                Next
            End If
        End Sub

        Public Shared Function Setting(ByVal key As String, ByVal fallback As String) As String
            Dim text As String = Nothing
            Return If(settings.TryGetValue(key, text), text, fallback)
        End Function

        Public Shared Function Value(ByVal key As String) As Double
            Return Double.Parse(Setting(key, "0"), CultureInfo.InvariantCulture)
        End Function

        Private ReadOnly Property Pulsing As Boolean
            Get
                Return (PulseEnabled And PulseFrequency > 0) Or Value("ExtTrigger") > 0
            End Get
        End Property

        ' Brings the simulation up to now: pressure, counters and blower turns.
        Public Sub Advance()
            If File.Exists(SettingsFile) AndAlso File.GetLastWriteTime(SettingsFile) <> settingsTime Then ReadSettings()
            Dim dt = Date.Now.Subtract(last).TotalSeconds
            last = Date.Now
            ' Port 1 valves: bit 3 opens the chamber, bits 1 and 2 let premix or helium in,
            ' bits 0 and 4 together pump it out.
            Dim valves = DoPort(1)
            If (valves And 8) <> 0 Then
                If (valves And 6) <> 0 Then PressureVolts += Value("FillRate") * dt
                If (valves And &H11) = &H11 Then PressureVolts = Math.Max(0, PressureVolts - Value("PumpRate") * dt)
            End If
            Dim rate = If(PulseEnabled, PulseFrequency, 0) + Value("ExtTrigger")
            For c = 0 To 2
                If CounterOn(c) Then Counter(c) += rate * dt
            Next
            tachTurns += TurnsPerSecond() * dt
        End Sub

        Private Function TurnsPerSecond() As Double
            If (DoPort(0) And &HC) = 0 Then Return 0
            If Ao(1) > 0 Then Return Value("TurnsPerVolt") * Ao(1)
            Return Value("TurnsPerStep") * ((DoPort(0) >> 2) And 3)
        End Function

        ''' <summary>
        ''' Unlike the library, which reads the card's converter, this returns values worked out
        ''' from CardSim.ini and the outputs last written. Channel 0 is the simulated pressure.
        ''' Advance raises it by FillRate volts a second while port 1 has bit 3 and bit 1 or 2 set.
        ''' It lowers it by PumpRate, never below 0, while bits 0, 3 and 4 are set.
        ''' </summary>
        Public Function ReadAi(ByVal channel As Integer, ByRef data As Double) As ErrorCode
            If channel < 0 Or channel > 15 Then Return ErrorCode.ErrorParamOutOfRange
            Advance()
            Select Case channel
                Case 0
                    data = PressureVolts
                Case 1
                    data = If((DoPort(0) And &H80) <> 0 And Pulsing, Ao(0) * Value("EnergyPerVolt"), 0)
                Case 2, 7
                    data = Ao(0)
                Case 3
                    data = If(Setting("Enhanced", "0") = "1" And (DoPort(0) And 1) = 1, Value("FilamentStandby"), Value("AI3"))
                Case 6
                    data = Ao(1)
                Case Else
                    data = Value("AI" & channel)
            End Select
            Return ErrorCode.Success
        End Function

        Public Function ReadDi(ByVal port As Integer, ByRef data As Byte) As ErrorCode
            If port < 0 Or port > 1 Then Return ErrorCode.ErrorParamOutOfRange
            Advance()
            data = 0
            Dim power = Setting("PowerSupply", "1") = "1"
            Dim interlock = Setting("Interlock", "1") = "1"
            ' The status lines: port 0 on a 1711, port 1 on a 1712.
            If (Model = 1711 And port = 0) Or (Model = 1712 And port = 1) Then
                If Model = 1711 Then
                    data = CByte(If(power, 1, 0) Or If(interlock, 4, 0))
                Else
                    data = CByte(If(power, 128, 0) Or If(interlock, 64, 0))
                End If
                If Math.Floor(tachTurns * 2) Mod 2 = 1 Then data = data Or CByte(&H10)
            End If
            Return ErrorCode.Success
        End Function

        ''' <summary>
        ''' Unlike a card, writing an output drives no hardware here: it only stores the byte, which
        ''' later reads of channels 0, 1 and 3 and the counters then use.
        ''' </summary>
        Public Function WriteDo(ByVal port As Integer, ByVal data As Byte) As ErrorCode
            If port < 0 Or port > 1 Then Return ErrorCode.ErrorParamOutOfRange
            Advance()
            DoPort(port) = data
            Return ErrorCode.Success
        End Function

        Public Function WriteAo(ByVal channel As Integer, ByVal data As Double) As ErrorCode
            If channel < 0 Or channel > 1 Then Return ErrorCode.ErrorParamOutOfRange
            Advance()
            Ao(channel) = data
            Return ErrorCode.Success
        End Function

        ' Counter 1 of a 1712 counts blower turns; the others count trigger pulses.
        Public Function CounterValue(ByVal channel As Integer) As Integer
            ' The counts are elapsed seconds times the pulse rate, or the blower turns, rather
            ' than edges seen on an input pin as on a card.
            Advance()
            If Model = 1712 And channel = 1 Then Return CInt(Math.Floor(tachTurns))
            Return CInt(Math.Floor(Counter(channel)))
        End Function

        Public Sub SetCounter(ByVal channel As Integer, ByVal enabled As Boolean)
            Advance()
            If enabled And Not CounterOn(channel) Then Counter(channel) = 0
            CounterOn(channel) = enabled
        End Sub
    End Class

End Namespace
