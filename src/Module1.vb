' Computes outline geometry for flaps, tongues, rounded or hooked tab-and-slot bottoms and tick
' and guide marks, and draws it through the late-bound DRAW application object, the
' SeltaRia1.Corelshell helper or the shared curve crv. Most shape routines fill small Lox/Loy
' point arrays from their size arguments and pass an index range to a path helper. LineGO, LineGO2
' and LineGOB each make a new shape, while LineGO1, LeftRadianNew and TongueBuckle only add
' subpaths to crv. The adding routines therefore need crv to hold a curve before they run; in this
' module only LineGOB replaces crv. InsertdowA and InsertdowA11 place 插底母, a side piece, 插底公 and a
' mirrored side piece end to end along x, and BoxEarNew1, BoxEarNew2 and TongueBuckle leave crease
' end points in SeltaRia1.Kline_X/Kline_Y for the caller.
Option Strict Off
Option Explicit On
Module Module1


    ''' <summary>
    ''' DRAW and crv are untyped, so every call on them is late-bound under Option Strict Off. DRAW
    ''' is used as the application root (ActiveLayer, ActiveDocument, OutlineStyles,
    ''' CreateCMYKColor) and must be set before any drawing routine runs. crv is the curve that
    ''' LineGO1, LeftRadianNew, DrawLineArta1, 插勾底, BoxEarNew2 and TongueBuckle add subpaths to, and
    ''' in this module only LineGOB assigns it.
    ''' </summary>
    Public DRAW, crv, sX
    Public Const DstRight As Integer = 0
    Public Const DstLeft As Integer = 1
    Public Const cdrWindowMaximized As Integer = 3
    Public Const cdrCentimeter As Integer = 4
    Public Const cdrDimensionHorizontal As Integer = 0
    Public Const cdrDimensionVertical As Integer = 1
    Public Const cdrDimensionStyleDecimal As Integer = 0
    Public Const cdrDimensionUnitCentimeters As Integer = 14
    Public Const cdrDimensionWithinLine As Integer = 1
    Public Const cdrLinearFountainFill As Integer = 1
    Public Const cdrRadialFountainFill As Integer = 2
    Public Const cdrConicalFountainFill As Integer = 3
    Public Const cdrSquareFountainFill As Integer = 4
    Public Const cdrTopRight As Integer = 1
    Public Const cdrTopMiddle As Integer = 2
    Public Const cdrTopLeft As Integer = 3
    Public Const cdrMiddleLeft As Integer = 4
    Public Const cdrBottomLeft As Integer = 5
    Public Const cdrBottomMiddle As Integer = 6
    Public Const cdrBottomRight As Integer = 7
    Public Const cdrMiddleRight As Integer = 8
    Public Const cdrCenter As Integer = 9
    Public Const cdrDirectFountainFillBlend As Integer = 0
    Public Const cdrRainbowCWFountainFillBlend As Integer = 1
    Public Const cdrRainbowCCWFountainFillBlend As Integer = 2
    Public Const cdrCustomFountainFillBlend As Integer = 3
    Public Const cdrBlendSteps As Integer = 0
    Public Const cdrBlendSpacing As Integer = 1
    Public Const cdrDropShadowFlat As Integer = 0
    Public Const cdrDropShadowBottom As Integer = 1
    Public Const cdrDropShadowTop As Integer = 2
    Public Const cdrDropShadowLeft As Integer = 3
    Public Const cdrDropShadowRight As Integer = 4
    Public Const cdrEdgeLinear As Integer = 0
    Public Const cdrEdgeSquared As Integer = 1
    Public Const cdrEdgeFlat As Integer = 2
    Public Const cdrEdgeInverseSquared As Integer = 3
    Public Const cdrEdgeMesa As Integer = 4
    Public Const cdrEdgeGaussian As Integer = 5
    Public Const cdrFeatherInside As Integer = 0
    Public Const cdrFeatherMiddle As Integer = 1
    Public Const cdrFeatherOutside As Integer = 2
    Public Const cdrFeatherAverage As Integer = 3
    Public Const cdrMergeNormal As Integer = 0
    Public Const cdrMergeAdd As Integer = 7
    Public Const cdrMergeSubtract As Integer = 8
    Public Const cdrMergeDifference As Integer = 24
    Public Const cdrMergeMultiply As Integer = 9
    Public Const cdrMergeDivide As Integer = 10
    Public Const cdrMergeIfLighter As Integer = 11
    Public Const cdrMergeIfDarker As Integer = 12
    Public Const cdrMergeTexturize As Integer = 13
    Public Const cdrMergeInvert As Integer = 6
    Public Const cdrMergeAND As Integer = 1
    Public Const cdrMergeOR As Integer = 2
    Public Const cdrMergeXOR As Integer = 3
    Public Const cdrMergeHue As Integer = 15
    Public Const cdrMergeSaturation As Integer = 16
    Public Const cdrMergeLightness As Integer = 17
    Public Const cdrMergeRed As Integer = 18
    Public Const cdrMergeGreen As Integer = 19
    Public Const cdrMergeBlue As Integer = 20
    Public Const cdrOutlineUndefinedLineJoin As Integer = -1
    Public Const cdrOutlineMiterLineJoin As Integer = 0
    Public Const cdrOutlineRoundLineJoin As Integer = 1
    Public Const cdrOutlineBevelLineJoin As Integer = 2
    Public Const cdrOutlineUndefinedLineCaps As Integer = -1
    Public Const cdrOutlineButtLineCaps As Integer = 0
    Public Const cdrOutlineRoundLineCaps As Integer = 1
    Public Const cdrOutlineSquareLineCaps As Integer = 2

    ''' <summary>
    ''' Draws one rounded corner as its own shape on the active layer. The arc starts at (Rad_X1,
    ''' Rad_Y1), bends toward the control (Rad_X2, Rad_Y2) and ends at (Rad_X3, Rad_Y3), all placed
    ''' from RadiusLong according to RL. Rad_X4 stays 0 on both Direction branches; Direction only
    ''' sets CX/CY, which case 2 reads, and lets ContralSiez into Rad_Y4. Example: RL 0, Direction
    ''' 0, RadiusLong 0.2 from (1, 1) gives control (1, 1.2) and end (1.2, 1.2).
    ''' </summary>
    Sub LeftRadian(ByRef Rad_X1 As Single, ByRef Rad_Y1 As Single, ByRef RadiusLong As Single, ByRef ContralSiez As Single, ByRef RL As Short, ByRef Direction As Short)


        Dim Rad_X2, Rad_Y2 As Single, Rad_X3, Rad_Y3, Rad_X4, Rad_Y4, CX, CY As Single
        If Direction = 0 Then
            CX = RadiusLong
            CY = 0
        Else
            Rad_X4 = 0 : Rad_Y4 = ContralSiez : CX = 0 : CY = RadiusLong
        End If



        ' An RL outside 0 to 5 matches no case, leaving the control and end at 0,0, so the arc
        ' runs to the origin.
        Select Case RL
            Case 0 '左上角
                Rad_X2 = Rad_X1
                Rad_Y2 = Rad_Y1 + RadiusLong - Rad_Y4
                Rad_X3 = Rad_X1 + RadiusLong - Rad_X4
                Rad_Y3 = Rad_Y1 + RadiusLong
            Case 1 '右上角
                Rad_X2 = Rad_X1 + RadiusLong
                Rad_Y2 = Rad_Y1 - Rad_Y4
                Rad_X3 = Rad_X1 + RadiusLong
                Rad_Y3 = Rad_Y1 - RadiusLong
            ' With Direction 0 the control is at (Rad_X1 + RadiusLong, Rad_Y1). With Direction 1
            ' and ContralSiez 0 it is at (Rad_X1, Rad_Y1 - RadiusLong), the corner of the quarter
            ' turn to (Rad_X1 - RadiusLong, Rad_Y1 - RadiusLong).
            Case 2  '左下角
                Rad_X3 = Rad_X1 - RadiusLong
                Rad_Y3 = Rad_Y1 - RadiusLong
                Rad_X2 = Rad_X1 + (CX - Rad_X4)
                Rad_Y2 = Rad_Y1 - (CY - Rad_Y4)
            Case 3  '右下角
                Rad_X2 = Rad_X1 - RadiusLong - Rad_X4
                Rad_Y2 = Rad_Y1 + Rad_Y4
                Rad_X3 = Rad_X1 - RadiusLong
                Rad_Y3 = Rad_Y1 + RadiusLong
            ' Cases 4 and 5 end one radius away on both axes and put the control on the end's
            ' horizontal line. For case 4 it sits ContralSiez to the left of the end; for case 5
            ' it sits RadiusLong - ContralSiez to the right of it.
            Case 4
                Rad_X3 = Rad_X1 + RadiusLong
                Rad_Y3 = Rad_Y1 - RadiusLong
                Rad_X2 = Rad_X3 - ContralSiez
                Rad_Y2 = Rad_Y3
            Case 5
                Rad_X3 = Rad_X1 - RadiusLong
                Rad_Y3 = Rad_Y1 - RadiusLong
                Rad_X2 = Rad_X3 + (RadiusLong - ContralSiez)
                Rad_Y2 = Rad_Y3
        End Select
        Dim GO As Object
        ' The start point is passed twice, so the first control sits on the start and the bend
        ' comes from (Rad_X2, Rad_Y2) alone.
        GO = DRAW.ActiveLayer.CreateCurveSegment2(Rad_X1, Rad_Y1, Rad_X1, Rad_Y1, Rad_X2, Rad_Y2, Rad_X3, Rad_Y3)
        GO.Fill.ApplyNoFill()
    End Sub
    ''' <summary>
    ''' Traces a flap outline as one new shape. Points 1 to 7 leave the edge at (x, y), go out
    ''' around the flap and come back to the edge BoxWidthSize further on, and LineGO joins them in
    ''' order. LR picks the side: 0, 1 and 6 run toward +x, and 2 to 5 run toward -x. X_ = A_Size /
    ''' 2 is the step off the edge, and 20 % of EarSize1 forms the corner chamfers. Example: LR 0,
    ''' Dh 0, x 0, y 0, EarSize1 2, BoxWidthSize 10, A_Size 1, B_Size 0.5 gives (0,0), (0.5,0),
    ''' (0.5,0.4), (0.4,2), (9,2), (9,0), (10,0).
    ''' </summary>
    Sub BoxEarNew(ByRef x As Single, ByRef y As Single, ByRef EarSize1 As Single, ByRef BoxWidthSize As Single, ByRef A_Size As Single, ByRef B_Size As Single, ByRef LR As Short, ByVal Dh As Short)
        'LR  0=左  右=1
        ' Dh 0 = 不處理面料     Dh 1= 面料放在耳下部份 
        Dim X_ As Single, Y_ As Single
        Dim Lox(10), Loy(10) As Single
        Dim H2 As Single
        H2 = EarSize1
        X_ = A_Size / 2
        ' Dh changes points only in cases 0, 2 and 3 (Dh 1) and in case 6 (Dh 2); cases 1, 4 and 5
        ' ignore it. An LR outside 0 to 6 leaves every point at 0, which draws a zero-length path
        ' at the origin.
        Select Case LR
            Case 0 '耳在左邊
                Lox(1) = x
                If Dh = 1 Then '管理面料
                    Loy(1) = y - X_
                Else
                    Loy(1) = y
                End If
                Lox(2) = x + B_Size
                Loy(2) = Loy(1)
                Lox(3) = Lox(2)
                Loy(3) = Loy(2) + H2 * 0.2
                Lox(4) = Lox(1) + H2 * 0.2
                Loy(4) = Loy(2) + H2
                Lox(5) = Lox(1) + BoxWidthSize - A_Size
                Loy(5) = Loy(4)
                Lox(6) = Lox(5)
                Loy(6) = Loy(2)
                Lox(7) = Lox(1) + BoxWidthSize
                Loy(7) = y
            Case 1 '耳在右邊
                Lox(1) = x 'EarSize1 +-0.2
                Loy(1) = y
                Lox(2) = x + A_Size
                Loy(2) = Loy(1) - X_
                Lox(3) = Lox(2)
                Loy(3) = Loy(2) + H2
                Lox(4) = Lox(1) + BoxWidthSize - H2 * 0.2
                Loy(4) = Loy(3)
                Lox(5) = Lox(1) + BoxWidthSize - B_Size
                Loy(5) = Loy(2) + H2 * 0.2
                Lox(6) = Lox(5)
                Loy(6) = Loy(2)
                Lox(7) = Lox(1) + BoxWidthSize
                Loy(7) = Loy(1)
            Case 2 '耳在左下邊
                Lox(1) = x
                Loy(1) = y
                Lox(2) = x - A_Size
                Loy(2) = Loy(1) + X_
                Lox(3) = Lox(2)
                Loy(3) = Loy(2) - H2
                Lox(4) = Lox(1) - (BoxWidthSize - H2 * 0.2)
                Loy(4) = Loy(3)
                Lox(5) = Lox(1) - (BoxWidthSize - B_Size)
                Loy(5) = Loy(1) - H2 * 0.2
                Lox(6) = Lox(5)
                Loy(6) = Loy(2)
                Lox(7) = Lox(1) - BoxWidthSize
                If Dh = 1 Then
                    Loy(7) = y + X_
                Else
                    Loy(7) = y
                End If
            Case 3 '耳在左下邊
                Lox(1) = x
                Loy(1) = y
                Lox(2) = x - B_Size
                Loy(2) = Loy(1) + X_
                Lox(3) = Lox(2)
                Loy(3) = Loy(2) - H2 * 0.2
                Lox(4) = Lox(2) - H2 * 0.2
                Loy(4) = y - H2
                Lox(5) = Lox(1) - (BoxWidthSize - A_Size)
                Loy(5) = Loy(4)
                Lox(6) = Lox(5)
                Loy(6) = Loy(2)
                Lox(7) = Lox(1) - BoxWidthSize
                If Dh = 1 Then '管理面料
                    Loy(7) = Loy(2)
                Else
                    Loy(7) = Loy(1)
                End If
            ' Case 4 gives exactly the points of case 3 with Dh 0.
            Case 4 '耳在左邊
                Lox(1) = x
                Loy(1) = y
                Lox(2) = x - B_Size
                Loy(2) = Loy(1) + X_
                Lox(3) = Lox(2)
                Loy(3) = Loy(2) - H2 * 0.2
                Lox(4) = Lox(2) - H2 * 0.2
                Loy(4) = y - H2
                Lox(5) = Lox(1) - (BoxWidthSize - A_Size)
                Loy(5) = Loy(4)
                Lox(6) = Lox(5)
                Loy(6) = Loy(2)
                Lox(7) = Lox(1) - BoxWidthSize
                Loy(7) = Loy(1)
            ' Case 5 matches case 2 with Dh 1: the closing point always returns to Loy(2), which
            ' is y + X_.
            Case 5 '耳在左邊
                Lox(1) = x
                Loy(1) = y
                Lox(2) = x - A_Size
                Loy(2) = Loy(1) + X_
                Lox(3) = Lox(2)
                Loy(3) = Loy(2) - H2
                Lox(4) = Lox(1) - (BoxWidthSize - H2 * 0.2)
                Loy(4) = Loy(3)
                Lox(5) = Lox(1) - (BoxWidthSize - B_Size)
                Loy(5) = Loy(1) - H2 * 0.2
                Lox(6) = Lox(5)
                Loy(6) = Loy(2)
                Lox(7) = Lox(1) - BoxWidthSize
                Loy(7) = Loy(2)
            ' Case 6 is case 0 with point 2 always stepped down to y - X_. Dh 2 also drops the
            ' closing point to y - X_.
            Case 6 '耳在右上邊
                Lox(1) = x
                Loy(1) = y
                Lox(2) = x + B_Size
                Loy(2) = Loy(1) - X_
                Lox(3) = Lox(2)
                Loy(3) = Loy(2) + H2 * 0.2
                Lox(4) = Lox(1) + H2 * 0.2
                Loy(4) = Loy(2) + H2
                Lox(5) = Lox(1) + BoxWidthSize - A_Size
                Loy(5) = Loy(4)
                Lox(6) = Lox(5)
                Loy(6) = Loy(2)
                Lox(7) = Lox(1) + BoxWidthSize
                If Dh <> 2 Then
                    Loy(7) = Loy(1)
                ElseIf Dh = 2 Then
                    Loy(7) = Loy(1) - X_
                End If
        End Select

        ' Index 0 of the arrays is not part of the path. LineGO joins points 1 to 7 as one open
        ' shape, with colour code 0.
        LineGO(Lox, Loy, 1, 7, 0)

    End Sub

    ''' <summary>
    ''' Draws an edge of length L from (x, y) with a tw-wide opening centred in it, and TongueBuckle
    ''' fills the opening with a tongue. All parts go into crv, and the function returns crv as
    ''' TongueBuckle returns it. Example: x 0, L 10, tw 4 gives edge pieces from 0 to 3 and from 7
    ''' to 10, with the tongue from 3 to 7.
    ''' </summary>
    Function TonugLine(ByRef x As Single, ByRef y As Single, ByRef L As Single, ByRef TL As Single, ByRef tw As Single, ByRef TR As Single, ByRef UpDown As String) As Object

        Dim EarSize, H1 As Single
        Dim Lox(20), Loy(20), UH, UH1 As Single, GO(10) As Object
        ' UH shifts TongueBuckle's y by TL so that the tongue's base lands on this edge. For "up"
        ' the tip ends TL below y, and for "down" TL above y. Any other string leaves UH at 0, so
        ' the base sits TL above the edge and the tip on it.
        Select Case UpDown
            Case "up"
                UH = +TL '上
            Case "down"
                UH = -TL '下
        End Select
        Lox(0) = x : Loy(0) = y
        ' Lox(1) and Lox(2) bound the centred gap. If tw exceeds L, Lox(1) falls before x and the
        ' first edge piece runs backward.
        Lox(1) = Lox(0) + (L - tw) / 2 : Loy(1) = Loy(0)
        Lox(2) = Lox(1) + tw : Loy(2) = Loy(1)
        Lox(3) = Lox(0) + L : Loy(3) = Loy(1)
        LineGO1(Lox, Loy, 0, 1, 0)
        GO(2) = TongueBuckle(Lox(1), Loy(1) - UH, TL, tw, TR, UpDown)
        LineGO1(Lox, Loy, 2, 3, 0)
        Return GO(2)

    End Function
    ''' <summary>
    ''' Creates a zero-length line at the start point to get a shape, builds the path in a separate
    ''' curve and copies it in. Points StarX to EndRX inclusive are joined in order. When EndRX is
    ''' not above StarX only the start node is added. The shape is named "SeltaRia_Line".
    ''' </summary>
    Sub LineGO(ByRef Lox() As Single, ByRef Loy() As Single, ByRef StarX As Short, ByRef EndRX As Short, ByRef COL As Short)

        Dim lsm, xm, xmx As Object
        Dim i As Integer
        xmx = DRAW.ActiveLayer.CreateLineSegment(Lox(StarX), Loy(StarX), Lox(StarX), Loy(StarX))
        xmx.Fill.ApplyNoFill()
        ' lsm is a local curve, not the shared crv, so building this shape adds nothing to the
        ' subpaths crv is collecting.
        lsm = DRAW.ActiveDocument.CreateCurve
        xm = lsm.CreateSubPath(Lox(StarX), Loy(StarX))
        For i = StarX + 1 To EndRX
            xm.AppendLineSegment(Lox(i), Loy(i))
        Next
        xm = Nothing
        xmx.Curve.CopyAssign(lsm)
        SetOutLineColor(COL, xmx)
        xmx.Name = "SeltaRia_Line"


    End Sub

    ''' <summary>
    ''' Creates one rectangle shape on the active layer from two opposite corners, with no fill and
    ''' an outline set by SetOutLineColor(COL). It returns the shape so the caller can keep changing
    ''' it.
    ''' </summary>
    Function 方塊(ByVal X1 As Single, ByVal Y1 As Single, ByVal X2 As Single, ByVal Y2 As Single, ByVal COL As Integer) As Object
        Dim Rt As Object

        Rt = DRAW.ActiveLayer.CreateRectangle(X1, Y1, X2, Y2)
        Rt.Fill.ApplyNoFill()
        SetOutLineColor(COL, Rt)
        Return Rt

    End Function


    ''' <summary>
    ''' Lays out a four-piece tab-and-slot bottom along one baseline at y: 插底母 (InsSL wide), a side
    ''' piece (InsSW wide), 插底公 (InsSL wide) and the mirrored side piece. Together they tile 2 ×
    ''' (InsSL + InsSW) with no gaps. AppInor 0 picks the rounded side piece 插底左右, and any other
    ''' value picks the hooked 插勾底. fm is passed to every piece as the paper depth KeepDe. All
    ''' pieces add to crv, which must already hold a curve.
    ''' </summary>
    Sub InsertdowA(ByRef x As Single, ByRef y As Single, ByRef lr As Single, ByRef InsSL As Single, ByRef InsSW As Single, ByRef InsSH As Single, ByRef fm As Single, Optional ByVal AppInor As Integer = 0)
        'AppInor=0 圓角  =1勾勾
        Dim X1, Y1 As Single
        Dim Lox(50), Loy(50) As Single
        Dim KeepDe As Single
        Dim GO(16) As Object
        KeepDe = fm '保留層深
        ' For lr 0, 插底母 starts at x. For any other lr, the RL 0 side piece, which draws leftward
        ' from its anchor, is placed at x + InsSW so that it fills x to x + InsSW, and the other
        ' three pieces shift right by InsSW. Example: InsSL 4, InsSW 3, lr 0, x 0 gives 插底母 from 0
        ' to 4, a side from 4 to 7, 插底公 from 7 to 11 and a side from 11 to 14.
        If lr = 0 Then
            Lox(0) = x : Loy(0) = y
            插底母(Lox(0), Loy(0), InsSL, InsSW, KeepDe)
            Lox(1) = Lox(0) + InsSL : Loy(1) = Loy(0)
            Select Case AppInor
                Case 0
                    插底左右(Lox(1), Loy(1), InsSL, InsSW, KeepDe, 1)
                Case Else
                    插勾底(Lox(1), Loy(1), InsSL, InsSW, KeepDe, 1)
            End Select
            Lox(2) = Lox(1) + InsSW : Loy(2) = Loy(0)
            插底公(Lox(2), Loy(2), InsSL, InsSW, KeepDe)
            Lox(3) = Lox(2) + InsSW + InsSL : Loy(3) = Loy(0)
            Select Case AppInor
                Case 0
                    插底左右(Lox(3), Loy(0), InsSL, InsSW, KeepDe, 0)
                Case Else
                    插勾底(Lox(3), Loy(0), InsSL, InsSW, KeepDe, 0)
            End Select

        Else
            Lox(0) = x + InsSW : Loy(0) = y
            Select Case AppInor
                Case 0
                    插底左右(Lox(0), Loy(0), InsSL, InsSW, KeepDe, 0)
                Case Else
                    插勾底(Lox(0), Loy(0), InsSL, InsSW, KeepDe, 0)
            End Select
            Lox(1) = Lox(0) : Loy(1) = Loy(0)
            插底母(Lox(1), Loy(1), InsSL, InsSW, KeepDe)
            Lox(2) = Lox(1) + InsSL : Loy(2) = Loy(0)
            Select Case AppInor
                Case 0
                    插底左右(Lox(2), Loy(2), InsSL, InsSW, KeepDe, 1)
                Case Else
                    插勾底(Lox(2), Loy(2), InsSL, InsSW, KeepDe, 1)
            End Select
            Lox(3) = Lox(2) + InsSW : Loy(3) = Loy(0)
            插底公(Lox(3), Loy(3), InsSL, InsSW, KeepDe)
        End If


    End Sub

    ''' <summary>
    ''' Places the same four pieces as InsertdowA, but takes their anchors from a longer point list,
    ''' so the spacing also depends on InsSH and SeltaRia1.SW. For lr 0 the anchors are x, x +
    ''' InsSL, x + InsSL + InsSW and, for the mirrored side piece, x + InsSL + 2 × InsSW + InsSH +
    ''' SeltaRia1.SW. For any other lr they are x + InsSW, x + InsSW + InsSL, x + 2 × InsSW + InsSL
    ''' and x + InsSW + SeltaRia1.SW.
    ''' </summary>
    Sub InsertdowA11(ByRef x As Single, ByRef y As Single, ByRef lr As Single, ByRef InsSL As Single, ByRef InsSW As Single, ByRef InsSH As Single, ByRef fm As Single, Optional ByVal AppInor As Integer = 0)
        'AppInor=0 圓角  =1勾勾
        Dim X1, Y1 As Single
        Dim Lox(50), Loy(50) As Single, KeepDe As Single, GO(16) As Object, XR1, XR2, EarSize, MateOpenH, XNO As Single, XUP As Single, XXRight, XXLeft As Single
        Dim XLine As Single, R1, R2, InsSizeY1, InSD4, R3, MateOpenH1, MateOpenW2, 圓弧出, XMax, YL, XXLeft1 As Single
        Dim XL1, YL1, YL2, ReM1, ddd1, ddd2, ttt, XL9, YL9, XL10 As Single

        KeepDe = fm '保留層深
        If XLine > 0.2 Then XUP = 0.2 Else XUP = 0.1 '八字孔準備公角

        ' Sizes are cut to two decimals with Int(v * 100) / 100. Int floors, so a negative value
        ' moves away from zero. InsSW 3 gives MateOpenH1 2 and MateOpenW2 1.5, and InsSL 4 gives
        ' EarSize 1, capped at InsSW / 2.
        MateOpenH1 = Int(InsSW / 3 * 100) / 100 * 2  '第三段高分三段取二份
        EarSize = Int(InsSL / 4 * 100) / 100 '下凸伸出
        If EarSize > InsSW / 2 Then EarSize = InsSW / 2
        MateOpenW2 = Int(InsSW / 2 * 100) / 100 ''伸出長
        圓弧出 = Int(MateOpenH1 / 9 * 10) / 10 '靠木邊半徑
        ' 圓弧出 is MateOpenH1 / 9 cut to one decimal, so MateOpenH1 2 gives 0.2. XL1 sits KeepDe
        ' inside the start of the first piece (x for lr 0, x + InsSW otherwise), and XR1 lies
        ' InsSH - 2 × KeepDe beyond it.
        If lr = 0 Then 'A 
            XL1 = x + KeepDe : YL1 = y
            XR1 = XL1 + InsSH - KeepDe * 2
        Else
            XL1 = x + KeepDe + InsSW : YL1 = y
            XR1 = XL1 + InsSH - KeepDe * 2
        End If
        '///////////////////////////////////////////////////////////////////////////////

        If lr = 0 Then
            Lox(0) = x : Loy(0) = y
        Else
            Lox(0) = XL1 - KeepDe : Loy(0) = YL1
        End If
        If lr = 0 Then
            Loy(1) = YL1 : Lox(1) = XL1
        Else
            Loy(1) = YL1
            Lox(1) = XL1
        End If
        Loy(2) = YL1 - MateOpenH1
        Lox(2) = XL1
        XXLeft = EarSize - 圓弧出 - (KeepDe + XUP)
        If XXLeft > InsSW Then XXLeft = InsSW
        XXLeft1 = XL1 + (EarSize - 圓弧出 - (KeepDe + XUP))
        XNO = YL1 - MateOpenH1
        Loy(3) = XNO : Lox(3) = XXLeft1
        Lox(4) = XNO + 圓弧出 : Loy(4) = XXLeft1 + 圓弧出
        Lox(5) = XXLeft1 + 圓弧出 : Loy(5) = YL1 - MateOpenH1 + 圓弧出 '圓弧


        Lox(6) = XXLeft1 + 圓弧出 : Loy(6) = YL1 - MateOpenW2 '公從勾勾處開始
        Lox(7) = XR1 - EarSize + (KeepDe + XUP)
        Loy(7) = YL1 - MateOpenW2 '底線頭

        Lox(8) = XR1 - EarSize + (KeepDe + XUP)
        Loy(8) = YL1 - MateOpenH1 + 圓弧出 '公從勾勾處開始
        Lox(9) = XR1 - EarSize + (KeepDe + XUP) + 圓弧出
        Loy(9) = YL1 - MateOpenH1


        Lox(10) = XR1 - EarSize + (KeepDe + XUP) + 圓弧出
        Loy(10) = YL1 - MateOpenH1
        Lox(11) = XR1 : Loy(11) = YL1 - MateOpenH1
        Lox(12) = XR1 : Loy(12) = YL1
        Lox(13) = XR1 + KeepDe : Loy(13) = YL1


        ' YL2 is half of InsSH cut to two decimals, and it caps ReM1 = 1.5 × EarSize. EarSize 1
        ' with InsSH 6 gives ReM1 1.5, under the cap of 3.
        YL2 = Int(InsSH / 2 * 100) / 100 '判斷插伸入長
        ReM1 = EarSize + EarSize / 2

        If ReM1 > YL2 Then ReM1 = YL2
        ' ddd1 is where the RL 1 side piece begins: x + InsSL for lr 0 and x + InsSW + InsSL
        ' otherwise. The AppInor branch below reaches the same x through Lox(0) + InsSL.
        If lr = 0 Then 'A 
            ddd1 = XL1 + InsSL - KeepDe
            ddd2 = ddd1 + InsSW - KeepDe
            ttt = y
        Else
            ddd1 = Lox(0) + InsSL
            ddd2 = ddd1 + InsSW - KeepDe
            ttt = y
        End If
        Lox(14) = ddd1 : Loy(14) = Loy(0)
        Lox(15) = ddd1 + MateOpenW2 : Loy(15) = Loy(14) - EarSize
        Lox(16) = ddd1 + MateOpenW2 : Loy(16) = ttt - ReM1 + 圓弧出
        Lox(17) = ddd1 + MateOpenW2 + 圓弧出 : Loy(17) = ttt - ReM1
        Lox(18) = ddd1 + MateOpenW2 + 圓弧出 : Loy(18) = ttt - ReM1
        Lox(19) = ddd2 : Loy(19) = ttt - ReM1
        Lox(20) = ddd2 : Loy(20) = ttt
        Lox(21) = ddd2 + KeepDe : Loy(21) = ttt

        ' XMax, the anchor of 插底公, adds back the KeepDe taken off in ddd2, giving ddd1 + InsSW.
        XMax = ddd2 + KeepDe
        XR2 = ddd2 + InsSH + KeepDe
        YL = y
        Lox(22) = XMax : Loy(22) = YL
        Lox(23) = XMax + EarSize : Loy(23) = YL - MateOpenW2
        Lox(24) = XMax + EarSize : Loy(24) = YL - MateOpenH1 + 圓弧出 '圓弧
        Lox(25) = XMax + EarSize + 圓弧出 : Loy(25) = YL - MateOpenH1
        Lox(26) = XMax + EarSize + 圓弧出 : Loy(26) = YL - MateOpenH1
        Lox(27) = XR2 - EarSize - 圓弧出 : Loy(27) = YL - MateOpenH1
        Lox(28) = XR2 - EarSize : Loy(28) = YL - MateOpenH1 + 圓弧出
        Lox(29) = XR2 - EarSize : Loy(29) = YL - MateOpenH1 + 圓弧出 '圓弧

        Lox(30) = XR2 - EarSize : Loy(30) = YL - MateOpenW2
        Lox(31) = XR2 : Loy(31) = YL
        ' XL10 is the base of the mirrored side piece's anchor: XR2 + InsSW for lr 0 and x + InsSW
        ' otherwise. Lox(33) then adds SeltaRia1.SW.
        If lr = 0 Then
            XL9 = XR2
            YL9 = YL1
            XL10 = XL9 + InsSW
        Else
            XL9 = x + InsSL
            XL10 = x + InsSW
        End If
        Lox(33) = XL10 + SeltaRia1.SW : Loy(33) = YL9
        Lox(34) = Lox(33) - MateOpenW2 : Loy(34) = Loy(33) - EarSize

        Lox(35) = Lox(34) : Loy(35) = YL9 - (ReM1 - 圓弧出)
        Lox(36) = Lox(35) : Loy(36) = YL9 - ReM1 + 圓弧出
        Lox(37) = Lox(36) - 圓弧出 : Loy(37) = YL9 - ReM1

        Lox(38) = XL10 + KeepDe : Loy(38) = YL9 - ReM1
        Lox(39) = Lox(38) : Loy(39) = YL9
        Lox(40) = Lox(39) - KeepDe : Loy(40) = YL9

        插底母(Lox(0), Loy(0), InsSL, InsSW, KeepDe)
        Select Case AppInor
            Case 0
                插底左右(Lox(14), Loy(14), InsSL, InsSW, KeepDe, 1)
            Case Else
                插勾底(Lox(0) + InsSL, Loy(14), InsSL, InsSW, KeepDe, 1)
        End Select
        插底公(Lox(22), Loy(22), InsSL, InsSW, KeepDe)

        Select Case AppInor
            Case 0
                插底左右(Lox(33), Loy(0), InsSL, InsSW, KeepDe, 0)
            Case Else
                插勾底(Lox(33), Loy(0), InsSL, InsSW, KeepDe, 0)
        End Select
    End Sub


    ''' <summary>
    ''' Draws a hooked side piece D wide into crv from (X, Y). RL 1 runs toward +x, RL 0 is its
    ''' mirror toward -x, and any other RL draws nothing. The path goes out diagonally to the hook
    ''' tip and curls back through a curve whose first control is point 3. It then runs across at
    ''' depth Y - (W2 + PaperDep + XSSD) and returns to the baseline at X ± D. Example: W 4, D 3,
    ''' PaperDep 0.1, RL 1 from (0,0) gives W2 1, XSSD 0.5, 圓弧出 0.25 and ZZZZ 1.6, with points
    ''' (1.6,-1.1), (1.35,-1.35), a curve to (1.35,-1.6), then (2.9,-1.6), (2.9,-0.1), (3,0).
    ''' </summary>
    Sub 插勾底(ByVal X As Single, ByVal Y As Single, ByVal W As Single, ByVal D As Single, ByVal PaperDep As Single, ByVal RL As Integer)
        'D=插底高
        ' W=底長
        'XR1 底右邊
        'X1 底左邊
        Dim CiALL As Single '曲線內公
        Dim x1, y1, xr1, yr1, xl2, yl2, xl22, yl22 As Single
        Dim xl3, yl3, xl33, yl33, xl5, yl5, xr5, yr5 As Single
        Dim xl4, yl4 As Single
        Dim XMMS, W2, XSSD, ZZZZ, 圓弧出 As Single
        '(   , , 插底高 / 2, 插底高 / 2 + ZZZZ)  各尺寸
        CiALL = D / 2

        ZZZZ = D / 2 + PaperDep
        '插底母
        Dim Lox(100), Loy(100) As Single, KeepDe As Single, GO As Object
        ' W2 is W / 4 cut to two decimals and capped at D / 2, so a long bottom cannot push the
        ' hook tip below D / 2 + PaperDep. The hook's inset XSSD and curl 圓弧出 follow as successive
        ' halves.
        W2 = Int(W / 4 * 100) / 100
        If W2 > D / 2 Then W2 = D / 2
        XSSD = W2 / 2
        圓弧出 = XSSD / 2
        Select Case RL  ' 0 右下角  加左上角
            Case 1
                Lox(0) = X : Loy(0) = Y
                Lox(1) = Lox(0) + ZZZZ : Loy(1) = Loy(0) - (W2 + PaperDep)
                Lox(2) = Lox(1) - 圓弧出 : Loy(2) = Loy(1) - 圓弧出
                Lox(3) = Lox(1) - XSSD : Loy(3) = Loy(1) - XSSD
                Lox(4) = Lox(1) - 圓弧出 : Loy(4) = Loy(1) - XSSD
                'L2
                Lox(5) = Lox(0) + (D - PaperDep) : Loy(5) = Loy(4)
                Lox(6) = Lox(5) : Loy(6) = Loy(0) - PaperDep
                Lox(7) = Lox(0) + D : Loy(7) = Loy(0)
                LineGO1(Lox, Loy, 0, 2, 0)
                GO = crv.CreateSubPath(Lox(2), Loy(2))
                GO.AppendCurveSegment2(Lox(4), Loy(4), Lox(3), Loy(3), Lox(4), Loy(4))
                LineGO1(Lox, Loy, 4, 7, 0)
            Case 0
                Lox(0) = X : Loy(0) = Y
                Lox(1) = Lox(0) - ZZZZ : Loy(1) = Loy(0) - (W2 + PaperDep)
                Lox(2) = Lox(1) + 圓弧出 : Loy(2) = Loy(1) - 圓弧出
                Lox(3) = Lox(1) + XSSD : Loy(3) = Loy(1) - XSSD
                Lox(4) = Lox(1) + 圓弧出 : Loy(4) = Loy(1) - XSSD
                'L2
                Lox(5) = Lox(0) - (D - PaperDep) : Loy(5) = Loy(4)
                Lox(6) = Lox(5) : Loy(6) = Loy(0) - PaperDep
                Lox(7) = Lox(0) - D : Loy(7) = Loy(0)
                LineGO1(Lox, Loy, 0, 2, 0)
                GO = crv.CreateSubPath(Lox(2), Loy(2))
                GO.AppendCurveSegment2(Lox(4), Loy(4), Lox(3), Loy(3), Lox(4), Loy(4))
                LineGO1(Lox, Loy, 4, 7, 0)
        End Select

    End Sub

    ''' <summary>
    ''' Rounded counterpart of 插勾底, with the same baseline, the same direction rule (RL 1 toward +x,
    ''' RL 0 mirrored, other values draw nothing) and the same ends at X and X ± D. The diagonal
    ''' drops to the tip and steps down XMMS1, and LeftRadianNew rounds the turn into the bottom
    ''' edge. Example: W 4, D 3, PaperDep 0.1, RL 1 from (0,0) gives W2 2, XSSD 1 and 圓弧出 0.2, with
    ''' points (1.6,-1.1), (1.6,-1.35), an arc to (1.8,-1.55), then (2.9,-1.55), (2.9,-0.1), (3,0).
    ''' </summary>
    Sub 插底左右(ByVal X As Single, ByVal Y As Single, ByVal W As Single, ByVal D As Single, ByVal PaperDep As Single, ByVal RL As Integer)
        'D=插底高
        ' W=底長
        'XR1 底右邊
        'X1 底左邊
        Dim CiALL As Single '曲線內公
        Dim x1, y1, xr1, yr1, xl2, yl2, xl22, yl22 As Single
        Dim xl3, yl3, xl33, yl33, xl5, yl5, xr5, yr5 As Single
        Dim xl4, yl4 As Single
        Dim XMMS, W2, XSSD, ZZZZ, 圓弧出, XMMS1 As Single
        '(   , , 插底高 / 2, 插底高 / 2 + ZZZZ)  各尺寸
        CiALL = D / 2

        ZZZZ = D / 2 + PaperDep
        '插底母
        Dim Lox(100), Loy(100) As Single, KeepDe As Single, GO As Object
        ' Unlike 插勾底, the arc radius here comes from D: two thirds of D cut to two decimals,
        ' divided by 9 and cut to one decimal. The tip inset XSSD comes from W, capped at D / 2.
        W2 = Int(D / 3 * 100) / 100 * 2
        XSSD = Int(W / 4 * 100) / 100
        If XSSD > D / 2 Then XSSD = D / 2
        圓弧出 = Int(W2 / 9 * 10) / 10
        XMMS = XSSD / 2
        XMMS1 = XMMS / 2
        Select Case RL  ' 0 右下角  加左上角
            Case 1
                Lox(0) = X : Loy(0) = Y
                Lox(1) = Lox(0) + ZZZZ : Loy(1) = Loy(0) - (XSSD + PaperDep)
                Lox(2) = Lox(1) : Loy(2) = Loy(1) - XMMS1
                Lox(3) = Lox(2) + 圓弧出 : Loy(3) = Loy(2) - 圓弧出
                Lox(4) = Lox(3) : Loy(4) = Loy(3)
                Lox(5) = Lox(0) + (D - PaperDep) : Loy(5) = Loy(4)
                Lox(6) = Lox(5) : Loy(6) = Loy(0) - PaperDep
                Lox(7) = Lox(0) + D : Loy(7) = Loy(0)
                LineGO1(Lox, Loy, 0, 2, 0)
                ' The arc runs from point 3 back to point 2 (RL 3, Direction 0), with its control
                ' at (Lox(2), Loy(3)). Point 4 equals point 3, so the next run starts where the
                ' arc began.
                LeftRadianNew(Lox(3), Loy(3), 圓弧出, 0, 3, 0)
                LineGO1(Lox, Loy, 4, 7, 0)
            Case 0
                Lox(0) = X : Loy(0) = Y
                Lox(1) = Lox(0) - ZZZZ : Loy(1) = Loy(0) - (XSSD + PaperDep)
                Lox(2) = Lox(1) : Loy(2) = Loy(1) - XMMS1
                Lox(3) = Lox(2) - 圓弧出 : Loy(3) = Loy(2) - 圓弧出
                Lox(4) = Lox(3) : Loy(4) = Loy(3)
                Lox(5) = Lox(0) - (D - PaperDep) : Loy(5) = Loy(4)
                Lox(6) = Lox(5) : Loy(6) = Loy(0) - PaperDep
                Lox(7) = Lox(0) - D : Loy(7) = Loy(0)
                LineGO1(Lox, Loy, 0, 2, 0)
                ' In the mirrored case, RL 2 with Direction 1 arcs from point 2 down to point 3,
                ' again with its control at (Lox(2), Loy(3)). The next run starts at point 4,
                ' which equals point 3.
                LeftRadianNew(Lox(2), Loy(2), 圓弧出, 0, 2, 1)
                LineGO1(Lox, Loy, 4, 7, 0)
        End Select

    End Sub

    ''' <summary>
    ''' Draws the slot piece into crv from (X, Y) to (X + insSW, Y). Uprights PaperDep in from each
    ''' end reach depth W2, and between them a rounded notch rises to Y - W1, spanning X + L2 to X +
    ''' insSW - L2. Example: insSW 4, insSH 3, PaperDep 0.1 from (0,0) gives W2 2, L2 1, W1 1.5 and
    ''' 圓弧 0.2. The path is (0,0), (0.1,0), (0.1,-2), (0.8,-2), arc to (1,-1.8), (1,-1.5), (3,-1.5),
    ''' (3,-1.8), arc to (3.2,-2), (3.9,-2), (3.9,0), (4,0).
    ''' </summary>
    Sub 插底母(ByVal X As Single, ByVal Y As Single, ByVal insSW As Single, ByVal insSH As Single, ByVal PaperDep As Single)


        Dim 圓弧 As Single, L2 As Single, W2 As Single, W1 As Single
        Dim Lox(100), Loy(100) As Single, KeepDe As Single, YR As Single
        Dim XL2, YL2, UP, 小拔空 As Single

        If PaperDep > 0.2 Then UP = 0.2 Else UP = 0.1 '八字孔準備公角
        W2 = Int(insSH / 3 * 100) / 100 * 2  '先分三段取二段"
        L2 = Int(insSW / 4 * 100) / 100  '下凸伸出
        If L2 > insSH / 2 Then L2 = insSH / 2
        小拔空 = L2 - PaperDep
        ' 小拔空 is L2 less PaperDep, so the bottom run from the upright reaches the notch exactly at
        ' X + L2: PaperDep + (小拔空 - 圓弧) + 圓弧 = L2.
        W1 = Int(insSH / 2 * 100) / 100  'Z值
        圓弧 = Int(W2 / 9 * 10) / 10 'Z值
        Lox(0) = X : Loy(0) = Y
        Lox(1) = Lox(0) + PaperDep : Loy(1) = Loy(0)
        Lox(2) = Lox(1) : Loy(2) = Loy(0) - W2
        Lox(3) = Lox(2) + (小拔空 - 圓弧) : Loy(3) = Loy(2)
        Lox(4) = Lox(3) + 圓弧 : Loy(4) = Loy(3) + 圓弧
        Lox(5) = Lox(4) : Loy(5) = Loy(4)
        Lox(6) = Lox(5) : Loy(6) = Loy(0) - W1
        Lox(7) = Lox(6) + (insSW - L2 * 2) : Loy(7) = Loy(6)
        Lox(8) = Lox(7) : Loy(8) = Loy(5)
        Lox(9) = Lox(8) + 圓弧 : Loy(9) = Loy(5) - 圓弧
        Lox(10) = Lox(9) + (小拔空 - 圓弧) : Loy(10) = Loy(9)
        Lox(11) = Lox(0) + insSW - PaperDep : Loy(11) = Loy(10)
        Lox(12) = Lox(11) : Loy(12) = Loy(1)
        Lox(13) = Lox(0) + insSW : Loy(13) = Loy(0)

        ' Each LeftRadianNew is drawn from the later point back to the earlier one (4 to 3, then 9
        ' to 8). The neighbouring runs end and start on those same points, so the pieces meet
        ' without gaps.
        LineGO1(Lox, Loy, 0, 3, 0)
        LeftRadianNew(Lox(4), Loy(4), 圓弧, 0, 2, 1)
        LineGO1(Lox, Loy, 5, 8, 0)
        LeftRadianNew(Lox(9), Loy(9), 圓弧, 0, 3, 1)
        LineGO1(Lox, Loy, 9, 13, 0)

    End Sub

    ''' <summary>
    ''' Draws the tab that fits 插底母's notch. From (X, Y) a diagonal runs to (X + L2, Y - Z5), then
    ''' down to a rounded bottom at Y - W2, across, up, and diagonally back to (X + insSW, Y). For
    ''' the same insSW and insSH, the tab's sides sit at X + L2 and X + insSW - L2 and span depths
    ''' Z5 to W2, the same x values and depths as the notch in 插底母. Example: insSW 4, insSH 3 gives
    ''' (1,-1.5), (1,-1.8), arc to (1.2,-2), (2.8,-2), arc to (3,-1.8), (3,-1.5), (4,0).
    ''' </summary>
    Sub 插底公(ByVal X As Single, ByVal Y As Single, ByVal insSW As Single, ByVal insSH As Single, ByVal PaperDep As Single)

        Dim 圓弧 As Single, L2 As Single, W2 As Single, Z5 As Single
        Dim Lox(100), Loy(100) As Single, KeepDe As Single, YR As Single
        Dim XL2, YL2, UP As Single, 小拔空 As Single, 高 As Single

        If PaperDep > 0.2 Then UP = 0.2 Else UP = 0.1 '八字孔準備公角
        W2 = Int(insSH / 3 * 100) / 100 * 2  '先分三段取二段"
        L2 = Int(insSW / 4 * 100) / 100  '下凸伸出
        If L2 > insSH / 2 Then L2 = insSH / 2
        小拔空 = L2 - PaperDep
        高 = insSW - (L2 * 2)
        Z5 = Int(insSH / 2 * 100) / 100  'B值


        圓弧 = Int(W2 / 9 * 10) / 10 'Z值
        Lox(0) = X : Loy(0) = Y
        Lox(1) = Lox(0) + L2 : Loy(1) = Loy(0) - Z5
        Lox(2) = Lox(1) : Loy(2) = Loy(0) - (W2 - 圓弧)
        Lox(3) = Lox(2) + 圓弧 : Loy(3) = Loy(2) - 圓弧
        ' The runs are 0–2, 3–4 and 6–8, so index 5 is not part of the path.
        Lox(4) = Lox(3) + (高 - 圓弧 * 2) : Loy(4) = Loy(3)
        Lox(6) = Lox(4) + 圓弧 : Loy(6) = Loy(4) + 圓弧
        Lox(7) = Lox(6) : Loy(7) = Loy(1)
        Lox(8) = Lox(0) + insSW : Loy(8) = Loy(0)
        LineGO1(Lox, Loy, 0, 2, 0)
        ' The arcs go from point 3 back to point 2 and from point 6 back to point 4, so each run
        ' shares an end point with the arc next to it.
        LeftRadianNew(Lox(3), Loy(3), 圓弧, 0, 3, 0)
        LineGO1(Lox, Loy, 3, 4, 0) '底線來
        '====================================
        LeftRadianNew(Lox(6), Loy(6), 圓弧, 0, 2, 1)
        LineGO1(Lox, Loy, 6, 8, 0) '底線來
    End Sub

    ''' <summary>
    ''' R 0 takes the SeltaRia1.Knife values, R 1 the SeltaRia1.Kline values, and anything else CMYK
    ''' 100,100,100,100. The width is set in every case to KlineWidth / 10, e.g. 3 becomes 0.3.
    ''' </summary>
    Sub SetOutLineColor1(ByRef R As Short, ByVal sP As Object)

        If R = 0 Then
            sP.Outline.Color.CMYKAssign(SeltaRia1.KnifeC, SeltaRia1.KnifeM, SeltaRia1.KnifeY, SeltaRia1.KnifeK)
        ElseIf R = 1 Then
            sP.Outline.Color.CMYKAssign(SeltaRia1.KlineC, SeltaRia1.KlineM, SeltaRia1.KlineY, SeltaRia1.KlineK)
        Else
            sP.Outline.Color.CMYKAssign(100, 100, 100, 100)
        End If

        sP.Outline.width = SeltaRia1.KlineWidth / 10
    End Sub
    ''' <summary>
    ''' Builds a closed polygon from points StarX to EndRX as a new shape filled with CMYK C, M, y,
    ''' K. The path is assembled in a new curve stored in the shared crv. After this call, LineGO1,
    ''' LeftRadianNew and the other adding routines add to this curve instead of any earlier one.
    ''' The outline gets 0 as its width argument and CMYK black, and the shape is returned as
    ''' Object.
    ''' </summary>
    Function LineGOB(ByRef Lox() As Single, ByRef Loy() As Single, ByRef StarX As Short, ByRef EndRX As Short, ByRef C As Short, ByRef M As Short, ByRef y As Short, ByRef K As Short)
        Dim la, lsm, xm, vNrCol As Object, i, iXS, OO As Short
        Dim GG
        la = DRAW.ActiveLayer.CreateLineSegment(Lox(StarX), Loy(StarX), Lox(StarX), Loy(StarX))
        la.Fill.ApplyNoFill()
        crv = DRAW.ActiveDocument.CreateCurve
        xm = crv.CreateSubPath(Lox(StarX), Loy(StarX))
        For i = StarX + 1 To EndRX
            xm.AppendLineSegment(Lox(i), Loy(i))
        Next
        ' Closed = True joins the last point back to StarX, so callers list each corner only once;
        ' CreateRectangleB passes four corners, not five.
        xm.Closed = True
        xm = Nothing
        la.Curve.CopyAssign(crv)
        GG = DRAW.ActiveSelectionRange
        la.Outline.SetProperties(0, DRAW.OutlineStyles(0), DRAW.CreateCMYKColor(0, 0, 0, 100), DRAW.ArrowHeads(0), DRAW.ArrowHeads(0), False, False, 0, 0, 0.0, 100)

        la.Fill.UniformColor.CMYKAssign(C, M, y, K)

        Return la
    End Function
    ''' <summary>
    ''' Adds a guide on the active document's active layer. xy 1 gives a vertical guide at x =
    ''' LOCATEX through y 25 and 90, and xy 0 a horizontal guide at y = LOCATEX through x 32 and 0.
    ''' Any other xy adds nothing.
    ''' </summary>
    Sub GuideLine(ByRef LOCATEX As Single, ByRef xy As Short)
        Dim GO As Object
        Select Case xy
            Case 1 '左
                GO = DRAW.ActiveDocument.activelayer
                GO.CreateGuide(LOCATEX, 25.0, LOCATEX, 90.0)
            Case 0 '上
                GO = DRAW.ActiveDocument.activelayer
                GO.CreateGuide(32.0, LOCATEX, 0.0, LOCATEX)
        End Select

    End Sub
    ''' <summary>
    ''' Adds a 0.5-long tick to crv, starting 0.5 away from (x, y): below for S 0, left for 1, right
    ''' for 2 and above for 3. Example: x 5, y 5, S 0 gives a tick from (5, 4.5) to (5, 4). Any
    ''' other S leaves both points at 0 and adds a zero-length segment at the origin.
    ''' </summary>
    Sub DrawLineArta1(ByRef x As Single, ByRef y As Single, ByRef S As Single) 'X=標誌尺寸
        Dim Line_X(10), Line_y(10) As Single
        Dim X1, Y1, X2, Y2 As Single
        ' DXX is an Object holding 0.5. With Option Strict Off the sums that use it are resolved
        ' at run time and stored back into Single.
        Dim DXX As Object = 0.5
        If S = 0 Then
            X1 = x
            Y1 = y - DXX
            X2 = X1
            Y2 = Y1 - 0.5
            Line_X(1) = x
            Line_y(1) = y - DXX
            Line_X(2) = Line_X(1)
            Line_y(2) = Line_y(1) - 0.5

        ElseIf S = 1 Then
            X1 = x - DXX
            Y1 = y
            X2 = X1 - 0.5
            Y2 = Y1
            Line_X(1) = x - DXX
            Line_y(1) = y
            Line_X(2) = Line_X(1) - 0.5
            Line_y(2) = Line_y(1)
        ElseIf S = 2 Then
            X1 = x + DXX
            Y1 = y
            X2 = X1 + 0.5
            Y2 = Y1
            Line_X(1) = x + DXX
            Line_y(1) = y
            Line_X(2) = Line_X(1) + 0.5
            Line_y(2) = Line_y(1)
        ElseIf S = 3 Then
            X1 = x
            Y1 = y + DXX
            X2 = X1
            Y2 = Y1 + 0.5
            Line_X(1) = x
            Line_y(1) = y + DXX
            Line_X(2) = Line_X(1)
            Line_y(2) = Line_y(1) + 0.5
        End If

        LineGO1(Line_X, Line_y, 1, 2, 0)

    End Sub
    ''' <summary>
    ''' Guide through SeltaRia1.Corelshell. With xy 0 both points share y = LOCATEX; with xy 1 both
    ''' share x = LOCATEX.
    ''' </summary>
    Sub GuideLine1(ByRef LOCATEX As Single, ByRef xy As Short)
        Select Case xy
            Case 0 '上
                SeltaRia1.Corelshell.CreateGuidelineUsingTwoPoints(10, LOCATEX, 0, LOCATEX, False)
            Case 1 '左
                SeltaRia1.Corelshell.CreateGuidelineUsingTwoPoints(LOCATEX, 0, LOCATEX, 20, False)
        End Select

    End Sub
    ''' <summary>
    ''' Lock bottom drawn through SeltaRia1.Corelshell. Every coordinate sent to Corelshell passes
    ''' through CorelCentimeters. The LeftRadian corners get raw values and are created through DRAW
    ''' as separate shapes. KeepDe and XUP are fixed at 0.1 here. Example InsSW = 3, InsSH = 6: YL2
    ''' = 2, EarSize = 1.5, HEBi = 1.5, 圓弧出 = 0.2.
    ''' </summary>
    Sub sInsertdow(ByVal x As Single, ByVal y As Single, ByVal lr As Single, ByVal InsSL As Single, ByVal InsSW As Single, ByVal InsSH As Single, ByVal fm As Windows.Forms.Form)
        Dim x1, y1, xr1, yr1, xl2, yl2, xl22, yl22 As Single
        Dim xl3, yl3, xl33, yl33, xl5, yl5, xr5, yr5 As Single
        Dim xl4, yl4 As Single
        Dim KD, re0, re1, re2, re3, re4, re5 As Single
        Dim XMM0, XMM1, XMM2, XMMS, YNN69, resa, resb As Single
        Dim [ReM], ReM1, 圓弧出, 圓弧入 As Single, 圓弧A As Single, XRR1 As Single, degree As Single, XMML, XMMR As Single
        Dim re11, re22, re33, re44 As Single, 移行 As Single
        Dim KeepDe, XUP, EarSize, HEBi, XL1, YL1, XM6, XM7, XL51, XR4, XL6, XR6, YL6, XL7, YL7, XR7 As Single
        KeepDe = 0.1    '保留層深
        XUP = 0.1
        YL2 = Int(InsSW / 3 * 100) / 100 * 2   '先分三段取二段"
        EarSize = Int(InsSH / 4 * 100) / 100 '下凸伸出
        If EarSize > InsSW / 2 Then EarSize = InsSW / 2

        HEBi = Int(InsSW / 2 * 100) / 100
        圓弧出 = Int(YL2 / 8 * 10) / 10 'Z值
        ' lr 0 starts the first piece KeepDe past x. Any other lr shifts the first three pieces by
        ' InsSW, leaving room for the fourth piece, which then starts at x + XUP.
        If lr = 0 Then 'A 
            XL1 = x + KeepDe : YL1 = y
            XR1 = XL1 + InsSH - KeepDe * 2
        Else
            XL1 = x + KeepDe + InsSW : YL1 = y
            XR1 = XL1 + InsSH - KeepDe * 2
        End If


        ' The first run goes down the left edge by YL2 and across to XM6, stopping short of the
        ' corner so that the LeftRadian below can round it.
        With SeltaRia1.Corelshell
            .BeginDrawCurve(CorelCentimeters(XL1), CorelCentimeters(YL1))
            .DrawCurveLineTo(CorelCentimeters(XL1), CorelCentimeters(YL1 - YL2))  '上邊右點


            XM6 = XL1 + (EarSize - 圓弧出 - (KeepDe + XUP))
            XM7 = YL1 - YL2
            .DrawCurveLineTo(CorelCentimeters(XM6), CorelCentimeters(XM7))   '底邊左
            .EndDrawCurve()
        End With

        ' Each LeftRadian joins the end of one Corelshell run to the start of the next. This one
        ' goes from (XM6 + 圓弧出, XM7 + 圓弧出), where the next run begins, to (XM6, XM7), where the
        ' previous run ended.
        LeftRadian(XM6 + 圓弧出, XM7 + 圓弧出, 圓弧出, 0, 2, 0)
        With SeltaRia1.Corelshell
            .BeginDrawCurve(CorelCentimeters(XM6 + 圓弧出), CorelCentimeters(YL1 - YL2 + 圓弧出))
            .DrawCurveLineTo(CorelCentimeters(XM6 + 圓弧出), CorelCentimeters(YL1 - HEBi))
            .DrawCurveLineTo(CorelCentimeters(XR1 - EarSize + (KeepDe + XUP)), CorelCentimeters(YL1 - HEBi)) '下邊左
            .DrawCurveLineTo(CorelCentimeters(XR1 - EarSize + (KeepDe + XUP)), CorelCentimeters(YL1 - YL2 + 圓弧出))  '右邊下圓角出口
            .EndDrawCurve()
        End With
        LeftRadian(XR1 - EarSize + (KeepDe + XUP) + 圓弧出, YL1 - YL2, 圓弧出, 0, 3, 0)
        With SeltaRia1.Corelshell
            .BeginDrawCurve(CorelCentimeters(XR1 - EarSize + 圓弧出 * 2), CorelCentimeters(YL1 - YL2))
            .DrawCurveLineTo(CorelCentimeters(XR1), CorelCentimeters(YL1 - YL2))  '上邊右點
            .DrawCurveLineTo(CorelCentimeters(XR1), CorelCentimeters(YL1))  '上邊右點

            .EndDrawCurve()

            ' The second piece spans XR4 to XR5, InsSW - KeepDe wide. ReM1 = 1.5 × EarSize, capped
            ' at half of InsSH, sets how far its bottom drops; EarSize 1.5 and InsSH 6 give 2.25,
            ' under the cap of 3.
            XL51 = Int(InsSH / 2 * 100) / 100 'A值
            ReM1 = EarSize + EarSize / 2
            If ReM1 > XL51 Then ReM1 = XL51
            XR4 = XL1 + InsSH - KeepDe
            XR5 = XR4 + InsSW - KeepDe
            YR5 = y
            .BeginDrawCurve(CorelCentimeters(XR4), CorelCentimeters(YR5))

            .DrawCurveLineTo(CorelCentimeters(XR4 + HEBi), CorelCentimeters(YR5 - EarSize))  '上邊右點
            .DrawCurveLineTo(CorelCentimeters(XR4 + HEBi), CorelCentimeters(YR5 - ReM1 + 圓弧出))  '上邊右點


            .EndDrawCurve()
        End With
        LeftRadian(XR4 + HEBi + 圓弧出, YR5 - ReM1, 圓弧出, 0, 3, 0)
        With SeltaRia1.Corelshell
            .BeginDrawCurve(CorelCentimeters(XR4 + HEBi + 圓弧出), CorelCentimeters(YR5 - ReM1))

            .DrawCurveLineTo(CorelCentimeters(XR5), CorelCentimeters(YR5 - ReM1))

            .DrawCurveLineTo(CorelCentimeters(XR5), CorelCentimeters(YR5))

            .EndDrawCurve()

            ' The third piece spans XL6 to XR6, InsSH wide, with its tab walls EarSize in from
            ' each end.
            XL6 = XR5 + KeepDe
            XR6 = XR5 + InsSH + KeepDe
            YL6 = y
            .BeginDrawCurve(CorelCentimeters(XL6), CorelCentimeters(YL6))
            .DrawCurveLineTo(CorelCentimeters(XL6 + EarSize), CorelCentimeters(YL6 - HEBi))
            .DrawCurveLineTo(CorelCentimeters(XL6 + EarSize), CorelCentimeters(YL6 - YL2 + 圓弧出))
            .EndDrawCurve()
        End With
        LeftRadian(XL6 + EarSize + 圓弧出, YL6 - YL2, 圓弧出, 0, 3, 0)
        With SeltaRia1.Corelshell
            .BeginDrawCurve(CorelCentimeters(XL6 + EarSize + 圓弧出), CorelCentimeters(YL6 - YL2))
            .DrawCurveLineTo(CorelCentimeters(XR6 - EarSize - 圓弧出), CorelCentimeters(YL6 - YL2))
            .EndDrawCurve()
        End With
        LeftRadian(XR6 - EarSize, YL6 - YL2 + 圓弧出, 圓弧出, 0, 2, 0)
        With SeltaRia1.Corelshell

            .BeginDrawCurve(CorelCentimeters(XR6 - EarSize), CorelCentimeters(YL6 - YL2 + 圓弧出))
            .DrawCurveLineTo(CorelCentimeters(XR6 - EarSize), CorelCentimeters(YL6 - HEBi))
            .DrawCurveLineTo(CorelCentimeters(XR6), CorelCentimeters(YL6))

            .EndDrawCurve()

            ' The fourth piece follows the third for lr 0. For any other lr it runs from x + XUP
            ' to x + InsSW, the room that the InsSW shift left free.
            If lr = 0 Then
                XL7 = XR6 + KeepDe
                YL7 = y
                XR7 = XL7 + InsSW - KeepDe
            Else
                XL7 = x + XUP
                YL7 = y
                XR7 = XL7 + InsSW - KeepDe
            End If
            .BeginDrawCurve(CorelCentimeters(XR7), CorelCentimeters(YL7))
            .DrawCurveLineTo(CorelCentimeters(XR7 - HEBi), CorelCentimeters(YL7 - EarSize))
            .DrawCurveLineTo(CorelCentimeters(XR7 - HEBi), CorelCentimeters(YL7 - ReM1 + 圓弧出))
            .EndDrawCurve()
        End With
        LeftRadian(XR7 - HEBi, YL7 - ReM1 + 圓弧出, 圓弧出, 0, 2, 0)
        With SeltaRia1.Corelshell

            .BeginDrawCurve(CorelCentimeters(XR7 - HEBi - 圓弧出), CorelCentimeters(YL7 - ReM1))
            .DrawCurveLineTo(CorelCentimeters(XL7), CorelCentimeters(YL7 - ReM1))
            .DrawCurveLineTo(CorelCentimeters(XL7), CorelCentimeters(YL7))
            .EndDrawCurve()

        End With

    End Sub

    ''' <summary>
    ''' Divides by 2.545 and widens the result to Double; for example, 5.09 gives 2. In this module
    ''' only the Corelshell calls in sInsertdow use it.
    ''' </summary>
    Function CorelCentimeters(ByVal f As Single) As Double

        CorelCentimeters = f / 2.545
    End Function
    ''' <summary>
    ''' Adds an open polyline from StarX to EndRX to the shared crv as its own subpath, so
    ''' consecutive calls give separate subpaths even when they share end points. No shape is
    ''' created. crv must already hold a curve.
    ''' </summary>
    Sub LineGO1(ByRef Lox() As Single, ByRef Loy() As Single, ByRef StarX As Short, ByRef EndRX As Short, ByRef COL As Short)

        Dim xm As Object
        xm = crv.CreateSubPath(Lox(StarX), Loy(StarX))
        Dim i As Integer
        For i = StarX + 1 To EndRX
            xm.AppendLineSegment(Lox(i), Loy(i))

        Next


        xm = Nothing
    End Sub
    ''' <summary>
    ''' Builds the shape the same way as LineGO, but clears the fill after the curve copy and does
    ''' not name the shape.
    ''' </summary>
    Sub LineGO2(ByRef Lox() As Single, ByRef Loy() As Single, ByRef StarX As Short, ByRef EndRX As Short, ByRef COL As Short)
        '設定三個+
        Dim la, lsm, xm, vNrCol As Object, iXS, OO As Short
        Dim i As Integer
        Dim GG
        la = DRAW.ActiveLayer.CreateLineSegment(Lox(StarX), Loy(StarX), Lox(StarX), Loy(StarX))


        lsm = DRAW.ActiveDocument.CreateCurve
        xm = lsm.CreateSubPath(Lox(StarX), Loy(StarX))
        For i = StarX + 1 To EndRX
            xm.AppendLineSegment(Lox(i), Loy(i))
        Next

        xm = Nothing
        la.Curve.CopyAssign(lsm)

        la.Fill.ApplyNoFill()

        SetOutLineColor(COL, la)
    End Sub
    ''' <summary>
    ''' Uses the same control and end-point rules as LeftRadian, but adds the arc to crv as a new
    ''' subpath instead of making a shape. The curve ends at (Rad_X3, Rad_Y3), with its first
    ''' control at (Rad_X2, Rad_Y2) and its second on the end point. Example: RL 3, Direction 0,
    ''' RadiusLong 0.2 from (1.2, -2) gives control (1, -2) and end (1, -1.8).
    ''' </summary>
    Sub LeftRadianNew(ByRef Rad_X1 As Single, ByRef Rad_Y1 As Single, ByRef RadiusLong As Single, ByRef ContralSiez As Single, ByRef RL As Short, ByRef Direction As Short)


        Dim Rad_X2, Rad_Y2 As Single, Rad_X3, Rad_Y3, Rad_X4, Rad_Y4, CX, CY As Single
        If Direction = 0 Then
            CX = RadiusLong
            CY = 0
        Else
            Rad_X4 = 0 : Rad_Y4 = ContralSiez : CX = 0 : CY = RadiusLong
        End If



        Select Case RL
            Case 0 '左上角
                Rad_X2 = Rad_X1
                Rad_Y2 = Rad_Y1 + RadiusLong - Rad_Y4
                Rad_X3 = Rad_X1 + RadiusLong
                Rad_Y3 = Rad_Y1 + RadiusLong
            Case 1 '右上角
                Rad_X2 = Rad_X1 + RadiusLong
                Rad_Y2 = Rad_Y1 - Rad_Y4
                Rad_X3 = Rad_X1 + RadiusLong
                Rad_Y3 = Rad_Y1 - RadiusLong
            Case 2  '左下角
                Rad_X3 = Rad_X1 - RadiusLong
                Rad_Y3 = Rad_Y1 - RadiusLong
                Rad_X2 = Rad_X1 + (CX - Rad_X4)
                Rad_Y2 = Rad_Y1 - (CY - Rad_Y4)
            Case 3  '右下角
                Rad_X2 = Rad_X1 - RadiusLong - Rad_X4
                Rad_Y2 = Rad_Y1 + Rad_Y4
                Rad_X3 = Rad_X1 - RadiusLong
                Rad_Y3 = Rad_Y1 + RadiusLong
            Case 4
                Rad_X3 = Rad_X1 + RadiusLong
                Rad_Y3 = Rad_Y1 - RadiusLong
                Rad_X2 = Rad_X3 - ContralSiez
                Rad_Y2 = Rad_Y3
            Case 5
                Rad_X3 = Rad_X1 - RadiusLong
                Rad_Y3 = Rad_Y1 - RadiusLong
                Rad_X2 = Rad_X3 + (RadiusLong - ContralSiez)
                Rad_Y2 = Rad_Y3
        End Select
        With crv.CreateSubPath(Rad_X1, Rad_Y1)
            .AppendCurveSegment2(Rad_X3, Rad_Y3, Rad_X2, Rad_Y2, Rad_X3, Rad_Y3)
        End With
    End Sub
    ''' <summary>
    ''' BoxEarNew variant that appends to crv instead of making a shape, and reads B_Size from
    ''' SeltaRia1.B_Size. Points 2 and 6, the two ends of the flap's base, are stored in
    ''' SeltaRia1.Kline_X and Kline_Y for the caller.
    ''' </summary>
    Sub BoxEarNew1(ByVal x As Single, ByVal y As Single, ByVal EarSize1 As Single, ByVal BoxWidthSize As Single, ByVal A_Size As Single, ByRef val As Single, ByVal LR As Short, ByVal Dh As Short)
        'LR  0=左  右=1
        ' Dh 0 = 不處理面料     Dh 1= 面料放在耳下部份 
        Dim X_ As Single, Y_ As Single
        Dim Lox(10), Loy(10) As Single
        Dim H2 As Single
        H2 = EarSize1
        X_ = A_Size / 2

        ' Cases 2 to 6 give the same points as BoxEarNew apart from where B_Size comes from. Cases
        ' 0 and 1 differ: in both, point 2 always ends up at y - X_, and Dh 2 closes the path at y
        ' - X_ (case 0 through Loy(6)).
        Select Case LR
            Case 0 '耳在左邊

                Lox(1) = x
                If Dh = 1 Then '管理面料
                    Loy(1) = y - X_
                Else
                    Loy(1) = y
                End If
                Lox(2) = x + SeltaRia1.B_Size
                Loy(2) = y - X_
                Lox(3) = Lox(2)
                Loy(3) = Loy(2) + H2 * 0.2
                Lox(4) = Lox(1) + H2 * 0.2
                Loy(4) = Loy(2) + H2
                Lox(5) = Lox(1) + BoxWidthSize - A_Size
                Loy(5) = Loy(4)
                Lox(6) = Lox(5)
                Loy(6) = Loy(2)
                Lox(7) = Lox(1) + BoxWidthSize
                If Dh = 2 Then
                    Loy(7) = Loy(6)
                Else
                    Loy(7) = y
                End If
            ' With Dh 1 the start and point 2 both sit at y - X_; otherwise only point 2 steps
            ' down. Either way point 2 is at y - X_.
            Case 1 '耳在右邊

                Lox(1) = x 'EarSize1 +-0.2
                If Dh = 1 Then '管理面料
                    Loy(1) = y - X_
                Else
                    Loy(1) = y
                End If
                Lox(2) = x + A_Size
                If Dh = 1 Then
                    Loy(2) = Loy(1)
                Else
                    Loy(2) = Loy(1) - X_
                End If
                Lox(3) = Lox(2)
                Loy(3) = Loy(2) + H2
                Lox(4) = Lox(1) + BoxWidthSize - H2 * 0.2
                Loy(4) = Loy(3)
                Lox(5) = Lox(1) + BoxWidthSize - SeltaRia1.B_Size
                Loy(5) = Loy(2) + H2 * 0.2
                Lox(6) = Lox(5)
                Loy(6) = Loy(2)
                Lox(7) = Lox(1) + BoxWidthSize
                If Dh = 2 Then
                    Loy(7) = y - X_
                Else
                    Loy(7) = y
                End If

            Case 2 '耳在左邊
                Lox(1) = x
                Loy(1) = y
                Lox(2) = x - A_Size
                Loy(2) = Loy(1) + X_
                Lox(3) = Lox(2)
                Loy(3) = Loy(2) - H2
                Lox(4) = Lox(1) - (BoxWidthSize - H2 * 0.2)
                Loy(4) = Loy(3)
                Lox(5) = Lox(1) - (BoxWidthSize - SeltaRia1.B_Size)
                Loy(5) = Loy(1) - H2 * 0.2
                Lox(6) = Lox(5)
                Loy(6) = Loy(2)
                Lox(7) = Lox(1) - BoxWidthSize
                If Dh = 1 Then
                    Loy(7) = y + X_
                Else
                    Loy(7) = y
                End If
            Case 3 '耳在左邊
                Lox(1) = x
                Loy(1) = y
                Lox(2) = x - SeltaRia1.B_Size
                Loy(2) = Loy(1) + X_
                Lox(3) = Lox(2)
                Loy(3) = Loy(2) - H2 * 0.2
                Lox(4) = Lox(2) - H2 * 0.2
                Loy(4) = y - H2
                Lox(5) = Lox(1) - (BoxWidthSize - A_Size)
                Loy(5) = Loy(4)
                Lox(6) = Lox(5)
                Loy(6) = Loy(2)
                Lox(7) = Lox(1) - BoxWidthSize
                If Dh = 1 Then '管理面料
                    Loy(7) = Loy(2)
                Else
                    Loy(7) = Loy(1)
                End If
            Case 4 '耳在左邊
                Lox(1) = x
                Loy(1) = y
                Lox(2) = x - SeltaRia1.B_Size
                Loy(2) = Loy(1) + X_
                Lox(3) = Lox(2)
                Loy(3) = Loy(2) - H2 * 0.2
                Lox(4) = Lox(2) - H2 * 0.2
                Loy(4) = y - H2
                Lox(5) = Lox(1) - (BoxWidthSize - A_Size)
                Loy(5) = Loy(4)
                Lox(6) = Lox(5)
                Loy(6) = Loy(2)
                Lox(7) = Lox(1) - BoxWidthSize
                Loy(7) = Loy(1)
            Case 5 '耳在左邊
                Lox(1) = x
                Loy(1) = y
                Lox(2) = x - A_Size
                Loy(2) = Loy(1) + X_
                Lox(3) = Lox(2)
                Loy(3) = Loy(2) - H2
                Lox(4) = Lox(1) - (BoxWidthSize - H2 * 0.2)
                Loy(4) = Loy(3)
                Lox(5) = Lox(1) - (BoxWidthSize - SeltaRia1.B_Size)
                Loy(5) = Loy(1) - H2 * 0.2
                Lox(6) = Lox(5)
                Loy(6) = Loy(2)
                Lox(7) = Lox(1) - BoxWidthSize
                Loy(7) = Loy(2)
            Case 6 '耳在右上邊
                Lox(1) = x
                Loy(1) = y
                Lox(2) = x + SeltaRia1.B_Size
                Loy(2) = Loy(1) - X_
                Lox(3) = Lox(2)
                Loy(3) = Loy(2) + H2 * 0.2
                Lox(4) = Lox(1) + H2 * 0.2
                Loy(4) = Loy(2) + H2
                Lox(5) = Lox(1) + BoxWidthSize - A_Size
                Loy(5) = Loy(4)
                Lox(6) = Lox(5)
                Loy(6) = Loy(2)
                Lox(7) = Lox(1) + BoxWidthSize
                If Dh <> 2 Then
                    Loy(7) = Loy(1)
                ElseIf Dh = 2 Then
                    Loy(7) = Loy(1) - X_
                End If
        End Select

        ' Kline slots 1 and 2 are overwritten on every call, and BoxEarNew2 and TongueBuckle write
        ' the same slots, so the caller must read them before the next such call.
        LineGO1(Lox, Loy, 1, 7, 0)
        SeltaRia1.Kline_X(1) = Lox(2) : SeltaRia1.Kline_Y(1) = Loy(2)
        SeltaRia1.Kline_X(2) = Lox(6) : SeltaRia1.Kline_Y(2) = Loy(6)
    End Sub
    ''' <summary>
    ''' Builds a flap outline like BoxEarNew, but adds it to crv with ten points and a curved corner
    ''' between points 5 and 6, whose first control is (斜角1, 斜角2). 上寬 = 0.2 × EarSize1, 上半徑 is half
    ''' of that, 耳公 = 0.6 × 上寬 and 耳斜 = 2.5 × B_Size. Example: EarSize1 2, B_Size 0.2, A_Size 1, LR
    ''' 0, Dh 0, x 0, y 0, BoxWidthSize 10 gives (0,0), (0.2,-0.5), (0.2,-0.1), (0.44,0.3),
    ''' (0.68,1.3), (0.88,1.5), (9.5,1.5), (9.5,0), (10,-0.5), (10,0).
    ''' </summary>
    Sub BoxEarNew2(ByVal x As Single, ByVal y As Single, ByVal EarSize1 As Single, ByVal BoxWidthSize As Single, ByVal A_Size As Single, ByVal B_Size As Single, ByVal LR As Short, ByVal Dh As Short)
        'LR  0=左  右=1
        ' Dh 0 = 不處理面料     Dh 1= 面料放在耳下部份        1.傳入值

        Dim X_ As Single, Y_ As Single
        Dim Lox(10), Loy(10) As Single
        Dim H2 As Single, 上寬 As Single, 上半徑 As Single, 斜角 As Single, 耳公 As Single, 耳斜 As Single
        Dim 斜角1, 斜角2 As Single
        H2 = EarSize1
        上寬 = EarSize1 * 0.2
        上半徑 = 上寬 / 2
        耳公 = 上寬 * 0.6
        X_ = A_Size / 2
        耳斜 = B_Size * 2.5
        斜角 = 上半徑 / (H2 - 上半徑) * (耳公 * 2)
        ' 斜角 = 上半徑 / (EarSize1 - 上半徑) × 2 × 耳公, which reduces to EarSize1 × 0.24 / 9, about 0.053
        ' for EarSize1 2. EarSize1 0 makes it 0 / 0, which is NaN in Single arithmetic. LR 4, or
        ' any value outside 0 to 6, matches no case and leaves every point at 0.
        Select Case LR
            Case 0 '耳在左邊

                Lox(1) = x
                If Dh = 1 Then '管理面料
                    Loy(1) = y - X_
                Else
                    Loy(1) = y
                End If
                Lox(2) = x + B_Size
                Loy(2) = y - X_
                Lox(3) = Lox(2)
                Loy(3) = Loy(2) + 上寬
                Lox(4) = Lox(3) + 耳公
                Loy(4) = Loy(3) + 上寬
                Lox(5) = Lox(4) + 耳公
                Loy(5) = Loy(2) + EarSize1 - 上半徑
                Lox(6) = Lox(5) + 上半徑
                Loy(6) = Loy(2) + EarSize1
                Lox(7) = Lox(1) + BoxWidthSize - 耳斜
                Loy(7) = Loy(6)
                Lox(8) = Lox(7)
                Loy(8) = Loy(2) + 耳斜
                Lox(9) = Lox(1) + BoxWidthSize
                Loy(9) = Loy(2)
                Lox(10) = Lox(1) + BoxWidthSize
                Loy(10) = y

                斜角1 = Lox(5) + 斜角
                斜角2 = Loy(6)
            Case 1 '耳在右邊

                Lox(1) = x
                If Dh = 1 Then '管理面料
                    Loy(1) = y - X_
                Else
                    Loy(1) = y
                End If
                Lox(2) = Lox(1)
                Loy(2) = Loy(1) - X_
                Lox(3) = Lox(2) + 耳斜
                Loy(3) = Loy(2) + 耳斜
                Lox(4) = Lox(3)
                Loy(4) = Loy(2) + EarSize1
                Lox(5) = Lox(1) + BoxWidthSize - (B_Size + 上半徑 + 耳公 * 2)
                Loy(5) = Loy(2) + EarSize1
                Lox(6) = Lox(5) + 上半徑
                Loy(6) = Loy(5) - 上半徑
                Lox(7) = Lox(6) + 耳公
                Loy(7) = Loy(2) + 上寬 * 2
                Lox(8) = Lox(7) + 耳公
                Loy(8) = Loy(2) + 上寬
                Lox(9) = Lox(8)
                Loy(9) = Loy(2)
                Lox(10) = Lox(1) + BoxWidthSize
                If Dh = 2 Then
                    Loy(10) = Loy(1) - X_
                Else
                    Loy(10) = Loy(1)
                End If
                斜角1 = Lox(6) - 斜角
                斜角2 = Loy(5)
            Case 2 '耳在左下邊
                Lox(1) = x
                If Dh = 1 Then
                    Loy(1) = y
                Else
                    Loy(1) = y
                End If
                Lox(2) = Lox(1)
                Loy(2) = Loy(1) + X_
                Lox(3) = Lox(2) - 耳斜
                Loy(3) = Loy(2) - 耳斜
                Lox(4) = Lox(3)
                Loy(4) = Loy(2) - EarSize1
                Lox(5) = Lox(1) - (BoxWidthSize - (B_Size + 上半徑 + 耳公 * 2))
                Loy(5) = Loy(2) - EarSize1
                Lox(6) = Lox(5) - 上半徑
                Loy(6) = Loy(5) + 上半徑
                Lox(7) = Lox(6) - 耳公
                Loy(7) = Loy(2) - 上寬 * 2
                Lox(8) = Lox(7) - 耳公
                Loy(8) = Loy(2) - 上寬
                Lox(9) = Lox(8)
                Loy(9) = Loy(2)
                Lox(10) = Lox(1) - BoxWidthSize
                If Dh = 1 Then
                    Loy(10) = Loy(9)
                Else
                    Loy(10) = Loy(1)
                End If
                斜角1 = Lox(6) + 斜角
                斜角2 = Loy(5)
            Case 3 '耳在左下邊
                Lox(1) = x
                If Dh = 1 Then
                    Loy(1) = y + X_
                Else
                    Loy(1) = y
                End If
                Lox(2) = x - B_Size
                Loy(2) = Loy(1) + X_
                Lox(3) = Lox(2)
                Loy(3) = Loy(2) - 上寬
                Lox(4) = Lox(3) - 耳公
                Loy(4) = Loy(3) - 上寬
                Lox(5) = Lox(4) - 耳公
                Loy(5) = Loy(2) - (EarSize1 - 上半徑)
                Lox(6) = Lox(5) - 上半徑
                Loy(6) = Loy(2) - EarSize1
                Lox(7) = Lox(1) - (BoxWidthSize - 耳斜)

                Loy(7) = Loy(6)
                Lox(8) = Lox(7)
                Loy(8) = Loy(2) - 耳斜
                Lox(9) = Lox(1) - BoxWidthSize
                Loy(9) = Loy(2)
                Lox(10) = Lox(1) - BoxWidthSize
                Loy(10) = y

                斜角1 = Lox(5) - 斜角
                斜角2 = Loy(6)
            ' Cases 5 and 6 use only seven points. Copying point 7 into points 8 to 10 ends the
            ' last run with zero-length segments, and putting the control on point 6 makes the
            ' curve from 5 to 6 straight.
            Case 5 '耳在左邊
                Lox(1) = x
                Loy(1) = y
                Lox(2) = x - A_Size
                Loy(2) = Loy(1) + X_
                Lox(3) = Lox(2)
                Loy(3) = Loy(2) - EarSize1
                Lox(4) = Lox(1) - (BoxWidthSize - EarSize1 * 0.2)
                Loy(4) = Loy(3)
                Lox(5) = Lox(1) - (BoxWidthSize - B_Size)
                Loy(5) = Loy(1) - EarSize1 * 0.2
                Lox(6) = Lox(5)
                Loy(6) = Loy(2)
                Lox(7) = Lox(1) - BoxWidthSize
                Loy(7) = Loy(2)
                Lox(8) = Lox(7) : Loy(8) = Loy(7)
                Lox(9) = Lox(7) : Loy(9) = Loy(7)
                Lox(10) = Lox(7) : Loy(10) = Loy(7)
                斜角1 = Lox(6) : 斜角2 = Loy(6)
            ' Case 6 adds fixed 0.5 offsets to points 4 and 5 instead of sizes derived from
            ' EarSize1.
            Case 6 '耳在右上邊
                Lox(1) = x
                Loy(1) = y
                Lox(2) = x + B_Size
                Loy(2) = Loy(1) - X_
                Lox(3) = Lox(2)
                Loy(3) = Loy(2) + EarSize1 * 0.2
                Lox(4) = (Lox(1) + EarSize1 * 0.2 + 0.5)
                Loy(4) = Loy(3) + 0.5
                Lox(5) = Lox(1) + BoxWidthSize - A_Size
                Loy(5) = (Loy(4) - 0.5)
                Lox(6) = Lox(5)
                Loy(6) = Loy(4)
                Lox(7) = Lox(1) + BoxWidthSize
                If Dh <> 2 Then
                    Loy(7) = Loy(1)
                ElseIf Dh = 2 Then
                    Loy(7) = Loy(1) - X_
                End If
                Lox(8) = Lox(7) : Loy(8) = Loy(7)
                Lox(9) = Lox(7) : Loy(9) = Loy(7)
                Lox(10) = Lox(7) : Loy(10) = Loy(7)
                斜角1 = Lox(6) : 斜角2 = Loy(6)
        End Select

        ' Points 1–5 and 6–10 form two separate subpaths. The curve between them is a third
        ' subpath from point 5 to point 6, with its second control on point 6.
        LineGO1(Lox, Loy, 1, 5, 0)
        With crv.CreateSubPath(Lox(5), Loy(5))
            .AppendCurveSegment2(Lox(6), Loy(6), 斜角1, 斜角2, Lox(6), Loy(6))
        End With
        LineGO1(Lox, Loy, 6, 10, 0)
        ' Kline 2 takes point 9, not point 6 as in BoxEarNew1. In cases 0 to 3, point 9 lies on
        ' Loy(2), the same line as point 2.
        SeltaRia1.Kline_X(1) = Lox(2) : SeltaRia1.Kline_Y(1) = Loy(2)
        SeltaRia1.Kline_X(2) = Lox(9) : SeltaRia1.Kline_Y(2) = Loy(9)
    End Sub


    ''' <summary>
    ''' Lays out the same edge with a centred tongue as TonugLine, drawn into crv through
    ''' TongueBuckle1, but returns nothing.
    ''' </summary>
    Sub TonugLine1(ByRef x As Single, ByRef y As Single, ByRef L As Single, ByRef TL As Single, ByRef tw As Single, ByRef TR As Single, ByRef UpDown As String)

        Dim EarSize, H1 As Single
        Dim Lox(20), Loy(20), UH, UH1 As Single

        Select Case UpDown
            Case "up"
                UH = +TL '上
            Case "down"
                UH = -TL '下
        End Select
        Lox(0) = x : Loy(0) = y
        Lox(1) = Lox(0) + (L - tw) / 2 : Loy(1) = Loy(0)
        Lox(2) = Lox(1) + tw : Loy(2) = Loy(1)
        Lox(3) = Lox(0) + L : Loy(3) = Loy(1)
        LineGO1(Lox, Loy, 0, 1, 0)
        Call TongueBuckle1(Lox(1), Loy(1) - UH, TL, tw, TR, UpDown)
        LineGO1(Lox, Loy, 2, 3, 0)

    End Sub

    ''' <summary>
    ''' The corner arc of LeftRadianNew, appended to crv; LeftRadianAAA is the same name.
    ''' </summary>
    Sub LeftRadianaaa(ByVal Rad_X1 As Single, ByVal Rad_Y1 As Single, ByVal RadiusLong As Single, ByVal ContralSiez As Single, ByVal RL As Short, ByVal Direction As Short)
        LeftRadianNew(Rad_X1, Rad_Y1, RadiusLong, ContralSiez, RL, Direction)
    End Sub
    ''' <summary>
    ''' The tongue of TonugLine: from its base on the edge (y + TL for "up", y - TL for "down") to
    ''' its tip at y, tw wide, the tip corners rounded by TR. The base crease goes to Kline 1 and 2, and 3 and 4.
    ''' The tongue is appended to crv, which is returned.
    ''' </summary>
    Function TongueBuckle(ByVal x As Single, ByVal y As Single, ByVal TL As Single, ByVal tw As Single, ByVal TR As Single, ByVal UpDown As String) As Object
        Dim Lox(10), Loy(10) As Single
        Dim D As Single = If(UpDown = "down", -1, 1)
        ' TR is capped first at half of tw and then at TL, so the two corner arcs cannot overlap
        ' or reach past the base. For example, tw 4, TL 1, TR 3 gives TR 1.
        If TR > tw / 2 Then TR = tw / 2
        If TR > TL Then TR = TL
        Lox(1) = x : Loy(1) = y + TL * D
        Lox(2) = x : Loy(2) = y + TR * D
        Lox(3) = x + TR : Loy(3) = y
        Lox(4) = x + tw - TR : Loy(4) = y
        Lox(5) = x + tw : Loy(5) = y + TR * D
        Lox(6) = x + tw : Loy(6) = Loy(1)
        LineGO1(Lox, Loy, 1, 2, 0)
        ' Each corner is a subpath from the side point to the tip point, with its first control on
        ' the square corner, (x, y) or (x + tw, y).
        crv.CreateSubPath(Lox(2), Loy(2)).AppendCurveSegment2(Lox(3), Loy(3), x, y, Lox(3), Loy(3))
        LineGO1(Lox, Loy, 3, 4, 0)
        crv.CreateSubPath(Lox(4), Loy(4)).AppendCurveSegment2(Lox(5), Loy(5), x + tw, y, Lox(5), Loy(5))
        LineGO1(Lox, Loy, 5, 6, 0)
        SeltaRia1.Kline_X(1) = Lox(1) : SeltaRia1.Kline_Y(1) = Loy(1)
        SeltaRia1.Kline_X(2) = Lox(6) : SeltaRia1.Kline_Y(2) = Loy(6)
        ' TonugLine1's callers read four points: 3 and 4 give the same crease, so none is left over from another part.
        SeltaRia1.Kline_X(3) = Lox(1) : SeltaRia1.Kline_Y(3) = Loy(1)
        SeltaRia1.Kline_X(4) = Lox(6) : SeltaRia1.Kline_Y(4) = Loy(6)
        Return crv
    End Function
    ''' <summary>
    ''' Discards TongueBuckle's return value; the tongue still goes into crv and into Kline slots 1
    ''' to 4.
    ''' </summary>
    Sub TongueBuckle1(ByVal x As Single, ByVal y As Single, ByVal TL As Single, ByVal tw As Single, ByVal TR As Single, ByVal UpDown As String)
        TongueBuckle(x, y, TL, tw, TR, UpDown)
    End Sub
    ''' <summary>
    ''' Rectangle between two corners, filled with C, M, y, K and outlined as LineGOB does.
    ''' </summary>
    Function CreateRectangleB(ByVal X1 As Single, ByVal Y1 As Single, ByVal X2 As Single, ByVal Y2 As Single, ByVal C As Short, ByVal M As Short, ByVal y As Short, ByVal K As Short)
        ' The corners run X1,Y1 → X2,Y1 → X2,Y2 → X1,Y2, and LineGOB closes back to the first.
        ' Because LineGOB replaces crv, later adding calls go into this rectangle's curve.
        Dim Lox() As Single = {X1, X2, X2, X1}
        Dim Loy() As Single = {Y1, Y1, Y2, Y2}
        Return LineGOB(Lox, Loy, 0, 3, C, M, y, K)
    End Function

    ''' <summary>
    ''' Enum members are written as cdrUnit.cdrCentimeter, so this 4 and the module constant
    ''' cdrCentimeter, which has the same value, do not collide.
    ''' </summary>
    Public Enum cdrUnit
        cdrCentimeter = 4
    End Enum
End Module
