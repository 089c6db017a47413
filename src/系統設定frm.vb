''' <summary>
''' Lets the user view and change two colour settings, each four CMYK values plus a line width: one
''' group for knife lines and one for Kline lines. On load, the values already held in the shared
''' variables (KnifeC, KlineC and so on) are copied into the controls. Button1 reads the controls
''' back, updates those same shared variables and stores each value with WriteDrawInf under
''' "SeltaRiaSet". Button2 shows StarUp_frm again and closes this form.
''' </summary>
Public Class 系統設定frm

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        StarUp_frm.Show()
        Me.Close()
    End Sub

    Private Sub 系統設定frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title image is taken from StarUp_frm, so that form must already have its
        ' TitlePicture set when this form loads.
        TitlePictureBox.Image = StarUp_frm.TitlePicture.Image
        Knife_Cbox.Text = KnifeC
        Knife_Mbox.Text = KnifeM
        Knife_Ybox.Text = KnifeY
        Knife_Kbox.Text = KnifeK
        Knife_LineWidth.Text = KnifeWidth

        KLine_Cbox.Text = KlineC
        KLine_Mbox.Text = KlineM
        KLine_Ybox.Text = KlineY
        KLine_Kbox.Text = KlineK
        Line_LineWidth.Text = KlineWidth
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim a
        a = New Object
        a.UserAssign()
        MsgBox(a.CMYKCyan)
        MsgBox(a.CMYKMagenta)
        MsgBox(a.CMYKYellow)
        MsgBox(a.CMYKBlack)
        MsgBox(a.Name)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Val reads only the leading number, so "12abc" gives 12 and text with no leading digits
        ' gives 0.
        KnifeC = Val(Knife_Cbox.Text)
        KnifeM = Val(Knife_Mbox.Text)
        KnifeY = Val(Knife_Ybox.Text)
        KnifeK = Val(Knife_Kbox.Text)
        KnifeWidth = Val(Knife_LineWidth.Text)

        WriteDrawInf("Knife_C", KnifeC, "SeltaRiaSet", 0)
        WriteDrawInf("Knife_M", KnifeM, "SeltaRiaSet", 0)
        WriteDrawInf("Knife_Y", KnifeY, "SeltaRiaSet", 0)
        WriteDrawInf("Knife_K", KnifeK, "SeltaRiaSet", 0)
        WriteDrawInf("Knife_LineWidth", KnifeWidth, "SeltaRiaSet", 0)

        KlineC = Val(KLine_Cbox.Text)
        KlineM = Val(KLine_Mbox.Text)
        KlineY = Val(KLine_Ybox.Text)
        KlineK = Val(KLine_Kbox.Text)
        KlineWidth = Val(Line_LineWidth.Text)

        WriteDrawInf("Kline_C", KlineC, "SeltaRiaSet", 0)
        WriteDrawInf("Kline_M", KlineM, "SeltaRiaSet", 0)
        WriteDrawInf("Kline_Y", KlineY, "SeltaRiaSet", 0)
        WriteDrawInf("Kline_K", KlineK, "SeltaRiaSet", 0)
        ' The Kline width is stored under the key "Line_LineWidth", not "Kline_LineWidth", so any
        ' code that reads this setting must use that key.
        WriteDrawInf("Line_LineWidth", KlineWidth, "SeltaRiaSet", 0)
    End Sub

    Private Sub NumericUpDown3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Knife_Ybox.ValueChanged

    End Sub

    Private Sub NumericUpDown4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Knife_Kbox.ValueChanged

    End Sub

    Private Sub NumericUpDown9_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KLine_Mbox.ValueChanged

    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub
End Class
