''' <summary>
''' Draws the flat layout of a box in the drawing application from width, length and height entered
''' in millimetres. 插底糊底盒 reads the form, works out paper offsets, flap, ear and page sizes, fills
''' the shared point arrays Ax/Ay, and draws the cut outline. It then calls k線 for the fold lines
''' and groups both on the 尺寸台紙 layer. The optional methods 製稿圖層, 導線, 裁切線 and 尺寸標示 only read the
''' arrays and size fields set by that run, so they must follow it. ShowPicture and the check-box
''' handlers keep the preview image and the enabled inputs in step with the chosen options.
''' </summary>
Public Class BA002_Frm_插底糊底
    Inherits frmBase

#Region "變數宣告"
    Dim Startindex As Boolean
    Dim lr1
    ''' <summary>
    ''' Key points of the layout, written by 插底糊底盒 and read later by 尺寸標示, 裁切線, 製稿圖層, 導線 and k線.
    ''' Only selected indexes are assigned; the others keep whatever they held before.
    ''' </summary>
    Dim Ax(100) As Single, Ay(100) As Single, Cx(50) As Single, Cy(50) As Single
    Dim Yb As Single
    ''' <summary>
    ''' Corner points for the outlines in 製稿圖層; each LineGOB call there reads one consecutive index
    ''' range.
    ''' </summary>
    Dim Dx(50) As Single, Dy(50) As Single
    ''' <summary>
    ''' Bx(1)/By(1) mark the top of the right-hand edge, set in 插底糊底盒 and reused by 尺寸標示 as the
    ''' start of the ear-height dimension.
    ''' </summary>
    Dim Bx(50) As Single, By(50) As Single
    ''' <summary>
    ''' Value from 零件.取得糊邊尺寸 for the current SH; it widens the page, sets the tongue depth above the
    ''' lid and sizes the side flap.
    ''' </summary>
    Dim InsertSize As Single
    ''' <summary>
    ''' Master-page size, also used to offset dimension lines; EarSize is clamped to stay below half
    ''' of SL.
    ''' </summary>
    Dim Wid_Size As Single, Heig_Size As Single, EarSize As Single
    Dim Kline_X1 As Single, Kline_Y1 As Single
    Dim Kline_X2 As Single, Kline_Y2 As Single
    ''' <summary>
    ''' Fixed slots copied out of Kline_X/Kline_Y after helper calls: 1–4 lid, 5–8 buckle, 10–11 and
    ''' 12–13 the two ears, 15–18 the Sdicdown bottom; k線 reads them by these slot numbers.
    ''' </summary>
    Dim KLineX(30) As Single, KLINEY(30) As Single
#End Region

