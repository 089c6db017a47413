' Stand-in for CorelDRAW's automation application (CorelDRAW itself can't be had on these machines).
' It holds only the members that SeltaRia calls through late binding: documents, pages, layers and
' shapes with their geometry, names, outline and fill. It draws nothing on screen; each document is
' written as an SVG file, kept current as shapes are added, into the folder that the environment
' variable SELTARIA_SVG_DIR names, else the temp folder.
Imports System.Collections
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

Namespace Global.CorelDRAW

    <ProgId("CorelDRAW.Application.12")>
    Public Class Application
        Public Shared Documents As New List(Of Document)
        Public Unit As Integer = 4
        ' One running application, as CorelDRAW is: each CreateObject sees the same active document.
        Public Shared ActiveDocument As Document
        Public ReadOnly ActiveWindow As New Window()
        Public ReadOnly CorelScript As New CorelScript(Me)

        Public Function CreateDocument() As Document
            ActiveDocument = New Document(Me, Documents.Count + 1)
            Documents.Add(ActiveDocument)
            Return ActiveDocument
        End Function
        Public ReadOnly Property ActivePage As Page
            Get
                Return ActiveDocument.ActivePage
            End Get
        End Property
        Public ReadOnly Property ActiveLayer As Layer
            Get
                Return ActiveDocument.ActiveLayer
            End Get
        End Property
        ''' <summary>The selected shapes as one range: bounds, grouping, rotation, deletion.</summary>
        Public ReadOnly Property ActiveSelectionRange As ShapeRange
            Get
                If ActiveDocument Is Nothing Then Return New ShapeRange(New List(Of Shape))
                Return New ShapeRange(ActiveDocument.AllShapes().FindAll(Function(s) s.Selected))
            End Get
        End Property
        ''' <summary>
        ''' In this stub, ActiveSelection gives the same ShapeRange as ActiveSelectionRange. In
        ''' CorelDRAW it gives a single Shape that stands for the whole selection, so members that
        ''' exist only on that Shape are missing here.
        ''' </summary>
        Public ReadOnly Property ActiveSelection As ShapeRange
            Get
                Return ActiveSelectionRange
            End Get
        End Property
        Public Function CreateCMYKColor(c As Integer, m As Integer, y As Integer, k As Integer) As Color
            Dim col As New Color()
            col.CMYKAssign(c, m, y, k)
            Return col
        End Function
        Public Function CreateRGBColor(r As Integer, g As Integer, b As Integer) As Color
            Dim col As New Color()
            col.RGBAssign(r, g, b)
            Return col
        End Function
        Public Function CreateSnapPoint(x As Double, y As Double) As SnapPoint
            Return New SnapPoint With {.X = x, .Y = y}
        End Function
        ''' <summary>
        ''' In this stub, ArrowHeads hands back the index number it was given. CorelDRAW hands back
        ''' an ArrowHead object. The number reaches SetProperties, and SetProperties ignores arrow
        ''' arguments anyway.
        ''' </summary>
        Public Function ArrowHeads(index As Integer) As Integer
            Return index
        End Function
        ''' <summary>
        ''' In this stub, OutlineStyles hands back the index itself instead of the OutlineStyle
        ''' object that CorelDRAW gives. No dash pattern ever reaches a shape.
        ''' </summary>
        Public Function OutlineStyles(index As Integer) As Integer
            Return index
        End Function
    End Class

    <ProgId("CorelDRAW.Application.13")>
    Public Class Application13
        Inherits Application
    End Class

    <ProgId("CorelDRAW.Application.14")>
    Public Class Application14
        Inherits Application
    End Class

    Public Class Window
        Public FullScreen As Boolean
        Public ReadOnly ActiveView As New View()
    End Class

    Public Class View
        Public Zoom As Double = 100
        Public Sub ZoomIN()
            Zoom *= 2
        End Sub
        Public Sub ToFitPage()
            Zoom = 100
        End Sub
        Public Sub ToFitPageWidth()
            Zoom = 100
        End Sub
    End Class

    Public Class SnapPoint
        Public X, Y As Double
    End Class

    Public Class Color
        Public C, M, Y, K As Integer
        Public R, G, B As Integer
        Public IsRGB As Boolean
        Public Sub CMYKAssign(c As Integer, m As Integer, y As Integer, k As Integer)
            Me.C = c : Me.M = m : Me.Y = y : Me.K = k : IsRGB = False
        End Sub
        Public Sub RGBAssign(r As Integer, g As Integer, b As Integer)
            Me.R = r : Me.G = g : Me.B = b : IsRGB = True
        End Sub
        Public Sub CopyAssign(other As Color)
            If other.IsRGB Then RGBAssign(other.R, other.G, other.B) Else CMYKAssign(other.C, other.M, other.Y, other.K)
        End Sub
        Public Function ToSvg() As String
            If IsRGB Then Return String.Format("rgb({0},{1},{2})", R, G, B)
            Dim f = Function(v As Integer) CInt(255 * (1 - Math.Min(100, v) / 100.0) * (1 - Math.Min(100, K) / 100.0))
            Return String.Format("rgb({0},{1},{2})", f(C), f(M), f(Y))
        End Function
    End Class

    Public Class Fill
        Public Kind As String = "none"
        Public ReadOnly UniformColor As New Color()
        Public Sub ApplyNoFill()
            Kind = "none"
        End Sub
        Public Sub ApplyUniformFill(col As Color)
            UniformColor.CopyAssign(col)
            Kind = "uniform"
        End Sub
        ''' <summary>Kept as a uniform fill of the start colour.</summary>
        Public Sub ApplyFountainFill(startColor As Color, endColor As Color, Optional type As Integer = 0, Optional angle As Double = 0,
                                     Optional steps As Integer = 0, Optional edgePad As Integer = 0, Optional midPoint As Integer = 50,
                                     Optional blendType As Integer = 0)
            UniformColor.CopyAssign(startColor)
            Kind = "fountain"
        End Sub
    End Class

    Public Class Outline
        Public Width As Double = 0.0254
        Public ReadOnly Color As New Color() With {.K = 100}
        ''' <summary>
        ''' Only width and colour are stored here. Style, arrowheads, behind-fill, scaling, caps,
        ''' join, angle and nib stretch are accepted and dropped. CorelDRAW applies each of them to
        ''' the outline.
        ''' </summary>
        Public Sub SetProperties(Optional width As Double = -1, Optional style As Object = Nothing, Optional color As Color = Nothing,
                                 Optional startArrow As Object = Nothing, Optional endArrow As Object = Nothing,
                                 Optional behindFill As Boolean = False, Optional scaleWithShape As Boolean = False,
                                 Optional lineCaps As Integer = 0, Optional lineJoin As Integer = 0,
                                 Optional angle As Double = 0, Optional nibStretch As Integer = 100)
            If width >= 0 Then Me.Width = width
            If color IsNot Nothing Then Me.Color.CopyAssign(color)
        End Sub
    End Class

    ''' <summary>One segment: a line, or a cubic curve with its two control points.</summary>
    Public Class Segment
        Public IsCurve As Boolean
        Public X1, Y1, X2, Y2, X, Y As Double
    End Class

    Public Class SubPath
        Public StartX, StartY As Double
        Public ReadOnly Segments As New List(Of Segment)
        Public Closed As Boolean
        Public Sub AppendLineSegment(x As Double, y As Double)
            Segments.Add(New Segment With {.X = x, .Y = y})
        End Sub
        ''' <summary>CorelDRAW's form with angles and lengths is kept as a straight segment to (x, y).</summary>
        Public Sub AppendCurveSegment(x As Double, y As Double, Optional startingControlPointLength As Double = -1,
                                      Optional startingControlPointAngle As Double = 0, Optional endingControlPointLength As Double = -1,
                                      Optional endingControlPointAngle As Double = 0)
            AppendLineSegment(x, y)
        End Sub
        Public Sub AppendCurveSegment2(x As Double, y As Double, startingControlPointX As Double, startingControlPointY As Double,
                                       endingControlPointX As Double, endingControlPointY As Double)
            Segments.Add(New Segment With {.IsCurve = True, .X = x, .Y = y, .X1 = startingControlPointX,
                         .Y1 = startingControlPointY, .X2 = endingControlPointX, .Y2 = endingControlPointY})
        End Sub
        Friend Iterator Function Points() As IEnumerable(Of Double())
            Yield {StartX, StartY}
            For Each s In Segments
                If s.IsCurve Then Yield {s.X1, s.Y1} : Yield {s.X2, s.Y2}
                Yield {s.X, s.Y}
            Next
        End Function
        Friend Sub Transform(f As Func(Of Double, Double, Double()))
            Dim p = f(StartX, StartY) : StartX = p(0) : StartY = p(1)
            For Each s In Segments
                p = f(s.X, s.Y) : s.X = p(0) : s.Y = p(1)
                p = f(s.X1, s.Y1) : s.X1 = p(0) : s.Y1 = p(1)
                p = f(s.X2, s.Y2) : s.X2 = p(0) : s.Y2 = p(1)
            Next
        End Sub
    End Class

    Public Class Curve
        Public ReadOnly SubPaths As New List(Of SubPath)
        Friend Owner As Shape
        Public Function CreateSubPath(x As Double, y As Double) As SubPath
            Dim sp As New SubPath With {.StartX = x, .StartY = y}
            SubPaths.Add(sp)
            Return sp
        End Function
        ''' <summary>Replaces this curve's paths with copies of the other curve's.</summary>
        Public Sub CopyAssign(source As Curve)
            Dim copies As New List(Of SubPath)
            For Each sp In source.SubPaths
                Dim c As New SubPath With {.StartX = sp.StartX, .StartY = sp.StartY, .Closed = sp.Closed}
                For Each s In sp.Segments
                    c.Segments.Add(New Segment With {.IsCurve = s.IsCurve, .X = s.X, .Y = s.Y, .X1 = s.X1, .Y1 = s.Y1, .X2 = s.X2, .Y2 = s.Y2})
                Next
                copies.Add(c)
            Next
            SubPaths.Clear()
            SubPaths.AddRange(copies)
            If Owner IsNot Nothing Then Owner.Changed()
        End Sub
    End Class

    ''' <summary>A shape: a curve, a group (its Shapes), a dimension or a text, on a layer.</summary>
    Public Class Shape
        Public Name As String = ""
        Public Type As String = "curve"
        Public Text As String
        Public ReadOnly Fill As New Fill()
        Public ReadOnly Outline As New Outline()
        Public ReadOnly Curve As New Curve()
        Public ReadOnly Shapes As New List(Of Shape)
        Public Layer As Layer
        Public Selected As Boolean

        Public Sub New(layer As Layer)
            Me.Layer = layer
            Curve.Owner = Me
        End Sub
        Friend Sub Changed()
            If Layer IsNot Nothing Then Layer.Page.Document.Save()
        End Sub
        Friend Iterator Function Points() As IEnumerable(Of Double())
            For Each sp In Curve.SubPaths
                For Each p In sp.Points()
                    Yield p
                Next
            Next
            For Each s In Shapes
                For Each p In s.Points()
                    Yield p
                Next
            Next
        End Function
        Friend Sub Transform(f As Func(Of Double, Double, Double()))
            For Each sp In Curve.SubPaths
                sp.Transform(f)
            Next
            For Each s In Shapes
                s.Transform(f)
            Next
            Changed()
        End Sub
        Public ReadOnly Property LeftX As Double
            Get
                Return New ShapeRange({Me}.ToList()).LeftX
            End Get
        End Property
        Public ReadOnly Property TopY As Double
            Get
                Return New ShapeRange({Me}.ToList()).TopY
            End Get
        End Property
        Public ReadOnly Property SizeWidth As Double
            Get
                Return New ShapeRange({Me}.ToList()).SizeWidth
            End Get
        End Property
        Public ReadOnly Property SizeHeight As Double
            Get
                Return New ShapeRange({Me}.ToList()).SizeHeight
            End Get
        End Property
        Public Sub RotateEx(angle As Double, centerX As Double, centerY As Double)
            Call New ShapeRange({Me}.ToList()).RotateEx(angle, centerX, centerY)
        End Sub
        Public Sub Stretch(stretchX As Double, Optional stretchY As Double = -1)
            If stretchY < 0 Then stretchY = stretchX
            Dim cx = LeftX + SizeWidth / 2, cy = TopY - SizeHeight / 2
            Transform(Function(x, y) {cx + (x - cx) * stretchX, cy + (y - cy) * stretchY})
        End Sub
        Public Sub Delete()
            Layer.Shapes.Remove(Me)
            Changed()
        End Sub
        Public Sub OrderToFront()
            Layer.Shapes.Remove(Me)
            Layer.Shapes.Add(Me)
            Changed()
        End Sub
        Public Sub ConvertToCurves()
            Type = "curve"
        End Sub
        ''' <summary>A perspective is an effect the stand-in does not render: the shape keeps its geometry.</summary>
        Public Sub CreatePerspective(Optional horizVanishX As Double = 0, Optional horizVanishY As Double = 0,
                                     Optional vertVanishX As Double = 0, Optional vertVanishY As Double = 0)
        End Sub
        ''' <summary>The blend between this shape and another, kept as a named blend shape with its settings.</summary>
        Public Function CreateBlend(shape As Shape, Optional path As Object = Nothing, Optional [Loop] As Boolean = False) As Shape
            ' The blend shape made here holds no paths and no intermediate steps, so it adds
            ' nothing to bounds or to the SVG. The path and loop arguments are ignored. CorelDRAW
            ' builds the intermediate shapes between the two controls.
            Return Layer.Add(New Shape(Layer) With {.Type = "blend", .Name = Name & "+" & shape.Name})
        End Function
        Public ReadOnly Blend As New Blend()
        Public ReadOnly Transparency As New Transparency()
    End Class

    Public Class Blend
        Public LinkAcceleration As Boolean
    End Class

    ''' <summary>A fountain transparency's kind, opacity range and the line it runs along.</summary>
    Public Class Transparency
        Public Kind As String = "none"
        Public StartTransparency, EndTransparency As Integer
        Public StartX, StartY, EndX, EndY As Double
        ''' <summary>
        ''' Only the kind and the start and end values are kept. Type, angle, steps, edge pad and
        ''' midpoint are ignored, and StartX to EndY are never set. Save writes no transparency at
        ''' all, whereas CorelDRAW fades the shape along the fountain.
        ''' </summary>
        Public Function ApplyFountainTransparency(Optional start As Integer = 0, Optional [end] As Integer = 100, Optional type As Integer = 1,
                                                  Optional angle As Double = 0, Optional steps As Integer = 256, Optional edgePad As Integer = 0,
                                                  Optional midPoint As Integer = 50) As Transparency
            Kind = "fountain" : StartTransparency = start : EndTransparency = [end]
            Return Me
        End Function
    End Class

    ''' <summary>Shapes taken together: the selection, a layer's shapes.</summary>
    Public Class ShapeRange
        Public ReadOnly Items As List(Of Shape)
        Public Sub New(items As List(Of Shape))
            Me.Items = items
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As Shape
            Get
                Return Items(index - 1)
            End Get
        End Property
        Public ReadOnly Property All As ShapeRange
            Get
                Return Me
            End Get
        End Property
        ''' <summary>
        ''' The bounds in this stub use every stored point, including the Bézier control points of
        ''' curves. A curve whose control points bulge outward therefore reports a larger box than
        ''' its drawn line. CorelDRAW measures the drawn shape. LeftX, TopY, SetSize and Stretch all
        ''' rest on this measure.
        ''' </summary>
        Private Function Xs() As IEnumerable(Of Double)
            Return Items.SelectMany(Function(s) s.Points()).Select(Function(p) p(0))
        End Function
        Private Function Ys() As IEnumerable(Of Double)
            Return Items.SelectMany(Function(s) s.Points()).Select(Function(p) p(1))
        End Function
        Public ReadOnly Property LeftX As Double
            Get
                Return If(Xs().Any(), Xs().Min(), 0)
            End Get
        End Property
        Public ReadOnly Property TopY As Double
            Get
                Return If(Ys().Any(), Ys().Max(), 0)
            End Get
        End Property
        Public ReadOnly Property SizeWidth As Double
            Get
                Return If(Xs().Any(), Xs().Max() - Xs().Min(), 0)
            End Get
        End Property
        Public ReadOnly Property SizeHeight As Double
            Get
                Return If(Ys().Any(), Ys().Max() - Ys().Min(), 0)
            End Get
        End Property
        ''' <summary>Scales the shapes about their top left corner to the width, and to the height or in proportion.</summary>
        Public Sub SetSize(width As Double, Optional height As Double = -1)
            Dim x0 = LeftX, y0 = TopY, sx = If(SizeWidth > 0, width / SizeWidth, 1)
            Dim sy = If(height < 0, sx, If(SizeHeight > 0, height / SizeHeight, 1))
            For Each sh In Items
                sh.Transform(Function(x, y) {x0 + (x - x0) * sx, y0 + (y - y0) * sy})
            Next
        End Sub
        Public Sub RotateEx(angle As Double, centerX As Double, centerY As Double)
            Dim a = angle * Math.PI / 180, c = Math.Cos(a), s = Math.Sin(a)
            For Each sh In Items
                sh.Transform(Function(x, y) {centerX + (x - centerX) * c - (y - centerY) * s, centerY + (x - centerX) * s + (y - centerY) * c})
            Next
        End Sub
        Public Sub Delete()
            For Each sh In Items.ToList()
                sh.Delete()
            Next
        End Sub
        ''' <summary>Moves the shapes into one group shape on the first one's layer; the group stays selected.</summary>
        Public Function Group() As Shape
            Dim g As New Shape(Items(0).Layer) With {.Type = "group", .Selected = True}
            Dim index = g.Layer.Shapes.IndexOf(Items(0))
            For Each sh In Items
                sh.Layer.Shapes.Remove(sh)
                sh.Selected = False
                g.Shapes.Add(sh)
            Next
            g.Layer.Shapes.Insert(Math.Max(0, index), g)
            g.Changed()
            Return g
        End Function
        ''' <summary>One curve holding every path of the shapes, with the first one's outline and fill.</summary>
        Public Function Combine() As Shape
            Dim first = Items(0)
            Dim c As New Shape(first.Layer) With {.Selected = True, .Name = first.Name}
            For Each sh In Items
                For Each sp In sh.Curve.SubPaths
                    c.Curve.SubPaths.Add(sp)
                Next
            Next
            ' Only the first shape's outline width and colour are copied here. The combined curve
            ' keeps a fill of none even when the first shape was filled. CorelDRAW's combined
            ' curve takes on a fill as well as an outline.
            c.Outline.SetProperties(first.Outline.Width, , first.Outline.Color)
            first.Layer.Shapes.Insert(first.Layer.Shapes.IndexOf(first), c)
            For Each sh In Items
                sh.Layer.Shapes.Remove(sh)
            Next
            c.Changed()
            Return c
        End Function
    End Class

    Public Class Layer
        Public ReadOnly Name As String
        Public ReadOnly Page As Page
        Public Visible As Boolean = True
        Public Printable As Boolean = True
        Public Editable As Boolean = True
        Public ReadOnly Shapes As New List(Of Shape)
        Public ReadOnly Guides As New List(Of Double())

        Public Sub New(page As Page, name As String)
            Me.Page = page
            Me.Name = name
        End Sub
        Public Sub Activate()
            Page.Document.ActiveLayer = Me
            Page.Document.ActivePage = Page
        End Sub
        ''' <summary>The first shape of that name on this layer, as CorelDRAW's Shapes(name).</summary>
        Public Function SelectableShapes(name As String) As Shape
            Return Shapes.Find(Function(s) s.Name = name)
        End Function
        ''' <summary>Adds a shape that is created; it becomes the selection, replacing the one before.</summary>
        Friend Function Add(s As Shape) As Shape
            Page.Document.AllShapes().ForEach(Sub(o) o.Selected = False)
            s.Selected = True
            Shapes.Add(s)
            s.Changed()
            Return s
        End Function
        Private Function NewCurve(x As Double, y As Double) As Shape
            Dim s As New Shape(Me)
            s.Curve.CreateSubPath(x, y)
            Return s
        End Function
        Public Function CreateLineSegment(x1 As Double, y1 As Double, x2 As Double, y2 As Double) As Shape
            Dim s = NewCurve(x1, y1)
            s.Curve.SubPaths(0).AppendLineSegment(x2, y2)
            Return Add(s)
        End Function
        Public Function CreateCurveSegment2(x1 As Double, y1 As Double, startingControlPointX As Double, startingControlPointY As Double,
                                            endingControlPointX As Double, endingControlPointY As Double, x2 As Double, y2 As Double) As Shape
            Dim s = NewCurve(x1, y1)
            s.Curve.SubPaths(0).AppendCurveSegment2(x2, y2, startingControlPointX, startingControlPointY, endingControlPointX, endingControlPointY)
            Return Add(s)
        End Function
        ''' <summary>A rectangle from two corners; corner rounding is not kept.</summary>
        Public Function CreateRectangle(left As Double, top As Double, right As Double, bottom As Double,
                                        Optional radiusUL As Double = 0, Optional radiusUR As Double = 0,
                                        Optional radiusLR As Double = 0, Optional radiusLL As Double = 0) As Shape
            Dim s = NewCurve(left, top)
            Dim sp = s.Curve.SubPaths(0)
            sp.AppendLineSegment(right, top)
            sp.AppendLineSegment(right, bottom)
            sp.AppendLineSegment(left, bottom)
            sp.Closed = True
            s.Type = "rectangle"
            Return Add(s)
        End Function
        ''' <summary>An ellipse round a centre with two radii, as four cubic segments.</summary>
        Public Function CreateEllipse2(centerX As Double, centerY As Double, radius1 As Double, Optional radius2 As Double = 0,
                                       Optional startAngle As Double = 90, Optional endAngle As Double = 90, Optional pie As Boolean = False) As Shape
            ' startAngle, endAngle and pie are ignored, so this stub always draws a full closed
            ' ellipse. CorelDRAW draws an arc or a pie slice when the two angles differ.
            If radius2 = 0 Then radius2 = radius1
            Const k As Double = 0.5523
            Dim rx = radius1, ry = radius2
            Dim s = NewCurve(centerX + rx, centerY)
            Dim sp = s.Curve.SubPaths(0)
            sp.AppendCurveSegment2(centerX, centerY + ry, centerX + rx, centerY + k * ry, centerX + k * rx, centerY + ry)
            sp.AppendCurveSegment2(centerX - rx, centerY, centerX - k * rx, centerY + ry, centerX - rx, centerY + k * ry)
            sp.AppendCurveSegment2(centerX, centerY - ry, centerX - rx, centerY - k * ry, centerX - k * rx, centerY - ry)
            sp.AppendCurveSegment2(centerX + rx, centerY, centerX + k * rx, centerY - ry, centerX + rx, centerY - k * ry)
            sp.Closed = True
            s.Type = "ellipse"
            Return Add(s)
        End Function
        ''' <summary>A dimension: its line between the two points, offset to the text position, and the measured length as text.</summary>
        Public Function CreateLinearDimension(Type As Integer, Point1 As SnapPoint, Point2 As SnapPoint, Optional TextCentered As Boolean = True,
                                              Optional TextX As Double = 0, Optional TextY As Double = 0, Optional Style As Integer = 0,
                                              Optional Precision As Integer = 2, Optional ShowUnits As Boolean = True, Optional Units As Integer = 14,
                                              Optional Placement As Integer = 0, Optional HorizontalText As Boolean = False,
                                              Optional BoldText As Boolean = False, Optional AddLeadingZero As Boolean = False,
                                              Optional Prefix As String = "",
                                              Optional Suffix As String = "", Optional OutlineWidth As Double = -1,
                                              Optional Arrows As Object = Nothing, Optional OutlineColor As Color = Nothing,
                                              Optional Font As String = "Arial", Optional Size As Double = 10,
                                              Optional TextColor As Color = Nothing) As Shape
            ' Style, placement, units, font, size, arrows, outline width and text colour are
            ' ignored. The text is the bare rounded length with prefix and suffix, even when
            ' ShowUnits is True. With points 0 and 3.456 and precision 2 the text is "3.46".
            ' CorelDRAW would show the unit name and styled arrows.
            Dim horizontal = (Type = 0)
            Dim s As Shape
            If horizontal Then
                s = NewCurve(Point1.X, TextY)
                s.Curve.SubPaths(0).AppendLineSegment(Point2.X, TextY)
            Else
                s = NewCurve(TextX, Point1.Y)
                s.Curve.SubPaths(0).AppendLineSegment(TextX, Point2.Y)
            End If
            Dim length = If(horizontal, Math.Abs(Point2.X - Point1.X), Math.Abs(Point2.Y - Point1.Y))
            s.Type = "dimension"
            s.Text = Prefix & Math.Round(length, Precision).ToString(CultureInfo.InvariantCulture) & Suffix
            If OutlineColor IsNot Nothing Then s.Outline.Color.CopyAssign(OutlineColor)
            Return Add(s)
        End Function
        ''' <summary>A text at a point.</summary>
        Public Function CreateArtisticText(left As Double, bottom As Double, text As String) As Shape
            Dim s = NewCurve(left, bottom)
            s.Type = "text"
            s.Text = text
            Return Add(s)
        End Function
        ''' <summary>
        ''' In this stub, a guide is a four-number array kept in the layer's Guides list.
        ''' CorelDRAW's CreateGuide gives a guideline Shape. Shape members such as Delete or Name
        ''' cannot be used on the value returned here.
        ''' </summary>
        Public Function CreateGuide(x1 As Double, y1 As Double, x2 As Double, y2 As Double) As Double()
            Dim g = {x1, y1, x2, y2}
            Guides.Add(g)
            Page.Document.Save()
            Return g
        End Function
    End Class

    Public Class Page
        Public ReadOnly Document As Document
        Public ReadOnly Layers As New LayerList()
        Public Sub New(document As Document)
            Me.Document = document
        End Sub
        Public Function CreateLayer(name As String) As Layer
            Dim l As New Layer(Me, name)
            Layers.Add(l)
            l.Activate()
            Return l
        End Function
    End Class

    ''' <summary>Items in the order added: a page's layers, a document's pages.</summary>
    Public MustInherit Class ItemList(Of T)
        Implements IEnumerable(Of T)
        Protected ReadOnly Items As New List(Of T)
        Public Sub Add(item As T)
            Items.Add(item)
        End Sub
        Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            Return Items.GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Items.GetEnumerator()
        End Function
    End Class

    ''' <summary>A page's layers, found by name.</summary>
    Public Class LayerList
        Inherits ItemList(Of Layer)
        Default Public ReadOnly Property Item(name As String) As Layer
            Get
                Dim l = Items.Find(Function(x) x.Name = name)
                If l Is Nothing Then Throw New ArgumentException("No layer named " & name)
                Return l
            End Get
        End Property
    End Class

    ''' <summary>A document's pages, counted from 1.</summary>
    Public Class PageList
        Inherits ItemList(Of Page)
        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As Page
            Get
                Return Items(index - 1)
            End Get
        End Property
    End Class

    Public Class MasterPage
        Public SizeWidth As Double = 21
        Public SizeHeight As Double = 29.7
        Friend Document As Document
        Public Sub SetSize(width As Double, height As Double)
            SizeWidth = width : SizeHeight = height
            Document.Save()
        End Sub
    End Class

    Public Class Document
        Public ReadOnly Application As Application
        Public Unit As Integer = 4
        Public ReferencePoint As Integer = 9
        Public ReadOnly Pages As New PageList()
        Public ReadOnly MasterPage As New MasterPage()
        Public ActivePage As Page
        Public ActiveLayer As Layer
        Public ReadOnly FileName As String

        Public Sub New(app As Application, number As Integer)
            Application = app
            MasterPage.Document = Me
            Dim folder = Environment.GetEnvironmentVariable("SELTARIA_SVG_DIR")
            If String.IsNullOrEmpty(folder) Then folder = Path.GetTempPath()
            FileName = Path.Combine(folder, "SeltaRia-" & Process.GetCurrentProcess().Id & "-" & number & ".svg")
            AddPages(1)
        End Sub
        Public Sub AddPages(count As Integer)
            For i = 1 To count
                Dim p As New Page(Me)
                Pages.Add(p)
                ActivePage = p
                ' As in CorelDRAW 12, a new page has the layers of the document's first page.
                For Each name In If(Pages.Count = 1, {"Layer 1"}, Pages(1).Layers.Select(Function(l) l.Name).ToArray())
                    p.CreateLayer(name)
                Next
            Next
        End Sub
        Public Function CreateCurve() As Curve
            Return New Curve()
        End Function
        ''' <summary>Selects exactly the given shapes.</summary>
        Public Sub CreateSelection(ParamArray shapes As Object())
            For Each s In AllShapes()
                s.Selected = False
            Next
            For Each o In shapes
                If TypeOf o Is Shape Then
                    CType(o, Shape).Selected = True
                ElseIf TypeOf o Is ShapeRange Then
                    CType(o, ShapeRange).Items.ForEach(Sub(s) s.Selected = True)
                ElseIf TypeOf o Is IEnumerable(Of Shape) Then
                    For Each s In CType(o, IEnumerable(Of Shape))
                        s.Selected = True
                    Next
                End If
            Next
        End Sub
        Friend Function AllShapes() As List(Of Shape)
            Return Pages.SelectMany(Function(p) p.Layers).SelectMany(Function(l) l.Shapes).ToList()
        End Function

        ''' <summary>Writes every page, one below the other, with each layer as an SVG group (y grows upward in CorelDRAW).</summary>
        Friend Sub Save()
            Dim inv = CultureInfo.InvariantCulture
            Dim w = MasterPage.SizeWidth, h = MasterPage.SizeHeight
            Dim sb As New StringBuilder()
            sb.AppendFormat(inv, "<svg xmlns=""http://www.w3.org/2000/svg"" width=""{0}cm"" height=""{1}cm"" viewBox=""0 0 {0} {1}"">",
                            w, h * Pages.Count).AppendLine()
            For pi = 1 To Pages.Count
                Dim top = h * pi
                Dim fy = Function(y As Double) (top - y).ToString("0.####", inv)
                Dim fx = Function(x As Double) x.ToString("0.####", inv)
                sb.AppendFormat(inv, "<rect x=""0"" y=""{0}"" width=""{1}"" height=""{2}"" fill=""white"" stroke=""#ccc"" stroke-width=""0.02""/>",
                                h * (pi - 1), w, h).AppendLine()
                For Each l In Pages(pi).Layers
                    sb.AppendFormat("<g id=""{0}"" visibility=""{1}"">", Security.SecurityElement.Escape(l.Name), If(l.Visible, "visible", "hidden")).AppendLine()
                    For Each g In l.Guides
                        sb.AppendFormat("<line x1=""{0}"" y1=""{1}"" x2=""{2}"" y2=""{3}"" stroke=""#3af"" stroke-width=""0.01""/>",
                                        fx(g(0)), fy(g(1)), fx(g(2)), fy(g(3))).AppendLine()
                    Next
                    For Each s In l.Shapes
                        WriteShape(sb, s, fx, fy)
                    Next
                    sb.AppendLine("</g>")
                Next
            Next
            sb.AppendLine("</svg>")
            File.WriteAllText(FileName, sb.ToString())
        End Sub

        Private Shared Sub WriteShape(sb As StringBuilder, s As Shape, fx As Func(Of Double, String), fy As Func(Of Double, String))
            For Each c In s.Shapes
                WriteShape(sb, c, fx, fy)
            Next
            If s.Curve.SubPaths.Count = 0 Then Return
            Dim d As New StringBuilder()
            For Each sp In s.Curve.SubPaths
                d.Append("M").Append(fx(sp.StartX)).Append(",").Append(fy(sp.StartY))
                For Each g In sp.Segments
                    If g.IsCurve Then
                        d.Append(" C").Append(fx(g.X1)).Append(",").Append(fy(g.Y1)).Append(" ").Append(fx(g.X2)).Append(",").Append(fy(g.Y2)).Append(" ")
                    Else
                        d.Append(" L")
                    End If
                    d.Append(fx(g.X)).Append(",").Append(fy(g.Y))
                Next
                If sp.Closed Then d.Append(" Z")
                d.Append(" ")
            Next
            Dim fill = If(s.Fill.Kind = "none", "none", s.Fill.UniformColor.ToSvg())
            sb.AppendFormat("<path data-name=""{0}"" d=""{1}"" fill=""{2}"" stroke=""{3}"" stroke-width=""{4}""/>",
                            Security.SecurityElement.Escape(s.Name), d.ToString().Trim(), fill, s.Outline.Color.ToSvg(),
                            Math.Max(0.01, s.Outline.Width).ToString(CultureInfo.InvariantCulture)).AppendLine()
            If s.Text IsNot Nothing Then
                Dim p = s.Curve.SubPaths(0)
                sb.AppendFormat("<text x=""{0}"" y=""{1}"" font-size=""0.4"">{2}</text>", fx(p.StartX), fy(p.StartY),
                                Security.SecurityElement.Escape(s.Text)).AppendLine()
            End If
        End Sub
    End Class

    ''' <summary>The older script interface: one curve drawn point by point, and guides, in inches (CorelCentimeters' units).</summary>
    Public Class CorelScript
        Private Const Inch As Double = 2.545
        Private ReadOnly app As Application
        Private current As Shape
        Public Sub New(app As Application)
            Me.app = app
        End Sub
        Public Sub BeginDrawCurve(x As Double, y As Double)
            current = New Shape(app.ActiveLayer)
            current.Curve.CreateSubPath(x * Inch, y * Inch)
            app.ActiveLayer.Add(current)
        End Sub
        Public Sub DrawCurveLineTo(x As Double, y As Double)
            current.Curve.SubPaths(0).AppendLineSegment(x * Inch, y * Inch)
            current.Changed()
        End Sub
        Public Sub EndDrawCurve()
            current = Nothing
        End Sub
        Public Sub CreateGuidelineUsingTwoPoints(x1 As Double, y1 As Double, x2 As Double, y2 As Double, Optional locked As Boolean = False)
            app.ActiveLayer.CreateGuide(x1 * Inch, y1 * Inch, x2 * Inch, y2 * Inch)
        End Sub
    End Class
End Namespace
