<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HA001_Frm_卷宗夾標準型
    Inherits SeltaRia.HA002_Frm_卷宗夾摺邊型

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
        Me.SuspendLayout()
        Me.Name = "HA001_Frm_卷宗夾標準型"
        Me.ResumeLayout(False)
    End Sub
End Class
