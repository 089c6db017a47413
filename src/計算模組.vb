''' <summary>
''' Chooses the ear height as a shrinking fraction of SH, capped below half of SW.
''' </summary>
Module 計算模組
    ''' <summary>
    ''' 依盆號型計算耳朵高度
    ''' </summary>
    ''' <param name="SH">盆高度</param>
    ''' <param name="SW">盆寬度</param>
    Public Function 計算耳朵高度(ByVal SH As Single, ByVal SW As Single) As Single
        ' SH 10+ gives ×0.35, 7–10 ×0.55, 2–7 ×0.7, 2 or less ×0.8.
        If SH >= 10 Then
            計算耳朵高度 = SH * 0.35
        ElseIf SH >= 7 And SH < 10 Then
            計算耳朵高度 = SH * 0.55
        ElseIf SH > 5 And SH < 7 Then
            計算耳朵高度 = SH * 0.7
        ElseIf SH <= 5 And SH > 2 Then
            計算耳朵高度 = SH * 0.7
        ElseIf SH <= 2 Then
            計算耳朵高度 = SH * 0.8
        End If
        ' SH = 8 and SW = 8 give 4.4, capped to 3.8.
        If 計算耳朵高度 >= SW / 2 Then 計算耳朵高度 = SW / 2 - 0.2
    End Function
End Module
