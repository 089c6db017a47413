' Computes the flat layout of a folded-edge box with lid from the sizes typed into the form and
' draws it into the document exposed through the DRAW automation object. Go開始繪製 reads and scales
' the inputs, derives every dependent size into class fields, prepares a page and then calls
' 立體摺邊上蓋盒, which fills DX/DY, AX/AY and KX/KY, draws the outline and calls K線 for the second line
' set. The optional routines 繪製出血, 繪製裁切線, 繪製尺寸標示 and 繪製導線 only read those point arrays, so they
' depend on 立體摺邊上蓋盒 having run first. crv and sX are shared by every drawing routine, and each
' routine replaces them, so each shape has to be finished and named before the next routine
' starts.
Option Explicit On
Public Class BA012_Frm_立體摺邊上蓋盒
    Dim lr1
    ''' <summary>
    ''' Box sizes in drawing units. Go開始繪製 divides each typed millimetre value by 10, so SL, SW, SsH
    ''' and SD are tenths of the entries, and every other size here is derived from them there.
    ''' </summary>
    Dim SL, SW, SH, SD, Dr, SE As Single
    Dim SL2, SsH, SsH1, PostSideSize, SD4 As Single
    Dim A_SIZE, B_size As Single
    ''' <summary>
    ''' Vertices of the outer outline; indices 0 to 118 are used. Most points are placed relative to
    ''' an earlier one, so changing one offset moves every later point built from it.
    ''' </summary>
    Dim AX(130), AY(130) As Single
    ''' <summary>
    ''' Points for the second line set and the tab series. K線 writes slots 64, 65, 86 and 87 twice,
    ''' for two segments each.
    ''' </summary>
    Dim KX(95), KY(95) As Single
    Dim Sh1, SH3, SD3 As Single
    Dim SW3, SF, SG As Single
    ''' <summary>
    ''' Corners of the central SL by SW rectangle: 0 top-left, 1 top-right, 2 bottom-right, 3
    ''' bottom-left, and 4 repeats 0. y grows upward, so the bottom edge lies SW below the top.
    ''' </summary>
    Dim DX(10), DY(10) As Single
    ''' <summary>
    ''' Page width and height set in Go開始繪製. 繪製尺寸標示 uses half of each as an offset.
    ''' </summary>
    Dim Wid_Size, Heig_Size As Single
    ''' <summary>
    ''' Their negations become DX(0) and DY(0), which places the whole layout on the page.
    ''' </summary>
    Dim MoveY, MoveX As Single
    Dim EarDown, CarS, TonWidth As Single
    ''' <summary>
    ''' Ring points for 繪製出血, indices 0 to 64.
    ''' </summary>
    Dim Bx(100), By(100) As Single

    ''' <summary>
    ''' Builds the outer outline in one pass. It places the points around the layout, feeds them to
    ''' LineGO1 in index ranges, and joins the four lid corners with 標準弧度 arcs of radius Dr. It then
    ''' places the tab series, calls K線 and groups both named shapes on the 尺寸台紙 layer.
    ''' </summary>
    Public Sub 立體摺邊上蓋盒()
        Dim a
        Dim lr2(25)

        ' With the sizes in the Go開始繪製 example, MoveX = -16.2 and MoveY = -27.6, so the rectangle
        ' spans x 16.2 to 36.2 and y 27.6 down to 12.6.
        DX(0) = -MoveX
        DY(0) = -MoveY
        DX(1) = DX(0) + SL
        DY(1) = DY(0)
        DX(2) = DX(1)
        DY(2) = DY(1) - SW
        DX(3) = DX(2) - SL
        DY(3) = DY(2)
        DX(4) = DX(0)
        DY(4) = DY(0)

        ' AX(0) starts on the left edge, SsH+SW above the rectangle's top. AY(3) stops SD-Dr above
        ' AY(2), so the Dr corner arc ends exactly SD above AY(2).
        AX(0) = DX(0)
        AY(0) = DY(0) + SsH + SW
        AX(1) = AX(0)
        AY(1) = AY(0) + B_size
        AX(2) = AX(0)
        AY(2) = AY(1) + SW - A_SIZE
        AX(3) = AX(2)
        AY(3) = AY(2) + (SD - Dr)

        ' A new curve and a seed segment start the outline. Every LineGO1 and 標準弧度 call below runs
        ' before crv is copied into sX at the end.
        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(AX(1), AY(0), AX(0), AY(0))
        LineGO1(AX, AY, 0, 3, 0)
        ' AX(4) lies Dr right of and Dr above AX(3), the far end of a quarter arc of radius Dr.
        ' The 標準弧度 call is the only link between indices 3 and 4, because the LineGO1 ranges stop
        ' at 3 and restart at 4.
        AX(4) = AX(3) + Dr
        AY(4) = AY(3) + Dr
        Call 標準弧度(AX(3), AY(3), Dr, 0, "左上", 1)
        AX(5) = AX(3) + SD
        AY(5) = AY(4)
        AX(6) = AX(5)
        AY(6) = AY(5)
        AX(7) = AX(6)
        AY(7) = AY(6) + (SsH1 - CarS)
        ' Points 7 to 10 form a step 2*A_SIZE wide and CarS tall out to the left, then return to
        ' AX(6)'s x before the SE bevel.
        AX(8) = AX(7) - (A_SIZE * 2)
        AY(8) = AY(7)
        AX(9) = AX(8)
        AY(9) = AY(6) + SsH1
        AX(10) = AX(9) + (A_SIZE * 2)
        AY(10) = AY(9)
        ' The horizontal offsets add up to SL. Dr+(SD-Dr) brings AX(10) to AX(0)+SD, and SE+SL2+SE
        ' adds SL-2*SD because SL2 = SL-2*(SD+SE). The mirrored step and arc then add SD. Example:
        ' AX(10)=18.2, AX(13)=34.2, AX(19)=36.2=DX(1).
        AX(11) = AX(10) + SE
        AY(11) = AY(10) + SE
        AX(12) = AX(11) + SL2
        AY(12) = AY(11)
        AX(13) = AX(12) + SE
        AY(13) = AY(12) - SE
        AX(14) = AX(13) + (A_SIZE * 2)
        AY(14) = AY(13)
        AX(15) = AX(14)
        AY(15) = AY(14) - CarS
        AX(16) = AX(15) - (A_SIZE * 2)
        AY(16) = AY(15)
        AX(17) = AX(16)
        AY(17) = AY(14) - SsH1
        AX(18) = AX(17) + (SD - Dr)
        AY(18) = AY(17)
        AX(19) = AX(18) + Dr
        AY(19) = AY(18) - Dr
        Call LineGO1(AX, AY, 4, 18, 0)
        Call 標準弧度(AX(18), AY(18), Dr, 0, "右上", 1)

        ' The right edge mirrors the left one. AY(20) returns to AY(2), AY(21) equals AY(1),
        ' AY(22) equals AY(0), and AY(23) lands at DY(0)+SsH.
        AX(20) = AX(19)
        AY(20) = AY(18) - SD
        AX(21) = AX(20)
        AY(21) = AY(20) - (SW - A_SIZE)
        AX(22) = AX(21)
        AY(22) = AY(21) - B_size
        AX(23) = AX(22)
        AY(23) = AY(22) - SW
        ' AX(24) is the same point as AX(23). From there the outline moves out to the right-hand
        ' part, whose edge AX(27) lies SH right of the rectangle at the level DY(1).
        AX(24) = DX(1)
        AY(24) = DY(1) + SsH
        AX(25) = AX(24) + (SH - EarDown)
        AY(25) = AY(24) - EarDown
        AX(26) = DX(1) + SH - A_SIZE
        AY(26) = DY(1)
        AX(27) = AX(23) + SH
        AY(27) = AY(23) - SsH
        AX(28) = AX(27) + SD
        AY(28) = AY(27) - A_SIZE
        AX(29) = AX(28)
        AY(29) = AY(27) - (SD - A_SIZE)
        ' AY(30) rises SL/2+SF above AY(29). Points 32 to 33 make a 0.5 bevel, and points 34 to 35
        ' make a 2*B_size step.
        AX(30) = AX(29)
        AY(30) = AY(29) + (SL / 2) + SF
        AX(31) = AX(30) + Sh1
        AY(31) = AY(30)
        AX(32) = AX(31)
        AY(32) = AY(31) - (SF - 0.5)
        AX(33) = AX(32) - 0.5
        AY(33) = AY(31) - SF
        AX(34) = AX(33) - (SG - 0.5)
        AY(34) = AY(33)
        AX(35) = AX(34)
        AY(35) = AY(34) - (B_size * 2)
        AX(36) = AX(32)
        AY(36) = AY(35)
        AX(37) = AX(36)
        AY(37) = AY(29) - (A_SIZE * 2)
        AX(38) = AX(36) - CarS
        AY(38) = AY(37)
        AX(39) = AX(38)
        AY(39) = AY(38) + (A_SIZE * 2)
        Call LineGO1(AX, AY, 19, 39, 0)

        AX(40) = AX(37)
        AY(40) = AY(39)
        AX(41) = AX(40) + SE
        AY(41) = AY(40) - SE
        AX(42) = AX(41)
        ' AY(42) drops SW-2*(SE+SD-A_SIZE): 15-2*3.3 = 8.4 in the example. With the two SE bevels,
        ' the run from AY(40) to AY(43) covers SW-2*(SD-A_SIZE) = 11.4.
        AY(42) = AY(41) - (SW - ((SE + (SD - A_SIZE)) * 2))
        AX(43) = AX(42) - SE
        AY(43) = AY(42) - SE
        AX(44) = AX(43)
        AY(44) = AY(43) + (A_SIZE * 2)
        AX(45) = AX(38)
        AY(45) = AY(44)
        AX(46) = AX(45)
        AY(46) = AY(43)
        Call LineGO1(AX, AY, 40, 46, 0)

        AX(47) = AX(44)
        AY(47) = AY(44)
        AX(48) = AX(47)
        ' AY(48) repeats the drop from AY(36) to AY(37), so the step at 49 to 51 mirrors the one
        ' at 34 to 36.
        AY(48) = AY(47) - (AY(36) - AY(37))
        AX(49) = AX(35)
        AY(49) = AY(48)
        AX(50) = AX(49)
        AY(50) = AY(49) - (B_size * 2)
        AX(51) = AX(50) + (SG - 0.5)
        AY(51) = AY(50)
        AX(52) = AX(48)
        AY(52) = AY(51) - 0.5
        AX(53) = AX(48)
        AY(53) = AY(52) - (SF - 0.5)
        AX(54) = AX(30)
        AY(54) = AY(53)
        AX(55) = AX(54)
        AY(55) = AY(43)
        AX(56) = AX(55)
        AY(56) = AY(55) - (SD - (A_SIZE * 2))
        AX(57) = AX(56) - SD
        AY(57) = AY(56) - A_SIZE
        AX(58) = AX(57) - A_SIZE
        AY(58) = AY(57)

        ' Points 59 to 61 bring the outline back to the bottom-right corner DX(2). AX(61) sits SsH
        ' below it, where the lower lid starts.
        AX(59) = DX(2) + (SH - EarDown)
        AY(59) = DY(2) - (SH - EarDown)
        AX(60) = DX(2)
        AY(60) = DY(2) - (SH - A_SIZE)
        AX(61) = AX(60)
        AY(61) = DY(2) - SsH
        AX(62) = AX(61)
        AY(62) = AY(61) - (SD - Dr)
        AX(63) = AX(62) - Dr
        AY(63) = AY(62) - Dr
        Call LineGO1(AX, AY, 47, 62, 0)
        Call 標準弧度(AX(62), AY(62), Dr, 0, "右下", 1)

        ' The lower lid mirrors indices 4 to 19 with y reversed and x running right to left.
        ' AX(77)=AX(4), so AX(78)=AX(77)-Dr ends at AX(0).
        AX(64) = AX(61) - SD
        AY(64) = AY(63)
        AX(65) = AX(64)
        AY(65) = AY(64) - (SsH1 - CarS)
        AX(66) = AX(65) + (A_SIZE * 2)
        AY(66) = AY(65)
        AX(67) = AX(66)
        AY(67) = AY(64) - SsH1
        AX(68) = AX(65)
        AY(68) = AY(67)
        AX(69) = AX(68) - SE
        AY(69) = AY(68) - SE
        AX(70) = AX(69) - SL2
        AY(70) = AY(69)
        AX(71) = AX(70) - SE
        AY(71) = AY(70) + SE
        AX(72) = AX(71) - (A_SIZE * 2)
        AY(72) = AY(71)
        AX(73) = AX(72)
        AY(73) = AY(65)
        AX(74) = AX(73) + (A_SIZE * 2)
        AY(74) = AY(73)
        AX(75) = AX(74)
        AY(75) = AY(64)
        AX(76) = AX(75)
        AY(76) = AY(75)
        AX(77) = AX(4)
        AY(77) = AY(76)
        AX(78) = AX(77) - Dr
        AY(78) = AY(77) + Dr
        Call LineGO1(AX, AY, 63, 77, 0)
        Call 標準弧度(AX(77), AY(77), Dr, 0, "左下", 1)

        AX(79) = AX(78)
        AY(79) = AY(61)
        AX(80) = AX(79)
        AY(80) = AY(79) + A_SIZE
        ' Points 81 and 82 repeat the SH-EarDown and SH-A_SIZE pattern of 59/60 and 25/26 at the
        ' bottom-left corner DX(3). AX(83) then steps SH left to the left-hand part.
        AX(81) = DX(3) - (SH - EarDown)
        AY(81) = DY(3) - (SH - EarDown)
        AX(82) = DX(3) - (SH - A_SIZE)
        AY(82) = DY(3)
        AX(83) = DX(3) - SH
        AY(83) = DY(3)
        AX(84) = AX(83) - SD
        AY(84) = AY(83) + A_SIZE
        AX(85) = AX(84)
        AY(85) = AY(55)
        AX(86) = AX(85)
        AY(86) = AY(48)
        ' Points 86 to 102 mirror the right-hand part: SG, the 0.5 bevel, the 2*B_size step and
        ' Sh1 appear in reverse order.
        AX(87) = AX(86) - SG
        AY(87) = AY(86)
        AX(88) = AX(87)
        AY(88) = AY(87) - (B_size * 2)
        AX(89) = AX(86) - 0.5
        AY(89) = AY(88)
        AX(90) = AX(89) + 0.5
        AY(90) = AY(89) - 0.5
        AX(91) = AX(90)
        AY(91) = AY(53)
        AX(92) = AX(91) - Sh1
        AY(92) = AY(91)
        AX(93) = AX(92)
        AY(93) = AY(44)
        AX(94) = AX(93) + CarS
        AY(94) = AY(93)
        AX(95) = AX(94)
        AY(95) = AY(94) - (A_SIZE * 2)
        Call LineGO1(AX, AY, 78, 95, 0)

        AX(96) = AX(93)
        AY(96) = AY(85)
        AX(97) = AX(96) - SE
        AY(97) = AY(96) + SE
        AX(98) = AX(97)
        AY(98) = AY(41)
        AX(99) = AX(96)
        AY(99) = AY(40)
        AX(100) = AX(99)
        AY(100) = AY(99) - (A_SIZE * 2)
        AX(101) = AX(94)
        AY(101) = AY(100)
        AX(102) = AX(101)
        AY(102) = AY(101) + (A_SIZE * 2)
        Call LineGO1(AX, AY, 96, 102, 0)

        AX(103) = AX(100)
        AY(103) = AY(100)
        AX(104) = AX(103)
        AY(104) = AY(30)
        AX(105) = AX(104) + Sh1
        AY(105) = AY(104)
        AX(106) = AX(105)
        AY(106) = AY(32)
        AX(107) = AX(106) - 0.5
        AY(107) = AY(106) - 0.5
        AX(108) = AX(87)
        AY(108) = AY(107)
        AX(109) = AX(108)
        AY(109) = AY(108) - (B_size * 2)
        AX(110) = AX(106)
        AY(110) = AY(109)
        AX(111) = AX(110)
        AY(111) = AY(102)
        AX(112) = AX(111)
        AY(112) = AY(28)

        ' AX(113) and AX(114) sit at level DY(0), SsH1 and SsH1-A_SIZE left of the rectangle. The
        ' last range starts at the shared index 114 and ends at AX(118)=AX(0), closing the outline
        ' where it began.
        AX(113) = DX(0) - SsH1
        AY(113) = DY(0)
        AX(114) = DX(0) - (SsH1 - A_SIZE)
        AY(114) = DY(0)
        Call LineGO1(AX, AY, 103, 114, 0)

        AX(115) = DX(0) - (SsH - EarDown)
        AY(115) = DY(0) + (SsH - EarDown)
        AX(116) = DX(0)
        AY(116) = DY(0) + (SsH - A_SIZE)
        AX(117) = DX(0)
        AY(117) = DY(0) + SsH
        AX(118) = AX(0)
        AY(118) = AY(0)

        Call LineGO1(AX, AY, 114, 118, 0)

        ' Points 1 to 6 divide SH3 = SL-2*(SD-A_SIZE) into five SD3 steps starting at AX(9), so
        ' KX(6) lands on AX(13). Example: SD3=3.28, KX(1)=17.8, KX(6)=34.2. K線 draws 1–2, 3–4 and
        ' 5–6, and 左右方形舌扣 gets points 3 and 5.
        KX(1) = AX(9)
        KY(1) = AY(9)
        KX(2) = AX(9) + SD3
        KY(2) = AY(9)
        KX(3) = KX(2) + SD3
        KY(3) = KY(2)
        KX(4) = KX(3) + SD3
        KY(4) = KY(2)
        KX(5) = KX(4) + SD3
        KY(5) = KY(2)
        KX(6) = KX(5) + SD3
        KY(6) = KY(2)
        Call 左右方形舌扣(KX(3), KY(3), SD3, SD - A_SIZE, 1)
        Call 左右方形舌扣(KX(5), KY(5), SD3, SD - A_SIZE, 1)
        ' The same five-step series runs along the lower lid from AX(72), with last argument 0
        ' where the upper series passes 1.
        KX(23) = AX(72)
        KY(23) = AY(72)
        KX(24) = KX(23) + SD3
        KY(24) = KY(23)
        KX(25) = KX(24) + SD3
        KY(25) = KY(24)
        KX(26) = KX(25) + SD3
        KY(26) = KY(25)
        KX(27) = KX(26) + SD3
        KY(27) = KY(26)
        KX(28) = KX(27) + SD3
        KY(28) = KY(27)
        Call 左右方形舌扣(KX(24), KY(24), SD3, SD - A_SIZE, 0)
        Call 左右方形舌扣(KX(26), KY(26), SD3, SD - A_SIZE, 0)
        ' A vertical series runs down the right-hand part from AX(37). The first step is
        ' SD4-2*A_SIZE and the others are SD4 = (SW-2*SD)/5, for example 1.8 then 2.2.
        KX(17) = AX(37)
        KY(17) = AY(37)
        KX(18) = KX(17)
        KY(18) = KY(17) - (SD4 - (A_SIZE * 2))
        KX(19) = KX(18)
        KY(19) = KY(18) - SD4
        KX(20) = KX(19)
        KY(20) = KY(19) - SD4
        KX(21) = KX(20)
        KY(21) = KY(20) - SD4
        KX(22) = KX(21)
        KY(22) = KY(21) - SD4
        Call 左右方形舌扣(KX(19), KY(19), SD4, SD - A_SIZE, 2)
        Call 左右方形舌扣(KX(21), KY(21), SD4, SD - A_SIZE, 2)
        ' The left-hand counterpart starts at AX(99) and uses full SD4 steps throughout.
        KX(11) = AX(99)
        KY(11) = AY(99)
        KX(12) = KX(11)
        KY(12) = KY(11) - SD4
        KX(13) = KX(12)
        KY(13) = KY(12) - SD4
        KX(14) = KX(13)
        KY(14) = KY(13) - SD4
        KX(15) = KX(14)
        KY(15) = KY(14) - SD4
        KX(16) = KX(15)
        KY(16) = KY(15) - SD4
        Call 左右方形舌扣(KX(12), KY(12), SD4, SD - A_SIZE, 3)
        Call 左右方形舌扣(KX(14), KY(14), SD4, SD - A_SIZE, 3)

        ' KX(8) and KX(9) centre a gap TonWidth = SL/4 wide along the top edge, starting
        ' (SL-TonWidth)/2 from AX(0): 7.5 and 12.5 from it when SL=20. 舌扣一 is placed at KX(8).
        KX(7) = AX(0)
        KY(7) = AY(0)
        KX(8) = KX(7) + ((SL - TonWidth) / 2)
        KY(8) = KY(7)
        KX(9) = KX(8) + TonWidth
        KY(9) = KY(8)
        KX(10) = KX(22)
        KY(10) = KY(22)

        lr2(24) = 舌扣一(KX(8), KY(8) + A_SIZE, TonWidth, (TonWidth / 5) * 2, A_SIZE, 1)

        ' The outline must be copied into sX and named before K線, because K線 replaces crv and sX
        ' with its own shape.
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        SetOutLineColor(0, sX)
        sX.Name = "Dstr_BoxTM_Line"
        K線()
        ' Both named shapes were created on the active layer, which Go開始繪製 set to 尺寸台紙 beforehand,
        ' so both are found by name there and grouped.
        DRAW.ActiveDocument.CreateSelection(DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_Boxk_Line"), DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_BoxTM_Line"))
        a = DRAW.ActiveSelection.Group
        With DRAW.ActivePage
            Call .Layers(My.Resources.尺寸台紙).Activate
            .Layers(My.Resources.尺寸台紙).Editable = False
        End With

    End Sub
    ''' <summary>
    ''' Draws the second line set from KX points and from AX/DX values set by 立體摺邊上蓋盒, so it only
    ''' works after that routine has filled them. The result is named Dstr_Boxk_Line and gets
    ''' outline colour argument 1, where the outline uses 0.
    ''' </summary>
    Public Sub K線()
        Dim lr2(50)

        crv = DRAW.ActiveDocument.CreateCurve
        ' The seed segment has zero length at KX(1), the start of the first LineGO1 range.
        sX = DRAW.ActiveLayer.CreateLineSegment(KX(1), KY(1), KX(1), KY(1))
        Call LineGO1(KX, KY, 1, 2, 1)
        Call LineGO1(KX, KY, 3, 4, 1)
        Call LineGO1(KX, KY, 5, 6, 1)
        KX(60) = AX(5)
        KY(60) = AY(5)
        KX(61) = AX(17)
        KY(61) = AY(17)
        Call LineGO1(KX, KY, 60, 61, 1)
        KX(62) = AX(2)
        KY(62) = AY(2)
        KX(63) = AX(20)
        KY(63) = AY(20)
        Call LineGO1(KX, KY, 62, 63, 1)
        KX(64) = AX(1)
        KY(64) = AY(1)
        ' AY(21) equals AY(1), so this segment is horizontal from the left edge to KX(8). The next
        ' segment resumes at KX(9), leaving the TonWidth gap open.
        KX(65) = KX(8)
        KY(65) = AY(21)
        Call LineGO1(KX, KY, 64, 65, 1)
        ' KX(64) and KX(65) are overwritten here. Each LineGO1 call has to stay directly after its
        ' own assignments.
        KX(64) = KX(9)
        KY(64) = AY(1)
        KX(65) = AX(21)
        KY(65) = AY(21)
        Call LineGO1(KX, KY, 64, 65, 1)
        KX(31) = AX(0)
        KY(31) = AY(0)
        KX(32) = AX(22)
        KY(32) = AY(22)
        Call LineGO1(KX, KY, 31, 32, 1)
        KX(33) = AX(117)
        KY(33) = AY(117)
        KX(34) = AX(23)
        KY(34) = AY(23)
        Call LineGO1(KX, KY, 33, 34, 1)
        KX(35) = AX(114)
        KY(35) = AY(114)
        KX(36) = DX(0)
        KY(36) = DY(0)
        Call LineGO1(KX, KY, 35, 36, 1)
        KX(37) = DX(0)
        KY(37) = DY(0)
        KX(38) = DX(1)
        KY(38) = DY(1)
        Call LineGO1(KX, KY, 37, 38, 1)
        KX(39) = DX(1)
        KY(39) = DY(1)
        KX(40) = AX(26)
        KY(40) = AY(26)
        Call LineGO1(KX, KY, 39, 40, 1)
        KX(92) = AX(82)
        KY(92) = AY(82)
        KX(93) = DX(3)
        KY(93) = DY(3)
        Call LineGO1(KX, KY, 92, 93, 1)
        KX(41) = DX(3)
        KY(41) = DY(3)
        KX(42) = DX(2)
        KY(42) = DY(2)
        Call LineGO1(KX, KY, 41, 42, 1)
        KX(43) = DX(2)
        KY(43) = DY(2)
        KX(44) = AX(58)
        KY(44) = AY(58)
        Call LineGO1(KX, KY, 43, 44, 1)
        KX(45) = AX(79)
        KY(45) = AY(79)
        KX(46) = AX(61)
        KY(46) = AY(61)
        Call LineGO1(KX, KY, 45, 46, 1)
        KX(49) = AX(76)
        KY(49) = AY(76)
        KX(50) = AX(64)
        KY(50) = AY(64)
        Call LineGO1(KX, KY, 49, 50, 1)

        ' These pairs alternate with points 24 and 26, which were passed to 左右方形舌扣.
        Call LineGO1(KX, KY, 23, 24, 1)
        Call LineGO1(KX, KY, 25, 26, 1)
        Call LineGO1(KX, KY, 27, 28, 1)
        KX(51) = AX(102)
        KY(51) = AY(102)
        KX(52) = AX(111)
        KY(52) = AY(111)
        Call LineGO1(KX, KY, 51, 52, 1)
        KX(53) = AX(29)
        KY(53) = AY(29)
        KX(54) = AX(39)
        KY(54) = AY(39)
        Call LineGO1(KX, KY, 53, 54, 1)
        KX(55) = AX(95)
        KY(55) = AY(95)
        KX(56) = AX(85)
        KY(56) = AY(85)
        Call LineGO1(KX, KY, 55, 56, 1)
        KX(57) = AX(55)
        KY(57) = AY(55)
        KX(58) = AX(46)
        KY(58) = AY(46)
        Call LineGO1(KX, KY, 57, 58, 1)

        Call LineGO1(KX, KY, 11, 12, 1)
        Call LineGO1(KX, KY, 13, 14, 1)
        Call LineGO1(KX, KY, 15, 16, 1)
        KX(66) = AX(111)
        KY(66) = AY(111)
        KX(67) = AX(85)
        KY(67) = AY(85)
        Call LineGO1(KX, KY, 66, 67, 1)
        KX(68) = AX(113)
        KY(68) = AY(113)
        KX(69) = AX(83)
        KY(69) = AY(83)
        Call LineGO1(KX, KY, 68, 69, 1)
        KX(70) = AX(116)
        KY(70) = AY(116)
        KX(71) = DX(0)
        KY(71) = DY(0)
        Call LineGO1(KX, KY, 70, 71, 1)
        KX(72) = DX(0)
        KY(72) = DY(0)
        KX(73) = DX(3)
        KY(73) = DY(3)
        Call LineGO1(KX, KY, 72, 73, 1)
        KX(74) = DX(3)
        KY(74) = DY(3)
        KX(75) = AX(80)
        KY(75) = AY(80)
        Call LineGO1(KX, KY, 74, 75, 1)
        KX(76) = AX(24)
        KY(76) = AY(24)
        KX(77) = DX(1)
        KY(77) = DY(1)
        Call LineGO1(KX, KY, 76, 77, 1)
        KX(78) = DX(1)
        KY(78) = DY(1)
        KX(79) = DX(2)
        KY(79) = DY(2)
        Call LineGO1(KX, KY, 78, 79, 1)
        KX(80) = DX(2)
        KY(80) = DY(2)
        KX(81) = AX(60)
        KY(81) = AY(60)
        Call LineGO1(KX, KY, 80, 81, 1)
        KX(90) = AX(27)
        KY(90) = AY(27)
        KX(91) = AX(57)
        KY(91) = AY(57)
        Call LineGO1(KX, KY, 90, 91, 1)
        KX(82) = AX(29)
        KY(82) = AY(29)
        KX(83) = AX(55)
        KY(83) = AY(55)
        Call LineGO1(KX, KY, 82, 83, 1)

        Call LineGO1(KX, KY, 17, 18, 1)
        Call LineGO1(KX, KY, 19, 20, 1)
        Call LineGO1(KX, KY, 21, 22, 1)
        KX(84) = AX(115)
        KY(84) = AY(115)
        KX(85) = DX(0)
        KY(85) = DY(0)
        Call LineGO1(KX, KY, 84, 85, 1)
        KX(86) = AX(25)
        KY(86) = AY(25)
        KX(87) = DX(1)
        KY(87) = DY(1)
        Call LineGO1(KX, KY, 86, 87, 1)
        ' KX(86) and KX(87) are reused in the same way for the bottom-left and bottom-right corner
        ' lines.
        KX(86) = AX(81)
        KY(86) = AY(81)
        KX(87) = DX(3)
        KY(87) = DY(3)
        Call LineGO1(KX, KY, 86, 87, 1)
        KX(88) = AX(59)
        KY(88) = AY(59)
        KX(89) = DX(2)
        KY(89) = DY(2)
        Call LineGO1(KX, KY, 88, 89, 1)

        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        SetOutLineColor(1, sX)
        sX.Name = "Dstr_Boxk_Line"
    End Sub

    ''' <summary>
    ''' Draws closed rings on the 製稿圖層 layer, each repeating its first point as its last. Points on
    ''' the outer edge are pushed 0.5 outward, which is 5 mm of input, with diagonal bevels at the
    ''' rectangle's corners.
    ''' </summary>
    Public Sub 繪製出血()

        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate
        Bx(0) = DX(0)
        By(0) = DY(0)
        Bx(1) = DX(1)
        By(1) = DY(1)
        Bx(2) = DX(2)
        By(2) = DY(2)
        Bx(3) = DX(3)
        By(3) = DY(3)
        Bx(4) = DX(0)
        By(4) = DY(0)
        ' The first ring is the central rectangle itself, with no offset.
        Call LineGOB(Bx, By, 0, 4, 0, 10, 0, 0)
        ' This ring is the band from DY(0) up to AY(117)=DY(0)+SsH, widened by 0.5 on each side.
        ' In the example it spans x 15.7 to 36.7 and y 27.6 to 32.6.
        Bx(5) = DX(0)
        By(5) = DY(0)
        Bx(6) = DX(0) - 0.5
        By(6) = DY(0) + 0.5
        Bx(7) = AX(117) - 0.5
        By(7) = AY(117)
        Bx(8) = AX(117)
        By(8) = AY(117)
        Bx(9) = AX(23)
        By(9) = AY(23)
        Bx(10) = AX(23) + 0.5
        By(10) = AY(23)
        Bx(11) = DX(1) + 0.5
        By(11) = DY(1) + 0.5
        Bx(12) = DX(1)
        By(12) = DY(1)
        Bx(13) = Bx(5)
        By(13) = By(5)
        Call LineGOB(Bx, By, 5, 13, 10, 0, 10, 0)

        Bx(14) = AX(117) - 0.5
        By(14) = AY(117)
        Bx(15) = AX(1) - 0.5
        By(15) = AY(1)
        Bx(16) = AX(21) + 0.5
        By(16) = AY(21)
        Bx(17) = AX(23) + 0.5
        By(17) = AY(23)
        Bx(18) = Bx(14)
        By(18) = By(14)
        Call LineGOB(Bx, By, 14, 18, 0, 10, 0, 0)

        ' AY(20) equals AY(2) and AY(21) equals AY(1), so this ring is the upper panel between
        ' those levels, 0.5 wider on each side.
        Bx(19) = AX(2) - 0.5
        By(19) = AY(2)
        Bx(20) = AX(20) + 0.5
        By(20) = AY(20)
        Bx(21) = AX(21) + 0.5
        By(21) = AY(21)
        Bx(22) = AX(1) - 0.5
        By(22) = AY(1)
        Bx(23) = Bx(19)
        By(23) = By(19)
        Call LineGOB(Bx, By, 19, 23, 10, 0, 0, 0)

        ' The top ring reaches 0.5 above AY(9), which equals AY(14), the highest level of the lid.
        Bx(24) = AX(2) - 0.5
        By(24) = AY(9) + 0.5

        Bx(25) = AX(20) + 0.5
        By(25) = AY(14) + 0.5

        Bx(26) = AX(20) + 0.5
        By(26) = AY(20)

        Bx(27) = AX(2) - 0.5
        By(27) = AY(2)

        Bx(28) = Bx(24)
        By(28) = By(24)

        Call LineGOB(Bx, By, 24, 28, 10, 10, 0, 0)

        Bx(29) = DX(3)
        By(29) = DY(3)
        Bx(30) = DX(2)
        By(30) = DY(2)
        Bx(31) = DX(2) + 0.5
        By(31) = DY(2) - 0.5
        Bx(32) = AX(61) + 0.5
        By(32) = AY(61)
        Bx(33) = AX(79) - 0.5
        By(33) = AY(79)
        Bx(34) = DX(3) - 0.5
        By(34) = DY(3) - 0.5
        Bx(35) = Bx(29)
        By(35) = By(29)
        Call LineGOB(Bx, By, 29, 35, 10, 0, 10, 0)

        ' AY(67) equals AY(72), so this ring reaches 0.5 below the lowest level of the lower lid.
        Bx(36) = AX(79) - 0.5
        By(36) = AY(79)
        Bx(37) = AX(61) + 0.5
        By(37) = AY(61)
        Bx(38) = AX(61) + 0.5
        By(38) = AY(67) - 0.5
        Bx(39) = AX(79) - 0.5
        By(39) = AY(72) - 0.5
        Bx(40) = Bx(36)
        By(40) = By(36)
        Call LineGOB(Bx, By, 36, 40, 10, 10, 0, 0)

        Bx(41) = DX(0)
        By(41) = DY(0)
        Bx(42) = DX(3)
        By(42) = DY(3)
        Bx(43) = DX(3) - 0.5
        By(43) = DY(3) - 0.5
        Bx(44) = AX(83)
        By(44) = AY(83) - 0.5
        Bx(45) = AX(113)
        By(45) = AY(113) + 0.5
        Bx(46) = DX(0) - 0.5
        By(46) = DY(0) + 0.5
        Bx(47) = DX(0)
        By(47) = DY(0)
        Call LineGOB(Bx, By, 41, 47, 10, 0, 10, 0)
        ' The left-hand ring runs from AX(113)/AX(83) out to 0.5 beyond AX(96)/AX(99).
        Bx(48) = AX(113)
        By(48) = AY(113)
        Bx(49) = AX(83)
        By(49) = AY(83)
        Bx(50) = AX(96) - 0.5
        By(50) = By(49)
        Bx(51) = AX(99) - 0.5
        By(51) = By(48)
        Bx(52) = Bx(48)
        By(52) = By(48)
        Call LineGOB(Bx, By, 48, 52, 10, 10, 0, 0)
        Bx(53) = DX(1)
        By(53) = DY(1)
        Bx(54) = DX(1) + 0.5
        By(54) = DY(1) + 0.5
        Bx(55) = AX(27)
        By(55) = By(54)
        Bx(56) = AX(57)
        By(56) = AY(57) - 0.5
        Bx(57) = DX(2) + 0.5
        By(57) = DY(2) - 0.5
        Bx(58) = Bx(2)
        By(58) = By(2)
        Bx(59) = Bx(53)
        By(59) = By(53)
        Call LineGOB(Bx, By, 53, 59, 10, 0, 10, 0)

        ' The right-hand ring runs from AX(27) to 0.5 beyond AX(40)/AX(43), and extends 0.5 past
        ' AY(27) and AY(57).
        Bx(60) = AX(27)
        By(60) = AY(27) + 0.5

        Bx(61) = AX(40) + 0.5
        By(61) = By(60)

        Bx(62) = AX(43) + 0.5
        By(62) = AY(57) - 0.5

        Bx(63) = AX(57)
        By(63) = AY(57) - 0.5

        Bx(64) = Bx(60)
        By(64) = By(60)

        Call LineGOB(Bx, By, 60, 64, 10, 10, 0, 0)


    End Sub

    ''' <summary>
    ''' Places DrawLineArta1 marks at outline vertices on the 裁切線 layer, grouped by last argument 0
    ''' to 3. All calls run between creating crv and copying it into sX as Dstr_Box_Cut_Line; the
    ''' layer is then locked and excluded from printing.
    ''' </summary>
    Public Sub 繪製裁切線()
        Dim a
        DRAW.ActivePage.Layers(My.Resources.裁切線).Activate
        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(AX(98), AY(98), AX(98), AY(98))
        DrawLineArta1(AX(98), AY(98), 3)
        DrawLineArta1(AX(104), AY(104), 3)
        DrawLineArta1(AX(105), AY(105), 3)
        DrawLineArta1(AX(113), AY(113), 3)
        DrawLineArta1(AX(3), AY(3), 3)
        DrawLineArta1(AX(9), AY(9), 3)
        DrawLineArta1(AX(11), AY(11), 3)
        DrawLineArta1(AX(12), AY(12), 3)
        DrawLineArta1(AX(14), AY(14), 3)
        DrawLineArta1(AX(19), AY(19), 3)
        DrawLineArta1(AX(27), AY(27), 3)
        DrawLineArta1(AX(30), AY(30), 3)
        DrawLineArta1(AX(31), AY(31), 3)
        DrawLineArta1(AX(41), AY(41), 3)

        DrawLineArta1(AX(97), AY(97), 0)
        DrawLineArta1(AX(92), AY(92), 0)
        DrawLineArta1(AX(91), AY(91), 0)
        DrawLineArta1(AX(83), AY(83), 0)
        DrawLineArta1(AX(72), AY(72), 0)
        DrawLineArta1(AX(78), AY(78), 0)
        DrawLineArta1(AX(70), AY(70), 0)
        DrawLineArta1(AX(91), AY(92), 0)
        DrawLineArta1(AX(69), AY(69), 0)
        DrawLineArta1(AX(67), AY(67), 0)
        DrawLineArta1(AX(62), AY(62), 0)
        DrawLineArta1(AX(57), AY(57), 0)
        DrawLineArta1(AX(54), AY(54), 0)
        DrawLineArta1(AX(53), AY(53), 0)

        DrawLineArta1(AX(11), AY(11), 1)
        DrawLineArta1(AX(9), AY(9), 1)
        DrawLineArta1(AX(8), AY(8), 1)
        DrawLineArta1(AX(4), AY(4), 1)
        DrawLineArta1(AX(2), AY(2), 1)
        DrawLineArta1(AX(0), AY(0), 1)
        DrawLineArta1(AX(1), AY(1), 1)
        DrawLineArta1(AX(117), AY(117), 1)
        DrawLineArta1(AX(104), AY(104), 1)
        DrawLineArta1(AX(99), AY(99), 1)
        DrawLineArta1(AX(98), AY(98), 1)
        DrawLineArta1(AX(97), AY(97), 1)
        DrawLineArta1(AX(96), AY(96), 1)
        DrawLineArta1(AX(92), AY(92), 1)
        DrawLineArta1(AX(79), AY(79), 1)
        DrawLineArta1(AX(77), AY(77), 1)
        DrawLineArta1(AX(73), AY(73), 1)
        DrawLineArta1(AX(72), AY(72), 1)
        DrawLineArta1(AX(70), AY(70), 1)

        DrawLineArta1(AX(12), AY(12), 2)
        DrawLineArta1(AX(14), AY(14), 2)
        DrawLineArta1(AX(17), AY(17), 2)
        DrawLineArta1(AX(20), AY(20), 2)
        DrawLineArta1(AX(21), AY(21), 2)
        DrawLineArta1(AX(22), AY(22), 2)
        DrawLineArta1(AX(23), AY(23), 2)
        DrawLineArta1(AX(31), AY(31), 2)
        DrawLineArta1(AX(33), AY(33), 2)
        DrawLineArta1(AX(36), AY(36), 2)
        DrawLineArta1(AX(40), AY(40), 2)
        DrawLineArta1(AX(41), AY(41), 2)
        DrawLineArta1(AX(42), AY(42), 2)
        DrawLineArta1(AX(43), AY(43), 2)
        DrawLineArta1(AX(48), AY(48), 2)
        DrawLineArta1(AX(53), AY(53), 2)
        DrawLineArta1(AX(61), AY(61), 2)
        DrawLineArta1(AX(63), AY(63), 2)
        DrawLineArta1(AX(67), AY(67), 2)
        DrawLineArta1(AX(69), AY(69), 2)
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        SetOutLineColor(0, sX)
        sX.Name = "Dstr_Box_Cut_Line"

        With DRAW.ActivePage

            .Layers(My.Resources.裁切線).Editable = False
            .Layers(My.Resources.裁切線).Printable = False
        End With
    End Sub

    ''' <summary>
    ''' Second argument 1 is always given an AX value and 0 a y value from AY or DY. The AX(0)-0.5
    ''' and AX(99)-0.5 guides match the left ring edges offset in 繪製出血.
    ''' </summary>
    Public Sub 繪製導線()
        Call GuideLine(AX(98), 1)
        Call GuideLine(AX(99) - 0.5, 1)
        Call GuideLine(AX(99), 1)
        Call GuideLine(AX(105), 1)
        Call GuideLine(AX(113), 1)
        Call GuideLine(AX(0), 1)
        Call GuideLine(AX(0) - 0.5, 1)
        Call GuideLine(AX(9), 1)
        Call GuideLine(AX(11), 1)
        Call GuideLine(AX(12), 1)
        Call GuideLine(AX(14), 1)
        Call GuideLine(AX(14) + 0.5, 1)
        Call GuideLine(AX(19), 1)
        Call GuideLine(AX(27), 1)
        Call GuideLine(AX(28), 1)
        Call GuideLine(AX(31), 1)
        Call GuideLine(AX(41), 1)
        Call GuideLine(AX(41) + 0.5, 1)

        Call GuideLine(AY(11), 0)
        Call GuideLine(AY(9), 0)
        Call GuideLine(AY(8), 0)
        Call GuideLine(AY(6), 0)
        Call GuideLine(AY(2), 0)
        Call GuideLine(AY(0), 0)
        Call GuideLine(AY(1), 0)
        Call GuideLine(AY(104), 0)
        Call GuideLine(AY(117), 0)
        Call GuideLine(DY(0), 0)
        Call GuideLine(AY(99), 0)
        Call GuideLine(AY(98), 0)
        Call GuideLine(AY(97), 0)
        Call GuideLine(AY(96), 0)
        Call GuideLine(AY(83), 0)
        Call GuideLine(AY(79), 0)
        Call GuideLine(AY(75), 0)
        Call GuideLine(AY(92), 0)
        Call GuideLine(AY(73), 0)
        Call GuideLine(AY(72), 0)
        Call GuideLine(AY(70), 0)
        Call GuideLine(AY(70) - 0.5, 0)

    End Sub

    ''' <summary>
    ''' Draws dimension lines on the 尺寸標示 layer, then locks it, hides it and marks it non-printing.
    ''' </summary>
    Public Sub 繪製尺寸標示()
        Dim X1, Y1, X2 As Single
        Dim Hf As Single
        Dim WF As Single
        ' Hf and WF are half the page height and width. For a 52.2 by 75.5 page they are 26.1 and
        ' 37.75, and they feed the offset arguments below.
        Hf = Heig_Size / 2
        WF = Wid_Size / 2
        DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate
        ' For SizelineW1, Y1 and X1 hold the two x values being measured and X2 holds a y level.
        Y1 = AX(11)
        X2 = AY(11)
        X1 = AX(12)
        Call SizelineW1(Y1, X2, X1, Hf + 2, 0)
        Y1 = AX(9)
        X2 = AY(9)
        X1 = AX(14)
        Call SizelineW1(Y1, X2, X1, Hf + 3, 0)
        Y1 = AX(2)
        X2 = AY(2)
        X1 = AX(20)
        Call SizelineW1(Y1, X2, X1, Hf + 4, 0)
        Y1 = AX(113)
        X2 = AY(113)
        X1 = DX(0)
        Call SizelineW1(Y1, X2, X1, Hf + 4, 0)
        Y1 = AX(111)
        X2 = AY(111)
        X1 = AX(113)
        Call SizelineW1(Y1, X2, X1, X2 - Hf + SH + 2, X1 - WF - 2)
        Y1 = AX(104)
        X2 = AY(104)
        X1 = AX(105)
        Call SizelineW1(Y1, X2, X1, Hf + 4, 0)
        Y1 = AX(87)
        X2 = AY(87)
        X1 = AX(86)
        Call SizelineW1(Y1, X2, X1, -Hf - 2, X1 - WF + 2)
        Y1 = DX(2)
        X2 = AY(57)
        X1 = AX(57)
        Call SizelineW1(Y1, X2, X1, -Hf - 2, 0)
        Y1 = AX(27)
        X2 = AY(27)
        X1 = AX(28)
        Call SizelineW1(Y1, X2, X1, -Hf + 3, X1 - WF + 2)
        Y1 = AX(30)
        X2 = AY(30)
        X1 = AX(31)
        Call SizelineW1(Y1, X2, X1, Hf + 4, 0)
        Y1 = AX(40)
        X2 = AY(40)
        X1 = AX(41)
        Call SizelineW1(Y1, X2, X1, X2 - Hf + 2, X1 - WF + 2)


        ' For SizelineH1 the roles switch: X2 holds an x value, and Y1 and X1 hold the two y
        ' values.
        X2 = AX(11)
        Y1 = AY(11)
        X1 = AY(9)
        Call SizelineH1(Y1, X2, X1, -WF - 3, X1 - Hf + 2, 0)
        X2 = AX(9)
        Y1 = AY(9)
        X1 = AY(6)
        Call SizelineH1(Y1, X2, X1, -WF - 2, X1 - Hf - 2, 0)
        X2 = AX(6)
        Y1 = AY(6)
        X1 = AY(2)
        Call SizelineH1(Y1, X2, X1, -WF - 3, X1 - Hf + 2, 0)
        X2 = AX(2)
        Y1 = AY(2)
        X1 = AY(1)
        Call SizelineH1(Y1, X2, X1, -WF - 2, 0, 0)
        X2 = AX(0)
        Y1 = AY(0)
        X1 = AY(117)
        Call SizelineH1(Y1, X2, X1, -WF - 2, 0, 0)
        X2 = AX(24)
        Y1 = AY(24)
        X1 = DY(1)
        Call SizelineH1(Y1, X2, X1, -WF - 2, 0, 0)

        X2 = AX(104)
        Y1 = AY(104)
        X1 = AY(99)
        Call SizelineH1(Y1, X2, X1, -WF - 4, 0, 0)
        X2 = AX(99)
        Y1 = AY(99)
        X1 = AY(98)
        Call SizelineH1(Y1, X2, X1, -WF - 5, X1 - Hf + 2, 0)
        X2 = AX(98)
        Y1 = AY(98)
        X1 = AY(97)
        Call SizelineH1(Y1, X2, X1, -WF - 2, 0, 0)
        X2 = AX(99)
        Y1 = AY(99)
        X1 = AY(96)
        Call SizelineH1(Y1, X2, X1, -WF - 3, X1 - Hf - 2, 0)
        X2 = DX(0)
        Y1 = DY(0)
        X1 = DY(3)
        Call SizelineH1(Y1, X2, X1, -WF - 2, 0, 0)

        X2 = DX(2)
        Y1 = DY(2)
        X1 = AY(61)
        Call SizelineH1(Y1, X2, X1, -WF - 2, 0, 0)
        X2 = AX(61)
        Y1 = AY(61)
        X1 = AY(63)
        Call SizelineH1(Y1, X2, X1, -WF - 3, X1 - Hf + 2, 0)
        X2 = AX(77)
        Y1 = AY(77)
        X1 = AY(72)
        Call SizelineH1(Y1, X2, X1, -WF - 2, 0, 0)
        X2 = AX(72)
        Y1 = AY(72)
        X1 = AY(70)
        Call SizelineH1(Y1, X2, X1, -WF - 3, X1 - Hf + 2, 0)

        With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
            .Activate
            .Editable = False
            .Printable = False
            .Visible = False
        End With
    End Sub

    ''' <summary>
    ''' Entry point for drawing. Sizes are derived in dependency order, the page is prepared, and
    ''' the routines run in the order the shared arrays need.
    ''' </summary>
    Public Overrides Sub Go開始繪製()

        PictureBox1.Image = My.Resources.立體摺邊盒平面圖

        ' If OpenDRAW returns False, nothing is drawn and no size field changes.
        If OpenDRAW() = False Then Exit Sub
        Me.WindowState = FormWindowState.Minimized
        ' If no preset is checked, A_SIZE and B_size keep the previous run's values, or zero on
        ' the first run. RadioButtonA1A is the only preset where B_size differs from A_SIZE.
        If RadioButtonA1A.Checked Then
            A_SIZE = 0.1
            B_size = 0
        ElseIf RadioButtonA2A.Checked Then
            A_SIZE = 0.2
            B_size = 0.2
        ElseIf RadioButtonA3A.Checked Then
            A_SIZE = 0.3
            B_size = 0.3
        ElseIf RadioButtonA4A.Checked Then
            ' Val returns 0 for text with no leading number.
            A_SIZE = Val(Tex_PaperDepthA.Text) / 10
            B_size = A_SIZE
        End If

        ' Empty or non-numeric boxes become 0 and nothing below rejects them; for example SL=0
        ' with SD=2 gives SL2=-7.
        SsH = Val(TextBox3.Text) / 10
        SW = Val(TextBox2.Text) / 10
        SL = Val(TextBox1.Text) / 10
        SD = Val(TextBox7.Text) / 10
        ' SH and SsH1 both subtract A_SIZE from SsH, and Sh1 subtracts it again, so the preset
        ' block must run first. Example: SsH=5 and A_SIZE=0.2 give 4.8, 4.8 and 4.6.
        SH = SsH - A_SIZE
        SsH1 = SsH - A_SIZE
        ' Dr is two thirds of SD, so SD-Dr, the straight run next to each corner arc, is one third
        ' of SD.
        Dr = SD / 3 * 2
        SE = 1.5
        SF = 2
        Sh1 = SH - A_SIZE
        ' SL2 leaves SD and one SE bevel at each side of the lid tab. SD3 and SD4 split SH3 and
        ' SW3 into fifths. With SL=20, SW=15, SD=2 and A_SIZE=0.2: SL2=13, SH3=16.4, SD3=3.28,
        ' SW3=11, SD4=2.2.
        SL2 = SL - (SD + SE) * 2
        SH3 = SL - ((SD - A_SIZE) * 2)
        SD3 = SH3 / 5
        SG = Sh1 / 2
        SW3 = SW - (SD * 2)
        SD4 = SW3 / 5
        EarDown = Sh1 / 7 '排線的F尺寸
        ' Example: CarS=1.2 and TonWidth=5.
        CarS = SH / 4
        TonWidth = SL / 4

        ' With the example sizes the page is 52.2 wide and 75.5 tall.
        Wid_Size = (SH + SD + SH + SD) * 2 + SL + SD + SD + 1
        Heig_Size = SD + Sh1 + SD + SH + SW + SH + SW + SW + SD + SH + SD + SD + SE


        ' Example: MoveX=-16.2 and MoveY=-27.6.
        MoveX = -(SL - SH + 1)
        MoveY = -(SW + SH + SE + SE + SH)
        ' The page is created before it is resized. 尺寸台紙 is activated before drawing so the
        ' outline's named shapes land on that layer.
        Call SetNewPage()

        SeltaRia1.doc1.MasterPage.SetSize(Wid_Size, Heig_Size)

        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate
        ' The caption scales back to millimetres and shows SH, the height after A_SIZE is
        ' subtracted, not the typed height.
        Call UsersName(0.3, 0.3, CStr(SL * 10) + " X " + CStr(SW * 10) + " X " + CStr(SH * 10) + "mm")

        ' This call must come before the optional routines, since AX, AY, DX, DY and KX get their
        ' values only here.
        Call 立體摺邊上蓋盒()
        If Chk_Buld_A.Checked Then
            Call 繪製出血()
            DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate
        End If
        If Chk_CutLine_A.Checked Then
            Call 繪製裁切線()
        End If

        If Chk_Dimension_A.Checked Then
            Call 繪製尺寸標示()
            With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
                .Activate
                .Editable = False
                .Printable = False
                .Visible = False
            End With
        End If


        If Chk_GuideLine_A.Checked Then Call 繪製導線()


        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Editable = False

        ' 製稿圖層 is made active again after the other routines may have activated 裁切線 or 尺寸標示.
        If Chk_Buld_A.Checked Then
            DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate
        End If

        Call SeltaRia1.全螢幕預覽()
        Me.ShowPicture()
    End Sub
    ''' <summary>
    ''' Loading only shows the reference picture; nothing is drawn until Go開始繪製 runs.
    ''' </summary>
    Private Sub BA012_Frm_立體摺邊上蓋盒_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.PictureBox1.Image = My.Resources.立體摺邊盒平面圖

        Call ShowPicture()
    End Sub

    Private Sub Label17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label17.Click

    End Sub
End Class
