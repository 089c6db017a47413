<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class O004_Frm_表格產生器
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
        Me.SuspendLayout()
        Me.Name = "O004_Frm_表格產生器"
        Me.ResumeLayout(False)
    End Sub
End Class
