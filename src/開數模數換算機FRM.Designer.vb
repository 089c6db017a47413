<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class 開數模數換算機FRM
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	'注意: 以下為 Windows Form 設計工具所需的程序
	'可以使用 Windows Form 設計工具進行修改。
	'請不要使用程式碼編輯器進行修改。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(開數模數換算機FRM))
Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
Me.TitlePictureBox = New System.Windows.Forms.PictureBox
Me.Picture2 = New System.Windows.Forms.PictureBox
Me.GroupBox1 = New System.Windows.Forms.GroupBox
Me.Combo2 = New System.Windows.Forms.ComboBox
Me.Combo1 = New System.Windows.Forms.ComboBox
Me.Text1_1 = New System.Windows.Forms.TextBox
Me.Text1_0 = New System.Windows.Forms.TextBox
Me._Label1_4 = New System.Windows.Forms.Label
Me._Label1_1 = New System.Windows.Forms.Label
Me._Label1_0 = New System.Windows.Forms.Label
Me.Label2 = New System.Windows.Forms.Label
Me.Button2 = New System.Windows.Forms.Button
Me.Button1 = New System.Windows.Forms.Button
Me.GroupBox2 = New System.Windows.Forms.GroupBox
Me.Label3 = New System.Windows.Forms.Label
Me.Label1 = New System.Windows.Forms.Label
Me.Text1_3 = New System.Windows.Forms.TextBox
Me.Text1_2 = New System.Windows.Forms.TextBox
Me.Label1_5 = New System.Windows.Forms.Label
Me.Label1_2 = New System.Windows.Forms.Label
Me._Label1_3 = New System.Windows.Forms.Label
CType(Me.TitlePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
Me.GroupBox1.SuspendLayout()
Me.GroupBox2.SuspendLayout()
Me.SuspendLayout()
'
'TitlePictureBox
'
Me.TitlePictureBox.AccessibleDescription = Nothing
Me.TitlePictureBox.AccessibleName = Nothing
resources.ApplyResources(Me.TitlePictureBox, "TitlePictureBox")
Me.TitlePictureBox.BackgroundImage = Nothing
Me.TitlePictureBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
Me.TitlePictureBox.Font = Nothing
Me.TitlePictureBox.ImageLocation = Nothing
Me.TitlePictureBox.Name = "TitlePictureBox"
Me.TitlePictureBox.TabStop = False
Me.ToolTip1.SetToolTip(Me.TitlePictureBox, resources.GetString("TitlePictureBox.ToolTip"))
'
'Picture2
'
Me.Picture2.AccessibleDescription = Nothing
Me.Picture2.AccessibleName = Nothing
resources.ApplyResources(Me.Picture2, "Picture2")
Me.Picture2.BackColor = System.Drawing.Color.White
Me.Picture2.BackgroundImage = Nothing
Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
Me.Picture2.Font = Nothing
Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
Me.Picture2.ImageLocation = Nothing
Me.Picture2.Name = "Picture2"
Me.Picture2.TabStop = False
Me.ToolTip1.SetToolTip(Me.Picture2, resources.GetString("Picture2.ToolTip"))
'
'GroupBox1
'
Me.GroupBox1.AccessibleDescription = Nothing
Me.GroupBox1.AccessibleName = Nothing
resources.ApplyResources(Me.GroupBox1, "GroupBox1")
Me.GroupBox1.BackgroundImage = Nothing
Me.GroupBox1.Controls.Add(Me.Combo2)
Me.GroupBox1.Controls.Add(Me.Combo1)
Me.GroupBox1.Controls.Add(Me.Text1_1)
Me.GroupBox1.Controls.Add(Me.Text1_0)
Me.GroupBox1.Controls.Add(Me._Label1_4)
Me.GroupBox1.Controls.Add(Me._Label1_1)
Me.GroupBox1.Controls.Add(Me._Label1_0)
Me.GroupBox1.Font = Nothing
Me.GroupBox1.Name = "GroupBox1"
Me.GroupBox1.TabStop = False
Me.ToolTip1.SetToolTip(Me.GroupBox1, resources.GetString("GroupBox1.ToolTip"))
'
'Combo2
'
Me.Combo2.AccessibleDescription = Nothing
Me.Combo2.AccessibleName = Nothing
resources.ApplyResources(Me.Combo2, "Combo2")
Me.Combo2.BackColor = System.Drawing.SystemColors.Window
Me.Combo2.BackgroundImage = Nothing
Me.Combo2.Cursor = System.Windows.Forms.Cursors.Default
Me.Combo2.Font = Nothing
Me.Combo2.ForeColor = System.Drawing.SystemColors.WindowText
Me.Combo2.Items.AddRange(New Object(){resources.GetString("Combo2.Items"), resources.GetString("Combo2.Items1"), resources.GetString("Combo2.Items2")})
Me.Combo2.Name = "Combo2"
Me.ToolTip1.SetToolTip(Me.Combo2, resources.GetString("Combo2.ToolTip"))
'
'Combo1
'
Me.Combo1.AccessibleDescription = Nothing
Me.Combo1.AccessibleName = Nothing
resources.ApplyResources(Me.Combo1, "Combo1")
Me.Combo1.BackColor = System.Drawing.SystemColors.Window
Me.Combo1.BackgroundImage = Nothing
Me.Combo1.Cursor = System.Windows.Forms.Cursors.Default
Me.Combo1.ForeColor = System.Drawing.SystemColors.WindowText
Me.Combo1.Items.AddRange(New Object(){resources.GetString("Combo1.Items"), resources.GetString("Combo1.Items1"), resources.GetString("Combo1.Items2"), resources.GetString("Combo1.Items3"), resources.GetString("Combo1.Items4")})
Me.Combo1.Name = "Combo1"
Me.ToolTip1.SetToolTip(Me.Combo1, resources.GetString("Combo1.ToolTip"))
'
'Text1_1
'
Me.Text1_1.AcceptsReturn = True
Me.Text1_1.AccessibleDescription = Nothing
Me.Text1_1.AccessibleName = Nothing
resources.ApplyResources(Me.Text1_1, "Text1_1")
Me.Text1_1.BackColor = System.Drawing.Color.White
Me.Text1_1.BackgroundImage = Nothing
Me.Text1_1.Cursor = System.Windows.Forms.Cursors.IBeam
Me.Text1_1.ForeColor = System.Drawing.SystemColors.WindowText
Me.Text1_1.Name = "Text1_1"
Me.ToolTip1.SetToolTip(Me.Text1_1, resources.GetString("Text1_1.ToolTip"))
'
'Text1_0
'
Me.Text1_0.AcceptsReturn = True
Me.Text1_0.AccessibleDescription = Nothing
Me.Text1_0.AccessibleName = Nothing
resources.ApplyResources(Me.Text1_0, "Text1_0")
Me.Text1_0.BackColor = System.Drawing.Color.White
Me.Text1_0.BackgroundImage = Nothing
Me.Text1_0.Cursor = System.Windows.Forms.Cursors.IBeam
Me.Text1_0.ForeColor = System.Drawing.SystemColors.WindowText
Me.Text1_0.Name = "Text1_0"
Me.ToolTip1.SetToolTip(Me.Text1_0, resources.GetString("Text1_0.ToolTip"))
'
'_Label1_4
'
Me._Label1_4.AccessibleDescription = Nothing
Me._Label1_4.AccessibleName = Nothing
resources.ApplyResources(Me._Label1_4, "_Label1_4")
Me._Label1_4.BackColor = System.Drawing.Color.Transparent
Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
Me._Label1_4.Font = Nothing
Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
Me._Label1_4.Name = "_Label1_4"
Me.ToolTip1.SetToolTip(Me._Label1_4, resources.GetString("_Label1_4.ToolTip"))
'
'_Label1_1
'
Me._Label1_1.AccessibleDescription = Nothing
Me._Label1_1.AccessibleName = Nothing
resources.ApplyResources(Me._Label1_1, "_Label1_1")
Me._Label1_1.BackColor = System.Drawing.Color.Transparent
Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
Me._Label1_1.Font = Nothing
Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
Me._Label1_1.Name = "_Label1_1"
Me.ToolTip1.SetToolTip(Me._Label1_1, resources.GetString("_Label1_1.ToolTip"))
'
'_Label1_0
'
Me._Label1_0.AccessibleDescription = Nothing
Me._Label1_0.AccessibleName = Nothing
resources.ApplyResources(Me._Label1_0, "_Label1_0")
Me._Label1_0.BackColor = System.Drawing.Color.Transparent
Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
Me._Label1_0.Font = Nothing
Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
Me._Label1_0.Name = "_Label1_0"
Me.ToolTip1.SetToolTip(Me._Label1_0, resources.GetString("_Label1_0.ToolTip"))
'
'Label2
'
Me.Label2.AccessibleDescription = Nothing
Me.Label2.AccessibleName = Nothing
resources.ApplyResources(Me.Label2, "Label2")
Me.Label2.Name = "Label2"
Me.ToolTip1.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
'
'Button2
'
Me.Button2.AccessibleDescription = Nothing
Me.Button2.AccessibleName = Nothing
resources.ApplyResources(Me.Button2, "Button2")
Me.Button2.BackgroundImage = Nothing
Me.Button2.Font = Nothing
Me.Button2.Name = "Button2"
Me.ToolTip1.SetToolTip(Me.Button2, resources.GetString("Button2.ToolTip"))
Me.Button2.UseVisualStyleBackColor = True
'
'Button1
'
Me.Button1.AccessibleDescription = Nothing
Me.Button1.AccessibleName = Nothing
resources.ApplyResources(Me.Button1, "Button1")
Me.Button1.BackgroundImage = Nothing
Me.Button1.Font = Nothing
Me.Button1.Name = "Button1"
Me.ToolTip1.SetToolTip(Me.Button1, resources.GetString("Button1.ToolTip"))
Me.Button1.UseVisualStyleBackColor = True
'
'GroupBox2
'
Me.GroupBox2.AccessibleDescription = Nothing
Me.GroupBox2.AccessibleName = Nothing
resources.ApplyResources(Me.GroupBox2, "GroupBox2")
Me.GroupBox2.BackgroundImage = Nothing
Me.GroupBox2.Controls.Add(Me.Label3)
Me.GroupBox2.Controls.Add(Me.Label1)
Me.GroupBox2.Controls.Add(Me.Text1_3)
Me.GroupBox2.Controls.Add(Me.Text1_2)
Me.GroupBox2.Controls.Add(Me.Label1_5)
Me.GroupBox2.Controls.Add(Me.Label1_2)
Me.GroupBox2.Controls.Add(Me._Label1_3)
Me.GroupBox2.Controls.Add(Me.Label2)
Me.GroupBox2.Font = Nothing
Me.GroupBox2.Name = "GroupBox2"
Me.GroupBox2.TabStop = False
Me.ToolTip1.SetToolTip(Me.GroupBox2, resources.GetString("GroupBox2.ToolTip"))
'
'Label3
'
Me.Label3.AccessibleDescription = Nothing
Me.Label3.AccessibleName = Nothing
resources.ApplyResources(Me.Label3, "Label3")
Me.Label3.BackColor = System.Drawing.Color.Transparent
Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
Me.Label3.Font = Nothing
Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label3.Name = "Label3"
Me.ToolTip1.SetToolTip(Me.Label3, resources.GetString("Label3.ToolTip"))
'
'Label1
'
Me.Label1.AccessibleDescription = Nothing
Me.Label1.AccessibleName = Nothing
resources.ApplyResources(Me.Label1, "Label1")
Me.Label1.BackColor = System.Drawing.Color.Transparent
Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
Me.Label1.Font = Nothing
Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label1.Name = "Label1"
Me.ToolTip1.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
'
'Text1_3
'
Me.Text1_3.AcceptsReturn = True
Me.Text1_3.AccessibleDescription = Nothing
Me.Text1_3.AccessibleName = Nothing
resources.ApplyResources(Me.Text1_3, "Text1_3")
Me.Text1_3.BackColor = System.Drawing.SystemColors.Window
Me.Text1_3.BackgroundImage = Nothing
Me.Text1_3.Cursor = System.Windows.Forms.Cursors.IBeam
Me.Text1_3.ForeColor = System.Drawing.SystemColors.WindowText
Me.Text1_3.Name = "Text1_3"
Me.ToolTip1.SetToolTip(Me.Text1_3, resources.GetString("Text1_3.ToolTip"))
'
'Text1_2
'
Me.Text1_2.AcceptsReturn = True
Me.Text1_2.AccessibleDescription = Nothing
Me.Text1_2.AccessibleName = Nothing
resources.ApplyResources(Me.Text1_2, "Text1_2")
Me.Text1_2.BackColor = System.Drawing.SystemColors.Window
Me.Text1_2.BackgroundImage = Nothing
Me.Text1_2.Cursor = System.Windows.Forms.Cursors.IBeam
Me.Text1_2.ForeColor = System.Drawing.SystemColors.WindowText
Me.Text1_2.Name = "Text1_2"
Me.ToolTip1.SetToolTip(Me.Text1_2, resources.GetString("Text1_2.ToolTip"))
'
'Label1_5
'
Me.Label1_5.AccessibleDescription = Nothing
Me.Label1_5.AccessibleName = Nothing
resources.ApplyResources(Me.Label1_5, "Label1_5")
Me.Label1_5.BackColor = System.Drawing.Color.Transparent
Me.Label1_5.Cursor = System.Windows.Forms.Cursors.Default
Me.Label1_5.Font = Nothing
Me.Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label1_5.Name = "Label1_5"
Me.ToolTip1.SetToolTip(Me.Label1_5, resources.GetString("Label1_5.ToolTip"))
'
'Label1_2
'
Me.Label1_2.AccessibleDescription = Nothing
Me.Label1_2.AccessibleName = Nothing
resources.ApplyResources(Me.Label1_2, "Label1_2")
Me.Label1_2.BackColor = System.Drawing.Color.Transparent
Me.Label1_2.Cursor = System.Windows.Forms.Cursors.Default
Me.Label1_2.Font = Nothing
Me.Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label1_2.Name = "Label1_2"
Me.ToolTip1.SetToolTip(Me.Label1_2, resources.GetString("Label1_2.ToolTip"))
'
'_Label1_3
'
Me._Label1_3.AccessibleDescription = Nothing
Me._Label1_3.AccessibleName = Nothing
resources.ApplyResources(Me._Label1_3, "_Label1_3")
Me._Label1_3.BackColor = System.Drawing.Color.Transparent
Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
Me._Label1_3.Font = Nothing
Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
Me._Label1_3.Name = "_Label1_3"
Me.ToolTip1.SetToolTip(Me._Label1_3, resources.GetString("_Label1_3.ToolTip"))
'
'開數模數換算機FRM
'
Me.AccessibleDescription = Nothing
Me.AccessibleName = Nothing
resources.ApplyResources(Me, "$this")
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
Me.BackgroundImage = Nothing
Me.Controls.Add(Me.GroupBox2)
Me.Controls.Add(Me.Button2)
Me.Controls.Add(Me.Button1)
Me.Controls.Add(Me.GroupBox1)
Me.Controls.Add(Me.Picture2)
Me.Controls.Add(Me.TitlePictureBox)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.Font = Nothing
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
Me.Icon = Nothing
Me.MaximizeBox = False
Me.Name = "開數模數換算機FRM"
Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
CType(Me.TitlePictureBox, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
Me.GroupBox1.ResumeLayout(False)
Me.GroupBox1.PerformLayout
Me.GroupBox2.ResumeLayout(False)
Me.GroupBox2.PerformLayout
Me.ResumeLayout(False)

End Sub
	Friend WithEvents TitlePictureBox As System.Windows.Forms.PictureBox
	Public WithEvents Picture2 As System.Windows.Forms.PictureBox
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Public WithEvents Combo2 As System.Windows.Forms.ComboBox
	Public WithEvents Combo1 As System.Windows.Forms.ComboBox
    Public WithEvents Text1_1 As System.Windows.Forms.TextBox
    Public WithEvents Text1_0 As System.Windows.Forms.TextBox
    Public WithEvents _Label1_4 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Button2 As System.Windows.Forms.Button
	Friend WithEvents Button1 As System.Windows.Forms.Button
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Text1_3 As System.Windows.Forms.TextBox
    Public WithEvents Text1_2 As System.Windows.Forms.TextBox
    Public WithEvents Label1_5 As System.Windows.Forms.Label
    Public WithEvents Label1_2 As System.Windows.Forms.Label
    Public WithEvents _Label1_3 As System.Windows.Forms.Label
#End Region 
End Class
