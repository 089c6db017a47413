''' <summary>
''' Draws the flat layout of a six-column wine box into the drawing host's active document: cut
''' outline, fold lines and optional artwork, guide, crop-mark and dimension layers. Go開始繪製 opens
''' the host and calls 多邊酒盒繪製, which reads the sizes from the form and fills the shared AX/AY point
''' arrays and page sizes. It then draws the outline and calls K線 and the optional subs. 裁切線, 導線,
''' 製稿圖層 and 標示尺寸 only read AX, AY, SW, SH and InsertSize, so they give correct results only after
''' 多邊酒盒繪製 has set those values.
''' </summary>
Public Class BA038_Frm_多邊酒盒
	'====================================================================================================
	'   變數設定區
	'====================================================================================================
	Dim SX As Object
	''' <summary>
	''' AX/AY hold layout points 0 to 19, set by 多邊酒盒繪製 and read by every other drawing sub; only
	''' indexes up to 19 are used. MoveX/MoveY are the page offset of point 0.
	''' </summary>
	Dim AX(50), AY(50) As Single, Ply, SD As Single, MoveX, MoveY As Single
	''' <summary>
	''' wid_size/heig_size are the page size, which 標示尺寸 also uses to place dimension lines. SW2/SH2
	''' are half the panel width and height, and InsertSize is the glue-flap depth.
	''' </summary>
	Dim wid_size, heig_size, SH2, SW2, InsertSize As Single

	'====================================================================================================
	'   裁切線
	'====================================================================================================
	Sub 裁切線()

		' Crop marks go on their own layer, which is locked at the end so later drawing cannot
		' move them.
		DRAW.ActivePage.Layers(My.Resources.裁切線).Activate

		crv = DRAW.ActiveDocument.CreateCurve

		' A zero-length placeholder shape whose geometry is replaced by crv once every mark has
		' been drawn.
		SX = DRAW.ActiveLayer.CreateLineSegment(AX(1), AY(1) + SH, AX(1), AY(1) + SH)
		Dim size1, size1b, x1, x2 As Single
		' Example with SW=5, SH=20, InsertSize=1.5 and AY(0)=7.5: size1 = 34.5, just past the top
		' glue edge; size1b = 1.0, the bottom glue edge; x2 = AX(0)+30, the right end of the six
		' columns.
		size1 = AY(0) + SH + SW + InsertSize + 0.5
		size1b = AY(0) - SW - InsertSize
		x1 = AX(0)
		x2 = AX(0) + SW * 6

		' Top marks sit at each column boundary (AX 0, 2 to 7) and at the mid-height points AX 14
		' to 19. The last argument differs per side: 3 top, 0 bottom, 1 left, 2 right.
		Call DrawLineArta1(AX(0), size1, 3)
		Call DrawLineArta1(AX(2), size1, 3)
		Call DrawLineArta1(AX(3), size1, 3)
		Call DrawLineArta1(AX(4), size1, 3)
		Call DrawLineArta1(AX(5), size1, 3)
		Call DrawLineArta1(AX(6), size1, 3)
		Call DrawLineArta1(AX(7), size1, 3)

		Call DrawLineArta1(AX(14), size1, 3)
		Call DrawLineArta1(AX(15), size1, 3)
		Call DrawLineArta1(AX(16), size1, 3)
		Call DrawLineArta1(AX(17), size1, 3)
		Call DrawLineArta1(AX(18), size1, 3)
		Call DrawLineArta1(AX(19), size1, 3)

		' Left-edge marks at every row boundary: body bottom, middle and top, the lid fold, and
		' the glue edges above and below.
		Call DrawLineArta1(x1, AY(0), 1)
		Call DrawLineArta1(x1, AY(1), 1)
		Call DrawLineArta1(x1, AY(2), 1)
		Call DrawLineArta1(x1, AY(2) + SW, 1)
		Call DrawLineArta1(x1, AY(2) + SW + InsertSize, 1)
		Call DrawLineArta1(x1, AY(0) - SW, 1)
		Call DrawLineArta1(x1, AY(0) - SW - InsertSize, 1)

		Call DrawLineArta1(AX(0), size1b, 0)
		Call DrawLineArta1(AX(2), size1b, 0)
		Call DrawLineArta1(AX(3), size1b, 0)
		Call DrawLineArta1(AX(4), size1b, 0)
		Call DrawLineArta1(AX(5), size1b, 0)
		Call DrawLineArta1(AX(6), size1b, 0)
		Call DrawLineArta1(AX(7), size1b, 0)

		Call DrawLineArta1(AX(14), size1b, 0)
		Call DrawLineArta1(AX(15), size1b, 0)
		Call DrawLineArta1(AX(16), size1b, 0)
		Call DrawLineArta1(AX(17), size1b, 0)
		Call DrawLineArta1(AX(18), size1b, 0)
		Call DrawLineArta1(AX(19), size1b, 0)

		Call DrawLineArta1(x2, AY(0), 2)
		Call DrawLineArta1(x2, AY(1), 2)
		Call DrawLineArta1(x2, AY(2), 2)
		Call DrawLineArta1(x2, AY(2) + SW, 2)
		Call DrawLineArta1(x2, AY(2) + SW + InsertSize, 2)
		Call DrawLineArta1(x2, AY(0) - SW, 2)
		Call DrawLineArta1(x2, AY(0) - SW - InsertSize, 2)

		' The collected curve becomes the single crop-mark shape, drawn as an unfilled outline.
		SX.Curve.CopyAssign(crv)
		SX.Fill.ApplyNoFill()
		DRAW.ActivePage.Layers(My.Resources.裁切線).Editable = False

	End Sub
	Overrides Sub Go開始繪製()

		' Nothing is drawn if the host cannot be opened.
		If OpenDRAW() = False Then Exit Sub

		Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
		'-------------------------------------------------


		多邊酒盒繪製()

		'-------------------------------------------------
		全螢幕預覽()


	End Sub
	''' <summary>
	''' Builds the whole layout. It reads the sizes, sets the page, computes the point grid, then
	''' walks the outline with flaps and lids, and finally adds the fold lines and any layers ticked
	''' on the form.
	''' </summary>
	Sub 多邊酒盒繪製()
		Dim nn, i, i1, i2, size, size1, size2, size3, size4 As Single
		Dim K1(10), K2(10) As Single

		'--------------------------------------

		SW = Val(txtSW.Text) / 10
		' Val gives 0 for empty or non-numeric text, so blank inputs produce a zero-size layout.
		' Input 50 gives SW=5.
		SH = Val(txtSH.Text) / 10
		SH2 = SH / 2
		SW2 = SW / 2
		Ply = 0.1

		size = 0.8

		' The paper-thickness choice sets the allowances A_Size/B_Size. The fourth option takes a
		' custom depth. If no option is checked, earlier values are kept.
		If RadioButtonA1A.Checked = True Then
			A_Size = 0
			B_Size = 0.1
		ElseIf RadioButtonA2A.Checked = True Then
			A_Size = 0.15
			B_Size = 0.15
		ElseIf RadioButtonA3A.Checked = True Then
			A_Size = 0.2
			B_Size = 0.2
		ElseIf RadioButtonA4A.Checked = True Then
			A_Size = Val(Tex_PaperDepthA.Text) / 10
			B_Size = Val(Tex_PaperDepthA.Text) / 10
		End If
		' Flap width is half a panel minus the allowance, for example SW=5 and B_Size=0.1 give
		' 2.4.
		size1 = SW / 2 - B_Size
		If size1 > (SW - B_Size) Then size1 = SW - B_Size


		'-----------------------------------------

		InsertSize = 取得糊邊尺寸(SW)
		' The page is six panel widths plus a margin of 1 on each side. Its height is the body
		' plus a lid-and-glue band above and below, plus 2. MoveY lifts point 0 above the lower
		' band; for example SW=5, InsertSize=1.5 gives 7.5.
		wid_size = SW * 6 + 2
		heig_size = SH + (SW + InsertSize) * 2 + 2
		MoveY = SW + InsertSize + 1
		MoveX = 1

		Call SetNewPage()
		' 設定文件大小
		doc1.MasterPage.SetSize(wid_size, heig_size)
		'------------------------------------------------------------------------------------
		'製作尺寸台紙以下分別為各個面積座標位置
		'------------------------------------------------------------------------------------
		DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate
		'-------------------------------------------------------------------------------
		'設定酒盒型體
		'-------------------------------------------------------------------------------

		AX(0) = MoveX
		' Point 1 is the midpoint between points 0 and 2, so points 0, 1 and 2 lie on one slanted
		' line across the first column.
		AY(0) = MoveY
		AX(1) = AX(0) + SW2
		AY(1) = AY(0) + SH2

		' Points 2 to 7 run along the top edge, one panel width apart. With SW=5 and MoveX=1 they
		' fall at x = 6, 11, 16, 21, 26, 31.
		AX(2) = AX(0) + SW
		AY(2) = AY(0) + SH
		AX(3) = AX(2) + SW
		AY(3) = AY(2)
		AX(4) = AX(3) + SW
		AY(4) = AY(3)
		AX(5) = AX(4) + SW
		AY(5) = AY(4)
		AX(6) = AX(5) + SW
		AY(6) = AY(5)
		AX(7) = AX(6) + SW
		AY(7) = AY(6)

		' Points 8 to 13 run back along the bottom edge from AX(7)-SW down to AX(0). For example
		' AX(8)=26 and AX(13)=1.
		AX(8) = AX(7) - SW
		AY(8) = AY(0)
		AX(9) = AX(8) - SW
		AY(9) = AY(0)
		AX(10) = AX(9) - SW
		AY(10) = AY(0)
		AX(11) = AX(10) - SW
		AY(11) = AY(0)
		AX(12) = AX(11) - SW
		AY(12) = AY(0)
		AX(13) = AX(12) - SW
		AY(13) = AY(0)

		' Points 14 to 19 lie at mid-height. Point 14 is half a panel past AX(8), and points 15 to
		' 19 step one panel right from point 1.
		AX(14) = AX(8) + SW2
		AY(14) = AY(1)

		AX(15) = AX(1) + SW
		AY(15) = AY(1)
		AX(16) = AX(15) + SW
		AY(16) = AY(15)
		AX(17) = AX(16) + SW
		AY(17) = AY(16)
		AX(18) = AX(17) + SW
		AY(18) = AY(17)
		AX(19) = AX(18) + SW
		AY(19) = AY(18)

		'=============================================
		crv = DRAW.ActiveDocument.CreateCurve

		' Placeholder shape. Its geometry is replaced by crv after the outline calls below.
		SX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))


		' The outline is drawn in point order, 0 to 13: side flaps at points 3, 5, 9 and 11 (the
		' seventh argument tells each position apart), and lids at points 6 (top) and 8 (bottom).
		Call LineGO1(AX, AY, 0, 3, 0)

		Call BoxEarNew2(AX(3), AY(3), size1, SW, A_Size, B_Size, 1, 1)

		Call LineGO1(AX, AY, 4, 5, 0)

		Call BoxEarNew2(AX(5), AY(5), size1, SW, A_Size, B_Size, 0, 1)

		Call UP_lid1(AX(6), AY(6), SW, SW, InsertSize, 0, 0, Kline_X, Kline_Y)
		Call LineGO1(AX, AY, 7, 8, 0)
		Call UP_lid1(AX(8), AY(8), SW, SW, InsertSize, 0, 1, Kline_X, Kline_Y)

		Call BoxEarNew2(AX(9), AY(9), size1, SW, A_Size, B_Size, 2, 1)


		Call LineGO1(AX, AY, 10, 11, 0)

		Call BoxEarNew2(AX(11), AY(11), size1, SW, A_Size, B_Size, 3, 1)
		Call LineGO1(AX, AY, 12, 13, 0)
		'===================================================================

		SX.Curve.CopyAssign(crv)
		SX.Fill.ApplyNoFill()

		'=====================================================================
		SX.Selected = True

		' Outline color index 0; the fold lines use index 1.
		Call SetOutLineColor(0, SX)
		SX.Selected = False
		' Fold lines are drawn after the outline. Each optional layer depends on its checkbox.
		Call K線()
		If Chk_Buld_A.Checked = True Then
			Call 製稿圖層()
		End If
		If Chk_GuideLine_A.Checked = True Then
			Call 導線()
		End If
		If Chk_CutLine_A.Checked = True Then
			Call 裁切線()
		End If
		If Chk_Dimension_A.Checked = True Then
			Call 標示尺寸()
		End If

	End Sub

	''' <summary>
	''' Draws all fold lines into one named shape. Each line joins two points copied from AX/AY into
	''' K1/K2.
	''' </summary>
	Sub K線()
		Dim K1(40), K2(40) As Single

		crv = DRAW.ActiveDocument.CreateCurve
		SX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))
		K1(1) = AX(1)
		K2(1) = AY(1)
		K1(2) = AX(14)
		K2(2) = AY(14)

		' Horizontal crease across the middle from point 1 to point 14; with SW=5 this runs from x
		' 3.5 to 28.5.
		Call LineGO1(K1, K2, 1, 2, 1)

		K1(3) = AX(1)
		K2(3) = AY(1)
		K1(4) = AX(12)
		K2(4) = AY(12)
		Call LineGO1(K1, K2, 3, 4, 1)

		K1(5) = AX(2)
		K2(5) = AY(2)
		K1(6) = AX(11)
		K2(6) = AY(11)
		Call LineGO1(K1, K2, 5, 6, 1)

		K1(7) = AX(3)
		K2(7) = AY(3)
		K1(8) = AX(10)
		K2(8) = AY(10)
		Call LineGO1(K1, K2, 7, 8, 1)

		K1(9) = AX(4)
		K2(9) = AY(4)
		K1(10) = AX(9)
		K2(10) = AY(9)
		Call LineGO1(K1, K2, 9, 10, 1)

		K1(11) = AX(5)
		K2(11) = AY(5)
		K1(12) = AX(8)
		K2(12) = AY(8)
		Call LineGO1(K1, K2, 11, 12, 1)

		K1(13) = AX(6)
		K2(13) = AY(6)
		K1(14) = AX(14)
		K2(14) = AY(14)
		Call LineGO1(K1, K2, 13, 14, 1)

		K1(15) = AX(3)
		K2(15) = AY(3)
		K1(16) = AX(12)
		K2(16) = AY(12)
		Call LineGO1(K1, K2, 15, 16, 1)

		K1(17) = AX(4)
		K2(17) = AY(4)
		K1(18) = AX(11)
		K2(18) = AY(11)
		Call LineGO1(K1, K2, 17, 18, 1)

		K1(19) = AX(5)
		K2(19) = AY(5)
		K1(20) = AX(10)
		K2(20) = AY(10)
		Call LineGO1(K1, K2, 19, 20, 1)

		K1(21) = AX(6)
		K2(21) = AY(6)
		K1(22) = AX(9)
		K2(22) = AY(9)
		Call LineGO1(K1, K2, 21, 22, 1)

		' Top and bottom edges where the flaps and lids join. Each ends B_Size short of the next
		' point, for the paper allowance.
		K1(23) = AX(3)
		K2(23) = AY(3)
		K1(24) = AX(4) - B_Size
		K2(24) = AY(4)
		Call LineGO1(K1, K2, 23, 24, 1)

		K1(25) = AX(5)
		K2(25) = AY(5)
		K1(26) = AX(6) - B_Size
		K2(26) = AY(6)
		Call LineGO1(K1, K2, 25, 26, 1)

		K1(27) = AX(11)
		K2(27) = AY(11)
		K1(28) = AX(12) - B_Size
		K2(28) = AY(12)
		Call LineGO1(K1, K2, 27, 28, 1)

		K1(29) = AX(9)
		K2(29) = AY(9)
		K1(30) = AX(10) - B_Size
		K2(30) = AY(10)
		Call LineGO1(K1, K2, 29, 30, 1)

		K1(31) = AX(6)
		K2(31) = AY(6)
		K1(32) = AX(7) - B_Size
		K2(32) = AY(7)
		Call LineGO1(K1, K2, 31, 32, 1)

		K1(33) = AX(8)
		K2(33) = AY(8)
		K1(34) = AX(9) - B_Size
		K2(34) = AY(9)
		Call LineGO1(K1, K2, 33, 34, 1)

		' Points 33 and 34 are reused after their first line has been drawn. This crease lies
		' SW-B_Size beyond the top lid edge, inset 0.8 at each end; for example y = AY(6)+4.9 and
		' x 26.8 to 30.2.
		K1(33) = AX(6) + 0.8
		K2(33) = AY(6) + (SW - B_Size)
		K1(34) = AX(7) - 0.8
		K2(34) = K2(33)
		Call LineGO1(K1, K2, 33, 34, 1)

		K1(35) = AX(8) - 0.8
		K2(35) = AY(8) - (SW - B_Size)
		K1(36) = AX(9) + 0.8
		K2(36) = K2(35)
		Call LineGO1(K1, K2, 35, 36, 1)

		'========================================
		SX.Curve.CopyAssign(crv)
		SX.Fill.ApplyNoFill()
		SX.Name = "Dstr_Boxk_Line"
		SX.Selected = True
		Call SetOutLineColor(1, SX)


	End Sub

	''' <summary>
	''' Draws artwork regions on the artwork layer. Each LineGOB call takes a run of K1/K2 points,
	''' and several runs start and end on the same point.
	''' </summary>
	Sub 製稿圖層()
		'=======================================================================================================================
		DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate

		Dim K1(85), K2(85) As Single
		Dim tadb, deltadb, tadt As Single


		' Horizontal shift of the slanted panel edge over 0.5 of height. Edge 0 to 2 moves SW
		' across over SH of height, so SW=5 and SH=20 give 0.125.
		deltadb = (SW * 0.5) / SH
		' Fixed offsets used to nudge points near points 1 and 19.
		tadt = Math.Abs(0.5 / Math.Tan(90))
		tadb = Math.Abs(Math.Tan(90) * 0.5)
		'------------------------------------------------------------------------------------


		K1(1) = AX(0) - 0.5
		' Region for the first column, extended 0.5 outside the left and bottom edges.
		K2(1) = AY(0) + 0.5
		K1(2) = AX(1) - 0.25
		K2(2) = AY(1) + tadb
		K1(3) = AX(1)
		K2(3) = AY(1)
		K1(4) = AX(12)
		K2(4) = AY(12)
		K1(5) = K1(4) - tadt / 2
		K2(5) = K2(4) - 0.5
		K1(6) = AX(0) - 0.5
		K2(6) = K2(5)
		Call LineGOB(K1, K2, 1, 6, 10, 0, 10, 0)

		K1(7) = AX(1)
		K2(7) = AY(1)

		K1(8) = K1(7) - 0.25
		K2(8) = K2(7) + tadb

		K1(9) = AX(2) - (0.5 - tadt / 2)
		K2(9) = AY(2) + 0.5

		K1(10) = AX(2) - tadt / 2
		K2(10) = AY(2) + 0.5

		K1(11) = AX(1) + SW
		K2(11) = AY(1)

		K1(12) = AX(12)
		K2(12) = AY(12)

		K1(13) = AX(1)
		K2(13) = AY(1)
		Call LineGOB(K1, K2, 7, 13, 10, 10, 0, 0)

		' Points 12 and 13 are overwritten here once the previous call has used them.
		K1(12) = AX(2)
		K2(12) = AY(2)

		K1(13) = AX(2) - deltadb
		K2(13) = AY(2) + 0.5
		K1(14) = AX(3) + deltadb
		K2(14) = K2(13)

		K1(15) = AX(1) + SW
		K2(15) = AY(1)

		K1(16) = AX(2)
		K2(16) = AY(2)


		Call LineGOB(K1, K2, 12, 16, 0, 10, 0, 0)


		K1(17) = AX(15)
		K2(17) = AY(15)
		K1(18) = AX(11)
		K2(18) = AY(11)
		K1(19) = AX(11) + deltadb
		K2(19) = AY(11) - 0.5
		K1(20) = AX(12) - deltadb
		K2(20) = AY(12) - 0.5
		K1(21) = AX(12)
		K2(21) = AY(12)
		Call LineGOB(K1, K2, 17, 21, 10, 0, 10, 0)

		K1(22) = AX(3)
		K2(22) = AY(3)
		K1(23) = AX(16)
		K2(23) = AY(16)
		K1(24) = AX(11)
		K2(24) = AY(11)
		K1(25) = AX(15)
		K2(25) = AY(15)
		K1(26) = K1(22)
		K2(26) = K2(22)
		Call LineGOB(K1, K2, 22, 26, 10, 10, 0, 0)
		'=============================================================================
		K1(27) = AX(3)
		K2(27) = AY(3)
		K1(28) = AX(3) + deltadb
		K2(28) = AY(3) + 0.5
		K1(29) = AX(4) + deltadb
		K2(29) = AY(4) + 0.5
		K1(30) = AX(16)
		K2(30) = AY(16)
		K1(31) = AX(3)
		K2(31) = AY(3)
		Call LineGOB(K1, K2, 27, 31, 0, 10, 0, 0)


		K1(32) = AX(16)
		K2(32) = AY(16)
		K1(33) = AX(10)
		K2(33) = AY(10)
		K1(34) = AX(10) - deltadb
		K2(34) = AY(10) - 0.5
		K1(35) = AX(11) + deltadb
		K2(35) = AY(11) - 0.5
		K1(36) = AX(11)
		K2(36) = AY(11)
		Call LineGOB(K1, K2, 32, 36, 10, 0, 10, 0)


		K1(37) = AX(4)
		K2(37) = AY(4)
		K1(38) = AX(17)
		K2(38) = AY(17)
		K1(39) = AX(10)
		K2(39) = AY(10)
		K1(40) = AX(16)
		K2(40) = AY(16)
		Call LineGOB(K1, K2, 37, 40, 10, 10, 0, 0)

		K1(41) = AX(4)
		K2(41) = AY(4)
		K1(42) = AX(4) + deltadb
		K2(42) = AY(4) + 0.5
		K1(43) = AX(5) - deltadb
		K2(43) = AY(5) + 0.5
		K1(44) = AX(5)
		K2(44) = AY(5)
		K1(45) = AX(17)
		K2(45) = AY(17)
		Call LineGOB(K1, K2, 41, 45, 0, 10, 0, 0)

		K1(46) = AX(17)
		K2(46) = AY(17)
		K1(47) = AX(9)
		K2(47) = AY(9)
		K1(48) = AX(9) - 0.5
		K2(48) = AY(9) - 0.5
		K1(49) = AX(10) - deltadb
		K2(49) = AY(10) - 0.5
		K1(50) = AX(10)
		K2(50) = AY(10)
		Call LineGOB(K1, K2, 46, 50, 10, 0, 10, 0)

		K1(51) = AX(5)
		K2(51) = AY(5)
		K1(52) = AX(18)
		K2(52) = AY(18)
		K1(53) = AX(9)
		K2(53) = AY(9)
		K1(54) = AX(17)
		K2(54) = AY(17)
		Call LineGOB(K1, K2, 51, 54, 10, 10, 0, 0)

		K1(55) = AX(5)
		K2(55) = AY(5)
		K1(56) = AX(5) - deltadb
		K2(56) = AY(5) + 0.5
		K1(57) = AX(6) - 0.5
		K2(57) = AY(6) + 0.5
		K1(58) = AX(6)
		K2(58) = AY(6)
		K1(59) = AX(18)
		K2(59) = AY(18)
		Call LineGOB(K1, K2, 55, 59, 0, 10, 0, 0)

		K1(60) = AX(6)
		K2(60) = AY(6)
		K1(61) = AX(19) + 0.25
		K2(61) = AY(19) - tadb
		K1(62) = AX(8) + 0.5
		K2(62) = AY(8)
		K1(63) = AX(8)
		K2(63) = AY(8)
		K1(64) = AX(18)
		K2(64) = AY(18)
		Call LineGOB(K1, K2, 60, 64, 10, 10, 0, 0)

		K1(65) = AX(18)
		K2(65) = AY(18)
		K1(66) = AX(8)
		K2(66) = AY(8)
		K1(67) = AX(9)
		K2(67) = AY(9)
		Call LineGOB(K1, K2, 64, 67, 10, 0, 10, 0)

		K1(68) = AX(9)
		K2(68) = AY(9)
		K1(69) = AX(8)
		K2(69) = AY(8)
		K1(70) = AX(8) + 0.5
		K2(70) = AY(8)
		K1(71) = AX(8) + 0.5
		' Region around the bottom lid, reaching SW+0.5 below point 8 with a 0.5 margin at the
		' sides.
		K2(71) = AY(8) - (SW + 0.5)
		K1(72) = AX(9) - 0.5
		K2(72) = AY(9) - (SW + 0.5)
		K1(73) = AX(9) - 0.5
		K2(73) = AY(9) - 0.5

		Call LineGOB(K1, K2, 68, 73, 10, 0, 0, 0)


		K1(74) = AX(6)
		K2(74) = AY(6)
		K1(75) = AX(7) + 0.5
		K2(75) = AY(7)
		K1(76) = AX(19) + 0.25
		K2(76) = AY(19) - tadb
		K1(77) = AX(19)
		K2(77) = AY(19)
		Call LineGOB(K1, K2, 74, 77, 0, 10, 0, 0)


		K1(78) = AX(6)
		K2(78) = AY(6)
		K1(79) = AX(6) - 0.5
		K2(79) = AY(6) + 0.5
		K1(80) = AX(6) - 0.5
		' Region around the top lid, reaching SW+0.5 above the top edge.
		K2(80) = AY(6) + SW + 0.5
		K1(81) = AX(6) + SW + 0.5
		K2(81) = K2(80)
		K1(82) = K1(81)
		K2(82) = AY(7)
		Call LineGOB(K1, K2, 78, 82, 10, 0, 0, 0)


	End Sub


	''' <summary>
	''' Vertical guides (argument 1) at every column boundary, plus 0.5 outside both ends.
	''' Horizontal guides (argument 0) mark the body rows, lid folds, 0.5 margins and glue edges.
	''' </summary>
	Sub 導線()
		Call GuideLine(AX(0) - 0.5, 1)
		Call GuideLine(AX(0), 1)
		Call GuideLine(AX(1), 1)
		Call GuideLine(AX(2), 1)
		Call GuideLine(AX(3), 1)
		Call GuideLine(AX(4), 1)
		Call GuideLine(AX(5), 1)
		Call GuideLine(AX(6), 1)
		Call GuideLine(AX(7), 1)
		Call GuideLine(AX(7) + 0.5, 1)

		Call GuideLine(AY(0), 0)
		Call GuideLine(AY(1), 0)
		Call GuideLine(AY(2), 0)
		Call GuideLine(AY(2) + SW, 0)
		Call GuideLine(AY(2) + SW + 0.5, 0)
		Call GuideLine(AY(2) + SW + InsertSize, 0)
		Call GuideLine(AY(0) - SW, 0)
		Call GuideLine(AY(0) - SW - 0.5, 0)
		Call GuideLine(AY(0) - SW - InsertSize, 0)


	End Sub

	''' <summary>
	''' Sets the form title and the layout preview image from resources.
	''' </summary>
	Private Sub 三角盒frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Me.Text = My.Resources.多邊酒盒
		Me.PictureBox1.Image = My.Resources.pic_多邊酒盒平面圖
	End Sub

	Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label23.Click

	End Sub
	''' <summary>
	''' Adds width and height dimensions on their own layer. Half the page height and half the page
	''' width set how far out each dimension line is placed.
	''' </summary>
	Sub 標示尺寸()
		Dim S1 As Single

		' Example: heig_size=35 gives S1=17.5, so width dimensions go at offset 18.5.
		S1 = heig_size / 2

		Dim S2 As Single
		S2 = wid_size / 2

		If Chk_Dimension_A.Checked = True Then
			DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate

			Call SizelineW1(AX(0), AY(0), AX(2), S1 + 1, 0)
			Call SizelineW1(AX(2), AY(2), AX(3), S1 + 1, 0)
			Call SizelineW1(AX(3), AY(2), AX(4), S1 + 1, 0)
			Call SizelineW1(AX(4), AY(2), AX(5), S1 + 1, 0)
			Call SizelineW1(AX(5), AY(2), AX(6), S1 + 1, 0)
			' The lid width is measured at the lid fold, SW above the top edge.
			Call SizelineW1(AX(6), AY(2) + SW, AX(7), S1 + 1, 0)

			Call SizelineH1(AY(7) + SW, AX(7), AY(7) + SW + InsertSize, S2 + 3, 0, 0)
			Call SizelineH1(AY(7), AX(7), AY(7) + SW, S2 + 2, 0, 0)

			' A negative offset places these height dimensions on the left side.
			Call SizelineH1(AY(0), AX(0), AY(1), -(S2 + 2), 0, 0)
			Call SizelineH1(AY(1), AX(0), AY(2), -(S2 + 2), 0, 0)

			Call SizelineH1(AY(7), AX(8), AY(8), S2 + 2, 0, 0)
			Call SizelineH1(AY(8), AX(8), AY(8) - SW, S2 + 2, 0, 0)
			Call SizelineH1(AY(8) - SW, AX(8), AY(8) - SW - InsertSize, S2 + 4, 0, 0)


			' The dimension layer is then locked, hidden and set not to print.
			With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
				.Editable = False
				.Printable = False
				.Visible = False
			End With
		End If
	End Sub

End Class
