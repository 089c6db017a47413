'開窗蓋盒

Public Class BA014_Frm_開窗蓋盒上蓋對摺

    Private lr1
    ''' <summary>
    ''' SL, SW and SH take the L, W and H text boxes divided by 10, i.e. millimetres to centimetres
    ''' to match DRAW.Unit. SL1 and SW1 are the window size in the same unit, while SRag is taken
    ''' from its box undivided.
    ''' </summary>
    Private SL As Single
    Private SW As Single
    Private SH As Single
    Private SL1 As Single
    Private SW1 As Single
    Private SRag As Single
    ''' <summary>
    ''' W1 is SW reduced by one B_Size and W2 by two B_Size. Go開始繪製 sets both, and they are the
    ''' horizontal panel widths used to place the outline points.
    ''' </summary>
    Private W1 As Single
    Private W2 As Single
    Private Ld As Single '開窗鎖扣長度
    Private Ld2 As Single '開窗鎖扣長度
    ''' <summary>
    ''' Outline points of the die line. Only the indices assigned in 開窗蓋盒 carry meaning, and the
    ''' helpers receive whole arrays plus index ranges.
    ''' </summary>
    Private Ax(60) As Single
    Private Ay(60) As Single
    ''' <summary>
    ''' Bleed outline points, rebuilt group by group in 繪製出血. An index may be overwritten once the
    ''' previous LineGOB call has used it.
    ''' </summary>
    Private Bx(60) As Single
    Private By(60) As Single
    Private H1 As Single
    Private H2 As Single
    Private H3 As Single
    Private EarSize As Single
    Private InsertSize As Single
    Private Wid_Size As Single
    Private Heig_size As Single
    ''' <summary>
    ''' Origin of the layout. With the Wid_Size formula in Go開始繪製, the leftmost outline point lands
    ''' exactly at x = 1.
    ''' </summary>
    Private MoveX As Single
    Private Movey As Single
    ''' <summary>
    ''' Crease line endpoints, filled in pairs by Kline. Each pair is handed to LineGO1 right after
    ''' being set.
    ''' </summary>
    Private Kx(35) As Single
    Private Ky(35) As Single
    Private Kline_X1 As Single
    Private Kline_Y1 As Single
    Private Kline_X2 As Single
    Private Kline_Y2 As Single
    ''' <summary>
    ''' Slots 1–4 keep the Kline_X/Kline_Y values returned by the two UP_lid1 calls, so that Kline
    ''' can draw both lid creases afterwards.
    ''' </summary>
    Private KLineX(10) As Single
    Private KLineY(10) As Single

#Region "開窗蓋盒"
    Sub 開窗蓋盒()
        Dim crvID(20)
        ' SW - B_Size is the same value Go開始繪製 stores in W1.
        Dim SW_new As Single = SW - B_Size
        ' Movey is negative, so Ay(0) = SH + InsertSize + 1. This puts the bottom point Ay(4) at 1
        ' + B_Size above the page edge.
        Ax(0) = MoveX : Ay(0) = -Movey
        Ax(1) = Ax(0) : Ay(1) = Ay(0)
        Ax(2) = Ax(1) : Ay(2) = Ay(1) - H1
        Ax(4) = Ax(2) : Ay(4) = Ay(2) - InsertSize
        ' Points walk leftwards from Ax(1) across panels W2, H1, W1, SH, SW and SW_new. Their sum
        ' is Wid_Size - InsertSize - 2, so Ax(21) = MoveX minus that = 1.
        Ax(8) = Ax(1) - W2 : Ay(8) = Ay(1)
        Ax(7) = Ax(8) : Ay(7) = Ay(8) - H1
        ' Points 9, 12, 15 and 18 sit A_Size in from a panel corner and A_Size/2 above the
        ' baseline. Kline joins them in pairs, so those creases stop short of each corner.
        Ax(9) = Ax(8) - A_Size : Ay(9) = Ay(8) + A_Size / 2
        Ax(13) = Ax(8) - H1 : Ay(13) = Ay(8)
        Ax(12) = Ax(13) + A_Size : Ay(12) = Ay(13) + A_Size / 2
        Ax(14) = Ax(13) - W1 : Ay(14) = Ay(13)
        Ax(15) = Ax(14) - A_Size : Ay(15) = Ay(14) + A_Size / 2
        Ax(19) = Ax(14) - SH : Ay(19) = Ay(14)
        Ax(18) = Ax(19) + A_Size : Ay(18) = Ay(19) + A_Size / 2
        Ax(20) = Ax(19) - SW : Ay(20) = Ay(19)
        '
        Ax(21) = Ax(20) - SW_new : Ay(21) = Ay(20)
        ' The outline rises by SL here and then walks back rightwards along the top edge, Ay(1) +
        ' SL.
        Ax(22) = Ax(21) : Ay(22) = Ay(21) + SL
        Ax(23) = Ax(20) : Ay(23) = Ay(22)
        Ax(24) = Ax(19) : Ay(24) = Ay(23)
        Ax(27) = Ax(22) : Ay(27) = Ay(22)
        Ax(25) = Ax(27) - H3 : Ay(25) = Ay(27)
        Ax(26) = Ax(27) - H3 : Ay(26) = Ay(27)
        ' Point 28 lies Ld2 above the top edge. Only 繪製裁切線, LeadLine and 繪製尺寸標示 use it. With SL =
        ' 10, Ld = 3 and Ld2 = 3.5.
        Ax(28) = Ax(27) : Ay(28) = Ay(27) + Ld2
        '
        Ax(29) = Ax(28) + H2 : Ay(29) = Ay(28)
        ' The rightward run mirrors the leftward one. Ax(36) = Ax(13), Ax(40) = Ax(8) and Ax(47) =
        ' Ax(1), so top and bottom corners share x values. Ax(48) = Ax(1) + InsertSize = Wid_Size
        ' - 1.
        Ax(30) = Ax(24) : Ay(30) = Ay(24)
        Ax(31) = Ax(30) + A_Size : Ay(31) = Ay(30) - A_Size / 2
        Ax(35) = Ax(30) + SH : Ay(35) = Ay(30)
        Ax(34) = Ax(35) - A_Size : Ay(34) = Ay(35) - A_Size / 2
        Ax(36) = Ax(35) + W1 : Ay(36) = Ay(35)
        Ax(37) = Ax(36) + A_Size : Ay(37) = Ay(36) - A_Size / 2
        Ax(40) = Ax(36) + H1 : Ay(40) = Ay(36)
        Ax(41) = Ax(40) : Ay(41) = Ay(40) + H1
        ' Ay(43) = Heig_size - 1 - B_Size, mirroring the bottom margin at Ay(4).
        Ax(43) = Ax(41) : Ay(43) = Ay(41) + InsertSize
        Ax(51) = Ax(40) - A_Size : Ay(51) = Ay(35) - A_Size / 2
        Ax(47) = Ax(40) + W2 : Ay(47) = Ay(40)
        Ax(48) = Ax(47) + InsertSize : Ay(48) = Ay(47)
        Ax(46) = Ax(47) : Ay(46) = Ay(47) + H1
        Ax(44) = Ax(46) : Ay(44) = Ay(46) + InsertSize

        '---- 開窗蓋盒 ----
        crv = DRAW.ActiveDocument.CreateCurve
        ' crv collects the geometry appended by the helper calls that follow. sX starts as a
        ' zero-length segment at the start point and receives crv through CopyAssign once the
        ' outline is complete.
        sX = DRAW.ActiveLayer.CreateLineSegment(Ax(1), Ay(1), Ax(1), Ay(1))
        ' The lid at Ax(1) is passed 1 and the lid at Ax(40) is passed 0. Kline_X/Kline_Y are
        ' copied out right after each call because the second call is handed the same arrays.
        crvID(1) = UP_lid1(Ax(1), Ay(1), W2, H1, InsertSize, 0, 1, Kline_X, Kline_Y)
        KLineX(1) = Kline_X(1) : KLineY(1) = Kline_Y(1)
        KLineX(2) = Kline_X(2) : KLineY(2) = Kline_Y(2)
        ' The calls follow the outline leftwards along the bottom, then the tongue on the left
        ' edge, then rightwards along the top. This is the same order in which the points were
        ' built.
        BoxEarNew1(Ax(8), Ay(8), EarSize, H1, A_Size, B_Size, 2, 0)
        LineGO1(Ax, Ay, 13, 14, 0)
        BoxEarNew1(Ax(14), Ay(14), EarSize, SH, A_Size, B_Size, 3, 0)
        LineGO1(Ax, Ay, 19, 24, 0)

        '---- 方形舌扣 ----
        左右方形舌扣(Ax(20), Ay(20) + (SL - Ld) / 2, Ld, H3, 2)

        BoxEarNew1(Ax(30), Ay(30), EarSize, SH, A_Size, B_Size, 1, 0)
        LineGO1(Ax, Ay, 35, 36, 0)
        BoxEarNew1(Ax(36), Ay(36), EarSize, H1, A_Size, B_Size, 6, 0)

        crvID(11) = UP_lid1(Ax(40), Ay(40), W2, H1, InsertSize, 0, 0, Kline_X, Kline_Y)
        KLineX(3) = Kline_X(1) : KLineY(3) = Kline_Y(1)
        KLineX(4) = Kline_X(2) : KLineY(4) = Kline_Y(2)
        ' The side strip starts at the top-right corner Ax(47), which equals Ax(1), and spans SL
        ' by InsertSize.
        PastSide(Ax(47), Ay(47), SL, InsertSize, "R")

        '---- 透明窗--- 
        crvID(13) = 圓角方框(Ax(8) + (W2 - SW1) / 2, Ay(8) + (SL - SL1) / 2, SW1, SL1, SRag)

        '---- 單線插孔 ----
        單線插孔(Ax(8), Ay(8) + B_Size + Ld + (SL - Ld) / 2, Ld + B_Size * 2, B_Size, 0)
        '-------------------

        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        sX.Name = "Dstr_BoxTM_Line"
        sX.Selected = True
        SetOutLineColor(0, sX)
        ' Kline reuses crv and sX, so the outline must be copied into sX first. Kline also creates
        ' the "Dstr_Boxk_Line" shape that the selection below needs.
        Kline()

        '全部群組
        DRAW.ActiveDocument.CreateSelection(DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_Boxk_Line"), DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_BoxTM_Line"))
        Dim sSGroup
        sSGroup = DRAW.ActiveSelection.Group
        With DRAW.ActivePage
            .Layers(My.Resources.尺寸台紙).Activate()
            .Layers(My.Resources.尺寸台紙).Editable = False
        End With

    End Sub
    '---SUB 插入Kline線---
    Sub Kline()
        Dim crvID(20)
        ' First crease: the vertical line at Ax(20), running from the bottom edge to the top edge.
        Kx(1) = Ax(20) : Ky(1) = Ay(20)
        Kx(2) = Kx(1) : Ky(2) = Ay(23)

        '--- 跟著Corel畫一次Box Line底線 ---
        'Kline底線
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
        ' The crease at x = Ax(8) is drawn in two pieces, leaving the middle Ld open. With SL = 10
        ' and Ld = 3, creases cover 0–3.5 and 6.5–10 above Ay(8).
        Kx(9) = Ax(8) : Ky(9) = Ay(8) + (SL - Ld) / 2
        Kx(10) = Ax(8) : Ky(10) = Ay(8)
        LineGO1(Kx, Ky, 9, 10, 1)
        Kx(33) = Ax(8) : Ky(33) = Ay(8) + (SL - Ld) / 2 + Ld
        Kx(34) = Ax(8) : Ky(34) = Ay(8) + SL
        LineGO1(Kx, Ky, 33, 34, 1)
        ' Ax(47) equals Ax(1), so this is the vertical crease on the right side. Pairs 25–26 and
        ' 31–32 run along the top and bottom edges between the same two x values.
        Kx(11) = Ax(47) : Ky(11) = Ay(47)
        Kx(12) = Ax(1) : Ky(12) = Ay(1)
        LineGO1(Kx, Ky, 11, 12, 1)
        ' These pairs join the inset points, placing creases A_Size in from each corner and
        ' A_Size/2 off the edge.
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

        ' The lid creases saved from the UP_lid1 calls are drawn into the same curve.
        LineGO1(KLineX, KLineY, 1, 2, 1)
        LineGO1(KLineX, KLineY, 3, 4, 1)

        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        sX.Name = "Dstr_Boxk_Line"
    End Sub
#End Region

    Sub 繪製出血()
        '************************************************
        '** 主要作用:繪製出血線
        '************************************************

        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()

        '---- 輔助線打勾--- 
        '右步留
        Bx(0) = Ax(22) - 0.5 : By(0) = Ay(22) + 0.5
        Bx(1) = Ax(23) : By(1) = By(0)
        Bx(2) = Ax(24) : By(2) = By(0)
        Bx(3) = Bx(2) : By(3) = Ay(19) - 0.5
        Bx(4) = Bx(1) : By(4) = By(3)
        Bx(5) = Bx(0) : By(5) = By(3)
        Bx(6) = Bx(0) : By(6) = By(0)
        Bx(7) = Ax(27) - 0.5 : By(7) = By(6)
        Bx(8) = Bx(0) : By(8) = By(0)
        LineGOB(Bx, By, 0, 6, 0, 10, 0, 0)
        '主體
        Bx(9) = Ax(30) : By(9) = Ay(30) + 0.5
        Bx(10) = Ax(35) : By(10) = By(9)
        Bx(11) = Bx(10) : By(11) = Ay(14) - 0.5
        Bx(12) = Ax(19) : By(12) = By(11)
        Bx(13) = Bx(9) : By(13) = By(9)
        LineGOB(Bx, By, 9, 13, 10, 10, 0, 0)
        '左步留
        Bx(14) = Ax(35) : By(14) = Ay(35) + 0.5
        Bx(15) = Ax(36) : By(15) = By(14)
        Bx(16) = Bx(15) : By(16) = Ay(13) - 0.5
        Bx(17) = Ax(14) : By(17) = By(16)
        Bx(18) = Bx(17) : By(18) = By(17)
        LineGOB(Bx, By, 14, 18, 10, 0, 0, 0)
        '後上耳
        Bx(19) = Ax(36) : By(19) = Ay(36) + 0.5
        Bx(20) = Ax(40) - 0.5 : By(20) = By(19)
        Bx(21) = Ax(40) : By(21) = Ay(40)
        Bx(22) = Ax(8) : By(22) = Ay(8)
        Bx(23) = Ax(8) - 0.5 : By(23) = Ay(8) - 0.5
        Bx(24) = Ax(13) : By(24) = By(23)
        Bx(25) = Bx(19) : By(25) = By(19)
        LineGOB(Bx, By, 19, 25, 10, 10, 0, 0)
        '前上耳
        Bx(25) = Ax(40) : By(25) = Ay(40)
        Bx(26) = Ax(40) - 0.5 : By(26) = Ay(40) + 0.5
        Bx(27) = Bx(26) : By(27) = Ay(41) + 0.5
        Bx(28) = Ax(46) + 0.5 : By(28) = By(27)
        Bx(29) = Bx(28) : By(29) = Ay(47)
        Bx(30) = Bx(25) : By(30) = By(25)
        LineGOB(Bx, By, 25, 30, 10, 0, 10, 0)
        '上耳外圈直線
        Bx(31) = Ax(40) : By(31) = Ay(40)
        Bx(32) = Ax(47) + 0.5 : By(32) = Ay(47)
        Bx(33) = Bx(32) : By(33) = Ay(1)
        Bx(34) = Ax(8) : By(34) = Ay(8)
        Bx(35) = Bx(31) : By(35) = By(31)
        LineGOB(Bx, By, 31, 35, 0, 0, 10, 0)
        '上輔助
        Bx(36) = Ax(8) : By(36) = Ay(8)
        Bx(37) = Ax(1) + 0.5 : By(37) = Ay(1)
        Bx(38) = Bx(37) : By(38) = Ay(2) - 0.5
        Bx(39) = Ax(7) - 0.5 : By(39) = By(38)
        Bx(40) = Bx(39) : By(40) = Ay(8) - 0.5
        Bx(41) = Bx(36) : By(41) = By(36)
        LineGOB(Bx, By, 36, 41, 10, 0, 10, 0)
    End Sub
    Sub 繪製裁切線()
        '************************************************
        '** 主要作用:繪製出裁切線
        '************************************************

        DRAW.ActivePage.Layers(My.Resources.裁切線).Activate()
        '---- 開窗蓋盒 ----
        crv = DRAW.ActiveDocument.CreateCurve
        ' The cut-mark curve starts at point 28, so the zero-length seed segment does not add a
        ' stray point elsewhere.
        sX = DRAW.ActiveLayer.CreateLineSegment(Ax(28), Ay(28), Ax(28), Ay(28))

        ' Marks are batched by the third argument. Offsets such as + SH, - SH and ± InsertSize
        ' move a mark from the outline point along the edge by that amount.
        DrawLineArta1(Ax(28), Ay(28), 3)
        DrawLineArta1(Ax(29), Ay(29), 3)
        DrawLineArta1(Ax(30), Ay(30) + SH, 3)
        DrawLineArta1(Ax(35), Ay(35) + SH, 3)
        DrawLineArta1(Ax(36), Ay(36) + SH, 3)
        DrawLineArta1(Ax(40), Ay(40) + SH + InsertSize, 3)
        DrawLineArta1(Ax(47), Ay(47) + SH + InsertSize, 3)
        DrawLineArta1(Ax(48), Ay(48), 3)
        DrawLineArta1(Ax(46), Ay(46) + InsertSize, 2)
        DrawLineArta1(Ax(46), Ay(46), 2)
        DrawLineArta1(Ax(47), Ay(47), 2)
        DrawLineArta1(Ax(1), Ay(1), 2)
        DrawLineArta1(Ax(2), Ay(2), 2)
        DrawLineArta1(Ax(2), Ay(2) - InsertSize, 2)

        DrawLineArta1(Ax(21), Ay(21), 0)
        DrawLineArta1(Ax(20), Ay(20), 0)
        DrawLineArta1(Ax(19), Ay(19) - SH, 0)
        DrawLineArta1(Ax(14), Ay(14) - SH, 0)
        DrawLineArta1(Ax(13), Ay(13) - SH, 0)
        DrawLineArta1(Ax(8), Ay(8) - (SH + InsertSize), 0)
        DrawLineArta1(Ax(1), Ay(1) - (SH + InsertSize), 0)

        DrawLineArta1(Ax(21), Ay(21), 1)
        DrawLineArta1(Ax(28), Ay(28), 1)
        DrawLineArta1(Ax(41), Ay(41) + InsertSize, 1)
        DrawLineArta1(Ax(41), Ay(41), 1)
        DrawLineArta1(Ax(8), Ay(7), 1)
        DrawLineArta1(Ax(7), Ay(7) - InsertSize, 1)
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        sX.Name = "Dstr_Box_Cut_Line"

        DRAW.ActivePage.Layers(My.Resources.裁切線).Editable = False
    End Sub
    ''' <summary>
    ''' Values from Ax are passed with 1 and values from Ay with 0. The ± 0.5 guides match the 0.5
    ''' bleed offsets used in 繪製出血.
    ''' </summary>
    Sub LeadLine()
        '上左刀模線
        GuideLine(Ax(28) - 0.5, 1)
        GuideLine(Ax(28), 1)
        GuideLine(Ax(23), 1)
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
    Sub 繪製尺寸標示()
        '************************************************
        '** 主要作用:繪製出尺寸標示 
        '************************************************
        Dim SX1, SY1, SX2, SY2, st As Single
        DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate()

        ' st and sy2 are half the page height and width, used as label offsets. VB is
        ' case-insensitive, so sy2 is the same Single as SY2.
        st = Heig_size / 2
        sy2 = Wid_Size / 2
        SX1 = Ax(22) : SY1 = Ay(23) : SX2 = Ax(23)
        ' Only the first width dimension gets a nonzero last argument, computed from SX2 and half
        ' the page width.
        SizelineW1(SX1, SY1, SX2, st + 1, SX2 - sy2 - 2)
        SX1 = Ax(23) : SY1 = Ay(23) : SX2 = Ax(24)
        SizelineW1(SX1, SY1, SX2, st + 1, 0)
        SX1 = Ax(30) : SY1 = Ay(30) : SX2 = Ax(35)
        SizelineW1(SX1, SY1, SX2, st + 1, 0)
        SX1 = Ax(35) : SY1 = Ay(35) : SX2 = Ax(36)
        SizelineW1(SX1, SY1, SX2, st + 1, 0)
        SX1 = Ax(36) : SY1 = Ay(36) : SX2 = Ax(40)
        SizelineW1(SX1, SY1, SX2, st + 1, 0)
        SX1 = Ax(41) : SY1 = Ay(41) : SX2 = Ax(46)
        SizelineW1(SX1, SY1, SX2, st + 1, 0)

        ' For vertical dimensions the roles swap: SY1 holds the fixed x and SX1/SX2 hold the y
        ' range.
        SY1 = Ax(44) : SX1 = Ay(44) : SX2 = Ay(46)
        SizelineH1(SX1, SY1, SX2, sy2 + 1, SX2 - st + 2, 0)
        SY1 = Ax(21) : SX1 = Ay(21) : SX2 = Ay(28)
        SizelineH1(SX1, SY1, SX2, -(sy2 + 1), 0, 0)
        SY1 = Ax(46) : SX1 = Ay(46) : SX2 = Ay(47)
        SizelineH1(SX1, SY1, SX2, sy2 + 1, 0, 0)
        SY1 = Ax(1) : SX1 = Ay(1) : SX2 = Ay(2)
        SizelineH1(SX1, SY1, SX2, sy2 + 1, 0, 0)
        SY1 = Ax(4) : SX1 = Ay(4) : SX2 = Ay(2)
        SizelineH1(SX1, SY1, SX2, sy2 + 1, SX2 - st - 2, 0)
        ' The dimension layer is drawn, then locked, made non-printable and hidden.
        With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
            .Activate()
            .Editable = False
            .Printable = False
            .Visible = False
        End With
    End Sub
    Public Overrides Sub Go開始繪製()
        '檢查INI
        If OpenDRAW() = False Then Exit Sub
        Me.WindowState = FormWindowState.Minimized

        SL = Val(TextBoxL.Text) / 10
        SW = Val(TextBoxW.Text) / 10
        SH = Val(TextBoxH.Text) / 10
        SL1 = Val(TextBoxSL.Text) / 10
        SW1 = Val(TextBoxSW.Text) / 10
        SRag = Val(TextBoxSR.Text)

        ' The window must be more than 2 cm smaller in each direction. Example: SL = 10 rejects
        ' SL1 = 8.5 but accepts SL1 = 8.
        If SL1 > SL - 2 Or SW1 > SW - 2 Then
            MsgBox(My.Resources.開窗尺寸必須, vbOKOnly)
            Exit Sub
        End If
        If SL1 <= 0 Or SW1 <= 0 Then
            MsgBox(My.Resources.開窗尺寸不能為零, vbOKOnly)
            Exit Sub
        End If

        '出血位置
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

        ' Example: SH = 5 and B_Size = 0.15 give H1 = 4.85, H2 = 2.35 and H3 = 1.175.
        H1 = SH - B_Size
        H2 = SH / 2 - B_Size
        H3 = H2 / 2
        W1 = SW - B_Size
        W2 = SW - B_Size * 2
        ' Int truncates, so SL = 10 gives Ld = 3 and Ld2 = 3.5. Ld is the length the tongue and
        ' insert span share, centred by Ld2 on each side.
        Ld = Int(SL / 3)
        Ld2 = (SL - Ld) / 2

        ' The ear ratio depends on SH in cm. Example: SH = 6 falls in the 5–7 band, giving 4.2. SH
        ' ≤ 2 gives 0.8 × SH.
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
        ' The ear is capped just under half the width. Example: SW = 8 limits EarSize to 3.8.
        If EarSize >= SW / 2 Then EarSize = SW / 2 - 0.2
        InsertSize = 取得糊邊尺寸(SH)

        With Corelshell
            '設定到整個盒寬溢出去所以寬度用以計算起來
            Wid_Size = W1 + SW + SH + W1 + H1 + W2 + InsertSize + 2
            'H1打開來
            Heig_size = (SH + InsertSize) * 2 + SL + 2
            MoveX = Wid_Size - InsertSize - 1
            Movey = -(SH + InsertSize + 1)
        End With

        ' The unit is set before the page is sized so that all centimetre values are read
        ' correctly.
        DRAW.Unit = cdrCentimeter

        SetNewPage()

        doc1.MasterPage.SetSize(Wid_Size, Heig_size)

        With DRAW.ActivePage
            .Layers(My.Resources.尺寸台紙).Activate()
        End With

        ' Dimensions are multiplied back by 10 so the label shows the original millimetre input.
        UsersName(0.3, 0.3, SL * 10 & " X " & SW * 10 & " X " & SH * 10 & "mm")

        開窗蓋盒()

        With DRAW.ActivePage
            .Layers(My.Resources.尺寸台紙).Editable = False
        End With

        ' The optional layers are drawn only after the grouped die line exists, because each step
        ' reads the Ax/Ay points.
        If Chk_Buld_A.Checked = True Then

            繪製出血()
        End If
        If Chk_CutLine_A.Checked = True Then
            繪製裁切線()
        End If
        If Chk_Dimension_A.Checked = True Then
            繪製尺寸標示()
        End If
        If Chk_GuideLine_A.Checked = True Then
            LeadLine()
        End If

        ' The later steps activate their own layers, so 製稿圖層 is made active again last.
        If Chk_Buld_A.Checked = True Then
            DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()
        End If

        '開啟全螢幕預覽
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
