''' <summary>
''' Draws the flat layout of a box with two lids in the active drawing document, using the length,
''' width, depth, paper-thickness and tongue values typed on the form. Go開始繪製 opens the document and
''' calls TwoLidBOX雙蓋盒, which fills the shared corner arrays Ax/Ay, draws the outer outline and
''' stores fold-line end points in KLineX/KLINEY. K_Line, Bleeding, LeadLine, SubDrawLineArt and
''' Measurement then read those same arrays, so they are only meaningful after TwoLidBOX雙蓋盒 has run
''' for the current inputs. Each outline is built by creating a fresh crv and a zero-length
''' placeholder segment, running helper calls, then copying crv onto the placeholder. The Load and
''' CheckedChanged handlers keep the option controls and the preview picture in step with the chosen
''' layout.
''' </summary>
Public Class BA001_Frm_雙蓋盒

    Dim s1
    Dim Pg
    Dim Layer
    Dim collPages
    Dim col


    ''' <summary>
    ''' Page width and height, set in TwoLidBOX雙蓋盒 and halved in Measurement to place dimension
    ''' text. Walensize is subtracted once from the width and twice from the height.
    ''' </summary>
    Dim Wid_Size As Single          '版面大小
    Dim Walensize As Single         '漲縮
    Dim Heig_size As Single         '版面大小長
    Dim InsertSize As Single        '糊份
    Dim earsize As Single           '耳大小
    ''' <summary>
    ''' Tongue width and height, in the same tenths-of-input units as SL, SW and SH. They are forced
    ''' to 0 when CheckBox5 is off, so UP_lid1 then receives a zero tongue width.
    ''' </summary>
    Dim TonWD, TonHe As Single

    '底座
    Dim Ax(50) As Single               '第N個的X座標
    Dim Ay(50) As Single               '第N個的Y座標

    '蓋上緣
    Dim BX(5) As Single
    Dim BY(5) As Single
    ''' <summary>
    ''' Half of A_Size; pulls the left body edge and several fold points inward by that amount.
    ''' </summary>
    Dim Yb As Single

    '舌扣色線
    '上蓋
    Dim CX(30) As Single              '第N個的X座標
    Dim CY(30) As Single              '第N個的Y座標

    '中間色線
    Dim DX(50) As Single              '第N個的X座標
    Dim DY(50) As Single              '第N個的Y座標


    'k線
    Dim Startindex As Boolean
    ''' <summary>
    ''' Fold-line end points copied out of Kline_X/Kline_Y right after each ear, lid and tongue
    ''' call. Slots 0–7 hold the four ears in pairs, 11–18 the two lids and 20–27 the tongue lines,
    ''' and K_Line joins them in exactly those pairs.
    ''' </summary>
    Dim KLineX(30) As Single
    Dim KLINEY(30) As Single

    ''' <summary>
    ''' If OpenDRAW reports failure the cursor is restored and nothing is drawn. Otherwise the form
    ''' is minimized, the box is drawn, the 製稿圖層 layer is left active and the full-screen preview is
    ''' shown.
    ''' </summary>
    Public Overrides Sub Go開始繪製()

        Me.Cursor = Cursors.WaitCursor

        If OpenDRAW() = False Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.WindowState = FormWindowState.Minimized


        Call TwoLidBOX雙蓋盒()
        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()


        Me.Cursor = Cursors.Default
        '----SHOW出畫面來---
        Call SeltaRia1.全螢幕預覽()

    End Sub


    ''' <summary>
    ''' The lid layout is chosen from SoftTitle before ShowPicture runs, so the first picture
    ''' matches it. SoftFunction then hides and unchecks options: 3 drops dimensions and bleed, 2
    ''' also drops cut lines, 4 and 1 keep everything, and 0 shows a message and ends the program.
    ''' Any other value leaves the options as they are. InitFlage is set only after these defaults
    ''' are applied.
    ''' </summary>
    Private Sub BA001_Frm_雙蓋盒1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Select Case SeltaRia1.SoftTitle
            Case My.Resources.雙蓋盒1
                RadioButton5.Checked = True
            Case Else
                RadioButton6.Checked = True
        End Select

        Call ShowPicture()

        Select Case SeltaRia1.SoftFunction
            Case 4, 1
            Case 3
                Chk_Dimension_A.Visible = False
                Chk_Buld_A.Visible = False
                Chk_Dimension_A.Checked = False
                Chk_Buld_A.Checked = False
            Case 2
                Chk_CutLine_A.Visible = False
                Chk_Dimension_A.Visible = False
                Chk_Buld_A.Visible = False
                Chk_CutLine_A.Checked = False
                Chk_Dimension_A.Checked = False
                Chk_Buld_A.Checked = False
            Case 0
                MsgBox("體驗版到期")
                End
        End Select

        InitFlage = True
    End Sub

    ''' <summary>
    ''' Computes every corner point, draws the outer outline as the shape Dstr_BoxTM_Line and the
    ''' fold lines through K_Line, groups the two, locks the 尺寸台紙 layer, then runs the bleed, guide,
    ''' cut-mark and dimension routines that their check boxes ask for.
    ''' </summary>
    Public Sub TwoLidBOX雙蓋盒()


        '-----雙面直接抓用轉出來的值-----
        SL = Val(Txt_HdSize.Text) / 10      '  長
        SW = Val(Txt_WdSize.Text) / 10      '  寬
        SH = Val(Txt_DepSize.Text) / 10     '  深
        If CheckBox5.Checked Then
            TonWD = Val(TextBox6.Text) / 10 'TonWD
            TonHe = Val(TextBox5.Text) / 10 'TonHe
        Else
            TonWD = 0
            TonHe = 0
        End If
        ' Paper thickness. A_Size and B_Size set how far fold points such as Ax(2), Ax(6) and
        ' Ax(15) sit in from the panel edges. If none of the four buttons is checked, both keep
        ' whatever values they already hold.
        If RadioButtonA1A.Checked = True Then
            A_Size = 0
            B_Size = 1 / 10
        ElseIf RadioButtonA2A.Checked = True Then
            A_Size = 1.5 / 10
            B_Size = 1.5 / 10
        ElseIf RadioButtonA3A.Checked = True Then
            A_Size = 2 / 10
            B_Size = 2 / 10
        ElseIf RadioButtonA4A.Checked = True Then
            A_Size = Val(Tex_PaperDepthA.Text) / 10
            B_Size = Val(Tex_PaperDepthA.Text) / 10
        End If
        Yb = A_Size / 2

        ' InsertSize depends on the depth and serves as both the glue-flap width and the height of
        ' the lid tuck.
        InsertSize = SeltaRia.零件.取得糊邊尺寸(SH)

        Dim Dsize As Single
        Dim Pg, collPages

        ' Ear size as a share of depth that shrinks for deeper boxes: 35% from 10 up, 55% from 7,
        ' 70% above 2 and 80% at 2 or less. The result is then capped below half the width.
        ' Example: SH = 4 and SW = 5 give 4 × 0.7 = 2.8, which is not below 2.5, so Dsize becomes
        ' 2.3.
        If SH >= 10 Then
            Dsize = SH * 0.35
        ElseIf SH >= 7 And SH < 10 Then
            Dsize = SH * 0.55
        ElseIf SH > 5 And SH < 7 Then
            Dsize = SH * 0.7
        ElseIf SH <= 5 And SH > 2 Then
            Dsize = SH * 0.7
        ElseIf SH <= 2 Then
            Dsize = SH * 0.8
        End If

        If Dsize >= (SW / 2) Then
            Dsize = SW / 2 - 0.2
        End If


        ' Leaves one unit of margin on each side. Example with SH 4, SW 6, SL 10, InsertSize 1.5
        ' and Walensize 0: width (4 + 6) × 2 + 1.5 + 2 = 23.5 and height (4 + 1.5) × 2 + 10 + 2 =
        ' 23.
        Wid_Size = (SH + SW) * 2 + InsertSize - Walensize + 2
        Heig_size = (SH + InsertSize) * 2 + SL - (Walensize * 2) + 2


        '起始
        Dim StartX, StartY As Single
        ' StartX and StartY are negated into Ax(1) and Ay(1). Ay(1) becomes SH + InsertSize + 1 +
        ' SL, leaving room above for the lid, its tuck and the margin. Ax(1) is 1, or InsertSize +
        ' 1 when the glue flap is on the left, so the flap fits left of the body. With the example
        ' values, Ay(1) = 16.5 and Ax(1) = 1.
        StartY = -(SH + InsertSize) - 1
        If PastLeft_Check.Checked = True Then
            StartX = -InsertSize - 1
        Else
            StartX = -1
        End If
        Call SetNewPage()
        SeltaRia1.doc1.MasterPage.SetSize(Wid_Size, Heig_size)
        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate()
        Call UsersName(0.3, 0.3, CStr(SL * 10) & " X " & CStr(SW * 10) & " X " & CStr(SH * 10) & "mm")

        '------畫出線---------------

        '        'X軸前面
        Ax(1) = -StartX
        Ay(1) = -StartY + SL

        Ax(2) = Ax(1) + B_Size
        Ay(2) = Ay(1)

        Ax(6) = Ax(1) + (SH - A_Size)
        Ay(6) = Ay(1)

        Ax(7) = Ax(1) + SH
        Ay(7) = Ay(1)

        ' Points 8–13 outline the top lid above the first width panel: SH high, then a tuck
        ' InsertSize high whose top is narrowed by InsertSize / 2 at each end.
        Ax(8) = Ax(7)
        Ay(8) = Ay(7) + SH

        Ax(10) = Ax(8) + (InsertSize / 2)
        Ay(10) = Ay(8) + InsertSize

        Ax(11) = Ax(8) + (SW - (InsertSize / 2))
        Ay(11) = Ay(8) + InsertSize

        Ax(13) = Ax(8) + SW
        Ay(13) = Ay(8)

        Ax(14) = Ax(7) + SW
        Ay(14) = Ay(7)

        Ax(15) = Ax(14) + A_Size
        Ay(15) = Ay(14)

        Ax(19) = Ax(14) + (SH - B_Size)
        Ay(19) = Ay(14)

        Ax(20) = Ax(14) + SH
        Ay(20) = Ay(14)

        Ax(21) = Ax(20) + SW
        Ay(21) = Ay(20)

        ' Right-hand glue flap, InsertSize wide, with Ay(22) and Ay(23) inset 0.5 from the body's
        ' top and bottom.
        Ax(22) = Ax(21) + InsertSize
        Ay(22) = Ay(21) - 0.5

        Ax(23) = Ax(22)
        Ay(23) = Ay(21) - (SL - 0.5)

        ' Ay(24) = Ay(1) − SL is the body's bottom edge. From here the points run right to left by
        ' the same SW and SH steps, so the bottom row mirrors the top: Ax(31) = Ax(20), Ax(37) =
        ' Ax(14), Ax(38) = Ax(7) and Ax(44) = Ax(1).
        Ax(24) = Ax(21)
        Ay(24) = Ay(21) - SL

        ' Points 25–30 outline a bottom lid under the second width panel, built the same way as
        ' the top lid.
        Ax(25) = Ax(24)
        Ay(25) = Ay(24) - SH

        Ax(27) = Ax(25) - (InsertSize / 2)
        Ay(27) = Ay(25) - InsertSize

        Ax(28) = Ax(27) - (SW - (InsertSize / 2))
        Ay(28) = Ay(27)

        Ax(30) = Ax(25) - SW
        Ay(30) = Ay(25)

        Ax(31) = Ax(24) - SW
        Ay(31) = Ay(24)

        Ax(32) = Ax(24) - SW - A_Size
        Ay(32) = Ay(24)


        Ax(36) = Ax(31) - (SH - B_Size)
        Ay(36) = Ay(31)

        Ax(37) = Ax(31) - SH
        Ay(37) = Ay(36)

        Ax(38) = Ax(37) - SW
        Ay(38) = Ay(37)

        Ax(39) = Ax(38) - B_Size
        Ay(39) = Ay(38)

        Ax(43) = Ax(38) - (SH - A_Size)
        Ay(43) = Ay(38)

        Ax(44) = Ax(38) - SH
        ' Points 44 and 45 are the left body edge shortened by Yb at each end; it becomes an
        ' outline line only when there is no left glue flap.
        Ay(44) = Ay(38) + Yb


        Ax(45) = Ax(1)
        Ay(45) = Ay(1) - Yb


        '=================================
        '黃色線
        '==========================

        crv = DRAW.ActiveDocument.CreateCurve

        With DRAW.ActiveLayer
            sX = .CreateLineSegment(Ax(1), Ay(2), Ax(1), Ay(2))          '邊呎
        End With

        ' Ears go at the four corners beside the depth panels, in one of two styles. After each
        ' call the first two Kline_X/Kline_Y points are copied into KLineX/KLINEY so that K_Line
        ' can join them later.
        If EarRadioButton1.Checked = True Then
            Call BoxEarNew1(Ax(1), Ay(2), Dsize, SH, A_Size, B_Size, 0, 1)
        Else
            Call BoxEarNew2(Ax(1), Ay(2), Dsize, SH, A_Size, B_Size, 0, 1)
        End If

        KLineX(0) = Kline_X(1)
        KLINEY(0) = Kline_Y(1)
        KLineX(1) = Kline_X(2)
        KLINEY(1) = Kline_Y(2)

        '' '''''*************--A--上蓋----*****************
        Call UP_lid1(Ax(7), Ay(7), SW, SH, InsertSize, TonWD, 0, Kline_X, Kline_Y)


        If CheckBox5.Checked = True Then
            KLineX(11) = Kline_X(1)
            KLINEY(11) = Kline_Y(1)
            KLineX(12) = Kline_X(2)
            KLINEY(12) = Kline_Y(2)
            KLineX(13) = Kline_X(3)
            KLINEY(13) = Kline_Y(3)
            KLineX(14) = Kline_X(4)
            KLINEY(14) = Kline_Y(4)
        Else
            KLineX(11) = Kline_X(1)
            KLINEY(11) = Kline_Y(1)
            KLineX(12) = Kline_X(2)
            KLINEY(12) = Kline_Y(2)
        End If


        If EarRadioButton1.Checked = True Then
            Call BoxEarNew1(Ax(14), Ay(14), Dsize, SH, A_Size, B_Size, 1, 0)
        Else
            Call BoxEarNew2(Ax(14), Ay(14), Dsize, SH, A_Size, B_Size, 1, 0)
        End If

        KLineX(2) = Kline_X(1)
        KLINEY(2) = Kline_Y(1)
        KLineX(3) = Kline_X(2)
        KLINEY(3) = Kline_Y(2)

        ' The top edge of the second width panel is a tongue line with the tongue option and a
        ' straight line from Ax(20) to Ax(21) without it.
        If CheckBox5.Checked = True Then

            '彩色線
            Call TonugLine1(Ax(20), Ay(20), SW, TonHe, TonWD, 1, "up")
            KLineX(20) = Kline_X(1)
            KLINEY(20) = Kline_Y(1)
            KLineX(21) = Kline_X(2)
            KLINEY(21) = Kline_Y(2)
            KLineX(22) = Kline_X(3)
            KLINEY(22) = Kline_Y(3)
            KLineX(23) = Kline_X(4)
            KLINEY(23) = Kline_Y(4)
        Else
            '彩色線
            Call LineGO1(Ax, Ay, 20, 21, 0)
        End If

        ' With a left glue flap, the body's right edge is a straight line from Ax(21) down to
        ' Ax(24); otherwise the glue flap is drawn on this side.
        If PastLeft_Check.Checked = True Then
            BX(1) = Ax(21)
            BY(1) = Ay(21)
            BX(2) = Ax(24)
            BY(2) = Ay(24)

            Call LineGO1(BX, BY, 1, 2, 0)
        Else
            Call PastSideNew(Ax(21), Ay(21), SL, InsertSize, "R")
        End If

        ' '''''*************--B--上蓋----*****************
        If RadioButton6.Checked = True Then

            BX(1) = Ax(24)
            BY(1) = Ay(24)
            BX(2) = Ax(31)
            BY(2) = Ay(31)

            If CheckBox5.Checked = True Then

                Call TonugLine1(BX(2), BY(2), SW, TonHe, TonWD, 1, "down")    '上緣線

                KLineX(24) = Kline_X(1)
                KLINEY(24) = Kline_Y(1)
                KLineX(25) = Kline_X(2)
                KLINEY(25) = Kline_Y(2)
                KLineX(26) = Kline_X(3)
                KLINEY(26) = Kline_Y(3)
                KLineX(27) = Kline_X(4)
                KLINEY(27) = Kline_Y(4)
            Else
                Call LineGO1(BX, BY, 1, 2, 0)
            End If

            If EarRadioButton1.Checked = True Then
                Call BoxEarNew1(Ax(31), Ay(31), Dsize, SH, A_Size, B_Size, 3, 0)
            Else
                Call BoxEarNew2(Ax(31), Ay(31), Dsize, SH, A_Size, B_Size, 3, 0)
            End If

            KLineX(4) = Kline_X(1)
            KLINEY(4) = Kline_Y(1)
            KLineX(5) = Kline_X(2)
            KLINEY(5) = Kline_Y(2)


            '-----上蓋-----
            Call UP_lid1(Ax(37), Ay(37), SW, SH, InsertSize, TonWD, 1, Kline_X, Kline_Y)

            If CheckBox5.Checked = True Then
                KLineX(15) = Kline_X(1)
                KLINEY(15) = Kline_Y(1)
                KLineX(16) = Kline_X(2)
                KLINEY(16) = Kline_Y(2)
                KLineX(17) = Kline_X(3)
                KLINEY(17) = Kline_Y(3)
                KLineX(18) = Kline_X(4)
                KLINEY(18) = Kline_Y(4)
            Else
                ' Without the tongue option, the second lid's two points go to slots 13–14, after
                ' the first lid's 11–12.
                KLineX(13) = Kline_X(1)
                KLINEY(13) = Kline_Y(1)
                KLineX(14) = Kline_X(2)
                KLINEY(14) = Kline_Y(2)
            End If

            If EarRadioButton1.Checked = True Then
                Call BoxEarNew1(Ax(38), Ay(38), Dsize, SH, A_Size, B_Size, 2, 1)
            Else
                Call BoxEarNew2(Ax(38), Ay(38), Dsize, SH, A_Size, B_Size, 2, 1)
            End If
            KLineX(6) = Kline_X(1)
            KLINEY(6) = Kline_Y(1)
            KLineX(7) = Kline_X(2)
            KLINEY(7) = Kline_Y(2)
        Else
            Call UP_lid1(Ax(24), Ay(24), SW, SH, InsertSize, TonWD, 1, Kline_X, Kline_Y)

            If CheckBox5.Checked = True Then
                KLineX(15) = Kline_X(1)
                KLINEY(15) = Kline_Y(1)
                KLineX(16) = Kline_X(2)
                KLINEY(16) = Kline_Y(2)
                KLineX(17) = Kline_X(3)
                KLINEY(17) = Kline_Y(3)
                KLineX(18) = Kline_X(4)
                KLINEY(18) = Kline_Y(4)
            Else
                KLineX(13) = Kline_X(1)
                KLINEY(13) = Kline_Y(1)
                KLineX(14) = Kline_X(2)
                KLINEY(14) = Kline_Y(2)
            End If


            If EarRadioButton1.Checked = True Then
                Call BoxEarNew1(Ax(31), Ay(31), Dsize, SH, A_Size, B_Size, 2, 0)
            Else
                Call BoxEarNew2(Ax(31), Ay(31), Dsize, SH, A_Size, B_Size, 2, 0)
            End If
            KLineX(4) = Kline_X(1)
            KLINEY(4) = Kline_Y(1)
            KLineX(5) = Kline_X(2)
            KLINEY(5) = Kline_Y(2)
            If CheckBox5.Checked = True Then


                Call TonugLine1(Ax(38), Ay(38), SW, TonHe, TonWD, 1, "down")    '上緣線
                KLineX(24) = Kline_X(1)
                KLINEY(24) = Kline_Y(1)
                KLineX(25) = Kline_X(2)
                KLINEY(25) = Kline_Y(2)
                KLineX(26) = Kline_X(3)
                KLINEY(26) = Kline_Y(3)
                KLineX(27) = Kline_X(4)
                KLINEY(27) = Kline_Y(4)
            Else
                Call LineGO1(Ax, Ay, 37, 38, 0)
            End If

            If EarRadioButton1.Checked = True Then
                Call BoxEarNew1(Ax(38), Ay(38), Dsize, SH, A_Size, B_Size, 3, 1)
            Else
                Call BoxEarNew2(Ax(38), Ay(38), Dsize, SH, A_Size, B_Size, 3, 1)
            End If
            KLineX(6) = Kline_X(1)
            KLINEY(6) = Kline_Y(1)
            KLineX(7) = Kline_X(2)
            KLINEY(7) = Kline_Y(2)
        End If

        '底部
        If PastLeft_Check.Checked Then
            Call PastSideNew(Ax(1), Ay(1) - Yb, SL - Yb * 2, InsertSize, "L")
        Else
            Call LineGO1(Ax, Ay, 44, 45, 0)
        End If

        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        sX.Name = "Dstr_BoxTM_Line"
        sX.Selected = True
        Call SetOutLineColor(0, sX)

        ' K_Line reads the KLineX slots filled above, so it has to come after all ear, lid and
        ' tongue calls.
        Call K_Line()


        ' Selects the two shapes by the names just assigned to them and groups them, which is why
        ' K_Line must run before this line.
        DRAW.ActiveDocument.CreateSelection(DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_Boxk_Line"), DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_BoxTM_Line"))

        Pg = DRAW.ActiveSelection.Group

        With DRAW.ActivePage
            .Layers(My.Resources.尺寸台紙).Activate()
            .Layers(My.Resources.尺寸台紙).Editable = False
        End With

        collPages = DRAW.ActiveSelectionRange


        ' These optional routines read the Ax/Ay points computed above, and each one activates its
        ' own layer.
        If Chk_Buld_A.Checked = True Then
            '只畫一張出血
            Call Bleeding()
        End If

        If Chk_GuideLine_A.Checked Then
            Call LeadLine()
        End If

        If Chk_CutLine_A.Checked = True Then
            Call SubDrawLineArt()
        End If

        If Chk_Dimension_A.Checked = True Then
            Call Measurement()
        End If

    End Sub


    ''' <summary>
    ''' Draws the fold lines as one shape named Dstr_Boxk_Line: the lid hinges, the vertical panel
    ''' folds, the ear, lid and tongue lines saved in KLineX/KLINEY and, on the glue side, the
    ''' body-to-flap fold. It relies entirely on the points TwoLidBOX雙蓋盒 computed for the current
    ''' inputs.
    ''' </summary>
    Sub K_Line()

        CX(1) = Ax(2)
        CY(1) = Ay(2) - Yb
        CX(2) = Ax(6)
        CY(2) = CY(1)
        CX(3) = Ax(7)
        CY(3) = Ay(7)

        CX(4) = Ax(14)
        CY(4) = Ay(14)
        CX(5) = Ax(15)
        CY(5) = Ay(15) - Yb
        CX(6) = Ax(19)
        CY(6) = CY(5)

        CX(7) = Ax(43)
        CY(7) = Ay(43) + Yb
        CX(8) = Ax(39)
        CY(8) = CY(7)

        ' Hinge of the second lid: under the first width panel (Ax(38) to Ax(37)) for
        ' RadioButton6, otherwise under the second (Ax(31) to Ax(24)).
        If RadioButton6.Checked = True Then
            CX(9) = Ax(38)
            CY(9) = Ay(38)
            CX(10) = Ax(37)
            CY(10) = Ay(37)
        Else
            CX(9) = Ax(31)
            CY(9) = Ay(31)
            CX(10) = Ax(24)
            CY(10) = Ay(24)
        End If


        CX(11) = Ax(36)
        CY(11) = Ay(32) + Yb
        CX(12) = Ax(32)
        CY(12) = CY(11)

        ' Vertical folds at Ax(7), Ax(14) and Ax(20), each running from the body's top edge down
        ' to its bottom edge.
        CX(13) = Ax(7)
        CY(13) = Ay(7)
        CX(14) = Ax(38)
        CY(14) = Ay(38)

        CX(15) = Ax(14)
        CY(15) = Ay(14)
        CX(16) = Ax(37)
        CY(16) = Ay(37)

        CX(17) = Ax(20)
        CY(17) = Ay(20)
        CX(18) = Ax(31)
        CY(18) = Ay(31)

        CX(19) = Ax(7) + 0.8
        CY(19) = Ay(7) + (SH - B_Size)
        CX(20) = CX(19) + SW - 1.6
        CY(20) = CY(19)

        If RadioButton5.Checked = True Then
            CX(21) = (Ax(24) - SW + 0.8)
        Else
            CX(21) = Ax(38) + 0.8
        End If

        CY(21) = Ay(24) - (SH - B_Size)
        CX(22) = CX(21) + SW - 1.6
        CY(22) = CY(21)
        CX(23) = CX(19)
        CY(23) = CY(19)
        CX(24) = CX(23) + (SW - 1.6 - TonWD) / 2
        CY(24) = CY(23)
        CX(25) = CX(24) + TonWD
        CY(25) = CY(23)

        CX(26) = CX(25) + (SW - 1.6 - TonWD) / 2
        CY(26) = CY(25)
        CX(27) = CX(21)
        CY(27) = CY(21)
        CX(28) = CX(27) + (SW - 1.6 - TonWD) / 2
        CY(28) = CY(27)
        CX(29) = CX(28) + TonWD
        CY(29) = CY(28)
        CX(30) = CX(29) + (SW - 1.6 - TonWD) / 2
        CY(30) = CY(29)


        crv = DRAW.ActiveDocument.CreateCurve

        With DRAW.ActiveLayer
            s1 = .CreateLineSegment(CX(1), CY(1), CX(1), CY(1))          '邊呎
        End With


        ' Every LineGO1 call here passes 1 as its last argument, where the outer outline in
        ' TwoLidBOX雙蓋盒 passes 0.
        Call LineGO1(CX, CY, 3, 4, 1)
        Call LineGO1(CX, CY, 9, 10, 1)

        Call LineGO1(KLineX, KLINEY, 0, 1, 1)
        Call LineGO1(KLineX, KLINEY, 2, 3, 1)
        Call LineGO1(KLineX, KLINEY, 4, 5, 1)
        Call LineGO1(KLineX, KLINEY, 6, 7, 1)


        If CheckBox5.Checked = True Then
            Call LineGO1(KLineX, KLINEY, 11, 12, 1)
            Call LineGO1(KLineX, KLINEY, 13, 14, 1)
            Call LineGO1(KLineX, KLINEY, 15, 16, 1)
            Call LineGO1(KLineX, KLINEY, 17, 18, 1)

            Call LineGO1(KLineX, KLINEY, 20, 21, 1)
            Call LineGO1(KLineX, KLINEY, 22, 23, 1)

            Call LineGO1(KLineX, KLINEY, 24, 25, 1)
            Call LineGO1(KLineX, KLINEY, 26, 27, 1)
        Else
            Call LineGO1(KLineX, KLINEY, 13, 14, 1)
            Call LineGO1(KLineX, KLINEY, 11, 12, 1)
        End If

        ' With a left glue flap, the left body edge 44–45 is a fold and is added here; without
        ' one, it is already part of the outline.
        If PastLeft_Check.Checked = True Then
            Call LineGO1(Ax, Ay, 44, 45, 1)
        End If

        Call LineGO1(CX, CY, 13, 14, 1)
        Call LineGO1(CX, CY, 15, 16, 1)
        Call LineGO1(CX, CY, 17, 18, 1)

        '缺口
        If PastLeft_Check.Checked = True Then
            CX(19) = Ax(1)
            CY(19) = Ay(1) - Yb
            CX(20) = Ax(44)
            CY(20) = Ay(44)

        Else
            CX(19) = Ax(21)
            CY(19) = Ay(21) - Yb
            CX(20) = Ax(24)
            CY(20) = Ay(24) + Yb
            Call LineGO1(CX, CY, 19, 20, 1)
        End If


        s1.Curve.CopyAssign(crv)
        s1.Fill.ApplyNoFill()
        s1.Name = "Dstr_Boxk_Line"
        s1.Selected = True

        Call SetOutLineColor1(1, s1)

    End Sub


    '出血
    Sub Bleeding()

        ' Draws the bleed outline on the 製稿圖層 layer as six closed pieces, one per panel or lid.
        ' Each piece passes its first and last DX/DY index to LineGOB. Edges that meet a
        ' neighbouring panel stay on the fold, and outer edges move out by 0.5.
        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()
        Dim g1 As Single


        ' g1 is how far a width panel's bleed extends past a body edge that carries no lid: 1 with
        ' the tongue option and 0.5 without it.
        If CheckBox5.Checked = True Then
            g1 = 1
        Else
            g1 = 0.5
        End If


        ' Left depth panel, extended 0.5 to the left, top and bottom; its right side stays on the
        ' fold at Ax(7).
        DX(1) = Ax(1) - 0.5
        DY(1) = Ay(1) + 0.5

        DX(2) = Ax(7) - 0.5
        DY(2) = DY(1)

        DX(3) = Ax(7)
        DY(3) = Ay(1)

        DX(4) = Ax(38)
        DY(4) = Ay(38)

        If RadioButton5.Checked = True Then
            DX(5) = Ax(38)
            DY(5) = Ay(38) - 0.5
        Else
            DX(5) = Ax(38) - 0.5
            DY(5) = Ay(38) - 0.5
        End If

        DX(6) = DX(1)
        DY(6) = DY(5)

        DX(7) = DX(1)
        DY(7) = DY(1)

        Call LineGOB(DX, DY, 1, 7, 0, 10, 0, 0)      '出血線

        '-----------------------------

        DX(8) = Ax(7)
        DY(8) = Ay(7)

        DX(9) = Ax(14)
        DY(9) = Ay(14)

        If RadioButton5.Checked = True Then
            DX(10) = Ax(37)
            DY(10) = Ay(37) - g1
            DX(11) = Ax(38)
            DY(11) = DY(10)

        Else
            DX(10) = Ax(37)
            DY(10) = Ay(37)
            DX(11) = Ax(38)
            DY(11) = Ay(38)
        End If

        Call LineGOB(DX, DY, 8, 11, 10, 10, 0, 0)      '出血線


        '------------------------------
        DX(12) = Ax(14)
        DY(12) = Ay(14)

        DX(13) = Ax(14) + 0.5
        DY(13) = Ay(14) + 0.5

        DX(14) = Ax(20)
        DY(14) = DY(13)

        DX(15) = Ax(31)
        DY(15) = Ay(31) - 0.5


        If RadioButton5.Checked = True Then
            DX(16) = Ax(37)
            DY(16) = Ay(37) - 0.5
        Else
            DX(16) = Ax(37) + 0.5
            DY(16) = Ay(37) - 0.5
        End If
        DX(17) = Ax(37)
        DY(17) = Ay(37)

        DX(18) = DX(12)
        DY(18) = DY(12)

        Call LineGOB(DX, DY, 12, 18, 0, 10, 0, 0)      '出血線

        ' '''*****--上蓋--B---************************************************************
        DX(19) = Ax(20)
        DY(19) = Ay(20) + g1
        DX(20) = Ax(21) + 0.5
        DY(20) = DY(19)


        If RadioButton5.Checked = True Then
            DX(21) = Ax(24) + 0.5
            DY(21) = Ay(24)
            DX(22) = Ax(31)
            DY(22) = Ay(31)
        Else
            DX(21) = Ax(24) + 0.5
            DY(21) = Ay(24) - g1
            DX(22) = Ax(31)
            DY(22) = DY(21)
        End If

        Call LineGOB(DX, DY, 19, 22, 10, 10, 0, 0)      '出血線
        '''-------------------------------
        DX(23) = Ax(7)
        DY(23) = Ay(7)

        DX(24) = Ax(7) - 0.5
        DY(24) = Ay(7) + 0.5

        DX(25) = DX(24)
        DY(25) = Ay(8) + 0.5

        DX(26) = Ax(13) + 0.5
        DY(26) = Ay(13) + 0.5


        DX(27) = Ax(14) + 0.5
        DY(27) = Ay(14) + 0.5


        DX(28) = Ax(14)
        DY(28) = Ay(14)

        Call LineGOB(DX, DY, 23, 28, 10, 0, 10, 0)

        '''------------***--上蓋--C-----**************************

        If RadioButton5.Checked = True Then
            DX(29) = Ax(24)
            DY(29) = Ay(24)

            DX(30) = DX(29) + 0.5
            DY(30) = DY(29)

        Else
            DX(29) = Ax(37)
            DY(29) = Ay(37)

            DX(30) = DX(29) + 0.5
            DY(30) = DY(29) - 0.5

        End If

        DX(31) = DX(30)
        DY(31) = DY(29) - (SH + 0.5)

        DX(32) = DX(29) - (SW + 0.5)
        DY(32) = DY(31)

        DX(33) = DX(32)
        DY(33) = DY(29) - 0.5

        DX(34) = DX(29) - SW
        DY(34) = DY(29)

        Call LineGOB(DX, DY, 29, 34, 10, 0, 10, 0)

    End Sub

    ''' <summary>
    ''' Adds guides at the panel boundaries and at the 0.5 bleed offsets. GuideLine's second
    ''' argument is 1 for x positions and 0 for y positions.
    ''' </summary>
    Sub LeadLine()

        Dim iX As Single
        iX = Ax(1) - 0.5

        Call GuideLine(iX, 1)
        Call GuideLine(Ax(1), 1)


        iX = Ax(7) - 0.5

        Call GuideLine(iX, 1)
        Call GuideLine(Ax(7), 1)

        Call GuideLine(Ax(14), 1)

        iX = Ax(14) + 0.5

        Call GuideLine(iX, 1)

        Call GuideLine(Ax(20), 1)
        Call GuideLine(Ax(21), 1)

        iX = Ax(21) + 0.5

        Call GuideLine(iX, 1)


        '横料線


        iX = Ay(8) + 0.5

        Call GuideLine(iX, 0)

        Call GuideLine(Ay(8), 0)


        iX = Ay(1) + 0.5
        Call GuideLine(iX, 0)
        Call GuideLine(Ay(1), 0)

        Call GuideLine(Ay(38), 0)

        iX = Ay(38) - 0.5
        Call GuideLine(iX, 0)

        Call GuideLine(Ay(25), 0)

        iX = Ay(25) - 0.5
        Call GuideLine(iX, 0)


    End Sub


    ''' <summary>
    ''' Places corner marks on the 裁切線 layer, gathered into one shape through crv and the
    ''' placeholder sX, then locks the layer. The mark positions follow the glue side and the lid
    ''' layout, just as the outline does.
    ''' </summary>
    Sub SubDrawLineArt()
        DRAW.ActivePage.Layers(My.Resources.裁切線).Activate()

        crv = DRAW.ActiveDocument.CreateCurve

        With DRAW.ActiveLayer
            sX = .CreateLineSegment(Ax(1), Ay(1) + SH, Ax(1), Ay(1) + SH)          '邊呎
        End With

        ' Points passed with 3 mostly lie on the topmost outline (Ay(1) + SH + InsertSize equals
        ' Ay(10)). Points with 2 are right-hand corners, 0 lower edges and 1 left-hand corners,
        ' and a corner such as (Ax(8), Ay(10)) receives two calls.
        Call DrawLineArta1(Ax(1), Ay(1) + SH + InsertSize, 3)

        Call DrawLineArta1(Ax(8), Ay(1) + SH + InsertSize, 3)


        Call DrawLineArta1(Ax(13), Ay(1) + SH + InsertSize, 3)        '料深的

        Call DrawLineArta1(Ax(20), Ay(1) + SH + InsertSize, 3) '料深的


        Call DrawLineArta1(Ax(21), Ay(1), 3)

        ' Corner marks for the glue flap, on the left or the right according to the glue side.
        If PastLeft_Check.Checked = True Then
            Call DrawLineArta1(Ax(1) - InsertSize, (Ay(1) + InsertSize), 3)               '不包斜邊
        Else
            Call DrawLineArta1(Ax(22), Ay(1) + SH + InsertSize, 3)               '包斜邊
        End If

        Call DrawLineArta1(Ax(11) + (InsertSize / 2), Ay(11), 2)
        Call DrawLineArta1(Ax(13) + SH, Ay(13), 2)                       '糊邊的

        Call DrawLineArta1(Ax(21), Ay(21), 2)
        Call DrawLineArta1(Ax(24), Ay(24), 2)
        Call DrawLineArta1(Ax(25), Ay(25), 2)

        ' For RadioButton6 the bottom lid sits SH + SW further left, at Ax(37) instead of Ax(24),
        ' so its marks are shifted by that amount.
        If RadioButton6.Checked = True Then
            Call DrawLineArta1(Ax(27) + (InsertSize / 2) - SH - SW, Ay(27), 2)    '糊邊的

        Else
            Call DrawLineArta1(Ax(27) + (InsertSize / 2), Ay(27), 2)    '糊邊的
        End If

        If PastLeft_Check.Checked = True Then
            Call DrawLineArta1(Ax(44) - InsertSize, Ay(44) - InsertSize, 0)              '不包
        Else
            Call DrawLineArta1(Ax(23), Ay(23) - InsertSize, 0)                     '包
        End If

        Call DrawLineArta1(Ax(25), Ay(25) - InsertSize, 0)

        Call DrawLineArta1(Ax(30), Ay(30) - InsertSize, 0)

        Call DrawLineArta1(Ax(37), Ay(37) - (SH + InsertSize), 0)

        Call DrawLineArta1(Ax(38), Ay(38) - (SH + InsertSize), 0)

        Call DrawLineArta1(Ax(44), Ay(44) - (SH + InsertSize), 0)

        Call DrawLineArta1(Ax(10) - (InsertSize / 2), Ay(10), 1)               '深的
        Call DrawLineArta1(Ax(8) - SH, Ay(8), 1)                         '深的

        Call DrawLineArta1(Ax(1), Ay(1), 1)

        Call DrawLineArta1(Ax(44), Ay(44), 1)

        ' Ax(30) − (2 × SH + SW) works out to Ax(1), which gives the left corner at the bottom
        ' lid's height Ay(25).
        Call DrawLineArta1(Ax(30) - ((SH * 2) + SW), Ay(30), 1)
        If RadioButton6.Checked = True Then
            Call DrawLineArta1(Ax(28) - SH - SW, Ay(28), 1)
        Else
            Call DrawLineArta1(Ax(28), Ay(28), 1)
        End If


        'もとのように
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        DRAW.ActivePage.Layers(My.Resources.裁切線).Editable = False
    End Sub


    '尺寸
    Sub Measurement()
        ' Draws dimension lines on the 尺寸標示 layer: the four top-row panel widths, the tuck, lid
        ' and body heights on the left, and the bottom lid's height for the chosen layout. Text
        ' offsets come from half the page width and height. Afterwards the layer is hidden, locked
        ' and set not to print.
        Dim TextX, TextY As Single      '值
        Dim TJX As Single               'X
        Dim TJY As Single               'Y
        Dim HX As Single
        Dim HY As Single

        TextY = Heig_size / 2
        TextX = Wid_Size / 2
        DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate()

        DRAW.ActiveWindow.ActiveView.ZoomIN()

        TJX = Ax(1)
        TJY = Ay(1)
        HX = Ax(8)


        Call SizelineW1(TJX, TJY, HX, TextY + 1, 0)

        TJX = Ax(8)
        TJY = Ay(8)
        HX = Ax(13)
        Call SizelineW1(TJX, TJY, HX, TextY + 1, 0)


        TJX = Ax(14)
        TJY = Ay(14)
        HX = Ax(20)
        Call SizelineW1(TJX, TJY, HX, TextY + 1, 0)

        TJX = Ax(20)
        TJY = Ay(20)
        HX = Ax(21)
        Call SizelineW1(TJX, TJY, HX, TextY + 1, 0)

        '深
        TJY = Ax(8)
        ' For the vertical dimensions, the y coordinate is passed in TJX and the x coordinate in
        ' TJY. The three calls measure the tuck (Ay(10) to Ay(8)), the lid (Ay(8) to Ay(1)) and
        ' the body (Ay(1) to Ay(44)).
        TJX = Ay(10)
        HY = Ay(8)
        Call SizelineH1(TJX, TJY, HY, -(TextX + 1), TextY, 0)

        TJY = Ax(8) - SH
        TJX = Ay(8)
        HY = Ay(1)
        Call SizelineH1(TJX, TJY, HY, -(TextX + 1), TextY, 0)

        TJY = Ax(1)
        TJX = Ay(1)
        HY = Ay(44)
        Call SizelineH1(TJX, TJY, HY, -(TextX + 1), TextY, 0)


        If RadioButton5.Checked = True Then
            TJY = Ax(25)
            TJX = Ay(25)
            HY = Ay(27)


            Call SizelineH1(Ay(24), Ax(24), Ay(24) - SH, TextX + 1, TextY, 0)
            Call SizelineH1(TJX, TJY, HY, TextX + 1, -TextY, 0)
        Else
            TJY = Ax(38) - SH
            TJX = Ay(38) - SH
            HY = Ay(38) - SH - InsertSize
            Call SizelineH1(Ay(37), Ax(37) - SW, Ay(37) - SH, TextY, 0, 0)

            Call SizelineH1(Ay(37) - SH, Ax(37) - SW, Ay(37) - SH - InsertSize, -TextY - 2, Ay(37) - SH - InsertSize - TextY, 0)
        End If

        With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
            .Visible = False
            .Editable = False
            .Printable = False
        End With

        DRAW.ActiveWindow.ActiveView.ToFitPageWidth()
    End Sub

    ''' <summary>
    ''' Picks one of eight flat-view pictures from three settings: glue side (PastLeft_Check or
    ''' PastRight_Check), lid layout (RadioButton5 or RadioButton6) and CheckBox5. If neither
    ''' glue-side button is checked, the picture is left unchanged.
    ''' </summary>
    Public Overrides Sub ShowPicture()
        Dim iImageIndex As Integer

        If PastLeft_Check.Checked = True Then
            If RadioButton5.Checked = True Then
                If CheckBox5.Checked = True Then                    '蓋子不同邊單邊糊加前插口
                    iImageIndex = 4
                    PictureBox1.Image = My.Resources.雙蓋盒蓋子不同邊左糊加舌扣平面圖
                Else
                    iImageIndex = 1
                    PictureBox1.Image = My.Resources.雙蓋盒蓋子不同邊左糊不加舌扣平面圖
                End If
            Else
                If CheckBox5.Checked = True Then                    '蓋子同邊雙邊糊加前插口
                    iImageIndex = 2
                    PictureBox1.Image = My.Resources.雙蓋盒蓋子同邊左糊加舌扣平面圖
                Else                                               '蓋子同邊雙邊糊無前插口

                    iImageIndex = 3
                    PictureBox1.Image = My.Resources.雙蓋盒蓋子同邊左糊不加舌扣平面圖
                End If
            End If

        ElseIf PastRight_Check.Checked = True Then
            If RadioButton5.Checked = True Then                '不同邊右無糊加前插口
                If CheckBox5.Checked = True Then

                    iImageIndex = 0
                    PictureBox1.Image = My.Resources.雙蓋盒蓋子不同邊右糊舌扣平面圖

                Else                                          '不同邊右无糊無前插口

                    iImageIndex = 5
                    PictureBox1.Image = My.Resources.雙蓋盒蓋子不同邊右糊無舌扣平面圖

                End If
            Else
                If CheckBox5.Checked = True Then               '同邊右無糊加前插口

                    iImageIndex = 6
                    PictureBox1.Image = My.Resources.雙蓋盒蓋子同邊右糊舌扣平面圖

                Else
                    iImageIndex = 7
                    PictureBox1.Image = My.Resources.雙蓋盒蓋子同邊右糊無舌扣平面圖


                End If

            End If

        End If


    End Sub

    ''' <summary>
    ''' Shared by both glue-side buttons and both layout buttons, so any change refreshes the
    ''' picture. A radio button switch raises it for the button turning off as well as the one
    ''' turning on.
    ''' </summary>
    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PastLeft_Check.CheckedChanged, RadioButton6.CheckedChanged, RadioButton5.CheckedChanged, PastRight_Check.CheckedChanged
        Call ShowPicture()
    End Sub

    ''' <summary>
    ''' The tongue size boxes can be edited only while CheckBox5 is checked, matching TwoLidBOX雙蓋盒,
    ''' which reads them only in that case.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        TextBox5.Enabled = CheckBox5.Checked
        TextBox6.Enabled = CheckBox5.Checked
        Call ShowPicture()
    End Sub
End Class
