' Draws the die-line of a lidded box with a rounded window into the active drawing document,
' taking the form's millimetre inputs and working in centimetres. Go開始繪製 reads and checks the
' inputs, derives the panel sizes and the page size, then calls 開窗蓋盒 to compute the Ax/Ay outline
' points and draw the outline and creases. The bleed, cut-mark, dimension and guideline routines
' all reuse those stored Ax/Ay points, so they give sensible results only after 開窗蓋盒 has run in
' the same pass. Several routines reassign the shared crv/sX objects, so each finishes its shape
' with CopyAssign before the next one starts.
Imports SeltaRia.零件
Imports SeltaRia.mainModule
Imports SeltaRia.Module1
Imports SeltaRia.Module2

Public Class BA013_Frm_開窗蓋盒
    Inherits frmBase

    Dim lr1
    ''' <summary>
    ''' Box length, width and height in centimetres; Go開始繪製 divides the millimetre inputs by 10.
    ''' </summary>
    Dim SL, SW, SH As Single '待輸入
    ''' <summary>
    ''' Window length and width in centimetres, plus the corner radius SRag, which is taken from its
    ''' text box without the /10 scaling.
    ''' </summary>
    Dim SL1, SW1, SRag As Single
    ''' <summary>
    ''' Derived panel widths, and the split of SL into a middle span Ld and two equal outer spans
    ''' Ld2.
    ''' </summary>
    Dim W1, W2, Ld, Ld2 As Single
    ''' <summary>
    ''' Ax/Ay hold the outline points computed in 開窗蓋盒 and read by every later drawing routine;
    ''' Bx/By hold the bleed polygon points.
    ''' </summary>
    Dim Ax(60), Ay(60), Bx(60), By(60) As Single
    Dim H1, H2, H3, EarSize, InsertSize As Single
    ''' <summary>
    ''' Page size and the offsets that place the outline on the page; Go開始繪製 sets them before any
    ''' drawing.
    ''' </summary>
    Dim Wid_Size, Heig_size, MoveX, Movey As Single
    ''' <summary>
    ''' Endpoint pairs for the crease lines drawn in Kline.
    ''' </summary>
    Dim Kx(35), Ky(35) As Single
    Dim Kline_X1, Kline_Y1, Kline_X2, Kline_Y2 As Single
    ''' <summary>
    ''' Crease endpoints captured from the two UP_lid1 calls: slots 1–2 for the first lid and 3–4
    ''' for the second.
    ''' </summary>
    Dim KLineX(10), KLineY(10) As Single

    ''' <summary>
    ''' Computes the outline points from MoveX/Movey and the derived sizes, then draws the cut
    ''' outline as one curve and groups it with the crease curve from Kline. The points walk left
    ''' along row Ay(1) through W2, H1, W1, SH, SW, H2 and H3, rise by Ld2+Ld+Ld2 = SL, and walk
    ''' back right. As a result Ax(40) equals Ax(8) and Ax(47) equals Ax(1). With the sums in
    ''' Go開始繪製, Ax(23) lands at x = 2, and rows Ay(4) and Ay(43) sit 1 + B_Size from the bottom and
    ''' top page edges.
    ''' </summary>
    Sub 開窗蓋盒()
        Dim i, M()
        ReDim M(20)
        Ax(0) = MoveX
        ' Movey is negative, so Ay(0) = SH + InsertSize + 1, which leaves room below the row for
        ' the lower lid.
        Ay(0) = -Movey
        Ax(1) = Ax(0) : Ay(1) = Ay(0)
        Ax(2) = Ax(1) : Ay(2) = Ay(1) - H1
        Ax(4) = Ax(2) : Ay(4) = Ay(2) - InsertSize


        Ax(8) = Ax(1) - W2 : Ay(8) = Ay(1)
        Ax(7) = Ax(8) : Ay(7) = Ay(8) - H1

        ' Points like this one, offset A_Size along the row and A_Size/2 into the body, mark
        ' crease ends that Kline joins in pairs (9 with 12, 15 with 18, 31 with 34, 37 with 51).
        Ax(9) = Ax(8) - A_Size : Ay(9) = Ay(8) + A_Size / 2

        Ax(13) = Ax(8) - H1 : Ay(13) = Ay(8)
        Ax(12) = Ax(13) + A_Size : Ay(12) = Ay(13) + A_Size / 2
        Ax(14) = Ax(13) - W1 : Ay(14) = Ay(13)
        Ax(15) = Ax(14) - A_Size : Ay(15) = Ay(14) + A_Size / 2

        Ax(19) = Ax(14) - SH : Ay(19) = Ay(14)
        Ax(18) = Ax(19) + A_Size : Ay(18) = Ay(19) + A_Size / 2
        Ax(20) = Ax(19) - SW : Ay(20) = Ay(19)
        Ax(21) = Ax(20) - H2 : Ay(21) = Ay(20)
        ' Ld2 + Ld + Ld2 equals SL, so Ay(28) - Ay(21) = SL; for example SL = 10 gives Ld = 3 and
        ' Ld2 = 3.5, and the tab at Ax(22) spans the middle Ld.
        Ax(22) = Ax(21) : Ay(22) = Ay(21) + Ld2
        Ax(23) = Ax(22) - H3 : Ay(23) = Ay(22)
        Ax(27) = Ax(22) : Ay(27) = Ay(22) + Ld
        Ax(25) = Ax(27) - H3 : Ay(25) = Ay(27)
        Ax(26) = Ax(27) - H3 : Ay(26) = Ay(27)
        Ax(28) = Ax(27) : Ay(28) = Ay(27) + Ld2
        Ax(29) = Ax(28) + H2 : Ay(29) = Ay(28)
        Ax(30) = Ax(29) + SW : Ay(30) = Ay(29)
        Ax(31) = Ax(30) + A_Size : Ay(31) = Ay(30) - A_Size / 2
        Ax(35) = Ax(30) + SH : Ay(35) = Ay(30)
        Ax(34) = Ax(35) - A_Size : Ay(34) = Ay(35) - A_Size / 2
        Ax(36) = Ax(35) + W1 : Ay(36) = Ay(35)
        Ax(37) = Ax(36) + A_Size : Ay(37) = Ay(36) - A_Size / 2
        Ax(40) = Ax(36) + H1 : Ay(40) = Ay(36)
        Ax(41) = Ax(40) : Ay(41) = Ay(40) + H1
        Ax(43) = Ax(41) : Ay(43) = Ay(41) + InsertSize
        Ax(51) = Ax(40) - A_Size : Ay(51) = Ay(35) - A_Size / 2
        Ax(47) = Ax(40) + W2 : Ay(47) = Ay(40)
        Ax(48) = Ax(47) + InsertSize : Ay(48) = Ay(47)
        Ax(46) = Ax(47) : Ay(46) = Ay(47) + H1
        Ax(44) = Ax(46) : Ay(44) = Ay(46) + InsertSize
        ' sX starts as a zero-length segment at the first point; once all parts are drawn,
        ' CopyAssign replaces its geometry with crv.
        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(Ax(1), Ay(1), Ax(1), Ay(1))
        ' Kline_X/Kline_Y are read right after each call, and the second UP_lid1 call reuses the
        ' same arrays, so each pair is copied into KLineX/KLineY first.
        M(1) = UP_lid1(Ax(1), Ay(1), W2, H1, InsertSize, 0, 1, Kline_X, Kline_Y)
        KLineX(1) = Kline_X(1) : KLineY(1) = Kline_Y(1)
        KLineX(2) = Kline_X(2) : KLineY(2) = Kline_Y(2)

        Call BoxEarNew1(Ax(8), Ay(8), EarSize, H1, A_Size, B_Size, 2, 0)


        Call LineGO1(Ax, Ay, 13, 14, 0)
        Call BoxEarNew1(Ax(14), Ay(14), EarSize, SH, A_Size, B_Size, 3, 0)


        Call LineGO1(Ax, Ay, 19, 22, 0)
        Call 左右方形舌扣(Ax(22), Ay(22), Ld, H3, 2)


        Call LineGO1(Ax, Ay, 27, 30, 0)
        Call BoxEarNew1(Ax(30), Ay(30), EarSize, SH, A_Size, B_Size, 1, 0)


        Call LineGO1(Ax, Ay, 35, 36, 0)
        Call BoxEarNew1(Ax(36), Ay(36), EarSize, H1, A_Size, B_Size, 6, 0)


        M(11) = UP_lid1(Ax(40), Ay(40), W2, H1, InsertSize, 0, 0, Kline_X, Kline_Y)
        KLineX(3) = Kline_X(1) : KLineY(3) = Kline_Y(1)
        KLineX(4) = Kline_X(2) : KLineY(4) = Kline_Y(2)
        Call PastSide(Ax(47), Ay(47), SL, InsertSize, "R")

        ' Centres the SW1 × SL1 window in the panel between Ax(8) and Ax(1), which is W2 wide and
        ' SL tall; for example W2 = 5.7 and SW1 = 3 give a 1.35 offset.
        M(13) = 圓角方框(Ax(8) + (W2 - SW1) / 2, Ay(8) + (SL - SL1) / 2, SW1, SL1, SRag)

        Call 單線插孔(Ax(36) + H1 / 2, Ay(27) + B_Size, Ld + B_Size * 2, B_Size, 0)

        ' This shape must be finished and named before Kline runs, because Kline assigns new
        ' objects to crv and sX.
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        sX.Name = "Dstr_BoxTM_Line"
        sX.Selected = True
        Call SetOutLineColor(0, sX)
        Kline()

        ' Selects the outline and the crease shape by the names set here and in Kline, then groups
        ' them; both names must exist on the 尺寸台紙 layer.
        DRAW.ActiveDocument.CreateSelection(DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_Boxk_Line"), DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_BoxTM_Line"))

        Dim SH_Group = DRAW.ActiveSelection.Group

        ' Locks the base layer so the group is not editable while later routines draw on other
        ' layers.
        With DRAW.ActivePage
            .Layers(My.Resources.尺寸台紙).Activate()
            .Layers(My.Resources.尺寸台紙).Editable = False
        End With
    End Sub

    ''' <summary>
    ''' Draws the creases as a second curve named Dstr_Boxk_Line. It adds six vertical folds, each
    ''' joining a top-row point to the bottom-row point at the same x (Ax(29) = Ax(20), Ax(30) =
    ''' Ax(19) and so on). It then adds horizontal folds between ear points and across the lid
    ''' bases, plus the two lid creases saved in KLineX/KLineY.
    ''' </summary>
    Sub Kline()

        Dim i, M()
        ReDim M(20)

        Kx(1) = Ax(29) : Ky(1) = Ay(29)
        Kx(2) = Ax(20) : Ky(2) = Ay(20)
        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(Kx(1), Ky(1), Kx(1), Ky(1))

        LineGO1(Kx, Ky, 1, 2, 1)
        Kx(3) = Ax(30) : Ky(3) = Ay(30)
        Kx(4) = Ax(19) : Ky(4) = Ay(19)
        LineGO1(Kx, Ky, 3, 4, 1)
        Kx(5) = Ax(35) : Ky(5) = Ay(35)
        Kx(6) = Ax(14) : Ky(6) = Ay(14)
        LineGO1(Kx, Ky, 5, 6, 1)
        Kx(7) = Ax(36) : Ky(7) = Ay(36)
        Kx(8) = Ax(13) : Ky(8) = Ay(13)
        LineGO1(Kx, Ky, 7, 8, 1)
        Kx(9) = Ax(40) : Ky(9) = Ay(40)
        Kx(10) = Ax(8) : Ky(10) = Ay(8)
        LineGO1(Kx, Ky, 9, 10, 1)
        Kx(11) = Ax(47) : Ky(11) = Ay(47)
        Kx(12) = Ax(1) : Ky(12) = Ay(1)
        LineGO1(Kx, Ky, 11, 12, 1)

        Kx(21) = Ax(31) : Ky(21) = Ay(31)
        Kx(22) = Ax(34) : Ky(22) = Ay(34)
        LineGO1(Kx, Ky, 21, 22, 1)
        Kx(23) = Ax(37) : Ky(23) = Ay(37)
        Kx(24) = Ax(51) : Ky(24) = Ay(51)
        LineGO1(Kx, Ky, 23, 24, 1)
        Kx(25) = Ax(40) : Ky(25) = Ay(40)
        Kx(26) = Ax(47) : Ky(26) = Ay(47)
        LineGO1(Kx, Ky, 25, 26, 1)
        Kx(27) = Ax(18) : Ky(27) = Ay(18)
        Kx(28) = Ax(15) : Ky(28) = Ay(15)
        LineGO1(Kx, Ky, 27, 28, 1)
        Kx(29) = Ax(12) : Ky(29) = Ay(12)
        Kx(30) = Ax(9) : Ky(30) = Ay(9)
        LineGO1(Kx, Ky, 29, 30, 1)
        Kx(31) = Ax(8) : Ky(31) = Ay(8)
        Kx(32) = Ax(1) : Ky(32) = Ay(1)
        LineGO1(Kx, Ky, 31, 32, 1)

        LineGO1(KLineX, KLineY, 1, 2, 1)
        LineGO1(KLineX, KLineY, 3, 4, 1)

        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        sX.Name = "Dstr_Boxk_Line"
    End Sub

    ''' <summary>
    ''' Draws bleed outlines on the drawing layer as seven closed polygons, each extended 0.5 cm
    ''' beyond the cut outline on its outer sides; each polygon repeats its first point as its last.
    ''' </summary>
    Sub 繪製出血()
        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()

        Dim i
        Bx(0) = Ax(28) - 0.5 : By(0) = Ay(28) + 0.5
        Bx(1) = Ax(30) : By(1) = By(0)
        Bx(2) = Bx(1) : By(2) = Ay(19) - 0.5
        Bx(3) = Bx(0) : By(3) = Ay(21)
        Bx(3) = Bx(0) : By(3) = Ay(21)
        Bx(4) = Bx(3) : By(4) = Ay(22) - 0.5
        Bx(5) = Ax(23) - 0.5 : By(5) = By(4)
        Bx(6) = Bx(5) : By(6) = Ay(25) + 0.5
        Bx(7) = Ax(27) - 0.5 : By(7) = By(6)
        Bx(8) = Bx(0) : By(8) = By(0)
        Call LineGOB(Bx, By, 0, 8, 0, 10, 0, 0)

        Bx(9) = Ax(30) : By(9) = Ay(30) + 0.5
        Bx(10) = Ax(35) : By(10) = By(9)
        Bx(11) = Bx(10) : By(11) = Ay(14) - 0.5
        Bx(12) = Ax(19) : By(12) = By(11)
        Bx(13) = Bx(9) : By(13) = By(9)
        Call LineGOB(Bx, By, 9, 13, 10, 10, 0, 0)

        Bx(14) = Ax(35) : By(14) = Ay(35) + 0.5
        Bx(15) = Ax(36) : By(15) = By(14)
        Bx(16) = Bx(15) : By(16) = Ay(13) - 0.5
        Bx(17) = Ax(14) : By(17) = By(16)
        Bx(18) = Bx(14) : By(18) = By(14)
        Call LineGOB(Bx, By, 14, 18, 10, 0, 0, 0)

        Bx(19) = Ax(36) : By(19) = Ay(36) + 0.5
        Bx(20) = Ax(40) - 0.5 : By(20) = By(19)
        Bx(21) = Ax(40) : By(21) = Ay(40)
        Bx(22) = Ax(8) : By(22) = Ay(8)
        Bx(23) = Ax(8) - 0.5 : By(23) = Ay(8) - 0.5
        Bx(24) = Ax(13) : By(24) = By(23)
        Bx(25) = Bx(19) : By(25) = By(19)
        Call LineGOB(Bx, By, 19, 25, 10, 10, 0, 0)

        ' Index 25 is overwritten here as the start of the next polygon, after the previous
        ' LineGOB call has used it as its closing point; reordering these steps would change the
        ' earlier polygon.
        Bx(25) = Ax(40) : By(25) = Ay(40)
        Bx(26) = Ax(40) - 0.5 : By(26) = Ay(40) + 0.5
        Bx(27) = Bx(26) : By(27) = Ay(41) + 0.5
        Bx(28) = Ax(46) + 0.5 : By(28) = By(27)
        Bx(29) = Bx(28) : By(29) = Ay(47)
        Bx(30) = Bx(25) : By(30) = By(25)
        Call LineGOB(Bx, By, 25, 30, 10, 0, 10, 0)

        Bx(31) = Ax(40) : By(31) = Ay(40)
        Bx(32) = Ax(47) + 0.5 : By(32) = Ay(47)
        Bx(33) = Bx(32) : By(33) = Ay(1)
        Bx(34) = Ax(8) : By(34) = Ay(8)
        Bx(35) = Bx(31) : By(35) = By(31)
        Call LineGOB(Bx, By, 31, 35, 0, 0, 10, 0)

        Bx(36) = Ax(8) : By(36) = Ay(8)
        Bx(37) = Ax(1) + 0.5 : By(37) = Ay(1)
        Bx(38) = Bx(37) : By(38) = Ay(2) - 0.5
        Bx(39) = Ax(7) - 0.5 : By(39) = By(38)
        Bx(40) = Bx(39) : By(40) = Ay(8) - 0.5
        Bx(41) = Bx(36) : By(41) = By(36)
        Call LineGOB(Bx, By, 36, 41, 10, 0, 10, 0)
    End Sub

    ''' <summary>
    ''' Places cut marks at outline corners on the cut-line layer and collects them into one curve
    ''' named Dstr_Box_Cut_Line; some marks are measured from a row point by SH or SH + InsertSize.
    ''' </summary>
    Sub 繪製裁切線()
        DRAW.ActivePage.Layers(My.Resources.裁切線).Activate()
        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(Ax(28), Ay(28), Ax(28), Ay(28))
        Call DrawLineArta1(Ax(28), Ay(28), 3)


        Call DrawLineArta1(Ax(29), Ay(29), 3)
        Call DrawLineArta1(Ax(30), Ay(30) + SH, 3)
        Call DrawLineArta1(Ax(35), Ay(35) + SH, 3)
        Call DrawLineArta1(Ax(36), Ay(36) + SH, 3)
        Call DrawLineArta1(Ax(40), Ay(40) + SH + InsertSize, 3)
        Call DrawLineArta1(Ax(47), Ay(47) + SH + InsertSize, 3)
        Call DrawLineArta1(Ax(48), Ay(48), 3)
        Call DrawLineArta1(Ax(46), Ay(46) + InsertSize, 2)
        Call DrawLineArta1(Ax(46), Ay(46), 2)
        Call DrawLineArta1(Ax(47), Ay(47), 2)
        Call DrawLineArta1(Ax(1), Ay(1), 2)
        Call DrawLineArta1(Ax(2), Ay(2), 2)
        Call DrawLineArta1(Ax(2), Ay(2) - InsertSize, 2)
        Call DrawLineArta1(Ax(21), Ay(21), 0)
        Call DrawLineArta1(Ax(20), Ay(20), 0)
        Call DrawLineArta1(Ax(19), Ay(19) - SH, 0)
        Call DrawLineArta1(Ax(14), Ay(14) - SH, 0)
        Call DrawLineArta1(Ax(13), Ay(13) - SH, 0)
        Call DrawLineArta1(Ax(8), Ay(8) - (SH + InsertSize), 0)
        Call DrawLineArta1(Ax(1), Ay(1) - (SH + InsertSize), 0)
        Call DrawLineArta1(Ax(21), Ay(21), 1)
        Call DrawLineArta1(Ax(28), Ay(28), 1)
        Call DrawLineArta1(Ax(41), Ay(41) + InsertSize, 1)
        Call DrawLineArta1(Ax(41), Ay(41), 1)
        Call DrawLineArta1(Ax(8), Ay(7), 1)
        Call DrawLineArta1(Ax(7), Ay(7) - InsertSize, 1)


        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        sX.Name = "Dstr_Box_Cut_Line"
        DRAW.ActivePage.Layers(My.Resources.裁切線).Editable = False
    End Sub

    ''' <summary>
    ''' Adds guidelines at the outline's key coordinates and at the 0.5 cm bleed offsets; the second
    ''' argument is 1 with x values and 0 with y values.
    ''' </summary>
    Sub LeadLine()
        GuideLine(Ax(26) - 0.5, 1)
        GuideLine(Ax(26), 1)
        GuideLine(Ax(28) - 0.5, 1)
        GuideLine(Ax(28), 1)
        GuideLine(Ax(29), 1)
        GuideLine(Ax(30), 1)
        GuideLine(Ax(35), 1)
        GuideLine(Ax(36), 1)
        GuideLine(Ax(40), 1)
        GuideLine(Ax(40) - 0.5, 1)
        GuideLine(Ax(47), 1)
        GuideLine(Ax(47) + 0.5, 1)
        GuideLine(Ax(48), 1)

        GuideLine(Ay(43), 0)
        GuideLine(Ay(46) + 0.5, 0)
        GuideLine(Ay(46), 0)
        GuideLine(Ay(47) + 0.5, 0)
        GuideLine(Ay(47), 0)

        GuideLine(Ay(1), 0)
        GuideLine(Ay(1) - 0.5, 0)
        GuideLine(Ay(2), 0)
        GuideLine(Ay(2) - 0.5, 0)
        GuideLine(Ay(4), 0)
    End Sub

    ''' <summary>
    ''' Adds width dimensions along the upper rows and height dimensions on the right and left,
    ''' offset by half the page size plus 1, then locks, hides and unprints the layer.
    ''' </summary>
    Sub 繪製尺寸標示()
        DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate()

        Dim Sx1, Sy1, Ex1, Ey1, Sizex, Sizey As Single
        Sizey = Heig_size / 2
        Sizex = Wid_Size / 2
        Sx1 = Ax(28) : Sy1 = Ay(28) : Ex1 = Ax(29)
        Call SizelineW1(Sx1, Sy1, Ex1, Sizey + 1, Ex1 - Sizex - 2)
        Sx1 = Ax(29) : Sy1 = Ay(29) : Ex1 = Ax(30)
        Call SizelineW1(Sx1, Sy1, Ex1, Sizey + 1, 0)
        Sx1 = Ax(30) : Sy1 = Ay(30) : Ex1 = Ax(35)
        Call SizelineW1(Sx1, Sy1, Ex1, Sizey + 1, 0)
        Sx1 = Ax(35) : Sy1 = Ay(35) : Ex1 = Ax(36)
        Call SizelineW1(Sx1, Sy1, Ex1, Sizey + 1, 0)
        Sx1 = Ax(36) : Sy1 = Ay(36) : Ex1 = Ax(40)
        Call SizelineW1(Sx1, Sy1, Ex1, Sizey + 1, 0)
        Sx1 = Ax(41) : Sy1 = Ay(41) : Ex1 = Ax(46)
        Call SizelineW1(Sx1, Sy1, Ex1, Sizey + 1, 0)
        ' For the SizelineH1 calls the y coordinate is put in Sx1 and the x coordinate in Sy1, in
        ' the order the helper receives them.
        Sy1 = Ax(44) : Sx1 = Ay(44) : Ey1 = Ay(46)
        Call SizelineH1(Sx1, Sy1, Ey1, Sizex + 1, Ey1 - Sizey + 2, 0)
        Sy1 = Ax(21) : Sx1 = Ay(21) : Ey1 = Ay(28)
        Call SizelineH1(Sx1, Sy1, Ey1, -Sizex - 1, 0, 0)
        Sy1 = Ax(46) : Sx1 = Ay(46) : Ey1 = Ay(47)
        Call SizelineH1(Sx1, Sy1, Ey1, Sizex + 1, 0, 0)
        Sy1 = Ax(1) : Sx1 = Ay(1) : Ey1 = Ay(2)
        Call SizelineH1(Sx1, Sy1, Ey1, Sizex + 1, 0, 0)
        Sy1 = Ax(4) : Sx1 = Ay(4) : Ey1 = Ay(2)
        Call SizelineH1(Sx1, Sy1, Ey1, Sizex + 1, Ey1 - Sizey - 2, 0)

        With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
            .Activate()
            .Editable = False
            .Printable = False
            .Visible = False
        End With
    End Sub

    ''' <summary>
    ''' Reads the inputs, checks the window size, derives every size the drawing routines use, sets
    ''' up the page, draws the die-line and then the optional layers chosen by the check boxes.
    ''' Returns early without drawing if OpenDRAW fails or a window check fails.
    ''' </summary>
    Public Overrides Sub Go開始繪製()

        If Not OpenDRAW() Then Exit Sub

        WindowState = FormWindowState.Minimized
        ' Val yields 0 for text that does not start with a number, so empty fields reach the
        ' checks below as 0.
        SL = Val(TextBoxL.Text) / 10
        SW = Val(TextBoxW.Text) / 10
        SH = Val(TextBoxH.Text) / 10
        SL1 = Val(TextBoxSL.Text) / 10
        SW1 = Val(TextBoxSW.Text) / 10
        SRag = Val(TextBoxSR.Text)
        ' The window must leave at least 2 cm of both box length and width; for example SL = 10
        ' allows SL1 up to 8.
        If SL1 > SL - 2 Or SW1 > SW - 2 Then
            MsgBox(My.Resources.開窗尺寸必須)
            Exit Sub
        End If
        If SL1 <= 0 Or SW1 <= 0 Then
            MsgBox(My.Resources.開窗尺寸不能為零)
            Exit Sub
        End If

        ' If no option is checked, A_Size and B_Size keep the values they already held.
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

        ' Worked example with SL = 10, SW = 6, SH = 3 and B_Size = 0.15: H1 = 2.85, H2 = 1.35, H3
        ' = 0.675, W1 = 5.85, W2 = 5.7, Ld = 3, Ld2 = 3.5.
        H1 = SH - B_Size
        H2 = SH / 2 - B_Size
        H3 = H2 / 2
        W1 = SW - B_Size
        W2 = SW - B_Size * 2
        Ld = Int(SL / 3)
        Ld2 = (SL - Ld) / 2

        ' The ear is a smaller fraction of SH for taller boxes; SH = 3 falls in the (2, 5] band
        ' and gives 2.1, and the cap below keeps it under SW/2.
        If SH >= 10 Then
            EarSize = SH * 0.35
        ElseIf SH >= 7 And SH < 10 Then
            EarSize = SH * 0.55
        ElseIf SH > 5 And SH < 7 Then
            EarSize = SH * 0.7
        ElseIf SH <= 5 And SH > 2 Then
            EarSize = SH * 0.7
        ElseIf SH <= 2 Then
            EarSize = SH * 0.8
        End If

        If EarSize >= SW / 2 Then EarSize = SW / 2 - 0.2
        InsertSize = 取得糊邊尺寸(SH)

        With Corelshell
            ' The width sums every horizontal span of the layout plus 2, and the height is both
            ' lid bands plus SL plus 2; these sums produce the placement traced in 開窗蓋盒.
            Wid_Size = H3 + H2 + SW + SH + W1 + H1 + W2 + InsertSize + 2
            Heig_size = (SH + InsertSize) * 2 + SL + 2
            MoveX = Wid_Size - InsertSize
            Movey = -(SH + InsertSize + 1)
        End With

        ' Units must be centimetres before the page is sized, because every value was converted to
        ' cm.
        DRAW.Unit = cdrCentimeter
        SetNewPage()
        doc1.MasterPage.SetSize(Wid_Size, Heig_size)
        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate()

        ' The label multiplies back by 10 to show the dimensions in millimetres.
        UsersName(0.3, 0.3, SL * 10 & " X " & SW * 10 & " X " & SH * 10 & "mm")
        開窗蓋盒()

        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Editable = False

        ' These run after 開窗蓋盒 because they read its Ax/Ay points.
        If Chk_Buld_A.Checked = True Then 繪製出血()
        If Chk_CutLine_A.Checked = True Then 繪製裁切線()
        If Chk_Dimension_A.Checked = True Then 繪製尺寸標示()
        If Chk_GuideLine_A.Checked = True Then LeadLine()

        If Chk_Buld_A.Checked = True Then
            DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()
        End If
        全螢幕預覽()

    End Sub

    Private Sub BA013_Frm_開窗蓋盒_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBox1.Image = My.Resources.Pic_開窗蓋盒
    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click

    End Sub

    Private Sub TextBoxW_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxW.TextChanged

    End Sub
End Class
