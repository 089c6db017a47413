''' <summary>
''' Computes and draws the flat die-line of a tapered box whose square top has side SW and whose
''' square bottom has side SD, joined by trapezoid panels of height SH. 錐形盒繪製 reads the text boxes,
''' derives angles and offsets, fills the shared anchor arrays AX/AY, and then traces the cut
''' outline into the shared curve crv. It does this with LineGO1 and the 上耳朵, 左右片 and 下耳朵 helpers,
''' and then copies crv into the shape sx. K線 and the optional layer routines run only after AX/AY
''' are filled, because each of them reads those anchors rather than recomputing them.
''' </summary>
Public Class BA040_Frm_錐形盒
    Inherits frmBase
    ''' <summary>
    ''' Anchor coordinates indexed 0 to 30, set only by 錐形盒繪製 and read by every other drawing
    ''' routine; for example, index 0 is the top-left corner of the central trapezoid and index 9 is
    ''' its top-right corner.
    ''' </summary>
    Dim AX(50) As Single
    Dim AY(50) As Single
    Dim Ply As Single
    ''' <summary>
    ''' Untyped, so it holds whatever shape object the drawing calls return; the lowercase sx used
    ''' below is this same field, because Visual Basic ignores case.
    ''' </summary>
    Dim SX
    Dim SD As Single
    Dim MoveX As Single
    Dim MoveY As Single
    ''' <summary>
    ''' Page width and height from 錐形盒繪製; 標示尺寸 halves them to place the dimension lines outside the
    ''' die-line.
    ''' </summary>
    Dim wid_size As Single
    Dim heig_size As Single
    ''' <summary>
    ''' Geometry recomputed on every draw: W1 is the inset per side, R1 the panel angle, and R2 and
    ''' R3 are twice and four times R1; 製稿圖層 later overwrites W1, W2, W3, H1 and H2 with values
    ''' based on R3.
    ''' </summary>
    Dim W1, R1, R2, R3, H1, H2, W2, W3 As Double
    Dim Ha1, Ha2 As Single
    Public Sub 裁切線()

        ' Crop marks are placed just outside the outline; they collect in a fresh crv and are then
        ' copied into sx on the crop layer.
        DRAW.ActivePage.Layers(My.Resources.裁切線).Activate
        crv = DRAW.ActiveDocument.CreateCurve()
        sx = DRAW.ActiveLayer.CreateLineSegment(AX(1), AY(1) + SH, AX(1), AY(1) + SH)

        Dim l1, t1, l2, t2 As Single

        ' l1 lies 0.8 above AY(2), clearing the 0.3 tuck tab with a further 0.5 gap; t1 lies the
        ' same 0.8 below the bottom panel at AY(14).
        l1 = AY(0) + SW * 2 + 0.3 + 0.5
        t1 = AY(14) - 0.3 - 0.5

        ' With SD=6 and W1=1, l2 is 13 left of AX(0) and t2 is 17 right of it, which puts both
        ' outside the side pieces.
        l2 = AX(0) - SD - SD - W1
        t2 = AX(0) + SD * 3 - W1

        ' The top and bottom rows mark the same x anchors, and the left and right columns mark the
        ' same y anchors; the last argument gives a different direction code for each side.
        DrawLineArta1(AX(26), l1, 3)
        DrawLineArta1(AX(27), l1, 3)
        DrawLineArta1(AX(25), l1, 3)
        DrawLineArta1(AX(23), l1, 3)
        DrawLineArta1(AX(21), l1, 3)
        DrawLineArta1(AX(0), l1, 3)
        DrawLineArta1(AX(9), l1, 3)

        DrawLineArta1(AX(14), l1, 3)
        DrawLineArta1(AX(10), l1, 3)
        DrawLineArta1(AX(28), l1, 3)
        DrawLineArta1(AX(29), l1, 3)
        DrawLineArta1(AX(30), l1, 3)

        DrawLineArta1(l2, AY(2), 1)
        DrawLineArta1(l2, AY(1), 1)
        DrawLineArta1(l2, AY(0), 1)
        DrawLineArta1(l2, AY(21), 1)
        DrawLineArta1(l2, AY(20), 1)
        DrawLineArta1(l2, AY(19), 1)

        DrawLineArta1(AX(26), t1, 0)
        DrawLineArta1(AX(27), t1, 0)
        DrawLineArta1(AX(25), t1, 0)
        DrawLineArta1(AX(23), t1, 0)
        DrawLineArta1(AX(21), t1, 0)
        DrawLineArta1(AX(0), t1, 0)
        DrawLineArta1(AX(9), t1, 0)

        DrawLineArta1(AX(14), t1, 0)
        DrawLineArta1(AX(10), t1, 0)
        DrawLineArta1(AX(28), t1, 0)
        DrawLineArta1(AX(29), t1, 0)
        DrawLineArta1(AX(30), t1, 0)

        DrawLineArta1(t2, AY(2), 2)
        DrawLineArta1(t2, AY(1), 2)
        DrawLineArta1(t2, AY(0), 2)
        DrawLineArta1(t2, AY(21), 2)
        DrawLineArta1(t2, AY(20), 2)
        DrawLineArta1(t2, AY(19), 2)
        '複製
        sx.Curve.CopyAssign(crv)
        sx.Fill.ApplyNoFill()
        '圖層設定
        DRAW.ActivePage.Layers(My.Resources.裁切線).Editable = False

    End Sub
    Public Overrides Sub Go開始繪製()

        ' Nothing is drawn when the height is zero or the drawing application cannot be opened.
        If Val(txtSH.Text) = 0 Then Exit Sub
        If OpenDRAW() = False Then Exit Sub
        Me.WindowState = FormWindowState.Minimized
        錐形盒繪製()
        全螢幕預覽()
    End Sub
    Public Sub 錐形盒繪製()

        ' Each entry is divided by 10 before use, so typing 40 gives a working value of 4.
        SW = Val(txtSW.Text) / 10
        SD = Val(TxtSD.Text) / 10
        SH = Val(txtSH.Text) / 10
        Ply = 0.1
        Dim range, wid_height As Single
        Dim AMX(10), AMY(10) As Single

        range = 0.8
        wid_height = SW / 2
        '如果錐度過大,
        If wid_height > SH - A_Size Then
            wid_height = SH - A_Size
        End If

        Dim A, B As Single
        A = SW * 0.3
        B = SD * 0.3
        ' If none of the four options is checked, A_Size and B_Size keep whatever values they
        ' already had.
        If Me.RadioButtonA1A.Checked = True Then
            A_Size = 0
            B_Size = 0.1
        ElseIf Me.RadioButtonA2A.Checked = True Then
            A_Size = 0.15
            B_Size = 0.15
        ElseIf Me.RadioButtonA3A.Checked = True Then
            A_Size = 0.2
            B_Size = 0.2
        ElseIf Me.RadioButtonA4A.Checked = True Then
            A_Size = Val(Tex_PaperDepthA.Text) / 10
            B_Size = Val(Tex_PaperDepthA.Text) / 10
        End If


        ' Worked example: SW=4, SD=6 and SH=10 give W1=1, R1=0.1, R2=0.2 and R3=0.4 radians,
        ' treating W1/SH directly as an angle.
        W1 = (SD - SW) / 2
        R1 = W1 / SH
        R2 = R1 * 2
        R3 = R2 * 2

        ' The neighbouring panel is rotated by R2 about the shared corners: with the values above,
        ' point 10 sits about 3.92 right of point 9 and about 0.79 higher.
        H1 = Math.Sin(R2) * SW
        H2 = Math.Sin(R2) * SD
        Ha1 = Math.Sin(R3) * SW
        Ha2 = Math.Sin(R3) * SD
        W2 = SW * Math.Cos(R2)
        W3 = SD * Math.Cos(R2)

        ' With the example values, the page is 32 by 33 and the origin is (14, 23.5), which leaves
        ' AY(14) at 1.5 above the page bottom.
        wid_size = SD * 5 + 2
        heig_size = SH + SD + SD + SW + SW + 3
        MoveY = SH + SD + SD + 1.5
        MoveX = SD + SD + W1 + 1
        SetNewPage()
        doc1.MasterPage.SetSize(wid_size, heig_size)

        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate

        AX(0) = MoveX
        AY(0) = MoveY
        AX(1) = AX(0) : AY(1) = AY(0) + SW
        AX(2) = AX(1) : AY(2) = AY(1) + SW
        ' Points 3 to 6 form a tab 0.3 high and A=0.3·SW wide, centred on the top edge; for SW=4
        ' it is 1.2 wide and starts 1.4 from the corner.
        AX(3) = AX(2) + (SW - A) / 2 : AY(3) = AY(2)
        AX(4) = AX(3) : AY(4) = AY(3) + 0.3
        AX(5) = AX(4) + A : AY(5) = AY(4)
        AX(6) = AX(5) : AY(6) = AY(2)
        AX(7) = AX(2) + SW : AY(7) = AY(2)
        AX(8) = AX(7) : AY(8) = AY(7) - SW
        AX(9) = AX(8) : AY(9) = AY(8) - SW
        AX(10) = AX(9) + W2 : AY(10) = AY(9) + H1
        AX(12) = AX(9) + W1 : AY(12) = AY(9) - SH
        AX(11) = AX(12) + W3 : AY(11) = AY(12) + H2
        AX(13) = AX(12) : AY(13) = AY(12) - SD
        AX(14) = AX(13) : AY(14) = AY(13) - SD
        ' Points 15 to 18 form the matching tab on the bottom panel: B=0.3·SD wide and 0.3 deep.
        AX(15) = AX(14) - (SD - B) / 2 : AY(15) = AY(14)
        AX(16) = AX(15) : AY(16) = AY(14) - 0.3
        AX(17) = AX(16) - B : AY(17) = AY(16)
        AX(18) = AX(17) : AY(18) = AY(15)
        AX(19) = AX(14) - SD : AY(19) = AY(14)
        AX(20) = AX(19) : AY(20) = AY(19) + SD
        AX(21) = AX(0) - W1 : AY(21) = AY(0) - SH
        AX(22) = AX(21) - W3 : AY(22) = AY(11)
        AX(23) = AX(0) - W2 : AY(23) = AY(9) + H1
        AX(24) = AX(0) : AY(24) = AY(0)
        ' Points 25 to 30 are the outer corners of the third panels, rotated by R3 and raised by
        ' Ha1 or Ha2.
        AX(25) = AX(23) - SW * System.Math.Cos(R3) : AY(25) = AY(23) + Ha1
        AX(26) = AX(22) - SD * System.Math.Cos(R3) : AY(26) = AY(22) + Ha2
        AX(27) = AX(22) : AY(27) = AY(22)
        AX(28) = AX(10) + SW * System.Math.Cos(R3) : AY(28) = AY(10) + Ha1
        AX(29) = AX(11) + SD * System.Math.Cos(R3) : AY(29) = AY(11) + Ha2
        AX(30) = AX(11) : AY(30) = AY(11)
        '折線
        crv = DRAW.ActiveDocument.CreateCurve()
        ' Each helper starts at the given anchor and ends at the adjacent one: the right half runs
        ' from 0 through 9, 10, 11 and 12 to 21, and the left pieces run 22→21, 23→22 and 0→23,
        ' which together close the outline.
        sx = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))
        LineGO1(AX, AY, 0, 9, 0)
        上耳朵(AX(9), AY(9), 1)
        左右片(AX(10), AY(10), 1)
        下耳朵(AX(11), AY(11), 1)
        LineGO1(AX, AY, 12, 21, 0)
        下耳朵(AX(22), AY(22), 0)
        左右片(AX(23), AY(23), 0)
        上耳朵(AX(0), AY(0), 0)
        ' All segments appended to crv become the shape sx.
        sx.Curve.CopyAssign(crv)

        sx.Fill.ApplyNoFill()
        sx.Selected = True
        SetOutLineColor(0, sx)
        sx.Selected = False
        ' K線 must run after the outline is copied, because it replaces both crv and sx.
        K線()

        ' These routines run in this order, and each one activates its own layer.
        If Chk_Buld_A.Checked = True Then 製稿圖層()
        If Chk_GuideLine_A.Checked = True Then 導線()
        If Chk_CutLine_A.Checked = True Then 裁切線()
        If Chk_Dimension_A.Checked = True Then 標示尺寸()

    End Sub
    ''' <summary>
    ''' Draws the fold lines as separate two-point runs between anchors, for example 0–9 along the
    ''' top of the central panel and 9–12 down its right side, then names the resulting shape and
    ''' gives it outline colour 1.
    ''' </summary>
    Public Sub K線()
        Dim OX(30) As Single
        Dim OY(30) As Single
        '外圍線
        crv = DRAW.ActiveDocument.CreateCurve()
        sx = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))
        OX(1) = AX(0) : OY(1) = AY(0)
        OX(2) = AX(9) : OY(2) = AY(9)
        ' Each fold is stored at its own pair of indices and passed as a start and end pair, so
        ' the folds never join each other.
        LineGO1(OX, OY, 1, 2, 1)
        OX(3) = AX(1) : OY(3) = AY(1)
        OX(4) = AX(8) : OY(4) = AY(8)
        LineGO1(OX, OY, 3, 4, 1)
        OX(5) = AX(9) : OY(5) = AY(9)
        OX(6) = AX(10) : OY(6) = AY(10)
        LineGO1(OX, OY, 5, 6, 1)
        OX(7) = AX(0) : OY(7) = AY(0)
        OX(8) = AX(23) : OY(8) = AY(23)
        LineGO1(OX, OY, 7, 8, 1)
        OX(9) = AX(9) : OY(9) = AY(9)
        OX(10) = AX(12) : OY(10) = AY(12)
        LineGO1(OX, OY, 9, 10, 1)
        OX(11) = AX(0) : OY(11) = AY(0)
        OX(12) = AX(21) : OY(12) = AY(21)
        LineGO1(OX, OY, 11, 12, 1)
        OX(13) = AX(12) : OY(13) = AY(12)
        OX(14) = AX(21) : OY(14) = AY(21)
        LineGO1(OX, OY, 13, 14, 1)
        OX(15) = AX(11) : OY(15) = AY(11)
        OX(16) = AX(12) : OY(16) = AY(12)
        LineGO1(OX, OY, 15, 16, 1)
        OX(17) = AX(21) : OY(17) = AY(21)
        OX(18) = AX(22) : OY(18) = AY(22)
        LineGO1(OX, OY, 17, 18, 1)
        OX(19) = AX(13) : OY(19) = AY(13)
        OX(20) = AX(20) : OY(20) = AY(20)
        LineGO1(OX, OY, 19, 20, 1)
        OX(21) = AX(10) : OY(21) = AY(10)
        OX(22) = AX(11) : OY(22) = AY(11)
        LineGO1(OX, OY, 21, 22, 1)
        OX(23) = AX(23) : OY(23) = AY(23)
        OX(24) = AX(22) : OY(24) = AY(22)
        LineGO1(OX, OY, 23, 24, 1) '外圍線

        sx.Curve.CopyAssign(crv)
        sx.Fill.ApplyNoFill()
        sx.Name = "Dstr_Boxk_Line"
        sx.Selected = True
        SetOutLineColor(1, sx)

    End Sub
    Public Sub 製稿圖層()

        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate
        Dim OX(80), OY(80) As Single
        ' Overwriting W1 leaves it unchanged, but W2, W3, H1 and H2 switch to R3-based values;
        ' AX/AY are already fixed, so the outline does not move.
        W1 = (SD - SW) / 2

        H1 = Math.Sin(R3) * SW
        H2 = Math.Sin(R3) * SD
        W3 = SD * Math.Cos(R3)
        W2 = SW * Math.Cos(R3)
        Dim X1, X2, Y1, Y2, X3, X4, Y3, Y4 As Single
        ' (X1, Y1), (X2, Y2), (X3, Y3) and (X4, Y4) recompute the outer corners of the side
        ' pieces, which are the same points as AX/AY 28, 29, 25 and 26.
        X1 = AX(10) + W2
        Y1 = AY(10) + H1
        X2 = AX(11) + W3
        Y2 = AY(11) + H2
        X3 = AX(23) - W2
        Y3 = AY(23) + H1
        X4 = AX(22) - W3
        Y4 = AY(22) + H2

        Dim R221, R11, R22, R33 As Single
        ' The offset distances scale 0.5 by the panel angles: R221=0.5/cos(5·R1) and
        ' R11=0.5·sin(3·R1); with R1=0.1 these are about 0.57 and 0.15.
        R221 = 0.5 / Math.Cos(R2 * 2 + R1)
        R11 = Math.Sin(R2 + R1) * 0.5
        R22 = Math.Cos(R3) * 0.5
        R33 = Math.Sin(R3) * 0.5

        ' Each block below outlines one region 0.5 outside the fold lines; the top block reaches
        ' 0.8 above AY(2), so it also covers the 0.3 tab.
        OX(1) = AX(0) : OY(1) = AY(0)
        OX(2) = OX(1) - 0.5 : OY(2) = OY(1) + 0.5
        OX(3) = OX(2) : OY(3) = AY(2) + 0.8
        OX(4) = AX(8) + 0.5 : OY(4) = OY(3)
        OX(5) = AX(9) + 0.5 : OY(5) = AY(9) + 0.5
        OX(6) = AX(9) : OY(6) = AY(9)
        LineGOB(OX, OY, 1, 6, 0, 10, 0, 0)
        OX(7) = AX(9) : OY(7) = AY(9)
        OX(8) = OX(7) + 0.5 : OY(8) = OY(7) + R221
        OX(9) = AX(10) - R11 : OY(9) = AY(10) + R221
        OX(10) = AX(10) : OY(10) = AY(10)
        OX(11) = AX(11) : OY(11) = AY(11)
        OX(12) = AX(11) + R33 : OY(12) = AY(11) - R221
        OX(13) = AX(12) + 0.5 : OY(13) = AY(12) - 0.5
        OX(14) = AX(12) : OY(14) = AY(12)
        LineGOB(OX, OY, 7, 14, 10, 10, 0, 0)
        OX(15) = AX(0) : OY(15) = AY(0)
        OX(16) = AX(0) - 0.5 : OY(16) = AY(0) + R221
        OX(17) = AX(23) + R11 : OY(17) = AY(23) + R221
        OX(18) = AX(23) : OY(18) = AY(23)
        OX(19) = AX(22) : OY(19) = AY(22)
        OX(20) = AX(22) - R33 : OY(20) = AY(22) - R221
        OX(21) = AX(21) - 0.5 : OY(21) = AY(21) - 0.5
        OX(22) = AX(21) : OY(22) = AY(21)
        LineGOB(OX, OY, 15, 22, 10, 10, 0, 0)
        ' This run revisits point 0, so the central trapezoid is drawn as a closed loop.
        OX(23) = AX(0) : OY(23) = AY(0)
        OX(24) = AX(9) : OY(24) = AY(9)
        OX(25) = AX(12) : OY(25) = AY(12)
        OX(26) = AX(21) : OY(26) = AY(21)
        OX(27) = AX(0) : OY(27) = AY(0)
        LineGOB(OX, OY, 23, 27, 10, 0, 0, 0)
        OX(28) = AX(12) : OY(28) = AY(12)
        OX(29) = AX(12) + 0.5 : OY(29) = AY(12) - 0.5
        OX(30) = AX(14) + 0.5 : OY(30) = AY(14) - 0.8
        OX(31) = AX(19) - 0.5 : OY(31) = AY(19) - 0.8
        OX(32) = AX(21) - 0.5 : OY(32) = AY(21) - 0.5
        OX(33) = AX(21) : OY(33) = AY(21)
        LineGOB(OX, OY, 28, 33, 0, 10, 0, 0)
        OX(34) = AX(10) : OY(34) = AY(10)
        OX(35) = AX(10) - R11 : OY(35) = AY(10) + R221
        OX(36) = X1 : OY(36) = Y1 + R221
        OX(37) = X1 + R22 : OY(37) = Y1 + R221
        OX(38) = X2 + R22 : OY(38) = Y2
        OX(39) = X2 : OY(39) = Y2 - R221
        OX(40) = AX(11) + R33 : OY(40) = AY(11) - R221
        OX(41) = AX(11) : OY(41) = AY(11)
        LineGOB(OX, OY, 34, 41, 0, 10, 0, 0)
        OX(42) = AX(23) : OY(42) = AY(23)
        OX(43) = AX(23) + R11 : OY(43) = AY(23) + R221
        OX(44) = X3 : OY(44) = Y3 + R221
        OX(45) = X3 - R22 : OY(45) = Y3 + R221
        OX(46) = X4 - R22 : OY(46) = Y4
        OX(47) = X4 : OY(47) = Y4 - R221
        OX(48) = AX(22) - R33 : OY(48) = AY(22) - R221
        OX(49) = AX(22) : OY(49) = AY(22)
        LineGOB(OX, OY, 42, 49, 0, 10, 0, 0)

    End Sub
    ''' <summary>
    ''' The second argument is 1 with x coordinates and 0 with y coordinates; AX(0)-0.5 and
    ''' AX(9)+0.5 match the 0.5 offsets used in 製稿圖層.
    ''' </summary>
    Public Sub 導線()

        GuideLine(AX(0) - 0.5, 1)
        GuideLine(AX(0), 1)
        GuideLine(AX(9), 1)
        GuideLine(AX(9) + 0.5, 1)
        GuideLine(AX(10), 1)
        GuideLine(AX(11), 1)
        GuideLine(AX(12), 1)
        GuideLine(AX(21), 1)
        GuideLine(AX(22), 1)
        GuideLine(AX(23), 1)


        GuideLine(AY(0), 0)
        GuideLine(AY(1), 0)
        GuideLine(AY(2), 0)
        GuideLine(AY(10), 0)
        GuideLine(AY(11), 0)
        GuideLine(AY(12), 0)
        GuideLine(AY(13), 0)
        GuideLine(AY(14), 0)
        GuideLine(AY(21), 0)
        GuideLine(AY(22), 0)


    End Sub
    '三角盒
    Private Sub 三角盒frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Resources.錐形盒
        PictureBox1.Image = My.Resources.PIC_錐形盒平面圖
    End Sub

    Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label23.Click

    End Sub
    ''' <summary>
    ''' The checkbox test is repeated here, so calling this method directly does nothing while the
    ''' option is unchecked.
    ''' </summary>
    Public Sub 標示尺寸()
        Dim HH, WW As Single
        HH = heig_size / 2
        WW = wid_size / 2

        If Chk_Dimension_A.Checked = True Then
            DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate
            SizelineW1(AX(0), AY(0), AX(9), HH + 1, 0)
            SizelineW1(AX(14), AY(14), AX(19), -(HH + 2), 0)

            SizelineW1(AX(9), AY(9), AX(10), HH + 1, 0)
            SizelineW1(AX(23), AY(0), AX(0), HH + 1, 0)
            SizelineW1(AX(21), AY(21), AX(22), -(HH + 1), 0)
            SizelineW1(AX(14), AY(14), AX(19), -(HH + 1), 0)


            SizelineW1(AX(11), AY(11), AX(12), -(HH + 1), 0)
            SizelineH1(AY(7), AX(7), AY(8), WW + 2, 0, 0)
            SizelineH1(AY(8), AX(8), AY(9), WW + 2, 0, 0)
            SizelineH1(AY(0), AX(0), AY(21), WW + 2, 0, 0)
            SizelineH1(AY(12), AX(12), AY(13), WW + 2, 0, 0)
            SizelineH1(AY(13), AX(13), AY(14), WW + 2, 0, 0)


            ' The dimensions stay in the file but are locked, hidden and left out of printing.
            With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
                .Editable = False
                .Printable = False
                .Visible = False
            End With
        End If
    End Sub
    ''' <summary>
    ''' Draws one side piece from the anchor at (X, Y) to AX(22) when RL=0 or to AX(11) when RL=1,
    ''' mirroring x for the left side; the local W3 hides the field of the same name.
    ''' </summary>
    Public Sub 左右片(ByVal X As Single, ByVal Y As Single, ByVal RL As Integer)
        Dim OX(20), OY(20) As Single
        Dim W3, W4 As Double
        W3 = SW * Math.Cos(R3)
        W4 = SD * Math.Cos(R3)


        Dim X1, X2, X21, Y1 As Single
        Dim X5, Y11, Y2, X6, Y3 As Single
        ' X5=0.2·SW is how far each outer corner is cut back along both of its edges before
        ' rounding; for SW=4 that is 0.8.
        X5 = SW * 0.2
        X6 = Math.Cos(R3) * X5
        Y1 = Math.Sin(R3) * X5
        X21 = Math.Cos(R3 + R1) * X5
        Y11 = Math.Sin(R3 + R1) * X5


        Select Case RL
            Case 0
                X1 = X - W3 : Y2 = Y + Ha1
                X2 = AX(22) - W4 : Y3 = AY(22) + Ha2


                OX(0) = X : OY(0) = Y
                OX(1) = X1 + X6 : OY(1) = Y2 - Y1
                OX(2) = X1 - Y11 : OY(2) = Y2 - X21
                OX(3) = X2 + Y11 : OY(3) = Y3 + X21
                OX(4) = X2 + X6 : OY(4) = Y3 - Y1
                OX(5) = AX(22) : OY(5) = AY(22)

            Case 1
                OX(0) = X : OY(0) = Y
                X1 = X + W3 : Y2 = Y + Ha1
                X2 = AX(11) + W4 : Y3 = AY(11) + Ha2
                OX(1) = X1 - X6 : OY(1) = Y2 - Y1
                OX(2) = X1 + Y11 : OY(2) = Y2 - X21
                OX(3) = X2 - Y11 : OY(3) = Y3 + X21
                OX(4) = X2 - X6 : OY(4) = Y3 - Y1
                OX(5) = AX(11) : OY(5) = AY(11)

        End Select
        LineGO1(OX, OY, 0, 1, 0)
        ' A new subpath goes from the cut point on the top edge to the cut point on the outer
        ' edge, with the sharp corner as a control point, so the corner is drawn as a curve.
        With crv.CreateSubPath(OX(1), OY(1))
            .AppendCurveSegment2(OX(2), OY(2), X1, Y2, OX(2), OY(2))
        End With
        LineGO1(OX, OY, 2, 3, 0)
        With crv.CreateSubPath(OX(3), OY(3))
            .AppendCurveSegment2(OX(4), OY(4), X2, Y3, OX(4), OY(4))
        End With

        LineGO1(OX, OY, 4, 5, 0)

    End Sub
    ''' <summary>
    ''' Draws the flap above a second panel: it rises SW/2 from the anchor, angles out 0.7·SW, and
    ''' then returns to AX(23) or AX(10).
    ''' </summary>
    Public Sub 上耳朵(ByVal X As Single, ByVal Y As Single, ByVal RL As Integer)

        Dim R2, R3 As Double
        Dim X11 As Single
        Dim Y1, Y11 As Double
        Dim OX(20), OY(20) As Single
        X11 = SW / 2
        ' These locals hide the fields: the local R3 ends up equal to the field R2, which is twice
        ' W1/SH.
        R2 = (SD - SW) / 2

        R3 = R2 / SH
        R3 = R3 * 2
        Y1 = Math.Sin(R3) * SW
        Y11 = Math.Sin(R3) * SD
        Dim X5, X6 As Double
        X5 = SW * Math.Cos(R3)
        X6 = SD * Math.Cos(R3)
        Dim RR0 As Double
        Dim rr1 As Single
        RR0 = SW * 0.7

        ' The rise rr1 follows the slope of the rotated edge; for SW=4 and an angle of 0.2,
        ' RR0=2.8 gives rr1≈0.57.
        rr1 = Math.Tan(R3) * RR0
        OX(0) = X : OY(0) = Y
        Select Case RL
            Case 0
                OX(1) = OX(0) : OY(1) = OY(0) + X11
                OX(2) = AX(0) - RR0 : OY(2) = AY(0) + X11 + rr1
                OX(3) = AX(23) : OY(3) = AY(23)
                OX(4) = AX(23) : OY(4) = AY(23)
            Case 1
                OX(1) = OX(0) : OY(1) = OY(0) + X11
                OX(2) = AX(9) + RR0 : OY(2) = AY(9) + X11 + rr1
                OX(3) = AX(10) : OY(3) = AY(10)
                OX(4) = AX(10) : OY(4) = AY(10)
        End Select

        LineGO1(OX, OY, 0, 4, 0)

    End Sub
    ''' <summary>
    ''' Draws a flap SD/2 deep along the bottom edge of a side panel, from AX(22) to AX(21) or from
    ''' AX(11) to AX(12).
    ''' </summary>
    Public Sub 下耳朵(ByVal X As Single, ByVal Y As Single, ByVal RL As Integer)
        Dim RD, Y1 As Single
        Dim OX(20), OY(20) As Single
        RD = SD / 2

        ' The step (±sin R2, −cos R2) runs perpendicular to that R2-rotated edge; for SD=6 and
        ' R2=0.2 it is about 0.60 across and 2.94 down.
        Y1 = Math.Cos(R2) * RD

        Dim X11 As Single
        X11 = Math.Sin(R2) * RD
        OX(0) = X : OY(0) = Y
        Select Case RL
            Case 0
                OX(1) = OX(0) : OY(1) = OY(0)
                OX(2) = OX(1) - X11 : OY(2) = OY(1) - Y1
                OX(3) = AX(21) - X11 : OY(3) = AY(21) - Y1
                OX(4) = AX(21) : OY(4) = AY(21)
                OX(5) = OX(4) : OY(5) = OY(4)
            Case 1
                OX(1) = OX(0) : OY(1) = OY(0)
                OX(2) = OX(1) + X11 : OY(2) = OY(1) - Y1
                OX(3) = AX(12) + X11 : OY(3) = AY(12) - Y1
                OX(4) = AX(12) : OY(4) = AY(12)
                OX(5) = OX(4) : OY(5) = OY(4)
        End Select

        LineGO1(OX, OY, 0, 5, 0)
    End Sub
End Class
