' Draws the flat layout of a four-panel box with a rounded lock tab on top of each panel into the
' open DRAW document. 心鎖盒 reads the size boxes and computes key points into the class-level AX/AY
' arrays. It then draws the cut outline and the chosen bottom style, and calls K線 and, depending
' on the checkboxes, 製稿圖層, 導線 and 裁切線. All of these read the same AX/AY points, so they must run
' after it. 心鎖 adds one tab to the shared crv curve, and the Load handler presets the bottom-style
' controls from SoftTitle.
Imports VB = Microsoft.VisualBasic
Imports System.Math
Public Class BA021_Frm_心鎖盒
    ''' <summary>
    ''' Key points of the layout, filled by 心鎖盒 and read afterward by K線, 製稿圖層, 導線 and 裁切線. Index 0
    ''' is the top-left corner of the first panel, Y grows toward the lock tabs, and the body runs
    ''' to lower Y values.
    ''' </summary>
    Dim AX(50) As Single
    Dim AY(50) As Single
    ''' <summary>
    ''' Glue flap width from 取得糊邊尺寸(SH), set on each run of 心鎖盒; the lid-bottom style also receives
    ''' it.
    ''' </summary>
    Dim InsertSize As Single
    ''' <summary>
    ''' Ear width for the RadioButton8 bottom, chosen from SH bands and capped below half a panel
    ''' width.
    ''' </summary>
    Dim earsize As Single
    Dim PLY As Single
    Dim H1 As Single
    Dim H2 As Single
    Dim H3 As Single
    Dim H4 As Single
    ''' <summary>
    ''' Crease endpoints: slots 1–29 are set in K線, and slots 30–38 are captured from
    ''' Kline_X/Kline_Y right after the bottom-style calls in 心鎖盒.
    ''' </summary>
    Dim KLineX(40) As Single
    Dim KLineY(40) As Single

#Region "DrawGo"
    ''' <summary>
    ''' Stops when OpenDRAW reports failure; otherwise minimizes this form and draws the whole box.
    ''' </summary>
    Public Overrides Sub Go開始繪製()
        If OpenDRAW() = False Then Exit Sub
        Me.WindowState = FormWindowState.Minimized
        Call 心鎖盒()
    End Sub
