''' <summary>
''' O004 表格產生器: 執行 names it, but no list entry reaches it; a frmBase form with no drawing of
''' its own.
''' </summary>
Public Class O004_Frm_表格產生器
End Class
