' Draws the flat layout of a box in the active drawing document from length SL, width SW and
' height SH. It sizes the master page, computes numbered points in the shared Ax/Ay arrays and
' feeds them to MFunctionHem, MinFunction, UpcaasHEM and LineGO1 while the curve crv is open.
' After each helper call, its Kline_X/Kline_Y results are copied at once into fixed KLineX/KLineY
' slots, because the next call is read from the same slots. The outline is then named, grouped
' with the Dstr_Boxk_Line shapes and its layer locked. Checkboxes then add panel outlines, guide
' lines, cut marks and dimensions from the same points.
Partial Public Class BA016_Frm_天地蓋盒 : Inherits SeltaRia.frmBase

    ''' <summary>
    ''' Every point is derived from Ax(1)/Ay(1) and the sizes, so this must run in one pass: points
    ''' are set before the helper calls that read them.
    ''' </summary>
    Sub HeavenEarthHEMBox(ByVal SL As Single, ByVal SW As Single, ByVal SH As Single, ByVal Hem As Single)
        ' hemResults keeps the UpcaasHEM return values at indices 4 and 11; shapeGroup receives
        ' the grouped outline.
        Dim shapeGroup, hemResults(20)
        Dim halfHeight, halfWidth As Single
        '------->座標點設定
        SH1 = SH - PaperSize * 2
        ' Int(x*100)/100 truncates to two decimals: SH=12.34 gives 246.8, then 246, then 2.46.
        SR1 = Int(SH / 5 * 100) / 100  ' 變形高
        ' SH2 is the height plus half of it, truncated to two decimals, e.g. SH=7 gives 10.5.
        SH2 = SH + Int(SH / 2 * 100) / 100  ' 高度變形後
        ' Hem is taken from TextBox7 divided by 10, replacing the value passed in (25 gives 2.5).
        Hem = Val(TextBox7.Text) / 10          ' 蓋邊尺寸
        ' Caps SH2 just under half the width: SW=20, SH=7 gives SH2=10.5 > 10, so SH2 becomes 10 -
        ' PaperSize.
        If SH2 > SW / 2 Then SH2 = SW / 2 - PaperSize
        A_Size = 0                        '起始點座標
        B_Size = PaperSize                        '起始點座標
        YC = PaperSize             ' 起始點座標
        ' InsertSize depends only on SH and is used for every inner flap offset below.
        InsertSize = 取得裡面摺邊尺寸(SH)
        ' The page holds two side strips of SH+SH1+Hem+InsertSize around the panel plus 2 units of
        ' margin, e.g. SH=5, SH1=4.8, Hem=1, InsertSize=1.5, SW=20 gives 46.6.
        wid_size = (SH + SH1 + Hem + InsertSize) * 2 + SW + 2
        heig_size = (SH + SH1 + Hem + InsertSize) * 2 + SL + 2
        movex = SL + 1 + (SH + SH1 + InsertSize)
        movey = -(InsertSize + 1)
        ' The page is resized before anything is drawn, so all later coordinates are page units.
        doc1.MasterPage.SetSize(wid_size, heig_size)
        With DRAW.ActivePage.Layers(My.Resources.尺寸台紙)
            .Activate()
            ' The layer must be active and editable before CreateLineSegment below places the
            ' outline on it.
            If .Editable = False Then .Editable = True
        End With
        ' Ax(1) becomes InsertSize + 1 and Ay(1) becomes SL + 1 + SH + SH1 + InsertSize, so Ax(88)
        ' = Ax(1) - InsertSize lands exactly 1 unit from the left page edge.
        Ax(1) = -movey : Ay(1) = 0 + movex
        crv = DRAW.ActiveDocument.CreateCurve
        ' A zero-length segment is created now; its curve is replaced by crv only after all helper
        ' calls have run.
        sX = DRAW.ActiveLayer.CreateLineSegment(Ax(1), Ay(1), Ax(1), Ay(1))
        '------->下蓋"上"
        '座標點
        MFunctionHem(Ax(1), Ay(1) - (Hem - PaperSize), SH2, SH1, SR1, InsertSize, 0)
        ' Keeps the first two Kline results of this call before the next helper call is read from
        ' the same slots.
        KLineX(13) = Kline_X(1) : KLineY(13) = Kline_Y(1) : KLineX(14) = Kline_X(2) : KLineY(14) = Kline_Y(2)
        ' Points 4 and 5 sit one paper thickness below the start, SH1 and then Hem to the right.
        Ax(4) = Ax(1) + SH1 : Ay(4) = Ay(1) - PaperSize
        Ax(5) = Ax(4) + Hem : Ay(5) = Ay(1) - PaperSize
        Ax(6) = Ax(5) : Ay(6) = Ay(5)
        LineGO1(Ax, Ay, 4, 5, 0)
        MinFunction(Ax(6), Ay(6), SH2, SH, SR1, 0)   '側面 右邊
        KLineX(15) = Kline_X(1) : KLineY(15) = Kline_Y(1) : KLineX(16) = Kline_X(2) : KLineY(16) = Kline_Y(2)
        Ax(11) = Ax(6) + SH : Ay(11) = Ay(6)
        Ax(12) = Ax(6) + SH : Ay(12) = Ay(1)
        ' UpcaasHEM returns six Kline pairs, copied to KLineX/KLineY 1 to 6 just below.
        hemResults(4) = UpcaasHEM(Ax(12), Ay(12), SW, SH + PaperSize, InsertSize, Hem, 0)
        KLineX(1) = Kline_X(1) : KLineY(1) = Kline_Y(1) : KLineX(2) = Kline_X(2) : KLineY(2) = Kline_Y(2)
        KLineX(3) = Kline_X(3) : KLineY(3) = Kline_Y(3) : KLineX(4) = Kline_X(4) : KLineY(4) = Kline_Y(4)
        KLineX(5) = Kline_X(5) : KLineY(5) = Kline_Y(5) : KLineX(6) = Kline_X(6) : KLineY(6) = Kline_Y(6)
        ' Rows going up from Ay(12): +SH gives 13, +SH1+Hem gives 18, +InsertSize gives 19, the
        ' outermost top row used by guides and cut marks.
        Ax(13) = Ax(12) : Ay(13) = Ay(12) + SH
        Ax(15) = Ax(13) + Hem : Ay(15) = Ay(13) + Hem
        '**********************
        Ax(18) = Ax(13) : Ay(18) = Ay(13) + SH1 + Hem
        Ax(19) = Ax(18) : Ay(19) = Ay(18) + InsertSize
        Ax(20) = Ax(19) + SW : Ay(20) = Ay(19)
        Ax(21) = Ax(18) + SW : Ay(21) = Ay(18)
        ' Ax(24) and Ax(23) lie Hem inside each side of the SW span: Ax(13)+1 and Ax(13)+19 for
        ' SW=20, Hem=1.
        Ax(24) = Ax(15) + (SW - Hem * 2) : Ay(24) = Ay(15)
        Ax(23) = Ax(15) + (SW - Hem * 2) : Ay(23) = Ay(15)
        Ax(26) = Ax(13) + SW : Ay(26) = Ay(13)
        Ax(27) = Ax(12) + SW : Ay(27) = Ay(12)
        Ax(28) = Ax(27) : Ay(28) = Ay(27)
        ' Mode 1 draws the opposite side piece from the point Ax(28), at the right end of the SW
        ' span.
        MinFunction(Ax(28), Ay(28), SH2, SH, SR1, 1)   '側面 左邊
        KLineX(17) = Kline_X(1) : KLineY(17) = Kline_Y(1) : KLineX(18) = Kline_X(2) : KLineY(18) = Kline_Y(2)
        Ax(33) = Ax(28) + SH : Ay(33) = Ay(28) - PaperSize
        Ax(34) = Ax(33) + Hem : Ay(34) = Ay(33)
        LineGO1(Ax, Ay, 33, 34, 0)
        ' Ay(35) = Ay(28) - Hem + PaperSize, matching the offset used at the starting MFunctionHem
        ' call.
        Ax(35) = Ax(34) : Ay(35) = Ay(34) - (Hem - PaperSize * 2)
        MFunctionHem(Ax(35), Ay(35), SH2, SH1, SR1, InsertSize, 1)   '上蓋
        KLineX(19) = Kline_X(1) : KLineY(19) = Kline_Y(1) : KLineX(20) = Kline_X(2) : KLineY(20) = Kline_Y(2)
        ' Ax(40) works out to Ax(38) + PaperSize, since SH - PaperSize equals SH1 + PaperSize.
        Ax(38) = Ax(27) + SH + Hem + SH1 : Ay(38) = Ay(35) - PaperSize
        Ax(39) = Ax(38) : Ay(39) = Ay(27) - InsertSize
        Ax(40) = Ax(34) + (SH - PaperSize) : Ay(40) = Ay(39)
        Ax(41) = Ax(40) + InsertSize : Ay(41) = Ay(40)
        ' The right flap runs from Ay(27) - InsertSize down to Ay(27) - SL + InsertSize, a length
        ' of SL - 2*InsertSize.
        Ax(42) = Ax(41) : Ay(42) = Ay(41) - (SL - InsertSize * 2)
        Ax(43) = Ax(42) - InsertSize : Ay(43) = Ay(42)
        Ax(44) = Ax(39) : Ay(44) = Ay(43)
        Ax(45) = Ax(44) : Ay(45) = Ay(44) - (InsertSize - Hem)
        ' Joins points 38 through 45, the right flap, in index order.
        LineGO1(Ax, Ay, 38, 45, 0)
        '-----------------下
        Ax(50) = Ax(32) + A_Size : Ay(50) = Ay(32) - (SL - PaperSize)
        ' The lower half mirrors the upper across the SL band: Ay(56) = Ay(27) - SL, and rows 58,
        ' 60, 63, 64 step down by SH, Hem, SH1 and InsertSize as 13, 15, 18, 19 step up.
        Ax(56) = Ax(27) : Ay(56) = Ay(27) - SL          ' ~(座標56~67)
        Ax(51) = Ax(56) + SH : Ay(51) = Ay(56)           ' ~(座標56~67)
        Ax(57) = Ax(27) : Ay(57) = Ay(27) - SL           ' ~(座標56~67)
        Ax(58) = Ax(57) : Ay(58) = Ay(57) - SH
        Ax(60) = Ax(58) - Hem : Ay(60) = Ay(58) - Hem
        '----------
        Ax(63) = Ax(58) : Ay(63) = Ay(58) - Hem - SH1
        Ax(64) = Ax(63) : Ay(64) = Ay(63) - InsertSize
        ' Points 50, 49 and 48 mirror 33, 34 and 35 with the vertical offsets reversed.
        Ax(50) = Ax(56) + SH : Ay(50) = Ay(56) + PaperSize
        Ax(49) = Ax(50) + Hem : Ay(49) = Ay(50)
        Ax(48) = Ax(49) : Ay(48) = Ay(49) + (Hem - PaperSize * 2)   ' 蓋邊
        MFunctionHem(Ax(48), Ay(48), SH2, SH1, SR1, InsertSize, 2)
        KLineX(21) = Kline_X(1) : KLineY(21) = Kline_Y(1) : KLineX(22) = Kline_X(2) : KLineY(22) = Kline_Y(2)
        LineGO1(Ax, Ay, 49, 50, 0)
        MinFunction(Ax(56), Ay(56), SH2, SH, SR1, 2)   '側面 右邊
        KLineX(23) = Kline_X(1) : KLineY(23) = Kline_Y(1) : KLineX(24) = Kline_X(2) : KLineY(24) = Kline_Y(2)
        ' Points 71, 66, 65 and 69 repeat the lower rows at the left column Ax(12).
        Ax(71) = Ax(12) : Ay(71) = Ay(12) - SL - SH
        Ax(66) = Ax(71) : Ay(66) = Ay(71) - Hem - SH1
        Ax(65) = Ax(66) : Ay(65) = Ay(66) - InsertSize
        Ax(69) = Ax(71) + Hem : Ay(69) = Ay(71) - Hem
        Ax(72) = Ax(12) : Ay(72) = Ay(12) - SL
        Ax(73) = Ax(72) : Ay(73) = Ay(72) - PaperSize
        Ax(78) = Ax(73) - SH : Ay(78) = Ay(73)
        Ax(79) = Ax(73) - SH : Ay(79) = Ay(49)
        Ax(80) = Ax(79) - Hem : Ay(80) = Ay(79)
        Ax(81) = Ax(80) : Ay(81) = Ay(80) + (Hem - PaperSize)
        Ax(84) = Ax(81) - SH1 : Ay(84) = Ay(81)
        ' Ax(87) = Ax(85) - InsertSize is the leftmost column used as the anchor of the left cut
        ' marks.
        Ax(85) = Ax(84) : Ay(85) = Ay(72) + InsertSize
        Ax(86) = Ax(85) - PaperSize : Ay(86) = Ay(85)
        Ax(87) = Ax(85) - InsertSize : Ay(87) = Ay(85)
        Ax(90) = Ax(1) : Ay(90) = Ay(12) - InsertSize
        Ax(89) = Ax(90) - PaperSize : Ay(89) = Ay(90)
        Ax(88) = Ax(90) - InsertSize : Ay(88) = Ay(90)
        ' Point 91 repeats the start point so the last LineGO1 run ends where the outline began.
        Ax(91) = Ax(1) : Ay(91) = Ay(1)
        ' Mode 1 draws the bottom edge from Ax(72); its six Kline pairs fill KLineX/KLineY 7 to
        ' 12.
        hemResults(11) = UpcaasHEM(Ax(72), Ay(72), SW, SH + PaperSize, InsertSize, Hem, 1)
        KLineX(7) = Kline_X(1) : KLineY(7) = Kline_Y(1) : KLineX(8) = Kline_X(2) : KLineY(8) = Kline_Y(2)
        KLineX(9) = Kline_X(3) : KLineY(9) = Kline_Y(3) : KLineX(10) = Kline_X(4) : KLineY(10) = Kline_Y(4)
        KLineX(11) = Kline_X(5) : KLineY(11) = Kline_Y(5) : KLineX(12) = Kline_X(6) : KLineY(12) = Kline_Y(6)
        MinFunction(Ax(79), Ay(56) + PaperSize, SH2, SH, SR1, 3)   '側面 左邊
        KLineX(25) = Kline_X(1) : KLineY(25) = Kline_Y(1) : KLineX(26) = Kline_X(2) : KLineY(26) = Kline_Y(2)
        LineGO1(Ax, Ay, 79, 80, 0)
        '------------計算蓋邊
        MFunctionHem(Ax(84), Ay(48), SH2, SH1, SR1, InsertSize, 3)
        KLineX(27) = Kline_X(1) : KLineY(27) = Kline_Y(1) : KLineX(28) = Kline_X(2) : KLineY(28) = Kline_Y(2)
        ' Joins points 84 through 91, closing the outline back at Ax(1)/Ay(1).
        LineGO1(Ax, Ay, 84, 91, 0)
        sX.Curve.CopyAssign(crv) : sX.Fill.ApplyNoFill     ' 不作任何填色
        sX.Selected = True : SetOutLineColor(0, sX)
        ' The name must be set before the selection below, which picks shapes by name.
        sX.Name = "Dstr_BoxTM_Line" : k_lineHe(SL)
        ' Only shapes named Dstr_Boxk_Line or Dstr_BoxTM_Line on the size layer are grouped.
        DRAW.ActiveDocument.CreateSelection(DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_Boxk_Line"), DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_BoxTM_Line"))
        shapeGroup = DRAW.ActiveSelection.Group()
        '------------------
        With DRAW.ActivePage.Layers(My.Resources.尺寸台紙)
            ' Locks the size layer once the outline is grouped.
            .Activate() : .Editable = False : .Visible = True
        End With
        '表面
        If Chk_Buld_A.Checked = True Then
            DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()
            ' Points 12, 27, 57, 72 and back to 12 trace the SW by SL panel.
            DX(1) = Ax(12) : DY(1) = Ay(12) ' 位置0,0 座標點1
            DX(2) = Ax(27) : DY(2) = Ay(27)
            DX(3) = Ax(57) : DY(3) = Ay(57)                 ' ~(座標56~67)
            DX(4) = Ax(72) : DY(4) = Ay(72)
            DX(5) = Ax(12) : DY(5) = Ay(12)
            LineGOB(DX, DY, 1, 5, 0, 10, 0, 0)
            DX(6) = Ax(12) : DY(6) = Ay(12)
            ' This outline and the next three extend 0.5 outward beyond the panel and side strips.
            DX(7) = Ax(12) - 0.5 : DY(7) = Ay(12) + 0.5
            DX(8) = Ax(18) - 0.5 : DY(8) = Ay(18) + 0.5 + 0.5
            DX(9) = Ax(21) + 0.5 : DY(9) = DY(8)
            DX(10) = Ax(28) + 0.5 : DY(10) = Ay(28) + 0.5
            DX(11) = Ax(28) : DY(11) = Ay(28)
            DX(12) = Ax(12) : DY(12) = Ay(12)
            LineGOB(DX, DY, 6, 12, 10, 0, 10, 0)
            DX(13) = Ax(73) : DY(13) = Ay(73) + PaperSize
            DX(14) = Ax(56) : DY(14) = Ay(56)
            DX(15) = Ax(56) + 0.5 : DY(15) = Ay(56) - 0.5
            DX(16) = Ax(63) + 0.5 : DY(16) = Ay(63) - 0.5 - 0.5
            DX(17) = Ax(66) - 0.5 : DY(17) = DY(16)
            DX(18) = Ax(73) - 0.5 : DY(18) = Ay(73) - 0.5 + PaperSize    ' ~(座標56~67)
            DX(19) = Ax(73) : DY(19) = Ay(73) + PaperSize
            LineGOB(DX, DY, 13, 19, 10, 0, 10, 0)
            DX(20) = Ax(27) : DY(20) = Ay(27)
            DX(21) = Ax(27) + 0.5 : DY(21) = Ay(27) + 0.5
            DX(22) = Ax(27) + SH + SH1 + Hem + 0.5 : DY(22) = Ay(27) + 0.5
            DX(23) = Ax(57) + SH + SH1 + Hem + 0.5 : DY(23) = Ay(57) - 0.5
            DX(24) = Ax(57) + 0.5 : DY(24) = Ay(57) - 0.5
            DX(25) = Ax(57) : DY(25) = Ay(57)
            DX(26) = Ax(27) : DY(26) = Ay(27)
            LineGOB(DX, DY, 20, 26, 10, 0, 0, 0)
            DX(27) = Ax(12) : DY(27) = Ay(12)
            DX(28) = Ax(72) : DY(28) = Ay(72)
            DX(29) = Ax(72) - 0.5 : DY(29) = Ay(72) - 0.5
            DX(30) = Ax(71) - (SH + SH1 + Hem) - 0.5 : DY(30) = Ay(72) - 0.5
            DX(31) = Ax(12) - (SH + SH1 + Hem) - 0.5 : DY(31) = Ay(12) + 0.5
            DX(32) = Ax(12) - 0.5 : DY(32) = Ay(12) + 0.5
            DX(33) = Ax(12) : DY(33) = Ay(12)
            LineGOB(DX, DY, 27, 33, 10, 0, 0, 0)
        End If
        '----------------導引線 攤開的一半形狀
        If Chk_GuideLine_A.Checked = True And doc1.Pages.Count = 1 Then   ' 第二頁以後不設定參考線
            ' Calls with 1 take x values and calls with 0 take y values, one guide per column or
            ' row of the layout.
            GuideLine(Ax(88), 1)
            GuideLine(Ax(89), 1)
            GuideLine(Ax(5), 1)
            GuideLine(Ax(6), 1)
            GuideLine(Ax(12) - 0.5, 1)
            GuideLine(Ax(12), 1)
            GuideLine(Ax(27), 1)
            GuideLine(Ax(27) + 0.5, 1)
            GuideLine(Ax(33), 1)
            GuideLine(Ax(34), 1)
            GuideLine(Ax(40), 1)
            GuideLine(Ax(40) + 0.5, 1)
            GuideLine(Ay(19), 0)
            GuideLine(Ay(18), 0)
            GuideLine(Ay(18), 0)
            GuideLine(Ay(15), 0)
            GuideLine(Ay(13), 0)
            GuideLine(Ay(12), 0)
            GuideLine(Ay(72), 0)
            GuideLine(Ay(71), 0)
            GuideLine(Ay(69), 0)
            GuideLine(Ay(66), 0)
            GuideLine(Ay(65), 0)
        End If
        ' A fresh curve and segment keep the cut marks a shape of their own, separate from the
        ' grouped outline.
        If Chk_CutLine_A.Checked = True Then
            With DRAW.ActivePage.Layers(My.Resources.裁切線)
                .Activate()
            End With
            crv = DRAW.ActiveDocument.CreateCurve
            sX = DRAW.ActiveLayer.CreateLineSegment(Ax(88), Ay(88), Ax(88), Ay(88))
            ' Marks along the top row Ay(19) use mode 3, the bottom row Ay(64) mode 0, the right
            ' column Ax(41) mode 2 and the left column Ax(87) mode 1.
            DrawLineArta1(Ax(88), Ay(19), 3)
            DrawLineArta1(Ax(89), Ay(19), 3)
            DrawLineArta1(Ax(5), Ay(19), 3)
            DrawLineArta1(Ax(6), Ay(19), 3)
            DrawLineArta1(Ax(19), Ay(19), 3)
            DrawLineArta1(Ax(20), Ay(19), 3)
            DrawLineArta1(Ax(33), Ay(19), 3)
            DrawLineArta1(Ax(34), Ay(19), 3)
            DrawLineArta1(Ax(40), Ay(19), 3)
            DrawLineArta1(Ax(41), Ay(19), 3)
            DrawLineArta1(Ax(87), Ay(64), 0)
            DrawLineArta1(Ax(86), Ay(64), 0)
            DrawLineArta1(Ax(80), Ay(64), 0)
            DrawLineArta1(Ax(79), Ay(64), 0)
            DrawLineArta1(Ax(64), Ay(64), 0)
            DrawLineArta1(Ax(65), Ay(65), 0)
            DrawLineArta1(Ax(56), Ay(64), 0)
            DrawLineArta1(Ax(50), Ay(64), 0)
            DrawLineArta1(Ax(49), Ay(64), 0)
            DrawLineArta1(Ax(43), Ay(64), 0)
            DrawLineArta1(Ax(42), Ay(64), 0)
            DrawLineArta1(Ax(41), Ay(20), 2)
            DrawLineArta1(Ax(41), Ay(21), 2)
            DrawLineArta1(Ax(41), Ay(24), 2)
            DrawLineArta1(Ax(41), Ay(26), 2)
            DrawLineArta1(Ax(41), Ay(27), 2)
            DrawLineArta1(Ax(41), Ay(57), 2)
            DrawLineArta1(Ax(41), Ay(58), 2)
            DrawLineArta1(Ax(41), Ay(60), 2)
            DrawLineArta1(Ax(41), Ay(63), 2)
            DrawLineArta1(Ax(41), Ay(64), 2)
            DrawLineArta1(Ax(87), Ay(19), 1)
            DrawLineArta1(Ax(87), Ay(18), 1)
            DrawLineArta1(Ax(87), Ay(15), 1)
            DrawLineArta1(Ax(87), Ay(13), 1)
            DrawLineArta1(Ax(87), Ay(12), 1)
            DrawLineArta1(Ax(87), Ay(72), 1)
            DrawLineArta1(Ax(87), Ay(71), 1)
            DrawLineArta1(Ax(87), Ay(69), 1)
            DrawLineArta1(Ax(87), Ay(66), 1)
            DrawLineArta1(Ax(87), Ay(65), 1)
            sX.Curve.CopyAssign(crv) : sX.Fill.ApplyNoFill     ' 不作任何填色
            SetOutLineColor(1, sX) : sX.Name = "Dstr_Box_Cut_Line"
        End If
        '-----------------尺寸標示
        If Chk_Dimension_A.Checked = True Then
            With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
                .Activate()
                If .Editable = False Then .Editable = True
                If .Visible = False Then .Visible = True
            End With
            '-----------------長寬
            halfHeight = (heig_size / 2) : halfWidth = (wid_size / 2)
            ' Each call measures Ax(kx1) to Ax(kx2): SH here, then SW, SH1 + PaperSize and
            ' InsertSize - PaperSize; the fourth argument staggers them by 1 to 3 units.
            kx1 = Ax(6) : ky1 = Ay(6) : kx2 = Ax(11) : SizelineW1(kx1, ky1, kx2, halfHeight + 2, kx2 - halfWidth + 2)
            kx1 = Ax(12) : ky1 = Ay(12) : kx2 = Ax(28) : SizelineW1(kx1, ky1, kx2, halfHeight + 1, 0)
            kx1 = Ax(89) : ky1 = Ay(89) : kx2 = Ax(4) : SizelineW1(kx1, ky1, kx2, halfHeight + 3, kx2 - halfWidth + 2)
            kx1 = Ax(88) : ky1 = Ay(88) : kx2 = Ax(89) : SizelineW1(kx1, ky1, kx2, halfHeight - 1, kx2 - halfWidth - 2)

            '~----------------內 標示
            ky1 = Ax(57) : kx1 = Ay(57) : kx2 = Ay(27) : SizelineH1(kx1, ky1, kx2, -(halfWidth + 1), 0, 0)
            ' For the height dimensions kx holds y values and ky holds x: Ay(57) to Ay(58)
            ' measures SH.
            ky1 = Ax(57) : kx1 = Ay(57) : kx2 = Ay(58) : SizelineH1(kx1, ky1, kx2, +(halfWidth + 1), kx2 - halfHeight + 2, 0)
            ' Ay(58) to Ay(60) measures Hem.
            ky1 = Ax(58) : kx1 = Ay(58) : kx2 = Ay(60) : SizelineH1(kx1, ky1, kx2, +(halfWidth + 2), kx2 - halfHeight - 2, 0)
            ' Ay(60) to Ay(63) measures SH1.
            ky1 = Ax(60) : kx1 = Ay(60) : kx2 = Ay(63) : SizelineH1(kx1, ky1, kx2, +(halfWidth + 3), kx2 - halfHeight - 2, 0)
            ' Ay(63) to Ay(64) measures InsertSize.
            ky1 = Ax(63) : kx1 = Ay(63) : kx2 = Ay(64) : SizelineH1(kx1, ky1, kx2, +(halfWidth + 2), kx2 - halfHeight - 2, 0)
        End If
    End Sub
End Class
