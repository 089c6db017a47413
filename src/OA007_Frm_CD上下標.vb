' Builds a layout in the drawing program from millimetre values typed into the form. The layout
' has base-image panels and a promo strip made of a bleed, a body and a second bleed, plus
' optional cut lines, dimension marks and guides. Go開始繪製 checks OpenDRAW, minimizes the form and
' runs CDdownup, which does all the work in one pass. CheckBox6 and CheckBox7 choose which parts
' exist, and CheckBox5 doubles the base panel. The box coordinates computed in the template step
' are reused by the dimension and guide steps, so those steps rely on the template step running
' first in the same call.
Imports System.Math
Imports System.Drawing
Imports SeltaRia.mainModule
Imports SeltaRia.SeltaRia1

Public Class OA007_Frm_CD上下標

    ''' <summary>
    ''' Every section tests the same CheckBox6/CheckBox7/CheckBox5 cases in turn. If neither
    ''' CheckBox6 nor CheckBox7 is checked, no case matches anywhere, so only the page and the size
    ''' label are produced.
    ''' </summary>
    Private Sub CDdownup()
        Dim Px(30) As Single
        Dim Py(30) As Single
        Dim LPX, LPY As Single
        Dim x1_H, y01_H, y02_H As Single
        Dim x1_W, y01_W, y02_W As Single
        Dim y11_H, y12_H, y11_W, y12_W As Single
        Dim y21_H, y22_H, y21_W, y22_W As Single
        Dim y31_H, y32_H, y31_W, y32_W As Single
        Dim LineW11, LineH11, LineW12, LineH12 As Single
        Dim LineW21, LineH21, LineW22, LineH22 As Single
        Dim LineW31, LineH31, LineW32, LineH32 As Single
        Dim LineW41, LineH41, LineW42, LineH42 As Single
        Dim LineW51, LineH51, LineW52, LineH52 As Single
        Dim Dimension1, WR As Single
        Dim DimenL1, DimenW1, DimenH1 As Single
        Dim DimenL2, DimenW2, DimenH2 As Single
        Dim BT_Length, BT_Width, T_Length, T_Width, Bleed_H As Single

        ' Val returns 0 for empty or non-numeric text. Dividing by 10 turns the millimetre entries
        ' into centimetres, which matches the cdrCentimeter unit set below: 120 becomes 12.
        BT_Length = Val(TextBox1.Text) / 10 '底圖長度 
        BT_Width = Val(TextBox2.Text) / 10 '底圖寬度
        T_Length = Val(TextBox4.Text) / 10 '文宣長度
        T_Width = Val(TextBox5.Text) / 10  '文宣寬度
        Bleed_H = Val(TextBox6.Text) / 10 '出血
        '計算標準完成尺寸
        If CheckBox6.Checked And CheckBox7.Checked Then
            If CheckBox5.Checked Then
                ' Worked example: BT_Length 12, T_Length 10 and Bleed_H 0.3 give 24 + 10 + 0.6 +
                ' 0.4 = 35.0. The 0.4 is the gap left between the last base panel and the promo
                ' strip.
                Dimension1 = BT_Length * 2 + T_Length + Bleed_H * 2 + 0.4
                WR = BT_Width
            Else
                Dimension1 = BT_Length + T_Length + Bleed_H * 2 + 0.4
                WR = BT_Width
            End If

        ElseIf CheckBox6.Checked Then '只有底圖
            ' Base only: the page length is one or two panel lengths, with no bleed and no gap.
            If CheckBox5.Checked Then
                Dimension1 = BT_Length * 2
            Else
                Dimension1 = BT_Length
            End If
            WR = BT_Width

        ElseIf CheckBox7.Checked Then '只有文宣
            ' Promo only: the page is exactly the body plus two bleeds, with no 0.4 gap, because
            ' the strip starts at the margin.
            Dimension1 = T_Length + Bleed_H * 2
            WR = T_Width
        End If

        ' Both margins are zero, so every "0 - LPX" and "0 - LPY" below evaluates to 0. Every box
        ' and line is positioned from these two values.
        LPX = 0 '左邊界
        LPY = 0 '上邊界
        DRAW.Unit = cdrCentimeter 'cm
        ' The new page is created before it is sized. If no part is selected, Dimension1 and WR
        ' keep their declared value 0 when passed to SetSize.
        Call SetNewPage()
        doc1.MasterPage.SetSize(Dimension1, WR)
        ' Template boxes go on the 尺寸台紙 layer. That layer is locked only after all of them are
        ' drawn.
        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate
        ' The label is placed at 0.3, 0.3 and built from SL, SW and SH, each multiplied by 10 and
        ' followed by "mm".
        Call UsersName(0.3, 0.3, SL * 10 & " X " & SW * 10 & " X " & SH * 10 & "mm")
        '*************繪製 版型 START**************
        If CheckBox6.Checked And CheckBox7.Checked Then
            If CheckBox5.Checked Then
                ' By value, the first and third arguments to 方塊 advance along the page length (the
                ' Dimension1 direction), and the second and fourth along the width. The variable
                ' names do not follow that split.
                y01_H = 0 - LPX
                x1_H = 0 - LPY
                y02_H = x1_H + BT_Width
                x1_W = y01_H + BT_Length
                Call 方塊(y01_H, x1_H, x1_W, y02_H, 0) 'BG1-固定側框 
                ' The second panel starts where the first ends: with BT_Length 12 it spans 12 to
                ' 24. y01_H and x1_W keep this second panel's values, and the dimension step
                ' depends on that.
                y01_H = x1_W
                x1_H = 0 - LPY
                y02_H = x1_H + BT_Width
                x1_W = y01_H + BT_Length
                Call 方塊(y01_H, x1_H, x1_W, y02_H, 0) 'BG1-固定側框
            Else
                y01_H = 0 - LPX
                x1_H = 0 - LPY
                y02_H = x1_H + BT_Width
                x1_W = y01_H + BT_Length
                Call 方塊(y01_H, x1_H, x1_W, y02_H, 0) 'BG1-固定側框 
            End If
            ' The promo strip starts 0.4 past the last base panel, and its three boxes chain end
            ' to start. Continuing the example: bleed 24.4–24.7, body 24.7–34.7, bleed 34.7–35.0,
            ' which ends exactly at Dimension1.
            y11_W = x1_W + 0.4
            y11_H = 0 - LPY
            y12_H = y11_H + T_Width
            y12_W = y11_W + Bleed_H
            Call 方塊(y11_W, y11_H, y12_W, y12_H, 0)
            y21_H = y11_H
            y21_W = y12_W
            y22_H = y21_H + T_Width
            y22_W = y21_W + T_Length
            Call 方塊(y21_W, y21_H, y22_W, y22_H, 0)
            y31_H = 0 - LPY
            y31_W = y22_W
            ' Based on y11_H rather than y31_H, but both are 0 - LPY, so the result is the same.
            y32_H = y11_H + T_Width
            y32_W = y31_W + Bleed_H
            Call 方塊(y31_W, y31_H, y32_W, y32_H, 0)

        ElseIf CheckBox6.Checked Then '只有底圖
            ' The first panel matches the combined case; the second is added only when CheckBox5
            ' is checked.
            y01_H = 0 - LPX
            x1_H = 0 - LPY
            y02_H = x1_H + BT_Width
            x1_W = y01_H + BT_Length
            Call 方塊(y01_H, x1_H, x1_W, y02_H, 0) 'BG1-固定側框

            If CheckBox5.Checked Then
                y01_H = x1_W
                x1_H = 0 - LPY
                y02_H = x1_H + BT_Width
                x1_W = y01_H + BT_Length
                Call 方塊(y01_H, x1_H, x1_W, y02_H, 0) 'BG1-固定側框-2
            End If
        ElseIf CheckBox7.Checked Then
            ' Starting at the margin instead of after a panel, the three boxes fill T_Length + 2 ×
            ' Bleed_H, which is exactly Dimension1 for this case.
            y11_W = 0 - LPX
            y11_H = 0 - LPY
            y12_H = y11_H + T_Width
            y12_W = y11_W + Bleed_H
            Call 方塊(y11_W, y11_H, y12_W, y12_H, 0)
            y21_H = y11_H
            y21_W = y12_W
            y22_H = y21_H + T_Width
            y22_W = y21_W + T_Length
            Call 方塊(y21_W, y21_H, y22_W, y22_H, 0)
            y31_H = 0 - LPY
            y31_W = y22_W
            y32_H = y11_H + T_Width
            y32_W = y31_W + Bleed_H
            Call 方塊(y31_W, y31_H, y32_W, y32_H, 0)
        End If

        ' The layer is locked once all template boxes exist. Every later step activates another
        ' layer before drawing.
        With DRAW.ActivePage.Layers(My.Resources.尺寸台紙)
            .Editable = False
        End With
        '*************繪製 版型 END ***************

        '*************裁切線繪製 START*************
        If Chk_Buld_A.Checked Then
            ' Cut lines go on the 製稿圖層 layer, independent of the dimension and guide options.
            DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate
            If CheckBox6.Checked And CheckBox7.Checked Then
                If CheckBox5.Checked Then
                    '圖檔
                    LineW11 = 0 - LPY - 0.2
                    ' Each cut-line group writes five points into Px/Py: four corners, then the
                    ' first corner again to close the outline. LineGOB receives that group's index
                    ' range. Py is pushed 0.2 outside the panel: BT_Length 12 gives -0.2 to 12.2.
                    ' Px here ends at BT_Width, while the single-panel branch adds 0.4 and ends at
                    ' BT_Width + 0.2.
                    LineH11 = 0 - LPX - 0.2
                    LineW12 = LineW11 + BT_Length + 0.4
                    LineH12 = LineH11 + BT_Width + 0.2
                    Px(0) = LineH11
                    Py(0) = LineW11
                    Px(1) = LineH12
                    Py(1) = Py(0)
                    Px(2) = Px(1)
                    Py(2) = LineW12
                    Px(3) = Px(0)
                    Py(3) = Py(2)
                    Px(4) = Px(0)
                    Py(4) = Py(0)
                    Call LineGOB(Px, Py, 0, 4, 10, 0, 0, 0)

                    LineW21 = 0 - LPY - 0.2
                    ' This group starts at the previous group's end, LineH12, so the outlines
                    ' abut. Its last four LineGOB arguments differ from group one's.
                    LineH21 = LineH12
                    LineW22 = LineW21 + BT_Length + 0.4
                    LineH22 = LineH21 + BT_Width + 0.2
                    Px(5) = LineH21
                    Py(5) = LineW21
                    Px(6) = LineH22
                    Py(6) = Py(5)
                    Px(7) = Px(6)
                    Py(7) = LineW22
                    Px(8) = Px(5)
                    ' Taken from Py(2) rather than Py(7), but the two are equal, since LineW21
                    ' equals LineW11 and both add BT_Length + 0.4.
                    Py(8) = Py(2)
                    Px(9) = Px(5)
                    Py(9) = Py(5)
                    Call LineGOB(Px, Py, 5, 9, 0, 10, 0, 0)

                    LineH31 = LineH22
                    LineW31 = 0 - LPY - 0.2
                    ' The promo groups size Py from T_Width instead of BT_Length: LineW32 = -0.2 +
                    ' T_Width + 0.4.
                    LineW32 = LineW31 + T_Width + 0.4
                    LineH32 = LineH31 + Bleed_H + 0.2
                    Px(10) = LineH31
                    Py(10) = LineW31
                    Px(11) = LineH32
                    Py(11) = Py(10)
                    Px(12) = Px(11)
                    Py(12) = LineW32
                    Px(13) = Px(10)
                    Py(13) = Py(12)
                    Px(14) = Px(10)
                    Py(14) = Py(10)
                    Call LineGOB(Px, Py, 10, 14, 10, 10, 0, 0)

                    LineW41 = 0 - LPY - 0.2
                    LineH41 = LineH32
                    LineW42 = LineW31 + T_Width + 0.4
                    ' The body group adds T_Length with no extension, while each bleed group adds
                    ' Bleed_H + 0.2.
                    LineH42 = LineH41 + T_Length
                    Px(15) = LineH41
                    Py(15) = LineW41
                    Px(16) = LineH42
                    Py(16) = Py(15)
                    Px(17) = Px(16)
                    Py(17) = LineW42
                    Px(18) = Px(15)
                    Py(18) = Py(17)
                    Px(19) = Px(15)
                    Py(19) = Py(15)
                    Call LineGOB(Px, Py, 15, 19, 10, 10, 0, 0)
                    LineW51 = 0 - LPY - 0.2
                    LineH51 = LineH42
                    LineW52 = LineW31 + T_Width + 0.4
                    LineH52 = LineH51 + Bleed_H + 0.2
                    ' This last bleed is drawn twice, once by CreateRectangleB and once by
                    ' LineGOB. CreateRectangleB receives the W value before the H value, the
                    ' reverse of the order stored in Px/Py.
                    CreateRectangleB(LineW51, LineH51, LineW52, LineH52, 10, 10, 0, 0)
                    Px(20) = LineH51
                    Py(20) = LineW51
                    Px(21) = LineH52
                    Py(21) = Py(20)
                    Px(22) = Px(21)
                    Py(22) = LineW52
                    Px(23) = Px(20)
                    Py(23) = Py(22)
                    Px(24) = Px(20)
                    Py(24) = Py(20)
                    Call LineGOB(Px, Py, 20, 24, 10, 10, 0, 0)
                Else
                    '圖檔
                    LineW11 = 0 - LPY - 0.2
                    LineH11 = 0 - LPX - 0.2
                    LineW12 = LineW11 + BT_Length + 0.4
                    LineH12 = LineH11 + BT_Width + 0.4
                    Px(0) = LineH11
                    Py(0) = LineW11
                    Px(1) = LineH12
                    Py(1) = Py(0)
                    Px(2) = Px(1)
                    Py(2) = LineW12
                    Px(3) = Px(0)
                    Py(3) = Py(2)
                    Px(4) = Px(0)
                    Py(4) = Py(0)
                    Call LineGOB(Px, Py, 0, 4, 10, 0, 0, 0)

                    LineH31 = LineH12
                    LineW31 = 0 - LPY - 0.2
                    LineW32 = LineW31 + T_Width + 0.4
                    LineH32 = LineH31 + Bleed_H + 0.2
                    ' Here the first promo bleed is the shape that gets both a CreateRectangleB
                    ' and a LineGOB outline.
                    CreateRectangleB(LineW31, LineH31, LineW32, LineH32, 10, 10, 0, 0)
                    Px(5) = LineH31
                    Py(5) = LineW31
                    Px(6) = LineH32
                    Py(6) = Py(5)
                    Px(7) = Px(6)
                    Py(7) = LineW32
                    Px(8) = Px(5)
                    Py(8) = Py(7)
                    Px(9) = Px(5)
                    Py(9) = Py(5)
                    Call LineGOB(Px, Py, 5, 9, 0, 10, 0, 0)

                    LineW41 = 0 - LPY - 0.2
                    LineH41 = LineH32
                    LineW42 = LineW31 + T_Width + 0.4
                    LineH42 = LineH41 + T_Length
                    Px(10) = LineH41
                    Py(10) = LineW41
                    Px(11) = LineH42
                    Py(11) = Py(10)
                    Px(12) = Px(11)
                    Py(12) = LineW42
                    Px(13) = Px(10)
                    Py(13) = Py(12)
                    Px(14) = Px(10)
                    Py(14) = Py(10)
                    Call LineGOB(Px, Py, 10, 14, 10, 10, 0, 0)

                    LineW51 = 0 - LPY - 0.2
                    LineH51 = LineH42
                    LineW52 = LineW31 + T_Width + 0.4
                    LineH52 = LineH51 + Bleed_H + 0.2
                    Px(15) = LineH51
                    Py(15) = LineW51
                    Px(16) = LineH52
                    Py(16) = Py(15)
                    Px(17) = Px(16)
                    Py(17) = LineW52
                    Px(18) = Px(15)
                    Py(18) = Py(17)
                    Px(19) = Px(15)
                    Py(19) = Py(15)
                    Call LineGOB(Px, Py, 15, 19, 10, 0, 0, 0)
                End If

            ElseIf CheckBox7.Checked Then
                ' Promo-only cut lines start 0.2 before the margin, the same extension used for
                ' base panels.
                LineH31 = 0 - LPX - 0.2
                LineW31 = 0 - LPY - 0.2
                LineW32 = LineW31 + T_Width + 0.4
                LineH32 = LineH31 + Bleed_H + 0.2
                Px(0) = LineH31
                Py(0) = LineW31
                Px(1) = LineH32
                Py(1) = Py(0)
                Px(2) = Px(1)
                Py(2) = LineW32
                Px(3) = Px(0)
                Py(3) = Py(2)
                Px(4) = Px(0)
                Py(4) = Py(0)
                Call LineGOB(Px, Py, 0, 4, 10, 0, 0, 0)

                LineW41 = 0 - LPY - 0.2
                LineH41 = LineH32
                LineW42 = LineW31 + T_Width + 0.4
                LineH42 = LineH41 + T_Length
                ' The body is drawn both as a rectangle and as the LineGOB outline that follows.
                CreateRectangleB(LineW41, LineH41, LineW42, LineH42, 0, 10, 0, 0)
                Px(5) = LineH41
                Py(5) = LineW41
                Px(6) = LineH42
                Py(6) = Py(5)
                Px(7) = Px(6)
                Py(7) = LineW42
                Px(8) = Px(5)
                ' Py(2) equals LineW42 here, because both are LineW31 + T_Width + 0.4, so the
                ' outline closes correctly.
                Py(8) = Py(2)
                Px(9) = Px(5)
                Py(9) = Py(5)
                Call LineGOB(Px, Py, 5, 9, 0, 10, 0, 0)

                LineW51 = 0 - LPY - 0.2
                LineH51 = LineH42
                LineW52 = LineW31 + T_Width + 0.4
                LineH52 = LineH51 + Bleed_H + 0.2
                Px(10) = LineH51
                Py(10) = LineW51
                Px(11) = LineH52
                Py(11) = Py(10)
                Px(12) = Px(11)
                Py(12) = LineW52
                Px(13) = Px(10)
                Py(13) = Py(12)
                Px(14) = Px(10)
                Py(14) = Py(10)
                Call LineGOB(Px, Py, 10, 14, 10, 10, 0, 0)
            ElseIf CheckBox6.Checked Then '只有底圖
                If CheckBox5.Checked Then
                    '圖檔
                    LineW11 = 0 - LPY - 0.2
                    LineH11 = 0 - LPX - 0.2
                    LineW12 = LineW11 + BT_Length + 0.4
                    LineH12 = LineH11 + BT_Width + 0.2
                Else
                    '圖檔
                    LineW11 = 0 - LPY - 0.2
                    LineH11 = 0 - LPX - 0.2
                    LineW12 = LineW11 + BT_Length + 0.4
                    LineH12 = LineH11 + BT_Width + 0.4
                End If
                ' Only the Px extent depends on CheckBox5. The points use slots 10–14 of the
                ' shared arrays.
                Px(10) = LineH11
                Py(10) = LineW11
                Px(11) = LineH12
                Py(11) = Py(10)
                Px(12) = Px(11)
                Py(12) = LineW12
                Px(13) = Px(10)
                Py(13) = Py(12)
                Px(14) = Px(10)
                Py(14) = Py(10)
                Call LineGOB(Px, Py, 10, 14, 10, 0, 0, 0)
                ' The second base panel gets only a CreateRectangleB, with no LineGOB outline. It
                ' starts at LineH12, where the first outline ends.
                If CheckBox5.Checked Then
                    LineW21 = LineW11
                    LineH21 = LineH12
                    LineW22 = LineW21 + BT_Length + 0.4
                    LineH22 = LineH21 + BT_Width + 0.2
                    CreateRectangleB(LineW21, LineH21, LineW22, LineH22, 10, 10, 0, 0)
                End If

            End If
        End If

        ' This step runs whether or not cut lines were drawn, because it reads only coordinates
        ' from the template step.
        If Chk_Dimension_A.Checked Then
            '尺寸標示 start *******
            DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate
            If CheckBox6.Checked And CheckBox7.Checked Then
                If CheckBox5.Checked Then
                    ' DimenL2 and DimenH2 are the start and end along the length, and DimenW2 is
                    ' the panel's far width edge.
                    DimenW2 = y02_H
                    DimenL2 = y01_H
                    DimenH2 = x1_W
                    Call SizelineW1(DimenL2, DimenW2, DimenH2, 2, 0)
                    DimenW2 = y02_H
                    ' After the doubling, y01_H and x1_W hold the second panel's start and end.
                    ' Subtracting BT_Length measures the first panel: 24 − 12 = 12 down to 12 − 12
                    ' = 0.
                    DimenL2 = y01_H - BT_Length
                    DimenH2 = x1_W - BT_Length
                    Call SizelineW1(DimenL2, DimenW2, DimenH2, 2, 0)
                    DimenW2 = y12_H
                    DimenL2 = y11_W
                    DimenH2 = y12_W
                    Call SizelineW1(DimenL2, DimenW2, DimenH2, 3, 0)
                    DimenW2 = y22_H
                    DimenL2 = y21_W
                    DimenH2 = y22_W
                    Call SizelineW1(DimenL2, DimenW2, DimenH2, 2, 0)
                    DimenW2 = y32_H
                    DimenL2 = y31_W
                    DimenH2 = y32_W
                    Call SizelineW1(DimenL2, DimenW2, DimenH2, 3, 0)
                Else
                    DimenW2 = y02_H
                    DimenL2 = y01_H
                    DimenH2 = x1_W
                    Call SizelineW1(DimenL2, DimenW2, DimenH2, 2, 0)
                    DimenW2 = y12_H
                    DimenL2 = y11_W
                    DimenH2 = y12_W
                    Call SizelineW1(DimenL2, DimenW2, DimenH2, 3, 0)
                    DimenW2 = y22_H
                    DimenL2 = y21_W
                    DimenH2 = y22_W
                    Call SizelineW1(DimenL2, DimenW2, DimenH2, 2, 0)
                    DimenW2 = y32_H
                    DimenL2 = y31_W
                    DimenH2 = y32_W
                    Call SizelineW1(DimenL2, DimenW2, DimenH2, 3, 0)
                End If
                ' In both cases DimenH1 ends up at the first panel's start: with a doubled panel
                ' 12 − 12 = 0, otherwise y01_H is already 0.
                If CheckBox5.Checked Then
                    DimenH1 = y01_H - BT_Length
                Else
                    DimenH1 = y01_H
                End If
                DimenL1 = x1_H
                DimenW1 = y02_H
                Call SizelineH1(DimenL1, DimenH1, DimenW1, 2, 0, 0)
                ' The second SizelineH1 sits at the strip's far end, y32_W, and passes -2 where
                ' the first passes 2.
                DimenH1 = y32_W
                DimenL1 = y31_H
                DimenW1 = y32_H
                Call SizelineH1(DimenL1, DimenH1, DimenW1, -2, 0, 0)
            ElseIf CheckBox6.Checked Then
                If CheckBox5.Checked Then
                    DimenW2 = y02_H
                    DimenL2 = y01_H
                    DimenH2 = x1_W
                    Call SizelineW1(DimenL2, DimenW2, DimenH2, 2, 0)
                    DimenW2 = y02_H
                    DimenL2 = y01_H - BT_Length
                    DimenH2 = x1_W - BT_Length
                    Call SizelineW1(DimenL2, DimenW2, DimenH2, 2, 0)
                Else
                    DimenW2 = y02_H
                    DimenL2 = y01_H
                    DimenH2 = x1_W
                    Call SizelineW1(DimenL2, DimenW2, DimenH2, 2, 0)
                End If
                ' A doubled base gets a SizelineH1 at each panel start (0 and BT_Length); a single
                ' panel gets one at 0.
                If CheckBox5.Checked Then
                    DimenH1 = y01_H - BT_Length
                    DimenL1 = x1_H
                    DimenW1 = y02_H
                    Call SizelineH1(DimenL1, DimenH1, DimenW1, 2, 0, 0)
                    DimenH1 = y01_H
                    DimenL1 = x1_H
                    DimenW1 = y02_H
                    Call SizelineH1(DimenL1, DimenH1, DimenW1, 2, 0, 0)
                Else
                    DimenH1 = y01_H
                    DimenL1 = x1_H
                    DimenW1 = y02_H
                    Call SizelineH1(DimenL1, DimenH1, DimenW1, 2, 0, 0)
                End If
            ElseIf CheckBox7.Checked Then
                DimenW2 = y12_H
                DimenL2 = y11_W
                DimenH2 = y12_W
                ' Promo-only dimensions pass SH + 1 as the fourth argument instead of the fixed
                ' values used in the other cases.
                Call SizelineW1(DimenL2, DimenW2, DimenH2, SH + 1, 0)
                DimenW2 = y22_H
                DimenL2 = y21_W
                DimenH2 = y22_W
                Call SizelineW1(DimenL2, DimenW2, DimenH2, SH + 1, 0)
                DimenW2 = y32_H
                DimenL2 = y31_W
                DimenH2 = y32_W
                Call SizelineW1(DimenL2, DimenW2, DimenH2, SH + 1, 0)

                DimenH1 = y32_W
                DimenL1 = y31_H
                DimenW1 = y32_H
                Call SizelineH1(DimenL1, DimenH1, DimenW1, -2, 0, 0)
            End If
            '尺寸標示 end *******
            With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
                ' The dimension layer is locked and made non-printable only after every mark is
                ' drawn.
                .Editable = False
                .Printable = False
            End With
        End If
        '*************裁切線繪製 END ***************

        '*************輔助想繪製 START *************
        If Chk_GuideLine_A.Checked Then
            ' The same formulas as in the cut-line step, so these guides are placed the same way
            ' whether or not Chk_Buld_A is checked.
            LineW11 = 0 - LPY - 0.2
            ' LineW12 = BT_Length + 0.2, so the four guides below fall at -0.2, 0, BT_Length and
            ' BT_Length + 0.2. The second GuideLine argument is 0 for these values and 1 for
            ' positions along the page length.
            LineW12 = LineW11 + BT_Length + 0.4
            LineW31 = LineW11
            LineW32 = LineW31 + T_Width + 0.4
            If CheckBox6.Checked And CheckBox7.Checked Then
                Call GuideLine(LineW11 + 0.2, 0)
                Call GuideLine(LineW11, 0)
                Call GuideLine(LineW12, 0)
                Call GuideLine(LineW12 - 0.2, 0)
                ' y12_H comes from the template step and equals T_Width, the promo strip's far
                ' width edge.
                Call GuideLine(y12_H, 0)
                If CheckBox5.Checked Then
                    ' These values are recomputed from LPX here, not taken from the template
                    ' variables. With BT_Length 12 doubled, guides fall at -0.2, 0, 12, 12.2 and
                    ' then 11.8, 12, 24, 24.2.
                    y01_W = 0 - LPX
                    y02_W = y01_W + BT_Length
                    Call GuideLine(y01_W - 0.2, 1)
                    Call GuideLine(y01_W, 1)
                    Call GuideLine(y02_W, 1)
                    Call GuideLine(y02_W + 0.2, 1)
                    y01_W = y02_W
                    y02_W = y01_W + BT_Length
                    Call GuideLine(y01_W - 0.2, 1)
                    Call GuideLine(y01_W, 1)
                    Call GuideLine(y02_W, 1)
                    Call GuideLine(y02_W + 0.2, 1)
                    ' The promo guides reuse template values. No guide is drawn at y12_W, because
                    ' it equals y21_W, which is drawn.
                    Call GuideLine(y11_W, 1)
                    Call GuideLine(y21_W, 1)
                    Call GuideLine(y22_W, 1)
                    Call GuideLine(y32_W, 1)
                    Call GuideLine(y32_W + 0.2, 1)
                Else
                    y01_W = 0 - LPX
                    y02_W = y01_W + BT_Length
                    Call GuideLine(y01_W - 0.2, 1)
                    Call GuideLine(y01_W, 1)
                    Call GuideLine(y02_W, 1)
                    Call GuideLine(y02_W + 0.2, 1)
                    Call GuideLine(y11_W, 1)
                    Call GuideLine(y21_W, 1)
                    Call GuideLine(y22_W, 1)
                    Call GuideLine(y32_W, 1)
                    Call GuideLine(y32_W + 0.2, 1)
                End If
            ElseIf CheckBox7.Checked Then
                ' With T_Width 5, LineW31 is -0.2 and LineW32 is 5.2, so the horizontal guides
                ' fall at 0, -0.2, 5 and 5.2.
                Call GuideLine(y11_W - 0.2, 1)
                Call GuideLine(y11_W, 1)
                Call GuideLine(y12_W, 1)
                Call GuideLine(y22_W, 1)
                Call GuideLine(y32_W, 1)
                Call GuideLine(y32_W + 0.2, 1)
                Call GuideLine(LineW31 + 0.2, 0)
                Call GuideLine(LineW31, 0)
                Call GuideLine(LineW32 - 0.2, 0)
                Call GuideLine(LineW32, 0)
            ElseIf CheckBox6.Checked Then

                y01_W = 0 - LPX
                y02_W = y01_W + BT_Length
                Call GuideLine(y01_W - 0.2, 1)
                Call GuideLine(y01_W, 1)
                Call GuideLine(y02_W, 1)
                If CheckBox5.Checked Then
                    ' A doubled base gets guides at the far end of the second panel and 0.2 beyond
                    ' it. The guide from the line above marks the joint, and no guide is drawn at
                    ' y02_W + 0.2.
                    Call GuideLine(y02_W + BT_Length, 1)
                    Call GuideLine(y02_W + BT_Length + 0.2, 1)
                Else
                    Call GuideLine(y02_W + 0.2, 1)
                End If

                Call GuideLine(LineW11 + 0.2, 0)
                Call GuideLine(LineW11, 0)
                Call GuideLine(LineW12, 0)
                Call GuideLine(LineW12 - 0.2, 0)
            End If

        End If
        '*************輔助想繪製 END   *************
        全螢幕預覽()
    End Sub

    ''' <summary>
    ''' Hides GroupBoxPaperDep and shows the CD上下標平面圖 resource image in PictureBox1.
    ''' </summary>
    Private Sub OA007_Frm_CD上下標_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.GroupBoxPaperDep.Visible = False
        Me.PictureBox1.Image = My.Resources.CD上下標平面圖
    End Sub

    ''' <summary>
    ''' Drawing runs only when OpenDRAW returns True. The form is minimized before CDdownup starts.
    ''' </summary>
    Public Overrides Sub Go開始繪製()
        If OpenDRAW() = False Then
            Exit Sub
        End If
        Me.WindowState = FormWindowState.Minimized
        Call CDdownup()
    End Sub

End Class
