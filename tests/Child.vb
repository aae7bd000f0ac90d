' The tests' own child process (see Ui.Run): "Tests.exe test Class Method" runs one test
' method; "Tests.exe do <folder> Class Method" starts the program in a folder and runs a
' shared method of a test class there, for a job that ends the program as EXIT does.
Public Module Child
    <STAThread()> Public Sub Main(ByVal args() As String)
        Ui.InChild = True
        Try
            If args(0) = "test" Then
                Dim t = GetType(Child).Assembly.GetTypes().First(Function(c) c.Name = args(1))
                t.GetMethod(args(2)).Invoke(Activator.CreateInstance(t), Nothing)
            Else
                Ui.Start(args(1))
                Dim t = GetType(Child).Assembly.GetTypes().First(Function(c) c.Name = args(2))
                t.GetMethod(args(3)).Invoke(Nothing, Nothing)
            End If
        Catch ex As Exception
            Console.Error.WriteLine(If(ex.InnerException, ex).ToString())
            Environment.Exit(1)
        End Try
        Environment.Exit(0)
    End Sub

    ' Runs the child process with these arguments and waits for it; its output comes back.
    Public Function RunChild(ByVal job As String, ByVal arg As String, ByRef output As String, ParamArray more() As String) As Integer
        Dim exe = New Uri(GetType(Child).Assembly.CodeBase).LocalPath
        Dim info As New ProcessStartInfo("mono", Quote(exe) & " " & job & " " & Quote(arg) & " " & String.Join(" ", more)) With {
            .UseShellExecute = False, .RedirectStandardError = True, .RedirectStandardOutput = True}
        Dim p = Process.Start(info)
        Dim err = p.StandardError.ReadToEndAsync()
        Dim out = p.StandardOutput.ReadToEndAsync()
        If Not p.WaitForExit(180000) Then p.Kill()
        p.WaitForExit()
        output = out.Result & err.Result
        Return p.ExitCode
    End Function

    Private Function Quote(ByVal s As String) As String
        Return ControlChars.Quote & s & ControlChars.Quote
    End Function
End Module
