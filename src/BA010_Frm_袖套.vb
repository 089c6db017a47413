''' <summary>
''' BA010 袖套: a sleeve of four panels (SL, SW, SL, SW) SH high with a glue flap, open at both ends.
''' </summary>
Public Class BA010_Frm_袖套
    Dim AX(10), AY(10) As Single

    Private Sub BA010_Frm_袖套_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        版本限制(Me)
    End Sub

    Public Overrides Sub ShowPicture()
        PictureBox1.Image = My.Resources.袖套立體白底
    End Sub

    Public Overrides Sub Go開始繪製()
        If OpenDRAW() = False Then Exit Sub
        SL = Val(txtSL.Text) / 10 : SW = Val(txtSW.Text) / 10 : SH = Val(txtSH.Text) / 10
        Dim InsertSize As Single = 取得糊邊尺寸(SW)
        刀版開始((SL + SW) * 2 + InsertSize + 2, SH + 2)
        AX(0) = 1 + InsertSize : AY(0) = 1 + SH
        AX(1) = AX(0) + (SL + SW) * 2 : AY(1) = AY(0)
        AX(2) = AX(1) : AY(2) = 1
        AX(3) = AX(0) : AY(3) = 1
        LineGO1(AX, AY, 0, 3, 0)
        PastSide(AX(0), AY(0), SH, InsertSize, "L")
        刀版完成(0)
        ' The creases: the glue flap's edge and the three panel edges between the ends.
        新刀線()
        Dim P() As Single = {AX(0), AX(0) + SL, AX(0) + SL + SW, AX(0) + SL * 2 + SW}
        直線(AY(0), 1, P)
        刀版完成(1)
        刀版選項(Me, AX(0) - InsertSize, 1, AX(1), AY(0), P)
        Me.WindowState = FormWindowState.Minimized
    End Sub
End Class
