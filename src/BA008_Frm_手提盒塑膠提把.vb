''' <summary>
''' Draws the die line for a carry box with a plastic handle onto a drawing page, reading length,
''' width and height in millimetres from the form and converting them to centimetres. 塑膠提把手提盒 fills
''' the corner table Ax/Ay and the panel-edge fields, traces the cut outline through the shared
''' crv/sX shapes, and then calls K線, 製稿圖層, 裁切線, 標示尺寸 and 導線. Those five methods read the fields it
''' set, so they only give sensible results after it has run. Tongsa and TON2 draw the handle notch
''' and leave its ends in Kline_X/Kline_Y, which the caller copies into KLineX/KLineY for K線 to draw
''' as fold lines. Load and the check-box handlers choose which bottom styles, layers and preview
''' pictures are offered.
''' </summary>
Public Class BA008_Frm_手提盒塑膠提把
    Inherits frmBase


    ''' <summary>
    ''' Glue-flap size in cm, returned by 取得糊邊尺寸(SH); it feeds the page size, MoveX/MoveY and the
    ''' crop-mark position.
    ''' </summary>
    Dim InsertSize As Single
    ''' <summary>
    ''' Scratch point pairs for K線; each run refills indices 1 to 26 before drawing them pair by
    ''' pair.
    ''' </summary>
    Dim BX(30), BY(30) As Single
    Dim TbSize As Single
    Dim lr1
    ''' <summary>
    ''' Outline corner table. The first coordinate starts at -MoveY and the second at -MoveX, so Ax
    ''' pairs with the AY1/AY2 fields and Ay with AX1/AX2 (AX2 equals Ay(1) and AY2 equals Ax(8)).
    ''' </summary>
    Dim Ax(35), Ay(35) As Single


    Dim ChiDE_Size As Single
    Dim AX1 As Single
    Dim AX2 As Single

    Dim fx2 As Single
    Dim AY1 As Single
    Dim AY2 As Single
    Dim by2 As Single

    Dim DY2 As Single
    Dim DX1 As Single
    Dim DY1 As Single
    Dim fx1 As Single
    Dim fy1 As Single
    Dim I32 As Single
    ''' <summary>
    ''' Board thickness in cm. If none of the four thickness radio buttons is checked, it keeps the
    ''' value from the previous run.
    ''' </summary>
    Dim Walensize As Single
    Dim bex(30) As Single
    Dim bey(30) As Single
    Dim Gx1 As Single
    Dim Gy1 As Single
    Dim Gx2 As Single
    Dim Gy2 As Single
    Dim Dx2 As Single
    Dim Bx1 As Single
    Dim By1 As Single
    Dim Bx2 As Single
    Dim fy2 As Single
    Dim CX1 As Single
    Dim CY1 As Single
    Dim Wid_Size As Single
    Dim Heig_Size As Single
    Dim Cx2 As Single
    Dim Cy2 As Single
    ''' <summary>
    ''' Negated origin offsets: the drawing starts at (-MoveY, -MoveX) in the Ax/Ay convention.
    ''' </summary>
    Dim MoveY As Single
    Dim MoveX As Single
    Dim Sizeix1 As Single
    Dim Sizeix2 As Single
    Dim Sizeiy1 As Single

    Dim sizeky1 As Single
    Dim sizekx1 As Single

    Dim SizekX2 As Single
    ''' <summary>
    ''' Fold-line endpoints copied out of Kline_X/Kline_Y after each part helper. K線 draws the pairs
    ''' (1,2), (5,6) and (7,8) always, and (9,10) and (11,12) only for the glued bottom.
    ''' </summary>
    Dim KLineX(20) As Single
    Dim KLineY(20) As Single


    ''' <summary>
    ''' Chooses the preview by paste side and bottom style. If neither paste check is checked, the
    ''' current image is left as it is.
    ''' </summary>
    Public Overrides Sub ShowPicture()
        With PictureBox1
            If PastLeftCheck.Checked Then
                If Me.RadioButton5.Checked Then
                    .Image = My.Resources.pic_塑膠提把左糊插底1
                Else
                    .Image = My.Resources.pic_塑膠提把左糊糊底1
                End If
            ElseIf PastRightCheck.Checked Then
                If Me.RadioButton5.Checked Then
                    .Image = My.Resources.pic_塑膠提把右糊插底1
                Else
                    .Image = My.Resources.pic_塑膠提把右糊糊底2
                End If
            End If

        End With
    End Sub

    ''' <summary>
    ''' Builds the whole layout. The order matters: sizes, then the page and origin, then the corner
    ''' tables, the outline, the fold lines, the grouping, and finally the optional layers, which
    ''' reuse the fields set here.
    ''' </summary>
    Public Sub 塑膠提把手提盒(ByVal fm As Form)
        Dim 旁寬 As Single
        Dim Y寬 As Single
        Dim px1, py1, px2, py2 As Single
        Dim px, py As Single
        Dim r, s, t, u As Single
        Dim r2, s2, t2, u2 As Single
        Dim PastX1, PastX2, PastY1, PastY2 As Single
        Dim DownX, DownY As Single
        Dim fh1 As Integer
        Dim 鈕x1, 鈕y1, 鈕x2, 鈕y2 As Single
        Dim GroupShape As Object

        Dim 開窗長 As Single
        Dim 開窗寬 As Single
        Dim PC(30)


        TbSize = 10

        Dim 舌寬, 舌長 As Single
        ' Tongue width and length come from the text boxes in mm only when CheckBox5 is ticked;
        ' otherwise they default to 3 by 4 cm.
        If CheckBox5.Checked Then
            舌寬 = Val(TextBox5.Text) / 10
            舌長 = Val(TextBox6.Text) / 10
        Else
            舌寬 = 3
            舌長 = 4
        End If
        If Me.RadioButtonA1A.Checked Then
            Walensize = 1 / 10
        ElseIf Me.RadioButtonA2A.Checked Then
            Walensize = 2 / 10
        ElseIf Me.RadioButtonA3A.Checked Then
            Walensize = 3 / 10
        ElseIf Me.RadioButtonA4A.Checked Then
            Walensize = Val(Tex_PaperDepthA.Text) / 10
        End If

        ' SL, SW and SH are not declared in this method, so Tongsa and the layer methods read the
        ' same values through the shared fields.
        SL = Val(TextBox3.Text) / 10
        SW = Val(TextBox2.Text) / 10
        SH = Val(TextBox1.Text) / 10

        ' The side flap is the width minus the thickness, capped at half the length minus the
        ' thickness. For example, SW=6, SL=10, Walensize=0.2 gives 5.8, which is capped to 4.8.
        InsertSize = (取得糊邊尺寸(SH))
        旁寬 = SW - Walensize


        If (旁寬) > (SL / 2 - Walensize) Then
            旁寬 = (SL / 2) - Walensize
        End If

        ' Width bands: 3 to under 11 gives 1.5, under 2 gives 1, and everything else (2 to under
        ' 3, or 11 and up) gives 2. For example, SW=2.5 gives 2.
        If (SW >= 3) And (SW < 11) Then
            Y寬 = 1.5
        ElseIf SW < 2 Then
            Y寬 = 1
        Else
            Y寬 = 2
        End If
        Me.WindowState = FormWindowState.Minimized

        ' The page is sized to the layout plus margins. Int(SW/3*100)/100 truncates to two
        ' decimals, so SW=5 gives 1.66, which is doubled to 3.32.
        Wid_Size = (SH + SW) * 2 + InsertSize + 2
        Heig_Size = SW + SL + (InsertSize + 0.3) + Int(SW / 3 * 100) / 100 * 2 + 2
        If PastLeftCheck.Checked Then
            ' With left pasting, the origin moves a further InsertSize so the left glue flap fits
            ' on the page.
            MoveY = -1 - InsertSize
        Else
            MoveY = -1
        End If
        ' The new page is created before the unit and master size are set and before any drawing
        ' call.
        SetNewPage()
        ' Puts Ay(0) at the doubled truncated margin plus half of (InsertSize-0.3) plus 1. For
        ' example, SW=6 and InsertSize=1.3 give Ay(0)=4+0.5+1=5.5.
        MoveX = -Int(SW / 3 * 100) / 100 * 2 - (InsertSize - 0.3) / 2 - 1
        DRAW.Unit = cdrCentimeter

        '1.===================================面(1)=========================================
        Call SeltaRia1.doc1.MasterPage.SetSize(Wid_Size, Heig_Size)

        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate()

        ' Writes the size label in mm by multiplying the cm values back by 10.
        Call UsersName(0.3, 0.3, SL * 10 & " X " & SW * 10 & " X " & SH * 10 & "mm") '標上尺寸文字
        '畫第(1)面
        '(0)處---------------------------------------------------------------------------------------------
        AX1 = -MoveX
        AY1 = -MoveY
        AX2 = AX1 + SL

        AY2 = AY1 + SH
        ' Along Ax the four walls follow each other with widths SH, SW, SH, SW (Ax(8), Ax(15),
        ' Ax(18), Ax(25)). For example, SH=8 and SW=6 put them at +8, +14, +22 and +28. Points
        ' 10–14 and 20–24 form the flaps beyond Ay(1), 旁寬 deep and inset by Walensize, and points
        ' 26–29 return along Ay(0).
        Ax(0) = -MoveY
        Ay(0) = -MoveX
        '(1)處
        Ax(1) = Ax(0) : Ay(1) = Ay(0) + SL
        '(8)處
        Ax(8) = Ax(1) + SH : Ay(8) = Ay(1)

        '(9)處
        Ax(9) = Ax(8) : Ay(9) = Ay(8)
        '(10)處
        Ax(10) = Ax(9) + Walensize : Ay(10) = Ay(8) - (Walensize * 2)
        '(11)處
        Ax(11) = Ax(10) : Ay(11) = Ay(10) + 旁寬
        '(12)處
        Ax(12) = Ax(11) + SW - (Walensize * 2) : Ay(12) = Ay(11)
        '(13)處
        Ax(13) = Ax(12) : Ay(13) = Ay(10)
        '(14)處
        Ax(14) = Ax(13) : Ay(14) = Ay(13)
        '(15)處----------------------------------------------------------------------------------------
        Ax(15) = Ax(8) + SW : Ay(15) = Ay(10) + Walensize
        '(16)處---------------
        Ax(16) = Ax(15) : Ay(16) = Ay(15) + SW - Walensize
        '(17)處-----------------------------------------------------------------------------------
        Ax(17) = Ax(16) + SH : Ay(17) = Ay(16)
        '(18)處
        Ax(18) = Ax(17) : Ay(18) = Ay(15)
        '(19)處
        Ax(19) = Ax(18) : Ay(19) = Ay(18)
        '(20)處
        Ax(20) = Ax(18) + Walensize : Ay(20) = Ay(18) - Walensize
        '(21)處
        Ax(21) = Ax(20) : Ay(21) = Ay(20)
        '(22)處
        Ax(22) = Ax(21) : Ay(22) = Ay(21) + 旁寬
        '(23)處
        Ax(23) = Ax(22) + SW - (Walensize * 2) : Ay(23) = Ay(22)
        '(24)處
        Ax(24) = Ax(23) : Ay(24) = Ay(20)
        '(25)處
        Ax(25) = Ax(24) + Walensize : Ay(25) = Ay(24)
        '(26)處
        Ax(26) = Ax(25) : Ay(26) = Ay(0)
        '(27)處
        Ax(27) = Ax(18) : Ay(27) = Ay(0)
        '(28)處
        Ax(28) = Ax(15) : Ay(28) = Ay(0)
        '(29)處
        Ax(29) = Ax(8) : Ay(29) = Ay(0)
        '上
        Bx1 = Ay(0)
        ' B, C and D are the second, third and fourth walls, stacked along Ax from AY2 in widths
        ' SW, SH and SW. Their x values run along Ay.
        By1 = AY2
        Bx2 = Bx1 + SL - (Walensize * 2)
        by2 = By1 + SW

        r = Bx2
        t = By1 + Walensize
        s = Bx2 + 旁寬
        u = by2 - Walensize

        CX1 = Bx1 : CY1 = by2
        Cx2 = CX1 + SL - Walensize
        Cy2 = CY1 + SH

        '(4)處
        DX1 = CX1 : DY1 = Cy2
        Dx2 = DX1 + SL - (Walensize * 2)
        DY2 = DY1 + SW

        r2 = Dx2
        t2 = DY1 + Walensize
        s2 = Dx2 + 旁寬
        u2 = DY2 - Walensize

        If PastRightCheck.Checked Then
            PastX1 = DY2
            PastY1 = Dx2
            PastX2 = PastX1 + Y寬
            PastY2 = PastY1 - 0.5
        Else
            PastX1 = Ax(0)
            PastY1 = AX2
            PastX2 = PastX1 - Y寬
            PastY2 = PastY1 - 0.5
        End If

        ' The f rectangle is the area past the length on the first wall: SW along Ay from Ay(0)+SL
        ' and SH along Ax from Ax(0). Tongsa and the slot are drawn inside it.
        fx1 = Ay(0) + SL
        fy1 = Ax(0)
        fx2 = fx1 + SW
        fy2 = fy1 + SH

        開窗長 = (fy1 + (SH / 2)) - 5
        開窗寬 = ((fy1 + (SH / 2)) - 5) + 10


        '(2)處******************************************************************************************
        If PastRightCheck.Checked Then
            ' crv and sX are recreated before tracing. With right pasting, the first wall edge 0→1
            ' is drawn plain; otherwise a glue flap of length SL and depth Y寬 is added at Ax(1).
            crv = DRAW.ActiveDocument.CreateCurve
            sX = DRAW.ActiveLayer.CreateLineSegment(Ax(0), Ay(0), Ax(0), Ay(0))
            LineGO1(Ax, Ay, 0, 1, 0)
        Else
            crv = DRAW.ActiveDocument.CreateCurve
            sX = DRAW.ActiveLayer.CreateLineSegment(Ax(1), Ay(1), Ax(1), Ay(1))
            PastSide(Ax(1), Ay(1), SL, Y寬, "L")
        End If

        ' Draws the notched flap edge and the handle notch.
        PC(2) = Tongsa(fx1, fy1, SL, SH, Walensize)


        ' Slots 1–4 of Kline_X/Kline_Y are read again after 提把舌扣 and Sdicdown. Each set is
        ' therefore copied into its own KLineX range right after the call that filled it.
        KLineX(1) = Kline_X(1)
        KLineY(1) = Kline_Y(1)
        KLineX(2) = Kline_X(2)
        KLineY(2) = Kline_Y(2)

        ' Places the slot centred on the SH span. For example, SH=8 and tongue length 4 start it
        ' at fy1+2, at depth SW-Walensize, 2×Walensize thick.
        PC(3) = 插孔((fy1 + ((SH - 舌長) / 2)), (fx1 + (SW - Walensize)), 舌長, Walensize * 2, 1)
        LineGO1(Ax, Ay, 8, 15, 0)


        Dim 計算鈕長, 計算鈕寬, 長 As Single
        計算鈕長 = fy1
        計算鈕寬 = fx2
        長 = SW / 2

        LineGO1(Ax, Ay, 15, 18, 0)


        LineGO1(Ax, Ay, 18, 25, 0)

        ' The right glue flap at Ax(25) is shortened by 2×Walensize. Without right pasting, the
        ' 25→26 edge closes the outline instead.
        If PastRightCheck.Checked Then
            PastSide(Ax(25), Ay(25), SL - (Walensize * 2), Y寬, "R")
        Else
            LineGO1(Ax, Ay, 25, 26, 0)

        End If

        ' G is the handle area on the third wall, starting where the C rectangle ends along Ay.
        Gx1 = Cx2
        Gy1 = CY1
        Gx2 = Cx2 + SW - Walensize
        Gy2 = CY1 + SH


        '上
        For I As Integer = 1 To 2
            If I = 1 Then
                fh1 = 0
            Else
                fh1 = TbSize - 1
            End If
            鈕x1 = Gx1 + ((SW - 2) / 2)
            鈕y1 = fh1 + Gy1 + ((SH - TbSize) / 2)
            鈕x2 = 鈕x1 + 2
            鈕y2 = 鈕y1 + 1
            If I = 1 Then
                ' Arguments go to 方塊 with the Ax-direction value first, as in the other calls to
                ' it.
                PC(8) = 方塊(鈕y1, 鈕x1, 鈕y2, 鈕x2, 0)

            Else
                PC(9) = 方塊(鈕y1, 鈕x1, 鈕y2, 鈕x2, 0)
            End If
        Next

        計算鈕長 = Gy1
        計算鈕寬 = Gx2
        長 = SW / 2

        '(3)處------------------------------------------------------------------------------

        px1 = (fy1 + (SH / 2)) - 5
        py1 = fx1 + SW - 0.2
        px2 = px1
        py2 = py1 + 1

        '繪製(3)舌扣


        px = Ax(15) + (SH / 2)
        py = Ay(15)
        ' The tongue sits at the middle of the third wall (Ax(15)+SH/2) on its Ay(15) edge.
        PC(10) = 零件.提把舌扣(px, py, 舌長, 舌寬, 10, 2, Walensize)

        KLineX(5) = Kline_X(1)
        KLineY(5) = Kline_Y(1)
        KLineX(6) = Kline_X(2)
        KLineY(6) = Kline_Y(2)
        KLineX(7) = Kline_X(3)
        KLineY(7) = Kline_Y(3)
        KLineX(8) = Kline_X(4)
        KLineY(8) = Kline_Y(4)

        DownX = Ax(0)
        DownY = Ay(0)

        If Me.RadioButton5.Checked = True Then
            '+++++++++++++插底
            If CheckBox1.Checked = True Then
                ' CheckBox1 is set by Load for the hook-insert title; that case passes 1 as the
                ' last argument instead of 0.
                InsertdowA(Ax(0), Ay(0), 0, SH, SW, SL, Walensize, 1)

            Else
                InsertdowA(Ax(0), Ay(0), 0, SH, SW, SL, Walensize, 0)
            End If
        Else
            '++++++++++++糊底()
            PC(11) = mainModule.Sdicdown(DownX, DownY, 0, SL, SW, SH, Walensize, Me)

            KLineX(9) = Kline_X(1)
            KLineY(9) = Kline_Y(1)
            KLineX(10) = Kline_X(2)
            KLineY(10) = Kline_Y(2)
            KLineX(11) = Kline_X(3)
            KLineY(11) = Kline_Y(3)
            KLineX(12) = Kline_X(4)
            KLineY(12) = Kline_Y(4)
        End If

        ' The outline is copied into sX and named here, before K線 recreates sX. The name is used
        ' just below to select the shape.
        sX.Curve.CopyAssign(crv)
        SetOutLineColor(0, sX)
        sX.Name = "Dstr_BoxTM_Line"

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        sX.Selected = True


        SetOutLineColor(0, sX)


        K線()
        ' Selects the outline and the fold curve by their names and groups them, so both names
        ' must match those set at 376 and 706.
        DRAW.ActiveDocument.CreateSelection(DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_Boxk_Line"), DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_BoxTM_Line"))
        GroupShape = DRAW.ActiveSelection.Group

        With DRAW.ActivePage
            .Layers(My.Resources.尺寸台紙).Activate()


            ' Locks the size layer so the grouped die line cannot be edited by accident.
            .Layers(My.Resources.尺寸台紙).Editable = False
        End With

        '顯示製圖圖層
        製稿圖層()
        裁切線()
        標示尺寸()
        導線()

        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()

        SeltaRia1.全螢幕預覽()

    End Sub

    ''' <summary>
    ''' Adds four dimensions across walls A–D at half the page height plus 1, then two along the
    ''' length (Ay(0) to AX2, and AX2 to fx2) at minus half the page width plus 1. The layer is then
    ''' locked, set non-printable and hidden.
    ''' </summary>
    Public Sub 標示尺寸()
        If Chk_Dimension_A.Checked Then
            Dim W_Half As Single
            DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate()
            W_Half = Heig_Size / 2

            Sizeiy1 = AX2
            Sizeix1 = Ax(0)
            Sizeix2 = AY2
            SizelineW1(Sizeix1, Sizeiy1, Sizeix2, W_Half + 1, 0)
            '======================

            Sizeiy1 = Bx2
            Sizeix1 = By1
            Sizeix2 = by2
            SizelineW1(Sizeix1, Sizeiy1, Sizeix2, W_Half + 1, 0)

            Sizeiy1 = Cx2
            Sizeix1 = CY1
            Sizeix2 = Cy2
            SizelineW1(Sizeix1, Sizeiy1, Sizeix2, W_Half + 1, 0)

            Sizeiy1 = Dx2
            Sizeix1 = DY1
            Sizeix2 = DY2
            SizelineW1(Sizeix1, Sizeiy1, Sizeix2, W_Half + 1, 0)
            '^^^^^^^^^^^^^^^
            ''===================================
            W_Half = Wid_Size / 2
            '繪製第一面上
            sizeky1 = Ax(0)
            sizekx1 = Ay(0)
            SizekX2 = AX2
            SizelineH(sizekx1, sizeky1, SizekX2, -W_Half + 1, 0)
            sizeky1 = Ax(0)
            sizekx1 = AX2
            SizekX2 = fx2
            SizelineH(sizekx1, sizeky1, SizekX2, -W_Half + 1, 0)


            With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
                .Activate()
                .Editable = False
                .Printable = False
                .Visible = False



            End With

        End If
    End Sub
    ''' <summary>
    ''' Traces the flap edge from py1(1) to py1(2), leaving a 10-long gap centred on SH/2 with steps
    ''' inset by Walensize. TON2 closes that gap and 方塊 adds a 2×TbSize rectangle. The width comes
    ''' from the SW field, not from a parameter.
    ''' </summary>
    Public Function Tongsa(ByVal x As Single, ByVal y As Single, ByVal SL As Single, ByVal SH As Single, ByVal Walensize As Single)

        Dim PC(20)

        Dim px1(10) As Single
        Dim py1(10) As Single
        Dim ps(15) As Single
        Dim pst(15) As Single

        px1(1) = x
        py1(1) = y
        px1(2) = px1(1) + SW
        py1(2) = py1(1) + SH
        ' Centres the 10-long gap. For example, SH=16 gives gap ends at y+3 and y+13.
        px1(3) = (py1(1) + (SH / 2)) - 5
        py1(3) = (py1(1) + (SH / 2)) - 5 + 10
        ps(1) = py1(1) : pst(1) = px1(1)
        ps(2) = ps(1) : pst(2) = px1(2)
        ' Points 3–4 and 5–6 step in by Walensize in both directions, so the gap edge lies
        ' Walensize inside the outer line.
        ps(3) = px1(3) - Walensize : pst(3) = px1(2)
        ps(4) = px1(3) : pst(4) = px1(2) - Walensize
        ps(5) = py1(3) : pst(5) = px1(2) - Walensize
        ps(6) = py1(3) + Walensize : pst(6) = px1(2)
        ps(7) = py1(2) : pst(7) = px1(2)
        ps(8) = py1(2) : pst(8) = px1(1)


        LineGO1(ps, pst, 1, 4, 0)

        LineGO1(ps, pst, 5, 8, 0)

        ' TON2 starts at point 4 and finishes 10 further on, which is exactly point 5, so the
        ' notch meets the traced edge.
        PC(4) = TON2(ps(4), pst(4), SL, SH, Walensize)

        ' Leaves the gap ends for the caller to copy into KLineX(1..2).
        Kline_X(1) = ps(4)
        Kline_Y(1) = pst(4)
        Kline_X(2) = ps(5)
        Kline_Y(2) = pst(5)


        Dim Sx1, Sy1, Sx2, Sy2 As Single

        ' Centres a 2-wide rectangle across SW and a TbSize-long one along SH.
        Sx1 = px1(1) + ((SW - 2) / 2)
        Sy1 = py1(1) + ((SH - TbSize) / 2)
        Sx2 = Sx1 + 2
        Sy2 = Sy1 + TbSize

        ps(10) = Sx1 : pst(10) = Sy1
        ps(11) = Sx2 : pst(11) = Sy2

        PC(6) = 方塊(Sy1, Sx1, Sy2, Sx2, 0)


        Return PC(7)
    End Function
    ''' <summary>
    ''' Adds guides at each panel boundary, some with 0.5 offsets. Values along the Ay direction are
    ''' passed with 0 and values along Ax with 1.
    ''' </summary>
    Public Sub 導線()
        ''--------------------------------------------
        If Chk_GuideLine_A.Checked Then
            '導線
            '繪製第一面左
            GuideLine(Ay(0) - I32, 0)
            GuideLine((Ay(0) - 0.5), 0)
            GuideLine(Ay(0), 0)
            GuideLine(AX2, 0)
            GuideLine(AX2 + 0.5, 0)
            GuideLine(fx2, 0)
            GuideLine(fx2 + SW / 2, 0)
            GuideLine(fx2 + SW / 2 + 0.5, 0)
            GuideLine((Ax(0) - 0.5), 1)
            GuideLine(Ax(0), 1)
            GuideLine((AY2 + 0.5), 1)
            GuideLine(AY2, 1)
            GuideLine((by2 - 0.5), 1)
            GuideLine(by2, 1)
            GuideLine((DY1 + 0.5), 1)
            GuideLine(DY1, 1)
            GuideLine(DY2, 1)
            GuideLine(DY2 + 0.5, 1)
        End If

    End Sub
    ''' <summary>
    ''' Draws crop marks at every wall boundary on both outer edges. Because crv and sX are
    ''' recreated here, sX afterwards refers to the crop curve.
    ''' </summary>
    Public Sub 裁切線()

        ''--------------------------------------------
        If Chk_CutLine_A.Checked Then

            '裁切線
            DRAW.ActivePage.Layers(My.Resources.裁切線).Activate()
            crv = DRAW.ActiveDocument.CreateCurve
            sX = DRAW.ActiveLayer.CreateLineSegment(Ax(0), Ay(0), Ax(0), Ay(0))
            ' Uses the same truncated margin as MoveX, so the marks sit (InsertSize-0.3)/2+0.5
            ' from the page edge. For example, InsertSize=1.3 puts them 1.0 from the edge.
            ChiDE_Size = Int(SW / 3 * 100) / 100 * 2

            DrawLineArt(Ax(0), (Ay(0) - 0.5) - ChiDE_Size, 0)
            DrawLineArt(AY2, (Ay(0) - 0.5) - ChiDE_Size, 0)
            DrawLineArt(by2, (Ay(0) - 0.5) - ChiDE_Size, 0)
            DrawLineArt(DY1, (Ay(0) - 0.5) - ChiDE_Size, 0)
            DrawLineArt(DY2, (Ay(0) - 0.5) - ChiDE_Size, 0)
            '<><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><>
            DrawLineArt(Ax(0), fx2, 3)
            DrawLineArt(AY2, fx2, 3)
            DrawLineArt(by2, fx2, 3)
            DrawLineArt(DY1, fx2, 3)
            DrawLineArt(DY2, fx2, 3)
            '><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><
            DrawLineArt(Ax(0), Ay(0), 1)
            DrawLineArt(Ax(0), AX2, 1)
            DrawLineArt(Ax(0), fx1, 1)
            DrawLineArt(Ax(0), fx2, 1)
            DrawLineArt(DY2, Ay(0), 2)
            DrawLineArt(DY2, AX2, 2)
            DrawLineArt(DY2, fx1, 2)
            DrawLineArt(DY2, fx2, 2)

            sX.Curve.CopyAssign(crv)
            sX.Fill.ApplyNoFill()
            DRAW.ActivePage.Layers(My.Resources.裁切線).Editable = False

        End If
    End Sub
    ''' <summary>
    ''' Draws the handle cut-out: a rise of 1, a radius-1 corner, a straight run of 8, another
    ''' radius-1 corner, then back down to the start's pst. The total span is 1+8+1=10, matching
    ''' Tongsa's gap.
    ''' </summary>
    Public Function TON2(ByVal x As Single, ByVal y As Single, ByVal SL As Single, ByVal SH As Single, ByVal Walensize As Single)

        Dim PC(20)


        Dim ps(30) As Single
        Dim pst(30) As Single

        ps(1) = x
        pst(1) = y

        ps(2) = ps(1)
        pst(2) = pst(1) + 1

        LineGO1(ps, pst, 1, 2, 0)

        Dim px, py, r As Single

        ps(3) = ps(2)
        pst(3) = pst(2)
        r = 1
        LeftRadianNew(ps(3), pst(3), r, 0, 0, 0)


        ps(5) = ps(3) + 1
        pst(5) = pst(3) + r
        ' The run of 10-2 leaves room for the two radius-1 corners.
        ps(6) = ps(5) + 10 - 2
        pst(6) = pst(5)
        LineGO1(ps, pst, 5, 6, 0)
        px = ps(6)
        py = pst(6)
        r = 1
        LeftRadianNew(px, py, r, 0, 1, 1)
        ps(10) = ps(6) + 1
        pst(10) = pst(6) - 1
        ps(11) = ps(10)
        pst(11) = pst(1)
        LineGO1(ps, pst, 10, 11, 0)

        Return PC(6)
    End Function


    ''' <summary>
    ''' Collects every fold line into a new curve named Dstr_Boxk_Line. It must run after 塑膠提把手提盒
    ''' has filled Ax/Ay and KLineX.
    ''' </summary>
    Public Sub K線()


        Dim PC(20)
        '-------------------------

        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(BX(1), BY(1), BX(1), BY(1))



        BX(1) = Ax(1) : BY(1) = Ay(1)
        BX(2) = Ax(8) : BY(2) = Ay(8)

        LineGO1(BX, BY, 1, 2, 1)
        BX(3) = Ax(10) : BY(3) = Ay(10)
        BX(4) = Ax(13) : BY(4) = Ay(13)

        LineGO1(BX, BY, 3, 4, 1)

        BX(5) = Ax(15) : BY(5) = Ay(15)
        ' Splits the third wall's fold around a 10-long centred gap. For example, SH=16 gives
        ' folds of 3 on each side of the gap.
        BX(6) = BX(5) + ((SH - 10) / 2) : BY(6) = BY(5)

        LineGO1(BX, BY, 5, 6, 1)

        BX(7) = BX(6) + 10 : BY(7) = BY(5)
        BX(8) = Ax(18) : BY(8) = Ay(18)

        LineGO1(BX, BY, 7, 8, 1)

        '4---------------------------------

        BX(9) = Ax(21) : BY(9) = Ay(21)
        BX(10) = Ax(24) : BY(10) = Ay(24)
        LineGO1(BX, BY, 9, 10, 1)
        BX(11) = Ax(0) : BY(11) = Ay(0)
        BX(12) = Ax(29) : BY(12) = Ay(29)

        LineGO1(BX, BY, 11, 12, 1)

        BX(13) = Ax(29) : BY(13) = Ay(29)
        BX(14) = Ax(28) : BY(14) = Ay(28)

        LineGO1(BX, BY, 13, 14, 1)

        BX(15) = Ax(28) : BY(15) = Ay(28)
        BX(16) = Ax(27) : BY(16) = Ay(27)

        LineGO1(BX, BY, 15, 16, 1)
        '<><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><><>
        BX(17) = Ax(27) : BY(17) = Ay(27)
        BX(18) = Ax(26) : BY(18) = Ay(26)
        LineGO1(BX, BY, 17, 18, 1)

        LineGO1(KLineX, KLineY, 1, 2, 1)
        LineGO1(KLineX, KLineY, 5, 6, 1)
        LineGO1(KLineX, KLineY, 7, 8, 1)
        If Me.RadioButton6.Checked Then
            LineGO1(KLineX, KLineY, 9, 10, 1)
            LineGO1(KLineX, KLineY, 11, 12, 1)
        End If

        BX(19) = Ax(8) : BY(19) = Ay(8)
        BX(20) = Ax(29) : BY(20) = Ay(29)
        LineGO1(BX, BY, 19, 20, 1)

        BX(21) = Ax(15) : BY(21) = Ay(15)
        BX(22) = Ax(28) : BY(22) = Ay(28)
        LineGO1(BX, BY, 21, 22, 1)
        BX(23) = Ax(18) : BY(23) = Ay(18)
        BX(24) = Ax(27) : BY(24) = Ay(27)
        LineGO1(BX, BY, 23, 24, 1)
        ' The fold under the glue flap follows the paste side: 25→26 for right pasting, 1→0
        ' otherwise.
        If PastRightCheck.Checked = True Then

            BX(25) = Ax(25) : BY(25) = Ay(25)
            BX(26) = Ax(26) : BY(26) = Ay(26)
        Else
            BX(25) = Ax(1) : BY(25) = Ay(1)
            BX(26) = Ax(0) : BY(26) = Ay(0)

        End If

        LineGO1(BX, BY, 25, 26, 1)

        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()

        sX.Name = "Dstr_Boxk_Line"


    End Sub

    ''' <summary>
    ''' Draws the panel outlines on the drafting layer, offset 0.5 outward on outer edges. The
    ''' numeric LineGOB arguments are passed as they stand.
    ''' </summary>
    Public Sub 製稿圖層() '正面

        If Chk_Buld_A.Checked Then
            DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()
            bex(0) = Ax(0) - 0.5 : bey(0) = Ay(0) - 0.5
            bex(1) = Ax(0) - 0.5 : bey(1) = AX2
            bex(2) = AY2 : bey(2) = AX2
            bex(3) = AY2 : bey(3) = Ay(0) - 0.5
            LineGOB(bex, bey, 0, 3, 10, 0, 0, 0)

            bex(4) = By1 : bey(4) = Bx1 - 0.5
            bex(5) = By1 : bey(5) = Bx2 + (Walensize * 2)
            bex(6) = By1 + 0.5 : bey(6) = Bx2 + (Walensize * 2) + 0.5
            bex(7) = by2 - 0.5 : bey(7) = Bx2 + (Walensize * 2) + 0.5
            bex(8) = CY1 : bey(8) = Cx2
            bex(9) = by2 : bey(9) = Bx1 - 0.5
            LineGOB(bex, bey, 4, 9, 10, 0, 0, 0)
            '--------------------------
            bex(10) = Ax(0) - 0.5 : bey(10) = AX2
            bex(11) = fy1 - 0.5 : bey(11) = fx2 + 0.5
            bex(12) = fy2 + 0.5 : bey(12) = fx2 + 0.5
            bex(13) = fy2 + 0.5 : bey(13) = fx1 + 0.5
            bex(14) = fy2 : bey(14) = fx1
            LineGOB(bex, bey, 10, 14, 10, 10, 0, 0)

            bex(15) = Cy2 : bey(15) = CX1 - 0.5
            bex(16) = Cy2 : bey(16) = Cx2
            bex(17) = CY1 : bey(17) = Cx2
            bex(18) = CY1 : bey(18) = CX1 - 0.5
            LineGOB(bex, bey, 15, 18, 10, 0, 0, 0)
            '----------------------------------
            bex(19) = by2 - 0.5 : bey(19) = Bx2 + (Walensize * 2) + 0.5
            bex(20) = Gy1 - 0.5 : bey(20) = Gx2 + 0.5
            bex(21) = Gy2 + 0.5 : bey(21) = Gx2 + 0.5
            bex(22) = Gy2 + 0.5 : bey(22) = Gx1 + 0.5
            bex(23) = Gy2 : bey(23) = Gx1
            bex(24) = Gy1 : bey(24) = Gx1
            LineGOB(bex, bey, 19, 24, 10, 0, 20, 0)
            '----------------------------------
            bex(25) = DY1 : bey(25) = DX1 - 0.5
            bex(26) = DY1 : bey(26) = Dx2 + Walensize
            bex(27) = DY1 + 0.5 : bey(27) = Dx2 + 0.5 + Walensize
            bex(28) = DY2 + 0.5 : bey(28) = Dx2 + 0.5 + Walensize
            bex(29) = DY2 + 0.5 : bey(29) = DX1 - 0.5
            LineGOB(bex, bey, 25, 29, 20, 10, 0, 0)
        End If
    End Sub

    ''' <summary>
    ''' Returns without drawing if OpenDRAW reports failure.
    ''' </summary>
    Public Overrides Sub Go開始繪製()
        If Not OpenDRAW() Then Exit Sub


        Me.WindowState = FormWindowState.Minimized
        塑膠提把手提盒(Me)
    End Sub

    ''' <summary>
    ''' The title chooses the bottom style and which bottom radio buttons are shown.
    ''' </summary>
    Private Sub BA008_Frm_手提盒塑膠提把_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Select Case SoftTitle
            Case My.Resources.手提盒塑膠提把插底型
                RadioButton5.Checked = True
                RadioButton5.Visible = True
                RadioButton6.Visible = False
            Case My.Resources.手提盒塑膠提把勾插底型
                RadioButton5.Checked = True
                RadioButton5.Visible = True
                RadioButton6.Visible = False
                CheckBox1.Checked = True
            Case My.Resources.手提盒塑膠提把糊底型
                RadioButton6.Checked = True
                RadioButton5.Visible = False
                RadioButton6.Visible = True
        End Select
        ' A lower function level hides and clears more layer options. Level 0 shows a message and
        ' then End terminates the whole application.
        Select Case SoftFunction
            Case 4
            Case 3
                RadioButton6.Visible = False
                Chk_Buld_A.Visible = False
                Chk_Dimension_A.Visible = False
                Chk_Buld_A.Checked = False
                Chk_Dimension_A.Checked = False
            Case 2
                RadioButton6.Visible = False
                Chk_CutLine_A.Visible = False
                Chk_Buld_A.Visible = False
                Chk_Dimension_A.Visible = False
                Chk_CutLine_A.Checked = False
                Chk_Buld_A.Checked = False
                Chk_Dimension_A.Checked = False
            Case 1
            Case 0
                MsgBox("體驗版到期")
                End
        End Select
        ShowPicture()
    End Sub

    ''' <summary>
    ''' Enables the tongue size boxes only when the same check that makes 塑膠提把手提盒 read them is
    ''' ticked.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        TextBox5.Enabled = CheckBox5.Checked
        TextBox6.Enabled = CheckBox5.Checked
    End Sub

    Private Sub PastLeftCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PastLeftCheck.CheckedChanged
    End Sub

    ''' <summary>
    ''' One handler serves both paste checks and refreshes the preview on every click.
    ''' </summary>
    Private Sub PastLeftCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PastRightCheck.Click, PastLeftCheck.Click
        ShowPicture()
    End Sub


End Class
