<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BA027_Frm_畚箕盒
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

    '注意:  以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BA027_Frm_畚箕盒))
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TxtSD = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSH = New System.Windows.Forms.TextBox()
        Me.txtSW = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.DimensionChk = New System.Windows.Forms.CheckBox()
        Me.BuldChk = New System.Windows.Forms.CheckBox()
        Me.GuideLineChk = New System.Windows.Forms.CheckBox()
        Me.CutLineChk = New System.Windows.Forms.CheckBox()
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
        Me.GroupBox3.Controls.Add(Me.TxtSD)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.txtSH)
        Me.GroupBox3.Controls.Add(Me.txtSW)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Font = Nothing
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'TxtSD
        '
        Me.TxtSD.AccessibleDescription = Nothing
        Me.TxtSD.AccessibleName = Nothing
        resources.ApplyResources(Me.TxtSD, "TxtSD")
        Me.TxtSD.BackgroundImage = Nothing
        Me.TxtSD.Font = Nothing
        Me.TxtSD.Name = "TxtSD"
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
        'BA027_Frm_畚箕盒
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.GroupBox3)
        Me.Font = Nothing
        Me.Name = "BA027_Frm_畚箕盒"
        Me.Controls.SetChildIndex(Me.GroupBox3, 0)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSH As System.Windows.Forms.TextBox
    Friend WithEvents txtSW As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents DimensionChk As System.Windows.Forms.CheckBox
    Friend WithEvents BuldChk As System.Windows.Forms.CheckBox
    Friend WithEvents GuideLineChk As System.Windows.Forms.CheckBox
    Friend WithEvents CutLineChk As System.Windows.Forms.CheckBox
    Friend WithEvents TxtSD As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
