''' <summary>
''' Lets the user pick three colours for a glossy round button, previews them in swatches, and then
''' draws the button as vector shapes through the DRAW automation object. On load, preset colour
''' rows are filled and row 0 is copied into nine R/G/B text boxes and three swatches. The combo box
''' loads a different preset row, and double-clicking a swatch replaces one colour through a colour
''' dialog. Drawing reads its colours only from the text boxes, through Val. Go開始繪製 runs 水晶按鈕, which
''' builds an outer circle, a highlight curve and a lower ellipse, blends the lower ellipse into the
''' circle, groups the three shapes and sizes the group from TextBox2.
''' </summary>
Public Class OA005_Frm_水晶按鈕
    ''' <summary>
    ''' Preset colour tables indexed by the combo box's index. Suffix 1 is the circle fill, 2 is the
    ''' lower ellipse fill, and 3 is the highlight's fountain start colour. Each table has 11 slots,
    ''' but Load fills only indices 0 to 2; the other slots keep their default of 0.
    ''' </summary>
    Dim aR1(10) As Double
    Dim aR2(10) As Double
    Dim aR3(10) As Double
    Dim aG1(10) As Double
    Dim aG2(10) As Double
    Dim aG3(10) As Double
    Dim aB1(10) As Double
    Dim aB2(10) As Double
    Dim aB3(10) As Double

    ''' <summary>
    ''' The UI culture is set before InitializeComponent so that localized resources load in that
    ''' culture. An empty LanguageID leaves the thread's current culture unchanged.
    ''' </summary>
    Public Sub New()
        If SeltaRia1.LanguageID <> "" Then
            System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo(SeltaRia1.LanguageID)
        End If
        InitializeComponent()
    End Sub

    Private Sub O005水晶按鈕frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Resources.水晶按鈕
        Me.GroupBoxPaperDep.Visible = False
        PictureBox1.Image = My.Resources.水晶按鈕平面圖1
        ' Preset row 0. Rows 1 and 2 follow below and match the blue and red preview images chosen
        ' in ComboBox1_SelectedIndexChanged.
        aR1(0) = 41 : aG1(0) = 146 : aB1(0) = 51
        aR2(0) = 0 : aG2(0) = 255 : aB2(0) = 0
        aR3(0) = 209 : aG3(0) = 255 : aB3(0) = 214

        ' The swatches and the text boxes are filled from the same row so that they agree when the
        ' form opens.
        PictureBox2.BackColor = System.Drawing.Color.FromArgb(aR1(0), aG1(0), aB1(0))
        PictureBox3.BackColor = System.Drawing.Color.FromArgb(aR2(0), aG2(0), aB2(0))
        PictureBox4.BackColor = System.Drawing.Color.FromArgb(aR3(0), aG3(0), aB3(0))

        aR1(1) = 0 : aG1(1) = 101 : aB1(1) = 168
        aR2(1) = 41 : aG2(1) = 157 : aB2(1) = 216
        aR3(1) = 202 : aG3(1) = 214 : aB3(1) = 228

        aR1(2) = 223 : aG1(2) = 17 : aB1(2) = 17
        aR2(2) = 241 : aG2(2) = 146 : aB2(2) = 146
        aR3(2) = 255 : aG3(2) = 230 : aB3(2) = 230

        ' Each Double is implicitly converted to text, so 41 becomes "41". These boxes, not the
        ' arrays, are what 水晶按鈕 reads.
        txtR1.Text = aR1(0) : txtG1.Text = aG1(0) : TxtB1.Text = aB1(0)
        TxtR2.Text = aR2(0) : TxtG2.Text = aG2(0) : TxtB2.Text = aB2(0)
        TxtR3.Text = aR3(0) : TxtG3.Text = aG3(0) : TxtB3.Text = aB3(0)

    End Sub

    Public Overrides Sub Go開始繪製()
        水晶按鈕()
    End Sub

    Sub 水晶按鈕()
        ' If OpenDRAW returns False, the method quits silently and nothing is drawn.
        If Not OpenDRAW() Then Exit Sub
        ' The form is minimized before drawing, and nothing in this method restores it.
        Me.WindowState = FormWindowState.Minimized
        SetNewPage()
        Dim crv, blendShape
        Dim rng = DRAW.ActiveSelectionRange
        Dim ObjectGroup1, ObjectGroup2, ObjectGroup3
        ' Because rx equals ry, the first shape is a circle of diameter about 1.61 document units
        ' centred at (2.66822, 7.242961).
        Dim cx As Single = 2.66822
        Dim rx As Single
        Dim cy As Single = 7.242961
        rx = 0.805409
        Dim ry As Single = 0.805409

        ObjectGroup1 = DRAW.ActiveLayer.CreateEllipse2(cx, cy, rx, ry, 90.0, 90.0, False)
        ObjectGroup1.Fill.ApplyNoFill()
        ObjectGroup1.Outline.SetProperties(0, DRAW.OutlineStyles(0), DRAW.CreateCMYKColor(0, 0, 0, 100), DRAW.ArrowHeads(0), DRAW.ArrowHeads(0), False, False, 0, 0, 0.0, 100)

        ' The highlight starts as an ellipse above the circle's centre. It is converted to curves
        ' so that its Curve can be overwritten with CopyAssign below.
        ObjectGroup2 = DRAW.ActiveLayer.CreateEllipse2(2.669949, 7.550606, 0.572083, -0.207402, 90.0, 90.0, False)
        ObjectGroup2.Fill.ApplyNoFill()
        ObjectGroup2.Outline.SetProperties(0, DRAW.OutlineStyles(0), DRAW.CreateCMYKColor(0, 0, 0, 100), DRAW.ArrowHeads(0), DRAW.ArrowHeads(0), False, False, 0, 0, 0.0, 100)
        ObjectGroup2.ConvertToCurves()

        crv = DRAW.ActiveDocument.CreateCurve
        ' Each AppendCurveSegment2 call adds a cubic segment to the given end node, followed by
        ' the start and end control points. Four segments return to the start point, closing the
        ' outline.
        With crv.CreateSubPath(2.669949, 7.910102)
            .AppendCurveSegment2(3.242031, 7.550606, 2.985846, 7.910102, 3.242031, 7.665126)
            .AppendCurveSegment2(2.669949, 7.343205, 3.242031, 7.436087, 2.985846, 7.343205)
            .AppendCurveSegment2(2.097866, 7.550606, 2.354051, 7.343205, 2.097866, 7.436087)
            .AppendCurveSegment2(2.669949, 7.910102, 2.097866, 7.665126, 2.354051, 7.910102)
            .Closed = True
        End With

        crv = DRAW.ActiveDocument.CreateCurve
        With crv.CreateSubPath(2.669949, 7.910102)
            .AppendCurveSegment2(3.242031, 7.550606, 2.985846, 7.910102, 3.242031, 7.665122)
            .AppendCurveSegment2(2.673406, 7.599, 3.242031, 7.436091, 2.989303, 7.599)
            .AppendCurveSegment2(2.097866, 7.550606, 2.357508, 7.599, 2.097866, 7.436091)
            .AppendCurveSegment2(2.669949, 7.910102, 2.097866, 7.665122, 2.354051, 7.910102)
            .Closed = True
        End With
        ' CopyAssign replaces the whole path of ObjectGroup2. Each later assignment therefore
        ' discards this one, and only the last assigned curve remains.
        ObjectGroup2.Curve.CopyAssign(crv)

        crv = DRAW.ActiveDocument.CreateCurve
        With crv.CreateSubPath(2.669949, 7.910102)
            .AppendCurveSegment2(3.318079, 7.502213, 2.985846, 7.910102, 3.318079, 7.616728)
            .AppendCurveSegment2(2.673406, 7.599, 3.318079, 7.387697, 2.989303, 7.599)
            .AppendCurveSegment2(2.097866, 7.550606, 2.357508, 7.599, 2.097866, 7.436091)
            .AppendCurveSegment2(2.669949, 7.910102, 2.097866, 7.665122, 2.354051, 7.910102)
            .Closed = True
        End With
        ObjectGroup2.Curve.CopyAssign(crv)

        crv = DRAW.ActiveDocument.CreateCurve
        With crv.CreateSubPath(2.669949, 7.910102)
            .AppendCurveSegment2(3.318079, 7.502213, 2.985846, 7.910102, 3.318079, 7.616728)
            .AppendCurveSegment2(2.673406, 7.599, 3.318079, 7.387697, 2.989303, 7.599)
            .AppendCurveSegment2(2.007992, 7.498756, 2.357508, 7.599, 2.007992, 7.38424)
            .AppendCurveSegment2(2.669949, 7.910102, 2.007992, 7.613272, 2.354051, 7.910102)
            .Closed = True
        End With
        ObjectGroup2.Curve.CopyAssign(crv)

        crv = DRAW.ActiveDocument.CreateCurve
        With crv.CreateSubPath(2.669949, 7.910102)
            .AppendCurveSegment2(3.318079, 7.502213, 2.989043, 7.890906, 3.318079, 7.616728)
            .AppendCurveSegment2(2.673406, 7.599, 3.318079, 7.387697, 2.989303, 7.599)
            .AppendCurveSegment2(2.007992, 7.498756, 2.357508, 7.599, 2.014098, 7.347591)
            .AppendCurveSegment2(2.669949, 7.910102, 2.001886, 7.649921, 2.350854, 7.929299)
            .Closed = True
        End With
        ObjectGroup2.Curve.CopyAssign(crv)

        ' This is the final highlight outline. Its top node is at (2.669949, 7.910102), its right
        ' node at x 3.318079, its bottom node at y 7.599 and its left node at x 2.007992. The
        ' control points at y 7.599 give the bottom a horizontal tangent.
        crv = DRAW.ActiveDocument.CreateCurve
        With crv.CreateSubPath(2.669949, 7.910102)
            .AppendCurveSegment2(3.318079, 7.502213, 3.002004, 7.912508, 3.332768, 7.64122)
            .AppendCurveSegment2(2.673406, 7.599, 3.30339, 7.363205, 2.989303, 7.599)
            .AppendCurveSegment2(2.007992, 7.498756, 2.357508, 7.599, 2.014098, 7.347591)
            .AppendCurveSegment2(2.669949, 7.910102, 2.001886, 7.649921, 2.337894, 7.907697)
            .Closed = True
        End With
        ObjectGroup2.Curve.CopyAssign(crv)

        ' The lower ellipse is centred at y 6.854083, below the circle's centre of 7.242961. It is
        ' later filled with colour 2 and blended into the circle.
        ObjectGroup3 = DRAW.ActiveLayer.CreateEllipse2(2.656122, 6.854083, 0.578996, -0.22987, 90.0, 90.0, False)
        ObjectGroup3.Fill.ApplyNoFill()
        ObjectGroup3.Outline.SetProperties(0, DRAW.OutlineStyles(0), DRAW.CreateCMYKColor(0, 0, 0, 100), DRAW.ArrowHeads(0), DRAW.ArrowHeads(0), False, False, 0, 0, 0.0, 100)

        With DRAW.ActiveDocument
            .ReferencePoint = 6
        End With

        ' The ellipse is stretched vertically by about 9.8% with its width unchanged, using the
        ' reference point set just above.
        ObjectGroup3.Stretch(1.0, 1.097744)
        ' A perspective effect is added and then reshaped by the calls that follow, in this order.
        ' The second call omits its first two arguments.
        ObjectGroup3.CreatePerspective()
        ObjectGroup3.CreatePerspective(178.714134, 7.12889, 2.077126, 18.322815)
        ObjectGroup3.CreatePerspective(, , 2.614764, 13.125634)
        ObjectGroup3.CreatePerspective(43.708673, 6.627669, 2.808398, 11.253866)
        ObjectGroup3.CreatePerspective(162.813346, 6.627669, 2.645165, 10.281008)
        ' Val turns text into a number, so "12abc" gives 12 and "abc" gives 0. No range check is
        ' made here.
        ObjectGroup3.Fill.UniformColor.RGBAssign(Val(TxtR2.Text), Val(TxtG2.Text), Val(TxtB2.Text))
        ObjectGroup3.Outline.SetProperties(0, DRAW.OutlineStyles(0), DRAW.CreateCMYKColor(0, 0, 0, 100), DRAW.ArrowHeads(0), DRAW.ArrowHeads(0), False, False, 0, 0, 0.0, 100)

        ' The highlight's fountain fill runs from colour 3 to CMYK 0,0,0,0, which is white, at 90
        ' degrees.
        ObjectGroup2.Fill.ApplyFountainFill(DRAW.CreateRGBColor(Val(TxtR3.Text), Val(TxtG3.Text), Val(TxtB3.Text)), DRAW.CreateCMYKColor(0, 0, 0, 0), 1, 90.0, 0, 10, 50, 0)
        ObjectGroup2.Outline.SetProperties(0, DRAW.OutlineStyles(0), DRAW.CreateCMYKColor(0, 0, 0, 100), DRAW.ArrowHeads(0), DRAW.ArrowHeads(0), False, False, 0, 0, 0.0, 100)

        ObjectGroup1.Fill.UniformColor.RGBAssign(Val(txtR1.Text), Val(txtG1.Text), Val(TxtB1.Text))
        ObjectGroup1.Outline.SetProperties(0, DRAW.OutlineStyles(0), DRAW.CreateCMYKColor(0, 0, 0, 100), DRAW.ArrowHeads(0), DRAW.ArrowHeads(0), False, False, 0, 0, 0.0, 100)

        ' The highlight is brought to the front so that it stays above the blend created next.
        ObjectGroup2.OrderToFront()

        ' The blend steps from the lower ellipse to the circle, producing intermediate shapes
        ' whose colours move from colour 2 to colour 1.
        blendShape = ObjectGroup3.CreateBlend(shape:=ObjectGroup1, path:=0, Loop:=True)
        With blendShape.Blend
            .LinkAcceleration = True
        End With
        With blendShape.Blend
        End With

        ' The transparency runs vertically along x 2.632799, from 0 at y 7.87328 near the top to
        ' 100 at y 7.388579. The highlight is therefore solid at the top and fades downward.
        With ObjectGroup2.Transparency.ApplyFountainTransparency(0, 100, 1, -90.0, 256, 0, 46)
            .StartX = 2.632799
            .StartY = 7.87328
            .EndX = 2.632799
            .EndY = 7.388579
        End With
        ''-----------------------------------------------
        DRAW.ActiveDocument.CreateSelection(ObjectGroup1, ObjectGroup2, ObjectGroup3)
        ' After this, ObjectGroup1 refers to the group of all three shapes rather than the circle
        ' alone.
        ObjectGroup1 = DRAW.ActiveSelection.Group

        rng = DRAW.ActiveSelectionRange
        rng = DRAW.ActiveSelectionRange
        rng = DRAW.ActiveSelectionRange
        ' TextBox2 is divided by 10, so an entry of "20" gives a size of 2. Val makes non-numeric
        ' text 0.
        rng.SetSize(Val(TextBox2.Text) / 10)
        rng.SetSize(Val(TextBox2.Text) / 10)
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub


    ''' <summary>
    ''' Choosing the custom entry enables GroupBox2 and keeps the current values. Any other entry
    ''' disables it and loads preset row i into the boxes and swatches.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim i As Integer = ComboBox1.SelectedIndex

        If ComboBox1.Text = My.Resources.自訂 Then
            GroupBox2.Enabled = True
        Else
            GroupBox2.Enabled = False

            Select Case i
                Case 0
                    PictureBox1.Image = My.Resources.水晶按鈕平面圖1
                Case 1
                    PictureBox1.Image = My.Resources.水晶按鈕平面圖藍
                Case 2
                    PictureBox1.Image = My.Resources.水晶按鈕平面圖紅
                ' Index 3 sets no image, so the previous preview picture stays.
                Case 3

            End Select
            ''----------------------------------------
            txtR1.Text = aR1(i) : txtG1.Text = aG1(i) : TxtB1.Text = aB1(i)
            PictureBox2.BackColor = System.Drawing.Color.FromArgb(aR1(i), aG1(i), aB1(i))

            TxtR2.Text = aR2(i) : TxtG2.Text = aG2(i) : TxtB2.Text = aB2(i)
            PictureBox3.BackColor = System.Drawing.Color.FromArgb(aR2(i), aG2(i), aB2(i))

            TxtR3.Text = aR3(i) : TxtG3.Text = aG3(i) : TxtB3.Text = aB3(i)
            PictureBox4.BackColor = System.Drawing.Color.FromArgb(aR3(i), aG3(i), aB3(i))
        End If
    End Sub


    ''' <summary>
    ''' Single clicks do nothing; colour editing is done by double-clicking.
    ''' </summary>
    Private Sub PictureBox2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
    End Sub


    Private Sub PictureBox3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
    End Sub

    Private Sub PictureBox4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
    End Sub

    ''' <summary>
    ''' The colour dialog opens on the swatch's current colour. OK writes the new colour into the
    ''' swatch and into txtR1, txtG1 and TxtB1, which the circle fill reads; Cancel changes nothing.
    ''' </summary>
    Private Sub PictureBox2_DoubleClick1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.DoubleClick
        Dim fc As New ColorDialog

        fc.AllowFullOpen = True

        fc.Color = PictureBox2.BackColor

        If fc.ShowDialog() = DialogResult.OK Then
            PictureBox2.BackColor = fc.Color
            txtR1.Text = fc.Color.R
            txtG1.Text = fc.Color.G
            TxtB1.Text = fc.Color.B
        End If
    End Sub
    ''' <summary>
    ''' This does the same as the handler above, for colour 2, the lower ellipse fill.
    ''' </summary>
    Private Sub PictureBox3_DoubleClick1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.DoubleClick
        Dim fc As New ColorDialog

        fc.AllowFullOpen = True

        fc.Color = PictureBox3.BackColor

        If fc.ShowDialog() = DialogResult.OK Then
            PictureBox3.BackColor = fc.Color

            TxtR2.Text = fc.Color.R
            TxtG2.Text = fc.Color.G
            TxtB2.Text = fc.Color.B

        End If
    End Sub
    ''' <summary>
    ''' This does the same again for colour 3, the highlight's fountain start colour.
    ''' </summary>
    Private Sub PictureBox4_DoubleClick1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.DoubleClick
        Dim fc As New ColorDialog

        fc.AllowFullOpen = True

        fc.Color = PictureBox4.BackColor

        If fc.ShowDialog() = DialogResult.OK Then
            PictureBox4.BackColor = fc.Color

            TxtR3.Text = fc.Color.R
            TxtG3.Text = fc.Color.G
            TxtB3.Text = fc.Color.B
        End If
    End Sub
    ''' <summary>
    ''' These handlers are empty, so typing a value does not repaint the swatch; the boxes are read
    ''' only when drawing.
    ''' </summary>
    Private Sub txtR1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtR1.TextChanged

    End Sub

    Private Sub txtG1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtG1.TextChanged

    End Sub

    Private Sub TxtB1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtB1.TextChanged

    End Sub


    Private Sub TxtR3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtR3.TextChanged

    End Sub

    Private Sub TxtG3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtG3.TextChanged

    End Sub
End Class
