' Builds a tongue-shaped tab outline from an anchor point (X, Y), a width TonW, a height TonH and
' an edge width P_dh, in one of three orientations chosen by UpDn. 舌扣一 first derives the tongue's
' slant lengths from TonH, using 三角型底邊. It then fills KeyPointX/KeyPointY in order, passing the
' straight runs to LineGO1 and building the two rounded corners as sub-paths started on crv. The
' outline is left open between points 0 and 7, and those two ends are copied into slots 1 and 2 of
' SeltaRia1's Kline_X and Kline_Y arrays.
Imports System.Math


Partial Module mainModule

    ''' <summary>
    ''' 舌扣一(9)
    ''' </summary>
    ''' <param name="X"></param>
    ''' <param name="Y"></param>
    ''' <param name="TonW"></param>
    ''' <param name="TonH"></param>
    ''' <param name="P_dh">邊寬</param>
    ''' <param name="UpDn">上下(0)</param>
    Public Function 舌扣一(ByVal X As Single, _
                                  ByVal Y As Single, _
                                  ByVal TonW As Single, _
                                  ByVal TonH As Single, _
                                  ByVal P_dh As Single, _
                                  ByVal UpDn As Int16) As Object
        '┌   ┌--------─┐   ┌---------┐   ┌
        '    │        ┐      │         ┐    
        ' │ │        ││ │成 o      5│   │ 低
        '向│ │        ││已 △    c b  __第│   
        '下│ │        ││     │        │  二
        '    │        │     └-------┘       
        ' │ │        ││ │     a        │   │
        '    │        ● d                ●   
        '└   └--------┘                └
        '└底邊輪廓線.Top_h_SubLen.Width.Height.dh
        '        正面幅            最底寬 高舉寬
        '       └---------------正面寬
        Dim 回傳值(10) As Object
        Dim 輔助點X(40) As Single
        Dim 輔助點Y(40) As Single
        Dim KeyPointX(30) As Single
        Dim KeyPointY(30) As Single
        Dim CVCX(10) As Single
        Dim CVCY(10) As Single
        Dim TonH三角邊 As Single              'TonH / 5    '5等分
        '       三角型邊
        Dim TonH底角邊 As Single             'TonH / 4    '4等分
        '底角寬由輪廓線高及底角邊決定，第幾個cos餘弦關係  cat鄰邊/hyp斜邊
        Dim 子路徑 As Object

        ' TonH is split into fifths for the slanted tongue edge and into quarters for the bottom
        ' corner, so TonH = 20 gives 4 and 5.
        TonH三角邊 = TonH / 5
        TonH底角邊 = TonH / 4
        '依邊三角形31
        '由斜邊及對邊算出此底邊，再檢討及調整角度
        Dim 三角型傾斜 As Single = 三角型底邊(TonH底角邊, TonH - (P_dh * 2), TonH三角邊)           '三角型傾斜邊
        ' 三角型傾斜 scales the corner width down by similar triangles: with TonH = 20 and P_dh = 2 it
        ' is 5 / (20 - 4) × 4 = 1.25. UpDn 0 and 1 lay the tab out along X, mirrored vertically,
        ' and 2 lays it out along Y; any other value sets no points, draws nothing and leaves
        ' SeltaRia1 unchanged.
        Select Case UpDn
            ' Trace with X = Y = 0, TonW = 60, TonH = 20, P_dh = 2: points 0–7 come out as (2,2),
            ' (-2,-2), (1.75,-14), (7,-18), (53,-18), (58.25,-14), (62,-2), (58,2). The halves
            ' mirror about X + TonW/2, because point 6 lands at X + TonW + P_dh for any TonH, and
            ' the flat top from point 3 to point 4 sits at Y + P_dh - TonH.
            Case 0         '上
                '原點
                KeyPointX(0) = X + P_dh
                KeyPointY(0) = Y + P_dh

                KeyPointX(1) = KeyPointX(0) - (P_dh * 2)
                KeyPointY(1) = KeyPointY(0) - (P_dh * 2)

                KeyPointX(2) = KeyPointX(1) + (TonH底角邊 - 三角型傾斜)
                KeyPointY(2) = KeyPointY(0) - (TonH - TonH三角邊)

                KeyPointX(3) = KeyPointX(1) + (TonH底角邊 + TonH三角邊)
                KeyPointY(3) = KeyPointY(2) - TonH三角邊

                ' Point 4 subtracts twice the corner allowance (TonH底角邊 + TonH三角邊) that points 3
                ' and 6 each add, so the flat top shrinks as TonH grows; once 0.9 × TonH exceeds
                ' TonW + 2 × P_dh, point 4 falls left of point 3.
                KeyPointX(4) = KeyPointX(3) + TonW + (P_dh * 2) - ((TonH底角邊 + TonH三角邊) * 2)
                KeyPointY(4) = KeyPointY(3)

                KeyPointX(5) = KeyPointX(4) + TonH三角邊 + 三角型傾斜
                KeyPointY(5) = KeyPointY(2)

                KeyPointX(6) = KeyPointX(4) + TonH三角邊 + TonH底角邊
                KeyPointY(6) = KeyPointY(1)

                KeyPointX(7) = KeyPointX(6) - (P_dh * 2)
                KeyPointY(7) = KeyPointY(0)

                ' The pieces are emitted in outline order: points 0 to 2 to LineGO1, the left
                ' corner curve, points 3 to 4, the right corner, then points 5 to 7.
                LineGO1(KeyPointX, KeyPointY, 0, 2, 0)
                ''                舌片
                CVCX(0) = KeyPointX(3) - (KeyPointX(3) - KeyPointX(2)) / 3
                CVCY(0) = KeyPointY(3) - (KeyPointY(3) - KeyPointY(2)) / 3

                ' The left corner is a curve from point 2 to point 3 whose remaining coordinate
                ' pairs are CVC(1) and point 3 itself. CVC(1) is level with the top and TonH底角邊
                ' right of point 1, giving (3,-18) in the trace.
                CVCX(1) = KeyPointX(1) + TonH底角邊
                CVCY(1) = KeyPointY(3)

                CVCX(3) = KeyPointX(2) + (KeyPointX(3) - KeyPointX(2)) / 3
                CVCY(3) = KeyPointY(2) + (KeyPointY(3) - KeyPointY(2)) / 3

                CVCX(4) = KeyPointX(2)
                CVCY(4) = KeyPointY(2)
                子路徑 = crv.CreateSubPath(KeyPointX(2), KeyPointY(2))
                子路徑.AppendCurveSegment2(KeyPointX(3), KeyPointY(3), CVCX(1), CVCY(1), KeyPointX(3), KeyPointY(3))
                子路徑 = Nothing
                LineGO1(KeyPointX, KeyPointY, 3, 4, 0)
                '右上歪
                CVCX(0) = KeyPointX(5) - (KeyPointX(5) - KeyPointX(4)) / 3
                CVCY(0) = KeyPointY(5) - (KeyPointY(5) - KeyPointY(4)) / 3
                CVCX(1) = KeyPointX(6) - TonH底角邊
                CVCY(1) = KeyPointY(3)
                ' The right corner runs the other way, from point 5 back to point 4. Its pair
                ' (CVCX(3), CVCY(4)) is two thirds of the way from point 4 to point 5 in X, at the
                ' top's height, giving (56.5,-18) in the trace.
                CVCX(3) = KeyPointX(5) - (KeyPointX(5) - KeyPointX(4)) / 3
                CVCY(3) = KeyPointY(4) + (KeyPointY(5) - KeyPointY(4)) / 3
                CVCX(4) = KeyPointX(4)
                CVCY(4) = KeyPointY(4)
                子路徑 = crv.CreateSubPath(KeyPointX(5), KeyPointY(5))
                子路徑.AppendCurveSegment2(KeyPointX(4), KeyPointY(4), CVCX(3), CVCY(4), KeyPointX(4), KeyPointY(4))
                子路徑 = Nothing
                LineGO1(KeyPointX, KeyPointY, 5, 7, 0)
                '關閉線　頭尾線
                KeyPointX(8) = KeyPointX(0)
                KeyPointY(8) = KeyPointY(0)

                KeyPointX(9) = KeyPointX(7)
                KeyPointY(9) = KeyPointY(7)
                '取前面的座標
                SeltaRia1.Kline_X(1) = KeyPointX(0)
                ' Slots 1 and 2 of the Kline arrays take the outline's two open ends, points 0 and
                ' 7, replacing whatever an earlier call stored there.
                SeltaRia1.Kline_Y(1) = KeyPointY(0)

                SeltaRia1.Kline_X(2) = KeyPointX(7)
                SeltaRia1.Kline_Y(2) = KeyPointY(7)

            Case 1         '下
                '原點
                KeyPointX(0) = X + P_dh
                ' Case 1 repeats case 0 with every Y offset negated, so the top lies at Y - P_dh +
                ' TonH; in the trace, points 2 and 3 become (1.75,14) and (7,18).
                KeyPointY(0) = Y - P_dh

                KeyPointX(1) = KeyPointX(0) - (P_dh * 2)
                KeyPointY(1) = KeyPointY(0) + (P_dh * 2)

                KeyPointX(2) = KeyPointX(1) + (TonH底角邊 - 三角型傾斜)
                KeyPointY(2) = KeyPointY(0) + (TonH - TonH三角邊)

                KeyPointX(3) = KeyPointX(1) + (TonH底角邊 + TonH三角邊)
                KeyPointY(3) = KeyPointY(2) + TonH三角邊

                KeyPointX(4) = KeyPointX(3) + TonW + (P_dh * 2) - ((TonH底角邊 + TonH三角邊) * 2)
                KeyPointY(4) = KeyPointY(3)

                KeyPointX(5) = KeyPointX(4) + TonH三角邊 + 三角型傾斜
                KeyPointY(5) = KeyPointY(2)

                KeyPointX(6) = KeyPointX(4) + TonH三角邊 + TonH底角邊
                KeyPointY(6) = KeyPointY(1)

                KeyPointX(7) = KeyPointX(6) - (P_dh * 2)
                KeyPointY(7) = KeyPointY(0)

                LineGO1(KeyPointX, KeyPointY, 0, 2, 0)
                ''                舌片
                CVCX(0) = KeyPointX(3) - (KeyPointX(3) - KeyPointX(2)) / 3
                CVCY(0) = KeyPointY(3) - (KeyPointY(3) - KeyPointY(2)) / 3

                CVCX(1) = KeyPointX(1) + TonH底角邊
                CVCY(1) = KeyPointY(3)

                ' Here the left corner uses (CVCX(3), point 3's Y), one third of the way from
                ' point 2 in X, giving (3.5,18) in the trace. The right corner, drawn next from
                ' point 4 to point 5, puts its control two thirds along in X at point 4's height,
                ' giving (56.5,18), so the two controls mirror about X + TonW/2.
                CVCX(3) = KeyPointX(2) + (KeyPointX(3) - KeyPointX(2)) / 3
                CVCY(3) = KeyPointY(2) + (KeyPointY(3) - KeyPointY(2)) / 3

                CVCX(4) = KeyPointX(2)
                CVCY(4) = KeyPointY(2)
                子路徑 = crv.CreateSubPath(KeyPointX(2), KeyPointY(2))
                子路徑.AppendCurveSegment2(KeyPointX(3), KeyPointY(3), CVCX(3), KeyPointY(3), KeyPointX(3), KeyPointY(3))
                子路徑 = Nothing
                LineGO1(KeyPointX, KeyPointY, 3, 4, 0)
                '右下歪
                子路徑 = crv.CreateSubPath(KeyPointX(4), KeyPointY(4))
                子路徑.AppendCurveSegment2(KeyPointX(5), KeyPointY(5), KeyPointX(5) - (KeyPointX(5) - KeyPointX(4)) / 3, KeyPointY(4), KeyPointX(5), KeyPointY(5))
                子路徑 = Nothing

                LineGO1(KeyPointX, KeyPointY, 5, 7, 0)

                CVCX(0) = KeyPointX(5) - (KeyPointX(5) - KeyPointX(4)) / 3
                CVCY(0) = KeyPointY(5) - (KeyPointY(5) - KeyPointY(4)) / 3
                CVCX(1) = KeyPointX(6) - TonH底角邊
                CVCY(1) = KeyPointY(3)
                CVCX(3) = KeyPointX(4) + (KeyPointX(5) - KeyPointX(4)) / 3
                CVCY(3) = KeyPointY(4) - (KeyPointY(5) - KeyPointY(4)) / 3
                CVCX(4) = KeyPointX(4)
                CVCY(4) = KeyPointY(4)

                '關閉線　頭尾線
                KeyPointX(8) = KeyPointX(0)
                KeyPointY(8) = KeyPointY(0)

                KeyPointX(9) = KeyPointX(7)
                KeyPointY(9) = KeyPointY(7)
                '取前面的座標
                SeltaRia1.Kline_X(1) = KeyPointX(0)
                SeltaRia1.Kline_Y(1) = KeyPointY(0)

                SeltaRia1.Kline_X(2) = KeyPointX(7)
                SeltaRia1.Kline_Y(2) = KeyPointY(7)
            ' Case 2 swaps the axes: the tongue reaches along +X and the length TonW runs along
            ' -Y. With the same trace inputs, points 0–7 are (-2,-2), (2,2), (18,-1.75),
            ' (22,-5.75), (22,-54.25), (18,-58.25), (2,-62), (-2,-58).
            Case 2         '左
                '原點
                KeyPointX(0) = X - P_dh
                KeyPointY(0) = Y - P_dh

                KeyPointX(1) = KeyPointX(0) + (P_dh * 2)
                KeyPointY(1) = KeyPointY(0) + (P_dh * 2)

                KeyPointX(2) = KeyPointX(1) + (TonH - TonH三角邊)
                KeyPointY(2) = KeyPointY(1) - (TonH底角邊 - 三角型傾斜)

                KeyPointX(3) = KeyPointX(2) + TonH三角邊
                KeyPointY(3) = KeyPointY(2) - TonH三角邊

                ' Points 7 down to 4 are derived backwards from point 7, so they must be assigned
                ' in exactly this order. Point 6 ends at Y - P_dh - TonW, which is TonW + 2 × P_dh
                ' from point 1, as in the other cases.
                KeyPointX(7) = KeyPointX(0)
                KeyPointY(7) = KeyPointY(0) - (TonW - (P_dh * 2))

                KeyPointX(6) = KeyPointX(1)
                KeyPointY(6) = KeyPointY(7) - (P_dh * 2)


                KeyPointX(5) = KeyPointX(2)
                KeyPointY(5) = KeyPointY(6) + (TonH底角邊 - 三角型傾斜)

                KeyPointX(4) = KeyPointX(3)
                KeyPointY(4) = KeyPointY(5) + TonH三角邊

                LineGO1(KeyPointX, KeyPointY, 0, 2, 0)
                ''                舌片
                CVCX(0) = KeyPointX(3) + (KeyPointY(3) - KeyPointY(2)) / 3
                CVCY(0) = KeyPointY(3) + (KeyPointX(3) - KeyPointX(2)) / 3

                ' The upper corner curve from point 2 to point 3 passes point 3's X with a Y one
                ' third of TonH三角邊 past point 2, giving (22,-3.08) in the trace, then point 3
                ' itself.
                CVCX(1) = KeyPointX(3)
                CVCY(1) = KeyPointY(3) - TonH底角邊
                CVCX(3) = KeyPointX(2) - (KeyPointY(3) - KeyPointY(2)) / 3
                CVCY(3) = KeyPointY(2) - (KeyPointX(3) - KeyPointX(2)) / 3

                CVCX(4) = KeyPointX(2)
                CVCY(4) = KeyPointY(2)

                子路徑 = crv.CreateSubPath(KeyPointX(2), KeyPointY(2))
                子路徑.AppendCurveSegment2(KeyPointX(3), KeyPointY(3), CVCX(1), KeyPointY(2) - TonH三角邊 / 3, KeyPointX(3), KeyPointY(3))
                子路徑 = Nothing

                LineGO1(KeyPointX, KeyPointY, 3, 4, 0)
                '右左歪
                CVCX(0) = KeyPointX(5) - (KeyPointX(5) - KeyPointX(4)) / 3
                CVCY(0) = KeyPointY(5) - (KeyPointY(5) - KeyPointY(4)) / 3
                CVCX(1) = KeyPointX(6) - TonH底角邊
                CVCY(1) = KeyPointY(3)
                ' The lower corner goes from point 5 to point 4 with the pair (point 4's X, point
                ' 5's Y + TonH三角邊 / 3), giving (22,-56.92) in the trace.
                CVCX(3) = KeyPointX(5) + (KeyPointX(5) - KeyPointX(4)) / 3
                CVCY(3) = KeyPointY(4) + (KeyPointY(5) - KeyPointY(4)) / 3
                CVCX(4) = KeyPointX(4)
                CVCY(4) = KeyPointY(4)

                子路徑 = crv.CreateSubPath(KeyPointX(5), KeyPointY(5))
                子路徑.AppendCurveSegment2(KeyPointX(4), KeyPointY(4), KeyPointX(4), KeyPointY(5) + TonH三角邊 / 3, KeyPointX(4), KeyPointY(4))
                子路徑 = Nothing


                LineGO1(KeyPointX, KeyPointY, 5, 7, 0)
                '關閉線　頭尾線
                KeyPointX(8) = KeyPointX(0)
                KeyPointY(8) = KeyPointY(0)

                KeyPointX(9) = KeyPointX(7)
                KeyPointY(9) = KeyPointY(7)
                '取前面的座標
                SeltaRia1.Kline_X(1) = KeyPointX(0)
                SeltaRia1.Kline_Y(1) = KeyPointY(0)

                SeltaRia1.Kline_X(2) = KeyPointX(7)
                SeltaRia1.Kline_Y(2) = KeyPointY(7)
        End Select
        Return 回傳值(6)
    End Function






    Public Function 三角型底邊(ByVal 大底邊 As Single, ByVal 大對邊 As Single, ByVal 小對邊 As Single) As Single
        ' Similar triangles keep the base-to-opposite ratio, so the result is 大底邊 / 大對邊 × 小對邊; for
        ' example, 5, 16 and 4 give 1.25. The division is floating point, so 大對邊 = 0 (TonH = 2 ×
        ' P_dh) yields infinity, or NaN when TonH is also 0, rather than an exception. That value
        ' then flows into the key points.
        Dim A As Single = 大底邊
        Dim B As Single = 大對邊
        Dim 小底邊 As Single
        Dim 小C As Single = 小對邊
        小底邊 = ((A / B) * 小C)
        三角型底邊 = 小底邊
    End Function






End Module
