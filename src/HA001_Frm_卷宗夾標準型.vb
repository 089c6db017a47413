''' <summary>
''' HA001 卷宗夾標準型: the folder of HA002 without its folded edges, back and front cover SW wide
''' and SH high either side of the spine, creased at the spine.
''' </summary>
Public Class HA001_Frm_卷宗夾標準型

    Private Sub HA001_Frm_卷宗夾標準型_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        版本限制(Me)
    End Sub

    Public Overrides Sub ShowPicture()
        PictureBox1.Image = My.Resources.PIC_卷宗夾型二無摺邊
    End Sub

    Public Overrides Sub Go開始繪製()
        If OpenDRAW() = False Then Exit Sub
        SW = Val(txtSW.Text) / 10 : SH = Val(txtSH.Text) / 10
        Dim Spine As Single = Val(txtSB.Text) / 10
        刀版開始(SW * 2 + Spine + 2, SH + 2)
        Dim X2 As Single = 1 + SW * 2 + Spine, Y2 As Single = 1 + SH
        矩形(1, 1, X2, Y2)
        刀版完成(0)
        新刀線()
        直線(1, Y2, 1 + SW)
        If Spine > 0 Then 直線(1, Y2, 1 + SW + Spine)
        刀版完成(1)
        刀版選項(Me, 1, 1, X2, Y2, 1 + SW, 1 + SW + Spine)
        Me.WindowState = FormWindowState.Minimized
    End Sub
End Class
