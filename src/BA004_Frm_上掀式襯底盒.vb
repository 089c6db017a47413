''' <summary>
''' Lays out the flat net of a lift-lid box with a lining base on a new drawing page, from the
''' length, width, height, paper thickness, fold-edge, insert-height and tongue sizes typed into the
''' form. Go開始繪製 checks the entries and calls RaiseUpBox上掀式. That method walks down the page from
''' the lid through the front, back, base with side panels, rear wall and insert piece, storing
''' corners in the shared point arrays. K線, Bleeding, 導線 and Dimlabel then read those arrays to add
''' creases, bleed outlines, guides and dimensions, so they only work after it. RadioButton5, 6 and
''' 7 pick the standard, inside-insert or flat variant, and Load sets them from SoftTitle.
''' </summary>
Public Class BA004_Frm_上掀式襯底盒
    '上掀式襯底盒封面-----參數宣告
    '鋼性盒參數宣告：上掀式底盒
    Dim wid_size, heig_size As Single
    ''' <summary>
    ''' Outline points of the last fold edge drawn by 左右摺邊; Dimlabel reads LxS(2) and LxS(3) to size
    ''' that edge.
    ''' </summary>
    Dim LxS(20), LyS(20) As Single
    Dim lr1 As Object
    ''' <summary>
    ''' Tongue sizes in the same scale as SL, SW and SH, because the text box values are divided by
    ''' 10.
    ''' </summary>
    Dim TunkoW, TunkoH As Single
    Dim Tunkodh, Tunkor As Single
    Dim kx(10), ky(10) As Single
    ''' <summary>
    ''' Ply is the paper thickness after dividing by 10. Smallpiz and Dezx are both SH / 5, and Dezx
    ''' sets the chamfer size of the side ears and the inside-insert lid.
    ''' </summary>
    Dim Ply, Smallpiz, Dezx As Single
    Dim SmallEarLeng, SH2, UpCover, UpSize_SW As Single
    Dim y1, Y2, AY1, AY2, ey1, fy1, fy2, GY2, HY1, HY2, bx1, bx2, X2 As Single
    Dim cx2, DX1, dx2, by2, DY1, CY1, cy2 As Single
    ''' <summary>
    ''' Main shared corner table: RaiseUpBox上掀式 fills indices 0 to 70 panel by panel, and K線,
    ''' Bleeding and Dimlabel address corners by the same fixed indices. Renumbering a point here
    ''' means changing every reader.
    ''' </summary>
    Dim DX(20), DY(20), DY2, Ax(100), Ay(100) As Single
    Dim InsertPcsLeng, SideSize As Single
    ''' <summary>
    ''' movex and movey are always negative or zero, and subtracting them shifts the whole net right
    ''' and down from the page origin so the outer strips start at positive coordinates.
    ''' </summary>
    Dim EX(50), EY(50), klinex(10), kliney(10), movex, movey As Single
    ''' <summary>
    ''' Lx/Ly hold start and end points of crease segments that K線 joins in pairs (2-3, 4-5, 6-7 and
    ''' so on). Rix/Riy keep positions of single points that the guide lines and cut marks reuse.
    ''' </summary>
    Dim Lx(30), Ly(30), Rix(30), Riy(30) As Single
    Dim hhHeight, insSL, insWd As Single
    ''' <summary>
    ''' dfx/dfy is the ten-point insert outline. Zx holds vertical and zY horizontal positions,
    ''' which is why they are passed as (zY, Zx).
    ''' </summary>
    Dim Zx(50), zY(50), dfx(20), dfy(20), AX2 As Single

    '上掀式底盒開合式裝訂摺------------標準型
    Public Sub RaiseUpBox上掀式()
        WindowState = FormWindowState.Minimized
        ' Entries are in millimetres and are divided by 10. The size label below multiplies back
        ' by 10 to show mm. Val gives 0 for non-numeric text, which Go開始繪製 rejects before this
        ' runs.
        SL = Val(TextBox1.Text) / 10
        SW = Val(TextBox2.Text) / 10
        SH = Val(TextBox3.Text) / 10
        Dim adult As Single
        hhHeight = Val(TextBox8.Text) / 10
        Ply = Val(Tex_PaperDepthA.Text) / 10
        ' Flat variant: adult keeps the full height plus one thickness for the back-panel ears,
        ' while SH itself shrinks by Ply. For example, SH 5 and Ply 0.1 give adult 5.1 and SH 4.9.
        If RadioButton7.Checked Then
            adult = SH + Ply
            SH = SH - Ply
        Else
            adult = SH
        End If
        Smallpiz = SH / 5
        Dezx = SH * 0.2
        SideSize = Val(TextBox7.Text) / 10
        ' Insert piece length and width. For example, SW 10, Ply 0.1, SH 5 and hhHeight 2 give
        ' insSL = 10 - 0.3 - 3 = 6.7. SL 20 and SideSize 1 give insWd = 20 - (0.5 + 0.4) * 2 =
        ' 18.2.
        insSL = SW - Ply * 3 - (SH - hhHeight)
        insWd = SL - (SideSize / 2 + Ply * 4) * 2
        Dim SH11 As Single
        ' Capped at just under half the width. SH 5 and Ply 0.1 give SH2 4.8 and SmallEarLeng 7.2,
        ' and since SW 10 is less than 14.4 it drops to 10 / 2 - 0.5 = 4.5.
        SH2 = SH - Ply * 2
        SmallEarLeng = SH2 + SH2 / 2
        If SW < SmallEarLeng * 2 Then
            SmallEarLeng = SW / 2 - 0.5
        End If
        If RadioButton7.Checked Then
            SH11 = SH - Ply
        Else
            SH11 = SH
        End If

        Dezx = SH * 0.2
        ' Notch and hole length by width: SW 6 gives 3, SW 4.5 gives 2, and anything from 8 up
        ' gives 5. Widths below 4 never reach here because of the 40 mm check.
        If SW < 8 And SW >= 5 Then
            InsertPcsLeng = 3
        ElseIf SW < 5 And SW >= 4 Then
            InsertPcsLeng = 2
        Else
            InsertPcsLeng = 5
        End If
        ' The sign of UpCover is handed to RightEar, so the inside-insert variant gets ears offset
        ' the opposite way from the others.
        If RadioButton6.Checked Then
            UpCover = -Ply '上蓋
        Else
            UpCover = Ply '上蓋
        End If
        TunkoW = Val(TextBox6.Text) / 10 'TextBox6====舌扣的寬度參數宣告
        TunkoH = Val(TextBox5.Text) / 10 'TextBox5====舌扣的長度參數宣告
        Dim TunkoTop, TunkoLeft, TunkoGap, K11 As Single
        TunkoTop = bx1 - TunkoH
        TunkoLeft = Ax(1) + ((by2 - Ax(1)) - TunkoW) / 2
        ' Straight run before each rounded corner of the rear wall. SW 10 gives Int(3.33) = 3.
        TunkoGap = Int(SW / 3)

        '----------------------------
        K11 = 1
        ' Page width is the base length plus, on each side, a side panel, its fold-over strip and
        ' the fold edge, plus 2 units of margin. SH 5, Ply 0.1, SideSize 1 and SL 20 give 11.1 * 2
        ' + 22 = 44.2, and movey = -12.1 puts the base's left edge at x = 12.1.
        wid_size = (SH + (SH - Ply) + SideSize + Ply * 2) * 2 + SL + 2
        movey = -(SH + (SH - Ply) + SideSize + Ply * 2 + 1)
        ' Page height stacks three SH strips (lid, back, rear wall), two SW strips (front, base),
        ' the insert and 2 units of margin. With a tongue, TunkoH more is added at the top and
        ' movex pushes everything down by it.
        If CheckBox18.Checked Then '有無舌扣的選擇
            heig_size = SH * 3 + SW * 2 + Ply + 2 + insSL + hhHeight + TunkoH
            movex = -TunkoH - 1
        Else
            heig_size = SH * 3 + SW * 2 + Ply + 2 + insSL + hhHeight
            movex = -1
        End If
        SetNewPage()
        doc1.MasterPage.SetSize(wid_size, heig_size)
        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate()

        UsersName(0.3, 0.3, (SL * 10) & " X " & (SW * 10) & " X " & (SH * 10) & "mm")

        ' Top-lid rectangle: its top edge bx1 is 1 unit from the origin, or TunkoH + 1 with a
        ' tongue. It spans SL - 2 * Ply across and SH down.
        bx1 = 0 - movex
        Ax(1) = 0 + Ply - movey
        bx2 = bx1 + SH
        by2 = Ax(1) + SL - Ply * 2
        Dim SCtitle As String
        SCtitle = SL & " X " & SW & " X " & SH & "mm" '上掀式襯底盒
        ' New curve for the cut outline; it is only copied into a shape near the end of the
        ' method.
        crv = DRAW.ActiveDocument.CreateCurve
        Dim ngo(30) As Object
        Dim grp(10) As Object
        Dim TkX(10), TkY(10) As Single
        ' Standard and flat variants draw an outer lid with optional tongue and side ears. The
        ' inside-insert variant draws its chamfered front lid through 內插型前蓋 instead.
        If RadioButton5.Checked Or RadioButton7.Checked Then '標準與平面時繪製舌扣
            Ax(0) = Ax(1)
            Ay(1) = bx1
            Ay(1) = bx2 - Ply * 3
            ' Flat lid corners stick out Ply past the lid sides. The standard ones are inset by
            ' SideSize + 0.1 - Ply, which is 1.0 for SideSize 1 and Ply 0.1.
            If RadioButton7.Checked Then
                Ax(3) = Ax(1) - Ply
                Ay(3) = bx2
                Ax(2) = Ax(3)
                Ay(2) = Ay(3)
                '
                Ax(4) = by2 + Ply
                Ay(4) = bx2
            Else
                Ax(3) = Ax(1) + (SideSize + 0.1 - Ply)
                Ay(3) = bx2
                Ax(4) = by2 - (SideSize + 0.1 - Ply)
                Ay(4) = bx2
                Ax(2) = Ax(3)
                Ay(2) = Ay(3)
            End If
            Lx(12) = Ax(2)
            Ly(12) = Ay(2)
            Ax(6) = by2
            Ay(6) = Ay(1)
            Ax(5) = Ax(6)
            Ay(5) = Ay(6)
            Ax(7) = by2
            Ay(7) = bx1
            Ax(8) = Ax(1)
            Ay(8) = bx1
            ' The tongue is centred on the lid's top edge. For a lid 19.8 wide and TunkoW 5, the
            ' edge runs 7.4 in from the right corner, the tongue takes 5, and the last 7.4 reaches
            ' Ax(8).
            If CheckBox18.Checked Then
                TkX(0) = Ax(7)
                TkY(0) = Ay(7)
                'KX(1)   前蓋的頭尖-------------------------
                TkX(1) = TkX(0) - (Ax(7) - Ax(8) - TunkoW) / 2
                TkY(1) = TkY(0)
                LineGO1(TkX, TkY, 0, 1, 0)
                TkX(2) = TkX(1) - TunkoW
                TkY(2) = TkY(1)
                TkX(3) = Ax(8)
                TkY(3) = TkY(2)
                ' sX starts as a zero-length placeholder at the first point. It gets its real
                ' outline only when crv is copied into it further down.
                sX = DRAW.ActiveLayer.CreateLineSegment(TkX(2), TkY(2), TkX(2), TkY(2))
                LineGO1(TkX, TkY, 2, 3, 0)
                ngo(3) = 舌扣一(TkX(2), TkY(1), TunkoW, TunkoH, Ply, 0)
                '相對的kx,ky座標點----------
                klinex(1) = Kline_X(1)
                kliney(1) = Kline_Y(1)
                klinex(2) = Kline_X(2)
                kliney(2) = Kline_Y(2)
            Else
                sX = DRAW.ActiveLayer.CreateLineSegment(Ax(7), Ay(7), Ax(7), Ay(7))
                LineGO1(Ax, Ay, 7, 8, 0)
            End If
            Rix(0) = Ax(7)
            Riy(0) = Ay(7)
            If Not RadioButton6.Checked Then
                ngo(4) = UpEar(Ax(1), bx1, 0, Ply, Smallpiz)
                ' Vertical crease at each lid side, running SH - 3 * Ply down from the lid top; K線
                ' draws 1-2 and 3-4.
                kx(1) = Ax(1)
                ky(1) = bx1
                kx(2) = kx(1)
                ky(2) = ky(1) + (SH - Ply * 3)
            End If
            LineGO1(Ax, Ay, 1, 3, 0)
            Lx(0) = Ax(2)
            Ly(0) = Ay(2)
            Ly(1) = Ly(0)
            Lx(13) = Ax(4)
            Ly(13) = Ly(12)
        Else
            Dim UI12 As Single
            ' The inside lid runs SL - 6 * Ply wide, with Dezx chamfers at both top corners.
            ' Riy(0) keeps the chamfer's inner height for the cut marks.
            UI12 = SL - Ply * 6

            Ax(1) = 0 + Ply - movey + Ply * 2
            Ay(1) = 0 - movex + SH
            Lx(12) = Ax(1)
            Ly(12) = Ay(1)
            Ax(2) = Ax(1) + Dezx
            Ay(2) = Ay(1) - (SH - (Ply + Dezx))

            Ax(3) = Ax(1) + Ply * 2 + Dezx + Dezx
            Ay(3) = bx1 + Ply

            Ax(4) = Ax(1) + SL - Ply * 2 * 2 - Dezx - Dezx
            Ay(4) = bx1 + Ply

            Riy(0) = Ay(3)

            DX(3) = Ax(1) + SL - Ply * 2 * 2 - Dezx
            DY(3) = bx1 + Ply + Dezx
            DX(4) = Ax(1) + SL - Ply * 2 * 2
            DY(4) = bx2
            Lx(13) = Ax(1) + UI12
            Ly(13) = DY(4)
            sX = DRAW.ActiveLayer.CreateLineSegment(Ax(1), Ay(1), Ax(1), Ay(1))

            內插型前蓋(Ax(1), Ay(1), Ply)
        End If
        ' FrontX and AY2 are the left and right x of the front panel, despite the names. The flat
        ' variant uses the full SL, and the others are inset by SideSize + 0.1 on both sides. AX2
        ' is the panel's bottom y.
        Dim FrontX, FrontY As Single
        FrontY = 0 + bx2
        If RadioButton7.Checked Then
            FrontX = 0 - movey
            AY2 = FrontX + SL
        Else
            FrontX = 0 + (SideSize + 0.1) - movey
            AY2 = FrontX + SL - (SideSize + 0.1) * 2
        End If
        If RadioButton5.Checked Then
            AX2 = FrontY + SW + Ply
        Else
            AX2 = FrontY + SW - Ply
        End If


        ' Left edge of the front panel at x = FrontX from FrontY to AX2. The flat variant cuts it
        ' here, and the others crease it in K線.
        Zx(1) = FrontY
        zY(1) = FrontX
        Zx(2) = AX2
        zY(2) = FrontX
        If RadioButton7.Checked Then
            LineGO1(zY, Zx, 1, 2, 0)
        End If
        If RadioButton5.Checked Or (RadioButton6.Checked) Then
            ngo(7) = RightEar(FrontX, AX2, 1, Dezx, UpCover)
        End If
        If RadioButton7.Checked Then
            If CheckBox18.Checked Then
                GoTo 40
            End If
        ElseIf RadioButton6.Checked Then
            GoTo 40
        End If
40:
        ' Back panel: SH tall (SH + Ply when flat), starting at the front panel's bottom, with
        ' sides inset Ply + 0.05 from the SL edges.
        Dim BackY, BackY2, BackX1, BackX2, UpSize_W, UpSize_H As Single
        BackY = 0 + AX2
        BackX1 = 0 + (Ply + 0.05) - movey
        If RadioButton7.Checked Then
            BackY2 = BackY + SH + Ply
        Else
            BackY2 = BackY + SH
        End If
        BackX2 = 0 - movey + SL - (Ply + 0.05)
        UpSize_W = BackX1
        UpSize_H = BackY + Ply
        Ax(9) = FrontX
        Ay(9) = BackY
        Ax(10) = BackX1
        Ay(10) = BackY + Ply
        Ax(11) = BackX1

        If RadioButton7.Checked Then
            Ay(11) = BackY2
        Else
            Ay(11) = BackY2 - Ply
        End If

        Ax(12) = BackX1
        Ay(12) = BackY2

        Ax(13) = BackX2
        Ay(13) = BackY2
        Ax(14) = BackX2
        If RadioButton7.Checked Then
            Ay(14) = BackY2
        Else
            Ay(14) = BackY2 - Ply
        End If

        Ax(15) = BackX2
        Ay(15) = BackY + Ply
        Ax(16) = AY2
        Ay(16) = BackY
        Lx(2) = Ax(9)
        Ly(2) = Ay(9)
        Ly(3) = Ly(2)
        LineGO1(Ax, Ay, 9, 10, 0)
        ' The back-panel ears use adult, not SH, so the flat variant's ears include the thickness
        ' removed from SH.
        FourSmallEar(BackX1, BackY + Ply, 3, Ply, adult, RadioButton7.Checked)
        Dim KX2, KY2, KX3, KY3 As Single
        ' Base panel: top KX2 (one Ply lower when flat), SW tall, spanning the full SL from KX3 to
        ' KY3.
        If RadioButton7.Checked Then
            KX2 = BackY2 + Ply
        Else
            KX2 = BackY2
        End If
        KY2 = KX2 + SW
        KX3 = -movey '左
        KY3 = -movey + SL '右
        ' Base corners 17 to 24: 17 and 22 chamfer the two top corners by Ply + 0.05 and Ply. 23
        ' and 24 repeat the top edge so K線 can crease it, and 18 to 21 run around the base as
        ' creases.
        Ax(17) = -movey + (Ply + 0.05)
        Ay(17) = KX2 - Ply
        Ax(18) = -movey
        Ay(18) = KX2
        Ax(19) = -movey
        Ay(19) = KY2
        Ax(20) = KY3
        Ay(20) = KY2
        Ax(21) = KY3
        Ay(21) = KX2
        Ax(22) = KY3 - (Ply + 0.05)
        Ay(22) = KX2 - Ply
        Ax(23) = Ax(21)
        Ay(23) = Ay(21)
        Ax(24) = Ax(18)
        Ay(24) = Ay(18)

        LineGO1(Ax, Ay, 17, 18, 0)

        '-------------------------------------------------------
        DX1 = 0 + KY2
        DY1 = 0.3 - movey '內插型前蓋
        dx2 = DX1 + SH
        DY2 = DY1 + SL - 0.6
        '對折------------------
        Ax(65) = Ax(19)
        Ay(65) = DX1
        Ax(66) = Ax(65) + (SideSize - Ply)
        Ay(66) = DX1 + Ply

        Ax(67) = Ax(66)
        Ay(67) = dx2 - Ply

        Ax(68) = Ax(20) - (SideSize - Ply)
        Ay(68) = Ay(67)

        Ax(69) = Ax(68)
        Ay(69) = DX1 + Ply

        Ax(70) = Ax(20)
        Ay(70) = DX1
        LineGO1(Ax, Ay, 65, 66, 0) '左後捲邊
        '
        Dim LeftX1, LeftX2, LeftY1, LeftY2 As Single
        ' Left side panel, one SH wide to the left of the base and level with it.
        LeftY1 = KX2
        LeftX1 = 0 - SH - movey
        LeftY2 = LeftY1 + SW
        LeftX2 = LeftX1 + SH

        Ax(25) = LeftX1
        Ay(25) = LeftY1
        Ax(26) = LeftX1
        Ay(26) = LeftY2
        Ax(27) = LeftX2
        Ay(27) = LeftY2
        Ax(28) = LeftX2
        Ay(28) = LeftY1
        Ax(29) = Ax(25)
        Ay(29) = Ay(25)

        Dim IX1, IX2, IY1, IY2 As Single
        Dim IX3, IX4, IY3, IY4 As Single
        Dim DY4, DX4 As Single
        ' IX are vertical and IY horizontal positions here. IY1 is the outer x of the left fold
        ' strip, one SideSize plus SH - Ply beyond the side panel, and it is reused as the x of
        ' the left cut marks.
        IX1 = KX2 + Ply '正黏口-------------- 上
        IY1 = 0 + LeftX1 - (SH - Ply) - SideSize
        IX2 = IX1 + SW - Ply * 2
        IY2 = IY1 + SH - Ply
        DY4 = IX1
        DX4 = IY1

        IX3 = 0 + DY4 + ((IX2 - IX1) - InsertPcsLeng) / 2
        IY3 = 0 + DX4 - Ply * 2
        IX4 = IX3 + InsertPcsLeng
        IY4 = IY3 + Ply * 2

        Ax(33) = Ax(26)
        Ay(33) = Ay(26)
        Ax(34) = IY2
        Ay(34) = IX2
        Ax(35) = IY1
        Ay(35) = IX2
        Ax(36) = IY4 '左邊二個
        Ay(36) = IX4
        Ax(37) = IY4
        Ay(37) = IX4
        Ax(38) = IY3
        Ay(38) = IX4 - 0.1
        Ax(39) = IY3
        Ay(39) = IX3 + 0.1
        Ax(40) = IY4
        Ay(40) = IX3
        Ax(41) = IY4
        Ay(41) = IX3
        Ax(42) = IY1
        Ay(42) = IX1
        Ax(43) = IY2
        Ay(43) = IX1
        Ax(44) = Ax(29)
        Ay(44) = Ay(29)
        '-----------------------------
        DX(1) = Ax(34)
        DY(1) = Ay(34)
        DX(2) = Ax(43)
        DY(2) = Ay(43)

        DY4 = LeftY2
        DX4 = LeftX2
        IX3 = 0 + DY4 + (LeftY1 - LeftY2 - InsertPcsLeng) / 2
        IY3 = 0 + DX4
        IX4 = IX3 + InsertPcsLeng
        IY4 = IY3 + SideSize

        Dim MX1, MX2, MY1, MY2 As Single
        MX1 = LeftX1
        MY1 = LeftY2
        MX2 = IY2
        MY2 = IX2
        MX1 = LeftX1
        MY1 = LeftY1
        MX2 = IY2
        MY2 = IX1
        '-----右邊--------------
        Dim RightX1, RightX2, RightY1, RightY2 As Single
        ' Right side panel, one SH wide to the right of the base. JY1 and JY2 mirror IY2 and IY1
        ' for the right cut marks.
        RightY1 = KX2
        RightX1 = 0 + KY3
        RightY2 = RightY1 + SW
        RightX2 = RightX1 + SH

        Ax(46) = RightX1
        Ay(46) = RightY1
        Ax(47) = RightX2
        Ay(47) = RightY1
        Ax(48) = RightX2
        Ay(48) = RightY2
        Ax(49) = RightX1
        Ay(49) = RightY2

        Dim JX1, JX2, JY1, JY2 As Single
        JX1 = RightY1 + Ply
        JY1 = RightX2 + SideSize
        JX2 = JX1 + SW - Ply * 2
        JY2 = JY1 + SH - Ply

        ' Left fold edge, starting at the base's left edge and stepping across the side panel,
        ' then SideSize, then SH - 0.25 outward. Its y steps sum to exactly SW, so it ends on the
        ' panel's bottom edge.
        ngo(5) = 左右摺邊(Ax(28), Ay(28), SideSize, Ply, 0)
        FourSmallEar(Ax(67), dx2 - Ply, 1, Ply, SH, RadioButton7.Checked)
        '-----
        Dim Intx As Single
        ' Rounded corners of the rear-wall cut-out. SH 5 and hhHeight 2 give Intx = Int(2) = 2, so
        ' a radius-2 arc is followed by a straight line of 3 - 2 = 1, and the total drop is SH -
        ' hhHeight.
        Intx = Int((SH - hhHeight) / 3 * 2)

        Dim Arcx(10), Arcy(10) As Single
        Arcx(0) = Ax(67)
        Arcy(0) = Ay(67)
        Arcx(1) = Arcx(0) + (TunkoGap - Intx)
        Arcy(1) = Arcy(0)
        LineGO1(Arcx, Arcy, 0, 1, 0)
        標準弧度(Arcx(1), Arcy(1), Intx, 0, "右上", 0)
        Arcx(2) = Arcx(1) + Intx
        Arcy(2) = Arcy(1) - Intx
        Arcx(3) = Arcx(2)
        Arcy(3) = Arcy(2) - (SH - hhHeight - Intx) '連接右上直線
        LineGO1(Arcx, Arcy, 2, 3, 0)

        '-----------------
        Arcx(5) = Ax(68)
        Arcy(5) = Ay(68)
        Arcx(6) = Arcx(5) - (TunkoGap - Intx)
        Arcy(6) = Arcy(5)
        LineGO1(Arcx, Arcy, 5, 6, 0)

        標準弧度(Arcx(6) - Intx, Arcy(6) - Intx, Intx, 0, "左上", 0)
        Arcx(7) = Arcx(6) - Intx
        Arcy(7) = Arcy(6) - Intx
        Arcx(8) = Arcx(7)
        Arcy(8) = Arcy(7) - (SH - hhHeight - Intx) '連接左上直線
        LineGO1(Arcx, Arcy, 7, 8, 0)

        '直線
        '-----------------
        Lx(14) = Arcx(3)
        Ly(14) = Arcy(3)

        Lx(15) = Arcx(8)
        Ly(15) = Arcy(8)
        '-----------------
        dfx(1) = Arcx(0) + Ply * 4
        dfy(1) = Arcy(0)

        dfx(2) = dfx(1) - hhHeight
        dfy(2) = dfy(1)

        dfx(3) = dfx(2)
        dfy(3) = dfy(2) + insSL

        dfx(4) = dfx(3) + hhHeight
        dfy(4) = dfy(3)

        dfx(5) = dfx(4)
        dfy(5) = dfy(4) + hhHeight

        dfx(6) = dfx(5) + insWd
        dfy(6) = dfy(5)

        dfx(7) = dfx(6)
        dfy(7) = dfy(6) - hhHeight

        dfx(8) = dfx(7) + hhHeight
        dfy(8) = dfy(7)

        dfx(9) = dfx(8)
        dfy(9) = dfy(8) - insSL

        dfx(10) = dfx(9) - hhHeight
        dfy(10) = dfy(9)


        LineGO1(dfx, dfy, 1, 10, 0)
        '------------



        Lx(16) = dfx(4)
        Ly(16) = dfy(4)

        Lx(17) = dfx(7)
        Ly(17) = dfy(7)

        Lx(18) = dfx(1)
        Ly(18) = dfy(1)

        Lx(19) = dfx(4)
        Ly(19) = dfy(4)

        Lx(20) = dfx(7)
        Ly(20) = dfy(7)

        Lx(21) = dfx(10)
        Ly(21) = dfy(10)

        FourSmallEar(Ax(68), dx2 - Ply, 0, Ply, SH, RadioButton7.Checked)
        '-----
        DY4 = JX1
        DX4 = JY2
        IX3 = 0 + DY4 + ((JX2 - JX1) - InsertPcsLeng) / 2
        IY3 = 0 + DX4
        IX4 = IX3 + InsertPcsLeng
        IY4 = IY3 + Ply * 2

        Ax(50) = Ax(48)
        Ay(50) = Ay(48)
        Ax(51) = JY1
        Ay(51) = JX2
        Ax(52) = JY2
        Ay(52) = JX2

        Ax(53) = IY3
        Ay(53) = IX4
        Ax(54) = IY3
        Ay(54) = IX4
        Ax(55) = IY4
        Ay(55) = IX4 - 0.1
        Ax(56) = IY4
        Ay(56) = IX3 + 0.1
        Ax(57) = IY3
        Ay(57) = IX3
        Ax(58) = IY3
        Ay(58) = IX3

        Ax(59) = JY2
        Ay(59) = JX1
        Ax(60) = JY1
        Ay(60) = JX1
        Ax(61) = Ax(47)
        Ay(61) = Ay(47)
        Ax(62) = Ax(51)
        Ay(62) = Ay(51)

        Ax(63) = Ax(60)
        Ay(63) = Ay(60)

        DY4 = RightY2
        DX4 = RightX1
        IX3 = 0 + DY4 + (RightY1 - RightY2 - InsertPcsLeng) / 2
        IY3 = 0 + DX4 - SideSize
        IX4 = IX3 + InsertPcsLeng
        IY4 = IY3 + SideSize

        ' Right fold edge mirrors the left one, starting at the right panel's bottom-left corner
        ' and moving right with decreasing y.
        ngo(2) = 左右摺邊(Ax(49), Ay(49), SideSize, Ply, 1)
        LineGO1(Ax, Ay, 21, 22, 0)

        FourSmallEar(BackX2, BackY + Ply, 2, Ply, adult, RadioButton7.Checked)
        LineGO1(Ax, Ay, 15, 16, 0)

        Lx(3) = Ax(16)
        Lx(4) = Ax(16)
        Ly(4) = Ay(16)
        'KX(1) ---------------下----------------------
        Lx(5) = Lx(4)
        Dim LinX(10), LinY(10) As Single
        ' The flat variant closes the front's right side with a straight cut to the lid corner,
        ' and the others add a mirrored side ear.
        If RadioButton7.Checked Then
            LinX(0) = Ax(16)
            LinY(0) = Ay(16)
            LinX(1) = Ax(4)
            LinY(1) = Ay(4)
            LineGO1(LinX, LinY, 0, 1, 0)
        Else
            ngo(1) = RightEar(AY2, AX2, 0, Dezx, UpCover)
        End If
        ' End of the front panel's right crease, which K線 draws from Lx(4) when not flat: the lid
        ' corner for standard, the inside lid's chamfer point otherwise.
        If RadioButton5.Checked Then
            Ly(5) = Ay(4)
        Else
            Ly(5) = DY(4)
        End If
        '-------------------------------------------------
        If RadioButton6.Checked Then '內插型---------
        Else
            Lx(1) = Ax(4)
            ngo(2) = UpEar(by2, bx1, 1, Ply, Smallpiz)
            kx(3) = by2
            ky(3) = bx1
            kx(4) = kx(3)
            ky(4) = ky(3) + (SH - Ply * 3)
        End If
        If Not RadioButton6.Checked Then
            LineGO1(Ax, Ay, 4, 6, 0)
        End If

        Dim HoleX(2), HoleY(2) As Single
        HoleX(0) = Ax(28)
        ' Holes are centred on each side panel. SW 10 and InsertPcsLeng 5 put the left hole 2.5
        ' below the panel top. The right one is placed from RightY2 by (SW + 5) / 2 = 7.5, which
        ' is the same 2.5 from RightY1.
        HoleY(0) = Ay(28) + ((SW - InsertPcsLeng) / 2)
        ngo(1) = 插孔(HoleX(0), HoleY(0), SideSize, InsertPcsLeng, 0)
        HoleX(1) = Ax(49) - SideSize
        HoleY(1) = Ay(49) - ((SW + InsertPcsLeng) / 2)
        ngo(2) = 插孔(HoleX(1), HoleY(1), SideSize, InsertPcsLeng, 0)

        If CheckBox18.Checked Then '無舌扣與有舌扣的"插孔"在放大的尺寸下會不同
            ' The tongue slot is TunkoW wide and 2 * Ply tall, at the top edge of the rear wall
            ' (DX1), where the tongue sits when the lid closes.
            ngo(3) = 插孔(TkX(2), DX1, TunkoW, Ply * 2, 1) '也可拿第一個ngo來改變
        End If


        If CheckBox18.Checked Then '無舌扣與有舌扣的"插孔"在放大的尺寸下會不同
            DRAW.ActiveDocument.CreateSelection(ngo(1), ngo(2), ngo(3))
        Else
            DRAW.ActiveDocument.CreateSelection(ngo(1), ngo(2))
        End If


        ' This must come before K線, which builds a new crv and sX, and the name lets the selection
        ' below find this shape.
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        SetOutLineColor(0, sX)
        sX.Name = "Dstr_BoxTM_Line"
        K線()
        ' The cut outline and the crease shape are grouped by name on the size layer, and the
        ' layer is then locked against edits.
        DRAW.ActiveDocument.CreateSelection(DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_Boxk_Line"), DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_BoxTM_Line"))
        grp(9) = DRAW.ActiveSelection.Group
        With DRAW.ActivePage
            .Layers(My.Resources.尺寸台紙).Activate()
            .Layers(My.Resources.尺寸台紙).Editable = False
        End With
        '----------
        If Chk_Buld_A.Checked Then
            ' Bleeding rewrites Ax(1) and by2 with bleed offsets. Its bx1 and bx2 are local, so the
            ' cut marks below that read bx1 and bx2 keep the panel edges.
            Bleeding()
        End If
        導線()
        If Chk_CutLine_A.Checked Then
            DRAW.ActivePage.Layers(My.Resources.裁切線).Activate()
            crv = DRAW.ActiveDocument.CreateCurve
            ' Cut marks use a fresh curve; the third DrawLineArt argument picks the mark's
            ' direction per the comment on the next line. They sit on every panel boundary at the
            ' top (bx1) and bottom (dx2) rows, and on both outer fold edges.
            sX = DRAW.ActiveLayer.CreateLineSegment(Arcx(1), Riy(0), Arcx(1), Riy(0))
            DrawLineArt(IY1, Riy(0), 1)  '0下降推線 2上升推線
            DrawLineArt(IY1, bx2, 1)
            DrawLineArt(JY2, Riy(0), 2)
            DrawLineArt(JY2, bx2, 2)

            DrawLineArt(FrontX, bx1, 0)
            DrawLineArt(AY2, bx1, 0)

            DrawLineArt(IY1, AX2, 1)
            DrawLineArt(JY2, AX2, 2)

            DrawLineArt(IY1, BackY2, 1)
            DrawLineArt(IY1, LeftY2, 1)
            DrawLineArt(IY1, dx2, 1)
            DrawLineArt(JY2, BackY2, 2)
            DrawLineArt(JY2, RightY2, 2)
            DrawLineArt(JY2, dx2, 2)

            DrawLineArt(KX3, dx2, 3)
            DrawLineArt(KY3, dx2, 3)

            DrawLineArt(KX3, bx1, 0)
            DrawLineArt(KY3, bx1, 0)

            DrawLineArt(LeftX1, bx1, 0)
            DrawLineArt(IY2, bx1, 0)
            DrawLineArt(IY1, bx1, 0)

            DrawLineArt(LeftX1, dx2, 3)
            DrawLineArt(IY2, dx2, 3)
            DrawLineArt(IY1, dx2, 3)

            DrawLineArt(RightX2, bx1, 0)
            DrawLineArt(JY1, bx1, 0)
            DrawLineArt(JY2, bx1, 0)

            DrawLineArt(RightX2, dx2, 3)
            DrawLineArt(JY1, dx2, 3)
            DrawLineArt(JY2, dx2, 3)

            sX.Curve.CopyAssign(crv)
            sX.Fill.ApplyNoFill()
            DRAW.ActivePage.Layers(My.Resources.裁切線).Editable = False
        End If
        If Chk_Dimension_A.Checked Then
            DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate()
            ' Dimensions go on their own layer, and Dimlabel hides and locks it afterwards.
            Dimlabel()
        End If
        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()
        全螢幕預覽()
    End Sub
    Public Sub 導線()
        ' Guides read positions left by RaiseUpBox上掀式 and by 左右摺邊 (Rix(3), Rix(4)). The second
        ' argument is 1 for the x positions and 0 for the y positions listed.
        If Chk_GuideLine_A.Checked Then
            Call GuideLine(dfx(3), 1) '寬外框前 右
            Call GuideLine(dfx(4), 1)
            Call GuideLine(dfx(7), 1) '左
            Call GuideLine(dfx(8), 1)

            Call GuideLine(y1, 1) '寬外框後 右
            Call GuideLine(Y2, 1)
            Call GuideLine(AY1, 1) '左
            Call GuideLine(AY2, 1)

            Call GuideLine(ey1, 1) '舌扣
            Call GuideLine(Rix(3), 1)  '內插閉口尖

            '--------------------
            Call GuideLine(GY2, 1) '高外框右
            Call GuideLine(HY1, 1)
            Call GuideLine(Rix(4), 1) '高外框左

            Call GuideLine(dfy(4), 0) '下
            Call GuideLine(dfy(5), 0)
            Call GuideLine(Riy(0), 0)

            Call GuideLine(bx2, 0) '高外框下
            Call GuideLine(AX2, 0)
            Call GuideLine(cx2, 0) '內插寬左 右
            Call GuideLine(DX1, 0)
            Call GuideLine(dx2, 0)
        End If
    End Sub
    Public Sub Bleeding()
        ' The bleed lines are drawn 0.5 outside the panel edges and 1.5 outside the fold edges,
        ' taken from the corner table, on the drawing layer rather than the locked size layer.
        Dim bx1, bx2 As Single
        bx1 = 0 - movex - 0.5
        Ax(1) = 0 + Ply - movey - 1
        bx2 = bx1 + SH + 0.5
        by2 = Ax(1) + SL - Ply * 2 + 2
        Dim KX3, KY3, KX4, KY4, KX5 As Single
        KY3 = 0 + KX3
        KY4 = 0 + Ply + 0.05 - movey - 1
        KX4 = KY3 + SH
        KX5 = KY4 + SL + 2
        Dim KX1, KX2, KY2 As Single
        KX2 = KX1
        KY2 = 0 - movey
        X2 = KX2 + SW
        Y2 = KY2 + SL
        '----------------------------------
        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()
        EX(1) = Ax(70)
        EY(1) = Ay(70)
        EX(2) = EX(1) + 1.5
        EY(2) = EY(1) + 0.5
        EX(3) = Ax(47) + SideSize + 1.5
        EY(3) = EY(2) '右
        EX(4) = EX(3)
        EY(4) = Ay(23) - 0.5
        EX(5) = EX(2)
        EY(5) = EY(4)
        EX(6) = EX(1)
        EY(6) = Ay(23)
        EX(7) = EX(1)
        EY(7) = EY(1)
        ' Each block's last point repeats its first, so every LineGOB call gets a closed rectangle
        ' around one region of the net.
        LineGOB(EX, EY, 1, 7, 10, 0, 10, 0)
        '-----------------------
        EX(8) = Ax(65)
        EY(8) = Ay(65)
        EX(9) = EX(8) - 1.5
        EY(9) = EY(8) + 0.5
        EX(10) = EX(8) - SH - SideSize - 1.5
        EY(10) = EY(9)
        EX(11) = EX(10) '左
        EY(11) = Ay(17) - 0.5
        EX(12) = EX(9)
        EY(12) = Ay(17) - 0.5
        EX(13) = Ax(18)
        EY(13) = Ay(23)
        EX(14) = Ax(19)
        EY(14) = Ay(19)
        LineGOB(EX, EY, 8, 14, 10, 0, 10, 0)
        '----------------------------------
        EX(15) = EX(8)
        EY(15) = EY(8)
        EX(16) = EX(9)
        EY(16) = EY(9)
        EX(17) = EX(9) '前蓋外框
        EY(17) = Ay(67) + 0.5 + insSL + hhHeight
        EX(18) = EX(2) '下
        EY(18) = EY(17)
        EX(19) = EX(2)
        EY(19) = EY(2)
        EX(20) = EX(1)
        EY(20) = EY(1)
        EX(21) = EX(15)
        EY(21) = EY(15)
        LineGOB(EX, EY, 15, 21, 0, 10, 0, 0)
        '------------------
        EX(22) = EX(13)
        EY(22) = EY(13)
        EX(23) = EX(6)
        EY(23) = EY(6)
        EX(24) = EX(5)
        EY(24) = EY(5)
        EX(25) = EX(24) '內插口
        EY(25) = Ay(16)
        EX(26) = EX(12)
        EY(26) = EY(25)
        EX(27) = EX(12)
        EY(27) = EY(12)
        EX(28) = EX(22)
        EY(28) = EY(22)
        LineGOB(EX, EY, 22, 28, 10, 10, 0, 0)
        '-------------
        EX(29) = EX(26)
        EY(29) = EY(26)
        EX(30) = EX(25)
        EY(30) = EY(25)
        ' The lower edge of the lid bleed follows the lid's variant: Ay(3) for standard, the
        ' inside lid's DY(4), or Ay(2) for flat.
        If RadioButton5.Checked Then
            EX(31) = EX(30)
            EY(31) = Ay(3)
        ElseIf RadioButton6.Checked Then
            EX(31) = EX(30)
            EY(31) = DY(4)
        Else
            EX(31) = EX(30)
            EY(31) = Ay(2)
        End If
        EX(32) = EX(29)
        EY(32) = EY(31)
        EX(33) = EX(29)
        EY(33) = EY(29)

        LineGOB(EX, EY, 29, 33, 10, 0, 0, 0)
        '-------------
        EX(34) = EX(32)
        EY(34) = EY(32)
        EX(35) = EX(31)
        EY(35) = EY(34)
        EX(36) = EX(35)
        ' The top of the lid bleed sits 0.5 above the lid top, or TunkoH higher with a tongue.
        If RadioButton5.Checked Then
            If CheckBox18.Checked Then
                EY(36) = Ay(8) - 0.5 - TunkoH
            Else
                EY(36) = Ay(8) - 0.5
            End If
        Else
            If CheckBox18.Checked Then
                EY(36) = EY(35) - SH - 0.5 - TunkoH
            Else
                EY(36) = EY(35) - SH - 0.5
            End If
        End If
        EX(37) = EX(34)
        EY(37) = EY(36)
        EX(38) = EX(34)
        EY(38) = EY(34)
        LineGOB(EX, EY, 34, 38, 0, 10, 0, 0)
        '-------
        EX(39) = EX(8) '前蓋
        EY(39) = EY(8)
        EX(40) = EX(1)
        EY(40) = EY(1)
        EX(41) = EX(40)
        EY(41) = EY(13)
        EX(42) = EX(39)
        EY(42) = EY(41)
        EX(43) = EX(39)
        EY(43) = EY(39)
        LineGOB(EX, EY, 39, 43, 0, 0, 10, 0)

    End Sub
    Public Sub Dimlabel()


        Dim X As Single
        ' X is reused: half the page height as the offset for width dimensions, then half the page
        ' width for the height dimensions.
        X = heig_size / 2
        'sX 寬外框前 右

        SizelineW1(Ax(34), Ay(34), Ax(35), X + 2, 0)
        SizelineW1(Ax(27), Ay(27), Ax(26), X + 2, 0)

        SizelineW1(Ax(33), Ay(33), Ax(34), X + 3, 0)
        '
        'sX 寬外框後
        SizelineW1(Ax(19), Ay(19), Ax(20), X + 2, 0)
        SizelineW1(Ax(49), Ay(49), Ax(49) + SH, X + 2, 0)

        'sX 高外框
        SizelineW1(LxS(2), LyS(2), LxS(3), X + 2, 0)
        SizelineW1(dfx(3), dfy(3), dfx(4), X - 2, 0) '前(內插寬)
        SizelineW1(dfx(5), dfy(5), dfx(6), X + 1, 0)

        '--------------
        If RadioButton5.Checked Then
            SizelineW1(Ax(7), Ay(7), Ax(8), -X - 2, 0)
            SizelineW1(Ax(3), Ay(3), Ax(4), -X - 1, 0)
        ElseIf RadioButton7.Checked Then
            SizelineW1(Ax(7), Ay(7), Ax(8), -X - 1, 0)
            SizelineW1(Ax(3), Ay(3), Ax(4), -X - 2, 0)
        Else
            SizelineW1(Ax(1), Ay(1), Ax(1) + SL - Ply * 6, -X - 2, 0) '內插形
        End If
        '---------------

        SizelineW1(Ax(10), Ay(10), Ax(15), Ay(10) - X + SH / 2, 0)
        '----------
        'sY
        X = wid_size / 2

        If Not RadioButton6.Checked Then
            SizelineH1(Ay(8), Ax(8), Ay(3), -X - 1, 0, 0)
        End If

        SizelineH1(Ay(3), Ax(3), Ay(9), -X - 1, 0, 0)      'left
        SizelineH1(Ay(18), Ax(18), Ay(9), -X - 1, 0, 0)      '前外框 左
        SizelineH1(Ay(19), Ax(19), Ay(18), -X - 1, 0, 0)      '後外框 右
        '--

        SizelineH1(Ay(65), Ax(65), Ay(67), -X - 1, 0, 0)
        SizelineH1(dfy(2), dfx(2), dfy(3), -X - 1, 0, 0)   '(內插寬(右))
        SizelineH1(dfy(4), dfx(4), dfy(5), -X - 2, dfy(4) - heig_size / 2 + 4, 0)

        ' The dimension layer is locked, set not to print and hidden once it is filled.
        With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
            .Activate()
            .Editable = False
            .Printable = False
            .Visible = False
        End With
    End Sub
    ''' <summary>
    ''' Same fold-edge geometry as 左右摺邊, but with local points and LineGO, and LxS is left
    ''' unchanged. It still overwrites the shared Lx, Ly, Rix and Riy entries.
    ''' </summary>
    Public Sub 左右摺邊1(X As Single, y As Single, SideSize As Single, PaperDepth As Single, RorL As Integer)
        Dim MX(50), MY(50) As Single
        Dim DY, dk, kx, ky, DL As Single
        kx = 0.25
        DL = SH - kx

        ky = PaperDepth + 0.1  ' 摺邊要比紙厚大一點
        dk = InsertPcsLeng '繪製二個閉口點
        ' For SW 10 and Ply 0.1: ky 0.2, dk 5, and each side run (10 - 0.4 - 5) / 2 = 2.3. Then
        ' 0.2 + 2.3 + 0.1 + 4.8 + 0.1 + 2.3 + 0.2 adds to 10, so the edge closes on y + SW.
        DY = (SW - ky * 2 - dk) / 2

        ' RorL 0 draws leftward and upward from (X, y), and 1 draws rightward and downward. Any
        ' other value draws nothing.
        Select Case RorL
            Case 0 '左角-----左上
                MX(0) = X
                MY(0) = y
                MX(1) = MX(0) - SH
                MY(1) = y
                Lx(8) = MX(1)
                Ly(8) = MY(1)
                MX(2) = MX(1) - SideSize
                MY(2) = MY(1) + ky
                Lx(6) = MX(2)
                Ly(6) = MY(2)
                MX(3) = MX(2) - DL
                MY(3) = MY(2)
                Rix(3) = MX(3)
                Riy(3) = MY(3)
                MX(4) = MX(3)
                MY(4) = MY(3) + ((SW - ky * 2 - dk) / 2)
                MX(5) = MX(4) - PaperDepth * 2
                MY(5) = MY(4) + 0.1
                MX(6) = MX(5) '閉口
                MY(6) = MY(5) + (dk - 0.2)

                MX(7) = MX(6) + PaperDepth * 2
                MY(7) = MY(6) + 0.1
                MX(8) = MX(7)
                MY(8) = MY(7) + ((SW - ky * 2 - dk) / 2)
                MX(9) = MX(8) + DL
                MY(9) = MY(8)
                Lx(7) = MX(9)
                Ly(7) = MY(9)
                MX(10) = MX(9) + SideSize
                MY(10) = MY(9) + ky
                Lx(9) = MX(10)
                Ly(9) = MY(10)
                MX(11) = MX(10) + SH
                MY(11) = y + SW
                LineGO(MX, MY, 0, 11, 0)
            Case 1 '右角-----右------
                MX(0) = X
                MY(0) = y
                MX(1) = MX(0) + SH
                MY(1) = y
                MX(2) = MX(1) + SideSize
                MY(2) = MY(1) - ky
                Lx(10) = MX(2)
                Ly(10) = MY(2)
                MX(3) = MX(2) + DL
                MY(3) = MY(2)
                Rix(4) = MX(3)
                Riy(4) = MY(3)
                MX(4) = MX(3)
                MY(4) = MY(3) - ((SW - ky * 2 - dk) / 2)
                MX(5) = MX(4) + PaperDepth * 2
                MY(5) = MY(4) - 0.1

                MX(6) = MX(5) '閉口
                MY(6) = MY(5) - (dk - 0.2)
                MX(7) = MX(6) - PaperDepth * 2
                MY(7) = MY(6) - 0.1
                MX(8) = MX(7)
                MY(8) = MY(7) - ((SW - ky * 2 - dk) / 2)
                MX(9) = MX(8) - DL
                MY(9) = MY(8)

                Lx(11) = MX(9)
                Ly(11) = MY(9)
                MX(10) = MX(9) - SideSize
                MY(10) = MY(9) - ky
                MX(11) = MX(10) - SH
                MY(11) = y - SW
                LineGO(MX, MY, 0, 11, 0)
        End Select
    End Sub
    ''' <summary>
    ''' The outline is kept in the LxS/LyS fields so Dimlabel can measure it. Lx 6 to 11 get the
    ''' crease endpoints K線 joins, and Rix/Riy get the outer tips for guides.
    ''' </summary>
    Public Function 左右摺邊(X As Single, y As Single, SideSize As Single, PaperDepth As Single, RorL As Integer) As Object
        Dim L As Single
        Dim kx, ky, DY, dk, DL As Single
        Dim mx(20) As Object
        L = SH



        kx = 0.25
        ' The outer strip length is SH less 0.25, and the notch is 2 * PaperDepth deep, cut dk -
        ' 0.2 long.
        DL = L - kx

        ky = PaperDepth + 0.1  ' 摺邊要比紙厚大一點
        dk = InsertPcsLeng '繪製二個閉口點
        DY = (SW - ky * 2 - dk) / 2


        Select Case RorL
            Case 0 '左角-----左上
                LxS(0) = X
                LyS(0) = y
                LxS(1) = LxS(0) - L
                LyS(1) = y
                Lx(8) = LxS(1)
                Ly(8) = LyS(1)
                LxS(2) = LxS(1) - SideSize
                LyS(2) = LyS(1) + ky
                Lx(6) = LxS(2)
                Ly(6) = LyS(2)
                LxS(3) = LxS(2) - DL
                LyS(3) = LyS(2)
                Rix(3) = LxS(3)
                Riy(3) = LyS(3)
                LxS(4) = LxS(3)
                LyS(4) = LyS(3) + ((SW - ky * 2 - dk) / 2)
                LxS(5) = LxS(4) - PaperDepth * 2
                LyS(5) = LyS(4) + 0.1
                LxS(6) = LxS(5) '閉口
                LyS(6) = LyS(5) + (dk - 0.2)

                LxS(7) = LxS(6) + PaperDepth * 2
                LyS(7) = LyS(6) + 0.1
                LxS(8) = LxS(7)
                LyS(8) = LyS(7) + ((SW - ky * 2 - dk) / 2)
                LxS(9) = LxS(8) + DL
                LyS(9) = LyS(8)
                Lx(7) = LxS(9)
                Ly(7) = LyS(9)
                LxS(10) = LxS(9) + SideSize
                LyS(10) = LyS(9) + ky
                Lx(9) = LxS(10)
                Ly(9) = LyS(10)
                LxS(11) = LxS(10) + L
                LyS(11) = y + SW

                LineGO1(LxS, LyS, 0, 11, 0)
            Case 1 '右角-----右------
                LxS(0) = X
                LyS(0) = y
                LxS(1) = LxS(0) + L
                LyS(1) = y


                LxS(2) = LxS(1) + SideSize
                LyS(2) = LyS(1) - ky
                Lx(10) = LxS(2)
                Ly(10) = LyS(2)
                LxS(3) = LxS(2) + DL
                LyS(3) = LyS(2)
                Rix(4) = LxS(3)
                Riy(4) = LyS(3)
                LxS(4) = LxS(3)
                LyS(4) = LyS(3) - ((SW - ky * 2 - dk) / 2)
                LxS(5) = LxS(4) + PaperDepth * 2
                LyS(5) = LyS(4) - 0.1

                LxS(6) = LxS(5) '閉口
                LyS(6) = LyS(5) - (dk - 0.2)
                LxS(7) = LxS(6) - PaperDepth * 2
                LyS(7) = LyS(6) - 0.1
                LxS(8) = LxS(7)
                LyS(8) = LyS(7) - ((SW - ky * 2 - dk) / 2)
                LxS(9) = LxS(8) - DL
                LyS(9) = LyS(8)

                Lx(11) = LxS(9)
                Ly(11) = LyS(9)
                LxS(10) = LxS(9) - SideSize
                LyS(10) = LyS(9) - ky
                LxS(11) = LxS(10) - L
                LyS(11) = y - SW

                LineGO1(LxS, LyS, 0, 11, 0)
        End Select
        Return s1
    End Function
    ''' <summary>
    ''' Gathers every crease as one shape named "Dstr_Boxk_Line", with a last argument of 1 in place
    ''' of the 0 used for cut lines. It replaces crv and sX, so the cut outline must already be
    ''' copied into its shape.
    ''' </summary>
    Public Sub K線()
        Dim mx(25) As Object
        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(Lx(16), Ly(16), Lx(16), Ly(16))
        LineGO1(Lx, Ly, 16, 17, 1)
        LineGO1(Lx, Ly, 18, 19, 1)
        LineGO1(Lx, Ly, 20, 21, 1)
        LineGO1(Lx, Ly, 14, 15, 1)
        LineGO1(Ax, Ay, 66, 67, 1)

        LineGO1(Ax, Ay, 68, 69, 1)
        LineGO1(Ax, Ay, 69, 70, 1)
        LineGO1(Ax, Ay, 18, 21, 1)

        LineGO1(Ax, Ay, 47, 48, 1)
        LineGO1(Lx, Ly, 10, 11, 1)
        LineGO1(Lx, Ly, 6, 7, 1)
        LineGO1(Lx, Ly, 8, 9, 1)

        LineGO1(Ax, Ay, 14, 15, 1)
        LineGO1(Ax, Ay, 10, 11, 1)
        LineGO1(Ax, Ay, 23, 24, 1)

        LineGO1(Lx, Ly, 2, 3, 1)

        ' The front panel's side edges are creases except in the flat variant, where they were
        ' cut.
        If Not RadioButton7.Checked Then
            LineGO1(zY, Zx, 1, 2, 1)
            LineGO1(Lx, Ly, 4, 5, 1)
        End If
        LineGO1(Lx, Ly, 12, 13, 1)


        If CheckBox18.Checked Then
            LineGO1(klinex, kliney, 1, 2, 1)
        End If

        ' Lid side creases exist only for the outer-lid variants that set kx/ky.
        If Not RadioButton6.Checked Then
            LineGO1(kx, ky, 1, 2, 1)
            LineGO1(kx, ky, 3, 4, 1)
        End If

        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        sX.Name = "Dstr_Boxk_Line"

    End Sub
    Public Overrides Sub ShowPicture()
        ' The preview is chosen by tongue option and variant. The inside-insert variant shows the
        ' same picture either way, and flat with a tongue shares the standard tongue picture.
        With PictureBox1
            If Not CheckBox18.Checked Then
                If RadioButton5.Checked Then
                    .Image = My.Resources.pic_上掀式襯底盒標準型無舌扣
                ElseIf RadioButton6.Checked Then
                    .Image = My.Resources.pic_上掀式襯底盒內插式
                ElseIf RadioButton7.Checked Then
                    .Image = My.Resources.pic_上掀式襯底盒平面型無耳朵
                End If
            Else
                If RadioButton5.Checked Then
                    .Image = My.Resources.pic_上掀式襯底盒外插有舌扣
                ElseIf RadioButton6.Checked Then
                    .Image = My.Resources.pic_上掀式襯底盒內插式
                ElseIf RadioButton7.Checked Then
                    .Image = My.Resources.pic_上掀式襯底盒外插有舌扣
                End If
            End If
        End With
    End Sub
    Public Overrides Sub Go開始繪製()
        If Not mainModule.OpenDRAW() Then Exit Sub
        ' Limits are in mm as typed: at least 40 for length and width and 20 for height.
        ' Non-numeric entries read as 0 and fail.
        If Val(TextBox1.Text) < 40 Or Val(TextBox2.Text) < 40 Or Val(TextBox3.Text) < 20 Then
            Beep()
            MsgBox(My.Resources.長寬的尺寸不可小於40mm高度不可小於20mm)
            Exit Sub
        End If

        ' The fold edge must exceed twice the paper thickness plus 1 mm. For example, thickness
        ' 1.5 needs at least 4.
        If Val(TextBox7.Text) < Val(Tex_PaperDepthA.Text) * 2 + 1 Then
            MsgBox(My.Resources.摺邊至少要有紙厚的2倍以上)
            Exit Sub
        Else
            RaiseUpBox上掀式() '上掀式底盒開合式裝訂摺------------標準型
        End If
    End Sub
    Private Sub BA004_Frm_上掀式襯底盒_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        TitlePictureBox.Image = StarUp_frm.TitlePicture.Image
        Me.Text = SoftTitle
        ' The window title picks the variant, checks its radio button and hides the other choices.
        ' The inside-insert variant also hides GroupBox5.
        Select Case SoftTitle
            Case My.Resources.上掀式襯底盒標準型
                RadioButton5.Checked = True
                RadioButton5.Visible = True
                RadioButton6.Visible = False
                RadioButton7.Visible = False
            Case My.Resources.上掀式襯底盒內插型
                RadioButton6.Checked = True
                RadioButton5.Visible = False
                RadioButton6.Visible = True
                RadioButton7.Visible = False
                GroupBox5.Visible = False
            Case My.Resources.上掀式襯底盒平面型
                RadioButton5.Visible = False
                RadioButton6.Visible = False
                RadioButton7.Visible = True
                RadioButton7.Checked = True
        End Select
        ' SoftFunction limits the options: 3 hides flat, bleed and dimensions, and 2 also hides
        ' inside-insert and cut marks, unchecking what it hides. 0 shows a message and ends the
        ' program, while 1 and 4 keep everything.
        Select Case SoftFunction
            Case 4
            Case 3
                RadioButton7.Visible = False
                '  離型紙輸出樣式
                Chk_Buld_A.Visible = False '外出血
                Chk_Dimension_A.Visible = False '尺寸線

                Chk_Buld_A.Checked = False '外出血
                Chk_Dimension_A.Checked = False '尺寸線
            Case 2
                RadioButton6.Visible = False
                RadioButton7.Visible = False
                Chk_CutLine_A.Visible = False '出血線+裁切線
                Chk_Buld_A.Visible = False '外出血
                Chk_Dimension_A.Visible = False '尺寸線

                Chk_CutLine_A.Checked = False '出血線+裁切線
                Chk_Buld_A.Checked = False '外出血
                Chk_Dimension_A.Checked = False '尺寸線
            Case 1
            Case 0
                MsgBox("體驗版到期")
                End
        End Select
        ShowPicture()
    End Sub

    Private Sub CheckBox18_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox18.CheckedChanged
        ShowPicture()
        With CheckBox18
            ' The tongue size boxes are editable only while the tongue option is checked.
            TextBox5.Enabled = .Checked
            TextBox6.Enabled = .Checked
        End With
    End Sub

    Private Sub Label23_Click(sender As System.Object, e As System.EventArgs) Handles Label23.Click

    End Sub
End Class
