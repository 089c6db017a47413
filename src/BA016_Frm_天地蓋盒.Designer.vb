<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BA016_Frm_天地蓋盒

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BA016_Frm_天地蓋盒))
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Lab0 = New System.Windows.Forms.Label
        Me.Lab1 = New System.Windows.Forms.Label
        Me.Lab2 = New System.Windows.Forms.Label
        Me.Lab3 = New System.Windows.Forms.Label
        Me.Lab4 = New System.Windows.Forms.Label
        Me.Lab5 = New System.Windows.Forms.Label
        Me.Lab6 = New System.Windows.Forms.Label
        Me.Label10 = Me.Lab6
        Me.Label11 = New System.Windows.Forms.Label
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        resources.ApplyResources(Me.Lab0, "Lab0")
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.Name = "TextBox1"
        Me.GroupBox5.Controls.Add(Me.Lab0)
        Me.GroupBox5.Controls.Add(Me.TextBox1)
        resources.ApplyResources(Me.Lab1, "Lab1")
        resources.ApplyResources(Me.TextBox2, "TextBox2")
        Me.TextBox2.Name = "TextBox2"
        Me.GroupBox5.Controls.Add(Me.Lab1)
        Me.GroupBox5.Controls.Add(Me.TextBox2)
        resources.ApplyResources(Me.Lab2, "Lab2")
        resources.ApplyResources(Me.TextBox3, "TextBox3")
        Me.TextBox3.Name = "TextBox3"
        Me.GroupBox5.Controls.Add(Me.Lab2)
        Me.GroupBox5.Controls.Add(Me.TextBox3)
        resources.ApplyResources(Me.Lab3, "Lab3")
        resources.ApplyResources(Me.TextBox5, "TextBox5")
        Me.TextBox5.Name = "TextBox5"
        Me.GroupBox5.Controls.Add(Me.Lab3)
        Me.GroupBox5.Controls.Add(Me.TextBox5)
        resources.ApplyResources(Me.Lab4, "Lab4")
        resources.ApplyResources(Me.TextBox8, "TextBox8")
        Me.TextBox8.Name = "TextBox8"
        Me.GroupBox5.Controls.Add(Me.Lab4)
        Me.GroupBox5.Controls.Add(Me.TextBox8)
        resources.ApplyResources(Me.Lab5, "Lab5")
        resources.ApplyResources(Me.TextBox6, "TextBox6")
        Me.TextBox6.Name = "TextBox6"
        Me.GroupBox5.Controls.Add(Me.Lab5)
        Me.GroupBox5.Controls.Add(Me.TextBox6)
        resources.ApplyResources(Me.Lab6, "Lab6")
        resources.ApplyResources(Me.TextBox7, "TextBox7")
        Me.TextBox7.Name = "TextBox7"
        Me.GroupBox5.Controls.Add(Me.Lab6)
        Me.GroupBox5.Controls.Add(Me.TextBox7)
        resources.ApplyResources(Me.Label11, "Label11")
        Me.GroupBox5.Controls.Add(Me.Label11)
        resources.ApplyResources(Me.CheckBox5, "CheckBox5")
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Checked = True
        Me.GroupBox5.Controls.Add(Me.CheckBox5)
        resources.ApplyResources(Me.CheckBox7, "CheckBox7")
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Checked = True
        Me.GroupBox5.Controls.Add(Me.CheckBox7)
        resources.ApplyResources(Me.CheckBox6, "CheckBox6")
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Checked = False
        Me.GroupBox5.Controls.Add(Me.CheckBox6)
        resources.ApplyResources(Me.CheckBox8, "CheckBox8")
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Checked = True
        Me.GroupBox5.Controls.Add(Me.CheckBox8)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Name = "GroupBox5"
        Me.Controls.Add(Me.GroupBox5)
        Me.Name = "BA016_Frm_天地蓋盒"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    ' Points, dimension ends, derived sizes and page placement that HeavenEarthBox and HeavenEarthHEMBox share.
    Dim DX(40), DY(40) As Single
    Dim kx1, kx2, ky1 As Single
    Dim SH1, SR1, YC As Single
    Dim movex, movey, wid_size, heig_size As Single
    Friend WithEvents Lab0 As System.Windows.Forms.Label
    Friend WithEvents Lab1 As System.Windows.Forms.Label
    Friend WithEvents Lab2 As System.Windows.Forms.Label
    Friend WithEvents Lab3 As System.Windows.Forms.Label
    Friend WithEvents Lab4 As System.Windows.Forms.Label
    Friend WithEvents Lab5 As System.Windows.Forms.Label
    Friend WithEvents Lab6 As System.Windows.Forms.Label
End Class
