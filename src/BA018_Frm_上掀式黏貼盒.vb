''' <summary>
''' Computes a flat box outline from the dimensions typed into the form and draws it, with optional
''' companion layers, into the document reached through DRAW. Go開始繪製 starts the work by calling
''' 上掀式黏貼盒, which reads the text boxes, sizes the page and fills the shared Ax/Ay outline points and
''' the BX/BY and KLine point pairs. It then draws the outline and the K線 segments as two named
''' shapes and groups them. Afterwards it calls 製稿圖層, 裁切線, 尺寸標示 and 導線, each drawing only when its
''' check box is ticked and reading the point arrays the main method filled, so they must run after
''' it. The crv and sX fields are shared by these methods, and each one that draws recreates crv
''' before using it.
''' </summary>
Public Class BA018_Frm_上掀式黏貼盒
    Inherits frmBase
    Private lr1
#Region " MEMBER VALUES "
    ''' <summary>
    ''' Ax/Ay hold outline points 1 to 25, set by 上掀式黏貼盒 and read by 製稿圖層, 裁切線, 尺寸標示 and 導線; BX/BY
    ''' hold endpoints 0 to 25 that K線 joins two at a time.
    ''' </summary>
    Dim BX(30), BY(30) As Single, Ax(30), Ay(30) As Single
    ''' <summary>
    ''' Points for 製稿圖層; indexes 1 to 41 are used, and slot 35 is written twice.
    ''' </summary>
    Dim CX(50), CY(50) As Single
    ''' <summary>
    ''' Form dimensions divided by 10, so the drawing works in tenths of the typed values; Prof_Fh
    ''' always equals Prof_Eh and Prof_Gh is fixed at 2.
    ''' </summary>
    Dim Prof_Height, Prof_Width, Prof_Dh, Prof_Eh, Prof_Fh, Prof_Gh As Single
    ''' <summary>
    ''' Page width and height; 尺寸標示 also uses half of each as its dimension offset.
    ''' </summary>
    Dim wid_size, heig_size As Single
    ''' <summary>
    ''' Slots 1 to 16 hold the four Kline_X/Kline_Y points copied after each of the four
    ''' TonugLine1/ToungLineHolu1 calls.
    ''' </summary>
    Dim KLineX(20), KLiney(20) As Single
#End Region

