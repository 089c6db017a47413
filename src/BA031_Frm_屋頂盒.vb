''' <summary>
''' BA031 屋頂盒: the roof (gable) box. Front SL, side SW, back SL and side SW, SH high, after a glue
''' flap; gables Roof high on the sides, the roof slopes on the front and back, a handle flap Roof /
''' 2 high on the back slope, and InsertdowA's lock bottom.
''' </summary>
Public Class BA031_Frm_屋頂盒
    Dim AX(30), AY(30), KX(20), KY(20) As Single

    Private Sub BA031_Frm_屋頂盒_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        版本限制(Me)
    End Sub

    Public Overrides Sub ShowPicture()
        PictureBox1.Image = My.Resources.PIC_屋頂盒立體圖
    End Sub

    Public Overrides Sub Go開始繪製()
        If OpenDRAW() = False Then Exit Sub
        SL = Val(txtSL.Text) / 10 : SW = Val(txtSW.Text) / 10 : SH = Val(txtSH.Text) / 10
        紙厚(Me)
        Dim Roof As Single = Val(txtRoof.Text) / 10, InsertSize As Single = 取得糊邊尺寸(SW)
        Dim Slope As Single = Math.Sqrt(Roof ^ 2 + (SW / 2) ^ 2)
        刀版開始((SL + SW) * 2 + InsertSize + 2, SH + Slope + Roof / 2 + SW * 1.5 + 2)
        Dim P() As Single = 四面位置(InsertSize)
        Dim Y0 As Single = 1 + SW * 1.5, YT As Single = Y0 + SH
        ' The top: front slope, gable, back slope with its handle, gable.
        AX(0) = P(0) : AY(0) = Y0
        AX(1) = P(0) : AY(1) = YT + Slope
        AX(2) = P(1) : AY(2) = AY(1)
        AX(3) = P(1) : AY(3) = YT
        AX(4) = P(1) + SW / 2 : AY(4) = YT + Roof
        AX(5) = P(2) : AY(5) = YT
        AX(6) = P(2) : AY(6) = YT + Slope + Roof / 2
        AX(7) = P(3) : AY(7) = AY(6)
        AX(8) = P(3) : AY(8) = YT
        AX(9) = P(3) + SW / 2 : AY(9) = YT + Roof
        AX(10) = P(4) : AY(10) = YT
        AX(11) = P(4) : AY(11) = Y0
        LineGO1(AX, AY, 0, 11, 0)
        插孔(P(2) + SL / 4, YT + Slope + Roof / 8, SL / 2, Roof / 4, 0)
        PastSide(P(0), YT, SH, InsertSize, "L")
        InsertdowA(P(0), Y0, 0, SL, SW, SH, SeltaRia1.B_Size, 0)
        刀版完成(0)
        Dim Cut() As Single = 範圍(sX)
        新刀線()
        直線(Y0, YT, P(0), P(1), P(2), P(3))
        KX(1) = P(0) : KY(1) = Y0 : KX(2) = P(4) : KY(2) = Y0
        KX(3) = P(0) : KY(3) = YT : KX(4) = P(4) : KY(4) = YT
        KX(5) = P(2) : KY(5) = YT + Slope : KX(6) = P(3) : KY(6) = YT + Slope
        LineGO1(KX, KY, 1, 2, 1)
        LineGO1(KX, KY, 3, 4, 1)
        LineGO1(KX, KY, 5, 6, 1)
        刀版完成(1)
        刀版選項(Me, Cut(0), Cut(1), Cut(2), Cut(3), P)
        Me.WindowState = FormWindowState.Minimized
    End Sub
End Class
