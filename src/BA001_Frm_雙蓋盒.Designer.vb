<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BA001_Frm_雙蓋盒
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BA001_Frm_雙蓋盒))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.EarRadioButton2 = New System.Windows.Forms.RadioButton
        Me.EarRadioButton1 = New System.Windows.Forms.RadioButton
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Txt_DepSize = New System.Windows.Forms.TextBox
        Me.Txt_WdSize = New System.Windows.Forms.TextBox
        Me.Txt_HdSize = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Lab_PictureSoftWare = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.PastRight_Check = New System.Windows.Forms.RadioButton
        Me.PastLeft_Check = New System.Windows.Forms.RadioButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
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
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = Nothing
        Me.GroupBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.BackgroundImage = Nothing
        Me.GroupBox1.Controls.Add(Me.EarRadioButton2)
        Me.GroupBox1.Controls.Add(Me.EarRadioButton1)
        Me.GroupBox1.Font = Nothing
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'EarRadioButton2
        '
        Me.EarRadioButton2.AccessibleDescription = Nothing
        Me.EarRadioButton2.AccessibleName = Nothing
        resources.ApplyResources(Me.EarRadioButton2, "EarRadioButton2")
        Me.EarRadioButton2.BackgroundImage = Nothing
        Me.EarRadioButton2.Checked = True
        Me.EarRadioButton2.Font = Nothing
        Me.EarRadioButton2.Name = "EarRadioButton2"
        Me.EarRadioButton2.TabStop = True
        Me.EarRadioButton2.UseVisualStyleBackColor = True
        '
        'EarRadioButton1
        '
        Me.EarRadioButton1.AccessibleDescription = Nothing
        Me.EarRadioButton1.AccessibleName = Nothing
        resources.ApplyResources(Me.EarRadioButton1, "EarRadioButton1")
        Me.EarRadioButton1.BackgroundImage = Nothing
        Me.EarRadioButton1.Font = Nothing
        Me.EarRadioButton1.Name = "EarRadioButton1"
        Me.EarRadioButton1.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.AccessibleDescription = Nothing
        Me.GroupBox6.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.BackgroundImage = Nothing
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.Txt_DepSize)
        Me.GroupBox6.Controls.Add(Me.Txt_WdSize)
        Me.GroupBox6.Controls.Add(Me.Txt_HdSize)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Font = Nothing
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = Nothing
        Me.Label12.AccessibleName = Nothing
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Font = Nothing
        Me.Label12.Name = "Label12"
        '
        'Txt_DepSize
        '
        Me.Txt_DepSize.AccessibleDescription = Nothing
        Me.Txt_DepSize.AccessibleName = Nothing
        resources.ApplyResources(Me.Txt_DepSize, "Txt_DepSize")
        Me.Txt_DepSize.BackgroundImage = Nothing
        Me.Txt_DepSize.Font = Nothing
        Me.Txt_DepSize.Name = "Txt_DepSize"
        '
        'Txt_WdSize
        '
        Me.Txt_WdSize.AccessibleDescription = Nothing
        Me.Txt_WdSize.AccessibleName = Nothing
        resources.ApplyResources(Me.Txt_WdSize, "Txt_WdSize")
        Me.Txt_WdSize.BackgroundImage = Nothing
        Me.Txt_WdSize.Font = Nothing
        Me.Txt_WdSize.Name = "Txt_WdSize"
        '
        'Txt_HdSize
        '
        Me.Txt_HdSize.AccessibleDescription = Nothing
        Me.Txt_HdSize.AccessibleName = Nothing
        resources.ApplyResources(Me.Txt_HdSize, "Txt_HdSize")
        Me.Txt_HdSize.BackColor = System.Drawing.SystemColors.Window
        Me.Txt_HdSize.BackgroundImage = Nothing
        Me.Txt_HdSize.Font = Nothing
        Me.Txt_HdSize.Name = "Txt_HdSize"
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
        'Lab_PictureSoftWare
        '
        Me.Lab_PictureSoftWare.AccessibleDescription = Nothing
        Me.Lab_PictureSoftWare.AccessibleName = Nothing
        resources.ApplyResources(Me.Lab_PictureSoftWare, "Lab_PictureSoftWare")
        Me.Lab_PictureSoftWare.Font = Nothing
        Me.Lab_PictureSoftWare.Name = "Lab_PictureSoftWare"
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
        Me.PastRight_Check.Checked = True
        Me.PastRight_Check.Font = Nothing
        Me.PastRight_Check.Name = "PastRight_Check"
        Me.PastRight_Check.TabStop = True
        Me.PastRight_Check.UseVisualStyleBackColor = True
        '
        'PastLeft_Check
        '
        Me.PastLeft_Check.AccessibleDescription = Nothing
        Me.PastLeft_Check.AccessibleName = Nothing
        resources.ApplyResources(Me.PastLeft_Check, "PastLeft_Check")
        Me.PastLeft_Check.BackgroundImage = Nothing
        Me.PastLeft_Check.Font = Nothing
        Me.PastLeft_Check.Name = "PastLeft_Check"
        Me.PastLeft_Check.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.AccessibleDescription = Nothing
        Me.GroupBox5.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.BackgroundImage = Nothing
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.TextBox6)
        Me.GroupBox5.Controls.Add(Me.TextBox5)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.CheckBox5)
        Me.GroupBox5.Font = Nothing
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = Nothing
        Me.Label11.AccessibleName = Nothing
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Font = Nothing
        Me.Label11.Name = "Label11"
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
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = Nothing
        Me.GroupBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.BackgroundImage = Nothing
        Me.GroupBox2.Controls.Add(Me.RadioButton6)
        Me.GroupBox2.Controls.Add(Me.RadioButton5)
        Me.GroupBox2.Font = Nothing
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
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
        'BA001_Frm_雙蓋盒
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox3)
        Me.Font = Nothing
        Me.Name = "BA001_Frm_雙蓋盒"
        Me.Controls.SetChildIndex(Me.GroupBox3, 0)
        Me.Controls.SetChildIndex(Me.GroupBox6, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.GroupBox5, 0)
        Me.Controls.SetChildIndex(Me.GroupBox2, 0)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents EarRadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents EarRadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_DepSize As System.Windows.Forms.TextBox
    Friend WithEvents Txt_WdSize As System.Windows.Forms.TextBox
    Friend WithEvents Txt_HdSize As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents PastRight_Check As System.Windows.Forms.RadioButton
    Friend WithEvents PastLeft_Check As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Lab_PictureSoftWare As System.Windows.Forms.Label

End Class