#Region "載入圖片"
    ''' <summary>
    ''' The preview depends on the glue side, RadioButton5, TongBuckChkBox and, only when
    ''' RadioButton5 is checked, CheckBox1. If neither glue side is checked, the current image is
    ''' left as it is.
    ''' </summary>
    Public Overrides Sub ShowPicture()
        With PictureBox1
            If PastLeftCheck.Checked Then
                If RadioButton5.Checked = True Then
                    If TongBuckChkBox.Checked = True Then
                        If CheckBox1.Checked Then
                            .Image = My.Resources.Pic_上蓋勾插左糊舌扣平面圖
                        Else
                            .Image = My.Resources.插底糊底盒LHS
                        End If
                    Else
                        If CheckBox1.Checked Then
                            .Image = My.Resources.Pic_上蓋勾插左糊無舌扣平面圖
                        Else
                            .Image = My.Resources.插底糊底盒LNS
                        End If
                    End If
                Else
                    If TongBuckChkBox.Checked = True Then
                        .Image = My.Resources.插底糊底盒LHF
                    Else
                        .Image = My.Resources.插底糊底盒LNF
                    End If
                End If
            ElseIf PastRightCheck.Checked Then
                If RadioButton5.Checked = True Then
                    If TongBuckChkBox.Checked = True Then
                        If CheckBox1.Checked Then
                            .Image = My.Resources.Pic_上蓋勾插右糊有舌扣平面圖
                        Else
                            .Image = My.Resources.插底糊底盒RHS
                        End If
                    Else
                        If CheckBox1.Checked Then
                            .Image = My.Resources.Pic_上蓋勾插右糊無舌扣平面圖
                        Else
                            .Image = My.Resources.插底糊底盒RNS
                        End If
                    End If
                Else
                    If TongBuckChkBox.Checked = True Then
                        .Image = My.Resources.插底糊底盒RHF
                    Else
                        .Image = My.Resources.插底糊底盒RNF
                    End If
                End If
            End If
        End With
    End Sub
#End Region

#Region "主功能"
    ''' <summary>
    ''' Order matters here: sizes first, then points, then outline, then k線, grouping and layer
    ''' lock, then the optional layers, which depend on the fields set earlier in this method.
    ''' </summary>
    Sub 插底糊底盒()
        Dim sY
        Dim Lid_H As Single, Lid_N As Single, Lid_W As Single, Lid_S As Single
        Dim Pm(10)

        ' Inputs are millimetres divided by 10 to get drawing units; UsersName multiplies back by
        ' 10 for the label. Val turns non-numeric or empty text into 0.
        SW = Val(TextBox1.Text) / 10
        SL = Val(TextBox2.Text) / 10
        SH = Val(TextBox3.Text) / 10

        ' Buckle values count only when TongBuckChkBox is checked; otherwise both are zero and
        ' TextBox5/6 are ignored.
        If TongBuckChkBox.Checked Then
            Lid_N = Val(TextBox6.Text) / 10
            Lid_H = Val(TextBox5.Text) / 10
        Else
            Lid_N = 0
            Lid_H = 0
        End If

        If (RadioButtonA1A.Checked) Then
            'A紙
            A_Size = 0
            B_Size = 0.1
        ElseIf (RadioButtonA2A.Checked) Then
            A_Size = 0.2
            B_Size = 0.2
        ElseIf (RadioButtonA3A.Checked) Then
            A_Size = 0.3
            B_Size = 0.3
        ElseIf (RadioButtonA4A.Checked) Then
            A_Size = Val(Tex_PaperDepthA.Text) / 10
            B_Size = Val(Tex_PaperDepthA.Text) / 10
        End If

        ' A_Size/B_Size come from the paper radios above (0 and 0.1, 0.2, 0.3, or the custom
        ' millimetre value divided by 10). If no radio is checked, they keep earlier values. Yb is
        ' half of A_Size and is the drop used for offset fold points and the right edge.
        Yb = A_Size / 2
        ' InsertSize depends only on SH and must be known before the page size and points are
        ' computed.
        InsertSize = 零件.取得糊邊尺寸(SH)

        '取耳片大小
        If SH >= 10 Then
            ' The ear ratio falls as SH grows: 0.8 up to 2, 0.7 above 2 and below 7, 0.55 from 7
            ' to under 10, and 0.35 from 10 up, so every SH gets a value.
            EarSize = SH * 0.35
        ElseIf (SH >= 7) And (SH < 10) Then
            EarSize = SH * 0.55
        ElseIf (SH > 5) And (SH < 7) Then
            EarSize = SH * 0.7
        ElseIf SH <= 5 And SH > 2 Then
            EarSize = SH * 0.7
        ElseIf SH <= 2 Then
            EarSize = SH * 0.8
        End If

        ' Example: SH=8 gives 8*0.55=4.4, but with SL=6 that is at least SL/2=3, so EarSize
        ' becomes 2.8.
        If EarSize >= SL / 2 Then EarSize = SL / 2 - 0.2

        ' Example: SW=10, SL=6 and InsertSize 1.5 give (16)*2+1.5+2=35.5, one unit of margin on
        ' each side.
        Wid_Size = (SW + SL) * 2 + InsertSize + 2
        ' Int(SL/3*100)/100 truncates SL/3 to two decimals: SL=6 gives 2, so with SH=8 and
        ' InsertSize 1.5 the height is 6+1.5+8+4+2=21.5; SL=5 gives 1.66, adding 3.32.
        Heig_Size = SL + InsertSize + SH + Int(SL / 3 * 100) / 100 * 2 + 2

        If PastLeftCheck.Checked Then
            ' Negated into Ax(1): with left glue Ax(1)=InsertSize+1, leaving room for the flap on
            ' the left. With right glue Ax(1)=1 and the flap goes past Ax(20). Since
            ' Ax(20)=Ax(1)+2*(SW+SL), the outline ends one unit from both page edges either way.
            Lid_W = -InsertSize - 1
        Else
            Lid_W = -1
        End If

        ' Places Ay(1) so that Ay(4)=Ay(1)+SL+InsertSize lands at Heig_Size-1 and Ay(55) lands at
        ' 1, giving one unit of margin at top and bottom.
        Lid_S = Heig_Size - (SL + InsertSize) - 1

        SetNewPage()
        doc1.MasterPage.SetSize(Wid_Size, Heig_Size)
        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate()
        ' Label text is the sizes converted back to millimetres.
        UsersName(0.3, 0.3, SW * 10 & " X " & SL * 10 & " X " & SH * 10 & "mm")

        'A
        Ax(1) = -Lid_W
        ' Ax(1),Ay(1) is the anchor. Panels run right from it with widths SW, SL, SW, SL (Ax(7),
        ' Ax(13), Ax(14), Ax(20)). The lid of height SL and a tongue of InsertSize rise above it,
        ' and the walls of height SH fall to Ay(57).
        Ay(1) = Lid_S
        'B
        Ax(2) = Ax(1)
        Ay(2) = Ay(1) + SL
        'C
        Ax(0) = Ax(2) + SW
        Ay(0) = Ay(2)
        '插舌
        Ax(4) = Ax(2)
        Ay(4) = Ay(2) + InsertSize
        'Ax(5)
        Ax(5) = Ax(2) + (SW - InsertSize / 2)
        Ay(5) = Ay(2) + InsertSize
        'G
        Ax(7) = Ax(1) + SW
        Ay(7) = Ay(1)
        ' Fold points shifted by paper thickness: Ax(8) sits A_Size right of and Yb below Ax(7),
        ' and Ax(12)=Ax(7)+SL-B_Size. This makes that segment SL-A_Size-B_Size long.
        Ax(8) = Ax(7) + A_Size
        Ay(8) = Ay(7) - Yb
        'H
        Ax(12) = Ax(8) + (SL - A_Size) - B_Size
        Ay(12) = Ay(8)
        'Ax(13)
        Ax(13) = Ax(7) + SL
        Ay(13) = Ay(7)
        'Ax(14)
        Ax(14) = Ax(13) + SW
        Ay(14) = Ay(13)
        'Ax(15)
        Ax(15) = Ax(14) + A_Size
        Ay(15) = Ay(14) - Yb
        'I
        Ax(19) = Ax(14) + (SL - A_Size)
        Ay(19) = Ay(14)
        'Ax(20)
        Ax(20) = Ax(14) + SL
        Ay(20) = Ay(14)
        'J
        Ax(21) = Ax(20) + InsertSize
        Ay(21) = Ay(20) - 0.5
        'Ax(22)
        Ax(22) = Ax(21)
        Ay(22) = Ay(21) + 15
        'Ax(23)
        Ax(23) = Ax(20)
        Ay(23) = Ay(20) - SH
        'Ax(24)
        Ax(24) = Ax(23)
        Ay(24) = Ay(23)
        'Ax(25)
        Ax(25) = Ax(24)
        Ay(25) = Ay(24) - SH
        '插舌
        Ax(27) = Ax(25) - InsertSize / 2
        Ay(27) = Ay(25) - InsertSize
        'Ax(28)
        Ax(28) = Ax(27) - (SL - InsertSize / 2)
        Ay(28) = Ay(27)

        '外側
        Ax(29) = Ax(14) + B_Size
        Ay(29) = Ay(14) - SH
        'Ax(30)
        Ax(30) = Ax(14)
        Ay(30) = Ay(14) - SH
        'Ax(31)
        Ax(31) = Ax(30)
        Ay(31) = Ay(30)
        'IP
        Ax(32) = Ax(24) - SL - A_Size
        Ay(32) = Ay(24)
        '內側
        'Ax(36)
        Ax(36) = Ax(31) - (SH - A_Size)
        Ay(36) = Ay(31)
        'IP
        Ax(37) = Ax(31) - SH
        Ay(37) = Ay(36)
        'Ax(38)
        Ax(38) = Ax(13)
        Ay(38) = Ay(13) - SH
        '外側
        Ax(39) = Ax(13)
        Ay(39) = Ay(13) - SH
        Ax(40) = Ax(39) - B_Size
        Ay(40) = Ay(39)
        '內側
        'Ax(43)
        Ax(43) = Ax(38) - (SH - A_Size)
        Ay(43) = Ay(38)
        'IP
        Ax(44) = Ax(38) - SH
        Ay(44) = Ay(38) + Yb

        Ax(45) = Ax(1) + SW
        Ay(45) = Ay(1) - SH
        '外側
        Ax(46) = Ax(1) + SW
        Ay(46) = Ay(1) - SH
        Ax(47) = Ax(46) - B_Size
        Ay(47) = Ay(46)
        '布底板
        '上蓋

        Ax(55) = Ax(1) + B_Size
        ' Lowest line of the layout: SH below Ay(1) plus twice the truncated SL/3, the same amount
        ' added in Heig_Size.
        Ay(55) = Ay(1) - SH - Int(SL / 3 * 100) / 100 * 2
        Ax(56) = Ax(1) + B_Size
        Ay(56) = Ay(1) - SH

        Ax(57) = Ax(1)
        Ay(57) = Ay(1) - SH
        Ax(58) = Ax(1)
        Ay(58) = Ay(1)

        ' sX starts as a zero-length segment; after the drawing calls below, its geometry is
        ' replaced from crv by CopyAssign, so all outline drawing must happen in between.
        crv = DRAW.ActiveDocument.CreateCurve
        With DRAW.ActiveLayer
            sX = .CreateLineSegment(Ax(1), Ay(2), Ax(1), Ay(2))
        End With

        ' Lid drawn from the anchor; its fold points are read back from Kline_X/Kline_Y, four with
        ' the buckle and two without.
        Pm(1) = UP_lid1(Ax(1), Ay(1), SW, SL, InsertSize, Lid_N, 0, Kline_X, Kline_Y)

        If TongBuckChkBox.Checked Then
            KLineX(1) = Kline_X(1)
            KLINEY(1) = Kline_Y(1)
            KLineX(2) = Kline_X(2)
            KLINEY(2) = Kline_Y(2)
            KLineX(3) = Kline_X(3)
            KLINEY(3) = Kline_Y(3)
            KLineX(4) = Kline_X(4)
            KLINEY(4) = Kline_Y(4)
        Else
            KLineX(1) = Kline_X(1)
            KLINEY(1) = Kline_Y(1)
            KLineX(2) = Kline_X(2)
            KLINEY(2) = Kline_Y(2)
        End If

        '—'—'—'—'—'—'—'—'—'—'—'—'—'單底
        If EarRadioButton1.Checked Then
            ' Ear beside the lid at Ax(7); its two fold points are read from Kline_X/Kline_Y right
            ' after the call and stored in slots 10–11.
            BoxEarNew1(Ax(7), Ay(7), EarSize, SL, A_Size, B_Size, 1, 0)
        Else
            BoxEarNew2(Ax(7), Ay(7), EarSize, SL, A_Size, B_Size, 1, 0)
        End If

        KLineX(10) = Kline_X(1)
        KLINEY(10) = Kline_Y(1)
        KLineX(11) = Kline_X(2)
        KLINEY(11) = Kline_Y(2)
        '—'—'—'—'—'—'—'—'—'—'—'—'—'單底
        If TongBuckChkBox.Checked Then
            ' With the buckle, TonugLine1 draws the top between Ax(13) and Ax(14) and supplies
            ' four points for slots 5–8. Without it, a plain edge from point 13 to 14 is drawn.
            TonugLine1(Ax(13), Ay(13), SW, Lid_H, Lid_N, 1, "up")

            KLineX(5) = Kline_X(1)
            KLINEY(5) = Kline_Y(1)
            KLineX(6) = Kline_X(2)
            KLINEY(6) = Kline_Y(2)
            KLineX(7) = Kline_X(3)
            KLINEY(7) = Kline_Y(3)
            KLineX(8) = Kline_X(4)
            KLINEY(8) = Kline_Y(4)
        Else
            LineGO1(Ax, Ay, 13, 14, 0)
        End If
        '—'—'—'—'—'—'—'—'—'—'—'—'—'單底
        If EarRadioButton1.Checked Then
            ' Second ear at Ax(14); its points go to slots 12–13.
            BoxEarNew1(Ax(14), Ay(14), EarSize, SL, A_Size, B_Size, 0, 2)
        Else
            BoxEarNew2(Ax(14), Ay(14), EarSize, SL, A_Size, B_Size, 0, 2)
        End If

        KLineX(12) = Kline_X(1)
        KLINEY(12) = Kline_Y(1)
        KLineX(13) = Kline_X(2)
        KLINEY(13) = Kline_Y(2)
        '—'—'—'—'—'—'—'—'—'—'—'—'—'單底
        If PastLeftCheck.Checked Then
            ' With left glue the right edge is a straight line from Yb below Ax(20) down to
            ' Ay(23). With right glue, PastSide draws a flap outward and Bx(1) is moved InsertSize
            ' right, which 尺寸標示 subtracts back.
            Bx(1) = Ax(20)
            By(1) = Ay(20) - Yb
            Bx(2) = Ax(23)
            By(2) = Ay(23)
            LineGO1(Bx, By, 1, 2, 0)
        Else
            Bx(1) = Ax(20) + InsertSize
            By(1) = Ay(20) - Yb
            PastSide(Ax(20), Ay(20) - Yb, SH - Yb, InsertSize, "R")
        End If
        '—'—'—'—'—'—'—'—'—'—'—'—'—'單底
        If RadioButton5.Checked Then
            ' RadioButton5 draws the InsertdowA bottom, passing 1 when CheckBox1 is checked.
            ' Otherwise Sdicdown draws it and its four points fill slots 15–18.
            If CheckBox1.Checked Then
                InsertdowA(Ax(57), Ay(57), 0, SW, SL, SH, B_Size, 1)
            Else
                InsertdowA(Ax(57), Ay(57), 0, SW, SL, SH, B_Size, 0)
            End If
        Else
            Pm(6) = Sdicdown(Ax(57), Ay(57), 0, SH, SL, SW, A_Size, Me)

            KLineX(15) = Kline_X(1)
            KLINEY(15) = Kline_Y(1)
            KLineX(16) = Kline_X(2)
            KLINEY(16) = Kline_Y(2)
            KLineX(17) = Kline_X(3)
            KLINEY(17) = Kline_Y(3)
            KLineX(18) = Kline_X(4)
            KLINEY(18) = Kline_Y(4)
        End If
        '—'—'—'—'—'—'—'—'—'—'—'—'—'單底
        If PastLeftCheck.Checked Then
            ' Left glue puts the flap on the left edge; otherwise the edge is the straight line
            ' from point 57 to 58.
            PastSide(Ax(1), Ay(1), SH, InsertSize, "L")
        Else
            LineGO1(Ax, Ay, 57, 58, 0)
        End If
        '—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'

        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()

        SetOutLineColor(0, sX)
        ' The grouping step after k線 selects the outline by this name.
        sX.Name = "Dstr_BoxTM_Line"

        '寫入K線編號
        k線()

        '—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'
        DRAW.ActiveDocument.CreateSelection(DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_Boxk_Line"), DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_BoxTM_Line"))
        ' Both named shapes are grouped, so k線 must already have created Dstr_Boxk_Line.
        sY = DRAW.ActiveSelection.Group

        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate()
        ' The outline layer is locked before the optional layers are drawn, each gated by its own
        ' checkbox.
        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Editable = False

        製稿圖層()
        導線()
        裁切線()
        尺寸標示()

        ' Ends with 製稿圖層 active whatever options were drawn.
        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()

    End Sub
#End Region

#Region "尺寸標示"
    ''' <summary>
    ''' Runs only when Chk_Dimension_A is checked. Adds widths along the top, a vertical chain on
    ''' the left and the ear height on the right, then hides the layer, locks it and excludes it
    ''' from printing.
    ''' </summary>
    Sub 尺寸標示()
        If Chk_Dimension_A.Checked = True Then
            ' These locals are Singles and shadow the shape variable sX used by the other methods.
            Dim sX As Single, sY As Single, sX1 As Single, sY1 As Single, sHalf As Single
            DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate()
            sHalf = Heig_Size / 2

            ' Lid width Ax(2)–Ax(0) and the three panels from Ax(7) to Ax(20), offset by half the
            ' page height plus one.
            sX = Ax(2) : sY = Ay(2) : sX1 = Ax(0) : SizelineW1(sX, sY, sX1, sHalf + 1, 0)
            sX = Ax(7) : sY = Ay(7) : sX1 = Ax(13) : SizelineW1(sX, sY, sX1, sHalf + 1, 0)
            sX = Ax(13) : sY = Ay(13) : sX1 = Ax(14) : SizelineW1(sX, sY, sX1, sHalf + 1, 0)
            sX = Ax(14) : sY = Ay(14) : sX1 = Ax(20) : SizelineW1(sX, sY, sX1, sHalf + 1, 0)

            If PastLeftCheck.Checked Then
                sY1 = -1
            Else
                sY1 = -1
            End If

            sHalf = Wid_Size / 2

            ' Vertical chain from the tongue top downward: InsertSize, SL, SH and the bottom
            ' flaps. Here sX still holds Ax(14) from the last width line.
            SizelineH1(Ay(4), Ax(4), Ay(2), -sHalf + sY1, sX - sHalf + 1, 0)
            SizelineH1(Ay(2), Ax(2), Ay(1), -sHalf + sY1, 0, 0)
            SizelineH1(Ay(1), Ax(1), Ay(57), -sHalf + sY1, 0, 0)
            SizelineH1(Ay(57), Ax(57), Ay(55), -sHalf + sY1, 0, 0)

            If PastLeftCheck.Checked Then
                ' With right glue Bx(1) lies InsertSize past Ax(20), so it is subtracted to
                ' measure at the panel edge.
                SizelineH1(By(1), Bx(1), By(1) + EarSize, sHalf + 1, 0, 0)
            Else
                SizelineH1(By(1), Bx(1) - InsertSize, By(1) + EarSize, sHalf + 1, 0, 0)
            End If

            DRAW.ActivePage.Layers(My.Resources.尺寸標示).Visible = False
            DRAW.ActivePage.Layers(My.Resources.尺寸標示).Editable = False
            DRAW.ActivePage.Layers(My.Resources.尺寸標示).Printable = False

        End If
    End Sub
