''' <summary>
''' BA000 三角盒金字塔型: a three-sided pyramid SH high on an equilateral base SW wide: the base with
''' a side face on each edge, their tips meeting at the apex once folded, and a glue flap on one
''' face.
''' </summary>
Public Class BA000_Frm_金字塔三角盒
    Dim AX(20), AY(20), KX(10), KY(10) As Single

    Private Sub BA000_Frm_金字塔三角盒_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        版本限制(Me)
    End Sub

    Public Overrides Sub ShowPicture()
        PictureBox1.Image = My.Resources.pic_三角盒金字塔型立體圖
    End Sub

    Public Overrides Sub Go開始繪製()
        If OpenDRAW() = False Then Exit Sub
        SW = Val(txtSW.Text) / 10 : SH = Val(txtSH.Text) / 10
        紙厚(Me)
        ' A face's height is the slant from the apex to the middle of a base edge, which lies the
        ' base's inradius away from the centre; the faces reach the board's depth further to close
        ' over it.
        Dim Face As Single = Math.Sqrt(SH ^ 2 + (SW / (2 * Math.Sqrt(3))) ^ 2) + SeltaRia1.A_Size
        Dim TriH As Single = SW * Math.Sqrt(3) / 2, InsertSize As Single = 取得糊邊尺寸(SW)
        Dim Size As Single = (TriH / 3 + Face) * 2 + InsertSize + 2
        刀版開始(Size, Size)
        ' The base's corners 1, 2, 3 round its centre C; each face's tip lies Face beyond the
        ' middle of its edge, away from C.
        Dim CXs As Single = Size / 2, CYs As Single = Size / 2
        For i As Short = 0 To 2
            Dim A As Double = Math.PI / 2 + i * 2 * Math.PI / 3
            AX(i * 2 + 1) = CXs + TriH * 2 / 3 * Math.Cos(A) : AY(i * 2 + 1) = CYs + TriH * 2 / 3 * Math.Sin(A)
        Next
        For i As Short = 0 To 2
            Dim N As Short = ((i + 1) Mod 3) * 2 + 1
            Dim MX As Single = (AX(i * 2 + 1) + AX(N)) / 2, MY As Single = (AY(i * 2 + 1) + AY(N)) / 2
            Dim L As Single = Math.Sqrt((MX - CXs) ^ 2 + (MY - CYs) ^ 2)
            AX(i * 2 + 2) = MX + (MX - CXs) / L * Face : AY(i * 2 + 2) = MY + (MY - CYs) / L * Face
        Next
        AX(7) = AX(1) : AY(7) = AY(1)
        ' The glue flap joins the second face's far edge, from its tip back to corner 5, on a crease.
        LineGO1(AX, AY, 1, 4, 0)
        斜糊邊(AX(4), AY(4), AX(5), AY(5), InsertSize)
        LineGO1(AX, AY, 5, 7, 0)
        刀版完成(0)
        Dim Cut() As Single = 範圍(sX)
        新刀線()
        For i As Short = 0 To 2
            KX(1) = AX(i * 2 + 1) : KY(1) = AY(i * 2 + 1) : KX(2) = AX(((i + 1) Mod 3) * 2 + 1) : KY(2) = AY(((i + 1) Mod 3) * 2 + 1)
            LineGO1(KX, KY, 1, 2, 1)
        Next
        LineGO1(AX, AY, 4, 5, 1)
        刀版完成(1)
        刀版選項(Me, Cut(0), Cut(1), Cut(2), Cut(3), CXs)
        Me.WindowState = FormWindowState.Minimized
    End Sub
End Class
