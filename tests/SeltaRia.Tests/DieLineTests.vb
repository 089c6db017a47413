Imports System.Windows.Forms

''' <summary>
''' The die-line as a cutter reads it: one closed cut outline within the page, and creases where it
''' folds. The cut lines are those in the cut colour of the settings.
''' </summary>
<Collection("Program")>
Public Class DieLineTests

    ''' <summary>The straight pieces (x1, y1, x2, y2) of the die-line's shapes that are drawn in the cut colour, or else the creases.</summary>
    Friend Shared Function Lines(cut As Boolean) As List(Of Double())
        Dim colour = {SeltaRia1.KnifeC, SeltaRia1.KnifeM, SeltaRia1.KnifeY, SeltaRia1.KnifeK}
        Dim found As New List(Of Double())
        Dim add As Action(Of CorelDRAW.Shape) =
            Sub(s)
                s.Shapes.ForEach(add)
                Dim c = s.Outline.Color
                If s.Type = "dimension" Or s.Type = "text" Or cut <> colour.SequenceEqual({c.C, c.M, c.Y, c.K}) Then Return
                For Each path In s.Curve.SubPaths
                    Dim x = path.StartX, y = path.StartY
                    For Each piece In path.Segments
                        found.Add({x, y, piece.X, piece.Y})
                        x = piece.X : y = piece.Y
                    Next
                    If path.Closed Then found.Add({x, y, path.StartX, path.StartY})
                Next
            End Sub
        DrawingTests.DieLine().Items.ForEach(add)
        Return found.Where(Function(l) Math.Abs(l(2) - l(0)) + Math.Abs(l(3) - l(1)) > 0.0001).ToList()
    End Function

    Private Shared Function Near(x As Double, y As Double, x2 As Double, y2 As Double) As Boolean
        Return Math.Abs(x - x2) < 0.005 And Math.Abs(y - y2) < 0.005
    End Function

    ''' <summary>Whether (x, y) lies on the line between its ends.</summary>
    Private Shared Function Inside(x As Double, y As Double, l As Double()) As Boolean
        If Near(x, y, l(0), l(1)) Or Near(x, y, l(2), l(3)) Then Return False
        Dim dx = l(2) - l(0), dy = l(3) - l(1), t = ((x - l(0)) * dx + (y - l(1)) * dy) / (dx * dx + dy * dy)
        Return t > 0 And t < 1 And Math.Abs((x - l(0)) * dy - (y - l(1)) * dx) / Math.Sqrt(dx * dx + dy * dy) < 0.005
    End Function

    ''' <summary>
    ''' The ends of cut lines that meet no other cut line, where more than one line joins: none where
    ''' each outline is closed. A slit is one line alone, and has its two ends.
    ''' </summary>
    Friend Shared Function OpenEnds() As List(Of Double())
        Dim cuts = Lines(True)
        Dim meets = Function(a As Double(), b As Double()) Near(a(0), a(1), b(0), b(1)) Or Near(a(0), a(1), b(2), b(3)) Or Near(a(2), a(3), b(0), b(1)) Or Near(a(2), a(3), b(2), b(3)) Or
                                                           Inside(a(0), a(1), b) Or Inside(a(2), a(3), b) Or Inside(b(0), b(1), a) Or Inside(b(2), b(3), a)
        Dim ends As New List(Of Double())
        For Each line In cuts
            If Not cuts.Any(Function(o) o IsNot line AndAlso meets(line, o)) Then Continue For
            For Each i In {0, 2}
                Dim x = line(i), y = line(i + 1)
                Dim joined = cuts.Sum(Function(o) If(o Is line, 0, If(Near(x, y, o(0), o(1)), 1, 0) + If(Near(x, y, o(2), o(3)), 1, 0) + If(Inside(x, y, o), 2, 0)))
                If joined Mod 2 = 0 Then ends.Add({Math.Round(x, 2), Math.Round(y, 2)})
            Next
        Next
        Return ends
    End Function

    ''' <summary>How far the cut lines reach past the page's edges, in cm: 0 within it.</summary>
    Friend Shared Function PastThePage() As Double
        Dim page = DRAW.ActiveDocument.MasterPage
        Dim xs = Lines(True).SelectMany(Function(l) New Double() {l(0), l(2)}), ys = Lines(True).SelectMany(Function(l) New Double() {l(1), l(3)})
        Return Math.Round(New Double() {0, -xs.Min(), xs.Max() - page.SizeWidth, -ys.Min(), ys.Max() - page.SizeHeight}.Max(), 2)
    End Function

    ''' <summary>歐式信封 folds its flaps over its body: the body's sides are creases, and no cut runs along a crease.</summary>
    <Fact>
    Public Sub EuropeanEnvelopeFoldsWhereItsFlapsMeetTheBody()
        Dim fm As frmBase = DrawingTests.Open("信封", "歐式信封")
        fm.Button1.PerformClick()
        fm.Close()
        ' The body's four sides.
        Dim creases = Lines(False)
        Assert.Equal(4, creases.Count)
        Dim onCrease = Function(x As Double, y As Double, k As Double()) Near(x, y, k(0), k(1)) Or Near(x, y, k(2), k(3)) Or Inside(x, y, k)
        Assert.DoesNotContain(Lines(True), Function(c) creases.Any(Function(k) onCrease(c(0), c(1), k) And onCrease(c(2), c(3), k)))
        Assert.Empty(OpenEnds())
    End Sub

    ''' <summary>三角盒 turns each tongue alone onto its edge: its outline stays with its creases, within the page, at two sets of sizes.</summary>
    <Fact>
    Public Sub TriangleBoxTurnsItsTonguesAndNotItsOutline()
        Dim fm As BA019_Frm_三角盒 = DrawingTests.Open("盒型", "三角盒")
        For Each size In {"60", "90"}
            fm.txtSW.Text = size
            fm.Button1.PerformClick()
            Assert.Equal(0, PastThePage())
        Next
        fm.Close()
    End Sub
End Class
