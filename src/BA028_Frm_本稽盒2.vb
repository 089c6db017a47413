''' <summary>
''' Builds a flat outline drawing from the form's size inputs. 畚箕盒繪製 divides the entered values by
''' 10, sizes a new page and fills the AX/AY point table with anchor corners. It then traces the
''' outer edges into the shared curve crv, which SX takes over at the end. K線 draws a second curve
''' of interior lines, and the checkboxes optionally add the 製稿圖層 outlines, guide lines, 裁切線 marks
''' and dimension lines. Those optional steps read AX(0), AY(0), SD, wid_size and heig_size, so they
''' must run after 畚箕盒繪製 has set them, and each drawing step reassigns crv and SX.
''' </summary>
Public Class BA028_Frm_本稽盒2
    ''' <summary>
    ''' Shared corner table: 畚箕盒繪製 sets entries 0, 4, 5 and 8 to 11, and every other routine offsets
    ''' from the origin AX(0), AY(0).
    ''' </summary>
    Dim AX(50) As Single
    Dim AY(50) As Single
    Dim Ply As Single
    Dim SX
    ''' <summary>
    ''' Set from TxtSD divided by 10; every routine places the lower edge at AY(0) - SD.
    ''' </summary>
    Dim SD As Single
    ''' <summary>
    ''' Places fourteen marks on the 裁切線 layer: four x positions on TopY, the same four on BottomY,
    ''' and three y positions each on the left and right edges. The last argument of DrawLineArta1
    ''' is 3 for top, 0 for bottom, 1 for left and 2 for right. The layer is made non-editable
    ''' afterwards.
    ''' </summary>
    Sub 裁切線()
        DRAW.ActivePage.Layers(My.Resources.裁切線).Activate()
        crv = DRAW.ActiveDocument.CreateCurve
        SX = DRAW.ActiveLayer.CreateLineSegment(AX(1), AY(1) + SeltaRia1.SH, AX(1), AY(1) + SeltaRia1.SH)
        Dim TopY As Single = AY(0) + SeltaRia1.SH + 0.5
        Dim BottomY As Single = AY(0) - SD
        Dim LeftX As Single = AX(0)
        ' Example: AX(0)=1, SW=10, SH=3 gives 1+10+3+3=17, the right outer edge.
        Dim RightX As Single = AX(0) + SeltaRia1.SW + SeltaRia1.SH + SeltaRia1.SH

        DrawLineArta1(AX(0), TopY, 3)
        DrawLineArta1(AX(0) + SeltaRia1.SH, TopY, 3)
        DrawLineArta1(AX(0) + SeltaRia1.SH + SeltaRia1.SW, TopY, 3)
        DrawLineArta1(AX(0) + SeltaRia1.SH + SeltaRia1.SW + SeltaRia1.SH, TopY, 3)

        DrawLineArta1(LeftX, AY(0), 1)
        DrawLineArta1(LeftX, AY(0) + SeltaRia1.SH, 1)
        DrawLineArta1(LeftX, AY(0) - SD, 1)

        DrawLineArta1(AX(0), BottomY, 0)
        DrawLineArta1(AX(0) + SeltaRia1.SH, BottomY, 0)
        DrawLineArta1(AX(0) + SeltaRia1.SH + SeltaRia1.SW, BottomY, 0)
        DrawLineArta1(AX(0) + SeltaRia1.SH + SeltaRia1.SW + SeltaRia1.SH, BottomY, 0)

        DrawLineArta1(RightX, AY(0) + SeltaRia1.SH, 2)
        DrawLineArta1(RightX, AY(0), 2)
        DrawLineArta1(RightX, AY(0) - SD, 2)

        SX.Curve.CopyAssign(crv)
        SX.Fill.ApplyNoFill()
        DRAW.ActivePage.Layers(My.Resources.裁切線).Editable = False
    End Sub
    Public Overrides Sub Go開始繪製()
        ' If OpenDRAW returns False, nothing is drawn and the form stays as it is.
        If OpenDRAW() = False Then Exit Sub
        Me.WindowState = FormWindowState.Minimized
        畚箕盒繪製()
        SeltaRia1.全螢幕預覽()
    End Sub
    Dim MoveX As Single
    Dim MoveY As Single

    Dim wid_size As Single
    Dim heig_size As Single
    ''' <summary>
    ''' Example: inputs 100, 30 and 40 give SW=10, SH=3 and SD=4, so the page is 18 by 9. The origin
    ''' at (1,5) leaves a 1-unit margin around the outline, whose bottom edge sits at y=1 and top
    ''' edge at y=8.
    ''' </summary>
    Public Sub 畚箕盒繪製()
        SeltaRia1.SW = Val(txtSW.Text) / 10
        SeltaRia1.SH = Val(txtSH.Text) / 10
        SD = Val(TxtSD.Text) / 10
        Ply = 0.1
        Dim MidX_Size(10) As Single
        Dim MidY_Size(10) As Single
        Dim MinSize As Single
        MinSize = 0.8

        ' If no radio button is checked, A_Size and B_Size keep whatever SeltaRia1 already held.
        If RadioButtonA1A.Checked = True Then
            ' The first choice uses A_Size 0 and B_Size 0.1; the fourth takes both from
            ' Tex_PaperDepthA, divided by 10.
            SeltaRia1.A_Size = 0
            SeltaRia1.B_Size = 1 / 10

        ElseIf RadioButtonA2A.Checked = True Then
            SeltaRia1.A_Size = 1.5 / 10
            SeltaRia1.B_Size = 1.5 / 10

        ElseIf RadioButtonA3A.Checked = True Then
            SeltaRia1.A_Size = 2 / 10
            SeltaRia1.B_Size = 2 / 10

        ElseIf RadioButtonA4A.Checked = True Then
            SeltaRia1.A_Size = Val(Tex_PaperDepthA.Text) / 10
            SeltaRia1.B_Size = Val(Tex_PaperDepthA.Text) / 10
        End If

        Dim WA As Single = SeltaRia1.B_Size / 2
        Dim HA As Single = (SeltaRia1.SH - SeltaRia1.B_Size)

        wid_size = SeltaRia1.SW + SeltaRia1.SH * 2 + 2
        heig_size = SeltaRia1.SH + SD + 2

        MoveY = SD + 1
        MoveX = 1

        SetNewPage()

        doc1.MasterPage.SetSize(wid_size, heig_size)
        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate()
        AX(0) = MoveX
        AY(0) = MoveY
        AX(4) = AX(0) + SeltaRia1.SH + WA
        AY(4) = AY(0) + SeltaRia1.SH
        AX(5) = AX(4) + SeltaRia1.SW - WA * 2
        AY(5) = AY(4)
        AX(8) = AX(0) + SeltaRia1.SW + SeltaRia1.SH + SeltaRia1.SH
        AY(8) = AY(0)

        AX(9) = AX(8)
        AY(9) = AY(8)
        AX(10) = AX(0) + SeltaRia1.SH
        AY(10) = AY(0) - SD
        AX(11) = AX(10) + SeltaRia1.SW
        AY(11) = AY(10)


        crv = DRAW.ActiveDocument.CreateCurve
        SX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))

        左右側邊(AX(0) + SeltaRia1.SH, AY(0), SeltaRia1.SW, SD, SeltaRia1.SH, SeltaRia1.B_Size, 0)

        BoxEarNew4(AX(0) + SeltaRia1.SH, AY(0) + SeltaRia1.SH, HA, SeltaRia1.SH, SeltaRia1.A_Size, SeltaRia1.B_Size, 3, 1)
        LineGO1(AX, AY, 4, 5, 0)
        BoxEarNew4(AX(8) - SeltaRia1.SH, AY(8) + SeltaRia1.SH, HA, SeltaRia1.SH, SeltaRia1.A_Size, SeltaRia1.B_Size, 1, 1)

        左右側邊(AX(9) - SeltaRia1.SH, AY(9), SeltaRia1.SW, SD, SeltaRia1.SH, SeltaRia1.B_Size, 1)

        LineGO1(AX, AY, 10, 11, 0)

        ' The outline is selected so that SetOutLineColor applies colour 0 to it, then deselected
        ' before K線 creates its own curve.
        SX.Curve.CopyAssign(crv)
        SX.Fill.ApplyNoFill()
        SX.Selected = True
        SetOutLineColor(0, SX)
        SX.Selected = False
        K線()
        If Chk_Buld_A.Checked = True Then 製稿圖層()
        If Chk_GuideLine_A.Checked = True Then 導線()
        If Chk_CutLine_A.Checked = True Then 裁切線()
        If Chk_Dimension_A.Checked = True Then 標示尺寸()
    End Sub

    ''' <summary>
    ''' Traces one side panel as three pieces of crv: out SH horizontally (left for RL 0, right for
    ''' 1), down D - A1, a rounded corner of size A1 = H/4, then horizontally H - A1 back. Example:
    ''' X=4, Y=5, H=3, D=4, RL 0 gives points (1,5), (1,1.75), (1.75,1) and (4,1), so the bottom
    ''' ends at X and Y - D. Any other RL draws nothing.
    ''' </summary>
    Sub 左右側邊(ByVal X As Single, ByVal Y As Single, ByVal W As Single, ByVal D As Single, ByVal H As Single, ByVal PaperDep As Single, ByVal RL As Integer)
        Dim AR(10) As Single
        Dim AT(10) As Single
        Dim A1 As Single = H / 4 '止滑長邊
        Dim A2 As Single = PaperDep / 2
        Select Case RL
            Case 0
                AR(0) = X
                AT(0) = Y
                ' The width uses SeltaRia1.SH, not H, so the bottom edge returns to X only while
                ' callers pass SH as H.
                AR(1) = AR(0) - SeltaRia1.SH
                AT(1) = AT(0)
                AR(2) = AR(1)
                AT(2) = AT(1) - (D - A1)
                AR(3) = AR(2) + A1
                AT(3) = AT(2) - A1
                AR(4) = AR(3) + (H - A1)
                AT(4) = AT(3)
                LineGO1(AR, AT, 0, 2, 0)
                ' Both control points passed are the square corner (AR(2), AT(2) - A1) and the end
                ' point, which bends the segment round that corner.
                With crv.CreateSubPath(AR(2), AT(2))
                    .AppendCurveSegment2(AR(3), AT(3), AR(2), AT(2) - A1, AR(3), AT(3))
                End With
                LineGO1(AR, AT, 3, 4, 0)
            Case 1
                AR(0) = X
                AT(0) = Y
                AR(1) = AR(0) + SeltaRia1.SH
                AT(1) = AT(0)
                AR(2) = AR(1)
                AT(2) = AT(1) - (D - A1)
                AR(3) = AR(2) - A1
                AT(3) = AT(2) - A1
                AR(4) = AR(3) - (H - A1)
                AT(4) = AT(3)
                LineGO1(AR, AT, 0, 2, 0)
                With crv.CreateSubPath(AR(2), AT(2))
                    .AppendCurveSegment2(AR(3), AT(3), AR(2), AT(2) - A1, AR(3), AT(3))
                End With
                LineGO1(AR, AT, 3, 4, 0)
        End Select
    End Sub
    ''' <summary>
    ''' Builds a second curve, named "Dstr_Boxk_Line" and given outline colour 1, and leaves it
    ''' selected. It holds two verticals inset B_Size/2 inside each SH panel, a horizontal along
    ''' AY(0) across the SW panel, and two verticals of length SD at that panel's edges.
    ''' </summary>
    Sub K線()
        Dim A(12) As Single
        Dim B(12) As Single
        crv = DRAW.ActiveDocument.CreateCurve
        SX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))
        A(1) = AX(0) + SeltaRia1.SH + SeltaRia1.B_Size / 2
        B(1) = AY(0) + SeltaRia1.B_Size * 1.5
        A(2) = A(1)
        ' This resolves to B(2) = AY(0) + SH - B_Size. With SH=3 and B_Size=0.1 the line runs from
        ' AY(0)+0.15 to AY(0)+2.9.
        B(2) = B(1) + (SeltaRia1.SH - SeltaRia1.B_Size * 1.5 - SeltaRia1.B_Size)
        LineGO1(A, B, 1, 2, 1)
        A(3) = AX(0) + SeltaRia1.SH + SeltaRia1.SW - SeltaRia1.B_Size / 2
        B(3) = B(1)
        A(4) = A(3)
        B(4) = B(2)
        LineGO1(A, B, 3, 4, 1)

        A(5) = AX(0) + SeltaRia1.SH
        B(5) = AY(0)
        A(6) = A(5) + SeltaRia1.SW
        B(6) = B(5)
        LineGO1(A, B, 5, 6, 1)
        A(7) = AX(0) + SeltaRia1.SH
        B(7) = AY(0)
        A(8) = A(7)
        B(8) = B(7) - SD
        LineGO1(A, B, 7, 8, 1)
        A(9) = AX(0) + SeltaRia1.SH + SeltaRia1.SW
        B(9) = AY(0)
        A(10) = A(9)
        B(10) = B(9) - SD
        LineGO1(A, B, 9, 10, 1)

        SX.Curve.CopyAssign(crv)
        SX.Fill.ApplyNoFill()
        SX.Name = "Dstr_Boxk_Line"
        SX.Selected = True
        SetOutLineColor(1, SX)
    End Sub
    ''' <summary>
    ''' Draws four polylines on the 製稿圖層 layer, each padded 0.5 outside the panel edges it
    ''' surrounds. The extra numeric arguments to LineGOB differ per polyline.
    ''' </summary>
    Sub 製稿圖層()
        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()
        Dim A(80) As Single
        Dim B(80) As Single
        A(1) = AX(0) - 0.5
        B(1) = AY(0) + 0.5
        A(2) = A(1) + SeltaRia1.SH
        B(2) = B(1)
        A(3) = A(2) + 0.5
        B(3) = AY(0)
        A(4) = A(3)
        B(4) = B(3) - (SD + 0.5)
        A(5) = A(1)
        B(5) = B(4)
        LineGOB(A, B, 1, 5, 0, 10, 0, 0)
        A(6) = A(3)
        B(6) = B(3)
        A(7) = A(6) - 0.5
        B(7) = B(6) + 0.5
        A(8) = A(7)
        B(8) = B(7) + SeltaRia1.SH
        A(9) = A(8) + SeltaRia1.SW + 0.5 + 0.5
        B(9) = B(8)
        A(10) = A(9)
        B(10) = B(7)
        A(11) = A(10) - 0.5
        B(11) = B(6)
        LineGOB(A, B, 6, 11, 10, 10, 0, 0)
        A(12) = A(11)
        B(12) = B(11)
        A(13) = A(12) + 0.5
        B(13) = B(12) + 0.5
        A(14) = A(13) + SeltaRia1.SH
        B(14) = B(13)
        A(15) = A(14)
        B(15) = B(14) - (SD + 0.5 + 0.5)

        A(16) = A(12)
        B(16) = B(15)
        LineGOB(A, B, 12, 16, 0, 10, 0, 0)
        A(17) = A(6)
        B(17) = B(6)
        A(18) = A(17) + SeltaRia1.SW
        B(18) = B(17)
        A(19) = A(18)
        B(19) = B(18) - (SD + 0.5)
        A(20) = A(17)
        B(20) = B(19)
        A(21) = A(17)
        B(21) = B(17)
        LineGOB(A, B, 17, 21, 10, 0, 10, 0)

    End Sub
    Private Sub TextBox6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The second argument is 1 for the x positions and 0 for the y positions. Each panel edge gets
    ''' a companion guide 0.5 away.
    ''' </summary>
    Sub 導線()
        GuideLine(AX(0) - 0.5, 1)
        GuideLine(AX(0), 1)
        GuideLine(AX(0) + SeltaRia1.SH - 0.5, 1)
        GuideLine(AX(0) + SeltaRia1.SH, 1)
        GuideLine(AX(0) + SeltaRia1.SH + SeltaRia1.SW, 1)
        GuideLine(AX(0) + SeltaRia1.SH + SeltaRia1.SW + 0.5, 1)
        GuideLine(AX(0) + SeltaRia1.SH + SeltaRia1.SW + SeltaRia1.SH, 1)
        GuideLine(AX(0) + SeltaRia1.SH + SeltaRia1.SW + SeltaRia1.SH + 0.5, 1)
        GuideLine(AY(0), 0)
        GuideLine(AY(0) + 0.5, 0)
        GuideLine(AY(0) + SeltaRia1.SH, 0)
        GuideLine(AY(0) + SeltaRia1.SH + 0.5, 0)
        GuideLine(AY(0) - SD, 0)
        GuideLine(AY(0) - SD - 0.5, 0)
    End Sub

    Private Sub 三角盒frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Resources.畚箕盒II
        PictureBox1.Image = My.Resources.PIC_畚箕盒平面圖型2
    End Sub

    Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label23.Click

    End Sub
    ''' <summary>
    ''' The width dimensions are offset by half the page height plus 1, and the height dimensions by
    ''' half the page width plus 2. The layer is then locked, hidden and set not to print.
    ''' </summary>
    Sub 標示尺寸()
        Dim SHX As Single = heig_size / 2
        Dim SWY As Single = wid_size / 2

        If Chk_Dimension_A.Checked = True Then
            DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate()
            SizelineW1(AX(0), AY(0), AX(0) + SeltaRia1.SH, SHX + 1, 0)
            SizelineW1(AX(0) + SeltaRia1.SH, AY(0) + SeltaRia1.SH, AX(0) + SeltaRia1.SH + SeltaRia1.SW, SHX + 1, 0)
            SizelineW1(AX(0) + SeltaRia1.SH + SeltaRia1.SW, AY(0) + SeltaRia1.SH, AX(0) + SeltaRia1.SH + SeltaRia1.SW + SeltaRia1.SH, SHX + 1, 0)
            SizelineH1(AY(0), AX(0) + SeltaRia1.SW + SeltaRia1.SH, AY(0) + SeltaRia1.SH, SWY + 2, 0, 0)
            SizelineH1(AY(0), AX(0) + SeltaRia1.SW + SeltaRia1.SH + SeltaRia1.SH, AY(0) - SD, SWY + 2, 0, 0)
            With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
                .Editable = False
                .Printable = False
                .Visible = False
            End With
        End If
    End Sub
End Class