#Region " METHODS "
    ''' <summary>
    ''' Works in a fixed order: read inputs, size the page, compute points, draw the outline, draw
    ''' K線, group both shapes, lock the layer, then run the optional layers.
    ''' </summary>
    Public Sub 上掀式黏貼盒()
        Dim asc, i(20) As Object
        Dim Loopi As Integer
        Dim TX(6), TY(6), px(), py(), X(5), Y(5), u(6), v(6) As Single
        Dim RL, RB, Rw, rt As Single
        Dim MHi, Mwi As Single

        ' Val returns 0 for non-numeric or empty text, so a blank box gives a zero dimension
        ' rather than an error.
        Prof_Height = Val(TextBox1.Text) / 10
        Prof_Width = Val(TextBox2.Text) / 10
        Prof_Dh = Val(TextBox3.Text) / 10
        Prof_Eh = Val(TextBox7.Text) / 10
        ' Because Prof_Fh equals Prof_Eh, every Prof_Eh - Prof_Fh offset below is zero, e.g. Ay(5)
        ' equals Ay(4) and Ay(15) equals Ay(14).
        Prof_Fh = Prof_Eh
        Prof_Gh = 2

        Dim TPProf_Height, TPProf_Width, TPProf_Dh As Single
        ' Read even when CheckBox18 has disabled these boxes, so whatever text they still hold is
        ' used.
        TPProf_Dh = Val(TextBox5.Text) / 10
        TPProf_Height = Val(TextBox6.Text) / 10
        TPProf_Width = 1

        Dim PTop As Single
        Dim psize As Single

        ' Example used below: typed 100, 50, 30, 15 give Prof_Height 10, Prof_Width 5, Prof_Dh 3,
        ' Prof_Eh and Prof_Fh 1.5, and psize 3 / 7 ≈ 0.43.
        psize = Prof_Dh / 7

        ' With the example, wid_size = (3 + 5) * 2 + 2 + 2 = 20 and heig_size = (3 + 1.5) * 2 + 10
        ' + 2 = 21.
        wid_size = ((Prof_Dh + Prof_Width) * 2) + Prof_Gh + 2
        heig_size = ((Prof_Dh + Prof_Eh) * 2) + Prof_Height + 2

        ' RL and RB place the outline 1 unit inside the page: Ax(1) = 3 and Ay(1) = 15.5, the
        ' leftmost point Ax(23) = 1, the lowest Ay(16) = 1, the rightmost Ax(11) = 19 and the
        ' highest Ay(6) = 20.
        RL = -Prof_Gh - 1.0
        RB = Prof_Dh + Prof_Eh + Prof_Height + 1.0


        SeltaRia1.B_Size = 0.2
        Call SetNewPage()
        ' The master page takes the computed size before anything is drawn.
        doc1.MasterPage.SetSize(wid_size, heig_size)

        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate()

        ' Multiplying by 10 restores the typed numbers for the label, e.g. "100 X 50 X 30mm".
        UsersName(0.3, 0.3, Prof_Height * 10 & " X " & Prof_Width * 10 & " X " & Prof_Dh * 10 & "mm")

        ' With the example, points run (3,15.5), (8,15.5), up to (11,18.5), over the top flap to
        ' (16,18.5), down the right side to (19,5.5), around the bottom flap to (8,5.5), to
        ' (3,5.5), out to the left strip at x = 1, and point 25 lands back on (3,15.5).
        Ay(1) = 0 + RB
        Ax(1) = 0 - RL

        Ay(2) = Ay(1)
        Ax(2) = Ax(1) + Prof_Width

        Ay(3) = Ay(2) + (Prof_Dh - psize)
        Ax(3) = Ax(2) + psize

        Ay(4) = Ay(2) + Prof_Dh
        Ax(4) = Ax(2) + Prof_Dh

        Ay(5) = Ay(4) + Prof_Eh - Prof_Fh
        Ax(5) = Ax(4)

        Ay(6) = Ay(5) + Prof_Fh
        Ax(6) = Ax(5) + Prof_Fh

        ' Ax(7) is Prof_Width less two corner sizes past Ax(6), so the straight top edge runs from
        ' 12.5 to 14.5 in the example.
        Ax(7) = (Ax(6) + Prof_Width) - (Prof_Fh * 2)
        Ay(7) = Ay(6)

        Ax(8) = Ax(7) + Prof_Fh
        Ay(8) = Ay(7) - Prof_Fh


        Ax(9) = Ax(4) + Prof_Width
        Ay(9) = Ay(4)

        Ax(10) = Ax(9) + (Prof_Dh - psize)
        Ay(10) = Ay(9) + (-psize)

        Ax(11) = Ax(9) + Prof_Dh
        Ay(11) = Ay(9) - Prof_Dh

        Ax(12) = Ax(11)
        Ay(12) = Ay(11) - Prof_Height

        Ax(13) = Ax(12) - psize
        Ay(13) = Ay(12) - (Prof_Dh - psize)

        Ax(14) = Ax(12) - Prof_Dh
        Ay(14) = Ay(12) - Prof_Dh


        Ax(15) = Ax(14)
        Ay(15) = Ay(14) - (Prof_Eh - Prof_Fh)

        Ax(16) = Ax(15) - Prof_Fh
        Ay(16) = Ay(15) - Prof_Fh

        Ax(17) = (Ax(16) - (Prof_Width - (Prof_Fh * 2)))
        Ay(17) = Ay(16)

        Ax(18) = Ax(17) - Prof_Fh
        Ay(18) = Ay(17) + Prof_Fh


        Ax(19) = Ax(18)
        Ay(19) = Ay(18) + (Prof_Eh - Prof_Fh)

        Ax(20) = Ax(19) - (Prof_Dh - psize)
        Ay(20) = Ay(19) + psize


        Ax(21) = Ax(19) - Prof_Dh
        Ay(21) = Ay(19) + Prof_Dh

        Ax(22) = Ax(21) - Prof_Width
        Ay(22) = Ay(21)

        Ax(23) = Ax(22) - Prof_Gh
        Ay(23) = Ay(22) + Prof_Gh / 2

        Ax(24) = Ax(23)
        ' Ay(24) = Ay(23) + Prof_Height - Prof_Gh, so each slanted end of the strip takes Prof_Gh
        ' / 2 of the height: 6.5 to 14.5 in the example.
        Ay(24) = Ay(23) + (Prof_Height - ((Prof_Gh / 2) * 2))

        Ax(25) = Ax(24) + Prof_Gh
        Ay(25) = Ay(24) + (Prof_Gh / 2)

        ' X(0), Y(0) is the corner at Ax(2) + Prof_Dh, (11,15.5) in the example, and feeds BX(9).
        X(0) = Ax(2) + Prof_Dh
        Y(0) = Ay(2)

        X(1) = X(0) + Prof_Width
        Y(1) = Y(0)

        X(2) = X(1)
        Y(2) = Y(1) + Prof_Height


        X(3) = X(0)
        Y(3) = Y(0) + Prof_Height

        crv = DRAW.ActiveDocument.CreateCurve
        ' sX starts as a zero-length segment at the first point; its geometry is replaced by crv
        ' at the CopyAssign below, once the calls in between have run.
        sX = DRAW.ActiveLayer.CreateLineSegment(Ax(1), Ay(1), Ax(1), Ay(1))
        Call TonugLine1(Ax(1), Ay(1), Prof_Width, TPProf_Dh, TPProf_Height, TPProf_Width, "up")

        ' Kline_X/Kline_Y are copied right after TonugLine1, so these four slots keep the values
        ' that call left.
        KLineX(1) = Kline_X(1)
        KLiney(1) = Kline_Y(1)

        KLineX(2) = Kline_X(2)
        KLiney(2) = Kline_Y(2)

        KLineX(3) = Kline_X(3)
        KLiney(3) = Kline_Y(3)

        KLineX(4) = Kline_X(4)
        KLiney(4) = Kline_Y(4)


        ' The outline is drawn in runs of Ax/Ay indexes with LeftRadianNew at points 5, 7, 14 and
        ' 17 between them; its fifth argument steps 0 to 3 across those four calls.
        Call LineGO1(Ax, Ay, 2, 5, 0)

        Call LeftRadianNew(Ax(5), Ay(5), Val(Prof_Fh), 0, 0, 1)

        Call LineGO1(Ax, Ay, 6, 7, 0)

        Call LeftRadianNew(Ax(7), Ay(7), Val(Prof_Fh), 0, 1, 1)

        Call LineGO1(Ax, Ay, 8, 14, 0)


        Call LeftRadianNew(Ax(14), Ay(14), Val(Prof_Fh), 0, 2, 1)

        Call LineGO1(Ax, Ay, 16, 17, 0)

        Call LeftRadianNew(Ax(17), Ay(17), Val(Prof_Fh), 0, 3, 1)

        Call LineGO1(Ax, Ay, 18, 21, 0)

        ' The second TonugLine1 starts at point 22 with "down", and its Kline values fill slots 5
        ' to 8.
        Call TonugLine1(Ax(22), Ay(22), Prof_Width, TPProf_Dh, TPProf_Height, TPProf_Width, "down")

        KLineX(5) = Kline_X(1)
        KLiney(5) = Kline_Y(1)

        KLineX(6) = Kline_X(2)
        KLiney(6) = Kline_Y(2)

        KLineX(7) = Kline_X(3)
        KLiney(7) = Kline_Y(3)

        KLineX(8) = Kline_X(4)
        KLiney(8) = Kline_Y(4)

        Call LineGO1(Ax, Ay, 22, 25, 0)

        ' K線 reads BX/BY as pairs (0,1), (2,3) … (24,25); in the example pair (0,1) runs from
        ' (3,15.5) down Prof_Height to (3,5.5) and pair (4,5) from (11,18.5) to (11,2.5).
        BX(0) = Ax(1)
        BY(0) = Ay(1)

        BX(1) = BX(0) : BY(1) = BY(0) - Prof_Height
        BX(2) = Ax(2) : BY(2) = Ay(2)
        BX(3) = BX(2) : BY(3) = BY(2) - Prof_Height
        BX(4) = Ax(4) : BY(4) = Ay(4)
        BX(5) = Ax(19) : BY(5) = Ay(19)
        BX(6) = Ax(9) : BY(6) = Ay(9)
        BX(7) = Ax(14) : BY(7) = Ay(14)
        BX(8) = Ax(2) : BY(8) = Ay(2)
        BX(9) = X(0) : BY(9) = Y(0)
        BX(10) = BX(9) : BY(10) = BY(9)

        BX(11) = Ax(11) : BY(11) = Ay(11)
        BX(12) = Ax(21) : BY(12) = Ay(21)
        BX(13) = Ax(12) : BY(13) = Ay(12)
        BX(14) = Ax(12) : BY(14) = Ay(12)
        BX(15) = Ax(12) : BY(15) = Ay(12)
        BX(16) = Ax(15) : BY(16) = Ay(15)
        BX(17) = Ax(15) : BY(17) = Ay(15)
        BX(18) = Ax(3) : BY(18) = Ay(3)
        BX(19) = Ax(2) + Prof_Dh : BY(19) = Ay(2)

        BX(20) = Ax(10) : BY(20) = Ay(10)
        BX(21) = (Ax(11) - Prof_Dh) : BY(21) = Ay(11)
        BX(22) = Ax(13) : BY(22) = Ay(13)
        BX(23) = (Ax(12) - Prof_Dh) : BY(23) = Ay(12)
        BX(24) = Ax(20) : BY(24) = Ay(20)
        BX(25) = Ax(21) + Prof_Dh : BY(25) = Ay(21)

        ' ToungLineHolu1 results fill slots 9 to 16, so all 16 KLine slots are set before K線 reads
        ' them.
        Call ToungLineHolu1(Ax(4), Ay(4), Prof_Width, TPProf_Height, "up")

        KLineX(9) = Kline_X(1)
        KLiney(9) = Kline_Y(1)

        KLineX(10) = Kline_X(2)
        KLiney(10) = Kline_Y(2)

        KLineX(11) = Kline_X(3)
        KLiney(11) = Kline_Y(3)

        KLineX(12) = Kline_X(4)
        KLiney(12) = Kline_Y(4)

        Call ToungLineHolu1(Ax(14), Ay(14), Prof_Width, TPProf_Height, "down")

        KLineX(13) = Kline_X(1)
        KLiney(13) = Kline_Y(1)

        KLineX(14) = Kline_X(2)
        KLiney(14) = Kline_Y(2)

        KLineX(15) = Kline_X(3)
        KLiney(15) = Kline_Y(3)

        KLineX(16) = Kline_X(4)
        KLiney(16) = Kline_Y(4)

        ' Must run before K線, which reassigns crv and sX; after that call sX no longer refers to
        ' this outline.
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()

        SetOutLineColor(0, sX)
        ' The grouping selection below finds this shape by this name.
        sX.Name = "Dstr_BoxTM_Line"

        Call K線()

        ' Both shapes are looked up by name on this layer and grouped, so renaming either one
        ' breaks the grouping.
        DRAW.ActiveDocument.CreateSelection(DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_Boxk_Line"), DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_BoxTM_Line"))
        asc = DRAW.ActiveSelection.Group

        With DRAW.ActivePage
            .Layers(My.Resources.尺寸台紙).Activate()

            ' The layer is locked only after grouping; the optional layers that follow draw on
            ' their own layers.
            .Layers(My.Resources.尺寸台紙).Editable = False
        End With

        製稿圖層()
        裁切線()
        尺寸標示()
        導線()
        ' Leaves the 製稿圖層 layer active for the preview.
        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()
        Call 全螢幕預覽()
    End Sub
    ''' <summary>
    ''' Only when Chk_GuideLine_A is ticked, places guides at outline edges and at 0.5 offsets from
    ''' several of them; Ax values are passed with 1 and Ay values with 0.
    ''' </summary>
    Public Sub 導線()
        If Chk_GuideLine_A.Checked = True Then
            Call GuideLine(Ax(23), 1)

            Call GuideLine(Ax(1) - 0.5, 1)
            Call GuideLine(Ax(1), 1)
            Call GuideLine(Ax(2), 1)
            Call GuideLine(Ax(4), 1)
            Call GuideLine(Ax(4) - 0.5, 1)

            Call GuideLine(Ax(9), 1)
            Call GuideLine(Ax(9) + 0.5, 1)

            Call GuideLine(Ax(11), 1)
            Call GuideLine(Ax(11) + 0.5, 1)

            Call GuideLine(Ay(6), 0)
            Call GuideLine(Ay(4) + 0.5, 0)
            Call GuideLine(Ay(4), 0)
            Call GuideLine(Ay(1), 0)

            Call GuideLine(Ay(1) + 0.5, 0)

            Call GuideLine(Ay(22), 0)
            Call GuideLine(Ay(22) - 0.5, 0)

            Call GuideLine(Ay(19), 0)
            Call GuideLine(Ay(19) - 0.5, 0)

            Call GuideLine(Ay(17), 0)

        End If

    End Sub
    ''' <summary>
    ''' Draws dimension lines only when Chk_Dimension_A is ticked, then leaves that layer locked,
    ''' hidden and not printable.
    ''' </summary>
    Public Sub 尺寸標示()
        If Chk_Dimension_A.Checked = True Then
            Dim x1, x2, y1, y2, sizeb, Rw, RL, Ty As Single


            DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate()
            ' Width-direction calls take half the page height plus 1 as offset: 11.5 in the
            ' example.
            sizeb = heig_size / 2

            y1 = Ay(1)
            x1 = Ax(1)
            x2 = Ax(2)

            Call SizelineW1(x1, y1, x2, sizeb + 1, 0)

            y1 = Ay(2)
            x1 = Ax(2)
            x2 = Ax(4)
            Call SizelineW1(x1, y1, x2, sizeb + 1, 0)

            y1 = Ay(4)
            x1 = Ax(4)
            x2 = Ax(9)
            Call SizelineW1(x1, y1, x2, sizeb + 1, 0)

            y1 = Ay(11)
            x1 = Ax(9)
            x2 = Ax(11)
            Call SizelineW1(x1, y1, x2, sizeb + 1, 0)

            ' Height-direction calls use half the page width, negated and less 1: -11 in the
            ' example.
            sizeb = wid_size / 2

            x1 = Ax(1)
            y1 = Ay(1)
            y2 = Ay(22)
            Call SizelineH1(y1, x1, y2, -sizeb - 1, 0, 0)

            x1 = Ax(1)
            y1 = Ay(1)
            y2 = Ay(4)
            Call SizelineH1(y1, x1, y2, -sizeb - 1, 0, 0)

            x1 = Ax(4)
            y1 = Ay(4)
            y2 = Ay(6)
            Call SizelineH1(y1, x1, y2, -sizeb - 2, y2 - sizeb + 2, 0)

            x1 = Ax(22)
            y1 = Ay(22)
            y2 = Ay(19)
            Call SizelineH1(y1, x1, y2, -sizeb - 1, 0, 0)

            x1 = Ax(19)
            y1 = Ay(19)
            y2 = Ay(17)
            Call SizelineH1(y1, x1, y2, -sizeb - 1, y1 - sizeb + 1, 0)

            With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
                .Activate()
                .Editable = False
                .Printable = False
                .Visible = False

            End With
        End If

    End Sub
    ''' <summary>
    ''' Runs only when Chk_CutLine_A is ticked, starting from a fresh crv and placeholder sX on the
    ''' 裁切線 layer, so earlier outline geometry is not reused.
    ''' </summary>
    Public Sub 裁切線()
        If Chk_CutLine_A.Checked = True Then
            DRAW.ActivePage.Layers(My.Resources.裁切線).Activate()
            crv = DRAW.ActiveDocument.CreateCurve
            sX = DRAW.ActiveLayer.CreateLineSegment(Ax(1), Ay(1), Ax(1), Ay(1))
            ' Points come in four groups by third argument (3, 2, 0, 1), each at or offset from an
            ' outline point; e.g. Ax(2), Ay(2) + Prof_Dh is (8,18.5) in the example.
            Call DrawLineArta1(Ax(1), Ay(1), 3)
            Call DrawLineArta1(Ax(2), Ay(2) + Prof_Dh, 3)
            Call DrawLineArta1(Ax(4), Ay(4) + Prof_Eh, 3)
            Call DrawLineArta1(Ax(9), Ay(9) + Prof_Eh, 3)
            Call DrawLineArta1(Ax(11), Ay(11), 3)


            Call DrawLineArta1(Ax(7) + Prof_Eh, Ay(7), 2)

            Call DrawLineArta1(Ax(9) + Prof_Dh, Ay(9), 2)
            Call DrawLineArta1(Ax(11), Ay(11), 2)

            Call DrawLineArta1(Ax(12), Ay(12), 2)
            Call DrawLineArta1(Ax(14) + Prof_Dh, Ay(14), 2)
            Call DrawLineArta1(Ax(16) + Prof_Eh, Ay(16), 2)

            Call DrawLineArta1(Ax(14), Ay(14) - Prof_Eh, 0)


            Call DrawLineArta1(Ax(19), Ay(19) - Prof_Eh, 0)


            Call DrawLineArta1(Ax(21), Ay(21) - Prof_Dh, 0)
            Call DrawLineArta1(Ax(22), Ay(22), 0)
            Call DrawLineArta1(Ax(22) - Prof_Gh, Ay(22), 0)

            Call DrawLineArta1(Ax(1) - Prof_Gh, (Ay(1) + Prof_Dh) + Prof_Eh, 1)

            Call DrawLineArta1(Ax(1) - Prof_Gh, Ay(1) + Prof_Dh, 1)
            Call DrawLineArta1(Ax(1) - Prof_Gh, Ay(1), 1)
            Call DrawLineArta1(Ax(22) - Prof_Gh, Ay(22), 1)
            Call DrawLineArta1(Ax(22) - Prof_Gh, Ay(22) - Prof_Dh, 1)
            Call DrawLineArta1(Ax(22) - Prof_Gh, (Ay(22) - Prof_Dh) - Prof_Eh, 1)

            sX.Curve.CopyAssign(crv)
            sX.Fill.ApplyNoFill()

            With DRAW.ActivePage
                .Layers(My.Resources.裁切線).Activate()

                .Layers(My.Resources.裁切線).Editable = False
            End With

        End If

    End Sub
    ''' <summary>
    ''' Runs only when Chk_Buld_A is ticked and draws six LineGOB runs of CX/CY points, most placed
    ''' 0.5 beyond outline points.
    ''' </summary>
    Public Sub 製稿圖層()
        If Chk_Buld_A.Checked = True Then

            Dim ix
            DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()

            ' Example: CX/CY(1) is (2.5,16), 0.5 left of and above Ax(1), Ay(1).
            CX(1) = Ax(1) - 0.5
            CY(1) = Ay(1) + 0.5

            CX(2) = Ax(2) - 0.5
            CY(2) = CY(1)
            CX(3) = Ax(2)
            CY(3) = CY(2) - 0.5

            CX(4) = Ax(21)
            CY(4) = Ay(21)

            CX(5) = CX(4) - 0.5
            CY(5) = CY(4) - 0.5

            CX(6) = Ax(22) - 0.5
            CY(6) = Ay(22) - 0.5

            CX(7) = CX(1)
            CY(7) = CY(1)


            Call LineGOB(CX, CY, 2, 7, 10, 10, 0, 0)

            CX(8) = CX(2)
            CY(8) = CY(2)

            CX(9) = Ax(2) + Prof_Dh - 0.5
            CY(9) = Ay(2) + 0.5

            CX(10) = Ax(2) + Prof_Dh
            CY(10) = Ay(2)


            CX(11) = CX(10)
            CY(11) = Ay(21)


            CX(12) = CX(10) - 0.5
            CY(12) = Ay(21) - 0.5

            CX(13) = CX(5)
            CY(13) = CY(5)

            CX(14) = Ax(21)
            CY(14) = Ay(21)

            CX(15) = Ax(2)
            CY(15) = Ay(2)

            CX(16) = CX(8)
            CY(16) = CY(8)

            ' Runs 8–16, 17–21, 22–28, 29–35 and 35–41 each end on their own starting point.
            Call LineGOB(CX, CY, 8, 16, 10, 0, 0, 0)

            CX(17) = Ax(2) + Prof_Dh
            CY(17) = Ay(2)

            CX(18) = CX(17) + Prof_Width
            CY(18) = Ay(2)

            CX(19) = (Ax(21) + Prof_Width) + Prof_Dh
            CY(19) = Ay(21)

            CX(20) = (Ax(21) + Prof_Dh)
            CY(20) = Ay(21)

            CX(21) = CX(17)
            CY(21) = CY(17)

            ' In the example run 17–21 is the rectangle from (11,15.5) to (16,5.5), between Ax(2)
            ' + Prof_Dh and Ax(21) + Prof_Dh + Prof_Width.
            Call LineGOB(CX, CY, 17, 21, 10, 0, 10, 0)

            CX(22) = CX(18)
            CY(22) = CY(18)

            CX(23) = CX(18) + 0.5
            CY(23) = CY(18) + 0.5


            CX(24) = Ax(11) + 0.5
            CY(24) = Ay(11) + 0.5

            CX(25) = Ax(12) + 0.5
            CY(25) = Ay(12) - 0.5

            CX(26) = Ax(12) - (Prof_Dh - 0.5)
            CY(26) = Ay(12) - 0.5

            CX(27) = (Ax(12) - Prof_Dh)
            CY(27) = (Ay(12))


            CX(28) = CX(22)
            CY(28) = CY(22)


            Call LineGOB(CX, CY, 22, 28, 10, 10, 0, 0)

            CX(29) = (Ax(2) + Prof_Dh)
            CY(29) = Ay(2)

            CX(30) = CX(29) - 0.5
            CY(30) = CY(29) + 0.5

            CX(31) = Ax(4) - 0.5
            CY(31) = (Ay(4) + 0.5)

            CX(32) = Ax(9) + 0.5
            CY(32) = (Ay(9) + 0.5)

            CX(33) = CX(18) + 0.5
            CY(33) = CY(18) + 0.5

            CX(34) = CX(18)
            CY(34) = CY(18)
            CX(35) = CX(29)
            CY(35) = CY(29)

            Call LineGOB(CX, CY, 29, 35, 0, 10, 0, 0)


            ' CX(35) was the closing point of the previous run and is overwritten here as the
            ' start of the next, so the LineGOB call above must stay before this.
            CX(35) = CX(19)
            CY(35) = CY(19)
            CX(36) = CX(35) + 0.5
            CY(36) = CY(35) - 0.5
            CX(37) = CX(35) + 0.5
            CY(37) = CY(35) - Prof_Dh - 0.5

            CX(38) = CX(20) - 0.5
            CY(38) = CY(20) - Prof_Dh - 0.5

            CX(39) = CX(20) - 0.5
            CY(39) = CY(20) - 0.5
            CX(40) = CX(20)
            CY(40) = CY(20)
            CX(41) = CX(35)
            CY(41) = CY(35)

            Call LineGOB(CX, CY, 35, 41, 0, 10, 0, 0)


        End If
    End Sub
    ''' <summary>
    ''' Draws every K線 segment into a fresh crv, first the 13 BX/BY pairs and then KLine pairs 1–2
    ''' through 15–16, and names the result so 上掀式黏貼盒 can group it.
    ''' </summary>
    Public Sub K線()
        Dim A(2) As Single, B(2) As Single
        Dim i As Integer
        Dim Kline_asc(25) As Object
        i = 0
        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(BX(0), BY(0), BX(0), BY(0))

        ' item takes 0, 2, …, 24, so item + 1 reaches 25, the last BX slot filled.
        For item As Integer = 0 To 25 Step 2
            i = i + 1

            ' Only indexes 1 and 2 of A and B are used, matching the 1-to-2 range passed to
            ' LineGO1.
            A(1) = BX(item) : B(1) = BY(item)
            A(2) = BX(item + 1) : B(2) = BY(item + 1)
            Call LineGO1(A, B, 1, 2, 1)
        Next

        Call LineGO1(KLineX, KLiney, 1, 2, 1)
        Call LineGO1(KLineX, KLiney, 3, 4, 1)
        Call LineGO1(KLineX, KLiney, 5, 6, 1)
        Call LineGO1(KLineX, KLiney, 7, 8, 1)
        Call LineGO1(KLineX, KLiney, 9, 10, 1)
        Call LineGO1(KLineX, KLiney, 11, 12, 1)
        Call LineGO1(KLineX, KLiney, 13, 14, 1)
        Call LineGO1(KLineX, KLiney, 15, 16, 1)

        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()

        sX.Name = "Dstr_Boxk_Line"

    End Sub
#End Region

#Region " EVENTS "
    ''' <summary>
    ''' Returns without drawing when OpenDRAW reports failure; otherwise minimizes the form before
    ''' drawing.
    ''' </summary>
    Public Overrides Sub Go開始繪製()
        If Not OpenDRAW() Then
            Exit Sub
        End If
        Me.WindowState = FormWindowState.Minimized

        Call 上掀式黏貼盒()
    End Sub
    Private Sub BA018_Frm_上掀式黏貼盒_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
    End Sub

    Private Sub BA018_Frm_上掀式黏貼盒_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBox1.Image = My.Resources.PIC_上掀式黏貼盒
    End Sub

    ''' <summary>
    ''' Enables the two text boxes read into TPProf_Dh and TPProf_Height.
    ''' </summary>
    Private Sub CheckBox18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox18.CheckedChanged
        TextBox5.Enabled = CheckBox18.Checked
        TextBox6.Enabled = CheckBox18.Checked
    End Sub

    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter

    End Sub

    Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label23.Click

    End Sub
#End Region

End Class
