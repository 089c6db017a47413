' Builds the flat die-line for a lid-and-base box on the active drawing page from the length,
' width and height passed in (SL, SW, SH). It first derives flap sizes and the page size from
' those inputs. It then fills the shared Ax/Ay point arrays, all measured from the base point
' Ax(1)/Ay(1). The outline is drawn on the size layer by the helpers MFunction, MinFunction,
' upcaas and LineGO1, then grouped with the K_Line output. Form check boxes decide whether artwork
' panels, guide lines, cut marks and dimension lines are added afterwards, each on its own layer.
Imports System.Windows.Forms
Partial Public Class BA016_Frm_天地蓋盒
    Inherits frmBase

    ''' <summary>
    ''' The three inputs share the units used for PaperSize and InsertSize. The method keeps no
    ''' state of its own: it writes form-level fields (SH1, SR1, SH2, Ax/Ay, KLineX/KLineY, DX/DY)
    ''' that the helpers it calls read afterwards.
    ''' </summary>
    Public Sub HeavenEarthBox(ByVal SL As Single, ByVal SW As Single, ByVal SH As Single)
        Dim SH3 As Single
        Dim SW3 As Single


        ' SH1 is the height less two paper thicknesses. It is used as the depth of the outer side
        ' flaps.
        SH1 = SH - PaperSize * 2
        ' Multiplying by 100, truncating with Int and dividing back keeps two decimals without
        ' rounding up. For example, SH 3.14 gives 0.628, which is stored as 0.62.
        SR1 = Int(SH / 5 * 100) / 100

        ' SH2 is the height plus half the height, truncated to two decimals. For example, SH 3
        ' gives 4.5.
        SH2 = SH + Int(SH / 2 * 100) / 100

        ' SH2 is capped so it cannot exceed half the width. With SW 8 and SH 3, 4.5 is more than
        ' 4, so SH2 becomes 4 minus PaperSize.
        If SH2 > SW / 2 Then
            SH2 = SW / 2 - PaperSize
        End If


        ' With A_Size at 0, every point marked 放大 coincides with its neighbour: Ax(6), Ax(7) and
        ' Ax(8) are all Ax(1)+SH1.
        A_Size = 0
        B_Size = PaperSize
        InsertSize = 取得裡面摺邊尺寸(SH)
        ' Each side of the page needs height plus flap plus tuck-in, which is why
        ' (SH+SH1+InsertSize) is doubled, plus the box width and 1 unit of margin on each side.
        ' Height is computed the same way with SL.
        wid_size = (SH + SH1 + InsertSize) * 2 + SW + 2 '印出寬度
        heig_size = (SH + SH1 + InsertSize) * 2 + SL + 2  '印出高度

        ' movex and movey are swapped when used below: movex becomes the Y of the base point and
        ' -movey becomes its X.
        movex = SL + 1 + (SH + SH1 + InsertSize) ' 印物件位置
        movey = (-(InsertSize + 1)) '印物件位置

        doc1.MasterPage.SetSize(wid_size, heig_size)

        ' The label multiplies each input by ten before appending "mm". For example, an SL of 12.5
        ' prints 125.
        UsersName(0.3, 0.3, SL * 10 & " X " & SW * 10 & " X " & SH * 10 & "mm")

        ' Ax(1)/Ay(1) is the anchor for every other point. X grows through InsertSize, SH1, SH,
        ' SW, SH, SH1 and InsertSize, while Y falls by SL and then SH.
        Ax(1) = -movey + PaperSize
        Ay(1) = movex
        Ax(6) = Ax(1) + (SH1 - A_Size) '放大1
        Ay(6) = Ay(1)
        Ax(7) = Ax(1) + SH1
        Ay(7) = Ay(1)
        Ax(8) = Ax(7) + A_Size '放大1
        Ay(8) = Ay(7)

        ' Ax(13)/Ay(13) moves SH along both axes from Ax(7)/Ay(7), which gives the corner where
        ' the top side panel meets the top flap.
        Ax(13) = Ax(7) + SH
        Ay(13) = Ay(7) + SH

        Ax(14) = Ax(1) + SH1 + SH
        Ay(14) = Ay(1)
        Ax(15) = Ax(13) + PaperSize * 2 '放大2
        Ay(15) = Ay(13)

        Ax(18) = Ax(13)
        Ay(18) = Ay(13) + SH - PaperSize
        Ax(19) = Ax(18)
        Ay(19) = Ay(18) + InsertSize
        Ax(20) = Ax(19) + SW
        Ay(20) = Ay(19)
        Ax(21) = Ax(18) + SW
        Ay(21) = Ay(18)
        ' This point sits three paper thicknesses short of the far edge, at the same Y as Ax(15).
        Ax(24) = Ax(13) + (SW - PaperSize * 3) '放大2
        Ay(24) = Ay(15)
        Ax(25) = Ax(13) + SW '放大2
        Ay(25) = Ay(13)
        Ax(26) = Ax(14) + SW  '放大2
        Ay(26) = Ay(14)
        Ax(27) = Ax(18) + SW
        Ay(27) = Ay(18)
        Ax(28) = Ax(27) + InsertSize
        Ay(28) = Ay(27) - 0.5
        Ax(30) = Ax(27)
        Ay(30) = Ay(27) - SW

        Ax(31) = Ax(26) + (SH - A_Size) '放大2
        Ay(31) = Ay(26)
        Ax(32) = Ax(26) + SH '放大2
        Ay(32) = Ay(26)
        Ax(33) = Ax(32) + A_Size '放大2
        Ay(33) = Ay(32)
        Ax(34) = Ax(1)
        Ay(34) = Ay(1) - SW

        Ax(38) = Ax(32) + SH1
        Ay(38) = Ay(32)
        Ax(39) = Ax(38)
        Ay(39) = Ay(38) - InsertSize
        Ax(40) = Ax(32) + (SH - PaperSize)
        Ay(40) = Ay(39)
        Ax(41) = Ax(40) + InsertSize
        Ay(41) = Ay(40)
        Ax(42) = Ax(41)
        ' The long tuck edge is shortened by one InsertSize at each end, so it spans SL minus
        ' 2×InsertSize.
        Ay(42) = Ay(41) - (SL - InsertSize * 2)
        Ax(43) = Ax(42) - InsertSize
        Ay(43) = Ay(42)


        Ax(44) = Ax(43) - PaperSize
        Ay(44) = Ay(43)
        Ax(45) = Ax(44)
        Ay(45) = Ay(44) - InsertSize


        Ax(50) = Ax(32) + A_Size '放大3
        Ay(50) = Ay(32) - SL
        Ax(51) = Ax(32)
        Ay(51) = Ay(32) - SL

        Ax(52) = Ax(51) - A_Size

        Ay(52) = Ay(51)


        Ax(57) = Ax(26)
        Ay(57) = Ay(26) - SL
        Ax(58) = Ax(57)
        Ay(58) = Ay(57) - SH
        Ax(59) = Ax(58) - A_Size

        Ay(59) = Ay(58)

        Ax(62) = Ax(58)
        Ay(62) = Ay(58) - (SH - PaperSize)
        Ax(63) = Ax(62)
        Ay(63) = Ay(62) - InsertSize

        Ax(69) = Ax(14)
        Ay(69) = Ay(14) - SL - SH
        Ax(68) = Ax(69) + A_Size

        Ay(68) = Ay(69)


        Ax(65) = Ax(69)
        Ay(65) = Ay(69) - (SH - PaperSize)
        Ax(64) = Ax(65)
        Ay(64) = Ay(65) - InsertSize

        Ax(70) = Ax(14)
        Ay(70) = Ay(14) - SL


        Ax(75) = Ax(8)
        Ay(75) = Ay(8) - SL


        Ax(76) = Ax(7)
        Ay(76) = Ay(7) - SL

        Ax(77) = Ax(76) - A_Size
        Ay(77) = Ay(76)


        Ax(82) = Ax(1)
        Ay(82) = Ay(1) - SL
        Ax(83) = Ax(82)
        Ay(83) = Ay(82) + InsertSize
        Ax(84) = Ax(83) - InsertSize
        Ay(84) = Ay(83)

        Ax(85) = Ax(1) - InsertSize
        Ay(85) = Ay(1) - InsertSize

        Ax(86) = Ax(1)
        Ay(86) = Ay(1) - InsertSize

        Ax(87) = Ax(1)
        Ay(87) = Ay(1)


        ' The outline goes on the size layer, which may have been locked by an earlier run, so it
        ' is unlocked first.
        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate()
        With DRAW.ActivePage.Layers(My.Resources.尺寸台紙)
            If .Editable = False Then .Editable = True
        End With

        ' A fresh curve collects the outline. sX starts as a zero-length segment at the base
        ' point, and its curve is replaced by crv once all pieces are added.
        crv = DRAW.ActiveDocument.CreateCurve


        sX = DRAW.ActiveLayer.CreateLineSegment(Ax(1), Ay(1), Ax(1), Ay(1))

        ' The last argument picks which of the four corners is drawn (0 to 3). Each helper leaves
        ' results in Kline_X/Kline_Y, which the next call overwrites, so they are copied into
        ' their own KLineX/KLineY slots straight away.
        MFunction(Ax(1), Ay(1), SH2, SH1, SR1, InsertSize, 0)
        KLineX(1) = Kline_X(1)
        KLineY(1) = Kline_Y(1)

        KLineX(2) = Kline_X(2)
        KLineY(2) = Kline_Y(2)


        MinFunction(Ax(7), Ay(7), SH2, SH, SR1, 0)
        KLineX(3) = Kline_X(1)
        KLineY(3) = Kline_Y(1)
        KLineX(4) = Kline_X(2)
        KLineY(4) = Kline_Y(2)


        ' upcaas returns four points instead of two. They are stored in slots 17 to 20, and slots
        ' 21 to 24 are filled from its second call.
        upcaas(Ax(14), Ay(14), SW, SH - PaperSize, InsertSize, 0)

        KLineX(17) = Kline_X(1)
        KLineY(17) = Kline_Y(1)
        KLineX(18) = Kline_X(2)
        KLineY(18) = Kline_Y(2)
        KLineX(19) = Kline_X(3)
        KLineY(19) = Kline_Y(3)
        KLineX(20) = Kline_X(4)
        KLineY(20) = Kline_Y(4)

        MinFunction(Ax(26), Ay(26), SH2, SH, SR1, 1)

        KLineX(5) = Kline_X(1)
        KLineY(5) = Kline_Y(1)
        KLineX(6) = Kline_X(2)
        KLineY(6) = Kline_Y(2)


        MFunction(Ax(32), Ay(32), SH2, SH1, SR1, InsertSize, 1)

        KLineX(7) = Kline_X(1)
        KLineY(7) = Kline_Y(1)
        KLineX(8) = Kline_X(2)
        KLineY(8) = Kline_Y(2)

        ' Traces the tuck-in on the right side through points 38 to 45.
        LineGO1(Ax, Ay, 38, 45, 0)


        MFunction(Ax(51), Ay(51), SH2, SH1, SR1, InsertSize, 2)

        KLineX(9) = Kline_X(1)
        KLineY(9) = Kline_Y(1)
        KLineX(10) = Kline_X(2)
        KLineY(10) = Kline_Y(2)

        MinFunction(Ax(57), Ay(57), SH2, SH, SR1, 2)

        KLineX(11) = Kline_X(1)
        KLineY(11) = Kline_Y(1)
        KLineX(12) = Kline_X(2)
        KLineY(12) = Kline_Y(2)

        upcaas(Ax(70), Ay(70), SW, SH - PaperSize, InsertSize, 1)
        KLineX(21) = Kline_X(1)
        KLineY(21) = Kline_Y(1)
        KLineX(22) = Kline_X(2)
        KLineY(22) = Kline_Y(2)
        KLineX(23) = Kline_X(3)
        KLineY(23) = Kline_Y(3)
        KLineX(24) = Kline_X(4)
        KLineY(24) = Kline_Y(4)

        MinFunction(Ax(76), Ay(76), SH2, SH, SR1, 3)

        KLineX(13) = Kline_X(1)
        KLineY(13) = Kline_Y(1)
        KLineX(14) = Kline_X(2)
        KLineY(14) = Kline_Y(2)

        MFunction(Ax(82), Ay(82), SH2, SH1, SR1, InsertSize, 3)

        KLineX(15) = Kline_X(1)
        KLineY(15) = Kline_Y(1)
        KLineX(16) = Kline_X(2)
        KLineY(16) = Kline_Y(2)


        ' Closes the outline back to the base point through points 82 to 87. Point 87 equals point
        ' 1.
        LineGO1(Ax, Ay, 82, 87, 0)

        ' By this point, slots 1 to 24 of KLineX/KLineY have been filled for K_Line, which is
        ' called just below.
        sX.Curve.CopyAssign(crv)


        sX.Fill.ApplyNoFill()
        SetOutLineColor(0, sX)

        sX.Name = "Dstr_BoxTM_Line"
        Call K_Line(SL)
        ' Selects the outline by its name together with the shapes named Dstr_Boxk_Line, then
        ' groups them so they move as one object.
        DRAW.ActiveDocument.CreateSelection(DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_Boxk_Line"), DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_BoxTM_Line"))

        DRAW.ActiveSelection.Group()

        ' The size layer is locked again but left visible once the outline is finished.
        With DRAW.ActivePage.Layers(My.Resources.尺寸台紙)
            .Activate()

            .Editable = False
            .Visible = True
        End With

        ' Each closed path passed to LineGOB starts and ends on the same point. Range 1 to 5 is
        ' the central SW×SL panel; the four later ranges push the outer corners 0.5 outward around
        ' the side panels.
        If Chk_Buld_A.Checked Then
            DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()
            DX(1) = Ax(14)
            DY(1) = Ay(14)
            DX(2) = Ax(26)
            DY(2) = Ay(26)
            DX(3) = Ax(57)
            DY(3) = Ay(57)
            DX(4) = Ax(70)
            DY(4) = Ay(70)
            DX(5) = Ax(14)
            DY(5) = Ay(14)

            LineGOB(DX, DY, 1, 5, 0, 10, 0, 0)

            DX(6) = Ax(14)
            DY(6) = Ay(14)

            DX(7) = Ax(14) - 0.5
            DY(7) = Ay(14) + 0.5

            DX(8) = Ax(18) - 0.5
            DY(8) = Ay(18) + 0.5

            DX(9) = Ax(21) + 0.5
            DY(9) = Ay(21) + 0.5

            DX(10) = Ax(26) + 0.5
            DY(10) = Ay(26) + 0.5

            DX(11) = Ax(26)
            DY(11) = Ay(26)

            DX(12) = Ax(14)
            DY(12) = Ay(14)


            LineGOB(DX, DY, 6, 12, 10, 0, 10, 0)

            DX(13) = Ax(70)
            DY(13) = Ay(70)
            DX(14) = Ax(57)
            DY(14) = Ay(57)
            DX(15) = Ax(57) + 0.5
            DY(15) = Ay(57) - 0.5
            DX(16) = Ax(62) + 0.5
            DY(16) = Ay(62) - 0.5
            DX(17) = Ax(65) - 0.5
            DY(17) = Ay(65) - 0.5
            DX(18) = Ax(70) - 0.5
            DY(18) = Ay(70) - 0.5

            DX(19) = Ax(70)
            DY(19) = Ay(70)


            LineGOB(DX, DY, 13, 19, 10, 0, 10, 0)

            DX(20) = Ax(26)
            DY(20) = Ay(26)
            DX(21) = Ax(26) + 0.5
            DY(21) = Ay(26) + 0.5

            DX(22) = Ax(38) + 0.5
            DY(22) = Ay(38) + 0.5

            DX(23) = Ax(45) + 0.5
            DY(23) = Ay(45) - 0.5

            DX(24) = Ax(57) + 0.5
            DY(24) = Ay(57) - 0.5

            DX(25) = Ax(57)
            DY(25) = Ay(57)

            DX(26) = Ax(26)
            DY(26) = Ay(26)

            LineGOB(DX, DY, 20, 26, 10, 0, 0, 0)

            DX(27) = Ax(14)
            DY(27) = Ay(14)
            DX(28) = Ax(70)
            DY(28) = Ay(70)
            DX(29) = Ax(70) - 0.5
            DY(29) = Ay(70) - 0.5
            DX(30) = Ax(82) - 0.5
            DY(30) = Ay(82) - 0.5
            DX(31) = Ax(1) - 0.5
            DY(31) = Ay(1) + 0.5
            DX(32) = Ax(14) - 0.5
            DY(32) = Ay(14) + 0.5

            DX(33) = Ax(14)
            DY(33) = Ay(14)


            LineGOB(DX, DY, 27, 33, 10, 0, 0, 0)
        End If
        ' Guide lines are added only when the document has a single page. The second argument is 1
        ' for X positions and 0 for Y positions.
        If (Chk_GuideLine_A.Checked And doc1.Pages.Count = 1) Then


            GuideLine(Ax(85), 1)
            GuideLine(Ax(86) - 0.5, 1)
            GuideLine(Ax(86), 1)

            GuideLine(Ax(7), 1)
            GuideLine(Ax(14) - 0.5, 1)
            GuideLine(Ax(14), 1)

            GuideLine(Ax(26), 1)

            GuideLine(Ax(26) + 0.5, 1)
            GuideLine(Ax(32), 1)
            GuideLine(Ax(40), 1)
            GuideLine(Ax(40) + 0.5, 1)
            GuideLine(Ax(41), 1)


            GuideLine(Ay(19), 0)
            GuideLine(Ay(18) + 0.5, 0)
            GuideLine(Ay(18), 0)
            GuideLine(Ay(13), 0)
            GuideLine(Ay(14) + 0.5, 0)
            GuideLine(Ay(14), 0)
            GuideLine(Ay(70), 0)
            GuideLine(Ay(70) - 0.5, 0)

            GuideLine(Ay(69), 0)
            GuideLine(Ay(65), 0)
            GuideLine(Ay(65) - 0.5, 0)

            GuideLine(Ay(64), 0)


        End If
        ' Cut marks are collected into a new curve on the cut-line layer. The last argument of
        ' DrawLineArta1 groups them by edge: 3 along the top row Ay(19), 0 along the bottom, 2 on
        ' the right at Ax(38)+InsertSize and 1 on the left at Ax(1)-InsertSize.
        If (Chk_CutLine_A.Checked) Then


            DRAW.ActivePage.Layers(My.Resources.裁切線).Activate()
            crv = DRAW.ActiveDocument.CreateCurve
            sX = DRAW.ActiveLayer.CreateLineSegment(Ax(85), Ay(85), Ax(85), Ay(85))
            DrawLineArta1(Ax(85), Ay(19), 3)
            DrawLineArta1(Ax(86) + (-PaperSize), Ay(19), 3)
            DrawLineArta1(Ax(7), Ay(19), 3)
            DrawLineArta1(Ax(19), Ay(19), 3)
            DrawLineArta1(Ax(20), Ay(19), 3)
            DrawLineArta1(Ax(26), Ay(19), 3)
            DrawLineArta1(Ax(32), Ay(19), 3)
            DrawLineArta1(Ax(40), Ay(19), 3)
            DrawLineArta1(Ax(41), Ay(19), 3)


            DrawLineArta1(Ax(84), Ay(64), 0)
            DrawLineArta1(Ax(83) + (-PaperSize), Ay(64), 0)
            DrawLineArta1(Ax(75), Ay(64), 0)
            DrawLineArta1(Ax(64), Ay(64), 0)
            DrawLineArta1(Ax(63), Ay(63), 0)
            DrawLineArta1(Ax(51), Ay(63), 0)
            DrawLineArta1(Ax(43), Ay(63), 0)
            DrawLineArta1(Ax(42), Ay(63), 0)

            DrawLineArta1(Ax(38) + InsertSize, Ay(20), 2)
            DrawLineArta1(Ax(38) + InsertSize, Ay(21), 2)
            DrawLineArta1(Ax(38) + InsertSize, Ay(25), 2)
            DrawLineArta1(Ax(38) + InsertSize, Ay(38), 2)
            DrawLineArta1(Ax(38) + InsertSize, Ay(45), 2)
            DrawLineArta1(Ax(38) + InsertSize, Ay(58), 2)
            DrawLineArta1(Ax(38) + InsertSize, Ay(62), 2)
            DrawLineArta1(Ax(38) + InsertSize, Ay(63), 2)

            DrawLineArta1(Ax(1) + (-InsertSize), Ay(19), 1)
            DrawLineArta1(Ax(1) + (-InsertSize), Ay(18), 1)
            DrawLineArta1(Ax(1) + (-InsertSize), Ay(13), 1)
            DrawLineArta1(Ax(1) + (-InsertSize), Ay(1), 1)
            DrawLineArta1(Ax(1) + (-InsertSize), Ay(82), 1)
            DrawLineArta1(Ax(1) + (-InsertSize), Ay(68), 1)
            DrawLineArta1(Ax(1) + (-InsertSize), Ay(65), 1)
            DrawLineArta1(Ax(1) + (-InsertSize), Ay(64), 1)


            sX.Curve.CopyAssign(crv)
            sX.Fill.ApplyNoFill()
            sX.Name = "Dstr_Box_Cut_Line"

            ' After the cut marks are added, the artwork layer is locked.
            DRAW.ActivePage.Layers(My.Resources.製稿圖層).Editable = False
        End If


        If (Chk_Dimension_A.Checked) Then
            DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate()
            With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
                .Activate()
                If .Editable = False Then .Editable = True
            End With
            ' Half the page width and height are passed to the size-line helpers to set the label
            ' offsets.
            SH3 = heig_size / 2
            SW3 = wid_size / 2

            '計算反正
            kx1 = Ax(86) + (-PaperSize)
            ky1 = Ay(86)
            kx2 = Ax(7)
            ' Each call measures from kx1 to kx2 along X at height ky1. The width sizes run left
            ' to right: the left flaps, then the side panel, then SW itself.
            SizelineW1(kx1, ky1, kx2, SH3 + 2, (kx2 - SW3 - 2))
            kx1 = Ax(7)
            ky1 = Ay(7)
            kx2 = Ax(19)
            SizelineW1(kx1, ky1, kx2, SH3 + 2, (kx2 - SW3 + 2))
            kx1 = Ax(19)
            ky1 = Ay(19)
            kx2 = Ax(20)
            SizelineW1(kx1, ky1, kx2, SH3 + 1, 0)

            kx1 = Ax(32)
            ky1 = Ay(32)
            kx2 = Ax(26)
            SizelineW1(kx1, ky1, kx2, SH3 + 2, (kx2 - SW3 - 2))
            kx1 = Ax(40)
            ky1 = Ay(40)
            kx2 = Ax(32)
            SizelineW1(kx1, ky1, kx2, SH3 + 2, (kx2 - SW3 + 2))

            '==============================
            '' 計算反正
            ky1 = Ax(19)
            ' For the vertical sizes, ky1 takes the X coordinate and kx1/kx2 the Y coordinates.
            ' This swapped order is the one SizelineH1 is called with throughout.
            kx1 = Ay(19)
            kx2 = Ay(18)
            SizelineH1(kx1, ky1, kx2, -SW3 - 2, (kx2 - SH3 + 2), 0)

            ky1 = Ax(13)
            kx1 = Ay(13)
            kx2 = Ay(18)
            SizelineH1(kx1, ky1, kx2, -SW3 - 3, (kx2 - SH3 + 2), 0)
            ky1 = Ax(14)
            kx1 = Ay(14)
            kx2 = Ay(13)
            SizelineH1(kx1, ky1, kx2, -SW3 + 2, (kx2 - SH3 + 2), 0)
            ky1 = Ax(1)
            kx1 = Ay(1)
            kx2 = Ay(82)
            SizelineH1(kx1, ky1, kx2, -SW3 - 1, 0, 0)

            ky1 = Ax(69)
            kx1 = Ay(69)
            kx2 = Ay(70)
            SizelineH1(kx1, ky1, kx2, -SW3 - 2, (kx2 - SH3 + 2), 0)
            ky1 = Ax(65)
            kx1 = Ay(65)
            kx2 = Ay(69)
            SizelineH1(kx1, ky1, kx2, -SW3 - 2, (kx2 - SH3 - 2), 0)
            ky1 = Ax(62)
            kx1 = Ay(62)
            kx2 = Ay(63)
            ' This is the only vertical size placed on the positive SW3 side, at point 62 on the
            ' bottom tuck-in.
            SizelineH1(kx1, ky1, kx2, SW3 + 3, (kx2 - SH3 - 2), 0)

            ' Dimension lines stay in the document but are hidden and excluded from printing.
            With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
                .Editable = False
                .Printable = False
                .Visible = False

            End With

        End If
    End Sub

End Class
