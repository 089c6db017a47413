<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BA009_Frm_插底湖底斜邊盒
    Inherits SeltaRia.frmBase

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtSL = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtSW = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtSH = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtSlant = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        Me.Label1.Location = New System.Drawing.Point(12, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.Text = "長 (mm)"
        Me.txtSL.Location = New System.Drawing.Point(140, 24)
        Me.txtSL.Name = "txtSL"
        Me.txtSL.Size = New System.Drawing.Size(80, 20)
        Me.txtSL.Text = "60"
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtSL)
        Me.Label2.Location = New System.Drawing.Point(12, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 20)
        Me.Label2.Text = "寬 (mm)"
        Me.txtSW.Location = New System.Drawing.Point(140, 52)
        Me.txtSW.Name = "txtSW"
        Me.txtSW.Size = New System.Drawing.Size(80, 20)
        Me.txtSW.Text = "40"
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtSW)
        Me.Label3.Location = New System.Drawing.Point(12, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 20)
        Me.Label3.Text = "高 (mm)"
        Me.txtSH.Location = New System.Drawing.Point(140, 80)
        Me.txtSH.Name = "txtSH"
        Me.txtSH.Size = New System.Drawing.Size(80, 20)
        Me.txtSH.Text = "100"
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtSH)
        Me.Label4.Location = New System.Drawing.Point(12, 111)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 20)
        Me.Label4.Text = "斜邊 (mm)"
        Me.txtSlant.Location = New System.Drawing.Point(140, 108)
        Me.txtSlant.Name = "txtSlant"
        Me.txtSlant.Size = New System.Drawing.Size(80, 20)
        Me.txtSlant.Text = "20"
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtSlant)
        Me.GroupBox1.Location = New System.Drawing.Point(320, 70)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(310, 148)
        Me.GroupBox1.Text = "尺寸"
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "BA009_Frm_插底湖底斜邊盒"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSL As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSW As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSH As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSlant As System.Windows.Forms.TextBox
End Class