#End Region
    Public Sub 心鎖盒()
        Dim SY As Double
        Dim EX As Double
        Dim EY As Double
        Dim CX As Double
        Dim CY As Double
        Dim H5 As Single
        ' Input values are divided by 10 before use, so 60 in txtSW gives SW = 6.
        SW = Val(txtSW.Text) / 10
        ' SH is read from txtSW as well, so SH always equals SW and every SH-based size below
        ' scales with the width.
        SH = Val(txtSW.Text) / 10
        SL = Val(txtSL.Text) / 10
        ' For SW = 6: H1 = 3, H2 = 2.25, H4 = 0.5625. H1 is both the inset of each tab and the
        ' height of the strip between the panel tops and the horizontal crease.
        H1 = SW / 2
        H2 = H1 * 0.75
        H3 = H2
        H4 = H2 * 0.25
        H5 = 1.5
        PLY = 0.1
        '==============分析原始值   End===================
        '糊邊尺寸
        InsertSize = 取得糊邊尺寸(SH)
        ''耳寬度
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
        ''如果耳寬大於短邊
        If earsize >= SW / 2 Then
            earsize = SW / 2 - 0.2
        End If
        Dim DrawWidth As Single
        ' (SW + SH) * 2 spans the four panels because SH equals SW; InsertSize adds the glue flap
        ' and 2 adds margin. For SW = 6 this is 26 + InsertSize.
        DrawWidth = (SW + SH) * 2 + InsertSize + 2
        Dim DrawHeight As Single, NewX As Single, NewY As Single
        ' The lid bottom needs an extra SH + InsertSize below the body, while the other styles
        ' reserve SH * 2/3. NewX later becomes AY(0), so it lifts the panel tops far enough for
        ' whatever hangs below.
        If RadioButton8.Checked = True Then
            DrawHeight = SL + SH + InsertSize + SH + H4 + 2
            NewX = SL + SH + H1 + InsertSize + 1
        Else
            DrawHeight = SL + SH * (2 / 3) + SH + H4 + 2
            NewX = SL + SH * (2 / 3) + H1 + 1
        End If
        NewY = InsertSize + 1
        ' The page is recreated and then resized to fit the layout computed above.
        Call SetNewPage()
        doc1.MasterPage.SetSize(DrawWidth, DrawHeight)

        ' Activating this layer first makes the outline shapes below land on it.
        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate()

        ' crv collects every subpath of the cut outline. sX is only a holder shape whose geometry
        ' is replaced by crv at the CopyAssign below, so its start point does not matter.
        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))
        ' The X origin takes NewY (InsertSize + 1), which leaves exactly 1 between the page edge
        ' and the glue flap at AX(27).
        AX(0) = NewY

        AY(0) = NewX
        '=========心鎖下邊==============

        AX(1) = AX(0) + H1
        AY(1) = AY(0)
        ' Points 1–4 of each panel trace a square step H1 in from the panel's left edge: up H2,
        ' across H2, then back down to AY(0).
        AX(2) = AX(1)
        AY(2) = AY(1) + H2
        AX(3) = AX(2) + H2
        AY(3) = AY(2)
        AX(4) = AX(3)
        AY(4) = AY(3) - H2
        '================================
        '=========心鎖下邊==============
        AX(5) = AX(0) + SW
        ' Points 5–9, 10–14 and 15–19 repeat that step, each set one panel width SW further right.
        AY(5) = AY(0)
        AX(6) = AX(5) + H1
        AY(6) = AY(5)
        AX(7) = AX(6)
        AY(7) = AY(6) + H2
        AX(8) = AX(7) + H2
        AY(8) = AY(7)
        AX(9) = AX(8)
        AY(9) = AY(8) - H2
        ''================================
        AX(10) = AX(5) + SW
        AY(10) = AY(0)
        AX(11) = AX(10) + H1
        AY(11) = AY(10)
        AX(12) = AX(11)
        AY(12) = AY(11) + H2
        AX(13) = AX(12) + H2
        AY(13) = AY(12)
        AX(14) = AX(13)
        AY(14) = AY(13) - H2
        ''================================
        AX(15) = AX(10) + SW
        AY(15) = AY(0)
        AX(16) = AX(15) + H1
        AY(16) = AY(15)
        AX(17) = AX(16)
        AY(17) = AY(16) + H2
        AX(18) = AX(17) + H2
        AY(18) = AY(17)
        AX(19) = AX(18)
        AY(19) = AY(18) - H2
        ''================================
        AX(20) = AX(15) + SW
        ' Point 20 is the right edge at AX(0) + 4·SW. Point 21 drops H1 to the crease level and 22
        ' drops a further SL to the body bottom; 23–25 then step back left one SW each, so AX(25)
        ' equals AX(5).
        AY(20) = AY(0)
        AX(21) = AX(20)
        AY(21) = AY(20) - H1
        AX(22) = AX(21)
        AY(22) = AY(21) - SL
        AX(23) = AX(22) - SW
        AY(23) = AY(22)
        AX(24) = AX(23) - SW
        AY(24) = AY(23)
        AX(25) = AX(24) - SW
        AY(25) = AY(24)
        '===========================================

        AX(26) = AX(0)
        ' Points 26–31 outline the glue flap InsertSize left of the first panel. It has 45° cuts
        ' at 27 and 28 toward the bottom corner 26 and the crease point 29, a second short flap
        ' from 30 up to 31 at AY(0), and 32 closes the path at the origin.
        AY(26) = AY(22)
        AX(27) = AX(26) - InsertSize
        AY(27) = AY(22) + InsertSize
        '================================
        AX(29) = AX(0)
        AY(29) = AY(0) - H1
        AX(28) = AX(29) - InsertSize
        AY(28) = AY(29) - InsertSize
        AX(30) = AX(29) - InsertSize
        AY(30) = AY(29) + InsertSize
        ''========================
        AX(31) = AX(30)
        AY(31) = AY(0)
        ''===============================
        AX(32) = AX(0)
        ' Points 33–35 are the panel boundaries on the crease level AY(29); only the crease,
        ' artwork and guide methods use them.
        AY(32) = AY(0)
        AX(33) = AX(5)
        AY(33) = AY(29)
        AX(34) = AX(10)
        AY(34) = AY(29)
        AX(35) = AX(15)
        AY(35) = AY(29)
        ' 心鎖 appends to the shared crv, so these calls must come after the CreateCurve above and
        ' before the CopyAssign below.
        Call 心鎖(AX(0), AY(0))
        Call 心鎖(AX(5), AY(5))
        Call 心鎖(AX(10), AY(10))
        Call 心鎖(AX(15), AY(15))
        ' The right edge (20 to 22) and the glue flap path (26 to 32) are drawn here; the bottom
        ' edge between 22 and 26 is left to the bottom-style branch that follows.
        Call LineGO1(AX, AY, 20, 22, 0)
        Call LineGO1(AX, AY, 26, 32, 0)

        ' CheckBox1 switches the last InsertdowA argument between 1 and 0; the Load handler ticks
        ' it only for one of the two titles that select RadioButton7.
        If RadioButton7.Checked = True Then
            If CheckBox1.Checked = True Then
                Call InsertdowA(AX(26), AY(26), 1, SW, SH, SL, SeltaRia1.B_Size, 1)
            Else
                Call InsertdowA(AX(26), AY(26), 1, SW, SH, SL, SeltaRia1.B_Size, 0)
            End If
        ElseIf RadioButton8.Checked = True Then
            ' Kline_X/Kline_Y are overwritten by each drawing call, so their values are copied
            ' into KLineX slots right after each call. Slots 32–33 hold points 25 and 26, and K線
            ' later draws all of these pairs.
            Call BoxEarNew1(AX(24), AY(24), earsize, SH, A_Size, B_Size, 3, 0)
            KLineX(30) = Kline_X(1)
            KLineY(30) = Kline_Y(1)
            KLineX(31) = Kline_X(2)
            KLineY(31) = Kline_Y(2)
            Call UP_lid1(AX(25), AY(25), SW, SH, InsertSize, 0, 1, Kline_X, Kline_Y)
            Call LineGO1(AX, AY, 23, 24, 0)
            KLineX(32) = AX(25)
            KLineY(32) = AY(25)
            KLineX(33) = AX(26)
            KLineY(33) = AY(26)
            KLineX(37) = Kline_X(1)
            KLineY(37) = Kline_Y(1)
            KLineX(38) = Kline_X(2)
            KLineY(38) = Kline_Y(2)
            Call BoxEarNew1(AX(22), AY(22), earsize, SH, A_Size, B_Size, 2, 1)
            KLineX(34) = Kline_X(1)
            KLineY(34) = Kline_Y(1)
            KLineX(35) = Kline_X(2)
            KLineY(35) = Kline_Y(2)
        Else
            ' Any style other than RadioButton7 or RadioButton8 ends up here; Sdicdown starts at
            ' point 26, and its four returned points go into slots 35–38.
            Call Sdicdown(AX(26), AY(26), 1, SL, SH, SW, SeltaRia1.A_Size, Me)
            KLineX(35) = Kline_X(1)
            KLineY(35) = Kline_Y(1)
            KLineX(36) = Kline_X(2)
            KLineY(36) = Kline_Y(2)
            KLineX(37) = Kline_X(3)
            KLineY(37) = Kline_Y(3)
            KLineX(38) = Kline_X(4)
            KLineY(38) = Kline_Y(4)

        End If
        ' Only now does sX receive the whole outline accumulated in crv. It is left unfilled,
        ' selected, and given outline color index 0.
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        sX.Selected = True
        Call SetOutLineColor(0, sX)
        '=========依原設定輸出尺寸、布林、導線、裁切線==========
        Call K線()
        If Chk_Buld_A.Checked = True Then Call 製稿圖層()
        If Chk_GuideLine_A.Checked = True Then Call 導線()
        If Chk_CutLine_A.Checked = True Then Call 裁切線()
    End Sub
