''' <summary>
''' Registration: the serial number entered is put to the licence service; a granted edition is
''' stored for CheckSernumber and taken as SoftFunction, a refusal is told.
''' </summary>
Public Class 註冊frm

    Private Sub 註冊frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Resources.Resources.註冊資訊
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Level As Short = CreateObject("SeltaRia.Licence").Check(Trim(TextBox1.Text))
        If Level = 0 Then
            MsgBox(My.Resources.Resources.尚未註冊, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        WriteDrawInf("SerialNumber", Trim(TextBox1.Text), "SeltaRiaReg", 0)
        SeltaRia1.SoftFunction = Level
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub 註冊frm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        StarUp_frm.Show()
    End Sub
End Class
