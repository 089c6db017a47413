''' <summary>
''' Draws a folder die-line with an optional folded edge strip between its two panels, by driving
''' the drawing application held in DRAW. Go開始繪製 opens DRAW and, if CheckBox6 is ticked, calls
''' SetNewPage(0) and then HeavenEarthBox. SetNewPage(0) must run first, because it creates doc1 and
''' the four named layers that HeavenEarthBox resizes and draws on. HeavenEarthBox stores every
''' corner point in the BX/CY arrays once, then reuses those points for the outline, creases, bleed,
''' cut marks, dimensions and guides, each gated by its own checkbox. CheckBox8 (folded edge)
''' changes both the geometry and the preview image chosen by ShowPicture.
''' </summary>
Public Class HA002_Frm_卷宗夾摺邊型
    ''' <summary>
    ''' Shows the preview that matches CheckBox8: the folded-edge picture when it is ticked, the
    ''' plain picture otherwise.
    ''' </summary>
    Public Overrides Sub ShowPicture()

        With PictureBox1
            If CheckBox8.Checked = False Then
                .Image = My.Resources.PIC_卷宗夾型二無摺邊
            Else
                .Image = My.Resources.PIC_卷宗夾型二有摺邊
            End If
        End With

    End Sub
    ''' <summary>
    ''' SL, SW and SH arrive in centimetres. A nonzero H hides and locks the 尺寸台紙 layer after
    ''' drawing, and also adds selections of the cut-line and dimension shapes; Go開始繪製 always passes
    ''' 0.
    ''' </summary>
    Sub HeavenEarthBox(ByVal SL As Single, ByVal SW As Single, ByVal SH As Single, ByVal H As Integer)
        Dim RR(30)
        Dim BX(88), CY(88) As Single, FX(40), FY(40) As Single, GX(50), GY(50) As Single
        Dim USW, USH As Single
        Dim BXOF As Single
        USH = Int(SH / 5 * 100) / 100
        Dim SEND, sHG, sG As Single
        If USW > SW / 2 Then '內框高度
            USW = SW / 2 - 0.1
        End If
        ' sHG is the small inset of the lower folds from the spine lines, and sG is both the
        ' radius and the inset of the two rounded bottom corners.
        sHG = 0.1 '土台邊距
        sG = 1.5
        If CheckBox8.Checked = True Then
            ' TextBox4 is in mm, so 15 becomes SEND = 1.5 cm, the width of the strip between the
            ' panels; without the folded edge the strip collapses to 0.
            SEND = Val(TextBox4.Text) / 10    '底部車邊加糊邊
        Else
            SEND = 0
        End If
        ' USH is the depth of the diagonal step at the lower right, for example 1.5 - 0.1 = 1.4;
        ' it is only used when CheckBox8 is ticked.
        USH = SEND - sHG
        Dim SGJ As Single

        If CheckBox8.Checked = False Then
            SGJ = 0
        Else
            ' SGJ is how far each lower bleed block reaches into the strip, capped at 0.5. With
            ' SEND = 1.5 the two blocks leave a 0.5 gap; with SEND = 0.6 each gets 0.3 and they
            ' meet in the middle.
            If SEND >= 1 Then
                SGJ = 0.5
            Else
                SGJ = SEND / 2
            End If
        End If

        BXOF = 取得糊邊尺寸(SH)

        Dim userwid, userhei, l, T, APEMM As Single
        ' The page is 1 cm wider and taller than the die-line on every side. For example, SW = 22,
        ' BXOF = 1 and SEND = 1.5 give (22 + 1 + 1.5) * 2 + 2 = 51.
        wid_size = (SW + BXOF + SEND) * 2 + 2 '實際工作大小
        heig_size = SH + SL + SEND + 2
        Dim tyy, txx As Single
        tyy = heig_size - 1
        ' Because txx = -1 - BXOF and BX(1) = -txx, the left panel starts at x = 1 + BXOF, leaving
        ' exactly the 1 cm margin outside the left glue flap.
        txx = -1 - BXOF
        doc1.MasterPage.SetSize(wid_size, heig_size)
        Dim PW, PL As Single
        PW = 0.3
        PL = 0.3
        ' The label converts the sizes back to mm by multiplying by 10.
        UsersName(PW, PL, CStr(SL * 10) & " X " & CStr(SW * 10) & " X " & CStr(SH * 10) & "mm")

        ' Points run clockwise from the top-left of the first panel: 1–4 along the top, 5–11 down
        ' the right side through the right glue flap, 12–20 along the lower edge with its two
        ' rounded corners, and 21–25 up the left side through the left glue flap.
        BX(1) = -txx
        CY(1) = tyy
        BX(2) = BX(1) + SW
        CY(2) = CY(1)
        If CheckBox8.Checked = False Then
            BX(3) = BX(2)
            CY(3) = CY(2)
        Else
            BX(3) = BX(2) + SEND
            CY(3) = CY(2)
        End If
        BX(4) = BX(3) + SW
        CY(4) = CY(3)
        BX(5) = BX(4)
        CY(5) = CY(4) - SL
        If CheckBox8.Checked = False Then
            BX(6) = BX(5)
            CY(6) = CY(5)
            BX(7) = BX(5)
            CY(7) = CY(5)
        Else
            BX(6) = BX(5)
            CY(6) = CY(5) - USH
            BX(7) = BX(6) + USH
            CY(7) = CY(6)
        End If
        ' The right glue flap is BXOF wide and SH tall, with its outer edge set 0.5 in from the
        ' top and bottom so that the ends are tapered.
        BX(8) = BX(7) + BXOF
        CY(8) = CY(7) - 0.5
        BX(9) = BX(7) + BXOF
        CY(9) = CY(7) - (SH - 0.5)
        BX(10) = BX(7)
        CY(10) = CY(7) - SH
        BX(11) = BX(6)
        CY(11) = CY(6) - SH


        BX(16) = BX(3)
        CY(16) = CY(3) - SL
        BX(15) = BX(3) + sHG
        CY(15) = CY(3) - SL
        If CheckBox8.Checked = False Then
            BX(14) = BX(15)
            CY(14) = CY(15)
        Else
            BX(14) = BX(15)
            CY(14) = CY(15) - USH
        End If

        BX(12) = BX(14) + sG
        CY(12) = CY(14) - SH
        BX(13) = BX(14)
        CY(13) = CY(14) - (SH - sG)
        '.02/03/31 add
        BX(17) = BX(2)
        CY(17) = CY(2) - SL
        BX(18) = BX(17) - sHG
        CY(18) = CY(17)
        BX(19) = BX(18)
        CY(19) = CY(18) - (SH - sG)
        BX(20) = BX(18) - sG
        CY(20) = CY(18) - SH
        '.02/03/31 add
        BX(21) = BX(1)
        CY(21) = CY(1) - (SL + SH)
        BX(22) = BX(21) - BXOF
        CY(22) = CY(21) + 0.5
        BX(24) = BX(1)
        CY(24) = CY(1) - SL
        BX(23) = BX(24) - BXOF
        CY(23) = CY(24) - 0.5
        BX(25) = BX(1)
        CY(25) = CY(1)


        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate()
        '======================================================================
        crv = DRAW.ActiveDocument.CreateCurve
        ' sX starts as a zero-length segment at point 1, and its curve is replaced by crv once all
        ' the path calls are done.
        sX = DRAW.ActiveLayer.CreateLineSegment(BX(1), CY(1), BX(1), CY(1))
        ' The path is split around the two LeftRadianaaa calls, which round the corners at points
        ' 12 and 19 with radius sG.
        Call LineGO1(BX, CY, 1, 12, 0)                         '整張邊
        Call LeftRadianaaa(BX(12), CY(12), sG, 0, 3, 0)
        Call LineGO1(BX, CY, 13, 19, 0)
        Call LeftRadianaaa(BX(19), CY(19), sG, 0, 2, 0)
        Call LineGO1(BX, CY, 20, 25, 0)
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        SetOutLineColor(0, sX)
        sX.Name = "Dstr_BoxTM_Line"

        ' FX/FY collect pairs of existing points, one pair per crease: the two spine verticals,
        ' the left and right glue-flap folds, and the horizontal folds at depth SL and SL + USH.
        ' This shape is drawn with outline colour 1, while the cut outline uses 0.
        FX(1) = BX(2)
        FY(1) = CY(2)
        FX(2) = BX(17)
        FY(2) = CY(17)
        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(FX(1), FY(1), FX(1), FY(1))
        Call LineGO1(FX, FY, 1, 2, 1)
        FX(3) = BX(3)
        FY(3) = CY(3)
        FX(4) = BX(16)
        FY(4) = CY(16)
        Call LineGO1(FX, FY, 3, 4, 1)
        FX(5) = BX(24)
        FY(5) = CY(24)
        FX(6) = BX(21)
        FY(6) = CY(21)
        Call LineGO1(FX, FY, 5, 6, 1)
        FX(7) = BX(6)
        FY(7) = CY(6)
        FX(8) = BX(11)
        FY(8) = CY(11)
        Call LineGO1(FX, FY, 7, 8, 1)
        FX(9) = BX(7)
        FY(9) = CY(7)
        FX(10) = BX(10)
        FY(10) = CY(10)
        Call LineGO1(FX, FY, 9, 10, 1)
        FX(11) = BX(24)
        FY(11) = CY(24)
        FX(12) = BX(18)
        FY(12) = CY(18)
        Call LineGO1(FX, FY, 11, 12, 1)
        FX(13) = BX(15)
        FY(13) = CY(15)
        FX(14) = BX(5)
        FY(14) = CY(5)
        Call LineGO1(FX, FY, 13, 14, 1)
        FX(15) = BX(14)
        FY(15) = CY(14)
        FX(16) = BX(6)
        FY(16) = CY(6)
        Call LineGO1(FX, FY, 15, 16, 1)
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        SetOutLineColor(1, sX)
        sX.Name = "Dstr_Boxk_Line"
        ' Groups the crease shape and the outline shape by the names given just above, so those
        ' names must stay in step with the sX.Name assignments.
        DRAW.ActiveDocument.CreateSelection(DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_Boxk_Line"), DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_BoxTM_Line"))
        s1 = DRAW.ActiveSelection.Group
        Dim sr
        Dim sl2 As Object
        sr = DRAW.ActiveSelectionRange
        sl2 = sr.Group
        If H > 0 Then
            With DRAW.ActivePage.Layers(My.Resources.尺寸台紙)
                .Activate()
                .Editable = False
                .Printable = False
                .Visible = False
            End With
        End If
        If Chk_Buld_A.Checked = True Then
            DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate()
            ' Only the second Activate matters: the bleed is drawn on 製稿圖層.
            DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()
            ' Each bleed polygon pushes its outer edges 0.5 beyond the die-line, and its inner
            ' edges stop at the fold lines.
            GX(1) = BX(1) - 0.5
            GY(1) = CY(1) + 0.5
            GX(2) = BX(2)
            GY(2) = CY(2) + 0.5
            GX(3) = BX(17)
            GY(3) = CY(17)
            GX(4) = BX(24) - 0.5
            GY(4) = CY(24)
            GX(5) = BX(1) - 0.5
            GY(5) = CY(1) + 0.5
            Call LineGOB(GX, GY, 1, 5, 0, 10, 0, 0)
            If CheckBox8.Checked = True Then
                GX(6) = BX(2)
                GY(6) = CY(2) + 0.5
                GX(7) = BX(3)
                GY(7) = CY(3) + 0.5
                GX(8) = BX(16)
                GY(8) = CY(16)
                GX(9) = BX(17)
                GY(9) = CY(17)
                GX(10) = BX(2)
                GY(10) = CY(2) + 0.5
                Call LineGOB(GX, GY, 6, 10, 10, 0, 0, 0)
            End If

            GX(11) = BX(3)
            GY(11) = CY(3) + 0.5
            GX(12) = BX(4) + 0.5
            GY(12) = CY(4) + 0.5
            GX(13) = BX(5) + 0.5
            GY(13) = CY(5)
            GX(14) = BX(16)
            GY(14) = CY(16)
            GX(15) = BX(3)
            GY(15) = CY(3) + 0.5
            Call LineGOB(GX, GY, 11, 15, 0, 10, 0, 0)
            GX(16) = BX(24)
            GY(16) = CY(24)
            GX(17) = BX(17) + SGJ
            GY(17) = CY(17)
            ' This simplifies to BX(17) + SGJ, because BX(20) = BX(17) - sHG - sG, so points 17
            ' and 18 share one vertical edge.
            GX(18) = BX(20) + sG + sHG + SGJ
            GY(18) = CY(20) - 0.5
            GX(19) = BX(21) - 0.5
            GY(19) = CY(21) - 0.5
            GX(20) = BX(24) - 0.5
            GY(20) = CY(24)
            GX(21) = BX(24)
            GY(21) = CY(24)
            Call LineGOB(GX, GY, 16, 21, 10, 0, 10, 0)
            ' This simplifies to BX(3) - SGJ, because BX(12) = BX(3) + sHG + sG; it mirrors the
            ' left block across the strip.
            GX(22) = BX(12) - sG - SGJ - sHG
            GY(22) = CY(17)
            GX(23) = BX(7) + 0.5
            GY(23) = CY(5)
            GX(24) = BX(10) + 0.5
            GY(24) = CY(10) - 0.5

            GX(25) = BX(12) - sG - SGJ - sHG
            GY(25) = CY(12) - 0.5

            GX(26) = GX(22)
            GY(26) = GY(22)
            Call LineGOB(GX, GY, 22, 26, 10, 0, 10, 0)
        End If
        If Chk_CutLine_A.Checked = True Then
            DRAW.ActivePage.Layers(My.Resources.裁切線).Activate()
            '完成線--
            crv = DRAW.ActiveDocument.CreateCurve
            sX = DRAW.ActiveLayer.CreateLineSegment(BX(1), CY(1), BX(1), CY(1))
            ' Marks are placed at each vertical edge along the top and bottom and at each
            ' horizontal edge on the left and right sides; the third argument differs by side.
            DrawLineArta1(BX(1), CY(1), 3)
            DrawLineArta1(BX(2), CY(1), 3)
            DrawLineArta1(BX(3), CY(1), 3)
            DrawLineArta1(BX(4), CY(1), 3)
            DrawLineArta1(BX(24), CY(21), 0)
            DrawLineArta1(BX(17), CY(21), 0)
            DrawLineArta1(BX(16), CY(10), 0)
            DrawLineArta1(BX(5), CY(10), 0)
            DrawLineArta1(BX(8), CY(4), 2)
            DrawLineArta1(BX(8), CY(5), 2)
            DrawLineArta1(BX(8), CY(6), 2)
            DrawLineArta1(BX(8), CY(11), 2)
            DrawLineArta1(BX(22), CY(1), 1)
            DrawLineArta1(BX(22), CY(24), 1)
            DrawLineArta1(BX(22), CY(21), 1)
            If H > 0 Then
                DRAW.ActiveDocument.CreateSelection(DRAW.ActivePage.Layers(My.Resources.裁切線).Shapes.All, DRAW.ActiveLayer.Shapes.All)
            End If

            ' The curve is assigned only after all the marks are placed.
            sX.Curve.CopyAssign(crv)
            sX.Fill.ApplyNoFill()
            SetOutLineColor(0, sX)
            sX.Name = "Dstr_Box_Cut_Line"
        End If

        If Chk_Dimension_A.Checked = True Then
            DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate()
            userhei = heig_size / 2
            userwid = wid_size / 2
            l = BX(1)
            APEMM = CY(1)
            T = BX(2)
            ' Vertical offsets derive from half the page height and horizontal ones from half the
            ' page width, so wid_size and heig_size must already be set. The widths measured are
            ' both panels and the right flap, and the heights are SL (CY(1) to CY(24)) and SH
            ' (CY(24) to CY(21)).
            SizelineW1(l, APEMM, T, userhei + 2, 0)
            l = BX(3)
            APEMM = CY(3)
            T = BX(4)
            SizelineW1(l, APEMM, T, userhei + 2, 0)

            l = BX(7)
            APEMM = CY(7)
            T = BX(8)
            SizelineW1(l, APEMM, T, userhei + 2, T - userwid + 2)
            APEMM = BX(1)
            l = CY(1)
            T = CY(24)
            SizelineH1(l, APEMM, T, -userwid + 2, 0, 0)
            APEMM = BX(24)
            l = CY(24)
            T = CY(21)
            SizelineH1(l, APEMM, T, -userwid + 2, 0, 0)
            If H > 0 Then
                DRAW.ActiveDocument.CreateSelection(DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Shapes.All, DRAW.ActiveLayer.Shapes.All)
            End If

        End If

        ' Guides are added only when the document has a single page; x positions are passed with 1
        ' and y positions with 0, and each outer edge gets an extra guide 0.5 outside it.
        If Chk_GuideLine_A.Checked = True And DRAW.ActiveDocument.Pages.Count = 1 Then
            GuideLine(BX(1) - 0.5, 1)
            GuideLine(BX(1), 1)
            GuideLine(BX(2), 1)
            GuideLine(BX(3), 1)
            GuideLine(BX(4), 1)
            GuideLine(BX(4) + 0.5, 1)
            GuideLine(CY(1) + 0.5, 0)
            GuideLine(CY(1), 0)
            GuideLine(CY(24), 0)
            GuideLine(CY(21), 0)
            GuideLine(CY(21) - 0.5, 0)
        End If

    End Sub

    Public Overrides Sub Go開始繪製()

        ' Stops without drawing if DRAW cannot be opened.
        If OpenDRAW() = False Then '開啟DRAW(ge)
            Exit Sub
        End If

        Me.WindowState = FormWindowState.Minimized
        If CheckBox6.Checked = True Then
            Call SetNewPage(0)
            ' The text boxes hold mm and are divided by 10 into the centimetre units set by
            ' SetNewPage.
            HeavenEarthBox(Val(TextBox2.Text) / 10, Val(TextBox1.Text) / 10, Val(TextBox3.Text) / 10, 0)  '(SL, SW, SH As Single)

        End If
        Call 全螢幕預覽()
        Call ShowPicture()
    End Sub
    ''' <summary>
    ''' Case 0 creates a new centimetre document and the four layers that HeavenEarthBox finds by
    ''' name; case 1 adds a page to the existing doc1 and therefore needs case 0 to have run first.
    ''' </summary>
    Sub SetNewPage(ByVal RL As Integer)
        Select Case RL
            Case 0
                DRAW.Unit = cdrCentimeter  '將繪圖尺寸改為公厘單位。
                doc1 = DRAW.CreateDocument()  '新增一頁空白的文件。
                doc1.Unit = cdrCentimeter  '將文件的尺寸改為公厘單位。
                lr1 = doc1.Pages(1).CreateLayer(My.Resources.製稿圖層)

                lr1 = doc1.Pages(1).CreateLayer(My.Resources.尺寸台紙)
                lr1 = doc1.Pages(1).CreateLayer(My.Resources.裁切線)
                lr1 = doc1.Pages(1).CreateLayer(My.Resources.尺寸標示)
            Case 1
                doc1.AddPages(1)
        End Select
    End Sub

    ''' <summary>
    ''' doc1 is shared between SetNewPage and HeavenEarthBox; lr1 keeps only the last layer created.
    ''' </summary>
    Dim lr1, doc1 As Object
    ''' <summary>
    ''' Set by HeavenEarthBox and then read back for the dimension offsets.
    ''' </summary>
    Dim wid_size, heig_size As Single
    Private Sub HA002_Frm_卷宗夾摺邊型_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        GroupBoxPaperDep.Visible = False

        ' SoftFunction sets which output options are offered: 3 removes bleed and dimensions, 2
        ' also removes cut lines, 0 shows a message and ends the program, and 4 and 1 leave all
        ' options available.
        Select Case SoftFunction
            Case 4

            Case 3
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
                MsgBox("體驗版到期")
                End


        End Select

        Call ShowPicture()
    End Sub


    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter

    End Sub

    ''' <summary>
    ''' Keeps the preview in step with the folded-edge option.
    ''' </summary>
    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged

        Call ShowPicture()
    End Sub

    Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label23.Click

    End Sub
End Class
