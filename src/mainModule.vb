Partial Module mainModule
    Public Sub Main()
        ' The serial check runs before the start window opens.
        Call CheckSernumber()
        StarUp_frm.Show()
    End Sub

    Public Sub PastSide(ByVal x As Single, _
                        ByVal y As Single, _
                        ByVal L As Single, _
                        ByVal w As Single, _
                        ByVal RL As String)
        ' Only indices 1 to 4 are filled.
        Dim m(10), n(10) As Single
        ' Any RL other than "L" draws the strip to the right. With x = 0, y = 0, L = 10, w = 2 and
        ' RL = "L", the points are (0,0), (-2,-0.5), (-2,-9.5), (0,-10).
        If RL = "L" Then
            m(1) = x : n(1) = y
            m(2) = m(1) - w : n(2) = n(1) - 0.5
        Else
            m(1) = x : n(1) = y
            m(2) = m(1) + w : n(2) = n(1) - 0.5
        End If
        m(3) = m(2) : n(3) = n(2) - (L - 1)
        m(4) = m(1) : n(4) = n(1) - L
        Call LineGO1(m, n, 1, 4, 0)
    End Sub
    Public Function Sdicdown(ByVal x As Single, ByVal y As Single, ByVal lr As Single, _
                                ByVal InsSL As Single, ByVal InsSW As Single, ByVal InsSH As Single, _
                                ByVal WlanD As Single, ByVal fm As Form)
        Dim X1, Y1 As Single
        Dim X2 As Single
        Dim XX(50) As Single, YY(50) As Single, VP(10) As Single
        Dim A1 As Single, a2 As Single, W1 As Single
        Dim H1 As Single, H2 As Single, h3 As Single
        Dim L1 As Single, L2 As Single, L3 As Single
        Dim Ht1 As Single, Ht2 As Single
        Dim Hx1 As Double, Hy1 As Double, Hx2 As Double, Hy2 As Double, Hx3 As Double, Hy3 As Double

        H1 = 1 : H2 = 3
        h3 = WlanD
        ' Two thirds of InsSW, truncated to two decimals before doubling; InsSW = 10 gives 3.33 *
        ' 2 = 6.66.
        A1 = Int(InsSW / 3 * 100) / 100 * 2
        A2 = Int(InsSH / 4 * 100) / 100
        W1 = Int(InsSW / 2 * 100) / 100
        L3 = Int(InsSH / 2 * 100) / 100

        If lr = 0 Then
            X1 = x : Y1 = y
            X2 = X1 + InsSH
        Else
            X1 = x + InsSW : Y1 = y
            X2 = X1 + InsSH
        End If
        ' Ht2 divides by (A1 - W1) / 2 - 0.3, so sizes where that term is zero give no usable
        ' height. With InsSW = 10: A1 = 6.66, W1 = 5, Ht1 ≈ 0.168, Ht2 ≈ 0.263.
        Ht1 = 0.95 * ((A1 - W1) / 2 - 0.3) / 0.3 / 10
        Ht2 = ((((A1 - W1) / 2) * Ht1) / ((A1 - W1) / 2 - 0.3))
        XX(1) = X1 : YY(1) = Y1
        XX(2) = X1 + H1 : YY(2) = Y1 - A1
        XX(3) = X1 + L3 - H2 : YY(3) = Y1 - A1
        Call LineGO1(XX, YY, 1, 3, 0)

        Hx1 = X1 + L3 - H2 : Hy1 = Y1 - A1
        Hx2 = X1 + L3 - Ht2 : Hy2 = Y1 - A1
        Hx3 = X1 + L3 : Hy3 = Y1 - W1 - ((A1 - W1) / 2)

        ' The curve starts at XX(3) and ends at XX(4), bridging the two polylines. Its second
        ' control point equals the end point.
        With crv.CreateSubPath(Hx1, Hy1)
            .AppendCurveSegment2(Hx3, Hy3, Hx2, Hy2, Hx3, Hy3)
        End With
        XX(4) = X1 + L3 : YY(4) = Y1 - W1 - ((A1 - W1) / 2)
        XX(5) = X1 + L3 + Ht1 : YY(5) = Y1 - W1 - 0.3
        XX(6) = X1 + L3 : YY(6) = Y1 - W1
        XX(7) = X2 - W1 : YY(7) = Y1 - W1
        ' With InsSW = 10 (A1 = 6.66, W1 = 5), this gives X2 - 3.33.
        XX(8) = X2 - (W1 + (A1 - W1 * 2) / InsSW * W1) : YY(8) = Y1 - A1
        XX(9) = X2 - 0.5 : YY(9) = Y1 - A1 : XX(10) = X2 : YY(10) = Y1
        Call LineGO1(XX, YY, 4, 10, 0)
        XX(11) = X2 - W1 : YY(11) = Y1 - W1
        XX(12) = X2 : YY(12) = Y1
        ' Slots 1 and 2 hold the first shape's end segment; slots 3 and 4 hold the second's.
        SeltaRia1.Kline_X(1) = XX(11) : SeltaRia1.Kline_Y(1) = YY(11)
        SeltaRia1.Kline_X(2) = XX(12) : SeltaRia1.Kline_Y(2) = YY(12)
        L1 = Int(InsSH / 2 * 100) / 100
        L2 = A2 + (A2 / 2)
        If L2 > L1 Then L2 = L1
        VP(1) = X2 : VP(2) = y
        VP(3) = VP(1) + InsSW
        XX(13) = VP(1) : YY(13) = VP(2)
        XX(14) = VP(1) + 1 : YY(14) = VP(2) - W1
        XX(15) = VP(1) + W1 : YY(15) = VP(2) - W1
        XX(16) = VP(3) : YY(16) = VP(2)
        Call LineGO1(XX, YY, 13, 16, 0)

        ' The second shape starts InsSH + InsSW further right, plus another InsSW when lr is
        ' nonzero.
        If lr = 0 Then
            X1 = x + InsSH + InsSW : Y1 = y
            X2 = X1 + InsSH
        Else
            X1 = x + InsSW + InsSH + InsSW : Y1 = y
            X2 = X1 + InsSH
        End If
        Ht1 = 0.95 * ((A1 - W1) / 2 - 0.3) / 0.3 / 10
        Ht2 = ((((A1 - W1) / 2) * Ht1) / ((A1 - W1) / 2 - 0.3))
        XX(1) = X1 : YY(1) = Y1
        XX(2) = X1 + H1 : YY(2) = Y1 - A1
        XX(3) = X1 + L3 - H2 : YY(3) = Y1 - A1
        Call LineGO1(XX, YY, 1, 3, 0)

        Hx1 = X1 + L3 - H2 : Hy1 = Y1 - A1
        Hx2 = X1 + L3 - Ht2 : Hy2 = Y1 - A1
        Hx3 = X1 + L3 : Hy3 = Y1 - W1 - ((A1 - W1) / 2)

        With crv.CreateSubPath(Hx1, Hy1)
            .AppendCurveSegment2(Hx3, Hy3, Hx2, Hy2, Hx3, Hy3)
        End With
        XX(4) = X1 + L3 : YY(4) = Y1 - W1 - ((A1 - W1) / 2)
        XX(5) = X1 + L3 + Ht1 : YY(5) = Y1 - W1 - 0.3
        XX(6) = X1 + L3 : YY(6) = Y1 - W1
        XX(7) = X2 - W1 : YY(7) = Y1 - W1
        XX(8) = X2 - (W1 + (A1 - W1 * 2) / InsSW * W1) : YY(8) = Y1 - A1
        XX(9) = X2 - 0.5 : YY(9) = Y1 - A1 : XX(10) = X2 : YY(10) = Y1
        Call LineGO1(XX, YY, 4, 10, 0)
        XX(11) = X2 - W1 : YY(11) = Y1 - W1
        XX(12) = X2 : YY(12) = Y1
        SeltaRia1.Kline_X(3) = XX(11) : SeltaRia1.Kline_Y(3) = YY(11)
        SeltaRia1.Kline_X(4) = XX(12) : SeltaRia1.Kline_Y(4) = YY(12)
        ' When lr is nonzero, the second strip returns to x instead of following X2.
        If lr = 0 Then
            VP(1) = X2 : VP(2) = y
            VP(3) = VP(1) + InsSW
        Else
            VP(1) = x : VP(2) = y
            VP(3) = VP(1) + InsSW
        End If
        XX(13) = VP(1) : YY(13) = VP(2)
        XX(14) = VP(1) + 1 : YY(14) = VP(2) - W1
        XX(15) = VP(1) + W1 : YY(15) = VP(2) - W1
        XX(16) = VP(3) : YY(16) = VP(2)
        Call LineGO1(XX, YY, 13, 16, 0)
        Return sX
    End Function
    Public Sub SizelineW(ByVal x1 As Double, ByVal y As Double, _
                            ByVal x2 As Double, ByVal lineheight As Single, _
                            Optional ByVal RL As Integer = 0)
        Dim up1 As Object, up2 As Object, Dup As Object, Hight As Single
        Dim baseY As Single
        up1 = DRAW.CreateSnapPoint(x1, y)
        up2 = DRAW.CreateSnapPoint(x2, y)
        ' RL = 0 adds lineheight to the offset; any other value subtracts it.
        If RL = 0 Then
            Hight = y - baseY + lineheight
        Else
            Hight = y - baseY - lineheight
        End If
        Dup = DRAW.ActiveLayer.CreateLinearDimension(0, up1, up2, True, , Hight, 0, Units:=14)
    End Sub
    Public Sub SizelineWdown(ByVal x As Single, ByVal y As Single, ByVal h As Single, ByVal lineheight As Single)
        Dim uup As Object, idd As Object, Dup As Object
        Dim hd As Double = h, yd As Double = y
        uup = DRAW.CreateSnapPoint(x, y)
        ' h is used directly as the second point's x coordinate.
        idd = DRAW.CreateSnapPoint(hd, yd)
        Dup = DRAW.ActiveLayer.CreateLinearDimension(DRAW.cdrLinearDimensionType.cdrDimensionHorizontal, uup, idd, True, x, y, DRAW.cdrDimensionStyle.cdrDimensionStyleDecimal, Units:=DRAW.cdrDimensionLinearUnits.cdrDimensionUnitCentimeters)
        ' Places the text 1 unit below y.
        Dup.Dimension.TextShape.SetPosition(x + hd / 2, y - 1)
    End Sub
End Module
