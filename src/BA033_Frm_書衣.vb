''' <summary>
''' BA033 書衣: a book jacket, flap, back, spine, front and flap side by side, SH high, with creases
''' at the spine and where the flaps fold inside.
''' </summary>
Public Class BA033_Frm_書衣

    Private Sub BA033_Frm_書衣_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GroupBoxPaperDep.Visible = False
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
        Dim X2 As Single = 1 + SW * 2 + Spine + Flap * 2, Y2 As Single = 1 + SH
        矩形(1, 1, X2, Y2)
        刀版完成(0)
        新刀線()
        Dim P() As Single = {1 + Flap, 1 + Flap + SW, 1 + Flap + SW + Spine, X2 - Flap}
        直線(1, Y2, P)
        刀版完成(1)
        刀版選項(Me, 1, 1, X2, Y2, P)
        Me.WindowState = FormWindowState.Minimized
    End Sub
End Class
