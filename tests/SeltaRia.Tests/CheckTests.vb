Imports System.Windows.Forms

''' <summary>
''' The checks that the drawing forms make on what is entered before they draw: a size that they
''' can't draw is told, and nothing is drawn.
''' </summary>
<Collection("Program")>
Public Class CheckTests

    ''' <summary>
    ''' Each row opens one form, optionally checks a radio button, enters a value the form refuses,
    ''' clicks Button1, and expects that exact message back with nothing drawn.
    ''' </summary>
    <Theory>
    <InlineData("盒型", "上掀式展示盒標準型", "txtSL", "30", "長寬的尺寸不可小於40mm高度不可小於20mm")>
    <InlineData("盒型", "上掀式展示盒標準型", "txtL2", "0.5", "摺邊至少要有紙厚的2倍以上")>
    <InlineData("盒型", "上掀式襯底盒標準型", "TextBox1", "30", "長寬的尺寸不可小於40mm高度不可小於20mm")>
    <InlineData("盒型", "上掀式襯底盒標準型", "TextBox7", "0.5", "摺邊至少要有紙厚的2倍以上")>
    <InlineData("盒型", "上掀盒母子扣標準型", "txtSH", "10", "長寬的尺寸不可小於40mm高度不可小於20mm")>
    <InlineData("盒型", "上掀盒母子扣標準型", "txtL2", "0.5", "摺邊至少要有紙厚的2倍以上")>
    <InlineData("盒型", "手提盒一體成型II插底型", "TextBox2", "50", "寬度過小,手指無法穿過提把的孔")>
    <InlineData("盒型", "手提盒一體成型插底型", "TextBox2", "50", "寬度過小,手指無法穿過提把的孔")>
    <InlineData("盒型", "裝瓶盒", "TextBox7", "1000", "圓孔直徑必須小於長或寬5mm以上，建議至少10mm以上。")>
    <InlineData("盒型", "開窗蓋盒", "TextBoxSL", "1000", "開窗尺寸必須")>
    <InlineData("盒型", "開窗蓋盒", "TextBoxSW", "0", "開窗尺寸不能為零")>
    <InlineData("盒型", "開窗蓋盒上蓋對摺", "TextBoxSW", "1000", "開窗尺寸必須")>
    <InlineData("盒型", "開窗蓋盒上蓋對摺", "TextBoxSW", "0", "開窗尺寸不能為零")>
    <InlineData("盒型", "天地蓋盒標準型", "TextBox3", "5", "寬度 跟 深度不能小於18mm, 高度不能小於10mm")>
    <InlineData("緩衝包材", "左右支架型二", "TextBox1", "1000", "凹槽寬度")>
    <InlineData("緩衝包材", "左右支架型三", "TextBox1", "1000", "凹槽寬度")>
    <InlineData("緩衝包材", "盒內襯底", "TextBox6", "1000", "裡面的高度")>
    <InlineData("緩衝包材", "盒內襯底", "TextBox5", "1000", "裡面的深度")>
    <InlineData("緩衝包材", "盒內襯底", "TextBox4", "100", "裡面的寬度")>
    <InlineData("型錄", "摺頁型錄", "TextBox3", "2", "包摺必須三片以上", "RadioButton6")>
    <InlineData("型錄", "摺頁型錄", "TextBox3", "15", "超過12片摺起來會有皺摺", "RadioButton6")>
    <InlineData("型錄", "摺頁型錄", "TextBox3", "4", "包摺片數必須3的倍數", "RadioButton6")>
    <InlineData("其他", "物件裁切線", "TextBox2", "3", "請在DRAW內選取一個要製作裁切線的方塊。")>
    Public Sub WhatAFormCannotDrawIsToldAndNotDrawn(tab As String, entry As String, box As String, value As String, message As String, Optional choice As String = Nothing)
        Dim fm As frmBase = DrawingTests.Open(tab, entry)
        ' An open drawing with nothing on it and nothing selected; 裝瓶盒 activates its layer even when it draws nothing.
        OpenDRAW()
        If entry = "裝瓶盒" Then SetNewPage() Else DRAW.CreateDocument()
        ' The document is kept so the later check can prove the click neither switched nor
        ' replaced the active document.
        Dim doc = DRAW.ActiveDocument
        ' Single throws when the name matches no control or several, so a misnamed control fails
        ' the row instead of passing unnoticed.
        If choice IsNot Nothing Then CType(fm.Controls.Find(choice, True).Single(), RadioButton).Checked = True
        fm.Controls.Find(box, True).Single().Text = value
        ' The click runs through Answering with a handler that closes the answer it is given, so
        ' the refusal cannot block the test; the text Answering returns is what is compared.
        Dim said = DrawingTests.Answering(AddressOf fm.Button1.PerformClick, Sub(answer) answer.Close())
        ' The form is closed before any assertion, so a failing row does not leave it open for the
        ' next one.
        fm.Close()
        Assert.Equal(message, said)
        Assert.Same(doc, DRAW.ActiveDocument)
        ' The shapes of all the page's layers are flattened into one sequence; an empty result
        ' means the refused click drew nothing on any layer.
        Assert.Empty(CType(doc.ActivePage.Layers, IEnumerable(Of CorelDRAW.Layer)).SelectMany(Function(l) l.Shapes))
    End Sub
End Class
