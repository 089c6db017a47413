''' <summary>
''' Generates the flat layout of a box from length, width, height, paper thickness and side-flap
''' width typed in millimetres, drawing it into the DRAW document. Go開始繪製 validates the inputs and
''' calls RaiseUpBox上掀式. That method converts the inputs to centimetres, sizes the page and computes
''' panel corners into the shared Single arrays. It then emits an outline curve and a crease curve
''' through LineGO1, groups them, and optionally adds bleed, guides, marks and dimensions. 左右摺邊, K線,
''' Bleeding and Dimlabel read points that earlier steps stored in Ax/Ay, Lx/Ly, Kx/Ky, LxS and the
''' other field arrays, so they depend on that earlier work having run. RadioButton5, 6 and 7 pick
''' one of three top styles, and CheckBox18 adds a tab of TunkoW by TunkoH.
''' </summary>
Public Class BA003_Frm_上掀式展示盒

    ''' <summary>
    ''' Page width and height in centimetres, set once per drawing; Dimlabel halves them to place
    ''' its dimension lines outside the layout.
    ''' </summary>
    Private wid_size, SideSize, heig_size As Single

    ''' <summary>
    ''' Kx/Ky slots 12 to 15 are filled only when RadioButton6 is unchecked, and K線 reads them under
    ''' that same condition.
    ''' </summary>
    Private Kx(20), Ky(20) As Single
    ''' <summary>
    ''' Scratch path for 左右摺邊. The right-hand call runs after the left one, so Dimlabel's use of
    ''' LxS(2) and LxS(3) sees the right-hand flap's points.
    ''' </summary>
    Private LxS(15), LyS(15) As Single
    Private s1(15) As Object
    ''' <summary>
    ''' Zx holds vertical values and zY horizontal ones; every LineGO1 call passes them as (zY, Zx)
    ''' so the pair comes out as x then y.
    ''' </summary>
    Private Zx(50), zY(50) As Single
    Private lr1 As Object
    Private TunkoW As Single
    Private TunkoH As Single
    Private Tunkodh, Tunkor As Single
    ''' <summary>
    ''' Paper thickness in centimetres; nearly every inset and fold allowance below is a multiple of
    ''' it.
    ''' </summary>
    Private Ply As Single
    Private Smallpiz As Single
    Private Dezx As Single
    Private SmallEarLeng As Single
    Private SH2 As Single
    Private UpCover As Single
    Private UpSize_SW As Single

    ''' <summary>
    ''' AY1, AY2, HY1, HY2, fy1, fy2, GY2, y1, Y2, ey1, CY1 and cy2 are redeclared as locals in
    ''' RaiseUpBox上掀式 and hidden there. bx2 and by2 are not redeclared, so the values that method
    ''' stores in them are the ones Bleeding later overwrites.
    ''' </summary>
    Private y1, Y2, AY1, AY2, ey1, fy1, fy2, GY2, HY1, HY2 As Single
    Private bx1, bx2, X2, cx2, DX1, dx2, by2, DY1, CY1, cy2 As Single
    Private DX(20), DY(20) As Single
    Private DY2 As Single
    ''' <summary>
    ''' Main point table shared by the drawing methods. RaiseUpBox上掀式 fills it by fixed index, and
    ''' Dimlabel, Bleeding and K線 read indices such as 3, 4, 7, 8, 9, 18, 19, 47, 65 and 70 back by
    ''' the same numbers, so renumbering a point means changing every reader.
    ''' </summary>
    Private Ax(100), Ay(100) As Single
    Private InsertPcsLeng As Single
    Private EX(50), EY(50) As Single
    Private by1 As Single
    Private movex, movey As Single
    Private Lx(50), Ly(50) As Single
    Private Rix(50), Riy(50) As Single
    ''' <summary>
    ''' Only the branch taken when neither RadioButton5 nor RadioButton7 is checked sets
    ''' SizeX/Sizey(1) and (2), which Dimlabel uses for the top dimension in that style.
    ''' </summary>
    Private SizeX(50), Sizey(50) As Single
    Private Klinex(10), kliney(10) As Single
    '----------------------------------
    Public Sub RaiseUpBox上掀式()
        ' Lays out everything in one pass: inputs, page size, top edge and ears, lower panel,
        ' middle band, side panel, the left and right flap sections and slots, then grouping and
        ' the optional extras. x values are measured from −movey and y values from −movex, so the
        ' page margins come from those two offsets.
        Dim CeilX0, CeilX1, CeilY0, CeilY1 As Single
        Dim AY1, AY2, HY1, HY2, fy1, GY2, fy2, HY3 As Single
        Dim y1, x3, Y2, x4 As Single
        Dim AY3, AY4, ey1, fy3 As Single
        Dim bX_XY(2), bY_XY(2) As Single 'Pcs的座標
        Dim CY1, cy2 As Single
        Dim bY, bX As Single
        Dim Ho As Single
        Dim c, d As Single '中間刀線x1,x2
        Dim cy, dy0 As Single '中間刀線y1,y2
        Dim s2(15) As Object
        Dim EarH, SH1 As Single
        Dim Ceilx(10), ceily(10) As Single
        Dim kx1(10), ky1(10) As Single
        Dim SizeText As String
        Dim SDX1, SDX2, SDY1, SDY2 As Single
        Dim Sy, Ty, dz1, dz2, n As Single
        '=紮捆的長寬高'
        SL = Val(Me.txtSL.Text) / 10
        SW = Val(Me.txtSW.Text) / 10
        SH = Val(Me.txtSH.Text) / 10
        '==================
        Ply = Val(Me.Tex_PaperDepthA.Text) / 10 '厚度
        ' For RadioButton7 the height drops by one thickness before anything else derives from it,
        ' so SH2, SmallEarLeng, Dezx and the page size all use the reduced value.
        If Me.RadioButton7.Checked Then SH -= Ply
        '===================
        Smallpiz = SH / 5 '小耳朵彎曲度
        Dezx = SH * 0.2 '小耳朵內插耳的內縮
        SideSize = Val(Me.txtL2.Text) / 10 '側邊寬
        SH2 = SH - Ply * 2
        ' SmallEarLeng is 1.5 × (SH − 2·Ply), capped when two of them would exceed SW. For
        ' example, SH 3 and Ply 0.05 give 4.35; with SW 6, 8.7 exceeds 6, so it becomes 6/2 − 0.5
        ' = 2.5.
        SmallEarLeng = SH2 + SH2 / 2
        If SW < SmallEarLeng * 2 Then SmallEarLeng = (SW / 2) - 0.5
        '**拆頭以上為開窗**
        If Me.RadioButton7.Checked Then SH1 = SH - Ply Else SH1 = SH
        Dezx = SH * 0.2
        ' Slot length steps with the width: 3 for 5 ≤ SW < 8, 2 for 4 ≤ SW < 5, otherwise 5. That
        ' includes SW below 4, which the 40 mm minimum in Go開始繪製 keeps out.
        If SW < 8 And SW >= 5 Then InsertPcsLeng = 3 Else If SW < 5 And SW >= 4 Then InsertPcsLeng = 2 Else InsertPcsLeng = 5
        ' UpCover is −Ply for RadioButton6 and +Ply otherwise, and is passed to both RightEar
        ' calls.
        If Me.RadioButton6.Checked Then UpCover = -Ply Else UpCover = Ply
        '===================
        TunkoW = Val(Me.TextBox6.Text) / 10  '寬
        TunkoH = Val(Me.TextBox5.Text) / 10  '高
        Ho = 1

        ' Page width is SL plus two side stacks of SH + (SH − Ply) + SideSize + 2·Ply, plus 2 of
        ' margin; movey places the centre one unit past one stack. With SL 10, SH 3, Ply 0.05 and
        ' SideSize 1, each stack is 7.05, wid_size is 26.1 and movey is −8.05.
        wid_size = (SH + (SH - Ply) + SideSize + Ply * 2) * 2 + SL + 2
        movey = -(SH + (SH - Ply) + SideSize + Ply * 2 + 1)
        ' The tab adds TunkoH to the page height and moves the origin Ay(0) from 1 to TunkoH + 1
        ' through movex.
        If Me.CheckBox18.Checked Then
            heig_size = SH * 3 + SW * 2 + Ply + TunkoH + 2
            movex = -TunkoH - 1
        Else
            heig_size = SH * 3 + SW * 2 + Ply + 2
            movex = -1
        End If
        SetNewPage()
        ' The master page is sized to wid_size by heig_size before any shape is created.
        doc1.MasterPage.SetSize(wid_size, heig_size)

        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate()
        ' Labels the drawing in millimetres, since SL, SW and SH are held in centimetres here.
        UsersName(0.3, 0.3, SL * 10 & " X " & SW * 10 & " X " & SH * 10 & "mm")
        '**A3-----------------------------------------------'
        Ax(0) = 0 + Ply - movey : Ay(0) = 0 - movex '原點=0,0
        ' bx2 holds a y value SH below Ay(0), and by2 an x value SL − 2·Ply right of Ax(0).
        bx2 = Ay(0) + SH '攤平時　拆邊長
        by2 = Ax(0) + SL - Ply * 2
        SizeText = SL & " X " & SW & " X " & SH & "mm"
        ' crv collects the outline. sX starts as a zero-length segment at the first point and
        ' later receives crv through CopyAssign; K線 and the mark section each start a new crv for
        ' their own shapes.
        crv = DRAW.ActiveDocument.CreateCurve

        '= 頭畫插入型上掀式外插或無插需要的座標=================
        If Me.RadioButton5.Checked Or Me.RadioButton7.Checked Then
            Ax(1) = Ax(0)
            Ay(1) = bx2 - Ply * 3
            ' RadioButton7 widens the top edge by Ply at each end, while RadioButton5 insets it by
            ' SideSize + 0.1 − Ply at each end, e.g. 1.05 with the example values.
            If Me.RadioButton7.Checked Then
                Ax(3) = Ax(0) - Ply : Ay(3) = bx2
                Ax(2) = Ax(3) : Ay(2) = Ay(3)
                Ax(4) = by2 + Ply : Ay(4) = bx2
            Else
                Ax(3) = Ax(0) + (SideSize + 0.1 - Ply) : Ay(3) = bx2
                Ax(4) = by2 - (SideSize + 0.1 - Ply) : Ay(4) = bx2
                Ax(2) = Ax(3) : Ay(2) = Ay(3)
            End If

            Lx(12) = Ax(2) : Ly(12) = Ay(2)
            Ax(6) = by2 : Ay(6) = Ay(1)
            Ax(5) = Ax(6) : Ay(5) = Ay(6)
            Ax(7) = by2 : Ay(7) = Ay(0)
            Ax(8) = Ax(0) : Ay(8) = Ay(0)

            '--有舌扣-------------------

            If Me.CheckBox18.Checked = True Then
                '================================================
                Ceilx(0) = Ax(7) : ceily(0) = Ay(7)
                ' Centres the tab opening on the top edge: with SL − 2·Ply = 9.9 and TunkoW 3,
                ' Ceilx(1) is 3.45 in from Ax(7), and Ceilx(2) is another 3 along, leaving 3.45 to
                ' Ax(8).
                Ceilx(1) = Ceilx(0) - ((Ax(7) - Ax(8) - TunkoW) / 2)
                ceily(1) = ceily(0)
                sX = DRAW.ActiveLayer.CreateLineSegment(Ceilx(0), ceily(0), Ceilx(0), ceily(0))
                LineGO1(Ceilx, ceily, 0, 1, 0)

                Ceilx(2) = Ceilx(1) - TunkoW
                ceily(2) = ceily(1)
                Ceilx(3) = Ax(8)
                ceily(3) = ceily(2)
                Call LineGO1(Ceilx, ceily, 2, 3, 0)
                ' The tab is drawn from the left end of the gap, with ceily(1) as its base.
                s2(3) = 舌扣一(Ceilx(2), ceily(1), TunkoW, TunkoH, Ply, 0)

                ' Copied right after 舌扣一 returns, so K線 can add these two points as a crease when
                ' CheckBox18 is on.
                Klinex(1) = Kline_X(1) : kliney(1) = Kline_Y(1)
                Klinex(2) = Kline_X(2) : kliney(2) = Kline_Y(2)

            Else
                ' Without the tab, the top edge is a single segment from Ax(7) to Ax(8).
                sX = DRAW.ActiveLayer.CreateLineSegment(Ax(7), Ay(7), Ax(7), Ay(7))
                Call LineGO1(Ax, Ay, 7, 8, 0)
            End If
            '==============================================
            Rix(0) = Ax(7) : Riy(0) = Ay(7)
            ' The top ears and their Kx/Ky crease points exist only when RadioButton6 is
            ' unchecked; each crease runs SH − 3·Ply down from Ay(0).
            If Me.RadioButton6.Checked = False Then
                s2(5) = UpEar(Ax(0), Ay(0), 0, Ply, Smallpiz)
                Kx(12) = Ax(0) : Ky(12) = Ay(0)
                Kx(13) = Kx(12) : Ky(13) = Ky(12) + (SH - Ply * 3)
            End If

            Call LineGO1(Ax, Ay, 1, 3, 0)   '畫出U彎角壓線
            ' Lx/Ly 0, 1, 12 and 13 are kept for K線, which draws the 12–13 segment as a crease.
            Lx(0) = Ax(2) : Ly(0) = Ay(2)
            Ly(1) = Ly(0)
            Lx(13) = Ax(4) : Ly(13) = Ly(12)
        Else
            '=其他未選時=
            Ax(1) = 0 + Ply - movey + Ply * 2 : Ay(1) = 0 - movex + SH  '內折開始
            SizeX(1) = Ax(1) : Sizey(1) = Ay(1)
            Lx(12) = Ax(1) : Ly(12) = Ay(1)

            ' Ax(2) sits Dezx right of and SH − Ply − Dezx above Ax(1). n is Dezx²/(SH − Ply −
            ' Dezx); for example, Dezx 0.6, SH 3 and Ply 0.05 give 0.36/2.35 ≈ 0.153.
            Ax(2) = Ax(1) + Dezx : Ay(2) = Ay(1) - (SH - (Ply + Dezx))
            n = Dezx * Dezx / (SH - (Ply + Dezx))


            Sy = Ax(2) : Ty = Ay(2) : dz2 = Dezx - n : dz1 = Dezx

            Ax(3) = Ax(0) + (Ply * 2) + Dezx + Dezx : Ay(3) = Ay(0) + Ply
            Ax(4) = Ax(0) + SL - (Ply * 2 * 2) - Dezx - Dezx : Ay(4) = Ay(0) + Ply
            Riy(0) = Ay(3)

            Sy = Ax(0) + SL - (Ply * 2 * 2) - Dezx : Ty = Ay(0) + Ply + Dezx : dz1 = Dezx : dz2 = Dezx * Dezx / (SH - Ply - Dezx)
            ' DX(4) ends the top SL − 4·Ply right of Ax(0), and SizeX/Sizey(2) copy it for
            ' Dimlabel.
            DX(3) = Ax(0) + SL - (Ply * 2 * 2) - Dezx : DY(3) = Ay(0) + Ply + Dezx
            DX(4) = Ax(0) + SL - (Ply * 2 * 2) : DY(4) = bx2
            Lx(13) = DX(4) : Ly(13) = DY(4)
            sX = DRAW.ActiveLayer.CreateLineSegment(Ax(1), Ay(1), Ax(1), Ay(1))
            Call SetOutLineColor(0, sX)
            Call 內插型前蓋(Ax(1), Ay(1), Ply)
            SizeX(2) = DX(4) : Sizey(2) = DY(4)
        End If
        '=================================================
        '= 下方=
        AY1 = 0 + bx2
        ' Lower panel span: RadioButton7 covers the full SL from −movey, while the others inset
        ' SideSize + 0.1 at each end, e.g. 10 − 2·1.1 = 7.8.
        If Me.RadioButton7.Checked Then HY1 = 0 - movey Else HY1 = 0 + (SideSize + 0.1) - movey
        If Me.RadioButton7.Checked Then HY2 = HY1 + SL Else HY2 = HY1 + SL - (SideSize + 0.1) * 2
        ' The panel depth is SW plus one thickness for RadioButton5 and 7, and SW minus one
        ' thickness otherwise.
        If Me.RadioButton5.Checked Or Me.RadioButton7.Checked Then AY2 = AY1 + SW + Ply Else AY2 = AY1 + SW - Ply
        Zx(1) = AY1 : zY(1) = HY1 : Zx(2) = AY2 : zY(2) = HY1
        ' For RadioButton7 this edge joins the outline; otherwise the same Zx/zY segment becomes a
        ' crease in K線 and RightEar supplies the ears.
        If Me.RadioButton7.Checked = True Then Call LineGO1(zY, Zx, 1, 2, 0)
        If Me.RadioButton5.Checked Or Me.RadioButton6.Checked Then
            s1(3) = RightEar(HY1, AY2, 1, Dezx, UpCover)
        End If

        '= 右邊=
        fy1 = 0 + AY2 : fy2 = 0 + (Ply + 0.05) - movey
        GY2 = fy1 + SH
        HY3 = 0 - movey + SL - (Ply + 0.05)
        '
        CY1 = fy2 : cy2 = fy1 + Ply
        Ax(9) = HY1 : Ay(9) = fy1
        Ax(10) = fy2 : Ay(10) = fy1 + Ply
        Ax(11) = fy2
        ' Its side edges stop one thickness short of GY2 except for RadioButton7.
        If Me.RadioButton7.Checked = True Then
            Ay(11) = GY2
        Else
            Ay(11) = GY2 - Ply
        End If
        Ax(12) = fy2 : Ay(12) = GY2
        Ax(13) = HY3 : Ay(13) = GY2
        Ax(14) = HY3
        If Me.RadioButton7.Checked = True Then
            Ay(14) = GY2
        Else
            Ay(14) = GY2 - Ply
        End If
        Ax(15) = HY3 : Ay(15) = fy1 + Ply
        Ax(16) = HY2 : Ay(16) = fy1
        Lx(2) = Ax(9) : Ly(2) = Ay(9)
        Ly(3) = Ly(2)

        Call LineGO1(Ax, Ay, 9, 10, 0)

        ' RadioButton7 raises the ear height to SH + Ply; the right-hand call repeats the same
        ' rule.
        If Me.RadioButton7.Checked = True Then EarH = SH + Ply Else EarH = SH
        FourSmallEar(fy2, fy1 + Ply, 3, Ply, EarH, Me.RadioButton7.Checked)

        '=================================================
        '= 二邊=
        If Me.RadioButton7.Checked = True Then SDX1 = 0 + GY2 + Ply Else SDX1 = 0 + GY2
        ' Side panel, SL wide and SW deep, starts at GY2 (one thickness lower for RadioButton7);
        ' points 17–24 trace its left, top and right edges.
        SDY1 = 0 - movey : SDX2 = SDX1 + SW : SDY2 = SDY1 + SL
        '左
        Ax(17) = SDY1 + (Ply + 0.05) : Ay(17) = SDX1 - Ply
        Ax(18) = SDY1 : Ay(18) = SDX1
        '上
        Ax(19) = SDY1 : Ay(19) = SDX2
        Ax(20) = SDY2 : Ay(20) = SDX2
        '右
        Ax(21) = SDY2 : Ay(21) = SDX1
        Ax(22) = SDY2 - (Ply + 0.05) : Ay(22) = SDX1 - Ply
        Ax(23) = Ax(21) : Ay(23) = Ay(21)
        Ax(24) = Ax(18) : Ay(24) = Ay(18)
        Call LineGO1(Ax, Ay, 17, 18, 0)
        '=================================
        'A1B22 兩邊二邊三中間曲刀印線=K
        '=================================
        DX1 = 0 + SDX2 : DY1 = 0.3 - movey
        dx2 = DX1 + SH : DY2 = DY1 + SL - 0.6
        Ax(65) = Ax(19) : Ay(65) = DX1
        Ax(66) = Ax(65) + (SideSize - Ply) : Ay(66) = DX1 + Ply
        Ax(67) = Ax(66) : Ay(67) = dx2 - Ply
        Ax(68) = Ax(20) - (SideSize - Ply) : Ay(68) = Ay(67)
        Ax(69) = Ax(68) : Ay(69) = DX1 + Ply
        Ax(70) = Ax(20) : Ay(70) = DX1
        '=========================
        '= A3 左邊三份=
        Ay(25) = SDX1 : Ax(25) = 0 - SH - movey
        Ay(26) = Ay(25) + SW : Ay(27) = Ax(25) + SH
        Ax(25) = Ax(25) : Ax(26) = Ax(25) : Ay(27) = Ay(26) : Ax(27) = Ay(27)
        '01
        Ax(28) = Ax(65) : Ay(28) = Ay(25)
        Ax(29) = Ax(25) : Ay(29) = Ay(25)
        '02
        Ay(42) = SDX1 + Ply
        ' Left section edge: Ax(25) is SH left of −movey, and Ax(35) is a further SH − Ply +
        ' SideSize out, which is 1.1 with the example values, i.e. 2·Ply + 1 from the page edge.
        Ax(35) = 0 + Ax(25) - (SH - Ply) - SideSize
        Ay(35) = Ay(42) + SW - (Ply * 2)  '往拆頭側
        Ax(34) = Ax(35) + SH - Ply
        '外插耳
        bY = Ay(42) : bX = Ax(35)
        CeilX0 = 0 + bY + ((Ay(35) - Ay(42) - InsertPcsLeng) / 2) : CeilY0 = 0 + bX - Ply * 2
        CeilX1 = CeilX0 + InsertPcsLeng : CeilY1 = CeilY0 + Ply * 2
        '/
        Ax(33) = Ax(26) : Ay(33) = Ay(26)
        Ax(34) = Ax(34) : Ay(34) = Ay(35) : Ay(35) = Ay(35)

        Ax(36) = CeilY1 : Ay(36) = CeilX1
        Ax(37) = CeilY1 : Ay(37) = CeilX1
        Ax(38) = CeilY0 : Ay(38) = CeilX1 - 0.1
        Ax(39) = CeilY0 : Ay(39) = CeilX0 + 0.1
        Ax(40) = CeilY1 : Ay(40) = CeilX0
        Ax(41) = CeilY1 : Ay(41) = Ay(40)
        '/
        Ax(42) = Ax(35) : Ay(42) = Ay(42)
        Ax(43) = Ax(34) : Ay(43) = Ay(42)
        '//
        Ax(44) = Ax(29) : Ay(44) = Ay(29)
        DX(1) = Ax(34) : DY(1) = Ay(34)
        DX(2) = Ax(43) : DY(2) = Ay(43)
        '=========================
        '= 內插型扣子

        '外插耳。
        bY = Ay(26) : bX = Ay(27)
        Ay(40) = 0 + bY + ((Ay(25) - Ay(26) - InsertPcsLeng) / 2)
        CeilY0 = 0 + bX
        CeilX1 = Ay(40) + InsertPcsLeng
        CeilY1 = CeilY0 + SideSize
        c = Ax(25) : cy = Ay(26)
        d = Ax(34) : dy0 = Ay(35)

        c = Ax(25) : cy = Ay(25)
        d = Ax(34) : dy0 = Ay(42)

        ' Right section mirrors the left. x4 is SH past SDY2, ey1 adds SideSize and fy3 adds SH −
        ' Ply; with the example values fy3 = 25, again 1.1 inside the 26.1 page width.
        y1 = SDX1 : Y2 = 0 + SDY2
        x3 = y1 + SW : x4 = Y2 + SH
        Ax(46) = Y2 : Ay(46) = y1
        Ax(47) = x4 : Ay(47) = y1
        Ax(48) = x4 : Ay(48) = x3
        Ax(49) = Y2 : Ay(49) = x3

        AY3 = y1 + Ply
        ey1 = x4 + SideSize
        AY4 = AY3 + SW - (Ply * 2)
        fy3 = ey1 + SH - Ply

        ' Left flap is built leftward from Ax(28); its Lx/Ly 6–9 and Rix(3) are stored for K線 and
        ' the guides.
        Call 左右摺邊(Ax(28), Ay(28), SideSize, Ply, 0)

        Call LineGO1(Ax, Ay, 65, 66, 0)
        Call FourSmallEar(Ax(67), dx2 - Ply, 1, Ply, SH, Me.RadioButton7.Checked)
        Call LineGO1(Ax, Ay, 67, 68, 0)
        Call FourSmallEar(Ax(68), dx2 - Ply, 0, Ply, SH, Me.RadioButton7.Checked)
        Call LineGO1(Ax, Ay, 69, 70, 0)
        '    調整=============================================='利用完美的中折間距
        bY = AY3 : bX = fy3
        CeilX0 = 0 + bY + ((AY4 - AY3 - InsertPcsLeng) / 2) : CeilY0 = 0 + bX
        CeilX1 = CeilX0 + InsertPcsLeng : CeilY1 = CeilY0 + Ply * 2
        Ax(50) = Ax(48) : Ay(50) = Ay(48)
        Ax(51) = ey1 : Ay(51) = AY4
        Ax(52) = fy3 : Ay(52) = AY4
        Ax(53) = CeilY0 : Ay(53) = CeilX1
        Ax(54) = CeilY0 : Ay(54) = CeilX1
        Ax(55) = CeilY1 : Ay(55) = CeilX1 - 0.1
        Ax(56) = CeilY1 : Ay(56) = CeilX0 + 0.1
        Ax(57) = CeilY0 : Ay(57) = CeilX0
        Ax(58) = CeilY0 : Ay(58) = CeilX0
        Ax(59) = fy3 : Ay(59) = AY3
        Ax(60) = ey1 : Ay(60) = AY3
        Ax(61) = Ax(47) : Ay(61) = Ay(47)
        Ax(62) = Ax(51) : Ay(62) = Ay(51)
        Ax(63) = Ax(60) : Ay(63) = Ay(60)


        bY = x3 : bX = Y2
        CeilX0 = 0 + bY + ((y1 - x3 - InsertPcsLeng) / 2) : CeilY0 = 0 + bX - SideSize
        CeilX1 = CeilX0 + InsertPcsLeng : CeilY1 = CeilY0 + SideSize

        ' Right flap is built rightward from Ax(49), leaving Lx/Ly 10–11 and Rix(4).
        Call 左右摺邊(Ax(49), Ay(49), SideSize, Ply, 1)
        Call LineGO1(Ax, Ay, 21, 22, 0)

        If Me.RadioButton7.Checked = True Then EarH = SH + Ply Else EarH = SH
        FourSmallEar(HY3, fy1 + Ply, 2, Ply, EarH, Me.RadioButton7.Checked)
        Call LineGO1(Ax, Ay, 15, 16, 0)
        Lx(3) = Ax(16) : Lx(4) = Ax(16) : Ly(4) = Ay(16)
        Lx(5) = Lx(4)
        If Me.RadioButton7.Checked = True Then
            kx1(0) = Ax(16) : ky1(0) = Ay(16)
            kx1(1) = Ax(4) : ky1(1) = Ay(4)
            Call LineGO1(kx1, ky1, 0, 1, 0)
        Else
            s1(9) = RightEar(HY2, AY2, 0, Dezx, UpCover)
        End If

        ' Ly(5) ends the Lx/Ly 4–5 crease at Ay(4) for RadioButton5 and at DY(4) otherwise; K線
        ' skips that crease for RadioButton7.
        If Me.RadioButton5.Checked Then Ly(5) = Ay(4) Else Ly(5) = DY(4)

        '=================================================
        If Me.RadioButton6.Checked = False Then
            ' Right top ear mirrors the left one at by2.
            Lx(1) = Ax(4)
            s2(1) = UpEar(by2, Ay(0), 1, Ply, Smallpiz)
            Kx(14) = by2 : Ky(14) = Ay(0)
            Kx(15) = Kx(14) : Ky(15) = Ky(14) + (SH - Ply * 3)
            Call LineGO1(Ax, Ay, 4, 6, 0)
        End If
        '=================================================
        '== 內插  ==
        bX_XY(0) = Ax(28) : bY_XY(0) = Ay(28) + ((SW - InsertPcsLeng) / 2)
        ' Both side slots are centred on SW: the left at Ay(28) + (SW − L)/2 and the right at
        ' Ay(49) − (SW + L)/2. Since Ay(49) = Ay(28) + SW, both give the same offset, e.g. SW 6
        ' and L 3 give 1.5.
        s1(11) = 插孔(bX_XY(0), bY_XY(0), SideSize, InsertPcsLeng, 0)
        bX_XY(1) = Ax(49) - SideSize : bY_XY(1) = Ay(49) - ((SW + InsertPcsLeng) / 2)
        s1(12) = 插孔(bX_XY(1), bY_XY(1), SideSize, InsertPcsLeng, 0)
        '= 有勾 =
        If Me.CheckBox18.Checked = True And Me.RadioButton6.Checked = False Then
            ' The receiving slot for the tab sits at Ceilx(2) on DX1, TunkoW long and 2·Ply high,
            ' drawn only with the tab on and RadioButton6 off.
            s1(13) = 插孔(Ceilx(2), DX1, TunkoW, Ply * 2, 1)
        End If
        '不能拿掉.

        sX.Curve.CopyAssign(crv)
        ' After sX receives crv, it is named so the selection below can find it together with the
        ' crease shape from K線.
        sX.Fill.ApplyNoFill()
        Call SetOutLineColor(0, sX)
        sX.Name = "Dstr_BoxTM_Line"
        ' K線 builds its curve from stored points, so it must run after every step above that fills
        ' Lx/Ly, Kx/Ky, Klinex and Ax/Ay.
        Call K線()
        '= 分別選取TM,K線，增加至選取群組用
        DRAW.ActiveDocument.CreateSelection(DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_Boxk_Line"), DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_BoxTM_Line"))
        '==================================
        s1(15) = DRAW.ActiveSelection.Group()
        '==================================
        With DRAW.ActivePage
            .Layers(My.Resources.尺寸台紙).Activate()
            ' Once the outline and creases are grouped, the layer is locked against edits.
            .Layers(My.Resources.尺寸台紙).Editable = False
        End With
        '=====
        If Me.Chk_Buld_A.Checked = True Then
            ' Bleeding reassigns bx2 and by2, and the guides and marks below that read bx2 run
            ' after it.
            Call Bleeding()
        End If

        If Me.Chk_GuideLine_A.Checked = True Then
            ' x positions of panel and flap edges are passed with 1, and the y positions further
            ' down with 0.
            Call GuideLine(SDY1, 1)
            Call GuideLine(SDY2, 1)
            Call GuideLine(HY1, 1)
            Call GuideLine(HY2, 1)
            '
            Call GuideLine(Ax(25), 1)
            Call GuideLine(Rix(3), 1)
            Call GuideLine(x4, 1)
            Call GuideLine(ey1, 1)
            Call GuideLine(Rix(4), 1)
            Call GuideLine(Riy(0), 0)
            Call GuideLine(bx2, 0)
            '
            Call GuideLine(AY2, 0)
            Call GuideLine(GY2, 0)
            Call GuideLine(DX1, 0)
            Call GuideLine(dx2, 0)
        End If

        If Me.Chk_CutLine_A.Checked = True Then
            ' Marks sit on the outer boundary: Ax(35) and fy3 are the left and right extremes,
            ' Ay(0) the top and dx2 the bottom.
            DRAW.ActivePage.Layers(My.Resources.裁切線).Activate()
            crv = DRAW.ActiveDocument.CreateCurve
            ' A fresh crv and seed segment keep these marks out of the outline curve.
            sX = DRAW.ActiveLayer.CreateLineSegment(Ax(35), Riy(0), Ax(35), Riy(0))
            Call DrawLineArt(Ax(35), Riy(0), 1)   '左
            Call DrawLineArt(Ax(35), bx2, 1)      '左
            '
            Call DrawLineArt(fy3, Riy(0), 2)      '右
            Call DrawLineArt(fy3, bx2, 2)         '右
            '
            Call DrawLineArt(HY1, Ay(0), 0)     '上
            Call DrawLineArt(HY2, Ay(0), 0)     '上
            '
            Call DrawLineArt(Ax(35), AY2, 1)      '左
            Call DrawLineArt(fy3, AY2, 2)      '右
            '
            Call DrawLineArt(Ax(35), GY2, 1)      '左
            Call DrawLineArt(Ax(35), Ay(26), 1)      '左
            '
            Call DrawLineArt(Ax(35), dx2, 1)      '左
            Call DrawLineArt(fy3, GY2, 2)      '右
            Call DrawLineArt(fy3, x3, 2)      '右
            Call DrawLineArt(fy3, dx2, 2)      '右
            '
            Call DrawLineArt(SDY1, dx2, 3)     '下
            Call DrawLineArt(SDY2, dx2, 3)     '下
            '
            Call DrawLineArt(SDY1, Ay(0), 0)     '上
            Call DrawLineArt(SDY2, Ay(0), 0)     '上
            '

            Call DrawLineArt(Ax(25), Ay(0), 0)     '上
            Call DrawLineArt(Ax(34), Ay(0), 0)     '上
            Call DrawLineArt(Ax(35), Ay(0), 0)     '上
            '
            Call DrawLineArt(Ax(25), dx2, 3)   '下
            Call DrawLineArt(Ax(34), dx2, 3)   '下
            Call DrawLineArt(Ax(35), dx2, 3)   '下
            '
            Call DrawLineArt(x4, Ay(0), 0)   '左摺邊
            Call DrawLineArt(ey1, Ay(0), 0)   '右摺邊
            Call DrawLineArt(fy3, Ay(0), 0)   '開窗打穴
            '
            Call DrawLineArt(x4, dx2, 3)   '下  左摺邊
            Call DrawLineArt(ey1, dx2, 3)   '下 右摺邊
            Call DrawLineArt(fy3, dx2, 3)   '下  開窗打穴
            '========================================
            sX.Curve.CopyAssign(crv)
            sX.Fill.ApplyNoFill()
            With DRAW.ActivePage
                .Layers(My.Resources.裁切線).Activate()
                .Layers(My.Resources.裁切線).Editable = False
            End With

        End If

        If Me.Chk_Dimension_A.Checked = True Then
            ' Dimensions go on their own layer, which Dimlabel then hides and excludes from
            ' printing.
            DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate()
            Call Dimlabel()
        End If
        ' Leaves 製稿圖層 active after the layer switches above.
        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()
        '===============================
        Call 全螢幕預覽()
    End Sub

    ''' <summary>
    ''' Draws bleed pieces on 製稿圖層. Each point set copies panel corners from Ax/Ay and mostly pushes
    ''' them 1.5 out horizontally and 0.5 vertically, then LineGOB receives the index range and four
    ''' flags. It relies on Ax, Ay, DY and SideSize left by RaiseUpBox上掀式.
    ''' </summary>
    Sub Bleeding()
        Dim BaseX, BaseY As Single
        Dim Kx1, ky1, Kx2, ky2, X1, YTop As Single
        '========================================================
        bx1 = 0 - movex - 0.5
        by1 = 0 + Ply - movey - 1
        bx2 = bx1 + SH + 0.5
        by2 = by1 + SL - Ply * 2 + 2
        Kx1 = 0 + BaseX
        ky1 = 0 + Ply + 0.05 - movey - 1
        Kx2 = Kx1 + SH
        ky2 = ky1 + SL + 2
        X1 = BaseY
        YTop = 0 - movey
        X2 = X1 + SW
        Y2 = YTop + SL
        '==========================================================
        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()

        EX(1) = Ax(70) : EY(1) = Ay(70)
        ' Right piece runs from Ax(70) out to SideSize + 1.5 beyond Ax(47) and back, closing on
        ' its first point.
        EX(2) = EX(1) + 1.5 : EY(2) = EY(1) + 0.5
        EX(3) = Ax(47) + SideSize + 1.5 : EY(3) = EY(2)
        EX(4) = EX(3) : EY(4) = Ay(23) - 0.5
        EX(5) = EX(2) : EY(5) = EY(4)
        EX(6) = EX(1) : EY(6) = Ay(23)
        EX(7) = EX(1) : EY(7) = EY(1)
        Call LineGOB(EX, EY, 1, 7, 10, 0, 10, 0)
        '----
        EX(8) = Ax(65) : EY(8) = Ay(65)
        EX(9) = EX(8) - 1.5 : EY(9) = EY(8) + 0.5
        EX(10) = EX(8) - SH - SideSize - 1.5 : EY(10) = EY(9)
        EX(11) = EX(10) : EY(11) = Ay(17) - 0.5
        EX(12) = EX(9) : EY(12) = Ay(17) - 0.5
        EX(13) = Ax(18) : EY(13) = Ay(23)
        EX(14) = Ax(19) : EY(14) = Ay(19)
        Call LineGOB(EX, EY, 8, 14, 10, 0, 10, 0)
        '3對應1
        EX(15) = EX(8) : EY(15) = EY(8)
        EX(16) = EX(9) : EY(16) = EY(9)
        EX(17) = EX(9) : EY(17) = Ay(67) + 0.5
        EX(18) = EX(2) : EY(18) = EY(17)
        EX(19) = EX(2) : EY(19) = EY(2)
        EX(20) = EX(1) : EY(20) = EY(1)
        EX(21) = EX(15) : EY(21) = EY(15)
        ' Sets 15–21, 22–28, 29–33, 34–38 and 39–43 each end on their own starting point.
        Call LineGOB(EX, EY, 15, 21, 0, 10, 0, 0)
        '上半段=============================================
        EX(22) = EX(13) : EY(22) = EY(13)
        EX(23) = EX(6) : EY(23) = EY(6)
        EX(24) = EX(5) : EY(24) = EY(5)
        EX(25) = EX(24) : EY(25) = Ay(16)
        EX(26) = EX(12) : EY(26) = EY(25)
        EX(27) = EX(12) : EY(27) = EY(12)
        EX(28) = EX(22) : EY(28) = EY(22)
        Call LineGOB(EX, EY, 22, 28, 10, 10, 0, 0)
        '================以上為左手邊素材
        EX(29) = EX(26) : EY(29) = EY(26)
        EX(30) = EX(25) : EY(30) = EY(25)
        ' The lid piece's lower edge follows the top construction: Ay(3) for RadioButton5, DY(4)
        ' for RadioButton6 and Ay(2) otherwise.
        If Me.RadioButton5.Checked = True Then
            EX(31) = EX(30) : EY(31) = Ay(3)
        ElseIf Me.RadioButton6.Checked = True Then
            EX(31) = EX(30) : EY(31) = DY(4)
        Else
            EX(31) = EX(30) : EY(31) = Ay(2)
        End If

        EX(32) = EX(29) : EY(32) = EY(31)
        EX(33) = EX(29) : EY(33) = EY(29)
        Call LineGOB(EX, EY, 29, 33, 10, 0, 0, 0)
        '================上插耳素材
        EX(34) = EX(32) : EY(34) = EY(32)
        EX(35) = EX(31) : EY(35) = EY(34)

        EX(36) = EX(35)

        ' Its upper edge clears the top by 0.5, plus TunkoH with the tab; for RadioButton5 it is
        ' measured from Ay(8), otherwise SH above EY(35).
        If Me.RadioButton5.Checked = True Then
            If Me.CheckBox18.Checked = True Then
                EY(36) = Ay(8) - 0.5 - TunkoH
            Else
                EY(36) = Ay(8) - 0.5
            End If
        Else
            If Me.CheckBox18.Checked = True Then
                EY(36) = EY(35) - SH - 0.5 - TunkoH
            Else
                EY(36) = EY(35) - SH - 0.5
            End If
        End If

        EX(37) = EX(34)
        EY(37) = EY(36)
        EX(38) = EX(34) : EY(38) = EY(34) '14
        Call LineGOB(EX, EY, 34, 38, 0, 10, 0, 0)
        '================今回素材
        EX(39) = EX(8) : EY(39) = EY(8)
        EX(40) = EX(1) : EY(40) = EY(1)
        EX(41) = EX(40) : EY(41) = EY(13)
        EX(42) = EX(39) : EY(42) = EY(41)
        EX(43) = EX(39) : EY(43) = EY(39)
        Call LineGOB(EX, EY, 39, 43, 0, 0, 10, 0)

    End Sub

    ''' <summary>
    ''' Places dimension lines from the Ax/Ay, LxS and SizeX/Sizey points left by RaiseUpBox上掀式.
    ''' Offsets use half the page height for the first group and half the page width for the second,
    ''' so they scale with the sheet.
    ''' </summary>
    Sub Dimlabel()
        Dim Dim1 As Single
        '=開窗0段
        Dim1 = heig_size / 2
        '1
        Call SizelineW1(Ax(33), Ay(33), Ax(34), Ay(33) - Dim1 + 3, 0)
        Call SizelineW1(Ax(34), Ay(34), Ax(35), Dim1 + 2, 0)
        '35
        Call SizelineW1(Ax(28) - SH, Ay(28) + SW, Ax(28), Dim1 + 2, 0)

        '下
        '2
        Call SizelineW1(Ax(19), Ay(19), Ax(20), Dim1 + 2, 0)


        Call SizelineW1(Ax(49), Ay(49), Ax(49) + SH, Dim1 + 2, 0)
        Call SizelineW1(LxS(3), LyS(3), LxS(2), Dim1 + 2, 0)

        ' The top dimension reads SizeX/Sizey for RadioButton6 and Ax/Ay 7–8 otherwise, matching
        ' the branch that filled each pair.
        If Me.RadioButton6.Checked = True Then
            Call SizelineW1(SizeX(1), Sizey(1), SizeX(2), -Dim1 - 2, 1)
        Else
            Call SizelineW1(Ax(7), Ay(7), Ax(8), -Dim1 - 2, 1)
        End If

        If Me.RadioButton6.Checked = True Then

        Else
            Call SizelineW1(Ax(3), Ay(3), Ax(4), -Dim1 + 2, 1)
        End If
        Call SizelineW1(Ax(10), Ay(10), Ax(15), Ay(10) - Dim1 + 2, 1)

        Dim1 = wid_size / 2
        If Me.RadioButton6.Checked = False Then Call SizelineH1(Ay(8), Ax(8), Ay(3), -Dim1 - 1, 0, 0)
        If Me.RadioButton6.Checked = True Then
            Call SizelineH1(Ay(3), Ax(3), Ay(1), -Dim1 - 1, 0, 0)
            Call SizelineH1(Ay(9), Ax(9), Ay(1), -Dim1 - 1, 0, 0)
        Else
            Call SizelineH1(Ay(3), Ax(3), Ay(9), -Dim1 - 1, 0, 0)
        End If
        Call SizelineH1(Ay(18), Ax(18), Ay(9), -Dim1 - 1, 0, 0)
        Call SizelineH1(Ay(19), Ax(19), Ay(18), -Dim1 - 1, 0, 0)
        Call SizelineH1(Ay(65), Ax(65), Ay(67), -Dim1 - 1, 0, 0)

        ' The dimension layer ends locked, hidden and excluded from printing.
        With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
            .Activate()
            .Editable = False
            .Printable = False
            .Visible = False
        End With
    End Sub

    ''' <summary>
    ''' Draws one side flap as a 12-point path from (X, Y), leftward when RorL is 0 and rightward
    ''' with Y decreasing otherwise. The path runs SH along, then SideSize out with an N3 step, then
    ''' N1 further, then around a notch 2·PaperDepth deep and N5 long, centred on SW.
    ''' </summary>
    Sub 左右摺邊(ByVal X As Single, ByVal Y As Single, ByVal SideSize As Single, ByVal PaperDepth As Single, ByVal RorL As Integer)
        Dim LL As Single
        Dim N1, N2, N3, N4, N5 As Single
        LL = SH
        N2 = 0.25
        N1 = LL - N2
        N3 = PaperDepth + 0.1 : N5 = InsertPcsLeng
        N4 = (SW - N3 * 2 - N5) / 2
        If RorL = 0 Then
            LxS(0) = X : LyS(0) = Y
            LxS(1) = LxS(0) - LL : LyS(1) = Y
            ' Lx/Ly 6–9 capture the fold points for K線, and Rix(3) the outer edge for the guides.
            Lx(8) = LxS(1) : Ly(8) = LyS(1)
            LxS(2) = LxS(1) - SideSize : LyS(2) = LyS(1) + N3
            Lx(6) = LxS(2) : Ly(6) = LyS(2)
            LxS(3) = (LxS(2) - N1) : LyS(3) = LyS(2)
            Rix(3) = LxS(3) : Riy(3) = LyS(3)
            ' The vertical steps add up to SW. With SW 6 and Ply 0.05, N3 = 0.15 and each run
            ' beside the notch is (6 − 0.3 − 3)/2 = 1.35, so 0.15 + 1.35 + 0.1 + 2.8 + 0.1 + 1.35
            ' + 0.15 = 6.
            LxS(4) = LxS(3) : LyS(4) = LyS(3) + (SW - (N3 * 2) - N5) / 2
            LxS(5) = LxS(4) - PaperDepth * 2 : LyS(5) = LyS(4) + 0.1
            LxS(6) = LxS(5) : LyS(6) = LyS(5) + (N5 - 0.2)
            LxS(7) = LxS(6) + PaperDepth * 2 : LyS(7) = LyS(6) + 0.1
            LxS(8) = LxS(7) : LyS(8) = LyS(7) + (SW - (N3 * 2) - N5) / 2
            LxS(9) = LxS(8) + N1 : LyS(9) = LyS(8)
            Lx(7) = LxS(9) : Ly(7) = LyS(9)
            LxS(10) = LxS(9) + SideSize : LyS(10) = LyS(9) + N3
            Lx(9) = LxS(10) : Ly(9) = LyS(10)
            LxS(11) = LxS(10) + LL : LyS(11) = Y + SW

            Call LineGO1(LxS, LyS, 0, 11, 0)
        Else

            LxS(0) = X : LyS(0) = Y
            LxS(1) = LxS(0) + LL : LyS(1) = Y
            LxS(2) = LxS(1) + SideSize : LyS(2) = LyS(1) - N3
            Lx(10) = LxS(2) : Ly(10) = LyS(2)
            LxS(3) = (LxS(2) + N1) : LyS(3) = LyS(2)
            Rix(4) = LxS(3) : Riy(4) = LyS(3)
            LxS(4) = LxS(3) : LyS(4) = LyS(3) - (SW - (N3 * 2) - N5) / 2
            LxS(5) = LxS(4) + PaperDepth * 2 : LyS(5) = LyS(4) - 0.1
            LxS(6) = LxS(5) : LyS(6) = LyS(5) - (N5 - 0.2)
            LxS(7) = LxS(6) - PaperDepth * 2 : LyS(7) = LyS(6) - 0.1
            LxS(8) = LxS(7) : LyS(8) = LyS(7) - (SW - (N3 * 2) - N5) / 2
            LxS(9) = LxS(8) - N1 : LyS(9) = LyS(8)
            Lx(11) = LxS(9) : Ly(11) = LyS(9)
            LxS(10) = LxS(9) - SideSize : LyS(10) = LyS(9) - N3
            LxS(11) = LxS(10) - LL : LyS(11) = Y - SW

            Call LineGO1(LxS, LyS, 0, 11, 0)

        End If
    End Sub

    ''' <summary>
    ''' Builds the crease shape from stored segments, passing 1 as the last LineGO1 argument where
    ''' the outline passes 0. Style-dependent segments are added only under the same conditions that
    ''' created their points.
    ''' </summary>
    Sub K線()
        Dim INDEX(20) As Object
        crv = DRAW.ActiveDocument.CreateCurve
        ' Seeds the crease shape at Ax(1), Ay(2), which every style sets.
        sX = DRAW.ActiveLayer.CreateLineSegment(Ax(1), Ay(2), Ax(1), Ay(2))
        Call LineGO1(Lx, Ly, 12, 13, 1)
        Call LineGO1(Lx, Ly, 2, 3, 1)
        Call LineGO1(Ax, Ay, 23, 24, 1)
        Call LineGO1(Ax, Ay, 18, 21, 1)
        '
        '=內插=======================================
        '
        If Me.CheckBox18.Checked Then
            Call LineGO1(Klinex, kliney, 1, 2, 1)
        End If
        '=內插=======================================
        Call LineGO1(Ax, Ay, 66, 67, 1)
        Call LineGO1(Ax, Ay, 68, 69, 1)
        ' -----外插耳-------
        Call LineGO1(Lx, Ly, 6, 7, 1)
        Call LineGO1(Lx, Ly, 8, 9, 1)
        Call LineGO1(Ax, Ay, 47, 48, 1)
        Call LineGO1(Lx, Ly, 10, 11, 1)
        Call LineGO1(Ax, Ay, 10, 11, 1)
        Call LineGO1(Ax, Ay, 14, 15, 1)

        If Me.RadioButton7.Checked = False Then
            Call LineGO1(zY, Zx, 1, 2, 1)
            Call LineGO1(Lx, Ly, 4, 5, 1)
        End If
        If Me.RadioButton6.Checked = False Then
            Call LineGO1(Kx, Ky, 12, 13, 1)
            Call LineGO1(Kx, Ky, 14, 15, 1)
        End If

        ' This name is what the selection in RaiseUpBox上掀式 looks up when grouping.
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        sX.Name = "Dstr_Boxk_Line"
    End Sub


    '產生輪廓顯示圖片
    Public Overrides Sub ShowPicture()
        ' Chooses the preview from CheckBox18 and the style; RadioButton6 shows the same picture
        ' with or without the tab, and no image is set when no style button is checked.
        With Me.PictureBox1
            If Me.CheckBox18.Checked = False Then
                If Me.RadioButton5.Checked = True Then
                    .Image = My.Resources.pic上掀式外插式無舌扣1
                ElseIf Me.RadioButton6.Checked = True Then
                    .Image = My.Resources.pic上掀式內插型
                ElseIf Me.RadioButton7.Checked = True Then
                    .Image = My.Resources.pic上掀式平面型無舌扣
                End If
            Else
                If Me.RadioButton5.Checked = True Then
                    .Image = My.Resources.pic上掀式外插式有舌扣1
                ElseIf Me.RadioButton6.Checked = True Then
                    .Image = My.Resources.pic上掀式內插型
                ElseIf Me.RadioButton7.Checked = True Then
                    .Image = My.Resources.pic上掀式平面型有舌扣1
                End If
            End If
        End With
    End Sub

    '開始繪製
    Public Overrides Sub Go開始繪製()
        ' Stops if OpenDRAW reports failure.
        If OpenDRAW() = False Then Exit Sub
        ' Limits apply to the typed millimetres: length and width at least 40, height at least 20.
        If Val(txtSL.Text) < 40 Or Val(txtSW.Text) < 40 Or Val(txtSH.Text) < 20 Then
            Call Beep()
            MsgBox(My.Resources.長寬的尺寸不可小於40mm高度不可小於20mm)
            Exit Sub
        End If

        ' The side flap must be at least twice the paper thickness plus 1 mm, e.g. 0.5 mm paper
        ' needs 2 mm.
        If Val(txtL2.Text) < (Val(Tex_PaperDepthA.Text) * 2) + 1 Then
            MsgBox(My.Resources.摺邊至少要有紙厚的2倍以上)
            Exit Sub
        End If
        ' The form is minimised before drawing starts.
        Me.WindowState = FormWindowState.Minimized '
        Call RaiseUpBox上掀式()
    End Sub

    ''' <summary>
    ''' The tab size boxes feed TunkoH and TunkoW, so they are enabled only while the tab option is
    ''' on, and the preview is refreshed.
    ''' </summary>
    Private Sub CheckBox18_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox18.CheckedChanged
        Call ShowPicture()
        With Me.CheckBox18
            Me.TextBox5.Enabled = .Checked
            Me.TextBox6.Enabled = .Checked
        End With
    End Sub

    ''' <summary>
    ''' SoftTitle decides which single style button is shown and checked. SoftFunction then hides
    ''' further options and clears their check boxes, so hidden features stay off.
    ''' </summary>
    Private Sub BA003_Frm_上掀式展示盒_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TitlePictureBox.Image = StarUp_frm.TitlePicture.Image
        Me.Text = SoftTitle
        Select Case SoftTitle
            Case My.Resources.上掀式展示盒標準型
                Me.RadioButton5.Checked = True
                Me.RadioButton5.Visible = True
                Me.RadioButton6.Visible = False
                Me.RadioButton7.Visible = False
            Case My.Resources.上掀式展示盒內插型
                Me.RadioButton6.Checked = True
                Me.RadioButton5.Visible = False
                Me.RadioButton6.Visible = True
                Me.RadioButton7.Visible = False
                Me.GroupBox5.Visible = False
            Case My.Resources.上掀式展示盒平面型
                Me.RadioButton5.Visible = False
                Me.RadioButton6.Visible = False
                Me.RadioButton7.Visible = True
                Me.RadioButton7.Checked = True
        End Select
        Select Case SoftFunction
            Case SoftFunctionLevel.版型
            Case SoftFunctionLevel.試用版設定
                Me.RadioButton7.Visible = False
                Me.Chk_Buld_A.Visible = False
                Me.Chk_Dimension_A.Visible = False
                Me.Chk_Buld_A.Checked = False
                Me.Chk_Dimension_A.Checked = False
            Case SoftFunctionLevel.製作版型稿
                Me.RadioButton6.Visible = False
                Me.RadioButton7.Visible = False
                Me.Chk_GuideLine_A.Visible = False
                Me.Chk_Buld_A.Visible = False
                Me.Chk_Dimension_A.Visible = False
                Me.Chk_GuideLine_A.Checked = False
                Me.Chk_Buld_A.Checked = False
                Me.Chk_Dimension_A.Checked = False
            Case SoftFunctionLevel.縮小版
            Case SoftFunctionLevel.體驗版
                ' This level shows a message, and End terminates the whole application.
                MsgBox("體驗版到期")
                End
        End Select

        Call ShowPicture()

    End Sub

    ''' <summary>
    ''' Wired to the label's Click event but does nothing.
    ''' </summary>
    Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label23.Click
    End Sub

    Private Sub Label9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label9.Click
    End Sub
End Class
