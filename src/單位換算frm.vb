''' <summary>
''' The unit converter of the 工具 tab: the length in TextBox1, in ComboBox1's unit, is shown in
''' TextBox2 in ComboBox2's unit (mm, cm, 吋, 點).
''' </summary>
Public Class 單位換算frm
    ''' <summary>Millimetres in one of each unit of the lists, in their order.</summary>
    Private ReadOnly UnitMM() As Double = {1, 10, 25.4, 25.4 / 72}

    Private Sub 單位換算frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Resources.Resources.單位換算
        ComboBox1.SelectedIndex = 0
        ComboBox2.SelectedIndex = 3
    End Sub

    Private Sub Convert(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged, ComboBox1.SelectedIndexChanged, ComboBox2.SelectedIndexChanged
        If ComboBox1.SelectedIndex < 0 Or ComboBox2.SelectedIndex < 0 Then Exit Sub
        TextBox2.Text = Math.Round(Val(TextBox1.Text) * UnitMM(ComboBox1.SelectedIndex) / UnitMM(ComboBox2.SelectedIndex), 4)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub 單位換算frm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        StarUp_frm.Show()
    End Sub
End Class
