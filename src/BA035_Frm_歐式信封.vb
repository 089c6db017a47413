''' <summary>
''' Draws a European-style envelope die template into the active drawing document. The dimensions
''' come from five text boxes, entered in millimetres and divided by 10. Go開始繪製 opens the drawing,
''' minimizes the form and calls 歐式信封. That routine computes 23 outline nodes in X1/Y1 that walk
''' clockwise around the top, right, bottom and left flaps. It joins them into one curve with
''' rounded corners and then adds the artwork frame, cut marks, dimension lines and guides that the
''' checkboxes ask for. Each optional part activates its own layer first, and most of them lock that
''' layer once drawn.
''' </summary>
Public Class BA035_Frm_歐式信封

    Private lr1 As Object
    Private s1 As Object

#Region "歐式信封"

    Public Sub 歐式信封()

        Dim X(30), Y(30), X2(50), Y2(50), XB(5), YB(5), Z(6) As Single, ZZ(6) As Single '宣告範本節點陣列
        Dim X1(), Y1() As Single
        Dim N, N1, D, D1, D2, D3, Unit, UnitA As Single, A, B, C, L1 As Single   '宣告變數
        Dim angle As Single '角度
        Dim L, H, W, HW, S, T, sxm, sy, r0, rb, wm, x0, y0 As Single
        Dim P1, P2, P3 As Single

        ' N is the step of every rounded corner, which moves N in x and N in y; D is the drop of
        ' the bottom flap's first slanted edge.
        N = 0.5
        D = 2

        W = Int(S / 7)

        ' Inputs are divided by 10, so typing 220 gives 22; the page title multiplies back by 10
        ' to show millimetres.
        x0 = Val(TextBoxA.Text) / 10
        y0 = Val(TextBox1A.Text) / 10
        L1 = Val(TextBox3A.Text) / 10
        r0 = Val(TextBox4A.Text) / 10
        wm = Val(TextBox5A.Text) / 10
        ' Leaving the check out would divide by zero in C, D3 and the N*N/L1, N*N/wm and N*N/r0
        ' corner arguments; x0 and y0 are not checked.
        If L1 = 0 OrElse r0 = 0 OrElse wm = 0 Then Exit Sub

        L = T : W = Int(S / 7)

        rb = Val(TextBox4A.Text) / 10
        D1 = 1

        ' The horizontal inset of the top flap's slanted sides, for example L1=5: C = 0.5 - 0.25/5
        ' = 0.45.
        C = N - (N * N / L1)

        ' With cut lines the page grows by 2 in each direction and the outline shifts by 1,
        ' leaving a 1-unit margin for the marks. Example with x0=22, y0=11, L1=5, r0=4, wm=3 and
        ' no cut lines: W=28, H=20, node 1 lands at (3,15).
        If Chk_CutLine_A.Checked = True Then
            W = x0 + (wm * 2) + 2
            H = y0 + L1 + r0 + 2
            B = -wm - 1
            A = H - L1 - 1
        Else
            W = x0 + (wm * 2)
            H = y0 + L1 + r0
            B = -wm
            A = H - L1
        End If

        SetNewPage()

        '設定版面大小
        SeltaRia1.doc1.MasterPage.SetSize(W, H)
        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate()
        '設定圖層
        UsersName(0.3, 0.3, SeltaRia1.SL * 10 & " X " & SeltaRia1.SW * 10 & " X " & SeltaRia1.SH * 10 & "mm")  '標題用範本
        '產生範本線條及實體

        ReDim X1(30), Y1(30)

        X1(1) = -B
        Y1(1) = A

        X1(2) = X1(1) + C
        Y1(2) = Y1(1) + L1 - N

        X1(3) = X1(2) + N
        Y1(3) = Y1(2) + N

        ' The top edge is shortened by N+C on each side so that, in the example, node 6 ends at x0
        ' past node 1 (3 to 25).
        X1(4) = X1(3) + (x0 - (N + C) * 2)
        Y1(4) = Y1(3)

        X1(5) = X1(4) + N
        Y1(5) = Y1(4) - N

        X1(6) = X1(5) + C
        Y1(6) = Y1(5) - (L1 - N)

        ' The vertical drop at the side-flap corners, for example wm=3: D3 = 0.5 - 0.25/3 ≈ 0.417.
        D3 = N - (N * N / wm)

        X1(7) = X1(6) + wm - N
        Y1(7) = Y1(6) - D3

        X1(8) = X1(7) + N
        Y1(8) = Y1(7) - N

        X1(9) = X1(8)
        Y1(9) = Y1(6) - (y0 - (N + D3))

        X1(10) = X1(9) - N
        Y1(10) = Y1(9) - N

        X1(11) = X1(10) - (wm - N)
        ' Node 11 is the body's bottom-right corner, y0 below node 6 (15 - 11 = 4 in the example).
        Y1(11) = Y1(6) - y0

        ' The bottom flap begins 0.3 inside the body and D lower, reached through the Bezier drawn
        ' from node 11.
        X1(12) = X1(11) - 0.3
        Y1(12) = Y1(11) - D

        X1(13) = X1(12)
        Y1(13) = Y1(11) - (r0 - N)

        X1(14) = X1(13) - N
        Y1(14) = Y1(13) - N

        X1(15) = X1(14) - (x0 - (N + 0.3) * 2)
        Y1(15) = Y1(14)

        X1(16) = X1(15) - N
        Y1(16) = Y1(15) + N

        X1(17) = X1(16)
        Y1(17) = Y1(16) + r0 - (D + N)

        ' Node 18 returns to the body's bottom-left corner, so nodes 1, 6, 11 and 18 frame the x0
        ' by y0 body.
        X1(18) = X1(11) - x0
        Y1(18) = Y1(11)

        X1(19) = X1(18) - (wm - N)
        Y1(19) = Y1(18) + D3

        X1(20) = X1(19) - N
        Y1(20) = Y1(19) + N

        X1(21) = X1(20)
        Y1(21) = Y1(20) + (y0 - (N + D3) * 2)

        X1(22) = X1(21) + N
        Y1(22) = Y1(21) + N

        ' Node 23 repeats node 1 so the last segment closes the outline.
        X1(23) = X1(1)
        Y1(23) = Y1(1)


        crv = DRAW.ActiveDocument.CreateCurve

        ' A zero-length segment at node 1 holds the shape; the curve built up in crv is copied
        ' into it afterwards.
        sX = DRAW.ActiveLayer.CreateLineSegment(X1(1), Y1(1), X1(1), Y1(1))

        LineGO1(X1, Y1, 1, 2, 0)
        LeftRadianaaa(X1(2), Y1(2), Val(N), Val(N * N / L1), 0, 0)

        LineGO1(X1, Y1, 3, 4, 0)
        LeftRadianaaa(X1(4), Y1(4), Val(N), Val(N * N / L1), 1, 1)
        LineGO1(X1, Y1, 5, 7, 0)
        LeftRadianaaa(X1(7), Y1(7), Val(N), -N / 3, 1, 0)

        LineGO1(X1, Y1, 8, 9, 0)
        LeftRadianaaa(X1(9), Y1(9), Val(N), Val(N * N / wm), 2, 1)


        ' Control point for the curve from node 11 to node 12, placed D/3 above node 12 at its x.
        X2(0) = X1(12) + 0.1
        Y2(0) = Y1(12) + D / 3

        X2(1) = X1(12)
        Y2(1) = Y2(0)


        LineGO1(X1, Y1, 10, 11, 0)
        crv.CreateSubPath(X1(11), Y1(11)).AppendCurveSegment2(X1(12), Y1(12), X2(1), Y2(1), X1(12), Y1(12))

        LineGO1(X1, Y1, 12, 13, 0)
        LeftRadianaaa(X1(13), Y1(13), Val(N), Val(N * N / r0), 2, 1)
        LineGO1(X1, Y1, 14, 15, 0)
        LeftRadianaaa(X1(15), Y1(15), Val(N), Val(N * N / r0), 3, 1)
        LineGO1(X1, Y1, 16, 17, 0)


        ' The same control point pattern, mirrored, for the curve from node 17 back to the body
        ' corner at node 18.
        X2(0) = X1(17) - 0.1
        Y2(0) = Y1(17) + D / 3

        X2(1) = X1(17)
        Y2(1) = Y2(0)


        crv.CreateSubPath(X1(17), Y1(17)).AppendCurveSegment2(X1(18), Y1(18), X2(1), Y2(1), X1(18), Y1(18))


        LineGO1(X1, Y1, 18, 19, 0)
        LeftRadianaaa(X1(19), Y1(19), Val(N), Val(N * N / wm), 3, 1)
        LineGO1(X1, Y1, 20, 21, 0)
        crv.CreateSubPath(X1(21), Y1(21)).AppendCurveSegment2(X1(22), Y1(22), X1(21), (Y1(22) - N / 3), X1(22), Y1(22))

        LineGO1(X1, Y1, 22, 23, 0)
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        SetOutLineColor(0, sX)
        sX.Name = "Dstr_BoxTM_Line"
        ' The body corners, (3,15) and (25,4) in the example, are passed to 方塊.
        X(0) = X1(1)
        Y(0) = Y1(1)
        X(1) = X1(11)
        Y(1) = Y1(11)
        Call 方塊(X(0), Y(0), X(1), Y(1), 1)

        '刷成白色

        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Editable = False


        If Chk_Buld_A.Checked = True Then
            '做原稿
            DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()

            ' The artwork frame reaches 0.5 past the body and flap edges. The three LineGOB calls
            ' cover the body strip, the top flap and the bottom flap.
            X2(1) = X1(1) - 0.5
            Y2(1) = Y1(1)

            X2(2) = X1(6) + 0.5
            Y2(2) = Y1(6)

            X2(3) = X1(11) + 0.5
            Y2(3) = Y1(11)

            X2(4) = X1(18) - 0.5
            Y2(4) = Y1(18)

            LineGOB(X2, Y2, 1, 4, 10, 10, 0, 0)

            X2(5) = X2(1)
            Y2(5) = Y2(1)

            X2(6) = X2(5)
            Y2(6) = Y2(5) + L1 + 0.5

            X2(7) = X1(6) + 0.5
            Y2(7) = Y1(6) + L1 + 0.5

            X2(8) = X1(6) + 0.5
            Y2(8) = Y1(6)

            LineGOB(X2, Y2, 5, 8, 10, 0, 0, 0)

            X2(9) = X1(18) - 0.5
            Y2(9) = Y1(18)

            X2(10) = X1(11) + 0.5
            Y2(10) = Y1(11)

            X2(11) = X2(10)
            Y2(11) = Y2(10) - r0 - 0.5

            X2(12) = X2(9)
            Y2(12) = Y2(9) - r0 - 0.5

            LineGOB(X2, Y2, 9, 12, 0, 10, 0, 0)

        End If


        If Chk_CutLine_A.Checked = True Then
            '裁切線

            DRAW.ActivePage.Layers(My.Resources.裁切線).Activate()
            crv = DRAW.ActiveDocument.CreateCurve

            '外口
            sX = DRAW.ActiveLayer.CreateLineSegment(X1(1) - wm, Y1(1), X1(1) - wm, Y1(1))

            Call DrawLineArta1(X1(1) - wm, Y1(1), 3)

            Call DrawLineArta1(X1(1), Y1(1) + L1, 3)
            Call DrawLineArta1(X1(6), Y1(6) + L1, 3)
            Call DrawLineArta1(X1(6) + wm, Y1(6), 3)

            Call DrawLineArta1(X1(6), Y1(4), 2)
            Call DrawLineArta1(X1(6) + wm, Y1(6), 2)
            Call DrawLineArta1(X1(11) + wm, Y1(11), 2)
            Call DrawLineArta1(X1(11), Y1(14), 2)

            Call DrawLineArta1(X1(9), Y1(11) - 0.5, 0)
            Call DrawLineArta1(X1(11), Y1(11) - r0, 0)

            Call DrawLineArta1(X1(18), Y1(18) - r0, 0)
            Call DrawLineArta1(X1(20), Y1(18) - 0.5, 0)


            Call DrawLineArta1(X1(18), Y1(18) - r0, 1)

            Call DrawLineArta1(X1(18) - wm, Y1(18), 1)

            Call DrawLineArta1(X1(1) - wm, Y1(1), 1)
            Call DrawLineArta1(X1(1), Y1(1) + L1, 1)


            sX.Curve.CopyAssign(crv)


            sX.Fill.ApplyNoFill()
            SetOutLineColor(1, sX)
            sX.Name = "Dstr_Box_Cut_Line"
            ' The cut-line layer is locked and excluded from printing.
            DRAW.ActivePage.Layers(My.Resources.裁切線).Editable = False
            DRAW.ActivePage.Layers(My.Resources.裁切線).Printable = False
        End If

        '尺寸標註

        If Chk_Dimension_A.Checked = True Then
            DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate()

            ' Half the page size offsets every dimension line away from the template.
            sy = H / 2
            sxm = W / 2

            ' P1–P3 are reused: for width lines P2 is the y and P1–P3 the x span; for height lines
            ' P2 is the x and P1–P3 the y span.
            P2 = Y1(1)
            P1 = X1(1)
            P3 = X1(6)
            SizelineW1(P1, P2, P3, sy + 2, 0)
            P2 = Y1(8)
            P1 = X1(6)
            P3 = X1(8)
            SizelineW1(P1, P2, P3, sy + 2, P3 - sxm + 2)
            P2 = X1(1)
            P1 = Y1(1)
            P3 = Y1(3)
            SizelineH1(P1, P2, P3, sxm + 2, P3 - sxm + 2, 0)

            P2 = X1(1)
            P1 = Y1(1)
            P3 = Y1(18)
            SizelineH1(P1, P2, P3, sxm + 2, 0, 0)
            P2 = X1(18)
            P1 = Y1(18)
            P3 = Y1(15)
            SizelineH1(P1, P2, P3, sxm + 2, 0, 0)

            DRAW.ActivePage.Layers(My.Resources.尺寸標示).Editable = False
            DRAW.ActivePage.Layers(My.Resources.尺寸標示).Printable = False
            DRAW.ActivePage.Layers(My.Resources.尺寸標示).Visible = False
        End If

        ' A second argument of 1 marks an x position and 0 a y position. The guides fall on the
        ' 0.5 bleed lines and the fold lines.
        If Chk_GuideLine_A.Checked = True Then
            GuideLine((X1(1) - 0.5), 1)
            GuideLine(X1(1), 1)
            GuideLine(X1(6), 1)
            GuideLine(X1(8), 1)
            GuideLine((X1(6) + 0.5), 1)
            GuideLine(X1(21), 1)
            GuideLine((Y1(1) + L1 + 0.5), 0)
            GuideLine((Y1(1) + L1), 0)
            GuideLine(Y1(1), 0)
            GuideLine(Y1(11), 0)
            GuideLine(Y1(14), 0)
            GuideLine((Y1(14) - 0.5), 0)

        End If

        ' The artwork layer is reactivated so any further drawing lands there, and then the
        ' full-screen preview opens.
        If Chk_Buld_A.Checked = True Then
            DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()

            '-----------------------------------------------------------------------------------------------
            '結束

            Call SeltaRia1.全螢幕預覽()
        End If

        '結束
    End Sub
#End Region


    ''' <summary>
    ''' The routine stops when OpenDRAW reports a cancel; otherwise the form is minimized before
    ''' drawing.
    ''' </summary>
    Public Overrides Sub Go開始繪製()
        'Go開始繪製--按下開始繪製執行的程式碼
        If OpenDRAW() = False Then Exit Sub '遇取消時結束

        Me.WindowState = FormWindowState.Minimized
        歐式信封()
    End Sub

    ''' <summary>
    ''' On load the paper-depth group is hidden and the envelope picture is shown.
    ''' </summary>
    Private Sub C002_Frm_歐式信封_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GroupBoxPaperDep.Visible = False
        PictureBox1.Image = My.Resources.pic_歐式信封1 '視窗左上圖片
    End Sub

    Private Sub GroupBox3A_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox3A.Enter

    End Sub
End Class
