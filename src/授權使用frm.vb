''' <summary>
''' The licence agreement. 執行 shows it as a dialog until the user agrees; agreeing sets AgreeFlag
''' and stores "True" under HKEY_CURRENT_USER\Software\seltariax4, where StarUp_frm_Load reads it.
''' </summary>
Public Class 授權使用frm

    Private Sub 授權使用frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Resources.Resources.使用許可文件
        TextBox1.Text = "SeltaRia" & vbCrLf & vbCrLf & _
            "本程式為授權使用，並非出售。請只在註冊所授權的版本內使用；" & _
            "不得複製、出借或轉讓。本程式依現狀提供，不附任何保證。"
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        CheckBox1.Enabled = CheckBox2.Checked
        If Not CheckBox2.Checked Then CheckBox1.Checked = False
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Button1.Enabled = CheckBox1.Checked
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SeltaRia1.AgreeFlag = True
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\seltariax4", "AgreeFlag", "True")
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
