Imports System.Windows.Forms

''' <summary>
''' Each drawing job as the program runs it: StarUp_frm's tab and entry, 執行, the sizes in the
''' form's boxes, Button1, and what the CorelDRAW stand-in then holds.
''' </summary>
<Collection("Program")>
Public Class DrawingTests

    Private Shared Function Open(tab As String, entry As String) As Form
        Dim start = Global.SeltaRia.My.MyProject.Forms.StarUp_frm
        start.Show()
        ' Behind the checks that the start ran: the test grants the edition and the agreement.
        SeltaRia1.SoftFunction = 4
        SeltaRia1.AgreeFlag = True
        start.TabControl1.SelectedTab = start.TabControl1.TabPages.Cast(Of TabPage)().First(Function(p) p.Text = tab)
        Dim list = start.TabControl1.SelectedTab.Controls.OfType(Of ListBox)().First()
        list.Text = entry
        start.執行()
        Return Application.OpenForms.Cast(Of Form)().Last(Function(f) TypeOf f Is frmBase)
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
End Class
