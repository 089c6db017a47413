''' <summary>
''' Draws a flat box layout in the active drawing from the sizes typed into the form. 吊掛斜邊盒 reads
''' the sizes and fills the shared AX/AY point table. It then draws the outline, two butterfly
''' shapes and a bottom variant chosen by RadioButton7/8/9 and CheckBox1. Next it calls K線 for the
''' crease lines and, when their checkboxes are ticked, the artwork, guideline and cut-mark
''' routines. All of these read the same AX/AY points, so they only work after the coordinates are
''' computed. The Load handler picks the variant and the preview picture from the program title.
''' </summary>
Public Class BA017_Frm_吊掛斜邊盒

    Dim AX(50) As Single    '各點的X座標
    Dim AY(50) As Single    '各點的Y座標
    Dim InsertSize As Single '襯紙尺寸
    Dim earsize As Single

    Dim SL2 As Single
    'ky
    Dim KLineX(40), KLiney(40) As Single

    '蝴蝶結
    Dim ButterflyW As Single
    Dim ButterflyH As Single

    Dim Ply As Single

    ''' <summary>
    ''' Stops without drawing when OpenDRAW returns False; otherwise it minimizes the form before
    ''' building the layout.
    ''' </summary>
    Overrides Sub Go開始繪製()
        If OpenDRAW() = False Then Exit Sub
        Me.WindowState = FormWindowState.Minimized
        吊掛斜邊盒()
    End Sub
    ''' <summary>
    ''' Each size is read with Val, which gives 0 for blank or non-numeric text, and is divided by
    ''' 10 before use. Points are computed once into AX/AY, then the outline, butterfly, bottom
    ''' variant and creases are drawn in that order. The bottom branch fills KLineX/KLiney 35–38,
    ''' which K線 reads later, so K線 has to run after that branch.
    ''' </summary>
    Sub 吊掛斜邊盒()
        SW = Val(txtSW.Text) / 10
        SH = Val(txtSH.Text) / 10
        SL = Val(txtSL.Text) / 10

        SL2 = Val(txtL2.Text) / 10
        ButterflyW = Val(txtButterflyW.Text) / 10
        ButterflyH = Val(txtButterflyH.Text) / 10

        ' Math.Tan works in radians, so dSHa1 is SH divided by the absolute tangent of 90 radians
        ' (about 1.995). For example, SH 4 gives dSHa1 of about 2.0, the X offset of point 1 from
        ' point 2 and of point 6 from point 5.
        Dim dSHa1 As Single, D1 As Single
        Dim W As Single
        '========================================================================
        dSHa1 = Math.Abs(SH / Math.Tan(90))
        '========================================================================崁入邊斜邊寬度
        D1 = (SW - ButterflyW) / 2

        '============襯紙尺寸
        Dim L2 As Single
        Dim H2 As Single
        Dim W2 As Single
        Dim RCut As Single
        L2 = 1.5
        ' Ply is the 0.1 step by which points 40 and 41 move inward and below the base edge
        ' between points 39 and 42.
        Ply = 0.1
        '=======================
        '襯紙尺寸
        InsertSize = 取得糊邊尺寸(SH)
        '===========================
        If SH >= 10 Then
            ' Ear size falls as a share of SH as SH grows: 0.35 from 10 up, 0.55 from 7 to under
            ' 10, 0.7 above 2 up to under 7, and 0.8 at 2 or less. Every SH lands in exactly one
            ' branch, and SH 8 gives 4.4.
            earsize = SH * 0.35
        ElseIf SH >= 7 And SH < 10 Then
            earsize = SH * 0.55
        ElseIf SH > 5 And SH < 7 Then
            earsize = SH * 0.7
        ElseIf SH <= 5 And SH > 2 Then
            earsize = SH * 0.7
        ElseIf SH <= 2 Then
            earsize = SH * 0.8
        End If

        ' With SH 8 and SW 8, earsize 4.4 reaches SW/2 = 4 and is cut to 3.8, which keeps it 0.2
        ' under half the width.
        If earsize >= SW / 2 Then '阻止耳仔過長
            earsize = SW / 2 - 0.2
        End If

        ' AX(0) sits at InsertSize+1 and the right edge AX(13) sits at AX(0)+2*(SW+SH). This width
        ' therefore leaves 1 unit of margin both left of the side flap edge (X=1) and right of
        ' point 13.
        W = (SW + SH) * 2 + InsertSize + 2
        ' W2 becomes AY(0). In RadioButton8 mode, AY(22) = W2-SL-2*SH = InsertSize+1, which leaves
        ' room for the tab below it down to Y=1. In other modes, AY(16) = W2-SL-SH = 2*SH/3+1,
        ' which leaves 2*SH/3 below it for the bottom.
        If RadioButton8.Checked = True Then
            H2 = SL + SH * 3 + 0.5 + InsertSize + 2
            W2 = SL + SH + SH + InsertSize + 1
        Else
            H2 = SL + SH * 2 + 0.5 + SH / 3 * 2 + 2
            W2 = SL + SH + SH / 3 * 2 + 1
        End If
        RCut = InsertSize + 1
        '=========================================================================

        '=============================================================
        Call SetNewPage()
        '==============================================================='置入標準尺寸台紙

        SeltaRia1.doc1.MasterPage.SetSize(W, H2)
        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate
        '==============================================================

        '========================================================================('計算座標
        AX(0) = RCut
        ' Points 0 to 17 run in order along the outline. Points 0–2 lie on the base edge at Y=W2,
        ' 3–4 form a tab raised by InsertSize, and 5–7 return to that edge. Points 8–13 form the
        ' top panel of height SL2 with a centred notch, then 14–17 step down by SH and SL and back
        ' to the X of point 7.
        AY(0) = W2

        AX(1) = AX(0) + (SH - dSHa1)
        AY(1) = AY(0)

        AX(2) = AX(0) + SH
        AY(2) = AY(0)

        ' AX(3)=AX(2)+0.5 and AX(4)=AX(2)+SW-0.5, so the tab spans the SW-wide gap between points
        ' 2 and 5, less 0.5 at each end.
        AX(3) = AX(2) + 0.5
        AY(3) = AY(2) + InsertSize

        AX(4) = AX(3) + (SW - 1)
        AY(4) = AY(2) + InsertSize

        AX(5) = AX(3) + (SW - 0.5)
        AY(5) = AY(2)

        AX(6) = AX(5) + dSHa1
        AY(6) = AY(5)

        AX(7) = AX(5) + SH
        AY(7) = AY(5)

        AX(8) = AX(7)
        AY(8) = AY(7) + SL2

        ' Points 9 to 12 centre a ButterflyW-wide notch on the SW-wide panel from AX(8) to AX(13),
        ' and points 10 and 11 sit 0.5 inside it and 0.5 higher. With SW 8 and ButterflyW 4, AX(9)
        ' is AX(8)+2 and AX(12) is AX(8)+6.
        AX(9) = AX(8) + (SW - ButterflyW) / 2
        AY(9) = AY(8)
        '耳彎處
        AX(10) = AX(9) + 0.5
        AY(10) = AY(8) + 0.5

        AX(11) = AX(10) + ButterflyW - 1
        AY(11) = AY(10)

        AX(12) = AX(9) + ButterflyW
        AY(12) = AY(8)

        AX(13) = AX(8) + SW
        AY(13) = AY(8)

        AX(14) = AX(13)
        AY(14) = AY(7)
        '-----------------------
        AX(15) = AX(14)
        AY(15) = AY(14) - SH

        AX(16) = AX(15)
        AY(16) = AY(15) - SL

        AX(17) = AX(7)
        AY(17) = AY(16)
        '-----------------------

        AX(18) = AX(5)
        ' Points 18, 20 and 21 all fall at (AX(5), AY(16)); each of them is referenced by its own
        ' index elsewhere in this class.
        AY(18) = AY(17)

        AX(20) = AX(5)
        AY(20) = AY(17)

        AX(21) = AX(5)
        AY(21) = AY(17)

        AX(22) = AX(20)
        ' Point 22 lies SH below point 20 and is used only in RadioButton8 mode, by 製稿圖層 and 裁切線.
        AY(22) = AY(20) - SH

        '上蓋
        AX(28) = AX(2)
        ' Points 28 and 29 fall at (AX(2), AY(16)), and point 27 lies SH below them, mirroring
        ' point 22 on the other side.
        AY(28) = AY(21)

        AX(27) = AX(28)
        AY(27) = AY(28) - SH

        AX(29) = AX(2)
        AY(29) = AY(21)

        'KY線
        AX(32) = AX(0)
        ' Points 32 to 36 outline the left side flap. It starts at the fold (AX(0), AY(16)), goes
        ' out InsertSize to X=AX(0)-InsertSize with a 0.5 chamfer at each end, and returns to
        ' point 0. Point 34 is an extra vertex at AY(15).
        AY(32) = AY(16)
        AX(33) = AX(32) - InsertSize
        AY(33) = AY(32) + 0.5

        AX(34) = AX(33)
        AY(34) = AY(15)
        AX(35) = AX(33)
        AY(35) = AY(0) - 0.5

        AX(36) = AX(0)
        AY(36) = AY(0)

        AX(37) = AX(2)
        ' Points 37 and 38 mark the AY(15) fold level at the X of points 2 and 5; K線 and 製稿圖層
        ' build on them.
        AY(37) = AY(34)
        AX(38) = AX(5)
        AY(38) = AY(15)

        '----------------------------
        AX(39) = AX(2) + D1
        ' D1 centres points 39 to 42 on the SW-wide span between AX(2) and AX(5), the same way
        ' points 9 to 12 sit on the top panel.
        AY(39) = AY(2)
        AX(40) = AX(39) + Ply
        AY(40) = AY(39) - Ply

        AX(41) = AX(39) + ButterflyW - Ply * 2
        AY(41) = AY(40)

        AX(42) = AX(39) + ButterflyW
        AY(42) = AY(2)

        ' sX starts as a zero-length segment at point 0. Further down, its geometry is replaced by
        ' crv through CopyAssign, so the shape built from the LineGO1 index ranges ends up as this
        ' one object.
        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))

        ' In RadioButton8 mode the outline includes the edge from 16 to 17; in other modes K線
        ' draws that edge as a crease instead.
        If RadioButton8.Checked = True Then
            Call LineGO1(AX, AY, 0, 17, 0)
        Else
            Call LineGO1(AX, AY, 0, 16, 0)
        End If
        ' The side flap (32–36) and the base slot (39–42) are passed as separate ranges because
        ' their indices do not continue on from point 16 or 17.
        Call LineGO1(AX, AY, 32, 36, 0)
        Call LineGO1(AX, AY, 39, 42, 0)

        '蝴蝶結
        Butterfly((AX(7) + SW / 2), AY(7) + 1, ButterflyW, ButterflyH, 0)
        ' Both butterfly calls centre on AX(7)+SW/2, the middle of the top panel. One sits 1 above
        ' AY(7) and the other 1 below it, and they differ only in their last argument.
        Butterfly((AX(7) + SW / 2), AY(7) - 1, ButterflyW, ButterflyH, 1)

        ' Chooses the bottom variant. RadioButton7 uses InsertdowA, with last argument 1 when
        ' CheckBox1 is checked. RadioButton8 builds ears and a lid from points 17, 20 and 28. Any
        ' other state falls through to Sdicdown.
        If RadioButton7.Checked = True Then
            If CheckBox1.Checked = True Then
                Call InsertdowA(AX(32), AY(32), 1, SW, SH, SL, B_Size, 1)
            Else
                Call InsertdowA(AX(32), AY(32), 1, SW, SH, SL, B_Size, 0)
            End If
        ElseIf RadioButton8.Checked = True Then
            Call BoxEarNew1(AX(17), AY(17), earsize, SH, A_Size, B_Size, 3, 0)
            Call UP_lid1(AX(20), AY(20), SW, SH, InsertSize, 0, 1, Kline_X, Kline_Y)
            ' Entries 1 and 2 of the shared Kline_X/Kline_Y arrays are read right after UP_lid1
            ' and stored in KLineX/KLiney 35–36, which K線 draws in RadioButton8 mode.
            KLineX(35) = Kline_X(1)
            KLiney(35) = Kline_Y(1)
            KLineX(36) = Kline_X(2)
            KLiney(36) = Kline_Y(2)
            Call BoxEarNew1(AX(28), AY(28), earsize, SH, A_Size, B_Size, 2, 1)
        Else
            Call Sdicdown(AX(32), AY(32), 1, SL, SH, SW, A_Size, Me)

            ' The four Kline points read after Sdicdown go to 35–38, but K線 draws them only when
            ' RadioButton9 is checked.
            KLineX(35) = Kline_X(1)
            KLiney(35) = Kline_Y(1)

            KLineX(36) = Kline_X(2)
            KLiney(36) = Kline_Y(2)

            KLineX(37) = Kline_X(3)
            KLiney(37) = Kline_Y(3)

            KLineX(38) = Kline_X(4)
            KLiney(38) = Kline_Y(4)
        End If

        ' Has to happen before K線, because K線 assigns new objects to both crv and sX.
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill
        sX.Selected = True
        SetOutLineColor(0, sX)
        '====================
        Call K線()
        '******************************************************************************
        If Chk_Buld_A.Checked = True Then Call 製稿圖層()
        ' These optional routines read only the finished AX/AY points. 裁切線 leaves its layer
        ' non-editable when it is done.
        If Chk_GuideLine_A.Checked = True Then Call 導線()
        If Chk_CutLine_A.Checked = True Then Call 裁切線()
        '******************************************************************************
    End Sub
    ''' <summary>
    ''' Draws regions on the 製稿圖層 layer. Each LineGOB call gets a run of BX/BY points copied from
    ''' AX/AY, mostly pushed 0.5 outward. BX(6) ends the first run and is then overwritten to start
    ''' the second, so the calls must stay in this order.
    ''' </summary>
    Sub 製稿圖層()
        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate
        Dim BX(80), BY(80) As Single
        BX(1) = AX(0) - 0.5
        BY(1) = AY(0) + 0.5
        BX(2) = AX(7) - 0.5
        BY(2) = AY(7) + 0.5
        BX(3) = AX(7)
        BY(3) = AY(7)
        BX(4) = AX(38)
        BY(4) = AY(38)
        BX(5) = AX(37)
        BY(5) = AY(37)
        BX(6) = AX(0)
        BY(6) = AY(0)
        Call LineGOB(BX, BY, 1, 6, 0, 10, 0, 0)
        '==================================================================================================
        BX(6) = AX(0) - 0.5
        BY(6) = AY(0) + 0.5
        BX(7) = AX(37)
        BY(7) = AY(37)
        ' In RadioButton8 mode this run keeps point 29 exact and then steps 0.5 outward. In other
        ' modes it starts 0.5 below point 29 and ends at the same spot as BX(6), closing the loop.
        If RadioButton8.Checked = True Then
            BX(8) = AX(29)
            BY(8) = AY(29)

            BX(9) = AX(29) - 0.5
            BY(9) = AY(29) - 0.5

            BX(10) = AX(32) - 0.5
            BY(10) = AY(32) - 0.5

        Else
            BX(8) = AX(29)
            BY(8) = AY(29) - 0.5

            BX(9) = AX(32) - 0.5
            BY(9) = AY(32) - 0.5

            BX(10) = AX(0) - 0.5
            BY(10) = AY(0) + 0.5
        End If

        Call LineGOB(BX, BY, 6, 10, 10, 0, 10, 0)
        '===============================================================================
        BX(11) = AX(37)
        BY(11) = AY(37)

        BX(12) = AX(38)
        BY(12) = AY(38)
        If RadioButton8.Checked = True Then
            BX(13) = AX(21)
            BY(13) = AY(21)
            BX(14) = AX(29)
            BY(14) = AY(29)
        Else
            BX(13) = AX(21)
            BY(13) = AY(21) - 0.5
            BX(14) = AX(29)
            BY(14) = AY(29) - 0.5
        End If
        BX(15) = AX(37)
        BY(15) = AY(37)
        Call LineGOB(BX, BY, 11, 15, 10, 10, 0, 0)
        '===============================================================================
        BX(16) = AX(38)
        BY(16) = AY(38)

        BX(17) = AX(7)
        BY(17) = AY(7)

        BX(18) = AX(17)
        BY(18) = AY(17) - 0.5

        If RadioButton8.Checked = True Then

            BX(19) = AX(18) + 0.5
            BY(19) = AY(18) - 0.5

            BX(20) = AX(18)
            BY(20) = AY(18)
        Else
            BX(19) = AX(18)
            BY(19) = AY(18) - 0.5

            BX(20) = AX(38)
            BY(20) = AY(38)
        End If
        Call LineGOB(BX, BY, 16, 20, 10, 0, 10, 0)
        '===============================================================================
        BX(21) = AX(7)
        BY(21) = AY(7)

        BX(22) = AX(14) + 0.5
        BY(22) = AY(14)

        BX(23) = AX(16) + 0.5
        BY(23) = AY(16) - 0.5

        BX(24) = AX(17)
        BY(24) = AY(17) - 0.5

        BX(25) = AX(7)
        BY(25) = AY(7)
        Call LineGOB(BX, BY, 21, 25, 10, 10, 0, 0)

        '===============================================================================
        BX(26) = AX(8) - 0.5
        BY(26) = AY(8) + 0.5

        BX(27) = AX(13) + 0.5
        BY(27) = AY(13) + 0.5

        BX(28) = AX(14) + 0.5
        BY(28) = AY(14)

        BX(29) = AX(7)
        BY(29) = AY(7)

        BX(30) = AX(7) - 0.5
        BY(30) = AY(7) + 0.5
        Call LineGOB(BX, BY, 26, 30, 10, 0, 0, 0)
        '===============================================================================
        If RadioButton8.Checked = True Then
            BX(31) = AX(28)
            BY(31) = AY(28)

            BX(32) = AX(20)
            BY(32) = AY(20)

            BX(33) = AX(20) + 0.5
            BY(33) = AY(20) - 0.5

            BX(34) = AX(22) + 0.5
            BY(34) = AY(22) - 0.5

            BX(35) = AX(27) - 0.5
            BY(35) = AY(27) - 0.5

            BX(36) = AX(28) - 0.5
            BY(36) = AY(28) - 0.5

            Call LineGOB(BX, BY, 31, 36, 10, 0, 0, 0)
        End If

    End Sub
    ''' <summary>
    ''' Draws all creases as one shape named Dstr_Boxk_Line with outline colour 1. Each pair or
    ''' triple of KLineX/KLiney entries is filled from AX/AY and passed to LineGO1 as its own range.
    ''' Entries 35–38 are not set here; they come from the bottom branch of 吊掛斜邊盒.
    ''' </summary>
    Sub K線()

        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))
        '====================================================================================================
        KLineX(1) = AX(37)
        KLiney(1) = AY(37)
        KLineX(2) = AX(38)
        KLiney(2) = KLiney(1)
        Call LineGO1(KLineX, KLiney, 1, 2, 1)

        KLineX(3) = AX(7)
        KLiney(3) = AY(7)
        KLineX(4) = AX(14)
        KLiney(4) = AY(14)
        Call LineGO1(KLineX, KLiney, 3, 4, 1)

        KLineX(5) = AX(21)
        KLiney(5) = AY(21)
        KLineX(6) = AX(28)
        KLiney(6) = AY(28)
        Call LineGO1(KLineX, KLiney, 5, 6, 1)

        KLineX(7) = AX(32)
        KLiney(7) = AY(32)
        KLineX(8) = AX(28)
        KLiney(8) = AY(28)
        Call LineGO1(KLineX, KLiney, 7, 8, 1)

        KLineX(9) = AX(21)
        KLiney(9) = AY(21)
        KLineX(10) = AX(17)
        KLiney(10) = AY(17)
        Call LineGO1(KLineX, KLiney, 9, 10, 1)
        '上蓋
        KLineX(11) = AX(17)
        KLiney(11) = AY(17)
        KLineX(12) = AX(16)
        KLiney(12) = AY(16)
        ' Skipped in RadioButton8 mode, where this edge is already part of the outline.
        If RadioButton8.Checked = False Then
            Call LineGO1(KLineX, KLiney, 11, 12, 1)
        End If

        KLineX(13) = AX(0)
        KLiney(13) = AY(0)
        KLineX(14) = AX(32)
        KLiney(14) = AY(32)
        Call LineGO1(KLineX, KLiney, 13, 14, 1)

        KLineX(15) = AX(2)
        KLiney(15) = AY(2)
        KLineX(16) = AX(37)
        KLiney(16) = AY(37)
        KLineX(17) = AX(29)
        KLiney(17) = AY(29)
        ' This three-point range runs straight from the base edge through the AY(15) fold to the
        ' AY(16) fold.
        Call LineGO1(KLineX, KLiney, 15, 17, 1)

        KLineX(18) = AX(5)
        KLiney(18) = AY(5)
        KLineX(19) = AX(38)
        KLiney(19) = AY(38)
        KLineX(20) = AX(21)
        KLiney(20) = AY(21)
        Call LineGO1(KLineX, KLiney, 18, 20, 1)
        '===========================================================
        KLineX(21) = AX(7)
        KLiney(21) = AY(7)
        KLineX(22) = AX(17)
        KLiney(22) = AY(17)
        Call LineGO1(KLineX, KLiney, 21, 22, 1)

        KLineX(23) = AX(0)
        KLiney(23) = AY(0)
        KLineX(24) = AX(37)
        KLiney(24) = AY(37)
        Call LineGO1(KLineX, KLiney, 23, 24, 1)

        KLineX(25) = AX(7)
        KLiney(25) = AY(7)
        KLineX(26) = AX(38)
        KLiney(26) = AY(38)
        Call LineGO1(KLineX, KLiney, 25, 26, 1)

        ' Points 1 and 6 are offset dSHa1 from their neighbouring folds, so these two creases run
        ' diagonally down to points 37 and 38.
        KLineX(27) = AX(1)
        KLiney(27) = AY(1)
        KLineX(28) = AX(37)
        KLiney(28) = AY(37)
        Call LineGO1(KLineX, KLiney, 27, 28, 1)

        KLineX(29) = AX(6)
        KLiney(29) = AY(6)
        KLineX(30) = AX(38)
        KLiney(30) = AY(38)
        Call LineGO1(KLineX, KLiney, 29, 30, 1)

        KLineX(31) = AX(2)
        KLiney(31) = AY(2)
        KLineX(32) = AX(39)
        KLiney(32) = AY(39)
        Call LineGO1(KLineX, KLiney, 31, 32, 1)

        KLineX(33) = AX(42)
        KLiney(33) = AY(42)
        KLineX(34) = AX(5)
        KLiney(34) = AY(5)
        Call LineGO1(KLineX, KLiney, 33, 34, 1)
        If RadioButton8.Checked = True Then
            Call LineGO1(KLineX, KLiney, 35, 36, 1)
        Else
            If RadioButton9.Checked = True Then
                Call LineGO1(KLineX, KLiney, 35, 36, 1)
                Call LineGO1(KLineX, KLiney, 37, 38, 1)
            End If
        End If
        '----------------
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill
        sX.Name = "Dstr_Boxk_Line"
        sX.Selected = True

        SetOutLineColor(1, sX)
    End Sub
    ''' <summary>
    ''' Places guidelines at key outline positions, passing X values with 1 and Y values with 0.
    ''' They include the flap edge and 0.5 offsets beyond both outer edges.
    ''' </summary>
    Sub 導線()
        GuideLine(AX(36) - 0.5, 1)
        GuideLine(AX(35), 1)
        GuideLine(AX(36), 1)

        GuideLine(AX(0), 1)
        GuideLine(AX(1), 1)
        GuideLine(AX(2), 1)
        GuideLine(AX(5), 1)
        GuideLine(AX(6), 1)
        GuideLine(AX(7), 1)
        GuideLine(AX(9), 1)
        GuideLine(AX(12), 1)
        GuideLine(AX(13), 1)
        GuideLine(AX(13) + 0.5, 1)
        GuideLine(AY(8), 0)
        GuideLine(AY(3), 0)
        GuideLine(AY(0), 0)
        GuideLine(AY(37), 0)

        GuideLine(AY(32), 0)

        GuideLine(AY(32) - 0.5, 0)

        ' The AY(27) lines exist only in RadioButton8 mode, where points 27 and 22 are part of the
        ' layout.
        If RadioButton8.Checked = True Then
            GuideLine(AY(27), 0)
            GuideLine(AY(27) - 0.5, 0)
        End If


    End Sub
    ''' <summary>
    ''' Draws short marks on the 裁切線 layer with DrawLineArta1. Marks passed LL (3) sit 0.5 or 1.5
    ''' above the base and top edges, marks passed ul (2) sit on the right edge, and the 0 and 1
    ''' marks follow the folds and edges of the chosen bottom mode. The layer is made non-editable
    ''' at the end.
    ''' </summary>
    Sub 裁切線()

        DRAW.ActivePage.Layers(My.Resources.裁切線).Activate
        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(AX(1), AY(1) + SH, AX(1), AY(1) + SH)
        '對齊折線================================================================================================
        Const LL As Single = 3
        Const ul As Single = 2
        DrawLineArta1(AX(35), AY(35) + 0.5, LL)
        DrawLineArta1(AX(0), AY(0) + 0.5, LL)
        DrawLineArta1(AX(1), AY(1) + 1.5, LL)
        DrawLineArta1(AX(2), AY(2) + 1.5, LL)
        DrawLineArta1(AX(5), AY(5) + 1.5, LL)
        DrawLineArta1(AX(6), AY(6) + 1.5, LL)
        DrawLineArta1(AX(8), AY(8) + 1.5, LL)
        DrawLineArta1(AX(9), AY(9) + 1.5, LL)
        DrawLineArta1(AX(12), AY(12) + 1.5, LL)
        DrawLineArta1(AX(13), AY(13) + 1.5, LL)

        DrawLineArta1(AX(13), AY(13), ul)
        DrawLineArta1(AX(14), AY(14), ul)
        DrawLineArta1(AX(15), AY(15), ul)
        DrawLineArta1(AX(16), AY(16), ul)

        If RadioButton8.Checked = True Then
            DrawLineArta1(AX(22), AY(22), 1)

            DrawLineArta1(AX(22), AY(22) - InsertSize, 2)
        End If

        DrawLineArta1(AX(16), AY(16), 0)
        DrawLineArta1(AX(17), AY(17), 0)

        DrawLineArta1(AX(32), AY(32), 0)
        DrawLineArta1(AX(29), AY(29), 0)

        If RadioButton8.Checked = True Then
            DrawLineArta1(AX(27), AY(27) - 0.5, 0)
            DrawLineArta1(AX(22), AY(22) - 0.5, 0)
        Else
            DrawLineArta1(AX(21), AY(21), 0)
            DrawLineArta1(AX(18), AY(18), 0)
        End If
        '虛邊===================================================================================================
        DrawLineArta1(AX(8), AY(8), 1)
        DrawLineArta1(AX(3), AY(3), 1)

        DrawLineArta1(AX(0), AY(0), 1)
        DrawLineArta1(AX(35), AY(35), 1)
        DrawLineArta1(AX(33), AY(33), 1)
        DrawLineArta1(AX(32), AY(32), 1)
        If RadioButton8.Checked = True Then
            DrawLineArta1(AX(27), AY(27), 1)

            DrawLineArta1(AX(27), AY(27) - InsertSize, 1)
        End If
        '----------- 
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill
        DRAW.ActivePage.Layers(My.Resources.裁切線).Editable = False
    End Sub

    ''' <summary>
    ''' Sets the preview image and bottom mode from SoftTitle. A title that matches none of the four
    ''' cases leaves both as they were.
    ''' </summary>
    Private Sub BA017_Frm_吊掛斜邊盒_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim aa As String
        aa = SeltaRia1.SoftTitle
        Select Case aa
            Case My.Resources.吊掛斜邊盒插底型
                PictureBox1.Image = My.Resources.pic_吊掛斜邊盒左糊插底
                RadioButton7.Checked = True
            Case My.Resources.吊掛斜邊盒勾插底型
                PictureBox1.Image = My.Resources.pic_吊掛斜邊盒左糊勾插底
                RadioButton7.Checked = True
                CheckBox1.Checked = True
            Case My.Resources.吊掛斜邊盒糊底型
                PictureBox1.Image = My.Resources.pic_吊掛斜邊盒左糊糊底
                RadioButton9.Checked = True

            Case My.Resources.吊掛斜邊盒蓋底型

                PictureBox1.Image = My.Resources.pic_吊掛斜邊盒左糊蓋底
                RadioButton8.Checked = True

        End Select

    End Sub

    Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label23.Click

    End Sub
End Class
