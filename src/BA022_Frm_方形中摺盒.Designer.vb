<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BA022_Frm_方形中摺盒
    Inherits SeltaRia.frmBase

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BA022_Frm_方形中摺盒))
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtSH = New System.Windows.Forms.TextBox
        Me.txtSW = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.LabelX1 = New System.Windows.Forms.Label
        Me.DimensionChk = New System.Windows.Forms.CheckBox
        Me.BuldChk = New System.Windows.Forms.CheckBox
        Me.GuideLineChk = New System.Windows.Forms.CheckBox
        Me.CutLineChk = New System.Windows.Forms.CheckBox
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'RadioButtonA3A
        '
        Me.RadioButtonA3A.AccessibleDescription = Nothing
        Me.RadioButtonA3A.AccessibleName = Nothing
        resources.ApplyResources(Me.RadioButtonA3A, "RadioButtonA3A")
        Me.RadioButtonA3A.BackgroundImage = Nothing
        Me.RadioButtonA3A.Font = Nothing
        '
        'GroupBox3
        '
        Me.GroupBox3.AccessibleDescription = Nothing
        Me.GroupBox3.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.BackgroundImage = Nothing
        Me.GroupBox3.Controls.Add(Me.txtSH)
        Me.GroupBox3.Controls.Add(Me.txtSW)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Font = Nothing
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'txtSH
        '
        Me.txtSH.AccessibleDescription = Nothing
        Me.txtSH.AccessibleName = Nothing
        resources.ApplyResources(Me.txtSH, "txtSH")
        Me.txtSH.BackgroundImage = Nothing
        Me.txtSH.Font = Nothing
        Me.txtSH.Name = "txtSH"
        '
        'txtSW
        '
        Me.txtSW.AccessibleDescription = Nothing
        Me.txtSW.AccessibleName = Nothing
        resources.ApplyResources(Me.txtSW, "txtSW")
        Me.txtSW.BackgroundImage = Nothing
        Me.txtSW.Font = Nothing
        Me.txtSW.Name = "txtSW"
        '
        'Label18
        '
        Me.Label18.AccessibleDescription = Nothing
        Me.Label18.AccessibleName = Nothing
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Font = Nothing
        Me.Label18.Name = "Label18"
        '
        'Label20
        '
        Me.Label20.AccessibleDescription = Nothing
        Me.Label20.AccessibleName = Nothing
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Font = Nothing
        Me.Label20.Name = "Label20"
        '
        'Label22
        '
        Me.Label22.AccessibleDescription = Nothing
        Me.Label22.AccessibleName = Nothing
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Font = Nothing
        Me.Label22.Name = "Label22"
        '
        'Label23
        '
        Me.Label23.AccessibleDescription = Nothing
        Me.Label23.AccessibleName = Nothing
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Font = Nothing
        Me.Label23.Name = "Label23"
        '
        'GroupBox5
        '
        Me.GroupBox5.AccessibleDescription = Nothing
        Me.GroupBox5.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.BackgroundImage = Nothing
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.TextBox6)
        Me.GroupBox5.Controls.Add(Me.TextBox5)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Font = Nothing
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = Nothing
        Me.Label10.AccessibleName = Nothing
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Font = Nothing
        Me.Label10.Name = "Label10"
        '
        'TextBox6
        '
        Me.TextBox6.AccessibleDescription = Nothing
        Me.TextBox6.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox6, "TextBox6")
        Me.TextBox6.BackgroundImage = Nothing
        Me.TextBox6.Font = Nothing
        Me.TextBox6.Name = "TextBox6"
        '
        'TextBox5
        '
        Me.TextBox5.AccessibleDescription = Nothing
        Me.TextBox5.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox5, "TextBox5")
        Me.TextBox5.BackgroundImage = Nothing
        Me.TextBox5.Font = Nothing
        Me.TextBox5.Name = "TextBox5"
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = Nothing
        Me.Label9.AccessibleName = Nothing
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Font = Nothing
        Me.Label9.Name = "Label9"
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = Nothing
        Me.Label8.AccessibleName = Nothing
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Font = Nothing
        Me.Label8.Name = "Label8"
        '
        'LabelX1
        '
        Me.LabelX1.AccessibleDescription = Nothing
        Me.LabelX1.AccessibleName = Nothing
        resources.ApplyResources(Me.LabelX1, "LabelX1")
        Me.LabelX1.Font = Nothing
        Me.LabelX1.Name = "LabelX1"
        '
        'DimensionChk
        '
        Me.DimensionChk.AccessibleDescription = Nothing
        Me.DimensionChk.AccessibleName = Nothing
        resources.ApplyResources(Me.DimensionChk, "DimensionChk")
        Me.DimensionChk.BackgroundImage = Nothing
        Me.DimensionChk.Checked = True
        Me.DimensionChk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DimensionChk.Font = Nothing
        Me.DimensionChk.Name = "DimensionChk"
        Me.DimensionChk.UseVisualStyleBackColor = True
        '
        'BuldChk
        '
        Me.BuldChk.AccessibleDescription = Nothing
        Me.BuldChk.AccessibleName = Nothing
        resources.ApplyResources(Me.BuldChk, "BuldChk")
        Me.BuldChk.BackgroundImage = Nothing
        Me.BuldChk.Checked = True
        Me.BuldChk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.BuldChk.Font = Nothing
        Me.BuldChk.Name = "BuldChk"
        Me.BuldChk.UseVisualStyleBackColor = True
        '
        'GuideLineChk
        '
        Me.GuideLineChk.AccessibleDescription = Nothing
        Me.GuideLineChk.AccessibleName = Nothing
        resources.ApplyResources(Me.GuideLineChk, "GuideLineChk")
        Me.GuideLineChk.BackgroundImage = Nothing
        Me.GuideLineChk.Checked = True
        Me.GuideLineChk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GuideLineChk.Font = Nothing
        Me.GuideLineChk.Name = "GuideLineChk"
        Me.GuideLineChk.UseVisualStyleBackColor = True
        '
        'CutLineChk
        '
        Me.CutLineChk.AccessibleDescription = Nothing
        Me.CutLineChk.AccessibleName = Nothing
        resources.ApplyResources(Me.CutLineChk, "CutLineChk")
        Me.CutLineChk.BackgroundImage = Nothing
        Me.CutLineChk.Checked = True
        Me.CutLineChk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CutLineChk.Font = Nothing
        Me.CutLineChk.Name = "CutLineChk"
        Me.CutLineChk.UseVisualStyleBackColor = True
        '
        'BA022_Frm_方形中摺盒
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Font = Nothing
        Me.Name = "BA022_Frm_方形中摺盒"
        Me.Controls.SetChildIndex(Me.GroupBox3, 0)
        Me.Controls.SetChildIndex(Me.GroupBox5, 0)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSH As System.Windows.Forms.TextBox
    Friend WithEvents txtSW As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DimensionChk As System.Windows.Forms.CheckBox
    Friend WithEvents BuldChk As System.Windows.Forms.CheckBox
    Friend WithEvents GuideLineChk As System.Windows.Forms.CheckBox
    Friend WithEvents CutLineChk As System.Windows.Forms.CheckBox
    Friend WithEvents LabelX1 As System.Windows.Forms.Label
End Class
