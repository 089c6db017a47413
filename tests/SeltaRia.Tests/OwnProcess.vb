Imports System.Diagnostics
Imports System.Windows.Forms

''' <summary>
''' The test assembly run as a program of its own, for the jobs that end its process: the entry
''' given is chosen on its tab (in the edition given) and 執行 run; or, with "start", the language
''' that a new start window finds is written out.
''' </summary>
Module OwnProcess
    Function Main(args() As String) As Integer
        If args(0) = "start" Then
            Using start As New StarUp_frm()
                Console.Write(Threading.Thread.CurrentThread.CurrentUICulture.Name & " " & start.ListBox11.Text)
            End Using
            Return 0
        End If
        Dim chosen = DrawingTests.Start(args(0), args(1))
        If args.Length > 2 Then SeltaRia1.SoftFunction = CShort(args(2))
        ' The message before the end is answered; End follows.
        DrawingTests.Answering(AddressOf chosen.執行, Sub(message) message.Close())
        Return 1
    End Function

    ''' <summary>Runs this assembly with the arguments given; returns what it wrote, after it ended with exit code 0.</summary>
    Friend Function RunAlone(ParamArray arguments() As String) As String
        Dim run = Process.Start(New ProcessStartInfo("mono", """" & New Uri(GetType(OwnProcess).Assembly.CodeBase).LocalPath & """ " & String.Join(" ", arguments)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim output = run.StandardOutput.ReadToEnd()
        run.WaitForExit()
        Assert.Equal(0, run.ExitCode)
        Return output
    End Function
End Module
