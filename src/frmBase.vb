''' <summary>
''' A base window for drawing forms. On load it copies the startup form's title image, restores the
''' saved CorelDRAW version text and calls the overridable ShowPicture hook. The Overridable methods
''' Go開始繪製, EndGo, ShowPicture, PaperSizeChend and SetPaperSizeChend are empty here, so derived
''' forms supply the real work while this class only routes button, combo and radio events to them.
''' CorelVer receives a COM ProgID chosen from the combo text. Closing the window shows StarUp_frm
''' again and saves the combo text to settings.
''' </summary>
Public Class frmBase
    Private bInitFlage As Boolean

    Private Sub frmBase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TitlePictureBox.Image = StarUp_frm.TitlePicture.Image
        ' InitFlage is reset to False on every load, before ShowPicture runs.
        bInitFlage = False
        Me.Text = SoftTitle
        Me.Comb_CorelVer.Text = My.Settings.CorelVer
        ShowPicture()
    End Sub

    Private Sub frmbase_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim CloseReason As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        StarUp_frm.Show()
        ' The combo's display text is saved, not the ProgID, and Load writes it straight back into
        ' the combo.
        My.Settings.CorelVer = Me.Comb_CorelVer.Text
        My.Settings.Save()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        StarUp_frm.Show()
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Go開始繪製()
    End Sub

    Public Overridable Sub Go開始繪製()

    End Sub

    Public Overridable Sub EndGo()

    End Sub

    Public Sub New()

        ' 此為設計工具所需的呼叫。
        If Not LanguageID = "" Then
            Threading.Thread.CurrentThread.CurrentUICulture = _
              New System.Globalization.CultureInfo(LanguageID)
        End If

        InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後新增任何初始設定。

    End Sub

    Public Overridable Sub ShowPicture()
    End Sub


    Public Property InitFlage() As Boolean
        Get
            InitFlage = bInitFlage
        End Get
        Set(ByVal blg As Boolean)
            bInitFlage = blg
        End Set
    End Property

    Private Sub ComboBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Comb_CorelVer.Click

    End Sub

    Private Sub ComboBox1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Comb_CorelVer.LostFocus
        ' Text outside the listed cases leaves CorelVer unchanged. For example, "CorelDraw X3"
        ' gives "CorelDRAW.Application.13".
        Select Case Comb_CorelVer.Text
            Case "CorelDraw 12" : CorelVer = "CorelDRAW.Application.12"
            Case "CorelDraw X3" : CorelVer = "CorelDRAW.Application.13"
        End Select

    End Sub


    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Comb_CorelVer.SelectedIndexChanged
        Select Case Comb_CorelVer.Text
            Case "CorelDraw 12" : CorelVer = "CorelDRAW.Application.12"
            Case "CorelDraw X3" : CorelVer = "CorelDRAW.Application.13"
            Case "CorelDraw X4" : CorelVer = "CorelDRAW.Application.14"
        End Select
    End Sub


    Private Sub RadioButtonA4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonA4A.CheckedChanged
        ' The depth box can be edited only while A4 is selected.
        Tex_PaperDepthA.Enabled = RadioButtonA4A.Checked
    End Sub
    Private Sub RadioButtonA2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonA2A.CheckedChanged
    End Sub
    Private Sub RadioButtonA3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonA3A.CheckedChanged
    End Sub
    ''' <summary>
    ''' CheckedChanged fires on both the newly checked and the unchecked button, so one switch calls
    ''' PaperSizeChend twice.
    ''' </summary>
    Private Sub RadioButtonA1A_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonA4A.CheckedChanged, RadioButtonA2A.CheckedChanged, RadioButtonA1A.CheckedChanged, RadioButtonA3A.CheckedChanged
        PaperSizeChend()
    End Sub

    Public Overridable Sub PaperSizeChend()
    End Sub

    Public Overridable Sub SetPaperSizeChend()

    End Sub

    Private Sub Tex_PaperDepthA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tex_PaperDepthA.TextChanged
        ' This runs on every text change, including each keystroke.
        SetPaperSizeChend()

    End Sub
End Class
