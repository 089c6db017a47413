Imports System.Windows.Forms

''' <summary>
''' Each drawing job as the program runs it: StarUp_frm's tab and entry, 執行, the sizes in the
''' form's boxes, Button1, and what the CorelDRAW stand-in then holds.
''' </summary>
<Collection("Program")>
Public Class DrawingTests

    ''' <summary>The start window with the tab and entry chosen, behind the checks that its start ran.</summary>
    Friend Shared Function Start(tab As String, entry As String) As StarUp_frm
        Dim window = Global.SeltaRia.My.MyProject.Forms.StarUp_frm
        window.Show()
        ' Behind the checks that the start ran: the test grants the edition and the agreement.
        SeltaRia1.SoftFunction = 4
        SeltaRia1.AgreeFlag = True
        window.TabControl1.SelectedTab = window.TabControl1.TabPages.Cast(Of TabPage)().First(Function(p) p.Text = tab)
        Dim list = window.TabControl1.SelectedTab.Controls.OfType(Of ListBox)().First()
        list.Text = entry
        Return window
    End Function

    Friend Shared Function Open(tab As String, entry As String, Optional edition As Short = 4) As Form
        Dim window = Start(tab, entry)
        SeltaRia1.SoftFunction = edition
        window.執行()
        Return Application.OpenForms.Cast(Of Form)().Last(Function(f) f IsNot window)
    End Function

    ''' <summary>
    ''' Runs act; the first modal window that it opens (a dialog, a message) is handed to answer.
    ''' Returns that window's message, or its title, or Nothing when none opened.
    ''' </summary>
    Friend Shared Function Answering(act As Action, answer As Action(Of Form)) As String
        Dim said As String = Nothing
        Dim ticks As New Timer With {.Interval = 50}
        AddHandler ticks.Tick, Sub()
                                   Dim modal = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                                   If modal Is Nothing Then Return
                                   ticks.Stop()
                                   ' Mono's message box keeps its text in this field.
                                   Dim text = modal.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                   said = If(text Is Nothing, modal.Text, text.GetValue(modal))
                                   answer(modal)
                               End Sub
        ticks.Start()
        act()
        ticks.Dispose()
        Return said
    End Function

    <Fact>
    Public Sub SquareMidFoldBoxDrawsItsPageAndOutline()
        Dim fm As BA022_Frm_方形中摺盒 = Open("盒型", "方形中摺盒")
        fm.txtSW.Text = "60" : fm.txtSH.Text = "30" : fm.TextBox6.Text = "30" : fm.TextBox5.Text = "15"
        fm.Button1.PerformClick()
        Dim doc = DRAW.ActiveDocument
        ' (SW + SH) * 2 + TunkoH + 2 on both sides: (6 + 3) * 2 + 1.5 + 2.
        Assert.Equal(21.5, doc.MasterPage.SizeWidth, 3)
        Assert.Equal(21.5, doc.MasterPage.SizeHeight, 3)
        Dim cut = doc.ActivePage.Layers("尺寸台紙").Shapes
        Dim outline = CType(cut, IEnumerable(Of Object)).Cast(Of Object)().OrderByDescending(Function(s) s.SizeWidth).First()
        ' The body spans two widths and two heights from x = 1; the tabs reach past it.
        Assert.True(outline.SizeWidth >= 18 - 0.001)
        Assert.Equal(1.0, CDbl(outline.LeftX), 3)
        fm.Close()
    End Sub

    ''' <summary>The die-line: the cut and crease lines on their layer 尺寸台紙, else on the drafting layer, else on any.</summary>
    Friend Shared Function DieLine() As CorelDRAW.ShapeRange
        Dim layers = CType(DRAW.ActivePage.Layers, IEnumerable(Of CorelDRAW.Layer))
        For Each chosen In {layers.Where(Function(l) l.Name = "尺寸台紙"), layers.Where(Function(l) l.Name = "製稿圖層"), layers}
            Dim shapes As New CorelDRAW.ShapeRange(chosen.SelectMany(Function(l) l.Shapes).ToList())
            If shapes.SizeWidth > 0 Then Return shapes
        Next
        Return Nothing
    End Function

    ''' <summary>The points of every shape of the range, rounded, as one text.</summary>
    Friend Shared Function Points(range As CorelDRAW.ShapeRange) As String
        Return String.Join(";", range.Items.SelectMany(Function(s) s.Points()).Select(Function(p) Math.Round(p(0), 3) & "," & Math.Round(p(1), 3)))
    End Function

    Private Shared Function DrawDieLine(fm As frmBase) As CorelDRAW.ShapeRange
        fm.Button1.PerformClick()
        Return DieLine()
    End Function

    ''' <summary>Each entry draws its die-line, its cut outline closed and its defaults within the page, and one size entered 10 mm larger grows it by as many panels as carry that size.</summary>
    <Theory>
    <InlineData("盒型", "袖套", "txtSL", 2, 0)>
    <InlineData("盒型", "雙蓋盒1", "Txt_HdSize", 0, 1)>
    <InlineData("盒型", "雙蓋盒2", "Txt_HdSize", 0, 1)>
    <InlineData("盒型", "上蓋插底盒", "TextBox2", 2, 1.68)>
    <InlineData("盒型", "上蓋勾插底盒", "TextBox2", 2, 1.68)>
    <InlineData("盒型", "上蓋糊底盒", "TextBox2", 2, 1.68)>
    <InlineData("盒型", "斜蓋盒插底型", "txtSL", 2, 0)>
    <InlineData("盒型", "斜蓋盒勾插底型", "txtSL", 2, 0.065)>
    <InlineData("盒型", "斜蓋盒糊底型", "txtSL", 2, 0)>
    <InlineData("盒型", "上掀式展示盒標準型", "txtSL", 1, 0)>
    <InlineData("盒型", "上掀式展示盒內插型", "txtSL", 1, 0)>
    <InlineData("盒型", "上掀式展示盒平面型", "txtSL", 1, 0)>
    <InlineData("盒型", "上掀盒母子扣平面型", "txtSL", 1, 0)>
    <InlineData("盒型", "上掀盒母子扣標準型", "txtSL", 1, 0)>
    <InlineData("盒型", "上掀式襯底盒標準型", "TextBox1", 1, 0)>
    <InlineData("盒型", "上掀式襯底盒內插型", "TextBox1", 1, 0)>
    <InlineData("盒型", "上掀式襯底盒平面型", "TextBox1", 1, 0)>
    <InlineData("盒型", "手提盒塑膠提把插底型", "TextBox3", 0, 1)>
    <InlineData("盒型", "手提盒塑膠提把勾插底型", "TextBox3", 0, 1)>
    <InlineData("盒型", "手提盒塑膠提把糊底型", "TextBox3", 0, 1)>
    <InlineData("盒型", "手提盒一體成型插底型", "TextBox1", 2, 0)>
    <InlineData("盒型", "手提盒一體成型勾插底型", "TextBox1", 2, 0)>
    <InlineData("盒型", "手提盒一體成型糊底型", "TextBox1", 2, 0)>
    <InlineData("盒型", "手提盒一體成型II插底型", "TextBox1", 2, 0)>
    <InlineData("盒型", "手提盒一體成型II勾插底型", "TextBox1", 2, 0)>
    <InlineData("盒型", "手提盒一體成型II糊底型", "TextBox1", 2, 0)>
    <InlineData("盒型", "吊掛盒插底型", "TextBox1", 0, 1)>
    <InlineData("盒型", "吊掛盒勾插底型", "TextBox1", 0, 1)>
    <InlineData("盒型", "吊掛盒糊底型", "TextBox1", 0, 1)>
    <InlineData("盒型", "吊掛盒雙蓋型", "TextBox1", 0, 1)>
    <InlineData("盒型", "吊掛斜邊盒插底型", "txtSL", 0, 1)>
    <InlineData("盒型", "吊掛斜邊盒勾插底型", "txtSL", 0, 1)>
    <InlineData("盒型", "吊掛斜邊盒糊底型", "txtSL", 0, 1)>
    <InlineData("盒型", "吊掛斜邊盒蓋底型", "txtSL", 0, 1)>
    <InlineData("盒型", "上掀式黏貼盒", "TextBox1", 0, 1)>
    <InlineData("盒型", "天地蓋盒標準型", "TextBox1", 0, 1)>
    <InlineData("盒型", "天地蓋盒摺邊型", "TextBox1", 0, 1)>
    <InlineData("盒型", "開窗蓋盒", "TextBoxL", 0, 1)>
    <InlineData("盒型", "開窗蓋盒上蓋對摺", "TextBoxL", 0, 1)>
    <InlineData("盒型", "立體摺邊盒", "TextBox1", 2, 0)>
    <InlineData("盒型", "裝瓶盒", "TextBox1", 0, 1)>
    <InlineData("盒型", "三角盒", "txtSW", 3, 1.299)>
    <InlineData("盒型", "心形鎖盒插底型", "txtSL", 0, 1)>
    <InlineData("盒型", "心形鎖盒勾插底型", "txtSL", 0, 1)>
    <InlineData("盒型", "心形鎖盒蓋底型", "txtSL", 0, 1)>
    <InlineData("盒型", "心形鎖盒糊底型", "txtSL", 0, 1)>
    <InlineData("盒型", "六面盒", "txtSL", 1, 0)>
    <InlineData("盒型", "方形中摺盒", "txtSW", 2, 2)>
    <InlineData("盒型", "外箱A1型", "txtSL", 2, 0)>
    <InlineData("盒型", "外箱A5型", "txtSL", 2, 1)>
    <InlineData("盒型", "外箱上A1下A5型", "txtSL", 2, 0.5)>
    <InlineData("盒型", "外箱A1型斜邊", "txtSL", 2, 0)>
    <InlineData("盒型", "外箱A1型斜邊手指孔", "txtSL", 2, 0)>
    <InlineData("盒型", "展示盒插底型", "TextBox2", 2, 1.68)>
    <InlineData("盒型", "展示盒勾插底型", "TextBox2", 2, 1.68)>
    <InlineData("盒型", "展示盒糊底型", "TextBox2", 2, 1.68)>
    <InlineData("盒型", "開放盒型1", "txtSW", 1, 0)>
    <InlineData("盒型", "畚箕盒I", "txtSW", 1, 0)>
    <InlineData("盒型", "畚箕盒II", "txtSW", 1, 0)>
    <InlineData("盒型", "吊掛盒橫式開口", "txtSL", 2, 2)>
    <InlineData("盒型", "三角盒金字塔型", "txtSW", 0.619, 0.536)>
    <InlineData("盒型", "屋頂盒", "txtSL", 2, 0)>
    <InlineData("盒型", "三角盒開放式", "txtSW", 3, 0.866)>
    <InlineData("盒型", "多邊酒盒", "txtSW", 6, 2)>
    <InlineData("盒型", "立方盒", "txtSW", 3, 5.5)>
    <InlineData("盒型", "錐形盒", "txtSW", 1.035, 2)>
    <InlineData("緩衝包材", "左右支架型一", "TextBox1", 1, 0)>
    <InlineData("緩衝包材", "左右支架型三", "TextBox5", 0, 2)>
    <InlineData("緩衝包材", "左右支架型二", "TextBox5", 1.6, 0)>
    <InlineData("緩衝包材", "盒內襯底", "TextBox2", 0, 1)>
    <InlineData("手提袋", "手提袋", "txtSL", 2, 0)>
    <InlineData("卷宗夾", "卷宗夾標準型", "TextBox1", 2, 0)>
    <InlineData("卷宗夾", "卷宗夾摺邊型", "TextBox1", 2, 0)>
    <InlineData("書本", "封面", "txtSW", 2, 0)>
    <InlineData("書本", "書衣", "txtSW", 2, 0)>
    <InlineData("信封", "西式信封", "TextBoxA", 1, 0)>
    <InlineData("信封", "歐式信封", "TextBoxA", 1, 0)>
    <InlineData("信封", "中式信封", "txtSW", 2, 0.333)>
    <InlineData("型錄", "摺頁型錄", "TextBox1", 3, 0)>
    <InlineData("其他", "光碟圓標", "TextBox1", 0.5, 0.5)>
    Public Sub EachJobDrawsItsDieLineToTheSizeEntered(tab As String, entry As String, box As String, growsX As Double, growsY As Double)
        Dim fm As frmBase = Open(tab, entry)
        Assert.Equal(entry, fm.Text)
        Dim before = DrawDieLine(fm)
        Assert.True(before.SizeWidth > 0 And before.SizeHeight > 0)
        Assert.Empty(DieLineTests.OpenEnds())
        Assert.Equal(0, DieLineTests.PastThePage())
        Dim size = fm.Controls.Find(box, True).Single()
        size.Text = (Val(size.Text) + 10).ToString()
        Dim after = DrawDieLine(fm)
        Assert.Empty(DieLineTests.OpenEnds())
        fm.Close()
        Assert.Equal(growsX, after.SizeWidth - before.SizeWidth, 3)
        Assert.Equal(growsY, after.SizeHeight - before.SizeHeight, 3)
    End Sub

    ''' <summary>The entries of one form choose its variant through SoftTitle, and each draws its own die-line.</summary>
    <Theory>
    <InlineData("雙蓋盒1,雙蓋盒2")>
    <InlineData("上蓋插底盒,上蓋勾插底盒,上蓋糊底盒")>
    <InlineData("上掀式展示盒標準型,上掀式展示盒內插型,上掀式展示盒平面型")>
    <InlineData("上掀式襯底盒標準型,上掀式襯底盒內插型,上掀式襯底盒平面型")>
    <InlineData("上掀盒母子扣標準型,上掀盒母子扣平面型")>
    <InlineData("手提盒一體成型II插底型,手提盒一體成型II勾插底型,手提盒一體成型II糊底型")>
    <InlineData("手提盒一體成型插底型,手提盒一體成型勾插底型,手提盒一體成型糊底型")>
    <InlineData("手提盒塑膠提把插底型,手提盒塑膠提把勾插底型,手提盒塑膠提把糊底型")>
    <InlineData("斜蓋盒插底型,斜蓋盒勾插底型,斜蓋盒糊底型")>
    <InlineData("吊掛盒插底型,吊掛盒勾插底型,吊掛盒糊底型,吊掛盒雙蓋型")>
    <InlineData("天地蓋盒標準型,天地蓋盒摺邊型")>
    <InlineData("吊掛斜邊盒插底型,吊掛斜邊盒勾插底型,吊掛斜邊盒糊底型,吊掛斜邊盒蓋底型")>
    <InlineData("心形鎖盒插底型,心形鎖盒勾插底型,心形鎖盒蓋底型,心形鎖盒糊底型")>
    <InlineData("外箱A1型,外箱A5型,外箱上A1下A5型")>
    <InlineData("外箱A1型斜邊,外箱A1型斜邊手指孔")>
    <InlineData("展示盒插底型,展示盒勾插底型,展示盒糊底型")>
    Public Sub EachVariantDrawsItsOwnDieLine(entries As String)
        Dim shapes As New List(Of String)
        For Each entry In entries.Split(","c)
            Dim fm As frmBase = Open("盒型", entry)
            Dim die = DrawDieLine(fm)
            fm.Close()
            shapes.Add(Points(die))
        Next
        Assert.Equal(shapes.Count, shapes.Distinct().Count())
    End Sub

    ''' <summary>Drawn first in a session, before any other shape, 上掀式展示盒內插型 still draws its die-line.</summary>
    <Fact>
    Public Sub InnerInsertDisplayBoxDrawsAsTheFirstDrawing()
        Dim fm As frmBase = Open("盒型", "上掀式展示盒內插型")
        Module1.sX = Nothing
        Dim die = DrawDieLine(fm)
        fm.Close()
        Assert.True(die.SizeWidth > 0)
    End Sub

    <Fact>
    Public Sub ObjectCutLineMarksTheSelectedShapeOutsideItsBounds()
        Dim fm As OA002_Frm_物件裁切線 = Open("其他", "物件裁切線")
        ' The user has a shape selected in the drawing program.
        OpenDRAW()
        DRAW.CreateDocument()
        Dim box = DRAW.ActiveLayer.CreateRectangle(2, 12, 10, 6)
        box.Selected = True
        fm.TextBox2.Text = "3" : fm.TextBox3.Text = "5" : fm.ChkDelObj.Checked = False
        fm.Button1.PerformClick()
        fm.Close()
        Dim marks = CType(DRAW.ActiveLayer.Shapes, List(Of CorelDRAW.Shape)).Single(Function(s) s.Name = "Dstr_Box_Cut_Line")
        ' Each mark starts 0.3 from the shape and runs 0.5 further out.
        Assert.Equal(2 - 0.8, marks.LeftX, 3)
        Assert.Equal(8 + 1.6, marks.SizeWidth, 3)
        Assert.Equal(6 + 1.6, marks.SizeHeight, 3)
    End Sub

    ''' <summary>Each colour named in 水晶按鈕's list is the set the button gets.</summary>
    <Fact>
    Public Sub CrystalButtonTakesTheColourNamed()
        Dim fm As OA005_Frm_水晶按鈕 = Open("其他", "水晶按鈕")
        Dim outer As New List(Of Drawing.Color)
        For Each named In {"綠色", "藍色", "紅色"}
            fm.ComboBox1.SelectedItem = named
            outer.Add(fm.PictureBox2.BackColor)
        Next
        fm.Close()
        Assert.True(outer(0).G > outer(0).R And outer(0).G > outer(0).B)
        Assert.True(outer(1).B > outer(1).R And outer(1).B > outer(1).G)
        Assert.True(outer(2).R > outer(2).G And outer(2).R > outer(2).B)
    End Sub

    <Fact>
    Public Sub CrystalButtonIsGroupedAtTheSizeEntered()
        Dim fm As OA005_Frm_水晶按鈕 = Open("其他", "水晶按鈕")
        fm.TextBox2.Text = "45"
        fm.Button1.PerformClick()
        fm.Close()
        Dim button = DRAW.ActiveSelectionRange
        Assert.Equal(1, button.Count)
        Assert.Equal("group", button(1).Type)
        Assert.Equal(4.5, button.SizeWidth, 3)
    End Sub
End Class
