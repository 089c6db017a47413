' Builds the outline and crease lines of a box layout as point tables, and sends them to LineGO1
' (straight runs) and LeftRadianAAA (rounded corners) on the drawing held in DRAW. The shared form
' fields PaperSize, PaperSizeA, IstCarSize, InsertSize and hem supply every thickness and
' clearance offset, so they must be set before any drawing method runs. k_lineHe reads the
' form-level Ax/Ay and KLineX/KLineY tables, while UpcaasHEM, MinFunctionHem and MFunctionHem
' build their own local points. Those three write chosen end points into the shared
' Kline_X/Kline_Y arrays for later code. 自動計算底盒 turns the entered box sizes into bottom-box sizes
' in other text boxes.
Imports SeltaRia.mainModule
Imports SeltaRia.SeltaRia1


Partial Public Class BA016_Frm_天地蓋盒
    Inherits SeltaRia.frmBase

#Region " 宣告共同變數 "
    ''' <summary>
    ''' In the drawing code shown, PaperSizeA only offsets x values, and PaperSize mostly offsets y
    ''' values. IstCarSize is the sideways notch in UpcaasHEM, and InsertSize is an x inset in
    ''' k_lineHe.
    ''' </summary>
    Dim PaperSize, PaperSizeA, IstCarSize, InsertSize As Single
    ''' <summary>
    ''' These are dynamic arrays with no size here, so they must be sized and filled before k_lineHe
    ''' runs. It reads Ax/Ay up to index 89 and writes CX/CY up to index 48.
    ''' </summary>
    Dim Ax(), Ay(), CX(), CY() As Single
    ''' <summary>
    ''' hem sets how far below Ay(1) the point CY(7) sits in k_lineHe.
    ''' </summary>
    Dim B_Size, hem As Single
    ''' <summary>
    ''' Consecutive index pairs (1,2) through (27,28) are drawn as separate segments by k_lineHe, so
    ''' both arrays need at least 29 entries filled first.
    ''' </summary>
    Dim KLineX(), KLineY() As Single