#End Region

#Region "裁切線"
    ''' <summary>
    ''' Crop marks on the 裁切線 layer, built with the same zero-length-segment and CopyAssign steps as
    ''' the outline, when Chk_CutLine_A is checked.
    ''' </summary>
    Sub 裁切線()
        If Chk_CutLine_A.Checked = True Then
            DRAW.ActivePage.Layers(My.Resources.裁切線).Activate()

            crv = DRAW.ActiveDocument.CreateCurve
            With DRAW.ActiveLayer
                sX = .CreateLineSegment(Ax(0), Ay(0), Ax(0), Ay(0))
            End With

            ' Ay(1)+SL+InsertSize equals Ay(4), the tongue top, so these marks run along the top
            ' edge at the panel columns.
            DrawLineArta1(Ax(1), Ay(1) + SL + InsertSize, 3)
            DrawLineArta1(Ax(8), Ay(1) + SL + InsertSize, 3)
            DrawLineArta1(Ax(13), Ay(1) + SL + InsertSize, 3)
            DrawLineArta1(Ax(14), Ay(1) + SL + InsertSize, 3)
            DrawLineArta1(Ax(20), Ay(1) + SL + InsertSize, 3)

            If PastLeftCheck.Checked Then
                DrawLineArta1(Ax(21), Ay(1), 3)
            Else
                DrawLineArta1(Ax(1) - InsertSize, Ay(1), 3)
            End If
            DrawLineArta1(Ax(5) + InsertSize / 2, Ay(5), 2)
            DrawLineArta1(Ax(0), Ay(0), 2)
            DrawLineArta1(Ax(20), Ay(20), 2)
            DrawLineArta1(Ax(23), Ay(23), 2)
            If PastLeftCheck.Checked Then
                DrawLineArta1(Ax(23) + InsertSize, Ay(23), 0)
            Else
                DrawLineArta1(Ax(57) - InsertSize, Ay(57), 0)

            End If
            ' Bottom row of marks at Ay(55), one per panel column.
            DrawLineArta1(Ax(23), Ay(55), 0)
            DrawLineArta1(Ax(30), Ay(55), 0)
            DrawLineArta1(Ax(39), Ay(55), 0)
            DrawLineArta1(Ax(46), Ay(55), 0)
            DrawLineArta1(Ax(57), Ay(55), 0)

            DrawLineArta1(Ax(4), Ay(4), 1)
            DrawLineArta1(Ax(2), Ay(2), 1)
            DrawLineArta1(Ax(1), Ay(1), 1)
            DrawLineArta1(Ax(57), Ay(57), 1)

            sX.Curve.CopyAssign(crv)
            sX.Fill.ApplyNoFill()
            ' Locked once its curve is assigned.
            DRAW.ActivePage.Layers(My.Resources.裁切線).Editable = False

        End If
    End Sub
