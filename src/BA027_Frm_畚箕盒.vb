' Draws the flat die-line of a dustpan-style box into the open drawing document from the form's
' width, height and depth boxes. Go開始繪製 opens the drawing host, then 畚箕盒繪製 sizes a new page, fills
' the shared AX/AY corner points and builds the cut outline as one curve, then K線 adds the crease
' lines. The optional layers (製稿圖層, 導線, 裁切線, 標示尺寸) all read those shared corner points, so they
' only give correct positions after 畚箕盒繪製 has filled them in the same run.
Imports SeltaRia1

Public Class BA027_Frm_畚箕盒
    ''' <summary>
    ''' Shared corner points of the layout, filled by 畚箕盒繪製; K線 and 製稿圖層 shadow these names with
    ''' local arrays and reach them through Me.
    ''' </summary>
    Dim AX(50) As Single
    Dim AY(50) As Single
    Dim Ply As Single
    Dim SX
    Dim SD As Single
    ''' <summary>
    ''' Page position of the layout origin AX(0)/AY(0); MoveY = SD + 1 leaves the depth panel and a
    ''' 1 unit margin below the origin.
    ''' </summary>
    Dim MoveX As Single
    Dim MoveY As Single
    Private wid_size As Single
    Private heig_size As Single

    ''' <summary>
    ''' Crop marks at every fold column and row: marks above the top flap at Y3, marks along the
    ''' left edge, marks below the bottom edge at Y3B, and marks along the right edge at X2 = AX(0)
    ''' + SW + 2·SH, which equals AX(8).
    ''' </summary>
    Public Sub 裁切線()
        DRAW.ActivePage.Layers(My.Resources.裁切線).Activate()

        crv = DRAW.ActiveDocument.CreateCurve
        SX = DRAW.ActiveLayer.CreateLineSegment(AX(1), AY(1) + SH, AX(1), AY(1) + SH)

        Dim Y3! = AY(0) + SH + 0.5, Y3B! = AY(0) - SD
        Dim X1! = AX(0)
        Dim X2! = (AX(0) + (SW) + SH + SH)
        Call DrawLineArta1(AX(0), Y3, 3)
        Call DrawLineArta1(AX(0) + SH, Y3, 3)
        Call DrawLineArta1(AX(0) + SH + SW, Y3, 3)
        Call DrawLineArta1(AX(0) + SH + SW + SH, Y3, 3)

        Call DrawLineArta1(X1, AY(0), 1)
        Call DrawLineArta1(X1, AY(0) + SH, 1)
        Call DrawLineArta1(X1, AY(0) - SD, 1)

        Call DrawLineArta1(AX(0), Y3B, 0)
        Call DrawLineArta1(AX(0) + SH, Y3B, 0)
        Call DrawLineArta1(AX(0) + SH + SW, Y3B, 0)
        Call DrawLineArta1(AX(0) + SH + SW + SH, Y3B, 0)

        Call DrawLineArta1(X2, (AY(0) + SH), 2)
        Call DrawLineArta1(X2, (AY(0)), 2)
        Call DrawLineArta1(X2, (AY(0) - SD), 2)

        SX.Curve.CopyAssign(crv)
        SX.Fill.ApplyNoFill()

        ' Locking the layer keeps the marks from being picked while the artwork is edited.
        DRAW.ActivePage.Layers(My.Resources.裁切線).Editable = False

    End Sub
    Public Overrides Sub Go開始繪製()

        ' If the drawing host can't be opened, nothing is drawn.
        If Not OpenDRAW() Then
            Exit Sub
        End If

        Me.WindowState = FormWindowState.Minimized

        畚箕盒繪製()
        全螢幕預覽()
    End Sub
    Public Sub 畚箕盒繪製()

        ' Val gives 0 for empty or non-numeric text, so blank boxes give zero-sized panels; each
        ' entry is divided by ten.
        SW = Val(txtSW.Text) / 10
        SH = Val(txtSH.Text) / 10
        SD = Val(TxtSD.Text) / 10

        Ply = 0.1


        Dim Y1 As Single

        Dim OX, OY As Single

        OX = 0.8 '橘色區-左


        ' If no option is checked, A_Size and B_Size keep whatever values they had before.
        If RadioButtonA1A.Checked = True Then
            A_Size = 0
            B_Size = 1 / 10
        ElseIf RadioButtonA2A.Checked = True Then
            A_Size = 0.15
            B_Size = 0.15
        ElseIf RadioButtonA3A.Checked = True Then
            A_Size = 0.2
            B_Size = 0.2
        ElseIf RadioButtonA4A.Checked = True Then
            A_Size = Val(Tex_PaperDepthA.Text) / 10
            B_Size = Val(Tex_PaperDepthA.Text) / 10

        End If

        ' Ear reach is half the width, capped at the flap height; with A_Size 0.2: SW 10, SH 5
        ' gives 4.8 either way, SW 20 gives 9.8, capped to 4.8.
        Y1 = SW / 2 - A_Size
        If Y1 > SH - A_Size Then Y1 = SH - A_Size


        ' Page is the flat width plus a 1 unit margin on each side; e.g. SW 10, SH 5, SD 8 gives
        ' 22 by 15.
        wid_size = SW + SH * 2 + 2
        heig_size = SH + SD + 2

        MoveY = SD + 1

        MoveX = 1
        SetNewPage()
        doc1.MasterPage.SetSize(wid_size, heig_size)

        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate

        ' With the example above: AX(0)=1, AY(0)=9, AX(4)=6, top corners at y 14, AX(7)=16,
        ' AX(8)=21, and the bottom edge runs from (6,1) to (16,1).
        AX(0) = MoveX
        AY(0) = MoveY
        '-------------------------

        AX(4) = AX(0) + SH
        AY(4) = AY(0)

        AX(5) = AX(4)
        AY(5) = AY(4) + SH


        AX(6) = AX(5) + SW
        AY(6) = AY(5)

        AX(7) = AX(6)
        AY(7) = AY(6) - SH


        AX(8) = AX(7) + SH
        AY(8) = AY(7)

        AX(9) = AX(8)
        AY(9) = AY(8)

        AX(10) = AX(0) + SH
        AY(10) = AY(0) - SD

        AX(11) = AX(10) + SW
        AY(11) = AY(10)

        crv = DRAW.ActiveDocument.CreateCurve
        ' A zero-length segment whose path is replaced by crv once all pieces have been appended.
        SX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))


        左右側邊(AX(0), AY(0), SW, SD, SH, B_Size)
        BoxEarNew3(AX(0), AY(0), Y1, SH, A_Size, B_Size, 0, 1)
        Call LineGO1(AX, AY, 4, 7, 0)

        BoxEarNew3(AX(8), AY(8), Y1, SH, A_Size, B_Size, 1, 1)
        左右側邊(AX(9), AY(9), SW, SD, SH, B_Size, 1)


        Call LineGO1(AX, AY, 10, 11, 0)

        SX.Curve.CopyAssign(crv)
        SX.Fill.ApplyNoFill()


        SX.Selected = True

        ' Color 0 marks the outline as cut; the shape is selected only while the color is set.
        SetOutLineColor(0, SX)


        SX.Selected = False

        K線()

        If Chk_Buld_A.Checked = True Then 製稿圖層()
        If Chk_GuideLine_A.Checked = True Then 導線()
        If Chk_CutLine_A.Checked = True Then 裁切線()
        If Chk_Dimension_A.Checked = True Then 標示尺寸()


    End Sub
    ''' <summary>
    ''' Draws one side edge: down the side, a rounded corner of radius hf = H/4, then across to the
    ''' bottom edge. With X 1, Y 9, D 8, H 5, PaperDep 0.2: hf 1.25, it runs from y 8.9 to 2.25,
    ''' curves to (2.25, 1) and ends at (6, 1), which is AX(10). RL = 1 mirrors it leftward from
    ''' AX(9) and ends at AX(11).
    ''' </summary>
    Sub 左右側邊(X!, Y!, W!, D!, H!, PaperDep!, Optional RL% = 0)
        Dim AX(10), AY(10) As Single

        Dim hf!
        hf = H / 4
        Dim DepthS!
        DepthS = PaperDep / 2
        Select Case RL
            Case 0
                AX(0) = X
                AY(0) = Y - DepthS

                AX(1) = AX(0)
                AY(1) = AY(0) - (D - DepthS - hf)

                AX(2) = AX(1) + hf
                AY(2) = AY(1) - hf

                AX(3) = AX(2) + (H - hf)
                AY(3) = AY(2)

                LineGO1(AX, AY, 0, 1, 0)

                With crv.CreateSubPath(AX(1), AY(1)) '今天考試重點
                    .AppendCurveSegment2(AX(2), AY(2), AX(1), AY(1) - hf, AX(2), AY(2))
                End With

                LineGO1(AX, AY, 2, 3, 0)


            Case 1
                AX(0) = X
                AY(0) = Y - DepthS

                AX(1) = AX(0)
                AY(1) = AY(0) - (D - DepthS - hf)

                AX(2) = AX(1) - hf
                AY(2) = AY(1) - hf

                AX(3) = AX(2) - (H - hf)
                AY(3) = AY(2)

                LineGO1(AX, AY, 0, 1, 0)

                With crv.CreateSubPath(AX(1), AY(1)) '今天考試重點
                    .AppendCurveSegment2(AX(2), AY(2), AX(1), AY(1) - hf, AX(2), AY(2))
                End With

                LineGO1(AX, AY, 2, 3, 0)

        End Select

    End Sub
    ''' <summary>
    ''' Crease lines as a second shape named Dstr_Boxk_Line: two ear folds inset from the panel
    ''' edges, the top fold, and the two vertical side folds of length SD. They pass 1 as the last
    ''' LineGO1 argument where the outline uses 0.
    ''' </summary>
    Sub K線()
        Dim AX(12), AY(12) As Single


        crv = DRAW.ActiveDocument.CreateCurve
        SX = DRAW.ActiveLayer.CreateLineSegment(Me.AX(0), Me.AY(0), Me.AX(0), Me.AY(0))


        AX(1) = Me.AX(0) + B_Size
        AY(1) = Me.AY(0) - B_Size / 2
        ' Ear fold length SH − 2.5·B_Size; with SH 5, B_Size 0.2 it runs from x 1.2 to 5.7,
        ' stopping 0.3 short of AX(4).
        AX(2) = AX(1) + (SH - B_Size - B_Size * 1.5)
        AY(2) = AY(1)
        LineGO1(AX, AY, 1, 2, 1)


        AX(3) = Me.AX(4)
        AY(3) = Me.AY(4)
        AX(4) = (AX(3) + (SW))
        AY(4) = AY(3)
        LineGO1(AX, AY, 3, 4, 1)


        AX(5) = Me.AX(7) + B_Size * 1.5
        AY(5) = Me.AY(7) - B_Size / 2
        AX(6) = AX(5) + (SH - B_Size - B_Size * 1.5)
        AY(6) = AY(5)
        LineGO1(AX, AY, 5, 6, 1)


        AX(7) = Me.AX(4)
        AY(7) = Me.AY(4)
        AX(8) = AX(7)
        AY(8) = AY(7) - SD
        LineGO1(AX, AY, 7, 8, 1)


        AX(9) = Me.AX(7)
        AY(9) = Me.AY(7)
        AX(10) = AX(9)
        AY(10) = AY(9) - SD
        LineGO1(AX, AY, 9, 10, 1)

        SX.Curve.CopyAssign(crv)
        SX.Fill.ApplyNoFill()
        SX.Name = "Dstr_Boxk_Line"
        SX.Selected = True

        ' Color 1 separates creases from the cut outline, which uses 0; the crease shape is left
        ' selected.
        SetOutLineColor(1, SX)
    End Sub


    ''' <summary>
    ''' Four filled regions grown by 0.5 past the outline: left side, top flap, right side and
    ''' bottom panel. With the example, the left region runs (0.5,9.5) → (5.5,9.5) → (6,9) → (6,0.5)
    ''' → (0.5,0.5), with a chamfer where it meets the top flap.
    ''' </summary>
    Sub 製稿圖層()
        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate

        Dim AX(80), AY(80) As Single
        AX(1) = Me.AX(0) - 0.5
        AY(1) = Me.AY(0) + 0.5

        AX(2) = AX(1) + SH

        AY(2) = AY(1)

        AX(3) = AX(2) + 0.5
        AY(3) = Me.AY(0)

        AX(4) = AX(3)
        AY(4) = AY(3) - (SD + 0.5)
        AX(5) = AX(1)
        AY(5) = AY(4)

        LineGOB(AX, AY, 1, 5, 0, 10, 0, 0)

        AX(6) = AX(3)
        AY(6) = AY(3)

        AX(7) = AX(6) - 0.5
        AY(7) = AY(6) + 0.5

        AX(8) = AX(7)
        AY(8) = AY(7) + SH

        AX(9) = AX(8) + SW + 0.5 + 0.5
        AY(9) = AY(8)

        AX(10) = AX(9)

        AY(10) = AY(7)

        AX(11) = AX(10) - 0.5
        AY(11) = AY(6)


        LineGOB(AX, AY, 6, 11, 10, 10, 0, 0)

        AX(12) = AX(11)
        AY(12) = AY(11)

        AX(13) = AX(12) + 0.5
        AY(13) = AY(12) + 0.5

        AX(14) = AX(13) + SH

        AY(14) = AY(13)

        AX(15) = AX(14)
        AY(15) = AY(14) - (SD + 0.5 + 0.5)


        AX(16) = AX(12)
        AY(16) = AY(15)

        LineGOB(AX, AY, 12, 16, 0, 10, 0, 0)


        AX(17) = AX(6)
        AY(17) = AY(6)

        AX(18) = (AX(17) + (SW))
        AY(18) = AY(17)

        AX(19) = AX(18)
        AY(19) = AY(18) - (SD + 0.5)


        AX(20) = AX(17)
        AY(20) = AY(19)

        AX(21) = AX(17)
        AY(21) = AY(17)


        ' The fourth region closes on its start point, (6,9) → (16,9) → (16,0.5) → (6,0.5) →
        ' (6,9).
        LineGOB(AX, AY, 17, 21, 10, 0, 10, 0)

    End Sub

    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The first eight pass x positions with 1, the rest y positions with 0; the 0.5 offsets line
    ''' up with the margins used by 製稿圖層.
    ''' </summary>
    Public Sub 導線()
        GuideLine(AX(0) - 0.5, 1)
        GuideLine(AX(0), 1)
        GuideLine(AX(4) - 0.5, 1)
        GuideLine(AX(4), 1)
        GuideLine(AX(7), 1)
        GuideLine(AX(7) + 0.5, 1)
        GuideLine(AX(7) + SH, 1)
        GuideLine(AX(7) + SH + 0.5, 1)

        GuideLine(AY(0), 0)
        GuideLine(AY(0) + 0.5, 0)
        GuideLine(AY(0) + SH, 0)
        GuideLine(AY(0) + SH + 0.5, 0)
        GuideLine(AY(0) - SD, 0)
        GuideLine(AY(0) - SD - 0.5, 0)
    End Sub

    Private Sub 三角盒frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Resources.畚箕盒I

        PictureBox1.Image = My.Resources.PIC_畚箕盒平面圖
    End Sub

    Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label23.Click

    End Sub
    ''' <summary>
    ''' Half the page height and width give the offsets for the dimension lines: widths of the left
    ''' flap, top and right flap, then the flap height and the depth.
    ''' </summary>
    Public Sub 標示尺寸()

        Dim HH As Single = Me.heig_size / 2.0!
        Dim WW As Single = Me.wid_size / 2.0!

        ' Checked again here, so calling this directly still follows the checkbox.
        If Me.Chk_Dimension_A.Checked Then '標示尺寸

            DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate()

            SizelineW1(AX(0), AY(0), AX(0) + SH, HH + 1, 0)
            SizelineW1(AX(0) + SH, AY(0) + SH, AX(0) + SH + SW, HH + 1, 0)
            SizelineW1(AX(0) + SH + SW, AY(0) + SH, AX(0) + SH + SW + SH, HH + 1, 0)
            SizelineH1(AY(0), AX(0) + SW + SH, AY(0) + SH, WW + 2, 0, 0)
            SizelineH1(AY(0), AX(0) + SW + SH + SH, AY(0) - SD, WW + 2, 0, 0)

            '標示尺寸
            With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
                .Editable = False '設為唯讀
                .Printable = False '設為不列印
                .Visible = False '設為隱藏

            End With

        End If


    End Sub
End Class
