''' <summary>
''' BA009 斜蓋盒: the slant-lid box. Front SL, side SW, back SL and side SW after a glue flap; the
''' front is Slant lower than the back, the sides slope between them and the lid hangs on the back.
''' SoftTitle picks the bottom: 插底型 and 勾插底型 InsertdowA's lock bottoms, 糊底型 Sdicdown's glued
''' bottom, as the other 糊底 boxes have it.
''' </summary>
Public Class BA009_Frm_插底湖底斜邊盒
    Dim AX(20), AY(20), KX(20), KY(20) As Single

    Private Sub BA009_Frm_插底湖底斜邊盒_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        版本限制(Me)
    End Sub

    Public Overrides Sub ShowPicture()
        PictureBox1.Image = If(SoftTitle = My.Resources.斜蓋盒糊底型, My.Resources.斜蓋盒糊底立體圖, My.Resources.斜蓋盒插底立體圖)
    End Sub

    Public Overrides Sub Go開始繪製()
        If OpenDRAW() = False Then Exit Sub
        SL = Val(txtSL.Text) / 10 : SW = Val(txtSW.Text) / 10 : SH = Val(txtSH.Text) / 10
        紙厚(Me)
        ' The lid covers the top and the board's depth at the front.
        Dim Slant As Single = Val(txtSlant.Text) / 10, Lid As Single = Math.Sqrt(SW ^ 2 + Slant ^ 2) + SeltaRia1.A_Size
        Dim InsertSize As Single = 取得糊邊尺寸(SW)
        刀版開始((SL + SW) * 2 + InsertSize + 2, SH + Lid + InsertSize + SW * 1.5 + 2)
        Dim P() As Single = 四面位置(InsertSize)
        Dim Y0 As Single = 1 + SW * 1.5
        AX(0) = P(0) : AY(0) = Y0
        AX(1) = P(0) : AY(1) = Y0 + SH - Slant
        AX(2) = P(1) : AY(2) = AY(1)
        AX(3) = P(2) : AY(3) = Y0 + SH
        LineGO1(AX, AY, 0, 3, 0)
        UP_lid1(P(2), Y0 + SH, SL, Lid, InsertSize, 0, 0, Kline_X, Kline_Y)
        KX(9) = Kline_X(1) : KY(9) = Kline_Y(1) : KX(10) = Kline_X(2) : KY(10) = Kline_Y(2)
        AX(4) = P(3) : AY(4) = Y0 + SH
        AX(5) = P(4) : AY(5) = AY(1)
        AX(6) = P(4) : AY(6) = Y0
        LineGO1(AX, AY, 4, 6, 0)
        PastSide(P(0), AY(1), SH - Slant, InsertSize, "L")
        If SoftTitle = My.Resources.斜蓋盒糊底型 Then
            Sdicdown(P(0), Y0, 0, SH, SW, SL, SeltaRia1.A_Size, Me)
            For i As Short = 1 To 4
                KX(10 + i) = Kline_X(i) : KY(10 + i) = Kline_Y(i)
            Next
        Else
            InsertdowA(P(0), Y0, 0, SL, SW, SH, SeltaRia1.B_Size, If(SoftTitle = My.Resources.斜蓋盒勾插底型, 1, 0))
        End If
        刀版完成(0)
        Dim Cut() As Single = 範圍(sX)
        新刀線()
        直線(Y0, AY(1), P(1))
        直線(Y0, Y0 + SH, P(2), P(3))
        ' The bottom, the glue flap's hinge and the lid's hinge on the back.
        KX(1) = P(0) : KY(1) = Y0 : KX(2) = P(4) : KY(2) = Y0
        KX(3) = P(0) : KY(3) = Y0 : KX(4) = P(0) : KY(4) = AY(1)
        KX(5) = P(2) : KY(5) = Y0 + SH : KX(6) = P(3) : KY(6) = Y0 + SH
        For Each i As Short In If(SoftTitle = My.Resources.斜蓋盒糊底型, {1, 3, 5, 9, 11, 13}, {1, 3, 5, 9})
            LineGO1(KX, KY, i, i + 1, 1)
        Next
        刀版完成(1)
        刀版選項(Me, Cut(0), Cut(1), Cut(2), Cut(3), P)
        Me.WindowState = FormWindowState.Minimized
    End Sub
End Class
