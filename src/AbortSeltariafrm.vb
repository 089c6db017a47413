''' <summary>
''' The splash that MyApplication shows at the start, and the About dialog of the 資訊 tab: the
''' program's name, version and title picture.
''' </summary>
Public Class AbortSeltariafrm

    Private Sub AbortSeltariafrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Resources.Resources.關於這個程式
        TitlePictureBox.Image = New System.ComponentModel.ComponentResourceManager(GetType(StarUp_frm)).GetObject("TitlePicture.Image")
        LabelTitle.Text = My.Application.Info.Title
        LabelVersion.Text = String.Format("版本 {0}" & vbCrLf & "{1}", My.Application.Info.Version, My.Application.Info.Copyright)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
