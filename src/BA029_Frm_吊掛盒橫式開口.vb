''' <summary>
''' BA029 吊掛盒橫式開口: a hanging box that opens at its sides. Front SL, side SW, back SL and side
''' SW, SH high, after a glue flap; the hanger of HangPart stands on the back, and the tuck lids of
''' UP_lid1 close the two narrow sides, one at the top, one at the bottom, with BoxEarNew1's dust
''' flaps on the panels beside them, as 吊掛盒 has.
''' </summary>
Public Class BA029_Frm_吊掛盒橫式開口
    Dim AX(20), AY(20), KX(20), KY(20) As Single

    Private Sub BA029_Frm_吊掛盒橫式開口_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        版本限制(Me)
    End Sub

    Public Overrides Sub ShowPicture()
        PictureBox1.Image = My.Resources.pic_橫式吊掛盒立體圖
    End Sub

    Public Overrides Sub Go開始繪製()
        If OpenDRAW() = False Then Exit Sub
        SL = Val(txtSL.Text) / 10 : SW = Val(txtSW.Text) / 10 : SH = Val(txtSH.Text) / 10
        紙厚(Me)
        Dim Ear As Single = SW / 2 - 0.2
        Dim Hang As Single = Val(txtHang.Text) / 10, InsertSize As Single = 取得糊邊尺寸(SW)
        Dim Lid As Single = SL + InsertSize
        刀版開始((SL + SW) * 2 + InsertSize + 2, SH + Math.Max(Lid, Hang * 2) + Lid + 2)
        Dim P() As Single = 四面位置(InsertSize)
        Dim Y0 As Single = 1 + Lid, YT As Single = Y0 + SH
        ' Top edge: front, the lid on the first side, the hanger on the back, the last side.
        AX(0) = P(0) : AY(0) = Y0 : AX(1) = P(0) : AY(1) = YT
        LineGO1(AX, AY, 0, 1, 0)
        BoxEarNew1(P(0), YT, Ear, SL, SeltaRia1.A_Size, SeltaRia1.B_Size, 0, 0)
        KX(13) = Kline_X(1) : KY(13) = Kline_Y(1) : KX(14) = Kline_X(2) : KY(14) = Kline_Y(2)
        UP_lid1(P(1), YT, SW, SL, InsertSize, 0, 0, Kline_X, Kline_Y)
        KX(1) = Kline_X(1) : KY(1) = Kline_Y(1) : KX(2) = Kline_X(2) : KY(2) = Kline_Y(2)
        HangPart(P(2), YT, SL, Hang, SeltaRia1.B_Size)
        KX(3) = Kline_X(1) : KY(3) = Kline_Y(1) : KX(4) = Kline_X(2) : KY(4) = Kline_Y(2)
        KX(5) = Kline_X(3) : KY(5) = Kline_Y(3) : KX(6) = Kline_X(4) : KY(6) = Kline_Y(4)
        AX(3) = P(3) : AY(3) = YT : AX(4) = P(4) : AY(4) = YT : AX(5) = P(4) : AY(5) = Y0
        LineGO1(AX, AY, 3, 5, 0)
        ' Bottom edge: the lid on the last side, the others plain.
        UP_lid1(P(4), Y0, SW, SL, InsertSize, 0, 1, Kline_X, Kline_Y)
        KX(7) = Kline_X(1) : KY(7) = Kline_Y(1) : KX(8) = Kline_X(2) : KY(8) = Kline_Y(2)
        ' The lids fold on their hinges.
        KX(9) = P(1) : KY(9) = YT : KX(10) = P(2) : KY(10) = YT : KX(11) = P(3) : KY(11) = Y0 : KX(12) = P(4) : KY(12) = Y0
        ' The bottom's dust flaps on the back and the front, the side between them plain.
        BoxEarNew1(P(3), Y0, Ear, SL, SeltaRia1.A_Size, SeltaRia1.B_Size, 2, 0)
        KX(15) = Kline_X(1) : KY(15) = Kline_Y(1) : KX(16) = Kline_X(2) : KY(16) = Kline_Y(2)
        AX(6) = P(2) : AY(6) = Y0 : AX(7) = P(1) : AY(7) = Y0
        LineGO1(AX, AY, 6, 7, 0)
        BoxEarNew1(P(1), Y0, Ear, SL, SeltaRia1.A_Size, SeltaRia1.B_Size, 3, 0)
        KX(17) = Kline_X(1) : KY(17) = Kline_Y(1) : KX(18) = Kline_X(2) : KY(18) = Kline_Y(2)
        PastSide(P(0), YT, SH, InsertSize, "L")
        刀版完成(0)
        新刀線()
        直線(Y0, YT, P(0), P(1), P(2), P(3))
        For i As Short = 1 To 17 Step 2
            LineGO1(KX, KY, i, i + 1, 1)
        Next
        刀版完成(1)
        刀版選項(Me, P(0) - InsertSize, 1, P(4), YT + Math.Max(Lid, Hang * 2), P)
        Me.WindowState = FormWindowState.Minimized
    End Sub
End Class
