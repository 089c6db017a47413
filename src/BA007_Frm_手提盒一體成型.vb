''' <summary>
''' Builds the die-line layout for a one-piece carry-handle box in the drawing application from a
''' length, width and height entered in millimetres, in one of three bottom variants chosen at load
''' from SoftTitle. 一體成型手提盒 checks the input, sizes the page and places four side panels in a row
''' with the height running across them. It collects the cut outline into one shared curve through
''' LineGO1 and the shape helpers; k線 then builds the score-line curve from the same point tables,
''' and the two curves are grouped. The cut-mark, bleed, dimension and guide passes read the
''' panel-corner fields the main routine leaves behind, so they must run after it. ShowPicture only
''' swaps the preview image.
''' </summary>
Public Class BA007_Frm_手提盒一體成型
    Dim lr1
    ''' <summary>
    ''' Point tables for the cut outline. Ax takes the length-axis values (the AY1/fy1 family) and
    ''' Ay takes the height-axis values (the AX1/fx1 family), and each pair is passed to the drawing
    ''' calls as x, y.
    ''' </summary>
    Dim Ax(70) As Single
    Dim Ay(70) As Single
    ''' <summary>
    ''' Working points for the score lines; k線 refills them from Ax/Ay and the panel corners on
    ''' every run.
    ''' </summary>
    Dim CX(30) As Single
    Dim CY(30) As Single
    ''' <summary>
    ''' Paper thickness in cm, set from the A radio buttons. It shortens score lines and offsets
    ''' slots and tabs. If none of those buttons is checked it keeps its previous value.
    ''' </summary>
    Dim A_Size As Single
    ''' <summary>
    ''' Panel corners. A, B, C and D are the four side panels from left to right. On each letter the
    ''' 1 and 2 fields are the start and end along both axes, and the f fields bound the band of
    ''' SW/2 above panel A.
    ''' </summary>
    Dim AY1 As Single
    Dim AX1 As Single
    Dim DY1 As Single
    Dim AY2 As Single
    Dim by2 As Single
    Dim DY2 As Single
    Dim AX2 As Single
    Dim fx2 As Single
    ''' <summary>
    ''' Glue allowance from 取得糊邊尺寸(SH). It widens the page and, when the glue tab is on the left,
    ''' shifts the whole layout right by the same amount.
    ''' </summary>
    Dim InsertSize As Single
    Dim fy2 As Single
    Dim fx1 As Single
    Dim CX1 As Single
    Dim CY1 As Single
    ''' <summary>
    ''' Slots 1-4 hold the glue tab and slots 10-35 hold the bleed outlines drawn in 製稿圖層.
    ''' </summary>
    Dim hex(40) As Single
    Dim hey(40) As Single
    Dim wid_size As Single
    Dim heig_size As Single
    Dim bx1 As Single
    Dim by1 As Single
    Dim bx2 As Single
    Dim fy1 As Single
    ''' <summary>
    ''' Ear width, SW/2 + 0.4*SW, which is 0.9*SW; for SW = 8 cm it is 7.2.
    ''' </summary>
    Dim earsize As Single
    Dim cx2 As Single
    Dim cy2 As Single
    Dim DX1 As Single
    Dim dx2 As Single
    ''' <summary>
    ''' Score-line end points copied out of Kline_X/Kline_Y right after each helper call: slots 1-2
    ''' after the first handBoxupr, 4-7 after 提把舌扣 and 8-11 after Sdicdown. k線 strokes them in those
    ''' pairs.
    ''' </summary>
    Dim KLineX(20) As Single
    Dim KLineY(20) As Single

    ''' <summary>
    ''' TextBox5/6 are editable only while this box is checked, but 一體成型手提盒 reads both values
    ''' whatever the box's state.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        With CheckBox5
            TextBox5.Enabled = .Checked
            TextBox6.Enabled = .Checked


        End With
    End Sub


    ''' <summary>
    ''' The insert-bottom variants show only RadioButton5, the hook variant also ticks CheckBox1,
    ''' and the glued bottom shows only RadioButton6. SoftFunction 3 then hides and clears bleed and
    ''' dimensions, 2 also clears cut marks, both hide the glued bottom, and 0 shows a message and
    ''' ends the program.
    ''' </summary>
    Private Sub BA005_Frm_手提盒一體成型_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TitlePictureBox.Image = StarUp_frm.TitlePicture.Image
        Me.Text = SoftTitle
        Select Case SoftTitle

            Case My.Resources.手提盒一體成型插底型
                RadioButton5.Checked = True
                RadioButton5.Visible = True
                RadioButton6.Visible = False


            Case My.Resources.手提盒一體成型勾插底型
                RadioButton5.Checked = True
                RadioButton5.Visible = True
                RadioButton6.Visible = False
                CheckBox1.Checked = True
            Case My.Resources.手提盒一體成型糊底型
                RadioButton6.Checked = True

                RadioButton5.Visible = False
                RadioButton6.Visible = True

        End Select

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
        ' Must come after the control setup above, because ShowPicture reads those controls.
        ShowPicture()
    End Sub

    ''' <summary>
    ''' ShowPicture tests only PastLeftCheck, so any state other than left-checked shows a
    ''' right-glue image.
    ''' </summary>
    Private Sub PastLeftCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PastLeftCheck.CheckedChanged, PastRightCheck.CheckedChanged
        ShowPicture()
    End Sub
    ''' <summary>
    ''' Nothing is drawn when OpenDRAW returns False. Any exception from the drawing calls ends in a
    ''' message box rather than propagating, and Corelshell is cleared only after a run that
    ''' completes.
    ''' </summary>
    Public Overrides Sub Go開始繪製()
        Try
            If OpenDRAW() = False Then Exit Sub

            Me.WindowState = FormWindowState.Minimized
            Call 一體成型手提盒()

            Corelshell = Nothing

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Chooses one of six images from three settings: the glue side, insert versus glued bottom
    ''' (RadioButton5) and, for insert bottoms only, the hook form (CheckBox1).
    ''' </summary>
    Public Overrides Sub ShowPicture()
        With PictureBox1
            If PastLeftCheck.Checked Then
                If RadioButton5.Checked Then
                    If CheckBox1.Checked Then
                        .Image = My.Resources.pic_一體成型手提盒勾插底左糊
                    Else

                        .Image = My.Resources.pic_依體成型手提盒型一左糊插抵1
                    End If
                Else

                    .Image = My.Resources.pic_依體成型手提盒型一左糊糊底1
                End If
            Else
                If RadioButton5.Checked Then
                    If CheckBox1.Checked Then
                        .Image = My.Resources.pic_一體成型手提盒勾插底右糊
                    Else
                        .Image = My.Resources.pic_依體成型手提盒型一右糊插底1
                    End If
                Else
                    .Image = My.Resources.pic_依體成型手提盒型一右糊糊底1

                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' The text boxes hold millimetres, and each size is divided by 10 so the geometry runs in cm;
    ''' UsersName multiplies back by 10 for the label. Both checks return before SetNewPage, so
    ''' rejected input leaves the document untouched.
    ''' </summary>
    Sub 一體成型手提盒()
        If Val(TextBox2.Text) < 60 Then
            MsgBox("寬度過小,手指無法穿過提把的孔")
            Exit Sub


        End If


        ' Length under 200 mm is rejected.
        If Val(TextBox1.Text) < 200 Then
            MsgBox(" 手提盒長度不可小於20cm ..")
            Exit Sub
        End If

        Call SetNewPage()

        Dim lens As Single
        Dim x1, y1, x2, y2, X3, Y3, x4, y4, X5, y5, X6, y6, x7, y7 As Single
        Dim Object_A
        Dim lrx, lry, sx1, sy, lrx1, lry1 As Single
        Dim lyx, lyy, lyy1 As Single


        ' Handle measurements, converted from mm to cm like the box sizes.
        Dim T_X As Single = Val(TextBox5.Text) / 10
        Dim E_X As Single = Val(TextBox6.Text) / 10

        Dim OBJ1(30)
        If RadioButtonA1A.Checked = True Then
            A_Size = 0.1
        ElseIf RadioButtonA2A.Checked = True Then
            A_Size = 0.2
        ElseIf RadioButtonA3A.Checked = True Then
            A_Size = 0.3
        ElseIf RadioButtonA4A.Checked = True Then
            A_Size = Val(Tex_PaperDepthA.Text) / 10

        End If
        ' T_Size, twice the thickness, becomes the width of each 插孔 slot.
        Dim T_Size As Single = A_Size * 2

        SH = Val(TextBox3.Text) / 10
        SW = Val(TextBox2.Text) / 10
        SL = Val(TextBox1.Text) / 10
        InsertSize = 取得糊邊尺寸(SH)
        earsize = SW / 2 + SW * 0.4
        ' lyy is the reach of the glue tab: 1.5 for 3 ≤ SW < 11, 1 below 2 and 2 otherwise. With
        ' the 60 mm minimum only 1.5 or 2 can occur.
        If SW >= 3 And SW < 11 Then
            lyy = 1.5
        ElseIf SW < 2 Then

            lyy = 1
        Else
            lyy = 2
        End If



        ' The width is four panels plus the glue allowance plus 2. The height also adds SW/3
        ' truncated to two decimals and doubled. Example: SL=20, SW=8, SH=10 gives Int(266.67)/100
        ' = 2.66 and a page of 58+InsertSize by 25.62+InsertSize.
        wid_size = (SL + SW) * 2 + InsertSize + 2
        heig_size = SW + SH + (InsertSize + 0.3) + Int(SW / 3 * 100) / 100 * 2 + 2
        ' Sets the origin. AY1 = -lyx is 1 with the glue on the right and 1+InsertSize with it on
        ' the left, which leaves room for the tab before panel A. AX1 = -lyy1 works out to 1 +
        ' 2*trunc(SW/3) + (InsertSize-0.3)/2.
        If PastRightCheck.Checked Then
            lyx = -1
        Else
            lyx = -1 - InsertSize
        End If
        lyy1 = -Int(SW / 3 * 100) / 100 * 2 - (InsertSize - 0.3) / 2 - 1
        doc1.MasterPage.SetSize(wid_size, heig_size)

        Call UsersName(0.3, 0.3, SL * 10 & " X " & SW * 10 & " X " & SH * 10 & "mm")

        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate()
        ' The panels chain along the length: A spans SL from AY1, then B spans SW, C spans SL and
        ' D spans SW. All share the height AX1..AX2 = SH, so the bx, CX and DX starts repeat AX1.
        AX1 = -lyy1
        AY1 = -lyx
        AX2 = AX1 + SH
        AY2 = AY1 + SL
        bx1 = AX1
        by1 = AY2
        bx2 = bx1 + SH
        by2 = by1 + SW
        CX1 = bx1
        CY1 = by2
        cx2 = CX1 + SH
        cy2 = CY1 + SL
        DX1 = CX1
        DY1 = cy2
        dx2 = DX1 + SH
        DY2 = DY1 + SW
        fx1 = AX1 + SH
        fy1 = AY1
        fx2 = fx1 + SW / 2
        fy2 = fy1 + SL

        sx1 = cx2
        sy = CY1
        lrx = cx2 + SW / 2
        lry = CY1 + SL

        X3 = bx2
        y3 = by1 + SW / 2 - 0.25
        X5 = X3 + SW / 2 + lens
        y5 = y3 + 0.5

        ' The outline points run at each panel boundary. Points 1-2, 23-24, 30-31 and 44-45 are
        ' vertical edges from the top of the sides (fx1) to the flap top fx1+SW/2. Points 52-53 go
        ' from the end of D down to AX1, and 54-57 are the boundaries at the bottom of the sides.
        Ax(1) = fy1
        Ay(1) = fx1
        Ax(2) = Ax(1)
        Ay(2) = Ay(1) + SW / 2

        Ax(10) = Ax(1) + SL / 2 - 5
        Ay(10) = Ay(1) + SW - 0.2
        Ax(11) = Ax(10)
        Ay(11) = Ay(10) + 1
        Ax(12) = Ax(11) + 1
        Ay(12) = Ay(11) + 1


        Ax(13) = Ax(12) + 10 - 2
        Ay(13) = Ay(12)
        Ax(14) = Ax(13) + 1
        Ay(14) = Ay(13) - 1
        Ax(15) = Ax(14)
        Ay(15) = Ay(10)
        Ax(23) = Ax(2) + SL
        Ay(23) = Ay(2)

        Ax(24) = Ax(23)
        Ay(24) = Ay(1)
        Ax(30) = Ax(24) + SW
        Ay(30) = Ay(24)
        Ax(31) = Ax(30)
        Ay(31) = Ay(2)
        Ax(44) = Ax(31) + SL
        Ay(44) = Ay(2)
        Ax(45) = Ax(44)
        Ay(45) = Ay(30)
        Ax(52) = Ax(45) + SW
        Ay(52) = Ay(45)
        Ax(53) = Ax(52)
        Ay(53) = Ay(52) - SH
        Ax(54) = Ax(45)
        Ay(54) = Ay(45) - SH
        Ax(55) = Ax(30)
        Ay(55) = Ay(30) - SH
        Ax(56) = Ax(24)
        Ay(56) = Ay(24) - SH
        Ax(57) = Ax(1)
        Ay(57) = Ay(1) - SH
        Ax(58) = Ax(1)
        Ay(58) = Ay(1)

        ' Ax(59) starts a 10 cm span centred on panel C at height cx2; for SL=20 it starts 5 cm
        ' into C. k線 scores up to it and resumes 10 cm further on.
        Ax(59) = CY1 + (SL - 10) / 2
        Ay(59) = cx2
        Ax(60) = Ax(59) + 0.5
        Ay(60) = Ay(59) + 0.5
        Ax(61) = Ax(59) + 10
        Ay(61) = Ay(60)
        Ax(62) = Ax(59) + SL / 2 + 5

        Ay(62) = Ay(59)


        '開始畫區域線

        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(Ax(1), Ay(1), Ax(1), Ay(1))


        ' Right-glue layouts cut the start of panel A here (57-58) and cut the end of D at 52-53
        ' only for left glue. k線 scores whichever edge is not cut.
        If PastRightCheck.Checked Then
            LineGO1(Ax, Ay, 57, 58, 0)
        End If

        LineGO1(Ax, Ay, 1, 2, 0)

        y1 = fy1
        x2 = fx2
        lens = SW / 2
        ' Flap over panel A, drawn from fx2. The helper's Kline points are copied at once, before
        ' the next helper runs.
        OBJ1(2) = handBoxupr(y1, x2, 1, lens, 0, E_X)


        KLineX(1) = Kline_X(1)
        KLineY(1) = Kline_Y(1)
        KLineX(2) = Kline_X(2)
        KLineY(2) = Kline_Y(2)

        LineGO1(Ax, Ay, 23, 24, 0)
        y2 = by1
        X3 = bx2
        lrx1 = earsize
        lry1 = SW
        ' Ear on panel B's top edge, earsize wide and SW high.
        OBJ1(4) = handBoxEar(y2, X3, lrx1, lry1, A_Size)

        LineGO1(Ax, Ay, 30, 31, 0)
        y1 = sy
        x2 = lrx
        lens = SW / 2
        ' Flap over panel C at lrx = cx2 + SW/2; it differs from the first call only in the fifth
        ' argument.
        OBJ1(6) = handBoxupr(y1, x2, 1, lens, 1, E_X)


        LineGO1(Ax, Ay, 44, 45, 0)
        If PastLeftCheck.Checked Then
            LineGO1(Ax, Ay, 52, 53, 0)
        End If
        y2 = DY1
        X3 = dx2
        lrx1 = earsize
        lry1 = SW
        OBJ1(9) = handBoxEar(y2, X3, lrx1, lry1, A_Size)


        X3 = dx2


        lens = 1.5
        If SW / 2 < 7 Then
            lens = SW / 2 * (1 / 6)
            If lens < 0.5 Then lens = 0.5
        End If
        y3 = DY1 + SW / 2 - 0.25
        X5 = X3 + SW / 2 + lens
        y5 = y3 + 0.5

        ' The glue tab is a four-point outline beyond D's end (right glue) or before A (left
        ' glue), reaching lyy out. It is stepped in 0.5 at both ends, running from edge-0.5 over
        ' SH-1, so with SH=10 it covers 9 cm and stops at AX1+0.5.
        If PastRightCheck.Checked Then
            hex(1) = DY2
            hey(1) = dx2
            hex(2) = DY2 + lyy
            hey(2) = dx2 - 0.5
        Else
            hex(1) = AY1
            hey(1) = AX2
            hex(2) = AY1 - lyy
            hey(2) = AX2 - 0.5
        End If
        hex(3) = hex(2)
        hey(3) = hey(2) - (SH - 1)
        hex(4) = hex(1)
        hey(4) = DX1
        LineGO1(hex, hey, 1, 4, 0)

        '插孔
        lens = 1.5
        ' Slot length is SW/2 + lens, where lens is SW/12 clamped to at least 0.5 when SW < 14,
        ' else 1.5. Example SW=8, A_Size=0.2: lens 0.667, giving a slot 0.4 wide and 4.667 long,
        ' centred on B's width and starting A_Size below bx2.
        If SW / 2 < 7 Then
            lens = SW / 2 * (1 / 6)
            If lens < 0.5 Then lens = 0.5
        End If
        X3 = bx2 - A_Size
        y3 = by1 + SW / 2 - T_Size / 2
        X5 = X3 + SW / 2 + lens
        y5 = y3 + T_Size
        OBJ1(11) = 插孔(y3, X3, y5 - y3, X5 - X3, 1)

        ' The same slot on panel D.
        X3 = dx2 - A_Size
        y3 = DY1 + SW / 2 - T_Size / 2
        X5 = X3 + SW / 2 + lens
        y5 = y3 + T_Size
        OBJ1(12) = 插孔(y3, X3, y5 - y3, X5 - X3, 1)
        '-------------------------提把上 提把舌扣----------------------


        x6 = Ax(30) + SL / 2
        y6 = Ay(30)
        ' Ax(30) is the end of B, so x6 lands in the middle of panel C at the top of the sides; 10
        ' and 2 are fixed arguments.
        OBJ1(13) = 提把舌扣(x6, y6, E_X, T_X, 10, 2, A_Size)


        KLineX(4) = Kline_X(1)
        KLineY(4) = Kline_Y(1)
        KLineX(5) = Kline_X(2)
        KLineY(5) = Kline_Y(2)


        KLineX(6) = Kline_X(3)
        KLineY(6) = Kline_Y(3)
        KLineX(7) = Kline_X(4)
        KLineY(7) = Kline_Y(4)
        '------------------------提把下-----------------
        y7 = AY1
        x7 = AX1

        ' RadioButton5 selects the insert bottom, with CheckBox1 passed as the last argument for
        ' the hook form. Otherwise Sdicdown draws the glued bottom, and its four score points are
        ' kept for k線, which strokes them only when RadioButton6 is checked.
        If RadioButton5.Checked Then
            If CheckBox1.Checked Then

                InsertdowA(y7, x7, 0, SL, SW, SH, A_Size, 1)
            Else

                InsertdowA(y7, x7, 0, SL, SW, SH, A_Size, 0)
            End If
        Else
            OBJ1(14) = Sdicdown(y7, x7, 0, SH, SW, SL, A_Size, Me)

            KLineX(8) = Kline_X(1)
            KLineY(8) = Kline_Y(1)
            KLineX(9) = Kline_X(2)
            KLineY(9) = Kline_Y(2)


            KLineX(10) = Kline_X(3)
            KLineY(10) = Kline_Y(3)
            KLineX(11) = Kline_X(4)
            KLineY(11) = Kline_Y(4)

        End If
        ' The cut outline must be copied and named before k線, because k線 reassigns crv and sX; the
        ' name is how the selection below finds it.
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()

        SetOutLineColor(0, sX)

        sX.Name = "Dstr_BoxTM_Line"


        Call k線()


        ' Groups the cut and score curves by name, then locks the layer so the later passes cannot
        ' alter them.
        DRAW.ActiveDocument.CreateSelection(DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_Boxk_Line"), DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_BoxTM_Line"))
        Object_A = DRAW.ActiveSelection.Group

        With DRAW.ActivePage
            .Layers(My.Resources.尺寸台紙).Activate()
            .Layers(My.Resources.尺寸台紙).Editable = False
        End With

        裁切線()
        製稿圖層()
        標示尺寸()
        導線()
        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()


        全螢幕預覽()
    End Sub
    ''' <summary>
    ''' Score-line curve: the flap edges, the top of panels B and D inset by A_Size, the split fold
    ''' at the bottom of the sides, the three inner panel boundaries, the saved helper points and
    ''' the glue-side edge. It is coloured with index 1 and named for grouping.
    ''' </summary>
    Public Sub k線()
        Dim OBJA(17)
        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(CX(1), CY(1), CX(1), CY(1))

        CX(1) = Ax(2)
        CY(1) = Ay(2)
        CX(2) = Ax(23)
        CY(2) = Ay(23)
        LineGO1(CX, CY, 1, 2, 1)

        CX(3) = Ax(1)
        CY(3) = Ay(1)
        CX(4) = Ax(24)
        CY(4) = Ay(24)
        LineGO1(CX, CY, 3, 4, 1)

        ' Inset A_Size at both ends and dropped A_Size below the top of the sides; for SW=8 and
        ' A_Size=0.2 the line is 7.6 long.
        CX(5) = Ax(24) + A_Size
        CY(5) = Ay(24) - A_Size
        CX(6) = Ax(30) - A_Size
        CY(6) = CY(5)
        LineGO1(CX, CY, 5, 6, 1)


        CX(7) = Ax(31)
        CY(7) = Ay(31)
        CX(8) = Ax(44)
        CY(8) = Ay(44)
        LineGO1(CX, CY, 7, 8, 1)

        CX(9) = Ax(45) + A_Size
        CY(9) = Ay(45) - A_Size
        CX(10) = Ax(52) - A_Size
        CY(10) = CY(9)

        LineGO1(CX, CY, 9, 10, 1)
        CX(19) = Ax(30)
        CY(19) = Ay(30)
        CX(20) = Ax(59)
        CY(20) = Ay(59)
        LineGO1(CX, CY, 19, 20, 1)
        ' Resumes 10 cm past Ax(59) and runs to the start of D at height Ay(45).
        CX(21) = CX(20) + 10
        CY(21) = Ay(45)

        CX(22) = DY1
        CY(22) = CY(21)
        LineGO1(CX, CY, 21, 22, 1)


        ' The bottom fold along AX1 is split per panel with A_Size gaps. For AY1=1, SL=20, SW=8,
        ' A=0.1 the segments are 1.1–20.9, 21.0–28.9, 29.0–49.0 and 49.1–57.0.
        CX(23) = AY1 + A_Size
        CY(23) = AX1
        CX(24) = CX(23) + SL - A_Size * 2
        CY(24) = CY(23)
        LineGO1(CX, CY, 23, 24, 1)

        CX(25) = CX(24) + A_Size
        CY(25) = CY(23)
        CX(26) = CX(25) + SW - A_Size
        CY(26) = CY(23)
        LineGO1(CX, CY, 25, 26, 1)

        CX(27) = CX(26) + A_Size
        CY(27) = CY(23)
        CX(28) = CX(27) + SL
        CY(28) = CY(23)
        LineGO1(CX, CY, 27, 28, 1)
        CX(29) = CX(28) + A_Size
        CY(29) = CY(23)
        CX(30) = CX(29) + SW - A_Size
        CY(30) = CY(23)
        LineGO1(CX, CY, 29, 30, 1)

        ' Vertical folds at the A|B, B|C and C|D boundaries across the full height.
        CX(11) = Ax(24)
        CY(11) = Ay(24)
        CX(12) = Ax(56)
        CY(12) = Ay(56)
        LineGO1(CX, CY, 11, 12, 1)

        CX(13) = Ax(30)
        CY(13) = Ay(30)
        CX(14) = Ax(55)
        CY(14) = Ay(55)
        LineGO1(CX, CY, 13, 14, 1)

        CX(15) = Ax(45)
        CY(15) = Ay(45)
        CX(16) = Ax(54)
        CY(16) = Ay(54)
        LineGO1(CX, CY, 15, 16, 1)


        LineGO1(KLineX, KLineY, 1, 2, 1)

        LineGO1(KLineX, KLineY, 4, 5, 1)


        LineGO1(KLineX, KLineY, 6, 7, 1)
        If RadioButton6.Checked Then
            LineGO1(KLineX, KLineY, 8, 9, 1)
            LineGO1(KLineX, KLineY, 10, 11, 1)
        End If
        ' Scores the glue-side edge: left glue scores the start of A, right glue the end of D.
        If PastLeftCheck.Checked Then
            CX(17) = Ax(1)
            CY(17) = Ay(1)
            CX(18) = Ax(57)
            CY(18) = Ay(57)
            LineGO1(CX, CY, 17, 18, 1)

        Else

            CX(17) = Ax(52)
            CY(17) = Ay(52)
            CX(18) = Ax(53)
            CY(18) = Ay(53)
            LineGO1(CX, CY, 17, 18, 1)

        End If

        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()


        sX.Selected = True

        SetOutLineColor(1, sX)
        sX.Name = "Dstr_Boxk_Line"

    End Sub
    ''' <summary>
    ''' Draws marks only when Chk_CutLine_A is checked. They sit at all five panel boundaries below
    ''' the layout (mode 0) and above the flaps (mode 3), and at AX1, AX2, fx1 and fx2 beside the
    ''' left (1) and right (2) outer edges.
    ''' </summary>
    Public Sub 裁切線()
        If Chk_CutLine_A.Checked Then

            DRAW.ActivePage.Layers(My.Resources.裁切線).Activate()
            crv = DRAW.ActiveDocument.CreateCurve
            sX = DRAW.ActiveLayer.CreateLineSegment(AY1, AX1 - 0.5, AY1, AX1 - 0.5)
            DrawLineArt(AY1, AX1 - 0.5, 0)
            DrawLineArt(AY2, AX1 - 0.5, 0)
            DrawLineArt(by2, AX1 - 0.5, 0)
            DrawLineArt(DY1, AX1 - 0.5, 0)
            DrawLineArt(DY2, AX1 - 0.5, 0)

            DrawLineArt(AY1, fx2 + SW / 2 + InsertSize / 2, 3)
            DrawLineArt(AY2, fx2 + SW / 2 + InsertSize / 2, 3)
            DrawLineArt(by2, fx2 + SW / 2 + InsertSize / 2, 3)
            DrawLineArt(DY1, fx2 + SW / 2 + InsertSize / 2, 3)
            DrawLineArt(DY2, fx2 + SW / 2 + InsertSize / 2, 3)


            DrawLineArt(AY1, AX1, 1)
            DrawLineArt(AY1, AX2, 1)
            DrawLineArt(AY1, fx1, 1)
            DrawLineArt(AY1, fx2, 1)


            DrawLineArt(DY2, AX1, 2)
            DrawLineArt(DY2, AX2, 2)
            DrawLineArt(DY2, fx1, 2)
            DrawLineArt(DY2, fx2, 2)


            sX.Curve.CopyAssign(crv)
            sX.Fill.ApplyNoFill()
        End If
    End Sub
    ''' <summary>
    ''' Bleed outlines on 製稿圖層, each pushed 0.5 beyond the outer cut edges; the two ears get their
    ''' own outline from HandboxLRearOutLine.
    ''' </summary>
    Public Sub 製稿圖層()


        If Chk_Buld_A.Checked Then
            DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()

            hex(10) = AY1 - 0.5

            hey(10) = AX1 - 0.5
            hex(11) = AY1 - 0.5
            hey(11) = AX2
            hex(12) = AY2
            hey(12) = AX2
            hex(13) = AY2
            hey(13) = AX1 - 0.5
            LineGOB(hex, hey, 10, 13, 10, 0, 0, 0)
            hex(14) = by1
            hey(14) = bx1 - 0.5
            hex(15) = by1
            hey(15) = bx2
            hex(16) = by2
            hey(16) = hey(15)
            hex(17) = hex(16)
            hey(17) = hey(14)
            hex(18) = hex(14)
            hey(18) = hey(14)
            LineGOB(hex, hey, 14, 18, 10, 10, 0, 0)

            hex(19) = AY1 - 0.5
            hey(19) = AX2
            hex(20) = fy1 - 0.5
            hey(20) = fx2 + SW / 2 + 1
            hex(21) = fy2 + 0.5
            hey(21) = fx2 + SW / 2 + 1
            hex(22) = fy2 + 0.5
            hey(22) = fx1 + 0.5
            hex(23) = fy2
            hey(23) = fx1

            LineGOB(hex, hey, 19, 23, 10, 10, 0, 0)

            HandboxLRearOutLine(fy2, fx1, earsize, 0)

            hex(24) = cy2
            hey(24) = CX1 - 0.5
            hex(25) = cy2
            hey(25) = cx2
            hex(26) = CY1
            hey(26) = cx2
            hex(27) = CY1
            hey(27) = CX1 - 0.5

            LineGOB(hex, hey, 24, 27, 10, 0, 0, 0)

            ' The SW+SL offsets move the flap outline drawn for panel A over to panel C.
            hex(28) = AY1 + SW + SL - 0.5
            hey(28) = AX2
            hex(29) = fy1 + SW + SL - 0.5
            hey(29) = fx2 + SW / 2 + 0.5
            hex(30) = fy2 + SW + SL + 0.5
            hey(30) = fx2 + SW / 2 + 0.5
            hex(31) = fy2 + SW + SL + 0.5
            hey(31) = fx1

            LineGOB(hex, hey, 28, 31, 10, 10, 0, 0)

            hex(32) = DY1

            hey(32) = DX1 - 0.5
            hex(33) = DY2 + 0.5
            hey(33) = DX1 - 0.5
            hex(34) = DY2 + 0.5
            hey(34) = dx2
            hex(35) = DY1
            hey(35) = dx2

            LineGOB(hex, hey, 32, 35, 10, 10, 0, 0)

            HandboxLRearOutLine(DY1, DX1 + SH, earsize, -1)
        End If

    End Sub
    ''' <summary>
    ''' Measures the four panel widths and then the side height and flap height at the left. The
    ''' layer is afterwards hidden, non-printing and locked, so the measurements stay in the file
    ''' without showing.
    ''' </summary>
    Public Sub 標示尺寸()
        Dim y1, x1, x2, y2, y3, lens As Single
        Dim dimlen As Single = heig_size / 2
        If Chk_Dimension_A.Checked Then
            DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate()

            x1 = AX2
            y1 = AY1
            y2 = AY2
            SizelineW1(y1, x1, y2, dimlen + 1, 0)

            x1 = bx2
            y1 = by1
            y2 = by2
            SizelineW1(y1, x1, y2, dimlen + 1, 0)

            x1 = cx2
            y1 = CY1
            y2 = cy2

            SizelineW1(y1, x1, y2, dimlen + 1, 0)

            x1 = dx2
            y1 = DY1
            y2 = DY2

            SizelineW1(y1, x1, y2, dimlen + 1, 0)

            ' Vertical measures use half the page width as their offset.
            dimlen = wid_size / 2
            y3 = AY1
            x1 = AX1
            x2 = AX2
            SizelineH1(x1, y3, x2, -dimlen + 2, 0, 0)
            y3 = AY1
            x1 = AX2
            x2 = fx2
            SizelineH1(x1, y3, x2, -dimlen + 1, 0, 0)


            With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
                .Editable = False
                .Printable = False
                .Visible = False
            End With
        End If
    End Sub
    ''' <summary>
    ''' Flag 0 takes height-axis values (sides, flap, and 0.5 bleed offsets) and flag 1 takes the
    ''' length-axis panel boundaries with their 0.5 offsets.
    ''' </summary>
    Public Sub 導線()
        Dim y1 As Single
        If Chk_GuideLine_A.Checked Then

            GuideLine(AX1 - y1, 0)
            GuideLine(AX1 - 0.5, 0)
            GuideLine(AX1, 0)
            GuideLine(AX2, 0)
            GuideLine(AX2 + 0.5, 0)
            GuideLine(fx2, 0)
            GuideLine(fx2 + SW / 2, 0)
            GuideLine(fx2 + SW / 2 + 0.5, 0)

            GuideLine(AY1 - 0.5, 1)
            GuideLine(AY1, 1)
            GuideLine(AY2 + 0.5, 1)
            GuideLine(AY2, 1)
            GuideLine(by2 - 0.5, 1)
            GuideLine(by2, 1)
            GuideLine(DY1 + 0.5, 1)
            GuideLine(DY1, 1)
            GuideLine(DY2, 1)
            GuideLine(DY2 + 0.5, 1)
        End If
    End Sub

    Private Sub Label17_Click(sender As Object, e As EventArgs) Handles Label17.Click

    End Sub

    Private Sub Label16_Click(sender As Object, e As EventArgs) Handles Label16.Click

    End Sub

    Private Sub Label8_Click(sender As Object, e As EventArgs) Handles Label8.Click

    End Sub
End Class
