''' <summary>
''' Draws a flat layout for a partition lining in a new drawing document from outer and inner
''' length, width and height entered in millimetres. Go開始繪製 reads and checks the sizes, stores them
''' in centimetres in the shared fields, and then calls 格板襯底. 格板襯底 computes the outline points in
''' Ax/Ay, draws one closed outline and one curve of ten inner segments, and groups the two.
''' Depending on two check boxes it then calls 標示尺寸 and 畫導線. Both of those read the Ax/Ay points, so
''' they only give correct results after 格板襯底 has filled them.
''' </summary>
Public Class GA004_Frm_隔板襯底
    Inherits frmBase


    ''' <summary>
    ''' Holds the most recently created layer; 格板襯底 and 標示尺寸 each overwrite it.
    ''' </summary>
    Dim lr1
    Dim X As Single
    Dim Y As Single
    ''' <summary>
    ''' BX/BY hold ten start/end pairs (indices 1 to 20) copied from Ax/Ay for the inner segments.
    ''' </summary>
    Dim BX(20) As Single
    Dim BY(20) As Single
    ''' <summary>
    ''' Indices 1 to 29 are used, and point 29 repeats point 1 so the outline closes.
    ''' </summary>
    Dim Ax(30) As Single
    Dim Ay(30) As Single
    ''' <summary>
    ''' A is outer minus inner height, B is half the width difference, and B_Size is outer minus
    ''' inner length. C works out equal to sh1 because A = SH - sh1, so the left and right flaps
    ''' mirror each other.
    ''' </summary>
    Dim A, B As Single
    Dim SH, sh1, C As Single
    Dim SL, SL1, B_Size As Single
    Dim Sw As Single
    Dim Wid_size, Heig_size As Single

    Public Sub 格板襯底()
        Dim A1, ps
        Dim Ppap(30)
        Dim wid As Single
        Dim leg As Single

        ' Example: outer 200×100×50 mm and inner 180×80×30 mm give SL=20, SL1=18, Sw=10, SH=5,
        ' sh1=3, A=2, B=1 and B_Size=2, so the page is 30 × 34 cm.
        Wid_size = Sw + (SH + B + sh1) * 2 + 2
        Heig_size = SL + A + B_Size + SH + sh1 + 2


        ' Both are subtracted below, so with X=Y=0 every point is shifted 1 cm right and up.
        wid = -1         '工作區域寬度
        leg = -1          '工作區域長度

        DRAW.Unit = cdrCentimeter
        A1 = DRAW.CreateDocument
        A1.Unit = cdrCentimeter
        A1.MasterPage.SetSize(Wid_size, Heig_size)


        lr1 = A1.Pages(1).CreateLayer(My.Resources.尺寸台紙)

        ' Multiplying by 10 turns the centimetre values back into millimetres, so SL=20 prints as
        ' 200.
        Call UsersName(0.3, 0.3, (SL * 10) & " X " & (Sw * 10) & " X " & (SH * 10) & "mm")

        ' With the example, Ax(1)=1+5+3+1=10 and Ay(1)=3. The outline then spans x from 1 (Ax(6))
        ' to 29 (Ax(22)) on the 30 cm page.
        Ax(1) = X - wid + SH + sh1 + B
        Ay(1) = Y - leg + A
        Ax(2) = Ax(1)
        Ay(2) = Ay(1) + A
        '背面點座標
        Ax(3) = Ax(2) + B
        Ay(3) = Ay(2)
        Ax(4) = Ax(3) - C
        Ay(4) = Ay(3)
        Ax(5) = Ax(4) - A
        Ay(5) = Ay(4)
        Ax(6) = Ax(5) - SH
        Ay(6) = Ay(5)
        Ax(7) = Ax(6)
        Ay(7) = Ay(6) + SL1
        Ax(8) = Ax(7) + SH
        Ay(8) = Ay(7)
        Ax(9) = Ax(8) + A
        Ay(9) = Ay(8)
        Ax(10) = Ax(9) + C
        Ay(10) = Ay(9)
        Ax(11) = Ax(10) - B
        Ay(11) = Ay(10)
        Ax(12) = Ax(11)
        Ay(12) = Ay(11) + sh1
        Ax(13) = Ax(12)
        Ay(13) = Ay(12) + B_Size
        Ax(14) = Ax(13)
        Ay(14) = Ay(13) + SH
        Ax(15) = Ax(14) + Sw
        Ay(15) = Ay(14)
        Ax(16) = Ax(15)
        Ay(16) = Ay(15) - SH
        Ax(17) = Ax(16)
        Ay(17) = Ay(16) - B_Size
        Ax(18) = Ax(17)
        Ay(18) = Ay(17) - sh1
        Ax(19) = Ax(18) - B
        Ay(19) = Ay(18)
        Ax(20) = Ax(19) + sh1
        Ay(20) = Ay(19)
        Ax(21) = Ax(20) + A
        Ay(21) = Ay(20)
        Ax(22) = Ax(21) + SH
        Ay(22) = Ay(21)
        Ax(23) = Ax(22)
        Ay(23) = Ay(22) - SL1
        Ax(24) = Ax(23) - SH
        Ay(24) = Ay(23)
        Ax(25) = Ax(24) - A
        Ay(25) = Ay(24)
        Ax(26) = Ax(25) - sh1
        Ay(26) = Ay(25)
        Ax(27) = Ax(26) + B
        Ay(27) = Ay(26)
        Ax(28) = Ax(27)
        Ay(28) = Ay(27) - A
        ' Repeating point 1 closes the outline before LineGO1 walks points 1 to 29.
        Ax(29) = Ax(1)
        Ay(29) = Ay(1)

        ' The zero-length segment is a placeholder; CopyAssign below replaces its geometry with
        ' whatever crv holds after the LineGO1 calls.
        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(Ax(1), Ay(1), Ax(1), Ay(1))
        Call LineGO1(Ax, Ay, 1, 29, 0)
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        '使圖形可運用
        sX.Selected = True
        Call SetOutLineColor(0, sX)
        sX.Name = "Dstr_BoxTM_Line"

        ' Each pair shares one coordinate. This gives vertical segments at Ax(5), Ax(4), Ax(3),
        ' Ax(19), Ax(20) and Ax(21), and horizontal segments at the heights of points 3, 10, 12
        ' and 13.
        BX(1) = Ax(8)
        BY(1) = Ay(8)
        BX(2) = Ax(5)
        BY(2) = Ay(5)
        BX(3) = Ax(9)
        BY(3) = Ay(9)
        BX(4) = Ax(4)
        BY(4) = Ay(4)
        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(BX(1), BY(1), BX(1), BY(1))
        Call LineGO1(BX, BY, 1, 2, 1)
        Call LineGO1(BX, BY, 3, 4, 1)
        BX(5) = Ax(10)
        BY(5) = Ay(10)
        BX(6) = Ax(3)
        BY(6) = Ay(3)
        BX(7) = Ax(19)
        BY(7) = Ay(19)
        BX(8) = Ax(26)
        BY(8) = Ay(26)
        Call LineGO1(BX, BY, 5, 6, 1)
        Call LineGO1(BX, BY, 7, 8, 1)
        BX(9) = Ax(20)
        BY(9) = Ay(20)
        BX(10) = Ax(25)
        BY(10) = Ay(25)
        BX(11) = Ax(21)
        BY(11) = Ay(21)
        BX(12) = Ax(24)
        BY(12) = Ay(24)
        Call LineGO1(BX, BY, 9, 10, 1)
        Call LineGO1(BX, BY, 11, 12, 1)
        BX(13) = Ax(3)
        BY(13) = Ay(3)
        BX(14) = Ax(26)
        BY(14) = Ay(26)
        BX(15) = Ax(10)
        BY(15) = Ay(10)
        BX(16) = Ax(19)
        BY(16) = Ay(19)
        Call LineGO1(BX, BY, 13, 14, 1)
        Call LineGO1(BX, BY, 15, 16, 1)
        BX(17) = Ax(12)
        BY(17) = Ay(12)
        BX(18) = Ax(17)
        BY(18) = Ay(17)
        BX(19) = Ax(13)
        BY(19) = Ay(13)
        BX(20) = Ax(16)
        BY(20) = Ay(16)
        Call LineGO1(BX, BY, 17, 18, 1)
        Call LineGO1(BX, BY, 19, 20, 1)

        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        '使圖形可運用
        sX.Selected = True
        Call SetOutLineColor(1, sX)
        sX.Name = "Dstr_Boxk_Line"

        ' Shapes are found by name, so these names must match those assigned to the two curves
        ' above.
        DRAW.ActiveDocument.CreateSelection(DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_Boxk_Line"), DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_BoxTM_Line"))

        s1 = DRAW.ActiveSelection.Group()

        ' These run after grouping and read the Ax/Ay points computed above.
        If Chk_Dimension_A.Checked = True Then
            Call 標示尺寸()
        End If
        If Chk_GuideLine_A.Checked = True Then
            Call 畫導線()
        End If
    End Sub

    Public Sub 畫導線()
        ' 1 is passed with x coordinates and 0 with y coordinates.
        GuideLine(Ax(6), 1)
        GuideLine(Ax(5), 1)
        GuideLine(Ax(4), 1)
        GuideLine(Ax(2), 1)
        GuideLine(Ax(3), 1)

        GuideLine(Ax(18), 1)
        GuideLine(Ax(19), 1)
        GuideLine(Ax(20), 1)
        GuideLine(Ax(21), 1)
        GuideLine(Ax(22), 1)

        GuideLine(Ay(1), 0)
        GuideLine(Ay(2), 0)
        GuideLine(Ay(7), 0)
        GuideLine(Ay(12), 0)
        GuideLine(Ay(13), 0)
        GuideLine(Ay(14), 0)

    End Sub

    Public Sub 標示尺寸()
        Dim SIZEA, SIZEB As Single

        ' The dimension offsets below are measured from half the page width and height.
        SIZEB = Heig_size / 2
        SIZEA = Wid_size / 2

        lr1 = DRAW.ActiveDocument.Pages(1).CreateLayer(My.Resources.尺寸標示)
        '格板襯底的尺寸標示
        Call SizelineW1(Ax(6), Ay(6), Ax(23), -SIZEB - 4, 0)
        Call SizelineW1(Ax(2), Ay(2), Ax(3), -SIZEB - 3, 0)

        Call SizelineW1(Ax(27), Ay(27), Ax(25), -SIZEB - 1, 0)
        Call SizelineW1(Ax(28), Ay(28), Ax(29), -SIZEB - 1, 0)

        Call SizelineW1(Ax(24), Ay(24), Ax(25), -SIZEB + 2, Ax(25) - SIZEA + 2)
        Call SizelineW1(Ax(23), Ay(23), Ax(24), -SIZEB - 1, 0)
        Call SizelineW1(Ax(3), Ay(3), Ax(4), -SIZEB - 1, Ax(4) - SIZEA - 2)
        Call SizelineW1(Ax(5), Ay(5), Ax(6), -SIZEB - 1, 0)

        Call SizelineH1(Ay(1), Ax(1), Ay(2), -SIZEA - 2, Ay(2) - SIZEB - 2, 0)
        Call SizelineH1(Ay(6), Ax(6), Ay(7), -SIZEA - 2, 0, 0)
        Call SizelineH1(Ay(11), Ax(11), Ay(12), -SIZEA - 2, 0, 0)
        Call SizelineH1(Ay(12), Ax(12), Ay(13), -SIZEA - 3, 0, 0)
        Call SizelineH1(Ay(13), Ax(13), Ay(14), -SIZEA - 2, 0, 0)
        ' The dimension layer ends up active but hidden, locked and excluded from printing.
        With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
            .Activate()
            .Editable = False
            .Printable = False
            .Visible = False
        End With
    End Sub

    Private Sub GA04_Frm_隔板襯底_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBox1.Image = My.Resources.PIC_格板襯底
        GroupBoxPaperDep.Visible = False
    End Sub

    Public Overrides Sub Go開始繪製()
        ' Nothing is read or drawn unless OpenDRAW succeeds.
        If OpenDRAW() = False Then Exit Sub

        SH = Val(TextBox3.Text) / 10                     '外面高度
        sh1 = Val(TextBox6.Text) / 10                   '裡面高度
        ' Each check requires the inner size to be at least 10 mm smaller than the outer one. For
        ' example, 50 and 45 give 0.5 < 1, so the message is shown and drawing stops.
        If SH - sh1 < 1 Then
            MsgBox(My.Resources.裡面的高度)
            Exit Sub
        End If
        SL1 = Val(TextBox5.Text) / 10                   '裡面長度
        SL = Val(TextBox2.Text) / 10                    '外面長度
        If SL - SL1 < 1 Then
            MsgBox(My.Resources.裡面的深度)
            Exit Sub
        End If
        If (Val(TextBox1.Text) - Val(TextBox4.Text)) / 10 < 1 Then
            MsgBox(My.Resources.裡面的寬度)
            Exit Sub
        End If
        Sw = Val(TextBox1.Text) / 10
        A = (Val(TextBox3.Text) - Val((TextBox6.Text))) / 10              '內高
        B = ((Val(TextBox1.Text) - Val(TextBox4.Text)) / 2) / 10          '邊寬
        C = Val(TextBox3.Text) / 10 - A         '邊高
        ' The origin is reset to zero on every run, so the layout always starts from the 1 cm
        ' offset.
        X = 0
        Y = 0
        B_Size = ((Val(TextBox2.Text) - Val((TextBox5.Text))) / 10)
        '縮小主視窗
        Me.WindowState = FormWindowState.Minimized
        Call 格板襯底()

        Call 全螢幕預覽()
        Corelshell = Nothing
    End Sub


End Class
