''' <summary>
''' Draws the flat die-line of a display box with either a tuck or a glued bottom into the active
''' drawing document, and shows a matching preview picture on the form. Go開始繪製 opens the drawing
''' program and calls 插底糊底盒, which reads millimetre inputs, fills the shared point table Ax/Ay and
''' draws the cut outline. It then calls k線 for the fold lines, followed by the optional layers
''' 製稿圖層, 導線, 裁切線 and 尺寸標示. Those later routines only read Ax/Ay, Bx/By and KLineX/KLINEY, so they
''' give correct results only after the main routine has filled them in the same run. ShowPicture
''' and the Load handler keep the preview picture and the visible options consistent with the chosen
''' box variant.
''' </summary>
Public Class BA025_Frm_插底糊底展示盒
    Inherits frmBase
    Dim Startindex As Boolean
    Dim lr1
    ''' <summary>
    ''' Ax/Ay hold the named layout points, using fixed indices with gaps. Cx/Cy hold fold-line
    ''' endpoints for k線, Dx/Dy hold the outline points for 製稿圖層, and Bx/By keep the glue-side start
    ''' point for 尺寸標示. Yb is half of A_Size and is the downward step used at flap corners.
    ''' </summary>
    Dim Ax(100) As Single, Ay(100) As Single, Cx(50) As Single, Cy(50) As Single, Yb As Single, Dx(50) As Single, Dy(50) As Single, Bx(50) As Single, By(50) As Single
    Dim InsertSize As Single, Wid_Size As Single, Heig_Size As Single, EarSize As Single
    Dim Kline_X1 As Single, Kline_Y1 As Single, Kline_X2 As Single, Kline_Y2 As Single
    ''' <summary>
    ''' Crease endpoints are copied out of the shared Kline_X/Kline_Y right after each helper call,
    ''' because the next helper overwrites them. Slots 1-8 belong to the lid and lock, 10-13 to the
    ''' two ears, and 15-18 to the glued bottom.
    ''' </summary>
    Dim KLineX(30) As Single, KLINEY(30) As Single
    Public Overrides Sub ShowPicture() ''展示圖
        With PictureBox1
            ' The picture depends only on the bottom type and CheckBox1. For a glued bottom, both
            ' TongBuckChkBox branches assign the same image.
            If PastLeftCheck.Checked Then
                If RadioButton5.Checked Then
                    ' With left gluing, a tuck bottom and TongBuckChkBox checked, no image is
                    ' assigned, so whatever picture was shown before stays.
                    If TongBuckChkBox.Checked = True Then
                    Else
                        If CheckBox1.Checked Then
                            .Image = My.Resources.PIC_展示盒_勾插底平面圖
                        Else
                            .Image = My.Resources.PIC_展示盒_插底平面圖
                        End If
                    End If
                Else
                    If TongBuckChkBox.Checked = True Then
                        .Image = My.Resources.PIC_展示盒_糊底平面圖
                    Else
                        .Image = My.Resources.PIC_展示盒_糊底平面圖
                    End If
                End If

            ElseIf PastRightCheck.Checked Then '右粘貼
                If RadioButton5.Checked Then '插底
                    If TongBuckChkBox.Checked = True Then
                        If CheckBox1.Checked Then
                            .Image = My.Resources.PIC_展示盒_勾插底平面圖
                        Else
                            .Image = My.Resources.PIC_展示盒_插底平面圖
                        End If
                    Else
                        If CheckBox1.Checked Then
                            .Image = My.Resources.PIC_展示盒_勾插底平面圖
                        Else
                            .Image = My.Resources.PIC_展示盒_插底平面圖
                        End If
                    End If
                Else
                    If TongBuckChkBox.Checked = True Then
                        .Image = My.Resources.PIC_展示盒_糊底平面圖
                    Else
                        .Image = My.Resources.PIC_展示盒_糊底平面圖

                    End If
                End If
            End If

        End With

    End Sub
    Sub 插底糊底盒()
        Dim myPage As Object
        Dim SizeA As Single, SizeV As Single
        Dim Back_Size As Single, Front_Size As Single
        Dim Lockstr(10) As Object
        ' Inputs are in millimetres and are drawn at one tenth; the label below multiplies by 10
        ' again. Val yields 0 for blank or non-numeric text, so an empty box produces a zero-size
        ' panel.
        SW = Val(TextBox1.Text) / 10 '傳入寬度
        SL = Val(TextBox2.Text) / 10 '傳入長度
        SH = Val(TextBox3.Text) / 10 '傳入高度

        ' The overlap sizes only matter for the lock variant. Otherwise they are passed to UP_lid1
        ' as zero.
        If TongBuckChkBox.Checked = True Then
            Back_Size = Val(TextBox6.Text) / 10 '後背搭接
            Front_Size = Val(TextBox5.Text) / 10 '前搭接
        Else
            Back_Size = 0  '後背搭接
            Front_Size = 0 '前搭接
        End If
        ' Both custom offsets are read from the same text box, so A_Size equals B_Size in that
        ' case. If no option is checked, the values left from the previous run are used.
        If RadioButtonA1A.Checked Then
            A_Size = 0
            B_Size = 0.1

        ElseIf RadioButtonA2A.Checked Then
            A_Size = 0.2
            B_Size = 0.2

        ElseIf RadioButtonA3A.Checked Then
            A_Size = 0.3
            B_Size = 0.3
        ElseIf RadioButtonA4A.Checked Then '自訂
            A_Size = Val(Tex_PaperDepthA.Text) / 10 '塵舌長
            B_Size = Val(Tex_PaperDepthA.Text) / 10 '塵舌長
        End If
        '參數設定 --------------------------------------
        Yb = A_Size / 2
        ' InsertSize is the glue and tuck flap width, derived from the box height. It feeds the
        ' page size, the tuck flap and the glue side.
        InsertSize = 零件.取得糊邊尺寸(SH)
        ' Ear height is a fraction of SH that shrinks as boxes get taller. For example SH=8 falls
        ' in the 7-10 band and gives 4.4, while SH=5 uses 0.7 and gives 3.5.
        If SH >= 10 Then
            EarSize = SH * 0.35
        ElseIf SH >= 7 And SH < 10 Then
            EarSize = SH * 0.55
        ElseIf SH > 5 And SH < 7 Then
            EarSize = SH * 0.7
        ElseIf SH <= 5 And SH > 2 Then
            EarSize = SH * 0.7
        ElseIf SH <= 2 Then
            EarSize = SH * 0.8
        End If
        ' The ear is capped just below half the panel length. For example SL=6 with an ear of 4.4
        ' gives 3 - 0.2 = 2.8.
        If EarSize >= (SL / 2) Then
            EarSize = SL / 2 - 0.2
        End If
        ' The page width is two widths plus two lengths plus the glue flap, plus a 1-unit margin
        ' on each side. For example SW=10, SL=8 and InsertSize=1.5 give 36 + 1.5 + 2 = 39.5.
        Wid_Size = (SW + SL) * 2 + InsertSize + 2
        ' Int(x*100)/100 truncates SL/3 to two decimals and doubles it to reserve room for the
        ' bottom flaps. For example SL=8 gives 2.66*2 = 5.32, so with SH=8 and InsertSize=1.5 the
        ' height is 8 + 1.5 + 8 + 5.32 + 2 = 24.82.
        Heig_Size = SL + InsertSize + SH + Int((SL / 3) * 100) / 100 * 2 + 2
        ' Ax(1) becomes -SizeA. With left gluing the first panel starts at InsertSize+1 so the
        ' flap fits inside the margin; otherwise it starts at 1.
        If PastLeftCheck.Checked Then
            SizeA = (-InsertSize - 1)
        Else
            SizeA = (-1)
        End If
        ' This places the panel top edge so that the lid and tuck above it end 1 unit below the
        ' page top. With the numbers above, Ay(1) = 24.82 - 9.5 - 1 = 14.32.
        SizeV = Heig_Size - (SL + InsertSize) - 1
        '開新檔案
        SetNewPage()

        ' The page must be sized before any shape is created on it.
        doc1.MasterPage.SetSize(Wid_Size, Heig_Size)
        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate()
        '外部傳入
        UsersName(0.3, 0.3, SW * 10 & " X " & SL * 10 & " X " & SH * 10 & "mm")

        '定義點--------------------------------------------------------

        Ax(1) = -SizeA
        ' Ax(1),Ay(1) is the top-left corner of the first body panel, and y grows upward. Panels
        ' run SW, SL, SW, SL through Ax(7), Ax(13), Ax(14) and Ax(20), the lid sits above Ay(1),
        ' and the body and bottom sit below it.
        Ay(1) = SizeV

        Ax(2) = Ax(1)
        Ay(2) = Ay(1) + SL

        Ax(0) = Ax(2) + SW
        Ay(0) = Ay(2)

        Ax(4) = Ax(2)
        ' Ay(4) is the top of the tuck flap, InsertSize above the lid. The guide, crop and
        ' dimension routines all reuse this height.
        Ay(4) = Ay(2) + InsertSize

        ' Adding back InsertSize/2 to Ax(5), as the crop routine does, gives exactly Ax(2)+SW, the
        ' right corner of the tuck.
        Ax(5) = Ax(2) + (SW - InsertSize / 2)
        Ay(5) = Ay(2) + InsertSize

        Ax(7) = Ax(1) + SW
        Ay(7) = Ay(1)

        ' The ear crease starts A_Size inside the panel and Yb below the top edge.
        Ax(8) = Ax(7) + A_Size
        Ay(8) = Ay(7) - Yb

        ' The crease then spans SL - A_Size - B_Size. For example SL=8 with the 0.2 preset gives
        ' 7.6.
        Ax(12) = Ax(8) + (SL - A_Size) - B_Size
        Ay(12) = Ay(8)

        Ax(13) = Ax(7) + SL
        Ay(13) = Ay(7)

        Ax(14) = Ax(13) + SW
        Ay(14) = Ay(13)

        Ax(15) = Ax(14) + A_Size
        Ay(15) = Ay(14) - Yb

        Ax(19) = Ax(14) + (SL - A_Size)
        Ay(19) = Ay(14)

        Ax(20) = Ax(14) + SL
        Ay(20) = Ay(14)

        ' Ax(21) is the outer edge of a glue flap on the right. The crop routine uses it for left
        ' gluing.
        Ax(21) = Ax(20) + InsertSize
        Ay(21) = Ay(20) - 0.5

        Ax(22) = Ax(21)
        Ay(22) = Ay(21) + 15

        Ax(23) = Ax(20)
        Ay(23) = Ay(20) - SH
        Ax(24) = Ax(23)
        Ay(24) = Ay(23)

        Ax(25) = Ax(24)
        Ay(25) = Ay(24) - SH

        Ax(27) = Ax(25) - InsertSize / 2
        Ay(27) = Ay(25) - InsertSize

        Ax(28) = Ax(27) - (SL - InsertSize / 2)
        Ay(28) = Ay(27)

        Ax(29) = Ax(14) + B_Size
        Ay(29) = Ay(14) - SH

        Ax(30) = Ax(14)
        Ay(30) = Ay(14) - SH

        Ax(31) = Ax(30)
        Ay(31) = Ay(30)

        Ax(32) = Ax(24) - SL - A_Size
        Ay(32) = Ay(24)

        Ax(36) = Ax(31) - (SH - A_Size)
        Ay(36) = Ay(31)
        Ax(37) = Ax(31) - SH
        Ay(37) = Ay(36)

        Ax(38) = Ax(13)
        Ay(38) = Ay(13) - SH

        Ax(39) = Ax(13)
        Ay(39) = Ay(13) - SH

        Ax(40) = Ax(39) - B_Size
        Ay(40) = Ay(39)

        Ax(43) = Ax(38) - (SH - A_Size)
        Ay(43) = Ay(38)
        Ax(44) = Ax(38) - SH
        Ay(44) = Ay(38) + Yb

        Ax(45) = Ax(1) + SW
        Ay(45) = Ay(1) - SH

        Ax(46) = Ax(1) + SW
        Ay(46) = Ay(1) - SH

        Ax(47) = Ax(46) - B_Size
        Ay(47) = Ay(46)


        Ax(55) = Ax(1) + B_Size
        ' The bottom limit works out to exactly 1: Ay(1) - SH - 2t equals Heig_Size - SL -
        ' InsertSize - 1 - SH - 2t, where t is the truncated SL/3. So the bottom flaps end on the
        ' lower 1-unit margin.
        Ay(55) = Ay(1) - SH - Int((SL / 3) * 100) / 100 * 2

        Ax(56) = Ax(1) + B_Size
        Ay(56) = Ay(1) - SH

        Ax(57) = Ax(1)
        Ay(57) = Ay(1) - SH
        Ax(58) = Ax(1)
        Ay(58) = Ay(1)
        '----------------------------------------------------------------
        crv = DRAW.ActiveDocument.CreateCurve
        ' sX starts as a zero-length segment. Every helper until the CopyAssign below appends
        ' subpaths to the shared crv, and that call then replaces sX's curve with the whole
        ' outline, so the order of these calls is the drawing order.
        sX = DRAW.ActiveLayer.CreateLineSegment(Ax(1), Ay(2), Ax(1), Ay(2))
        ' The lid helper leaves four crease points when the lock is on and two when it is off.
        ' That is why only the first two or four slots are copied.
        Lockstr(1) = UP_lid1(Ax(1), Ay(1), SW, SL, InsertSize, Back_Size, 0, Kline_X, Kline_Y)
        If TongBuckChkBox.Checked = True Then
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
        ' The same ear helper is called again at Ax(14) with different trailing flags. Its crease
        ' points go to slots 10-11 here and 12-13 later.
        If EarRadioButton1.Checked Then
            BoxEarNew1(Ax(7), Ay(7), EarSize, SL, A_Size, B_Size, 1, 0)
        Else
            BoxEarNew2(Ax(7), Ay(7), EarSize, SL, A_Size, B_Size, 1, 0)
        End If
        KLineX(10) = Kline_X(1)
        KLINEY(10) = Kline_Y(1)
        KLineX(11) = Kline_X(2)
        KLINEY(11) = Kline_Y(2)
        If TongBuckChkBox.Checked = True Then
            ' With the lock, the front-panel top is drawn by TonugLine1 and its four crease points
            ' fill slots 5-8.
            TonugLine1(Ax(13), Ay(13), SW, Front_Size, Back_Size, 1, "up")
            KLineX(5) = Kline_X(1)
            KLINEY(5) = Kline_Y(1)
            KLineX(6) = Kline_X(2)
            KLINEY(6) = Kline_Y(2)
            KLineX(7) = Kline_X(3)
            KLINEY(7) = Kline_Y(3)
            KLineX(8) = Kline_X(4)
            KLINEY(8) = Kline_Y(4)
        Else
            ' Without the lock, the top edge of the front panel is a straight line. A notch is cut
            ' into that panel, and an arched tab is drawn at mid-height on the first panel's lid.
            LineGO1(Ax, Ay, 13, 14, 0)
            前凹(Ax(13), Ay(13), SW, SH, SW / 8)
            上凸(Ax(1), Ay(1) + (SW / 2), SW, SH, SW / 8)


        End If
        If EarRadioButton1.Checked Then
            BoxEarNew1(Ax(14), Ay(14), EarSize, SL, A_Size, B_Size, 0, 2)
        Else
            BoxEarNew2(Ax(14), Ay(14), EarSize, SL, A_Size, B_Size, 0, 2)
        End If
        KLineX(12) = Kline_X(1)
        KLINEY(12) = Kline_Y(1)
        KLineX(13) = Kline_X(2)
        KLINEY(13) = Kline_Y(2)
        ' Bx(1) records where the glue-side dimension starts. With right gluing it sits InsertSize
        ' further right, and 尺寸標示 subtracts that again.
        If PastLeftCheck.Checked Then
            Bx(1) = Ax(20)
            By(1) = Ay(20) - Yb
            Bx(2) = Ax(23)
            By(2) = Ay(23)
            LineGO1(Bx, By, 1, 2, 0)
        Else
            Bx(1) = Ax(20) + InsertSize
            By(1) = Ay(20) - Yb
            ' The right glue flap starts Yb below the panel top, so its height is SH - Yb.
            PastSide(Ax(20), Ay(20) - Yb, SH - Yb, InsertSize, "R")
        End If

        ' A tuck bottom passes CheckBox1 as the last flag, which selects the hook picture in
        ' ShowPicture. A glued bottom keeps its four crease points for k線, which draws them only
        ' when RadioButton6 is checked.
        If RadioButton5.Checked Then '插底
            If CheckBox1.Checked Then
                InsertdowA(Ax(57), Ay(57), 0, SW, SL, SH, B_Size, 1)
            Else
                InsertdowA(Ax(57), Ay(57), 0, SW, SL, SH, B_Size, 0)
            End If
        Else
            Lockstr(6) = Sdicdown(Ax(57), Ay(57), 0, SH, SL, SW, A_Size, Me)
            KLineX(15) = Kline_X(1)
            KLINEY(15) = Kline_Y(1)
            KLineX(16) = Kline_X(2)
            KLINEY(16) = Kline_Y(2)
            KLineX(17) = Kline_X(3)
            KLINEY(17) = Kline_Y(3)
            KLineX(18) = Kline_X(4)
            KLINEY(18) = Kline_Y(4)
        End If

        ' With left gluing the flap is on the first panel; otherwise that edge is just closed with
        ' a vertical line from Ax(57) to Ax(58).
        If PastLeftCheck.Checked Then
            PastSide(Ax(1), Ay(1), SH, InsertSize, "L")
        Else
            LineGO1(Ax, Ay, 57, 58, 0)
        End If
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        SetOutLineColor(0, sX)
        ' The name lets the selection step find this shape on the layer.
        sX.Name = "Dstr_BoxTM_Line"

        ' k線 must run here, while the 尺寸台紙 layer is still active and editable, so that both named
        ' shapes can be selected, grouped and then locked.
        k線()
        DRAW.ActiveDocument.CreateSelection(DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_Boxk_Line"), DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_BoxTM_Line"))
        '新增群組
        myPage = DRAW.ActiveSelection.Group
        With DRAW.ActivePage
            .Layers(My.Resources.尺寸台紙).Activate()
            .Layers(My.Resources.尺寸台紙).Editable = False
        End With

        製稿圖層()
        導線()
        裁切線()
        尺寸標示()
        ' The drafting layer is left active for the user after all layers are drawn.
        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()
    End Sub
    Sub 尺寸標示()
        If Chk_Dimension_A.Checked Then
            DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate()
            Dim dimenW As Single, dimenH As Single, toX As Single, Adjust As Single, ediW As Single
            ' Offsets are measured from the page centre. Half the height is used for the width
            ' dimensions, and half the width for the height dimensions further down.
            ediW = Heig_Size / 2
            '上架
            dimenW = Ax(2)
            dimenH = Ay(2)
            toX = Ax(0)
            SizelineW1(dimenW, dimenH, toX, ediW + 1, 0)
            dimenW = Ax(7)
            dimenH = Ay(7)
            toX = Ax(13)
            SizelineW1(dimenW, dimenH, toX, ediW + 1, 0)
            dimenW = Ax(13)
            dimenH = Ay(13)
            toX = Ax(14)
            SizelineW1(dimenW, dimenH, toX, ediW + 1, 0)
            dimenW = Ax(14)
            dimenH = Ay(14)
            toX = Ax(20)
            SizelineW1(dimenW, dimenH, toX, ediW + 1, 0)
            If PastLeftCheck.Checked Then
                Adjust = -1
            Else
                Adjust = -1
            End If
            ediW = Wid_Size / 2
            ''左邊標示
            SizelineH1(Ay(4), Ax(4), Ay(2), (-ediW) + Adjust, dimenW - ediW + 1, 0)

            SizelineH1(Ay(2), Ax(2), Ay(1), (-ediW) + Adjust, 0, 0)
            SizelineH1(Ay(1), Ax(1), Ay(57), (-ediW) + Adjust, 0, 0)
            SizelineH1(Ay(57), Ax(57), Ay(55), (-ediW) + Adjust, 0, 0)
            If PastLeftCheck.Checked Then
                ' The ear height is measured on the right glue side from Bx(1). With right gluing
                ' Bx(1) was moved out by InsertSize, so that amount is subtracted to measure at
                ' the panel edge.
                SizelineH1(By(1), Bx(1), By(1) + EarSize, ediW + 1, 0, 0)
            Else
                SizelineH1(By(1), Bx(1) - InsertSize, By(1) + EarSize, ediW + 1, 0, 0)
            End If

            With DRAW.ActivePage
                ' The dimension layer is hidden, locked and excluded from printing, so it serves
                ' only as reference.
                .Layers(My.Resources.尺寸標示).Visible = False
                .Layers(My.Resources.尺寸標示).Editable = False
                .Layers(My.Resources.尺寸標示).Printable = False
            End With

        End If

    End Sub
    Sub 裁切線()
        If Chk_CutLine_A.Checked Then
            DRAW.ActivePage.Layers(My.Resources.裁切線).Activate()
            crv = DRAW.ActiveDocument.CreateCurve
            ' A zero-length placeholder receives all the marks through crv and the CopyAssign at
            ' the end.
            sX = DRAW.ActiveLayer.CreateLineSegment(Ax(0), Ay(0), Ax(0), Ay(0))

            ' Marks at the panel x positions sit on the tuck-top height Ay(4) and use flag 3.
            ' Marks on Ay(55) use 0, and marks at Ax(1) heights use 1.
            DrawLineArta1(Ax(1), Ay(1) + SL + InsertSize, 3)
            DrawLineArta1(Ax(8), Ay(1) + SL + InsertSize, 3)
            DrawLineArta1(Ax(13), Ay(1) + SL + InsertSize, 3)
            DrawLineArta1(Ax(14), Ay(1) + SL + InsertSize, 3)
            DrawLineArta1(Ax(20), Ay(1) + SL + InsertSize, 3)
            If PastLeftCheck.Checked Then
                ' The outermost vertical mark follows the glue side: InsertSize past Ax(20) for
                ' left gluing, or InsertSize before Ax(1) otherwise.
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
            DRAW.ActivePage.Layers(My.Resources.裁切線).Editable = False
        End If
    End Sub
    Sub 製稿圖層()
        If Chk_Buld_A.Checked Then
            Dim Back_Size As Single
            DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()
            If TongBuckChkBox.Checked = True Then
                Back_Size = 1
            Else
                Back_Size = 1 / 2
            End If
            ' The fill outlines are pushed 0.5 or 1 unit past the die-line at outer edges for
            ' bleed. The same offsets reappear as guidelines in 導線.
            Dx(1) = Ax(1) - 0.5
            Dy(1) = Ay(1)

            Dx(2) = Ax(7)
            Dy(2) = Dy(1)

            Dx(3) = Ax(46)
            Dy(3) = Ay(46) - 1

            Dx(4) = Ax(57) - 0.5
            Dy(4) = Ay(57) - 1

            Dx(5) = Dx(1)
            Dy(5) = Dy(1)
            ' Each LineGOB call closes one region from a consecutive Dx/Dy range, with the last
            ' point repeating the first where needed. The regions are the first panel (1-5),
            ' second panel (6-10), front panel (11-18), last panel (19-22) and lid (23-27).
            LineGOB(Dx, Dy, 1, 5, 0, 10, 0, 0)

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

            Dx(19) = Ax(14)
            Dy(19) = Ay(14) + 1

            Dx(20) = Ax(20) + 0.5
            Dy(20) = Ay(20) + 1

            Dx(21) = Ax(23) + 0.5
            Dy(21) = Ay(23) - 1

            Dx(22) = Ax(30)
            Dy(22) = Ay(30) - 1
            LineGOB(Dx, Dy, 19, 22, 10, 0, 10, 0)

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
            LineGOB(Dx, Dy, 23, 27, 10, 10, 0, 0)

        End If

    End Sub
    Sub 導線()
        If Chk_GuideLine_A.Checked Then
            ' Positions passed with 1 are x values and those passed with 0 are y values. They mark
            ' the panel edges and the bleed offsets used by 製稿圖層.
            GuideLine(Ax(1) - 0.5, 1)
            GuideLine(Ax(1), 1)
            GuideLine(Ax(7), 1)
            GuideLine(Ax(7) + 1, 1)
            GuideLine(Ax(13), 1)
            GuideLine(Ax(14), 1)
            GuideLine(Ax(20), 1)
            GuideLine(Ax(20) + 1, 1)

            GuideLine(Ay(4), 0)
            GuideLine(Ay(2) + 0.5, 0)
            GuideLine(Ay(2), 0)
            GuideLine(Ay(1), 0)
            GuideLine(Ay(57), 0)
            GuideLine(Ay(57) - 1, 0)
            GuideLine(Ay(55), 0)
        End If
    End Sub

    Sub k線()
        Dim Lockstr(15) As Object
        crv = DRAW.ActiveDocument.CreateCurve
        ' The placeholder is collected into a second named shape, Dstr_Boxk_Line, which the main
        ' routine groups with the outline.
        sX = DRAW.ActiveLayer.CreateLineSegment(Cx(1), Cy(1), Cx(1), Cy(1))
        Cx(1) = Ax(1)
        Cy(1) = Ay(1)
        Cx(2) = Ax(7)
        Cy(2) = Cy(1)
        LineGO1(Cx, Cy, 1, 2, 1)
        Cx(3) = Ax(8)
        Cy(3) = Ay(8)
        Cx(4) = Ax(12)
        Cy(4) = Ay(12)
        ' The ear creases come from the copied ear points in slots 10-13, not from Cx(3) to Cx(6).
        LineGO1(KLineX, KLINEY, 10, 11, 1)
        Cx(5) = Ax(15)
        Cy(5) = Ay(15)
        Cx(6) = Ax(19)
        Cy(6) = Cy(5)
        LineGO1(KLineX, KLINEY, 12, 13, 1)
        Cx(7) = Ax(56)
        Cy(7) = Ay(56)
        Cx(8) = Ax(47)
        Cy(8) = Cy(7)
        ' The bottom fold lines run along the body bottom, inset by B_Size on the panels next to
        ' the bottom flaps.
        LineGO1(Cx, Cy, 7, 8, 1)
        Cx(9) = Ax(45)
        Cy(9) = Ay(45)
        Cx(10) = Ax(40)
        Cy(10) = Cy(9)
        LineGO1(Cx, Cy, 9, 10, 1)
        Cx(11) = Ax(38)
        Cy(11) = Ay(38)
        Cx(12) = Ax(31)
        Cy(12) = Cy(11)
        LineGO1(Cx, Cy, 11, 12, 1)
        Cx(13) = Ax(30)
        Cy(13) = Ay(30)
        Cx(14) = Ax(24)
        Cy(14) = Cy(13)
        LineGO1(Cx, Cy, 13, 14, 1)
        If TongBuckChkBox.Checked Then
            LineGO1(KLineX, KLINEY, 1, 2, 1)
            LineGO1(KLineX, KLINEY, 3, 4, 1)
            LineGO1(KLineX, KLINEY, 5, 6, 1)
            LineGO1(KLineX, KLINEY, 7, 8, 1)
        Else
            LineGO1(KLineX, KLINEY, 1, 2, 1)
        End If
        ' These two short creases lie at Ay(1)+SW/2, the height where 上凸 starts its arch. They
        ' cover the first and last SW/8 of the panel; for example SW=8 gives 0 to 1 and 7 to 8,
        ' meeting both ends of the arch.
        Cx(23) = Ax(1)
        Cy(23) = Ay(1) + SW / 2
        Cx(24) = Cx(23) + SW / 8
        Cy(24) = Cy(23)
        LineGO1(Cx, Cy, 23, 24, 1)

        Cx(25) = Cx(24) + SW - SW / 8 * 2
        Cy(25) = Cy(24)


        Cx(26) = Cx(25) + SW / 8
        Cy(26) = Cy(25)
        LineGO1(Cx, Cy, 25, 26, 1)

        ' The vertical folds run down each panel edge from the top fold line to the bottom fold
        ' line.
        Cx(15) = Ax(7)
        Cy(15) = Ay(7)
        Cx(16) = Ax(46)
        Cy(16) = Ay(46)
        LineGO1(Cx, Cy, 15, 16, 1)

        Cx(17) = Ax(13)
        Cy(17) = Ay(13)
        Cx(18) = Ax(39)
        Cy(18) = Ay(39)
        LineGO1(Cx, Cy, 17, 18, 1)

        Cx(19) = Ax(14)
        Cy(19) = Ay(14)
        Cx(20) = Ax(30)
        Cy(20) = Ay(30)
        LineGO1(Cx, Cy, 19, 20, 1)
        ' The glue flap fold is at Ax(1) for left gluing. Otherwise it is at Ax(20), starting Yb
        ' down to match the flap drawn by PastSide.
        If PastLeftCheck.Checked Then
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
        If RadioButton6.Checked Then
            LineGO1(KLineX, KLINEY, 15, 16, 1)
            LineGO1(KLineX, KLINEY, 17, 18, 1)
        End If
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        sX.Name = "Dstr_Boxk_Line"
        ' The reference is released so the next routine creates its own shape instead of reusing
        ' this one.
        sX = Nothing
    End Sub

    ''' <summary>
    ''' Draws a rounded notch into a top edge on the shared crv. The notch is 2Lh + 2Yb + W1 = W
    ''' wide and Yb + (H1 - 2Yb) + Yb = H/2 deep. For example W=8, Lh=1 gives Yb=0.5 and a straight
    ''' bottom W1=5. Each rounded corner is a quarter curve whose control point sits at the square
    ''' corner.
    ''' </summary>
    Sub 前凹(ByVal X As Single, ByVal Y As Single, ByVal W As Single, ByVal H As Single, ByVal Lh As Single)  'Mouth型
        Dim Nx(20) As Single, Ny(20) As Single
        Dim Yb, H1 As Single
        H1 = H / 2
        Yb = Lh / 2
        Dim W1 As Single
        W1 = W - Lh * 2 - Yb * 2
        Nx(0) = X
        Ny(0) = Y

        Nx(1) = Nx(0) + (Lh - Yb)
        Ny(1) = Ny(0)
        Nx(2) = Nx(1) + Yb 'Lh / 2
        Ny(2) = Ny(1) - Yb
        LineGO1(Nx, Ny, 0, 1, 0)

        With crv.CreateSubPath(Nx(1), Ny(1))
            .AppendCurveSegment2(Nx(2), Ny(2), Nx(1) + Yb, Ny(1), Nx(2), Ny(2))
        End With

        Nx(3) = Nx(2)
        Ny(3) = Ny(2) - (H1 - Yb * 2)
        LineGO1(Nx, Ny, 2, 3, 0)
        Nx(4) = Nx(3) + Yb
        Ny(4) = Ny(3) - Yb

        With crv.CreateSubPath(Nx(3), Ny(3))
            .AppendCurveSegment2(Nx(4), Ny(4), Nx(3), Ny(3) - Yb, Nx(4), Ny(4))
        End With

        Nx(5) = Nx(4) + W1
        Ny(5) = Ny(4)
        LineGO1(Nx, Ny, 4, 5, 0)
        Nx(6) = Nx(5) + Yb
        Ny(6) = Ny(5) + Yb

        With crv.CreateSubPath(Nx(5), Ny(5))
            .AppendCurveSegment2(Nx(6), Ny(6), Nx(5) + Yb, Ny(5), Nx(6), Ny(6))
        End With

        Nx(7) = Nx(6)
        Ny(7) = Ny(6) + (H1 - Yb * 2)
        LineGO1(Nx, Ny, 6, 7, 0)
        Nx(8) = Nx(7) + Yb
        Ny(8) = Ny(7) + Yb

        With crv.CreateSubPath(Nx(7), Ny(7))
            .AppendCurveSegment2(Nx(8), Ny(8), Nx(7), Ny(7) + Yb, Nx(8), Ny(8))
        End With

        Nx(9) = Nx(8) + (Lh - Yb)
        Ny(9) = Ny(8)
        LineGO1(Nx, Ny, 8, 9, 0)

    End Sub

    ''' <summary>
    ''' Draws an arch on crv, starting Lh in from X and ending Lh before X+W, with its low point
    ''' W1/2 below Y. With W=8 and Lh=1 it spans X+1 to X+7 and dips 3.
    ''' </summary>
    Sub 上凸(ByVal X As Single, ByVal Y As Single, ByVal W As Single, ByVal H As Single, ByVal Lh As Single)  'Mouth型
        Dim Nx(20) As Single, Ny(20) As Single
        Dim Yb, H1, W1 As Single
        H1 = H / 2
        Yb = Lh / 2
        W1 = W - (Lh * 2)

        Nx(0) = X
        Ny(0) = Y

        Nx(1) = Nx(0) + (Lh)
        Ny(1) = Ny(0)
        Nx(2) = Nx(1) + W1 / 2
        Ny(2) = Ny(1) - W1 / 2

        With crv.CreateSubPath(Nx(1), Ny(1))
            .AppendCurveSegment2(Nx(2), Ny(2), Nx(1), Ny(1) - W1 / 2, Nx(2), Ny(2))
        End With

        Nx(3) = Nx(2) + W1 / 2
        Ny(3) = Ny(1)

        With crv.CreateSubPath(Nx(2), Ny(2))
            .AppendCurveSegment2(Nx(3), Ny(3), Nx(2), Ny(2), Nx(3), Ny(3) - W1 / 2)
        End With

        Nx(4) = Nx(3) + Lh
        Ny(4) = Ny(0)
    End Sub
    Public Overrides Sub Go開始繪製()
        ' Nothing is drawn if the drawing program cannot be opened.
        If OpenDRAW() = False Then Return
        Me.WindowState = FormWindowState.Minimized
        插底糊底盒()
        DRAW.ActiveWindow.FullScreen = True

    End Sub


    Private Sub PastLeftCheck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PastRightCheck.CheckedChanged, PastLeftCheck.CheckedChanged
        ShowPicture()
    End Sub

    ''' <summary>
    ''' The overlap sizes can only be entered while the lock option is on.
    ''' </summary>
    Private Sub TongBuckChkBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TongBuckChkBox.CheckedChanged
        If TongBuckChkBox.Checked Then
            TextBox5.Enabled = True
            TextBox6.Enabled = True
        Else
            TextBox5.Enabled = False
            TextBox6.Enabled = False
        End If
        ShowPicture()
    End Sub

    Private Sub BA002_Frm_插底糊底_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Startindex = True
        Me.Text = SoftTitle
        ' SoftTitle chooses the variant: tuck bottom, hook-tuck bottom (CheckBox1 set), or
        ' otherwise glued bottom with the tuck option hidden.
        If SoftTitle = My.Resources.展示盒插底型 Then
            RadioButton5.Visible = True
            RadioButton5.Checked = True
            RadioButton6.Visible = False
        ElseIf SoftTitle = My.Resources.展示盒勾插底型 Then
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

        ' Lower SoftFunction levels hide and uncheck optional layers, so the drawing routines skip
        ' them. Level 3 drops drafting and dimensions, level 2 also drops crop marks, and level 0
        ' shows a message and ends the whole application.
        Select Case (SoftFunction)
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

    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub
End Class
