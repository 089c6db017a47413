''' <summary>
''' Form that draws the flat layout of a one-piece carry box with a handle into the active DRAW
''' document, from a length, width and height typed in millimetres. Go開始繪製 opens the drawing and
''' calls 一體成型手提盒, which divides the inputs by 10, sizes the page, stores the panel edges and
''' outline points in the shared fields, and traces the outer cut line. k線, 裁切線, 尺寸標示 and 導線 then
''' draw the inner lines, marks, dimensions and guides from those same fields, so they only work
''' after it has run. crv and sX hold the one curve being built at any moment, so each shape is
''' finished before the next begins. At load, the title and the edition decide which bottom styles
''' and options are shown, and the checkboxes swap the preview picture.
''' </summary>
Public Class BA006_Frm_手提盒一體成型2
    Dim lr1 ' 參考零件資料庫
    Dim wid_size, heig_size As Single
    ''' <summary>
    ''' Outline points by index. Ax holds horizontal positions and Ay vertical ones, so Ax is filled
    ''' from the AY/BY/CY/DY panel edges and Ay from the AX-style heights.
    ''' </summary>
    Dim Ax(80), Ay(80), CX(30), CY(30), Bx(30), by(30) As Single
    ''' <summary>
    ''' Panel edges. Horizontally, AY1..AY2, by1..by2, CY1..cy2 and DY1..DY2 are four panels of
    ''' width SL, SW, SL, SW placed end to end. Vertically, AX1..AX2 is the body height SH and
    ''' fx1..fx2 the half-width lid strip above it.
    ''' </summary>
    Dim AX1, AX2, fx2, AY1, AY2, by2, DY2, DX1, DY1 As Single
    Dim by1, bx2, cx2, cy2, dx2, CX1, CY1, fx1 As Single
    ''' <summary>
    ''' hex/hey and Bx/by hold the corners of the shapes drawn under Chk_Buld_A. KLineX/KLineY keep
    ''' the inner-line ends reported by the lid and bottom helpers until k線 draws them.
    ''' </summary>
    Dim hex(30), hey(30), KLineX(10), KLineY(10) As Single
    ''' <summary>
    ''' Shared by every drawing step. HandTonWidth and Tn_Wsize are the gaps left in the inner lines
    ''' for the handle and the top slot.
    ''' </summary>
    Dim InsertSize, HandTonWidth, A_Size, Tn_Wsize As Single

    Sub 一體成型手提盒()
        Dim Bd1, bd2 As Single
        Dim a, Ta, a1, bx1, conta0, d1 As Single
        Dim ArgX1, ArgY1, ArgX2, ArgY2 As Single
        Dim HoleX1, HoleY1, HoleX2, HoleY2 As Single
        Dim p As Object
        Dim t(20)

        ' Checks the raw millimetre width, so 60 means 6 after the division by 10 used below.
        If Val(TextBox2.Text) < 60.0# Then MsgBox("寬度過小,手指無法穿過提把的孔") : Exit Sub
        SetNewPage()
        ' Read at every draw; CheckBox5 only controls whether these two boxes can be edited.
        Bd1 = Val(TextBox5.Text) / 10
        bd2 = Val(TextBox6.Text) / 10
        ' A_Size insets inner lines at panel corners and sets the slot width to twice its value.
        ' The custom value is typed in millimetres like the sizes.
        If RadioButtonA1A.Checked Then
            A_Size = 0.1
        ElseIf RadioButtonA2A.Checked Then
            A_Size = 0.2
        ElseIf RadioButtonA3A.Checked Then
            A_Size = 0.3
        ElseIf RadioButtonA4A.Checked Then
            A_Size = Val(Tex_PaperDepthA.Text) / 10
        End If
        Dim Kline, A_Size2 As Single
        A_Size2 = A_Size * 2
        SeltaRia1.SH = Val(TextBox3.Text) / 10
        SeltaRia1.SW = Val(TextBox2.Text) / 10
        SeltaRia1.SL = Val(TextBox1.Text) / 10
        ' Height of the glue strip, looked up from the box height; it enters the page size and the
        ' left margin.
        InsertSize = 零件.取得糊邊尺寸(SeltaRia1.SH)

        ' a is 0.9 × SW and is passed to both handBoxEar calls; for SW = 10 it is 9.
        a = (SeltaRia1.SW / 2) + SeltaRia1.SW * 0.4 'W/2
        Dim d2 As Single

        ' Depth of the glue flap drawn at points 70–73. Width 3 up to but not including 11 gives
        ' 1.5, under 2 gives 1, and anything else gives 2.
        If SeltaRia1.SW >= 3 And SeltaRia1.SW < 11 Then
            d2 = 1.5
        ElseIf SeltaRia1.SW < 2 Then
            d2 = 1
        Else
            d2 = 2
        End If

        ' Length of the top slot and of the gap in its inner line. SL = 25 gives 10, SL = 16 gives
        ' 4, and SL = 9 gives 3.
        If SeltaRia1.SL > 20 Then
            Tn_Wsize = 10
        ElseIf SeltaRia1.SL > 10 Then
            Tn_Wsize = SeltaRia1.SL / 4
        Else
            Tn_Wsize = SeltaRia1.SL / 3

        End If
        ' When SL is long enough, the handle gap is 10. Otherwise it is derived from SL and
        ' Tn_Wsize and capped at 10; for SL = 12 and SW = 12, Tn_Wsize = 3, conta0 = 3 and
        ' HandTonWidth = 12 − 4 = 8.
        If SeltaRia1.SL >= SeltaRia1.SW + Tn_Wsize + 2 Then

            HandTonWidth = 10
        Else
            conta0 = (SeltaRia1.SL - Tn_Wsize) / 2 / 3 * 2
            HandTonWidth = SeltaRia1.SL - conta0 / 3 * 2 * 2
            If HandTonWidth > 10 Then
                HandTonWidth = 10
            End If

        End If

        ' The page holds two length panels, two width panels, the glue strip and a margin of 2.
        ' The height stacks SW, SH, the glue strip plus 0.3, twice SW/3 truncated to two decimals,
        ' and 2; SW = 10 adds 3.33 × 2 = 6.66.
        wid_size = ((SeltaRia1.SL + SeltaRia1.SW) * 2) + InsertSize + 2 'SL(W1)+SW(H)+g
        heig_size = SeltaRia1.SW + SeltaRia1.SH + (InsertSize + 0.3) + (Int(SeltaRia1.SW / 3 * 100) / 100 * 2) + 2
        Dim so As Single

        ' so sets the left margin: 1 when the glue flap is on the right, and 1 + InsertSize when
        ' the flap must fit on the left.
        If PastRightCheck.Checked Then
            so = -1
        Else
            so = -1.0# - InsertSize
        End If
        Dim ss As Single
        ' ss is negated into AX1, the body's lower edge, which leaves room below for the bottom
        ' flaps.
        ss = -(Int(SeltaRia1.SW / 3 * 100) / 100 * 2) - (InsertSize - 0.3) / 2 - 1
        SeltaRia1.doc1.MasterPage.SetSize(wid_size, heig_size)

        Dim nox, noy As Single
        nox = 0.3
        noy = 0.3
        UsersName(nox, noy, SeltaRia1.SL * 10 & " X " & SeltaRia1.SW * 10 & " X " & SeltaRia1.SH * 10 & "mm")
        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate

        ' Each panel starts where the previous one ends, so BY/CY/DY follow from AY1. All four
        ' panels share the height AX1..AX2, because bx1, CX1 and DX1 all equal AX1.
        AX1 = -ss
        AY1 = -so
        AX2 = AX1 + SeltaRia1.SH
        AY2 = AY1 + SeltaRia1.SL

        bx1 = AX1
        by1 = AY2
        bx2 = bx1 + SeltaRia1.SH
        by2 = by1 + SeltaRia1.SW
        CX1 = bx1
        CY1 = by2
        cx2 = CX1 + SeltaRia1.SH
        cy2 = CY1 + SeltaRia1.SL
        DX1 = CX1
        DY1 = cy2
        dx2 = DX1 + SeltaRia1.SH
        DY2 = DY1 + SeltaRia1.SW


        ' fx1 equals AX2; fx2 is the top of the half-width lid strip where the lids are attached.
        fx1 = AX1 + SeltaRia1.SH
        fx2 = fx1 + SeltaRia1.SW / 2

        Kline = Ax(1) + SeltaRia1.SL

        ArgX1 = cx2
        ArgY1 = CY1
        ArgX2 = cx2 + SeltaRia1.SW / 2
        ArgY2 = CY1 + SeltaRia1.SL

        HoleX1 = bx2
        HoleY1 = by1 + SeltaRia1.SW / 2 - 0.25
        HoleX2 = HoleX1 + SeltaRia1.SW / 2 + Ta
        HoleY2 = HoleY1 + 0.5

        '线
        Ax(1) = AY1
        ' Point 1 is the body's top-left corner and point 2 the top of the lid strip above it.
        ' Points 23, 30, 44 and 52 land on the panel edges AY2, by2, cy2 and DY2.
        Ay(1) = AX1 + SeltaRia1.SH
        Ax(2) = Ax(1)
        Ay(2) = Ay(1) + SeltaRia1.SW / 2

        Ax(10) = Ax(1) + SeltaRia1.SL / 2 - 5
        Ay(10) = Ay(1) + SeltaRia1.SW - 0.2
        Ax(11) = Ax(10)
        Ay(11) = Ay(10) + 1
        Ax(12) = Ax(11) + 1
        Ay(12) = Ay(11) + 1

        Ax(13) = Ax(12) + 10 - 2
        Ay(13) = Ay(12)
        Ax(14) = Ax(13) + 1
        Ay(14) = Ay(13) - 1
        Ax(15) = Ax(14)
        Ay(15) = Ay(10)

        Ax(23) = Ax(2) + SeltaRia1.SL
        Ay(23) = Ay(2)
        Ax(24) = Ax(23)
        Ay(24) = Ay(1)

        Ax(30) = Ax(24) + SeltaRia1.SW
        Ay(30) = Ay(24)
        Ax(31) = Ax(30)
        Ay(31) = Ay(2)

        Ax(44) = Ax(31) + SeltaRia1.SL
        Ay(44) = Ay(2)
        Ax(45) = Ax(44)
        Ay(45) = Ay(30)

        Ax(52) = Ax(45) + SeltaRia1.SW
        Ay(52) = Ay(45)
        Ax(53) = Ax(52)
        ' Points 53–57 are the lower corners at AX1, reached by subtracting SH from the upper
        ' corners at AX2.
        Ay(53) = Ay(52) - SeltaRia1.SH
        Ax(54) = Ax(45)
        Ay(54) = Ay(45) - SeltaRia1.SH
        Ax(55) = Ax(30)
        Ay(55) = Ay(30) - SeltaRia1.SH
        Ax(56) = Ax(24)
        Ay(56) = Ay(24) - SeltaRia1.SH
        Ax(57) = Ax(1)
        Ay(57) = Ay(1) - SeltaRia1.SH

        Ax(58) = Ax(1)
        Ay(58) = Ay(1)

        Ax(59) = CY1 + (SeltaRia1.SL - 10) / 2
        Ay(59) = cx2
        Ax(60) = Ax(59) + 0.5
        Ay(60) = Ay(59) + 0.5
        Ax(61) = Ax(59) + 10
        Ay(61) = Ay(60)
        Ax(62) = Ax(59) + SeltaRia1.SL / 2 + 5
        Ay(62) = Ay(59)

        ' sX starts as a zero-length segment only to supply a shape. The outline is collected in
        ' crv, and crv replaces sX's curve at the end.
        crv = DRAW.ActiveDocument.CreateCurve
        ' The side without the glue flap gets a plain edge. Right glue draws the left edge 57→1
        ' here, and left glue draws the right edge 52→53 further down.
        If PastRightCheck.Checked Then
            sX = DRAW.ActiveLayer.CreateLineSegment(Ax(57), Ay(57), Ax(57), Ay(57))
            LineGO1(Ax, Ay, 57, 58, 0)
        Else
            sX = DRAW.ActiveLayer.CreateLineSegment(Ax(1), Ay(1), Ax(1), Ay(1))
        End If

        LineGO1(Ax, Ay, 1, 2, 0)
        a1 = Ax(1)
        Dim a2, w1 As Single
        a2 = fx2
        w1 = SeltaRia1.SW / 2
        '''''''''''''''''''''''''''''''''''''1
        一體成型手提盒上蓋型2(Ax(2), Ay(2), A_Size, 0, 1)

        ' The crease ends left in SeltaRia1.Kline_X/Y are copied here and drawn in k線.
        KLineX(1) = SeltaRia1.Kline_X(1) 'boxEar_Kline.CX(1)
        KLineY(1) = SeltaRia1.Kline_Y(1) 'boxEar_Kline.CY(1)
        KLineX(2) = SeltaRia1.Kline_X(2) 'boxEar_Kline.CX(2)
        KLineY(2) = SeltaRia1.Kline_Y(2) 'boxEar_Kline.CY(2)
        LineGO1(Ax, Ay, 23, 24, 0)
        ' Each side panel gets an ear between the lid strips, placed at the panel's upper-left
        ' corner.
        t(5) = handBoxEar(Ax(24), Ay(24), a, SeltaRia1.SW, A_Size)


        LineGO1(Ax, Ay, 30, 31, 0)
        a1 = ArgY1
        a2 = ArgX2
        w1 = SeltaRia1.SW / 2
        一體成型手提盒上蓋型2(Ax(31), Ay(31), A_Size, 1, 1)
        LineGO1(Ax, Ay, 44, 45, 0)

        t(9) = handBoxEar(Ax(45), Ay(45), a, SeltaRia1.SW, A_Size)
        If PastLeftCheck.Checked Then
            LineGO1(Ax, Ay, 52, 53, 0)

        End If

        ' Ta lengthens the side slots. It is 1.5, or SW/12 when SW/2 is below 7, but never less
        ' than 0.5; SW = 10 gives 0.833, and SW = 6 gives 0.5.
        Ta = 1.5
        If SeltaRia1.SW / 2 < 7 Then
            Ta = SeltaRia1.SW / 2 * (1 / 6)
            If Ta < 0.5 Then
                Ta = 0.5
            End If
        End If

        HoleX1 = dx2
        HoleY1 = DY1 + SeltaRia1.SW / 2 - 0.25
        HoleX2 = HoleX1 + SeltaRia1.SW / 2 + Ta
        HoleY2 = HoleY1 + 0.5
        Dim XX1, YY2, XX3, YY4 As Single

        ' The glue flap leaves the panel edge by d2 and is tapered 0.5 at each end. Right glue
        ' starts at DY2, left glue at AY1, going outward in the opposite direction.
        If PastRightCheck.Checked Then
            XX1 = DY2
            YY2 = dx2
            XX3 = XX1 + d2
            YY4 = YY2 - 0.5
        Else
            XX1 = AY1
            YY2 = AX2
            XX3 = XX1 - d2
            YY4 = YY2 - 0.5
        End If
        Ax(70) = XX1
        Ay(70) = YY2
        Ax(71) = XX3
        Ay(71) = YY4
        Ax(72) = XX3
        ' The flap ends at DX1 + 0.5, and point 73 returns to the edge at DX1, which equals AX1.
        Ay(72) = YY4 - (SeltaRia1.SH - 1)
        Ax(73) = XX1
        Ay(73) = DX1
        LineGO1(Ax, Ay, 70, 73, 0)
        '''''''''''''''''''''''''''
        Ta = 1.5
        If SeltaRia1.SW / 2 < 7 Then
            Ta = SeltaRia1.SW / 2 * (1 / 6)
            If Ta < 0.5 Then
                Ta = 0.5
            End If
        End If

        ' The side slots sit on panels B and D, centred on each panel's width. Each is SW/2 + Ta
        ' long, starts A_Size below the lid edge, and is 2 × A_Size wide. The arguments are passed
        ' vertical first, matching the swapped axes.
        HoleX1 = bx2 - A_Size
        HoleY1 = by1 + SeltaRia1.SW / 2 - A_Size2 / 2

        HoleX2 = HoleX1 + SeltaRia1.SW / 2 + Ta - A_Size 'CW/2+g
        HoleY2 = HoleY1 + A_Size2

        t(12) = 插孔(HoleY1, HoleX1, A_Size * 2, HoleX2 - HoleX1, 0)
        HoleX1 = dx2 - A_Size
        HoleY1 = DY1 + SeltaRia1.SW / 2 - A_Size2 / 2

        HoleX2 = HoleX1 + SeltaRia1.SW / 2 + Ta - A_Size
        HoleY2 = HoleY1 + A_Size2

        t(13) = 插孔(HoleY1, HoleX1, A_Size * 2, HoleX2 - HoleX1, 0)

        ' The top slot is centred on panel C, Tn_Wsize long and 0.2 wide, where k線 leaves the
        ' matching gap. d2 is reused here as a position after the glue flap has consumed it.
        d1 = Ax(30) + (SeltaRia1.SL - Tn_Wsize) / 2
        d2 = Ay(30)
        t(14) = 插孔(d1, d2, Tn_Wsize, 0.2, 1)
        a1 = AY1
        a2 = AX1

        ' RadioButton5 selects the tuck bottom, with a hook variant when CheckBox1 is checked;
        ' otherwise the glued bottom is drawn. Both start at the body's lower-left corner.
        If RadioButton5.Checked Then

            If CheckBox1.Checked Then
                InsertdowA(a1, a2, 0, SeltaRia1.SL, SeltaRia1.SW, SeltaRia1.SH, A_Size, 1)
            Else
                InsertdowA(a1, a2, 0, SeltaRia1.SL, SeltaRia1.SW, SeltaRia1.SH, A_Size, 0)
            End If

        Else
            t(15) = Sdicdown(a1, a2, 0, SeltaRia1.SH, SeltaRia1.SW, SeltaRia1.SL, A_Size, Me)

            ' Only the glued bottom reports these four inner-line ends, and k線 draws them only
            ' when RadioButton6 is checked.
            KLineX(3) = SeltaRia1.Kline_X(1) 'boxEar_Kline.CX(1)
            KLineY(3) = SeltaRia1.Kline_Y(1) 'boxEar_Kline.CY(1)
            KLineX(4) = SeltaRia1.Kline_X(2) 'boxEar_Kline.CX(2)
            KLineY(4) = SeltaRia1.Kline_Y(2) 'boxEar_Kline.CY(2)


            KLineX(5) = SeltaRia1.Kline_X(3) 'boxEar_Kline.CX(1)
            KLineY(5) = SeltaRia1.Kline_Y(3) 'boxEar_Kline.CY(1)
            KLineX(6) = SeltaRia1.Kline_X(4) 'boxEar_Kline.CX(2)
            KLineY(6) = SeltaRia1.Kline_Y(4) 'boxEar_Kline.CY(2)

        End If
        ' The outline must be copied into sX before k線, which reuses crv and sX.
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        SetOutLineColor(0, sX)
        ' The selection below finds the outline and the inner lines by these two names.
        sX.Name = "Dstr_BoxTM_Line"
        k線()
        '完成
        DRAW.ActiveDocument.CreateSelection(DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_Boxk_Line"), DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_BoxTM_Line")) '選擇
        p = DRAW.ActiveSelection.Group    '組成群組

        With DRAW.ActivePage
            .Layers(My.Resources.尺寸台紙).Activate

            .Layers(My.Resources.尺寸台紙).Editable = False
        End With

        裁切線()
        尺寸標示()
        導線()
        ' Drawing goes back to the artwork layer before the full-screen preview.
        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate
        SeltaRia1.全螢幕預覽()
    End Sub

    '成品尺寸線
    Sub k線()
        Dim arg1(20)

        ' Inner lines. The segment's own end points don't matter, because its curve is replaced by
        ' crv at the end. The CX/CY values set here are read again by 裁切線.
        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(CX(1), CY(1), CX(1), CY(1)) '送刀底線

        CX(1) = Ax(2)
        CY(1) = Ay(2)
        ' The line at the lid edge is split around a centred HandTonWidth gap; for SL = 20 and a
        ' gap of 10, two pieces of 5 remain.
        CX(2) = CX(1) + (SeltaRia1.SL - HandTonWidth) / 2
        CY(2) = Ay(23)
        LineGO1(CX, CY, 1, 2, 1)

        CX(1) = Ax(2) + (SeltaRia1.SL - HandTonWidth) / 2 + HandTonWidth
        CY(1) = Ay(2)
        CX(2) = Ax(23)
        CY(2) = Ay(23)
        LineGO1(CX, CY, 1, 2, 1)

        ' The body's top edge on panel A is drawn whole.
        CX(3) = Ax(1)
        CY(3) = Ay(1)
        CX(4) = Ax(24)
        CY(4) = Ay(24)
        LineGO1(CX, CY, 3, 4, 1)

        ' On width panels the line drops A_Size below the top edge and stops A_Size short of each
        ' end.
        CX(5) = Ax(24) + A_Size
        CY(5) = Ay(24) - A_Size

        CX(6) = Ax(30) - A_Size
        CY(6) = CY(5)
        LineGO1(CX, CY, 5, 6, 1)

        CX(7) = Ax(31)
        CY(7) = Ay(31)
        CX(8) = Ax(31) + (SeltaRia1.SL - HandTonWidth) / 2
        CY(8) = Ay(44)
        LineGO1(CX, CY, 7, 8, 1)

        CX(7) = Ax(31) + (SeltaRia1.SL - HandTonWidth) / 2 + HandTonWidth
        CY(7) = Ay(31)
        CX(8) = Ax(44)
        CY(8) = Ay(44)
        LineGO1(CX, CY, 7, 8, 1)

        CX(9) = Ax(45) + A_Size
        CY(9) = Ay(45) - A_Size

        CX(10) = Ax(52) - A_Size
        CY(10) = CY(9)
        LineGO1(CX, CY, 9, 10, 1)

        CX(19) = Ax(30)
        CY(19) = Ay(30)
        ' On panel C the top edge keeps a Tn_Wsize gap at the slot drawn by 插孔 in the main
        ' routine.
        CX(20) = CX(19) + (SeltaRia1.SL - Tn_Wsize) / 2
        CY(20) = Ay(59)
        LineGO1(CX, CY, 19, 20, 1)

        CX(21) = CX(20) + Tn_Wsize
        CY(21) = Ay(45)
        CX(22) = DY1
        CY(22) = CY(21)
        LineGO1(CX, CY, 21, 22, 1)
        ' Lines along the body's lower edge, one per panel, with A_Size insets at some panel ends.
        CX(23) = AY1 + A_Size
        CY(23) = AX1
        CX(24) = CX(23) + SeltaRia1.SL - A_Size * 2
        CY(24) = CY(23)
        LineGO1(CX, CY, 23, 24, 1)

        CX(25) = CX(24) + A_Size
        CY(25) = CY(23)
        CX(26) = CX(25) + SeltaRia1.SW - A_Size
        CY(26) = CY(23)
        LineGO1(CX, CY, 25, 26, 1)

        CX(27) = CX(26) + A_Size
        CY(27) = CY(23)
        CX(28) = CX(27) + SeltaRia1.SL
        CY(28) = CY(23)
        LineGO1(CX, CY, 27, 28, 1)
        CX(29) = CX(28) + A_Size
        CY(29) = CY(23)
        CX(30) = CX(29) + SeltaRia1.SW - A_Size
        CY(30) = CY(23)
        LineGO1(CX, CY, 29, 30, 1)

        ' Ends saved after the first lid call.
        LineGO1(KLineX, KLineY, 1, 2, 1)


        If RadioButton6.Checked Then

            LineGO1(KLineX, KLineY, 3, 4, 1)
            LineGO1(KLineX, KLineY, 5, 6, 1)


        End If


        ' Vertical folds between panels run from AX2 down to AX1.
        CX(11) = Ax(24)
        CY(11) = Ay(24)
        CX(12) = Ax(56)
        CY(12) = Ay(56)
        LineGO1(CX, CY, 11, 12, 1)

        CX(13) = Ax(30)
        CY(13) = Ay(30)
        CX(14) = Ax(55)
        CY(14) = Ay(55)
        LineGO1(CX, CY, 13, 14, 1)


        CX(15) = Ax(45)
        CY(15) = Ay(45)
        CX(16) = Ax(54)
        CY(16) = Ay(54)
        LineGO1(CX, CY, 15, 16, 1)
        ' The fold beside the glue flap follows its side: left glue folds at point 1, right glue
        ' at point 52.
        If PastLeftCheck.Checked Then
            CX(17) = Ax(1)
            CY(17) = Ay(1)
            CX(18) = Ax(57)
            CY(18) = Ay(57)
            LineGO1(CX, CY, 17, 18, 1)
        Else
            CX(17) = Ax(52)
            CY(17) = Ay(52)
            CX(18) = Ax(53)
            CY(18) = Ay(53)
            LineGO1(CX, CY, 17, 18, 1)
        End If

        sX.Curve.CopyAssign(crv)

        sX.Fill.ApplyNoFill()




        ' Must match the name used by the selection in 一體成型手提盒.
        sX.Name = "Dstr_Boxk_Line"


    End Sub
    ''' <summary>
    ''' Runs after k線, because its second part reads the CX/CY points that k線 leaves behind.
    ''' </summary>
    Sub 裁切線()
        If Chk_CutLine_A.Checked Then
            DRAW.ActivePage.Layers(My.Resources.裁切線).Activate
            crv = DRAW.ActiveDocument.CreateCurve
            ' Same placeholder-segment pattern as the outline: marks go into crv and are copied
            ' into sX afterwards.
            sX = DRAW.ActiveLayer.CreateLineSegment(AY1, AX1 - 0.5, AY1, AX1 - 0.5) '送刀邊線

            ' Bottom marks sit 0.5 below the body, one at each panel boundary.
            DrawLineArt(AY1, AX1 - 0.5, 0)
            DrawLineArt(AY2, AX1 - 0.5, 0)
            DrawLineArt(by2, AX1 - 0.5, 0)
            DrawLineArt(DY1, AX1 - 0.5, 0)
            DrawLineArt(DY2, AX1 - 0.5, 0)

            ' Top marks sit half a width plus half the glue strip above the lid edge.
            DrawLineArt(AY1, fx2 + SeltaRia1.SW / 2 + InsertSize / 2, 3)
            DrawLineArt(AY2, fx2 + SeltaRia1.SW / 2 + InsertSize / 2, 3)
            DrawLineArt(by2, fx2 + SeltaRia1.SW / 2 + InsertSize / 2, 3)
            DrawLineArt(DY1, fx2 + SeltaRia1.SW / 2 + InsertSize / 2, 3)
            DrawLineArt(DY2, fx2 + SeltaRia1.SW / 2 + InsertSize / 2, 3)


            ' Left and right marks at the heights AX1, AX2 (equal to fx1) and fx2.
            DrawLineArt(AY1, AX1, 1)

            DrawLineArt(AY1, AX2, 1)
            DrawLineArt(AY1, fx1, 1)
            DrawLineArt(AY1, fx2, 1)


            DrawLineArt(DY2, AX1, 2)

            DrawLineArt(DY2, AX2, 2)
            DrawLineArt(DY2, fx1, 2)
            DrawLineArt(DY2, fx2, 2)

            sX.Curve.CopyAssign(crv)
            sX.Fill.ApplyNoFill()

            DRAW.ActivePage.Layers(My.Resources.裁切線).Editable = False
        End If
        ' The four-number flag arguments of LineGOB differ per shape and are passed as they stand.
        ' Each shape reaches 0.5 past the panel edges it borders.
        If Chk_Buld_A.Checked Then
            DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate
            hex(0) = AY1 - 0.5
            hey(0) = AX1 - 0.5
            hex(1) = AY1 - 0.5
            hey(1) = AX2
            hex(2) = AY2
            hey(2) = AX2
            hex(3) = AY2
            hey(3) = AX1 - 0.5
            LineGOB(hex, hey, 0, 3, 10, 0, 10, 0)
            Bx(0) = CX(4)
            by(0) = CY(4)
            Bx(1) = CX(4) + 0.5
            ' Spans the lid strip height SW plus 0.5.
            by(1) = CY(4) + SeltaRia1.SW + 0.5

            Bx(2) = CX(19) - 0.5
            by(2) = by(1)

            Bx(3) = CX(19)
            by(3) = CY(19)

            Bx(4) = CX(27)
            by(4) = CY(27) - 0.5


            Bx(5) = Bx(0)
            by(5) = by(4)
            LineGOB(Bx, by, 0, 5, 0, 10, 0, 0)

            Bx(6) = CX(3) - 0.5
            by(6) = CY(3)
            Bx(7) = Bx(6)
            by(7) = by(6) + SeltaRia1.SW + 0.5
            Bx(8) = CX(4) + 0.5
            by(8) = by(7)
            Bx(9) = CX(4)
            by(9) = CY(4)
            LineGOB(Bx, by, 6, 9, 10, 10, 0, 0)

            Bx(10) = CX(19)
            by(10) = CY(19)
            Bx(11) = CX(22)
            by(11) = CY(22)
            Bx(12) = CX(28)
            by(12) = CY(28) - 0.5
            Bx(13) = CX(27)
            by(13) = by(12)

            LineGOB(Bx, by, 10, 13, 10, 0, 0, 0)
            Bx(16) = CX(19)
            by(16) = CY(19)
            Bx(17) = Bx(16) - 0.5
            by(17) = by(16) + SeltaRia1.SW + 0.5
            Bx(18) = CX(22) + 0.5
            by(18) = by(17)

            Bx(19) = CX(22)
            by(19) = CY(22)
            LineGOB(Bx, by, 16, 19, 10, 10, 0, 0)
            Bx(20) = CX(22)
            by(20) = CY(22)
            Bx(21) = Bx(20) + 0.5
            by(21) = CY(22) + SeltaRia1.SW + 0.5
            Bx(22) = DY2 + 0.5
            by(22) = by(21)

            Bx(23) = Bx(22)
            by(23) = CY(22)

            Bx(24) = CX(30) + 0.5
            by(24) = CY(30) - 0.5
            Bx(25) = CX(28)
            by(25) = by(24)
            Bx(26) = Bx(20)
            by(26) = by(20)

            LineGOB(Bx, by, 20, 26, 0, 10, 0, 0)
        End If


    End Sub
    ''' <summary>
    ''' Horizontal dimensions for the four panel widths are placed at half the page height plus 1.
    ''' Vertical dimensions for the body and the lid strip go left of half the page width.
    ''' </summary>
    Sub 尺寸標示()
        Dim w1 As Single
        Dim a2, x1, y1, y2 As Single
        w1 = heig_size / 2

        If Chk_Dimension_A.Checked Then
            DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate
            a2 = AX2
            x1 = AY1
            y1 = AY2
            SizelineW1(x1, a2, y1, w1 + 1, 0)

            a2 = bx2
            x1 = by1
            y1 = by2
            SizelineW1(x1, a2, y1, w1 + 1, 0)

            a2 = cx2
            x1 = CY1
            y1 = cy2
            SizelineW1(x1, a2, y1, w1 + 1, 0)

            a2 = dx2
            x1 = DY1
            y1 = DY2
            SizelineW1(x1, a2, y1, w1 + 1, 0)

            w1 = wid_size / 2
            y2 = AY1
            x1 = AX1
            y1 = AX2
            SizelineH(x1, y2, y1, -w1 - 1, 0)

            y2 = AY1
            x1 = AX2
            y1 = fx2
            SizelineH(x1, y2, y1, -w1 - 2, AX2 - w1 - 2)

            ' The dimensions stay in the file, but stay hidden and unprinted until the layer is
            ' switched on.
            With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
                .Editable = False
                .Printable = False
                .Visible = False
            End With
        End If
    End Sub
    ''' <summary>
    ''' Mode 0 calls take heights (AX1, AX2, fx2) and mode 1 calls take horizontal panel boundaries,
    ''' each with an offset of 0.5 where one is drawn.
    ''' </summary>
    Sub 導線()
        Dim g As Single
        If Chk_GuideLine_A.Checked Then
            GuideLine(AX1 - g, 0)
            GuideLine(AX1 - 0.5, 0)
            GuideLine(AX1, 0)

            GuideLine(AX2, 0)


            GuideLine(AX2 + 0.5, 0)

            GuideLine(fx2, 0)

            GuideLine(fx2 + SeltaRia1.SW / 2, 0)
            GuideLine(fx2 + SeltaRia1.SW / 2 + 0.5, 0)

            GuideLine(AY1 - 0.5, 1)
            GuideLine(AY1, 1)
            GuideLine(AY2 + 0.5, 1)
            GuideLine(AY2, 1)
            GuideLine(by2 - 0.5, 1)
            GuideLine(by2, 1)
            GuideLine(DY1 + 0.5, 1)

            GuideLine(DY1, 1)


            GuideLine(DY2, 1)
            GuideLine(DY2 + 0.5, 1)
        End If
    End Sub

    ''' <summary>
    ''' Chooses the preview by glue side and bottom style: hook tuck, plain tuck or glued bottom,
    ''' each with a left and a right image.
    ''' </summary>
    Public Overrides Sub ShowPicture()
        Dim p As Integer
        If PastLeftCheck.Checked Then
            If RadioButton5.Checked Then
                p = 0
                If CheckBox1.Checked Then
                    PictureBox1.Image = My.Resources.pic_一體成型手提盒型二勾插左糊平面
                Else
                    PictureBox1.Image = My.Resources.一體成型手提盒型二插底左糊
                End If


            Else
                p = 1
                PictureBox1.Image = My.Resources.一體成型手提盒型二糊底左糊
            End If
        Else
            If RadioButton5.Checked Then
                p = 2
                If CheckBox1.Checked Then
                    PictureBox1.Image = My.Resources.pic_一體成型手提盒型二勾插右糊平面
                Else
                    PictureBox1.Image = My.Resources.一體成型手提盒型二插底右糊
                End If


            Else
                p = 3
                PictureBox1.Image = My.Resources.一體成型手提盒型二糊底右糊
            End If
        End If
    End Sub
    ''' <summary>
    ''' If the drawing cannot be opened, nothing is drawn. Any exception during drawing is shown as
    ''' a message, and in that case Corelshell is not cleared.
    ''' </summary>
    Public Overrides Sub Go開始繪製()
        Try
            If Not OpenDRAW() Then Exit Sub
            Me.WindowState = FormWindowState.Minimized
            一體成型手提盒()
            SeltaRia1.Corelshell = Nothing
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The title picks the bottom style: tuck, hook tuck (which also ticks CheckBox1) or glued; the
    ''' button for the other style is hidden.
    ''' </summary>
    Private Sub BA006_Frm_手提盒一體成型2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case SeltaRia1.SoftTitle
            Case My.Resources.手提盒一體成型II插底型
                RadioButton5.Checked = True
                RadioButton5.Visible = True
                RadioButton6.Visible = False
            Case My.Resources.手提盒一體成型II勾插底型
                RadioButton5.Checked = True
                RadioButton5.Visible = True
                RadioButton6.Visible = False
                CheckBox1.Checked = True
            Case My.Resources.手提盒一體成型II糊底型
                RadioButton6.Checked = True
                RadioButton5.Visible = False
                RadioButton6.Visible = True

        End Select

        ' Editions 3 and 2 hide the glued-bottom choice and untick and hide the bleed and
        ' dimension options, and 2 also the cut-line option. Edition 0 shows a message and ends
        ' the program.
        Select Case SeltaRia1.SoftFunction
            Case 4
                '標準版
            Case 3
                'PRO版
                RadioButton6.Visible = False

                Chk_Buld_A.Visible = False
                Chk_Dimension_A.Visible = False

                Chk_Buld_A.Checked = False

                Chk_Dimension_A.Checked = False
            Case 2
                'light版
                RadioButton6.Visible = False

                Chk_CutLine_A.Visible = False
                Chk_Buld_A.Visible = False
                Chk_Dimension_A.Visible = False

                Chk_CutLine_A.Checked = False
                Chk_Buld_A.Checked = False

                Chk_Dimension_A.Checked = False
            Case 1
                '工廠版
            Case 0
                '體驗版
                MsgBox("體驗版到期")
                End

        End Select
        ShowPicture()

    End Sub

    ''' <summary>
    ''' Both glue-side checkboxes share this handler, so either change refreshes the preview.
    ''' </summary>
    Private Sub PastLeftCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PastLeftCheck.CheckedChanged, PastRightCheck.CheckedChanged
        ShowPicture()
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        ' Values in TextBox5 and TextBox6 are read as Bd1 and bd2 at draw time.
        TextBox5.Enabled = CheckBox5.Checked
        TextBox6.Enabled = CheckBox5.Checked
    End Sub

    Private Sub Label17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label17.Click

    End Sub
End Class