#End Region

#Region "製稿圖層"
    ''' <summary>
    ''' Runs only when Chk_Buld_A is checked. Draws five shapes around the panels, each from a
    ''' consecutive range of Dx/Dy passed to LineGOB, with corners pushed out by 0.5 or 1.
    ''' </summary>
    Sub 製稿圖層()

        If Chk_Buld_A.Checked Then

            Dim Right As Single
            DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()

            If TongBuckChkBox.Checked Then
                Right = 1
            Else
                Right = 0.5
            End If
            'DxptA
            Dx(1) = Ax(1) - 0.5
            Dy(1) = Ay(1)
            Dx(2) = Ax(7)
            Dy(2) = Ay(1)
            Dx(3) = Ax(46)
            Dy(3) = Ay(46) - 1
            Dx(4) = Ax(57) - 0.5
            Dy(4) = Ay(57) - 1

            ' Repeating the first point closes the first shape over the range 1 to 5.
            Dx(5) = Dx(1)
            Dy(5) = Dy(1)
            LineGOB(Dx, Dy, 1, 5, 0, 10, 0, 0)
            'DxptA
            Dx(6) = Ax(7)
            Dy(6) = Ay(7)
            Dx(7) = Ax(7) + 1
            Dy(7) = Ay(7) + 1

            Dx(8) = Ax(13)
            Dy(8) = Ay(13) + 1
            Dx(9) = Ax(39)
            Dy(9) = Ay(39) - 1
            Dx(10) = Ax(46)
            Dy(10) = Ay(46) - 1
            LineGOB(Dx, Dy, 6, 10, 10, 0, 10, 0)

            'DxptA
            Dx(11) = Ax(13)
            Dy(11) = Ay(13) + 1
            Dx(12) = Ax(13)
            Dy(12) = Ay(13) + 1
            Dx(13) = Ax(13)
            Dy(13) = Ay(13) + 1
            Dx(14) = Ax(13)
            Dy(14) = Ay(13) + 1
            Dx(15) = Ax(13)
            Dy(15) = Ay(13) + 1
            Dx(16) = Ax(14)
            Dy(16) = Ay(14) + 1
            Dx(17) = Ax(30)
            Dy(17) = Ay(30) - 1
            Dx(18) = Ax(39)
            Dy(18) = Ay(39) - 1
            LineGOB(Dx, Dy, 11, 18, 0, 10, 0, 0)
            'DxptA
            Dx(19) = Ax(14)
            Dy(19) = Ay(14) + 1
            Dx(20) = Ax(20) + 0.5
            Dy(20) = Ay(20) + 1
            Dx(21) = Ax(23) + 0.5
            Dy(21) = Ay(23) - 1
            Dx(22) = Ax(30)
            Dy(22) = Ay(30) - 1
            LineGOB(Dx, Dy, 19, 22, 10, 0, 10, 0)
            'DxptA
            Dx(23) = Ax(2) - 0.5
            Dy(23) = Ay(2) + 0.5
            Dx(24) = Ax(0) + 1
            Dy(24) = Ay(0) + 0.5
            Dx(25) = Ax(7) + 1
            Dy(25) = Ay(7) + 1
            Dx(26) = Ax(7)
            Dy(26) = Ay(7)
            Dx(27) = Ax(1) - 0.5
            Dy(27) = Ay(1)
            ' Last shape: lid and tongue outline from Ax(2)-0.5 round to the anchor.
            LineGOB(Dx, Dy, 23, 27, 10, 10, 0, 0)
        End If
    End Sub
