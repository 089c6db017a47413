''' <summary>
''' BA037 三角盒開放式: an open triangular box, three walls SW wide and SH high after a glue flap,
''' the triangular bottom under the middle wall, its two free sides glued to the side walls by flaps, open at the top.
''' </summary>
Public Class BA037_Frm_三角盒開放式
    Dim AX(20), AY(20), KX(10), KY(10) As Single

    Private Sub BA037_Frm_三角盒開放式_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        版本限制(Me)
    End Sub

    Public Overrides Sub ShowPicture()
        PictureBox1.Image = My.Resources.PIC_三角盒開放式立體
    End Sub

    Public Overrides Sub Go開始繪製()
        If OpenDRAW() = False Then Exit Sub
        SW = Val(txtSW.Text) / 10 : SH = Val(txtSH.Text) / 10
        紙厚(Me)
        ' The bottom sits inside the walls: its sides are the board's depth shorter at each end.
        Dim InsertSize As Single = 取得糊邊尺寸(SW), TriH As Single = (SW - SeltaRia1.A_Size * 2) * Math.Sqrt(3) / 2
        刀版開始(SW * 3 + InsertSize * 2 + 2, SH + TriH + InsertSize + 2)
        ' 0 to 3 the open top and the right edge; 4 to 6 the bottom triangle under the middle wall,
        ' its two free sides glued to the side walls by flaps.
        AX(0) = 1 + InsertSize : AY(0) = 1 + InsertSize + TriH + SH
        AX(1) = AX(0) + SW * 3 : AY(1) = AY(0)
        AX(2) = AX(1) : AY(2) = AY(0) - SH
        AX(3) = AX(0) + SW * 2 : AY(3) = AY(2)
        AX(4) = AX(0) + SW * 1.5 : AY(4) = AY(2) - TriH
        AX(5) = AX(0) + SW : AY(5) = AY(2)
        AX(6) = AX(0) : AY(6) = AY(2)
        AX(7) = AX(0) : AY(7) = AY(0)
        LineGO1(AX, AY, 0, 3, 0)
        斜糊邊(AX(4), AY(4), AX(3), AY(3), InsertSize)
        斜糊邊(AX(5), AY(5), AX(4), AY(4), InsertSize)
        LineGO1(AX, AY, 5, 7, 0)
        PastSide(AX(0), AY(0), SH, InsertSize, "L")
        刀版完成(0)
        Dim Cut() As Single = 範圍(sX)
        新刀線()
        Dim P() As Single = {AX(0), AX(0) + SW, AX(0) + SW * 2}
        直線(AY(0), AY(2), P)
        LineGO1(AX, AY, 3, 5, 1)
        KX(1) = AX(5) : KY(1) = AY(5) : KX(2) = AX(3) : KY(2) = AY(3)
        LineGO1(KX, KY, 1, 2, 1)
        刀版完成(1)
        刀版選項(Me, Cut(0), Cut(1), Cut(2), Cut(3), P)
        Me.WindowState = FormWindowState.Minimized
    End Sub
End Class
