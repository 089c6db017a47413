''' <summary>
''' Draws the flat layout of an open box: Go開始繪製 opens the drawing document, and 層疊盒繪製 reads the
''' sizes, sizes a new page and places the static points AX/AY. It then traces the cut outline
''' through 耳朵 and 左右側邊 and the creases through K線. The form's check boxes add drafting regions,
''' guide lines, crop marks and dimensions. All of these work from the same AX(0), AY(0) origin and
''' the SW, SH, SD, SE, SH1 and B_Size values, so they are only meaningful after 層疊盒繪製 has set them.
''' The outline, crease and crop passes each create a fresh crv, start SX as a zero-length segment,
''' call the line helpers, then copy crv into SX's curve.
''' </summary>
Public Class BA026_Frm開放盒
    Inherits frmBase
    ''' <summary>
    ''' Static points of the outline. Index 0 is the left, lowest-y corner of the body, and points
    ''' 1–8 trace a body SW wide and SH1+SD+SH1 tall; only indices 0–8 are used.
    ''' </summary>
    Private AX(50) As Single, AY(50) As Single
    Private Ply As Single
    ''' <summary>
    ''' Late-bound shape that 層疊盒繪製, K線 and 裁切線 each reassign, so only the latest pass's shape stays
    ''' referenced here.
    ''' </summary>
    Private SX As Object
    ''' <summary>
    ''' Endpoints of the crease segments, filled in pairs by K線. Indices 1–36 are used, and pairs
    ''' 25–36 hold the runs that resume past each slot gap.
    ''' </summary>
    Private KLineX(40) As Single, kLineY(40) As Single
    Private D7 As Single, D13 As Single
    Private SE As Single, SD As Single
    ''' <summary>
    ''' Slot length, SD/4, used for the insert openings and for the gaps it leaves in the side
    ''' creases.
    ''' </summary>
    Private InsertW As Single
    Private InsertH As Single
    Private TunkoW As Single
    Private TunkoH As Single
    ''' <summary>
    ''' SH less one board depth; the height of the bottom and top flaps in every layout method.
    ''' </summary>
    Private SH1 As Single
    ''' <summary>
    ''' Page size from 層疊盒繪製, reused by 標示尺寸 to offset the dimension lines.
    ''' </summary>
    Private wid_size As Single
    Private heig_size As Single
    Private EarWidth As Single

    ''' <summary>
    ''' Activates the crop layer first so the new SX and all marks land there. The x set matches
    ''' 導線's vertical guides and the y set its horizontal guides.
    ''' </summary>
    Public Sub 裁切線()
        DRAW.ActivePage.Layers(My.Resources.裁切線).Activate()
        crv = DRAW.ActiveDocument.CreateCurve

        SX = DRAW.ActiveLayer.CreateLineSegment(AX(1), AY(1) + SH, AX(1), AY(1) + SH)

        ' Despite its name this is a y value: 0.5 past the top edge of the top flap, where the top
        ' row of marks sits.
        Dim X1 As Single = AY(0) + SH1 + SD + SH1 + 0.5
        ' SH1-B_Size+2·B_Size reduces to SH, so X is AX(0)-2SH-SE-0.5. With SH=5, SE=0, B_Size=0.2
        ' and origin 11.2 it is 0.7, which is 0.3 outside the side notch tip at 1.0.
        Dim X As Single = AX(0) - SH - SE - (SH1 - (B_Size)) - (B_Size * 2) - 0.5
        ' Mirror of X on the right: AX(0)+SW+2SH+SE+0.5.
        Dim X2 As Single = AX(0) + SW + SH + SE + (SH1 - B_Size) + (B_Size * 2) + 0.5

        ' The last argument differs per edge: 3 for marks at X1, 0 at AY(0), 2 along X2 and 1
        ' along X.
        DrawLineArta1(AX(0), X1, 3)
        DrawLineArta1(AX(0) - SH, X1, 3)
        DrawLineArta1(AX(0) - SH - SE, X1, 3)
        DrawLineArta1(AX(0) - SH - SE - (SH1 - B_Size), X1, 3)
        DrawLineArta1(AX(0) + SW, X1, 3)
        DrawLineArta1(AX(0) + SW + SH, X1, 3)
        DrawLineArta1(AX(0) + SW + SH + SE, X1, 3)
        DrawLineArta1(AX(0) + SW + SH + SE + SH1 - B_Size, X1, 3)
        DrawLineArta1(X2, AY(0) - 0.5, 2)
        DrawLineArta1(X2, AY(0), 2)
        DrawLineArta1(X2, AY(0) + SH1, 2)
        DrawLineArta1(X2, AY(0) + SH1 + SD, 2)
        DrawLineArta1(X2, AY(0) + SH1 + SD + SH1, 2)
        DrawLineArta1(X2, AY(0) + SH1 + SD + SH1 + 0.5, 2)
        DrawLineArta1(AX(0), AY(0), 0)
        DrawLineArta1(AX(0) - SH, AY(0), 0)
        DrawLineArta1(AX(0) - SH - SE, AY(0), 0)
        DrawLineArta1(AX(0) - SH - SE - (SH1 - B_Size), AY(0), 0)
        DrawLineArta1(AX(0) + SW, AY(0), 0)
        DrawLineArta1(AX(0) + SW + SH, AY(0), 0)
        DrawLineArta1(AX(0) + SW + SH + SE, AY(0), 0)
        DrawLineArta1(AX(0) + SW + SH + SE + SH1 - B_Size, AY(0), 0)
        DrawLineArta1(X, AY(0) - 0.5, 1)
        DrawLineArta1(X, AY(0), 1)
        DrawLineArta1(X, AY(0) + SH1, 1)
        DrawLineArta1(X, AY(0) + SH1 + SD, 1)
        DrawLineArta1(X, AY(0) + SH1 + SD + SH1, 1)
        DrawLineArta1(X, AY(0) + SH1 + SD + SH1 + 0.5, 1)

        SX.Curve.CopyAssign(crv)
        SX.Fill.ApplyNoFill()
        ' Locks the crop layer once its marks exist.
        DRAW.ActivePage.Layers(My.Resources.裁切線).Editable = False
    End Sub

    ''' <summary>
    ''' Returns before any drawing when OpenDRAW gives False; otherwise it minimises the form,
    ''' draws, then shows the full-screen preview.
    ''' </summary>
    Public Overrides Sub Go開始繪製()
        If OpenDRAW() = False Then
            Exit Sub
        End If
        Me.WindowState = FormWindowState.Minimized
        層疊盒繪製()
        全螢幕預覽()
    End Sub

    Public Sub 層疊盒繪製()
        ' Each entry is divided by 10; Val takes the leading number of the text and gives 0 when
        ' there is none.
        SW = Val(txtSW.Text) / 10
        SD = Val(Me.TxtSD.Text) / 10
        SH = Val(txtSH.Text) / 10
        SE = Val(Me.TxtSE.Text) / 10
        ' The first option gives A_Size 0 but B_Size 0.1, and the custom option uses
        ' Tex_PaperDepthA/10 for both. If no option is checked, A_Size and B_Size keep their
        ' previous values.
        If RadioButtonA1A.Checked = True Then
            A_Size = 0
            B_Size = 0.1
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

        ' Flaps are shortened by one board depth, e.g. SH=5, B_Size=0.2 gives SH1=4.8.
        SH1 = SH - B_Size
        ' SD=8 gives slots 2 long; InsertH is twice SE.
        InsertW = SD / 4
        InsertH = SE * 2

        ' Page size is the full flat layout plus 1 of margin on each side. For example, SW=10,
        ' SH=5, SE=0, B=0.2 gives SH1=4.8 and a width of (5+4.8+0.4)·2+10+2 = 32.4. With SD=8 the height
        ' is 8+9.6+2 = 19.6.
        wid_size = ((SH + SH1 + SE + B_Size * 2) * 2) + SW + 2
        heig_size = (SD + (SH1 * 2)) + 2

        Dim X As Single, Y As Single
        ' Leaves exactly 1 of margin beside the left side panel. That panel reaches 2SH+SE+B_Size
        ' left of AX(0), which equals SH1+SH+SE+2·B_Size. With SH=5, SE=0, B_Size=0.2 the origin
        ' is 11.2 and the notch tip lands at 1.0.
        X = SH1 + (SH + SE + B_Size * 2) + 1
        Y = 1

        SetNewPage()
        doc1.MasterPage.SetSize(wid_size, heig_size)

        ' The outline and creases go on this layer. K線 relies on it still being active, so the
        ' optional steps that switch layers must come after.
        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate()

        '製版靜態點
        AX(0) = X : AY(0) = Y
        '前面
        AX(1) = AX(0) : AY(1) = AY(0) + SH1
        ' AY(2) is the top edge, AY(0)+2·SH1+SD.
        AX(2) = AX(1) : AY(2) = AY(1) + SD + SH1
        ' Points 3 and 4 sit SE/2 in from each side, so the top edge between the ears spans SW-SE.
        AX(3) = AX(2) + (SE / 2) : AY(3) = AY(2)
        AX(4) = AX(3) + (SW - ((SE / 2) * 2)) : AY(4) = AY(3)
        ' Point 5 is the right body corner at AY(0)+SH1, where the right side panel starts. Points
        ' 6 and 7 return to the bottom edge SE/2 in from the right.
        AX(5) = AX(4) + (SE / 2) : AY(5) = AY(4) - SH1 - SD
        AX(6) = AX(5) - (SE / 2) : AY(6) = AY(5) - SH1
        AX(7) = AX(6) : AY(7) = AY(6)
        AX(8) = AX(0) : AY(8) = AY(0)

        crv = DRAW.ActiveDocument.CreateCurve

        ' Zero-length placeholder; its curve is replaced by crv further down.
        SX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))

        耳朵(AX(0) + (SE / 2), AY(0), SH1, SD, SE, (B_Size), InsertW, 0)
        左右側邊(AX(1), AY(1), SH, SD, SE, (B_Size), 0)
        耳朵(AX(2) + (SE / 2), AY(2), SH1, SW, SE, B_Size, InsertW, 1)
        LineGO1(AX, AY, 3, 4, 0)
        耳朵(AX(4), AY(4), SH1, SW, SE, (B_Size), InsertW, 2)
        左右側邊(AX(5), AY(5), SH, SD, SE, (B_Size), 1)
        耳朵(AX(6), AY(6), SH1, SW, SE, (B_Size), InsertW, 3)
        ' Closes the circuit back to the origin, after the bottom-left ear, left side, top-left
        ' ear, top edge, top-right ear, right side and bottom-right ear.
        LineGO1(AX, AY, 7, 8, 0)
        '插孔
        圓角半方塊(AX(0) - SH, AY(1) + (((SD - InsertW) / 2) + InsertW), InsertW, InsertH, 0, 0)
        圓角半方塊(AX(0) + SW + SH, AY(1) + (((SD - InsertW) / 2) + InsertW), InsertW, InsertH, 0, 1)
        插孔(AX(0), AY(1) + ((SD - InsertW) / 2), B_Size * 2, InsertW, 0)
        插孔(AX(0) + (SW - (B_Size * 2)), AY(1) + ((SD - InsertW) / 2), B_Size * 2, InsertW, 0)
        '製版線
        SX.Curve.CopyAssign(crv)
        SX.Fill.ApplyNoFill()
        ' The outline gets colour index 0, and the crease shape gets 1.
        SX.Selected = True : SetOutLineColor(0, SX)
        SX.Selected = False

        'K線
        K線()

        ' Each optional layer reuses the points and sizes set above, so these calls must stay
        ' after the outline and crease code.
        If Chk_Buld_A.Checked = True Then
            製稿圖層()
        End If
        If Chk_GuideLine_A.Checked = True Then
            導線()
        End If
        If Chk_CutLine_A.Checked = True Then
            裁切線()
        End If
        If Chk_Dimension_A.Checked = True Then
            Call 標示尺寸()
        End If

    End Sub

    ''' <summary>
    ''' Each crease is a separate two-point segment: ear roots, body edges, side-panel folds, and
    ''' two horizontals at AY(0)+SH1 and AY(0)+SH1+SD. Every vertical side crease is split into a
    ''' lower and an upper run, leaving an InsertW gap centred in the SD band where the slots are.
    ''' For SD=8 and InsertW=2 the runs are 3 long and the gap spans AY(1)+3 to AY(1)+5.
    ''' </summary>
    Public Sub K線()
        crv = DRAW.ActiveDocument.CreateCurve

        SX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))

        KLineX(1) = AX(0) + (SE / 2) : kLineY(1) = AY(0)
        ' The bottom-left ear root is SH1-B_Size long, so it stops B_Size short of the body edge
        ' at AY(1).
        KLineX(2) = KLineX(1) : kLineY(2) = kLineY(1) + (SH1 - B_Size)
        LineGO1(KLineX, kLineY, 1, 2, 1)

        KLineX(3) = AX(0) : kLineY(3) = AY(0) + SH1
        KLineX(4) = KLineX(3) : kLineY(4) = kLineY(3) + ((SD - InsertW) / 2)
        LineGO1(KLineX, kLineY, 3, 4, 1)

        ' Resumes InsertW above point 4, skipping the slot.
        KLineX(25) = KLineX(4) : kLineY(25) = kLineY(4) + (InsertW)
        KLineX(26) = KLineX(25) : kLineY(26) = kLineY(25) + ((SD - InsertW) / 2)
        LineGO1(KLineX, kLineY, 25, 26, 1)

        KLineX(5) = KLineX(3) - SH : kLineY(5) = kLineY(3)
        KLineX(6) = KLineX(5) : kLineY(6) = kLineY(4)
        LineGO1(KLineX, kLineY, 5, 6, 1)

        KLineX(27) = KLineX(5) : kLineY(27) = kLineY(6) + (InsertW)
        KLineX(28) = KLineX(27) : kLineY(28) = kLineY(27) + ((SD - InsertW) / 2)
        LineGO1(KLineX, kLineY, 27, 28, 1)

        ' On the outer fold, SH+SE out, the crease starts SE higher and (at 30) ends SE lower.
        ' This matches the DepW corner diagonals that 左右側邊 draws.
        KLineX(7) = KLineX(5) - SE : kLineY(7) = kLineY(5) + SE
        KLineX(8) = KLineX(7) : kLineY(8) = kLineY(6)
        LineGO1(KLineX, kLineY, 7, 8, 1)

        KLineX(29) = KLineX(7) : kLineY(29) = kLineY(27)
        KLineX(30) = KLineX(7) : kLineY(30) = kLineY(28) - SE
        LineGO1(KLineX, kLineY, 29, 30, 1)
        '後面

        KLineX(9) = AX(0) + (SE / 2) : kLineY(9) = AY(0) + SH1 + SD + B_Size
        KLineX(10) = KLineX(9) : kLineY(10) = kLineY(9) + (SH1 - B_Size)
        LineGO1(KLineX, kLineY, 9, 10, 1)

        ' Bottom-right ear root, SE/2 in from the right body edge.
        KLineX(11) = AX(0) + (SW - (SE / 2)) : kLineY(11) = AY(0)
        KLineX(12) = KLineX(11) : kLineY(12) = kLineY(11) + (SH1 - B_Size)
        LineGO1(KLineX, kLineY, 11, 12, 1)

        KLineX(13) = KLineX(11) + (SE / 2) : kLineY(13) = kLineY(11) + SH1
        KLineX(14) = KLineX(13) : kLineY(14) = kLineY(13) + ((SD - InsertW) / 2)
        LineGO1(KLineX, kLineY, 13, 14, 1)

        KLineX(31) = KLineX(13) : kLineY(31) = kLineY(14) + (InsertW)
        KLineX(32) = KLineX(31) : kLineY(32) = kLineY(31) + ((SD - InsertW) / 2)
        LineGO1(KLineX, kLineY, 31, 32, 1)

        KLineX(15) = KLineX(13) + SH : kLineY(15) = kLineY(13)
        KLineX(16) = KLineX(15) : kLineY(16) = kLineY(14)
        LineGO1(KLineX, kLineY, 15, 16, 1)

        KLineX(33) = KLineX(15) : kLineY(33) = kLineY(16) + (InsertW)
        KLineX(34) = KLineX(33) : kLineY(34) = kLineY(33) + ((SD - InsertW) / 2)
        LineGO1(KLineX, kLineY, 33, 34, 1)

        KLineX(17) = KLineX(15) + SE : kLineY(17) = kLineY(15) + SE
        KLineX(18) = KLineX(17) : kLineY(18) = kLineY(16)
        LineGO1(KLineX, kLineY, 17, 18, 1)

        KLineX(35) = KLineX(18) : kLineY(35) = kLineY(18) + (InsertW)
        ' Here the -SE is folded into the run length rather than applied to the point's y, but
        ' point 36 still ends at AY(1)+SD-SE.
        KLineX(36) = KLineX(35) : kLineY(36) = kLineY(35) + ((SD - InsertW) / 2) - SE
        LineGO1(KLineX, kLineY, 35, 36, 1)

        KLineX(19) = AX(0) + (SW - (SE / 2)) : kLineY(19) = AY(0) + SH1 + SD + B_Size
        KLineX(20) = KLineX(19) : kLineY(20) = kLineY(19) + (SH1 - B_Size)
        LineGO1(KLineX, kLineY, 19, 20, 1)

        '側面
        KLineX(21) = AX(0) : kLineY(21) = AY(0) + SH1
        ' Horizontal creases where the flaps meet the body.
        KLineX(22) = KLineX(21) + SW : kLineY(22) = kLineY(21)
        LineGO1(KLineX, kLineY, 21, 22, 1)

        KLineX(23) = AX(0) : kLineY(23) = AY(0) + SH1 + SD
        KLineX(24) = KLineX(23) + SW : kLineY(24) = kLineY(23)
        LineGO1(KLineX, kLineY, 23, 24, 1)

        SX.Curve.CopyAssign(crv)
        SX.Fill.ApplyNoFill()
        SX.Name = "Dstr_Boxk_Line"
        SX.Selected = True : SetOutLineColor(1, SX)

    End Sub

    ''' <summary>
    ''' Draws five LineGOB paths on the drafting layer: bottom flap, left side, top flap, right side
    ''' and the SW×SD body. Each flap or side path starts and ends on a body corner and steps 0.5
    ''' outward on a diagonal. The regions therefore meet at the corners and extend 0.5 beyond the
    ''' body band.
    ''' </summary>
    Public Sub 製稿圖層()
        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()

        ' These local arrays shadow the crease fields, so K線's points are left untouched.
        Dim KLineX(80) As Single, kLineY(80) As Single

        KLineX(1) = AX(0) - 0.5 : kLineY(1) = AY(0) - 0.5
        KLineX(2) = KLineX(1) : kLineY(2) = kLineY(1) + SH1
        KLineX(3) = KLineX(2) + 0.5 : kLineY(3) = kLineY(2) + 0.5
        KLineX(4) = KLineX(3) + SW : kLineY(4) = kLineY(3)
        KLineX(5) = KLineX(4) + 0.5 : kLineY(5) = kLineY(4) - 0.5
        KLineX(6) = KLineX(5) : kLineY(6) = kLineY(5) - SH1

        LineGOB(KLineX, kLineY, 1, 6, 0, 10, 0, 0)

        KLineX(7) = KLineX(3) : kLineY(7) = kLineY(3)
        KLineX(8) = KLineX(7) - 0.5 : kLineY(8) = kLineY(7) - 0.5
        ' The side region reaches SH+SE+2.5 left of AX(0) and spans SD+1 in y.
        KLineX(9) = KLineX(8) - (SH + SE) - 2 : kLineY(9) = kLineY(8)
        KLineX(10) = KLineX(9) : kLineY(10) = kLineY(9) + (SD) + 0.5 + 0.5
        KLineX(11) = KLineX(8) : kLineY(11) = kLineY(10)
        KLineX(12) = KLineX(7) : kLineY(12) = kLineY(11) - 0.5

        LineGOB(KLineX, kLineY, 7, 12, 10, 10, 0, 0)

        KLineX(13) = KLineX(12) : kLineY(13) = kLineY(12)
        KLineX(14) = KLineX(13) - 0.5 : kLineY(14) = kLineY(13) + 0.5
        KLineX(15) = KLineX(14) : kLineY(15) = kLineY(14) + SH1
        KLineX(16) = KLineX(15) + SW + 0.5 + 0.5 : kLineY(16) = kLineY(15)
        KLineX(17) = KLineX(16) : kLineY(17) = kLineY(16) - SH1
        KLineX(18) = KLineX(17) - 0.5 : kLineY(18) = kLineY(17) - 0.5

        LineGOB(KLineX, kLineY, 13, 18, 0, 10, 0, 0)

        KLineX(19) = KLineX(18) : kLineY(19) = kLineY(18)
        KLineX(20) = KLineX(19) + 0.5 : kLineY(20) = kLineY(19) + 0.5
        KLineX(21) = KLineX(20) + SH + SE + 2 : kLineY(21) = kLineY(20)
        KLineX(22) = KLineX(21) : kLineY(22) = kLineY(21) - SD - 0.5 - 0.5
        KLineX(23) = KLineX(22) - SH - SE - 2 : kLineY(23) = kLineY(22)
        KLineX(24) = KLineX(23) - 0.5 : kLineY(24) = kLineY(23) + 0.5

        LineGOB(KLineX, kLineY, 19, 24, 10, 0, 10, 0)

        ' The body rectangle repeats point 25 as 29 to close it.
        KLineX(25) = KLineX(3) : kLineY(25) = kLineY(3)
        KLineX(26) = KLineX(25) : kLineY(26) = kLineY(25) + SD
        KLineX(27) = KLineX(26) + SW : kLineY(27) = kLineY(26)
        KLineX(28) = KLineX(27) : kLineY(28) = kLineY(27) - SD
        KLineX(29) = KLineX(28) - SW : kLineY(29) = kLineY(28)

        LineGOB(KLineX, kLineY, 25, 29, 0, 0, 10, 0)

    End Sub

    ''' <summary>
    ''' Vertical guides (second argument 1) mark the body edges and the side folds on each side. The
    ''' outermost lies SH1-B_Size beyond the SE fold, at the side panel's outer edge, e.g. AX(0)-9.6
    ''' for SH=5, SE=0, B_Size=0.2. Horizontal guides (0) mark the flap and body edges plus 0.5
    ''' beyond the top and bottom, matching the drafting offset.
    ''' </summary>
    Public Sub 導線()
        GuideLine(AX(0), 1)
        GuideLine(AX(0) - SH, 1)
        GuideLine(AX(0) - SH - SE, 1)
        GuideLine(AX(0) - SH - SE - (SH1 - B_Size), 1)
        GuideLine(AX(0) + SW, 1)
        GuideLine(AX(0) + SW + SH, 1)
        GuideLine(AX(0) + SW + SH + SE, 1)
        GuideLine(AX(0) + SW + SH + SE + SH1 - B_Size, 1)

        GuideLine(AY(0) - 0.5, 0)
        GuideLine(AY(0), 0)
        GuideLine(AY(0) + SH1, 0)
        GuideLine(AY(0) + SH1 + SD, 0)
        GuideLine(AY(0) + SH1 + SD + SH1, 0)
        GuideLine(AY(0) + SH1 + SD + SH1 + 0.5, 0)
    End Sub

    Private Sub 三角盒frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Resources.開放盒型1
        Me.PictureBox1.Image = My.Resources.PIC_開放盒型平面圖
    End Sub

    Private Sub Label23_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label23.Click

    End Sub

    ''' <summary>
    ''' Traces one ear through eight points from (X,Y). RL 0 builds toward -x and +y, 1 toward -x
    ''' and -y, 2 toward +x and -y, and 3 toward +x and +y. For the bottom-left call at AX(0)+SE/2,
    ''' point 7 is AX(0), AY(0)+H, which is point 1 where 左右側邊 starts.
    ''' </summary>
    Public Sub 耳朵(ByVal X As Single, ByVal Y As Single, ByVal H As Single, ByVal W As Single, ByVal DepW As Single, ByVal DepPaper As Single, ByVal insertw As Single, ByVal RL As Single)
        Dim SW As Single, SH As Single, yW As Single, yH As Single
        Dim Lx(20) As Single, Ly(20) As Single

        ' The width is half of the field SD less the board depth, capped at 2H+1.5·SE. SD=8 with
        ' B_Size=0.2 gives 3.8, while SD=40 with H=4.8 and SE=0 caps at 9.6.
        SW = ((SD / 2) - DepPaper)
        If SW > (H * 2) + SE + (SE / 2) Then
            SW = (H * 2) + SE + (SE / 2)
        End If
        ' Distance from the start back to the inner step: half of SD outside the slot less
        ' DepPaper. SD=8, InsertW=2, B_Size=0.2 gives 2.8.
        yH = (SD - insertw) / 2 - DepPaper
        ' Because SH+DepW equals H-DepPaper, point 6 stops DepPaper short of the full height H.
        SH = (H) - (DepPaper + DepW)
        yW = DepW / 2
        Lx(0) = X : Ly(0) = Y
        Select Case RL
            Case 0
                Lx(1) = Lx(0) : Ly(1) = Ly(0)
                Lx(2) = Lx(1) - SW : Ly(2) = Ly(1)
                Lx(3) = Lx(2) : Ly(3) = Ly(2) + SH
                Lx(4) = Lx(3) + SW - yH : Ly(4) = Ly(3)
                Lx(5) = Lx(4) + DepW : Ly(5) = Ly(4) + DepW
                Lx(6) = Lx(0) : Ly(6) = Ly(5)
                Lx(7) = Lx(6) - yW : Ly(7) = Ly(0) + H
            Case 1
                Lx(1) = Lx(0) : Ly(1) = Ly(0)
                Lx(2) = Lx(1) - SW : Ly(2) = Ly(1)
                Lx(3) = Lx(2) : Ly(3) = Ly(2) - SH
                Lx(4) = Lx(3) + SW - yH : Ly(4) = Ly(3)
                Lx(5) = Lx(4) + DepW : Ly(5) = Ly(4) - DepW
                Lx(6) = Lx(0) : Ly(6) = Ly(5)
                Lx(7) = Lx(6) - yW : Ly(7) = Ly(0) - H
            Case 2
                Lx(1) = Lx(0) : Ly(1) = Ly(0)
                Lx(2) = Lx(1) + SW : Ly(2) = Ly(1)
                Lx(3) = Lx(2) : Ly(3) = Ly(2) - SH
                Lx(4) = Lx(3) - (SW - yH) : Ly(4) = Ly(3)
                Lx(5) = Lx(4) - DepW : Ly(5) = Ly(4) - DepW
                Lx(6) = Lx(1) : Ly(6) = Ly(5)
                Lx(7) = Lx(6) + yW : Ly(7) = Ly(0) - H
            Case 3
                Lx(1) = Lx(0) : Ly(1) = Ly(0)
                Lx(2) = Lx(1) + SW : Ly(2) = Ly(1)
                Lx(3) = Lx(2) : Ly(3) = Ly(2) + SH
                Lx(4) = Lx(3) - (SW - yH) : Ly(4) = Ly(3)
                Lx(5) = Lx(4) - DepW : Ly(5) = Ly(4) + DepW
                Lx(6) = Lx(0) : Ly(6) = Ly(5)
                Lx(7) = Lx(6) + yW : Ly(7) = Ly(0) + H
        End Select
        LineGO1(Lx, Ly, 0, 7, 0)
    End Sub

    ''' <summary>
    ''' Traces one side panel from (X,Y): out H, a DepW diagonal, then SW further, up the outer edge
    ''' with a centred notch, and back. RL 0 builds toward -x and 1 toward +x. The y steps sum to
    ''' exactly D: 2·DepW+2·SH+sw2.
    ''' </summary>
    Public Sub 左右側邊(ByVal X As Single, ByVal Y As Single, ByVal H As Single, ByVal D As Single, ByVal DepW As Single, ByVal DepPaper As Single, ByVal RL As Integer)
        Dim SW As Single, SH As Single, sw2 As Single, sh2 As Single, sh3 As Single
        Dim Lx(20) As Single, Ly(20) As Single

        ' Outer panel width; SH=5 with B_Size=0.2 gives 4.6.
        SW = H - (DepPaper * 2)
        sw2 = (D * 0.25) ''中央折口寬
        ' Straight runs on either side of the notch: D=8, DepW=0 gives sw2=2 and SH=3.
        SH = (D - (DepW * 2) - sw2) / 2
        sh2 = H * 2
        sh3 = H - (DepPaper + DepW)
        Select Case RL
            Case 0
                Lx(0) = X : Ly(0) = Y
                Lx(1) = Lx(0) - H : Ly(1) = Ly(0)
                Lx(2) = Lx(1) - DepW : Ly(2) = Ly(1) + DepW
                Lx(3) = Lx(2) - SW : Ly(3) = Ly(2)
                Lx(4) = Lx(3) : Ly(4) = Ly(3) + SH
                ' The notch juts 3·DepPaper further out, with a DepPaper rise at each end, so its
                ' straight part is sw2-2·DepPaper long.
                Lx(5) = Lx(4) - DepPaper * 3 : Ly(5) = Ly(4) + DepPaper
                Lx(6) = Lx(5) : Ly(6) = Ly(5) + (sw2 - (DepPaper * 2))
                Lx(7) = Lx(6) + DepPaper * 3 : Ly(7) = Ly(6) + DepPaper
                Lx(8) = Lx(7) : Ly(8) = Ly(7) + SH
                Lx(9) = Lx(2) : Ly(9) = Ly(8)
                Lx(10) = Lx(1) : Ly(10) = Ly(9) + DepW
                Lx(11) = Lx(0) : Ly(11) = Ly(10)

            Case 1
                Lx(0) = X : Ly(0) = Y
                Lx(1) = Lx(0) + H : Ly(1) = Ly(0)
                Lx(2) = Lx(1) + DepW : Ly(2) = Ly(1) + DepW
                Lx(3) = Lx(2) + SW : Ly(3) = Ly(2)
                Lx(4) = Lx(3) : Ly(4) = Ly(3) + SH
                Lx(5) = Lx(4) + DepPaper * 3 : Ly(5) = Ly(4) + DepPaper
                Lx(6) = Lx(5) : Ly(6) = Ly(5) + (sw2 - (DepPaper * 2))
                Lx(7) = Lx(6) - DepPaper * 3 : Ly(7) = Ly(6) + DepPaper
                Lx(8) = Lx(7) : Ly(8) = Ly(7) + SH
                Lx(9) = Lx(2) : Ly(9) = Ly(8)
                Lx(10) = Lx(1) : Ly(10) = Ly(9) + DepW
                Lx(11) = Lx(0) : Ly(11) = Ly(10)
        End Select
        LineGO1(Lx, Ly, 0, 11, 0)
    End Sub

    ''' <summary>
    ''' Dimensions cover seven horizontal spans along y AY(0)+SH1+SD and three vertical spans at x
    ''' AX(0)+SW. Their offsets come from half the page size: heig_size 19.6 gives a=9.8, so offsets
    ''' of 10.8, or 12.8 for the two SE spans.
    ''' </summary>
    Public Sub 標示尺寸()
        Dim a As Single, b As Single
        a = heig_size / 2 : b = wid_size / 2
        ' The check is repeated here, so a direct call draws nothing unless the box is ticked.
        If Chk_Dimension_A.Checked = True Then
            DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate()
            SizelineW1(AX(0) - SH - SE - (SH1 - B_Size), AY(0) + SH1 + SD, AX(0) - (SH + SE), a + 1, 0)
            SizelineW1(AX(0) - (SH + SE), AY(0) + SH1 + SD, AX(0) - SH, a + 3, 0)
            SizelineW1(AX(0) - SH, AY(0) + SH1 + SD, AX(0), a + 1, 0)
            SizelineW1(AX(0), AY(0) + SH1 + SD, AX(0) + SW, a + 1, 0)
            SizelineW1(AX(0) + SW, AY(0) + SH1 + SD, AX(0) + SW + SH, a + 1, 0)
            SizelineW1(AX(0) + SW + SH, AY(0) + SH1 + SD, AX(0) + SW + SH + SE, a + 3, 0)
            SizelineW1(AX(0) + SW + SH + SE, AY(0) + SH1 + SD, AX(0) + SW + SH + SE + SH1 - B_Size, a + 1, 0)

            SizelineH1(AY(0), AX(0) + SW, AY(0) + SH1, b + 2, 0, 0)
            SizelineH1(AY(0) + SH1, AX(0) + SW, AY(0) + SH1 + SD, b + 2, 0, 0)
            SizelineH1(AY(0) + SH1 + SD, AX(0) + SW, AY(0) + SH1 + SD + SH1, b + 2, 0, 0)

            ' The finished dimension layer is locked, excluded from printing and hidden.
            With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
                .Editable = False
                .Printable = False
                .Visible = False
            End With

        End If
    End Sub

End Class
