' Builds a flat box layout in the drawing document opened by OpenDRAW, from the width, height and
' length typed into the form. 六面盒 converts the inputs and computes the outline corner points into
' the shared AX/AY arrays. It then sizes the page to fit them and draws the outline as one closed
' curve. K線 then draws straight lines between pairs of the same points, and 製稿圖層, 導線 and 裁切線 add
' the extra layers picked by the check boxes. Every routine after 六面盒 reads AX/AY, so each works
' only after 六面盒 has filled them. crv and sX are reused by each drawing routine, so each one
' copies its curve into its shape before the next routine replaces them.
Option Explicit On

Imports System.Drawing.Printing

Public Class 六面盒Form
    Inherits frmBase

    ''' <summary>
    ''' Size returned by 零件.取得糊邊尺寸 for the current SH; it sets the flap depth and, through R, the
    ''' corner size.
    ''' </summary>
    Dim InsertSize As Single
    ''' <summary>
    ''' Outline points in drawing order; only indexes 0 to 36 are filled, and later routines read
    ''' them by fixed index.
    ''' </summary>
    Dim AX(50) As Single
    Dim AY(50) As Single
    Dim PLY As Single
    ''' <summary>
    ''' H1 is half of SH and marks the mid-height of the SH-high panels. R is InsertSize / 3 and is
    ''' used as a length, both as the radius passed to the arc helpers and as the x/y step around
    ''' each side-flap corner.
    ''' </summary>
    Dim H1, R As Single  '頂面高, 角度

    ''' <summary>
    ''' Endpoint pairs for K線, filled from index 1 upward.
    ''' </summary>
    Dim KLineX(30) As Single '刀模線
    Dim KLineY(30) As Single '刀模線

    ''' <summary>
    ''' Draws nothing when OpenDRAW returns False; the form is minimized before drawing starts.
    ''' </summary>
    Public Overrides Sub Go開始繪製()
        If Not OpenDRAW() Then
            Exit Sub
        End If
        Me.WindowState = FormWindowState.Minimized
        六面盒()

    End Sub

    Public Sub 六面盒()
        ' Each text box value is divided by 10, so "350" becomes 35; Val gives 0 for text without
        ' a leading number, which collapses that dimension to zero.
        SeltaRia1.SW = Val(txtSW.Text) / 10
        SeltaRia1.SH = Val(txtSH.Text) / 10
        SeltaRia1.SL = Val(txtSL.Text) / 10

        H1 = SH / 2
        Dim DX, DY As Single
        Dim SP As Single = 1.5
        PLY = 0.1
        Dim DMX, DMY As Single
        Dim X0, Y0 As Single  '原點

        ' InsertSize depends only on SH, and R is a third of it: if InsertSize came back as 1.5, R
        ' would be 0.5.
        InsertSize = 零件.取得糊邊尺寸(SH)

        R = InsertSize / 3

        '列印輸出
        DMX = SL + (SH + InsertSize) * 2 + 2 '台紙長
        ' Page size is the outline extent plus 1 on each side; e.g. SL=10, SW=6, SH=4,
        ' InsertSize=1.5 gives DMX = 10 + 5.5*2 + 2 = 23 and DMY = 20 + 1.5 + 2 = 23.5.
        DMY = (SW + SH) * 2 + InsertSize + 2 '台紙寬


        Dim BSPY As Single
        ' Starting x is chosen so the leftmost point lands at 1: AX(6) = X0 - SH - (InsertSize -
        ' R) - R = 1, matching the 1 unit of margin in DMX.
        BSPY = SH + InsertSize + 1 '簡圖上邊矮
        Y0 = 1
        X0 = BSPY
        SetNewPage()
        SeltaRia1.doc1.MasterPage.SetSize(DMX, DMY)
        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate()
        '開始繪圖
        crv = DRAW.ActiveDocument.CreateCurve
        ' Placeholder shape; its geometry is replaced by crv through CopyAssign once the whole
        ' outline is built.
        sX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))
        AX(0) = X0
        AY(0) = Y0

        AX(1) = AX(0)
        AY(1) = AY(0) + H1

        AX(2) = AX(1)
        AY(2) = AY(1) + H1

        ' Point 3 lies SH/2 left of and SH/2 below point 2, the apex of a right isosceles triangle
        ' on the base from 2 to 4.
        AX(3) = AX(2) - SH / 2
        AY(3) = AY(2) - SH / 2

        AX(4) = AX(2) - SH
        AY(4) = AY(2)

        LineGO1(AX, AY, 0, 2, 1)
        Call 零件.三角形(AX(4), AY(4), SH, 1)
        AX(5) = AX(4) - (InsertSize - R)
        AY(5) = AY(4)
        '                   9---8
        '                    \  |
        '  7-----------------6 |
        '  |        R           |
        '  5                R   7                     
        ' R       1          R / 
        '  4   R / \        / R 
        ' / R    |  \    ---   
        '/  |    |   \9
        '3  |    |2  / \ 
        '\ R     \ /R  |Ｒ|1
        ' 5  R    2   \|/
        '  \ 盒高  /     0
        '   \     / 1
        '     RR R
        '      \ /
        '到腰線直線AX(6),AY(6)
        AX(6) = AX(5) - R
        ' The side flap climbs R, runs SW - 2R, then climbs R again, so its total height is SW and
        ' point 8 ends at AY(2) + SW.
        AY(6) = AY(5) + R

        AX(7) = AX(6)
        AY(7) = AY(6) + SW - R * 2

        AX(8) = AX(7) + R
        AY(8) = AY(7) + R

        '到展開邊腰線直線AX(9),AY(9)
        AX(9) = AX(4)
        ' Point 9 returns to x = AX(4), level with the top of the side flap, so the edge from 2 to
        ' 4 is repeated SW higher.
        AY(9) = AY(8)
        AX(10) = AX(9) + SH / 2
        AY(10) = AY(9) + SH / 2

        AX(11) = AX(2)
        AY(11) = AY(9)

        AX(12) = AX(11)
        AY(12) = AY(11) + H1

        AX(13) = AX(11)
        AY(13) = AY(11) + SH

        ' Points 14 and 15 coincide with point 13, giving 導線 and 裁切線 separate indexes at the same
        ' place.
        AX(14) = AX(13)
        AY(14) = AY(13)

        '到天蓋線AX(15),AY(15)
        AX(15) = AX(13)
        AY(15) = AY(13)

        AX(16) = AX(15)
        AY(16) = AY(15) + SW

        ' The top flap is set in 0.5 on each side and rises InsertSize: 17 to 18 spans SL - 1, so
        ' 16 to 19 spans exactly SL.
        AX(17) = AX(16) + 0.5
        AY(17) = AY(16) + InsertSize

        AX(18) = AX(17) + SL - 1
        AY(18) = AY(17)

        AX(19) = AX(18) + 0.5
        AY(19) = AY(16)

        ' (11 12 13 14
        '  2    1    4
        ' (33 22 23 24
        '  1    12   21
        '到後面腰線
        AX(20) = AX(19)
        ' Points 20 and 21 coincide with 19; 22 then drops back to the level of 13 on the right
        ' edge.
        AY(20) = AY(19)
        AX(21) = AX(19)
        AY(21) = AY(19)
        AX(22) = AX(19)
        AY(22) = AY(13)

        '後到天蓋線
        AX(23) = AX(22)
        AY(23) = AY(22) - H1
        AX(24) = AX(23)
        AY(24) = AY(23) - H1
        '到後面展開腰線
        AX(25) = AX(24) + SH / 2
        AY(25) = AY(24) + SH / 2


        ' Points 26 to 32 mirror points 4 to 9 and 3 on the right side, with arcs and offsets
        ' reversed in direction.
        AX(26) = AX(24) + SH
        AY(26) = AY(24)

        AX(27) = AX(26) + (InsertSize - R)
        AY(27) = AY(26)

        AX(28) = AX(27) + R
        AY(28) = AY(27) - R

        AX(29) = AX(28)
        AY(29) = AY(28) - (SW - R * 2)

        AX(30) = AX(29) - R
        AY(30) = AY(29) - R

        AX(31) = AX(26)
        AY(31) = AY(30)
        ' Point 32 is the apex of the triangle on the base from 31 to 33, SH/2 right of 33 and
        ' SH/2 below 31.
        AX(32) = AX(31) - SH / 2
        AY(32) = AY(31) - SH / 2
        '到左邊腰線
        AX(33) = AX(24)
        AY(33) = AY(31)

        AX(34) = AX(33)
        AY(34) = AY(1)

        AX(35) = AX(33)
        AY(35) = AY(0)

        ' Point 36 repeats point 0, so the final run 33 to 36 closes the outline where it began.
        AX(36) = AX(0)
        AY(36) = AY(0)

        ' Straight runs alternate with arc and triangle helpers at each corner, each picking up
        ' where the last ended.
        LineGO1(AX, AY, 4, 5, 0)
        LeftRadianNew(AX(5), AY(5), R, R, 3, 0)
        LineGO1(AX, AY, 6, 7, 0)
        LeftRadianNew(AX(7), AY(7), R, R, 0, 0)
        LineGO1(AX, AY, 8, 9, 0)
        Call 零件.三角形(AX(9), AY(9), SH, 0)
        ' This single run passes through points 11 to 24 in order, including zero-length steps at
        ' the duplicated points 14, 15, 20 and 21.
        LineGO1(AX, AY, 11, 24, 0)
        Call 零件.三角形(AX(24), AY(24), SH, 0)
        LineGO1(AX, AY, 26, 27, 0)
        LeftRadianNew(AX(27), AY(27), R, R, 1, 0)
        LineGO1(AX, AY, 28, 29, 0)
        Call 零件.標準圓弧(AX(29), AY(29), R, 2)
        '左斜線點
        LineGO1(AX, AY, 30, 31, 0)

        '到左腰線（不設定切線點）
        Call 零件.三角形(AX(33), AY(33), SH, 1)
        LineGO1(AX, AY, 33, 36, 0)

        sX.Curve.CopyAssign(crv)

        sX.Fill.ApplyNoFill()
        sX.Name = "Dstr_BoxTM_Line"
        sX.Selected = True
        SetOutLineColor(0, sX)

        ' K線 replaces crv and sX, so it runs only after the outline curve has been copied into its
        ' shape.
        K線()

        If Chk_Buld_A.Checked Then
            製稿圖層()
        End If

        If Chk_GuideLine_A.Checked Then
            導線()
        End If

        If Chk_CutLine_A.Checked Then
            裁切線()
        End If
    End Sub

    ''' <summary>
    ''' Builds offset polylines 0.5 or 1 away from outline points into local arrays and passes
    ''' contiguous index blocks (1–6, 7–16, 17–20, 21–28, 29–34, 35–38) to LineGOB; each call reads
    ''' only its own block.
    ''' </summary>
    Public Sub 製稿圖層()
        Dim inT1(50), inT2(50) As Single
        '-------------
        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate() '點選圖層 
        inT1(1) = AX(0) - 0.5 '無
        inT2(1) = AY(0) - 0.5
        inT1(2) = AX(2) - 0.5 '點1  （製稿線編號 BitI:=9 ReversingI:=0)
        inT2(2) = AY(2) - 1
        inT1(3) = AX(2) '創造1點
        inT2(3) = AY(2)
        inT1(4) = AX(33) '前面左外
        inT2(4) = AY(33)
        inT1(5) = AX(33) + 0.5 '到1
        inT2(5) = AY(33) - 1
        inT1(6) = AX(35) + 0.5 '到1
        inT2(6) = AY(35) - 0.5
        LineGOB(inT1, inT2, 1, 6, 0, 10, 0, 0)

        '-----------
        inT1(7) = AX(2)
        inT2(7) = AY(2)
        inT1(8) = AX(2) - 0.5 '點1  （製稿線編號 BitI:=9 ReversingI:=0)
        inT2(8) = AY(2) - 1
        inT1(9) = AX(3) '前面中
        inT2(9) = AY(3) - 0.5
        inT1(10) = AX(4) '前面左外
        inT2(10) = AY(4) - 0.5
        inT1(11) = AX(4) - 0.5 '到1
        inT2(11) = AY(4) - 0.5

        '---------------
        inT1(12) = AX(9) - 0.5 '到1
        inT2(12) = AY(9) + 0.5
        inT1(13) = AX(9)
        inT2(13) = AY(9) + 0.5
        inT1(14) = AX(10)   '創造
        inT2(14) = AY(10) + 0.5
        inT1(15) = AX(11) - 0.5 '到1
        inT2(15) = AY(11) + 1
        inT1(16) = AX(11)
        inT2(16) = AY(11)
        LineGOB(inT1, inT2, 7, 16, 10, 10, 0, 0)

        '---------------
        inT1(17) = AX(11)
        inT2(17) = AY(11)
        inT1(18) = AX(24)
        inT2(18) = AY(24)
        inT1(19) = AX(33)
        inT2(19) = AY(33)
        inT1(20) = AX(2)
        inT2(20) = AY(2)
        ' Points 11, 24, 33 and 2 are the four corners of the SL by SW central panel.
        LineGOB(inT1, inT2, 17, 20, 10, 0, 10, 0)

        '---------------
        inT1(21) = AX(24)
        inT2(21) = AY(24)
        inT1(22) = AX(24) + 0.5
        inT2(22) = AY(24) + 1
        inT1(23) = AX(25)
        inT2(23) = AY(25) + 0.5
        inT1(24) = AX(26) + 0.5
        inT2(24) = AY(26)
        inT1(25) = AX(31) + 0.5
        inT2(25) = AY(31)
        inT1(26) = AX(31) - 0.5
        inT2(26) = AY(31) - 1
        inT1(27) = AX(32)
        inT2(27) = AY(32) - 0.5
        inT1(28) = AX(33)
        inT2(28) = AY(33)
        LineGOB(inT1, inT2, 21, 28, 10, 10, 0, 0)

        '---------------
        inT1(29) = AX(11)
        inT2(29) = AY(11)
        inT1(30) = AX(11) - 0.5
        inT2(30) = AY(11) + 1
        inT1(31) = AX(13) - 0.5
        inT2(31) = AY(13)
        inT1(32) = AX(22) + 0.5
        inT2(32) = AY(22)
        inT1(33) = AX(24) + 0.5
        inT2(33) = AY(24) + 1
        inT1(34) = AX(24)
        inT2(34) = AY(24)
        LineGOB(inT1, inT2, 29, 34, 0, 10, 0, 0)

        '---------------
        inT1(35) = AX(16) - 0.5
        inT2(35) = AY(16) + 0.5
        inT1(36) = AX(19) + 0.5
        inT2(36) = AY(19) + 0.5
        inT1(37) = AX(22) + 0.5
        inT2(37) = AY(22)
        inT1(38) = AX(13) - 0.5
        inT2(38) = AY(13)
        ' The same kind of rectangle around the top panel, widened by 0.5 at the left, right and
        ' top.
        LineGOB(inT1, inT2, 35, 38, 10, 0, 10, 0)
    End Sub

    ''' <summary>
    ''' The second argument is 1 for every AX value and 0 for every AY value.
    ''' </summary>
    Public Sub 導線()
        GuideLine(AX(7), 1)
        GuideLine(AX(9) - 0.5, 1)
        GuideLine(AX(9), 1)
        GuideLine(AX(10), 1)
        GuideLine(AX(16), 1)
        GuideLine(AX(16) - 0.5, 1)
        GuideLine(AX(19), 1)
        GuideLine(AX(19) + 0.5, 1)
        GuideLine(AX(25), 1)
        GuideLine(AX(26), 1)
        GuideLine(AX(26) + 0.5, 1)
        GuideLine(AX(28), 1)

        GuideLine(AY(0), 0)
        GuideLine(AY(1), 0)
        GuideLine(AY(3), 0)
        GuideLine(AY(2), 0)
        GuideLine(AY(2) - 0.5, 0)
        GuideLine(AY(9), 0)
        GuideLine(AY(12), 0)
        ' AY(13), AY(14) and AY(15) are equal, so these three calls place guides at the same
        ' height.
        GuideLine(AY(13), 0)
        GuideLine(AY(14), 0)
        GuideLine(AY(15), 0)
        GuideLine(AY(16), 0)
        GuideLine(AY(16) + 0.5, 0)
        GuideLine(AY(17), 0)
    End Sub

    ''' <summary>
    ''' Draws marks with DrawLineArta1 at outline points on the 裁切線 layer, collected into one curve,
    ''' then locks that layer.
    ''' </summary>
    Public Sub 裁切線()
        DRAW.ActivePage.Layers(My.Resources.裁切線).Activate() '點選圖層 
        '---------------------
        '長線	短線	           ┐ 
        '短線	長線	           ｜
        '字  長	短線2.5mm	space  ｜
        'space  字  長           ｜
        '-------------------------------------------------------------------
        crv = DRAW.ActiveDocument.CreateCurve()
        sX = DRAW.ActiveLayer.CreateLineSegment(AX(1), AY(1) + SH, AX(1), AY(1) + SH)

        ' Mode 3 marks sit 0.5 above points whose x values match the vertical guides set in 導線.
        DrawLineArta1(AX(7), AY(7) + 0.5, 3)
        DrawLineArta1(AX(9), AY(9) + 0.5, 3)
        DrawLineArta1(AX(10), AY(10) + 0.5, 3)

        DrawLineArta1(AX(16), AY(16) + 0.5, 3)
        DrawLineArta1(AX(19), AY(19) + 0.5, 3)
        DrawLineArta1(AX(25), AY(25) + 0.5, 3)
        DrawLineArta1(AX(26), AY(26) + 0.5, 3)
        DrawLineArta1(AX(28), AY(28) + 0.5, 3)

        DrawLineArta1(AX(18), AY(18), 2)
        DrawLineArta1(AX(19), AY(19), 2)
        DrawLineArta1(AX(20), AY(20), 2)
        DrawLineArta1(AX(21), AY(21), 2)
        DrawLineArta1(AX(22), AY(22), 2)
        DrawLineArta1(AX(23), AY(23), 2)
        DrawLineArta1(AX(27), AY(27), 2)
        DrawLineArta1(AX(30), AY(30), 2)
        DrawLineArta1(AX(34), AY(34), 2)
        DrawLineArta1(AX(35), AY(35), 2)

        DrawLineArta1(AX(6), AY(6), 0)
        DrawLineArta1(AX(4), AY(4), 0)
        DrawLineArta1(AX(3), AY(3), 0)
        DrawLineArta1(AX(0), AY(0), 0)
        DrawLineArta1(AX(35), AY(35), 0)
        DrawLineArta1(AX(32), AY(32), 0)
        DrawLineArta1(AX(31), AY(31), 0)
        DrawLineArta1(AX(30), AY(30), 0)

        DrawLineArta1(AX(0), AY(0), 1)
        DrawLineArta1(AX(1), AY(1), 1)
        DrawLineArta1(AX(5), AY(5), 1)
        DrawLineArta1(AX(8), AY(8), 1)

        DrawLineArta1(AX(10), AY(10), 1)
        DrawLineArta1(AX(12), AY(12), 1)
        DrawLineArta1(AX(13), AY(13), 1)
        DrawLineArta1(AX(14), AY(14), 1)
        DrawLineArta1(AX(15), AY(15), 1)
        DrawLineArta1(AX(16), AY(16), 1)
        DrawLineArta1(AX(17), AY(17), 1)

        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        ' The layer is locked only after the marks are copied into sX.
        DRAW.ActivePage.Layers(My.Resources.裁切線).Editable = False
    End Sub

    ''' <summary>
    ''' Each LineGO1 call here draws one two-point line from a KLine pair, with the last argument 1
    ''' on every call.
    ''' </summary>
    Public Sub K線()
        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))
        KLineX(1) = AX(16)
        KLineY(1) = AY(16)
        KLineX(2) = AX(19)
        KLineY(2) = AY(19)
        LineGO1(KLineX, KLineY, 1, 2, 1)

        KLineX(3) = AX(13)
        KLineY(3) = AY(13)
        KLineX(4) = AX(22)
        KLineY(4) = AY(22)
        LineGO1(KLineX, KLineY, 3, 4, 1)

        KLineX(5) = AX(12)
        KLineY(5) = AY(12)
        KLineX(6) = AX(23)
        KLineY(6) = AY(23)
        LineGO1(KLineX, KLineY, 5, 6, 1)

        KLineX(7) = AX(11)
        KLineY(7) = AY(11)
        KLineX(8) = AX(24)
        KLineY(8) = AY(24)
        LineGO1(KLineX, KLineY, 7, 8, 1)

        KLineX(9) = AX(9)
        KLineY(9) = AY(9)
        KLineX(10) = AX(11)
        KLineY(10) = AY(11)

        KLineX(11) = AX(24)
        KLineY(11) = AY(24)
        KLineX(12) = AX(26)
        KLineY(12) = AY(26)

        KLineX(13) = AX(4)
        KLineY(13) = AY(4)
        KLineX(14) = AX(2)
        KLineY(14) = AY(2)

        KLineX(15) = AX(2)
        KLineY(15) = AY(2)
        KLineX(16) = AX(33)
        KLineY(16) = AY(33)
        ' Joins points 2 and 33, the lower edge of the central panel across its full length SL.
        LineGO1(KLineX, KLineY, 15, 16, 1)

        KLineX(17) = AX(33)
        KLineY(17) = AY(33)
        KLineX(18) = AX(31)
        KLineY(18) = AY(31)

        KLineX(19) = AX(1)
        KLineY(19) = AY(1)
        KLineX(20) = AX(34)
        KLineY(20) = AY(34)
        ' Joins points 1 and 34 at height AY(0) + H1, midway up the bottom SH-high panel.
        LineGO1(KLineX, KLineY, 19, 20, 1)

        KLineX(21) = AX(9)
        KLineY(21) = AY(9)
        KLineX(22) = AX(4)
        KLineY(22) = AY(4)
        LineGO1(KLineX, KLineY, 21, 22, 1)

        KLineX(23) = AX(11)
        KLineY(23) = AY(11)
        KLineX(24) = AX(2)
        KLineY(24) = AY(2)
        LineGO1(KLineX, KLineY, 23, 24, 1)

        KLineX(25) = AX(24)
        KLineY(25) = AY(24)
        KLineX(26) = AX(33)
        KLineY(26) = AY(33)
        LineGO1(KLineX, KLineY, 25, 26, 1)

        KLineX(27) = AX(26)
        KLineY(27) = AY(26)
        KLineX(28) = AX(31)
        KLineY(28) = AY(31)
        LineGO1(KLineX, KLineY, 27, 28, 1)

        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        sX.Name = "Dstr_Boxk_Line"
        sX.Selected = True
        ' Named and colored apart from the outline (color argument 1 versus 0) so the two curves
        ' can be told apart.
        SetOutLineColor(1, sX)
    End Sub

    Private Sub 六面盒Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Title and preview picture come from resources.
        Me.Text = My.Resources.六面盒
        PictureBox1.Image = My.Resources.六面盒平面圖
    End Sub

    Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label23.Click

    End Sub
End Class
