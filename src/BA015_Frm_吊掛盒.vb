''' <summary>
''' Draws the die-cut layout for a box into the active drawing document from the form's millimetre
''' inputs, after converting each input to centimetres. 吊掛盒 first derives material-thickness
''' offsets, a flap size and the page size. It then calls 畫刀模, which fills the shared Ax/Ay point
''' table and draws the outline. 畫k線, 繪製尺寸標示, 繪製導線, 畫裁切線 and 畫出血圖層 all read those same points,
''' together with the SL, SW, SH, InsertSize and thickness fields, so 畫刀模 must run before any of
''' them. RadioButton7/8/9 choose the bottom construction and PastLeft_Check/PastRight_Check the
''' side of the flap, and ShowPicture shows the matching preview image. The load handler restricts
''' the visible options by SoftTitle and SoftFunction, and Go開始繪製 starts a run.
''' </summary>
Public Class BA015_Frm_吊掛盒
    Inherits frmBase
    Dim lr1


    Private Startindex As Boolean                      ''''''''''  設定初始化 , 按鍵的泡/泡或是按/不按時 ,不要在啟動讀取副程式
    '----單位 :cm '後面數字需除以10  才是公分

    Private InsertSize As Single, earsize As Single, TonWd As Single, TonHe As Single

    ''' <summary>
    ''' Point tables: Ax/Ay hold the die-line corners set by 畫刀模, while BX/BY, CX/CY and DX/DY are
    ''' scratch point lists. A segment is drawn by passing a start and end index into these arrays,
    ''' so each routine uses distinct slots for each segment or run.
    ''' </summary>
    Dim Ax(60) As Single, Ay(60) As Single, BX(5) As Single, BY(5) As Single, CX(30) As Single, CY(30) As Single
    Dim DX(50) As Single, DY(50) As Single
    ''' <summary>
    ''' Thickness offsets chosen in 吊掛盒 from the RadioButtonA options. They keep their previous
    ''' values when none of those options is checked.
    ''' </summary>
    Private A_Size As Single, B_Size As Single, Yb As Single, YC As Single
    Private Wid_Size As Single, Heig_Size As Single, Walensize As Single
    Private Movex As Single, Movey As Single, Tt As Single
    '-------------------------------
    Private ky1 As Single, kx2 As Single, kx1 As Single
    Private Kline_X1 As Single, Kline_Y1 As Single, Kline_X2 As Single, Kline_Y2 As Single

    ''' <summary>
    ''' Fold-line end points copied out of Kline_X/Kline_Y after the helper calls in 畫刀模. They are
    ''' drawn in 畫k線.
    ''' </summary>
    Dim KLineX(20) As Single, KLineY(20) As Single                ' KLINE

    ''' <summary>
    ''' The side check is tested first and the bottom radio button second. If neither side check, or
    ''' no bottom radio button, is checked, the picture box keeps whatever image it already had.
    ''' With RadioButton8, CheckBox5 selects the 舌扣 resource image instead of the plain one.
    ''' </summary>
    Public Overrides Sub ShowPicture()
        With Me.PictureBox1
            If PastLeft_Check.Checked Then
                If RadioButton7.Checked Then
                    .Image = My.Resources.pic_吊掛盒左插底
                ElseIf RadioButton8.Checked Then
                    If CheckBox5.Checked Then
                        .Image = My.Resources.pic_吊掛盒左蓋底舌扣
                    Else
                        .Image = My.Resources.pic_吊掛盒左雙蓋
                    End If
                ElseIf RadioButton9.Checked Then
                    .Image = My.Resources.pic_吊掛盒左糊底
                End If
            ElseIf PastRight_Check.Checked Then
                If RadioButton7.Checked Then
                    .Image = My.Resources.pic_吊掛盒右插底
                ElseIf RadioButton8.Checked Then
                    If CheckBox5.Checked Then
                        .Image = My.Resources.pic_吊掛盒左蓋底舌扣
                    Else
                        .Image = My.Resources.pic_吊掛盒右雙蓋
                    End If
                ElseIf RadioButton9.Checked Then
                    .Image = My.Resources.pic_吊掛盒右糊底
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Runs one complete drawing: it reads the inputs, derives every size field, sizes the page,
    ''' then calls the layer routines in a fixed order so the die line exists before anything that
    ''' reads Ax/Ay.
    ''' </summary>
    Public Sub 吊掛盒()
        SetNewPage()
        ' Inputs are millimetres divided by 10. For example, "100" gives SL = 10 cm. Val returns 0
        ' for empty or non-numeric text, and every panel of that dimension then has zero size.
        SL = Val(TextBox1.Text) / 10
        SW = Val(TextBox2.Text) / 10
        SH = Val(TextBox3.Text) / 10
        ' TonWd and TonHe are read only while CheckBox5 is checked. Otherwise they are forced to
        ' 0, so the second UP_lid1 call in 畫刀模 receives a zero TonWd.
        If CheckBox5.Checked = True Then
            TonWd = Val(TextBox6.Text) / 10
            TonHe = Val(TextBox5.Text) / 10
        Else
            TonWd = 0
            TonHe = 0
        End If
        '-----------
        If RadioButtonA1A.Checked Then
            A_Size = 0
            B_Size = 0.1
            Yb = 0
            YC = 0.1
        ElseIf RadioButtonA2A.Checked Then
            A_Size = 0.2
            B_Size = 0.2
            Yb = A_Size / 2
            YC = 0.2
        ElseIf RadioButtonA3A.Checked Then
            A_Size = 0.3
            B_Size = 0.3
            Yb = A_Size / 2
            YC = 0.3
        ElseIf RadioButtonA4A.Checked Then  ''' 其他  設定 基本為2mm
            A_Size = 0.2
            B_Size = 0.2
            Yb = A_Size / 2
            YC = 0.2
            ''----------設定紙的厚度--
            A_Size = Val(Tex_PaperDepthA.Text) / 10
            B_Size = Val(Tex_PaperDepthA.Text) / 10
            ' Tex_PaperDepthA is also in millimetres. A value of "4" gives A_Size = B_Size = YC =
            ' 0.4 and Yb = 0.2.
            Yb = Val(Tex_PaperDepthA.Text) / 10 / 2
            YC = Val(Tex_PaperDepthA.Text) / 10
        End If
        '-----設定耳朵大小-----

        InsertSize = 取得糊邊尺寸(SH)


        ' The flap size is a fraction of SH that grows as SH shrinks. For example, SH = 8 falls in
        ' the 7–10 band, giving earsize = 8 × 0.55 = 4.4.
        If SH >= 10 Then
            earsize = (SH * 0.35)
        ElseIf SH >= 7 And SH < 10 Then
            earsize = (SH * 0.55)
        ElseIf SH > 5 And SH < 7 Then
            earsize = (SH * 0.7)
        ElseIf SH <= 5 And SH > 2 Then
            earsize = (SH * 0.7)
        ElseIf SH <= 2 Then
            earsize = (SH * 0.8)
        End If

        ' Caps the flap below half the SW panel. With SW = 6, the earsize of 4.4 reaches 3, so it
        ' becomes 3 − 0.2 = 2.8.
        If earsize >= (SW / 2) Then
            earsize = (SW / 2) - 0.2
        End If
        '---------------

        '---------大小框線寬
        If RadioButton7.Checked Then
            ' Width is the unrolled run of two SW and two SH panels plus InsertSize, less
            ' Walensize, plus 2, and it is the same in every branch. Height depends on the bottom
            ' type. With RadioButton7, SL = 10 and SH = 4, height is 8 + 1 + 10 + 3 + 2 = 24.
            ' RadioButton8 instead adds a third SH and two InsertSize.
            Wid_Size = (SW + SH) * 2 + InsertSize - Walensize + 2
            Heig_Size = SH * 2 + 1 + SL + (SH / 4 * 3) + 2
        ElseIf RadioButton8.Checked Then
            Wid_Size = (SW + SH) * 2 + InsertSize - Walensize + 2
            Heig_Size = SH * 3 + SL + InsertSize * 2 + 1
        Else
            Wid_Size = (SW + SH) * 2 + InsertSize - Walensize + 2
            Heig_Size = SH * 2 + 1 + SL + (SH / 4 * 3) + 2
        End If

        ' Ax(1) = -Movey. Left gluing leaves InsertSize + 1 free on the left for the flap, and
        ' right gluing starts the outline at 1.
        If PastLeft_Check.Checked = True Then
            Movey = -InsertSize - 1
        Else
            Movey = -1
        End If
        ' Movex becomes Ay(1), the top fold line in 畫刀模. With Heig_Size = 24 and SH = 4, it is 12
        ' + 8 + InsertSize + 1 when RadioButton6 is checked, and 12 + 9 − 1 = 20 otherwise.
        If RadioButton6.Checked Then
            Movex = Heig_Size / 2 + (SH * 2 + InsertSize + 1)
        Else
            Movex = Heig_Size / 2 + (SH * 2 + 1) - 1
        End If

        SeltaRia1.doc1.MasterPage.SetSize(Wid_Size, Heig_Size)
        ' The label converts the sizes back to millimetres, so SL = 10 prints as 100.
        UsersName(0.3, 0.3, SL * 10 & " X " & SW * 10 & " X " & SH * 10 & "mm")


        畫刀模()
        ' These optional layers run only after 畫刀模, because each one reads the Ax/Ay points it
        ' fills.
        If Chk_Buld_A.Checked = True Then
            畫出血圖層()
        End If
        If Chk_CutLine_A.Checked = True Then
            畫裁切線()
        End If
        If Chk_GuideLine_A.Checked = True Then
            繪製導線()
        End If
        If Chk_Dimension_A.Checked = True Then
            繪製尺寸標示()
        End If
        ' Returns to the drafting layer after the optional routines, because 繪製尺寸標示 activates the
        ' dimension layer and does not switch back.
        If Chk_Buld_A.Checked Or Chk_CutLine_A.Checked Or Chk_Dimension_A.Checked Then
            DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()
        End If
        全螢幕預覽()
    End Sub
    ''' <summary>
    ''' Draws on the dimension layer from the Ax/Ay corners, then hides the layer and makes it
    ''' neither printable nor editable. In the SizelineH1 group, ky1 takes an Ax value and kx1/kx2
    ''' take Ay values, so the two variables swap roles compared with the SizelineW1 group.
    ''' </summary>
    Public Sub 繪製尺寸標示()
        Dim TTXX1 As Single, TTyy1 As Single
        ' Half the page height and half the page width, passed as offset arguments to every
        ' SizelineW1 and SizelineH1 call below.
        TTXX1 = Heig_Size / 2
        TTyy1 = Wid_Size / 2
        DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate()
        ' The first span is the SH panel Ax(1)→Ax(7), measured SH above the top fold. The next
        ' span is the SW panel Ax(7)→Ax(12); it adds InsertSize because that panel carries the lid
        ' insert above it.
        kx1 = Ax(1) : ky1 = Ay(1) + SH : kx2 = Ax(7)                                 '4
        SizelineW1(kx1, ky1, kx2, TTXX1 + 1, 0)
        kx1 = Ax(7) : ky1 = Ay(7) + SH + InsertSize : kx2 = Ax(12)                                 '1
        SizelineW1(kx1, ky1, kx2, TTXX1 + 1, 0)
        kx1 = Ax(12) : ky1 = Ay(12) + SH : kx2 = Ax(18)                                 '5
        SizelineW1(kx1, ky1, kx2, TTXX1 + 1, 0)
        ' The last span, Ax(18)→Ax(27), is raised by SH × 2 + 1 instead of SH, matching the Ay(21)
        ' height of the section HangPart draws there.
        kx1 = Ax(18) : ky1 = Ay(18) + (SH * 2 + 1) : kx2 = Ax(27)
        SizelineW1(kx1, ky1, kx2, TTXX1 + 1, 0)
        '-----------------
        ky1 = Ax(8) : kx1 = Ay(8) : kx2 = Ay(9)                                                    'H3
        SizelineH1(kx1, ky1, kx2, -TTyy1 - 1, kx2 - TTXX1 + 2, 0)
        ky1 = Ax(1) : kx1 = Ay(1) : kx2 = Ay(8)                                                      'H2
        SizelineH1(kx1, ky1, kx2, -TTyy1 - 1, 0, 0)
        ky1 = Ax(1) : kx1 = Ay(1) : kx2 = Ay(34)
        SizelineH1(kx1, ky1, kx2, -TTyy1 - 1, 0, 0)
        ' The double-lid bottom adds the SH depth from Ay(32) to Ay(41), and below that the insert
        ' depth reduced by YC.
        If RadioButton8.Checked Then
            SizelineH1(Ay(32), Ax(32) - SW, Ay(41), -TTyy1 - 1, 0, 0)                                    '1
            SizelineH1(Ay(41), Ax(32) - SW, Ay(41) - InsertSize + YC, -TTyy1 - 2, kx2 - TTXX1 - 2, 0)
        End If
        With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
            .Editable = False
            .Printable = False
            .Visible = False
        End With
    End Sub
    ''' <summary>
    ''' A second argument of 1 is always paired with an Ax value and 0 with an Ay value. The ±0.5
    ''' variants sit 5 mm beside each fold or edge.
    ''' </summary>
    Public Sub 繪製導線()
        GuideLine(Ax(1) - 0.5, 1)

        GuideLine(Ax(1), 1)
        GuideLine(Ax(7) - 0.5, 1)
        GuideLine(Ax(7), 1)
        GuideLine(Ax(13), 1)
        GuideLine(Ax(13) + 0.5, 1)
        GuideLine(Ax(18) - 0.5, 1)
        GuideLine(Ax(18), 1)
        GuideLine(Ax(27), 1)
        GuideLine(Ax(27) + 0.5, 1)
        GuideLine(Ay(9) + 0.5, 0)
        GuideLine(Ay(8) + 0.5, 0)
        GuideLine(Ay(8) - YC, 0)
        GuideLine(Ay(1), 0)
        GuideLine(Ay(34), 0)
        GuideLine(Ay(34) - 0.5, 0)
        ' The double-lid bottom gets extra lines at its lid fold (SH − YC below Ay(34)) and at the
        ' end of its insert.
        If RadioButton8.Checked Then
            GuideLine(Ay(34) - (SH - YC), 0)
            GuideLine(Ay(34) - SH - 0.5, 0)
            GuideLine(Ay(34) - (SH - YC) - InsertSize, 0)
        End If
    End Sub

    ''' <summary>
    ''' Places DrawLineArta1 calls at outline corners, grouped by the third argument from 3 down to
    ''' 1, then marks the cut-line layer non-printable and locked.
    ''' </summary>
    Public Sub 畫裁切線()
        '--------------
        crv = DRAW.ActiveDocument.CreateCurve

        ' The seed is a zero-length segment at the first corner. Its curve is replaced by crv at
        ' the end of the routine, so it must be created before the drawing calls and copied after
        ' them.
        sX = DRAW.ActiveLayer.CreateLineSegment(Ax(1), Ay(1) + SH + InsertSize, Ax(1), Ay(1) + SH + InsertSize)
        DrawLineArta1(Ax(1), Ay(1) + SH + InsertSize, 3)
        DrawLineArta1(Ax(8), Ay(1) + SH + InsertSize, 3)
        DrawLineArta1(Ax(11), Ay(1) + SH + InsertSize, 3)
        DrawLineArta1(Ax(18), Ay(1) + SH * 2 + 1, 3)
        DrawLineArta1(Ax(27), Ay(1) + SH * 2 + 1, 3)
        ' With the flap on the left, the mark sits InsertSize to the left of Ax(1). Otherwise it
        ' sits at Ax(28), which is Ax(27) + InsertSize, at the flap on the right.
        If PastLeft_Check.Checked Then
            DrawLineArta1(Ax(1) - InsertSize, Ay(1), 3)
        Else
            DrawLineArta1(Ax(28), Ay(1) + SH * 2 + 1, 3)
        End If
        DrawLineArta1(Ax(24), Ay(24), 2)
        DrawLineArta1(Ax(25), Ay(25), 2)
        DrawLineArta1(Ax(11), Ay(11), 2)
        DrawLineArta1(Ax(27), Ay(27), 2)
        DrawLineArta1(Ax(30), Ay(30), 2)
        If RadioButton8.Checked Then
            DrawLineArta1(Ax(40), Ay(40) + YC, 2)
            DrawLineArta1(Ax(40), Ay(40) - InsertSize + YC, 2)
        End If
        If RadioButton8.Checked Then
            DrawLineArta1(Ax(40), Ay(40) - InsertSize, 0)
            DrawLineArta1(Ax(41), Ay(41) - InsertSize, 0)
            DrawLineArta1(Ax(32), Ay(32), 0)
            DrawLineArta1(Ax(33), Ay(33), 0)
            DrawLineArta1(Ax(34), Ay(34), 0)
        Else
            ' Without the double lid, these bottom marks sit SH × 3/4 below the body bottom, the
            ' same term used in Heig_Size. For example, SH = 4 gives 3 cm.
            DrawLineArta1(Ax(30), Ay(30) - SH / 4 * 3, 0)
            DrawLineArta1(Ax(31), Ay(31) - SH / 4 * 3, 0)
            DrawLineArta1(Ax(32), Ay(32) - SH / 4 * 3, 0)
            DrawLineArta1(Ax(33), Ay(33) - SH / 4 * 3, 0)
            DrawLineArta1(Ax(34), Ay(34) - SH / 4 * 3, 0)
        End If

        If RadioButton8.Checked Then
            DrawLineArta1(Ax(41), Ay(41) - InsertSize + YC, 1)
            DrawLineArta1(Ax(41), Ay(41) + YC, 1)
        End If
        DrawLineArta1(Ax(34), Ay(34), 1)
        DrawLineArta1(Ax(21), Ay(21), 1)
        DrawLineArta1(Ax(20), Ay(20), 1)
        DrawLineArta1(Ax(1), Ay(1), 1)
        DrawLineArta1(Ax(9), Ay(9) - YC, 1)
        DrawLineArta1(Ax(8), Ay(8) - YC, 1)
        '----------
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        With DRAW.ActivePage.Layers(My.Resources.裁切線)
            .Printable = False
            .Editable = False
        End With
    End Sub
    ''' <summary>
    ''' Builds one shape named Dstr_Boxk_Line from point pairs in CX/CY taken from Ax/Ay, plus the
    ''' pairs left in KLineX/KLineY. 畫刀模 looks this name up on the 尺寸台紙 layer to group it with the
    ''' outline, so the name and the active layer at call time both matter.
    ''' </summary>
    Public Sub 畫k線()
        Dim K(20)


        CX(1) = Ax(2) : CY(1) = Ay(2)
        CX(2) = Ax(6) : CY(2) = CY(1)
        crv = DRAW.ActiveDocument.CreateCurve
        sX = (DRAW.ActiveLayer.CreateLineSegment(CX(1), CY(1), CX(1), CY(1)))
        LineGO1(CX, CY, 1, 2, 1)

        CX(3) = Ax(7) : CY(3) = Ay(7)
        CX(4) = Ax(12) : CY(4) = Ay(12)
        LineGO1(CX, CY, 3, 4, 1)

        CX(5) = Ax(13) : CY(5) = Ay(13)
        CX(6) = Ax(17) : CY(6) = CY(5)
        LineGO1(CX, CY, 5, 6, 1)

        ' For the double lid, the bottom fold ends move A_Size inward and Yb upward. With
        ' RadioButtonA3A, CX(7) lands 0.3 left of Ax(33) and 0.15 above Ay(33).
        If RadioButton8.Checked Then
            CX(7) = Ax(33) - A_Size : CY(7) = Ay(33) + Yb
            CX(8) = Ax(34) + B_Size : CY(8) = CY(7)
        Else
            CX(7) = Ax(33) : CY(7) = Ay(33)
            CX(8) = Ax(34) + B_Size : CY(8) = CY(7)
        End If
        LineGO1(CX, CY, 7, 8, 1)
        If RadioButton8.Checked Then
            CX(9) = Ax(32) + A_Size : CY(9) = Ay(32) + Yb
            CX(10) = Ax(31) - B_Size : CY(10) = CY(9)
        Else
            CX(9) = Ax(32) : CY(9) = Ay(32)
            CX(10) = Ax(31) - B_Size : CY(10) = CY(9)
        End If
        LineGO1(CX, CY, 9, 10, 1)

        CX(11) = Ax(32) - A_Size : CY(11) = Ay(32)
        CX(12) = Ax(33) + A_Size : CY(12) = CY(11)
        LineGO1(CX, CY, 11, 12, 1)
        If Not RadioButton8.Checked Then
            CX(23) = Ax(30) : CY(23) = Ay(30)
            CX(24) = Ax(31) : CY(24) = Ay(31)
            LineGO1(CX, CY, 23, 24, 1)
        End If

        '-------------
        LineGO1(KLineX, KLineY, 1, 2, 1)
        LineGO1(KLineX, KLineY, 3, 4, 1)
        LineGO1(KLineX, KLineY, 5, 6, 1)
        If RadioButton9.Checked Then
            LineGO1(KLineX, KLineY, 7, 8, 1)
            LineGO1(KLineX, KLineY, 9, 10, 1)
        ElseIf RadioButton8.Checked Then
            LineGO1(KLineX, KLineY, 7, 8, 1)
        End If
        '-----------------
        CX(13) = Ax(7) : CY(13) = Ay(7)
        CX(14) = Ax(33) : CY(14) = Ay(33)
        LineGO1(CX, CY, 13, 14, 1)
        CX(15) = Ax(12) : CY(15) = Ay(12)
        CX(16) = Ax(32) : CY(16) = Ay(32)
        LineGO1(CX, CY, 15, 16, 1)
        CX(17) = Ax(18) : CY(17) = Ay(18)
        CX(18) = Ax(31) : CY(18) = Ay(31)
        LineGO1(CX, CY, 17, 18, 1)

        '-----
        If PastLeft_Check.Checked Then
            CX(19) = Ax(1) : CY(19) = Ay(1) - Yb
            CX(20) = Ax(34) : CY(20) = Ay(34) + Yb
        Else
            CX(19) = Ax(27) : CY(19) = Ay(27)
            CX(20) = Ax(30) : CY(20) = Ay(30)
        End If
        LineGO1(CX, CY, 19, 20, 1)

        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        sX.Name = "Dstr_Boxk_Line"
    End Sub

    ''' <summary>
    ''' Builds point runs in DX/DY that start on the die line and step 0.5 outward, then passes each
    ''' index range to LineGOB with per-run numeric arguments. Every run uses its own consecutive
    ''' slots, so the ranges never overlap within a branch.
    ''' </summary>
    Public Sub 畫出血圖層()
        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()
        If CheckBox5.Checked Then
            Tt = 1
        Else
            Tt = 0.5
        End If
        ' Only the double-lid branch covers the bottom lid, with a run reaching down to Ay(40) −
        ' 0.5.
        If RadioButton8.Checked Then
            DX(1) = Ax(1) - 0.5 : DY(1) = Ay(1) + 0.5
            DX(2) = Ax(7) - 0.5 : DY(2) = DY(1)
            DX(3) = Ax(7) : DY(3) = Ay(7)
            DX(4) = Ax(33) : DY(4) = Ay(33)
            DX(5) = DX(4) - 0.5 : DY(5) = DY(4) - 0.5
            DX(6) = DX(1) : DY(6) = DY(5)
            DX(7) = DX(1) : DY(7) = DY(1)
            LineGOB(DX, DY, 1, 7, 0, 10, 0, 0)
            DX(8) = Ax(7) : DY(8) = Ay(7)
            DX(9) = Ax(12) : DY(9) = Ay(12)
            DX(10) = Ax(32) : DY(10) = Ay(32)
            DX(11) = Ax(33) : DY(11) = Ay(33)
            LineGOB(DX, DY, 8, 11, 10, 0, 10, 0)
            DX(12) = Ax(12) : DY(12) = Ay(12)
            DX(13) = Ax(12) + 0.5 : DY(13) = Ay(12) + 0.5
            DX(14) = Ax(18) - 0.5 : DY(14) = Ay(18) + 0.5
            DX(15) = Ax(18) : DY(15) = Ay(18)
            DX(16) = Ax(31) : DY(16) = Ay(31)
            DX(17) = Ax(31) : DY(17) = Ay(31) - 0.5
            DX(18) = Ax(32) + 0.5 : DY(18) = Ay(32) - 0.5
            DX(19) = Ax(32) : DY(19) = Ay(32)
            DX(20) = DX(12) : DY(20) = DY(12)
            LineGOB(DX, DY, 12, 20, 0, 10, 0, 0)
            DX(21) = Ax(7) : DY(21) = Ay(7)
            DX(22) = Ax(7) - 0.5 : DY(22) = Ay(7) + 0.5
            DX(23) = Ax(8) - 0.5 : DY(23) = Ay(8) + 0.5
            DX(24) = Ax(11) + 0.5 : DY(24) = Ay(11) + 0.5
            DX(25) = Ax(12) + 0.5 : DY(25) = Ay(12) + 0.5
            DX(26) = Ax(12) : DY(26) = Ay(12)
            LineGOB(DX, DY, 21, 26, 10, 10, 0, 0)
            DX(27) = Ax(33) : DY(27) = Ay(33)
            DX(28) = Ax(32) : DY(28) = Ay(32)
            DX(29) = DX(28) + 0.5 : DY(29) = DY(28) - 0.5
            DX(30) = DX(29) : DY(30) = Ay(40) - 0.5
            DX(31) = DX(27) - 0.5 : DY(31) = DY(30)
            DX(32) = DX(27) - 0.5 : DY(32) = DY(27) - 0.5
            DX(33) = DX(27) : DY(33) = DY(27)
            LineGOB(DX, DY, 27, 33, 10, 0, 0, 0)
            DX(34) = Ax(18) : DY(34) = Ay(18)
            DX(35) = Ax(18) - 0.5 : DY(35) = Ay(18) + 0.5
            ' This run rises SH × 2 above Ay(18), the same height Ay(21) gives the section above
            ' Ax(18).
            DX(36) = DX(35) : DY(36) = Ay(18) + SH * 2 + 0.5
            DX(37) = Ax(18) + SW + 0.5 : DY(37) = DY(36)
            DX(38) = Ax(27) + 0.5 : DY(38) = Ay(27)
            LineGOB(DX, DY, 34, 38, 10, 0, 0, 0)
            DX(39) = Ax(18) : DY(39) = Ay(18)
            DX(40) = Ax(27) + 0.5 : DY(40) = Ay(27)
            DX(41) = Ax(30) + 0.5 : DY(41) = Ay(30) - 0.5
            DX(42) = Ax(31) : DY(42) = DY(41)
            LineGOB(DX, DY, 39, 42, 10, 0, 10, 0)
        Else
            DX(1) = Ax(1) - 0.5 : DY(1) = Ay(1) + 0.5
            DX(2) = Ax(7) - 0.5 : DY(2) = DY(1)
            DX(3) = Ax(7) : DY(3) = Ay(7)
            DX(4) = Ax(33) : DY(4) = Ay(33) - 0.5
            DX(5) = Ax(34) - 0.5 : DY(5) = Ay(34) - 0.5
            LineGOB(DX, DY, 1, 5, 0, 10, 0, 0)
            DX(6) = Ax(7) : DY(6) = Ay(7)
            DX(7) = Ax(12) : DY(7) = Ay(12)
            DX(8) = Ax(32) : DY(8) = Ay(32) - 0.5
            DX(9) = Ax(33) : DY(9) = Ay(33) - 0.5
            LineGOB(DX, DY, 6, 9, 10, 0, 10, 0)
            DX(10) = Ax(12) : DY(10) = Ay(12)
            DX(11) = Ax(12) + 0.5 : DY(11) = Ay(12) + 0.5
            DX(12) = Ax(18) - 0.5 : DY(12) = Ay(18) + 0.5
            DX(13) = Ax(18) : DY(13) = Ay(18)
            DX(14) = Ax(31) : DY(14) = Ay(31)
            If Not RadioButton8.Checked Then
                DX(15) = Ax(31) : DY(15) = Ay(31) - 0.5
            Else
                DX(15) = Ax(31) - 0.5 : DY(15) = Ay(31) - 0.5
            End If
            DX(16) = Ax(32) : DY(16) = Ay(32) - 0.5
            LineGOB(DX, DY, 10, 16, 0, 10, 0, 0)
            DX(17) = Ax(18) : DY(17) = Ay(18)
            DX(18) = Ax(27) + 0.5 : DY(18) = Ay(27)
            If Not RadioButton8.Checked Then
                DX(19) = Ax(30) + 0.5 : DY(19) = Ay(30) - 0.5
                DX(20) = Ax(31) : DY(20) = Ay(31) - 0.5
            Else
                DX(19) = Ax(30) + 0.5 : DY(19) = Ay(30)
                DX(20) = Ax(31) : DY(20) = Ay(31)
            End If
            LineGOB(DX, DY, 17, 20, 10, 0, 10, 0)
            DX(21) = Ax(7) : DY(21) = Ay(7)
            DX(22) = Ax(7) - 0.5 : DY(22) = Ay(7) + 0.5
            DX(23) = Ax(8) - 0.5 : DY(23) = Ay(8) + 0.5
            DX(24) = Ax(11) + 0.5 : DY(24) = Ay(11) + 0.5
            DX(25) = Ax(12) + 0.5 : DY(25) = Ay(12) + 0.5
            DX(26) = Ax(12) : DY(26) = Ay(12)
            LineGOB(DX, DY, 21, 26, 10, 10, 0, 0)
            If RadioButton8.Checked Then
                DX(27) = Ax(31) : DY(27) = Ay(31)
                DX(28) = Ax(30) + 0.5 : DY(28) = Ay(30)
                DX(29) = Ax(40) + 0.5 : DY(29) = Ay(40) - 0.5
                DX(30) = Ax(41) - 0.5 : DY(30) = Ay(41) - 0.5
                DX(31) = Ax(31) - 0.5 : DY(31) = Ay(31) - 0.5
                LineGOB(DX, DY, 27, 31, 10, 0, 0, 0)
            End If
            DX(32) = Ax(18) : DY(32) = Ay(18)
            DX(33) = Ax(18) - 0.5 : DY(33) = Ay(18) + 0.5
            DX(34) = DX(33) : DY(34) = Ay(18) + SH * 2 + 0.5
            DX(35) = Ax(18) + SW + 0.5 : DY(35) = DY(34)
            DX(36) = Ax(27) + 0.5 : DY(36) = Ay(27)
            LineGOB(DX, DY, 32, 36, 10, 0, 0, 0)
        End If
    End Sub
    ''' <summary>
    ''' Fills Ax/Ay in one pass from the origin Ax(1) = −Movey and Ay(1) = Movex, and draws each
    ''' section through helper calls. It copies crv into the shape Dstr_BoxTM_Line, then calls 畫k線
    ''' and groups both shapes by name. All other drawing routines read the points set here.
    ''' </summary>
    Private Sub 畫刀模()
        Dim T_Name
        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate()
        Dim D(20)
        '頁邊界-----------------------------
        Ax(1) = -Movey : Ay(1) = +Movex
        crv = DRAW.ActiveDocument.CreateCurve
        sX = (DRAW.ActiveLayer.CreateLineSegment(Ax(1), Ay(1), Ax(1), Ay(1)))
        ' Fold ends are inset by the thickness offsets. Ax(2) is B_Size right of the corner and
        ' Ax(6) is A_Size short of the panel end, both lowered by Yb.
        Ax(2) = Ax(1) + B_Size : Ay(2) = Ay(1) - Yb
        Ax(6) = Ax(1) + (SH - A_Size) : Ay(6) = Ay(2)
        Ax(7) = Ax(1) + SH : Ay(7) = Ay(1)
        Ax(8) = Ax(7) : Ay(8) = Ay(7) + SH
        Ax(9) = Ax(8) : Ay(9) = Ay(8) + InsertSize
        Ax(11) = Ax(8) + SW : Ay(11) = Ay(8)
        Ax(12) = Ax(7) + SW : Ay(12) = Ay(7)
        Ax(13) = Ax(12) + A_Size : Ay(13) = Ay(12) - Yb
        Ax(17) = (Ax(12) + SH - B_Size) : Ay(17) = Ay(12) - Yb
        Ax(18) = Ax(12) + SH : Ay(18) = Ay(12)
        Ax(20) = Ax(18) : Ay(20) = Ay(18) + SH
        Ax(21) = Ax(20) : Ay(21) = Ay(20) + SH
        Ax(24) = Ax(18) + SW : Ay(24) = Ay(18) + SH * 2
        Ax(25) = Ax(18) + SW : Ay(25) = Ay(18) + SH
        Ax(27) = Ax(18) + SW : Ay(27) = Ay(18)
        Ax(28) = Ax(27) + InsertSize : Ay(28) = Ay(27) - 0.5
        ' The body bottom lies SL below the top fold line. With SL = 10, Ay(30) through Ay(34) all
        ' equal Ay(1) − 10.
        Ax(30) = Ax(27) : Ay(30) = Ay(27) - SL
        Ax(31) = Ax(18) : Ay(31) = Ay(18) - SL
        Ax(32) = Ax(12) : Ay(32) = Ay(12) - SL
        Ax(33) = Ax(7) : Ay(33) = Ay(7) - SL
        Ax(34) = Ax(1) : Ay(34) = Ay(1) - SL
        Ax(35) = Ax(1) : Ay(35) = Ay(1) - YC
        ' Only the double lid shifts these bottom corners, raising them by Yb and moving Ax(37)
        ' inward by A_Size.
        If RadioButton8.Checked Then
            Ax(36) = Ax(33) : Ay(36) = Ay(33) + Yb
            Ax(37) = Ax(34) + A_Size : Ay(37) = Ay(34) + Yb
        Else
            Ax(36) = Ax(33) : Ay(36) = Ay(33)
            Ax(37) = Ax(34) : Ay(37) = Ay(34)
        End If

        ' The double-lid bottom line lies another SH below the body bottom.
        Ax(40) = Ax(30) : Ay(40) = Ay(30) - SH
        Ax(41) = Ax(31) : Ay(41) = Ay(31) - SH

        BoxEarNew1(Ax(1), Ay(1), earsize, SH, A_Size, B_Size, 0, 1)               '----90
        ' The lid height passed is SH − YC. Kline_X/Kline_Y are passed in, and their first two
        ' entries are copied out immediately, before the later calls run.
        D(2) = UP_lid1(Ax(7), Ay(7), SW, SH - YC, InsertSize, 0, 0, Kline_X, Kline_Y)
        KLineX(1) = Kline_X(1) : KLineY(1) = Kline_Y(1)
        KLineX(2) = Kline_X(2) : KLineY(2) = Kline_Y(2)
        BoxEarNew1(Ax(12), Ay(12), earsize, SH, A_Size, B_Size, 1, 0)                '--80-1
        HangPart(Ax(18), Ay(18), SW, SH, B_Size)

        ' Entries 1–4 of Kline_X/Kline_Y, as they stand after HangPart, go to KLineX(3) through
        ' KLineX(6).
        KLineX(3) = Kline_X(1) : KLineY(3) = Kline_Y(1)
        KLineX(4) = Kline_X(2) : KLineY(4) = Kline_Y(2)
        KLineX(5) = Kline_X(3) : KLineY(5) = Kline_Y(3)
        KLineX(6) = Kline_X(4) : KLineY(6) = Kline_Y(4)
        ' The side opposite the flap gets a plain edge line. The flap side gets PastSide, here "R"
        ' at Ax(27) and below "L" at Ax(1).
        If PastLeft_Check.Checked Then
            BX(1) = Ax(27) : BY(1) = Ay(27)
            BX(2) = Ax(30) : BY(2) = Ay(30)
            LineGO1(BX, BY, 1, 2, 0)
        Else
            PastSide(Ax(27), Ay(27), SL, InsertSize, "R")
        End If

        If RadioButton7.Checked Then
            ' CheckBox1 only switches the last InsertdowA argument between 1 and 0. The load
            ' handler checks it for the 吊掛盒勾插底型 title.
            If CheckBox1.Checked Then
                InsertdowA(Ax(34), Ay(34), 1, SW, SH, SL, B_Size, 1)
            Else
                InsertdowA(Ax(34), Ay(34), 1, SW, SH, SL, B_Size, 0)
            End If

        ElseIf RadioButton9.Checked Then    '12
            D(6) = Sdicdown(Ax(34), Ay(34), 1, SL, SH, SW, A_Size, Me)
            KLineX(7) = Kline_X(1) : KLineY(7) = Kline_Y(1)
            KLineX(8) = Kline_X(2) : KLineY(8) = Kline_Y(2)
            KLineX(9) = Kline_X(3) : KLineY(9) = Kline_Y(3)
            KLineX(10) = Kline_X(4) : KLineY(10) = Kline_Y(4)
        ElseIf RadioButton8.Checked Then   '雙蓋
            ' With CheckBox5 checked, TonugLine draws at the Ax(31) bottom edge using TonHe and
            ' TonWd. Otherwise that edge is the straight line from Ax(30) to Ax(31).
            If CheckBox5.Checked Then
                D(6) = TonugLine(Ax(31), Ay(31), SW, TonHe, TonWd, 1, "down")
            Else
                LineGO1(Ax, Ay, 30, 31, 0)
            End If

            BoxEarNew1(Ax(31), Ay(31), earsize, SH, A_Size, B_Size, 3, 0)    ' box5(9)
            D(8) = UP_lid1(Ax(32), Ay(32), SW, SH - YC, InsertSize, TonWd, 1, Kline_X, Kline_Y)               '31 31
            KLineX(7) = Kline_X(1) : KLineY(7) = Kline_Y(1)     ' k2
            KLineX(8) = Kline_X(2) : KLineY(8) = Kline_Y(2)

            BoxEarNew1(Ax(33), Ay(33), earsize, SH, A_Size, B_Size, 2, 1)                'box28
        End If

        '--------------
        If PastLeft_Check.Checked Then
            If RadioButton8.Checked Then
                PastSide(Ax(1), Ay(1) - Yb, SL - Yb * 2, InsertSize, "L")
            Else
                PastSide(Ax(1), Ay(1) - Yb, SL - Yb, InsertSize, "L")
            End If
        Else
            BX(3) = Ax(34)
            If RadioButton8.Checked Then
                BY(3) = Ay(34) + Yb
            Else
                BY(3) = Ay(34)
            End If
            BX(4) = Ax(1) : BY(4) = Ay(1) - Yb
            LineGO1(BX, BY, 3, 4, 0)
        End If
        '------------------------
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        sX.Name = "Dstr_BoxTM_Line"
        sX.Selected = True
        Call SetOutLineColor(0, sX)
        畫k線()
        '----------
        DRAW.ActiveDocument.CreateSelection( _
                          DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_Boxk_Line"), _
                           DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_BoxTM_Line"))
        '-------------

        T_Name = DRAW.ActiveSelection.Group
        ' The die-line layer is locked after grouping, so the routines that run afterwards in 吊掛盒
        ' leave it unchanged.
        With DRAW.ActivePage
            .Layers(My.Resources.尺寸台紙).Activate()
            .Layers(My.Resources.尺寸台紙).Editable = False
        End With
    End Sub

    ''' <summary>
    ''' Returns without drawing when OpenDRAW reports False. Otherwise the form is minimized before
    ''' the drawing starts.
    ''' </summary>
    Public Overrides Sub Go開始繪製()
        If Not OpenDRAW() Then Exit Sub
        Me.WindowState = FormWindowState.Minimized
        Call 吊掛盒()
    End Sub
    ''' <summary>
    ''' SoftTitle chooses the preselected bottom type and hides the other types; a title that
    ''' matches no case leaves the designer defaults. SoftFunction then hides further options: 3
    ''' hides RadioButton8/9 and clears bleed and dimensions, and 2 hides RadioButton6 and clears
    ''' the cut-line, bleed and dimension options. A value of 0 shows a message and then End
    ''' terminates the whole application.
    ''' </summary>
    Private Sub BA015_Frm_吊掛盒_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Startindex = True
        ShowPicture()
        Me.Text = SoftTitle
        Select Case SoftTitle
            Case My.Resources.吊掛盒插底型
                Me.RadioButton7.Checked = True
                Me.RadioButton7.Visible = True
                Me.RadioButton8.Visible = False
                Me.RadioButton9.Visible = False
            Case My.Resources.吊掛盒勾插底型
                Me.RadioButton7.Checked = True
                Me.RadioButton7.Visible = True
                Me.RadioButton8.Visible = False
                Me.RadioButton9.Visible = False
                Me.CheckBox1.Checked = True
            Case My.Resources.吊掛盒糊底型
                Me.RadioButton9.Checked = True
                Me.RadioButton7.Visible = False
                Me.RadioButton8.Visible = False
                Me.RadioButton9.Visible = True
            Case My.Resources.吊掛盒雙蓋型
                Me.RadioButton8.Checked = True
                Me.RadioButton7.Visible = False
                Me.RadioButton8.Visible = True
                Me.RadioButton9.Visible = False
        End Select
        Select Case SoftFunction
            Case 4
            Case 3 '體驗版
                Me.RadioButton8.Visible = False
                Me.RadioButton9.Visible = False
                Me.Chk_Buld_A.Visible = False
                Me.Chk_Dimension_A.Visible = False
                Me.Chk_Buld_A.Checked = False
                Me.Chk_Dimension_A.Checked = False
            Case 2
                Me.RadioButton6.Visible = False
                Me.Chk_CutLine_A.Visible = False
                Me.Chk_Buld_A.Visible = False
                Me.Chk_Dimension_A.Visible = False
                Me.Chk_CutLine_A.Checked = False
                Me.Chk_Buld_A.Checked = False
                Me.Chk_Dimension_A.Checked = False
            Case 1
            Case 0
                MsgBox("體驗版到期")
                End
        End Select
        ' Called again because the cases above may change which radio button is checked.
        ShowPicture()
    End Sub

    ''' <summary>
    ''' Enabled is tested too, so a checked but disabled CheckBox5 still leaves both size boxes
    ''' disabled.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox5.CheckedChanged
        ShowPicture()
        If CheckBox5.Checked = True And CheckBox5.Enabled Then
            Me.TextBox5.Enabled = True
            Me.TextBox6.Enabled = True
        Else
            Me.TextBox5.Enabled = False
            Me.TextBox6.Enabled = False
        End If

    End Sub

    Private Sub PastRight_Check_CheckedChanged(sender As Object, e As EventArgs) Handles PastRight_Check.CheckedChanged

    End Sub

    ''' <summary>
    ''' Handles Click for both side checks rather than CheckedChanged, so the message appears on
    ''' user clicks but not when code sets Checked.
    ''' </summary>
    Private Sub PastRight_Check_Click(sender As Object, e As EventArgs) Handles PastRight_Check.Click, PastLeft_Check.Click
        If PastLeft_Check.Checked = True Then
            MsgBox(My.Resources.糊邊注意)
        End If
        ShowPicture()
    End Sub

    Private Sub PastLeft_Check_CheckedChanged(sender As Object, e As EventArgs) Handles PastLeft_Check.CheckedChanged

    End Sub

    Private Sub Label8_Click(sender As Object, e As EventArgs) Handles Label8.Click

    End Sub

End Class