#Region "製稿圖層"
    ''' <summary>
    ''' Draws the artwork layer. It produces panel shapes that extend 0.5 past the side edges and 1
    ''' below the body bottom, an extra lid area for RadioButton8, and four closed tab outlines
    ''' grown by about 0.5, each filled with one of two alternating CMYK tints.
    ''' </summary>
    Public Sub 製稿圖層()
        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()
        ' Each index range in SEX/SEY is one shape: 1–6, 7–11, 12–16 and 17–21 are panels, 22–27
        ' is the lid, and 28–74 are the four tab outlines.
        Dim SEX(80) As Single, SEY(80) As Single
        ' First panel shape: along the crease from 29 to 33, down to 1 below the bottom, then back
        ' up with a 0.5 margin on the glue-flap side.
        SEX(1) = AX(29)
        SEY(1) = AY(29)
        SEX(2) = AX(33)
        SEY(2) = AY(33)
        SEX(3) = AX(25)
        SEY(3) = AY(25) - 1
        SEX(4) = AX(26) - 0.5
        SEY(4) = AY(26) - 1
        SEX(5) = AX(29) - 0.5
        SEY(5) = AY(29) - 0.5
        SEX(6) = AX(29)
        SEY(6) = AY(29)
        Call LineGOB(SEX, SEY, 1, 6, 0, 10, 0, 0)
        SEX(7) = AX(33)
        SEY(7) = AY(33)
        SEX(8) = AX(34)
        SEY(8) = AY(34)
        SEX(9) = AX(24)
        SEY(9) = AY(24) - 1
        ' With the lid bottom, the second panel reaches 0.5 past point 25 and closes there;
        ' otherwise it closes at crease point 33.
        If RadioButton8.Checked = True Then
            SEX(10) = AX(25) + 0.5
            SEY(10) = AY(25) - 1
            SEX(11) = AX(25)
            SEY(11) = AY(25)
        Else
            SEX(10) = AX(25)
            SEY(10) = AY(25) - 1
            SEX(11) = AX(33)
            SEY(11) = AY(33)
        End If
        Call LineGOB(SEX, SEY, 7, 11, 10, 0, 0, 0)
        SEX(12) = AX(34)
        SEY(12) = AY(34)
        SEX(13) = AX(35)
        SEY(13) = AY(35)
        SEX(14) = AX(23)
        SEY(14) = AY(23) - 1
        SEX(15) = AX(24)
        SEY(15) = AY(24) - 1
        SEX(16) = AX(34)
        SEY(16) = AY(34)
        Call LineGOB(SEX, SEY, 12, 16, 0, 10, 0, 0)
        SEX(17) = AX(35)
        SEY(17) = AY(35)
        ' The last panel reaches 0.5 beyond the right edge, at both the crease level and the
        ' bottom.
        SEX(18) = AX(21) + 0.5
        SEY(18) = AY(21)
        SEX(19) = AX(22) + 0.5
        SEY(19) = AY(22) - 1
        SEX(20) = AX(23)
        SEY(20) = AY(23) - 1
        SEX(21) = AX(35)
        SEY(21) = AY(35)
        Call LineGOB(SEX, SEY, 17, 21, 10, 0, 0, 0)
        ' The lid area spans from point 26 to 25 and reaches SW + 0.5 below AY(25), for example
        ' 6.5 when SW = 6, with 0.5 extra on each side.
        If RadioButton8.Checked = True Then
            SEX(22) = AX(26)
            SEY(22) = AY(26)
            SEX(23) = AX(25)
            SEY(23) = AY(25)
            SEX(24) = AX(25) + 0.5
            SEY(24) = AY(25) - 1
            SEX(25) = AX(25) + 0.5
            SEY(25) = AY(25) - (SW + 0.5)
            SEX(26) = AX(26) - 0.5
            SEY(26) = SEY(25)
            SEX(27) = AX(26) - 0.5
            SEY(27) = AY(26)
            Call LineGOB(SEX, SEY, 22, 27, 10, 10, 0, 0)
        End If
        ' The first tab outline starts 0.5 left of and above the origin. It follows the tab step
        ' 0.5 outside, arcs over the lobes, and returns along AY(29) to close.
        SEX(28) = AX(0) - 0.5
        SEY(28) = AY(0) + 0.5
        SEX(29) = AX(1) - 0.5
        SEY(29) = AY(1) + 0.5
        SEX(30) = AX(2) - 0.5
        SEY(30) = AY(2)
        SEX(31) = AX(2) + H2 / 2
        SEY(31) = AY(2) + H2 / 2 + 0.5
        SEX(32) = AX(3) + 0.5
        SEY(32) = AY(3) + 0.5
        SEX(33) = AX(3) + H2 / 2 + 0.5
        SEY(33) = AY(3) - H2 / 2
        SEX(34) = AX(5) + 0.7
        SEY(34) = AY(5) + 0.5
        SEX(35) = AX(5)
        SEY(35) = AY(5)

        SEX(36) = AX(33)
        SEY(36) = AY(33)

        SEX(37) = AX(29) - 0.5
        SEY(37) = AY(29)

        SEX(38) = AX(0) - 0.5
        SEY(38) = AY(0)

        crv = DRAW.ActiveDocument.CreateCurve
        ''================
        sX = DRAW.ActiveLayer.CreateLineSegment(SEX(28), SEY(28), SEX(28), SEY(28))
        With crv.CreateSubPath(SEX(28), SEY(28))
            .AppendLineSegment(SEX(29), SEY(29))
            .AppendLineSegment(SEX(30), SEY(30))
            ' Each curve segment repeats its end point as its last pair. Its middle pair takes X
            ' from one neighbour and Y from the other, which bulges the lobe outward. In the last
            ' segment that control sits H2/2 − 0.7 below point 33, so the curve drops to 0.7 past
            ' the next panel start.
            .AppendCurveSegment2(SEX(31), SEY(31), SEX(30), SEY(31), SEX(31), SEY(31))
            .AppendCurveSegment2(SEX(32), SEY(32), SEX(32), SEY(31), SEX(32), SEY(32))
            .AppendCurveSegment2(SEX(33), SEY(33), SEX(33), SEY(32), SEX(33), SEY(33))
            .AppendCurveSegment2(SEX(34), SEY(34), SEX(33), SEY(33) - (H2 / 2 - 0.7), SEX(34), SEY(34))
            .AppendLineSegment(SEX(35), SEY(35))
            .AppendLineSegment(SEX(36), SEY(36))
            .AppendLineSegment(SEX(37), SEY(37))
            .AppendLineSegment(SEX(38), SEY(38))
            .Closed = True
        End With
        sX.Fill.ApplyNoFill()
        sX.Curve.CopyAssign(crv)
        ' Black outline with the first outline style and no arrowheads; the uniform fill is set to
        ' a light tint afterward, alternating 10/10/0/0 and 0/10/0/0 across the four tabs.
        sX.Outline.SetProperties(0, _
                DRAW.OutlineStyles(0), _
                DRAW.CreateCMYKColor(0, 0, 0, 100), _
                DRAW.ArrowHeads(0), _
                DRAW.ArrowHeads(0), _
                False, _
                False, _
                0, _
                0, _
                0.0, _
                100)
        sX.Fill.UniformColor.CMYKAssign(10, 10, 0, 0)
        ' The second tab uses the same offsets measured from panel point 5, closing along the
        ' crease between 34 and 33.
        SEX(39) = AX(5)
        SEY(39) = AY(5)
        SEX(40) = AX(5) + 0.7
        SEY(40) = AY(5) + 0.5
        SEX(41) = AX(6) - 0.5
        SEY(41) = AY(6) + 0.5
        SEX(42) = AX(7) - 0.5
        SEY(42) = AY(7)
        SEX(43) = AX(7) + H2 / 2
        SEY(43) = AY(7) + H2 / 2 + 0.5
        SEX(44) = AX(8) + 0.5
        SEY(44) = AY(8) + 0.5
        SEX(45) = AX(8) + H2 / 2 + 0.5
        SEY(45) = AY(8) - H2 / 2
        SEX(46) = AX(10) + 0.7
        SEY(46) = AY(10) + 0.5
        SEX(47) = AX(10)
        SEY(47) = AY(10)
        SEX(48) = AX(34)
        SEY(48) = AY(34)
        SEX(49) = AX(33)
        SEY(49) = AY(33)
        SEX(50) = AX(5)
        SEY(50) = AY(5)
        crv = DRAW.ActiveDocument.CreateCurve
        ''================
        sX = DRAW.ActiveLayer.CreateLineSegment(SEX(39), SEY(39), SEX(39), SEY(39))
        With crv.CreateSubPath(SEX(39), SEY(39))
            .AppendLineSegment(SEX(40), SEY(40))
            .AppendLineSegment(SEX(41), SEY(41))
            .AppendLineSegment(SEX(42), SEY(42))
            .AppendCurveSegment2(SEX(43), SEY(43), SEX(42), SEY(43), SEX(43), SEY(43))
            .AppendCurveSegment2(SEX(44), SEY(44), SEX(44), SEY(43), SEX(44), SEY(44))
            .AppendCurveSegment2(SEX(45), SEY(45), SEX(45), SEY(44), SEX(45), SEY(45))
            .AppendCurveSegment2(SEX(46), SEY(46), SEX(45), SEY(45) - (H2 / 2 - 0.7), SEX(46), SEY(46))
            .AppendLineSegment(SEX(47), SEY(47))
            .AppendLineSegment(SEX(48), SEY(48))
            .AppendLineSegment(SEX(49), SEY(49))
            .AppendLineSegment(SEX(50), SEY(50))
            .Closed = True
        End With
        sX.Fill.ApplyNoFill()
        sX.Curve.CopyAssign(crv)
        sX.Outline.SetProperties(0, _
                DRAW.OutlineStyles(0), _
                DRAW.CreateCMYKColor(0, 0, 0, 100), _
                DRAW.ArrowHeads(0), _
                DRAW.ArrowHeads(0), _
                False, _
                False, _
                0, _
                0, _
                0.0, _
                100)
        sX.Fill.UniformColor.CMYKAssign(0, 10, 0, 0)

        ' The third tab uses the same offsets from panel point 10, closing between crease points
        ' 35 and 34.
        SEX(51) = AX(10)
        SEY(51) = AY(10)
        SEX(52) = AX(10) + 0.7
        SEY(52) = AY(10) + 0.5
        SEX(53) = AX(11) - 0.5
        SEY(53) = AY(11) + 0.5
        SEX(54) = AX(12) - 0.5
        SEY(54) = AY(12)
        SEX(55) = AX(12) + H2 / 2
        SEY(55) = AY(12) + H2 / 2 + 0.5
        SEX(56) = AX(13) + 0.5
        SEY(56) = AY(13) + 0.5
        SEX(57) = AX(13) + H2 / 2 + 0.5
        SEY(57) = AY(13) - H2 / 2
        SEX(58) = AX(15) + 0.7
        SEY(58) = AY(15) + 0.5
        SEX(59) = AX(15)
        SEY(59) = AY(15)
        SEX(60) = AX(35)
        SEY(60) = AY(35)
        SEX(61) = AX(34)
        SEY(61) = AY(34)
        SEX(62) = AX(10)
        SEY(62) = AY(10)
        crv = DRAW.ActiveDocument.CreateCurve
        ''================
        sX = DRAW.ActiveLayer.CreateLineSegment(SEX(51), SEY(51), SEX(51), SEY(51))
        With crv.CreateSubPath(SEX(51), SEY(51))
            .AppendLineSegment(SEX(52), SEY(52))
            .AppendLineSegment(SEX(53), SEY(53))
            .AppendLineSegment(SEX(54), SEY(54))
            .AppendCurveSegment2(SEX(55), SEY(55), SEX(54), SEY(55), SEX(55), SEY(55))
            .AppendCurveSegment2(SEX(56), SEY(56), SEX(56), SEY(55), SEX(56), SEY(56))
            .AppendCurveSegment2(SEX(57), SEY(57), SEX(57), SEY(56), SEX(57), SEY(57))
            .AppendCurveSegment2(SEX(58), SEY(58), SEX(57), SEY(57) - (H2 / 2 - 0.7), SEX(58), SEY(58))
            .AppendLineSegment(SEX(59), SEY(59))
            .AppendLineSegment(SEX(60), SEY(60))
            .AppendLineSegment(SEX(61), SEY(61))
            .AppendLineSegment(SEX(62), SEY(62))
            .Closed = True
        End With
        sX.Fill.ApplyNoFill()
        sX.Curve.CopyAssign(crv)
        sX.Outline.SetProperties(0, _
                DRAW.OutlineStyles(0), _
                DRAW.CreateCMYKColor(0, 0, 0, 100), _
                DRAW.ArrowHeads(0), _
                DRAW.ArrowHeads(0), _
                False, _
                False, _
                0, _
                0, _
                0.0, _
                100)
        sX.Fill.UniformColor.CMYKAssign(10, 10, 0, 0)
        ''
        SEX(63) = AX(15)
        ' The fourth tab differs at its end: it runs to AX(20) + 0.5 and down to AY(21), so its
        ' margin matches the last panel shape.
        SEY(63) = AY(15)
        SEX(64) = AX(15) + 0.7
        SEY(64) = AY(15) + 0.5
        SEX(65) = AX(16) - 0.5
        SEY(65) = AY(16) + 0.5
        SEX(66) = AX(17) - 0.5
        SEY(66) = AY(17)
        SEX(67) = AX(17) + H2 / 2
        SEY(67) = AY(17) + H2 / 2 + 0.5
        SEX(68) = AX(18) + 0.5
        SEY(68) = AY(18) + 0.5
        SEX(69) = AX(18) + H2 / 2 + 0.5
        SEY(69) = AY(18) - H2 / 2
        SEX(70) = AX(20) + 0.7
        SEY(70) = AY(20) + 0.5
        SEX(71) = AX(20) + 0.5
        SEY(71) = AY(20)
        SEX(72) = AX(21) + 0.5
        SEY(72) = AY(21)
        SEX(73) = AX(35)
        SEY(73) = AY(35)
        SEX(74) = AX(15)
        SEY(74) = AY(15)
        crv = DRAW.ActiveDocument.CreateCurve
        ''================
        sX = DRAW.ActiveLayer.CreateLineSegment(SEX(63), SEY(63), SEX(63), SEY(63))
        With crv.CreateSubPath(SEX(63), SEY(63))
            .AppendLineSegment(SEX(64), SEY(64))
            .AppendLineSegment(SEX(65), SEY(65))
            .AppendLineSegment(SEX(66), SEY(66))
            .AppendCurveSegment2(SEX(67), SEY(67), SEX(66), SEY(67), SEX(67), SEY(67))
            .AppendCurveSegment2(SEX(68), SEY(68), SEX(68), SEY(67), SEX(68), SEY(68))
            .AppendCurveSegment2(SEX(69), SEY(69), SEX(69), SEY(68), SEX(69), SEY(69))
            .AppendCurveSegment2(SEX(70), SEY(70), SEX(69), SEY(69) - (H2 / 2 - 0.7), SEX(70), SEY(70))
            .AppendLineSegment(SEX(71), SEY(71))
            .AppendLineSegment(SEX(72), SEY(72))
            .AppendLineSegment(SEX(73), SEY(73))
            .AppendLineSegment(SEX(74), SEY(74))
            .Closed = True
        End With
        sX.Fill.ApplyNoFill()
        sX.Curve.CopyAssign(crv)
        sX.Outline.SetProperties(0, _
                DRAW.OutlineStyles(0), _
                DRAW.CreateCMYKColor(0, 0, 0, 100), _
                DRAW.ArrowHeads(0), _
                DRAW.ArrowHeads(0), _
                False, _
                False, _
                0, _
                0, _
                0.0, _
                100)
        sX.Fill.UniformColor.CMYKAssign(0, 10, 0, 0)
    End Sub
#End Region

#Region "K線"
    ''' <summary>
    ''' Draws every crease as one new curve named Dstr_Boxk_Line with outline color index 1: the
    ''' crease along AY(29), a diagonal per panel, the four vertical folds, and the bottom fold or
    ''' the bottom-style creases.
    ''' </summary>
    Public Sub K線()
        crv = DRAW.ActiveDocument.CreateCurve
        ''================
        sX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))
        ' Slots 1–2 run from (AX(0), AY(0) − H1) to (AX(0) + H1, AY(0)), a 45° line because both
        ' offsets are H1. Pairs 5–6, 7–8 and 11–12 give the same diagonal for the other panels.
        KLineX(1) = AX(29)
        KLineY(1) = AY(29)
        KLineX(2) = AX(1)
        KLineY(2) = AY(1)
        Call LineGO1(KLineX, KLineY, 1, 2, 1)
        KLineX(3) = AX(29)
        KLineY(3) = AY(29)
        KLineX(4) = AX(33)
        KLineY(4) = AY(33)
        Call LineGO1(KLineX, KLineY, 3, 4, 1)
        KLineX(5) = AX(33)
        KLineY(5) = AY(33)
        KLineX(6) = AX(6)
        KLineY(6) = AY(6)
        Call LineGO1(KLineX, KLineY, 5, 6, 1)

        KLineX(7) = AX(34)
        KLineY(7) = AY(34)
        KLineX(8) = AX(11)
        KLineY(8) = AY(11)
        Call LineGO1(KLineX, KLineY, 7, 8, 1)

        KLineX(9) = AX(33)
        KLineY(9) = AY(33)
        KLineX(10) = AX(34)
        KLineY(10) = AY(34)
        Call LineGO1(KLineX, KLineY, 9, 10, 1)


        KLineX(11) = AX(35)
        KLineY(11) = AY(35)
        KLineX(12) = AX(16)
        KLineY(12) = AY(16)
        Call LineGO1(KLineX, KLineY, 11, 12, 1)

        KLineX(13) = AX(35)
        KLineY(13) = AY(35)
        ' This segment is horizontal: AY(21) equals AY(0) − H1, the same level as crease point 35.
        KLineX(14) = AX(21)
        KLineY(14) = AY(21)
        Call LineGO1(KLineX, KLineY, 13, 14, 1)

        KLineX(15) = AX(34)
        KLineY(15) = AY(34)
        KLineX(16) = AX(35)
        KLineY(16) = AY(35)
        Call LineGO1(KLineX, KLineY, 15, 16, 1)

        ' Each triple from here runs from a panel's top corner through its crease point to the
        ' bottom edge; these are the vertical folds.
        KLineX(17) = AX(0)
        KLineY(17) = AY(0)
        KLineX(18) = AX(29)
        KLineY(18) = AY(29)
        KLineX(19) = AX(26)
        KLineY(19) = AY(26)
        Call LineGO1(KLineX, KLineY, 17, 19, 1)

        KLineX(20) = AX(5)
        KLineY(20) = AY(5)
        KLineX(21) = AX(33)
        KLineY(21) = AY(33)
        KLineX(22) = AX(25)
        KLineY(22) = AY(25)
        Call LineGO1(KLineX, KLineY, 20, 22, 1)


        KLineX(23) = AX(10)
        KLineY(23) = AY(10)
        KLineX(24) = AX(34)
        KLineY(24) = AY(34)
        KLineX(25) = AX(24)
        KLineY(25) = AY(24)

        Call LineGO1(KLineX, KLineY, 23, 25, 1)

        KLineX(26) = AX(15)
        KLineY(26) = AY(15)
        KLineX(27) = AX(35)
        KLineY(27) = AY(35)
        KLineX(28) = AX(23)
        KLineY(28) = AY(23)
        Call LineGO1(KLineX, KLineY, 26, 28, 1)


        ' Slots 30–38 come from the RadioButton8 branch of 心鎖盒, so K線 relies on having been called
        ' after it; slot 36 is not drawn here.
        If RadioButton8.Checked = True Then
            Call LineGO1(KLineX, KLineY, 30, 31, 1)
            Call LineGO1(KLineX, KLineY, 32, 33, 1)
            Call LineGO1(KLineX, KLineY, 34, 35, 1)
            Call LineGO1(KLineX, KLineY, 37, 38, 1)
        Else
            ' Bottom fold along AY(22) from point 26 to 22; KLineY(32) takes AY(22), which has the
            ' same value as AY(23).
            KLineX(29) = AX(26)
            KLineY(29) = AY(26)
            KLineX(30) = AX(25)
            KLineY(30) = AY(25)
            KLineX(31) = AX(24)
            KLineY(31) = AY(24)
            KLineX(32) = AX(23)
            KLineY(32) = AY(22)
            KLineX(33) = AX(22)
            KLineY(33) = AY(22)
            Call LineGO1(KLineX, KLineY, 29, 33, 1)
        End If
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        sX.Name = "Dstr_Boxk_Line"
        sX.Selected = True
        Call SetOutLineColor(1, sX)
    End Sub
