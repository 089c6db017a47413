''' <summary>
''' HA001 卷宗夾標準型: the folder of HA002 卷宗夾摺邊型 without its folded edges. It is that form with
''' the folded-edge box unchecked and its group hidden.
''' </summary>
Public Class HA001_Frm_卷宗夾標準型

    Private Sub HA001_Frm_卷宗夾標準型_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CheckBox8.Checked = False
        GroupBox1.Visible = False
    End Sub
End Class
