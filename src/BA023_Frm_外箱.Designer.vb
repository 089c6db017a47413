<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BA023_Frm_外箱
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BA023_Frm_外箱))
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TxtSW = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSH = New System.Windows.Forms.TextBox()
        Me.txtSL = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.DimensionChk = New System.Windows.Forms.CheckBox()
        Me.BuldChk = New System.Windows.Forms.CheckBox()
        Me.GuideLineChk = New System.Windows.Forms.CheckBox()
        Me.CutLineChk = New System.Windows.Forms.CheckBox()
        Me.RadioA1 = New System.Windows.Forms.RadioButton()
        Me.RadioA5 = New System.Windows.Forms.RadioButton()
        Me.RadioA1A5 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3.SuspendLayout()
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
        Me.GroupBox3.Controls.Add(Me.TxtSW)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.txtSH)
        Me.GroupBox3.Controls.Add(Me.txtSL)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Font = Nothing
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'TxtSW
        '
        Me.TxtSW.AcceptsTab = True
        Me.TxtSW.AccessibleDescription = Nothing
        Me.TxtSW.AccessibleName = Nothing
        resources.ApplyResources(Me.TxtSW, "TxtSW")
        Me.TxtSW.BackgroundImage = Nothing
        Me.TxtSW.Font = Nothing
        Me.TxtSW.Name = "TxtSW"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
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
        'txtSL
        '
        Me.txtSL.AccessibleDescription = Nothing
        Me.txtSL.AccessibleName = Nothing
        resources.ApplyResources(Me.txtSL, "txtSL")
        Me.txtSL.BackgroundImage = Nothing
        Me.txtSL.Font = Nothing
        Me.txtSL.Name = "txtSL"
        '
        'Label18
        '
        Me.Label18.AccessibleDescription = Nothing
        Me.Label18.AccessibleName = Nothing
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Font = Nothing
        Me.Label18.Name = "Label18"
        '
        'Label19
        '
        Me.Label19.AccessibleDescription = Nothing
        Me.Label19.AccessibleName = Nothing
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Font = Nothing
        Me.Label19.Name = "Label19"
        '
        'Label21
        '
        Me.Label21.AccessibleDescription = Nothing
        Me.Label21.AccessibleName = Nothing
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Font = Nothing
        Me.Label21.Name = "Label21"
        '
        'Label23
        '
        Me.Label23.AccessibleDescription = Nothing
        Me.Label23.AccessibleName = Nothing
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Font = Nothing
        Me.Label23.Name = "Label23"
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
        'RadioA1
        '
        Me.RadioA1.AccessibleDescription = Nothing
        Me.RadioA1.AccessibleName = Nothing
        resources.ApplyResources(Me.RadioA1, "RadioA1")
        Me.RadioA1.BackgroundImage = Nothing
        Me.RadioA1.Font = Nothing
        Me.RadioA1.Name = "RadioA1"
        Me.RadioA1.UseVisualStyleBackColor = True
        '
        'RadioA5
        '
        Me.RadioA5.AccessibleDescription = Nothing
        Me.RadioA5.AccessibleName = Nothing
        resources.ApplyResources(Me.RadioA5, "RadioA5")
        Me.RadioA5.BackgroundImage = Nothing
        Me.RadioA5.Checked = True
        Me.RadioA5.Font = Nothing
        Me.RadioA5.Name = "RadioA5"
        Me.RadioA5.TabStop = True
        Me.RadioA5.UseVisualStyleBackColor = True
        '
        'RadioA1A5
        '
        Me.RadioA1A5.AccessibleDescription = Nothing
        Me.RadioA1A5.AccessibleName = Nothing
        resources.ApplyResources(Me.RadioA1A5, "RadioA1A5")
        Me.RadioA1A5.BackgroundImage = Nothing
        Me.RadioA1A5.Font = Nothing
        Me.RadioA1A5.Name = "RadioA1A5"
        Me.RadioA1A5.UseVisualStyleBackColor = True
        '
        'BA023_Frm_外箱
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.RadioA1A5)
        Me.Controls.Add(Me.RadioA5)
        Me.Controls.Add(Me.RadioA1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Font = Nothing
        Me.Name = "BA023_Frm_外箱"
        Me.Controls.SetChildIndex(Me.GroupBox3, 0)
        Me.Controls.SetChildIndex(Me.RadioA1, 0)
        Me.Controls.SetChildIndex(Me.RadioA5, 0)
        Me.Controls.SetChildIndex(Me.RadioA1A5, 0)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSH As System.Windows.Forms.TextBox
    Friend WithEvents txtSL As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents DimensionChk As System.Windows.Forms.CheckBox
    Friend WithEvents BuldChk As System.Windows.Forms.CheckBox
    Friend WithEvents GuideLineChk As System.Windows.Forms.CheckBox
    Friend WithEvents CutLineChk As System.Windows.Forms.CheckBox
    Friend WithEvents TxtSW As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RadioA1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioA5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioA1A5 As System.Windows.Forms.RadioButton
End Class
