<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BA011_Frm_裝瓶盒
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BA011_Frm_裝瓶盒))
		Me.GroupBox6 = New System.Windows.Forms.GroupBox
		Me.CheckBox5 = New System.Windows.Forms.CheckBox
		Me.Label8 = New System.Windows.Forms.Label
		Me.TextBox8 = New System.Windows.Forms.TextBox
		Me.Label13 = New System.Windows.Forms.Label
		Me.TextBox7 = New System.Windows.Forms.TextBox
		Me.Label12 = New System.Windows.Forms.Label
		Me.TextBox3 = New System.Windows.Forms.TextBox
		Me.TextBox2 = New System.Windows.Forms.TextBox
		Me.TextBox1 = New System.Windows.Forms.TextBox
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.GroupBox3 = New System.Windows.Forms.GroupBox
		Me.PastRight_Check = New System.Windows.Forms.RadioButton
		Me.PastLeft_Check = New System.Windows.Forms.RadioButton
		Me.GroupBox6.SuspendLayout()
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
		'GroupBox6
		'
		Me.GroupBox6.AccessibleDescription = Nothing
		Me.GroupBox6.AccessibleName = Nothing
		resources.ApplyResources(Me.GroupBox6, "GroupBox6")
		Me.GroupBox6.BackgroundImage = Nothing
		Me.GroupBox6.Controls.Add(Me.CheckBox5)
		Me.GroupBox6.Controls.Add(Me.Label8)
		Me.GroupBox6.Controls.Add(Me.TextBox8)
		Me.GroupBox6.Controls.Add(Me.Label13)
		Me.GroupBox6.Controls.Add(Me.TextBox7)
		Me.GroupBox6.Controls.Add(Me.Label12)
		Me.GroupBox6.Controls.Add(Me.TextBox3)
		Me.GroupBox6.Controls.Add(Me.TextBox2)
		Me.GroupBox6.Controls.Add(Me.TextBox1)
		Me.GroupBox6.Controls.Add(Me.Label6)
		Me.GroupBox6.Controls.Add(Me.Label5)
		Me.GroupBox6.Controls.Add(Me.Label4)
		Me.GroupBox6.Controls.Add(Me.Label3)
		Me.GroupBox6.Controls.Add(Me.Label2)
		Me.GroupBox6.Controls.Add(Me.Label9)
		Me.GroupBox6.Font = Nothing
		Me.GroupBox6.Name = "GroupBox6"
		Me.GroupBox6.TabStop = False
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
		'Label8
		'
		Me.Label8.AccessibleDescription = Nothing
		Me.Label8.AccessibleName = Nothing
		resources.ApplyResources(Me.Label8, "Label8")
		Me.Label8.Font = Nothing
		Me.Label8.Name = "Label8"
		'
		'TextBox8
		'
		Me.TextBox8.AccessibleDescription = Nothing
		Me.TextBox8.AccessibleName = Nothing
		resources.ApplyResources(Me.TextBox8, "TextBox8")
		Me.TextBox8.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox8.BackgroundImage = Nothing
		Me.TextBox8.Font = Nothing
		Me.TextBox8.Name = "TextBox8"
		'
		'Label13
		'
		Me.Label13.AccessibleDescription = Nothing
		Me.Label13.AccessibleName = Nothing
		resources.ApplyResources(Me.Label13, "Label13")
		Me.Label13.Font = Nothing
		Me.Label13.Name = "Label13"
		'
		'TextBox7
		'
		Me.TextBox7.AccessibleDescription = Nothing
		Me.TextBox7.AccessibleName = Nothing
		resources.ApplyResources(Me.TextBox7, "TextBox7")
		Me.TextBox7.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox7.BackgroundImage = Nothing
		Me.TextBox7.Font = Nothing
		Me.TextBox7.Name = "TextBox7"
		'
		'Label12
		'
		Me.Label12.AccessibleDescription = Nothing
		Me.Label12.AccessibleName = Nothing
		resources.ApplyResources(Me.Label12, "Label12")
		Me.Label12.Font = Nothing
		Me.Label12.Name = "Label12"
		'
		'TextBox3
		'
		Me.TextBox3.AccessibleDescription = Nothing
		Me.TextBox3.AccessibleName = Nothing
		resources.ApplyResources(Me.TextBox3, "TextBox3")
		Me.TextBox3.BackgroundImage = Nothing
		Me.TextBox3.Font = Nothing
		Me.TextBox3.Name = "TextBox3"
		'
		'TextBox2
		'
		Me.TextBox2.AccessibleDescription = Nothing
		Me.TextBox2.AccessibleName = Nothing
		resources.ApplyResources(Me.TextBox2, "TextBox2")
		Me.TextBox2.BackgroundImage = Nothing
		Me.TextBox2.Font = Nothing
		Me.TextBox2.Name = "TextBox2"
		'
		'TextBox1
		'
		Me.TextBox1.AccessibleDescription = Nothing
		Me.TextBox1.AccessibleName = Nothing
		resources.ApplyResources(Me.TextBox1, "TextBox1")
		Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
		Me.TextBox1.BackgroundImage = Nothing
		Me.TextBox1.Font = Nothing
		Me.TextBox1.Name = "TextBox1"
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
		'Label9
		'
		Me.Label9.AccessibleDescription = Nothing
		Me.Label9.AccessibleName = Nothing
		resources.ApplyResources(Me.Label9, "Label9")
		Me.Label9.Font = Nothing
		Me.Label9.Name = "Label9"
		'
		'GroupBox3
		'
		Me.GroupBox3.AccessibleDescription = Nothing
		Me.GroupBox3.AccessibleName = Nothing
		resources.ApplyResources(Me.GroupBox3, "GroupBox3")
		Me.GroupBox3.BackgroundImage = Nothing
		Me.GroupBox3.Controls.Add(Me.PastRight_Check)
		Me.GroupBox3.Controls.Add(Me.PastLeft_Check)
		Me.GroupBox3.Font = Nothing
		Me.GroupBox3.Name = "GroupBox3"
		Me.GroupBox3.TabStop = False
		'
		'PastRight_Check
		'
		Me.PastRight_Check.AccessibleDescription = Nothing
		Me.PastRight_Check.AccessibleName = Nothing
		resources.ApplyResources(Me.PastRight_Check, "PastRight_Check")
		Me.PastRight_Check.BackgroundImage = Nothing
		Me.PastRight_Check.Font = Nothing
		Me.PastRight_Check.Name = "PastRight_Check"
		Me.PastRight_Check.UseVisualStyleBackColor = True
		'
		'PastLeft_Check
		'
		Me.PastLeft_Check.AccessibleDescription = Nothing
		Me.PastLeft_Check.AccessibleName = Nothing
		resources.ApplyResources(Me.PastLeft_Check, "PastLeft_Check")
		Me.PastLeft_Check.BackgroundImage = Nothing
		Me.PastLeft_Check.Checked = True
		Me.PastLeft_Check.Font = Nothing
		Me.PastLeft_Check.Name = "PastLeft_Check"
		Me.PastLeft_Check.TabStop = True
		Me.PastLeft_Check.UseVisualStyleBackColor = True
		'
		'BA011_Frm_裝瓶盒
		'
		Me.AccessibleDescription = Nothing
		Me.AccessibleName = Nothing
		resources.ApplyResources(Me, "$this")
		Me.BackgroundImage = Nothing
		Me.Controls.Add(Me.GroupBox6)
		Me.Controls.Add(Me.GroupBox3)
		Me.Font = Nothing
		Me.Name = "BA011_Frm_裝瓶盒"
		Me.Controls.SetChildIndex(Me.GroupBox3, 0)
		Me.Controls.SetChildIndex(Me.GroupBox6, 0)
		Me.GroupBox6.ResumeLayout(False)
		Me.GroupBox6.PerformLayout()
		Me.GroupBox3.ResumeLayout(False)
		Me.GroupBox3.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
	Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
	Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
	Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents PastRight_Check As System.Windows.Forms.RadioButton
    Friend WithEvents PastLeft_Check As System.Windows.Forms.RadioButton

End Class
