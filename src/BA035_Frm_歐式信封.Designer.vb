<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BA035_Frm_歐式信封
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BA035_Frm_歐式信封))
        Me.GroupBox3A = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox5A = New System.Windows.Forms.TextBox
        Me.TextBox4A = New System.Windows.Forms.TextBox
        Me.TextBox3A = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.TextBox1A = New System.Windows.Forms.TextBox
        Me.TextBoxA = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.GroupBox3A.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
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
        'GroupBox3A
        '
        Me.GroupBox3A.AccessibleDescription = Nothing
        Me.GroupBox3A.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox3A, "GroupBox3A")
        Me.GroupBox3A.BackgroundImage = Nothing
        Me.GroupBox3A.Controls.Add(Me.Label6)
        Me.GroupBox3A.Controls.Add(Me.Label5)
        Me.GroupBox3A.Controls.Add(Me.Label4)
        Me.GroupBox3A.Controls.Add(Me.TextBox5A)
        Me.GroupBox3A.Controls.Add(Me.TextBox4A)
        Me.GroupBox3A.Controls.Add(Me.TextBox3A)
        Me.GroupBox3A.Controls.Add(Me.Label3)
        Me.GroupBox3A.Controls.Add(Me.Label2)
        Me.GroupBox3A.Controls.Add(Me.Label8)
        Me.GroupBox3A.Controls.Add(Me.CheckBox5)
        Me.GroupBox3A.Controls.Add(Me.TextBox1A)
        Me.GroupBox3A.Controls.Add(Me.TextBoxA)
        Me.GroupBox3A.Controls.Add(Me.Label19)
        Me.GroupBox3A.Controls.Add(Me.Label20)
        Me.GroupBox3A.Controls.Add(Me.Label21)
        Me.GroupBox3A.Controls.Add(Me.Label23)
        Me.GroupBox3A.Font = Nothing
        Me.GroupBox3A.Name = "GroupBox3A"
        Me.GroupBox3A.TabStop = False
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Font = Nothing
        Me.Label6.Name = "Label6"
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Font = Nothing
        Me.Label5.Name = "Label5"
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        '
        'TextBox5A
        '
        Me.TextBox5A.AccessibleDescription = Nothing
        Me.TextBox5A.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox5A, "TextBox5A")
        Me.TextBox5A.BackgroundImage = Nothing
        Me.TextBox5A.Font = Nothing
        Me.TextBox5A.Name = "TextBox5A"
        '
        'TextBox4A
        '
        Me.TextBox4A.AccessibleDescription = Nothing
        Me.TextBox4A.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox4A, "TextBox4A")
        Me.TextBox4A.BackgroundImage = Nothing
        Me.TextBox4A.Font = Nothing
        Me.TextBox4A.Name = "TextBox4A"
        '
        'TextBox3A
        '
        Me.TextBox3A.AccessibleDescription = Nothing
        Me.TextBox3A.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox3A, "TextBox3A")
        Me.TextBox3A.BackgroundImage = Nothing
        Me.TextBox3A.Font = Nothing
        Me.TextBox3A.Name = "TextBox3A"
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = Nothing
        Me.Label8.AccessibleName = Nothing
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Font = Nothing
        Me.Label8.Name = "Label8"
        '
        'CheckBox5
        '
        Me.CheckBox5.AccessibleDescription = Nothing
        Me.CheckBox5.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox5, "CheckBox5")
        Me.CheckBox5.BackgroundImage = Nothing
        Me.CheckBox5.Font = Nothing
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'TextBox1A
        '
        Me.TextBox1A.AccessibleDescription = Nothing
        Me.TextBox1A.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox1A, "TextBox1A")
        Me.TextBox1A.BackgroundImage = Nothing
        Me.TextBox1A.Font = Nothing
        Me.TextBox1A.Name = "TextBox1A"
        '
        'TextBoxA
        '
        Me.TextBoxA.AccessibleDescription = Nothing
        Me.TextBoxA.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBoxA, "TextBoxA")
        Me.TextBoxA.BackgroundImage = Nothing
        Me.TextBoxA.Font = Nothing
        Me.TextBoxA.Name = "TextBoxA"
        '
        'Label19
        '
        Me.Label19.AccessibleDescription = Nothing
        Me.Label19.AccessibleName = Nothing
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Font = Nothing
        Me.Label19.Name = "Label19"
        '
        'Label20
        '
        Me.Label20.AccessibleDescription = Nothing
        Me.Label20.AccessibleName = Nothing
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Font = Nothing
        Me.Label20.Name = "Label20"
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
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = Nothing
        Me.GroupBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.BackgroundImage = Nothing
        Me.GroupBox2.Controls.Add(Me.RadioButton5)
        Me.GroupBox2.Controls.Add(Me.RadioButton6)
        Me.GroupBox2.Controls.Add(Me.RadioButton7)
        Me.GroupBox2.Font = Nothing
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'RadioButton5
        '
        Me.RadioButton5.AccessibleDescription = Nothing
        Me.RadioButton5.AccessibleName = Nothing
        resources.ApplyResources(Me.RadioButton5, "RadioButton5")
        Me.RadioButton5.BackgroundImage = Nothing
        Me.RadioButton5.Checked = True
        Me.RadioButton5.Font = Nothing
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AccessibleDescription = Nothing
        Me.RadioButton6.AccessibleName = Nothing
        resources.ApplyResources(Me.RadioButton6, "RadioButton6")
        Me.RadioButton6.BackgroundImage = Nothing
        Me.RadioButton6.Font = Nothing
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AccessibleDescription = Nothing
        Me.RadioButton7.AccessibleName = Nothing
        resources.ApplyResources(Me.RadioButton7, "RadioButton7")
        Me.RadioButton7.BackgroundImage = Nothing
        Me.RadioButton7.Checked = False
        Me.RadioButton7.Font = Nothing
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'BA035_Frm_歐式信封
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.GroupBox3A)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = Nothing
        Me.Name = "BA035_Frm_歐式信封"
        Me.Controls.SetChildIndex(Me.GroupBox2, 0)
        Me.Controls.SetChildIndex(Me.GroupBox3A, 0)
        Me.GroupBox3A.ResumeLayout(False)
        Me.GroupBox3A.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox3A As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox5A As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4A As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3A As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1A As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxA As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
End Class
