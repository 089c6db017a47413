''' <summary>
''' Start window that previews and opens the program's design forms, chosen from lists grouped on
''' tabs. The constructor applies the saved UI culture before the controls are built. Load then
''' reads line colour and width settings into SeltaRia1, calls Main, sets the title from
''' SoftFunction and reads the agreement flag from the registry. Each list's SelectedIndexChanged
''' handler shows a preview picture and enables Button1. Button1 and the double-click handlers call
''' 執行, which requires AgreeFlag on every tab except 資訊. It then matches the tab caption and list
''' text against localized resource strings, opens the matching form modelessly and hides this one.
''' Choosing a language saves it to My.Settings and ends the program, so the change takes effect
''' only on the next start.
''' </summary>
Public Class StarUp_frm

    ''' <summary>
    ''' Windows shell API import, used by 資訊item to open web pages with the form's window handle as
    ''' owner.
    ''' </summary>
    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hWnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    ''' <summary>
    ''' The culture has to be set before InitializeComponent and before any My.Resources lookup.
    ''' Resource strings with no explicit culture follow CurrentUICulture, so the list entries and
    ''' every comparison in this form then use the same language.
    ''' </summary>
    Public Sub New()
        ' LanguageID is cleared first, then filled from My.Settings.Language, which 語言設定 writes.
        ' An empty setting means no culture is forced.
        SeltaRia1.LanguageID = ""
        SeltaRia1.LanguageID = My.Settings.Language
        '設定程式的語言環境
        If SeltaRia1.LanguageID <> "" Then
            ' With an empty LanguageID the thread keeps the operating system's UI culture. A
            ' stored name that CultureInfo does not recognise throws here, before the form exists.
            Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo(SeltaRia1.LanguageID)
        End If

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Select Case SeltaRia1.LanguageID
            ' Assigning ListBox11.Text selects the item whose text matches. This mirrors the
            ' mapping in 語言設定: "zh-TW", "zh-CN" and "en-US" reselect their entries, and "" or any
            ' other value selects 自動偵測.
            Case "zh-TW"
                ListBox11.Text = My.Resources.Resources.正體中文
            Case "zh-CN"
                ListBox11.Text = My.Resources.Resources.簡體中文
            Case "en-US"
                ListBox11.Text = My.Resources.Resources.英文
            Case Else
                ListBox11.Text = My.Resources.Resources.自動偵測
        End Select

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        執行()
    End Sub

    ''' <summary>
    ''' Shows the 3D preview for the selected box type. The Case values are resource strings, so
    ''' they match only when the list items were filled from the same resources in the same culture.
    ''' Text with no Case leaves the previous picture in place.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        '當停在listbox,顯示圖片
        Dim rm As Resources.ResourceManager
        rm = My.Resources.ResourceManager
        Select Case ListBox1.Text
            Case My.Resources.Resources.袖套
                PictureBox1.Image = My.Resources.Resources.袖套立體白底
            Case My.Resources.Resources.雙蓋盒1
                PictureBox1.Image = My.Resources.Resources.pic_雙蓋盒立體圖不同邊
            Case My.Resources.Resources.雙蓋盒2
                PictureBox1.Image = My.Resources.Resources.pic_雙蓋盒立體圖同邊
            Case My.Resources.Resources.上蓋插底盒
                PictureBox1.Image = My.Resources.Resources.上蓋插底盒立體圖
            Case My.Resources.Resources.上蓋勾插底盒
                PictureBox1.Image = My.Resources.Resources.PIC_上蓋勾插底盒
            Case My.Resources.Resources.上蓋糊底盒
                PictureBox1.Image = My.Resources.Resources.上蓋糊底盒立體圖
            Case My.Resources.Resources.斜蓋盒插底型
                PictureBox1.Image = My.Resources.Resources.斜蓋盒插底立體圖
            Case My.Resources.Resources.斜蓋盒勾插底型
                PictureBox1.Image = My.Resources.Resources.pci_斜蓋盒勾插底立體圖
            Case My.Resources.Resources.斜蓋盒糊底型
                PictureBox1.Image = My.Resources.Resources.斜蓋盒糊底立體圖
            Case My.Resources.Resources.上掀式展示盒標準型
                PictureBox1.Image = My.Resources.Resources.上掀式展示盒標準型立體圖
            Case My.Resources.Resources.上掀式展示盒內插型
                PictureBox1.Image = My.Resources.Resources.上掀式展示盒內插型立體圖
            Case My.Resources.Resources.上掀式展示盒平面型
                PictureBox1.Image = My.Resources.Resources.上掀式展示盒平面型立體圖
            Case My.Resources.Resources.上掀盒母子扣平面型
                PictureBox1.Image = My.Resources.Resources.上掀盒母子扣平面型立體圖
            Case My.Resources.Resources.上掀盒母子扣標準型
                PictureBox1.Image = My.Resources.Resources.上掀盒母子扣標準型立體圖
            Case My.Resources.Resources.上掀式襯底盒標準型
                PictureBox1.Image = My.Resources.Resources.上掀式襯底盒標準型立體圖
            Case My.Resources.Resources.上掀式襯底盒內插型
                PictureBox1.Image = My.Resources.Resources.上掀式襯底盒內插型立體圖
            Case My.Resources.Resources.上掀式襯底盒平面型
                PictureBox1.Image = My.Resources.Resources.上掀式襯底盒平面型立體圖
            Case My.Resources.Resources.手提盒塑膠提把插底型
                PictureBox1.Image = My.Resources.Resources.PIC_塑膠提把手提盒插底立體圖
            Case My.Resources.Resources.手提盒塑膠提把勾插底型
                PictureBox1.Image = My.Resources.Resources.PIC_塑膠提把手提盒勾插底立體圖
            Case My.Resources.Resources.手提盒塑膠提把糊底型
                PictureBox1.Image = My.Resources.Resources.PIC_塑膠提把手提盒糊底立體圖
            Case My.Resources.Resources.手提盒一體成型插底型
                PictureBox1.Image = My.Resources.Resources.一體成型手提盒插底立體圖
            Case My.Resources.Resources.手提盒一體成型勾插底型
                PictureBox1.Image = My.Resources.Resources.PIC_一體成型手提盒勾插底立體圖
            Case My.Resources.Resources.手提盒一體成型糊底型
                PictureBox1.Image = My.Resources.Resources.一體成型手提盒糊底立體圖
            Case My.Resources.Resources.手提盒一體成型II插底型
                PictureBox1.Image = My.Resources.Resources.手提盒II一體成型插底
            Case My.Resources.Resources.手提盒一體成型II勾插底型
                PictureBox1.Image = My.Resources.Resources.PIC_手提盒II一體成型勾插底立體圖
            Case My.Resources.Resources.手提盒一體成型II糊底型
                PictureBox1.Image = My.Resources.Resources.手提盒II一體成型糊底
            Case My.Resources.Resources.吊掛盒插底型
                PictureBox1.Image = My.Resources.Resources.吊掛盒插底立體圖
            Case My.Resources.Resources.吊掛盒勾插底型
                PictureBox1.Image = My.Resources.Resources.pic_吊掛盒勾插底型立體圖
            Case My.Resources.Resources.吊掛盒糊底型
                PictureBox1.Image = My.Resources.Resources.吊掛盒糊底立體圖
            Case My.Resources.Resources.吊掛盒雙蓋型
                PictureBox1.Image = My.Resources.Resources.吊掛盒雙蓋立體圖
            Case My.Resources.Resources.吊掛斜邊盒插底型
                PictureBox1.Image = My.Resources.Resources.吊掛斜邊盒插底立體圖
            Case My.Resources.Resources.吊掛斜邊盒勾插底型
                PictureBox1.Image = My.Resources.Resources.pic_吊掛斜邊盒勾插底立體圖
            Case My.Resources.Resources.吊掛斜邊盒糊底型
                PictureBox1.Image = My.Resources.Resources.吊掛斜邊盒糊底立體圖
            Case My.Resources.Resources.吊掛斜邊盒蓋底型
                PictureBox1.Image = My.Resources.Resources.吊掛斜邊盒蓋底立體圖
            Case My.Resources.Resources.上掀式黏貼盒
                PictureBox1.Image = My.Resources.Resources.上掀式黏貼盒立體圖
            Case My.Resources.Resources.天地蓋盒標準型
                PictureBox1.Image = My.Resources.Resources.天地蓋盒標準型立體圖
            Case My.Resources.Resources.天地蓋盒摺邊型
                PictureBox1.Image = My.Resources.Resources.天地蓋盒摺邊型立體圖
            Case My.Resources.Resources.開窗蓋盒
                PictureBox1.Image = My.Resources.Resources.開窗蓋盒立體圖
            Case My.Resources.Resources.開窗蓋盒上蓋對摺
                PictureBox1.Image = My.Resources.Resources.PIC_開窗蓋盒上蓋對摺立體圖
            Case My.Resources.Resources.立體摺邊盒
                PictureBox1.Image = My.Resources.Resources.立體摺邊蓋盒
            Case My.Resources.Resources.裝瓶盒
                PictureBox1.Image = My.Resources.Resources.裝瓶盒立體圖
            Case My.Resources.Resources.三角盒
                PictureBox1.Image = My.Resources.Resources.三角盒立體圖
            Case My.Resources.Resources.心形鎖盒插底型
                PictureBox1.Image = My.Resources.Resources.心鎖盒插底型立體圖
            Case My.Resources.Resources.心形鎖盒勾插底型
                PictureBox1.Image = My.Resources.Resources.pic_心鎖盒勾插立體圖
            Case My.Resources.Resources.心形鎖盒蓋底型
                PictureBox1.Image = My.Resources.Resources.心鎖盒蓋底型立體圖
            Case My.Resources.Resources.心形鎖盒糊底型
                PictureBox1.Image = My.Resources.Resources.心鎖盒糊底型立體圖
            Case My.Resources.Resources.六面盒
                PictureBox1.Image = My.Resources.Resources.六面盒立體圖
            Case My.Resources.Resources.方形中摺盒
                PictureBox1.Image = My.Resources.Resources.方形中摺盒立體圖1
            Case My.Resources.Resources.外箱A1型
                PictureBox1.Image = My.Resources.Resources.PIC_外箱A1型立體圖
            Case My.Resources.Resources.外箱A5型
                PictureBox1.Image = My.Resources.Resources.PIC_外箱A5型立體圖
            Case My.Resources.Resources.外箱上A1下A5型
                PictureBox1.Image = My.Resources.Resources.PIC_外箱上A1下A5立體圖
            Case My.Resources.Resources.外箱A1型斜邊
                PictureBox1.Image = My.Resources.Resources.PIC_外箱A1型斜邊立體圖
            Case My.Resources.Resources.外箱A1型斜邊手指孔
                PictureBox1.Image = My.Resources.Resources.PIC_外箱A1型斜邊手指孔立體圖
            Case My.Resources.Resources.展示盒插底型
                PictureBox1.Image = My.Resources.Resources.PIC_展示盒_插底立體圖
            Case My.Resources.Resources.展示盒勾插底型
                PictureBox1.Image = My.Resources.Resources.PIC_展示盒_勾插底立體圖
            Case My.Resources.Resources.展示盒糊底型
                PictureBox1.Image = My.Resources.Resources.PIC_展示盒_糊底立體圖
            Case My.Resources.Resources.開放盒型1
                PictureBox1.Image = My.Resources.Resources.PIC_開放盒型立體圖cdr
            Case My.Resources.Resources.畚箕盒I
                PictureBox1.Image = My.Resources.Resources.pic_笨斗盒立體圖
            Case My.Resources.Resources.畚箕盒II
                PictureBox1.Image = My.Resources.Resources.pic_笨斗盒立體圖2
            Case My.Resources.Resources.吊掛盒橫式開口
                PictureBox1.Image = My.Resources.Resources.pic_橫式吊掛盒立體圖
            Case My.Resources.Resources.三角盒金字塔型
                PictureBox1.Image = My.Resources.Resources.pic_三角盒金字塔型立體圖
            Case My.Resources.Resources.屋頂盒
                PictureBox1.Image = My.Resources.Resources.PIC_屋頂盒立體圖
            Case My.Resources.Resources.三角盒開放式
                PictureBox1.Image = My.Resources.Resources.PIC_三角盒開放式立體
            Case My.Resources.Resources.多邊酒盒
                PictureBox1.Image = My.Resources.Resources.pic_多邊酒盒立體圖
            Case My.Resources.Resources.立方盒
                PictureBox1.Image = My.Resources.Resources.pic_立方盒立體圖
            Case My.Resources.Resources.錐形盒
                PictureBox1.Image = My.Resources.Resources.PIC_錐形盒立體圖
        End Select
        ' With SoftFunction 0 (the 尚未註冊 state set in Load) the run button is hidden. The list
        ' handlers only change Enabled, so nothing in this form shows Button1 again. Load's
        ' SelectedIndex = 0 makes this run once at startup.
        If SeltaRia1.SoftFunction = 0 Then
            If Not Button1 Is Nothing Then
                Button1.Visible = False
            End If
        Else
            Button1.Enabled = True
        End If
        rm = Nothing

    End Sub

    ''' <summary>
    ''' Exit button. A No answer leaves everything as it was.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If MsgBox(My.Resources.Resources.確定要結束嗎, MsgBoxStyle.YesNo) = vbNo Then
            Exit Sub
        End If
        ' End stops the whole application after this form is disposed, including any hidden forms.
        Me.Dispose()
        End
    End Sub

    ''' <summary>
    ''' Settings are read in a fixed order. Main runs before SoftFunction is used for the title, and
    ''' the registry flag is read before the first list selection.
    ''' </summary>
    Private Sub StarUp_frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Val turns a missing or non-numeric stored value into 0. Every zero check below relies on
        ' that.
        SeltaRia1.KnifeC = Val(GetEnlyinf("Knife_C", "SeltaRiaSet", 0))
        SeltaRia1.KnifeM = Val(GetEnlyinf("Knife_M", "SeltaRiaSet", 0))
        SeltaRia1.KnifeY = Val(GetEnlyinf("Knife_Y", "SeltaRiaSet", 0))
        SeltaRia1.KnifeK = Val(GetEnlyinf("Knife_K", "SeltaRiaSet", 0))
        SeltaRia1.KnifeWidth = Val(GetEnlyinf("Knife_LineWidth", "SeltaRiaSet", 0))
        ' A width of 0 (missing, unparsable or stored as 0) falls back to 0.2.
        If SeltaRia1.KnifeWidth = 0 Then
            SeltaRia1.KnifeWidth = 0.2
        End If
        ' Only when all four colour components are 0 does a default apply: C = 100, Y = 100, M and
        ' K stay 0. Any single nonzero stored component keeps the stored colour as is.
        If SeltaRia1.KnifeC = 0 And SeltaRia1.KnifeM = 0 And SeltaRia1.KnifeY = 0 And SeltaRia1.KnifeK = 0 Then
            SeltaRia1.KnifeY = 100
            SeltaRia1.KnifeC = 100
        End If
        ' Same pattern for the second line colour. Note that its width comes from the key
        ' "Line_LineWidth", not a Kline_ key.
        SeltaRia1.KlineC = Val(GetEnlyinf("Kline_C", "SeltaRiaSet", 0))
        SeltaRia1.KlineM = Val(GetEnlyinf("Kline_M", "SeltaRiaSet", 0))
        SeltaRia1.KlineY = Val(GetEnlyinf("Kline_Y", "SeltaRiaSet", 0))
        SeltaRia1.KlineK = Val(GetEnlyinf("Kline_K", "SeltaRiaSet", 0))
        SeltaRia1.KlineWidth = Val(GetEnlyinf("Line_LineWidth", "SeltaRiaSet", 0))
        If SeltaRia1.KlineWidth = 0 Then
            SeltaRia1.KlineWidth = 0.2
        End If
        ' If nothing was stored, this colour defaults to K = 100 alone.
        If SeltaRia1.KlineC = 0 And SeltaRia1.KlineM = 0 And SeltaRia1.KlineY = 0 And SeltaRia1.KlineK = 0 Then
            SeltaRia1.KlineK = 100
        End If
        ' The link covers characters 0 to 22 of the label's text. Its LinkData is the string
        ' opened by LinkLabel1_LinkClicked_2.
        LinkLabel1.Links.Add(0, 23, "http://www.boxtools.example")
        Main()

        ' Values 0 and 1 replace the title. For 1 the remaining trial days are appended, e.g.
        ' BlanceTime 7 gives 體驗版剩餘 & "7" & 天. With 2 or any other value the designer title stays.
        Select Case SeltaRia1.SoftFunction
            Case 0
                Me.Text = My.Resources.Resources.尚未註冊
            Case 1
                Me.Text = My.Resources.Resources.體驗版剩餘 & SeltaRia1.BlanceTime & My.Resources.Resources.天
            Case 2
        End Select
        ' GetValue returns Nothing when the key or value is absent, and VB's Trim turns Nothing
        ' into "".
        Dim TempString As String = Trim(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\seltariax4", "AgreeFlag", Nothing))

        ' Only the exact texts "True" and "False" change AgreeFlag. An empty or other value leaves
        ' whatever it already held, so the agreement dialog in 執行 decides.
        If TempString = "True" Then
            SeltaRia1.AgreeFlag = True
        ElseIf TempString = "False" Then
            SeltaRia1.AgreeFlag = False
        End If

        ' Selecting the first box type raises ListBox1_SelectedIndexChanged, so the initial
        ' preview and the Button1 rule apply before the form appears. ListBox1 must have at least
        ' one item, since index 0 on an empty list throws.
        Me.ListBox1.SelectedIndex = 0


    End Sub

    ''' <summary>
    ''' Preview for the book tab. Unlike ListBox1's handler, it enables Button1 regardless of
    ''' SoftFunction.
    ''' </summary>
    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
        Select Case ListBox2.Text
            Case My.Resources.Resources.封面
                PictureBox2.Image = My.Resources.Resources.書本封面立體圖
            Case My.Resources.Resources.書衣
                PictureBox2.Image = My.Resources.Resources.書衣立體圖
        End Select
        ' Guards against the handler running while Button1 is still Nothing, for example if the
        ' list fires during InitializeComponent.
        If Button1 Is Nothing Then
            Exit Sub
        End If
        Button1.Enabled = True

    End Sub

    ''' <summary>
    ''' Preview for the envelope tab, same pattern: unmatched text keeps the old picture, then
    ''' Button1 is enabled.
    ''' </summary>
    Private Sub ListBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox3.SelectedIndexChanged
        Select Case ListBox3.Text
            Case My.Resources.Resources.西式信封
                PictureBox3.Image = My.Resources.Resources.西式信封立體
            Case My.Resources.Resources.歐式信封
                PictureBox3.Image = My.Resources.Resources.歐式信封立體圖
            Case My.Resources.Resources.中式信封
                PictureBox3.Image = My.Resources.Resources.中式信封立體圖
        End Select
        If Button1 Is Nothing Then
            Exit Sub
        End If
        Button1.Enabled = True
    End Sub

    ''' <summary>
    ''' The bag tab has a single entry with a preview.
    ''' </summary>
    Private Sub ListBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox4.SelectedIndexChanged
        Select Case ListBox4.Text
            Case My.Resources.Resources.手提袋
                PictureBox4.Image = My.Resources.Resources.手提袋立體圖1
        End Select
        If Button1 Is Nothing Then
            Exit Sub
        End If
        Button1.Enabled = True
    End Sub

    ''' <summary>
    ''' Preview for the folder tab.
    ''' </summary>
    Private Sub ListBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox5.SelectedIndexChanged
        Select Case ListBox5.Text
            Case My.Resources.Resources.卷宗夾標準型
                PictureBox5.Image = My.Resources.Resources.卷宗夾立體1
            Case My.Resources.Resources.卷宗夾摺邊型
                PictureBox5.Image = My.Resources.Resources.卷宗夾型二
        End Select
        If Button1 Is Nothing Then
            Exit Sub
        End If
        Button1.Enabled = True
    End Sub

    ''' <summary>
    ''' Despite its name this handler is wired to PictureBox5.Click, and it does nothing.
    ''' </summary>
    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click

    End Sub

    ''' <summary>
    ''' Preview for the 其他 tab. 書眉頁碼 has no Case here, so it keeps the previous picture.
    ''' </summary>
    Private Sub ListBox9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox9.SelectedIndexChanged
        Select Case ListBox9.Text
            Case My.Resources.Resources.光碟圓標
                PictureBox9.Image = My.Resources.Resources.光碟圓標立體圖
            Case My.Resources.Resources.光碟上下標
                PictureBox9.Image = My.Resources.Resources.光碟上下標1
            Case My.Resources.Resources.物件裁切線
                PictureBox9.Image = My.Resources.Resources.物件裁切線picture
            Case My.Resources.Resources.表格產生器
                PictureBox9.Image = My.Resources.Resources.表格立體圖
            Case My.Resources.Resources.水晶按鈕
                PictureBox9.Image = My.Resources.Resources.水晶按鈕立體圖
        End Select
        If Button1 Is Nothing Then
            Exit Sub
        End If
        Button1.Enabled = True
    End Sub

    ''' <summary>
    ''' Preview for the cushioning tab. The If with an empty Then branch enables Button1 only when
    ''' it exists.
    ''' </summary>
    Private Sub ListBox7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox7.SelectedIndexChanged
        Dim rm As Resources.ResourceManager
        rm = My.Resources.ResourceManager
        Select Case ListBox7.Text
            Case My.Resources.Resources.左右支架型一
                PictureBox7.Image = My.Resources.Resources.格版支架1立體圖
            Case My.Resources.Resources.左右支架型二
                PictureBox7.Image = My.Resources.Resources.格版支架2立體圖
            Case My.Resources.Resources.左右支架型三
                PictureBox7.Image = My.Resources.Resources.格版支架3立體圖
            Case My.Resources.Resources.盒內襯底
                PictureBox7.Image = My.Resources.Resources.格版襯底立體圖A
        End Select

        If Button1 Is Nothing Then
        Else
            Button1.Enabled = True
        End If
        rm = Nothing
    End Sub

    Private Sub Button1_ControlAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Button1.ControlAdded

    End Sub

    ''' <summary>
    ''' Settings are saved before the question, so they persist even when the user cancels.
    ''' </summary>
    Private Sub StarUp_frm_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Dim Cancel As Boolean = eventArgs.Cancel
        Dim CloseReason As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        My.Settings.Save()
        ' Answering No sets Cancel, which keeps the form open.
        If MsgBox(My.Resources.Resources.確定要結束嗎, MsgBoxStyle.YesNo) = vbNo Then
            eventArgs.Cancel = True
            Exit Sub
        End If
    End Sub

    Private Sub StarUp_frm_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    ''' <summary>
    ''' Preview for the catalogue tab.
    ''' </summary>
    Private Sub ListBox8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox8.SelectedIndexChanged
        Select Case ListBox8.Text
            Case My.Resources.Resources.摺頁型錄
                PictureBox8.Image = My.Resources.Resources.摺頁型錄1
        End Select

        If Button1 Is Nothing Then
            Exit Sub
        End If
        Button1.Enabled = True
    End Sub

    ''' <summary>
    ''' Double-clicking an entry on the 資訊 tab works like Button1.
    ''' </summary>
    Private Sub ListBox10_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox10.DoubleClick
        執行()
    End Sub

    ''' <summary>
    ''' The 資訊 list has no preview and only enables Button1.
    ''' </summary>
    Private Sub ListBox10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox10.SelectedIndexChanged
        If Button1 Is Nothing Then
            Exit Sub
        End If
        Button1.Enabled = True
    End Sub


    '執行各項功能
    Public Sub 執行()
        ' The agreement check covers every tab except 資訊. 授權使用frm is shown modally, and AgreeFlag
        ' is tested again after it closes. The dialog therefore has to set SeltaRia1.AgreeFlag for
        ' the chosen action to go ahead; otherwise nothing opens.
        If TabControl1.SelectedTab.Text <> My.Resources.Resources.資訊 Then
            If SeltaRia1.AgreeFlag = False Then
                ''first time caunch
                授權使用frm.ShowDialog()
                If SeltaRia1.AgreeFlag = False Then
                    Exit Sub
                End If

            End If
        End If
        ' Dispatch uses the selected tab's caption, compared against resource strings, so tab
        ' captions must come from the same resources. Most branches store the list text in
        ' SoftTitle, show the target form modelessly and then hide this form, which stays alive.
        Select Case TabControl1.SelectedTab.Text
            Case My.Resources.Resources.資訊
                資訊item()
            Case My.Resources.Resources.工具
                ' The 工具 branch does not set SoftTitle, and an unmatched entry does nothing.
                Select Case ListBox6.Text
                    Case My.Resources.Resources.開數模數計算
                        開數模數換算機FRM.Show()
                        Me.Hide()
                    Case My.Resources.Resources.單位換算
                        單位換算frm.Show()
                        Me.Hide()
                End Select

            Case My.Resources.Resources.盒型
                盒型item()
            Case My.Resources.Resources.書本
                ' SoftTitle is written before the form opens, so it holds the chosen entry's text
                ' by the time the form is shown.
                SeltaRia1.SoftTitle = ListBox2.Text
                Select Case ListBox2.Text
                    Case My.Resources.Resources.封面
                        BA032_Frm_書本封面.Show()
                    Case My.Resources.Resources.書衣
                        BA033_Frm_書衣.Show()
                    ' Exit Sub skips Me.Hide, so an unmatched entry never leaves the user with no
                    ' visible window.
                    Case Else
                        Exit Sub
                End Select
                Me.Hide()

            Case My.Resources.Resources.信封
                SeltaRia1.SoftTitle = ListBox3.Text
                Select Case ListBox3.Text
                    Case My.Resources.Resources.西式信封
                        BA034_Frm_西式信封.Show()
                    Case My.Resources.Resources.歐式信封
                        BA035_Frm_歐式信封.Show()
                    Case My.Resources.Resources.中式信封
                        BA036_Frm_中式信封.Show()
                    Case Else
                        Exit Sub
                End Select

                Me.Hide()

            Case My.Resources.Resources.手提袋
                SeltaRia1.SoftTitle = ListBox4.Text
                ' There is no Case Else here. Hide sits inside the matching Case, which has the
                ' same effect.
                Select Case ListBox4.Text
                    Case My.Resources.Resources.手提袋
                        GA005_Frm_手提袋.Show()
                        Me.Hide()
                End Select
            Case My.Resources.Resources.緩衝包材
                緩衝包材ITEM()
            Case My.Resources.Resources.卷宗夾
                卷宗夾Item()
            Case My.Resources.Resources.型錄
                SeltaRia1.SoftTitle = ListBox8.Text
                Select Case ListBox8.Text
                    Case My.Resources.Resources.摺頁型錄
                        OA001_Frm_摺頁型錄.Show()
                        Me.Hide()
                End Select
            Case My.Resources.Resources.其他
                SeltaRia1.SoftTitle = ListBox9.Text
                Select Case ListBox9.Text
                    Case My.Resources.Resources.光碟圓標
                        OA006_Frm_光碟圓標.Show()
                    Case My.Resources.Resources.光碟上下標
                        OA007_Frm_CD上下標.Show()
                    ' 書眉頁碼 is listed but opens nothing, and this form stays visible.
                    Case My.Resources.Resources.書眉頁碼
                        Exit Sub
                    Case My.Resources.Resources.物件裁切線
                        OA002_Frm_物件裁切線.Show()
                    Case My.Resources.Resources.表格產生器
                        O004_Frm_表格產生器.Show()
                    Case My.Resources.Resources.水晶按鈕
                        OA005_Frm_水晶按鈕.Show()
                    Case Else
                        Exit Sub
                End Select

                Me.Hide()
            ' 語言設定 ends the program, so nothing after this branch runs.
            Case My.Resources.Resources.語言
                語言設定()
            ' Reached only for a tab caption that matches none of the resource strings above.
            ' Me.Show keeps this form visible.
            Case Else
                MsgBox(My.Resources.Resources.無此項目)
                Me.Show()
        End Select
    End Sub

    ''' <summary>
    ''' Opens the design form for the selected box type. Several entries share one form, e.g. 上蓋插底盒,
    ''' 上蓋勾插底盒 and 上蓋糊底盒 all open BA002_Frm_插底糊底. The only thing that differs between them here is
    ''' the SoftTitle written first.
    ''' </summary>
    Public Sub 盒型item()
        SeltaRia1.SoftTitle = ListBox1.Text
        Select Case ListBox1.Text
            Case My.Resources.Resources.雙蓋盒1
                BA001_Frm_雙蓋盒.Show()
            Case My.Resources.Resources.雙蓋盒2
                BA001_Frm_雙蓋盒.Show()
            Case My.Resources.Resources.上蓋插底盒
                BA002_Frm_插底糊底.Show()
            Case My.Resources.Resources.上蓋勾插底盒
                BA002_Frm_插底糊底.Show()
            Case My.Resources.Resources.上蓋糊底盒
                BA002_Frm_插底糊底.Show()
            Case My.Resources.Resources.斜蓋盒插底型
                BA009_Frm_插底湖底斜邊盒.Show()
            Case My.Resources.Resources.斜蓋盒勾插底型
                BA009_Frm_插底湖底斜邊盒.Show()
            Case My.Resources.Resources.斜蓋盒糊底型
                BA009_Frm_插底湖底斜邊盒.Show()
            Case My.Resources.Resources.上掀式展示盒標準型
                BA003_Frm_上掀式展示盒.Show()
            Case My.Resources.Resources.上掀式展示盒內插型
                BA003_Frm_上掀式展示盒.Show()
            Case My.Resources.Resources.上掀式展示盒平面型
                BA003_Frm_上掀式展示盒.Show()
            Case My.Resources.Resources.上掀式襯底盒標準型
                BA004_Frm_上掀式襯底盒.Show()
            Case My.Resources.Resources.上掀式襯底盒內插型
                BA004_Frm_上掀式襯底盒.Show()
            Case My.Resources.Resources.上掀式襯底盒平面型
                BA004_Frm_上掀式襯底盒.Show()
            Case My.Resources.Resources.上掀盒母子扣標準型
                BA005_Frm_上掀盒母子扣.Show()
            Case My.Resources.Resources.上掀盒母子扣平面型
                BA005_Frm_上掀盒母子扣.Show()

            Case My.Resources.Resources.上掀式黏貼盒
                BA018_Frm_上掀式黏貼盒.Show()
            Case My.Resources.Resources.手提盒塑膠提把插底型
                BA008_Frm_手提盒塑膠提把.Show()
            Case My.Resources.Resources.手提盒塑膠提把勾插底型
                BA008_Frm_手提盒塑膠提把.Show()
            Case My.Resources.Resources.手提盒塑膠提把糊底型
                BA008_Frm_手提盒塑膠提把.Show()
            Case My.Resources.Resources.手提盒一體成型插底型
                BA007_Frm_手提盒一體成型.Show()
            Case My.Resources.Resources.手提盒一體成型勾插底型
                BA007_Frm_手提盒一體成型.Show()
            Case My.Resources.Resources.手提盒一體成型糊底型
                BA007_Frm_手提盒一體成型.Show()
            Case My.Resources.Resources.手提盒一體成型II插底型
                BA006_Frm_手提盒一體成型2.Show()
            Case My.Resources.Resources.手提盒一體成型II勾插底型
                BA006_Frm_手提盒一體成型2.Show()
            Case My.Resources.Resources.手提盒一體成型II糊底型
                BA006_Frm_手提盒一體成型2.Show()
            Case My.Resources.Resources.袖套
                BA010_Frm_袖套.Show()
            Case My.Resources.Resources.吊掛盒插底型
                BA015_Frm_吊掛盒.Show()
            Case My.Resources.Resources.吊掛盒勾插底型
                BA015_Frm_吊掛盒.Show()
            ' A Case may list several resource strings. Either 吊掛盒雙蓋型 or 吊掛盒糊底型 reaches the same
            ' form.
            Case My.Resources.Resources.吊掛盒雙蓋型, My.Resources.Resources.吊掛盒糊底型
                BA015_Frm_吊掛盒.Show()
            Case My.Resources.Resources.吊掛斜邊盒插底型
                BA017_Frm_吊掛斜邊盒.Show()
            Case My.Resources.Resources.吊掛斜邊盒勾插底型
                BA017_Frm_吊掛斜邊盒.Show()
            Case My.Resources.Resources.吊掛斜邊盒糊底型
                BA017_Frm_吊掛斜邊盒.Show()
            Case My.Resources.Resources.吊掛斜邊盒蓋底型
                BA017_Frm_吊掛斜邊盒.Show()
            Case My.Resources.Resources.天地蓋盒摺邊型
                BA016_Frm_天地蓋盒.Show()
            Case My.Resources.Resources.天地蓋盒標準型
                BA016_Frm_天地蓋盒.Show()
            Case My.Resources.Resources.開窗蓋盒
                BA013_Frm_開窗蓋盒.Show()
            Case My.Resources.Resources.開窗蓋盒上蓋對摺
                BA014_Frm_開窗蓋盒上蓋對摺.Show()
            Case My.Resources.Resources.立體摺邊盒
                BA012_Frm_立體摺邊上蓋盒.Show()
            Case My.Resources.Resources.裝瓶盒
                BA011_Frm_裝瓶盒.Show()
            Case My.Resources.Resources.三角盒
                BA019_Frm_三角盒.Show()
            Case My.Resources.Resources.心形鎖盒插底型
                BA021_Frm_心鎖盒.Show()
            Case My.Resources.Resources.心形鎖盒勾插底型
                BA021_Frm_心鎖盒.Show()
            Case My.Resources.Resources.心形鎖盒蓋底型
                BA021_Frm_心鎖盒.Show()
            Case My.Resources.Resources.心形鎖盒糊底型
                BA021_Frm_心鎖盒.Show()
            Case My.Resources.Resources.六面盒
                六面盒Form.Show()
            Case My.Resources.Resources.方形中摺盒
                BA022_Frm_方形中摺盒.Show()
            Case My.Resources.Resources.外箱A1型, My.Resources.Resources.外箱A5型, My.Resources.Resources.外箱上A1下A5型
                BA023_Frm_外箱.Show()
            Case My.Resources.Resources.外箱A1型斜邊, My.Resources.Resources.外箱A1型斜邊手指孔
                BA024_Frm_外箱A1斜邊.Show()
            Case My.Resources.Resources.展示盒插底型, My.Resources.Resources.展示盒勾插底型, My.Resources.Resources.展示盒糊底型
                BA025_Frm_插底糊底展示盒.Show()
            Case My.Resources.Resources.開放盒型1
                BA026_Frm開放盒.Show()
            Case My.Resources.Resources.畚箕盒I
                BA027_Frm_畚箕盒.Show()
            Case My.Resources.Resources.畚箕盒II
                BA028_Frm_本稽盒2.Show()
            Case My.Resources.Resources.吊掛盒橫式開口
                BA029_Frm_吊掛盒橫式開口.Show()
            Case My.Resources.Resources.三角盒金字塔型
                BA000_Frm_金字塔三角盒.Show()
            Case My.Resources.Resources.屋頂盒
                BA031_Frm_屋頂盒.Show()
            Case My.Resources.Resources.三角盒開放式
                BA037_Frm_三角盒開放式.Show()
            Case My.Resources.Resources.多邊酒盒
                BA038_Frm_多邊酒盒.Show()
            Case My.Resources.Resources.立方盒
                BA039_Frm_立方盒.Show()
            Case My.Resources.Resources.錐形盒
                BA040_Frm_錐形盒.Show()
            ' An unmatched box type exits before Me.Hide, so this form remains on screen.
            Case Else
                Exit Sub
        End Select
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Same pattern for the cushioning tab: SoftTitle, then the form, then Hide, or an early exit
    ''' when nothing matches.
    ''' </summary>
    Public Sub 緩衝包材ITEM()
        SeltaRia1.SoftTitle = ListBox7.Text
        Select Case ListBox7.Text
            Case My.Resources.Resources.左右支架型一
                GA001_Frm_左右支架型一.Show()
            Case My.Resources.Resources.左右支架型二
                GA002_Frm_左右支架型二.Show()
            Case My.Resources.Resources.左右支架型三
                G003_左右_支架型三frm.Show()
            Case My.Resources.Resources.盒內襯底
                GA004_Frm_隔板襯底.Show()
            Case Else
                Exit Sub
        End Select
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Items on the 資訊 tab have different effects. Some open a dialog or another form, some open a
    ''' web page in the shell, and only the settings and registration entries hide this form.
    ''' </summary>
    Public Sub 資訊item()
        Dim item_Abort As AbortSeltariafrm
        Select Case ListBox10.Text
            Case My.Resources.Resources.關於這個程式
                ' A new about dialog is made on each call. It runs modally while this form is
                ' hidden, and Me.Show brings this form back once the dialog closes.
                item_Abort = New AbortSeltariafrm
                Me.Hide()
                item_Abort.ShowDialog()
                Me.Show()

            Case My.Resources.Resources.使用許可文件
                ' Opens the license form modelessly over this one. After Show, CheckBox2 is set
                ' checked and its Button1 and CheckBox1 are hidden.
                With 授權使用frm
                    .Show()
                    .CheckBox2.Checked = True
                    .Button1.Visible = False
                    .CheckBox1.Visible = False
                End With
            Case My.Resources.Resources.線上技術支援
                ' The form handle is passed as owner, and "open" uses the default handler for the
                ' address. Show command 5 is SW_SHOW, and the return value is ignored.
                Dim hWnd As Integer = Me.Handle.ToInt32
                ShellExecute(hWnd, "open", "http://boxtools.example/confab/html/modules/newbb/", "", "", 5)
            Case My.Resources.Resources.有什麼新消息
                Dim hWnd As Integer = Me.Handle.ToInt32
                ShellExecute(hWnd, "open", "http://boxtools.example/confab/html/modules/news/", "", "", 5)
            Case My.Resources.Resources.線上使用手冊
                Dim hWnd As Integer = Me.Handle.ToInt32
                ShellExecute(hWnd, "open", "http://boxtools.example/seltaria/", "", "", 5)

            Case My.Resources.Resources.系統選項設定
                系統設定frm.Show()
                Me.Hide()
            Case My.Resources.Resources.註冊資訊
                ' SoftFunction above 1 counts as registered here. For 0 (unregistered) and 1
                ' (trial) the registration form opens.
                If SeltaRia1.SoftFunction > 1 Then
                    MsgBox(My.Resources.Resources.已經註冊過了)
                    Exit Sub
                End If
                註冊frm.Show()
                Me.Hide()
        End Select

    End Sub

    ''' <summary>
    ''' Opens the LinkData added in Load through the shell's default handler.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked_2(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start(e.Link.LinkData.ToString)

    End Sub



    Public Sub 切換語系()
        ''語系選單
        Select Case SeltaRia1.LanguageID
            Case 0

            Case 1

            Case 2


        End Select
    End Sub

    Private Sub 盒型_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 盒型.Click

    End Sub

    Private Sub 其他_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 其他.Click

    End Sub

    Private Sub ListBox6_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox6.DoubleClick
        執行()
    End Sub

    ''' <summary>
    ''' Both branches enable Button1. Only the SoftFunction 0 path checks that it exists.
    ''' </summary>
    Private Sub ListBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox6.SelectedIndexChanged
        If SeltaRia1.SoftFunction = 0 Then
            If Not (Button1 Is Nothing) Then
                Button1.Enabled = True
            End If
        Else
            Button1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Clicking a tab gives its list a selection, item 0, when it has none. That raises the list's
    ''' SelectedIndexChanged handler, so a preview and an enabled Button1 show up without a click in
    ''' the list. The 語言 tab is not handled, since the constructor already selected ListBox11.
    ''' </summary>
    Private Sub TabControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.Click
        Select Case TabControl1.SelectedTab.Text
            Case My.Resources.Resources.盒型
                If ListBox1.SelectedIndex = -1 Then
                    ListBox1.SelectedIndex = 0
                End If
            Case My.Resources.Resources.緩衝包材
                If ListBox7.SelectedIndex = -1 Then
                    ListBox7.SelectedIndex = 0
                End If
            Case My.Resources.Resources.手提袋
                If ListBox4.SelectedIndex = -1 Then
                    ListBox4.SelectedIndex = 0
                End If

            Case My.Resources.Resources.卷宗夾
                If ListBox5.SelectedIndex = -1 Then
                    ListBox5.SelectedIndex = 0
                End If
            Case My.Resources.Resources.書本
                If ListBox2.SelectedIndex = -1 Then
                    ListBox2.SelectedIndex = 0
                End If
            Case My.Resources.Resources.信封
                If ListBox3.SelectedIndex = -1 Then
                    ListBox3.SelectedIndex = 0
                End If
            Case My.Resources.Resources.型錄
                If ListBox8.SelectedIndex = -1 Then
                    ListBox8.SelectedIndex = 0
                End If
            Case My.Resources.Resources.其他
                If ListBox9.SelectedIndex = -1 Then
                    ListBox9.SelectedIndex = 0
                End If
            Case My.Resources.Resources.工具
                If ListBox6.SelectedIndex = -1 Then
                    ListBox6.SelectedIndex = 0
                End If
            Case My.Resources.Resources.資訊
                If ListBox10.SelectedIndex = -1 Then
                    ListBox10.SelectedIndex = 0
                End If
        End Select
    End Sub

    Private Sub 資訊_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 資訊.Click

    End Sub

    ''' <summary>
    ''' Click counter for Label2. It lives as long as the form and goes back to 0 on every tenth
    ''' click.
    ''' </summary>
    Dim g As Int16
    ''' <summary>
    ''' Ten clicks on Label2 bring up the reset prompt, e.g. clicks 1 to 9 only count and click 10
    ''' asks. A Yes opens 註冊frm and hides this form. A No just restarts the count.
    ''' </summary>
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        g += 1
        If g = 10 Then
            g = 0
            If MsgBox(My.Resources.Resources.你要重設序號嗎, MsgBoxStyle.YesNo) = vbYes Then
                註冊frm.Show()
                Me.Hide()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Same pattern for the folder tab. An unmatched entry returns without hiding.
    ''' </summary>
    Public Sub 卷宗夾Item()
        SeltaRia1.SoftTitle = ListBox5.Text
        Select Case ListBox5.Text
            Case My.Resources.Resources.卷宗夾標準型
                HA001_Frm_卷宗夾標準型.Show()
            Case My.Resources.Resources.卷宗夾摺邊型
                HA002_Frm_卷宗夾摺邊型.Show()
            Case Else
                Exit Sub
        End Select
        Me.Hide()
    End Sub
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Maps the chosen entry to a culture name, the reverse of the constructor's mapping. 自動偵測 or
    ''' any other text stores "", meaning the system culture. Example: 簡體中文 stores "zh-CN", and on
    ''' the next start the constructor sets that culture and reselects 簡體中文.
    ''' </summary>
    Public Sub 語言設定()
        Select Case ListBox11.Text
            Case My.Resources.Resources.正體中文
                SeltaRia1.LanguageID = "zh-TW"
            Case My.Resources.Resources.簡體中文
                SeltaRia1.LanguageID = "zh-CN"
            Case My.Resources.Resources.英文
                SeltaRia1.LanguageID = "en-US"
            Case Else
                SeltaRia1.LanguageID = ""
        End Select
        My.Settings.Language = SeltaRia1.LanguageID
        ' Saved explicitly because the program ends a few lines below. FormClosing, which also
        ' saves, may never run.
        My.Settings.Save()

        ' The message follows the new choice, not the running UI culture. Choosing "" (auto) falls
        ' back to the English text.
        Select Case SeltaRia1.LanguageID
            Case "en-US"
                MsgBox("You Already to change the language, you must restart the program after the changes to take effect.")
            Case "zh-TW"
                MsgBox("您已經變更語言，您必須重新啟動程式後，所做的變更才會生效。")
            Case "zh-CN"
                MsgBox("您已经变更语言，您必须重新启动程序后，所做的变更才会生效。")
            Case Else
                MsgBox("You Already to change the language, you must restart the program after the changes to take effect.")
        End Select
        ' Ending is required, since the culture is applied only in the constructor at the next
        ' start.
        Me.Dispose()
        End
    End Sub

    ''' <summary>
    ''' Opens BA040_Frm_錐形盒 directly. This skips 執行's AgreeFlag check, does not set SoftTitle and
    ''' leaves this form visible.
    ''' </summary>
    Private Sub Button3_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        BA040_Frm_錐形盒.Show()
    End Sub

End Class
