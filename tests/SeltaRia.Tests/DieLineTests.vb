Imports System.Windows.Forms

''' <summary>
''' The die-line as a cutter reads it: one closed cut outline within the page, and creases where it
''' folds. The cut lines are those in the cut colour of the settings.
''' </summary>
<Collection("Program")>
Public Class DieLineTests

    ''' <summary>The straight pieces (x1, y1, x2, y2) of the die-line's shapes, or of the layer named, that are drawn in the cut colour, or else the creases.</summary>
    Friend Shared Function Lines(cut As Boolean, Optional layer As String = Nothing) As List(Of Double())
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
        Dim drawn = If(layer Is Nothing, DrawingTests.DieLine(), New CorelDRAW.ShapeRange(DRAW.ActivePage.Layers(layer).Shapes))
        drawn.Items.ForEach(add)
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
    ''' The ends of cut lines that touch neither another cut line nor a crease: none where each outline is
    ''' closed. Slots, cut lines that hang together no more than 0.3 across, keep their ends.
    ''' </summary>
    Friend Shared Function OpenEnds() As List(Of Double())
        Dim cuts = Lines(True), creases = Lines(False)
        Dim touches = Function(x As Double, y As Double, l As Double()) Near(x, y, l(0), l(1)) Or Near(x, y, l(2), l(3)) Or Inside(x, y, l)
        Dim piece = Enumerable.Range(0, cuts.Count).ToArray()
        Dim root As Func(Of Integer, Integer) = Function(i) If(piece(i) = i, i, root(piece(i)))
        For i = 0 To cuts.Count - 1
            For j = i + 1 To cuts.Count - 1
                Dim a = cuts(i), b = cuts(j)
                If touches(a(0), a(1), b) Or touches(a(2), a(3), b) Or touches(b(0), b(1), a) Or touches(b(2), b(3), a) Then piece(root(i)) = root(j)
            Next
        Next
        Dim ends As New List(Of Double())
        For i = 0 To cuts.Count - 1
            Dim line = cuts(i), together = Enumerable.Range(0, cuts.Count).Where(Function(j) root(j) = root(i)).Select(Function(j) cuts(j)).ToList()
            Dim xs = together.SelectMany(Function(l) New Double() {l(0), l(2)}), ys = together.SelectMany(Function(l) New Double() {l(1), l(3)})
            If Math.Min(xs.Max() - xs.Min(), ys.Max() - ys.Min()) <= 0.3 Then Continue For
            For Each k In {0, 2}
                Dim x = line(k), y = line(k + 1)
                If Not cuts.Any(Function(o) o IsNot line AndAlso touches(x, y, o)) And Not creases.Any(Function(c) touches(x, y, c)) Then ends.Add({Math.Round(x, 2), Math.Round(y, 2)})
            Next
        Next
        Return ends
    End Function

    ''' <summary>How far the cut and crease lines reach past the page's edges, in cm: 0 within it.</summary>
    Friend Shared Function PastThePage() As Double
        Dim page = DRAW.ActiveDocument.MasterPage, drawn = Lines(True).Concat(Lines(False))
        Dim xs = drawn.SelectMany(Function(l) New Double() {l(0), l(2)}), ys = drawn.SelectMany(Function(l) New Double() {l(1), l(3)})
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

    ''' <summary>Whether the lines cover the line (x1, y1, x2, y2): its ends and the points between.</summary>
    Friend Shared Function Covered(lines As List(Of Double()), line As Double()) As Boolean
        Return Enumerable.Range(0, 9).All(Function(i) lines.Any(Function(l) Near(line(0) + (line(2) - line(0)) * i / 8, line(1) + (line(3) - line(1)) * i / 8, l(0), l(1)) Or
                                                                     Near(line(0) + (line(2) - line(0)) * i / 8, line(1) + (line(3) - line(1)) * i / 8, l(2), l(3)) Or
                                                                     Inside(line(0) + (line(2) - line(0)) * i / 8, line(1) + (line(3) - line(1)) * i / 8, l)))
    End Function

    ''' <summary>
    ''' Parts where the points of each form put them, at its default sizes (cut and crease lines as
    ''' x1,y1,x2,y2;…): 開窗蓋盒's slot runs across its tongue's height, 開窗蓋盒上蓋對摺's tongue stands on
    ''' the lid side of its fold, 上掀式黏貼盒's slots lie in their lids' edges between creases,
    ''' 吊掛盒橫式開口's lids fold on their hinges beside dust flaps and its hang hole goes through both
    ''' halves of the hanger, 斜蓋盒's lid folds on the back, 斜蓋盒糊底型 has the glued bottom of the other
    ''' 糊底 boxes, the glue flaps of 三角盒金字塔型 and of 三角盒開放式's bottom fold on their hinges,
    ''' 手提袋's glue flap folds along the bag's whole height, 封面's wrap folds over the boards and
    ''' its corners are cut off across theirs, 西式信封's left fold curve is cut with its outline,
    ''' 立體摺邊盒's right notch is as deep as its left, 三角盒's side flap meets its triangle's edge, and
    ''' 摺頁型錄's sheet has its side edges.
    ''' </summary>
    <Theory>
    <InlineData("盒型", "開窗蓋盒", "2,10,2,13;26.7,9.9,26.7,13.1", "")>
    <InlineData("盒型", "開窗蓋盒上蓋對摺", "7.95,10,7.95,13;32.7,9.9,32.7,13.1", "8.9,6.5,8.9,16.5")>
    <InlineData("盒型", "上掀式黏貼盒", "15,3,17,3;15,19,17,19", "13,3,15,3;17,3,19,3;13,19,15,19;17,19,19,19")>
    <InlineData("盒型", "吊掛盒橫式開口", "18.833,20.3,22.167,20.3;18.833,23.3,22.167,23.3", "12.5,18.5,15.5,18.5;25.5,12.5,28.5,12.5;2.6,18.5,12.5,18.5;15.6,12.5,25.5,12.5;2.5,12.5,12.4,12.5")>
    <InlineData("盒型", "斜蓋盒插底型", "", "12.5,17,18.5,17")>
    <InlineData("盒型", "斜蓋盒糊底型", "", "6.5,5,8.5,7;16.5,5,18.5,7")>
    <InlineData("盒型", "三角盒金字塔型", "", "14.573,2,18.573,12.263")>
    <InlineData("盒型", "三角盒開放式", "", "14.7,7.896,11.7,2.7;11.7,2.7,8.7,7.896")>
    <InlineData("手提袋", "手提袋", "", "3,1,3,41.8")>
    <InlineData("信封", "西式信封", "2.2,12.1,2.2,15.57", "")>
    <InlineData("盒型", "立體摺邊盒", "31.1,52.575,30.9,52.575", "")>
    <InlineData("盒型", "三角盒", "17.962,18.628,19.576,17.696;19.576,17.696,20.5,16.096", "")>
    <InlineData("型錄", "摺頁型錄", "", "0,0,0,29.7;63,0,63,29.7")>
    <InlineData("書本", "封面", "1,22.42,3.58,25;32.52,1,35.1,3.58", "2.5,2.5,2.5,23.5;33.6,2.5,33.6,23.5;2.5,2.5,33.6,2.5;2.5,23.5,33.6,23.5")>
    Public Sub PartsStandWhereTheirPointsPutThem(tab As String, entry As String, cuts As String, creases As String)
        Dim fm As frmBase = DrawingTests.Open(tab, entry)
        fm.Button1.PerformClick()
        fm.Close()
        For Each kind In {New Object() {cuts, True}, New Object() {creases, False}}
            AssertCovered(Lines(kind(1)), kind(0))
        Next
    End Sub

    ''' <summary>That the lines cover each line of the text, written x1,y1,x2,y2;….</summary>
    Friend Shared Sub AssertCovered(drawn As List(Of Double()), text As String)
        For Each line In text.Split({";"c}, StringSplitOptions.RemoveEmptyEntries)
            Assert.True(Covered(drawn, line.Split(","c).Select(Function(v) Val(v)).ToArray()), line)
        Next
    End Sub

    ''' <summary>An option turned from its default keeps the outline closed and on the page: 吊掛盒's glue flap on the left, 光碟上下標's base alone.</summary>
    <Theory>
    <InlineData("盒型", "吊掛盒插底型", "PastLeft_Check")>
    <InlineData("其他", "光碟上下標", "CheckBox7")>
    Public Sub OptionsKeepTheDieLineOnThePage(tab As String, entry As String, optionName As String)
        Dim fm As frmBase = DrawingTests.Open(tab, entry)
        Dim chosen As Object = fm.Controls.Find(optionName, True).Single()
        chosen.Checked = Not chosen.Checked
        fm.Button1.PerformClick()
        fm.Close()
        Assert.Empty(OpenEnds())
        Assert.Equal(0, PastThePage())
    End Sub

    ''' <summary>卷宗夾標準型 draws the folder of 卷宗夾摺邊型 without its folded edges.</summary>
    <Fact>
    Public Sub StandardFolderIsTheFoldedOneWithoutItsFoldedEdges()
        Dim folded As HA002_Frm_卷宗夾摺邊型 = DrawingTests.Open("卷宗夾", "卷宗夾摺邊型")
        folded.CheckBox8.Checked = False
        folded.Button1.PerformClick()
        folded.Close()
        Dim without = DrawingTests.Points(DrawingTests.DieLine())
        Dim standard As frmBase = DrawingTests.Open("卷宗夾", "卷宗夾標準型")
        standard.Button1.PerformClick()
        standard.Close()
        Assert.Equal(without, DrawingTests.Points(DrawingTests.DieLine()))
    End Sub

    ''' <summary>The flat forms, which draw no board, do not offer its depth.</summary>
    <Theory>
    <InlineData("手提袋", "手提袋")>
    <InlineData("卷宗夾", "卷宗夾標準型")>
    <InlineData("書本", "封面")>
    <InlineData("書本", "書衣")>
    <InlineData("信封", "中式信封")>
    Public Sub FlatFormsOfferNoBoardDepth(tab As String, entry As String)
        Dim fm As frmBase = DrawingTests.Open(tab, entry)
        Dim shown = fm.GroupBoxPaperDep.Visible
        fm.Close()
        Assert.False(shown)
    End Sub
End Class
