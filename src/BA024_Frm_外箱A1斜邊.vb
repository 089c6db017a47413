''' <summary>
''' Draws the flat layout of a four-panel outer box with slanted, round-cornered flaps, in
''' centimetres, into the drawing document reached through DRAW. Go開始繪製 calls A1外箱繪製, which reads
''' the form's millimetre inputs and fills the outline vertices AX/AY. From those vertices it builds
''' the cut outline, the crease lines and the optional guide, cut-line and dimension layers. Each
''' drawing step appends segments to the shared crv and then copies it into SX, so the vertices must
''' exist before K線, 導線, 裁切線 or 標示尺寸 run. RadioA5, which the load handler selects for the
''' finger-hole title, adds finger holes and gaps in the flap tips.
''' </summary>
Public Class BA024_Frm_外箱A1斜邊

    ''' <summary>
    ''' Outline vertices of the body. Points 0–4 run left to right along the top edge at each panel
    ''' fold, and 5–9 run right to left along the bottom edge. A1外箱繪製 fills only indices 0–9.
    ''' </summary>
    Dim AX(50) As Single
    Dim AY(50) As Single
    Dim Ply As Single
    Dim SX
    ''' <summary>
    ''' Crease endpoints stored in consecutive pairs (1–2, 3–4, … 23–24), filled and drawn by K線.
    ''' </summary>
    Dim KLineX(40) As Single
    Dim kLineY(40) As Single
    Dim D7 As Single
    Dim D13 As Single
    Dim TunkoW As Single
    Dim TunkoH As Single
    Dim FingW As Single
    Dim FingH As Single
    Dim FingH2 As Single
    Dim PaperDep As Single
    Dim InsertSize As Single
    ''' <summary>
    ''' Position of vertex 0: a 1 cm page margin plus the glue flap from the left, and a margin plus
    ''' one flap height plus the body height from the bottom.
    ''' </summary>
    Dim MoveX As Single
    Dim MoveY As Single
    Dim SideSize As Single = 1.5
    Dim wid_size As Single
    Dim heig_size As Single
    ''' <summary>
    ''' Horizontal offset of the finger-hole gap from the start of a long-panel flap, set in A1外箱繪製.
    ''' </summary>
    Dim HX As Single
    ''' <summary>
    ''' Flap heights. H1–H4 are the top flaps from left to right and H5–H8 the bottom flaps from
    ''' right to left; A1外箱繪製 sets each to half the box width.
    ''' </summary>
    Dim H1 As Single
    Dim H2 As Single
    Dim H3 As Single
    Dim H4 As Single
    Dim H5 As Single
    Dim H6 As Single
    Dim H7 As Single
    Dim H8 As Single

    ''' <summary>
    ''' Draws the cushion cut boundary on the cut-line layer as one path through DrawLineArta1
    ''' points. Its top level is 0.5 cm above the H2 flap tips and its bottom level 0.5 cm below the
    ''' H5 tips, with the left side out at AX(0) − InsertSize, and the layer is locked at the end.
    ''' RadioA1 adds no flap-height steps, RadioA5 adds both top and bottom ones, and other choices
    ''' add only the bottom one.
    ''' </summary>
    Sub 裁切線()
        Dim PasteSize As Single = InsertSize


        ' CreateLineSegment works on the active layer, so the layer must be activated before the
        ' shape is created.
        DRAW.ActivePage.Layers(My.Resources.裁切線).Activate
        crv = DRAW.ActiveDocument.CreateCurve
        ' A zero-length segment whose only purpose is to obtain a shape on this layer; its
        ' geometry is replaced by crv at the end.
        SX = DRAW.ActiveLayer.CreateLineSegment(AX(1), AY(1) + SH, AX(1), AY(1) + SH) '畫氣泡緩衝板裁切為第一線段

        DrawLineArta1(AX(0), AY(0) + H2 + 0.5, 3) '畫第二線段
        DrawLineArta1(AX(1), AY(0) + H2 + 0.5, 3)
        DrawLineArta1(AX(2), AY(0) + H2 + 0.5, 3)
        DrawLineArta1(AX(3), AY(0) + H2 + 0.5, 3)
        DrawLineArta1(AX(4), AY(0) + H2 + 0.5, 3)

        If RadioA1.Checked Then


        ElseIf RadioA5.Checked Then
            DrawLineArta1(AX(4), AY(4) + H2, 2) '畫第三線段
            DrawLineArta1(AX(4), AY(5) - H5, 2)

        Else
            DrawLineArta1(AX(4), AY(4) - H5, 2) '畫第三線段
        End If

        DrawLineArta1(AX(4), AY(4) + H1, 2)
        DrawLineArta1(AX(4), AY(4), 2)

        DrawLineArta1(AX(5), AY(5), 2)
        DrawLineArta1(AX(5), AY(5) - H1, 2)
        DrawLineArta1(AX(5), AY(5) - (H5 + 0.5), 0)
        DrawLineArta1(AX(6), AY(5) - (H5 + 0.5), 0)
        DrawLineArta1(AX(7), AY(5) - (H5 + 0.5), 0)

        DrawLineArta1(AX(8), AY(5) - (H5 + 0.5), 0)
        DrawLineArta1(AX(9), AY(5) - (H5 + 0.5), 0)
        If RadioA1.Checked Then


        ElseIf RadioA5.Checked Then
            DrawLineArta1(AX(0) - PasteSize, AY(0) + H2, 1)
            DrawLineArta1(AX(9) - PasteSize, AY(9) - H5, 1)
        Else
            DrawLineArta1(AX(9) - PasteSize, AY(9) - H5, 1)


        End If

        DrawLineArta1(AX(0) - PasteSize, AY(0) + H1, 1)
        DrawLineArta1(AX(0) - PasteSize, AY(0), 1)
        DrawLineArta1(AX(9) - PasteSize, AY(9), 1)
        DrawLineArta1(AX(9) - PasteSize, AY(9) - H1, 1)

        ' Replaces the placeholder's geometry with the path accumulated in crv since it was
        ' created above.
        SX.Curve.CopyAssign(crv)
        SX.Fill.ApplyNoFill

        ' Locks the cut-line layer against editing once its path is placed.
        DRAW.ActivePage.Layers(My.Resources.裁切線).Editable = False


    End Sub

    Overrides Sub Go開始繪製()

        Try
            ' Stops without drawing when OpenDRAW reports failure.
            If OpenDRAW() = False Then Exit Sub
            Me.WindowState = FormWindowState.Minimized

            Call A1外箱繪製()

            Cursor = Cursors.Default


            SeltaRia1.全螢幕預覽()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub
    Sub A1外箱繪製()

        '//--變數重新定義
        SL = Val(txtSL.Text) / 10
        ' Inputs are in millimetres and are divided by 10 to give centimetres, e.g. "300" → 30.
        ' Val gives 0 for non-numeric or empty text.
        SW = Val(TxtSW.Text) / 10
        SH = Val(txtSH.Text) / 10

        FingW = Val(TextBox3.Text) / 10
        FingH = Val(TextBox2.Text) / 10
        FingH2 = Val(TextBox2.Text) / 10 + 0.6 ' 比插孔大0.6CM
        Ply = 0.1

        ' Board thickness in cm by flute: A 0.5, B 0.3, AB 0.8 (labels set in 外箱frm_Load);
        ' otherwise the typed millimetre value, e.g. "4" → 0.4. It insets creases and flap bases
        ' throughout.
        If RadioButtonA1A.Checked Then '//--oo0oo--//--calculatorPaperDep--//
            PaperDep = 0.5
        ElseIf RadioButtonA2A.Checked Then
            PaperDep = 0.3
        ElseIf RadioButtonA3A.Checked Then
            PaperDep = 0.8
        Else
            PaperDep = Val(Tex_PaperDepthA.Text) / 10
        End If '//--oo0oo--//--calculatorPaperDep--//


        ' Glue-flap width derived from the box height; it widens the page and shifts the origin to
        ' the right.
        InsertSize = 取得糊邊尺寸(SH)

        Dim X(10) As Single
        Dim Y(10) As Single
        Dim D7 As Single
        D7 = 0.8
        '-------------------高
        H1 = SW / 2
        H2 = SW / 2
        H3 = SW / 2
        H4 = SW / 2
        H5 = SW / 2
        H6 = SW / 2
        H7 = SW / 2
        H8 = SW / 2
        ' Example: SW = 20 and FingH = 3 give HX = 10 / 4 + 6 = 8.5.
        HX = H2 / 2 / 2 + FingH + FingH
        ' Example with SL = 30, SW = 20 and SH = 25: width = 100 + InsertSize + 2 and height = 25
        ' + 10 + 10 + 2 = 47. This leaves a 1 cm margin around the outline on every side.
        wid_size = SL * 2 + SW * 2 + InsertSize + 2
        heig_size = SH + (H2 + H5) + 2
        ' The branches differ only in using H2 or H5, and both equal SW / 2 here. With the numbers
        ' above, MoveY = 36, so the bottom flap tips land at 36 − 25 − 10 = 1.
        If RadioA1.Checked Then
            MoveY = 1 + SH + H2
        ElseIf RadioA5.Checked Then
            MoveY = 1 + SH + H2
        Else
            MoveY = 1 + SH + H5
        End If
        '----------------
        MoveX = 1 + InsertSize

        Call SetNewPage()
        ' The page is sized before any shapes are placed on it.
        doc1.MasterPage.SetSize(wid_size, heig_size)

        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate

        ' The vertices run clockwise from the top-left body corner. Points 0→4 add SL, SW, SL, SW
        ' along the top, point 5 is point 4 lowered by SH, and 6→9 step back left. The long
        ' panels' bottom points 7 and 9 sit PaperDep higher, mirroring the PaperDep drop used for
        ' their top flaps.
        AX(0) = MoveX
        AY(0) = MoveY
        'CreateLineSegment1牆處點
        AX(1) = AX(0) + SL
        AY(1) = AY(0)

        'CreateLineSegment12第一面最右邊點
        AX(2) = AX(1) + SW
        AY(2) = AY(0)

        AX(3) = AX(2) + SL
        AY(3) = AY(0)
        'CreateLineSegment34第二面最右邊點
        AX(4) = AX(3) + SW
        AY(4) = AY(0)

        AX(5) = AX(4)
        AY(5) = AY(4) - SH

        AX(6) = AX(5) - SW
        AY(6) = AY(5)
        'CreateLineSegment78第二面最右邊點
        AX(7) = AX(6) - SL
        AY(7) = AY(6) + PaperDep

        AX(8) = AX(7) - SW
        AY(8) = AY(6)
        'CreateLineSegment78第二面最右邊點
        AX(9) = AX(8) - SL
        AY(9) = AY(8) + PaperDep
        ' Fresh path for the cut outline; every flap and edge below appends to it before it is
        ' copied into SX.
        crv = DRAW.ActiveDocument.CreateCurve
        SX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))

        ' Short-panel flaps with DownL/DownR True bend their base ends PaperDep toward the body,
        ' so they meet the long-panel flaps whose bases sit PaperDep inside. Ends left False stay
        ' on the body edge or meet the glue flap. In the finger-hole branch, the last argument 1
        ' or 2 leaves a gap in the long-panel flap tips.
        If RadioA5.Checked Then
            外箱耳朵R角斜邊(AX(0), AY(0) - PaperDep, SL, H1, PaperDep, 0, False, False, 1)
            外箱耳朵R角斜邊(AX(1), AY(1), SW, H2, PaperDep, 0, True, True, 0)
            外箱耳朵R角斜邊(AX(2), AY(2) - PaperDep, SL, H3, PaperDep, 0, False, False, 2)
            外箱耳朵R角斜邊(AX(3), AY(3), SW, H4, PaperDep, 0, True, False, 0)
            ' The right body edge from vertex 4 down to 5 joins the top and bottom flap rows.
            LineGO1(AX, AY, 4, 5, 0)
            外箱耳朵R角斜邊(AX(6), AY(6), SW, H5, PaperDep, 1, True, False, 0)
            外箱耳朵R角斜邊(AX(7), AY(7), SL, H6, PaperDep, 1, False, False, 2)
            外箱耳朵R角斜邊(AX(8), AY(8), SW, H7, PaperDep, 1, True, True, 0)
            外箱耳朵R角斜邊(AX(9), AY(9), SL, H8, PaperDep, 1, False, False, 1)


        Else
            外箱耳朵R角斜邊(AX(0), AY(0) - PaperDep, SL, H1, PaperDep, 0, False, False, 0)
            外箱耳朵R角斜邊(AX(1), AY(1), SW, H2, PaperDep, 0, True, True, 0)
            外箱耳朵R角斜邊(AX(2), AY(2) - PaperDep, SL, H3, PaperDep, 0, False, False, 0)
            外箱耳朵R角斜邊(AX(3), AY(3), SW, H4, PaperDep, 0, True, False, 0)
            LineGO1(AX, AY, 4, 5, 0)
            外箱耳朵R角斜邊(AX(6), AY(6), SW, H5, PaperDep, 1, True, False, 0)
            外箱耳朵R角斜邊(AX(7), AY(7), SL, H6, PaperDep, 1, False, False, 0)
            外箱耳朵R角斜邊(AX(8), AY(8), SW, H7, PaperDep, 1, True, True, 0)
            外箱耳朵R角斜邊(AX(9), AY(9), SL, H8, PaperDep, 1, False, False, 0)


        End If

        ' The glue flap on the left of panel 0 spans the body height less PaperDep at each end,
        ' starting from the same lowered point as the first long-panel flap.
        PastSide(AX(0), AY(0) - PaperDep, SH - (PaperDep * 2), InsertSize, "L")


        ' Full finger holes sit across each short panel's flaps. Half holes are placed at the tips
        ' of the long panels' flaps, at the same X as the gaps left by 手指孔T 1 (from HX) and 2
        ' (from SL − HX).
        If RadioA5.Checked Then
            插孔(AX(3) + (SW - FingW) / 2, AY(3) + (H2 / 2 / 2 + FingH), FingW, FingH, 1) 'SW1
            插孔(AX(6) + (SW - FingW) / 2, AY(6) - (H5 / 2 / 2), FingW, FingH, 1) 'SW2

            半個插孔((AX(0) + HX - (FingH2 - 0.3)), AY(0) + (SW / 2) - PaperDep, FingH2, (FingW - FingH2) / 2, 0) '最右
            半個插孔((AX(3) - HX - 0.3), (AY(3) + (SW / 2) - (PaperDep)), FingH2, (FingW - FingH2) / 2, 0)
            半個插孔((AX(6) - (HX + 0.3)), (AY(6) - ((SW / 2) - (PaperDep))), FingH2, (FingW - FingH2) / 2, 1)
            半個插孔((AX(9) + HX - FingH2 + 0.3), (AY(9) - (SW / 2)), FingH2, (FingW - FingH2) / 2, 1) '最左

        End If

        ' The accumulated outline becomes the unfilled SX shape with outline colour 0.
        SX.Curve.CopyAssign(crv)
        SX.Fill.ApplyNoFill


        SX.Selected = True
        SetOutLineColor(0, SX)


        crv = DRAW.ActiveDocument.CreateCurve
        SX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))

        ' Creases are drawn every time. The guide, cut-line and dimension layers follow only when
        ' their check boxes are ticked, and all of them read the vertices computed above.
        K線()

        If Chk_GuideLine_A.Checked Then
            導線()
        End If

        If Chk_CutLine_A.Checked Then
            裁切線()
        End If

        If Chk_Dimension_A.Checked Then
            標示尺寸()
        End If

    End Sub

    ''' <summary>
    ''' Draws the creases as one shape. Each panel gets a horizontal crease along its top and bottom
    ''' edge, shortened by PaperDep at each end, and each fold AX(0)–AX(3) gets a vertical crease
    ''' shortened by PaperDep at top and bottom. Each consecutive index pair is one LineGO1 segment,
    ''' and indices must not exceed 40.
    ''' </summary>
    Sub K線()

        crv = DRAW.ActiveDocument.CreateCurve
        SX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))


        ' Long-panel top creases lie PaperDep below AY(0), on the line their flaps start from.
        ' With SL = 30 and PaperDep = 0.5, this gives a 29 cm crease starting at AX(0) + 0.5.
        KLineX(1) = AX(0) + PaperDep
        kLineY(1) = AY(0) - PaperDep
        KLineX(2) = KLineX(1) + (SL - (PaperDep * 2))
        kLineY(2) = kLineY(1)
        LineGO1(KLineX, kLineY, 1, 2, 1)
        KLineX(3) = AX(1) + PaperDep
        kLineY(3) = AY(1)
        KLineX(4) = KLineX(3) + (SW - (PaperDep * 2))
        kLineY(4) = kLineY(3)
        LineGO1(KLineX, kLineY, 3, 4, 1)


        KLineX(5) = AX(2) + PaperDep
        kLineY(5) = AY(2) - PaperDep
        KLineX(6) = KLineX(5) + (SL - (PaperDep * 2))
        kLineY(6) = kLineY(5)
        LineGO1(KLineX, kLineY, 5, 6, 1)
        KLineX(7) = AX(3) + PaperDep
        kLineY(7) = AY(3)
        KLineX(8) = KLineX(7) + (SW - (PaperDep * 2))
        kLineY(8) = kLineY(7)
        LineGO1(KLineX, kLineY, 7, 8, 1)

        ' Bottom creases reuse vertices 6–9, so the long-panel creases (from 7 and 9) sit PaperDep
        ' above the body bottom.
        KLineX(9) = AX(6) + PaperDep
        kLineY(9) = AY(6)
        KLineX(10) = KLineX(9) + (SW - (PaperDep * 2))
        kLineY(10) = kLineY(9)
        LineGO1(KLineX, kLineY, 9, 10, 1)
        KLineX(11) = AX(7) + PaperDep
        kLineY(11) = AY(7)
        KLineX(12) = KLineX(11) + (SL - (PaperDep * 2))
        kLineY(12) = kLineY(11)
        LineGO1(KLineX, kLineY, 11, 12, 1)


        KLineX(13) = AX(8) + PaperDep
        kLineY(13) = AY(8)
        KLineX(14) = KLineX(13) + (SW - (PaperDep * 2))
        kLineY(14) = kLineY(13)
        LineGO1(KLineX, kLineY, 13, 14, 1)
        KLineX(15) = AX(9) + PaperDep
        kLineY(15) = AY(9)
        KLineX(16) = KLineX(15) + (SL - (PaperDep * 2))
        kLineY(16) = kLineY(15)              'Y      'X2       'Y2       'CountA    'CountB  '-----  0=所有線 1=最後段落
        LineGO1(KLineX, kLineY, 15, 16, 1)

        ' The right edge AX(4) is cut as part of the outline rather than creased. With SH = 25 and
        ' PaperDep = 0.5, each vertical crease runs 24 cm.
        KLineX(17) = AX(0)
        kLineY(17) = AY(0) - PaperDep
        KLineX(18) = KLineX(17)
        kLineY(18) = kLineY(17) - (SH - (PaperDep * 2))
        LineGO1(KLineX, kLineY, 17, 18, 1)


        KLineX(19) = AX(1)
        kLineY(19) = AY(1) - PaperDep
        KLineX(20) = KLineX(19)
        kLineY(20) = kLineY(19) - (SH - (PaperDep * 2))
        LineGO1(KLineX, kLineY, 19, 20, 1)


        KLineX(21) = AX(2)
        kLineY(21) = AY(2) - PaperDep
        KLineX(22) = KLineX(21)
        kLineY(22) = kLineY(21) - (SH - (PaperDep * 2))
        LineGO1(KLineX, kLineY, 21, 22, 1)

        KLineX(23) = AX(3)
        kLineY(23) = AY(3) - PaperDep
        KLineX(24) = KLineX(23)
        kLineY(24) = kLineY(23) - (SH - (PaperDep * 2))
        LineGO1(KLineX, kLineY, 23, 24, 1)


        SX.Curve.CopyAssign(crv)
        SX.Fill.ApplyNoFill

        SX.Name = "Dstr_Boxk_Line"
        SX.Selected = True
        SetOutLineColor(1, SX)

    End Sub

    Sub 製稿圖層()


        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate
        Dim P_X(80) As Single
        Dim P_Y(80) As Single

        P_X(1) = AX(37) - 0.5
        P_Y(1) = AY(37) + 0.5
        P_X(2) = AX(42)
        P_Y(2) = AY(42) + 0.5
        P_X(3) = AX(27)
        P_Y(3) = AY(27) - 0.5
        P_X(4) = AX(32) - 0.5
        P_Y(4) = AY(32) - 0.5
        P_X(5) = AX(37) - 0.5
        P_Y(5) = AY(37)          'Y      'X2       'Y2       'CountA    'CountB  '-----  0=所有線 1=最後段落
        LineGOB(P_X, P_Y, 1, 5, 0, 10, 0, 0)

        P_X(6) = AX(0)
        P_Y(6) = AY(0)
        P_X(7) = AX(6)
        P_Y(7) = AY(6)
        P_X(8) = AX(20)
        P_Y(8) = AY(20)
        P_X(9) = AX(26)
        P_Y(9) = AY(26)          'Y      'X2       'Y2       'CountA    'CountB  '-----  0=所有線 1=最後段落
        LineGOB(P_X, P_Y, 6, 9, 10, 10, 0, 0)

        P_X(10) = AX(7)
        P_Y(10) = AY(7) + 0.5
        P_X(11) = AX(12) + 0.5
        P_Y(11) = AY(12) + 0.5
        P_X(12) = AX(13) + 0.5
        P_Y(12) = AY(13) - 0.5
        P_X(13) = AX(19)
        P_Y(13) = AY(19) - 0.5          'Y      'X2       'Y2       'CountA    'CountB  '-----  0=所有線 1=最後段落
        LineGOB(P_X, P_Y, 10, 13, 0, 10, 0, 0)

        P_X(14) = AX(0)
        P_Y(14) = AY(0)
        P_X(15) = AX(0)

        P_Y(15) = AY(0) + 0.5
        P_X(16) = AX(3)

        P_Y(16) = AY(3) + 0.5
        P_X(17) = AX(6)
        P_Y(17) = AY(6) + 0.5
        P_X(18) = AX(6)
        P_Y(18) = AY(6)          'Y      'X2       'Y2       'CountA    'CountB  '-----  0=所有線 1=最後段落
        LineGOB(P_X, P_Y, 14, 18, 10, 0, 10, 0)

        P_X(19) = AX(26)
        P_Y(19) = AY(26)
        P_X(20) = AX(20)
        P_Y(20) = AY(20)
        P_X(21) = AX(20)
        P_Y(21) = AY(20) - 0.5
        P_X(22) = AX(23)

        P_Y(22) = AY(23) - 0.5
        P_X(23) = AX(26)
        P_Y(23) = AY(26) - 0.5
        LineGOB(P_X, P_Y, 19, 23, 10, 0, 10, 0)

    End Sub

    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Vertical guides (second argument 1 with an X) mark the glue-flap edge and every fold column.
    ''' Horizontal guides (argument 0 with a Y) mark the body edges and flap tips. The extra
    ''' flap-tip guides follow the same radio pattern as 裁切線.
    ''' </summary>
    Sub 導線()

        GuideLine(AX(0) - InsertSize, 1)
        GuideLine(AX(0), 1)
        GuideLine(AX(1), 1)
        GuideLine(AX(2), 1)
        GuideLine(AX(3), 1)
        GuideLine(AX(4), 1)

        If RadioA1.Checked Then
        ElseIf RadioA5.Checked Then
            GuideLine(AY(0) + H2, 0)
            GuideLine(AY(9) - H5, 0)

        Else


            GuideLine(AY(9) - H5, 0)

        End If
        GuideLine(AY(0) + H1, 0)
        GuideLine(AY(0), 0)
        GuideLine(AY(9), 0)


        GuideLine(AY(9) - H8, 0)

    End Sub

    ''' <summary>
    ''' Picks the preview picture and variant radio from SoftTitle: the plain title selects RadioA1
    ''' and the finger-hole title RadioA5. Any other title leaves the radios unchanged. The three
    ''' flute radios map to the PaperDep values in A1外箱繪製.
    ''' </summary>
    Private Sub 外箱frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = SoftTitle
        Chk_Buld_A.Visible = False

        Select Case SoftTitle
            Case My.Resources.外箱A1型斜邊
                PictureBox1.Image = My.Resources.PIC_外箱A1斜邊平面圖
                RadioA1.Checked = True


            Case My.Resources.外箱A1型斜邊手指孔
                PictureBox1.Image = My.Resources.PIC_外箱A1斜邊手指孔平面圖
                RadioA5.Checked = True


        End Select

        RadioButtonA1A.Text = "A楞"
        RadioButtonA2A.Text = "B楞"
        RadioButtonA3A.Text = "AB楞"

    End Sub

    Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label23.Click

    End Sub

    ''' <summary>
    ''' Appends one flap to crv. From its base at (X, Y) the flap rises by H (UpDn 0) or drops by H
    ''' (any other value), with slanted sides, a curved corner at each end of the tip and PaperDep
    ''' insets at the base. DownL/DownR bend the base ends PaperDep toward the body. 手指孔T 0 draws
    ''' the tip as one edge, while 1 and 2 leave a FingH2-wide gap.
    ''' </summary>
    Sub 外箱耳朵R角斜邊(ByVal X As Single, _
                            ByVal Y As Single, _
                            ByVal W As Single, _
                            ByVal H As Single, _
                            ByVal PaperDep As Single, _
                            ByVal UpDn As Integer, _
                            ByVal DownL As Boolean, _
                            ByVal DownR As Boolean, _
                            ByVal 手指孔T As Integer)
        Dim DownYL As Single '//--oo0oo--//--半刀判斷--//
        Dim DownYR As Single '//--oo0oo--//--半刀判斷--//
        Dim MainW As Single
        Dim wallH As Single
        Dim wallH2 As Single
        Dim wallL As Single
        Dim wallW As Single
        Dim PtX(10) As Single
        Dim PtY(10) As Single
        Dim f As Object

        MainW = W - (PaperDep * 2)
        ' Math.Cos takes radians, so Math.Cos(30) ≈ 0.154. Example with H = 10, W = 20 and
        ' PaperDep = 0.5: wallH ≈ 1.543, wallL = 0.8, wallH2 ≈ 0.123 and wallW ≈ 1.419.
        wallH = Math.Cos(30) * H
        wallL = H * 0.08
        wallH2 = Math.Cos(30) * wallL
        wallW = wallH - wallH2 '剛剛好開刀
        ' Continuing the example, MainW = 19 − 2 × 2.219 ≈ 14.56, which is the straight length of
        ' the tip edge between the two curves.
        MainW = MainW - ((wallH + wallL - wallH2) * 2)

        If DownL Then
            DownYL = PaperDep
        Else
            DownYL = 0
        End If
        If DownR Then
            DownYR = PaperDep
        Else
            DownYR = 0
        End If
        '----------------
        Select Case UpDn
            Case 0

                ' Points 0–9 walk the flap from left to right: base end, inset base, top of the
                ' slanted side, tip start, gap start and end, tip end, end of the right curve,
                ' inset base, and base end.
                PtX(0) = X
                PtY(0) = Y - DownYL
                PtX(1) = X + PaperDep
                PtY(1) = Y

                PtX(2) = PtX(1) + wallW

                PtY(2) = PtY(1) + (H - wallL)


                PtX(3) = PtX(2) + wallL + wallH2


                PtY(3) = Y + H

                If 手指孔T = 1 Then
                    PtX(4) = X + HX - (FingH2 - 0.3)
                    PtY(4) = Y + H
                    PtX(5) = PtX(4) + FingH2
                    PtY(5) = Y + H

                Else
                    If 手指孔T = 2 Then
                        PtX(4) = X + (SL - HX - 0.3)
                        PtY(4) = Y + H
                        PtX(5) = PtX(4) + FingH2
                        PtY(5) = Y + H

                    Else


                        ' Without a gap, points 4 and 5 collapse onto point 3; they are not drawn,
                        ' because 手指孔T 0 uses the 3→6 edge.
                        PtX(4) = PtX(3)
                        PtY(4) = Y + H
                        PtX(5) = PtX(3)
                        PtY(5) = Y + H

                    End If

                End If


                PtX(6) = PtX(3) + MainW
                PtY(6) = PtY(5)

                PtX(7) = PtX(6) + wallL + wallH2
                PtY(7) = PtY(6) - wallL

                PtX(8) = X + W - PaperDep
                PtY(8) = Y
                PtX(9) = X + W
                PtY(9) = Y - DownYR

                LineGO1(PtX, PtY, 0, 2, 0)
                ' Each corner is its own sub-path holding a curve segment whose first control
                ' point is its start point. It ends wallL + wallH2 right and wallL up, which is
                ' exactly point 3.
                f = crv.CreateSubPath(PtX(2), PtY(2))
                f.AppendCurveSegment2(PtX(2) + wallL + wallH2, PtY(2) + wallL, PtX(2), PtY(2), PtX(2) + wallH2, PtY(2) + wallL)

                If 手指孔T = 0 Then
                    LineGO1(PtX, PtY, 3, 6, 0)
                Else
                    LineGO1(PtX, PtY, 3, 4, 0)
                    LineGO1(PtX, PtY, 5, 6, 0)

                End If
                ' Mirrored corner from point 6 down to point 7.
                f = crv.CreateSubPath(PtX(6), PtY(6))
                f.AppendCurveSegment2(PtX(6) + wallL + wallH2, PtY(6) - wallL, PtX(6), PtY(6), PtX(6) + wallL, PtY(6))
                LineGO1(PtX, PtY, 7, 9, 0)

            ' The same flap built downward: every vertical offset changes sign.
            Case Else

                PtX(0) = X
                PtY(0) = Y + DownYL
                PtX(1) = X + PaperDep
                PtY(1) = Y

                PtX(2) = PtX(1) + wallW
                PtY(2) = PtY(1) - (H - wallL)


                PtX(3) = PtX(2) + wallL + wallH2

                PtY(3) = Y - H

                If 手指孔T = 1 Then
                    PtX(4) = X + HX - (FingH2 - 0.3)
                    PtY(4) = Y - H
                    PtX(5) = PtX(4) + FingH2
                    PtY(5) = Y - H
                Else
                    If 手指孔T = 2 Then
                        PtX(4) = X + (SL - (HX + 0.3))
                        PtY(4) = Y - H
                        PtX(5) = PtX(4) + FingH2
                        PtY(5) = Y - H
                    Else
                        PtX(4) = PtX(2) + wallL + wallH2
                        PtY(4) = Y - H
                        PtX(5) = PtX(2) + wallL + wallH2
                        PtY(5) = Y - H

                    End If

                End If


                PtX(6) = PtX(3) + MainW
                PtY(6) = PtY(3)

                PtX(7) = PtX(6) + wallL + wallH2
                PtY(7) = PtY(6) + wallL


                PtX(8) = X + W - PaperDep
                PtY(8) = Y
                PtX(9) = X + W
                PtY(9) = Y + DownYR

                LineGO1(PtX, PtY, 0, 2, 0)
                f = crv.CreateSubPath(PtX(2), PtY(2))
                f.AppendCurveSegment2(PtX(2) + wallL + wallH2, PtY(2) - wallL, PtX(2), PtY(2), PtX(2) + wallH2, PtY(2) - wallL)
                If 手指孔T = 0 Then

                    LineGO1(PtX, PtY, 3, 6, 0)
                Else
                    LineGO1(PtX, PtY, 3, 4, 0)
                    LineGO1(PtX, PtY, 5, 6, 0)

                End If

                f = crv.CreateSubPath(PtX(6), PtY(6))
                f.AppendCurveSegment2(PtX(6) + wallL + wallH2, PtY(6) + wallL, PtX(6), PtY(6), PtX(6) + wallL, PtY(6))
                LineGO1(PtX, PtY, 7, 9, 0)

        End Select

    End Sub

    ''' <summary>
    ''' Adds dimension lines: the four panel widths above the top, the body height on the right, and
    ''' on the left the inset body height plus the two long-panel flap heights. Offsets come from
    ''' half the page size. The layer is then locked, hidden and set to non-printing.
    ''' </summary>
    Sub 標示尺寸()
        Dim SizeW As Single
        Dim SizeH As Single

        SizeH = heig_size / 2
        SizeW = wid_size / 2

        ' Because of this check, a direct call still respects the check box.
        If Chk_Dimension_A.Checked Then
            DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate

            SizelineW1(AX(0), AY(0), AX(1), SizeH + 1, 0)
            SizelineW1(AX(1), AY(1), AX(2), SizeH + 1, 0)
            SizelineW1(AX(2), AY(2), AX(3), SizeH + 1, 0)
            SizelineW1(AX(3), AY(3), AX(4), SizeH + 1, 0)

            SizelineH1(AY(4), AX(4), AY(5), SizeW + 2, 0, 0)

            SizelineH1(AY(0) - PaperDep, AX(0), AY(9), -SizeW - InsertSize - 2, 0, 0)
            SizelineH1(AY(0) - PaperDep + SW / 2, AX(0), AY(0) - PaperDep, -SizeW - InsertSize - 2, 0, 0)
            SizelineH1(AY(9) - (SW / 2), AX(9), AY(9), -SizeW - InsertSize - 2, 0, 0)
            If RadioA1.Checked Then


            ElseIf RadioA5.Checked Then
                ' Only the finger-hole variant also dimensions the short-panel top and bottom flap
                ' heights.
                SizelineH1(AY(4), AX(4), AY(4) + H2, SizeW + 2, 0, 0)
                SizelineH1(AY(5), AX(5), AY(5) - H5, SizeW + 2, 0, 0)

            Else

            End If


            With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
                .Editable = False
                .Printable = False
                .Visible = False
            End With
        End If
    End Sub


End Class
