''' <summary>
''' Draws a die-line for a left/right bracket box in the drawing application. Go開始繪製 reads the
''' inputs, converts them to centimetres and checks them, then sets shared fields such as
''' half-heights, the side margin RLwd, the tab size O_Size and the board thickness Paper_Depth. It
''' then creates a new document and calls 支架型二 once for the main sheet and 固定片 twice for the fixing
''' tabs. Each drawing routine fills the class-level point arrays and draws cut lines (flag 0) and
''' fold lines (flag 1) through LineGO1. It names the two resulting shapes and groups them, so the
''' derived fields must be set before either routine runs.
''' </summary>
Public Class GA002_Frm_左右支架型二

    ''' <summary>
    ''' Layer created on the new document under the 尺寸台紙 resource name; the grouping steps look
    ''' shapes up in a layer by that same name.
    ''' </summary>
    Dim lr1
    '板面厚度
    Dim Paper_Depth As Single

    ''' <summary>
    ''' Indices 1 to 33 are used; the left and right edges add up to the same height, so point 33
    ''' lands back on point 1 and closes the outline.
    ''' </summary>
    Dim Ax(50), AY(50) As Single '大底外圍
    ''' <summary>
    ''' 支架型二 fills pairs 1 to 32 and 固定片 uses 33 to 36, so the two routines never overwrite each
    ''' other's entries.
    ''' </summary>
    Dim Lx(40), Ly(40) As Single
    ''' <summary>
    ''' Three points per groove cut, indices 1 to 12.
    ''' </summary>
    Dim Cx(35), Cy(35) As Single
    Dim Dx(10), Dy(10) As Single '固定片
    Dim Ex(10), Ey(10) As Single '固定片

    '左右基本參數
    Dim O_Size As Single
    Dim SL, SW, SH As Single 'SL=深度 SW=寬度 SH=高度

    '凹槽
    Dim SLa, Swa, ShA, SLa2, Sh2, RLwd As Single 'Sla 凹槽深度 SWA 凹槽寬度 ShA 凹槽高度 SLa2 凹槽深度/2

    '外箱圖尺寸
    Dim Wid_Size, MoveX, Heig_Size, MoveY As Single

    ''' <summary>
    ''' Draws the main sheet with its lower-left corner at (−x, −y). The right edge retraces the
    ''' left edge's panel heights in reverse. Notches 2·Paper_Depth tall cut inward by O_Size at
    ''' points 3–6 and 11–14 on the left and at points 19–22 and 27–30 on the right.
    ''' </summary>
    Sub 支架型二(ByVal x!, ByVal y!)

        'A
        Ax(1) = 0 - x
        AY(1) = 0 - y

        Ax(2) = Ax(1)
        ' The first panel is shortened by Paper_Depth, and the last panel (point 16) loses the
        ' same amount, which keeps the outline symmetric.
        AY(2) = AY(1) + Sh2 - Paper_Depth


        Ax(3) = Ax(1)
        AY(3) = AY(2) + (SL - Paper_Depth - Paper_Depth * 2)

        Ax(4) = Ax(3) + O_Size
        AY(4) = AY(3)

        Ax(5) = Ax(4)
        AY(5) = AY(4) + Paper_Depth * 2

        Ax(6) = Ax(5) - O_Size
        AY(6) = AY(5)

        Ax(7) = Ax(6)
        AY(7) = AY(6) + Sh2

        Ax(8) = Ax(1)
        AY(8) = AY(7) + SL

        Ax(9) = Ax(8)
        AY(9) = AY(8) + SH

        Ax(10) = Ax(9)
        AY(10) = AY(9) + SL

        Ax(11) = Ax(10)
        AY(11) = AY(10) + Sh2

        Ax(12) = Ax(11) + O_Size
        AY(12) = AY(11)

        Ax(13) = Ax(12)
        AY(13) = AY(12) + Paper_Depth * 2

        Ax(14) = Ax(13) - O_Size
        AY(14) = AY(13)

        Ax(15) = Ax(14)
        AY(15) = AY(14) + (SL - Paper_Depth - Paper_Depth * 2)

        Ax(16) = Ax(15)
        AY(16) = AY(15) + (Sh2 - Paper_Depth)

        Ax(17) = Ax(16) + SW
        AY(17) = AY(16)

        Ax(18) = Ax(17)
        AY(18) = AY(17) - (Sh2 - Paper_Depth)

        Ax(19) = Ax(18)
        AY(19) = AY(18) - (SL - Paper_Depth - Paper_Depth * 2)

        Ax(20) = Ax(19) - O_Size
        AY(20) = AY(19)

        Ax(21) = Ax(20)
        AY(21) = AY(20) - Paper_Depth * 2

        Ax(22) = Ax(21) + O_Size
        AY(22) = AY(21)

        Ax(23) = Ax(22)
        AY(23) = AY(22) - Sh2

        Ax(24) = Ax(23)
        AY(24) = AY(23) - SL

        Ax(25) = Ax(24)
        AY(25) = AY(24) - SH

        Ax(26) = Ax(25)
        AY(26) = AY(25) - SL

        Ax(27) = Ax(26)
        AY(27) = AY(26) - Sh2

        Ax(28) = Ax(27) - O_Size
        AY(28) = AY(27)

        Ax(29) = Ax(28)
        AY(29) = AY(28) - Paper_Depth * 2

        Ax(30) = Ax(29) + O_Size
        AY(30) = AY(29)

        Ax(31) = Ax(30)
        AY(31) = AY(30) - (SL - Paper_Depth - Paper_Depth * 2)

        Ax(32) = Ax(31)
        AY(32) = AY(31) - (Sh2 - Paper_Depth)

        Ax(33) = Ax(1)
        AY(33) = AY(32)
        ' The LineGO1 calls add their segments to crv. sX is a zero-length placeholder whose
        ' geometry the later CopyAssign replaces.
        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(Ax(1), AY(1), Ax(1), AY(1))

        LineGO1(Ax, AY, 1, 33, 0)

        '凹折
        Cx(2) = Ax(6) + RLwd
        Cy(2) = AY(6)
        Cx(1) = Cx(2)
        Cy(1) = Cy(2) - SLa2
        Cx(3) = Cx(2)
        Cy(3) = Cy(2) + SLa2

        LineGO1(Cx, Cy, 1, 3, 0)

        Cx(5) = Ax(27) - RLwd
        Cy(5) = AY(27)
        Cx(6) = Cx(5)
        Cy(6) = Cy(5) - SLa2
        Cx(4) = Cx(5)
        Cy(4) = Cy(5) + SLa2

        LineGO1(Cx, Cy, 4, 6, 0)

        ' The same pair of cuts is drawn at the upper notches, from points 11 and 22.
        Cx(8) = Ax(11) + RLwd
        Cy(8) = AY(11)
        Cx(7) = Cx(8)
        Cy(7) = Cy(8) - SLa2
        Cx(9) = Cx(8)
        Cy(9) = Cy(8) + SLa2

        LineGO1(Cx, Cy, 7, 9, 0)

        Cx(11) = Ax(22) - RLwd
        Cy(11) = AY(22)
        Cx(10) = Cx(11)
        Cy(10) = Cy(11) + SLa2
        Cx(12) = Cx(11)
        Cy(12) = Cy(11) - SLa2

        LineGO1(Cx, Cy, 10, 12, 0)

        ' The cut path is named so the grouping step can find it by that name.
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        sX.Name = "Dstr_BoxTM_Line"
        sX.Selected = True
        SetOutLineColor(0, sX)

        ' Full-width folds are drawn at each panel boundary; each pair takes a left point and its
        ' mirror on the right, which share the same y.
        Lx(1) = Ax(2) : Ly(1) = AY(2)
        Lx(2) = Ax(31) : Ly(2) = AY(31)
        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(Lx(1), Ly(2), Lx(1), Ly(1))

        LineGO1(Lx, Ly, 1, 2, 1)

        Lx(3) = Ax(7) : Ly(3) = AY(7)
        Lx(4) = Ax(26) : Ly(4) = AY(26)

        LineGO1(Lx, Ly, 3, 4, 1)

        Lx(5) = Ax(8) : Ly(5) = AY(8)
        Lx(6) = Ax(25) : Ly(6) = AY(25)

        LineGO1(Lx, Ly, 5, 6, 1)

        Lx(7) = Ax(9) : Ly(7) = AY(9)
        Lx(8) = Ax(24) : Ly(8) = AY(24)

        LineGO1(Lx, Ly, 7, 8, 1)

        Lx(9) = Ax(10) : Ly(9) = AY(10)
        Lx(10) = Ax(23) : Ly(10) = AY(23)

        LineGO1(Lx, Ly, 9, 10, 1)

        Lx(11) = Ax(15) : Ly(11) = AY(15)
        Lx(12) = Ax(18) : Ly(12) = AY(18)

        LineGO1(Lx, Ly, 11, 12, 1)

        ' These folds join the groove cuts at their lower ends, at notch level and at their upper
        ' ends.
        Lx(13) = Cx(1) : Ly(13) = Cy(1)
        Lx(14) = Cx(6) : Ly(14) = Cy(6)

        LineGO1(Lx, Ly, 13, 14, 1)

        Lx(15) = Cx(2) : Ly(15) = Cy(2)
        Lx(16) = Cx(5) : Ly(16) = Cy(5)

        LineGO1(Lx, Ly, 15, 16, 1)

        Lx(17) = Cx(3) : Ly(17) = Cy(3)
        Lx(18) = Cx(4) : Ly(18) = Cy(4)

        LineGO1(Lx, Ly, 17, 18, 1)

        ' Short folds run along the notch line from each notch tip to the nearest groove cut.
        Lx(19) = Ax(5) : Ly(19) = AY(5)
        Lx(20) = Cx(2) : Ly(20) = Cy(2)

        LineGO1(Lx, Ly, 19, 20, 1)

        Lx(21) = Cx(5) : Ly(21) = Cy(5)
        Lx(22) = Ax(28) : Ly(22) = AY(28)

        LineGO1(Lx, Ly, 21, 22, 1)

        Lx(23) = Cx(7) : Ly(23) = Cy(7)
        Lx(24) = Cx(12) : Ly(24) = Cy(12)

        LineGO1(Lx, Ly, 23, 24, 1)

        Lx(25) = Cx(8) : Ly(25) = Cy(8)
        Lx(26) = Cx(11) : Ly(26) = Cy(11)

        LineGO1(Lx, Ly, 25, 26, 1)

        Lx(27) = Cx(9) : Ly(27) = Cy(9)
        Lx(28) = Cx(10) : Ly(28) = Cy(10)

        LineGO1(Lx, Ly, 27, 28, 1)

        Lx(29) = Ax(12) : Ly(29) = AY(12)
        Lx(30) = Cx(8) : Ly(30) = Cy(8)

        LineGO1(Lx, Ly, 29, 30, 1)

        Lx(31) = Cx(11) : Ly(31) = Cy(11)
        Lx(32) = Ax(21) : Ly(32) = AY(21)

        LineGO1(Lx, Ly, 31, 32, 1)

        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()

        SetOutLineColor(1, sX)

        sX.Name = "Dstr_Boxk_Line"
        sX.Selected = True
        SetOutLineColor(1, sX)

        ' Both shapes are found only by the names just assigned and are grouped into s1.
        DRAW.ActiveDocument.CreateSelection(DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_Boxk_Line"), DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_BoxTM_Line"))

        s1 = DRAW.ActiveSelection.Group
    End Sub

    ''' <summary>
    ''' Draws one tab with its lower-left corner at (−x, y), 4·O_Size wide. Calls with x = −1 and x
    ''' = −1 − 4·O_Size place the two tabs side by side.
    ''' </summary>
    Sub 固定片(ByVal x!, ByVal y!)

        Dim Dh, Do_Size As Single
        Dh = SH - Paper_Depth * 2
        Do_Size = O_Size * 2

        Dx(1) = 0 - x
        Dy(1) = 0 + y

        Dx(2) = Dx(1)
        Dy(2) = Dy(1) + Dh

        Dx(3) = Dx(2) + Do_Size
        Dy(3) = Dy(2)

        Dx(4) = Dx(3) + Do_Size
        Dy(4) = Dy(3)

        Dx(5) = Dx(4)
        Dy(5) = Dy(4) - Dh

        Dx(6) = Dx(5) - Do_Size
        Dy(6) = Dy(5)

        Dx(7) = Dx(1)
        Dy(7) = Dy(1)

        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(Dx(1), Dy(1), Dx(1), Dy(1))

        LineGO1(Dx, Dy, 1, 7, 0)

        Ex(1) = Dx(3)
        ' Example: SH = 5 and Paper_Depth = 0.2 give Dh = 4.6, so the slot's top sits 2.2 below
        ' the tab's top.
        Ey(1) = Dy(3) - (Dh - Paper_Depth) / 2

        Ex(2) = Ex(1) - O_Size
        Ey(2) = Ey(1)

        Ex(3) = Ex(2)
        Ey(3) = Ey(2) - Paper_Depth * 2

        Ex(4) = Ex(1)
        Ey(4) = Ey(3)

        Ex(5) = Ex(4) + O_Size
        Ey(5) = Ey(4)

        Ex(6) = Ex(5)
        Ey(6) = Ey(5) + Paper_Depth * 2

        ' The slot closes as its own loop inside the same cut path as the tab outline.
        Ex(7) = Ex(1)
        Ey(7) = Ey(1)


        LineGO1(Ex, Ey, 1, 7, 0)

        sX.Curve.CopyAssign(crv)

        sX.Fill.ApplyNoFill()
        SetOutLineColor(0, sX)
        sX.Name = "Dstr_BoxTM_Line"

        sX.Selected = True
        SetOutLineColor(0, sX)

        ' The centre fold is split around the slot, from the top middle down to the slot and from
        ' the slot's bottom to the bottom middle.
        Lx(33) = Dx(3) : Ly(33) = Dy(3)
        Lx(34) = Ex(1) : Ly(34) = Ey(1)
        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(Lx(33), Ly(33), Lx(33), Ly(33))

        LineGO1(Lx, Ly, 33, 34, 1)

        Lx(35) = Ex(4) : Ly(35) = Ey(4)
        Lx(36) = Dx(6) : Ly(36) = Dy(6)

        LineGO1(Lx, Ly, 35, 36, 1)

        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()

        SetOutLineColor(1, sX)

        sX.Name = "Dstr_Boxk_Line"
        sX.Selected = True
        SetOutLineColor(1, sX)

        DRAW.ActiveDocument.CreateSelection(DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_Boxk_Line"), DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_BoxTM_Line"))

        s1 = DRAW.ActiveSelection.Group

    End Sub

    Public Overrides Sub Go開始繪製()
        ' Nothing is read or drawn when OpenDRAW returns False.
        If OpenDRAW() = False Then Exit Sub

        Me.WindowState = FormWindowState.Minimized


        '輸入值
        Swa = Val(TextBox1.Text) / 10 '凹槽寬
        ' Inputs are in millimetres, so 85 becomes 8.5 cm. Val yields 0 for text that does not
        ' start with a number.
        SLa = Val(TextBox2.Text) / 10 '凹槽深
        ShA = Val(TextBox3.Text) / 10 '凹槽高
        SW = Val(TextBox5.Text) / 10 '寬
        SL = Val(TextBox6.Text) / 10 '深
        SH = Val(TextBox7.Text) / 10 '高


        ' Only this check stops the run; the two checks below show a message and drawing
        ' continues.
        If (SW - Swa) < 2 Then
            MsgBox(My.Resources.凹槽寬度)
            '凹槽寬度最大不得超過箱體寬度2公分
            Exit Sub
        End If
        If (SH - ShA) < 1 Then
            MsgBox(My.Resources.凹槽高度)
            '凹槽高度 +固定片須低於內箱高度 1公分 
        End If
        If (SL - SLa) < 0.5 Then
            MsgBox(My.Resources.凹槽深度)
            '凹槽深度最大不得超過箱體深度
        End If

        ' SLa2 is half of SL, not of SLa, and sets the half-length of the groove cuts.
        Sh2 = SH / 2
        SLa2 = SL / 2
        RLwd = (SW - Swa) / 2
        ' If no option is checked, Paper_Depth keeps its value from the previous run, or 0 on the
        ' first run.
        If RadioButtonA1A.Checked = True Then
            Paper_Depth = 0.1
        ElseIf RadioButtonA2A.Checked = True Then
            Paper_Depth = 0.2
        ElseIf RadioButtonA3A.Checked = True Then
            Paper_Depth = 0.3
        ElseIf RadioButtonA4A.Checked = True Then
            Paper_Depth = Val(Tex_PaperDepthA.Text) / 10
        End If

        ' Example: SW = 10, Swa = 6 and Paper_Depth = 0.2 give RLwd = 2 and O_Size = 0.9. SW = 20
        ' and Swa = 10 give RLwd = 5 and O_Size ≈ 1.67.
        If RLwd <= 3 Then
            O_Size = (RLwd - Paper_Depth) / 2
        Else
            O_Size = RLwd / 3
        End If

        '尺寸台紙
        Wid_Size = SW + 2
        ' The sheet spans x = 1 to SW + 1 on a page SW + 2 wide.
        MoveX = -1    '主圖x位置

        '主圖
        Heig_Size = (Sh2 + SL) * 4 + SH + SH + 2
        ' This puts the outline's first point at y = SH + 1, just above the tabs, which run from y
        ' = 1 up to SH − 2·Paper_Depth + 1.
        MoveY = -1 - SH * 2  '主圖y位置

        DRAW.Unit = cdrCentimeter
        Dim doc = DRAW.CreateDocument
        doc.Unit = cdrCentimeter
        ' The page height is 4·(SH/2 + SL) + 2·SH + 2, which leaves 1 + 4·Paper_Depth above the
        ' sheet's top edge.
        doc.MasterPage.SetSize(Wid_Size, Heig_Size)
        lr1 = doc.Pages(1).CreateLayer(My.Resources.尺寸台紙)

        ' Multiplying by 10 prints the size back in millimetres, in depth × width × height order.
        UsersName(0.3, 0.3, (SL * 10) & " X " & (SW * 10) & " X " & (SH * 10) & "mm")

        支架型二(MoveX, MoveY + SH)
        固定片(MoveX, 1)
        固定片(MoveX - (O_Size * 4), 1)

        Dim i_gudid_A As Boolean
        Dim jk As Boolean

        i_gudid_A = Chk_Dimension_A.Checked
        jk = Chk_GuideLine_A.Checked

        全螢幕預覽()
        Corelshell = Nothing

    End Sub

    Private Sub GA002_Frm_左右支架型二_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBox1.Image = My.Resources.PIC_支架型二
    End Sub

    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter

    End Sub

End Class
