<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OA005_Frm_水晶按鈕
    Inherits SeltaRia.frmBase

    'Form 取代 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意:  以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OA005_Frm_水晶按鈕))
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Lab_PictureSoftWare = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtB3 = New System.Windows.Forms.TextBox()
        Me.TxtG3 = New System.Windows.Forms.TextBox()
        Me.TxtR3 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtB2 = New System.Windows.Forms.TextBox()
        Me.TxtG2 = New System.Windows.Forms.TextBox()
        Me.TxtR2 = New System.Windows.Forms.TextBox()
        Me.TxtB1 = New System.Windows.Forms.TextBox()
        Me.txtG1 = New System.Windows.Forms.TextBox()
        Me.txtR1 = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Lab_Depmm = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RadioButtonA3A
        '
        Me.RadioButtonA3A.AccessibleDescription = Nothing
        Me.RadioButtonA3A.AccessibleName = Nothing
        resources.ApplyResources(Me.RadioButtonA3A, "RadioButtonA3A")
        Me.RadioButtonA3A.BackgroundImage = Nothing
        Me.RadioButtonA3A.Font = Nothing
        Me.ToolTip1.SetToolTip(Me.RadioButtonA3A, resources.GetString("RadioButtonA3A.ToolTip"))
        '
        'GroupBox6
        '
        Me.GroupBox6.AccessibleDescription = Nothing
        Me.GroupBox6.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.BackgroundImage = Nothing
        Me.GroupBox6.Controls.Add(Me.TextBox2)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Font = Nothing
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox6, resources.GetString("GroupBox6.ToolTip"))
        '
        'TextBox2
        '
        Me.TextBox2.AccessibleDescription = Nothing
        Me.TextBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox2, "TextBox2")
        Me.TextBox2.BackgroundImage = Nothing
        Me.TextBox2.Font = Nothing
        Me.TextBox2.Name = "TextBox2"
        Me.ToolTip1.SetToolTip(Me.TextBox2, resources.GetString("TextBox2.ToolTip"))
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        Me.ToolTip1.SetToolTip(Me.Label4, resources.GetString("Label4.ToolTip"))
        '
        'Lab_PictureSoftWare
        '
        Me.Lab_PictureSoftWare.AccessibleDescription = Nothing
        Me.Lab_PictureSoftWare.AccessibleName = Nothing
        resources.ApplyResources(Me.Lab_PictureSoftWare, "Lab_PictureSoftWare")
        Me.Lab_PictureSoftWare.Font = Nothing
        Me.Lab_PictureSoftWare.Name = "Lab_PictureSoftWare"
        Me.ToolTip1.SetToolTip(Me.Lab_PictureSoftWare, resources.GetString("Lab_PictureSoftWare.ToolTip"))
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = Nothing
        Me.GroupBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.BackgroundImage = Nothing
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Font = Nothing
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox1, resources.GetString("GroupBox1.ToolTip"))
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = Nothing
        Me.GroupBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.BackgroundImage = Nothing
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.PictureBox4)
        Me.GroupBox2.Controls.Add(Me.PictureBox3)
        Me.GroupBox2.Controls.Add(Me.PictureBox2)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.TxtB3)
        Me.GroupBox2.Controls.Add(Me.TxtG3)
        Me.GroupBox2.Controls.Add(Me.TxtR3)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.TxtB2)
        Me.GroupBox2.Controls.Add(Me.TxtG2)
        Me.GroupBox2.Controls.Add(Me.TxtR2)
        Me.GroupBox2.Controls.Add(Me.TxtB1)
        Me.GroupBox2.Controls.Add(Me.txtG1)
        Me.GroupBox2.Controls.Add(Me.txtR1)
        Me.GroupBox2.Font = Nothing
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox2, resources.GetString("GroupBox2.ToolTip"))
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Font = Nothing
        Me.Label5.Name = "Label5"
        Me.ToolTip1.SetToolTip(Me.Label5, resources.GetString("Label5.ToolTip"))
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        Me.ToolTip1.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
        Me.ToolTip1.SetToolTip(Me.Label3, resources.GetString("Label3.ToolTip"))
        '
        'PictureBox4
        '
        Me.PictureBox4.AccessibleDescription = Nothing
        Me.PictureBox4.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.PictureBox4.BackgroundImage = Nothing
        Me.PictureBox4.Font = Nothing
        Me.PictureBox4.ImageLocation = Nothing
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox4, resources.GetString("PictureBox4.ToolTip"))
        '
        'PictureBox3
        '
        Me.PictureBox3.AccessibleDescription = Nothing
        Me.PictureBox3.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.BackColor = System.Drawing.Color.Lime
        Me.PictureBox3.BackgroundImage = Nothing
        Me.PictureBox3.Font = Nothing
        Me.PictureBox3.ImageLocation = Nothing
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox3, resources.GetString("PictureBox3.ToolTip"))
        '
        'PictureBox2
        '
        Me.PictureBox2.AccessibleDescription = Nothing
        Me.PictureBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.PictureBox2.BackgroundImage = Nothing
        Me.PictureBox2.Font = Nothing
        Me.PictureBox2.ImageLocation = Nothing
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, resources.GetString("PictureBox2.ToolTip"))
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = Nothing
        Me.Label9.AccessibleName = Nothing
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Font = Nothing
        Me.Label9.Name = "Label9"
        Me.ToolTip1.SetToolTip(Me.Label9, resources.GetString("Label9.ToolTip"))
        '
        'TxtB3
        '
        Me.TxtB3.AccessibleDescription = Nothing
        Me.TxtB3.AccessibleName = Nothing
        resources.ApplyResources(Me.TxtB3, "TxtB3")
        Me.TxtB3.BackgroundImage = Nothing
        Me.TxtB3.Font = Nothing
        Me.TxtB3.Name = "TxtB3"
        Me.ToolTip1.SetToolTip(Me.TxtB3, resources.GetString("TxtB3.ToolTip"))
        '
        'TxtG3
        '
        Me.TxtG3.AccessibleDescription = Nothing
        Me.TxtG3.AccessibleName = Nothing
        resources.ApplyResources(Me.TxtG3, "TxtG3")
        Me.TxtG3.BackgroundImage = Nothing
        Me.TxtG3.Font = Nothing
        Me.TxtG3.Name = "TxtG3"
        Me.ToolTip1.SetToolTip(Me.TxtG3, resources.GetString("TxtG3.ToolTip"))
        '
        'TxtR3
        '
        Me.TxtR3.AccessibleDescription = Nothing
        Me.TxtR3.AccessibleName = Nothing
        resources.ApplyResources(Me.TxtR3, "TxtR3")
        Me.TxtR3.BackgroundImage = Nothing
        Me.TxtR3.Font = Nothing
        Me.TxtR3.Name = "TxtR3"
        Me.ToolTip1.SetToolTip(Me.TxtR3, resources.GetString("TxtR3.ToolTip"))
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = Nothing
        Me.Label8.AccessibleName = Nothing
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Font = Nothing
        Me.Label8.Name = "Label8"
        Me.ToolTip1.SetToolTip(Me.Label8, resources.GetString("Label8.ToolTip"))
        '
        'TxtB2
        '
        Me.TxtB2.AccessibleDescription = Nothing
        Me.TxtB2.AccessibleName = Nothing
        resources.ApplyResources(Me.TxtB2, "TxtB2")
        Me.TxtB2.BackgroundImage = Nothing
        Me.TxtB2.Font = Nothing
        Me.TxtB2.Name = "TxtB2"
        Me.ToolTip1.SetToolTip(Me.TxtB2, resources.GetString("TxtB2.ToolTip"))
        '
        'TxtG2
        '
        Me.TxtG2.AccessibleDescription = Nothing
        Me.TxtG2.AccessibleName = Nothing
        resources.ApplyResources(Me.TxtG2, "TxtG2")
        Me.TxtG2.BackgroundImage = Nothing
        Me.TxtG2.Font = Nothing
        Me.TxtG2.Name = "TxtG2"
        Me.ToolTip1.SetToolTip(Me.TxtG2, resources.GetString("TxtG2.ToolTip"))
        '
        'TxtR2
        '
        Me.TxtR2.AccessibleDescription = Nothing
        Me.TxtR2.AccessibleName = Nothing
        resources.ApplyResources(Me.TxtR2, "TxtR2")
        Me.TxtR2.BackgroundImage = Nothing
        Me.TxtR2.Font = Nothing
        Me.TxtR2.Name = "TxtR2"
        Me.ToolTip1.SetToolTip(Me.TxtR2, resources.GetString("TxtR2.ToolTip"))
        '
        'TxtB1
        '
        Me.TxtB1.AccessibleDescription = Nothing
        Me.TxtB1.AccessibleName = Nothing
        resources.ApplyResources(Me.TxtB1, "TxtB1")
        Me.TxtB1.BackgroundImage = Nothing
        Me.TxtB1.Font = Nothing
        Me.TxtB1.Name = "TxtB1"
        Me.ToolTip1.SetToolTip(Me.TxtB1, resources.GetString("TxtB1.ToolTip"))
        '
        'txtG1
        '
        Me.txtG1.AccessibleDescription = Nothing
        Me.txtG1.AccessibleName = Nothing
        resources.ApplyResources(Me.txtG1, "txtG1")
        Me.txtG1.BackgroundImage = Nothing
        Me.txtG1.Font = Nothing
        Me.txtG1.Name = "txtG1"
        Me.ToolTip1.SetToolTip(Me.txtG1, resources.GetString("txtG1.ToolTip"))
        '
        'txtR1
        '
        Me.txtR1.AccessibleDescription = Nothing
        Me.txtR1.AccessibleName = Nothing
        resources.ApplyResources(Me.txtR1, "txtR1")
        Me.txtR1.BackgroundImage = Nothing
        Me.txtR1.Font = Nothing
        Me.txtR1.Name = "txtR1"
        Me.ToolTip1.SetToolTip(Me.txtR1, resources.GetString("txtR1.ToolTip"))
        '
        'ComboBox1
        '
        Me.ComboBox1.AccessibleDescription = Nothing
        Me.ComboBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.BackgroundImage = Nothing
        Me.ComboBox1.Font = Nothing
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {resources.GetString("ComboBox1.Items"), resources.GetString("ComboBox1.Items1"), resources.GetString("ComboBox1.Items2"), resources.GetString("ComboBox1.Items3")})
        Me.ComboBox1.Name = "ComboBox1"
        Me.ToolTip1.SetToolTip(Me.ComboBox1, resources.GetString("ComboBox1.ToolTip"))
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Font = Nothing
        Me.Label6.Name = "Label6"
        Me.ToolTip1.SetToolTip(Me.Label6, resources.GetString("Label6.ToolTip"))
        '
        'Lab_Depmm
        '
        Me.Lab_Depmm.AccessibleDescription = Nothing
        Me.Lab_Depmm.AccessibleName = Nothing
        resources.ApplyResources(Me.Lab_Depmm, "Lab_Depmm")
        Me.Lab_Depmm.Font = Nothing
        Me.Lab_Depmm.Name = "Lab_Depmm"
        Me.ToolTip1.SetToolTip(Me.Lab_Depmm, resources.GetString("Lab_Depmm.ToolTip"))
        '
        'OA005_Frm_水晶按鈕
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox6)
        Me.Font = Nothing
        Me.Name = "OA005_Frm_水晶按鈕"
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.Controls.SetChildIndex(Me.GroupBox6, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtB3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtG3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtR3 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtB2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtG2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtR2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtB1 As System.Windows.Forms.TextBox
    Friend WithEvents txtG1 As System.Windows.Forms.TextBox
    Friend WithEvents txtR1 As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Lab_PictureSoftWare As System.Windows.Forms.Label
    Friend WithEvents Lab_Depmm As System.Windows.Forms.Label
End Class
