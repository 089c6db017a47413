' Draws a disc label as a centred ring in a new drawing document, sized from three millimetre
' entries on the form. Go開始繪製 opens the drawing application, then cdfile builds the page with
' SetNewPage and converts each entry to centimetres. It then draws locked reference circles, a
' centre cross and the filled ring, each on its own named layer. Optional guidelines follow, and
' the result is shown in a full-screen preview.
Imports VB = Microsoft.VisualBasic
Public Class OA006_Frm_光碟圓標
    Private s1 As Object
    Private s2 As Object

    Public Sub cdfile()
        Dim x1, y1, x2, y2, x3, y3, D1, H1, FanuseClip As Single
        FanuseClip = 1.8
        Dim CLx, CLy, W As Single
        Dim CaclX(6), CaclY(6) As Single
        Dim OL_X(6), OL_Y(6) As Single
        Dim JN_X(20), JN_Y(20) As Single
        Dim OL(), CX(), CY(), JLX(), JLY() As Single
        Dim sCombine As Object
        ' Dividing by 10 turns millimetre input into centimetres, which is the unit SetNewPage
        ' sets. For example, 120 becomes 12.
        D1 = Val(Me.TextBox1.Text) / 10
        H1 = Val(Me.TextBox2.Text) / 10
        W = Val(Me.TextBox3.Text) / 10

        ' The page is the outer diameter plus 1.5 cm on each side, and x2 and y2 are minus half of
        ' it. Every later -x2 or -y2 is therefore the page centre: with D1 = 12, the page is 15 cm
        ' and the centre is 7.5.
        CLx = D1 + 3
        CLy = CLx
        x2 = -CLx / 2
        y2 = -CLy / 2
        SetNewPage()
        doc1.MasterPage.SetSize(CLx, CLy)

        ' The label text multiplies back by 10, so it shows the original millimetre figures.
        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate()
        UsersName(0.3, 0.3, D1 * 10 & " X " & H1 * 10 & " X " & W * 10 & "mm")

        With Corelshell
            ReDim OL(3), CX(3), CY(3)
            ReDim JLX(3), JLY(3), OL_X(3), OL_Y(3)
            ' There are three concentric reference circles on the size layer, with diameters of 12
            ' cm, H1 and 1.5 cm. Each is centred on the page centre and given a radius of half its
            ' diameter.
            OL(0) = 12
            OL(1) = H1
            OL(2) = 1.5
            CX(0) = x2
            CY(0) = y2
            CX(1) = 0 + H1 / 2
            CY(1) = 0 + H1 / 2
            CX(2) = 0.75
            CY(2) = 0.75
            For I = 0 To 2
                x1 = -CX(0)
                y1 = -CY(0)
                x3 = x1 + OL(I)
                y3 = y1 + OL(I)
                s2 = DRAW.ActiveLayer.CreateEllipse2(x1, y1, OL(I) / 2, OL(I) / 2, 90.0, 90.0, False)
            Next I
            ' The reference layer is locked and kept out of print once its circles exist.
            With DRAW.ActivePage.Layers(My.Resources.尺寸台紙)
                .Editable = False
                .Printable = False
            End With
            DRAW.ActivePage.Layers(My.Resources.十字標).Activate()
            '**********************************'十字線

            JLX(0) = -x2
            ' The cross consists of two 0.8 cm strokes through the centre. The first is vertical
            ' from 0.4 above the centre to 0.4 below it, and the second is horizontal from 0.4
            ' left of the centre to 0.4 right of it.
            JLY(0) = -y2 + 0.4
            OL_X(0) = JLX(0)
            OL_Y(0) = JLY(0) - 0.8
            JLX(1) = JLX(0) - 0.4
            JLY(1) = -y2
            OL_X(1) = JLX(1) + 0.8
            OL_Y(1) = JLY(1)


            ' Endpoints are packed in pairs so that LineGO draws between index pairs 0–1 and 2–3.
            JN_X(0) = JLX(0)
            JN_Y(0) = JLY(0)
            JN_X(1) = OL_X(0)
            JN_Y(1) = OL_Y(0)

            JN_X(2) = JLX(1)
            JN_Y(2) = JLY(1)
            JN_X(3) = OL_X(1)
            JN_Y(3) = OL_Y(1)

            LineGO(JN_X, JN_Y, 0, 1, 0)
            LineGO(JN_X, JN_Y, 2, 3, 0)
            With DRAW.ActivePage.Layers(My.Resources.十字標)
                .Editable = False
            End With



            '**************************************************
            DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()

            ' The outer diameter D1 and the hole diameter W are drawn as two concentric circles on
            ' the production layer.
            OL(0) = D1
            OL(1) = W
            CX(1) = 0 + W / 2
            CY(1) = 0 + W / 2
            For I = 0 To 1
                x1 = -CX(0)
                y1 = -CY(0)
                x3 = x1 + OL(I)
                y3 = y1 + OL(I)
                Select Case I
                    Case 0
                        s1 = DRAW.ActiveLayer.CreateEllipse2(x1, y1, OL(I) / 2, OL(I) / 2, 90.0, 90.0, False)
                    Case 1
                        s2 = DRAW.ActiveLayer.CreateEllipse2(x1, y1, OL(I) / 2, OL(I) / 2, 90.0, 90.0, False)
                End Select
            Next I

            ' Combining the two circles leaves the hole as a gap, producing a ring that gets a
            ' light cyan fill and a zero-width outline.
            DRAW.ActiveDocument.CreateSelection(s2, s1)
            sCombine = DRAW.ActiveSelection.Combine
            sCombine.Fill.UniformColor.CMYKAssign(10, 0, 0, 0)
            '輪廓設定無
            sCombine.Outline.SetProperties(0, DRAW.OutlineStyles(0), DRAW.CreateCMYKColor(0, 0, 0, 100), _
                                           DRAW.ArrowHeads(0), DRAW.ArrowHeads(0), _
                                           False, False, 0, 0, 0.0, 100)
            '******************************
        End With
        ' The guidelines run along both axes at the centre and at half of H1, D1 and W on either
        ' side.
        If Chk_GuideLine_A.Checked Then
            GuideLine(-x2, 1)
            GuideLine((-x2 + H1 / 2), 1)
            GuideLine((-x2 - H1 / 2), 1)
            GuideLine((-x2 + D1 / 2), 1)
            GuideLine((-x2 - D1 / 2), 1)
            GuideLine(-x2 + W / 2, 1)
            GuideLine(-x2 - W / 2, 1)
            GuideLine(-y2, 0)
            GuideLine((-y2 + H1 / 2), 0)
            GuideLine((-y2 - H1 / 2), 0)
            GuideLine((-y2 + D1 / 2), 0)
            GuideLine((-y2 + (-D1 / 2)), 0)
            GuideLine((-y2 + W / 2), 0)
            GuideLine((-y2 - W / 2), 0)
        End If

        全螢幕預覽()
    End Sub

    Public Overrides Sub Go開始繪製()
        If Not OpenDRAW() Then Exit Sub
        Me.WindowState = FormWindowState.Minimized
        cdfile()
    End Sub

    Private Sub OA006_Frm_光碟圓標_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GroupBoxPaperDep.Visible = False
        PictureBox1.Image = My.Resources.光碟元標平面圖
    End Sub

    ''' <summary>
    ''' This must run before cdfile activates layers by name, because it creates the document and
    ''' all five named layers on page 1 in centimetre units.
    ''' </summary>
    Sub SetNewPage()
        'Set a new New page
        DRAW.Unit = cdrUnit.cdrCentimeter
        doc1 = DRAW.CreateDocument()
        doc1.Unit = cdrUnit.cdrCentimeter
        doc1.Pages(1).CreateLayer(My.Resources.製稿圖層)
        doc1.Pages(1).CreateLayer(My.Resources.尺寸台紙)   '設定圖層名稱
        doc1.Pages(1).CreateLayer(My.Resources.十字標)
        doc1.Pages(1).CreateLayer(My.Resources.裁切線)
        doc1.Pages(1).CreateLayer(My.Resources.尺寸標示)
    End Sub
End Class
