''' <summary>
''' BA036 中式信封: the Chinese envelope, front and back SW wide and SL long side by side, opening on
''' its short side: the closing flap above the back, the bottom flap under the front and the glue
''' flap right of the back.
''' </summary>
Public Class BA036_Frm_中式信封
    Dim AX(20), AY(20), KX(10), KY(10) As Single

    Private Sub BA036_Frm_中式信封_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GroupBoxPaperDep.Visible = False
        版本限制(Me)
    End Sub

    Public Overrides Sub ShowPicture()
        PictureBox1.Image = My.Resources.中式信封立體圖
    End Sub

    Public Overrides Sub Go開始繪製()
        If OpenDRAW() = False Then Exit Sub
        SW = Val(txtSW.Text) / 10 : SL = Val(txtSL.Text) / 10
        Dim Flap As Single = Val(txtFlap.Text) / 10
        Dim Bottom As Single = SW / 3, InsertSize As Single = 取得糊邊尺寸(SW)
        刀版開始(SW * 2 + InsertSize + 2, SL + Flap + Bottom + 2)
        ' 0 to 1 is the front's opening; 1 to 4 the closing flap, its corners cut in by 0.3 of its
        ' depth; 5 to 9 the bottom flap under the front, back up to the start.
        AX(0) = 1 : AY(0) = 1 + Bottom + SL
        AX(1) = AX(0) + SW : AY(1) = AY(0)
        AX(2) = AX(1) + Flap * 0.3 : AY(2) = AY(0) + Flap
        AX(3) = AX(1) + SW - Flap * 0.3 : AY(3) = AY(2)
        AX(4) = AX(1) + SW : AY(4) = AY(0)
        LineGO1(AX, AY, 0, 4, 0)
        PastSide(AX(4), AY(4), SL, InsertSize, "R")
        AX(5) = AX(4) : AY(5) = AY(0) - SL
        AX(6) = AX(1) : AY(6) = AY(5)
        AX(7) = AX(1) - Bottom * 0.3 : AY(7) = AY(5) - Bottom
        AX(8) = AX(0) + Bottom * 0.3 : AY(8) = AY(7)
        AX(9) = AX(0) : AY(9) = AY(5)
        AX(10) = AX(0) : AY(10) = AY(0)
        LineGO1(AX, AY, 5, 10, 0)
        刀版完成(0)
        新刀線()
        KX(1) = AX(1) : KY(1) = AY(0) : KX(2) = AX(1) : KY(2) = AY(5)
        KX(3) = AX(4) : KY(3) = AY(0) : KX(4) = AX(4) : KY(4) = AY(5)
        KX(5) = AX(1) : KY(5) = AY(0) : KX(6) = AX(4) : KY(6) = AY(0)
        KX(7) = AX(0) : KY(7) = AY(5) : KX(8) = AX(1) : KY(8) = AY(5)
        For i As Short = 1 To 7 Step 2
            LineGO1(KX, KY, i, i + 1, 1)
        Next
        刀版完成(1)
        刀版選項(Me, AX(0), AY(7), AX(4) + InsertSize, AY(2), AX(1), AX(4))
        Me.WindowState = FormWindowState.Minimized
    End Sub
End Class
