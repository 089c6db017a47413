<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BA021_Frm_心鎖盒
    Inherits frmBase

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BA021_Frm_心鎖盒))
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtSW = New System.Windows.Forms.TextBox
        Me.txtSL = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtSW)
        Me.GroupBox3.Controls.Add(Me.txtSL)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.Label23)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'txtSW
        '
        resources.ApplyResources(Me.txtSW, "txtSW")
        Me.txtSW.Name = "txtSW"
        '
        'txtSL
        '
        Me.txtSL.AcceptsReturn = True
        resources.ApplyResources(Me.txtSL, "txtSL")
        Me.txtSL.BackColor = System.Drawing.SystemColors.Window
        Me.txtSL.Name = "txtSL"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.RadioButton9)
        Me.GroupBox7.Controls.Add(Me.RadioButton7)
        Me.GroupBox7.Controls.Add(Me.RadioButton8)
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'RadioButton9
        '
        resources.ApplyResources(Me.RadioButton9, "RadioButton9")
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        resources.ApplyResources(Me.RadioButton7, "RadioButton7")
        Me.RadioButton7.Checked = True
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        resources.ApplyResources(Me.RadioButton8, "RadioButton8")
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'Chk_Dimension_A
        '
        Me.Chk_Dimension_A.Checked = True
        Me.Chk_Dimension_A.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.Chk_Dimension_A, "Chk_Dimension_A")
        Me.Chk_Dimension_A.Name = "Chk_Dimension_A"
        Me.Chk_Dimension_A.UseVisualStyleBackColor = True
        '
        'Chk_Buld_A
        '
        Me.Chk_Buld_A.Checked = True
        Me.Chk_Buld_A.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.Chk_Buld_A, "Chk_Buld_A")
        Me.Chk_Buld_A.Name = "Chk_Buld_A"
        Me.Chk_Buld_A.UseVisualStyleBackColor = True
        '
        'Chk_GuideLine_A
        '
        Me.Chk_GuideLine_A.Checked = True
        Me.Chk_GuideLine_A.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.Chk_GuideLine_A, "Chk_GuideLine_A")
        Me.Chk_GuideLine_A.Name = "Chk_GuideLine_A"
        Me.Chk_GuideLine_A.UseVisualStyleBackColor = True
        '
        'Chk_CutLine_A
        '
        Me.Chk_CutLine_A.Checked = True
        Me.Chk_CutLine_A.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.Chk_CutLine_A, "Chk_CutLine_A")
        Me.Chk_CutLine_A.Name = "Chk_CutLine_A"
        Me.Chk_CutLine_A.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'BA021_Frm_心鎖盒
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox3)
        Me.Name = "BA021_Frm_心鎖盒"
        Me.Controls.SetChildIndex(Me.GroupBox3, 0)
        Me.Controls.SetChildIndex(Me.GroupBox7, 0)
        Me.Controls.SetChildIndex(Me.CheckBox1, 0)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSW As System.Windows.Forms.TextBox
    Friend WithEvents txtSL As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_DimensionA As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_BuldA As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_GuideLineA As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_CutLineA As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_DimensionB As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_BuldB As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_GuideLineB As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_CutLineB As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_DimensionC As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_BuldC As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_GuideLineC As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_CutLineC As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_DimensionE As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_BuldE As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_GuideLineE As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_CutLineE As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox

End Class
