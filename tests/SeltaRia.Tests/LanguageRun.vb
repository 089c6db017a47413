Imports System.Windows.Forms

''' <summary>
''' The test assembly run as a program of its own, for the one job that ends its process: the
''' language entry given is chosen on the 語言 tab and 執行 run, or, with "start", the choice that a
''' new start window finds is written out.
''' </summary>
Module LanguageRun
    Function Main(args() As String) As Integer
        If args(0) = "start" Then
            Using start As New StarUp_frm()
                Console.Write(Threading.Thread.CurrentThread.CurrentUICulture.Name & " " & start.ListBox11.Text)
            End Using
            Return 0
        End If
        Dim chosen = DrawingTests.Start("語言", args(0))
        ' The message that the change takes effect at the next start is answered; End follows.
        DrawingTests.Answering(AddressOf chosen.執行, Sub(message) message.Close())
        Return 1
    End Function
End Module
