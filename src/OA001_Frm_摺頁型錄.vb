''' <summary>
''' Draws flat panel layouts with fold lines in the DRAW document, either evenly divided panels or a
''' wrap style whose panels narrow at set positions. The radio buttons pick both the style and the
''' preview picture. Go開始繪製 checks the panel count for the wrap style, then calls 摺頁型錄 or 包摺型錄. Each
''' drawing routine reads panel width, height and count from TextBox1 to TextBox3, sizes a new page
''' and draws the outline and fold lines. It then adds bleed boxes, cut marks, dimensions and guide
''' lines as the check boxes request. Load hides options according to SoftFunction before the first
''' picture is shown.
''' </summary>
Public Class OA001_Frm_摺頁型錄
    ''' <summary>
    ''' Any state other than RadioButton5 checked shows the second picture, so RadioButton6 is never
    ''' read here.
    ''' </summary>
    Public Overrides Sub ShowPicture()
        With Me.PictureBox1
            If RadioButton5.Checked = True Then
                .Image = My.Resources.N摺
            Else
                .Image = My.Resources.包摺
            End If
        End With
    End Sub

    ''' <summary>
    ''' Both radio buttons are handled, so the picture is refreshed for the button being cleared and
    ''' for the one being set.
    ''' </summary>
    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged, RadioButton6.CheckedChanged
        Call Me.ShowPicture()
    End Sub

    ''' <summary>
    ''' Nothing is drawn when OpenDRAW reports failure; the RadioButton5 style accepts any panel
    ''' count, while the other style must pass three count checks first.
    ''' </summary>
    Public Overrides Sub Go開始繪製()
        If OpenDRAW() = False Then Exit Sub
        If RadioButton5.Checked = True Then
            Me.WindowState = FormWindowState.Minimized
            摺頁型錄()
        ElseIf Val(TextBox3.Text) < 3 Then
            MsgBox("包摺必須三片以上") : Exit Sub
        ElseIf Val(TextBox3.Text) > 12 Then
            MsgBox("超過12片摺起來會有皺摺") : Exit Sub
        ElseIf Val(TextBox3.Text) Mod 3 <> 0 Then
            MsgBox("包摺片數必須3的倍數") : Exit Sub
        Else 'RadioButton6
            Me.WindowState = FormWindowState.Minimized
            包摺型錄()
        End If

        ' Hides the dimension layer after either routine by making it non-editable, non-printable
        ' and invisible.
        If Me.Chk_Dimension_A.Checked = True Then
            With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
                .Activate
                .Editable = False
                .Printable = False
                .Visible = False
            End With
        End If

        ' Leaves the drafting layer active, so later edits land there rather than on a locked
        ' layer.
        With DRAW.ActivePage.Layers(My.Resources.製稿圖層)
            .Activate()
        End With

        全螢幕預覽()
    End Sub

    ''' <summary>
    ''' Options follow SoftFunction: 4 and 1 keep everything, 3 drops bleed and dimensions, 2 also
    ''' drops cut lines, and 0 ends the program; other values change nothing.
    ''' </summary>
    Private Sub O001_Frm_摺頁型錄_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GroupBoxPaperDep.Visible = False
        Select Case SoftFunction
            Case 4
            Case 3
                ' Unchecking matters as well as hiding, because the drawing routines read Checked,
                ' not Visible.
                Chk_Buld_A.Visible = False
                Chk_Dimension_A.Visible = False
                Chk_Buld_A.Checked = False
                Chk_Dimension_A.Checked = False
            Case 2
                Chk_CutLine_A.Visible = False
                Chk_Buld_A.Visible = False
                Chk_Dimension_A.Visible = False
                Chk_CutLine_A.Checked = False
                Chk_Buld_A.Checked = False
                Chk_Dimension_A.Checked = False
            Case 1
            Case 0
                ' End stops the whole process, so ShowPicture is never reached for level 0.
                MsgBox("體驗版到期")
                End
        End Select
        ShowPicture()

    End Sub

    ''' <summary>
    ''' Lays pgs panels of mmax by mmay side by side from x 0, with the top edge at y mmay and the
    ''' bottom edge at y 0.
    ''' </summary>
    Public Sub 摺頁型錄()
        Dim cLx(20), cLy(20), Rightx(20), Bottomy(20) As Single
        Dim Leftx(), Topy() As Single
        ' Text box values are divided by 10 before use as coordinates, so 100 in TextBox1 gives a
        ' panel width of 10.
        Dim mmax As Single = Val(TextBox1.Text) / 10
        Dim mmay As Single = Val(TextBox2.Text) / 10
        Dim pgs As Single = Val(TextBox3.Text)
        Dim i As Short
        Dim h, Movex, Movey, x As Single
        Dim k, y, aMovey As Integer
        Dim crv1 As Object
        Dim myRadius As Single
        '----計算紙張大小L*H
        myRadius = mmax * pgs
        h = mmay
        Movex = 0
        Movey = h

        mainModule.SetNewPage()
        '設定頁面大小
        SeltaRia1.doc1.MasterPage.SetSize(myRadius, h)

        '---------------標上尺寸
        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate()
        ' The label goes on the 尺寸台紙 layer, which stays active for the outline and fold lines
        ' until it is locked further down.
        UsersName(0.3, 0.3, SeltaRia1.SL * 10 & " X " & SeltaRia1.SW * 10 & " X " & SeltaRia1.SH * 10 & "mm")

        ' Rightx(0) is the left edge at 0 and Rightx(1) the right edge; because Movey equals h,
        ' Bottomy(0) is the top at h and Bottomy(1) the bottom at 0.
        Rightx(0) = 0 - Movex
        Bottomy(0) = 0 + Movey
        Bottomy(1) = Bottomy(0) - mmay
        Rightx(1) = Rightx(0) + mmax * pgs

        ' A zero-length segment is created only to get a shape on the active layer; CopyAssign
        ' later replaces its geometry with the finished outline.
        crv1 = DRAW.ActiveLayer.CreateLineSegment(Rightx(0), Bottomy(0), Rightx(0), Bottomy(0))
        crv1.Fill.ApplyNoFill()

        '--------------折線
        crv = DRAW.ActiveDocument.CreateCurve
        ' The first subpath runs along the top edge through every panel boundary and then down the
        ' right side, leaving x at the right edge.
        With crv.CreateSubPath(Rightx(0), Bottomy(0))
            x = Rightx(0)
            For i = 1 To pgs
                x = x + mmax
                .AppendLineSegment(x, Bottomy(0))
            Next
            .AppendLineSegment(x, Bottomy(1))
        End With
        ' The bottom edge is walked back from Rightx(1) and closed to the top-left corner, so x
        ' ends at Rightx(0), where the fold-line loop starts.
        With crv.CreateSubPath(x, Bottomy(1))
            x = Rightx(1)
            For i = 1 To pgs
                x = x - mmax
                .AppendLineSegment(x, Bottomy(1))
            Next
            .AppendLineSegment(Rightx(0), Bottomy(0))
        End With

        crv1.Curve.CopyAssign(crv)
        Rightx(9) = Rightx(1) : Bottomy(9) = Bottomy(1)
        Rightx(10) = Rightx(6) : Bottomy(10) = Bottomy(6)

        ' Draws pgs - 1 vertical fold lines at the inner boundaries; with width 10 and 3 panels
        ' they fall at x 10 and 20.
        For i = 1 To pgs - 1
            x = x + mmax
            cLx(0) = x : cLy(0) = Bottomy(0)
            cLx(1) = x : cLy(1) = Bottomy(1)
            LineGO(cLx, cLy, 0, 1, 1)
        Next

        ' Only indices 0 to 4 are filled, as the five corners of a closed rectangle passed to
        ' LineGOB.
        ReDim Leftx(30), Topy(30)

        With DRAW.ActivePage.Layers(My.Resources.尺寸台紙)
            .Editable = False
        End With

        ' Bleed reaches 0.3 beyond the outer sides only: the first box extends left, top and
        ' bottom, middle boxes only top and bottom, and the last box right, top and bottom.
        If Chk_Buld_A.Checked = True Then
            With DRAW
                .ActivePage.Layers(My.Resources.製稿圖層).Activate()
            End With

            Leftx(0) = Rightx(0) - 0.3
            Topy(0) = Bottomy(0) + 0.3
            ' -0.3 + mmax + 0.3 = mmax, so the first box ends on the first fold; Topy(2) works out
            ' to -0.3, just below the bottom edge.
            Leftx(1) = Leftx(0) + mmax + 0.3
            Topy(1) = Topy(0)
            Leftx(2) = Leftx(1)
            Topy(2) = Topy(0) - mmay - 0.6
            Leftx(3) = Leftx(0)
            Topy(3) = Topy(2)
            Leftx(4) = Leftx(0)
            Topy(4) = Topy(0)
            LineGOB(Leftx, Topy, 0, 4, 10, 10, 0, 0)
            ' k and y step for each middle box, so the first middle box gets 15 and 15; k wraps to
            ' 0 after passing 100, which adds an extra 5 to y, and y resets to 10 after passing
            ' 100.
            x = Rightx(0) : y = 10 : aMovey = 10 : k = 10
            For i = 1 To pgs - 2
                x = x + mmax
                Leftx(0) = x : Topy(0) = Bottomy(0) + 0.3
                Leftx(1) = Leftx(0) + mmax : Topy(1) = Topy(0)
                Leftx(2) = Leftx(1) : Topy(2) = Topy(0) - mmay - 0.6
                Leftx(3) = Leftx(0) : Topy(3) = Topy(2)
                Leftx(4) = Leftx(0) : Topy(4) = Topy(0)
                k = k + 5 : If k > 100 Then k = 0
                If k = 0 Then y = y + 5
                y = y + 5 : If y > 100 Then y = 10

                LineGOB(Leftx, Topy, 0, 4, k, y, 0, 0)
            Next

            ' The last box starts at the last fold, mmax * (pgs - 1); with one panel, the first
            ' and last boxes both cover it and no middle box is drawn.
            Leftx(0) = Rightx(0) + mmax * (pgs - 1) : Topy(0) = Bottomy(0) + 0.3
            Leftx(1) = Leftx(0) + mmax + 0.3 : Topy(1) = Topy(0)
            Leftx(2) = Leftx(1) : Topy(2) = Topy(0) - mmay - 0.6
            Leftx(3) = Leftx(0) : Topy(3) = Topy(2)
            Leftx(4) = Leftx(0) : Topy(4) = Topy(0)
            LineGOB(Leftx, Topy, 0, 4, 10, 10, 0, 0)
        End If

        If Chk_CutLine_A.Checked = True Then

            DRAW.ActivePage.Layers(My.Resources.裁切線).Activate()

            x = Rightx(0)
            ' crv is recreated so the curve copied into sX at the end does not contain the fold
            ' outline built earlier.
            crv = DRAW.ActiveDocument.CreateCurve
            sX = DRAW.ActiveLayer.CreateLineSegment(x, Bottomy(0), x, Bottomy(0))

            DrawLineArta1(x, Bottomy(0), 3)
            DrawLineArta1(x, Bottomy(0) - mmay - 0.3, 0)
            ' After the pair at x 0, a mark pair goes at each boundary to the right: one on the
            ' top edge and one 0.3 below the bottom edge.
            For i = 1 To pgs
                x = x + mmax
                DrawLineArta1(x, Bottomy(0), 3)
                DrawLineArta1(x, Bottomy(0) - mmay - 0.3, 0)
            Next

            DrawLineArta1(Rightx(0), Bottomy(0), 1)
            DrawLineArta1(Rightx(0), Bottomy(0) - mmay, 1)

            DrawLineArta1(Rightx(0) + mmax * pgs, Bottomy(0), 2)
            DrawLineArta1(Rightx(0) + mmax * pgs, Bottomy(0) - mmay - 0.3, 2)

            sX.Curve.CopyAssign(crv)

            sX.Fill.ApplyNoFill()
            SetOutLineColor(0, sX)
            sX.Name = "Dstr_Box_Cut_Line"
            With DRAW.ActivePage.Layers(My.Resources.裁切線)
                .Editable = False
            End With
        End If
        '--------------尺寸標示
        If Chk_Dimension_A.Checked = True Then
            ' Width dimensions sit at half the page height plus 2, and the height dimension at
            ' half the page width plus 2.
            Dim myH As Single = h / 2, myW As Single = myRadius / 2
            DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate()
            SizelineW1(Rightx(0), Bottomy(0), Rightx(0) + mmax, myH + 2, 0)
            x = Rightx(0)
            For i = 1 To pgs - 1
                x = x + mmax
                SizelineW1(x, Bottomy(0), x + mmax, myH + 2, 0)
            Next
            SizelineH1(Bottomy(0), Rightx(0), Bottomy(0) - mmay, myW + 2, 0, 0)
            ' The dimension layer is hidden, locked and set non-printable as soon as it is drawn.
            With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
                .Editable = False
                .Printable = False
                .Visible = False
            End With
        End If
        '--------------導線
        If Chk_GuideLine_A.Checked = True Then
            ' Argument 1 goes with x positions and 0 with y positions: vertical guides at the left
            ' bleed, the left edge, each boundary and 0.3 past the right edge, then horizontal
            ' guides at top bleed, top, bottom and bottom bleed.
            GuideLine(Rightx(0) - 0.3, 1)
            GuideLine(Rightx(0), 1)
            x = Rightx(0)
            For i = 0 To pgs - 1
                x = x + mmax
                GuideLine(x, 1)
            Next
            GuideLine(x + 0.3, 1)
            GuideLine(Bottomy(0) + 0.3, 0)
            GuideLine(Bottomy(0), 0)
            GuideLine(Bottomy(0) - mmay, 0)
            GuideLine(Bottomy(0) - mmay - 0.3, 0)
        End If
    End Sub

    ''' <summary>
    ''' Draws the wrap style, where panels 1, 6, 7 and 12 are 0.2 narrower than mmax and the rest
    ''' are full width.
    ''' </summary>
    Public Sub 包摺型錄()
        Dim cLx(20), cLy(20), Rightx(20), Bottomy(20) As Single
        Dim Leftx(), Topy() As Single
        Dim mmax As Single = Val(TextBox1.Text) / 10
        Dim mmay As Single = Val(TextBox2.Text) / 10
        Dim pgs As Single = Val(TextBox3.Text)
        Dim i As Short
        Dim h, Movex, Movey, x, blend, sizeBlend As Single
        Dim k, y, aMovey As Integer
        Dim crv1 As Object
        Dim myRadius As Single
        '----計算紙張大小L*H 0.2 0.4 0.6 0.8  (6() 12個
        Select Case pgs
            Case 3
                sizeBlend = 0.2
            Case 6
                sizeBlend = 0.4
            Case 9
                sizeBlend = 0.6
            Case 12
                sizeBlend = 0.8
        End Select

        ' Width 10 with 6 panels gives 9.8, 10, 10, 10, 10, 9.8, so the page is 60 - 0.4 = 59.6.
        myRadius = mmax * pgs - sizeBlend
        h = mmay
        Movex = 0
        Movey = h

        SetNewPage()

        '設定頁面大小
        SeltaRia1.doc1.MasterPage.SetSize(myRadius, h)

        '---------------標上尺寸
        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate()
        UsersName(0.3, 0.3, SeltaRia1.SL * 10 & " X " & SeltaRia1.SW * 10 & " X " & SeltaRia1.SH * 10 & "mm")

        Rightx(0) = 0 - Movex
        Bottomy(0) = 0 + Movey
        Bottomy(1) = Bottomy(0) - mmay
        Rightx(1) = Rightx(0) + mmax * pgs

        crv1 = DRAW.ActiveLayer.CreateLineSegment(Rightx(0), Bottomy(0), Rightx(0), Bottomy(0))
        crv1.Fill.ApplyNoFill()
        '--------------折線
        crv = DRAW.ActiveDocument.CreateCurve
        With crv.CreateSubPath(Rightx(0), Bottomy(0))
            x = Rightx(0)
            For i = 1 To pgs
                Select Case i
                    Case 1, 6, 7, 12
                        blend = 0.2
                    Case Else
                        blend = 0
                End Select
                x = x + (mmax - blend)

                .AppendLineSegment(x, Bottomy(0))
            Next

            .AppendLineSegment(x, Bottomy(1))
        End With

        ' Subtracts the widths in the same i order; because the total is unchanged, x ends exactly
        ' at Rightx(0) before the path closes to the top-left corner.
        With crv.CreateSubPath(x, Bottomy(1))
            For i = 1 To pgs
                Select Case i
                    Case 1, 6, 7, 12
                        blend = 0.2
                    Case Else
                        blend = 0
                End Select
                x = x - (mmax - blend)
                .AppendLineSegment(x, Bottomy(1))
            Next
            .AppendLineSegment(Rightx(0), Bottomy(0))
        End With
        ' After the copy, the outline gets no fill and outline color 0.
        crv1.Curve.CopyAssign(crv)
        crv1.Fill.ApplyNoFill()
        SetOutLineColor(0, crv1)

        Rightx(9) = Rightx(1) : Bottomy(9) = Bottomy(1)
        Rightx(10) = Rightx(6) : Bottomy(10) = Bottomy(6)

        ' x starts at 0 after the return walk, so with width 10 the folds land at 9.8, 19.8, 29.8
        ' and so on.
        For i = 1 To pgs - 1
            Select Case i
                Case 1, 6, 7, 12
                    blend = 0.2
                Case Else
                    blend = 0
            End Select

            x = x + (mmax - blend)
            cLx(0) = x : cLy(0) = Bottomy(0)
            cLx(1) = x : cLy(1) = Bottomy(1)
            LineGO(cLx, cLy, 0, 1, 1)
        Next

        With DRAW.ActivePage.Layers(My.Resources.尺寸台紙)
            .Editable = False
        End With

        ReDim Leftx(30), Topy(30)

        If Chk_Buld_A.Checked = True Then
            With DRAW
                .ActivePage.Layers(My.Resources.製稿圖層).Activate()
            End With
            ' The first bleed box runs from -0.3 to mmax - 0.2, the end of narrowed panel 1.
            Leftx(0) = Rightx(0) - 0.3
            Topy(0) = Bottomy(0) + 0.3
            Leftx(1) = Leftx(0) + (mmax - 0.2) + 0.3
            Topy(1) = Topy(0)
            Leftx(2) = Leftx(1)
            Topy(2) = Topy(0) - mmay - 0.6
            Leftx(3) = Leftx(0)
            Topy(3) = Topy(2)
            Leftx(4) = Leftx(0)
            Topy(4) = Topy(0)
            LineGOB(Leftx, Topy, 0, 4, 10, 10, 0, 0)
            ' x starts at -0.2 and blend is still 0 from the last fold pass (i = 2, 5, 8 or 11),
            ' so the first step lands on mmax - 0.2.
            x = Rightx(0) - 0.2 : y = 10 : aMovey = 10 : k = 10

            For i = 1 To pgs - 2
                x = x + (mmax - blend)
                ' Middle box i covers panel i + 1, so cases 5 and 6 narrow panels 6 and 7; this
                ' blend sets the width of this box and the step to the next one.
                Select Case i
                    Case 5, 6
                        blend = 0.2
                    Case Else
                        blend = 0
                End Select
                Leftx(0) = x : Topy(0) = Bottomy(0) + 0.3
                Leftx(1) = Leftx(0) + (mmax - blend) : Topy(1) = Topy(0)
                Leftx(2) = Leftx(1) : Topy(2) = Topy(0) - mmay - 0.6
                Leftx(3) = Leftx(0) : Topy(3) = Topy(2)
                Leftx(4) = Leftx(0) : Topy(4) = Topy(0)
                k = k + 5 : If k > 100 Then k = 0
                If k = 0 Then y = y + 5
                y = y + 5 : If y > 100 Then y = 10

                LineGOB(Leftx, Topy, 0, 4, k, y, 0, 0)
            Next

            ' The last panel is narrowed only when it is panel 6 or 12.
            Select Case Val(TextBox3.Text)
                Case 6, 12
                    blend = 0.2
                Case Else
                    blend = 0
            End Select
            ' Panel pgs - 1 is full width for 3, 6, 9 and 12 panels, so adding mmax to its start
            ' reaches the last panel's left edge.
            Leftx(0) = x + mmax : Topy(0) = Bottomy(0) + 0.3
            Leftx(1) = Leftx(0) + (mmax - blend) + 0.3 : Topy(1) = Topy(0)
            Leftx(2) = Leftx(1) : Topy(2) = Topy(0) - mmay - 0.6
            Leftx(3) = Leftx(0) : Topy(3) = Topy(2)
            Leftx(4) = Leftx(0) : Topy(4) = Topy(0)
            LineGOB(Leftx, Topy, 0, 4, 10, 10, 0, 0)
        End If


        ' Top marks use DrawLineArt mode 0 and the lower marks mode 3, placed at the same narrowed
        ' boundaries as the outline.
        If Chk_CutLine_A.Checked = True Then
            With DRAW
                DRAW.ActivePage.Layers(My.Resources.裁切線).Activate()
            End With
            x = Rightx(0)
            crv = DRAW.ActiveDocument.CreateCurve
            sX = DRAW.ActiveLayer.CreateLineSegment(x, Bottomy(2), x, Bottomy(0))

            DrawLineArt(x, Bottomy(0), 0)
            DrawLineArt(x, Bottomy(0) - mmay - 0.3, 3)
            For i = 1 To pgs
                Select Case i
                    Case 1, 6, 7, 12
                        blend = 0.2
                    Case Else
                        blend = 0
                End Select
                x = x + (mmax - blend)
                DrawLineArt(x, Bottomy(0), 0)
                DrawLineArt(x, Bottomy(0) - mmay - 0.3, 3)
            Next

            DrawLineArt(Rightx(0), Bottomy(0), 1)
            DrawLineArt(Rightx(0), Bottomy(0) - mmay, 1)
            DrawLineArt(x, Bottomy(0), 2)
            DrawLineArt(x, Bottomy(0) - mmay - 0.3, 2)
            sX.Curve.CopyAssign(crv)

            sX.Fill.ApplyNoFill()
            SetOutLineColor(0, sX)
            sX.Name = "Dstr_Box_Cut_Line"
            With DRAW.ActivePage.Layers(My.Resources.裁切線)
                .Editable = False
            End With
        End If


        '--------------尺寸標示
        If Chk_Dimension_A.Checked = True Then
            With DRAW
                DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate()
            End With
            ' Dimensions use a fixed offset of 2; this first one spans the narrowed panel 1.
            SizelineW1(Rightx(0), Bottomy(0), Rightx(0) + (mmax - 0.2), 2, 0)

            x = Rightx(0)
            ' Middle dimensions step by the narrowed widths, but each one spans a full mmax.
            For i = 1 To pgs - 2
                Select Case i
                    Case 1, 6, 7, 12
                        blend = 0.2
                    Case Else
                        blend = 0
                End Select
                x = x + (mmax - blend)

                SizelineW1(x, Bottomy(0), x + mmax, 2, 0)
            Next

            Select Case Val(TextBox3.Text)
                Case 6, 12
                    blend = 0.2
                Case Else
                    blend = 0
            End Select
            x = x + mmax
            SizelineW1(x, Bottomy(0), x + (mmax - blend), 2, 0)

            SizelineH1(Bottomy(0), Rightx(0), Bottomy(0) - mmay, 2, 0, 0)

            With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
                .Editable = False
                .Printable = False
                .Visible = False
            End With
        End If
        '--------------導線
        If Chk_GuideLine_A.Checked = True Then
            GuideLine(Rightx(0) - 0.3, 1)
            GuideLine(Rightx(0), 1)

            x = Rightx(0)
            For i = 1 To pgs
                Select Case i
                    Case 1, 6, 7, 12
                        blend = 0.2
                    Case Else
                        blend = 0
                End Select
                x = x + (mmax - blend)
                GuideLine(x, 1)
            Next
            GuideLine(x + 0.3, 1)
            GuideLine(Bottomy(0) + 0.3, 0)
            GuideLine(Bottomy(0), 0)
            GuideLine(Bottomy(0) - mmay, 0)
            GuideLine(Bottomy(0) - mmay - 0.3, 0)

        End If

        ' Go開始繪製 activates the drafting layer again and runs its own preview after this one.
        If Chk_Buld_A.Checked = True Then
            With DRAW.ActivePage.Layers(My.Resources.製稿圖層)
                .Activate()
            End With

        End If

        全螢幕預覽()
    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub
End Class
