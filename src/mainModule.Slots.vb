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

    ''' <summary>
    ''' A window cut W wide and H high from (X, Y), its corners rounded by R percent, as its own
    ''' shape like 插孔.
    ''' </summary>
    Function 圓角方框(ByVal X As Single, ByVal Y As Single, ByVal W As Single, ByVal H As Single, ByVal R As Single)
        Dim i As Object
        i = DRAW.ActiveLayer.CreateRectangle(X, Y, X + W, Y + H, R, R, R, R)
        i.Fill.ApplyNoFill()
        SetOutLineColor(0, i)
        Return i
    End Function
    ''' <summary>
    ''' A slot cut as one line L long from (X, Y), downward for HorV 0 and to the right otherwise,
    ''' with a tick W long across each end. It is appended to crv.
    ''' </summary>
    Sub 單線插孔(ByVal X As Single, ByVal Y As Single, ByVal L As Single, ByVal W As Single, ByVal HorV As Integer)
        Dim P(10), Q(10) As Single
        If HorV = 0 Then
            P(1) = X : Q(1) = Y : P(2) = X : Q(2) = Y - L
            P(3) = X - W / 2 : Q(3) = Y : P(4) = X + W / 2 : Q(4) = Y
            P(5) = X - W / 2 : Q(5) = Y - L : P(6) = X + W / 2 : Q(6) = Y - L
        Else
            P(1) = X : Q(1) = Y : P(2) = X + L : Q(2) = Y
            P(3) = X : Q(3) = Y - W / 2 : P(4) = X : Q(4) = Y + W / 2
            P(5) = X + L : Q(5) = Y - W / 2 : P(6) = X + L : Q(6) = Y + W / 2
        End If
        LineGO1(P, Q, 1, 2, 0)
        LineGO1(P, Q, 3, 4, 0)
        LineGO1(P, Q, 5, 6, 0)
    End Sub
End Module
