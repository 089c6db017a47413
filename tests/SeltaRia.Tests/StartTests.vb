Imports System.Windows.Forms

''' <summary>
''' The jobs of the start window that are not drawing forms: the tools, the system settings, the
''' agreement, the registration and the language.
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
        ' It opens on the sheet its boxes hold: 全紙, in 吋.
        Assert.Equal({"全紙", "吋"}, {fm.Combo1.Text, fm.Combo2.Text})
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

    <Fact>
    Public Sub NothingButTheInfoTabOpensBeforeTheAgreementIsAccepted()
        Dim start = DrawingTests.Start("工具", "單位換算")
        SeltaRia1.AgreeFlag = False
        ' Declined: the dialog closes and the tool does not open.
        Dim asked = DrawingTests.Answering(AddressOf start.執行, Sub(dialog) CType(dialog, 授權使用frm).Button2.PerformClick())
        Assert.NotNull(asked)
        Assert.False(SeltaRia1.AgreeFlag)
        Assert.Empty(Application.OpenForms.OfType(Of 單位換算frm)())
        ' Accepted: the first box opens only after the second is ticked, the button only after both.
        Dim enabled As New List(Of Boolean)
        DrawingTests.Answering(AddressOf start.執行,
            Sub(dialog)
                Dim agreement = CType(dialog, 授權使用frm)
                agreement.CheckBox2.Checked = True
                enabled.Add(agreement.Button1.Enabled)
                enabled.Add(agreement.CheckBox1.Enabled)
                agreement.CheckBox1.Checked = True
                enabled.Add(agreement.Button1.Enabled)
                agreement.Button1.PerformClick()
            End Sub)
        Assert.Equal({False, True, True}, enabled)
        Assert.True(SeltaRia1.AgreeFlag)
        Assert.Equal("True", Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\seltariax4", "AgreeFlag", Nothing))
        Application.OpenForms.OfType(Of 單位換算frm)().Single().Close()
    End Sub

    <Fact>
    Public Sub RegistrationTellsAKeyIsRefusedAndTheProgramStaysUnregistered()
        Dim registration As 註冊frm = DrawingTests.Open("資訊", "註冊資訊", 0)
        registration.TextBox1.Text = "1234-5678-9012"
        Dim said = DrawingTests.Answering(AddressOf registration.Button1.PerformClick, Sub(message) message.Close())
        Assert.Equal("尚未註冊", said)
        Assert.Equal(0, SeltaRia1.SoftFunction)
        registration.Close()
        ' The next start finds no registration: the unregistered title, and no draw button.
        Using again As New StarUp_frm()
            again.Show()
            Assert.Equal("尚未註冊", again.Text)
            Assert.False(again.Button1.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub LanguageChosenIsKeptForTheNextStart()
        ' Choosing a language ends the program, so each run is a process of its own.
        Assert.Equal("", RunAlone("語言", "英文"))
        Assert.Equal("en-US 英文", RunAlone("start"))
        Assert.Equal("", RunAlone("語言", "自動偵測"))
        Assert.Equal(Globalization.CultureInfo.CurrentUICulture.Name & " 自動偵測", RunAlone("start"))
    End Sub
End Class
