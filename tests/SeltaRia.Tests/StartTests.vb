''' <summary>
''' The jobs of the start window that are not drawing forms: the tools and the system settings.
''' </summary>
<Collection("Program")>
Public Class StartTests

    <Fact>
    Public Sub UnitConverterShowsTheLengthInTheOtherUnit()
        Dim fm As 單位換算frm = DrawingTests.Open("工具", "單位換算")
        fm.ComboBox1.SelectedIndex = 2
        fm.ComboBox2.SelectedIndex = 0
        fm.TextBox1.Text = "2"
        Assert.Equal("50.8", fm.TextBox2.Text)
        fm.ComboBox2.SelectedIndex = 3
        Assert.Equal("144", fm.TextBox2.Text)
        fm.Close()
    End Sub

    <Fact>
    Public Sub SheetCalculatorCountsThePiecesOfOneSheet()
        Dim fm As 開數模數換算機FRM = DrawingTests.Open("工具", "開數模數計算")
        fm.Combo2.Text = "吋"
        fm.Combo1.Text = "全紙"
        fm.Text1_2.Text = "10"
        fm.Text1_3.Text = "10"
        fm.Button1.PerformClick()
        ' 31 x 43 inches hold 3 x 4 pieces of 10 x 10.
        Assert.Equal("12", fm.Label2.Text)
        fm.Close()
    End Sub

    <Fact>
    Public Sub CreaseColourSavedInTheSettingsComesBackAtTheNextStart()
        Dim fm As 系統設定frm = DrawingTests.Open("資訊", "系統選項設定")
        fm.KLine_Cbox.Value = 30
        fm.KLine_Kbox.Value = 70
        fm.Button1.PerformClick()
        fm.Close()
        SeltaRia1.KlineC = 0 : SeltaRia1.KlineK = 0
        Using again As New StarUp_frm()
            again.Show()
            Assert.Equal(30, SeltaRia1.KlineC)
            Assert.Equal(70, SeltaRia1.KlineK)
        End Using
    End Sub
End Class
