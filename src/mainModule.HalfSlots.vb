Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math
Partial Module mainModule

    ''' <summary>
    ''' Draws an open U-shaped notch of depth H and width W starting at (X,Y): a straight side, two
    ''' curves meeting at the bottom point, then the other side back to Y. UPdn 0 opens toward
    ''' decreasing Y and 1 toward increasing Y; 2 to 4 draw nothing.
    ''' </summary>
    Sub 半個插孔(ByVal X As Single, ByVal Y As Single, ByVal W As Single, ByVal H As Single, ByVal UPdn As Integer)
        Dim P(10) As Single, Q(10) As Single

        Select Case UPdn
            Case 0
                ' Example with X=0, Y=0, W=4, H=10: P1=(0,-10), P2=(2,-12) as the lowest point,
                ' P3=(4,-10), P4=(4,0).
                P(0) = X
                Q(0) = Y
                P(1) = P(0)
                Q(1) = Q(0) - H
                P(2) = P(1) + W / 2
                Q(2) = Q(1) - W / 2
                P(3) = P(2) + W / 2
                Q(3) = Q(2) + W / 2
                P(4) = P(0) + W
                Q(4) = Q(0)

                LineGO1(P, Q, 0, 1, 0) ' 畫指定的線形
                ' Each curve puts one control point a half-width beyond the side's end, so the two
                ' segments bulge into a rounded bottom.
                crv.CreateSubPath(P(1), Q(1)).AppendCurveSegment2(P(2), Q(2), P(1), Q(1) - W / 2, P(2), Q(2))
                crv.CreateSubPath(P(2), Q(2)).AppendCurveSegment2(P(3), Q(3), P(2), Q(2), P(3), Q(3) - W / 2)
                LineGO1(P, Q, 3, 4, 0) ' 畫指定的線形

            Case 1
                P(0) = X
                Q(0) = Y
                P(1) = P(0)
                Q(1) = Q(0) + H
                P(2) = P(1) + W / 2
                Q(2) = Q(1) + W / 2
                P(3) = P(2) + W / 2
                Q(3) = Q(2) - W / 2
                P(4) = P(0) + W
                Q(4) = Q(0)
                LineGO1(P, Q, 0, 1, 0) ' 畫指定的線形
                crv.CreateSubPath(P(1), Q(1)).AppendCurveSegment2(P(2), Q(2), P(1), Q(1) + W / 2, P(2), Q(2))
                crv.CreateSubPath(P(2), Q(2)).AppendCurveSegment2(P(3), Q(3), P(2), Q(2), P(3), Q(3) + W / 2)
                LineGO1(P, Q, 3, 4, 0) ' 畫指定的線形
            Case 2
            Case 3
            Case 4
        End Select

    End Sub
    ''' <summary>
    ''' Draws three sides of a rounded rectangle that spans H along X and W along Y, left open on
    ''' the side at X. RL 0 extends to the left, 1 to the right, and other values draw nothing.
    ''' </summary>
    Sub 圓角半方塊(ByVal X As Single, ByVal Y As Single, ByVal W As Single, ByVal H As Single, ByVal R As Single, ByVal RL As Integer)
        Dim P(10) As Single
        Dim Q(10) As Single
        Dim BB As Single

        ' A zero radius defaults to a quarter of H.
        If R = 0 Then R = H / 4
        ' TC is the straight vertical run between the two corners and BB is each horizontal leg.
        ' Example H=8, W=10, R=0: R=2, BB=6, TC=6, so case 0 from (0,0) ends at P5=(0,-10).
        Dim TC As Single = W - R * 2
        BB = H - R

        P(0) = X
        Q(0) = Y
        Select Case RL
            Case 0
                P(1) = P(0) - BB 'H - R
                Q(1) = Q(0)
                LineGO1(P, Q, 0, 1, 0)
                P(2) = P(1) - R
                Q(2) = Q(1) - R
                ' The first control point sits on the square corner that the arc replaces.
                crv.CreateSubPath(P(1), Q(1)).AppendCurveSegment2(P(2), Q(2), P(1) - R, Q(1), P(2), Q(2))
                P(3) = P(2)
                Q(3) = Q(2) - TC 'W - R * 2

                LineGO1(P, Q, 2, 3, 0)

                P(4) = P(3) + R

                Q(4) = Q(3) - R

                crv.CreateSubPath(P(3), Q(3)).AppendCurveSegment2(P(4), Q(4), P(3), Q(3) - R, P(4), Q(4))
                P(5) = P(4) + BB 'H - R
                Q(5) = Q(4)
                LineGO1(P, Q, 4, 5, 0)
            Case 1
                P(1) = P(0) + BB 'H - R
                Q(1) = Q(0)
                LineGO1(P, Q, 0, 1, 0)
                P(2) = P(1) + R
                Q(2) = Q(1) - R
                crv.CreateSubPath(P(1), Q(1)).AppendCurveSegment2(P(2), Q(2), P(1) + R, Q(1), P(2), Q(2))
                P(3) = P(2)
                Q(3) = Q(2) - TC 'W - R * 2

                LineGO1(P, Q, 2, 3, 0)

                P(4) = P(3) - R
                Q(4) = Q(3) - R

                crv.CreateSubPath(P(3), Q(3)).AppendCurveSegment2(P(4), Q(4), P(3), Q(3) - R, P(4), Q(4))

                ' Returns along the far side to X, W below the start.
                P(5) = P(4) - BB 'H - R
                Q(5) = Q(4)
                LineGO1(P, Q, 4, 5, 0)


        End Select

    End Sub
End Module
