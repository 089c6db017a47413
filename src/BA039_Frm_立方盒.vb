' Draws a flat cube-box layout in the active CorelDRAW document from one entered side length.
' 立方盒繪製 computes the outline vertices into the shared AX/AY arrays (indices 0 to 24, with 24 back
' at the start point) and sizes a new page around them. It then draws the outline, eight small
' circles near the pointed tips and the inner panel lines, and runs whichever optional layers the
' check boxes enable. 製稿圖層, 導線, 裁切線 and 標示尺寸 all read AX/AY, and 裁切線 and 標示尺寸 also read SW2 or the
' page size fields, so they give sensible output only after 立方盒繪製 has filled them. Drawing steps
' share the curve crv and the shape handle SX, so each step must finish before the next one reuses
' them.
Imports SeltaRia.mainModule
Public Class BA039_Frm_立方盒



    Inherits frmBase
#Region "變數、方法"

#End Region
#Region "CorelDRAW"

    ''' <summary>
    ''' Outline vertices. With SW = 5 they run from (1, 26) at index 0 around the box to index 24,
    ''' which is (1, 26) again, so the outline closes on itself.
    ''' </summary>
    Dim AX(50), AY(50) As Single
    Private Ply As Single
    ''' <summary>
    ''' Handle of the most recently created shape. Each drawing step overwrites it, so a shape must
    ''' be styled before the next one is created.
    ''' </summary>
    Private SX As Object
    Private SD As Single
    ''' <summary>
    ''' Position of vertex 0. MoveY = SW*5 + 1 puts the lowest vertex, AY(14), at 1, one unit above
    ''' the page bottom.
    ''' </summary>
    Private MoveX As Single
    Private MoveY As Single
    ''' <summary>
    ''' Page width and height. They are set in 立方盒繪製 and reused by 標示尺寸 as the base for its
    ''' dimension offsets.
    ''' </summary>
    Private wid_size As Single
    Private heig_size As Single
    ''' <summary>
    ''' Half of SW. Each tip vertex sits SW2 outside the middle of its panel edge.
    ''' </summary>
    Private SW2 As Single

    ''' <summary>
    ''' Draws marks on all four sides of the outline on the cut-line layer, then locks that layer.
    ''' </summary>
    Public Sub 裁切線()
        DRAW.ActivePage.Layers(My.Resources.裁切線).Activate()
        crv = DRAW.ActiveDocument.CreateCurve
        SX = DRAW.ActiveLayer.CreateLineSegment(AX(1), AY(1) + SH, AX(1), AY(1) + SH)
        Dim WX, XY, XX, XW As Single
        ' WX is 0.5 above the highest vertex AY(1). XY = AY(0) - SW*5 equals the bottom AY(14), XW
        ' is the left edge AX(0), and XX = AX(0) + SW*3 equals the right edge AX(5). With SW = 5:
        ' WX = 29, XY = 1, XW = 1, XX = 16.
        WX = AY(0) + SW2 + 0.5
        XY = AY(0) - SW * 5
        XW = AX(0)
        XX = AX(0) + SW * 3
        ' Top row gets one mark per distinct x of the top edge. The last argument differs by side:
        ' 3 on top, 1 on the left, 0 on the bottom and 2 on the right.
        DrawLineArta1(AX(0), WX, 3)
        DrawLineArta1(AX(1), WX, 3)
        DrawLineArta1(AX(2), WX, 3)
        DrawLineArta1(AX(3), WX, 3)
        DrawLineArta1(AX(4), WX, 3)
        DrawLineArta1(AX(5), WX, 3)


        ' These y values cover every distinct vertex height, because AY(23) = AY(21), AY(22) =
        ' AY(7), AY(20) = AY(9) and so on down to AY(15) = AY(14).
        DrawLineArta1(XW, AY(0), 1)
        DrawLineArta1(XW, AY(1), 1)
        DrawLineArta1(XW, AY(23), 1)
        DrawLineArta1(XW, AY(22), 1)
        DrawLineArta1(XW, AY(20), 1)
        DrawLineArta1(XW, AY(19), 1)
        DrawLineArta1(XW, AY(18), 1)
        DrawLineArta1(XW, AY(17), 1)
        DrawLineArta1(XW, AY(16), 1)
        DrawLineArta1(XW, AY(15), 1)


        DrawLineArta1(AX(0), XY, 0)
        DrawLineArta1(AX(1), XY, 0)
        DrawLineArta1(AX(2), XY, 0)
        DrawLineArta1(AX(3), XY, 0)
        DrawLineArta1(AX(4), XY, 0)
        DrawLineArta1(AX(5), XY, 0)

        DrawLineArta1(XX, AY(0), 2)
        DrawLineArta1(XX, AY(1), 2)
        DrawLineArta1(XX, AY(23), 2)
        DrawLineArta1(XX, AY(22), 2)
        DrawLineArta1(XX, AY(20), 2)
        DrawLineArta1(XX, AY(19), 2)
        DrawLineArta1(XX, AY(18), 2)
        DrawLineArta1(XX, AY(17), 2)
        DrawLineArta1(XX, AY(16), 2)
        DrawLineArta1(XX, AY(15), 2)


        ' crv was created fresh at the top of this method and is copied into SX's curve, replacing
        ' the zero-length seed segment.
        SX.Curve.CopyAssign(crv)
        SX.Fill.ApplyNoFill()

        DRAW.ActivePage.Layers(My.Resources.裁切線).Editable = False
    End Sub


    Public Overrides Sub Go開始繪製()
        ' Stops without drawing when OpenDRAW reports failure. Otherwise it minimizes this form,
        ' draws the box and then shows the full-screen preview.
        If OpenDRAW() = False Then Exit Sub
        WindowState = FormWindowState.Minimized
        立方盒繪製()
        全螢幕預覽()
    End Sub
    Public Sub 立方盒繪製()
        ' Val returns 0 for non-numeric text, which gives a zero-size outline. Text "50" gives SW
        ' = 5 and SW2 = 2.5.
        SW = Val(txtSW.Text) / 10
        SW2 = SW / 2
        Ply = 0.1
        Dim MaxC, MaxD As Single
        Dim X(10), Y(10) As Single
        MaxC = 0.8
        MaxD = SW / 2
        If MaxD > SH - A_Size Then MaxD = SH - A_Size
        ' If none of these buttons is checked, A_Size and B_Size keep their previous values. The
        ' custom option uses Tex_PaperDepthA divided by 10 for both.
        If RadioButtonA1A.Checked = True Then
            A_Size = 0
            B_Size = 0.1
        ElseIf RadioButtonA2A.Checked = True Then
            A_Size = 0.15
            B_Size = 0.15
        ElseIf RadioButtonA3A.Checked = True Then
            A_Size = 0.2
            B_Size = 0.2
        ElseIf RadioButtonA4A.Checked = True Then
            A_Size = Val(Tex_PaperDepthA.Text) / 10
            B_Size = Val(Tex_PaperDepthA.Text) / 10
        End If
        ' The outline spans 3*SW across, and SW*5 + SW2 from AY(14) up to the tip AY(1). Adding 2
        ' leaves a margin of 1 on each side, so SW = 5 gives a 17 by 29.5 page.
        wid_size = (SW * 3) + 2
        heig_size = (SW * 5) + SW2 + 2
        MoveY = SW * 5 + 1
        MoveX = 1
        SetNewPage()
        doc1.MasterPage.SetSize(wid_size, heig_size)
        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate()
        ' Straight edges move by SW. Each tip vertex (1, 4, 7, 10, 13, 16, 19, 22) steps SW2 out
        ' from its edge, so it sits over the middle of a panel edge of length SW.
        AX(0) = MoveX
        AY(0) = MoveY
        AX(1) = AX(0) + SW2
        AY(1) = AY(0) + SW2
        AX(2) = AX(0) + SW
        AY(2) = AY(0)
        AX(3) = AX(2) + SW
        AY(3) = AY(2)
        AX(4) = AX(3) + SW2
        AY(4) = AY(3) + SW2
        AX(5) = AX(3) + SW
        AY(5) = AY(3)
        AX(6) = AX(5)
        AY(6) = AY(5) - SW
        AX(7) = AX(6) - SW2
        AY(7) = AY(6) - SW2
        AX(8) = AX(6) - SW
        AY(8) = AY(6)
        AX(9) = AX(8)
        AY(9) = AY(8) - SW
        AX(10) = AX(9) + SW2
        AY(10) = AY(9) - SW2
        AX(11) = AX(9)
        AY(11) = AY(9) - SW
        AX(12) = AX(11)
        AY(12) = AY(11) - SW
        AX(13) = AX(12) + SW2
        AY(13) = AY(12) - SW2
        AX(14) = AX(12)
        AY(14) = AY(12) - SW
        AX(15) = AX(14) - SW
        AY(15) = AY(14)
        AX(16) = AX(15) - SW2
        AY(16) = AY(15) + SW2
        AX(17) = AX(15)
        AY(17) = AY(15) + SW
        AX(18) = AX(17)
        AY(18) = AY(17) + SW
        AX(19) = AX(18) - SW2
        AY(19) = AY(18) + SW2
        AX(20) = AX(18)
        AY(20) = AY(18) + SW
        AX(21) = AX(20)
        AY(21) = AY(20) + SW
        AX(22) = AX(21) - SW2
        AY(22) = AY(21) - SW2
        AX(23) = AX(21) - SW
        AY(23) = AY(21)
        AX(24) = AX(23)
        AY(24) = AY(23) + SW
        crv = DRAW.ActiveDocument.CreateCurve
        ' A zero-length segment at vertex 0 seeds SX. LineGO1 gets the full 0 to 24 range, and the
        ' resulting crv replaces SX's curve.
        SX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))
        Call LineGO1(AX, AY, 0, 24, 0)
        SX.Curve.CopyAssign(crv)
        SX.Fill.ApplyNoFill()
        SX.Selected = True
        Call SetOutLineColor(0, SX)
        SX.Selected = False

        ' Circles of size 0.25 are set 1.25 back from each tip toward its panel. The offset is
        ' minus for upward tips 1 and 4 and rightward tips 10 and 13, and plus for the others.
        ' With SW = 5 this first one is centred at (3.5, 27.25), inside the tip above y = 26. When
        ' SW2 is under 1.25, the circle falls past the tip's base.
        SX = DRAW.ActiveLayer.CreateEllipse2(AX(1), AY(1) - 1.25, 0.25, 0.25, 90.0, 90.0, False)
        Call SetOutLineColor(0, SX)
        SX = DRAW.ActiveLayer.CreateEllipse2(AX(4), AY(4) - 1.25, 0.25, 0.25, 90.0, 90.0, False)
        Call SetOutLineColor(0, SX)
        SX = DRAW.ActiveLayer.CreateEllipse2(AX(7), AY(7) + 1.25, 0.25, 0.25, 90.0, 90.0, False)
        Call SetOutLineColor(0, SX)
        SX = DRAW.ActiveLayer.CreateEllipse2(AX(22), AY(22) + 1.25, 0.25, 0.25, 90.0, 90.0, False)
        Call SetOutLineColor(0, SX)

        SX = DRAW.ActiveLayer.CreateEllipse2(AX(10) - 1.25, AY(10), 0.25, 0.25, 90.0, 90.0, False)
        Call SetOutLineColor(0, SX)

        SX = DRAW.ActiveLayer.CreateEllipse2(AX(13) - 1.25, AY(13), 0.25, 0.25, 90.0, 90.0, False)
        Call SetOutLineColor(0, SX)
        SX = DRAW.ActiveLayer.CreateEllipse2(AX(16) + 1.25, AY(16), 0.25, 0.25, 90.0, 90.0, False)
        Call SetOutLineColor(0, SX)

        SX = DRAW.ActiveLayer.CreateEllipse2(AX(19) + 1.25, AY(19), 0.25, 0.25, 90.0, 90.0, False)
        Call SetOutLineColor(0, SX)

        ' K線 always runs, and it draws on the 尺寸台紙 layer that is still active. The optional steps
        ' below run only after all vertices exist.
        K線()
        If Chk_Buld_A.Checked = True Then 製稿圖層()
        If Chk_GuideLine_A.Checked = True Then 導線()
        If Chk_CutLine_A.Checked = True Then 裁切線()
        If Chk_Dimension_A.Checked = True Then 標示尺寸()
    End Sub


    ''' <summary>
    ''' Builds one curve from separate two-point segments along the panel boundaries inside the
    ''' outline. For example, AX(0)→AX(2) runs along the base of tip 1 and AX(8)→AX(21) crosses the
    ''' column at y 21. Each pair fills the next two slots of the local X/Y arrays, and each LineGO1
    ''' call gets only that pair's indices.
    ''' </summary>
    Public Sub K線()
        Dim X(30), Y(30) As Single
        crv = DRAW.ActiveDocument.CreateCurve
        SX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))
        X(1) = AX(0) : Y(1) = AY(0)
        X(2) = AX(2) : Y(2) = AY(2)
        Call LineGO1(X, Y, 1, 2, 1)
        X(3) = AX(3) : Y(3) = AY(3)
        X(4) = AX(5) : Y(4) = AY(5)
        Call LineGO1(X, Y, 3, 4, 1)
        X(5) = AX(23) : Y(5) = AY(23)
        X(6) = AX(21) : Y(6) = AY(21)
        Call LineGO1(X, Y, 5, 6, 1)
        X(7) = AX(8) : Y(7) = AY(8)
        X(8) = AX(6) : Y(8) = AY(6)
        Call LineGO1(X, Y, 7, 8, 1)
        X(9) = AX(8) : Y(9) = AY(8)
        X(10) = AX(21) : Y(10) = AY(21)
        Call LineGO1(X, Y, 9, 10, 1)
        X(11) = AX(11) : Y(11) = AY(11)
        X(12) = AX(18) : Y(12) = AY(18)
        Call LineGO1(X, Y, 11, 12, 1)
        X(13) = AX(12) : Y(13) = AY(12)
        X(14) = AX(17) : Y(14) = AY(17)
        Call LineGO1(X, Y, 13, 14, 1)
        X(15) = AX(9) : Y(15) = AY(9)
        X(16) = AX(20) : Y(16) = AY(20)
        Call LineGO1(X, Y, 15, 16, 1)
        X(17) = AX(2) : Y(17) = AY(2)
        X(18) = AX(21) : Y(18) = AY(21)
        Call LineGO1(X, Y, 17, 18, 1)
        X(19) = AX(3) : Y(19) = AY(3)
        X(20) = AX(8) : Y(20) = AY(8)
        Call LineGO1(X, Y, 19, 20, 1)
        X(21) = AX(9) : Y(21) = AY(9)
        X(22) = AX(11) : Y(22) = AY(11)
        Call LineGO1(X, Y, 21, 22, 1)
        X(23) = AX(18) : Y(23) = AY(18)
        X(24) = AX(20) : Y(24) = AY(20)
        Call LineGO1(X, Y, 23, 24, 1)
        X(25) = AX(12) : Y(25) = AY(12)
        X(26) = AX(14) : Y(26) = AY(14)
        Call LineGO1(X, Y, 25, 26, 1)
        X(27) = AX(15) : Y(27) = AY(15)
        X(28) = AX(17) : Y(28) = AY(17)
        Call LineGO1(X, Y, 27, 28, 1)
        SX.Curve.CopyAssign(crv)
        SX.Fill.ApplyNoFill()
        ' The shape is named and given outline index 1, unlike index 0 on the outer outline. It is
        ' left selected.
        SX.Name = "Dstr_Boxk_Line"
        SX.Selected = True
        Call SetOutLineColor(1, SX)
    End Sub

    ''' <summary>
    ''' Draws, on its own layer, enlarged copies of the regions, pushed 0.5 (sometimes 1) beyond the
    ''' outline. Each shape is one LineGOB call over a contiguous index range, so slots 5, 10, 11,
    ''' 16 and 29 are never passed.
    ''' </summary>
    Public Sub 製稿圖層()

        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()

        Dim X(80), Y(80) As Single
        ' With SW = 5 this shape is (0.5, 26), (3.5, 29), (6, 26.5), (6, 26): tip 1 raised 0.5 and
        ' widened 0.5 to the left.
        X(1) = AX(0) - 0.5
        Y(1) = AY(0)
        X(2) = AX(0) + SW2
        Y(2) = Y(1) + SW2 + 0.5
        X(3) = X(2) + SW2
        Y(3) = AY(0) + 0.5
        X(4) = AX(0) + SW
        Y(4) = AY(0)
        Call LineGOB(X, Y, 1, 4, 0, 10, 0, 0)


        X(6) = AX(0) - 0.5
        Y(6) = AY(0)
        X(7) = AX(2)
        Y(7) = AY(2)
        X(8) = AX(21)
        Y(8) = AY(21)
        X(9) = AX(23) - 0.5
        Y(9) = AY(23)
        Call LineGOB(X, Y, 6, 9, 10, 10, 0, 0)

        X(12) = AX(2)
        Y(12) = AY(2) + 0.5
        X(13) = AX(3)
        Y(13) = Y(12)
        X(14) = AX(8)
        Y(14) = AY(8)
        X(15) = AX(21)
        Y(15) = AY(21)
        Call LineGOB(X, Y, 12, 15, 10, 0, 10, 0)

        X(17) = AX(3)
        Y(17) = AY(3)
        X(18) = AX(3)
        Y(18) = AY(3) + 0.5
        X(19) = AX(4)
        Y(19) = AY(4) + 0.5
        X(20) = AX(5) + 0.5
        Y(20) = AY(5)
        Call LineGOB(X, Y, 17, 20, 0, 10, 0, 0)
        X(21) = AX(3)
        Y(21) = AY(3)
        X(22) = AX(5) + 0.5
        Y(22) = AY(5)
        X(23) = AX(6) + 0.5
        Y(23) = AY(6)
        X(24) = AX(8)
        Y(24) = AY(8)
        Call LineGOB(X, Y, 21, 24, 10, 10, 0, 0)

        X(25) = AX(23) - 0.5
        Y(25) = AY(23)
        X(26) = AX(22)
        Y(26) = AY(22) - 0.5
        X(27) = AX(21) - 0.5
        Y(27) = AY(21) - 1
        X(28) = AX(21)
        Y(28) = AY(21)
        Call LineGOB(X, Y, 25, 28, 0, 10, 0, 0)

        X(30) = AX(8)
        Y(30) = AY(8)
        X(31) = AX(8) + 0.5
        Y(31) = AY(8) - 1
        X(32) = AX(7)
        Y(32) = AY(7) - 0.5
        X(33) = AX(6) + 0.5
        Y(33) = AY(6)
        Call LineGOB(X, Y, 30, 33, 0, 10, 0, 0)

        X(34) = AX(21)
        Y(34) = AY(21)
        X(35) = AX(8)
        Y(35) = AY(8)

        X(36) = AX(8) + 0.5
        ' This point lies 1 below the panel line at AY(8), the same point as X(31)/Y(31).
        Y(36) = AY(8) - 1
        X(37) = AX(9) + 0.5
        Y(37) = AY(9)

        X(38) = AX(20) - 0.5
        Y(38) = AY(20)
        X(39) = AX(21) - 0.5
        Y(39) = AY(21) - 1
        Call LineGOB(X, Y, 34, 39, 10, 0, 0, 0)

        X(40) = AX(18)
        Y(40) = AY(18)
        X(41) = AX(18) - 0.5
        Y(41) = AY(18)
        X(42) = AX(19) - 0.5
        Y(42) = AY(19)
        X(43) = AX(20) - 0.5
        Y(43) = AY(20)
        X(44) = AX(20)
        Y(44) = AY(20)
        Call LineGOB(X, Y, 40, 44, 0, 10, 0, 0)

        X(45) = AX(9)
        Y(45) = AY(9)
        X(46) = AX(9) + 0.5
        Y(46) = AY(9)
        X(47) = AX(10) + 0.5
        Y(47) = AY(10)
        X(48) = AX(11) + 0.5
        Y(48) = AY(11)
        X(49) = AX(11)
        Y(49) = AY(11)
        Call LineGOB(X, Y, 45, 49, 0, 10, 0, 0)

        ' 第三面
        X(50) = AX(9)
        Y(50) = AY(9)
        X(51) = AX(11)
        Y(51) = AY(11)
        X(52) = AX(18)
        Y(52) = AY(18)
        X(53) = AX(20)
        Y(53) = AY(20)
        Call LineGOB(X, Y, 50, 53, 10, 10, 0, 0)

        X(54) = AX(11) + 0.5
        Y(54) = AY(11)
        X(55) = AX(12) + 0.5
        Y(55) = AY(12)
        X(56) = AX(17) - 0.5
        Y(56) = AY(17)
        X(57) = AX(18) - 0.5
        Y(57) = AY(18)
        Call LineGOB(X, Y, 54, 57, 10, 0, 10, 0)

        X(58) = AX(15)
        Y(58) = AY(15)
        X(59) = AX(15)
        Y(59) = AY(15) - 0.5
        X(60) = AX(16) - 0.5
        Y(60) = AY(16)
        X(61) = AX(17) - 0.5
        Y(61) = AY(17)
        X(62) = AX(17)
        Y(62) = AY(17)

        Call LineGOB(X, Y, 58, 62, 0, 10, 0, 0)

        X(63) = AX(12)
        Y(63) = AY(12)
        X(64) = AX(12) + 0.5
        Y(64) = AY(12)
        X(65) = AX(13) + 0.5
        Y(65) = AY(13)
        X(66) = AX(14)
        Y(66) = AY(14) - 0.5
        Call LineGOB(X, Y, 63, 66, 0, 10, 0, 0)

        X(67) = AX(12)
        Y(67) = AY(12)
        X(68) = AX(14)
        Y(68) = AY(14) - 0.5
        X(69) = AX(15)
        Y(69) = AY(15) - 0.5
        X(70) = AX(17)
        Y(70) = AY(17)
        Call LineGOB(X, Y, 67, 70, 10, 10, 0, 0)
    End Sub
    Public Sub 導線()
        ' Guides sit at vertex coordinates and at the same 0.5 offsets used by 製稿圖層. For example,
        ' AX(2) - 0.5 equals X(56) there, since AX(17) = AX(2). The second argument is 1 for x
        ' values and 0 for y values.
        Call GuideLine((AX(0) - 0.5), 1)
        Call GuideLine(AX(0), 1)
        Call GuideLine(AX(1), 1)
        Call GuideLine(AX(2), 1)
        Call GuideLine((AX(2) - 0.5), 1)
        Call GuideLine(AX(3), 1)
        Call GuideLine((AX(3) + 0.5), 1)
        Call GuideLine(AX(4), 1)
        Call GuideLine(AX(5), 1)

        Call GuideLine(AX(6), 1)
        Call GuideLine((AX(6) + 0.5), 1)
        Call GuideLine(AY(0), 0)

        Call GuideLine((AY(1) + 0.5), 0)
        Call GuideLine(AY(1), 0)


        Call GuideLine(AY(6), 0)
        Call GuideLine(AY(7), 0)
        Call GuideLine(AY(9), 0)
        Call GuideLine(AY(10), 0)
        Call GuideLine(AY(11), 0)
        Call GuideLine(AY(12), 0)
        Call GuideLine(AY(13), 0)
        Call GuideLine(AY(14), 0)
        Call GuideLine((AY(14) - 0.5), 0)

    End Sub
#End Region
    Private Sub 三角盒frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Sets the window title and the plan picture from resources.
        Me.Text = My.Resources.立方盒
        PictureBox1.Image = My.Resources.pic_立方盒平面圖
    End Sub


    Sub 標示尺寸()
        ' Offsets are half the page size plus 1 or 2, so dimensions sit at two distances.
        Dim 上下 As Single = heig_size / 2
        Dim 左右 As Single = wid_size / 2
        ' This repeats the caller's check, so a direct call does nothing while the box is
        ' unchecked.
        If Chk_Dimension_A.Checked Then
            DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate()
            Call SizelineW1(AX(0), AY(0), AX(1), 上下 + 1, 0) ' w1
            Call SizelineW1(AX(0), AY(0), AX(2), 上下 + 2, 0) ' w2
            Call SizelineW1(AX(2), AY(0), AX(3), 上下 + 1, 0) ' w3
            Call SizelineW1(AX(3), AY(0), AX(4), 上下 + 1, 0) ' w4
            Call SizelineW1(AX(3), AY(0), AX(5), 上下 + 2, 0) ' w2

            Call SizelineH1(AY(4), AX(4), AY(5), 左右 + 2, 0, 0) ' H1
            Call SizelineH1(AY(5), AX(5), AY(6), 左右 + 2, 0, 0) ' H2


            Call SizelineH1(AY(6), AX(7), AY(7), 左右 + 1, 0, 0) ' H2 小 
            Call SizelineH1(AY(6), AX(9), AY(9), 左右 + 2, 0, 0) ' H2
            Call SizelineH1(AY(9), AX(10), AY(10), 左右 + 1, 0, 0) ' H2 小
            Call SizelineH1(AY(9), AX(11), AY(11), 左右 + 2, 0, 0) ' H2

            Call SizelineH1(AY(11), AX(12), AY(12), 左右 + 2, 0, 0) ' H1
            Call SizelineH1(AY(12), AX(13), AY(13), 左右 + 1, 0, 0) ' H2 小
            Call SizelineH1(AY(12), AX(14), AY(14), 左右 + 2, 0, 0) ' H2

            ' After drawing, the dimension layer is locked, excluded from printing and hidden. The
            ' dimensions stay invisible until the layer is shown again.
            With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
                .Editable = False
                .Printable = False
                .Visible = False
            End With
        End If
    End Sub
End Class
