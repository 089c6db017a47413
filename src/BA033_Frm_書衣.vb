''' <summary>
''' BA033 書衣: a book jacket, flap, back, spine, front and flap side by side, SH high, with creases
''' at the spine and where the flaps fold inside.
''' </summary>
Public Class BA033_Frm_書衣
    Dim AX(10), AY(10), KX(10), KY(10) As Single

    Private Sub BA033_Frm_書衣_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        版本限制(Me)
    End Sub

    Public Overrides Sub ShowPicture()
        PictureBox1.Image = My.Resources.PIC_書衣
    End Sub

    Public Overrides Sub Go開始繪製()
        If OpenDRAW() = False Then Exit Sub
        SW = Val(txtSW.Text) / 10 : SH = Val(txtSH.Text) / 10
        Dim Spine As Single = Val(txtSB.Text) / 10, Flap As Single = Val(txtFlap.Text) / 10
        刀版開始(SW * 2 + Spine + Flap * 2 + 2, SH + 2)
        AX(0) = 1 : AY(0) = 1
        AX(1) = AX(0) : AY(1) = AY(0) + SH
        AX(2) = AX(0) + SW * 2 + Spine + Flap * 2 : AY(2) = AY(1)
        AX(3) = AX(2) : AY(3) = AY(0)
        AX(4) = AX(0) : AY(4) = AY(0)
        LineGO1(AX, AY, 0, 4, 0)
        刀版完成(0)
        新刀線()
        Dim P() As Single = {AX(0) + Flap, AX(0) + Flap + SW, AX(0) + Flap + SW + Spine, AX(2) - Flap}
        For i As Short = 0 To 3
            KX(1) = P(i) : KY(1) = AY(0) : KX(2) = P(i) : KY(2) = AY(1)
            LineGO1(KX, KY, 1, 2, 1)
        Next
        刀版完成(1)
        刀版選項(Me, AX(0), AY(0), AX(2), AY(1), P)
        Me.WindowState = FormWindowState.Minimized
    End Sub
End Class
