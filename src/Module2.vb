''' <summary>
''' Colors an object's outline by R (0 uses SeltaRia1's Knife CMYK, 1 its Kline CMYK, any other
''' value 100 on every channel), then sets its width.
''' </summary>
Module Module2
    '=================================================
    Public Sub SetOutLineColor(ByRef R As Short, ByVal SX As Object)
        If R = 0 Then
            SX.Outline.Color.CMYKAssign(SeltaRia1.KnifeC, SeltaRia1.KnifeM, SeltaRia1.KnifeY, SeltaRia1.KnifeK)
        ElseIf R = 1 Then
            SX.Outline.Color.CMYKAssign(SeltaRia1.KlineC, SeltaRia1.KlineM, SeltaRia1.KlineY, SeltaRia1.KlineK)
        Else
            SX.Outline.Color.CMYKAssign(100, 100, 100, 100)
        End If
        ' Applied whatever R is; a KlineWidth of 5 gives a width of 0.5.
        SX.Outline.width = SeltaRia1.KlineWidth / 10
    End Sub
    '=================================================

End Module
