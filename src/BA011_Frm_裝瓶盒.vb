' Lays out a flat box blank in the drawing application from the form's inputs and option buttons.
' TwoLidBOX雙蓋盒 checks the sizes, divides every entry by 10, picks the paper allowances and fills
' the class arrays Ax/Ay with outline vertices. It then calls the shared drawing helpers, so the
' outline path is built from those vertices, and K_Line builds a second path from point pairs
' saved in CX/CY and KLineX/KLineY. The two paths are grouped and their layer is locked. The
' optional bleed, guide, trim-mark and dimension passes read the same arrays, so they run only
' after the main layout.
Imports System.Runtime.InteropServices


Public Class BA011_Frm_裝瓶盒
    Inherits frmBase
    Dim s1, Pg, Layer, collPages, col, lr1
    Dim InsertSize As Single '糊邊距離
    Dim EarSize As Single
    Dim AY1, AY2, by1, bx2, by2, CY1, DY1, DY2 As Single
    Dim AX1 As Single
    Dim AX2, GX2, fx1, fy1, fx2, fy2, dx2 As Single
    Dim Wid_Size As Single '整體寬
    Dim Walensize As Single
    Dim Heig_size As Single '整體高
    Dim tonwd, tonhe As Single
    ''' <summary>
    ''' Outline vertices by point number, only some indices used. With PastLeft_Check on, Ax(1) =
    ''' InsertSize + 1 and panel edges follow at Ax(7) = Ax(1)+SH, Ax(14) = Ax(7)+SW, Ax(20) =
    ''' Ax(14)+SH and Ax(21) = Ax(20)+SW. The lower row mirrors these, so Ax(31)=Ax(20),
    ''' Ax(37)=Ax(14) and Ax(38)=Ax(7).
    ''' </summary>
    Dim Ax(50) As Single
    Dim Ay(50) As Single
    Dim BX(5) As Single
    Dim BY(5) As Single
    ''' <summary>
    ''' Line endpoints that K_Line joins in consecutive pairs (1-2, 3-4 and so on). Slots 21-28 are
    ''' written by 繪製內襯, and most others are filled while the blank is laid out.
    ''' </summary>
    Dim CX(35) As Single
    Dim CY(35) As Single
    ''' <summary>
    ''' Bleed outline points, filled and consumed only inside Bleeding.
    ''' </summary>
    Dim DX(50) As Single
    Dim DY(50) As Single
    Dim InsDep As Single
    Dim Yb As Single
    Dim Startindex As Boolean
    Dim Kline_X1 As Single
    Dim Kline_Y1 As Single
    Dim Kline_X2 As Single
    Dim Kline_Y2 As Single
	''' <summary>
	''' Copies of Kline_X/Kline_Y taken right after each helper call, so the six pairs survive until
	''' K_Line draws them.
	''' </summary>
	Dim KLineX(15) As Single
	Dim KLineY(15) As Single
    Public Overrides Sub ShowPicture()
        PictureBox1.Image = My.Resources.裝瓶盒2
    End Sub

    Sub TwoLidBOX雙蓋盒()
        ' Compares the raw entries: TextBox2 and TextBox3 must each exceed TextBox7 by at least 5.
        ' For example, 50 with a hole of 48 gives 2 < 5, so the method stops before anything is
        ' drawn.
        If Val(TextBox2.Text) - Val(TextBox7.Text) < 5 Or Val(TextBox3.Text) - Val(TextBox7.Text) < 5 Then
            MsgBox("圓孔直徑必須小於長或寬5mm以上，建議至少10mm以上。", MsgBoxStyle.OkOnly)
            Return
        End If
        SL = Val(TextBox1.Text) / 10 '長
        SW = Val(TextBox2.Text) / 10 '寬
        SH = Val(TextBox3.Text) / 10 '高
        SR = Val(TextBox7.Text) / 10 '圓孔
        InsDep = Val(TextBox8.Text) / 10 '內襯深
        Dim SL1, Lid1, Lid2, Lid3, Lid4, Lid5 As Object
        Dim X1 As Single = 0
        Dim R1 As Single = 0

        ' Sets the allowances A_Size and B_Size, and Yb, the inset at both ends of the left edge
        ' line. The fourth option takes its depth from Tex_PaperDepthA and uses half of it for Yb.
        If RadioButtonA1A.Checked = True Then '太空
            A_Size = 0
            B_Size = 0.1
            Yb = 0

        ElseIf RadioButtonA2A.Checked = True Then '1/4紙
            A_Size = 0.15
            B_Size = 0.15
            Yb = 0.1

        ElseIf RadioButtonA3A.Checked = True Then '1/3紙
            A_Size = 0.2
            B_Size = 0.2
            Yb = 0.1

        ElseIf RadioButtonA4A.Checked = True Then
            A_Size = Val(Tex_PaperDepthA.Text) / 10
            B_Size = Val(Tex_PaperDepthA.Text) / 10
            Yb = Val(Tex_PaperDepthA.Text) / 10 / 2
        End If

        InsertSize = 取得糊邊尺寸(SH)
        ' EarSize is a fraction of SH that falls from 0.8 to 0.35 as SH grows. It is then capped
        ' below half of SW. Example: SH=8 gives 8×0.55=4.4, and with SW=6 that is at least 3, so
        ' EarSize becomes 2.8.
        If SH >= 10 Then
            EarSize = SH * 0.35
        ElseIf SH >= 7 And SH < 10 Then
            EarSize = SH * 0.55
        ElseIf SH > 5 And SH < 7 Then
            EarSize = SH * 0.7
        ElseIf SH <= 5 And SH > 2 Then
            EarSize = SH * 0.7
        ElseIf SH <= 2 Then
            EarSize = SH * 0.8
        End If
        If EarSize >= SW / 2 Then EarSize = SW / 2 - 0.2
        ' Page size leaves a margin of 1 on each side. With SH=5, SW=6, InsertSize=1 and Walensize
        ' at 0, Wid_Size = 22+1+2 = 25. For SL=10, Heig_size = 12+10+2 = 24.
        Wid_Size = (SH + SW) * 2 + InsertSize - Walensize + 2 '外圍寬
        Heig_size = (SH + InsertSize) * 2 + SL - (Walensize * 2) + 2  '外圍長
        ' Hight and XX give the first vertex's offset from the page corner. When the glue flap is
        ' on the left, XX also reserves InsertSize, so the flap starts 1 unit from the edge.
        Dim Hight As Single = -(SH + InsertSize) - 1 'step2 移芯長寬
        Dim XX As Single
        If PastLeft_Check.Checked = True Then
            XX = -InsertSize - 1
		Else
			XX = -1
		End If
		SetNewPage() '取得新的頁面

		doc1.MasterPage.SetSize(Wid_Size, Heig_size)
		' Activated first so the shapes created below land on this layer, which is later selected
		' by name.
		DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate

		Dim TextX1 As Single = 0.3
		Dim TextY1 As Single = 0.3
		UsersName(TextX1, TextY1, CStr(SL * 10) & " X " & CStr(SW * 10) & " X " & CStr(SH * 10) & "mm")

		Ax(1) = -XX
		' Ay(1) = SH + InsertSize + 1 + SL. With SH=5, InsertSize=1 and SL=10 that is 17. The top
		' flap edge Ay(10) is then 23, one below Heig_size, and the bottom edge Ay(27) is 1.
		Ay(1) = -Hight + SL
		Ax(2) = Ax(1) + A_Size
		Ay(2) = Ay(1)
		Ax(6) = Ax(1) + (SH - A_Size)
		Ay(6) = Ay(1)
		Ax(7) = Ax(1) + SH
		Ay(7) = Ay(1)
		Ax(8) = Ax(7)
		Ay(8) = Ay(7) + SH
		Ax(10) = Ax(8) + InsertSize / 2
		Ay(10) = Ay(8) + InsertSize
		Ax(11) = Ax(8) + (SW - InsertSize / 2)
		Ay(11) = Ay(8) + InsertSize
		Ax(13) = Ax(8) + SW
		Ay(13) = Ay(8)
		Ax(14) = Ax(7) + SW
		Ay(14) = Ay(7)
		Ax(15) = Ax(14) + A_Size
		Ay(15) = Ay(14)
		Ax(19) = Ax(14) + (SH - B_Size)
		Ay(19) = Ay(14)
		Ax(20) = Ax(14) + SH
		Ay(20) = Ay(14)
		Ax(21) = Ax(20) + SW
		Ay(21) = Ay(20)
		'#####################################
		Ax(22) = Ax(21) + InsertSize
		Ay(22) = Ay(21) - 0.5
		Ax(23) = Ax(22)
		Ay(23) = Ay(21) - (SL - 0.5)
		Ax(24) = Ax(21)
		Ay(24) = Ay(21) - SL
		' Lower row: each point mirrors an upper one through the centre of the blank, going right
		' to left from Ax(24).
		Ax(25) = Ax(24)
		Ay(25) = Ay(24) - SH
		Ax(27) = Ax(25) - InsertSize / 2
		Ay(27) = Ay(25) - InsertSize
		Ax(28) = Ax(27) - (SW - InsertSize / 2)
		Ay(28) = Ay(27)
		Ax(30) = Ax(25) - SW
		Ay(30) = Ay(25)
		Ax(31) = Ax(24) - SW
		Ay(31) = Ay(24)
		Ax(32) = Ax(24) - SW - A_Size
		Ay(32) = Ay(24)
		Ax(36) = Ax(31) - (SH - B_Size)
		Ay(36) = Ay(31)
		Ax(37) = Ax(31) - SH
		Ay(37) = Ay(36)
		Ax(38) = Ax(37) - SW
		Ay(38) = Ay(37)
		Ax(39) = Ax(38) - B_Size
		Ay(39) = Ay(38)
		Ax(43) = Ax(38) - (SH - A_Size)
		Ay(43) = Ay(38)
		Ax(44) = Ax(38) - SH
		' Ay(44) and Ay(45) are pulled in by Yb at both ends of the left edge, so that edge is
		' shorter than SL by 2×Yb.
		Ay(44) = Ay(38) + Yb
		Ax(45) = Ax(1)
		Ay(45) = Ay(1) - Yb

		crv = DRAW.ActiveDocument.CreateCurve
		Lid1 = DRAW.ActiveLayer.CreateLineSegment(Ax(1), Ay(1), Ax(1), Ay(1))
		' The ear helper leaves its results in EarX1/EarY1/EarX2/EarY2 and Kline_X/Kline_Y. Each
		' call's values are copied into dedicated CX/CY and KLineX/KLineY slots before the next
		' call.
		BoxEarNew1(Ax(1), Ay(2), EarSize, SH, A_Size, B_Size, 1, 1)
		KLineX(1) = Kline_X(1)
		KLineY(1) = Kline_Y(1)
		KLineX(2) = Kline_X(2)
		KLineY(2) = Kline_Y(2)
		CX(1) = EarX1
		CY(1) = EarY1
		CX(2) = EarX2
		CY(2) = EarY2
		' The returned value is not used for drawing. What matters is the outline drawn and the
		' CX(21..24) points this call stores.
		Lid5 = 繪製內襯(Ax(7), Ay(7), SW, SH, B_Size, SR / 2, 0)
		BoxEarNew1(Ax(14), Ay(14), EarSize, SH, A_Size, B_Size, 0, 0)
		KLineX(3) = Kline_X(1)
		KLineY(3) = Kline_Y(1)
		KLineX(4) = Kline_X(2)
		KLineY(4) = Kline_Y(2)
		CX(5) = EarX1
		CY(5) = EarY1
		CX(6) = EarX2
		CY(6) = EarY2
		Lid2 = UP_lid1(Ax(14) + SH, Ay(14), SW, SH, InsertSize, X1, 0, Kline_X, Kline_Y)
		KLineX(9) = Kline_X(1)
		KLineY(9) = Kline_Y(1)
		KLineX(10) = Kline_X(2)
		KLineY(10) = Kline_Y(2)
		CX(29) = Ax(20)
		CY(29) = Ay(20)
		CX(30) = Ax(21)
		CY(30) = Ay(21)
		DRAW.ActiveWindow.ActiveView.ToFitPage()
		If PastLeft_Check.Checked = True Then
			BX(1) = Ax(21)
			BY(1) = Ay(21)
			BX(2) = Ax(24)
			BY(2) = Ay(24)
			LineGO1(BX, BY, 1, 2, 0)
		Else
			PastSideNew(Ax(21), Ay(21), SL, InsertSize, "R")
		End If
		Lid3 = UP_lid1(Ax(24), Ay(24), SW, SH, InsertSize, X1, 1, Kline_X, Kline_Y)
		KLineX(11) = Kline_X(1)
		KLineY(11) = Kline_Y(1)
		KLineX(12) = Kline_X(2)
		KLineY(12) = Kline_Y(2)
		'########################################
		BoxEarNew1(Ax(31), Ay(31), EarSize, SH, A_Size, B_Size, 2, 0)
		KLineX(5) = Kline_X(1)
		KLineY(5) = Kline_Y(1)
		KLineX(6) = Kline_X(2)
		KLineY(6) = Kline_Y(2)
		CX(7) = EarX1
		CY(7) = EarY1
		CX(8) = EarX2
		CY(8) = EarY2
		' Mirrored lining for the lower row, HorV=1, which stores CX(25..28).
		Lid4 = 繪製內襯(Ax(37), Ay(38), SW, SH, B_Size, SR / 2, 1)
		CX(31) = Ax(37) - B_Size
		CY(31) = Ay(37)
		CX(32) = Ax(38) + B_Size
		CY(32) = Ay(38)
		BoxEarNew1(Ax(38), Ay(38), EarSize, SH, A_Size, B_Size, 3, 1)
		KLineX(7) = Kline_X(1)
		KLineY(7) = Kline_Y(1)
		KLineX(8) = Kline_X(2)
		KLineY(8) = Kline_Y(2)
		CX(11) = EarX1
		CY(11) = EarY1
		CX(12) = EarX2
		CY(12) = EarY2

		If PastLeft_Check.Checked = True Then
			PastSideNew(Ax(1), Ay(1) - Yb, SL - Yb * 2, InsertSize, "L")
		Else
			LineGO1(Ax, Ay, 44, 45, 0)
		End If
		' This must happen before K_Line, because K_Line replaces crv with a new curve as soon as
		' it starts.
		Lid1.Curve.CopyAssign(crv)
		Lid1.Fill.ApplyNoFill()
		Lid1.Name = "Dstr_BoxTM_Line"
		Lid1.Selected = True
		SetOutLineColor(0, Lid1)

		K_Line()   '刀模線
		DRAW.ActiveDocument.CreateSelection(DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_Boxk_Line"), _
											DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_BoxTM_Line"))
		Lid5 = DRAW.ActiveSelection.Group()

		With DRAW.ActivePage
			.Layers(My.Resources.尺寸台紙).Activate
			' Locked after grouping so the outline cannot be edited by accident.
			.Layers(My.Resources.尺寸台紙).Editable = False
		End With

		Dim Vertice As Object
		Vertice = DRAW.ActiveSelectionRange

		' Each optional pass reads the Ax/Ay values computed above.
		If Chk_Buld_A.Checked = True Then Bleeding() '畫出加出血
		If Chk_GuideLine_A.Checked = True Then LeadLine() '畫出參考線
		If Chk_CutLine_A.Checked = True Then SubDrawLineArt() '畫出副線
		If Chk_Dimension_A.Checked = True Then Measurement() '繪製標尺寸
    End Sub


	''' <summary>
	''' Builds the second named path, Dstr_Boxk_Line. It joins every CX/CY and KLineX/KLineY pair
	''' stored during TwoLidBOX雙蓋盒, plus the pairs it fills itself (3-4, 9-10, 13-20), so it must
	''' run after that method.
	''' </summary>
	Sub K_Line()    '刀模線
		Dim LineObj(21) As Object
		Dim Lid1 As Object
		Dim X, Y As Integer
        crv = DRAW.ActiveDocument.CreateCurve
        Lid1 = DRAW.ActiveLayer.CreateLineSegment(CX(1), CY(1), CX(1), CY(1))
        LineGO1(CX, CY, 1, 2, 1)
        ' Inset by B_Size from both side panels, so this line stops short of the outline corners.
        CX(3) = Ax(7) + B_Size
        CY(3) = Ay(7)
        CX(4) = Ax(14) - B_Size
        CY(4) = Ay(14)
        LineGO1(CX, CY, 3, 4, 1)
        LineGO1(CX, CY, 5, 6, 1)   '畫內襯線
        LineGO1(CX, CY, 29, 30, 1)
        LineGO1(CX, CY, 11, 12, 1)
        LineGO1(CX, CY, 31, 32, 1)
        LineGO1(CX, CY, 7, 8, 1)
        CX(9) = Ax(31)
        CY(9) = Ay(31)
        CX(10) = Ax(24)
        CY(10) = Ay(24)
        LineGO1(CX, CY, 9, 10, 1)
        ' Pairs 21-28 come from 繪製内襯: 21-22 and 23-24 on the upper lining, 25-26 and 27-28 on the
        ' lower one.
        LineGO1(CX, CY, 25, 26, 1)
        LineGO1(CX, CY, 27, 28, 1)

        LineGO1(KLineX, KLineY, 1, 2, 1)
        LineGO1(KLineX, KLineY, 3, 4, 1)
        LineGO1(KLineX, KLineY, 5, 6, 1)
        LineGO1(KLineX, KLineY, 7, 8, 1)
        LineGO1(KLineX, KLineY, 9, 10, 1)
        LineGO1(KLineX, KLineY, 11, 12, 1)

        If PastLeft_Check.Checked = True Then LineGO1(Ax, Ay, 44, 45, 1)
        CX(13) = Ax(7)
        CY(13) = Ay(7)
        CX(14) = Ax(38)
        CY(14) = Ay(38)
        LineGO1(CX, CY, 13, 14, 1)
        CX(15) = Ax(14)
        CY(15) = Ay(14)
        CX(16) = Ax(37)
        CY(16) = Ay(37)
        LineGO1(CX, CY, 15, 16, 1)
        CX(17) = Ax(20)
        CY(17) = Ay(20)
        CX(18) = Ax(31)
        CY(18) = Ay(31)
        LineGO1(CX, CY, 17, 18, 1)
        ' The vertical edge line is drawn on whichever side has no glue flap: the left edge (inset
        ' by Yb) when the flap is on the left, otherwise the right edge.
        If PastLeft_Check.Checked = True Then
            CX(19) = Ax(1)
            CY(19) = Ay(1) - Yb
            CX(20) = Ax(44)
            CY(20) = Ay(44)
        Else
            CX(19) = Ax(21)
            CY(19) = Ay(21)
            CX(20) = Ax(24)
            CY(20) = Ay(24)
        End If
        LineGO1(CX, CY, 19, 20, 1)
        LineGO1(CX, CY, 21, 22, 1)
        LineGO1(CX, CY, 23, 24, 1)

        Lid1.Curve.CopyAssign(crv)
        Lid1.Fill.ApplyNoFill()
        Lid1.Name = "Dstr_Boxk_Line"
    End Sub


    ''' <summary>
    ''' Draws closed bleed outlines 0.5 outside the blank on the working layer, one LineGOB call per
    ''' region. CheckBox5 chooses whether the two gaps next to the body use 1 or 0.5.
    ''' </summary>
    Sub Bleeding()
        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate
        Dim B1 As Single
        If CheckBox5.Checked = True Then
            B1 = 1
        Else
            B1 = 0.5
        End If

        ' Left panel: starts 0.5 above and left of Ax(1), runs across the panel and down past
        ' Ay(38), and closes back on point 1.
        DX(1) = Ax(1) - 0.5
        DY(1) = Ay(1) + 0.5
        DX(2) = Ax(7) - 0.5
        DY(2) = DY(1)
        DX(3) = Ax(7)
        DY(3) = Ay(1)
        DX(4) = Ax(38)
        DY(4) = Ay(38)
        DX(5) = Ax(38)
        DY(5) = Ay(38) - 0.5
        DX(6) = DX(1)
        DY(6) = DY(5)
        DX(7) = DX(1)
        DY(7) = DY(1)
        LineGOB(DX, DY, 1, 7, 0, 10, 0, 0)

        DX(8) = Ax(7)
        DY(8) = Ay(7)
        DX(9) = Ax(14)
        DY(9) = Ay(14)
        DX(10) = Ax(37)
        DY(10) = Ay(37) - B1
        DX(11) = Ax(38)
        DY(11) = DY(10)
        LineGOB(DX, DY, 8, 11, 10, 10, 0, 0)

        DX(12) = Ax(14)
        DY(12) = Ay(14)
        DX(13) = Ax(14) + 0.5
        DY(13) = Ay(14) + 0.5
        DX(14) = Ax(20)
        DY(14) = DY(13)
        DX(15) = Ax(31)
        DY(15) = Ay(31) - 0.5
        DX(16) = Ax(37)
        DY(16) = Ay(37) - 0.5
        DX(17) = Ax(37)
        DY(17) = Ay(37)
        DX(18) = DX(12)
        DY(18) = DY(12)
        LineGOB(DX, DY, 12, 18, 0, 10, 0, 0)

        DX(19) = Ax(20)
        DY(19) = Ay(20) + B1
        DX(20) = Ax(21) + 0.5
        DY(20) = DY(19)
        DX(21) = Ax(24) + 0.5
        DY(21) = Ay(24)
        DX(22) = Ax(31)
        DY(22) = Ay(31)
        LineGOB(DX, DY, 19, 22, 10, 10, 0, 0)


        DX(23) = Ax(19)
        DY(23) = Ay(19)
        DX(24) = Ax(19) - 0.5
        DY(24) = Ay(19) + 0.5
        DX(25) = DX(24)
        DY(25) = Ay(19) + SH + 0.5
        DX(26) = Ax(21) + 0.5
        DY(26) = Ay(19) + SH + 0.5
        DX(27) = DX(26)
        DY(27) = Ay(22) + 0.5
        DX(28) = Ax(21)
        DY(28) = Ay(19)
        LineGOB(DX, DY, 23, 28, 10, 0, 10, 0)

        DX(29) = Ax(24)
        DY(29) = Ay(24)
        DX(30) = DX(29) + 0.5
        DY(30) = DY(29)
        DX(31) = DX(30)
        DY(31) = DY(29) - (SH + 0.5)
        DX(32) = DX(29) - (SW + 0.5)
        DY(32) = DY(31)
        DX(33) = DX(32)
        DY(33) = DY(29) - 0.5
        DX(34) = DX(29) - SW
        DY(34) = DY(29)
        LineGOB(DX, DY, 29, 34, 10, 0, 10, 0)

        DX(35) = Ax(7)
        DY(35) = Ay(7)
        DX(36) = DX(35) - 0.5
        DY(36) = DY(35) + 0.5
        DX(37) = DX(36)
        ' Extends above the top panel by SH plus half of SW, since SW/4*2 equals SW/2.
        DY(37) = DY(36) + SH + SW / 4 * 2
        DX(38) = DX(37) + SW + 0.5 + 0.5
        DY(38) = DY(37)
        DX(39) = DX(38)
        DY(39) = DY(36)
        DX(40) = DX(39) - 0.5
        DY(40) = DY(35)
        LineGOB(DX, DY, 35, 40, 10, 0, 10, 0)

        DX(41) = Ax(37)
        DY(41) = Ay(37)
        DX(42) = DX(41) + 0.5
        DY(42) = DY(41) - 0.5
        DX(43) = DX(42)
        DY(43) = DY(42) - SH - SW / 4 * 2
        DX(44) = DX(43) - SW - 0.5 - 0.5
        DY(44) = DY(43)
        DX(45) = DX(44)
        DY(45) = DY(42)
        DX(46) = DX(45) + 0.5
        DY(46) = DY(41)
        LineGOB(DX, DY, 41, 46, 10, 0, 10, 0)
	End Sub

	Sub LeadLine() '畫出參考線
        GuideLine(Ax(1) - 0.5, 1)
        GuideLine(Ax(1), 1)
        GuideLine(Ax(7) - 0.5, 1)
        GuideLine(Ax(7), 1)
        GuideLine(Ax(14), 1)
        GuideLine(Ax(14) + 0.5, 1)
        GuideLine(Ax(20), 1)
        GuideLine(Ax(21), 1)
        GuideLine(Ax(21) + 0.5, 1)

        GuideLine(Ay(8) + 0.5, 0)
        GuideLine(Ay(8), 0)
        GuideLine(Ay(1) + 0.5, 0)
        GuideLine(Ay(1), 0)
        GuideLine(Ay(38), 0)
        GuideLine(Ay(38) - 0.5, 0)
        GuideLine(Ay(25), 0)
        GuideLine(Ay(25) - 0.5, 0)
	End Sub

	''' <summary>
	''' Places trim marks on the cut-line layer into one shared curve, which is copied into sX at
	''' the end, and then locks that layer. The calls are grouped by their last argument.
	''' </summary>
	Sub SubDrawLineArt() '畫出副線
		DRAW.ActivePage.Layers(My.Resources.裁切線).Activate
		crv = DRAW.ActiveDocument.CreateCurve
		Dim Yy1, YY22, by1, bx2, by2, CY1, DY1, DY2 As Single

		sX = DRAW.ActiveLayer.CreateLineSegment(Ax(1), Ay(1) + EarSize + 0.5, Ax(1), Ay(1) + EarSize + 0.5)

		DrawLineArta1(Ax(1), Ay(1) + EarSize + 0.5, 3)
		DrawLineArta1(Ax(8), Ay(1) + SW + SH / 4 * 2 + 0.5, 3)
		DrawLineArta1(Ax(13), Ay(1) + SW + SH / 4 * 2 + 0.5, 3)
		DrawLineArta1(Ax(20), Ay(1) + SH + 0.5 + InsertSize, 3)
		DrawLineArta1(Ax(21), Ay(1) + SH + 0.5 + InsertSize, 3)
		If PastLeft_Check.Checked = True Then
			' Only drawn when the glue flap is on the left, because that flap moves the left cut
			' edge out by InsertSize.
			DrawLineArta1(Ax(1) - InsertSize, Ay(1) + InsertSize, 3)
		End If
		DrawLineArta1(Ax(24), Ay(11), 2)
		DrawLineArta1(Ax(24), Ay(13), 2)
		DrawLineArta1(Ax(21), Ay(21), 2)
		DrawLineArta1(Ax(24), Ay(24), 2)
		DrawLineArta1(Ax(25), Ay(25), 2)
		DrawLineArta1(Ax(25), Ay(27), 2)

		If PastLeft_Check.Checked = True Then
			DrawLineArta1(Ax(44) - InsertSize, Ay(44) - InsertSize, 0)
		End If
		DrawLineArta1(Ax(25), Ay(25) - InsertSize + 0.5, 0)
		DrawLineArta1(Ax(30), Ay(30) - InsertSize + 0.5, 0)
		DrawLineArta1(Ax(37), Ay(37) - (SH + InsertSize) - 0.5, 0)
		DrawLineArta1(Ax(38), Ay(38) - (SH + InsertSize) - 0.5, 0)
		DrawLineArta1(Ax(44), Ay(44) - (SH + InsertSize), 0)
		DrawLineArta1(Ax(20), Ay(10), 1)
		DrawLineArta1(Ax(20), Ay(8), 1)
		DrawLineArta1(Ax(1), Ay(1), 1)
		DrawLineArta1(Ax(44), Ay(44), 1)
		DrawLineArta1(Ax(31), Ay(30), 1)
		DrawLineArta1(Ax(28), Ay(28), 1)

		sX.Curve.CopyAssign(crv)
		sX.Fill.ApplyNoFill()
		sX.Name = "Dstr_Box_Cu_Line"

		DRAW.ActivePage.Layers(My.Resources.裁切線).Editable = False

	End Sub

	''' <summary>
	''' Width dimensions are offset by half of Heig_size, and height dimensions by half of Wid_Size.
	''' The layer is then hidden, locked and made non-printable, so the dimensions only show if the
	''' layer is turned back on.
	''' </summary>
	Sub Measurement()

		Dim Measur_X As Single
		Dim Measur_Y As Single
		Dim Measur_X1 As Single
		Dim WW As Single = Heig_size / 2

		DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate

		Measur_X = Ax(1) : Measur_Y = Ay(1) : Measur_X1 = Ax(8)
		SizelineW1(Measur_X, Measur_Y, Measur_X1, WW + 1, 0)
		Measur_X = Ax(8) : Measur_Y = Ay(8) : Measur_X1 = Ax(13)
		SizelineW1(Measur_X, Measur_Y, Measur_X1, WW + 1 + 1, 0)
		Measur_X = Ax(14) : Measur_Y = Ay(14) : Measur_X1 = Ax(20)
		SizelineW1(Measur_X, Measur_Y, Measur_X1, WW + 1 + 1, 0)
		Measur_X = Ax(20) : Measur_Y = Ay(20) : Measur_X1 = Ax(21)
		SizelineW1(Measur_X, Measur_Y, Measur_X1, WW + 1 + 1, 0)
		WW = Wid_Size / 2

		Measur_X = Ax(21) : Measur_Y = Ay(10) : Measur_X1 = Ay(8)
		SizelineH1(Measur_Y, Measur_X, Measur_X1, WW + 2, Measur_Y - WW + 1, 0)

		Measur_X = Ax(21) - SH : Measur_Y = Ay(8) : Measur_X1 = Ay(1)
		SizelineH1(Measur_Y, Measur_X, Measur_X1, WW + 1, 0, 0)

		Measur_X = Ax(1) : Measur_Y = Ay(1) : Measur_X1 = Ay(44)
		SizelineH1(Measur_Y, Measur_X, Measur_X1, -WW + 2, 0, 0)

		Measur_X = Ax(31) - SH : Measur_Y = Ay(31) : Measur_X1 = Ay(30)
		SizelineH1(Measur_Y, Measur_X, Measur_X1, -WW + 1, 0, 0)
		Measur_X = Ax(25) : Measur_Y = Ay(25) : Measur_X1 = Ay(27)
		SizelineH1(Measur_Y, Measur_X, Measur_X1, WW + 1, Measur_Y - WW + 1, 0)
		With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
			.Visible = False
			.Editable = False
			.Printable = False
		End With

	End Sub


	''' <summary>
	''' Draws a lining outline of ten points, with width SW = 2×PaperDep + Paper_w and height
	''' 2×InsDep + Paper_h. It also draws a circle of radius SR1 at the outline's centre. For
	''' example, SW=6 and PaperDep=0.15 give Paper_w=5.7. HorV=0 grows right and up from (X1,Y1);
	''' any other value mirrors it left and down.
	''' </summary>
	Function 繪製內襯(ByVal X1 As Single, ByVal Y1 As Single, ByVal SW As Single, ByVal SH As Single, ByVal PaperDep As Single, ByVal SR1 As Single, ByVal HorV As Integer)
		Dim Lid As Object
		Dim PX(30) As Single
		Dim PY(30) As Single
		Dim Paper_Depth As Single
		Dim PaperInt_size As Single
		Dim Paper_h As Single
		Dim Paper_w As Single
		Dim A As Integer

		Paper_Depth = PaperDep
		PaperInt_size = InsDep
		Paper_h = SH - PaperDep
		Paper_w = SW - Paper_Depth * 2
		Dim LidObj(10) As Object

		Select Case HorV
			Case 0
				PX(0) = X1
				PY(0) = Y1
				PX(1) = PX(0) + Paper_Depth
				PY(1) = PY(0)
				PX(2) = PX(1)
				PY(2) = PY(1) + PaperInt_size
				PX(3) = PX(2)
				PY(3) = PY(2) + Paper_h
				PX(4) = PX(3)
				PY(4) = PY(3) + PaperInt_size
				PX(5) = PX(4) + Paper_w
				PY(5) = PY(4)
				PX(6) = PX(5)
				PY(6) = PY(5) - PaperInt_size
				PX(7) = PX(6)
				PY(7) = PY(6) - Paper_h
				PX(8) = PX(7)
				PY(8) = PY(7) - PaperInt_size
				PX(9) = PX(8) + Paper_Depth
				PY(9) = PY(8)
				' Stores the two cross lines at heights InsDep and InsDep+Paper_h for K_Line pairs
				' 21-22 and 23-24.
				CX(21) = PX(2) : CY(21) = PY(2)
				CX(22) = PX(7) : CY(22) = PY(7)
				CX(23) = PX(3) : CY(23) = PY(3)
				CX(24) = PX(6) : CY(24) = PY(6)
				LineGO1(PX, PY, 0, 9, 0)
				PX(10) = PX(0) + SW / 2
				PY(10) = PY(0) + Paper_h / 2 + PaperInt_size
				' 畫圓圈 is given the centre and a point offset by SR1 in both axes.
				LidObj(2) = 畫圓圈(PX(10), PY(10), PX(10) + SR1, PY(10) + SR1, 0)
			Case Else
				PX(0) = X1
				PY(0) = Y1
				PX(1) = PX(0) - Paper_Depth
				PY(1) = PY(0)
				PX(2) = PX(1)
				PY(2) = PY(1) - PaperInt_size
				PX(3) = PX(2)
				PY(3) = PY(2) - Paper_h
				PX(4) = PX(3)
				PY(4) = PY(3) - PaperInt_size
				PX(5) = PX(4) - Paper_w
				PY(5) = PY(4)
				PX(6) = PX(5)
				PY(6) = PY(5) + PaperInt_size
				PX(7) = PX(6)
				PY(7) = PY(6) + Paper_h
				PX(8) = PX(7)
				PY(8) = PY(7) + PaperInt_size
				PX(9) = PX(8) - Paper_Depth
				PY(9) = PY(8)
				CX(25) = PX(2) : CY(25) = PY(2)
				CX(26) = PX(7) : CY(26) = PY(7)
				CX(27) = PX(3) : CY(27) = PY(3)
				CX(28) = PX(6) : CY(28) = PY(6)
				LineGO1(PX, PY, 0, 9, 0)
				PX(10) = PX(0) - SW / 2
				PY(10) = PY(0) - Paper_h / 2 - PaperInt_size
				LidObj(2) = 畫圓圈(PX(10), PY(10), PX(10) - SR1, PY(10) - SR1, 0)
		End Select
		繪製內襯 = LidObj(3)
	End Function

''' <summary>
''' Stops if OpenDRAW fails, and draws with the form minimized. Afterwards it returns to the working
''' layer so later edits do not go to the locked layers.
''' </summary>
Public Overrides Sub Go開始繪製()
    If OpenDRAW() = False Then Return
    Me.WindowState = FormWindowState.Minimized
	TwoLidBOX雙蓋盒()
	DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate
    全螢幕預覽()
End Sub

    ''' <summary>
    ''' Handles both glue-side checkboxes. ShowPicture sets the same resource image whichever one
    ''' changes.
    ''' </summary>
    Private Sub PastLeft_Check_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PastRight_Check.CheckedChanged, PastLeft_Check.CheckedChanged
        ShowPicture()
    End Sub

    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click

    End Sub

    Private Sub TextBox7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox7.TextChanged

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub
End Class