#End Region

    ''' <summary>
    ''' 自動計算底盒 reads TextBox1, TextBox2 and TextBox3 and writes its results to Tex_PaperDepthA,
    ''' TextBox5 and TextBox6. TextBox8 feeds the custom allowance, and CheckBox8 switches the whole
    ''' calculation on.
    ''' </summary>
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Draws the crease lines for the whole layout from the form-level Ax/Ay outline points, with
    ''' Sl setting the length of the vertical creases that start at Ax(11). The lines are gathered
    ''' between the creation of crv and its copy into the new shape sX.
    ''' </summary>
    Sub k_lineHe(ByVal Sl As Single)
        CX(1) = Ax(18) : CY(1) = Ay(18)                         '卡線區
        CX(2) = Ax(21) : CY(2) = Ay(21)
        CX(3) = Ax(15) : CY(3) = Ay(15) + PaperSize
        CX(4) = Ax(24) : CY(4) = Ay(24) + PaperSize
        CX(5) = Ax(13) : CY(5) = Ay(13) + PaperSize
        CX(6) = Ax(26) : CY(6) = CY(5) + PaperSize '下插
        ' Worked example: with hem 5 and PaperSize 0.5, CY(7) is 4.5 below Ay(1).
        CX(7) = Ax(1) + InsertSize : CY(7) = Ay(1) - (hem - PaperSize)
        CX(8) = Ax(4) : CY(8) = CY(7)
        ' crv is created before all the LineGO1 calls in this method and copied into sX after
        ' them, so any crease added here must be drawn between those two points.
        crv = DRAW.ActiveDocument.CreateCurve
        ' Starts as a zero-length segment at CX(7),CY(7), only to get a shape whose curve is later
        ' replaced by crv.
        sX = DRAW.ActiveLayer.CreateLineSegment(CX(7), CY(7), CX(7), CY(7))
        CX(9) = Ax(6) : CY(9) = Ay(6)                         '卡線區
        ' Pulls the crease end in by PaperSizeA so it stops short of the Ax(11) edge by one paper
        ' thickness.
        CX(10) = Ax(11) - PaperSizeA : CY(10) = CY(9)
        CX(11) = Ax(12) : CY(11) = Ay(12)
        CX(12) = Ax(27) : CY(12) = CY(11)
        LineGO1(CX, CY, 11, 12, 1)
        CX(13) = Ax(28) + PaperSizeA : CY(13) = Ay(28) - PaperSize '下插
        CX(14) = Ax(33) : CY(14) = Ay(33)
        CX(15) = Ax(35) : CY(15) = Ay(35)
        CX(16) = Ax(38) - InsertSize : CY(16) = Ay(38) + PaperSize
        CX(17) = Ax(84) + InsertSize : CY(17) = Ay(84) - PaperSize
        CX(18) = Ax(81) : CY(18) = CY(17)
        CX(19) = Ax(78) : CY(19) = Ay(79)
        CX(20) = Ax(73) - PaperSizeA : CY(20) = CY(19)
        CX(21) = Ax(72) : CY(21) = Ay(72)
        CX(22) = Ax(57) : CY(22) = Ay(57)
        LineGO1(CX, CY, 21, 22, 1)
        CX(23) = Ax(71) : CY(23) = Ay(71)
        CX(24) = Ax(58) : CY(24) = Ay(58)
        CX(25) = Ax(60) : CY(25) = Ay(60)
        CX(26) = Ax(69) : CY(26) = Ay(69)
        CX(27) = Ax(66) : CY(27) = Ay(66)
        CX(28) = Ax(63) : CY(28) = Ay(63)
        CX(29) = Ax(56) + PaperSizeA : CY(29) = Ay(56) + PaperSize
        CX(30) = Ax(51) : CY(30) = CY(29)
        CX(31) = Ax(48) : CY(31) = Ay(48)
        CX(32) = Ax(45) - InsertSize : CY(32) = Ay(48)
        ' Each call joins two consecutive KLineX/KLineY entries, giving fourteen separate segments
        ' rather than one connected path.
        LineGO1(KLineX, KLineY, 1, 2, 1) '左邊高度
        LineGO1(KLineX, KLineY, 3, 4, 1) '左邊高度
        LineGO1(KLineX, KLineY, 5, 6, 1) '末端設計虛線
        LineGO1(KLineX, KLineY, 7, 8, 1) '末端設計虛線
        LineGO1(KLineX, KLineY, 9, 10, 1) '末端設計虛線
        LineGO1(KLineX, KLineY, 11, 12, 1) '末端設計虛線
        LineGO1(KLineX, KLineY, 13, 14, 1) '末端設計虛線
        LineGO1(KLineX, KLineY, 15, 16, 1) '末端設計虛線
        LineGO1(KLineX, KLineY, 17, 18, 1) '末端設計虛線
        LineGO1(KLineX, KLineY, 19, 20, 1) '末端設計虛線
        LineGO1(KLineX, KLineY, 21, 22, 1) '末端設計虛線
        LineGO1(KLineX, KLineY, 23, 24, 1) '末端設計虛線
        LineGO1(KLineX, KLineY, 25, 26, 1) '末端設計虛線
        LineGO1(KLineX, KLineY, 27, 28, 1) '末端設計虛線
        CX(33) = Ax(89) : CY(33) = Ay(89)
        CX(34) = Ax(86) : CY(34) = Ay(86)
        LineGO1(CX, CY, 33, 34, 1)

        ' Worked example: with PaperSize 0.5 the start sits 1.5 below Ay(4), while the far end
        ' sits only 0.5 below Ay(81).
        CX(35) = Ax(4) : CY(35) = Ay(4) - PaperSize * 3
        CX(36) = Ax(81) : CY(36) = Ay(81) - PaperSize
        LineGO1(CX, CY, 35, 36, 1)

        CX(37) = Ax(6) : CY(37) = Ay(6)
        CX(38) = Ax(79) : CY(38) = Ay(79)
        LineGO1(CX, CY, 37, 38, 1)

        CX(39) = Ax(11) : CY(39) = Ay(11)
        ' Worked example: with Sl 20 and PaperSize 0.5 the crease runs 18.5 straight down from
        ' Ax(11). CX(42) below then drops one more PaperSize.
        CX(40) = CX(39) : CY(40) = CY(39) - (Sl - PaperSize * 3)
        LineGO1(CX, CY, 39, 40, 1)
        CX(41) = Ax(28) : CY(41) = CY(39)
        CX(42) = Ax(56) : CY(42) = CY(40) - PaperSize
        LineGO1(CX, CY, 41, 42, 1)

        CX(43) = Ax(33) : CY(43) = Ay(33)
        CX(44) = Ax(51) : CY(44) = Ay(51) + PaperSize
        LineGO1(CX, CY, 43, 44, 1)
        CX(45) = Ax(35) : CY(45) = Ay(35)
        CX(46) = Ax(48) : CY(46) = Ay(48)
        LineGO1(CX, CY, 45, 46, 1)
        CX(47) = Ax(40) : CY(47) = Ay(40)
        ' This vertical crease keeps x at Ax(40) and only takes its lower end's y from point 44.
        CX(48) = CX(47) : CY(48) = Ay(44)                               '加彎邊12
        LineGO1(CX, CY, 47, 48, 1)

        ' The shape gets no fill, is selected and gets outline color 1. Each call creates a new
        ' shape carrying the same name.
        sX.Curve.CopyAssign(crv) : sX.Fill.ApplyNoFill
        sX.Selected = True
        SetOutLineColor(1, sX)
        sX.Name = "Dstr_Boxk_Line"
    End Sub
    ''' <summary>
    ''' Draws one lid panel with rounded corners of radius HemA and stepped notch ends. RL 0 builds
    ''' it upward from (x,y), RL 1 mirrors it downward, and any other RL draws nothing. Six key
    ''' points are copied into the shared Kline arrays, which are all zero for an unknown RL.
    ''' </summary>
    Function UpcaasHEM(ByVal x As Single, ByVal y As Single, ByVal w As Single, ByVal H As Single, ByVal B_Size As Single, ByVal HemA As Single, ByVal RL As Integer) As Object
        Dim ss(10)
        ' HSize is the panel height less one paper thickness. The local Ax/Ay hide the form-level
        ' tables, so k_lineHe's points are untouched.
        Dim HSize As Single = H - PaperSize : Dim Ax(20), Ay(20), HassU, B_Sizee As Single
        HassU = PaperSize * 2
        B_Sizee = B_Size
        Dim Kline_X(10), Kline_Y(10) As Single
        ' Points 4 to 11 form a step of B_Size and a notch of IstCarSize, mirrored on both sides.
        Select Case RL
            Case 0  '左
                '上面左加內扣
                Ax(1) = x : Ay(1) = y + 0
                Ax(2) = Ax(1) : Ay(2) = Ay(1) + (H)
                Ax(3) = Ax(2) + HemA : Ay(3) = Ay(2) + (HemA)
                Ax(4) = Ax(3) : Ay(4) = Ay(3) + (HSize - (B_Size))
                Ax(5) = Ax(4) - Me.IstCarSize : Ay(5) = Ay(4)
                Ax(6) = Ax(5) : Ay(6) = Ay(3) + (HSize)
                Ax(7) = Ax(6) : Ay(7) = Ay(6) + (B_Sizee)
                ' The width term undoes both HemA and notch shifts, so point 14 ends exactly at
                ' x+w. Example: x 0, w 50, HemA 2, IstCarSize 1 gives Ax(7) 1, Ax(8) 49, Ax(14)
                ' 50.
                Ax(8) = Ax(7) + (w - (HemA - Me.IstCarSize) * 2) : Ay(8) = Ay(7)
                Ax(9) = Ax(8) : Ay(9) = Ay(8) - (B_Sizee)
                Ax(10) = Ax(9) : Ay(10) = Ay(9) - (B_Size)
                Ax(11) = Ax(10) - Me.IstCarSize : Ay(11) = Ay(10)
                Ax(12) = Ax(11) : Ay(12) = Ay(3)
                Ax(13) = Ax(12) + (HemA) : Ay(13) = Ay(2)
                Ax(14) = Ax(13) : Ay(14) = Ay(1)

                '上下面
                Call LineGO1(Ax, Ay, 1, 2, 0)        '上面左加內扣
                ' The gap between points 2 and 3, offset by HemA on each axis, is covered by this
                ' radius-HemA corner.
                LeftRadianAAA(Ax(2), Ay(2), HemA, 0, 0, 0)
                Call LineGO1(Ax, Ay, 3, 12, 0)       '上面主螢體主線	止
                LeftRadianAAA(Ax(12), Ay(12), HemA, 0, 1, 0)
                Call LineGO1(Ax, Ay, 13, 14, 0)       '上面右加內扣
            Case 1  '上
                '上面
                Ax(1) = x : Ay(1) = y + 0
                Ax(2) = Ax(1) : Ay(2) = Ay(1) - (H)
                Ax(3) = Ax(2) + HemA : Ay(3) = Ay(2) - (HemA)
                Ax(4) = Ax(3) : Ay(4) = Ay(3) - (HSize - (B_Size))
                Ax(5) = Ax(4) - Me.IstCarSize : Ay(5) = Ay(4)
                Ax(6) = Ax(5) : Ay(6) = Ay(3) - (HSize)
                Ax(7) = Ax(6) : Ay(7) = Ay(6) - (B_Sizee)
                Ax(8) = Ax(7) + (w - (HemA - Me.IstCarSize) * 2) : Ay(8) = Ay(7)
                Ax(9) = Ax(8) : Ay(9) = Ay(8) + (B_Sizee)
                Ax(10) = Ax(9) : Ay(10) = Ay(9) + (B_Size)
                Ax(11) = Ax(10) - Me.IstCarSize : Ay(11) = Ay(10)
                Ax(12) = Ax(11) : Ay(12) = Ay(3)
                Ax(13) = Ax(12) + (HemA) : Ay(13) = Ay(2)
                Ax(14) = Ax(13) : Ay(14) = Ay(1)
                Call LineGO1(Ax, Ay, 1, 2, 0)        '上面左加內扣
                ' In the downward case the point handed over is the corner's far end (point 3, and
                ' point 13 below), not point 2 or 12 as in RL 0.
                LeftRadianAAA(Ax(2) + (HemA), Ay(2) - (HemA), HemA, 0, 3, 0)
                Call LineGO1(Ax, Ay, 3, 12, 0)       '上面主螢體主線	止
                LeftRadianAAA(Ax(12) + (HemA), Ay(12) + (HemA), HemA, 0, 2, 0)
                Call LineGO1(Ax, Ay, 13, 14, 0)       '上面右加內扣
        End Select

        ' The order is: left and right base tops (2, 13), left and right panel corners (3, 12),
        ' then notch tops (6, 9).
        Kline_X(0) = Ax(2) : Kline_Y(0) = Ay(2)
        Kline_X(1) = Ax(13) : Kline_Y(1) = Ay(13)

        Kline_X(2) = Ax(3) : Kline_Y(2) = Ay(3)
        Kline_X(3) = Ax(12) : Kline_Y(3) = Ay(12)
        Kline_X(4) = Ax(6) : Kline_Y(4) = Ay(6)
        Kline_X(5) = Ax(9) : Kline_Y(5) = Ay(9)

        ' The shared SeltaRia1 arrays are written from index 1, one step up from the local ones.
        ' The qualified name is needed because the local Kline_X and Kline_Y hide them.
        SeltaRia1.Kline_X(1) = Kline_X(0) : SeltaRia1.Kline_Y(1) = Kline_Y(0)
        SeltaRia1.Kline_X(2) = Kline_X(1) : SeltaRia1.Kline_Y(2) = Kline_Y(1)
        SeltaRia1.Kline_X(3) = Kline_X(2) : SeltaRia1.Kline_Y(3) = Kline_Y(2)
        SeltaRia1.Kline_X(4) = Kline_X(3) : SeltaRia1.Kline_Y(4) = Kline_Y(3)
        SeltaRia1.Kline_X(5) = Kline_X(4) : SeltaRia1.Kline_Y(5) = Kline_Y(4)
        SeltaRia1.Kline_X(6) = Kline_X(5) : SeltaRia1.Kline_Y(6) = Kline_Y(5)
        ' Returns whatever s1 holds in the imported modules, since this function never assigns it.
        Return s1
    End Function
    ''' <summary>
    ''' Draws a tapered flap whose direction and side are chosen by RL 0 to 3, with any other RL
    ''' drawing nothing. Each case stores its first and last point in the shared Kline_X/Kline_Y
    ''' entries 1 and 2.
    ''' </summary>
    Sub MinFunctionHem(ByVal x As Single, ByVal y As Single, ByVal L As Single, ByVal w As Single, ByVal r As Single, ByVal RL As Integer)
        Dim ss(20)
        Dim F_GuideRDv As Single = 0.15
        Dim Ax(20), Ay(20), ASize As Single
        Dim w1 As Single
        Dim W2 As Single

        Dim w1A As Single
        Dim W2A As Single

        ' Both widths are cut down, not rounded, to two decimals. Example: w 10 gives w1 3.33 and
        ' W2 0.83.
        w1 = Int(w / (3) * 100) / 100
        W2 = Int(w1 / (4) * 100) / 100
        ' Example: w 10, r 1, PaperSize and PaperSizeA 0.5 give w1A 5.17 and W2A 7.67.
        w1A = w - r - w1 - PaperSize
        W2A = w - r - W2 - PaperSizeA
        Select Case RL
            Case 0 '右角度
                Ax(0) = x : Ay(0) = y
                ' F_GuideRDv shifts the flap's first edge 0.15 sideways off the given start point.
                Ax(1) = x + F_GuideRDv : Ay(1) = y
                Ax(2) = Ax(1) : Ay(2) = Ay(1) + (L - r)
                Ax(3) = Ax(2) + r : Ay(3) = Ay(2) + r
                Ax(4) = Ax(3) + w1A : Ay(4) = Ay(2) + r
                Ax(5) = Ax(3) + W2A : Ay(5) = Ay(1) + w
                Ax(6) = Ax(5) + W2 : Ay(6) = Ay(5)
                Ax(7) = Ax(6) : Ay(7) = Ay(1)
                ' Ax(7) works out to x + 0.15 + w - PaperSizeA, so point 8 ends at x+w+0.15. With
                ' w 10 that is 9.65 and 10.15 from x.
                Ax(8) = Ax(7) + PaperSizeA : Ay(8) = Ay(7) + PaperSize
                Call LineGO1(Ax, Ay, 0, 2, 0) : Call LeftRadianAAA(Ax(2), Ay(2), r, 0, 0, 0)
                Call LineGO1(Ax, Ay, 3, 8, 0)
                ' These names are not declared locally, so this writes the shared arrays from the
                ' imported modules.
                Kline_X(1) = Ax(0) : Kline_Y(1) = Ay(0)
                Kline_X(2) = Ax(7) : Kline_Y(2) = Ay(7)
            ' Here w is the rise of the first step (point 1), and the arc sits at the far end,
            ' leaving the final edge 0.15 inside x+w.
            Case 1
                Ax(0) = x : Ay(0) = y
                Ax(1) = Ax(0) : Ay(1) = Ay(0) + w
                Ax(2) = Ax(1) + W2 : Ay(2) = Ay(1)
                Ax(3) = Ax(0) + w1 : Ay(3) = Ay(0) + L
                Ax(4) = Ax(0) + (w - r - F_GuideRDv) : Ay(4) = Ay(3)
                Ax(5) = Ax(4) + r : Ay(5) = Ay(0) + L - r
                Ax(6) = Ax(0) + (w - F_GuideRDv) : Ay(6) = Ay(0)
                Ax(7) = Ax(0) + w : Ay(7) = Ay(0)
                Call LineGO1(Ax, Ay, 0, 4, 0) : Call LeftRadianAAA(Ax(4), Ay(4), r, 0, 1, 1)
                Call LineGO1(Ax, Ay, 5, 7, 0)
                Kline_X(1) = Ax(0) : Kline_Y(1) = Ay(0)
                Kline_X(2) = Ax(7) : Kline_Y(2) = Ay(7)
            Case 2
                Ax(0) = x : Ay(0) = y
                Ax(1) = Ax(0) : Ay(1) = Ay(0) - w
                Ax(2) = Ax(1) + W2 : Ay(2) = Ay(1)
                Ax(3) = Ax(0) + w1 : Ay(3) = Ay(0) - L
                Ax(4) = Ax(0) + (w - r - F_GuideRDv) : Ay(4) = Ay(3)
                Ax(5) = Ax(4) + r : Ay(5) = Ay(0) - (L - r)
                Ax(6) = Ax(0) + (w - F_GuideRDv) : Ay(6) = Ay(0)
                Ax(7) = Ax(0) + w : Ay(7) = Ay(0)
                ' As in the other downward cases, the corner is handed its far end, (Ax(4)+r,
                ' Ay(4)+r), which equals point 5.
                Call LineGO1(Ax, Ay, 0, 4, 0) : Call LeftRadianAAA(Ax(4) + r, Ay(4) + r, r, 0, 2, 0)
                Call LineGO1(Ax, Ay, 5, 7, 0)
                Kline_X(1) = Ax(0) : Kline_Y(1) = Ay(0)
                Kline_X(2) = Ax(7) : Kline_Y(2) = Ay(7)
            Case 3
                Ax(0) = x : Ay(0) = y                               '前節跟45角尺吋分開壓線成面
                Ax(1) = x + F_GuideRDv : Ay(1) = y
                Ax(2) = Ax(1) : Ay(2) = Ay(1) - (L - r)
                Ax(3) = Ax(2) + r : Ay(3) = Ay(2) - r
                Ax(4) = Ax(3) + w1A : Ay(4) = Ay(2) - r
                Ax(5) = Ax(3) + W2A : Ay(5) = Ay(1) - w
                Ax(6) = Ax(1) + (w - F_GuideRDv) : Ay(6) = Ay(5)
                Ax(7) = Ax(0) + w : Ay(7) = Ay(1)
                ' Unlike case 0, this mirror ends at (x+w, y) with no PaperSize step after point
                ' 7.
                Call LineGO1(Ax, Ay, 0, 2, 0) : Call LeftRadianAAA(Ax(2) + r, Ay(2) - r, r, 0, 3, 0)
                Call LineGO1(Ax, Ay, 3, 7, 0)
                Kline_X(1) = Ax(0) : Kline_Y(1) = Ay(0)
                Kline_X(2) = Ax(7) : Kline_Y(2) = Ay(7)
        End Select
    End Sub
    ''' <summary>
    ''' Draws a flap with two corners of radius R and a tab of width L1 and depth PaperSize at one
    ''' end of the base. RL 0 and 1 build upward with the tab at the left or right, and RL 2 and
    ''' every other value build downward. Entries 1 and 2 of the shared Kline arrays receive the
    ''' path's base end points.
    ''' </summary>
    Sub MFunctionHem(ByVal x As Single, ByVal y As Single, ByVal L As Single, ByVal w As Single, ByVal R As Single, ByVal L1 As Single, ByVal RL As Integer)
        Dim ss(20)
        Dim Ax(20), Ay(20) As Single
        ' With this offset at zero the guide steps collapse, so in Case Else points 8 and 9
        ' coincide.
        Dim F_GuideRDv As Single = 0
        Select Case RL
            Case 0 '右角度
                Dim Ax1 As Single
                ' Ax1 holds a y value: the baseline lowered by one paper thickness.
                Ax1 = y - PaperSize
                ' Points 0 to 3 trace the tab: out L1 along the base, down PaperSize, back to x,
                ' and up to the start.
                Ax(0) = x + L1 : Ay(0) = y                              '壓線
                Ax(1) = Ax(0) : Ay(1) = Ax1
                Ax(2) = x : Ay(2) = Ax1
                Ax(3) = x : Ay(3) = y
                Ax(4) = Ax(3) : Ay(4) = Ay(3) + (L - R)

                Ax(5) = Ax(4) + R : Ay(5) = Ay(4) + R
                ' The straight top between the corners is w - 2R long. Example: w 40, R 3 gives
                ' 34.
                Ax(6) = Ax(5) + (w - (R * 2) - F_GuideRDv) : Ay(6) = Ay(4) + R
                Ax(7) = Ax(6) + R : Ay(7) = Ay(6) - R
                Ax(8) = Ax(7) : Ay(8) = Ay(0)
                Ax(9) = Ax(8) + F_GuideRDv : Ay(9) = Ay(8) + PaperSize
                Call LineGO1(Ax, Ay, 0, 4, 0)                            '線
                Call LeftRadianAAA(Ax(4), Ay(4), R, 0, 0, 0)            '圓
                Call LineGO1(Ax, Ay, 5, 6, 0)                            '線
                Call LeftRadianAAA(Ax(6), Ay(6), R, 0, 1, 0)            '圓角
                Call LineGO1(Ax, Ay, 7, 9, 0)                           '線
                Kline_X(1) = Ax(0) : Kline_Y(1) = Ay(0)
                Kline_X(2) = Ax(8) : Kline_Y(2) = Ay(8)
            ' The tab comes after the right side instead: down PaperSize below the base, back L1,
            ' then up to the baseline.
            Case 1
                Ax(1) = x : Ay(1) = y
                Ax(2) = Ax(1) + F_GuideRDv : Ay(2) = Ay(1)
                Ax(3) = Ax(2) : Ay(3) = Ay(2) + L - R
                Ax(4) = Ax(3) + R : Ay(4) = Ay(3) + R
                Ax(5) = Ax(4) + w - (R * 2) - F_GuideRDv : Ay(5) = Ay(4)
                Ax(6) = Ax(5) + R : Ay(6) = Ay(3)
                Ax(7) = Ax(6) : Ay(7) = Ay(1) - PaperSize
                Ax(8) = Ax(7) - L1 : Ay(8) = Ay(7)
                Ax(9) = Ax(8) : Ay(9) = Ay(8) + (PaperSize)
                Call LineGO1(Ax, Ay, 1, 3, 0) : Call LeftRadianAAA(Ax(3), Ay(3), R, 0, 0, 0)
                Call LineGO1(Ax, Ay, 4, 5, 0) : Call LeftRadianAAA(Ax(5), Ay(5), R, 0, 1, 0)
                Call LineGO1(Ax, Ay, 6, 9, 0)
                Kline_X(1) = Ax(1) : Kline_Y(1) = Ay(1)
                Kline_X(2) = Ax(9) : Kline_Y(2) = Ay(9)
            Case 2
                Ax(1) = x : Ay(1) = y
                Ax(2) = Ax(1) + F_GuideRDv : Ay(2) = Ay(1)
                Ax(3) = Ax(2) : Ay(3) = Ay(2) - (L - R)
                Ax(4) = Ax(3) + R : Ay(4) = Ay(3) - R
                Ax(5) = Ax(4) + (w - (R * 2) - F_GuideRDv) : Ay(5) = Ay(4)
                Ax(6) = Ax(5) + R : Ay(6) = Ay(3)
                Ax(7) = Ax(6) : Ay(7) = Ay(1) + PaperSize
                Ax(8) = Ax(7) - L1 : Ay(8) = Ay(7)
                Ax(9) = Ax(8) : Ay(9) = Ay(8) - (PaperSize)
                ' The downward corners are handed their far ends, which are point 4 and point 6.
                Call LineGO1(Ax, Ay, 1, 3, 0) : Call LeftRadianAAA(Ax(3) + R, Ay(3) - R, R, 0, 3, 0)
                Call LineGO1(Ax, Ay, 4, 5, 0) : Call LeftRadianAAA(Ax(5) + R, Ay(5) + R, R, 0, 2, 0)
                Call LineGO1(Ax, Ay, 6, 9, 0)
                Kline_X(1) = Ax(1) : Kline_Y(1) = Ay(1)
                Kline_X(2) = Ax(9) : Kline_Y(2) = Ay(9)
            ' Catches every RL other than 0, 1 and 2, so this method always draws something.
            Case Else
                Dim Ax1 As Single
                Ax1 = y + PaperSize
                Ax(0) = x + L1 : Ay(0) = Ax1 - PaperSize
                Ax(1) = Ax(0) : Ay(1) = Ax1
                Ax(2) = x : Ay(2) = Ax1
                Ax(3) = x : Ay(3) = y
                Ax(4) = Ax(3) : Ay(4) = Ay(3) - (L - R)

                Ax(5) = Ax(4) + R : Ay(5) = Ay(4) - R
                Ax(6) = Ax(5) + (w - (R * 2) - F_GuideRDv) : Ay(6) = Ay(4) - R
                Ax(7) = Ax(6) + R : Ay(7) = Ay(6) + R
                Ax(8) = Ax(7) : Ay(8) = Ay(3)
                Ax(9) = Ax(8) + F_GuideRDv : Ay(9) = Ay(3)
                Call LineGO1(Ax, Ay, 0, 4, 0)                            '線
                Call LeftRadianAAA(Ax(4) + R, Ay(4) - R, R, 0, 3, 0)            '圓
                Call LineGO1(Ax, Ay, 5, 6, 0)                            '線
                Call LeftRadianAAA(Ax(6) + R, Ay(6) + R, R, 0, 2, 0)            '圓角
                Call LineGO1(Ax, Ay, 7, 9, 0)                           '線
                Kline_X(1) = Ax(0) : Kline_Y(1) = Ay(0)
                Kline_X(2) = Ax(8) : Kline_Y(2) = Ay(8)
        End Select
    End Sub
    ''' <summary>
    ''' Derives the bottom box sizes from the entered sizes by subtracting an allowance, but only
    ''' when CheckBox8 is ticked.
    ''' </summary>
    Public Sub 自動計算底盒()
        ' The message box appears before the CheckBox8 test, so it shows even when nothing is
        ' calculated.
        MsgBox("ASf")
        Dim a As Single
        If CheckBox8.Checked = False Then Exit Sub
        ' The allowance stays 0 if no radio button is checked, which leaves the first two results
        ' equal to their inputs.
        If RadioButtonA1A.Checked = True Then : a = 4
        ElseIf RadioButtonA2A.Checked = True Then : a = 6
        ElseIf RadioButtonA3A.Checked = True Then : a = 7
        ElseIf RadioButtonA4A.Checked = True Then : a = Val(TextBox8.Text) * 2.5 + 1
        End If
        ' Val reads only the leading number and gives 0 for non-numeric text. Example: "100" with
        ' RadioButtonA2A checked gives 94.
        Tex_PaperDepthA.Text = Val(TextBox1.Text) - a
        TextBox5.Text = Val(TextBox2.Text) - a
        ' This result always adds a fixed 7, whatever allowance was chosen.
        TextBox6.Text = Val(TextBox3.Text) + 7
    End Sub

End Class