#End Region

#Region "心鎖"
    ''' <summary>
    ''' Adds one lock tab at panel corner (X, Y) to the shared crv. Its local AX/AY shadow the class
    ''' fields, so the layout points are untouched. For SW = 6 the tab runs straight to X + 3,
    ''' curves up 2.25, adds lobes sized H2/2, and ends with a straight run from X + 5.25 back to Y
    ''' at X + 6.
    ''' </summary>
    Public Sub 心鎖(ByVal X As Single, ByVal Y As Single)
        Dim AX(30) As Single
        Dim AY(30) As Single
        AX(0) = X
        AY(0) = Y
        AX(1) = AX(0) + H1
        AY(1) = AY(0)
        AX(2) = AX(1)
        AY(2) = AY(1) + H2
        AX(3) = AX(2) + H2
        AY(3) = AY(2)
        AX(4) = AX(3) + (H2 / 2)
        AY(4) = AY(1) + (H2 / 2)
        AX(5) = AX(4) - (H2 / 2)
        AY(5) = AY(4) - (H2 / 2)
        AX(6) = AX(1) + H1
        AY(6) = AY(5)
        Call LineGO1(AX, AY, 0, 1, 0)
        ''================
        crv.CreateSubPath(AX(1), AY(1)).AppendCurveSegment2(AX(2), AY(2), AX(1) + H4, AY(1) + H4, AX(2), AY(2) - H4)
        Call LeftRadianNew(AX(2), AY(2), H2 / 2, H2 / 2, 0, 0)
        Call LeftRadianNew(AX(2) + (H2 / 2), AY(2) + (H2 / 2), (H2 / 2), (H2 / 2), 1, 0)
        Call LeftRadianNew(AX(3), AY(3), (H2 / 2), (H2 / 2), 1, 0)
        Call LeftRadianNew(AX(4), AY(4), (H2 / 2), 0, 2, 1)
        Call LineGO1(AX, AY, 5, 6, 0)
    End Sub