#End Region

#Region "導線"
    ''' <summary>
    ''' Guidelines when Chk_GuideLine_A is checked. The first list, called with 1, sits at the panel
    ''' x positions plus the 0.5 and 1 offsets used in 製稿圖層. The second, called with 0, sits at the
    ''' y levels from tongue top to bottom.
    ''' </summary>
    Sub 導線()
        If Chk_GuideLine_A.Checked = True Then
            GuideLine(Ax(1) - 0.5, 1)
            GuideLine(Ax(1), 1)
            GuideLine(Ax(7), 1)
            GuideLine(Ax(7) + 1, 1)
            GuideLine(Ax(13), 1)
            GuideLine(Ax(14), 1)
            GuideLine(Ax(20), 1)
            GuideLine(Ax(20) + 0.5, 1)

            GuideLine(Ay(4), 0)
            GuideLine(Ay(2) + 0.5, 0)
            GuideLine(Ay(2), 0)
            GuideLine(Ay(1), 0)
            GuideLine(Ay(57), 0)
            GuideLine(Ay(57) - 1, 0)
            GuideLine(Ay(55), 0)
        End If
    End Sub
#End Region

#Region "一般外箱K線"
    ''' <summary>
    ''' Draws all fold lines into one shape named Dstr_Boxk_Line, which 插底糊底盒 groups with the
    ''' outline. Each section draws either a pair of Cx/Cy points set just before it or a pair of
    ''' KLineX/KLINEY slots saved during the outline, passing 1 as LineGO1's last argument where the
    ''' outline passes 0.
    ''' </summary>
    Sub k線()
        Dim myX(15) As Object
        '設定參數
        '建立虛拟線
        '—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'
        crv = DRAW.ActiveDocument.CreateCurve
        ' Create the line segment
        With DRAW.ActiveLayer
            ' The start point does not matter; the geometry is replaced from crv at the end.
            sX = .CreateLineSegment(Cx(1), Cy(1), Cx(1), Cy(1))
        End With
        Cx(1) = Ax(1)
        Cy(1) = Ay(1)
        Cx(2) = Ax(7)
        Cy(2) = Cy(1)

        ' Top fold of the first wall, from Ax(1) to Ax(7) along Ay(1).
        LineGO1(Cx, Cy, 1, 2, 1)
        '—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'
        Cx(3) = Ax(8)
        Cy(3) = Ay(8)
        Cx(4) = Ax(12)
        Cy(4) = Ay(12)

        ' Ear folds come from slots 10–11 and 12–13 saved after BoxEarNew1/2.
        LineGO1(KLineX, KLINEY, 10, 11, 1)
        '—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—
        Cx(5) = Ax(15)
        Cy(5) = Ay(15)
        Cx(6) = Ax(19)
        Cy(6) = Cy(5)

        LineGO1(KLineX, KLINEY, 12, 13, 1)
        '—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—
        Cx(7) = Ax(56)
        Cy(7) = Ay(56)
        Cx(8) = Ax(47)
        Cy(8) = Cy(7)

        ' These four segments follow the wall base Ay(1)-SH panel by panel; the first two are
        ' inset by B_Size at one or both ends.
        LineGO1(Cx, Cy, 7, 8, 1)
        '—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'
        Cx(9) = Ax(45)
        Cy(9) = Ay(45)
        Cx(10) = Ax(40)
        Cy(10) = Cy(9)

        LineGO1(Cx, Cy, 9, 10, 1)
        '—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'
        Cx(11) = Ax(38)
        Cy(11) = Ay(38)
        Cx(12) = Ax(31)
        Cy(12) = Cy(11)

        LineGO1(Cx, Cy, 11, 12, 1)
        '—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'
        Cx(13) = Ax(30)
        Cy(13) = Ay(30)
        Cx(14) = Ax(24)
        Cy(14) = Cy(13)

        LineGO1(Cx, Cy, 13, 14, 1)
        '—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'
        If TongBuckChkBox.Checked Then
            ' Lid folds: slots 1–4 and buckle slots 5–8 with the buckle, only slots 1–2 without,
            ' matching what 插底糊底盒 copied.
            LineGO1(KLineX, KLINEY, 1, 2, 1)
            LineGO1(KLineX, KLINEY, 3, 4, 1)
            LineGO1(KLineX, KLINEY, 5, 6, 1)
            LineGO1(KLineX, KLINEY, 7, 8, 1)
        Else
            LineGO1(KLineX, KLINEY, 1, 2, 1)
        End If
        '—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'
        Cx(15) = Ax(7)
        Cy(15) = Ay(7)
        Cx(16) = Ax(46)
        Cy(16) = Ay(46)

        ' Vertical folds between walls at Ax(7), Ax(13) and Ax(14), from Ay(1) down to the wall
        ' base.
        LineGO1(Cx, Cy, 15, 16, 1)
        '—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'
        Cx(17) = Ax(13)
        Cy(17) = Ay(13)
        Cx(18) = Ax(39)
        Cy(18) = Ay(39)

        LineGO1(Cx, Cy, 17, 18, 1)
        '—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'
        Cx(19) = Ax(14)
        Cy(19) = Ay(14)
        Cx(20) = Ax(30)
        Cy(20) = Ay(30)

        LineGO1(Cx, Cy, 19, 20, 1)
        '—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'
        If PastLeftCheck.Checked Then
            ' The last vertical fold sits on the glued side: at Ax(1) with left glue, on the right
            ' edge below Ax(20) otherwise.
            Cx(21) = Ax(1)
            Cy(21) = Ay(1)
            Cx(22) = Ax(57)
            Cy(22) = Ay(57)

            LineGO1(Cx, Cy, 21, 22, 1)
        Else
            Cx(21) = Ax(20)
            Cy(21) = Ay(20) - Yb
            Cx(22) = Ax(23)
            Cy(22) = Ay(23)

            LineGO1(Cx, Cy, 21, 22, 1)
        End If

        '—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'—'
        If RadioButton6.Checked Then
            ' Slots 15–18 are filled only when Sdicdown ran, which is when RadioButton5 is not
            ' checked.
            LineGO1(KLineX, KLINEY, 15, 16, 1)
            LineGO1(KLineX, KLINEY, 17, 18, 1)
        End If

        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()

        sX.Name = "Dstr_Boxk_Line"

        sX = Nothing
    End Sub
#End Region

    ''' <summary>
    ''' Stops if OpenDRAW returns False; the form is minimised while drawing and the drawing window
    ''' goes full screen afterwards.
    ''' </summary>
    Public Overrides Sub Go開始繪製()
        If OpenDRAW() = False Then
            Exit Sub
        End If
        WindowState = FormWindowState.Minimized

        插底糊底盒()

        DRAW.ActiveWindow.FullScreen = True
    End Sub

    ''' <summary>
    ''' Either glue-side box refreshes the preview.
    ''' </summary>
    Private Sub PastLeftCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PastLeftCheck.CheckedChanged, PastRightCheck.CheckedChanged

        ShowPicture()
    End Sub

    ''' <summary>
    ''' Buckle sizes are editable only with the buckle, matching 插底糊底盒, which reads TextBox5/6 only
    ''' then.
    ''' </summary>
    Private Sub TongBuckChkBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TongBuckChkBox.CheckedChanged
        If TongBuckChkBox.Checked = True Then
            TextBox5.Enabled = True
            TextBox6.Enabled = True
        Else
            TextBox5.Enabled = False
            TextBox6.Enabled = False
        End If
        ShowPicture()
    End Sub

    ''' <summary>
    ''' SoftTitle picks the bottom style: both lid titles show RadioButton5, the second also
    ''' checking CheckBox1, and any other title uses RadioButton6. SoftFunction then hides and
    ''' clears options: 3 drops build and dimension, 2 also cut lines, and 0 shows a message and
    ''' ends the application.
    ''' </summary>
    Private Sub BA002_Frm_插底糊底_Load(sender As Object, e As EventArgs) Handles Me.Load
        Startindex = True
        Me.Text = SoftTitle
        If SoftTitle = My.Resources.上蓋插底盒 Then
            RadioButton5.Visible = True
            RadioButton5.Checked = True
            RadioButton6.Visible = False
        ElseIf SoftTitle = My.Resources.上蓋勾插底盒 Then
            RadioButton5.Visible = True
            RadioButton5.Checked = True
            CheckBox1.Checked = True
            RadioButton6.Visible = False
        Else
            RadioButton5.Visible = False
            RadioButton6.Visible = True
            RadioButton6.Checked = True
        End If
        ShowPicture()

        Select Case SoftFunction
            Case 4
                '全功能
            Case 3
                '無底盒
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
                '基本版
            Case 0
                '體驗版
                MsgBox("體驗版到期")
                End
        End Select
    End Sub

    Private Sub GroupBox2_Enter(sender As Object, e As EventArgs) Handles GroupBox2.Enter

    End Sub


End Class
