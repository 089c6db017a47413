''' <summary>
''' GA005 手提袋: a paper carrier bag, front SL, gusset SW, back SL and gusset SW SH high after a
''' glue flap, the top turned over by the top depth, the bottom flaps SW * 0.6 deep cut apart at
''' each panel, creases down each gusset's middle and from its base corners.
''' </summary>
Public Class GA005_Frm_手提袋
    Dim AX(20), AY(20), KX(10), KY(10) As Single

    Private Sub GA005_Frm_手提袋_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GroupBoxPaperDep.Visible = False
        版本限制(Me)
    End Sub

    Public Overrides Sub ShowPicture()
        PictureBox1.Image = My.Resources.手提袋立體圖1
    End Sub

    Public Overrides Sub Go開始繪製()
        If OpenDRAW() = False Then Exit Sub
        SL = Val(txtSL.Text) / 10 : SW = Val(txtSW.Text) / 10 : SH = Val(txtSH.Text) / 10
        Dim Top As Single = Val(txtTop.Text) / 10, Bottom As Single = SW * 0.6
        Dim InsertSize As Single = 取得糊邊尺寸(SW)
        刀版開始((SL + SW) * 2 + InsertSize + 2, SH + Top + Bottom + 2)
        Dim P() As Single = 四面位置(InsertSize)
        Dim Y0 As Single = 1 + Bottom, YT As Single = Y0 + SH + Top
        ' Top, far end and bottom; the glue flap joins at the near end.
        AX(0) = P(0) : AY(0) = YT
        AX(1) = P(4) : AY(1) = YT
        AX(2) = P(4) : AY(2) = 1
        AX(3) = P(0) : AY(3) = 1
        LineGO1(AX, AY, 0, 3, 0)
        PastSide(P(0), YT, SH + Top + Bottom, InsertSize, "L")
        ' The bottom flaps are cut apart up to the bottom crease.
        直線(1, Y0, P(1), P(2), P(3))
        刀版完成(0)
        新刀線()
        直線(1, YT, P(0))
        直線(Y0, YT, P(1), P(2), P(3))
        KX(1) = P(0) : KY(1) = Y0 : KX(2) = P(4) : KY(2) = Y0
        KX(3) = P(0) : KY(3) = Y0 + SH : KX(4) = P(4) : KY(4) = Y0 + SH
        LineGO1(KX, KY, 1, 2, 1)
        LineGO1(KX, KY, 3, 4, 1)
        For Each G As Single In {P(1), P(3)}
            KX(1) = G + SW / 2 : KY(1) = YT : KX(2) = KX(1) : KY(2) = Y0 + SW / 2
            KX(3) = G : KY(3) = Y0 : KX(4) = G + SW : KY(4) = Y0
            LineGO1(KX, KY, 1, 2, 1)
            KX(5) = KX(3) : KY(5) = KY(3) : KX(6) = KX(2) : KY(6) = KY(2) : KX(7) = KX(4) : KY(7) = KY(4)
            LineGO1(KX, KY, 5, 7, 1)
        Next
        刀版完成(1)
        刀版選項(Me, P(0) - InsertSize, 1, P(4), YT, P)
        Me.WindowState = FormWindowState.Minimized
    End Sub
End Class
