Partial Module mainModule


    Function 插孔(ByVal X As Single, ByVal Y As Single, ByVal H As Single, ByVal W As Single, ByVal HorV As Integer)
        '首先创建一个矩形插孔, 用插孔创建混合(BLEND)的移动曲线.
        Dim rng As Object
        Dim trCap As Object
        Dim i As Object
        rng = DRAW.ActiveSelectionRange()
        ' H is added to X and W to Y, so H sets the horizontal extent; all four corners get
        ' rounding 90.
        i = DRAW.ActiveLayer.CreateRectangle(X, Y, X + H, Y + W, 90, 90, 90, 90)
        With i.Outline
            '设置轮廓宽度
            .SetProperties(0.003, DRAW.OutlineStyles(0), _
            DRAW.CreateCMYKColor(0, 0, 0, 100), DRAW.ArrowHeads(0), DRAW.ArrowHeads(0), False, False, 0, 0, 0.0, 100)
        End With
        SetOutLineColor(0, i)
        Return i

    End Function

End Module
