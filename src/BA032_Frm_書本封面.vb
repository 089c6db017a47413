''' <summary>
''' BA032 封面: a book cover, back, spine and front side by side, with the wrap-around margin on
''' every side and creases at the spine.
''' </summary>
Public Class BA032_Frm_書本封面
    Dim AX(10), AY(10), KX(10), KY(10) As Single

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
        AX(0) = 1 : AY(0) = 1
        AX(1) = AX(0) : AY(1) = AY(0) + SH + Wrap * 2
        AX(2) = AX(0) + SW * 2 + Spine + Wrap * 2 : AY(2) = AY(1)
        AX(3) = AX(2) : AY(3) = AY(0)
        AX(4) = AX(0) : AY(4) = AY(0)
        LineGO1(AX, AY, 0, 4, 0)
        刀版完成(0)
        新刀線()
        KX(1) = AX(0) + Wrap + SW : KY(1) = AY(0) + Wrap
        KX(2) = KX(1) : KY(2) = AY(1) - Wrap
        KX(3) = KX(1) + Spine : KY(3) = KY(1)
        KX(4) = KX(3) : KY(4) = KY(2)
        LineGO1(KX, KY, 1, 2, 1)
        LineGO1(KX, KY, 3, 4, 1)
        刀版完成(1)
        刀版選項(Me, AX(0), AY(0), AX(2), AY(1), AX(0) + Wrap, KX(1), KX(3), AX(2) - Wrap)
        Me.WindowState = FormWindowState.Minimized
    End Sub
End Class
