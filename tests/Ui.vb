Imports Automation.BDaq

' Runs the real form on the stand-in card, in a child process for each test, in a fresh working
' folder holding the program's data files and the stand-in's settings.
Public Module Ui
    Public InChild As Boolean
    Public Form As ExLaserForm
    Public Dialogs As New List(Of String)
    Private Answers As New Queue(Of String)
    Private WithEvents Answerer As System.Windows.Forms.Timer

    ' Runs a test's body. Windows Forms under Mono stalls inside the test host, so the test
    ' method runs again in a child process of its own ("Tests.exe test Class Method"), where
    ' this runs the body; its failure fails the test.
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>
    Public Sub Run(ByVal body As Action)
        If InChild Then
            body()
            Return
        End If
        Dim test = New StackFrame(1).GetMethod()
        Dim output As String = Nothing
        Dim code = Child.RunChild("test", test.DeclaringType.Name, output, test.Name)
        If code <> 0 Then Throw New Exception("The test failed in its process: " & output)
    End Sub

    ' A new working folder with the data files and the stand-in settings given as "Key=Value".
    Public Function NewFolder(ParamArray settings() As String) As String
        Dim dir = Path.Combine(Path.GetTempPath(), "exlaser-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim here = Path.GetDirectoryName(New Uri(GetType(Ui).Assembly.CodeBase).LocalPath)
        For Each name In {"Typedata", "Paramdata", "Counter", "Industrial", "ExLaser.ini", "Uncalib"}
            File.Copy(Path.Combine(here, name), Path.Combine(dir, name))
        Next
        Dim lines As New List(Of String) From {"Cards=PCI-1711", "Enhanced=0", "AI0=4.8", "AI3=3.2", "AI4=2.5", "AI8=4.0",
            "PowerSupply=1", "Interlock=1", "ExtTrigger=0", "FillRate=2", "PumpRate=2", "FilamentStandby=2.4",
            "EnergyPerVolt=1", "TurnsPerVolt=16", "TurnsPerStep=15"}
        For Each s In settings
            lines.RemoveAll(Function(l) l.Split("="c)(0) = s.Split("="c)(0))
            lines.Add(s)
        Next
        File.WriteAllLines(Path.Combine(dir, "CardSim.ini"), lines)
        Return dir
    End Function

    ' Starts the program in a folder, as its start does, and lets it reach the main screen.
    Public Function Start(ByVal dir As String) As ExLaserForm
        Environment.CurrentDirectory = dir
        SimCard.Reset()
        Form = New ExLaserForm()
        Form.Show()
        Pump(300)
        Return Form
    End Function

    ' Changes a stand-in setting while the program runs.
    Public Sub Card(ByVal key As String, ByVal value As String)
        Dim lines = File.ReadAllLines("CardSim.ini").Where(Function(l) l.Split("="c)(0) <> key).ToList()
        lines.Add(key & "=" & value)
        File.WriteAllLines("CardSim.ini", lines)
        File.SetLastWriteTime("CardSim.ini", Date.Now.AddSeconds(Lines.Count + Rnd()))
    End Sub

    Public Sub Pump(ByVal ms As Integer)
        Dim sw = Stopwatch.StartNew()
        While sw.ElapsedMilliseconds < ms
            Application.DoEvents()
            System.Threading.Thread.Sleep(5)
        End While
    End Sub

    ' Pumps messages until the condition holds; fails after the timeout.
    Public Sub Until(ByVal cond As Func(Of Boolean), ByVal seconds As Double, ByVal what As String)
        Dim sw = Stopwatch.StartNew()
        While Not cond()
            If sw.Elapsed.TotalSeconds > seconds Then Throw New TimeoutException("Waited for: " & what)
            Application.DoEvents()
            System.Threading.Thread.Sleep(5)
        End While
    End Sub

    ' Answers the next dialogs in turn: a button's caption ("Yes", "No", "OK") or, for an
    ' input box, the text to type. Each dialog's text is kept in Dialogs.
    Public Sub Answer(ParamArray replies() As String)
        For Each r In replies
            Answers.Enqueue(r)
        Next
        If Answerer Is Nothing Then
            Answerer = New System.Windows.Forms.Timer With {.Interval = 100}
        End If
        Answerer.Start()
    End Sub

    Private Sub Answerer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Answerer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f Is Form OrElse Not f.Visible OrElse Answers.Count = 0 Then Continue For
            Dim all = Controls(f)
            Dialogs.Add(String.Join(" ", all.OfType(Of Label)().Select(Function(l) l.Text)) & " " & f.Text)
            Dim reply = Answers.Dequeue()
            Dim box = all.OfType(Of TextBox)().FirstOrDefault()
            Dim button = all.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = reply)
            If button Is Nothing And box IsNot Nothing Then
                box.Text = reply
                button = all.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "OK")
            End If
            button.PerformClick()
            Exit For
        Next
    End Sub

    Private Function Controls(ByVal c As Control) As List(Of Control)
        Dim all As New List(Of Control)
        For Each child As Control In c.Controls
            all.Add(child)
            all.AddRange(Controls(child))
        Next
        Return all
    End Function

    ' Raises a control's event, such as "DoubleClick" or "Click", as a user's mouse would.
    Public Sub Fire(ByVal c As Object, ByVal eventName As String, Optional ByVal args As EventArgs = Nothing)
        c.GetType().GetMethod("On" & eventName, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(c, {If(args, EventArgs.Empty)})
    End Sub

    ' Reads or sets one of the form's own members that a test cannot reach by name.
    Public Function Field(ByVal name As String) As Object
        Dim f = GetType(ExLaserForm).GetField(name, Flags)
        Return If(f IsNot Nothing, f.GetValue(Form), GetType(ExLaserForm).GetProperty(name, Flags).GetValue(Form))
    End Function

    Public Sub SetField(ByVal name As String, ByVal value As Object)
        GetType(ExLaserForm).GetField(name, Flags).SetValue(Form, value)
    End Sub

    ' Calls one of the form's own methods, such as a handler that has no control to click.
    Public Function [Call](ByVal name As String, ParamArray args() As Object) As Object
        Return GetType(ExLaserForm).GetMethod(name, Flags).Invoke(Form, args)
    End Function

    Private Const Flags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ' Skips the thyratron warm-up by clicking its countdown, and waits for START LASER.
    Public Sub WarmUp()
        Until(Function() Form.Main_Text14.Visible, 10, "warm-up countdown")
        Fire(Form.Main_Text14, "Click")
        Until(Function() Form.Main_Cmd2Start.Enabled, 10, "START LASER enabled")
    End Sub

End Module
