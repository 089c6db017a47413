''' <summary>
''' BA032 封面: a book cover, back, spine and front side by side, with the wrap-around margin on
''' every side and creases at the spine.
''' </summary>
Public Class BA032_Frm_書本封面

    Private Sub BA032_Frm_書本封面_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        版本限制(Me)
    End Sub

    Public Overrides Sub ShowPicture()
        PictureBox1.Image = My.Resources.PIC_書本封面有書背
    End Sub

    Public Overrides Sub Go開始繪製()
        If OpenDRAW() = False Then Exit Sub
        SW = Val(txtSW.Text) / 10 : SH = Val(txtSH.Text) / 10
        Dim Spine As Single = Val(txtSB.Text) / 10, Wrap As Single = Val(txtWrap.Text) / 10
        刀版開始(SW * 2 + Spine + Wrap * 2 + 2, SH + Wrap * 2 + 2)
        Dim X2 As Single = 1 + SW * 2 + Spine + Wrap * 2, Y2 As Single = 1 + SH + Wrap * 2
        矩形(1, 1, X2, Y2)
        刀版完成(0)
        新刀線()
        Dim Fold As Single = 1 + Wrap + SW
        直線(1 + Wrap, Y2 - Wrap, Fold, Fold + Spine)
        刀版完成(1)
        刀版選項(Me, 1, 1, X2, Y2, 1 + Wrap, Fold, Fold + Spine, X2 - Wrap)
        Me.WindowState = FormWindowState.Minimized
    End Sub
End Class
