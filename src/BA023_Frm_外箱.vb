''' <summary>
''' Lays out and draws the flat die-line of a corrugated box on the DRAW document from the length,
''' width and height and the flute thickness entered on the form. Go開始繪製 runs A1外箱繪製, which first
''' fills the shared class-level state: the sizes, the flap heights H1..H8, the origin MoveX/MoveY
''' and the corner arrays AX/AY. It then draws the outline and the creases, and, as the check boxes
''' ask, guide lines, cut marks and dimensions. Those later routines only read the shared state, so
''' they match the input only after A1外箱繪製 has run. The radio button preset on load (A1, A5, or A1
''' on top with A5 below) decides the flap heights and which extra levels get marks.
''' </summary>
Public Class BA023_Frm_外箱

    ''' <summary>
    ''' AX/AY hold the body corners. Entries 0 to 4 run left to right along the top fold over panels
    ''' SL, SW, SL, SW, and 5 to 9 run back right to left along the bottom fold, so AX(9) equals
    ''' AX(0) and AY(9) is AY(0) minus SH.
    ''' </summary>
    Dim AX!() = New Single(50) {}, AY!() = New Single(50) {}, Ply!
    ''' <summary>
    ''' SX is the shape being built. KLineX/kLineY hold the crease endpoints that K線 sets in entries
    ''' 1 to 24.
    ''' </summary>
    Dim SX As Object, KLineX!() = New Single(40) {}, kLineY!() = New Single(40) {}
    Dim D7!, D13!, TunkoW!, TunkoH!, PaperDep!, InsertSize!
    ''' <summary>
    ''' MoveX/MoveY is corner AX(0),AY(0). It is placed so the glue tab edge, the H2 flap top and
    ''' the H5 flap bottom each sit 1 from the page edge.
    ''' </summary>
    Dim SideSize! = 1.5, MoveX!, MoveY!
    ''' <summary>
    ''' Page size set in A1外箱繪製 and reused by 標示尺寸 to place the dimension lines.
    ''' </summary>
    Dim wid_size!, heig_size!
    ''' <summary>
    ''' H1..H4 are the top flaps from left to right and H5..H8 the bottom flaps from right to left,
    ''' so H8 lies under H1 on the first SL panel.
    ''' </summary>
    Dim H1!, H2!, H3!, H4!, H5!, H6!, H7!, H8!          '延長平尾

    Public Sub 裁切線() '客戶指定此線不含轉角
        ' Dep moves the left-side marks out to the glue tab's outer edge, InsertSize left of
        ' AX(0).
        Dim Dep! = InsertSize
        DRAW.ActivePage.Layers(My.Resources.裁切線).Activate()
        crv = DRAW.ActiveDocument.CreateCurve
        ' A zero-length shape whose curve is replaced by crv at the end.
        SX = DRAW.ActiveLayer.CreateLineSegment(AX(1 + 0), AY(1) + SH, AX(1), AY(1) + SH)
        ' Top marks sit 0.5 above the H2 flap top at each fold x. The last argument is 3 along the
        ' top, 2 on the right, 0 along the bottom and 1 on the left.
        DrawLineArta1(AX(0), AY(0) + H2 + 0.5, 3) '將線Hold 3CM*2
        DrawLineArta1(AX(1), AY(0) + H2 + 0.5, 3)
        DrawLineArta1(AX(2), AY(0) + H2 + 0.5, 3)
        DrawLineArta1(AX(3), AY(0) + H2 + 0.5, 3)
        DrawLineArta1(AX(4), AY(0) + H2 + 0.5, 3)
        ' The H1 level already covers every flap in A1. A5 needs H2 and H5 too, which differ from
        ' H1 when SL differs from SW. In the A1/A5 case only H5 (SL/2) differs.
        If RadioA1.Checked = True Then
        ElseIf RadioA5.Checked = True Then
            DrawLineArta1(AX(4), AY(4) + H2, 2)
            DrawLineArta1(AX(4), AY(5) - H5, 2)
        Else
            DrawLineArta1(AX(4), AY(5) - H5, 2)
        End If
        DrawLineArta1(AX(4), AY(4) + H1, 2)
        DrawLineArta1(AX(4), AY(4), 2)
        DrawLineArta1(AX(5), AY(5), 2)
        DrawLineArta1(AX(5), AY(5) - H1, 2)           '延長H1/H5
        DrawLineArta1(AX(5), AY(5) - (H5 + 0.5), 0)   '將線Hold 5 CM*2
        DrawLineArta1(AX(6), AY(5) - (H5 + 0.5), 0)
        DrawLineArta1(AX(7), AY(5) - (H5 + 0.5), 0)
        DrawLineArta1(AX(8), AY(5) - (H5 + 0.5), 0)
        DrawLineArta1(AX(9), AY(5) - (H5 + 0.5), 0)

        If RadioA1.Checked = True Then
        ElseIf RadioA5.Checked = True Then
            DrawLineArta1(AX(0) - Dep, AY(0) + H2, 1)
            DrawLineArta1(AX(9) - Dep, AY(9) - H5, 1)
        Else
            DrawLineArta1(AX(9) - Dep, AY(9) - H5, 1)
        End If
        DrawLineArta1(AX(0) - Dep, AY(0) + H1, 1)
        DrawLineArta1(AX(0) - Dep, AY(0), 1)
        DrawLineArta1(AX(9) - Dep, AY(9), 1)
        DrawLineArta1(AX(9) - Dep, AY(9) - H1, 1)           '延長H1/H5

        SX.Curve.CopyAssign(crv)
        SX.Fill.ApplyNoFill()
        ' The layer is left non-editable once the marks are in it.
        DRAW.ActivePage.Layers(My.Resources.裁切線).Editable = False
    End Sub

    ''' <summary>
    ''' Returns quietly when OpenDRAW gives False. An exception shows in a message box, and the
    ''' cursor reset and the preview are then skipped.
    ''' </summary>
    Public Overrides Sub Go開始繪製()
        Try
            If OpenDRAW() = False Then Exit Sub
            Me.WindowState = FormWindowState.Minimized
            A1外箱繪製()
            Me.Cursor = Cursors.Default
            SeltaRia1.全螢幕預覽()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub A1外箱繪製()
        ' Entered sizes are divided by 10, so 300 becomes 30. The offsets used below (0.5, 1, 2)
        ' are in these scaled units.
        SL = Val(txtSL.Text) / 10
        SW = Val(TxtSW.Text) / 10
        SH = Val(txtSH.Text) / 10
        Ply = 0.1 '層數
        ' PaperDep follows the A/B/AB flute labels set on load, or is a custom value divided by
        ' 10. It insets every flap and crease at both ends.
        If RadioButtonA1A.Checked = True Then
            PaperDep = 0.5
        ElseIf RadioButtonA2A.Checked = True Then
            PaperDep = 0.3
        ElseIf RadioButtonA3A.Checked = True Then
            PaperDep = 0.8
        Else
            PaperDep = Val(Tex_PaperDepthA.Text) / 10
        End If  'radiobutton

        InsertSize = 取得糊邊尺寸(SH)

        '開始畫箱子
        '耳朵尺寸
        Dim ABx!() = New Single(10) {}, ABy!() = New Single(10) {}
        Dim Dep! = 0.8
        ' Example with SL=30, SW=20, PaperDep=0.5: A1 gives every flap 10. A5 gives H1, H3, H6, H8
        ' = 9.75 and H2, H4, H5, H7 = 14.75. The A1/A5 case keeps 10 except H5 and H7 = 15.
        If RadioA1.Checked = True Then
            H1 = SW / 2 : H2 = SW / 2 : H3 = SW / 2 : H4 = SW / 2
            H5 = SW / 2 : H6 = SW / 2 : H7 = SW / 2 : H8 = SW / 2
        ElseIf RadioA5.Checked = True Then
            H1 = (SW - PaperDep) / 2 : H2 = (SL - PaperDep) / 2 : H3 = H1 : H4 = H2
            H5 = H2 : H6 = H1 : H7 = H2 : H8 = H1
        Else
            H1 = SW / 2 : H2 = SW / 2 : H3 = SW / 2 : H4 = SW / 2
            H5 = SL / 2 : H6 = SW / 2 : H7 = SL / 2 : H8 = SW / 2
        End If
        ' The width holds four panels, the glue tab and a margin of 1 on each side. With SH=25 and
        ' A1 flaps of 10, the height is 25+10+10+2 = 47.
        wid_size = SL * 2 + SW * 2 + InsertSize + 2
        heig_size = SH + (H2 + H5) + 2

        ' With SH=25 and H2=H5=10, AY(0) is 36. Top flaps then reach 46 and bottom flaps reach 1,
        ' leaving 1 to each edge of the 47-high page.
        If RadioA1.Checked = True Then
            MoveY = 1 + SH + H2    '落紙按鈕的Y軸高
        ElseIf RadioA5.Checked = True Then
            MoveY = 1 + SH + H2    '落紙按鈕的Y軸高
        Else
            MoveY = 1 + SH + H5 '落紙按鈕的Y軸高
        End If
        MoveX = 1 + InsertSize     '落紙按鈕的X軸寬    
        SetNewPage()

        Doc1.MasterPage.SetSize(wid_size, heig_size)
        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate()

        ' The right edge from 4 to 5 is drawn directly. The left edge is left to PastSide.
        AX(0) = MoveX : AY(0) = MoveY
        AX(1) = AX(0) + SL : AY(1) = AY(0)
        AX(2) = AX(1) + SW : AY(2) = AY(0)
        AX(3) = AX(2) + SL : AY(3) = AY(0)
        AX(4) = AX(3) + SW : AY(4) = AY(0)
        AX(5) = AX(4) : AY(5) = AY(4) - SH
        AX(6) = AX(5) - SW : AY(6) = AY(5)
        AX(7) = AX(6) - SL : AY(7) = AY(6)
        AX(8) = AX(7) - SW : AY(8) = AY(7)
        AX(9) = AX(8) - SL : AY(9) = AY(8)
        crv = DRAW.ActiveDocument.CreateCurve
        ' Each flap starts at its panel's left corner. The bottom ones use UpDn 1 so they hang
        ' below the body.
        SX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))
        外箱耳朵(AX(0), AY(0), SL, H1, PaperDep, 0)
        外箱耳朵(AX(1), AY(1), SW, H2, PaperDep, 0)
        外箱耳朵(AX(2), AY(2), SL, H3, PaperDep, 0)
        外箱耳朵(AX(3), AY(3), SW, H4, PaperDep, 0)
        LineGO1(AX, AY, 4, 5, 0)
        外箱耳朵(AX(6), AY(6), SW, H5, PaperDep, 1)
        外箱耳朵(AX(7), AY(7), SL, H6, PaperDep, 1)
        外箱耳朵(AX(8), AY(8), SW, H7, PaperDep, 1)
        外箱耳朵(AX(9), AY(9), SL, H8, PaperDep, 1)

        ' The glue tab runs along the left of the first panel, SH high and InsertSize wide.
        PastSide(AX(0), AY(0), SH, InsertSize, "L")

        ' The curve built since CreateCurve becomes the outline shape with outline color 0.
        ' Creases get color 1.
        SX.Curve.CopyAssign(crv)
        SX.Fill.ApplyNoFill()
        SX.Selected = True
        Call SetOutLineColor(0, SX)

        '畫K線
        crv = DRAW.ActiveDocument.CreateCurve
        SX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))
        SX.Delete()
        K線()

        ' Each optional layer reads the AX/AY and H values set above.
        If Chk_GuideLine_A.Checked Then
            '導線
            導線()
        End If

        If Chk_CutLine_A.Checked Then
            裁切線()
        End If

        If Chk_Dimension_A.Checked Then
            標示尺寸()
        End If

    End Sub

    ''' <summary>
    ''' Horizontal creases run along both folds, one per panel, inset by PaperDep at each end to
    ''' line up with the flap slots. For SL=30 and PaperDep=0.5 the first runs from AX(0)+0.5 to
    ''' AX(0)+29.5.
    ''' </summary>
    Public Sub K線() '含客戶標準定位線
        crv = DRAW.ActiveDocument.CreateCurve
        SX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))
        KLineX(1) = AX(0) + PaperDep
        kLineY(1) = AY(0)
        KLineX(2) = KLineX(1) + (SL - PaperDep * 2)
        kLineY(2) = kLineY(1)
        LineGO1(KLineX, kLineY, 1, 2, 1)

        KLineX(3) = AX(1) + PaperDep
        kLineY(3) = AY(1)
        KLineX(4) = KLineX(3) + (SW - PaperDep * 2)
        kLineY(4) = kLineY(3)
        LineGO1(KLineX, kLineY, 3, 4, 1)

        KLineX(5) = AX(2) + PaperDep
        kLineY(5) = AY(2)
        KLineX(6) = KLineX(5) + (SL - PaperDep * 2)
        kLineY(6) = kLineY(5)
        LineGO1(KLineX, kLineY, 5, 6, 1)

        KLineX(7) = AX(3) + PaperDep
        kLineY(7) = AY(3)
        KLineX(8) = KLineX(7) + (SW - PaperDep * 2)
        kLineY(8) = kLineY(7)
        LineGO1(KLineX, kLineY, 7, 8, 1)

        ' Bottom creases take the panels from AX(6) leftwards: SW, SL, SW, SL.
        KLineX(9) = AX(6) + PaperDep
        kLineY(9) = AY(6)
        KLineX(10) = KLineX(9) + (SW - PaperDep * 2)
        kLineY(10) = kLineY(9)
        LineGO1(KLineX, kLineY, 9, 10, 1)

        KLineX(11) = AX(7) + PaperDep
        kLineY(11) = AY(7)
        KLineX(12) = KLineX(11) + (SL - PaperDep * 2)
        kLineY(12) = kLineY(11)
        LineGO1(KLineX, kLineY, 11, 12, 1)

        KLineX(13) = AX(8) + PaperDep
        kLineY(13) = AY(8)
        KLineX(14) = KLineX(13) + (SW - PaperDep * 2)
        kLineY(14) = kLineY(13)
        LineGO1(KLineX, kLineY, 13, 14, 1)

        KLineX(15) = AX(9) + PaperDep
        kLineY(15) = AY(9)
        KLineX(16) = KLineX(15) + (SL - PaperDep * 2)
        kLineY(16) = kLineY(15)
        LineGO1(KLineX, kLineY, 15, 16, 1)

        '----數字定位點
        KLineX(17) = AX(0) : kLineY(17) = AY(0)
        ' Vertical creases, SH long, sit at AX(0) to AX(3). The right edge at AX(4) is drawn as
        ' outline instead.
        KLineX(18) = KLineX(17) : kLineY(18) = kLineY(17) - SH
        LineGO1(KLineX, kLineY, 17, 18, 1)

        KLineX(19) = AX(1) : kLineY(19) = AY(1)
        KLineX(20) = KLineX(19) : kLineY(20) = kLineY(19) - SH
        LineGO1(KLineX, kLineY, 19, 20, 1)

        KLineX(21) = AX(2) : kLineY(21) = AY(2)
        KLineX(22) = KLineX(21) : kLineY(22) = kLineY(21) - SH
        LineGO1(KLineX, kLineY, 21, 22, 1)

        KLineX(23) = AX(3) : kLineY(23) = AY(3)
        KLineX(24) = KLineX(23) : kLineY(24) = kLineY(23) - SH
        LineGO1(KLineX, kLineY, 23, 24, 1)

        SX.Curve.CopyAssign(crv)
        SX.Fill.ApplyNoFill()
        ' The crease shape gets a fixed name.
        SX.Name = "Dstr_Boxk_Line"
        SX.Selected = True
        Call SetOutLineColor(1, SX)

    End Sub

    Sub 製稿圖層()
        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()
        Dim OX!() = New Single(80) {}, OY!() = New Single(80) {}
        OX(1) = AX(37) - 0.5 : OY(1) = AY(37) + 0.5
        OX(2) = AX(42) : OY(2) = AY(42) + 0.5
        OX(3) = AX(27) : OY(3) = AY(27) - 0.5
        OX(4) = AX(32) - 0.5 : OY(4) = AY(32) - 0.5
        OX(5) = AX(37) - 0.5 : OY(5) = AY(37)
        LineGOB(OX, OY, 1, 5, 0, 10, 0, 0) '第一條線

        OX(6) = AX(0) : OY(6) = AY(0)
        OX(7) = AX(6) : OY(7) = AY(6)
        OX(8) = AX(20) : OY(8) = AY(20)
        OX(9) = AX(26) : OY(9) = AY(26)
        LineGOB(OX, OY, 6, 9, 10, 10, 0, 0)

        OX(10) = AX(7) : OY(10) = AY(7) + 0.5
        OX(11) = AX(12) + 0.5 : OY(11) = AY(12) + 0.5
        OX(12) = AX(13) + 0.5 : OY(12) = AY(13) - 0.5
        OX(13) = AX(19) : OY(13) = AY(19) - 0.5
        LineGOB(OX, OY, 10, 13, 0, 10, 0, 0)

        OX(14) = AX(0) : OY(14) = AY(0)
        OX(15) = AX(0) : OY(15) = AY(0) + 0.5
        OX(16) = AX(3) : OY(16) = AY(3) + 0.5
        OX(17) = AX(6) : OY(17) = AY(6) + 0.5
        OX(18) = AX(6) : OY(18) = AY(6)
        LineGOB(OX, OY, 14, 18, 10, 0, 10, 0) '第4條線

        OX(19) = AX(26) : OY(19) = AY(26)
        OX(20) = AX(20) : OY(20) = AY(20)
        OX(21) = AX(20) : OY(21) = AY(20) - 0.5
        OX(22) = AX(23) : OY(22) = AY(23) - 0.5
        OX(23) = AX(26) : OY(23) = AY(26) - 0.5
        LineGOB(OX, OY, 19, 23, 10, 0, 10, 0) '第5條線

    End Sub

    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Sub 導線()
        ' Vertical guides take argument 1: one at the glue tab edge and one at each fold x.
        GuideLine(AX(0) - InsertSize, 1)
        GuideLine(AX(0), 1) : GuideLine(AX(1), 1) : GuideLine(AX(2), 1) : GuideLine(AX(3), 1) : GuideLine(AX(4), 1)

        ' Extra horizontal levels follow the same rule as in 裁切線.
        If RadioA1.Checked = True Then
        ElseIf RadioA5.Checked = True Then
            GuideLine(AY(0) + H2, 0) : GuideLine(AY(9) - H5, 0)
        Else
            GuideLine(AY(9) - H5, 0)
        End If

        GuideLine(AY(0) + H1, 0) : GuideLine(AY(0), 0) : GuideLine(AY(9), 0)
        ' H8 equals H1 in all three cases, so this mirrors the top H1 guide.
        GuideLine(AY(9) - H8, 0)
    End Sub

    ''' <summary>
    ''' The title, picture and preset layout all come from SoftTitle. If no layout radio ends up
    ''' checked, every If chain in the drawing takes its Else branch, the A1/A5 layout.
    ''' </summary>
    Private Sub 外箱frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = SoftTitle
        Chk_Buld_A.Visible = False
        Select Case SoftTitle
            Case My.Resources.外箱A1型
                PictureBox1.Image = My.Resources.PIC_外箱A1平面圖
                RadioA1.Checked = True
            Case My.Resources.外箱A5型
                PictureBox1.Image = My.Resources.PIC_外箱A5平面圖
                RadioA5.Checked = True
            Case My.Resources.外箱上A1下A5型
                PictureBox1.Image = My.Resources.PIC_外箱A1A5平面圖
                RadioA1A5.Checked = True
        End Select
        ' These labels give the meaning of the PaperDep choices 0.5, 0.3 and 0.8.
        RadioButtonA1A.Text = "A楞" : RadioButtonA2A.Text = "B楞" : RadioButtonA3A.Text = "AB楞"
    End Sub

    Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label23.Click

    End Sub

    ''' <summary>
    ''' Draws one flap edge from X to X+W. For W=30, PaperDep=0.5 and H=10 upward the points are X,
    ''' X+0.5, up 10, X+29.5, down 10, and X+30. Adjacent flaps are therefore separated by a slot
    ''' 2·PaperDep wide.
    ''' </summary>
    Sub 外箱耳朵(ByVal X!, ByVal Y!, ByVal W!, ByVal H!, ByVal PaperDep!, ByVal UpDn%)
        Dim DrawX!() = New Single(5) {}, DrawY!() = New Single(5) {}
        ' TrimW is negative when W is less than twice PaperDep, and the flap's far edge then runs
        ' leftwards.
        Dim TrimW! = W - PaperDep * 2
        DrawX(0) = X : DrawY(0) = Y
        Select Case UpDn
            Case 0
                DrawX(1) = DrawX(0) + PaperDep : DrawY(1) = DrawY(0)
                DrawX(2) = DrawX(1) : DrawY(2) = DrawY(1) + H
                DrawX(3) = DrawX(2) + TrimW : DrawY(3) = DrawY(2)
                DrawX(4) = DrawX(3) : DrawY(4) = DrawY(3) - H
                DrawX(5) = DrawX(4) + PaperDep : DrawY(5) = DrawY(4)
            Case Else
                DrawX(1) = DrawX(0) + PaperDep : DrawY(1) = DrawY(0)
                DrawX(2) = DrawX(1) : DrawY(2) = DrawY(1) - H
                DrawX(3) = DrawX(2) + TrimW : DrawY(3) = DrawY(2)
                DrawX(4) = DrawX(3) : DrawY(4) = DrawY(3) + H
                DrawX(5) = DrawX(4) + PaperDep : DrawY(5) = DrawY(4)
        End Select
        LineGO1(DrawX, DrawY, 0, 5, 0)

    End Sub

    Sub 標示尺寸()
        ' Dimension lines are offset from the page half sizes so they fall outside the box.
        Dim Y_half! = heig_size / 2, X_half! = wid_size / 2
        If Chk_Dimension_A.Checked = True Then '標尺寸 
            DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate()
            ' The four panel widths are measured along the top fold.
            SizelineW1(AX(0), AY(0), AX(1), Y_half + 1, 0)
            SizelineW1(AX(1), AY(1), AX(2), Y_half + 1, 0)
            SizelineW1(AX(2), AY(2), AX(3), Y_half + 1, 0)
            SizelineW1(AX(3), AY(3), AX(4), Y_half + 1, 0)

            ' The left column sits InsertSize+2 beyond the half width and shows the body height,
            ' the H1 flap and the H8 flap.
            SizelineH1(AY(0), AX(0), AY(9), -(X_half + InsertSize + 2), 0, 0)
            SizelineH1(AY(0) + H1, AX(0), AY(0), -(X_half + InsertSize + 2), 0, 0)
            SizelineH1(AY(9) - H8, AX(9), AY(9), -(X_half + InsertSize + 2), 0, 0)

            ' Right-side H2/H5 dimensions appear only in A5. The A1/A5 case has no branch here, so
            ' its H5 is not dimensioned.
            If RadioA1.Checked = True Then
            ElseIf RadioA5.Checked = True Then
                SizelineH1(AY(4), AX(4), AY(4) + H2, X_half + 2, 0, 0)
                SizelineH1(AY(5), AX(5), AY(5) - H5, X_half + 2, 0, 0)
            End If
            ' The dimension layer ends up hidden, non-printable and locked, so the dimensions
            ' neither show nor print unless it is switched back on.
            With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
                .Editable = False              '圖層檔案不可編輯檔案
                .Printable = False
                .Visible = False
            End With
        End If
    End Sub

End Class
