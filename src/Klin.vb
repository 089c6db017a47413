''' <summary>
''' Computes the corner points of small flat outline pieces from a start point, a few sizes and an
''' orientation code. The pieces are rounded tongues, slots, stepped ears, lids with rounded
''' inserts, hang-hole wings and handle walls. Each routine keeps its points in local arrays indexed
''' in outline order and hands index ranges to LineGO1 for straight runs. Corners are added through
''' LeftRadianNew or crv.CreateSubPath with AppendCurveSegment2. Other results go to the shared
''' SeltaRia1.Kline_X and Kline_Y slots, which later calls overwrite, so a caller must read them
''' before drawing the next piece.
''' </summary>
Module 零件
    Public Sub 母子扣(ByVal x As Single, ByVal y As Single, _
   ByVal SL As Single, ByVal SH As Single, _
   ByVal Walensize As Single, _
   ByVal TonW As Single, _
   ByVal TonH As Single, _
   ByVal tonWD As Single, _
   ByVal tonWH As Single, _
   ByVal UporDown As Integer)

        ' Point arrays in outline order. The gaps in the indices used (4 and 7 to 9) are where a
        ' LeftRadianNew arc joins two points instead of a LineGO1 run.
        Dim LineX(15), LineY(15) As Single
        ' Local arrays for the flat runs and bevels on either side of the tongue in the UporDown ≠
        ' 0 branch; they are separate from the shared SeltaRia1.Kline slots.
        Dim KlineX(10), KlineY(10) As Single
        Dim RadiusLong As Single '半圆半徑
        Dim ss(20)
        '------------------------------
        RadiusLong = TonH / 2 '半圓半徑


        ' UporDown 0 raises a tongue straight up from (x, y), tonWD wide and TonH + RadiusLong
        ' (1.5 × TonH) tall. Any other value builds an edge SL long with the tongue hanging below
        ' it. Example for 0 with TonH 10 and tonWD 40: the sides are 10 tall and the straight top
        ' lies at y + 15, from x + 5 to x + 35.
        If UporDown = 0 Then '座順時針
            LineX(1) = x : LineY(1) = y
            LineX(2) = LineX(1) : LineY(2) = LineY(1) + TonH
            LineGO1(LineX, LineY, 1, 2, 0)
            LineX(3) = LineX(2) : LineY(3) = LineY(2)
            ' The arc is started where the left side ends. Point 5 is then placed one radius right
            ' of and above it, which is where the straight top begins.
            LeftRadianNew(LineX(3), LineY(3), RadiusLong, 0, 0, 0)
            LineX(5) = LineX(3) + RadiusLong : LineY(5) = LineY(3) + RadiusLong
            ' Each end of the top gives up one radius to an arc, so its length is tonWD − 2 ×
            ' RadiusLong = tonWD − TonH. A TonH larger than tonWD makes this negative and the top
            ' runs backwards.
            LineX(6) = LineX(5) + tonWD - RadiusLong * 2 : LineY(6) = LineY(5)
            LineGO1(LineX, LineY, 5, 6, 0)
            ' The second arc starts at point 6, and the outline resumes one radius right of and
            ' below it. That lands on x + tonWD, so the piece is exactly tonWD wide.
            LeftRadianNew(LineX(6), LineY(6), RadiusLong, 0, 1, 1)
            LineX(10) = LineX(6) + RadiusLong : LineY(10) = LineY(6) - RadiusLong
            ' The right side drops back to the start's height, so both ends of the outline meet
            ' the line y.
            LineX(11) = LineX(10) : LineY(11) = LineY(1)
            LineGO1(LineX, LineY, 10, 11, 0)

        Else '蓋逆時針
            KlineX(0) = x : KlineY(0) = y
            ' The flat run before the tongue is half of what SL leaves beside tonWD, less the
            ' bevel. With SL 100, tonWD 40 and Walensize 2, it ends at x + 28 and the bevel rises
            ' to (x + 30, y + 2). The tongue then spans x + 30 to x + 70 and KlineX(5) ends at x +
            ' 100, so the edge is exactly SL long.
            KlineX(1) = x + (SL - tonWD) / 2 - Walensize : KlineY(1) = KlineY(0)
            ' A 45° bevel: Walensize across and Walensize up.
            KlineX(2) = KlineX(1) + Walensize : KlineY(2) = KlineY(1) + Walensize
            LineGO1(KlineX, KlineY, 0, 2, 0)
            LineX(1) = KlineX(2) : LineY(1) = KlineY(2)
            ' The tongue is measured from the top of the bevel, so its lowest point is y +
            ' Walensize − TonH.
            LineX(2) = LineX(1) : LineY(2) = LineY(1) - RadiusLong
            LineGO1(LineX, LineY, 1, 2, 0)
            ' Point 3 lies one radius right of and below point 2. The arc is called at point 3,
            ' and point 5 copies point 3, so the straight bottom starts right at the arc's call
            ' point.
            LineX(3) = LineX(2) + RadiusLong : LineY(3) = LineY(2) - RadiusLong
            LeftRadianNew(LineX(3), LineY(3), RadiusLong, 0, 3, 0)
            LineX(5) = LineX(3) : LineY(5) = LineY(3)
            LineX(6) = LineX(5) + tonWD - RadiusLong * 2 : LineY(6) = LineY(5)
            LineGO1(LineX, LineY, 5, 6, 0)
            ' This arc is passed the point one radius right of and above point 6. Point 10, the
            ' top of the right side, is put at that same point, at LineX(2) + tonWD.
            LeftRadianNew(LineX(6) + RadiusLong, LineY(6) + RadiusLong, RadiusLong, 0, 2, 2)
            LineX(10) = LineX(6) + RadiusLong : LineY(10) = LineY(6) + RadiusLong
            ' Point 11 returns to the tongue's base height LineY(1), not to y; the bevel that
            ' follows makes up the Walensize step.
            LineX(11) = LineX(10) : LineY(11) = LineY(1)
            LineGO1(LineX, LineY, 10, 11, 0)
            ' The closing bevel mirrors the first one, going down Walensize while moving right
            ' Walensize, and then the edge runs flat to x + SL.
            KlineX(3) = LineX(11) : KlineY(3) = LineY(11)
            KlineX(4) = KlineX(3) + Walensize : KlineY(4) = KlineY(3) - Walensize
            KlineX(5) = KlineX(4) + (SL - tonWD) / 2 - Walensize : KlineY(5) = KlineY(4)
            LineGO1(KlineX, KlineY, 3, 5, 0)
            插孔(LineX(1) + (tonWD - TonW) / 2, LineY(1) - Walensize, TonW, Walensize, 0)
            ' Kline 1 to 4 all lie on the tongue's base line LineY(1): its left end, the two ends
            ' of the TonW band centred in tonWD that 插孔 receives above, and its right end
            ' (KlineX(3) = point 11). 插孔 is passed the edge's own y and Walensize, which is the
            ' height of the step up to this base line. With tonWD 40 and TonW 20, Kline 2 and 3
            ' are LineX(1) + 10 and + 30. Only this branch writes the slots.
            SeltaRia1.Kline_X(1) = LineX(1)
            SeltaRia1.Kline_Y(1) = LineY(1)
            SeltaRia1.Kline_X(2) = LineX(1) + (tonWD - TonW) / 2
            SeltaRia1.Kline_Y(2) = LineY(1)
            SeltaRia1.Kline_X(3) = LineX(1) + (tonWD - TonW) / 2 + TonW
            SeltaRia1.Kline_Y(3) = LineY(1)
            SeltaRia1.Kline_X(4) = KlineX(3)
            SeltaRia1.Kline_Y(4) = KlineY(3)

        End If

    End Sub
#Region "TEST"
    ''' <summary>
    ''' Draws a tongue with curved shoulders whose base joins point 0 to point 7. UpDn 0 points it
    ''' downward, 1 upward and 2 sideways toward +x. T = TonH / 5 and Depth = TonH / 4 size the
    ''' shoulders. P_dh sets how far the flanks start outside the base, and Kline 1 and 2 get points
    ''' 0 and 7.
    ''' </summary>
    Public Sub 舌扣三(ByVal X As Single, ByVal Y As Single, _
   ByVal TonW As Single, _
   ByVal TonH As Single, _
   ByVal P_dh As Single, _
   ByVal UpDn As Short)
        Dim ss(10)
        Dim Mk_LineX(40), Mk_LineY(40) As Single
        Dim Ch As Single
        Dim LineX(30), LineY(30) As Single
        Dim KLX(10), KLY(10) As Single
        Dim T, Depth As Single

        '---------------

        T = TonH / 5
        Depth = TonH / 4
        ' Ch is computed by 三角型底邊 from the shoulder depth, from the tongue height less twice P_dh,
        ' and from T. It enters the outline only through the offsets Depth − Ch and T + Ch of
        ' points 2 and 5.
        Ch = 三角型底邊(Depth, TonH - P_dh * 2, T)
        Select Case UpDn
            Case 0
                LineX(0) = X
                LineY(0) = Y
                ' The flank corners step 2 × P_dh out and down from (X, Y), so the flanks start
                ' outside the base line.
                LineX(1) = LineX(0) - P_dh * 2
                LineY(1) = LineY(0) - P_dh * 2
                LineX(2) = LineX(1) + (Depth - Ch)
                LineY(2) = LineY(0) - (TonH - T)
                LineX(3) = LineX(1) + (Depth + T)
                LineY(3) = LineY(2) - T
                ' Point 4's x is chosen so that point 6 lands at X + TonW. Point 6 is 4 + T +
                ' Depth, point 4 is 3 + TonW + 2·P_dh − 2(Depth + T), point 3 is 1 + Depth + T,
                ' and point 1 is X − 2·P_dh, and these cancel to X + TonW. Point 7 then sits at X
                ' + TonW − 2·P_dh, so with X 0, TonW 30 and P_dh 0.5 the base runs from 0 to 29.
                LineX(4) = LineX(3) + TonW + P_dh * 2 - (Depth + T) * 2
                LineY(4) = LineY(3)
                LineX(5) = LineX(4) + T + Ch
                LineY(5) = LineY(2)
                LineX(6) = LineX(4) + T + Depth
                LineY(6) = LineY(1)
                LineX(7) = LineX(6) - P_dh * 2
                LineY(7) = LineY(0)
                LineGO1(LineX, LineY, 0, 2, 0)
                KLX(0) = LineX(3) - (LineX(3) - LineX(2)) / 3
                KLY(0) = LineY(3) - (LineY(3) - LineY(2)) / 3
                KLX(1) = LineX(1) + Depth
                KLY(1) = LineY(3)
                KLX(3) = LineX(2) + (LineX(3) - LineX(2)) / 3
                KLY(3) = LineY(2) + (LineY(3) - LineY(2)) / 3
                KLX(4) = LineX(2)
                KLY(4) = LineY(2)
                ' Left shoulder from point 2 to point 3. The start control sits Depth right of
                ' point 1 at the tongue end's height, and the end control is point 3 itself, so
                ' the curve arrives level along the tongue's end.
                With crv.CreateSubPath(LineX(2), LineY(2))
                    .AppendCurveSegment2(LineX(3), LineY(3), KLX(1), KLY(1), _
                                        LineX(3), LineY(3))
                End With
                LineGO1(LineX, LineY, 3, 4, 0)
                KLX(0) = LineX(5) - (LineX(5) - LineX(4)) / 3
                KLY(0) = LineY(5) - (LineY(5) - LineY(4)) / 3
                KLX(1) = LineX(6) - Depth
                KLY(1) = LineY(3)
                KLX(3) = LineX(5) - (LineX(5) - LineX(4)) / 3
                KLY(3) = LineY(4) + (LineY(5) - LineY(4)) / 3
                KLX(4) = LineX(4)
                KLY(4) = LineY(4)
                ' The right shoulder is drawn from point 5 back to point 4. Its start control sits
                ' Depth left of point 6 at the same end height, so it also arrives level, at point
                ' 4.
                With crv.CreateSubPath(LineX(5), LineY(5))
                    .AppendCurveSegment2(LineX(4), LineY(4), KLX(1), KLY(1), _
                                        LineX(4), LineY(4))
                End With

                LineGO1(LineX, LineY, 5, 7, 0)
                LineX(8) = LineX(0)
                LineY(8) = LineY(0)
                LineX(9) = LineX(7)
                LineY(9) = LineY(7)
                ' The base from point 0 to point 7 goes to Kline 1 and 2, the same in every case.
                SeltaRia1.Kline_X(1) = LineX(0)
                SeltaRia1.Kline_Y(1) = LineY(0)
                SeltaRia1.Kline_X(2) = LineX(7)
                SeltaRia1.Kline_Y(2) = LineY(7)


            ' Same outline mirrored upward: every Y offset of case 0 changes sign.
            Case 1
                LineX(0) = X
                LineY(0) = Y

                LineX(1) = LineX(0) - P_dh * 2
                LineY(1) = LineY(0) + P_dh * 2
                LineX(2) = LineX(1) + (Depth - Ch)
                LineY(2) = LineY(0) + (TonH - T)
                LineX(3) = LineX(1) + (Depth + T)
                LineY(3) = LineY(2) + T
                LineX(4) = LineX(3) + TonW + P_dh * 2 - (Depth + T) * 2
                LineY(4) = LineY(3)
                LineX(5) = LineX(4) + T + Ch
                LineY(5) = LineY(2)
                LineX(6) = LineX(4) + T + Depth
                LineY(6) = LineY(1)
                LineX(7) = LineX(6) - P_dh * 2
                LineY(7) = LineY(0)
                LineGO1(LineX, LineY, 0, 2, 0)
                KLX(0) = LineX(3) - (LineX(3) - LineX(2)) / 3
                KLY(0) = LineY(3) - (LineY(3) - LineY(2)) / 3
                KLX(1) = LineX(1) + Depth
                KLY(1) = LineY(3)
                KLX(3) = LineX(2) + (LineX(3) - LineX(2)) / 3
                KLY(3) = LineY(2) + (LineY(3) - LineY(2)) / 3
                KLX(4) = LineX(2)
                KLY(4) = LineY(2)
                ' Here the start control is a third of the way from point 2 to point 3, at point
                ' 3's height, so the curve still arrives level.
                With crv.CreateSubPath(LineX(2), LineY(2))
                    .AppendCurveSegment2(LineX(3), LineY(3), KLX(3), LineY(3), _
                                        LineX(3), LineY(3))
                End With
                LineGO1(LineX, LineY, 3, 4, 0)
                ' Unlike case 0, the right shoulder runs forward from 4 to 5. Its start control
                ' lies two thirds of the way from 4 to 5 at point 4's height, and its end control
                ' is point 5.
                With crv.CreateSubPath(LineX(4), LineY(4))
                    .AppendCurveSegment2(LineX(5), LineY(5), LineX(5) - (LineX(5) - LineX(4)) / 3, LineY(4), _
                                        LineX(5), LineY(5))
                End With
                LineGO1(LineX, LineY, 5, 7, 0)
                KLX(0) = LineX(5) - (LineX(5) - LineX(4)) / 3
                KLY(0) = LineY(5) - (LineY(5) - LineY(4)) / 3
                KLX(1) = LineX(6) - Depth
                KLY(1) = LineY(3)
                KLX(3) = LineX(4) + (LineX(5) - LineX(4)) / 3
                KLY(3) = LineY(4) - (LineY(5) - LineY(4)) / 3
                KLX(4) = LineX(4)
                KLY(4) = LineY(4)
                LineX(8) = LineX(0)
                LineY(8) = LineY(0)
                LineX(9) = LineX(7)
                LineY(9) = LineY(7)
                SeltaRia1.Kline_X(1) = LineX(0)
                SeltaRia1.Kline_Y(1) = LineY(0)
                SeltaRia1.Kline_X(2) = LineX(7)
                SeltaRia1.Kline_Y(2) = LineY(7)

            ' Sideways tongue pointing to +x. The base runs down from (X, Y) to (X, Y − TonW), the
            ' flanks start at X + 2·P_dh, and the tip edge lies at X + 2·P_dh + TonH. The flanks
            ' reach from Y + 2·P_dh down to Y − TonW − 2·P_dh.
            Case 2

                LineX(0) = X
                LineY(0) = Y
                LineX(1) = LineX(0) + P_dh * 2
                LineY(1) = LineY(0) + P_dh * 2
                LineX(2) = LineX(1) + (TonH - T)
                ' Points 2 and 3 each step down by Depth − Ch, so the tip corner lies 2(Depth −
                ' Ch) below Y and one T further out than point 2.
                LineY(2) = LineY(0) - (Depth - Ch)
                LineX(3) = LineX(2) + T
                LineY(3) = LineY(2) - (Depth - Ch)
                LineX(6) = LineX(1)
                LineY(6) = LineY(0) - TonW - P_dh * 2
                LineX(5) = LineX(2)
                LineY(5) = LineY(6) + (Depth - Ch)
                LineX(4) = LineX(3)
                LineY(4) = LineY(5) + T
                LineX(7) = LineX(0)
                LineY(7) = LineY(0) - TonW
                LineGO1(LineX, LineY, 0, 2, 0)

                KLX(0) = LineX(3) + (LineY(3) - LineY(2)) / 3
                KLY(0) = LineY(3) + (LineX(3) - LineX(2)) / 3
                KLX(1) = LineX(3)
                KLY(1) = LineY(3) - Depth
                KLX(3) = LineX(2) - (LineY(3) - LineY(2)) / 3
                KLY(3) = LineY(2) - (LineX(3) - LineX(2)) / 3
                KLX(4) = LineX(2)
                KLY(4) = LineY(2)
                ' The start control shares point 3's x and sits T / 3 below point 2. The curve
                ' therefore arrives at point 3 running along the upright tip edge from 3 to 4.
                With crv.CreateSubPath(LineX(2), LineY(2))
                    .AppendCurveSegment2(LineX(3), LineY(3), KLX(1), LineY(2) - T / 3, _
                                        LineX(3), LineY(3))
                End With
                LineGO1(LineX, LineY, 3, 4, 0)
                KLX(0) = LineX(5) - (LineX(5) - LineX(4)) / 3
                KLY(0) = LineY(5) - (LineY(5) - LineY(4)) / 3
                KLX(1) = LineX(6) - Depth
                KLY(1) = LineY(3)
                KLX(3) = LineX(5) + (LineX(5) - LineX(4)) / 3
                KLY(3) = LineY(4) + (LineY(5) - LineY(4)) / 3
                KLX(4) = LineX(4)
                KLY(4) = LineY(4)
                ' The mirror curve from 5 to 4 has its start control at point 4's x, T / 3 above
                ' point 5.
                With crv.CreateSubPath(LineX(5), LineY(5))
                    .AppendCurveSegment2(LineX(4), LineY(4), LineX(4), LineY(5) + T / 3, _
                                        LineX(4), LineY(4))
                End With
                LineGO1(LineX, LineY, 5, 7, 0)
                LineX(8) = LineX(0)
                LineY(8) = LineY(0)
                LineX(9) = LineX(7)
                LineY(9) = LineY(7)
                SeltaRia1.Kline_X(1) = LineX(0)
                SeltaRia1.Kline_Y(1) = LineY(0)
                SeltaRia1.Kline_X(2) = LineX(7)
                SeltaRia1.Kline_Y(2) = LineY(7)

        End Select

    End Sub

#End Region

    ''' <summary>
    ''' Adds one curve segment from (Rad_X1, Rad_Y1) to an end point RadiusLong away, chosen by RL,
    ''' with control points built from RadSize. Direction changes only cases 1 to 3, through RadChy,
    ''' DX and DY. The ByRef arguments are only read.
    ''' </summary>
    Public Sub 半圓(ByRef Rad_X1 As Single, _
ByRef Rad_Y1 As Single, _
ByRef RadiusLong As Single, _
ByRef RL As Short, _
 ByRef Direction As Short)
        Dim RadSize, RadStartx, RadStarty, RadEndx, RadEndy, RadPtx, RadPty, RadChx, RadChy As Single
        ' RadSize is proportional to RadiusLong: Math.Tan(90) is a fixed factor here, so doubling
        ' RadiusLong doubles RadSize.
        RadSize = Math.Abs((Math.Tan(90) * (RadiusLong / 2)))
        ' MsgBox is modal, so each call waits here until the box is dismissed, before any segment
        ' is added.
        MsgBox(RadSize, MsgBoxStyle.Question, RadiusLong / 2)

        Dim DX, DY As Single
        ' Direction 0 leaves RadChx and RadChy at 0, so the case 1 to 3 controls stay on lines
        ' through the start. Any other value moves them by RadSize.
        If Direction = 0 Then
            DX = RadiusLong
            DY = 0
        Else
            RadChx = 0
            RadChy = RadSize
            DX = 0
            DY = RadiusLong
        End If


        Select Case RL
            Case 0

                ' RL 0: the end lies RadiusLong to the right at the same height, and each control
                ' sits RadSize above its end of the chord.
                RadStartx = Rad_X1
                RadStarty = Rad_Y1 + RadSize
                RadEndx = Rad_X1 + RadiusLong
                RadEndy = Rad_Y1
                RadPtx = RadEndx
                RadPty = RadEndy + RadSize
            Case 1
                ' RL 1: the end lies one radius right and one radius down. The start control is on
                ' the end's x and RadChy below the start, which is the start's own height for
                ' Direction 0.
                RadStartx = Rad_X1 + RadiusLong
                RadStarty = Rad_Y1 - RadChy
                RadEndx = Rad_X1 + RadiusLong
                RadEndy = Rad_Y1 - RadiusLong
            Case 2
                RadEndx = Rad_X1 - RadiusLong
                RadEndy = Rad_Y1 - RadiusLong
                ' With Direction 0 this start control is (Rad_X1 + RadiusLong, Rad_Y1); otherwise
                ' it is (Rad_X1, Rad_Y1 − RadiusLong + RadSize).
                RadStartx = Rad_X1 + (DX - RadChx)
                RadStarty = Rad_Y1 - (DY - RadChy)
            Case 3
                ' RL 3: the end lies one radius left and one radius up, and the start control is
                ' one radius left of the start and RadChy above it.
                RadStartx = Rad_X1 - RadiusLong - RadChx
                RadStarty = Rad_Y1 + RadChy
                RadEndx = Rad_X1 - RadiusLong
                RadEndy = Rad_Y1 + RadiusLong
            Case 4
                RadEndx = Rad_X1 + RadiusLong
                RadEndy = Rad_Y1 - RadiusLong
                ' Cases 4 and 5 put the start control at the end's own height: RadSize left of the
                ' end for 4, RadiusLong − RadSize right of it for 5.
                RadStartx = RadEndx - RadSize
                RadStarty = RadEndy
            Case 5
                RadEndx = Rad_X1 - RadiusLong
                RadEndy = Rad_Y1 - RadiusLong
                RadStartx = RadEndx + (RadiusLong - RadSize)
                RadStarty = RadEndy
        End Select
        ' In a one-line If both statements after Then are conditional, so RL 0 alone keeps its own
        ' end control and every other RL puts it on the end point. An RL outside 0 to 5 leaves
        ' every point at 0, and the segment runs to the origin.
        If RL <> 0 Then RadPtx = RadEndx : RadPty = RadEndy
        With crv.CreateSubPath(Rad_X1, Rad_Y1)
            .AppendCurveSegment2(RadEndx, RadEndy, RadStartx, RadStarty, _
            RadPtx, RadPty)
        End With
    End Sub
    ''' <summary>
    ''' Adds a quarter-turn curve from (Rad_X1, Rad_Y1) to the point R across and R down. The
    ''' square's corner is the start control and the end point is also the end control. RL picks
    ''' left (0, 2) or right (1, 3), and whether the curve leaves level (0, 1) or falling (2, 3).
    ''' </summary>
    Public Sub 標準圓弧(ByRef Rad_X1 As Single, _
   ByRef Rad_Y1 As Single, _
   ByRef R As Single, _
   ByRef RL As Short)
        Dim x1, y1, x2, y2, x3, y3 As Single
        Select Case RL
            Case 0
                ' Example for RL 0 with R 5 from (10, 10): the end is (5, 5) and the start control
                ' is (5, 10), so the curve leaves moving left and arrives moving down.
                x1 = Rad_X1 - R
                y1 = Rad_Y1 - R
                x2 = Rad_X1 - R
                y2 = Rad_Y1
                x3 = x1
                y3 = y1
                crv.CreateSubPath(Rad_X1, Rad_Y1).AppendCurveSegment2(x1, y1, x2, y2, x3, y3)
            Case 1

                x1 = Rad_X1 + R
                y1 = Rad_Y1 - R
                x2 = Rad_X1 + R
                y2 = Rad_Y1
                x3 = x1
                y3 = y1
                crv.CreateSubPath(Rad_X1, Rad_Y1).AppendCurveSegment2(x1, y1, x2, y2, x3, y3)
            Case 2
                x1 = Rad_X1 - R
                y1 = Rad_Y1 - R
                ' RL 2 moves the control straight below the start, so the curve leaves moving down
                ' and arrives moving left.
                x2 = Rad_X1
                y2 = Rad_Y1 - R
                x3 = x1
                y3 = y1
                crv.CreateSubPath(Rad_X1, Rad_Y1).AppendCurveSegment2(x1, y1, x2, y2, x3, y3)

            Case 3
                x1 = Rad_X1 + R
                y1 = Rad_Y1 - R
                ' RL 3 is the same with the end to the right, so the curve arrives moving right.
                x2 = Rad_X1
                y2 = y1
                x3 = x1
                y3 = y1
                crv.CreateSubPath(Rad_X1, Rad_Y1).AppendCurveSegment2(x1, y1, x2, y2, x3, y3)
            Case 4
                x2 = Rad_X1 + R
                y2 = Rad_Y1 - R
                x1 = x2
                y1 = y2

            Case 5
                x2 = Rad_X1 - R
                y2 = Rad_Y1 - R
                x1 = x2 + R
                y1 = y2
        End Select

    End Sub
    ''' <summary>
    ''' Three points: a base W wide starting at (X, Y) and a right-angled apex W / 2 above its
    ''' middle for RL 0, or below it for RL 1. With W 4 the RL 0 apex is (X + 2, Y + 2). Any other
    ''' RL leaves all three points at 0.
    ''' </summary>
    Public Sub 三角形(ByVal X As Single, ByVal Y As Single, ByVal W As Single, ByVal RL As Integer)
        Dim H As Single = W / 2
        Dim LineX(30), LineY(30) As Single
        Select Case RL
            Case 0
                LineX(0) = X
                LineY(0) = Y
                LineX(1) = LineX(0) + H
                LineY(1) = LineY(0) + H
                LineX(2) = LineX(0) + W
                LineY(2) = LineY(0)
            Case 1
                LineX(0) = X
                LineY(0) = Y
                LineX(1) = LineX(0) + H
                LineY(1) = LineY(0) - H
                LineX(2) = LineX(0) + W
                LineY(2) = LineY(0)
            Case 2
        End Select
        LineGO1(LineX, LineY, 0, 2, 0)
    End Sub
    ''' <summary>
    ''' Same tongue as 母子扣 but without the flat runs and bevels. In the UporDown ≠ 0 branch the
    ''' tongue starts right at (x, y) and hangs TonH below it, and Kline 4 is point 11 itself.
    ''' </summary>
    Public Sub 雙母子扣(ByVal x As Single, ByVal y As Single, _
  ByVal SL As Single, ByVal SH As Single, _
  ByVal Walensize As Single, _
  ByVal TonW As Single, _
  ByVal TonH As Single, _
  ByVal tonWD As Single, _
  ByVal tonWH As Single, _
  ByVal UporDown As Integer)

        Dim LineX(15), LineY(15) As Single
        Dim KlineX(10), KlineY(10) As Single
        Dim RadiusLong As Single '半圓半徑
        Dim ss(20)
        '------------------------------
        RadiusLong = TonH / 2 '半圓半徑


        If UporDown = 0 Then '座順時針
            ' A message box comes first on every UporDown 0 call; the outline after it matches
            ' 母子扣's branch 0.
            MsgBox("未修改")
            LineX(1) = x : LineY(1) = y
            LineX(2) = LineX(1) : LineY(2) = LineY(1) + TonH
            LineGO1(LineX, LineY, 1, 2, 0)
            LineX(3) = LineX(2) : LineY(3) = LineY(2)
            LeftRadianNew(LineX(3), LineY(3), RadiusLong, 0, 0, 0)
            LineX(5) = LineX(3) + RadiusLong : LineY(5) = LineY(3) + RadiusLong
            LineX(6) = LineX(5) + tonWD - RadiusLong * 2 : LineY(6) = LineY(5)
            LineGO1(LineX, LineY, 5, 6, 0)
            LeftRadianNew(LineX(6), LineY(6), RadiusLong, 0, 1, 1)
            LineX(10) = LineX(6) + RadiusLong : LineY(10) = LineY(6) - RadiusLong
            LineX(11) = LineX(10) : LineY(11) = LineY(1)
            LineGO1(LineX, LineY, 10, 11, 0)

        Else '蓋逆時針
            LineX(1) = x : LineY(1) = y
            ' Point 2 goes down one radius and point 3 one more, so the straight bottom lies at y
            ' − TonH. With TonH 10 and tonWD 40 it runs from x + 5 to x + 35 at y − 10.
            LineX(2) = LineX(1) : LineY(2) = LineY(1) - RadiusLong
            LineGO1(LineX, LineY, 1, 2, 0)
            LineX(3) = LineX(2) + RadiusLong : LineY(3) = LineY(2) - RadiusLong
            LeftRadianNew(LineX(3), LineY(3), RadiusLong, 0, 3, 0)
            LineX(5) = LineX(3) : LineY(5) = LineY(3)
            LineX(6) = LineX(5) + tonWD - RadiusLong * 2 : LineY(6) = LineY(5)
            LineGO1(LineX, LineY, 5, 6, 0)
            ' The arc is passed the point one radius right of and above point 6, which is also
            ' point 10: x + tonWD, y − RadiusLong.
            LeftRadianNew(LineX(6) + RadiusLong, LineY(6) + RadiusLong, RadiusLong, 0, 2, 2)
            LineX(10) = LineX(6) + RadiusLong : LineY(10) = LineY(6) + RadiusLong
            LineX(11) = LineX(10) : LineY(11) = LineY(1)
            LineGO1(LineX, LineY, 10, 11, 0)

            插孔(LineX(1) + (tonWD - TonW) / 2, LineY(1) - Walensize, TonW, Walensize, 0)
            ' The Kline points all lie on y: the tongue's two ends (x and x + tonWD) and the ends
            ' of the TonW band centred between them. 插孔 receives that band with a y of Walensize
            ' below the edge.
            SeltaRia1.Kline_X(1) = LineX(1)
            SeltaRia1.Kline_Y(1) = LineY(1)
            SeltaRia1.Kline_X(2) = LineX(1) + (tonWD - TonW) / 2
            SeltaRia1.Kline_Y(2) = LineY(1)
            SeltaRia1.Kline_X(3) = LineX(1) + (tonWD - TonW) / 2 + TonW
            SeltaRia1.Kline_Y(3) = LineY(1)
            SeltaRia1.Kline_X(4) = LineX(11)
            SeltaRia1.Kline_Y(4) = LineY(11)
        End If

    End Sub
    ''' <summary>
    ''' Draws three sides of a trapezoid with 45° ends from (X, Y): W across at the base, W − 2T
    ''' across at the far side, T deep. UP 0 opens upward and 1 downward. Any other value turns it
    ''' to run down along x, with the far side T to the right. Example for UP 0, W 10, T 2: (X, Y),
    ''' (X + 2, Y + 2), (X + 8, Y + 2), (X + 10, Y).
    ''' </summary>
    Public Sub 舌扣插孔(ByVal X As Single, ByVal Y As Single, ByVal W As Single, ByVal T As Single, ByVal UP As Integer)
        ' Line holds the x values and Pointline the y values; only indices 1 to 4 are filled.
        Dim Line(10), Pointline(10) As Single
