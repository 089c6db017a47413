''' <summary>
''' Holds the shared state of a CorelDRAW automation session and computes outline geometry for parts
''' of a box layout. Public fields carry the late-bound COM objects (document, page, layer and
''' others), the box measures SL, SW, SH, SH2 and SR, and the widths and CMYK values for knife lines
''' and for crease-template lines. UpEar, RightEar and FourSmallEar read SH and SW, fill point
''' arrays from a start coordinate and an orientation code, and pass index ranges of those arrays to
''' LineGO1 or LineGO, or append curves to subpaths of crv. FourSmallEar also overwrites SH2, so any
''' later reader of SH2 sees the value from its most recent call.
''' </summary>
Module SeltaRia1
    Public Const DsLeft As Integer = 0
    Public Const dsRight As Integer = 1
    Public Const dsLeftUp As Integer = 0
    Public Const dsRightUp As Integer = 2
    Public Const dsRightDown As Integer = 2
    Public Const dsLeftDown As Integer = 3
    ''' <summary>
    ''' The dst_ codes number the four corners clockwise from left-up as 0 to 3; FourSmallEar's
    ''' Bearing uses its own order instead: 0 right-up, 1 left-up, 2 right-down, anything else
    ''' left-down.
    ''' </summary>
    Public Const dst_LeftUp As Integer = 0
    Public Const dst_RightUp As Integer = 1
    Public Const dst_RightDown As Integer = 2
    Public Const dst_LeftDown As Integer = 3
    Public Const SeltaRiaUp As Integer = 0
    Public Const SeltaRiaDown As Integer = 1
    Public EarX1, EarY1, EarX2, EarY2 As Single
    Public AgreeFlag As Boolean
    Public SoftFunction As Short
    Public LanguageID As String
    Public BlanceTime As Integer
    Public Corelvision As String
    Public Corelshell As Object
    ''' <summary>
    ''' SH sets the ear width in both UpEar and RightEar, SW sets RightEar's length and caps
    ''' FourSmallEar's width, and SH2 is rewritten by FourSmallEar as BoxHeight minus twice the ply.
    ''' </summary>
    Public SL, SW, SH, SH2, SR As Single
    Public CorelColor As Color
    '筆刀使用筆宽
    Public KnifeWidth As Single
    '刀版線的顏色
    Public KnifeC, KnifeM, KnifeY, KnifeK As Integer
    '刀版線在壓線模板畫出黑色線寬
    Public KlineWidth As Single
    '壓線模板裏的顔色
    Public KlineC, KlineM, KlineY, KlineK As Integer
    Public forCorelVer As Integer
    Public SoftTitle As String
    Public doc1 As Object
    Public s1 As Object
    Public Pg As Object
    Public Layer As Object
    Public collPages As Object
    Public col As Object
    Public A_Size As Single
    Public B_Size As Single
    ''' <summary>
    ''' Each array holds 21 entries, indices 0 through 20.
    ''' </summary>
    Public Kline_X(20) As Single
    Public Kline_Y(20) As Single
    Public CorelVer As String = "CorelDRAW.Application.12"
    '全螢幕預覽
    Public Sub 全螢幕預覽()
        ' Fitting the view to the page before switching to full screen makes the full-screen
        ' window open on the whole page.
        DRAW.ActiveWindow.ActiveView.ToFitPage()
        DRAW.ActiveWindow.FullScreen = True
    End Sub
    '畫上耳座標
    Public Function UpEar(ByVal x As Single, ByVal y As Single, ByVal RL As Integer, ByVal Ply As Single, ByVal Smallpiz As Single)
        ' Draws one upper ear beside (x, y). RL 0 builds it toward decreasing x and RL 1 toward
        ' increasing x, differing only in the sign of the x offsets; any other RL draws nothing.
        ' The ear spans a square of side upeaw = SH - 3*Ply, and Smallpiz is how far each rounded
        ' corner cuts into it, so the shape holds only while upeaw exceeds Smallpiz.
        Dim Shapes(10) As Object
        Dim pts(30) As Single, ptt(30) As Single
        '上耳寬
        Dim upeaw As Single = SH - Ply * 3
        pts(3) = x : ptt(3) = y
        Select Case RL
            ' Example with SH 20, Ply 1 and Smallpiz 2: upeaw is 17, the first curve runs from (x,
            ' y) to (x-17, y+15), the straight edge from (x, y+17) to (x-15, y+17), and the second
            ' curve from (x-15, y+17) to (x-17, y+15).
            Case 0 '左上耳
                Dim dx2 As Single = pts(3)
                Dim dy2 As Single = ptt(3)
                Dim dx1 As Single = pts(3) - upeaw
                Dim dy1 As Single = ptt(3)
                Dim dx3 As Single = pts(3) - upeaw
                Dim dy3 As Single = ptt(3) + upeaw - Smallpiz
                ' AppendCurveSegment2 ends at (dx3, dy3) with its first control point at (dx1,
                ' dy1), the square's corner, and its second control point on the end point itself,
                ' so the curve bows toward that corner.
                With crv.CreateSubPath(dx2, dy2)
                    .AppendCurveSegment2(dx3, dy3, dx1, dy1, dx3, dy3)
                End With
                pts(1) = pts(3) : ptt(1) = ptt(3) + upeaw
                pts(2) = (pts(3) - (upeaw - Smallpiz)) : ptt(2) = (ptt(3) + upeaw)
                ' Entries 1 and 2 carry the straight edge between the two curves, from the ear's
                ' far side inward to where the second rounded corner begins.
                LineGO1(pts, ptt, 1, 2, 0)
                dx2 = pts(3) - (upeaw - Smallpiz)
                dy2 = ptt(3) + upeaw
                dx1 = pts(3) - upeaw
                dy1 = ptt(3) + upeaw
                dx3 = pts(3) - upeaw
                dy3 = ptt(3) + upeaw - Smallpiz
                ' The second curve reuses the same control layout at the opposite corner (x-upeaw,
                ' y+upeaw).
                With crv.CreateSubPath(dx2, dy2)
                    .AppendCurveSegment2(dx3, dy3, dx1, dy1, dx3, dy3)
                End With
                pts(4) = pts(3) : ptt(4) = ptt(3) + upeaw
            Case 1 '右上耳
                Dim dx2 As Single = pts(3)
                Dim dy2 As Single = ptt(3)
                Dim dx1 As Single = pts(3) + upeaw
                Dim dy1 As Single = ptt(3)
                Dim dx3 As Single = pts(3) + upeaw
                Dim dy3 As Single = ptt(3) + upeaw - Smallpiz
                With crv.CreateSubPath(dx2, dy2)
                    .AppendCurveSegment2(dx3, dy3, dx1, dy1, dx3, dy3)
                End With
                pts(1) = pts(3) : ptt(1) = ptt(3) + upeaw
                pts(2) = (pts(3) + (upeaw - Smallpiz)) : ptt(2) = (ptt(3) + upeaw)
                LineGO1(pts, ptt, 1, 2, 0)
                dx2 = pts(3) + (upeaw - Smallpiz)
                dy2 = ptt(3) + upeaw
                dx1 = pts(3) + upeaw
                dy1 = ptt(3) + upeaw
                dx3 = pts(3) + upeaw
                dy3 = ptt(3) + upeaw - Smallpiz
                With crv.CreateSubPath(dx2, dy2)
                    .AppendCurveSegment2(dx3, dy3, dx1, dy1, dx3, dy3)
                End With
                pts(4) = pts(3) : ptt(4) = ptt(3) + upeaw
        End Select
        Return Shapes(5)
    End Function
    '畫右耳座標
    Public Function RightEar(ByVal x As Single, ByVal y As Single, ByVal RL As Integer, ByVal Dezx As Single, ByVal UpCover As Single)
        ' Draws a right-ear outline from (x, y) toward decreasing y, with width rearw = SH and
        ' length set by SW + UpCover. Dezx is both the depth of the step at each end and the
        ' radius R passed to the arc helpers, together with Arx. RL 0 builds toward increasing x,
        ' RL 1 and 2 toward decreasing x; RL 2 uses the same coordinates as RL 1 but draws through
        ' LineGO and LeftRadian, starting its first line from pts rather than linep. Other RL
        ' values draw nothing.
        Dim Shapes(10) As Object
        Dim pts(30) As Single, ptt(30) As Single, R As Single, Arx As Single
        Dim RA As Single, ply As Single
        '右耳寬
        Dim rearw As Single = SH
        Dim linep(50) As Single, linet(50) As Single

        linep(0) = x : linet(0) = y
        Dim Lextx, Lexty, Rextx, Rexty, Leffx, Leffy, Reffx, Reffy, Rex, Rey As Single
        Dim Rl1x, Rl1y, Rl2x, Rl2y As Single, Ll1x As Single, ll1y As Single, ll2x, ll2y As Single
        Dim Ex, Ey, RR As Single
        'Rl1x, Rl1y *****************
        Rl1x = x
        Rl1y = y
        Rl2x = Rl1x
        Rl2y = y - ply

        linep(1) = linep(0)
        linet(1) = linet(0) - ply

        R = Dezx
        ' Arx = Dezx² / (rearw - ply - Dezx); for example rearw - ply = 20 and Dezx 4 give 16 / 16
        ' = 1. When rearw - ply equals Dezx, the Single division yields infinity instead of
        ' throwing.
        Arx = R * Dezx / (rearw - ply - Dezx)
        Select Case RL
            Case 0 '右線左上
                'Rextx, Rexty *****************
                Rextx = Rl2x + (rearw - ply) - R
                Rexty = Rl2y - Dezx
                '**********************************
                'Ll1x, ll1y *****************
                Ll1x = Rextx
                ll1y = Rexty
                '**********************************
                'Lextx, Lexty *****************
                Lextx = Rl2x + (rearw - ply)
                Lexty = Rl2y - Dezx - R
                '**********************************

                'Leffx, Leffy *****************
                Leffx = Lextx
                ' The outer edge stops 2*Dezx short of the far end at Rl2y - SW - UpCover + 2*ply.
                ' For example, Rl2y 100, SW 50, UpCover 10, ply 0 and Dezx 4 give Leffy 48, Rey 40
                ' and Reffy 44.
                Leffy = Rl2y - (SW + UpCover - Dezx * 2) + ply * 2
                '**********************************
                'll2x, ll2y *****************
                ll2x = Leffx
                ll2y = Leffy
                '**********************************
                'Rex, Rey *****************
                Rex = Rl2x
                Rey = Rl2y - SW - UpCover + ply * 2
                '**********************************
                'Reffx, Reffy *****************
                Reffx = Rl2x + (rearw - ply) - R
                Reffy = Rl2y - SW - UpCover + Dezx + ply * 2
                '**********************************

                pts(1) = Rl1x : ptt(1) = Rl1y
                pts(2) = Rl2x : ptt(2) = Rl2y
                pts(3) = Rextx : ptt(3) = Rexty
                'LineGO1列出起始點
                LineGO1(pts, ptt, 1, 3, 0)
                Ex = Ll1x : Ey = ll1y : RR = Dezx : RA = Arx
                Call LeftRadianNew(Ex, Ey, RR, RA, 1, 1)


                pts(4) = Lextx : ptt(4) = Lexty
                pts(5) = Leffx : ptt(5) = Leffy

                'LineGO1列出起始點
                LineGO1(pts, ptt, 4, 5, 0)
                Ex = ll2x : Ey = Leffy : RR = Dezx : RA = Arx
                Call LeftRadianNew(Ex, Ey, RR, RA, 2, 1)


                ' The closing diagonal runs from the far end at x back out to x + rearw - ply -
                ' Dezx, rising Dezx toward the start, so it mirrors the opening diagonal.
                pts(6) = Rex : ptt(6) = Rey
                pts(7) = Reffx : ptt(7) = Reffy
                'LineGO1列出起始點
                LineGO1(pts, ptt, 6, 7, 0)
            Case 1 '右線右上
                'Rextx, Rexty *****************
                Rextx = Rl2x - (rearw - ply - R)
                Rexty = Rl2y - Dezx
                '**********************************

                linep(2) = linep(1) - (rearw - ply - R)
                linet(2) = linet(1) - Dezx
                'LineGO1列出起始點
                LineGO1(linep, linet, 0, 2, 0)
                ' Unlike RL 0, this first arc is given the start of the vertical edge (Rl2y -
                ' 2*Dezx), not the end of the diagonal, and uses mode 0.
                Ex = Rl2x - (rearw - ply) : Ey = Rl2y - Dezx - R : RR = Dezx : RA = Arx
                Call LeftRadianNew(Ex, Ey, RR, RA, 0, 1)

                'Lextx, Lexty *****************
                Lextx = Rl2x - (rearw - ply)
                Lexty = Rl2y - Dezx - R
                '**********************************

                'Leffx, Leffy *****************
                Leffx = Lextx
                Leffy = Rl2y - (SW + UpCover - Dezx * 2) + ply * 2
                '**********************************

                pts(1) = Lextx : ptt(1) = Lexty
                pts(2) = Leffx : ptt(2) = Leffy
                'LineGO1列出起始點
                LineGO1(pts, ptt, 1, 2, 0)
                ' The second arc point lies Dezx across from and Dezx below the end of the
                ' vertical edge, with mode 3.
                Ex = Leffx + Dezx : Ey = Leffy - Dezx : RR = Dezx : RA = Arx
                Call LeftRadianNew(Ex, Ey, RR, RA, 3, 1)

                'Rex, Rey *****************
                Rex = Rl2x
                Rey = Rl2y - SW - UpCover + ply * 2
                '**********************************

                'Reffx, Reffy *****************
                Reffx = Rl2x - (rearw - ply - R)
                Reffy = Rl2y - SW - UpCover + Dezx + ply * 2
                '**********************************

                pts(3) = Rex : ptt(3) = Rey
                pts(4) = Reffx : ptt(4) = Reffy
                'LineGO1列出起始點
                LineGO1(pts, ptt, 3, 4, 0)
            Case 2 '右邊右上耳
                'Rextx, Rexty
                Rextx = Rl2x - (rearw - ply - R)
                Rexty = Rl2y - Dezx
                pts(1) = Rl1x : ptt(1) = Rl1y
                pts(2) = Rl2x : ptt(2) = Rl2y
                pts(3) = Rextx : ptt(3) = Rexty
                'LineGO列出起始點
                LineGO(pts, ptt, 1, 3, 0)
                Ex = Rl2x - (rearw - ply) : Ey = Rl2y - Dezx - R : RR = Dezx : RA = Arx
                Call LeftRadian(Ex, Ey, RR, RA, 0, 1)


                '******************************************************
                'Lextx, Lexty
                Lextx = Rl2x - (rearw - ply)
                Lexty = Rl2y - Dezx - R
                Leffx = Lextx
                Leffy = Rl2y - (SW + UpCover - Dezx * 2) + ply * 2
                pts(4) = Lextx : ptt(4) = Lexty
                pts(5) = Leffx : ptt(5) = Leffy
                'LineGO列出起始點
                LineGO(pts, ptt, 4, 5, 0)
                Ex = Leffx + Dezx : Ey = Leffy - Dezx : RR = Dezx : RA = Arx
                Call LeftRadian(Ex, Ey, RR, RA, 3, 1)


                '******************************************************
                Rex = Rl2x
                Rey = Rl2y - SW - UpCover + ply * 2
                Reffx = Rl2x - (rearw - ply - R)
                Reffy = Rl2y - SW - UpCover + Dezx + ply * 2
                pts(6) = Rex : ptt(6) = Rey
                pts(7) = Reffx : ptt(7) = Reffy
                'LineGO列出起始點
                LineGO(pts, ptt, 6, 7, 0)
        End Select
        Return Shapes(6)
    End Function
    '-------------------------------------------------------------------------
    '畫四個小耳
    Public Sub FourSmallEar(ByVal x As Single, ByVal y As Single, ByVal Bearing As Integer, ByVal ply As Single, _
    ByVal BoxHeight As Single, ByVal Typ As Boolean) '0=刀版 1=壓線模板
        ' Draws one small ear at corner (x, y) as a five-point outline: out by Jiao, along by SH2
        ' - rl, a bevel of fsNo across and rl along, then straight back to x, so the ear spans
        ' exactly SH2. Bearings 0 and 1 run toward decreasing y, the rest toward increasing y; 0
        ' and 2 extend toward increasing x.
        Dim Pts(30) As Single, Ptt(30) As Single, rl As Single = 1
        ' This writes the shared SH2 rather than a local, so the value persists after the call.
        SH2 = BoxHeight - ply * 2 '設置ＳW1的大小
        Dim Jiao As Single
        ' Jiao starts at 1.5*SH2 and is capped so that two ears fit within SW. For example,
        ' BoxHeight 10 and ply 1 give SH2 8 and Jiao 12; with SW 20 (under 24), Jiao becomes 20/2
        ' - 0.5 = 9.5, leaving a 1-unit gap between a pair.
        Jiao = SH2 + SH2 / 2
        If SW < Jiao * 2 Then
            Jiao = SW / 2 - 0.5
        End If
        Dim fsNo As Integer
        ' The bevel's sideways step fsNo is 1 for ears 4 wide or narrower and 2 otherwise.
        If Jiao <= 4 Then
            fsNo = 1
        Else
            fsNo = 2
        End If
        ' rl, the bevel's length along the ear, stays 1 unless BoxHeight is 3 or less, where it
        ' becomes a quarter of BoxHeight (2 gives 0.5).
        If BoxHeight <= 3 Then
            rl = BoxHeight / 4
        End If
        Dim BoxHeight1 As Single
        If Typ = True Then
            BoxHeight1 = BoxHeight + ply
        Else
            BoxHeight1 = BoxHeight
        End If
        Select Case Bearing
            Case 0  '右上
                ' For example, with x 0, y 0, Jiao 9.5, SH2 8, rl 1 and fsNo 2, the points are
                ' (0,0), (9.5,0), (9.5,-7), (7.5,-8) and (0,-8).
                Pts(1) = x : Ptt(1) = y
                Pts(2) = Pts(1) + Jiao : Ptt(2) = Ptt(1)
                Pts(3) = Pts(2) : Ptt(3) = Ptt(2) - (SH2 - rl)
                Pts(4) = Pts(3) - fsNo : Ptt(4) = Ptt(3) - rl
                Pts(5) = Pts(1) : Ptt(5) = Ptt(4)
                LineGO1(Pts, Ptt, 1, 5, 0)
            Case 1  '左上
                Pts(1) = 0 + x : Ptt(1) = 0 + y
                Pts(2) = Pts(1) - Jiao : Ptt(2) = Ptt(1)
                Pts(3) = Pts(2) : Ptt(3) = Ptt(2) - (SH2 - rl)
                Pts(4) = Pts(3) + fsNo : Ptt(4) = Ptt(3) - rl
                Pts(5) = Pts(1) : Ptt(5) = Ptt(4)
                LineGO1(Pts, Ptt, 1, 5, 0)
            Case 2 '右下
                Pts(1) = 0 + x : Ptt(1) = 0 + y
                Pts(2) = Pts(1) + Jiao : Ptt(2) = Ptt(1)
                Pts(3) = Pts(2) : Ptt(3) = Ptt(2) + (SH2 - rl)
                Pts(4) = Pts(3) - fsNo : Ptt(4) = Ptt(3) + rl
                Pts(5) = Pts(1) : Ptt(5) = Ptt(4)
                LineGO1(Pts, Ptt, 1, 5, 0)
            Case Else
                Pts(1) = x : Ptt(1) = y
                Pts(2) = Pts(1) - Jiao : Ptt(2) = Ptt(1)
                Pts(3) = Pts(2) : Ptt(3) = Ptt(2) + (SH2 - rl)
                Pts(4) = Pts(3) + fsNo : Ptt(4) = Ptt(3) + rl
                Pts(5) = Pts(1) : Ptt(5) = Ptt(4)
                LineGO1(Pts, Ptt, 1, 5, 0)
        End Select
    End Sub
    ''' <summary>
    ''' The editions that SoftFunction holds: 體驗版 ends the program, 製作版型稿 and 試用版設定 hide options.
    ''' </summary>
    Public Enum SoftFunctionLevel
        體驗版 = 0
        縮小版 = 1
        製作版型稿 = 2
        試用版設定 = 3
        版型 = 4
    End Enum
End Module
