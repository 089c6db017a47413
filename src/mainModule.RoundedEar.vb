' Traces an ear-shaped outline across width W starting at (X, Y). Ten points are computed into
' Xs/Ys, and the straight runs between them are handed to LineGO1 by index range. Two rounded
' corners are appended as curve subpaths on the shared crv object, and nothing is returned. UpDn 0
' builds the ear toward +Y, and any other value mirrors it toward −Y. DownL and DownR only offset
' the two outer end points by PaperDep.
Partial Module mainModule
#Region "耳朵由左的角繞一圈"
    Public Sub 耳朵R角斜邊(ByVal X As Single, ByVal Y As Single, ByVal W As Single, ByVal H As Single, ByVal PaperDep As Single, ByVal UpDn As Integer, ByVal DownL As Boolean, ByVal DownR As Boolean)
        Dim ModL As Single
        Dim ModR As Single
        Dim Xs(10) As Single
        Dim Ys(10) As Single
        Dim SW As Single
        Dim MidA As Single
        Dim SinR As Single
        Dim SinDep As Single
        Dim SinW As Single
        Dim MidMod As Single
        ' Inner width once a PaperDep margin is taken off each side, e.g. W = 20 and PaperDep = 1
        ' give SW = 18.
        SW = W - PaperDep * 2
        SinR = Math.Cos(30) * H
        ' Corner rounding depth is fixed at 8% of the ear height, so H = 10 gives SinDep = 0.8.
        SinDep = H * 0.08
        SinW = Math.Cos(30) * SinDep
        MidMod = SinR - SinW
        ' Flat top length is the inner width minus the horizontal span taken by one slanted side
        ' and its corner, counted twice for the two sides.
        MidA = SW - (SinR + SinDep - SinW) * 2

        ' ModL and ModR stay 0 unless the matching flag is set, in which case that end point is
        ' pushed PaperDep off the base line.
        If DownL = True Then
            ModL = PaperDep
        Else
            ModL = 0
        End If
        If DownR = True Then
            ModR = PaperDep
        Else
            ModR = 0
        End If

        Select Case UpDn
            Case 0
                'Left
                Xs(0) = X
                Ys(0) = Y - ModL
                Xs(1) = X + PaperDep
                Ys(1) = Y
                Xs(2) = Xs(1) + MidMod
                Ys(2) = Ys(1) + (H - SinDep)
                Xs(3) = Xs(2) + SinDep + SinW
                Ys(3) = Y + H
                Xs(4) = Xs(3)
                Ys(4) = Y + H
                Xs(5) = Xs(3)
                Ys(5) = Y + H
                Xs(6) = Xs(3) + MidA
                Ys(6) = Ys(5)
                Xs(7) = Xs(6) + SinDep + SinW
                Ys(7) = Ys(6) - SinDep
                Xs(8) = X + W - PaperDep
                Ys(8) = Y
                Xs(9) = X + W
                Ys(9) = Y - ModR

                ' Points 0 through 2 form the left end and the slanted left side up to where the
                ' first corner begins.
                LineGO1(Xs, Ys, 0, 2, 0)

                ' The first corner is a separate curve subpath starting at point 2, bridging the
                ' gap to point 3.
                With crv.CreateSubPath(Xs(2), Ys(2))
                    .AppendCurveSegment2(Xs(2) + SinDep + SinW, Ys(2) + SinDep, Xs(2), Ys(2), Xs(2) + SinW, Ys(2) + SinDep)
                End With
                LineGO1(Xs, Ys, 3, 4, 0)
                LineGO1(Xs, Ys, 5, 6, 0)

                With crv.CreateSubPath(Xs(6), Ys(6))
                    .AppendCurveSegment2(Xs(6) + SinDep + SinW, Ys(6) - SinDep, Xs(6), Ys(6), Xs(6) + SinDep, Ys(6))
                End With
                ' Points 7 through 9 run the right slanted side back to the base and the right end
                ' point.
                LineGO1(Xs, Ys, 7, 9, 0)

            Case Else
                'Right
                Xs(0) = X
                ' Same layout as case 0 with every Y offset negated, including ModL and ModR.
                Ys(0) = Y + ModL
                Xs(1) = X + PaperDep
                Ys(1) = Y
                Xs(2) = Xs(1) + MidMod
                Ys(2) = Ys(1) - (H - SinDep)
                Xs(3) = Xs(2) + SinDep + SinW
                Ys(3) = Y - H
                Xs(4) = Xs(2) + SinDep + SinW
                Ys(4) = Y - H
                Xs(5) = Xs(2) + SinDep + SinW
                Ys(5) = Y - H
                Xs(6) = Xs(3) + MidA
                Ys(6) = Ys(3)
                Xs(7) = Xs(6) + SinDep + SinW
                Ys(7) = Ys(6) + SinDep
                Xs(8) = X + W - PaperDep
                Ys(8) = Y
                Xs(9) = X + W
                Ys(9) = Y + ModR

                LineGO1(Xs, Ys, 0, 2, 0)

                With crv.CreateSubPath(Xs(2), Ys(2))
                    .AppendCurveSegment2(Xs(2) + SinDep + SinW, Ys(2) - SinDep, Xs(2), Ys(2), Xs(2) + SinW, Ys(2) - SinDep)
                End With
                LineGO1(Xs, Ys, 3, 4, 0)
                LineGO1(Xs, Ys, 5, 6, 0)

                With crv.CreateSubPath(Xs(6), Ys(6))
                    .AppendCurveSegment2(Xs(6) + SinDep + SinW, Ys(6) + SinDep, Xs(6), Ys(6), Xs(6) + SinDep, Ys(6))
                End With
                LineGO1(Xs, Ys, 7, 9, 0)

        End Select

    End Sub
#End Region
End Module
