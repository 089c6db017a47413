''' <summary>
''' Draws a flat die-line for a square folding box into the active drawing document, using sizes
''' typed into the form. Go開始繪製 checks the drawing connection and then calls 方形中摺盒. That routine
''' converts the inputs, derives helper lengths H1–H8, fills the shared point table AX/AY, and
''' traces the cut outline into one curve. It then calls k線 for the fold lines and, depending on
''' three check boxes, 製稿圖層, 導線 and 裁切線. Those four subs only read AX/AY and KLineX/KLineY, so they
''' are valid only after 方形中摺盒 has filled both tables in the same run.
''' </summary>
Public Class BA022_Frm_方形中摺盒

    ''' <summary>
    ''' Exits without drawing when mainModule.OpenDRAW is False. Otherwise it minimizes the form so
    ''' the drawing window is in view, then builds the box.
    ''' </summary>
    Public Overrides Sub Go開始繪製()

        If mainModule.OpenDRAW = False Then Exit Sub

        Me.WindowState = FormWindowState.Minimized

        方形中摺盒()

    End Sub

    ''' <summary>
    ''' Shared point table. Indices 0–48 are filled by 方形中摺盒, and every other drawing sub reads
    ''' coordinates from it, so they depend on it already being populated.
    ''' </summary>
    Dim AX(50) As Single
    Dim AY(50) As Single
    Dim InsertSize As Single
    Dim earsize As Single
    Dim PLY As Single
    ''' <summary>
    ''' Helper lengths derived from SW and PLY. For SW = 10: H1 ≈ 14.142, H3 ≈ 4.714, H4 ≈ 3.333
    ''' (always SW/3), H5 ≈ 2.222, H6 ≈ 3.333, H7 ≈ 1.111, H8 ≈ 0.833, and H2 = 0.4.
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
    ''' Endpoint pairs for fold lines. Indices 23–26 are captured in 方形中摺盒 from Kline_X/Kline_Y, and
    ''' 1–22 are filled in k線.
    ''' </summary>
    Dim KLineX(40) As Single
    Dim KLineY(40) As Single
    Dim TunkoW As Single
    Dim TunkoH As Single

    Sub 方形中摺盒()
        Dim PW As Single
        Dim PH As Single

        Dim PaperH As Single
        Dim PaperW As Single

        PLY = 0.2


        ' Every entry is divided by 10, so "120" becomes 12. Val reads non-numeric or empty text
        ' as 0, which gives a zero size.
        SW = Val(txtSW.Text) / 10
        SH = Val(txtSH.Text) / 10

        TunkoW = Val(TextBox6.Text) / 10
        TunkoH = Val(TextBox5.Text) / 10
        ' Only this value of PLY is used in the geometry below, so H2 = 0.4 and the inner flap is
        ' inset by 0.1.
        PLY = 0.1
        H1 = Math.Sqrt((SW ^ 2) + (SW ^ 2))
        H2 = PLY * 4
        H3 = H1 / 3
        H4 = Math.Sqrt((H3 ^ 2) / 2)
        H5 = (H4 / 3) * 2
        H6 = SW - (H4 * 2)
        H7 = H6 / 3
        H8 = H6 / 4

        InsertSize = 取得糊邊尺寸(SH)


        ' The ear length is a fraction of SH, and the branches together cover every SH value. For
        ' example, SH = 8 gives 8 × 0.55 = 4.4.
        If SH >= 10 Then
            earsize = SH * 0.35
        ElseIf SH >= 7 And SH < 10 Then
            earsize = SH * 0.55
        ElseIf SH > 5 And SH < 7 Then
            earsize = SH * 0.7
        ElseIf SH <= 5 And SH > 2 Then
            earsize = SH * 0.7
        ElseIf SH <= 2 Then
            earsize = SH * 0.8
        End If

        ' Caps the ear length below half the width. With SW = 8 and earsize 4.4, the check 4.4 >=
        ' 4 sets earsize to 3.8.
        If earsize >= SW / 2 Then
            earsize = (SW / 2) - 0.2
        End If

       
        ' The page is square. For SW = 10, SH = 8 and TunkoH = 2, it is (18 × 2) + 2 + 2 = 40 per
        ' side. The origin (1, TunkoH + 1) leaves a margin and room for the tab drawn below point
        ' 43.
        PaperW = (SW + SH) * 2 + TunkoH + 2
        PaperH = (SW + SH) * 2 + TunkoH + 2
        PH = TunkoH + 1
        PW = 1
        SetNewPage()
        doc1.MasterPage.SetSize(PaperW, PaperH)
        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate()

        ' crv collects every outline subpath. sX is a zero-length placeholder whose geometry is
        ' replaced by crv once the outline is finished.
        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))
        AX(0) = PW
        AY(0) = PH

        ' Points 1–10 run from (AX1, AY1) to a corner offset by SW in both x and y. Points 2–5 and
        ' 6–9 sit H4 from each end, and are spread by ±H2/2 around the diagonal to form a small
        ' notch.
        AX(1) = AX(0)
        AY(1) = AY(0) + SH
        AX(2) = AX(1) + (H4 - H2)
        AY(2) = AY(1) + H4
        AX(3) = AX(1) + (H4 - (H2 / 2))
        AY(3) = AY(1) + (H4 - (H2 / 2))
        AX(4) = AX(1) + (H4 + (H2 / 2))
        AY(4) = AY(1) + (H4 + (H2 / 2))
        AX(5) = AX(1) + (H4)
        AY(5) = AY(1) + (H4 + H2)
        ' Point 10 is set before points 6–9 because those points are measured back from it.
        AX(10) = AX(1) + SW
        AY(10) = AY(1) + SW
        AX(6) = AX(10) - H4 - H2
        AY(6) = AY(10) - H4
        AX(7) = AX(10) - H4 - (H2 / 2)
        AY(7) = AY(10) - H4 - (H2 / 2)
        AX(8) = AX(10) - H4 + (H2 / 2)
        AY(8) = AY(10) - H4 + (H2 / 2)
        AX(9) = AX(10) - H4
        AY(9) = AY(10) - H4 + H2

        ' Points 11–21 repeat the 1–10 pattern, shifted SH to the right and then SH up from point
        ' 12.
        AX(11) = AX(10) + SH
        AY(11) = AY(10)


        AX(12) = AX(11)
        AY(12) = AY(11) + SH

        AX(13) = AX(12) + (H4 - H2)
        AY(13) = AY(12) + H4

        AX(14) = AX(12) + (H4 - (H2 / 2))
        AY(14) = AY(12) + (H4 - (H2 / 2))

        AX(15) = AX(12) + (H4 + (H2 / 2))
        AY(15) = AY(12) + (H4 + (H2 / 2))
        AX(16) = AX(12) + (H4)
        AY(16) = AY(12) + (H4 + H2)


        AX(21) = AX(12) + SW
        AY(21) = AY(12) + SW
        AX(17) = AX(21) - H4 - H2
        AY(17) = AY(21) - H4
        AX(18) = AX(21) - H4 - (H2 / 2)
        AY(18) = AY(21) - H4 - (H2 / 2)
        AX(19) = AX(21) - H4 + (H2 / 2)
        AY(19) = AY(21) - H4 + (H2 / 2)
        AX(20) = AX(21) - H4
        AY(20) = AY(21) - H4 + H2

        AX(22) = AX(21) + SH
        AY(22) = AY(21)

        AX(23) = AX(22)
        ' Slot ends are centred on the panel. With SW = 10 and TunkoW = 4, each is inset (10 − 4)
        ' / 2 = 3.
        AY(23) = AY(22) - ((SW - TunkoW) / 2)

        AX(25) = AX(22)
        AY(25) = AY(12)
        AX(24) = AX(22)
        AY(24) = AY(25) + ((SW - TunkoW) / 2)
        AX(26) = AX(25) - SH
        AY(26) = AY(25)

        AX(27) = AX(26)
        AY(27) = AY(11)

        ' Points 28–36 trace the inner flap, inset by PLY from point 27. Its lengths use SH − PLY
        ' and SW − 2·PLY, so the flap stays inside the panel it folds onto.
        AX(28) = AX(27) - PLY
        AY(28) = AY(27) - PLY

        AX(29) = AX(28) + ((SH - PLY) / 2)
        AY(29) = AY(28)

        AX(30) = AX(28) + (SH - PLY)
        AY(30) = AY(28) - ((SH - PLY) / 2)

        AX(31) = AX(30)
        ' With SW = 10, SH = 8 and PLY = 0.1, this drops 9.8 − 3.95 = 5.85 below point 30.
        AY(31) = AY(30) - ((SW - (PLY * 2)) - ((SH - PLY) / 2))
        AX(32) = AX(28)
        AY(32) = AY(31)

        AX(33) = AX(28)
        AY(33) = AY(31)

        AX(34) = AX(33)
        AY(34) = AY(33) - (SH - PLY)

        AX(35) = AX(34) - (SW - PLY - ((SH - PLY) / 2))
        AY(35) = AY(34)
        AX(36) = AX(35) - ((SH - PLY) / 2)
        AY(36) = AY(35) + ((SH - PLY) / 2)

        AX(37) = AX(36)
        AY(37) = AY(32)

        AX(38) = AX(37)
        AY(38) = AY(1)


        AX(39) = AX(10)
        AY(39) = AY(38)

        AX(40) = AX(39)
        AY(40) = AY(39)

        AX(41) = AX(40)
        AY(41) = AY(40) - SH

        AX(42) = AX(41) - ((SW - TunkoW) / 2)
        AY(42) = AY(41)

        ' Points 43 and 44 mirror the 23/24 tab inset on the first edge, starting from the origin
        ' point 0.
        AX(44) = AX(0)
        AY(44) = AY(0)

        AX(43) = AX(44) + ((SW - TunkoW) / 2)
        AY(43) = AY(44)

        ' Points 45–48 are the origins of the two slots passed to 舌扣插孔. Each slot is centred by
        ' the same (SW − TunkoW) / 2 inset.
        AX(45) = AX(37) + ((SW - TunkoW) / 2)
        AY(45) = AY(37)

        AX(46) = AX(45) + TunkoW
        AY(46) = AY(45)

        AX(47) = AX(28)
        AY(47) = AY(27) - ((SW - TunkoW) / 2)

        AX(48) = AX(47)
        AY(48) = AY(47) - TunkoW


        ' Straight runs are drawn by index range. Curved segments fill the gaps 1→2, 5→6, 9→10,
        ' 12→13, 16→17 and 20→21 in between.
        LineGO1(AX, AY, 0, 1, 0)


        ' The curve ends at point 2, with control points offset by H5. This rounds the ear instead
        ' of cutting a sharp corner.
        crv.CreateSubPath(AX(1), AY(1)).AppendCurveSegment2(AX(2), AY(2), AX(1), AY(1) + H5, _
          AX(2) - H5, AY(2))
        LineGO1(AX, AY, 2, 5, 0)


        ' The diagonal edge between the notches bows through control points offset by H8/H7, which
        ' are a quarter and a third of H6.
        crv.CreateSubPath(AX(5), AY(5)).AppendCurveSegment2(AX(6), AY(6), AX(5) + H8, AY(5) + H7, _
          AX(6) - H7, AY(6) - H8)

        LineGO1(AX, AY, 6, 9, 0)

        crv.CreateSubPath(AX(9), AY(9)).AppendCurveSegment2(AX(10), AY(10), AX(9), AY(9) + H5, _
          AX(10) - H5, AY(10))

        LineGO1(AX, AY, 10, 12, 0)

        crv.CreateSubPath(AX(12), AY(12)).AppendCurveSegment2(AX(13), AY(13), AX(12), AY(12), _
          AX(13) - H7, AY(13) - H8)

        LineGO1(AX, AY, 13, 16, 0)

        crv.CreateSubPath(AX(16), AY(16)).AppendCurveSegment2(AX(17), AY(17), AX(16), AY(16) + H5, _
         AX(17) - H5, AY(17))

        LineGO1(AX, AY, 17, 20, 0)

        crv.CreateSubPath(AX(20), AY(20)).AppendCurveSegment2(AX(21), AY(21), AX(20) + H8, AY(20) + H7, _
          AX(21), AY(21))
        LineGO1(AX, AY, 21, 23, 0)

        舌扣一(AX(23), AY(23), TunkoW, TunkoH, PLY, 2)


        ' Kline_X/Kline_Y are read straight after each 舌扣一 call. The second call at point 43 is
        ' read back through the same two slots, so the copy has to happen before it.
        KLineX(23) = Kline_X(1)
        KLineY(23) = Kline_Y(1)

        KLineX(24) = Kline_X(2)
        KLineY(24) = Kline_Y(2)


        ' One straight run covers points 24 through 42, which includes the whole inner flap.
        LineGO1(AX, AY, 24, 42, 0)

        舌扣一(AX(43), AY(43), TunkoW, TunkoH, PLY, 0)

        KLineX(25) = Kline_X(1)
        KLineY(25) = Kline_Y(1)

        KLineX(26) = Kline_X(2)
        KLineY(26) = Kline_Y(2)


        LineGO1(AX, AY, 43, 44, 0)

        舌扣插孔(AX(45), AY(45), TunkoW, PLY * 2, 1)
        舌扣插孔(AX(47), AY(47), TunkoW, PLY * 2, 2)

        '製作刀模

        '製作線 
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        sX.Selected = True
        ' Style 0 marks the outline as the cut line; k線 applies style 1 to its fold lines.
        Call SetOutLineColor(0, sX)
        ' k線 starts a fresh crv, so it must run only after the outline has been copied into sX.
        k線()

        ' The optional layers all reuse the AX/AY values computed above.
        If Chk_Buld_A.Checked = True Then 製稿圖層()
        If Chk_GuideLine_A.Checked = True Then 導線()
        If Chk_CutLine_A.Checked = True Then 裁切線()
    End Sub

    ''' <summary>
    ''' Draws a guide copy of the panels, mostly offset 0.5 outward. Two closed shapes follow the
    ''' curved edges, with control points widened by 0.5 to match the offset.
    ''' </summary>
    Sub 製稿圖層()

        Dim X1(80) As Single
        Dim Y1(80) As Single
        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()
        ' Each X1/Y1 block starting here is drawn as one shape by the LineGOB call that follows
        ' it, using that block's index range.
        X1(1) = AX(0) - 0.5
        Y1(1) = AY(0) - 0.5
        X1(2) = AX(1) - 0.5
        Y1(2) = AY(1)
        X1(3) = AX(40)
        Y1(3) = AY(40)
        X1(4) = AX(40) + 0.5
        Y1(4) = AY(40) - 0.5
        X1(5) = AX(41) + 0.5
        Y1(5) = AY(41) - 0.5
        X1(6) = AX(0) - 0.5
        Y1(6) = AY(0) - 0.5
        LineGOB(X1, Y1, 1, 6, 0, 10, 0, 0)
        X1(7) = AX(10)
        Y1(7) = AY(10) + 0.5
        X1(8) = AX(11) - 0.5
        Y1(8) = AY(11) + 0.5
        X1(9) = AX(11)
        Y1(9) = AY(11)
        X1(10) = AX(38)
        Y1(10) = AY(38)
        X1(11) = AX(38) - 0.5
        Y1(11) = AY(38) - 0.5
        X1(12) = AX(39) + 0.5
        Y1(12) = AY(39) - 0.5
        X1(13) = AX(39)
        Y1(13) = AY(39)

        LineGOB(X1, Y1, 7, 13, 10, 0, 0, 0)

        X1(14) = AX(11)
        Y1(14) = AY(11)
        X1(15) = AX(27)
        Y1(15) = AY(11)
        X1(16) = AX(33)
        Y1(16) = AY(33)
        X1(17) = AX(37)
        Y1(17) = AY(37)

        LineGOB(X1, Y1, 14, 17, 10, 10, 0, 0)

        X1(18) = AX(27)
        Y1(18) = AY(27)
        X1(19) = AX(28) + 0.5
        Y1(19) = AY(28) + 0.5
        X1(20) = AX(29) + 0.5
        Y1(20) = AY(29) + 0.5
        X1(21) = AX(30) + 0.5
        Y1(21) = AY(30) + 0.5
        X1(22) = AX(31) + 0.5
        Y1(22) = AY(31) - 0.5
        X1(23) = AX(33) + 0.5
        Y1(23) = AY(33) - 0.5
        X1(24) = AX(33)
        Y1(24) = AY(33)
        X1(25) = AX(28)
        Y1(25) = AY(28)

        LineGOB(X1, Y1, 18, 25, 0, 10, 0, 0)
        X1(26) = AX(37)
        Y1(26) = AY(37)
        X1(27) = AX(33)
        Y1(27) = AY(33)
        X1(28) = AX(33) + 0.5
        Y1(28) = AY(33) - 0.5
        X1(29) = AX(34) + 0.5
        Y1(29) = AY(34) - 0.5
        X1(30) = AX(35) - 0.5
        Y1(30) = AY(35) - 0.5
        X1(31) = AX(36) - 0.5
        Y1(31) = AY(36) - 0.5
        X1(32) = AX(38) - 0.5
        Y1(32) = AY(38) - 0.5
        X1(33) = AX(38)
        Y1(33) = AY(38)

        LineGOB(X1, Y1, 26, 33, 10, 0, 10, 0)

        X1(34) = AX(12)
        Y1(34) = AY(12)
        X1(35) = AX(26)
        Y1(35) = AY(26)
        X1(36) = AX(26) + 0.5
        Y1(36) = AY(26) - 0.5
        X1(37) = AX(26) + 0.5
        Y1(37) = AY(26) - 0.5
        X1(38) = AX(28) + 0.5
        Y1(38) = AY(28) + 0.5
        X1(39) = AX(27)
        Y1(39) = AY(27)
        X1(40) = AX(11)
        Y1(40) = AY(11)
        X1(41) = AX(11) - 0.5
        Y1(41) = AY(11) - 0.5
        X1(42) = AX(12) - 0.5
        Y1(42) = AY(12)
        X1(43) = AX(12)
        Y1(43) = AY(12)
        LineGOB(X1, Y1, 34, 43, 10, 0, 10, 0)

        X1(44) = AX(21)
        Y1(44) = AY(21) + 0.5
        X1(45) = AX(22) + 0.5
        Y1(45) = AY(22) + 0.5
        X1(46) = AX(25) + 0.5
        Y1(46) = AY(25) - 0.5
        X1(47) = AX(26) + 0.5
        Y1(47) = AY(26) - 0.5
        X1(48) = AX(26)
        Y1(48) = AY(26)
        X1(49) = AX(21)
        Y1(49) = AY(21)

        LineGOB(X1, Y1, 44, 49, 0, 10, 10, 0)

        X1(50) = AX(1) - 0.5
        Y1(50) = AY(1)
        X1(51) = AX(2)
        Y1(51) = AY(2) + 0.5
        X1(52) = AX(9) - 0.5
        Y1(52) = AY(9)
        X1(53) = AX(10)
        Y1(53) = AY(10) + 0.5
        X1(54) = AX(40)
        Y1(54) = AY(40)

        X1(55) = AX(1)
        Y1(55) = AY(1)

        ' A new curve is needed here; reusing crv would merge this shape with the earlier one.
        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))

        With crv.CreateSubPath(X1(50), Y1(50))
            .AppendCurveSegment2(X1(51), Y1(51), X1(50), Y1(50) + H5, _
              X1(51) - (H5 + 0.5), Y1(51))
            .AppendCurveSegment2(X1(52), Y1(52), X1(51) + H8, Y1(51) + H7, _
              X1(52) - H7, Y1(52) - H8)
            .AppendCurveSegment2(X1(53), Y1(53), X1(52), Y1(52) + H5, _
              X1(53) - (H5 + 0.5), Y1(53))
            .AppendLineSegment(X1(54), Y1(54))
            .AppendLineSegment(X1(55), Y1(55))
            .Closed = True
        End With

        sX.Fill.ApplyNoFill()
        sX.Curve.CopyAssign(crv)
        ' The shape ends with a black outline and a CMYK (10, 10, 0, 0) fill, because the later
        ' fill call overrides ApplyNoFill.
        sX.Outline.SetProperties(0, DRAW.OutlineStyles(0), DRAW.CreateCMYKColor(0, 0, 0, 100), _
            DRAW.ArrowHeads(0), DRAW.ArrowHeads(0), False, False, 0, 0, 0.0, 100)
        sX.Fill.UniformColor.CMYKAssign(10, 10, 0, 0)

        X1(57) = AX(12) - 0.5
        Y1(57) = AY(12)
        X1(58) = AX(16) - 0.5
        Y1(58) = AY(16)
        X1(59) = AX(17)
        Y1(59) = AY(17) + 0.5
        X1(60) = AX(21)
        Y1(60) = AY(21) + 0.5
        X1(61) = AX(26)
        Y1(61) = AY(26)

        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))
        With crv.CreateSubPath(X1(57), Y1(57))

            ' Starting both handles of the first segment from its start point gives a one-sided
            ' curve into point 58.
            .AppendCurveSegment2(X1(58), Y1(58), X1(57), Y1(57), _
                X1(58) - H7, Y1(58) - H8)

            .AppendCurveSegment2(X1(59), Y1(59), X1(58), Y1(58) + (H5 + 0.5), _
            X1(59) - (H5 + 0.5), Y1(59))

            .AppendCurveSegment2(X1(60), Y1(60), X1(59) + H8, Y1(59) + H7, _
              X1(60), Y1(60))

            .AppendLineSegment(X1(61), Y1(61))
            .Closed = True
        End With
        sX.Fill.ApplyNoFill()

        sX.Curve.CopyAssign(crv)
        sX.Outline.SetProperties(0, DRAW.OutlineStyles(0), DRAW.CreateCMYKColor(0, 0, 0, 100), _
            DRAW.ArrowHeads(0), DRAW.ArrowHeads(0), False, False, 0, 0, 0.0, 100)
        sX.Fill.UniformColor.CMYKAssign(10, 10, 0, 0)

    End Sub

    ''' <summary>
    ''' Builds all fold lines as one named curve by drawing each KLineX/KLineY pair with mode 1.
    ''' </summary>
    Sub k線()

        
        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))

        
        ' Each pair joins two outline points that already lie on a panel edge, such as 10→40 and
        ' 11→37.
        KLineX(1) = AX(10)
        KLineY(1) = AY(10)
        KLineX(2) = AX(40)
        KLineY(2) = AY(40)
        LineGO1(KLineX, KLineY, 1, 2, 1)
        KLineX(3) = AX(11)
        KLineY(3) = AY(11)
        KLineX(4) = AX(37)
        KLineY(4) = AY(37)
        LineGO1(KLineX, KLineY, 3, 4, 1)
        KLineX(5) = AX(21)
        KLineY(5) = AY(21)
        KLineX(6) = AX(26)
        KLineY(6) = AY(26)

        LineGO1(KLineX, KLineY, 5, 6, 1)
        KLineX(7) = AX(28)
        KLineY(7) = AY(28)

        KLineX(8) = AX(47)
        KLineY(8) = AY(47)

        LineGO1(KLineX, KLineY, 7, 8, 1)

        KLineX(9) = AX(12)
        KLineY(9) = AY(12)
        KLineX(10) = AX(26)
        KLineY(10) = AY(26)
        LineGO1(KLineX, KLineY, 9, 10, 1)
        KLineX(11) = AX(11)
        KLineY(11) = AY(11)
        KLineX(12) = AX(27)
        KLineY(12) = AY(27)
        LineGO1(KLineX, KLineY, 11, 12, 1)
        KLineX(13) = AX(37)
        KLineY(13) = AY(37)
        KLineX(14) = AX(45)
        KLineY(14) = AY(45)
        LineGO1(KLineX, KLineY, 13, 14, 1)
        KLineX(15) = AX(1)
        KLineY(15) = AY(1)
        KLineX(16) = AX(40)
        KLineY(16) = AY(40)
        LineGO1(KLineX, KLineY, 15, 16, 1)
        KLineX(17) = AX(11)
        KLineY(17) = AY(11)
        KLineX(18) = AX(33)
        KLineY(18) = AY(33)

        LineGO1(KLineX, KLineY, 17, 18, 1)

        KLineX(19) = AX(48)
        KLineY(19) = AY(48)
        KLineX(20) = AX(32)
        KLineY(20) = AY(32)

        LineGO1(KLineX, KLineY, 19, 20, 1)

        KLineX(21) = AX(46)
        KLineY(21) = AY(46)
        KLineX(22) = AX(33)
        KLineY(22) = AY(33)

        LineGO1(KLineX, KLineY, 21, 22, 1)
        ' Pairs 23–26 are not set here. They come from the tab endpoints captured in 方形中摺盒, which
        ' must run first.
        LineGO1(KLineX, KLineY, 23, 24, 1)
        LineGO1(KLineX, KLineY, 25, 26, 1)


        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        ' The fixed name lets code elsewhere find the fold-line shape on the page.
        sX.Name = "Dstr_Boxk_Line"
        sX.Selected = True

        Call SetOutLineColor(1, sX)

    End Sub

    ''' <summary>
    ''' Adds guides at the panel edges and at 0.5 offsets from them. The second argument is 1 when
    ''' given an x coordinate and 0 when given a y coordinate.
    ''' </summary>
    Sub 導線()

        Dim x As Single
        x = AX(0) - 0.5
        GuideLine(x, 1)


        GuideLine(AX(0), 1)
        GuideLine(AX(10), 1)
        x = AX(10) + 0.5
        GuideLine(x, 1)
        GuideLine(AX(11), 1)
        x = AX(11) - 0.5
        GuideLine(x, 1)
        GuideLine(AX(21), 1)
        x = AX(21) + 0.5
        GuideLine(x, 1)
        GuideLine(AX(22), 1)
        x = AX(22) + 0.5
        GuideLine(x, 1)
        GuideLine(AX(28), 1)
        GuideLine(AX(30), 1)

        x = AY(0) - 0.5
        GuideLine(x, 0)
        GuideLine(AY(0), 0)
        GuideLine(AY(1), 0)
        x = AY(1) + 0.5
        GuideLine(x, 0)
        GuideLine(AY(10), 0)
        x = AY(10) + 0.5
        GuideLine(x, 0)
        GuideLine(AY(12), 0)
        x = AY(12) - 0.5
        GuideLine(x, 0)
        GuideLine(AY(21), 0)
        x = AY(21) + 0.5
        GuideLine(x, 0)

    End Sub

    ''' <summary>
    ''' Places trim marks on the 裁切線 layer at panel corners and fold points. Each mark gets a third
    ''' argument from 0 to 3 depending on where the point lies.
    ''' </summary>
    Sub 裁切線()

        DRAW.ActivePage.Layers(My.Resources.裁切線).Activate()

        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(AX(1), AY(1) + SH, AX(1), AY(1) + SH)

        ' Only this mark is raised 2.5 above its point; the others use 0.5 or no offset.
        DrawLineArta1(AX(1), AY(1) + 2.5, 3)

        DrawLineArta1(AX(10), AY(10) + 0.5, 3)
        DrawLineArta1(AX(12), AY(12) + 0.5, 3)
        DrawLineArta1(AX(21), AY(21) + 0.5, 3)
        DrawLineArta1(AX(22), AY(22) + 0.5, 3)
        DrawLineArta1(AX(22), AY(22), 2)

        DrawLineArta1(AX(23) + 0.5, AY(23), 2)
        DrawLineArta1(AX(24) + 0.5, AY(24), 2)
        DrawLineArta1(AX(25), AY(25), 2)
        
        DrawLineArta1(AX(29), AY(29), 2)
        DrawLineArta1(AX(30), AY(30), 2)
        DrawLineArta1(AX(31), AY(31), 2)
        DrawLineArta1(AX(34), AY(34), 2)
        
        DrawLineArta1(AX(41), AY(41), 2)
      
        DrawLineArta1(AX(0), AY(0), 0)

        DrawLineArta1(AX(43), AY(43) - 0.5, 0)
        DrawLineArta1(AX(42), AY(42) - 0.5, 0)
        DrawLineArta1(AX(41), AY(41), 0)
        DrawLineArta1(AX(36), AY(36), 0)
        DrawLineArta1(AX(35), AY(35), 0)
        DrawLineArta1(AX(34), AY(34), 0)
        DrawLineArta1(AX(31), AY(31), 0)


        DrawLineArta1(AX(0), AY(0), 1)
        DrawLineArta1(AX(1), AY(1), 1)
        DrawLineArta1(AX(10) - 0.5, AY(10), 1)
        DrawLineArta1(AX(12), AY(12), 1)
        DrawLineArta1(AX(21), AY(21), 1)
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()


        ' Once the marks are drawn, the layer is set non-editable so later edits on the page leave
        ' them in place.
        DRAW.ActivePage.Layers(My.Resources.裁切線).Editable = False

    End Sub


    ''' <summary>
    ''' Shows the flat layout picture as a preview when the form loads.
    ''' </summary>
    Private Sub 方形中摺盒frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBox1.Image = My.Resources.方形中摺盒平面圖
    End Sub

    Private Sub BuldChk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuldChk.CheckedChanged

    End Sub

    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter

    End Sub

    Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label23.Click

    End Sub

    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged

    End Sub

    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click

    End Sub

    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click

    End Sub

    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged

    End Sub

End Class
