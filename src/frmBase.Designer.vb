<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBase
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意:  以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBase))
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.TitlePictureBox = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBoxPaperDep = New System.Windows.Forms.GroupBox
        Me.Lab_Depmm = New System.Windows.Forms.Label
        Me.Tex_PaperDepthA = New System.Windows.Forms.TextBox
        Me.RadioButtonA4A = New System.Windows.Forms.RadioButton
        Me.RadioButtonA3A = New System.Windows.Forms.RadioButton
        Me.RadioButtonA2A = New System.Windows.Forms.RadioButton
        Me.RadioButtonA1A = New System.Windows.Forms.RadioButton
        Me.GroupBoxZ = New System.Windows.Forms.GroupBox
        Me.Chk_Dimension_A = New System.Windows.Forms.CheckBox
        Me.Chk_Buld_A = New System.Windows.Forms.CheckBox
        Me.Chk_GuideLine_A = New System.Windows.Forms.CheckBox
        Me.Chk_CutLine_A = New System.Windows.Forms.CheckBox
        Me.Comb_CorelVer = New System.Windows.Forms.ComboBox
        Me.Lab_PictureSoftWare = New System.Windows.Forms.Label
        CType(Me.TitlePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxPaperDep.SuspendLayout()
        Me.GroupBoxZ.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button2.FlatAppearance.BorderSize = 2
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TitlePictureBox
        '
        resources.ApplyResources(Me.TitlePictureBox, "TitlePictureBox")
        Me.TitlePictureBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TitlePictureBox.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TitlePictureBox.Name = "TitlePictureBox"
        Me.TitlePictureBox.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'GroupBoxPaperDep
        '
        Me.GroupBoxPaperDep.Controls.Add(Me.Lab_Depmm)
        Me.GroupBoxPaperDep.Controls.Add(Me.Tex_PaperDepthA)
        Me.GroupBoxPaperDep.Controls.Add(Me.RadioButtonA4A)
        Me.GroupBoxPaperDep.Controls.Add(Me.RadioButtonA3A)
        Me.GroupBoxPaperDep.Controls.Add(Me.RadioButtonA2A)
        Me.GroupBoxPaperDep.Controls.Add(Me.RadioButtonA1A)
        resources.ApplyResources(Me.GroupBoxPaperDep, "GroupBoxPaperDep")
        Me.GroupBoxPaperDep.Name = "GroupBoxPaperDep"
        Me.GroupBoxPaperDep.TabStop = False
        '
        'Lab_Depmm
        '
        resources.ApplyResources(Me.Lab_Depmm, "Lab_Depmm")
        Me.Lab_Depmm.Name = "Lab_Depmm"
        '
        'Tex_PaperDepthA
        '
        Me.Tex_PaperDepthA.AcceptsTab = True
        resources.ApplyResources(Me.Tex_PaperDepthA, "Tex_PaperDepthA")
        Me.Tex_PaperDepthA.Name = "Tex_PaperDepthA"
        '
        'RadioButtonA4A
        '
        resources.ApplyResources(Me.RadioButtonA4A, "RadioButtonA4A")
        Me.RadioButtonA4A.Name = "RadioButtonA4A"
        Me.RadioButtonA4A.UseVisualStyleBackColor = True
        '
        'RadioButtonA3A
        '
        resources.ApplyResources(Me.RadioButtonA3A, "RadioButtonA3A")
        Me.RadioButtonA3A.Name = "RadioButtonA3A"
        Me.RadioButtonA3A.UseVisualStyleBackColor = True
        '
        'RadioButtonA2A
        '
        resources.ApplyResources(Me.RadioButtonA2A, "RadioButtonA2A")
        Me.RadioButtonA2A.Name = "RadioButtonA2A"
        Me.RadioButtonA2A.UseVisualStyleBackColor = True
        '
        'RadioButtonA1A
        '
        Me.RadioButtonA1A.Checked = True
        resources.ApplyResources(Me.RadioButtonA1A, "RadioButtonA1A")
        Me.RadioButtonA1A.Name = "RadioButtonA1A"
        Me.RadioButtonA1A.TabStop = True
        Me.RadioButtonA1A.UseVisualStyleBackColor = True
        '
        'GroupBoxZ
        '
        Me.GroupBoxZ.Controls.Add(Me.Chk_Dimension_A)
        Me.GroupBoxZ.Controls.Add(Me.Chk_Buld_A)
        Me.GroupBoxZ.Controls.Add(Me.Chk_GuideLine_A)
        Me.GroupBoxZ.Controls.Add(Me.Chk_CutLine_A)
        resources.ApplyResources(Me.GroupBoxZ, "GroupBoxZ")
        Me.GroupBoxZ.Name = "GroupBoxZ"
        Me.GroupBoxZ.TabStop = False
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
        'Comb_CorelVer
        '
        resources.ApplyResources(Me.Comb_CorelVer, "Comb_CorelVer")
        Me.Comb_CorelVer.FormattingEnabled = True
        Me.Comb_CorelVer.Items.AddRange(New Object() {resources.GetString("Comb_CorelVer.Items"), resources.GetString("Comb_CorelVer.Items1"), resources.GetString("Comb_CorelVer.Items2")})
        Me.Comb_CorelVer.Name = "Comb_CorelVer"
        '
        'Lab_PictureSoftWare
        '
        resources.ApplyResources(Me.Lab_PictureSoftWare, "Lab_PictureSoftWare")
        Me.Lab_PictureSoftWare.ForeColor = System.Drawing.Color.Maroon
        Me.Lab_PictureSoftWare.Name = "Lab_PictureSoftWare"
        '
        'frmBase
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Controls.Add(Me.Lab_PictureSoftWare)
        Me.Controls.Add(Me.Comb_CorelVer)
        Me.Controls.Add(Me.GroupBoxZ)
        Me.Controls.Add(Me.GroupBoxPaperDep)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TitlePictureBox)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MinimizeBox = False
        Me.Name = "frmBase"
        CType(Me.TitlePictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxPaperDep.ResumeLayout(False)
        Me.GroupBoxPaperDep.PerformLayout()
        Me.GroupBoxZ.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TitlePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBoxPaperDep As System.Windows.Forms.GroupBox
    Friend WithEvents Lab_Depmm As System.Windows.Forms.Label
    Friend WithEvents Tex_PaperDepthA As System.Windows.Forms.TextBox
    Friend WithEvents RadioButtonA4A As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonA2A As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonA1A As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxZ As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_Dimension_A As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Buld_A As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_GuideLine_A As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_CutLine_A As System.Windows.Forms.CheckBox
    Friend WithEvents Comb_CorelVer As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_PictureSoftWare As System.Windows.Forms.Label
    Public WithEvents RadioButtonA3A As System.Windows.Forms.RadioButton
End Class
