''' <summary>
''' Draws a flat pattern on a new page sized from the form's millimetre inputs. Go開始繪製 converts the
''' inputs to centimetres, derives the shared dimension fields, creates the document and its two
''' layers, then calls 支架型一 once and 三角支架 twice. Each drawing method builds a rounded outline path
''' and a separate path of straight segments, names both so they can be selected together from the
''' 尺寸台紙 layer, and groups them. The drawing methods leave their points in the class arrays, which
''' 標示尺寸 and 畫導線 read afterwards, so those two only make sense after drawing.
''' </summary>
Public Class GA001_Frm_左右支架型一
    Private lr1

    ''' <summary>
    ''' Shared geometry, all Single and in centimetres once Go開始繪製 has run; AX/AY hold the main
    ''' outline's points 0–56.
    ''' </summary>
    Dim AX(70), AY(70), Sl, Sw, Sh, Paper_Depth _
    , InstrWd, Deltoid_L, Deltoid_C, Baso_Bear, R_Angle, Stw, Wid_Size _
    , MoveX, MoveY, Heig_Size, HypotenuseA As Single

    ''' <summary>
    ''' LineX/LineY hold the main piece's straight segments; ix/iy and kx/ky hold the strip's outer
    ''' edge, Lx/Ly its inner loop, and Mx1/My1 its vertical segments. Each call of the method using
    ''' them overwrites them.
    ''' </summary>
    Dim LineX(30), LineY(30), Lx(30), Ly(30), ix(30), iy(30), kx(30), ky(30), Mx1(30), My1(30) As Single

    ''' <summary>
    ''' Computes AX 0–29 (up the left side, across the upper flap, down the right side) and draws
    ''' them, then computes 30–56 (back across a lower flap that repeats the upper one reflected
    ''' vertically) and draws those. At each rounded corner two consecutive points differ by R_Angle
    ''' in x and y; the run stops at the first, LeftRadianaaa is called there, and the next run
    ''' starts at the second.
    ''' </summary>
    Public Sub 支架型一()
        Dim Sw1, SlJk, SlJk1, SlJk2 As Single
        Dim grp As Object
        Dim eX(45) As Object
        SlJk = Sl + Baso_Bear
        SlJk1 = Baso_Bear
        SlJk2 = Deltoid_L + InstrWd
        ' Similar triangles: Sw1 is the horizontal run at height SlJk1 of a slope going SlJk2
        ' across over SlJk up. With Sl=5, Baso_Bear=2, Deltoid_L=5.25 and InstrWd=0.5 it is
        ' 5.75/7*2 ≈ 1.643, the same as Deltoid_C.
        Sw1 = SlJk2 / SlJk * SlJk1

        ' MoveX is -1 and MoveY is -(Sh+2*Sl-1), so with Sh=3 and Sl=5 the start is (1, 12).
        AX(0) = -MoveX
        AY(0) = -MoveY
        LineX(0) = AX(0)
        LineY(0) = AY(0)
        LineY(1) = LineY(0)
        AX(1) = AX(0)
        AY(1) = AY(0) + Sh

        LineX(2) = AX(1)
        LineY(2) = AY(1)
        LineY(3) = LineY(2)
        AX(2) = AX(1)
        AY(2) = AY(1) + Sl
        LineX(4) = AX(2)
        LineY(4) = AY(2)
        LineY(5) = LineY(4)
        AX(3) = AX(2)
        ' AY(3) sits R_Angle below the flap top at AY(2)+Sl+Baso_Bear; AY(2)=20 gives AY(3)=26.5
        ' and AY(4)=27.
        AY(3) = AY(2) + (Sl + Baso_Bear) - R_Angle
        AX(4) = AX(3) + R_Angle
        AY(4) = AY(3) + R_Angle
        ' Makes AX(6) = AX(0)+Stw-InstrWd, the x later given to the first 插孔 call; this run needs
        ' Stw >= InstrWd + 2*R_Angle to stay non-negative.
        AX(5) = AX(4) + Stw - InstrWd - R_Angle * 2
        AY(5) = AY(4)
        AX(6) = AX(5) + R_Angle
        AY(6) = AY(4) - R_Angle
        AX(7) = AX(6)
        ' The notch is InstrWd wide and drops Sl/2+Baso_Bear from the flap top, so its floor is
        ' Sl/2 above AY(2) (22.5 in the example).
        AY(7) = AY(6) - (Sl / 2 + Baso_Bear - R_Angle)
        AX(8) = AX(7) + InstrWd
        AY(8) = AY(7)
        AX(9) = AX(8)
        AY(9) = AY(8) + (Sl / 2 + Baso_Bear - R_Angle)
        AX(10) = AX(9) + R_Angle
        AY(10) = AY(9) + R_Angle
        AX(11) = AX(10) + (Deltoid_L - Sw1 - R_Angle)
        AY(11) = AY(10)
        AX(12) = AX(11) + R_Angle
        AY(12) = AY(11) - R_Angle
        AX(13) = AX(12)
        ' Drops Baso_Bear-R_Angle, then the next point climbs Baso_Bear over a run of Sw1, forming
        ' a sloped edge; AX(15)→AX(16) is the mirror slope.
        AY(13) = AY(12) - (Baso_Bear - R_Angle)
        AX(14) = AX(13) + Sw1
        AY(14) = AY(13) + Baso_Bear
        ' The middle span is Sw - 2*(Deltoid_L + 2*InstrWd), positive only when Sw is larger. With
        ' Sl=5, Baso_Bear=2 and Paper_Depth=0.2 that needs Sw over 12.5; Sw=20 leaves 7.5.
        AX(15) = AX(14) + Sw - (SlJk2 + InstrWd) * 2
        AY(15) = AY(14)
        AX(16) = AX(15) + Sw1
        AY(16) = AY(15) - Baso_Bear
        AX(17) = AX(16)
        AY(17) = AY(16) + (Baso_Bear - R_Angle)
        AX(18) = AX(17) + R_Angle
        AY(18) = AY(17) + R_Angle
        AX(19) = AX(18) + (Deltoid_L - Sw1 - R_Angle)
        AY(19) = AY(18)
        AX(20) = AX(19) + R_Angle
        AY(20) = AY(19) - R_Angle
        AX(21) = AX(20)
        AY(21) = AY(20) - (Sl / 2 + Baso_Bear - R_Angle)
        AX(22) = AX(21) + InstrWd
        AY(22) = AY(21)
        AX(23) = AX(22)
        AY(23) = AY(22) + (Sl / 2 + Baso_Bear - R_Angle)
        AX(24) = AX(23) + R_Angle
        ' AY(23) already equals AY(3), so this returns the top edge to AY(4)'s height.
        AY(24) = AY(3) + R_Angle
        AX(25) = AX(24) + (Stw - InstrWd - R_Angle * 2)
        AY(25) = AY(24)
        AX(26) = AX(25) + R_Angle
        AY(26) = AY(25) - R_Angle
        AX(27) = AX(26)
        AY(27) = AY(26) - (Sl + Baso_Bear - R_Angle)

        LineX(5) = AX(27)
        AX(28) = AX(27)
        AY(28) = AY(27) - Sl
        AX(29) = AX(28)
        AY(29) = AY(28) - Sh

        ' A new curve is started and sX begins as a zero-length segment at the start point. The
        ' calls in between build the path, and sX.Curve.CopyAssign(crv) later copies it into sX,
        ' so crv must not be recreated before that copy.
        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))

        ' Index ranges are inclusive runs of AX/AY points.
        LineGO1(AX, AY, 0, 3, 0)
        LeftRadianaaa(AX(3), AY(3), R_Angle, 0, 0, 1)
        LineGO1(AX, AY, 4, 5, 0)
        LeftRadianaaa(AX(5), AY(5), R_Angle, 0, 1, 1)

        LineGO1(AX, AY, 6, 9, 0)

        LeftRadianaaa(AX(9), AY(9), R_Angle, 0, 0, 1)
        LineGO1(AX, AY, 10, 11, 0)
        LeftRadianaaa(AX(11), AY(11), R_Angle, 0, 1, 1)
        LineGO1(AX, AY, 12, 17, 0)
        LeftRadianaaa(AX(17), AY(17), R_Angle, 0, 0, 1)
        LineGO1(AX, AY, 18, 19, 0)
        LeftRadianaaa(AX(19), AY(19), R_Angle, 0, 1, 1)
        LineGO1(AX, AY, 20, 23, 0)
        LeftRadianaaa(AX(23), AY(23), R_Angle, 0, 0, 1)
        LineGO1(AX, AY, 24, 25, 0)
        LeftRadianaaa(AX(25), AY(25), R_Angle, 0, 1, 1)
        LineGO1(AX, AY, 26, 29, 0)

        ' The lower half has no Sh band. AX(55) works out equal to AX(0) and AY(56) equals AY(0),
        ' so the outline closes.
        AX(30) = AX(29)
        AY(30) = AY(29) - Sl

        AX(31) = AX(30)
        AY(31) = AY(30) - (Sl + Baso_Bear - R_Angle)

        LineX(11) = AX(31)

        AX(32) = AX(31) - R_Angle
        AY(32) = AY(31) - R_Angle

        LineX(7) = AX(31)
        AX(33) = AX(32) - (Stw - InstrWd - R_Angle * 2)
        AY(33) = AY(32)
        AX(34) = AX(33) - R_Angle
        AY(34) = AY(33) + R_Angle
        AX(35) = AX(34)
        AY(35) = AY(34) + (Sl / 2 + Baso_Bear - R_Angle)
        AX(36) = AX(35) - (InstrWd)
        AY(36) = AY(35)
        AX(37) = AX(36)
        AY(37) = AY(36) - (Sl / 2 + Baso_Bear - R_Angle)
        AX(38) = AX(37) - R_Angle
        AY(38) = AY(37) - R_Angle
        AX(39) = AX(38) - (Deltoid_L - Sw1 - R_Angle)
        AY(39) = AY(38)
        AX(40) = AX(39) - R_Angle
        AY(40) = AY(39) + R_Angle
        AX(41) = AX(40)
        AY(41) = AY(40) + (Baso_Bear - R_Angle)
        AX(42) = AX(41) - Sw1
        AY(42) = AY(41) - Baso_Bear
        AX(43) = AX(42) - (Sw - (SlJk2 + InstrWd) * 2)
        AY(43) = AY(42)
        AX(44) = AX(43) - Sw1
        AY(44) = AY(43) + Baso_Bear
        AX(45) = AX(44)
        AY(45) = AY(44) - (Baso_Bear - R_Angle)
        AX(46) = AX(45) - R_Angle
        AY(46) = AY(45) - R_Angle
        AX(47) = AX(46) - (Deltoid_L - Sw1 - R_Angle)
        AY(47) = AY(46)
        AX(48) = AX(47) - R_Angle
        AY(48) = AY(47) + R_Angle
        AX(49) = AX(48)
        AY(49) = AY(48) + (Sl / 2 + Baso_Bear - R_Angle)
        AX(50) = AX(49) - (InstrWd)
        AY(50) = AY(49)
        AX(51) = AX(50)
        AY(51) = AY(50) - (Sl / 2 + Baso_Bear - R_Angle)
        AX(52) = AX(51) - R_Angle
        AY(52) = AY(51) - R_Angle
        AX(53) = AX(52) - (Stw - InstrWd - R_Angle * 2)
        AY(53) = AY(52)
        AX(54) = AX(53) - R_Angle
        AY(54) = AY(53) + R_Angle
        AX(55) = AX(54)
        AY(55) = AY(54) + (Sl + Baso_Bear - R_Angle)

        LineX(6) = AX(55)
        LineY(6) = AY(55)
        LineY(7) = LineY(6)

        AX(56) = AX(55)
        AY(56) = AY(55) + Sl
        LineGO1(AX, AY, 29, 31, 0)
        LeftRadianaaa(AX(31), AY(31), R_Angle, 0, 2, 1)
        LineGO1(AX, AY, 32, 33, 0)
        LeftRadianaaa(AX(33), AY(33), R_Angle, 0, 3, 1)
        LineGO1(AX, AY, 34, 37, 0)
        LeftRadianaaa(AX(37), AY(37), R_Angle, 0, 2, 1)
        LineGO1(AX, AY, 38, 39, 0)
        LeftRadianaaa(AX(39), AY(39), R_Angle, 0, 3, 1)
        LineGO1(AX, AY, 40, 45, 0)
        LeftRadianaaa(AX(45), AY(45), R_Angle, 0, 2, 1)
        LineGO1(AX, AY, 46, 47, 1)
        LeftRadianaaa(AX(47), AY(47), R_Angle, 0, 3, 1)
        LineGO1(AX, AY, 48, 51, 0)
        LeftRadianaaa(AX(51), AY(51), R_Angle, 0, 2, 1)
        LineGO1(AX, AY, 52, 53, 0)
        LeftRadianaaa(AX(53), AY(53), R_Angle, 0, 3, 1)
        LineGO1(AX, AY, 54, 56, 0)
        ' Both 插孔 calls get width InstrWd at x = AX(7) and AX(21), starting Sh/2 below AY(0) with
        ' height 2*Sh. That range covers AY(0) and AY(1), where LineX 8–15 split the segments to
        ' leave gaps of exactly those widths.
        eX(35) = 插孔(AX(0) + Stw - InstrWd, AY(0) - Sh / 2, InstrWd, Sh * 2, 0)
        LineX(1) = AX(7)
        LineX(8) = LineX(1) + InstrWd
        LineY(8) = LineY(1)
        LineY(9) = LineY(8)

        eX(36) = 插孔(AX(21), AY(0) - Sh / 2, InstrWd, Sh * 2, 0)
        LineX(9) = AX(21)
        LineX(10) = LineX(9) + InstrWd
        LineY(10) = LineY(9)
        LineY(11) = LineY(10)


        ' The outline gets no fill, outline colour index 0 and the name used by the selection
        ' below.
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        sX.Name = "Dstr_BoxTM_Line"
        sX.Selected = True
        SetOutLineColor(0, sX)

        LineX(3) = LineX(1)
        LineX(12) = LineX(8)
        LineY(12) = LineY(3)
        LineY(13) = LineY(12)
        LineX(13) = LineX(9)
        LineX(14) = LineX(10)
        LineY(14) = LineY(12)
        LineX(15) = LineX(11)
        LineY(15) = LineY(14)


        ' The second path holds six split segments at AY(0) and AY(1), plus full-width ones at
        ' AY(2) and AY(55).
        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(LineX(0), LineY(0), LineX(0), LineY(0))
        LineGO1(LineX, LineY, 0, 1, 1)
        LineGO1(LineX, LineY, 8, 9, 1)
        LineGO1(LineX, LineY, 10, 11, 1)
        LineGO1(LineX, LineY, 2, 3, 1)
        LineGO1(LineX, LineY, 12, 13, 1)
        LineGO1(LineX, LineY, 14, 15, 1)
        LineGO1(LineX, LineY, 4, 5, 1)
        LineGO1(LineX, LineY, 6, 7, 1)
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        sX.Selected = True
        SetOutLineColor(1, sX)
        sX.Name = "Dstr_Boxk_Line"


        ' Both named shapes are looked up on the 尺寸台紙 layer, so they must have been created on a
        ' layer of that name. The group is kept only in a local.
        DRAW.ActiveDocument.CreateSelection(DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_Boxk_Line"), DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_BoxTM_Line"))
        grp = DRAW.ActiveSelection.Group()
    End Sub

    ''' <summary>
    ''' Draws one strip offset by (x, y) from the same MoveX/MoveY origin. The outer edge runs along
    ''' the top through five panels, down the right side via kx, and back along the bottom. Inside,
    ''' a closed loop Lx with a side branch xSk1 is drawn, while Mx1/My1 gather vertical segment
    ''' ends as the points are made.
    ''' </summary>
    Public Sub 三角支架(ByVal x As Single, ByVal y As Single)
        Dim ySk1(20), xSk1(20) As Single
        Dim SlJk, TrL As Single

        SlJk = Baso_Bear
        ' TrL is the strip height, e.g. 3 + 2*2 = 7.
        TrL = Sh + SlJk * 2
        InstrWd = Paper_Depth * 2.5#

        ix(0) = -MoveX + x
        iy(0) = -MoveY + y
        ix(1) = ix(0)
        iy(1) = iy(0) + TrL
        ' The top panel widths are Sl+Baso_Bear+Paper_Depth, InstrWd, HypotenuseA, Deltoid_L and
        ' Sl+Baso_Bear-Paper_Depth. The Paper_Depth terms cancel, giving a total of about 28.81 in
        ' the example.
        ix(2) = ix(1) + Sl + Baso_Bear + Paper_Depth
        iy(2) = iy(1)
        Mx1(0) = ix(2)
        My1(0) = iy(2)
        Mx1(1) = Mx1(0)
        ix(3) = ix(2) + InstrWd
        iy(3) = iy(2)
        Mx1(4) = ix(3)
        My1(4) = iy(3)
        Mx1(5) = Mx1(4)
        ix(4) = ix(3) + HypotenuseA
        iy(4) = iy(3)
        Mx1(8) = ix(4)
        My1(8) = iy(4)
        Mx1(9) = Mx1(8)
        ix(5) = ix(4) + Deltoid_L
        iy(5) = iy(4)
        Mx1(10) = ix(5)
        My1(10) = iy(5)
        Mx1(11) = Mx1(10)
        ix(6) = ix(5) + (Sl + Baso_Bear - Paper_Depth)
        iy(6) = iy(5)
        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(ix(0), iy(0), ix(0), iy(0))
        LineGO1(ix, iy, 0, 6, 0)
        kx(0) = ix(6)
        ky(0) = iy(6)
        kx(1) = kx(0)
        ' The right edge's drops (two of Baso_Bear-R_Angle-InstrWd, Sh-2*R_Angle, four arcs and
        ' two notch widths) sum to TrL, so ky(13) equals iy(0).
        ky(1) = ky(0) - (SlJk - R_Angle - InstrWd)
        LineGO1(kx, ky, 0, 1, 0)
        kx(2) = kx(1) - R_Angle
        ky(2) = ky(1) - R_Angle
        LeftRadianaaa(kx(1), ky(1), R_Angle, 0, 2, 1)
        ' Each notch goes left Sl/2-R_Angle, down InstrWd and back, so kx(6) returns to kx(1).
        kx(3) = kx(2) - (Sl / 2 - R_Angle)
        ky(3) = ky(2)
        kx(4) = kx(3)
        ky(4) = ky(3) - InstrWd
        kx(5) = kx(4) + (Sl / 2 - R_Angle)
        ky(5) = ky(4)
        LineGO1(kx, ky, 2, 5, 0)
        LeftRadianaaa(kx(5), ky(5), R_Angle, 0, 1, 1)
        kx(6) = kx(5) + R_Angle
        ky(6) = ky(5) - R_Angle
        kx(7) = kx(6)
        ky(7) = ky(6) - (Sh - R_Angle * 2)
        LineGO1(kx, ky, 6, 7, 0)
        LeftRadianaaa(kx(7), ky(7), R_Angle, 0, 2, 1)
        kx(8) = kx(7) - R_Angle
        ky(8) = ky(7) - R_Angle
        kx(9) = kx(8) - (Sl / 2 - R_Angle)
        ky(9) = ky(8)
        kx(10) = kx(9)
        ky(10) = ky(9) - InstrWd
        kx(11) = kx(10) + (Sl / 2 - R_Angle)
        ky(11) = ky(10)
        LineGO1(kx, ky, 8, 11, 0)
        LeftRadianaaa(kx(11), ky(11), R_Angle, 0, 1, 1)
        kx(12) = kx(11) + R_Angle
        ky(12) = ky(11) - R_Angle
        kx(13) = kx(12)
        ky(13) = ky(12) - (SlJk - R_Angle - InstrWd)
        LineGO1(kx, ky, 12, 13, 0)
        ' The bottom repeats the top widths in reverse, so ix(12) ends at ix(0). The My1 entries
        ' take this y as the lower segment ends.
        ix(7) = kx(13)
        iy(7) = ky(13)
        ix(8) = ix(7) - (Sl + Baso_Bear - Paper_Depth)
        iy(8) = iy(7)
        My1(11) = iy(8)
        ix(9) = ix(8) - Deltoid_L
        iy(9) = iy(8)
        My1(9) = iy(9)
        ix(10) = ix(9) - HypotenuseA
        iy(10) = iy(9)
        My1(7) = iy(10)
        ix(11) = ix(10) - InstrWd
        iy(11) = iy(10)
        ix(12) = ix(11) - (Sl + Baso_Bear + Paper_Depth)
        iy(12) = iy(11)
        My1(3) = iy(11)
        LineGO1(ix, iy, 7, 12, 0)
        Lx(0) = ix(2)
        ' The inner loop starts on the boundary ix(2), Baso_Bear-R_Angle-InstrWd below the top,
        ' with left-facing notches.
        Ly(0) = iy(2) - (SlJk - R_Angle - InstrWd)
        LeftRadianaaa(Lx(0), Ly(0), R_Angle, 0, 2, 1)
        Lx(1) = Lx(0) - R_Angle
        Ly(1) = Ly(0) - R_Angle
        Lx(2) = Lx(1) - (Sl / 2 - R_Angle)
        Ly(2) = Ly(1)
        Lx(3) = Lx(2)
        Ly(3) = Ly(2) - InstrWd
        Lx(4) = Lx(3) + (Sl / 2 - R_Angle)
        Ly(4) = Ly(3)
        LineGO1(Lx, Ly, 1, 4, 0)
        LeftRadianaaa(Lx(4), Ly(4), R_Angle, 0, 1, 1)
        Lx(5) = Lx(4) + R_Angle
        Ly(5) = Ly(4) - R_Angle
        Lx(6) = Lx(5)
        Ly(6) = Ly(5) - (Sh - R_Angle * 2)
        LineGO1(Lx, Ly, 5, 6, 0)
        LeftRadianaaa(Lx(6), Ly(6), R_Angle, 0, 2, 1)
        Lx(7) = Lx(6) - R_Angle
        Ly(7) = Ly(6) - R_Angle
        Lx(8) = Lx(7) - (Sl / 2 - R_Angle)
        Ly(8) = Ly(7)
        Lx(9) = Lx(8)
        Ly(9) = Ly(8) - InstrWd
        Lx(10) = Lx(9) + (Sl / 2 - R_Angle)
        Ly(10) = Ly(9)
        LineGO1(Lx, Ly, 7, 10, 0)
        LeftRadianaaa(Lx(10), Ly(10), R_Angle, 0, 1, 1)
        Lx(11) = Lx(10) + R_Angle
        Ly(11) = Ly(10) - R_Angle
        Mx1(2) = Lx(11)
        My1(2) = Ly(11)
        Mx1(3) = Mx1(2)
        Lx(12) = Lx(11) + InstrWd
        Ly(12) = Ly(11)
        LineGO1(Lx, Ly, 11, 12, 0)
        Mx1(6) = Lx(12)
        My1(6) = Ly(12)
        Mx1(7) = Mx1(6)
        Lx(13) = Lx(12) + R_Angle
        Ly(13) = Ly(12) + R_Angle
        LeftRadianaaa(Lx(12), Ly(12), R_Angle, 0, 0, 1)
        ' Places Lx(15) at ix(3)+HypotenuseA-Baso_Bear, i.e. ix(4)-Baso_Bear.
        Lx(14) = Lx(13) + HypotenuseA - (R_Angle * 2 + SlJk)
        Ly(14) = Ly(13)
        LineGO1(Lx, Ly, 13, 14, 0)
        LeftRadianaaa(Lx(14) + R_Angle, Ly(14) + R_Angle, R_Angle, 0, 2, 1)
        Lx(15) = Lx(14) + R_Angle
        Ly(15) = Ly(14) + R_Angle
        xSk1(0) = Lx(15)
        ySk1(0) = Ly(15)
        My1(15) = ySk1(0)
        ' The branch runs left Deltoid_C+Baso_Bear+R_Angle+2*Paper_Depth, up Sh-2*InstrWd between
        ' two corners, and back to x = Lx(15).
        xSk1(1) = xSk1(0) - Deltoid_C - Paper_Depth
        ySk1(1) = ySk1(0)
        My1(13) = ySk1(1)
        xSk1(2) = xSk1(1) - SlJk - R_Angle - Paper_Depth
        ySk1(2) = ySk1(1)
        LineGO1(xSk1, ySk1, 0, 2, 0)
        LeftRadianaaa(xSk1(2), ySk1(2), R_Angle, 0, 3, 1)
        xSk1(3) = xSk1(2) - R_Angle
        ySk1(3) = ySk1(2) + R_Angle
        xSk1(4) = xSk1(3)
        ySk1(4) = ySk1(3) + Sh - InstrWd * 2 - R_Angle * 2
        LineGO1(xSk1, ySk1, 3, 4, 0)
        LeftRadianaaa(xSk1(4), ySk1(4), R_Angle, 0, 0, 1)
        xSk1(5) = xSk1(4) + R_Angle
        ySk1(5) = ySk1(4) + R_Angle
        xSk1(6) = xSk1(5) + (SlJk + R_Angle + Paper_Depth)
        ySk1(6) = ySk1(5)
        Mx1(12) = xSk1(6)
        My1(12) = ySk1(6)
        Mx1(13) = Mx1(12)
        xSk1(7) = xSk1(6) + Deltoid_C + Paper_Depth
        ySk1(7) = ySk1(6)
        Mx1(14) = xSk1(7)
        My1(14) = ySk1(7)
        Mx1(15) = Mx1(14)
        LineGO1(xSk1, ySk1, 5, 7, 0)


        ' The loop ends with Ly(20)=Ly(0) and Lx(20)=Lx(0)=ix(2), closing it. With Sh=3,
        ' Baso_Bear=2 and InstrWd=R_Angle=0.5, both ends sit 6 above iy(0).
        Lx(16) = Lx(15)
        Ly(16) = Ly(15) + Sh - R_Angle * 2 + InstrWd * 2
        LeftRadianaaa(Lx(16) - R_Angle, Ly(16) + R_Angle, R_Angle, 0, 1, 1)
        Lx(17) = Lx(16) - R_Angle
        Ly(17) = Ly(16) + R_Angle
        Lx(18) = Lx(17) - (HypotenuseA - (R_Angle * 2 + SlJk))
        Ly(18) = Ly(17)
        LineGO1(Lx, Ly, 17, 18, 0)
        LeftRadianaaa(Lx(18), Ly(18), R_Angle, 0, 3, 1)
        Lx(19) = Lx(18) - R_Angle
        Ly(19) = Ly(18) + R_Angle
        My1(5) = Ly(19)
        Lx(20) = Lx(19) - (InstrWd)
        Ly(20) = Ly(19)
        LineGO1(Lx, Ly, 19, 20, 0)

        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        sX.Name = "Dstr_BoxTM_Line"
        sX.Selected = True
        SetOutLineColor(0, sX)

        ' This is set only now because Ly(20) is computed last. Segment 0–1 at ix(2) runs from the
        ' top edge down to the loop.
        My1(1) = Ly(20)

        ' At ix(2) and ix(3) the segments are split around the loop (pairs 0–1/2–3 and 4–5/6–7).
        ' At ix(4) and ix(5) they run full height, and pairs 12–13 and 14–15 sit at the branch's
        ' two x ends.
        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(Mx1(0), My1(0), Mx1(0), My1(0))
        LineGO1(Mx1, My1, 0, 1, 1)
        LineGO1(Mx1, My1, 2, 3, 1)
        LineGO1(Mx1, My1, 4, 5, 1)
        LineGO1(Mx1, My1, 6, 7, 1)
        LineGO1(Mx1, My1, 8, 9, 1)
        LineGO1(Mx1, My1, 10, 11, 1)
        LineGO1(Mx1, My1, 12, 13, 1)
        LineGO1(Mx1, My1, 14, 15, 1)
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()

        sX.Name = "Dstr_Boxk_Line"
        sX.Selected = True
        SetOutLineColor(1, sX)
        DRAW.ActiveDocument.CreateSelection(DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_Boxk_Line"), DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_BoxTM_Line"))
        ' The second call overwrites the reference stored by the first.
        SeltaRia1.s1 = DRAW.ActiveSelection.Group()

    End Sub

    ''' <summary>
    ''' Reads AX/AY and the ix/kx values from the last 三角支架 call, which is the lower strip. Offsets
    ''' come from half the page size plus small steps, e.g. Heig_Size 29 gives Size1 14.5 and
    ''' Size1+4 = 18.5.
    ''' </summary>
    Public Sub 標示尺寸()

        Dim Size1, Size2 As Single

        Size1 = Heig_Size / 2
        Size2 = Wid_Size / 2

        DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate()
        SizelineW1(AX(3), AY(3), AX(26), Size1 + 4, 0)
        SizelineW1(AX(3), AY(3), AX(6), Size1 + 1, AX(6) - Size2 - 2)
        SizelineW1(AX(7), AY(7), AX(8), Size1 + 3, AX(8) - Size2 - 2)
        SizelineW1(AX(9), AY(9), AX(12), Size1 + 2, AX(12) - Size2 - 2)
        SizelineW1(AX(12), AY(12), AX(14), Size1 + 3, AX(14) - Size2 + 2)

        SizelineW1(AX(14), AY(14), AX(15), Size1 + 2, 0)
        SizelineW1(AX(15), AY(15), AX(17), Size1 + 3, 0)
        SizelineW1(AX(17), AY(17), AX(20), Size1 + 2, AX(20) - Size2 + 2)
        SizelineW1(AX(21), AY(21), AX(22), Size1 + 2, AX(22) - Size2 - 2)
        SizelineW1(AX(23), AY(23), AX(26), Size1 + 3, AX(26) - Size2 + 2)

        SizelineH1(AY(4), AX(4), AY(53), -Size2 - 4, 0, 0)
        SizelineH1(AY(55), AX(55), AY(53), -Size2 - 2, 0, 0)
        SizelineH1(AY(56), AX(56), AY(55), -Size2 - 2, 0, 0)
        SizelineH1(AY(6), AX(6), AY(7), -Size2 - 3, AY(7) - Size1 + 2, 0)
        SizelineH1(AY(2), AX(2), AY(1), -Size2 - 2, 0, 0)
        SizelineH1(AY(4), AX(4), AY(2), -Size2 - 3, AY(2) - Size1 - 2, 0)
        SizelineH1(AY(1), AX(1), AY(56), -Size2 - 1, 0, 0)

        SizelineW1(ix(12), iy(12), ix(11), -Size1 + 1, 0)
        SizelineW1(ix(11), iy(11), ix(10), -Size1 - 1, ix(10) - Size2 + 2)

        SizelineW1(ix(10), iy(10), ix(9), -Size1 + 1, 0)
        SizelineW1(ix(9), iy(9), ix(8), -Size1 + 1, 0)
        SizelineW1(ix(8), iy(8), ix(7), -Size1 + 1, 0)
        SizelineH1(ky(0), kx(0), ky(2), Size2 + 2, ky(2) - Size1 + 2, 0)
        SizelineH1(ky(5), kx(5), ky(8), Size2 + 2, 0, 0)
        SizelineH1(ky(9), kx(9), ky(10), Size2 + 3, 0, 0)
        SizelineH1(ky(11), kx(11), ky(13), Size2 + 3, ky(13) - Size1 - 2, 0)

    End Sub

    ''' <summary>
    ''' The second argument is 1 for every x coordinate and 0 for every y coordinate. Strip values
    ''' come from the last 三角支架 call.
    ''' </summary>
    Public Sub 畫導線()
        GuideLine(AX(2), 1)
        GuideLine(AX(4), 1)
        GuideLine(AX(3), 1)
        GuideLine(AX(7), 1)
        GuideLine(AX(9), 1)
        GuideLine(AX(12), 1)
        GuideLine(AX(14), 1)
        GuideLine(AX(15), 1)
        GuideLine(AX(17), 1)
        GuideLine(AX(21), 1)
        GuideLine(AX(23), 1)
        GuideLine(AX(26), 1)
        GuideLine(kx(1), 1)
        GuideLine(kx(2), 1)
        GuideLine(kx(3), 1)
        GuideLine(kx(3), 1)
        GuideLine(kx(4), 1)
        GuideLine(kx(5), 1)
        GuideLine(kx(6), 1)
        GuideLine(kx(9), 1)
        GuideLine(Lx(0), 1)
        GuideLine(Lx(2), 1)
        GuideLine(Lx(11), 1)
        GuideLine(Lx(12), 1)
        GuideLine(Lx(15), 1)

        GuideLine(AY(2), 0)
        GuideLine(AY(7), 0)
        GuideLine(AY(4), 0)
        GuideLine(AY(55), 0)
        GuideLine(AY(56), 0)
        GuideLine(AY(1), 0)
        GuideLine(AY(6), 0)
        GuideLine(iy(2), 0)
        GuideLine(iy(3), 0)
        GuideLine(My1(1), 0)
        GuideLine(My1(2), 0)

    End Sub

    ''' <summary>
    ''' Order matters: inputs, derived fields, page, drawing, then optional dimensions and guides,
    ''' then hiding the dimension layer.
    ''' </summary>
    Public Overrides Sub Go開始繪製()

        ' If OpenDRAW returns False, nothing is changed.
        If Not OpenDRAW() Then Exit Sub

        Me.WindowState = FormWindowState.Minimized

        ' Inputs are millimetres divided by 10, since the document unit is centimetres; Val turns
        ' blank or non-numeric text into 0.
        Sw = Val(Me.TextBox1.Text) / 10
        Sl = Val(Me.TextBox2.Text) / 10
        Sh = Val(Me.TextBox3.Text) / 10

        ' If no button is checked, Paper_Depth keeps its previous value (0 on the first run).
        If Me.RadioButtonA1A.Checked = True Then
            Paper_Depth = 0.1
        ElseIf Me.RadioButtonA2A.Checked = True Then
            Paper_Depth = 0.2
        ElseIf Me.RadioButtonA3A.Checked = True Then
            Paper_Depth = 0.3
        ElseIf Me.RadioButtonA4A.Checked = True Then
            Paper_Depth = Val(Me.Tex_PaperDepthA.Text) / 10
        End If

        InstrWd = Paper_Depth * 2.5#
        Baso_Bear = Val(Me.TextBox5.Text) / 10
        ' Example with Sl=5, Baso_Bear=2, Paper_Depth=0.2: InstrWd=0.5, Deltoid_L=5.25,
        ' Deltoid_C≈1.643, and HypotenuseA=√(49+33.0625)≈9.059, the hypotenuse of legs
        ' Sl+Baso_Bear and Deltoid_L+InstrWd.
        Deltoid_L = (Sl + Baso_Bear) / 4 * 3
        R_Angle = 0.5
        Stw = Baso_Bear
        Deltoid_C = (Deltoid_L + InstrWd) / (Sl + Baso_Bear) * Baso_Bear
        HypotenuseA = Math.Sqrt((Sl + Baso_Bear) ^ 2 + (Deltoid_L + InstrWd) ^ 2)

        ' With Sw=20: Wid_Size≈55.31, Heig_Size=29 and MoveY=-12; the strips' right edge lands
        ' near 54.31.
        Wid_Size = Sw + (Stw * 2) + Deltoid_L + (Sl + Baso_Bear) * 2 + HypotenuseA + 3
        MoveX = -1
        Heig_Size = Sh + Sl * 2 + (Sl + Baso_Bear) * 2 + 2
        MoveY = -(Sh + Sl + Sl - 1)
        DRAW.Unit = cdrCentimeter
        Dim st1 = DRAW.CreateDocument()
        st1.Unit = cdrCentimeter
        st1.MasterPage.SetSize(Wid_Size, Heig_Size)
        lr1 = st1.Pages(1).CreateLayer(My.Resources.尺寸標示)
        lr1 = st1.Pages(1).CreateLayer(My.Resources.尺寸台紙)
        Dim r1, r2 As Single
        r1 = 0.3
        r2 = 0.3

        ' The label is Sl × Sw × Sh back in millimetres, e.g. "50 X 200 X 30mm". The drawing calls
        ' that follow pass y values differing by Sh+2*Stw, which equals TrL because Stw =
        ' Baso_Bear, so the strips abut (iy(0) = 20 and 13).
        UsersName(r1, r2, Sl * 10 & " X " & Sw * 10 & " X " & Sh * 10 & "mm")

        支架型一()
        三角支架(Sw + (Stw * 2 + 0.5), Sh + Sl + Sl + Baso_Bear - (Sh + Stw * 2))
        三角支架(Sw + (Stw * 2 + 0.5), Sh + Sl + Sl + Baso_Bear - (Sh + Stw * 2) * 2)
        ' Both read arrays filled by the drawing calls, so they must stay after them.
        If Me.Chk_Dimension_A.Checked = True Then 標示尺寸()
        If Me.Chk_GuideLine_A.Checked = True Then 畫導線()

        ' The dimension layer ends hidden, locked and non-printing whether or not dimensions were
        ' drawn.
        With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
            .Activate()
            .Editable = False
            .Printable = False
            .Visible = False
        End With
        SeltaRia1.全螢幕預覽()
    End Sub

    ''' <summary>
    ''' Only sets the preview image; all geometry comes from Go開始繪製.
    ''' </summary>
    Private Sub GA001_Frm_左右支架型一_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.PictureBox1.Image = My.Resources.支架平面圖2
    End Sub

    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter

    End Sub

    Private Sub Label21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label21.Click

    End Sub

    Private Sub GroupBox5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox5.Enter

    End Sub
End Class