#End Region

#Region "導線"
    ''' <summary>
    ''' Coordinates taken from AX are passed with 1 and those from AY with 0. The guides cover the
    ''' glue flap edge and 0.5 beyond it, each tab step, the right edge and 0.5 past it, and the
    ''' bottom, crease, top and lobe heights.
    ''' </summary>
    Public Sub 導線()
        '================
        Call GuideLine(AX(31) - 0.5, 1)
        Call GuideLine(AX(31), 1)
        Call GuideLine(AX(32), 1)
        '==============紅色導孔   End====================
        Call GuideLine(AX(1), 1)
        Call GuideLine(AX(3), 1)
        Call GuideLine(AX(5), 1)
        Call GuideLine(AX(7), 1)
        Call GuideLine(AX(8), 1)
        '==============綠色導孔   End======================
        Call GuideLine(AX(10), 1)
        Call GuideLine(AX(12), 1)
        Call GuideLine(AX(13), 1)
        Call GuideLine(AX(15), 1)
        '=============藍色    End========================
        Call GuideLine(AX(17), 1)
        Call GuideLine(AX(18), 1)
        Call GuideLine(AX(20), 1)
        Call GuideLine(AX(20) + 0.5, 1)
        Call GuideLine(AY(26) - 1, 0)
        Call GuideLine(AY(26), 0)
        Call GuideLine(AY(29), 0)
        Call GuideLine(AY(31) + 0.5, 0)
        Call GuideLine(AY(31), 0)
        Call GuideLine(AY(2), 0)
        Call GuideLine(AY(2) + H2 / 2, 0)
        Call GuideLine(AY(2) + H2 / 2 + 0.5, 0)
    End Sub


#End Region

#Region "裁切線"
    ''' <summary>
    ''' Places DrawLineArta1 marks of types 0 to 3 at tab steps, corners and edges on the cut-line
    ''' layer. It collects them into one shape and then locks the layer.
    ''' </summary>
    Public Sub 裁切線()
        DRAW.ActivePage.Layers(My.Resources.裁切線).Activate()
        ''================
        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(AX(1), AY(1) + SH, AX(1), AY(1) + SH)
        Call DrawLineArta1(AX(31), AY(31) + 0.5, 3)
        Call DrawLineArta1(AX(0), AY(0) + 0.5, 3)
        Call DrawLineArta1(AX(2), AY(2) + 1.5, 3)
        Call DrawLineArta1(AX(3), AY(3) + 1.5, 3)
        ' Points 5, 10, 15 and 20 borrow the Y of the preceding step (AY(3), AY(8), AY(13),
        ' AY(18)). All of these equal AY(0) + H2, so the marks line up.
        Call DrawLineArta1(AX(5), AY(3) + 1.5, 3)
        Call DrawLineArta1(AX(7), AY(7) + 1.5, 3)
        Call DrawLineArta1(AX(8), AY(8) + 1.5, 3)
        Call DrawLineArta1(AX(10), AY(8) + 1.5, 3)
        Call DrawLineArta1(AX(12), AY(12) + 1.5, 3)
        Call DrawLineArta1(AX(13), AY(13) + 1.5, 3)
        Call DrawLineArta1(AX(15), AY(13) + 1.5, 3)
        Call DrawLineArta1(AX(17), AY(17) + 1.5, 3)
        Call DrawLineArta1(AX(18), AY(18) + 1.5, 3)
        Call DrawLineArta1(AX(20), AY(18) + 1.5, 3)
        Call DrawLineArta1(AX(18) + 0.5, AY(18) + H2 / 2, 2)

        Call DrawLineArta1(AX(18), AY(18), 2)
        Call DrawLineArta1(AX(20), AY(20), 2)
        Call DrawLineArta1(AX(21), AY(21), 2)
        Call DrawLineArta1(AX(22), AY(22), 2)
        Call DrawLineArta1(AX(23), AY(23), 2)
        ' Points 22 and 23 receive both type 2 and type 0 marks, and point 26 receives types 0 and
        ' 1.
        Call DrawLineArta1(AX(22), AY(22), 0) 'A(表面)
        Call DrawLineArta1(AX(23), AY(23), 0) 'B(表面)
        Call DrawLineArta1(AX(24), AY(24), 0) 'C(表面)
        Call DrawLineArta1(AX(25), AY(25), 0) 'D(表面)
        Call DrawLineArta1(AX(26), AY(26), 0) 'E(表面)
        Call DrawLineArta1(AX(26), AY(26), 1) 'E(表面)
        Call DrawLineArta1(AX(29), AY(29), 1) '  (表面)
        Call DrawLineArta1(AX(31), AY(31), 1)
        Call DrawLineArta1(AX(2), AY(2), 1)
        Call DrawLineArta1(AX(2), AY(2) + H2 / 2, 1)
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()

        ' Locking the layer after drawing stops later edits on it from moving the marks.
        DRAW.ActivePage.Layers(My.Resources.裁切線).Editable = False
    End Sub
#End Region

#Region "心鎖盒frm_Load"
    ''' <summary>
    ''' Maps SoftTitle to a preview image and the bottom-style controls that 心鎖盒 reads; any other
    ''' title leaves those controls as they are.
    ''' </summary>
    Private Sub 心鎖盒frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case SoftTitle
            Case My.Resources.心形鎖盒插底型
                PictureBox1.Image = My.Resources.pic_心鎖盒左糊插底平面圖
                RadioButton7.Checked = True
            Case My.Resources.心形鎖盒勾插底型
                PictureBox1.Image = My.Resources.pic_心鎖盒左糊勾插底平面圖
                RadioButton7.Checked = True
                CheckBox1.Checked = True
            Case My.Resources.心形鎖盒糊底型
                PictureBox1.Image = My.Resources.pic_心鎖盒左糊糊底平面圖
                RadioButton9.Checked = True
            Case My.Resources.心形鎖盒蓋底型
                PictureBox1.Image = My.Resources.pic_心鎖盒左糊蓋底平面圖
                RadioButton8.Checked = True
        End Select
    End Sub
#End Region

    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter

    End Sub
End Class
