''' <summary>
''' BA032 封面: a book cover, back, spine and front side by side, with the wrap-around margin on
''' every side: creases at the spine and where the wrap turns over the boards, and its corners cut
''' off across each board corner, 3 mm clear of it, so the wrap folds in without overlapping.
''' </summary>
Public Class BA032_Frm_書本封面

    Private Sub BA032_Frm_書本封面_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GroupBoxPaperDep.Visible = False
        版本限制(Me)
    End Sub

    Public Overrides Sub ShowPicture()
        PictureBox1.Image = My.Resources.PIC_書本封面有書背
    End Sub

    Public Overrides Sub Go開始繪製()
        If OpenDRAW() = False Then Exit Sub
        SW = Val(txtSW.Text) / 10 : SH = Val(txtSH.Text) / 10
        Dim Spine As Single = Val(txtSB.Text) / 10, Wrap As Single = Val(txtWrap.Text) / 10
        刀版開始(SW * 2 + Spine + Wrap * 2 + 2, SH + Wrap * 2 + 2)
        Dim X2 As Single = 1 + SW * 2 + Spine + Wrap * 2, Y2 As Single = 1 + SH + Wrap * 2
        ' The corner cuts end E along each edge past the boards' corner.
        Dim E As Single = Math.Max(0, Wrap - 0.3 * Math.Sqrt(2)), L As Single = 1 + Wrap, R As Single = X2 - Wrap, B As Single = 1 + Wrap, T As Single = Y2 - Wrap
        Dim LineX() As Single = {1, 1, L + E, R - E, X2, X2, R - E, L + E, 1}
        Dim LineY() As Single = {B + E, T - E, Y2, Y2, T - E, B + E, 1, 1, B + E}
        LineGO1(LineX, LineY, 0, 8, 0)
        刀版完成(0)
        新刀線()
        Dim Fold As Single = 1 + Wrap + SW
        直線(B, T, L, Fold, Fold + Spine, R)
        LineX = {L, R} : LineY = {B, B}
        LineGO1(LineX, LineY, 0, 1, 1)
        LineY = {T, T}
        LineGO1(LineX, LineY, 0, 1, 1)
        刀版完成(1)
        刀版選項(Me, 1, 1, X2, Y2, 1 + Wrap, Fold, Fold + Spine, X2 - Wrap)
        Me.WindowState = FormWindowState.Minimized
    End Sub
End Class
