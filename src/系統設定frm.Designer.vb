<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 系統設定frm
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

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(系統設定frm))
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.TitlePictureBox = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Knife_LineWidth = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Knife_Kbox = New System.Windows.Forms.NumericUpDown
        Me.Knife_Ybox = New System.Windows.Forms.NumericUpDown
        Me.Knife_Mbox = New System.Windows.Forms.NumericUpDown
        Me.Knife_Cbox = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Line_LineWidth = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.KLine_Kbox = New System.Windows.Forms.NumericUpDown
        Me.KLine_Ybox = New System.Windows.Forms.NumericUpDown
        Me.KLine_Mbox = New System.Windows.Forms.NumericUpDown
        Me.KLine_Cbox = New System.Windows.Forms.NumericUpDown
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        CType(Me.TitlePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Knife_LineWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Knife_Kbox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Knife_Ybox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Knife_Mbox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Knife_Cbox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Line_LineWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KLine_Kbox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KLine_Ybox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KLine_Mbox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KLine_Cbox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.AccessibleDescription = Nothing
        Me.Button2.AccessibleName = Nothing
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.BackgroundImage = Nothing
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button2.FlatAppearance.BorderSize = 2
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Font = Nothing
        Me.Button2.Name = "Button2"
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
        Me.Button1.UseVisualStyleBackColor = True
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
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = Nothing
        Me.GroupBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.BackgroundImage = Nothing
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Knife_LineWidth)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Knife_Kbox)
        Me.GroupBox1.Controls.Add(Me.Knife_Ybox)
        Me.GroupBox1.Controls.Add(Me.Knife_Mbox)
        Me.GroupBox1.Controls.Add(Me.Knife_Cbox)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Font = Nothing
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Font = Nothing
        Me.Label6.Name = "Label6"
        '
        'Knife_LineWidth
        '
        Me.Knife_LineWidth.AccessibleDescription = Nothing
        Me.Knife_LineWidth.AccessibleName = Nothing
        resources.ApplyResources(Me.Knife_LineWidth, "Knife_LineWidth")
        Me.Knife_LineWidth.DecimalPlaces = 2
        Me.Knife_LineWidth.Font = Nothing
        Me.Knife_LineWidth.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.Knife_LineWidth.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Knife_LineWidth.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.Knife_LineWidth.Name = "Knife_LineWidth"
        Me.Knife_LineWidth.Value = New Decimal(New Integer() {2, 0, 0, 65536})
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = Nothing
        Me.Label9.AccessibleName = Nothing
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Font = Nothing
        Me.Label9.Name = "Label9"
        '
        'Knife_Kbox
        '
        Me.Knife_Kbox.AccessibleDescription = Nothing
        Me.Knife_Kbox.AccessibleName = Nothing
        resources.ApplyResources(Me.Knife_Kbox, "Knife_Kbox")
        Me.Knife_Kbox.Font = Nothing
        Me.Knife_Kbox.Name = "Knife_Kbox"
        '
        'Knife_Ybox
        '
        Me.Knife_Ybox.AccessibleDescription = Nothing
        Me.Knife_Ybox.AccessibleName = Nothing
        resources.ApplyResources(Me.Knife_Ybox, "Knife_Ybox")
        Me.Knife_Ybox.Font = Nothing
        Me.Knife_Ybox.Name = "Knife_Ybox"
        Me.Knife_Ybox.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Knife_Mbox
        '
        Me.Knife_Mbox.AccessibleDescription = Nothing
        Me.Knife_Mbox.AccessibleName = Nothing
        resources.ApplyResources(Me.Knife_Mbox, "Knife_Mbox")
        Me.Knife_Mbox.Font = Nothing
        Me.Knife_Mbox.Name = "Knife_Mbox"
        Me.Knife_Mbox.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Knife_Cbox
        '
        Me.Knife_Cbox.AccessibleDescription = Nothing
        Me.Knife_Cbox.AccessibleName = Nothing
        resources.ApplyResources(Me.Knife_Cbox, "Knife_Cbox")
        Me.Knife_Cbox.Font = Nothing
        Me.Knife_Cbox.Name = "Knife_Cbox"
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
        'Button3
        '
        Me.Button3.AccessibleDescription = Nothing
        Me.Button3.AccessibleName = Nothing
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.BackgroundImage = Nothing
        Me.Button3.Font = Nothing
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = Nothing
        Me.GroupBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.BackgroundImage = Nothing
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Line_LineWidth)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.KLine_Kbox)
        Me.GroupBox2.Controls.Add(Me.KLine_Ybox)
        Me.GroupBox2.Controls.Add(Me.KLine_Mbox)
        Me.GroupBox2.Controls.Add(Me.KLine_Cbox)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Font = Nothing
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Font = Nothing
        Me.Label7.Name = "Label7"
        '
        'Line_LineWidth
        '
        Me.Line_LineWidth.AccessibleDescription = Nothing
        Me.Line_LineWidth.AccessibleName = Nothing
        resources.ApplyResources(Me.Line_LineWidth, "Line_LineWidth")
        Me.Line_LineWidth.DecimalPlaces = 2
        Me.Line_LineWidth.Font = Nothing
        Me.Line_LineWidth.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.Line_LineWidth.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Line_LineWidth.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.Line_LineWidth.Name = "Line_LineWidth"
        Me.Line_LineWidth.Value = New Decimal(New Integer() {2, 0, 0, 65536})
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = Nothing
        Me.Label8.AccessibleName = Nothing
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Font = Nothing
        Me.Label8.Name = "Label8"
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = Nothing
        Me.Label10.AccessibleName = Nothing
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Font = Nothing
        Me.Label10.Name = "Label10"
        '
        'KLine_Kbox
        '
        Me.KLine_Kbox.AccessibleDescription = Nothing
        Me.KLine_Kbox.AccessibleName = Nothing
        resources.ApplyResources(Me.KLine_Kbox, "KLine_Kbox")
        Me.KLine_Kbox.Font = Nothing
        Me.KLine_Kbox.Name = "KLine_Kbox"
        Me.KLine_Kbox.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'KLine_Ybox
        '
        Me.KLine_Ybox.AccessibleDescription = Nothing
        Me.KLine_Ybox.AccessibleName = Nothing
        resources.ApplyResources(Me.KLine_Ybox, "KLine_Ybox")
        Me.KLine_Ybox.Font = Nothing
        Me.KLine_Ybox.Name = "KLine_Ybox"
        '
        'KLine_Mbox
        '
        Me.KLine_Mbox.AccessibleDescription = Nothing
        Me.KLine_Mbox.AccessibleName = Nothing
        resources.ApplyResources(Me.KLine_Mbox, "KLine_Mbox")
        Me.KLine_Mbox.Font = Nothing
        Me.KLine_Mbox.Name = "KLine_Mbox"
        '
        'KLine_Cbox
        '
        Me.KLine_Cbox.AccessibleDescription = Nothing
        Me.KLine_Cbox.AccessibleName = Nothing
        resources.ApplyResources(Me.KLine_Cbox, "KLine_Cbox")
        Me.KLine_Cbox.Font = Nothing
        Me.KLine_Cbox.Name = "KLine_Cbox"
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = Nothing
        Me.Label11.AccessibleName = Nothing
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Font = Nothing
        Me.Label11.Name = "Label11"
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = Nothing
        Me.Label12.AccessibleName = Nothing
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Font = Nothing
        Me.Label12.Name = "Label12"
        '
        'Label13
        '
        Me.Label13.AccessibleDescription = Nothing
        Me.Label13.AccessibleName = Nothing
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Font = Nothing
        Me.Label13.Name = "Label13"
        '
        'Label14
        '
        Me.Label14.AccessibleDescription = Nothing
        Me.Label14.AccessibleName = Nothing
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Font = Nothing
        Me.Label14.Name = "Label14"
        '
        'Button4
        '
        Me.Button4.AccessibleDescription = Nothing
        Me.Button4.AccessibleName = Nothing
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.BackgroundImage = Nothing
        Me.Button4.Font = Nothing
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        '系統設定frm
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TitlePictureBox)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "系統設定frm"
        CType(Me.TitlePictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Knife_LineWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Knife_Kbox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Knife_Ybox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Knife_Mbox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Knife_Cbox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.Line_LineWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KLine_Kbox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KLine_Ybox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KLine_Mbox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KLine_Cbox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TitlePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Knife_Kbox As System.Windows.Forms.NumericUpDown
    Friend WithEvents Knife_Ybox As System.Windows.Forms.NumericUpDown
    Friend WithEvents Knife_Mbox As System.Windows.Forms.NumericUpDown
    Friend WithEvents Knife_Cbox As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Knife_LineWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Line_LineWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents KLine_Kbox As System.Windows.Forms.NumericUpDown
    Friend WithEvents KLine_Ybox As System.Windows.Forms.NumericUpDown
    Friend WithEvents KLine_Mbox As System.Windows.Forms.NumericUpDown
    Friend WithEvents KLine_Cbox As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
End Class
