' Helpers that draw onto a layout through the DRAW application object: an ellipse, a tuck-flap
' outline, horizontal and vertical dimension lines, caption text and cut marks. SetNewPage creates
' a centimetre-based document with four named layers and stores it in SeltaRia1.doc1. The flap
' outline takes its sizes from SeltaRia1.SL and SeltaRia1.SH. The ellipse, dimension and text
' helpers add their shapes to DRAW.ActiveLayer, so the layer that is active when they are called
' receives the shape.
Partial Module mainModule


    Function 畫圓圈(ByVal A As Single, ByVal B As Single, ByVal C As Single, ByVal D As Single, ByVal ColorP As Integer)
        畫圓圈 = DRAW.ActiveLayer.CreateEllipse2(A, B, C - A, D - B, 90.0, 90.0, False)
        SetOutLineColor(ColorP, 畫圓圈)
    End Function
    Sub 內插型前蓋(ByVal X As Single, ByVal Y As Single, ByVal Ply As Single)
        Dim A As Single
        Dim FF() As Single, GG() As Single
        Dim RR As Single
        Dim Lc() As Object
        Dim tSL As Single
        ' The flap width is SL minus six material thicknesses.
        tSL = SeltaRia1.SL - Ply * 6
        ReDim FF(10), GG(10)

        ReDim Lc(10)
        A = SeltaRia1.SH * 0.2
        ' RR equals the radius expression used again in the first LeftRadianNew call.
        RR = A * A / (SeltaRia1.SH - (Ply + A))
        ' Example: SH=10, Ply=1 and SL=30 give A=2, tSL=24 and RR=4/7, so the points are 5 (X,Y),
        ' 6 (X+2,Y-7), 3 (X+4,Y-9), 4 (X+20,Y-9), 2 (X+22,Y-7) and 1 (X+24,Y).
        FF(5) = X

        GG(5) = Y
        FF(6) = FF(5) + A
        GG(6) = GG(5) - (SeltaRia1.SH - (Ply + A))
        FF(3) = FF(5) + A * 2
        GG(3) = GG(6) - A
        FF(4) = FF(5) + tSL - A * 2
        GG(4) = GG(3)
        FF(1) = FF(5) + tSL
        GG(1) = GG(5)

        FF(2) = FF(4) + A
        GG(2) = GG(4) + A
        ' Straight edges are 1-2 (right side), 3-4 (bottom) and 5-6 (left side); the LeftRadianNew
        ' calls are placed at points 2 and 6, where the sides meet the bottom.
        LineGO1(FF, GG, 1, 2, 0)

        LeftRadianNew(FF(4) + A, GG(4) + A, A, A * A / (SeltaRia1.SH - Ply - A), 5, 1)
        LineGO1(FF, GG, 3, 4, 0)

        LeftRadianNew(FF(6), GG(6), A, A - RR, 4, 1)
        LineGO1(FF, GG, 5, 6, 0)
    End Sub
    Sub SizelineW1(ByVal x1 As Double, ByVal y As Double, ByVal x2 As Double, ByVal TxtX As Single, Optional ByVal Txty As Single = 0)
        Dim OBJ1 As Object
        Dim OBJ2 As Object
        Dim Offset As Single = 0
        Dim TextRotation As Single
        TextRotation = 0

        OBJ1 = DRAW.CreateSnapPoint(x1, y)
        OBJ2 = DRAW.CreateSnapPoint(x2, y)
        ' Type 0 gives a horizontal dimension; the style arguments match those in SizelineH1, so a
        ' style change must be made in both.
        DRAW.ActiveLayer.CreateLinearDimension(0, DRAW.CreateSnapPoint(x1, y), DRAW.CreateSnapPoint(x2, y), True, Txty, TxtX, 0, 2, True, 14, 1, False, False, True, "", "", -1, DRAW.ArrowHeads(1), DRAW.CreateCMYKColor(100, 100, 0, 0), "Arial", 10, DRAW.CreateCMYKColor(100, 0, 0, 0))
    End Sub
    Sub SetNewPage()

        ' The application unit is set before CreateDocument and the document unit after it, so
        ' helper coordinates are read as centimetres.
        DRAW.Unit = cdrCentimeter
        SeltaRia1.doc1 = DRAW.CreateDocument
        SeltaRia1.doc1.Unit = cdrCentimeter


        ' Layers are added only to page 1, in this order, with names taken from resources.
        SeltaRia1.doc1.Pages(1).CreateLayer(My.Resources.製稿圖層)
        SeltaRia1.doc1.Pages(1).CreateLayer(My.Resources.尺寸台紙)
        SeltaRia1.doc1.Pages(1).CreateLayer(My.Resources.裁切線)
        SeltaRia1.doc1.Pages(1).CreateLayer(My.Resources.尺寸標示)
    End Sub






    ''' <summary>
    ''' The vertical twin of SizelineW1: a dimension from (x, y1) to (x, y2) with its text at (TxtX,
    ''' TxtY).
    ''' </summary>
    Sub SizelineH1(ByVal y1 As Double, ByVal x As Double, ByVal y2 As Double, ByVal TxtX As Single, Optional ByVal TxtY As Single = 0, Optional ByVal TextRotation As Single = 0)
        DRAW.ActiveLayer.CreateLinearDimension(1, DRAW.CreateSnapPoint(x, y1), DRAW.CreateSnapPoint(x, y2), True, TxtX, TxtY, 0, 2, True, 14, 1, False, False, True, "", "", -1, DRAW.ArrowHeads(1), DRAW.CreateCMYKColor(100, 100, 0, 0), "Arial", 10, DRAW.CreateCMYKColor(100, 0, 0, 0))
    End Sub
    ''' <summary>
    ''' The size caption: Text at (x, y) on the active layer.
    ''' </summary>
    Sub UsersName(ByVal x As Single, ByVal y As Single, ByVal Text As String)
        DRAW.ActiveLayer.CreateArtisticText(x, y, Text)
    End Sub
    ''' <summary>
    ''' The cut mark of DrawLineArta1 with the vertical sides named as the callers name them: S 0
    ''' above (x, y), 1 left, 2 right, 3 below. It is appended to crv.
    ''' </summary>
    Sub DrawLineArt(ByVal x As Single, ByVal y As Single, ByVal S As Single)
        ' Only 0 and 3 are swapped; 1, 2 and any other value pass through unchanged, so S=0
        ' becomes 3 and S=2 stays 2.
        DrawLineArta1(x, y, If(S = 0, 3, If(S = 3, 0, S)))
    End Sub
End Module
