Imports System.Windows.Forms

''' <summary>
''' The options of the drawing forms: bleed, cut marks, dimensions and guide lines, the board
''' thickness, and the editions that leave some of them out.
''' </summary>
<Collection("Program")>
Public Class OptionTests

    ''' <summary>The drawing's parts on every page: bleed (製稿圖層), dimensions (尺寸標示), guides, and the other shapes.</summary>
    Private Shared Function Parts() As Integer()
        Dim layers = CType(DRAW.ActiveDocument.Pages, IEnumerable(Of CorelDRAW.Page)).SelectMany(Function(p) CType(p.Layers, IEnumerable(Of CorelDRAW.Layer))).ToList()
        Dim shapes = Function(named As Func(Of String, Boolean)) layers.Where(Function(l) named(l.Name)).Sum(Function(l) l.Shapes.Count)
        Return {shapes(Function(n) n = "製稿圖層"), shapes(Function(n) n = "尺寸標示"), layers.Sum(Function(l) l.Guides.Count), shapes(Function(n) n <> "製稿圖層" And n <> "尺寸標示")}
    End Function

    ''' <summary>Each option that a form offers (B bleed, D dimensions, G guide lines, C cut marks), checked alone, adds to its own part of the drawing and to no other.</summary>
    <Theory>
    <InlineData("盒型", "袖套", "BDGC")>
    <InlineData("盒型", "雙蓋盒1", "BDGC")>
    <InlineData("盒型", "上蓋插底盒", "BDGC")>
    <InlineData("盒型", "斜蓋盒插底型", "BDGC")>
    <InlineData("盒型", "上掀式展示盒標準型", "BDGC")>
    <InlineData("盒型", "上掀盒母子扣標準型", "BDGC")>
    <InlineData("盒型", "上掀式襯底盒標準型", "BDGC")>
    <InlineData("盒型", "手提盒塑膠提把插底型", "BDGC")>
    <InlineData("盒型", "手提盒一體成型插底型", "BDGC")>
    <InlineData("盒型", "手提盒一體成型II插底型", "BDGC")>
    <InlineData("盒型", "吊掛盒插底型", "BDGC")>
    <InlineData("盒型", "吊掛斜邊盒插底型", "BGC")>
    <InlineData("盒型", "上掀式黏貼盒", "BDGC")>
    <InlineData("盒型", "天地蓋盒標準型", "BDGC")>
    <InlineData("盒型", "天地蓋盒摺邊型", "BDGC")>
    <InlineData("盒型", "開窗蓋盒", "BDGC")>
    <InlineData("盒型", "開窗蓋盒上蓋對摺", "BDGC")>
    <InlineData("盒型", "立體摺邊盒", "BDGC")>
    <InlineData("盒型", "裝瓶盒", "BDGC")>
    <InlineData("盒型", "三角盒", "BGC")>
    <InlineData("盒型", "心形鎖盒插底型", "BGC")>
    <InlineData("盒型", "六面盒", "BGC")>
    <InlineData("盒型", "方形中摺盒", "BGC")>
    <InlineData("盒型", "外箱A1型", "DGC")>
    <InlineData("盒型", "外箱A1型斜邊", "DGC")>
    <InlineData("盒型", "展示盒插底型", "BDGC")>
    <InlineData("盒型", "開放盒型1", "BDGC")>
    <InlineData("盒型", "畚箕盒I", "BDGC")>
    <InlineData("盒型", "畚箕盒II", "BDGC")>
    <InlineData("盒型", "吊掛盒橫式開口", "BDGC")>
    <InlineData("盒型", "三角盒金字塔型", "BDGC")>
    <InlineData("盒型", "屋頂盒", "BDGC")>
    <InlineData("盒型", "三角盒開放式", "BDGC")>
    <InlineData("盒型", "多邊酒盒", "BDGC")>
    <InlineData("盒型", "立方盒", "BDGC")>
    <InlineData("盒型", "錐形盒", "BDGC")>
    <InlineData("緩衝包材", "左右支架型一", "DG")>
    <InlineData("緩衝包材", "盒內襯底", "DG")>
    <InlineData("手提袋", "手提袋", "BDGC")>
    <InlineData("卷宗夾", "卷宗夾標準型", "BDGC")>
    <InlineData("卷宗夾", "卷宗夾摺邊型", "BDGC")>
    <InlineData("書本", "封面", "BDGC")>
    <InlineData("書本", "書衣", "BDGC")>
    <InlineData("信封", "西式信封", "BDGC")>
    <InlineData("信封", "歐式信封", "BDGC")>
    <InlineData("信封", "中式信封", "BDGC")>
    <InlineData("型錄", "摺頁型錄", "BDGC")>
    <InlineData("其他", "光碟圓標", "G")>
    <InlineData("其他", "光碟上下標", "BDG")>
    Public Sub EachOptionAddsItsOwnPartAlone(tab As String, entry As String, offered As String)
        Dim fm As frmBase = DrawingTests.Open(tab, entry)
        ' The boxes that the window shows, found by name.
        Dim options = {"Chk_Buld_A", "Chk_Dimension_A", "Chk_GuideLine_A", "Chk_CutLine_A"}.Select(Function(name) CType(fm.Controls.Find(name, True).Single(), CheckBox)).ToArray()
        Dim drawn As New List(Of Integer())
        For Each chosen In {Nothing}.Concat(options)
            For Each box In options : box.Checked = box Is chosen : Next
            fm.Button1.PerformClick()
            drawn.Add(Parts())
        Next
        fm.Close()
        For Each letter In offered
            Dim own = "BDGC".IndexOf(letter)
            Dim grown = Enumerable.Range(0, 4).Where(Function(part) drawn(own + 1)(part) <> drawn(0)(part))
            Assert.Equal({own}, grown)
            Assert.True(drawn(own + 1)(own) > drawn(0)(own))
        Next
    End Sub

    ''' <summary>A board of the depth entered, in place of the thinnest, changes the die-line of each form that allows for the board.</summary>
    <Theory>
    <InlineData("盒型", "雙蓋盒1")>
    <InlineData("盒型", "上蓋插底盒")>
    <InlineData("盒型", "上掀式展示盒標準型")>
    <InlineData("盒型", "上掀式襯底盒標準型")>
    <InlineData("盒型", "上掀盒母子扣標準型")>
    <InlineData("盒型", "手提盒一體成型II插底型")>
    <InlineData("盒型", "手提盒一體成型插底型")>
    <InlineData("盒型", "手提盒塑膠提把插底型")>
    <InlineData("盒型", "裝瓶盒")>
    <InlineData("盒型", "立體摺邊盒")>
    <InlineData("盒型", "開窗蓋盒")>
    <InlineData("盒型", "開窗蓋盒上蓋對摺")>
    <InlineData("盒型", "吊掛盒插底型")>
    <InlineData("盒型", "天地蓋盒標準型")>
    <InlineData("盒型", "外箱A1型")>
    <InlineData("盒型", "外箱A1型斜邊")>
    <InlineData("盒型", "展示盒插底型")>
    <InlineData("盒型", "開放盒型1")>
    <InlineData("盒型", "畚箕盒I")>
    <InlineData("盒型", "畚箕盒II")>
    <InlineData("盒型", "多邊酒盒")>
    <InlineData("盒型", "斜蓋盒插底型")>
    <InlineData("盒型", "吊掛盒橫式開口")>
    <InlineData("盒型", "三角盒金字塔型")>
    <InlineData("盒型", "屋頂盒")>
    <InlineData("盒型", "三角盒開放式")>
    <InlineData("緩衝包材", "左右支架型一")>
    <InlineData("緩衝包材", "左右支架型二")>
    <InlineData("緩衝包材", "左右支架型三")>
    Public Sub TheBoardDepthEnteredChangesTheDieLine(tab As String, entry As String)
        Dim fm As frmBase = DrawingTests.Open(tab, entry)
        fm.RadioButtonA1A.Checked = True
        Assert.False(fm.Tex_PaperDepthA.Enabled)
        fm.Button1.PerformClick()
        Dim thin = DrawingTests.DieLine()
        fm.RadioButtonA4A.Checked = True
        Assert.True(fm.Tex_PaperDepthA.Enabled)
        fm.Tex_PaperDepthA.Text = "3"
        fm.Button1.PerformClick()
        Dim thick = DrawingTests.DieLine()
        fm.Close()
        Assert.NotEqual(DrawingTests.Points(thin), DrawingTests.Points(thick))
    End Sub

    ''' <summary>The bleed lies 0.5 outside the die-line's own cut outline, wherever the form places it on the page.</summary>
    <Theory>
    <InlineData("盒型", "斜蓋盒糊底型")>
    <InlineData("盒型", "三角盒金字塔型")>
    <InlineData("盒型", "屋頂盒")>
    Public Sub TheBleedFramesTheDieLine(tab As String, entry As String)
        Dim fm As frmBase = DrawingTests.Open(tab, entry)
        fm.Chk_Buld_A.Checked = True
        fm.Button1.PerformClick()
        fm.Close()
        Dim cut = DieLineTests.Lines(True), bleed As New CorelDRAW.ShapeRange(DRAW.ActivePage.Layers("製稿圖層").Shapes)
        Dim xs = cut.SelectMany(Function(l) New Double() {l(0), l(2)}), ys = cut.SelectMany(Function(l) New Double() {l(1), l(3)})
        Dim frame = {xs.Min() - 0.5, ys.Max() + 0.5, xs.Max() - xs.Min() + 1, ys.Max() - ys.Min() + 1}
        Assert.Equal(frame.Select(Function(v) Math.Round(v, 2)), {bleed.LeftX, bleed.TopY, bleed.SizeWidth, bleed.SizeHeight}.Select(Function(v) Math.Round(v, 2)))
    End Sub

    ''' <summary>The cut marks stand at the points they mark: 三角盒's above its left flap's tip, 包摺型錄's right ones beside its sheet's edge, which its narrowed panels bring in, and its fold marks outside the sheet.</summary>
    <Theory>
    <InlineData("盒型", "三角盒", "", "6.538,20.494,6.538,20.994")>
    <InlineData("型錄", "摺頁型錄", "RadioButton6", "63.3,29.7,63.8,29.7;63.3,-0.3,63.8,-0.3;62.8,30.2,62.8,30.7;62.8,-0.8,62.8,-1.3")>
    Public Sub CutMarksStandAtThePointsTheyMark(tab As String, entry As String, layout As String, marks As String)
        Dim fm As frmBase = DrawingTests.Open(tab, entry)
        fm.Chk_CutLine_A.Checked = True
        If layout <> "" Then CType(fm.Controls.Find(layout, True).Single(), RadioButton).Checked = True
        fm.Button1.PerformClick()
        fm.Close()
        DieLineTests.AssertCovered(DieLineTests.Lines(True, "裁切線").Concat(DieLineTests.Lines(False, "裁切線")).ToList(), marks)
    End Sub

    ''' <summary>A lower edition hides the options it lacks and draws none of them: 3 has no bleed and dimensions, 2 no cut marks either; the added forms hide the same through 版本限制.</summary>
    <Fact>
    Public Sub LowerEditionsLeaveOutTheOptionsTheyLack()
        For Each edition In {3, 2}
            Dim added As frmBase = DrawingTests.Open("盒型", "袖套", edition)
            Dim shown = {added.Chk_Buld_A.Visible, added.Chk_Dimension_A.Visible, added.Chk_CutLine_A.Visible, added.Chk_GuideLine_A.Visible}
            added.Close()
            Assert.Equal({False, False, edition = 3, True}, shown)
            Dim fm As BA001_Frm_雙蓋盒 = DrawingTests.Open("盒型", "雙蓋盒1", edition)
            Assert.False(fm.Chk_Buld_A.Visible Or fm.Chk_Dimension_A.Visible)
            Assert.Equal(edition = 3, fm.Chk_CutLine_A.Visible)
            fm.Button1.PerformClick()
            fm.Close()
            Dim drawn = Parts()
            Assert.Equal({0, 0}, drawn.Take(2))
            Assert.True(drawn(2) > 0)
            Assert.Equal(If(edition = 3, 3, 2), drawn(3))
        Next
    End Sub

    ''' <summary>With no edition left (a trial run out), a drawing form tells so as it opens and ends the program.</summary>
    <Fact>
    Public Sub NoEditionEndsTheProgramAsAFormOpens()
        Assert.Equal("", RunAlone("盒型", "雙蓋盒1", "0"))
    End Sub
End Class
