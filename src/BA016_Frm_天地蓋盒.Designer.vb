<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BA016_Frm_天地蓋盒

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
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
        Me.Lab0.Location = New System.Drawing.Point(10, 23)
        Me.Lab0.Size = New System.Drawing.Size(90, 20)
        Me.Lab0.Text = "蓋長 (mm)"
        Me.TextBox1.Location = New System.Drawing.Point(100, 20)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(60, 20)
        Me.TextBox1.Text = "200"
        Me.GroupBox5.Controls.Add(Me.Lab0)
        Me.GroupBox5.Controls.Add(Me.TextBox1)
        Me.Lab1.Location = New System.Drawing.Point(10, 49)
        Me.Lab1.Size = New System.Drawing.Size(90, 20)
        Me.Lab1.Text = "蓋寬 (mm)"
        Me.TextBox2.Location = New System.Drawing.Point(100, 46)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(60, 20)
        Me.TextBox2.Text = "150"
        Me.GroupBox5.Controls.Add(Me.Lab1)
        Me.GroupBox5.Controls.Add(Me.TextBox2)
        Me.Lab2.Location = New System.Drawing.Point(10, 75)
        Me.Lab2.Size = New System.Drawing.Size(90, 20)
        Me.Lab2.Text = "蓋高 (mm)"
        Me.TextBox3.Location = New System.Drawing.Point(100, 72)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(60, 20)
        Me.TextBox3.Text = "30"
        Me.GroupBox5.Controls.Add(Me.Lab2)
        Me.GroupBox5.Controls.Add(Me.TextBox3)
        Me.Lab3.Location = New System.Drawing.Point(10, 101)
        Me.Lab3.Size = New System.Drawing.Size(90, 20)
        Me.Lab3.Text = "底寬 (mm)"
        Me.TextBox5.Location = New System.Drawing.Point(100, 98)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(60, 20)
        Me.TextBox5.Text = "146"
        Me.GroupBox5.Controls.Add(Me.Lab3)
        Me.GroupBox5.Controls.Add(Me.TextBox5)
        Me.Lab4.Location = New System.Drawing.Point(10, 127)
        Me.Lab4.Size = New System.Drawing.Size(90, 20)
        Me.Lab4.Text = "底長 (mm)"
        Me.TextBox8.Location = New System.Drawing.Point(100, 124)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(60, 20)
        Me.TextBox8.Text = "196"
        Me.GroupBox5.Controls.Add(Me.Lab4)
        Me.GroupBox5.Controls.Add(Me.TextBox8)
        Me.Lab5.Location = New System.Drawing.Point(10, 153)
        Me.Lab5.Size = New System.Drawing.Size(90, 20)
        Me.Lab5.Text = "底高 (mm)"
        Me.TextBox6.Location = New System.Drawing.Point(100, 150)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(60, 20)
        Me.TextBox6.Text = "37"
        Me.GroupBox5.Controls.Add(Me.Lab5)
        Me.GroupBox5.Controls.Add(Me.TextBox6)
        Me.Lab6.Location = New System.Drawing.Point(10, 179)
        Me.Lab6.Size = New System.Drawing.Size(90, 20)
        Me.Lab6.Text = "摺邊 (mm)"
        Me.TextBox7.Location = New System.Drawing.Point(100, 176)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(60, 20)
        Me.TextBox7.Text = "20"
        Me.GroupBox5.Controls.Add(Me.Lab6)
        Me.GroupBox5.Controls.Add(Me.TextBox7)
        Me.Label11.Location = New System.Drawing.Point(165, 179)
        Me.Label11.Size = New System.Drawing.Size(30, 20)
        Me.Label11.Text = "mm"
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.CheckBox5.Location = New System.Drawing.Point(200, 20)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(100, 20)
        Me.CheckBox5.Text = "天 (蓋)"
        Me.CheckBox5.Checked = True
        Me.GroupBox5.Controls.Add(Me.CheckBox5)
        Me.CheckBox7.Location = New System.Drawing.Point(200, 46)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(100, 20)
        Me.CheckBox7.Text = "地 (底)"
        Me.CheckBox7.Checked = True
        Me.GroupBox5.Controls.Add(Me.CheckBox7)
        Me.CheckBox6.Location = New System.Drawing.Point(200, 72)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(100, 20)
        Me.CheckBox6.Text = "摺邊"
        Me.CheckBox6.Checked = False
        Me.GroupBox5.Controls.Add(Me.CheckBox6)
        Me.CheckBox8.Location = New System.Drawing.Point(200, 98)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(100, 20)
        Me.CheckBox8.Text = "依蓋計算底"
        Me.CheckBox8.Checked = True
        Me.GroupBox5.Controls.Add(Me.CheckBox8)
        Me.GroupBox5.Location = New System.Drawing.Point(320, 70)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(310, 210)
        Me.GroupBox5.Text = "尺寸"
        Me.Controls.Add(Me.GroupBox5)
        Me.Name = "BA016_Frm_天地蓋盒"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    ' Points, dimension ends, derived sizes and page placement that A.vb and BA016_Frm_____.2.vb share.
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