#Region "插孔"
        Select Case UP
            Case 0
                Line(1) = X
                Pointline(1) = Y

                Line(2) = Line(1) + T
                Pointline(2) = Pointline(1) + T


                Line(3) = Line(1) + W - T
                Pointline(3) = Pointline(2)

                Line(4) = Line(3) + T
                Pointline(4) = Pointline(1)


            Case 1
                Line(1) = X
                Pointline(1) = Y

                Line(2) = Line(1) + T
                Pointline(2) = Pointline(1) - T


                Line(3) = Line(1) + W - T
                Pointline(3) = Pointline(2)

                Line(4) = Line(3) + T
                Pointline(4) = Pointline(1)

            Case Else
                Line(1) = X
                Pointline(1) = Y

                Line(2) = Line(1) + T
                Pointline(2) = Pointline(1) - T

                Line(3) = Line(2)
                Pointline(3) = Pointline(1) - (W - T)

                Line(4) = Line(1)
                Pointline(4) = Pointline(3) - T

        End Select

        LineGO1(Line, Pointline, 1, 4, 0)
#End Region
    End Sub
    ''' <summary>
    ''' Draws a tongue W wide, centred on X, with rounded top corners. It rises from Y − H − P_Depth
    ''' to Y − P_Depth + H. Two short ledges at Y + 0.5 run from the tongue's sides out to X ± TonWd
    ''' / 2, each ending in a 45° step down to Y.
    ''' </summary>
    Public Function 提把舌扣(ByVal X As Single, ByVal Y As Single, ByVal W As Single, ByVal H As Single, ByVal TonWd As Single, _
                              ByVal TonWH As Single, ByVal P_Depth As Single)

        Dim KlineX(20), KlineY(20) As Single
        Dim LineX(10), LineY(10), T As Single
        Dim ss(10)
        ' T, the corner radius, is H / 4 but at most W / 3, so the two corners never take more
        ' than two thirds of the width. W 20 and H 12 give 3; W 6 and H 12 give 2.
        T = H / 4
        If T > W / 3 Then
            T = W / 3
        End If
        ' KT is the size of the 45° step at the outer end of each ledge.
        Dim KT As Single = 0.5


        LineX(0) = X - TonWd / 2
        LineY(0) = Y
        LineX(1) = LineX(0) + KT
        LineY(1) = LineY(0) + KT
        ' (TonWd − W) / 2 is the room on each side of the tongue. After the KT step, the left
        ' ledge ends at X − W / 2, the tongue's left side.
        LineX(2) = LineX(1) + ((TonWd - W) / 2 - KT)
        LineY(2) = LineY(1)
        LineGO1(LineX, LineY, 0, 2, 0)

        KlineX(0) = X - W / 2
        KlineY(0) = Y - H - P_Depth
        KlineX(1) = KlineX(0)
        KlineY(1) = KlineY(0) + H
        KlineX(2) = KlineX(0)
        KlineY(2) = KlineY(1) + (H - T)
        LineGO1(KlineX, KlineY, 0, 2, 0)
        ' The corner arc starts at point 2, and the straight top resumes T to the right and T up,
        ' at point 3.
        LeftRadianNew(KlineX(2), KlineY(2), T, 0, 0, 0)
        KlineX(3) = KlineX(2) + T
        KlineY(3) = KlineY(2) + T
        ' The straight top is W − 2T long between the two corner arcs, and point 5 comes back down
        ' at X + W / 2.
        KlineX(4) = KlineX(3) + W - T * 2
        KlineY(4) = KlineY(3)
        LineGO1(KlineX, KlineY, 3, 4, 0)
        LeftRadianNew(KlineX(4), KlineY(4), T, 0, 1, 1)
        KlineX(5) = KlineX(4) + T
        KlineY(5) = KlineY(2)
        KlineX(6) = KlineX(5)
        KlineY(6) = KlineY(1)
        KlineX(7) = KlineX(6)
        KlineY(7) = KlineY(0)
        LineGO1(KlineX, KlineY, 5, 7, 0)
        KlineX(8) = KlineX(1)
        KlineY(8) = KlineY(1)
        KlineX(9) = KlineX(6)
        KlineY(9) = KlineY(6)
        ' Kline 1 and 2 take the tongue's sides at height Y − P_Depth (points 1 and 6). Kline 3
        ' and 4 take its foot at Y − H − P_Depth (points 0 and 7).
        SeltaRia1.Kline_X(1) = KlineX(1)
        SeltaRia1.Kline_Y(1) = KlineY(1)
        SeltaRia1.Kline_X(2) = KlineX(6)
        SeltaRia1.Kline_Y(2) = KlineY(6)


        KlineX(10) = KlineX(0)
        KlineY(10) = KlineY(0)
        KlineX(11) = KlineX(7)
        KlineY(11) = KlineY(7)
        SeltaRia1.Kline_X(3) = KlineX(0)
        SeltaRia1.Kline_Y(3) = KlineY(0)
        SeltaRia1.Kline_X(4) = KlineX(7)
        SeltaRia1.Kline_Y(4) = KlineY(7)


        ' The right ledge mirrors the left one: from X + W / 2 at Y + 0.5 out to X + TonWd / 2 −
        ' 0.5, then the KT step down to Y.
        LineX(3) = KlineX(6)
        LineY(3) = LineY(1)
        LineX(4) = LineX(3) + ((TonWd - W) / 2 - KT)
        LineY(4) = LineY(3)
        LineX(5) = LineX(3) + (TonWd - W) / 2
        LineY(5) = LineY(0)
        LineGO1(LineX, LineY, 3, 5, 0)
        提把舌扣 = ss(9)
    End Function
    ''' <summary>
    ''' Maps a depth to a size by bands. 15 and up gives 3; 8 to under 15 gives 2; over 5 to under 8
    ''' gives 1.7; 2 to 5 inclusive gives 1.5. Below 2 the result is Dep − 0.2, so 1 gives 0.8, 0
    ''' gives −0.2, and negative depths stay negative.
    ''' </summary>
    Public Function 取得糊邊尺寸(ByVal Dep As Single) As Single

        If Dep >= 15 Then
            取得糊邊尺寸 = 3
        ElseIf Dep < 15 And Dep >= 8 Then
            取得糊邊尺寸 = 2
        ElseIf Dep < 8 And Dep > 5 Then
            取得糊邊尺寸 = 1.7
        ElseIf Dep <= 5 And Dep >= 2 Then
            取得糊邊尺寸 = 1.5
        Else
            取得糊邊尺寸 = Dep - 0.2
        End If

    End Function

    ''' <summary>
    ''' Draws a stepped ear on a side BoxWidthSize long from (x, y). LR 0 runs right and LR 1 runs
    ''' left, both with the ear above. LR 2, 3 and 5 run left with the ear below, and 6 runs right
    ''' with it above. Dh moves the start by Er = B_Size / 2 in some cases. Every case fills points
    ''' 1 to 11, so one drawing sequence at the end serves all of them. Any LR outside these values
    ''' leaves the points at 0.
    ''' </summary>
    Public Sub BoxEarNew3(ByVal x As Single, ByVal y As Single, ByVal EarSize1 As Single, ByVal BoxWidthSize As Single, _
    ByVal A_Size As Single, _
ByVal B_Size As Single, _
ByVal LR As Short, ByVal Dh As Short)

        Dim LineX(12), LineY(12) As Single
        Dim C2 As Single
        Dim Eary2, Eary1, EarX1, EarX2, N_EarSize As Single
        Dim B_Size2 As Single '突出合適的距離(5/17)
        Dim Er, TER1 As Single '25mm以上抽升邊再加大 2009/3/21
        Dim ER2 As Single '加大的距離
        B_Size2 = B_Size * 2
        N_EarSize = EarSize1
        ' The ear proportions scale with EarSize1: Eary2 is 0.2 of it, Eary1 0.1 and ER2 0.12.
        ' With EarSize1 30 they are 6, 3 and 3.6.
        Eary2 = EarSize1 * 0.2
        Eary1 = Eary2 / 2 '25mm以上抽多一點的跟車布扣的中間的車法 2009/3/21
        ER2 = Eary2 * 0.6
        ' Er, half of B_Size, is the drop of the start line when Dh is 1. TER1, 1.5 × B_Size, is
        ' the run kept back or stepped at the far end.
        Er = B_Size / 2
        TER1 = (B_Size * 1.5)


        ' C2 = Eary1 / (N_EarSize − Eary1) × 2 × ER2, which reduces to 0.24 × EarSize1 / 9, giving
        ' 0.8 for EarSize1 30. It offsets the curve's start control from the shoulder point. An
        ' EarSize1 of 0 makes it 0 / 0, which is NaN in Single arithmetic.
        C2 = (Eary1) / (N_EarSize - Eary1) * (ER2 * 2)

        Select Case LR
            Case 0
                LineX(1) = x
                If Dh = 1 Then
                    LineY(1) = y - Er
                Else
                    LineY(1) = y
                End If
                ' Case 0 with x 0, y 0, EarSize1 30, BoxWidthSize 100, B_Size 2 gives points 2 to
                ' 11 at (2, −1), (2, 5), (5.6, 11), (9.2, 26), (12.2, 29), (93, 29), (93, 11),
                ' (97, 5), (97, −1), (100, 0). The curve from 5 to 6 has its start control at (10,
                ' 29).
                LineX(2) = x + B_Size
                LineY(2) = y - Er
                LineX(3) = LineX(2)
                LineY(3) = LineY(2) + Eary2
                LineX(4) = LineX(3) + ER2
                LineY(4) = LineY(3) + Eary2
                LineX(5) = LineX(4) + ER2
                LineY(5) = LineY(2) + N_EarSize - Eary1
                LineX(6) = LineX(5) + Eary1
                LineY(6) = LineY(2) + N_EarSize
                ' The far side does not mirror the near one. The level top stops 2 × B_Size + TER1
                ' before the far end, drops straight to point 4's height, then slopes 2 × B_Size
                ' outward down to point 3's height.
                LineX(7) = LineX(1) + BoxWidthSize - TER1 - B_Size2
                LineY(7) = LineY(6)
                LineX(8) = LineX(7)
                LineY(8) = LineY(4)
                LineX(9) = LineX(8) + B_Size2
                LineY(9) = LineY(3)
                LineX(10) = LineX(9)
                LineY(10) = LineY(2)
                LineX(11) = LineX(1) + BoxWidthSize
                LineY(11) = y
                ' The curve's start control lies C2 beyond point 5, at the ear's full height
                ' (point 6).
                EarX1 = LineX(5) + C2
                EarX2 = LineY(6)
            Case 1
                LineX(1) = x
                If Dh = 1 Then
                    LineY(1) = y - Er
                Else
                    LineY(1) = y
                End If
                ' Case 1 is case 0 reflected to the left: every x offset changes sign, and the y
                ' offsets stay the same.
                LineX(2) = x - B_Size
                LineY(2) = y - Er
                LineX(3) = LineX(2)
                LineY(3) = LineY(2) + Eary2
                LineX(4) = LineX(3) - ER2
                LineY(4) = LineY(3) + Eary2
                LineX(5) = LineX(4) - ER2
                LineY(5) = LineY(2) + N_EarSize - Eary1
                LineX(6) = LineX(5) - Eary1
                LineY(6) = LineY(2) + N_EarSize
                LineX(7) = LineX(1) - (BoxWidthSize - TER1 - B_Size2)
                LineY(7) = LineY(6)
                LineX(8) = LineX(7)
                LineY(8) = LineY(4)
                LineX(9) = LineX(8) - B_Size2
                LineY(9) = LineY(3)
                LineX(10) = LineX(9)
                LineY(10) = LineY(2)
                LineX(11) = LineX(1) - BoxWidthSize
                LineY(11) = y
                EarX1 = LineX(5) - C2
                EarX2 = LineY(6)
            ' Case 2 runs left with the ear below the edge. It starts with a TER1 diagonal step,
            ' drops to EarSize1 below point 2 and runs level. The curved shoulder and the stepped
            ' slope then bring it back up near the far end. Dh does not move the start here; it
            ' only chooses point 10's height.
            Case 2
                LineX(1) = x
                If Dh = 1 Then
                    LineY(1) = y
                Else
                    LineY(1) = y
                End If
                LineX(2) = LineX(1)
                LineY(2) = LineY(1) + Er
                LineX(3) = LineX(2) - TER1
                LineY(3) = LineY(2) - TER1
                LineX(4) = LineX(3)
                LineY(4) = LineY(2) - N_EarSize
                ' Point 5 is placed so that after the shoulder (Eary1) and two slope steps (ER2
                ' each), point 9 lands exactly B_Size inside the far end x − BoxWidthSize.
                LineX(5) = LineX(1) - (BoxWidthSize - (B_Size + Eary1 + ER2 * 2))
                LineY(5) = LineY(2) - N_EarSize
                LineX(6) = LineX(5) - Eary1
                LineY(6) = LineY(5) + Eary1
                LineX(7) = LineX(6) - ER2
                LineY(7) = LineY(2) - Eary2 * 2
                LineX(8) = LineX(7) - ER2
                LineY(8) = LineY(2) - Eary2
                LineX(9) = LineX(8)
                LineY(9) = LineY(2)
                LineX(10) = LineX(1) - BoxWidthSize
                If Dh = 1 Then
                    LineY(10) = LineY(9)
                Else
                    LineY(10) = LineY(1)
                End If
                ' Here the curve runs from 5 toward the upper right of 6. The start control is C2
                ' right of point 6, back toward point 5, at the ear's bottom height.
                EarX1 = LineX(6) + C2
                EarX2 = LineY(5)
                ' Point 11 repeats point 10 so that the shared final run 6 to 11 needs no change.
                LineX(11) = LineX(10) : LineY(11) = LineY(10)

            ' Case 3 runs left with the ear below. The stepped slope comes first, mirroring case 1
            ' downward. At the far end, point 7 stops TER1 short, point 8 drops to TER1 below
            ' point 2, and a 45° step rises to point 2's height at x − BoxWidthSize. With Dh 1,
            ' point 2 sits 2 × Er above y.
            Case 3
                LineX(1) = x
                If Dh = 1 Then
                    LineY(1) = y + Er
                Else
                    LineY(1) = y
                End If
                LineX(2) = x - B_Size
                LineY(2) = LineY(1) + Er
                LineX(3) = LineX(2)
                LineY(3) = LineY(2) - Eary2
                LineX(4) = LineX(3) - ER2
                LineY(4) = LineY(3) - Eary2
                LineX(5) = LineX(4) - ER2
                LineY(5) = LineY(2) - (N_EarSize - Eary1)
                LineX(6) = LineX(5) - Eary1
                LineY(6) = LineY(2) - N_EarSize
                LineX(7) = LineX(1) - (BoxWidthSize - TER1)
                LineY(7) = LineY(6)
                LineX(8) = LineX(7)
                LineY(8) = LineY(2) - TER1
                LineX(9) = LineX(1) - BoxWidthSize
                LineY(9) = LineY(2)
                LineX(10) = LineX(1) - BoxWidthSize
                LineY(10) = y
                LineX(11) = LineX(10) : LineY(11) = LineY(10)

                EarX1 = LineX(5) - C2
                EarX2 = LineY(6)
            ' Case 5 runs left. A_Size in from the start it drops EarSize1 below point 2 and runs
            ' level to 0.2 × EarSize1 short of the far end. It then slopes up to point 5, B_Size
            ' in from that end, and closes at point 2's height. Points 8 to 11 repeat point 7, so
            ' the shared runs still end there.
            Case 5
                LineX(1) = x
                LineY(1) = y
                LineX(2) = x - A_Size
                LineY(2) = LineY(1) + Er
                LineX(3) = LineX(2)
                LineY(3) = LineY(2) - N_EarSize
                LineX(4) = LineX(1) - (BoxWidthSize - N_EarSize * 0.2)
                LineY(4) = LineY(3)
                LineX(5) = LineX(1) - (BoxWidthSize - B_Size)
                LineY(5) = LineY(1) - N_EarSize * 0.2
                LineX(6) = LineX(5)
                LineY(6) = LineY(2)
                LineX(7) = LineX(1) - BoxWidthSize
                LineY(7) = LineY(2)
                LineX(8) = LineX(7) : LineY(8) = LineY(7)
                LineX(9) = LineX(7) : LineY(9) = LineY(7)
                LineX(10) = LineX(7) : LineY(10) = LineY(7)
                LineX(11) = LineX(7) : LineY(11) = LineY(7)
            ' Case 6 runs right. The 0.5 offsets on points 4 and 5 put a small diagonal before and
            ' after the level top. Dh 0 puts the far end at y and Dh 2 puts it Er below y.
            Case 6
                LineX(1) = x
                LineY(1) = y
                LineX(2) = x + B_Size
                LineY(2) = LineY(1) - Er
                LineX(3) = LineX(2)
                LineY(3) = LineY(2) + N_EarSize * 0.2
                LineX(4) = LineX(1) + N_EarSize * 0.2 + 0.5
                LineY(4) = LineY(3) + 0.5
                LineX(5) = LineX(1) + BoxWidthSize - A_Size
                LineY(5) = LineY(4) - 0.5
                LineX(6) = LineX(5)
                LineY(6) = LineY(4)
                LineX(7) = LineX(1) + BoxWidthSize
                If Dh = 0 Then
                    LineY(7) = LineY(1)
                ElseIf Dh = 2 Then
                    LineY(7) = LineY(1) - Er
                End If
                LineX(8) = LineX(7) : LineY(8) = LineY(7)
                LineX(9) = LineX(7) : LineY(9) = LineY(7)
                LineX(10) = LineX(7) : LineY(10) = LineY(7)
                LineX(11) = LineX(7) : LineY(11) = LineY(7)
        End Select

        ' Drawing is the same for every case: a straight run 1 to 5, one curve 5 to 6 toward the
        ' EarX1/EarX2 control, then a straight run 6 to 11. The cases differ only in where they
        ' place the points.
        LineGO1(LineX, LineY, 1, 5, 0)
        With crv.CreateSubPath(LineX(5), LineY(5))
            .AppendCurveSegment2(LineX(6), LineY(6), EarX1, EarX2, _
            LineX(6), LineY(6))
        End With

        LineGO1(LineX, LineY, 6, 11, 0)
        ' Only Kline entries 1 and 2 are written here, from points 2 and 9. Entries 3 and 4 in
        ' SeltaRia1 keep whatever an earlier call left there.
        SeltaRia1.Kline_X(1) = LineX(2)
        SeltaRia1.Kline_Y(1) = LineY(2)
        SeltaRia1.Kline_X(2) = LineX(9)
        SeltaRia1.Kline_Y(2) = LineY(9)

    End Sub
    ''' <summary>
    ''' Same ear shapes and sizes as BoxEarNew3, but every point is drawn with its coordinates
    ''' exchanged: LineY is passed as x and LineX as y. Cases 1 to 3 load y into LineX and x into
    ''' LineY, so they start at (x, y) and run along the y axis. Cases 0, 5 and 6 load x into LineX,
    ''' so their drawn start is (y, x).
    ''' </summary>
    Public Sub BoxEarNew4(ByVal x As Single, _
                        ByVal y As Single, _
                        ByVal EarSize1 As Single, _
                        ByVal BoxWidthSize As Single, _
                        ByVal A_Size As Single, _
                        ByVal B_Size As Single, _
                        ByVal LR As Short, ByVal Dh As Short)

        Dim LineX(12), LineY(12) As Single
        Dim C2 As Single
        Dim Eary2, Eary1, EarX1, EarX2, N_EarSize As Single
        Dim B_Size2 As Single '突出合適的距離(5/17)
        Dim Er, TER1 As Single '25mm以上抽升邊再加大 2009/3/21
        Dim ER2 As Single '加大的距離
        B_Size2 = B_Size * 2
        N_EarSize = EarSize1
        Eary2 = EarSize1 * 0.2

        Eary1 = Eary2 / 2 '25mm以上抽多一點的跟車布扣的中間的車法 2009/3/21
        ER2 = Eary2 * 0.6
        Er = B_Size / 2
        TER1 = (B_Size * 1.5)


        C2 = (Eary1) / (N_EarSize - Eary1) * (ER2 * 2)



        Select Case LR

            Case 0
                LineX(1) = x
                If Dh = 1 Then
                    LineY(1) = y - Er
                Else
                    LineY(1) = y
                End If

                LineX(2) = x + B_Size
                LineY(2) = y - Er
                LineX(3) = LineX(2)
                LineY(3) = LineY(2) + Eary2
                LineX(4) = LineX(3) + ER2
                LineY(4) = LineY(3) + Eary2
                LineX(5) = LineX(4) + ER2
                LineY(5) = LineY(2) + N_EarSize - Eary1
                LineX(6) = LineX(5) + Eary1
                LineY(6) = LineY(2) + N_EarSize
                LineX(7) = LineX(1) + BoxWidthSize - TER1 - B_Size2
                LineY(7) = LineY(6)
                LineX(8) = LineX(7)
                LineY(8) = LineY(4)
                LineX(9) = LineX(8) + B_Size2
                LineY(9) = LineY(3)
                LineX(10) = LineX(9)
                LineY(10) = LineY(2)
                LineX(11) = LineX(1) + BoxWidthSize
                LineY(11) = y
                EarX1 = LineX(5) + C2
                EarX2 = LineY(6)

            Case 1
                ' Case 1 as drawn: the edge runs down from (x, y) to (x, y − BoxWidthSize), and
                ' the ear stands out toward +x because the LineY offsets grow.
                LineX(1) = y
                If Dh = 1 Then
                    LineY(1) = x - Er
                Else
                    LineY(1) = x
                End If
                LineX(2) = y - B_Size
                LineY(2) = x - Er
                LineX(3) = LineX(2)
                LineY(3) = LineY(2) + Eary2
                LineX(4) = LineX(3) - ER2
                LineY(4) = LineY(3) + Eary2
                LineX(5) = LineX(4) - ER2
                LineY(5) = LineY(2) + N_EarSize - Eary1
                LineX(6) = LineX(5) - Eary1
                LineY(6) = LineY(2) + N_EarSize
                LineX(7) = LineX(1) - (BoxWidthSize - TER1 - B_Size2)
                LineY(7) = LineY(6)
                LineX(8) = LineX(7)
                LineY(8) = LineY(4)
                LineX(9) = LineX(8) - B_Size2
                LineY(9) = LineY(3)
                LineX(10) = LineX(9)
                LineY(10) = LineY(2)
                LineX(11) = LineX(1) - BoxWidthSize
                LineY(11) = x
                EarX1 = LineX(5) - C2
                EarX2 = LineY(6)

            Case 2
                ' Case 2 as drawn: the edge runs up from (x, y) and the ear stands out toward −x.
                ' With Dh 1 the start moves Er to the left.
                LineX(1) = y
                If Dh = 1 Then
                    LineY(1) = x - Er
                Else
                    LineY(1) = x
                End If
                LineX(2) = y + B_Size
                LineY(2) = x - Er
                LineX(3) = LineX(2)
                LineY(3) = LineY(2) - Eary2
                LineX(4) = LineX(3) + ER2
                LineY(4) = LineY(3) - Eary2
                LineX(5) = LineX(4) + ER2
                LineY(5) = LineY(2) - (N_EarSize - Eary1)
                LineX(6) = LineX(5) + Eary1
                LineY(6) = LineY(2) - N_EarSize
                LineX(7) = LineX(1) + (BoxWidthSize - TER1 - B_Size2)
                LineY(7) = LineY(6)
                LineX(8) = LineX(7)
                LineY(8) = LineY(4)
                LineX(9) = LineX(8) + B_Size2
                LineY(9) = LineY(3)
                LineX(10) = LineX(9)
                LineY(10) = LineY(2)
                LineX(11) = LineX(1) + BoxWidthSize
                LineY(11) = x
                EarX1 = LineX(5) + C2
                EarX2 = LineY(6)
            Case 3
                ' Case 3 as drawn: the edge runs down and the ear stands out toward −x. With Dh 1
                ' the start moves Er to the right.
                LineX(1) = y
                If Dh = 1 Then
                    LineY(1) = x + Er
                Else
                    LineY(1) = x
                End If
                LineX(2) = y - B_Size
                LineY(2) = x + Er
                LineX(3) = LineX(2)
                LineY(3) = LineY(2) - Eary2
                LineX(4) = LineX(3) - ER2
                LineY(4) = LineY(3) - Eary2
                LineX(5) = LineX(4) - ER2
                LineY(5) = LineY(2) - (N_EarSize - Eary1)
                LineX(6) = LineX(5) - Eary1
                LineY(6) = LineY(2) - N_EarSize
                LineX(7) = LineX(1) - (BoxWidthSize - TER1 - B_Size2)
                LineY(7) = LineY(6)
                LineX(8) = LineX(7)
                LineY(8) = LineY(4)
                LineX(9) = LineX(8) - B_Size2
                LineY(9) = LineY(3)
                LineX(10) = LineX(9)
                LineY(10) = LineY(2)
                LineX(11) = LineX(1) - BoxWidthSize
                LineY(11) = x
                EarX1 = LineX(5) - C2
                EarX2 = LineY(6)

            Case 5
                LineX(1) = x
                LineY(1) = y
                LineX(2) = x - A_Size
                LineY(2) = LineY(1) + Er
                LineX(3) = LineX(2)
                LineY(3) = LineY(2) - N_EarSize
                LineX(4) = LineX(1) - (BoxWidthSize - N_EarSize * 0.2)
                LineY(4) = LineY(3)
                LineX(5) = LineX(1) - (BoxWidthSize - B_Size)
                LineY(5) = LineY(1) - N_EarSize * 0.2
                LineX(6) = LineX(5)
                LineY(6) = LineY(2)
                LineX(7) = LineX(1) - BoxWidthSize
                LineY(7) = LineY(2)
                LineX(8) = LineX(7) : LineY(8) = LineY(7)
                LineX(9) = LineX(7) : LineY(9) = LineY(7)
                LineX(10) = LineX(7) : LineY(10) = LineY(7)
                LineX(11) = LineX(7) : LineY(11) = LineY(7)
                ' Cases 5 and 6 put the curve's start control on point 5 itself.
                EarX1 = LineX(5) : EarX2 = LineY(5)
            Case 6
                LineX(1) = x
                LineY(1) = y
                LineX(2) = x + B_Size
                LineY(2) = LineY(1) - Er
                LineX(3) = LineX(2)
                LineY(3) = LineY(2) + N_EarSize * 0.2
                LineX(4) = LineX(1) + N_EarSize * 0.2 + 0.5
                LineY(4) = LineY(3) + 0.5
                LineX(5) = LineX(1) + BoxWidthSize - A_Size
                LineY(5) = LineY(4) - 0.5
                LineX(6) = LineX(5)
                LineY(6) = LineY(4)
                LineX(7) = LineX(1) + BoxWidthSize
                If Dh = 0 Then
                    LineY(7) = LineY(1)
                ElseIf Dh = 2 Then
                    LineY(7) = LineY(1) - Er
                End If
                LineX(8) = LineX(7) : LineY(8) = LineY(7)
                LineX(9) = LineX(7) : LineY(9) = LineY(7)
                LineX(10) = LineX(7) : LineY(10) = LineY(7)
                LineX(11) = LineX(7) : LineY(11) = LineY(7)
                EarX1 = LineX(5) : EarX2 = LineY(5)
        End Select

        ' LineY goes where the x array goes, for the straight runs and for the curve alike, so
        ' every point computed above is drawn in exchanged coordinates.
        LineGO1(LineY, LineX, 1, 5, 0)
        With crv.CreateSubPath(LineY(5), LineX(5))
            .AppendCurveSegment2(LineY(6), LineX(6), EarX2, EarX1, _
            LineY(6), LineX(6))
        End With

        LineGO1(LineY, LineX, 6, 11, 0)
        ' Kline gets points 2 and 9 in drawn order, with LineY as x, matching the outline.
        SeltaRia1.Kline_X(1) = LineY(2)
        SeltaRia1.Kline_Y(1) = LineX(2)
        SeltaRia1.Kline_X(2) = LineY(9)
        SeltaRia1.Kline_Y(2) = LineX(9)
    End Sub
    ''' <summary>
    ''' A variant of BoxEarNew3's ear with points 1 to 10, Er = A_Size / 2 and a far step TER1 = 2.5
    ''' × B_Size, drawn with exchanged coordinates like BoxEarNew4. The first parameter is named y
    ''' and fills LineY, which is drawn as x. In every case the drawn start is therefore (first
    ''' argument, second argument), and the ear's length runs along drawn y.
    ''' </summary>
    Public Sub BoxEarNew5(ByVal y As Single, ByVal x As Single, ByVal EarSize1 As Single, ByVal BoxWidthSize As Single, _
 ByVal A_Size As Single, _
ByVal B_Size As Single, ByVal LR As Short, ByVal Dh As Short)
        Dim LineX(10), LineY(10) As Single
        Dim C2 As Single
        Dim Eary2, Eary1, EarX1, EarX2, N_EarSize As Single
        Dim ER2 As Single '加大的距離
        Dim Er, TER1 As Single
        N_EarSize = EarSize1
        Eary2 = EarSize1 * 0.2
        Eary1 = Eary2 / 2
        ER2 = Eary2 * 0.6
        ' Er comes from A_Size here, while BoxEarNew3 and BoxEarNew4 take it from B_Size.
        Er = A_Size / 2
        TER1 = B_Size * 2.5
        ' Same C2 as in BoxEarNew3: 0.24 × EarSize1 / 9.
        C2 = (Eary1) / (N_EarSize - Eary1) * (ER2 * 2)
        Select Case LR
            Case 0
                LineX(1) = x
                If Dh = 1 Then
                    LineY(1) = y - Er
                Else
                    LineY(1) = y
                End If

                LineX(2) = x + B_Size
                LineY(2) = y - Er
                LineX(3) = LineX(2)
                LineY(3) = LineY(2) + Eary2
                LineX(4) = LineX(3) + ER2
                LineY(4) = LineY(3) + Eary2
                LineX(5) = LineX(4) + ER2
                LineY(5) = LineY(2) + N_EarSize - Eary1
                LineX(6) = LineX(5) + Eary1
                LineY(6) = LineY(2) + N_EarSize
                ' Case 0's far end: the level top stops TER1 short of x + BoxWidthSize and drops
                ' to TER1 above point 2. A 45° TER1 step then reaches point 2's height at the far
                ' end (point 9), and the outline goes back to y (point 10). B_Size 2 gives a TER1
                ' of 5.
                LineX(7) = LineX(1) + BoxWidthSize - TER1
                LineY(7) = LineY(6)
                LineX(8) = LineX(7)
                LineY(8) = LineY(2) + TER1
                LineX(9) = LineX(1) + BoxWidthSize
                LineY(9) = LineY(2)
                LineX(10) = LineX(1) + BoxWidthSize
                LineY(10) = y
                EarX1 = LineX(5) + C2
                EarX2 = LineY(6)

            ' Case 1 mirrors BoxEarNew3's case 2 to the right, with the ear above. It starts with
            ' a TER1 step, runs a level top, then the shoulder curve and stepped slope end B_Size
            ' short of the far end. Dh 1 lowers the start by Er and point 2 by a further Er; Dh 2
            ' lowers only point 10.
            Case 1
                LineX(1) = x
                If Dh = 1 Then
                    LineY(1) = y - Er
                Else
                    LineY(1) = y
                End If
                LineX(2) = LineX(1)
                LineY(2) = LineY(1) - Er
                LineX(3) = LineX(2) + TER1
                LineY(3) = LineY(2) + TER1
                LineX(4) = LineX(3)
                LineY(4) = LineY(2) + N_EarSize
                LineX(5) = LineX(1) + BoxWidthSize - (B_Size + Eary1 + ER2 * 2)
                LineY(5) = LineY(2) + N_EarSize
                LineX(6) = LineX(5) + Eary1
                LineY(6) = LineY(5) - Eary1
                LineX(7) = LineX(6) + ER2
                LineY(7) = LineY(2) + Eary2 * 2
                LineX(8) = LineX(7) + ER2
                LineY(8) = LineY(2) + Eary2
                LineX(9) = LineX(8)
                LineY(9) = LineY(2)
                LineX(10) = LineX(1) + BoxWidthSize
                If Dh = 2 Then
                    LineY(10) = LineY(1) - Er
                Else
                    LineY(10) = LineY(1)
                End If
                ' The start control lies C2 left of point 6, back toward point 5, at the ear's
                ' full height.
                EarX1 = LineX(6) - C2
                EarX2 = LineY(5)
            Case 2
                LineX(1) = x
                If Dh = 1 Then
                    LineY(1) = y
                Else
                    LineY(1) = y
                End If
                LineX(2) = LineX(1)
                LineY(2) = LineY(1) + Er
                LineX(3) = LineX(2) - TER1
                LineY(3) = LineY(2) - TER1
                LineX(4) = LineX(3)
                LineY(4) = LineY(2) - N_EarSize
                LineX(5) = LineX(1) - (BoxWidthSize - (B_Size + Eary1 + ER2 * 2))
                LineY(5) = LineY(2) - N_EarSize
                LineX(6) = LineX(5) - Eary1
                LineY(6) = LineY(5) + Eary1
                LineX(7) = LineX(6) - ER2
                LineY(7) = LineY(2) - Eary2 * 2
                LineX(8) = LineX(7) - ER2
                LineY(8) = LineY(2) - Eary2
                LineX(9) = LineX(8)
                LineY(9) = LineY(2)
                LineX(10) = LineX(1) - BoxWidthSize
                If Dh = 1 Then
                    LineY(10) = LineY(9)
                Else
                    LineY(10) = LineY(1)
                End If
                EarX1 = LineX(6) + C2
                EarX2 = LineY(5)

            Case 3
                LineX(1) = x
                If Dh = 1 Then
                    LineY(1) = y - Er
                Else
                    LineY(1) = y
                End If
                LineX(2) = x - B_Size
                LineY(2) = LineY(1) + Er
                LineX(3) = LineX(2)
                LineY(3) = LineY(2) - Eary2
                LineX(4) = LineX(3) - ER2
                LineY(4) = LineY(3) - Eary2
                LineX(5) = LineX(4) - ER2
                LineY(5) = LineY(2) - (N_EarSize - Eary1)
                LineX(6) = LineX(5) - Eary1
                LineY(6) = LineY(2) - N_EarSize
                LineX(7) = LineX(1) - (BoxWidthSize - TER1)
                LineY(7) = LineY(6)
                LineX(8) = LineX(7)
                LineY(8) = LineY(2) - TER1
                LineX(9) = LineX(1) - BoxWidthSize
                LineY(9) = LineY(2)
                LineX(10) = LineX(1) - BoxWidthSize
                LineY(10) = y
                EarX1 = LineX(5) - C2
                EarX2 = LineY(6)
            Case 5
                LineX(1) = x
                LineY(1) = y
                LineX(2) = x - A_Size
                LineY(2) = LineY(1) + Er
                LineX(3) = LineX(2)
                LineY(3) = LineY(2) - N_EarSize
                LineX(4) = LineX(1) - (BoxWidthSize - N_EarSize * 0.2)
                LineY(4) = LineY(3)
                LineX(5) = LineX(1) - (BoxWidthSize - B_Size)
                LineY(5) = LineY(1) - N_EarSize * 0.2
                LineX(6) = LineX(5)
                LineY(6) = LineY(2)
                LineX(7) = LineX(1) - BoxWidthSize
                LineY(7) = LineY(2)
                LineX(8) = LineX(7) : LineY(8) = LineY(7)
                LineX(9) = LineX(7) : LineY(9) = LineY(7)
                LineX(10) = LineX(7) : LineY(10) = LineY(7)
                EarX1 = LineX(5) : EarX2 = LineY(5)
            Case 6
                LineX(1) = x
                LineY(1) = y
                LineX(2) = x + B_Size
                LineY(2) = LineY(1) - Er
                LineX(3) = LineX(2)
                LineY(3) = LineY(2) + N_EarSize * 0.2
                LineX(4) = LineX(1) + N_EarSize * 0.2 + 0.5
                LineY(4) = LineY(3) + 0.5
                LineX(5) = LineX(1) + BoxWidthSize - A_Size
                LineY(5) = LineY(4) - 0.5
                LineX(6) = LineX(5)
                LineY(6) = LineY(4)
                LineX(7) = LineX(1) + BoxWidthSize
                If Dh = 0 Then
                    LineY(7) = LineY(1)
                ElseIf Dh = 2 Then
                    LineY(7) = LineY(1) - Er
                End If
                LineX(8) = LineX(7) : LineY(8) = LineY(7)
                LineX(9) = LineX(7) : LineY(9) = LineY(7)
                LineX(10) = LineX(7) : LineY(10) = LineY(7)
                EarX1 = LineX(5) : EarX2 = LineY(5)
        End Select
        ' The arrays stop at index 10, so the last straight run is 6 to 10.
        LineGO1(LineY, LineX, 1, 5, 0)

        With crv.CreateSubPath(LineY(5), LineX(5))
            .AppendCurveSegment2(LineY(6), LineX(6), EarX2, EarX1, _
            LineY(6), LineX(6))
        End With

        LineGO1(LineY, LineX, 6, 10, 0)

        SeltaRia1.Kline_X(1) = LineX(2)
        SeltaRia1.Kline_Y(1) = LineY(2)
        SeltaRia1.Kline_X(2) = LineX(9)
        SeltaRia1.Kline_Y(2) = LineY(9)

    End Sub
    ''' <summary>
    ''' Draws a lid: a side H long, an insert InsertSize deep with two rounded far corners, the
    ''' return side w across, and two ticks B_Size long just inside the hinge. UD 0 builds toward +
    ''' and any other value toward −. Points are drawn with KLineY as x and KLineX as y, and the
    ''' parameters come as (y, x). The drawn start is therefore (first argument, second argument),
    ''' and H runs along drawn x.
    ''' </summary>
    Public Sub 標準上蓋(ByVal y As Single, ByVal x As Single, ByVal w As Single, ByVal H As Single, ByVal InsertSize As Single, ByVal Tw As Single, ByVal UD As Short)
        Dim KLineX(30), KLineY(30) As Single
        Dim T1 As Single
        Dim ss(12)

        ' T1 is two thirds of InsertSize cut down to one decimal: 15 gives 10, and 8 gives 5.3
        ' (5.333 × 10 = 53.33, and Int gives 53). It is the corner size, and the straight part of
        ' the insert side is InsertSize − T1.
        T1 = Int(InsertSize / 3 * 2 * 10) / 10
        Select Case UD
            Case 0
                KLineX(1) = x
                KLineY(1) = y
                KLineX(2) = KLineX(1)
                KLineY(2) = KLineY(1) + H
                KLineX(3) = KLineX(1)
                KLineY(3) = KLineY(2) + (InsertSize - T1)
                KLineX(4) = KLineX(3) + T1
                KLineY(4) = KLineY(3) + T1
                ' Point 5 is w − T1 from point 3, so after the second T1 corner point 6 lies w
                ' across from the start.
                KLineX(5) = KLineX(3) + (w - T1)
                KLineY(5) = KLineY(4)
                KLineX(6) = KLineX(5) + T1
                KLineY(6) = KLineY(5) - T1
                KLineX(7) = KLineX(6)
                KLineY(7) = KLineY(2)
                KLineX(8) = KLineX(6)
                KLineY(8) = KLineY(1)

                KLineX(11) = KLineX(2)
                KLineY(11) = KLineY(2)
                ' The ticks start 0.8 in from each end of the hinge (points 2 and 7) and run
                ' SeltaRia1.B_Size back toward the start; that size comes from the shared state,
                ' not from a parameter.
                KLineX(12) = KLineX(11) + 0.8
                KLineY(12) = KLineY(11)
                KLineX(13) = KLineX(12)
                KLineY(13) = KLineY(12) - SeltaRia1.B_Size
                KLineX(14) = KLineX(7)
                KLineY(14) = KLineY(7)
                KLineX(15) = KLineX(14) - 0.8
                KLineY(15) = KLineY(14)
                KLineX(16) = KLineX(15)
                KLineY(16) = KLineY(12) - SeltaRia1.B_Size

                ' Points 9 and 10 sit 0.1 short of the hinge at the ticks' x, and they become the
                ' crease ends when there is no tongue slot.
                KLineX(9) = KLineX(12)
                KLineY(9) = KLineY(11) - 0.1
                KLineX(10) = KLineX(15)
                KLineY(10) = KLineY(9)

                LineGO1(KLineY, KLineX, 1, 3, 0)
                ' Rounded corner from 3 to 4: the start control is the square corner (point 3
                ' moved T1 forward) and the end control is point 4. The curve leaves along the
                ' side and arrives along the insert's edge.
                With crv.CreateSubPath(KLineY(3), KLineX(3))
                    .AppendCurveSegment2(KLineY(4), KLineX(4), KLineY(3) + T1, KLineX(3), _
                     KLineY(4), KLineX(4))
                End With
                LineGO1(KLineY, KLineX, 4, 5, 0)
                With crv.CreateSubPath(KLineY(5), KLineX(5))
                    .AppendCurveSegment2(KLineY(6), KLineX(6), KLineY(5), KLineX(5) + T1, _
                    KLineY(6), KLineX(6))
                End With
                LineGO1(KLineY, KLineX, 6, 8, 0)
                LineGO1(KLineY, KLineX, 11, 13, 0)
                LineGO1(KLineY, KLineX, 14, 16, 0)
                ' With Tw 0 the crease is a single run between points 9 and 10.
                If Tw = 0 Then
                    SeltaRia1.Kline_X(1) = KLineX(9)
                    SeltaRia1.Kline_Y(1) = KLineY(9)
                    SeltaRia1.Kline_X(2) = KLineX(10)
                    SeltaRia1.Kline_Y(2) = KLineY(10)
                Else
                    ' ToungLineHolu1 fills Kline 1 to 4 itself, and the four assignments after it
                    ' replace them, so they must stay after the call. Kline 2 and 4 lie (SW − 1.6
                    ' − Tw) / 2 in from a tick, where 1.6 is the two 0.8 insets, which puts them
                    ' on the slot's edge. With SW 50 and Tw 20 that is 14.2, and the tick at x +
                    ' 0.8 gives an edge at x + 15.
                    ToungLineHolu1(KLineX(2), KLineY(2), SeltaRia1.SW, Tw, "up")
                    SeltaRia1.Kline_X(1) = KLineX(13)
                    SeltaRia1.Kline_Y(1) = KLineY(13)
                    SeltaRia1.Kline_X(2) = KLineX(13) + (SeltaRia1.SW - 1.6 - Tw) / 2
                    SeltaRia1.Kline_Y(2) = KLineY(13)
                    SeltaRia1.Kline_X(3) = KLineX(16)
                    SeltaRia1.Kline_Y(3) = KLineY(16)
                    SeltaRia1.Kline_X(4) = SeltaRia1.Kline_X(3) - (SeltaRia1.SW - 1.6 - Tw) / 2
                    SeltaRia1.Kline_Y(4) = SeltaRia1.Kline_Y(3)
                End If


            ' Case Else mirrors case 0 toward −: every offset changes sign. Point 5 is placed w −
            ' 2·T1 from point 4, so point 6 still ends w from the start.
            Case Else

                KLineX(1) = x
                KLineY(1) = y
                KLineX(2) = KLineX(1)
                KLineY(2) = KLineY(1) - H
                KLineX(3) = KLineX(1)
                KLineY(3) = KLineY(2) - (InsertSize - T1)
                KLineX(4) = KLineX(3) - T1
                KLineY(4) = KLineY(3) - T1
                KLineX(5) = KLineX(4) - (w - T1 - T1)
                KLineY(5) = KLineY(4)
                KLineX(6) = KLineX(5) - T1
                KLineY(6) = KLineY(3)
                KLineX(7) = KLineX(6)
                KLineY(7) = KLineY(2)
                KLineX(8) = KLineX(6)
                KLineY(8) = KLineY(1)

                KLineX(11) = KLineX(2)
                KLineY(11) = KLineY(2)
                KLineX(12) = KLineX(11) - 0.8
                KLineY(12) = KLineY(11)
                KLineX(13) = KLineX(12)
                KLineY(13) = KLineY(12) + SeltaRia1.B_Size
                KLineX(14) = KLineX(7)
                KLineY(14) = KLineY(7)
                KLineX(15) = KLineX(14) + 0.8
                KLineY(15) = KLineY(14)
                KLineX(16) = KLineX(15)
                KLineY(16) = KLineY(12) + SeltaRia1.B_Size

                KLineX(9) = KLineX(12)
                KLineY(9) = KLineY(11) + 0.1
                KLineX(10) = KLineX(15)
                KLineY(10) = KLineY(9)


                LineGO1(KLineY, KLineX, 1, 3, 0)
                With crv.CreateSubPath(KLineY(3), KLineX(3))
                    .AppendCurveSegment2(KLineY(4), KLineX(4), KLineY(3) - T1, KLineX(3), _
                     KLineY(4), KLineX(4))
                End With
                LineGO1(KLineY, KLineX, 4, 5, 0)
                With crv.CreateSubPath(KLineY(5), KLineX(5))
                    .AppendCurveSegment2(KLineY(6), KLineX(6), KLineY(5), KLineX(5) - T1, _
                    KLineY(6), KLineX(6))
                End With
                LineGO1(KLineY, KLineX, 6, 8, 0)
                LineGO1(KLineY, KLineX, 11, 13, 0)
                LineGO1(KLineY, KLineX, 14, 16, 0)
                If Tw = 0 Then
                    SeltaRia1.Kline_X(1) = KLineX(9)
                    SeltaRia1.Kline_Y(1) = KLineY(9)
                    SeltaRia1.Kline_X(2) = KLineX(10)
                    SeltaRia1.Kline_Y(2) = KLineY(10)
                Else
                    ' In this direction Kline 2 and 4 are measured back toward the start, matching
                    ' the slot drawn "down".
                    ToungLineHolu1(KLineX(2), KLineY(2), SeltaRia1.SW, Tw, "down")
                    SeltaRia1.Kline_X(1) = KLineX(13)
                    SeltaRia1.Kline_Y(1) = KLineY(13)
                    SeltaRia1.Kline_X(2) = KLineX(13) - (SeltaRia1.SW - 1.6 - Tw) / 2
                    SeltaRia1.Kline_Y(2) = KLineY(13)
                    SeltaRia1.Kline_X(3) = KLineX(16)
                    SeltaRia1.Kline_Y(3) = KLineY(16)
                    SeltaRia1.Kline_X(4) = SeltaRia1.Kline_X(3) + (SeltaRia1.SW - 1.6 - Tw) / 2
                    SeltaRia1.Kline_Y(4) = SeltaRia1.Kline_Y(3)
                End If
        End Select

    End Sub
    ''' <summary>
    ''' The arc of 標準圓弧 named by its corner: "左上" rises then turns right, "右上" turns right then
    ''' falls, "右下" falls then turns left, "左下" turns left then rises (LeftRadianNew's RL 0 to 3).
    ''' </summary>
    Public Sub 標準弧度(ByVal X As Single, ByVal Y As Single, ByVal R As Single, ByVal ContralSiez As Single, ByVal Corner As String, ByVal Direction As Short)
        ' A Corner not in the list makes Array.IndexOf return −1, which goes on to LeftRadianNew
        ' as RL. ContralSiez is passed through as its fourth argument.
        LeftRadianNew(X, Y, R, ContralSiez, Array.IndexOf({"左上", "右上", "右下", "左下"}, Corner), Direction)
    End Sub
    ''' <summary>
    ''' A square tab W wide and H high from (X, Y), appended to crv: on a level edge running right,
    ''' upward for UpDn 1 and downward for 0; on an upright edge, running up with the tab to the left
    ''' for UpDn 2, running down with the tab to the right for 3.
    ''' </summary>
    Public Sub 左右方形舌扣(ByVal X As Single, ByVal Y As Single, ByVal W As Single, ByVal H As Single, ByVal UpDn As Integer)
        Dim LineX(5), LineY(5) As Single
        ' D is +1 for UpDn 1 and 3 and −1 otherwise, so values outside 0 to 3 draw like 0 (below
        ' 2) or like 2 (2 and above): 4 acts as 2.
        Dim D As Single = If(UpDn = 1 Or UpDn = 3, 1, -1)
        LineX(1) = X : LineY(1) = Y
        If UpDn >= 2 Then
            ' Upright example, UpDn 2, W 10, H 5 from (0, 0): the points are (0, 0), (−5, 0), (−5,
            ' 10), (0, 10).
            LineX(2) = X + H * D : LineY(2) = Y
            LineX(3) = LineX(2) : LineY(3) = Y - W * D
            LineX(4) = X : LineY(4) = LineY(3)
        Else
            ' Level example, UpDn 0, W 10, H 5 from (0, 0): the points are (0, 0), (0, −5), (10,
            ' −5), (10, 0).
            LineX(2) = X : LineY(2) = Y + H * D
            LineX(3) = X + W : LineY(3) = LineY(2)
            LineX(4) = X + W : LineY(4) = Y
        End If
        LineGO1(LineX, LineY, 1, 4, 0)
    End Sub
    ''' <summary>
    ''' The slot that takes a tongue Tw wide: a cut centred on the edge SW long from (X, Y), its
    ''' ends turned 0.1 toward the lid ("up": the edge runs right and the lid lies above it;
    ''' "down": it runs left and the lid lies below). Appended to crv; the creases of the edge on
    ''' either side of the slot go to Kline 1 and 2, 3 and 4.
    ''' </summary>
    Public Sub ToungLineHolu1(ByVal X As Single, ByVal Y As Single, ByVal SW As Single, ByVal Tw As Single, ByVal UpDn As String)
        Dim LineX(5), LineY(5) As Single
        ' Any UpDn other than "down" takes the "up" direction.
        Dim D As Single = If(UpDn = "down", -1, 1)
        ' Example for "up", SW 50, Tw 20 from (0, 0): the points are (15, 0.1), (15, 0), (35, 0),
        ' (35, 0.1), and Kline 1 to 4 become x 0, 15, 35 and 50 at y 0. For "down" the same
        ' distances run toward −x and the ticks turn to −0.1.
        LineX(1) = X + (SW - Tw) / 2 * D : LineY(1) = Y + 0.1 * D
        LineX(2) = LineX(1) : LineY(2) = Y
        LineX(3) = LineX(1) + Tw * D : LineY(3) = Y
        LineX(4) = LineX(3) : LineY(4) = LineY(1)
        LineGO1(LineX, LineY, 1, 4, 0)
        ' Every call overwrites Kline 1 to 4, so a caller that needs other values, such as 標準上蓋,
        ' must set them after this call.
        SeltaRia1.Kline_X(1) = X : SeltaRia1.Kline_Y(1) = Y
        SeltaRia1.Kline_X(2) = LineX(1) : SeltaRia1.Kline_Y(2) = Y
        SeltaRia1.Kline_X(3) = LineX(3) : SeltaRia1.Kline_Y(3) = Y
        SeltaRia1.Kline_X(4) = X + SW * D : SeltaRia1.Kline_Y(4) = Y
    End Sub
    ''' <summary>
    ''' The tuck lid of 標準上蓋 drawn upright: from (x, y) a side H high, the insert InsertSize deep
    ''' and w wide with its far corners rounded, back down at x + w; UD 0 builds upward, any other
    ''' value downward and to the left. The insert's crease between the ticks' ends (or, with a
    ''' tongue slot Tw wide, the two creases beside the slot) goes to KX and KY, 1 and 2 (and 3 and
    ''' 4); the hinge at y is the caller's. crv is returned.
    ''' </summary>
    Public Function UP_lid1(ByVal x As Single, ByVal y As Single, ByVal w As Single, ByVal H As Single, ByVal InsertSize As Single, ByVal Tw As Single, ByVal UD As Short, ByVal KX() As Single, ByVal KY() As Single) As Object
        Dim LineX(20), LineY(20) As Single
        ' Same T1 rounding as 標準上蓋: two thirds of InsertSize, cut down to one decimal.
        Dim T1 As Single = Int(InsertSize / 3 * 2 * 10) / 10
        ' D flips every offset. Unlike 標準上蓋, these points are drawn exactly as stored, not
        ' exchanged.
        Dim D As Single = If(UD = 0, 1, -1)
        LineX(1) = x : LineY(1) = y
        LineX(2) = x : LineY(2) = y + H * D
        LineX(3) = x : LineY(3) = LineY(2) + (InsertSize - T1) * D
        LineX(4) = x + T1 * D : LineY(4) = LineY(3) + T1 * D
        ' With w 50 and InsertSize 15 (T1 10), building upward from x, the straight insert edge
        ' runs from x + 10 to x + 40 and the return side stands at x + 50.
        LineX(5) = x + (w - T1) * D : LineY(5) = LineY(4)
        LineX(6) = x + w * D : LineY(6) = LineY(3)
        LineX(7) = LineX(6) : LineY(7) = LineY(2)
        LineX(8) = LineX(6) : LineY(8) = y
        ' The ticks sit 0.8 inside each end of the hinge and run B_Size back toward the box.
        LineX(11) = LineX(2) : LineY(11) = LineY(2)
        LineX(12) = x + 0.8 * D : LineY(12) = LineY(2)
        LineX(13) = LineX(12) : LineY(13) = LineY(2) - SeltaRia1.B_Size * D
        LineX(14) = LineX(7) : LineY(14) = LineY(7)
        LineX(15) = LineX(7) - 0.8 * D : LineY(15) = LineY(7)
        LineX(16) = LineX(15) : LineY(16) = LineY(13)
        LineGO1(LineX, LineY, 1, 3, 0)
        ' Each corner curve takes the square corner as its start control (x of point 3 with y of
        ' point 4, then x of point 6 with y of point 5) and its end point as its end control.
        crv.CreateSubPath(LineX(3), LineY(3)).AppendCurveSegment2(LineX(4), LineY(4), LineX(3), LineY(4), LineX(4), LineY(4))
        LineGO1(LineX, LineY, 4, 5, 0)
        crv.CreateSubPath(LineX(5), LineY(5)).AppendCurveSegment2(LineX(6), LineY(6), LineX(6), LineY(5), LineX(6), LineY(6))
        LineGO1(LineX, LineY, 6, 8, 0)
        LineGO1(LineX, LineY, 11, 13, 0)
        LineGO1(LineX, LineY, 14, 16, 0)
        ' KX and KY are arrays, so even when passed ByVal their elements are the caller's, and
        ' these writes reach the caller. They need index 2 when Tw is 0 and index 4 otherwise.
        If Tw = 0 Then
            KX(1) = LineX(13) : KY(1) = LineY(13)
            KX(2) = LineX(16) : KY(2) = LineY(16)
        Else
            ' ToungLineHolu1 gets w as the edge length and writes SeltaRia1.Kline 1 to 4. Those
            ' slots are separate from KX and KY, and they keep the slot values after this function
            ' returns.
            ToungLineHolu1(x, LineY(2), w, Tw, If(D > 0, "up", "down"))
            KX(1) = LineX(13) : KY(1) = LineY(13)
            ' (w − 1.6 − Tw) / 2 from the tick lands on the slot edge. Building upward with w 50
            ' and Tw 20, the tick is at x + 0.8 and KX(2) is at x + 15, where ToungLineHolu1 puts
            ' the slot's first end.
            KX(2) = LineX(13) + (w - 1.6 - Tw) / 2 * D : KY(2) = LineY(13)
            KX(3) = LineX(16) : KY(3) = LineY(16)
            KX(4) = LineX(16) - (w - 1.6 - Tw) / 2 * D : KY(4) = LineY(16)
        End If
        ' The crv the segments were appended to is returned as Object.
        Return crv
    End Function
    ''' <summary>
    ''' Half of a butterfly hang hole round (X, Y): a wing W wide and H high, upward for UpDn 0 and
    ''' downward for 1, appended to crv.
    ''' </summary>
    Public Sub Butterfly(ByVal X As Single, ByVal Y As Single, ByVal W As Single, ByVal H As Single, ByVal UpDn As Integer)
        ' D is +1 for UpDn 0 and −1 for any other value.
        Dim D As Single = If(UpDn = 0, 1, -1)
        ' Example with W 12, H 3, UpDn 0 and centre (0, 0): the path starts at (−6, 0) and curves
        ' up to the apex (0, 3), arriving level. It then curves down to (6, 0), and a straight
        ' line returns along the base. The controls of both curves sit at the wing's full height.
        With crv.CreateSubPath(X - W / 2, Y)
            .AppendCurveSegment2(X, Y + H * D, X - W / 2, Y + H * D, X - W / 4, Y + H * D)
            .AppendCurveSegment2(X + W / 2, Y, X + W / 4, Y + H * D, X + W / 2, Y + H * D)
            .AppendLineSegment(X - W / 2, Y)
        End With
    End Sub
    ''' <summary>
    ''' The hanger above a box panel W wide at (X, Y): a wall H high, then the hang panel H high and
    ''' B_Size narrower on each side, which folds down onto the wall; the butterfly hole is cut in
    ''' the middle of both. The creases at its base and at the fold go to Kline 1 and 2, 3 and 4.
    ''' </summary>
    Public Sub HangPart(ByVal X As Single, ByVal Y As Single, ByVal W As Single, ByVal H As Single, ByVal B_Size As Single)
        Dim LineX(10), LineY(10) As Single
        LineX(1) = X : LineY(1) = Y
        ' Example with W 60, H 20, B_Size 5 from (0, 0): up to (0, 20), in to (5, 20), up to (5,
        ' 40), across to (55, 40), down to (55, 20), out to (60, 20), down to (60, 0).
        LineX(2) = X : LineY(2) = Y + H
        LineX(3) = X + B_Size : LineY(3) = LineY(2)
        LineX(4) = LineX(3) : LineY(4) = Y + H * 2
        LineX(5) = X + W - B_Size : LineY(5) = LineY(4)
        LineX(6) = LineX(5) : LineY(6) = LineY(2)
        LineX(7) = X + W : LineY(7) = LineY(2)
        LineX(8) = X + W : LineY(8) = Y
        LineGO1(LineX, LineY, 1, 8, 0)
        ' One hole is centred at Y + H/2 on the wall and another at Y + 1.5H on the panel. Each
        ' hole is an upper wing with its base H/10 above the centre and a lower wing H/10 below
        ' it, both W/3 wide and H/4 tall. With H 20 and W 60, each hole spans centre − 7 to centre
        ' + 7 and is 20 wide.
        For Each Middle As Single In {H / 2, H * 1.5}
            Butterfly(X + W / 2, Y + Middle + H / 10, W / 3, H / 4, 0)
            Butterfly(X + W / 2, Y + Middle - H / 10, W / 3, H / 4, 1)
        Next
        SeltaRia1.Kline_X(1) = X : SeltaRia1.Kline_Y(1) = Y
        SeltaRia1.Kline_X(2) = X + W : SeltaRia1.Kline_Y(2) = Y
        SeltaRia1.Kline_X(3) = LineX(3) : SeltaRia1.Kline_Y(3) = LineY(3)
        SeltaRia1.Kline_X(4) = LineX(6) : SeltaRia1.Kline_Y(4) = LineY(6)
    End Sub
    ''' <summary>
    ''' The handle wall of the one-piece handle box II, standing on the half-lid's fold at (X, Y): SL
    ''' wide to the right, SW / 2 high (upward for UD 1, downward for 0). Its hand hole, 10 wide but
    ''' at most two thirds of SL and half the wall high, is cut on three sides with its base on the
    ''' fold, where the caller's crease leaves its gap: that piece stays with the lid as the wall
    ''' stands up. The fold left of the hole goes to Kline 1 and 2.
    ''' </summary>
    Public Sub 一體成型手提盒上蓋型2(ByVal X As Single, ByVal Y As Single, ByVal A_Size As Single, ByVal LR As Integer, ByVal UD As Integer)
        Dim LineX(10), LineY(10) As Single
        ' D is −1 for UD 0 and +1 otherwise. The wall height is half of the shared SeltaRia1.SW,
        ' not a parameter.
        Dim D As Single = If(UD = 0, -1, 1), H As Single = SeltaRia1.SW / 2
        ' The hole width is 10, or two thirds of SL when that is smaller. SL 12 gives 8, centred
        ' from X + 2 to X + 10; SL 30 gives 10, from X + 10 to X + 20.
        Dim W As Single = Math.Min(10, SeltaRia1.SL * 2 / 3)
        LineX(0) = X : LineY(0) = Y
        LineX(1) = X : LineY(1) = Y + H * D
        LineX(2) = X + SeltaRia1.SL : LineY(2) = LineY(1)
        LineX(3) = LineX(2) : LineY(3) = Y
        LineX(5) = X + (SeltaRia1.SL - W) / 2 : LineY(5) = Y
        LineX(6) = LineX(5) : LineY(6) = Y + H / 2 * D
        LineX(7) = LineX(5) + W : LineY(7) = LineY(6)
        LineX(8) = LineX(7) : LineY(8) = Y
        LineGO1(LineX, LineY, 0, 3, 0)
        LineGO1(LineX, LineY, 5, 8, 0)
        SeltaRia1.Kline_X(1) = X : SeltaRia1.Kline_Y(1) = Y
        SeltaRia1.Kline_X(2) = LineX(5) : SeltaRia1.Kline_Y(2) = Y
    End Sub
    ''' <summary>
    ''' The handle wall of the one-piece handle box, standing on the half-lid's fold at (X, Y): SL
    ''' wide to the right, lens high (upward for UD 1, downward for 0), with a hand hole E_X wide and
    ''' half the wall high in its middle. The fold goes to Kline 1 and 2; E_X is left as it is.
    ''' </summary>
    Public Function handBoxupr(ByVal X As Single, ByVal Y As Single, ByVal UD As Integer, ByVal lens As Single, ByVal LR As Integer, ByRef E_X As Single) As Object
        Dim LineX(10), LineY(10) As Single
        Dim D As Single = If(UD = 0, -1, 1)
        LineX(1) = X : LineY(1) = Y
        LineX(2) = X : LineY(2) = Y + lens * D
        LineX(3) = X + SeltaRia1.SL : LineY(3) = LineY(2)
        LineX(4) = LineX(3) : LineY(4) = Y
        ' After the outline, 插孔 gets the hole band: centred across SL, E_X wide, with lens/2 as
        ' its height. The y it is given is lens/4 out from the fold when building upward and
        ' 3·lens/4 out when building downward. With lens 20 that is Y + 5 upward and Y − 15
        ' downward; either way y and y + lens/2 are the wall's two quarter lines.
        LineGO1(LineX, LineY, 1, 4, 0)
        插孔(X + (SeltaRia1.SL - E_X) / 2, Y + lens * If(D > 0, 1, 3) / 4 * D, E_X, lens / 2, 0)
        SeltaRia1.Kline_X(1) = X : SeltaRia1.Kline_Y(1) = Y
        SeltaRia1.Kline_X(2) = LineX(4) : SeltaRia1.Kline_Y(2) = Y
        Return crv
    End Function
    ''' <summary>
    ''' The dust flap of the handle box: BoxEarNew1's ear EarSize high on a side W wide at (X, Y).
    ''' </summary>
    Public Function handBoxEar(ByVal X As Single, ByVal Y As Single, ByVal EarSize As Single, ByVal W As Single, ByVal A_Size As Single) As Object
        ' The ear comes from BoxEarNew1 with LR 0, Dh 0 and the shared SeltaRia1.B_Size. Whatever
        ' that routine leaves in the Kline slots stays there for the caller.
        BoxEarNew1(X, Y, EarSize, W, A_Size, SeltaRia1.B_Size, 0, 0)
        Return crv
    End Function
    ''' <summary>
    ''' The bleed round a handle-box ear: earsize wide from (X, Y), to the right for LR 0 and to the
    ''' left otherwise, SW high, filled as the other bleed areas.
    ''' </summary>
    Public Sub HandboxLRearOutLine(ByVal X As Single, ByVal Y As Single, ByVal earsize As Single, ByVal LR As Integer)
        Dim D As Single = If(LR = 0, 1, -1)
        ' CreateRectangleB is passed the corners (X, Y) and (X + (earsize + 0.5)·D, Y + SW). An
        ' earsize of 15 to the left spans X − 15.5 to X.
        CreateRectangleB(X, Y, X + (earsize + 0.5) * D, Y + SeltaRia1.SW, 10, 10, 0, 0)
    End Sub
End Module
