' Draws the layout of a box with a separate lid and base into the DRAW application. Go開始繪製 first
' reads the dimension text boxes and divides them by 10, so millimetre input becomes centimetres,
' the unit SetNewPage sets. It picks a board thickness from the radio buttons, then draws one or
' two pieces, each on its own page. 盒底尺寸計算 derives the second piece's size from the first, and
' InitFlag blocks it until Load has sized the shared point arrays. K_Line builds a single open
' curve from point pairs taken from the Ax/Ay, CX/CY and KLineX/KLineY arrays.
Partial Public Class BA016_Frm_天地蓋盒
    Inherits SeltaRia.frmBase

    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' doc1 is the document that SetNewPage(0) creates, and SetNewPage(1) adds a page to that same
    ''' doc1, so the page-0 call must come first.
    ''' </summary>
    Dim lr1, doc1 As Object
    ''' <summary>
    ''' Stays False while Load sets up the controls, so change handlers that fire during setup skip
    ''' the size recalculation.
    ''' </summary>
    Dim InitFlag As Boolean
    ''' <summary>
    ''' Fills coordinate slots from Ax/Ay points, some moved by InsertSize or PaperSize, and passes
    ''' pairs of slot indices with CX/CY or KLineX/KLineY to LineGO1; crv is created first and
    ''' copied into sX after every LineGO1 call.
    ''' </summary>
    Public Sub K_Line(ByVal Sl As Single)
        CX(1) = Ax(1) + InsertSize : CY(1) = Ay(1) : CX(2) = Ax(6) : CY(2) = Ay(6)
        ' sX starts as a zero-length segment at point 1, giving a shape whose curve is replaced by
        ' crv at the end.
        crv = DRAW.ActiveDocument.CreateCurve : sX = DRAW.ActiveLayer.CreateLineSegment(CX(1), CY(1), CX(1), CY(1))
        Call LineGO1(KLineX, KLineY, 1, 2, 1)
        CX(3) = Ax(8) : CY(3) = Ay(8) : CX(4) = Ax(14) : CY(4) = Ay(14)
        Call LineGO1(KLineX, KLineY, 3, 4, 1)
        CX(5) = Ax(18) : CY(5) = Ay(18) : CX(6) = Ax(21) : CY(6) = CY(5)
        Call LineGO1(CX, CY, 5, 6, 1)
        CX(7) = Ax(15) : CY(7) = Ay(15)
        CX(8) = Ax(24) : CY(8) = CY(7)
        CX(9) = Ax(14) : CY(9) = Ay(14)
        CX(10) = Ax(26) : CY(10) = CY(9)
        CX(11) = Ax(26) : CY(11) = Ay(26)
        CX(12) = Ax(31) : CY(12) = CY(11)
        Call LineGO1(KLineX, KLineY, 17, 18, 1)
        Call LineGO1(KLineX, KLineY, 19, 20, 1)
        Call LineGO1(KLineX, KLineY, 5, 6, 1)

        CX(13) = Ax(33) : CY(13) = Ay(33)
        CX(14) = Ax(38) - InsertSize : CY(14) = Ay(38)
        Call LineGO1(KLineX, KLineY, 7, 8, 1)
        '摺邊
        '線4
        CX(15) = Ax(82) + InsertSize : CY(15) = Ay(82)

        '線2
        CX(16) = Ax(77) : CY(16) = Ay(77)
        '線8
        CX(17) = Ax(75) : CY(17) = Ay(75)
        '線1 右面摺
        CX(18) = Ax(70) : CY(18) = Ay(70)

        '線3 左面摺
        CX(19) = Ax(70) : CY(19) = Ay(70)

        '線8  左面摺
        CX(20) = Ax(57) : CY(20) = Ay(57)

        '線 7
        CX(21) = Ax(57) : CY(21) = Ay(57)

        '線5
        CX(22) = Ax(52) : CY(22) = Ay(52)

        Call LineGO1(KLineX, KLineY, 11, 12, 1)

        '線2
        CX(23) = Ax(50) : CY(23) = Ay(50)

        '線6
        CX(24) = Ax(45) - InsertSize : CY(24) = Ay(45)
        Call LineGO1(KLineX, KLineY, 9, 10, 1)

        '摺邊壓線 Stter Line
        CX(25) = Ax(68) : CY(25) = Ay(68)
        CX(26) = Ax(59) : CY(26) = Ay(59)
        CX(27) = Ax(65) : CY(27) = Ay(65)
        CX(28) = Ax(62) : CY(28) = Ay(62)
        Call LineGO1(CX, CY, 27, 28, 1)


        Call LineGO1(KLineX, KLineY, 13, 14, 1)
        Call LineGO1(KLineX, KLineY, 15, 16, 1)  '搭接上緣

        Call LineGO1(KLineX, KLineY, 23, 24, 1)   '裁切線
        Call LineGO1(KLineX, KLineY, 21, 22, 1)
        ' Both ends move left by the board thickness, e.g. 0.15 cm when RadioButtonA2A is chosen.
        CX(29) = Ax(86) - PaperSize : CY(29) = Ay(86)
        CX(30) = Ax(83) - PaperSize : CY(30) = Ay(83)
        Call LineGO1(CX, CY, 29, 30, 1)
        CX(31) = Ax(7) : CY(31) = Ay(7)
        CX(32) = Ax(76) : CY(32) = Ay(76)  '左上緣

        '前面 Low
        KLineX(23) = Ax(7) : KLineY(23) = Ay(7) - PaperSize
        ' The two ends shift vertically in opposite directions by PaperSize, e.g. with 0.25 the
        ' start drops 0.25 cm and the end rises 0.25 cm.
        KLineX(24) = Ax(76) : KLineY(24) = Ay(76) + PaperSize
        Call LineGO1(KLineX, KLineY, 23, 24, 1)

        '後面 Low
        CX(33) = Ax(14) : CY(33) = Ay(14) - PaperSize
        CX(34) = Ax(70) : CY(34) = Ay(70) + PaperSize
        Call LineGO1(CX, CY, 33, 34, 1)

        '放 in 線 front
        CX(35) = Ax(26) : CY(35) = Ay(26) - PaperSize
        CX(36) = Ax(57) : CY(36) = Ay(57) + PaperSize
        Call LineGO1(CX, CY, 35, 36, 1)
        '放 in 線 Back
        CX(37) = Ax(32) : CY(37) = Ay(32) - PaperSize
        CX(38) = Ax(51) : CY(38) = Ay(51) + PaperSize
        Call LineGO1(CX, CY, 37, 38, 1)
        'Sider 扣掉
        CX(39) = Ax(40) + PaperSize : CY(39) = Ay(40)
        CX(40) = Ax(43) + PaperSize : CY(40) = Ay(43)

        Call LineGO1(CX, CY, 39, 40, 1)


        ' The copy comes after all segments are drawn, and the fill is removed so the outline
        ' stays unfilled.
        sX.Curve.CopyAssign(crv) : sX.Fill.ApplyNoFill
        sX.Name = "Dstr_Boxk_Line"
    End Sub
    ''' <summary>
    ''' Shows the 地盒1 preview when CheckBox6 is ticked and 天盒1 otherwise.
    ''' </summary>
    Public Overrides Sub ShowPicture()
        With PictureBox1
            If (CheckBox6.Checked) = True Then
                .Image = My.Resources.地盒1
            Else
                .Image = My.Resources.天盒1
            End If
        End With
    End Sub

    Public Overrides Sub Go開始繪製()
        ' Dividing by 10 converts mm to cm, e.g. 50 becomes 5.
        SL = Val(Tex_PaperDepthA.Text) / 10 : SW = Val(TextBox5.Text) / 10 : SH = Val(TextBox6.Text) / 10
        ' These checks use the raw mm values and run before DRAW is opened, so bad input never
        ' creates a document.
        If Val(TextBox1.Text) < 18 Or Val(TextBox2.Text) < 18 Or Val(TextBox3.Text) < 10 Then
            MsgBox("寬度 跟 深度不能小於18mm, 高度不能小於10mm", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        If OpenDRAW() = False Then Exit Sub
        Me.WindowState = FormWindowState.Minimized
        ' Thickness in cm is 0.1, 0.15 or 0.25, or a custom value; if no option is checked,
        ' PaperSize keeps whatever value it already had.
        If RadioButtonA1A.Checked = True Then
            PaperSize = 0.1
            PaperSizeA = 0
        ElseIf RadioButtonA2A.Checked = True Then
            PaperSize = 0.15
            PaperSizeA = 0.15
        ElseIf RadioButtonA3A.Checked = True Then
            PaperSize = 0.25
            PaperSizeA = 0.25
        ElseIf RadioButtonA4A.Checked = True Then
            PaperSize = Val(Tex_PaperDepthA.Text) / 10
            PaperSizeA = PaperSize
        End If
        ' For the folded-edge variant with TextBox7 over 5 mm, IstCarSize is 2.5 times the
        ' thickness, e.g. 0.15 gives 0.375; otherwise it is TextBox7 in cm.
        If CheckBox6.Checked = True And Val(TextBox7.Text) > 5 Then
            IstCarSize = PaperSize * 2.5
        Else
            IstCarSize = Val(TextBox7.Text) / 10
        End If

        ' The first piece takes TextBox1 to TextBox3 and opens the new document.
        If CheckBox5.Checked = True Then
            Call SetNewPage(0)
            HeavenEarthBox(Val(TextBox1.Text) / 10, Val(TextBox2.Text) / 10, Val(TextBox3.Text) / 10)
        End If
        ' The second piece uses TextBox5, TextBox8 and TextBox6; it appends a page if the first
        ' piece was drawn and otherwise creates the document itself.
        If CheckBox7.Checked = True Then
            If CheckBox5.Checked = True Then
                Call SetNewPage(1)
            Else
                Call SetNewPage(0)
            End If
            If (CheckBox6.Checked) = True Then
                HeavenEarthHEMBox(Val(TextBox5.Text) / 10, Val(TextBox8.Text) / 10, Val(TextBox6.Text) / 10, Val(TextBox7.Text) / 10)
            Else
                HeavenEarthBox(Val(TextBox5.Text) / 10, Val(TextBox8.Text) / 10, Val(TextBox6.Text) / 10)

            End If
        End If


        Call EndDraw()
        ' After drawing, the size-mat layer is activated and locked, and Chk_Buld_A then moves the
        ' active layer to the drawing layer.
        With DRAW.ActivePage
            .Layers(My.Resources.尺寸台紙).Activate()
            .Layers(My.Resources.尺寸台紙).Editable = False
        End With
        If Chk_Buld_A.Checked = True Then
            DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()
        End If

        全螢幕預覽()
    End Sub
    ''' <summary>
    ''' Recalculates only after Load has finished.
    ''' </summary>
    Public Overrides Sub SetPaperSizeChend()
        If InitFlag = True Then
            盒底尺寸計算()
        End If
    End Sub
    ''' <summary>
    ''' Same guard as SetPaperSizeChend.
    ''' </summary>
    Public Overrides Sub PaperSizeChend()
        If InitFlag = True Then
            盒底尺寸計算()
        End If
    End Sub

    Private Sub BA016_Frm_天地蓋盒_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitFlag = False
        ' Index ranges are Ax/Ay 0 to 91, CX/CY 0 to 48 and KLineX/KLineY 0 to 28; K_Line writes
        ' up to Ax(86), CX(40) and KLineX(24), and any index past these bounds throws.
        ReDim Ax(91), Ay(91), CX(48), CY(48), KLineX(28), KLineY(28)
        Me.Text = SoftTitle
        ' The standard variant unchecks and hides CheckBox6, so the folded-edge branches in Go開始繪製
        ' are never taken for it.
        Select Case SoftTitle
            Case My.Resources.天地蓋盒標準型
                CheckBox6.Checked = False
                CheckBox6.Visible = False
                TextBox7.Visible = False
                Label10.Visible = False
                Label11.Visible = False
            Case My.Resources.天地蓋盒摺邊型
                CheckBox6.Checked = True
                CheckBox6.Visible = True
                TextBox7.Visible = True
                Label10.Visible = True
                Label11.Visible = True
        End Select
        ShowPicture()
        ' The flag is set before the explicit call, so the calculation runs once on the final
        ' control state.
        InitFlag = True
        盒底尺寸計算()

    End Sub

    ''' <summary>
    ''' With 0, creates a centimetre document whose first page gets four named layers; with 1,
    ''' appends one page to doc1.
    ''' </summary>
    Public Sub SetNewPage(ByVal RL As Integer)
        Select Case RL
            Case 0
                DRAW.Unit = cdrCentimeter
                doc1 = DRAW.CreateDocument
                doc1.Unit = cdrCentimeter
                lr1 = doc1.Pages(1).CreateLayer(My.Resources.製稿圖層)
                lr1 = doc1.Pages(1).CreateLayer(My.Resources.尺寸台紙)
                lr1 = doc1.Pages(1).CreateLayer(My.Resources.裁切線)
                lr1 = doc1.Pages(1).CreateLayer(My.Resources.尺寸標示)
            Case 1
                doc1.AddPages(1)
        End Select
    End Sub

    ''' <summary>
    ''' TextBox7 can be edited only while the folded-edge option is ticked.
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        ShowPicture()
        TextBox7.Enabled = CheckBox6.Checked
    End Sub

    Private Sub GroupBox5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox5.Enter

    End Sub

    ''' <summary>
    ''' One handler serves all three outer-size boxes.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged, TextBox2.TextChanged, TextBox3.TextChanged
        盒底尺寸計算()
    End Sub
    ''' <summary>
    ''' Runs only when CheckBox8 is ticked; width and depth shrink and height grows by an allowance
    ''' in mm of 4, 6 or 7, or a custom value, e.g. TextBox1 = 100 with RadioButtonA2A gives
    ''' TextBox5 = 94.
    ''' </summary>
    Public Sub 盒底尺寸計算()
        If CheckBox8.Checked = True Then
            If RadioButtonA1A.Checked = True Then
                Dim PaperSize As Single = 4
                TextBox5.Text = Val(TextBox1.Text) - PaperSize
                TextBox8.Text = Val(TextBox2.Text) - PaperSize
                TextBox6.Text = Val(TextBox3.Text) + PaperSize
            ElseIf RadioButtonA2A.Checked = True Then
                Dim PaperSize As Single = 6
                TextBox5.Text = Val(TextBox1.Text) - PaperSize
                TextBox8.Text = Val(TextBox2.Text) - PaperSize
                TextBox6.Text = Val(TextBox3.Text) + PaperSize
            ElseIf RadioButtonA3A.Checked = True Then
                Dim PaperSize As Single = 7
                TextBox5.Text = Val(TextBox1.Text) - PaperSize
                TextBox8.Text = Val(TextBox2.Text) - PaperSize
                TextBox6.Text = Val(TextBox3.Text) + PaperSize
            Else
                ' The custom allowance uses Tex_PaperDepthA as raw mm, without the division by 10
                ' applied in Go開始繪製.
                Dim PaperSize As Single = Val(Tex_PaperDepthA.Text)
                TextBox5.Text = Val(TextBox1.Text) - PaperSize
                TextBox8.Text = Val(TextBox2.Text) - PaperSize
                TextBox6.Text = Val(TextBox3.Text) + PaperSize
            End If
        End If

    End Sub



    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged

    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged

    End Sub

    ''' <summary>
    ''' Bands by Dep: 15 or more gives 3, from 8 up to 15 gives 2, above 5 and below 8 gives 1.7,
    ''' from 3 to 5 gives 1.5, and otherwise 40% of Dep, e.g. 2 gives 0.8.
    ''' </summary>
    Function 取得裡面摺邊尺寸(ByVal Dep As Single) As Single
        If Dep >= 15 Then
            Return 3
        ElseIf Dep < 15 And Dep >= 8 Then
            Return 2
        ElseIf Dep < 8 And Dep > 5 Then
            Return 1.7
        ElseIf Dep <= 5 And Dep >= 3 Then
            Return 1.5
        Else
            Return Dep / 2 * 0.8
        End If
    End Function

End Class
