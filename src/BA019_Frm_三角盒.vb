' Draws the flat die-line of a triangular-prism box into the drawing application from sizes typed
' on the form. Go開始繪製 checks the drawing connection and calls 三角盒繪製. That routine converts the
' inputs, computes every corner into the shared AX/AY arrays and sets the page size. It then
' traces the outline, the four slots and four rotated tongue pieces. K線 traces the fold lines, and
' the dimension, guideline and cut-mark routines run only when their check boxes are ticked; all
' of them read AX/AY, D7, D13 and TunkoW, so they hold only after 三角盒繪製 has filled these.
Imports System.Math

Public Class BA019_Frm_三角盒
    ''' <summary>
    ''' Corner points of the die-line by index. 三角盒繪製 assigns every index from 0 to 43, and every
    ''' other routine reads them, so the index numbers must stay in step across all methods.
    ''' </summary>
    Dim AX(50) As Single
    Dim AY(50) As Single
    ''' <summary>
    ''' Board thickness, fixed at 0.1 in 三角盒繪製. Adjacent panel edges are offset by it, and slots are
    ''' 2*Ply tall.
    ''' </summary>
    Dim Ply As Single
    ''' <summary>
    ''' Shape being built. Each pass creates it as a zero-length segment, then replaces its geometry
    ''' with the accumulated curve crv via CopyAssign.
    ''' </summary>
    Dim SX
    ''' <summary>
    ''' Endpoint pairs for crease lines, filled and used only inside K線, at indices 1 to 38.
    ''' </summary>
    Dim KLineX(40) As Single
    Dim kLineY(40) As Single
    ''' <summary>
    ''' Offset along a side to the near edge of a TunkoW-wide span centred at three quarters of the
    ''' side. With SW 6 and TunkoW 1, D7 = 3 + (3 - 1)/2 = 4, so the span runs 4 to 5 around 4.5.
    ''' </summary>
    Dim D7 As Single
    ''' <summary>
    ''' Gap from the far panel corner to a slot that is TunkoW - 2*Ply wide. With SW 6, TunkoW 1 and
    ''' Ply 0.1, the slot covers 4 to 4.8, so D13 = 6 - 4 - 0.8 = 1.2.
    ''' </summary>
    Dim D13 As Single
    ''' <summary>
    ''' Tongue width and height, taken from TextBox6 and TextBox5 and divided by 10.
    ''' </summary>
    Dim TunkoW As Single
    Dim TunkoH As Single

    ''' <summary>
    ''' Builds one shape on the cut-line layer by handing DrawLineArta1 a series of corners, some
    ''' nudged up by 0.5 or 1.5, each with a third argument of 0 to 3. The layer is set non-editable
    ''' after the shape is assigned.
    ''' </summary>
    Sub 裁切線()
        DRAW.ActivePage.Layers(My.Resources.裁切線).Activate
        crv = DRAW.ActiveDocument.CreateCurve
        ' Placeholder start shape; its geometry is overwritten by crv at the end.
        SX = DRAW.ActiveLayer.CreateLineSegment(AX(1), AY(1) + SH, AX(1), AY(1) + SH)
        DrawLineArta1(AX(35), AY(35), 3) ' 紐洞
        DrawLineArta1(AX(36), AY(36) + 0.5, 3)
        DrawLineArta1(AX(38), AY(38) + 1.5, 3)
        DrawLineArta1(AX(39), AY(39) + 0.5, 3)
        DrawLineArta1(AX(40), AY(40) + 0.5, 3)
        DrawLineArta1(AX(0), AY(0) + 0.5, 3)
        DrawLineArta1(AX(3), AY(3) + 1.5, 3)
        DrawLineArta1(AX(6), AY(6) + 0.5, 3)
        DrawLineArta1(AX(8), AY(8) + 0.5, 3) ' 紐片
        DrawLineArta1(AX(12), AY(12) + 0.5, 3)

        DrawLineArta1(AX(3), AY(3), 2)
        DrawLineArta1(AX(7), AY(8), 2)
        DrawLineArta1(AX(10), AY(10), 2)
        DrawLineArta1(AX(11), AY(11), 2)
        DrawLineArta1(AX(12), AY(12), 2)
        DrawLineArta1(AX(14), AY(14), 2)
        DrawLineArta1(AX(15), AY(15), 2)
        DrawLineArta1(AX(16), AY(16), 2)
        DrawLineArta1(AX(18), AY(18), 2)
        DrawLineArta1(AX(23), AY(23), 2)

        DrawLineArta1(AX(14), AY(14), 0)
        DrawLineArta1(AX(15), AY(15), 0)
        DrawLineArta1(AX(16), AY(16) - 0.5, 0)
        DrawLineArta1(AX(17), AY(17), 0)
        DrawLineArta1(AX(18), AY(18), 0)
        DrawLineArta1(AX(20), AY(20), 0)
        DrawLineArta1(AX(23), AY(23), 0)
        DrawLineArta1(AX(26), AY(26), 0)
        DrawLineArta1(AX(32), AY(32), 0)

        DrawLineArta1(AX(29), AY(29), 1)
        DrawLineArta1(AX(30), AY(30), 1)
        DrawLineArta1(AX(31), AY(31), 1)
        DrawLineArta1(AX(32), AY(32), 1)
        DrawLineArta1(AX(37), AY(37), 1)
        DrawLineArta1(AX(38), AY(38), 1)
        DrawLineArta1(AX(39), AY(39), 1)
        DrawLineArta1(AX(40), AY(40), 1)
        SX.Curve.CopyAssign(crv)
        SX.Fill.ApplyNoFill()

        DRAW.ActivePage.Layers(My.Resources.裁切線).Editable = False
    End Sub
    ''' <summary>
    ''' Stops quietly when OpenDRAW returns False. Otherwise it minimizes the form before drawing.
    ''' </summary>
    Public Overrides Sub Go開始繪製()
        If OpenDRAW() = False Then
            Exit Sub
        End If
        Me.WindowState = FormWindowState.Minimized

        三角盒繪製()
    End Sub

    ''' <summary>
    ''' Reads the inputs and computes all points before anything reads AX/AY. K線 and the optional
    ''' layers are called last because they depend on those points.
    ''' </summary>
    Sub 三角盒繪製()
        Dim i
        Dim OX As Double

        ' Val returns 0 for empty or non-numeric text. An SW of 0 then makes the divisions by SW
        ' below give NaN coordinates rather than raise an error.
        SW = Val(txtSW.Text) / 10
        SH = Val(txtSH.Text) / 10
        TunkoW = Val(TextBox6.Text) / 10
        TunkoH = Val(TextBox5.Text) / 10

        Ply = 0.1           '        材料的原紙厚

        Dim ZX(10) As Single
        Dim ZY(10) As Single

        Dim x As Single
        Dim Y As Single
        Dim FrameW As Single
        Dim FrameH As Single
        Dim FrameL As Single
        Dim FrameD As Double

        Dim PointA_X As Single
        Dim PointA_Y As Single
        Dim PointB_X As Single
        Dim PointB_Y As Single

        Dim PointB1_X As Single
        Dim PointA1_X As Single
        Dim PointA1_Y As Single

        Dim PointB2_Y As Single
        Dim PointA2_Y As Single
        Dim PointA2_X As Single
        Dim PointD As Single

        Dim OriginX As Single
        Dim ZX1 As Double
        Dim ZY1 As Double
        Dim ZX2 As Double
        Dim ZY2 As Double

        '------------------------------------------------------------
        '       計算和值
        '------------------------------------------------------------
        Y = 0.8

        ' PointA_Y is the height of an equilateral triangle of side SW, SW*√3/2. For SW 6:
        ' PointA_Y 5.196, PointB_Y 2.598, PointA_X 1.5, PointA1_Y 1.732; with Y 0.8, PointA2_Y
        ' 1.962, PointD 0.462 and FrameH 0.924.
        PointA_Y = Sqrt(SW * SW - SW / 2 * (SW / 2))
        PointB_X = SW / 2
        PointB_Y = PointB_X * PointA_Y / SW
        PointA_X = Sqrt((PointB_X ^ 2) - (PointB_Y ^ 2))
        PointA1_X = SW - PointA_X
        PointA1_Y = PointB_Y / PointA1_X * (SW / 2)
        PointB1_X = PointB_Y - PointA1_Y
        PointB2_Y = PointB_Y + Y
        PointA2_Y = PointA_X * PointB2_Y / PointB_Y
        PointA2_X = Y
        PointD = PointA2_Y - PointA_X
        FrameH = Sqrt((PointD ^ 2) + (PointA2_X ^ 2))

        D7 = SW / 2 + ((SW / 2) - TunkoW) / 2
        D13 = SW - D7 - (TunkoW - (Ply * 2))
        ' 紐片 ZX,ZY 
        ZX1 = D7 * PointA_Y / SW
        ZY1 = Sqrt(D7 ^ 2 - ZX1 ^ 2)
        FrameW = (PointB_X + FrameH) * SW / PointB_X
        ' Vertical drop matching FrameH on a 60-degree slope, 1.600 in the SW 6 example. It places
        ' points 11 and 15.
        FrameD = Tan(60 * PI / 180) * FrameH

        ' Far end of the slot span along the side, 4.8 in the example, giving ZX2 4.157 and ZY2
        ' 2.4 for points 2 and 4.
        OX = D7 + TunkoW - (Ply * 2)      ' 七，
        ZX2 = OX * PointA_Y / SW
        ZY2 = Sqrt(OX ^ 2 - ZX2 ^ 2)

        '------------------------------------------------------------
        '        計算尺寸
        '------------------------------------------------------------
        x = 1.5 ' 紐片寬度

        ' Page width holds three SW panels plus the 1.5 strap and a 1 margin each side. Length
        ' holds SH plus a triangle above and below plus margins. For SW 6 and SH 10 this gives
        ' 21.5 by 22.392.
        FrameW = SW * 3 + x + 2     '            成品左右至左右
        FrameL = SH + PointA_Y * 2 + 2   '           成品長
        ' Reused as the top edge of the body. In the example AY(0) is 16.196, the bottom AY(26) is
        ' 6.196, and the lower apex lands at 1.
        PointB1_X = SH + PointA_Y + 1         '成品深至中心
        OriginX = SW + 1 + x          '   縫份

        SetNewPage()

        doc1.MasterPage.SetSize(FrameW, FrameL)

        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate

        ' Points 0 to 6 trace the top triangle on the middle panel: 0 and 6 are its base ends, 3
        ' its apex, and 1/2 and 4/5 the slot spans on each slanted edge.
        AX(0) = OriginX : AY(0) = PointB1_X
        AX(1) = AX(0) + ZY1 : AY(1) = AY(0) + ZX1
        AX(2) = AX(0) + ZY2 : AY(2) = AY(0) + ZX2
        AX(3) = AX(0) + SW / 2 : AY(3) = AY(0) + PointA_Y
        AX(6) = AX(0) + SW : AY(6) = AY(0)
        AX(5) = AX(6) - ZY1 : AY(5) = AY(1)
        AX(4) = AX(6) - ZY2 : AY(4) = AY(2)
        ' Each LineGO1 range ends at a tongue anchor (1, 4, 21 or 24), and the index order across
        ' the calls is the drawing order of the outline.
        crv = DRAW.ActiveDocument.CreateCurve
        SX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))
        LineGO1(AX, AY, 0, 1, 0)            '   由上而下
        LineGO1(AX, AY, 2, 4, 0)
        ' Points 7 to 13 outline the right panel's top flap. They start Ply below the middle
        ' panel's edge, and 13 runs down SH - 2*Ply.
        AX(7) = AX(6) : AY(7) = AY(6) - Ply
        AX(8) = AX(6) + PointA_X : AY(8) = AY(7) + PointB_Y
        AX(9) = AX(7) + SW / 2 : AY(9) = AY(7) + PointA1_Y
        AX(10) = AX(9) + PointD : AY(10) = AY(9) + Y     ' 位於右下底的短線緣上第二點

        AX(12) = AX(7) + SW : AY(12) = AY(7)
        ZY(1) = AX(12) + PointD : ZX(1) = AY(12) + PointA2_X
        ZY(2) = PointA1_X : ZX(2) = PointA_Y
        AX(11) = AX(12) - FrameH : AY(11) = AY(12) + FrameD
        AX(13) = AX(12) : AY(13) = AY(12) - (SH - Ply * 2)
        LineGO1(AX, AY, 5, 13, 0)
        ' Points 14 to 25 mirror the top flaps downward from AY(20) = AY(0) - SH, again offset by
        ' Ply.
        AX(20) = AX(6) : AY(20) = AY(6) - SH
        AX(19) = AX(20) : AY(19) = AY(20) + Ply
        AX(18) = AX(8) : AY(18) = AY(19) - PointB_Y
        AX(17) = AX(9) : AY(17) = AY(19) - PointA1_Y
        AX(16) = AX(10) : AY(16) = AY(17) - Y
        AX(15) = AX(11) : AY(15) = AY(19) - FrameD
        AX(14) = AX(13) : AY(14) = AY(13)
        AX(21) = AX(5) : AY(21) = AY(20) - ZX1
        AX(22) = AX(4) : AY(22) = AY(20) - ZX2
        AX(23) = AX(3) : AY(23) = AY(20) - PointA_Y
        AX(26) = AX(0) : AY(26) = AY(0) - SH

        AX(24) = AX(2) : AY(24) = AY(22)        ' 右上
        AX(25) = AX(1) : AY(25) = AY(21)        ' 右上
        LineGO1(AX, AY, 14, 21, 0)
        LineGO1(AX, AY, 22, 24, 0)

        ' Points 27 to 33 form the left panel's bottom flap, the right top flap mirrored in both
        ' axes.
        AX(27) = AX(26) : AY(27) = AY(26) + Ply
        AX(28) = AX(27) - PointA_X : AY(28) = AY(27) - PointB_Y
        AX(31) = AX(27) - SW / 2 : AY(31) = AY(27) - PointA1_Y
        AX(30) = AX(31) - PointD : AY(30) = AY(31) - PointA2_X
        AX(29) = AX(28) - PointD : AY(29) = AY(28) - PointA2_X
        AX(32) = AX(27) - SW : AY(32) = AY(27)
        AX(33) = AX(26) - SW : AY(33) = AY(32)

        ' Points 34 to 36 form a 1.5-wide strip on the left panel's outer edge, with its ends cut
        ' back 0.5 vertically.
        AX(34) = AX(33) - 1.5 : AY(34) = AY(33) + 0.5       ' 紐洞ｘｙ
        AX(35) = AX(34) : AY(35) = AY(34) + SH - Ply * 2 - 1
        AX(36) = AX(35) + 1.5 : AY(36) = AY(35) + 0.5
        AX(37) = AX(36) : AY(37) = AY(7)

        AX(38) = AX(31) : AY(38) = AY(37) + PointA1_Y
        AX(39) = AX(30) : AY(39) = AY(38) + PointA2_X
        AX(40) = AX(29) : AY(40) = AY(8) + PointA2_X
        AX(42) = AX(0) : AY(42) = AY(0) - Ply
        AX(41) = AX(28) : AY(41) = AY(42) + PointB_Y
        AX(43) = AX(0) : AY(43) = AY(0)

        ' Four slots, each TunkoW wide and 2*Ply tall, sit on the side-panel flap edges at D13
        ' from the panel corner. K線 leaves gaps over these same spans.
        Call 舌扣插孔(AX(37) + D13, AY(37), TunkoW, Ply * 2, 0)
        Call 舌扣插孔(AX(12) - D13 - TunkoW, AY(7), TunkoW, Ply * 2, 0)
        Call 舌扣插孔(AX(14) - D13 - TunkoW, AY(19), TunkoW, Ply * 2, 1)
        Call 舌扣插孔(AX(32) + D13, AY(32), TunkoW, Ply * 2, 1)

        ' Closes the outline through the left panel and strip to point 43, which equals point 0.
        LineGO1(AX, AY, 25, 43, 0)

        SX.Curve.CopyAssign(crv)
        SX.Fill.ApplyNoFill()
        SX.Selected = True
        SetOutLineColor(0, SX)


        '---------------------------------------------------------
        crv = DRAW.ActiveDocument.CreateCurve
        ' Each tongue is drawn by 舌扣三 at its anchor point, then rotated about that anchor by ±60
        ' or ±120 degrees so it lies along its slanted triangle edge.
        SX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))
        Call 舌扣三(AX(1), AY(1), TunkoW, TunkoH, Ply, 1)
        SX.Curve.CopyAssign(crv)
        SX.Fill.ApplyNoFill()
        SX.Name = "Ton1"
        SX.Selected = True
        i = DRAW.ActiveSelectionRange
        i.RotateEx(60, AX(1), AY(1))
        SX.Selected = False         ' 旋轉原舌扣片 =True

        crv = DRAW.ActiveDocument.CreateCurve       '       多一個舌扣片
        SX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))
        Call 舌扣三(AX(4), AY(4), TunkoW, TunkoH, Ply, 1)
        SX.Curve.CopyAssign(crv)
        SX.Fill.ApplyNoFill()
        SX.Name = "Ton2"
        SX.Selected = True
        i = DRAW.ActiveSelectionRange
        i.RotateEx(-60, AX(4), AY(4))
        SX.Selected = False

        crv = DRAW.ActiveDocument.CreateCurve       '       再多一個舌扣片
        SX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))
        Call 舌扣三(AX(21), AY(21), TunkoW, TunkoH, Ply, 1)
        SX.Curve.CopyAssign(crv)
        SX.Fill.ApplyNoFill()
        SX.Name = "Ton2"
        SX.Selected = True
        i = DRAW.ActiveSelectionRange
        i.RotateEx(-120, AX(21), AY(21))
        SX.Selected = False

        crv = DRAW.ActiveDocument.CreateCurve       '       再多一個舌扣片
        SX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))
        Call 舌扣三(AX(24), AY(24), TunkoW, TunkoH, Ply, 1)
        SX.Curve.CopyAssign(crv)
        SX.Fill.ApplyNoFill()
        SX.Name = "Ton2"
        SX.Selected = True
        i = DRAW.ActiveSelectionRange
        i.RotateEx(120, AX(24), AY(24))
        SX.Selected = False

        K線()

        ' Each optional layer is drawn only when its check box is ticked.
        If Chk_Buld_A.Checked Then
            製稿圖層()
        End If
        If Chk_GuideLine_A.Checked Then
            導線()
        End If
        If Chk_CutLine_A.Checked Then
            裁切線()
        End If

    End Sub
    ''' <summary>
    ''' Traces all creases as one shape named Dstr_Boxk_Line, passing each KLine pair to LineGO1
    ''' with mode 1. The horizontal creases on the side panels stop at each slot span, D13 to D13 +
    ''' TunkoW from the corner, so no crease crosses a slot.
    ''' </summary>
    Sub K線()
        crv = DRAW.ActiveDocument.CreateCurve
        SX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))

        KLineX(1) = AX(37)
        kLineY(1) = AY(37)
        KLineX(2) = AX(37) + D13
        kLineY(2) = kLineY(1)
        LineGO1(KLineX, kLineY, 1, 2, 1)

        KLineX(3) = AX(37) + D13 + TunkoW
        kLineY(3) = kLineY(2)
        KLineX(4) = AX(42)
        kLineY(4) = kLineY(3)
        LineGO1(KLineX, kLineY, 3, 4, 1)


        KLineX(5) = AX(0)
        kLineY(5) = AY(0)
        KLineX(6) = AX(6)
        kLineY(6) = kLineY(5)
        LineGO1(KLineX, kLineY, 5, 6, 1)


        KLineX(7) = AX(7)
        kLineY(7) = AY(7)
        KLineX(8) = AX(12) - D13 - TunkoW
        kLineY(8) = kLineY(7)
        LineGO1(KLineX, kLineY, 7, 8, 1)

        KLineX(9) = AX(7)
        kLineY(9) = AY(7)
        KLineX(10) = AX(7) + D7
        kLineY(10) = kLineY(9)
        KLineX(11) = AX(12)
        kLineY(11) = AY(12)
        KLineX(12) = AX(12) - D13
        kLineY(12) = kLineY(9)
        LineGO1(KLineX, kLineY, 11, 12, 1)


        KLineX(13) = AX(32)
        kLineY(13) = AY(32)
        KLineX(14) = AX(32) + D13
        kLineY(14) = kLineY(13)
        LineGO1(KLineX, kLineY, 13, 14, 1)

        KLineX(15) = AX(32) + D13 + TunkoW
        kLineY(15) = AY(27)
        KLineX(16) = AX(27)
        kLineY(16) = kLineY(15)
        LineGO1(KLineX, kLineY, 15, 16, 1)

        KLineX(17) = AX(26)
        kLineY(17) = AY(26)
        KLineX(18) = AX(20)
        kLineY(18) = kLineY(17)
        LineGO1(KLineX, kLineY, 17, 18, 1)

        KLineX(19) = AX(19)
        kLineY(19) = AY(19)
        KLineX(20) = AX(14) - D13 - TunkoW
        kLineY(20) = kLineY(19)
        LineGO1(KLineX, kLineY, 19, 20, 1)

        KLineX(21) = AX(14)
        kLineY(21) = AY(14)
        KLineX(22) = AX(14) - D13
        kLineY(22) = kLineY(19)
        LineGO1(KLineX, kLineY, 21, 22, 1)

        KLineX(23) = AX(37)
        kLineY(23) = AY(37)
        KLineX(24) = AX(32)
        kLineY(24) = AY(32)
        LineGO1(KLineX, kLineY, 23, 24, 1)


        KLineX(25) = AX(0)
        kLineY(25) = AY(0)
        KLineX(26) = AX(26)
        kLineY(26) = AY(26)
        LineGO1(KLineX, kLineY, 25, 26, 1)


        KLineX(27) = AX(7)
        kLineY(27) = AY(7)
        KLineX(28) = AX(19)
        kLineY(28) = AY(19)
        LineGO1(KLineX, kLineY, 27, 28, 1)


        KLineX(29) = AX(38)
        kLineY(29) = AY(38)
        KLineX(30) = AX(31)
        kLineY(30) = AY(31)
        LineGO1(KLineX, kLineY, 29, 30, 1)


        ' Short creases across each tongue base join 1-2, 4-5, 21-22 and 24-25, the points where
        ' the tongues were anchored.
        KLineX(31) = AX(1)
        kLineY(31) = AY(1)
        KLineX(32) = AX(2)
        kLineY(32) = AY(2)
        LineGO1(KLineX, kLineY, 31, 32, 1)


        KLineX(33) = AX(4)
        kLineY(33) = AY(4)
        KLineX(34) = AX(5)
        kLineY(34) = AY(5)
        LineGO1(KLineX, kLineY, 33, 34, 1)

        KLineX(35) = AX(21)
        kLineY(35) = AY(21)
        KLineX(36) = AX(22)
        kLineY(36) = AY(22)
        LineGO1(KLineX, kLineY, 35, 36, 1)

        KLineX(37) = AX(24)
        kLineY(37) = AY(24)
        KLineX(38) = AX(25)
        kLineY(38) = AY(25)
        LineGO1(KLineX, kLineY, 37, 38, 1)


        SX.Curve.CopyAssign(crv)
        SX.Fill.ApplyNoFill()
        SX.Name = "Dstr_Boxk_Line"
        SX.Selected = True
        SetOutLineColor(1, SX)

    End Sub

    ''' <summary>
    ''' Draws dimension shapes on the drafting layer from a local ZX/ZY list. Each LineGOB call gets
    ''' a consecutive index range and four numeric arguments, and most points sit 0.5 outside the
    ''' outline.
    ''' </summary>
    Sub 製稿圖層()
        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate

        Dim ZX(80) As Single
        Dim ZY(80) As Single

        ZX(1) = AX(37) - 0.5   '7
        ZY(1) = AY(37) + 0.5   '33

        ZX(2) = AX(42)   '2
        ZY(2) = AY(42) + 0.5 '35

        ZX(3) = AX(27)     '3
        ZY(3) = AY(27) - 0.5 '21

        ZX(4) = AX(32) - 0.5  '12
        ZY(4) = AY(32) - 0.5  '22

        ZX(5) = AX(37) - 0.5
        ZY(5) = AY(37)

        ' 由43 >> 7
        LineGOB(ZX, ZY, 1, 5, 0, 10, 0, 0)

        ' Points 6 to 9 are the four corners of the middle panel.
        ZX(6) = AX(0)
        ZY(6) = AY(0)

        ZX(7) = AX(6)
        ZY(7) = AY(6)

        ZX(8) = AX(20)
        ZY(8) = AY(20)

        ZX(9) = AX(26)
        ZY(9) = AY(26)
        '大框
        LineGOB(ZX, ZY, 6, 9, 10, 10, 0, 0)

        ZX(10) = AX(7)          '小寬
        ZY(10) = AY(7) + 0.5    '33

        ZX(11) = AX(12) + 0.5         ' 大寬
        ZY(11) = AY(12) + 0.5       '33

        ZX(12) = AX(13) + 0.5         ' 大高
        ZY(12) = AY(13) - 0.5       '21

        ZX(13) = AX(19)         '小高
        ZY(13) = AY(19) - 0.5    '21

        ' 第二個
        LineGOB(ZX, ZY, 10, 13, 0, 10, 0, 0)

        '第三個******************************


        ZX(14) = AX(0)
        ZY(14) = AY(0)

        ZX(15) = AX(0)
        ZY(15) = AY(0) + 0.5  ' 7

        ZX(16) = AX(3)      '大寬
        ZY(16) = AY(3) + 0.5   ' 33 = 長

        ZX(17) = AX(6)
        ZY(17) = AY(6) + 0.5    '小寬

        ZX(18) = AX(6)                  '第四點
        ZY(18) = AY(6)

        ' 純線
        LineGOB(ZX, ZY, 14, 18, 10, 0, 10, 0)

        '最後

        ZX(19) = AX(26)
        ZY(19) = AY(26)

        ZX(20) = AX(20)
        ZY(20) = AY(20)

        ZX(21) = AX(20)
        ZY(21) = AY(20) - 0.5

        ZX(22) = AX(23)
        ZY(22) = AY(23) - 0.5

        ZX(23) = AX(26)
        ZY(23) = AY(26) - 0.5


        ' 大框
        LineGOB(ZX, ZY, 19, 23, 10, 0, 10, 0)


    End Sub

    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged

    End Sub

    ''' <summary>
    ''' Places guidelines through chosen outline points. X values are passed with 1 and Y values
    ''' with 0, so the flag tells GuideLine which coordinate it receives.
    ''' </summary>
    Sub 導線()
        GuideLine(AX(35), 1)

        GuideLine(AX(37) - 0.5, 1)
        GuideLine(AX(37), 1)
        GuideLine(AX(38), 1)
        GuideLine(AX(40), 1)
        GuideLine(AX(0), 1)
        GuideLine(AX(1), 1)
        GuideLine(AX(2), 1)
        GuideLine(AX(3), 1)
        GuideLine(AX(4), 1)
        GuideLine(AX(5), 1)
        GuideLine(AX(6), 1)
        GuideLine(AX(7), 1)
        GuideLine(AX(8), 1)
        GuideLine(AX(9), 1)
        GuideLine(AX(10), 1)

        GuideLine(AX(11), 1)
        GuideLine(AX(12), 1)
        GuideLine(AX(12) + 0.5, 1)

        GuideLine(AY(23) - 0.5, 0)
        GuideLine(AY(23), 0)
        GuideLine(AY(24), 0)
        GuideLine(AY(25), 0)
        GuideLine(AY(26), 0)
        GuideLine(AY(29), 0)
        GuideLine(AY(30), 0)
        GuideLine(AY(31), 0)
        GuideLine(AY(37), 0)
        GuideLine(AY(38), 0)
        GuideLine(AY(39), 0)
        GuideLine(AY(40), 0)

        GuideLine(AY(0) + 0.5, 0)
        GuideLine(AY(0), 0)
        GuideLine(AY(1), 0)
        GuideLine(AY(2), 0)
        GuideLine(AY(3), 0)

    End Sub

    Private Sub 三角盒frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Resources.三角盒
        PictureBox1.Image = My.Resources.三角盒平面圖
    End Sub

    Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label23.Click

    End Sub
End Class
