Partial Module mainModule
    Public Sub Main()
        ' The serial check runs before the start window opens.
        Call CheckSernumber()
        StarUp_frm.Show()
    End Sub

    ''' <summary>
    ''' Makes the drawing application named by CorelVer and sets DRAW and Corelshell; False, after a
    ''' message, when none can be made.
    ''' </summary>
    Public Function OpenDRAW() As Boolean
        Try
            DRAW = CreateObject(SeltaRia1.CorelVer)
        Catch ex As Exception
            MsgBox(SeltaRia1.CorelVer & ": " & ex.Message, MsgBoxStyle.Exclamation)
            Return False
        End Try
        SeltaRia1.Corelshell = DRAW.CorelScript
        Return True
    End Function

    Public Sub PastSide(ByVal x As Single, _
                        ByVal y As Single, _
                        ByVal L As Single, _
                        ByVal w As Single, _
                        ByVal RL As String)
        ' Only indices 1 to 4 are filled.
        Dim m(10), n(10) As Single
        ' Any RL other than "L" draws the strip to the right. With x = 0, y = 0, L = 10, w = 2 and
        ' RL = "L", the points are (0,0), (-2,-0.5), (-2,-9.5), (0,-10).
        If RL = "L" Then
            m(1) = x : n(1) = y
            m(2) = m(1) - w : n(2) = n(1) - 0.5
        Else
            m(1) = x : n(1) = y
            m(2) = m(1) + w : n(2) = n(1) - 0.5
        End If
        m(3) = m(2) : n(3) = n(2) - (L - 1)
        m(4) = m(1) : n(4) = n(1) - L
        Call LineGO1(m, n, 1, 4, 0)
    End Sub
    Public Function Sdicdown(ByVal x As Single, ByVal y As Single, ByVal lr As Single, _
                                ByVal InsSL As Single, ByVal InsSW As Single, ByVal InsSH As Single, _
                                ByVal WlanD As Single, ByVal fm As Form)
        Dim X1, Y1 As Single
        Dim X2 As Single
        Dim XX(50) As Single, YY(50) As Single, VP(10) As Single
        Dim A1 As Single, a2 As Single, W1 As Single
        Dim H1 As Single, H2 As Single, h3 As Single
        Dim L1 As Single, L2 As Single, L3 As Single
        Dim Ht1 As Single, Ht2 As Single
        Dim Hx1 As Double, Hy1 As Double, Hx2 As Double, Hy2 As Double, Hx3 As Double, Hy3 As Double

        H1 = 1 : H2 = 3
        h3 = WlanD
        ' Two thirds of InsSW, truncated to two decimals before doubling; InsSW = 10 gives 3.33 *
        ' 2 = 6.66.
        A1 = Int(InsSW / 3 * 100) / 100 * 2
        A2 = Int(InsSH / 4 * 100) / 100
        W1 = Int(InsSW / 2 * 100) / 100
        L3 = Int(InsSH / 2 * 100) / 100

        If lr = 0 Then
            X1 = x : Y1 = y
            X2 = X1 + InsSH
        Else
            X1 = x + InsSW : Y1 = y
            X2 = X1 + InsSH
        End If
        ' Ht2 divides by (A1 - W1) / 2 - 0.3, so sizes where that term is zero give no usable
        ' height. With InsSW = 10: A1 = 6.66, W1 = 5, Ht1 ≈ 0.168, Ht2 ≈ 0.263.
        Ht1 = 0.95 * ((A1 - W1) / 2 - 0.3) / 0.3 / 10
        Ht2 = ((((A1 - W1) / 2) * Ht1) / ((A1 - W1) / 2 - 0.3))
        XX(1) = X1 : YY(1) = Y1
        XX(2) = X1 + H1 : YY(2) = Y1 - A1
        XX(3) = X1 + L3 - H2 : YY(3) = Y1 - A1
        Call LineGO1(XX, YY, 1, 3, 0)

        Hx1 = X1 + L3 - H2 : Hy1 = Y1 - A1
        Hx2 = X1 + L3 - Ht2 : Hy2 = Y1 - A1
        Hx3 = X1 + L3 : Hy3 = Y1 - W1 - ((A1 - W1) / 2)

        ' The curve starts at XX(3) and ends at XX(4), bridging the two polylines. Its second
        ' control point equals the end point.
        With crv.CreateSubPath(Hx1, Hy1)
            .AppendCurveSegment2(Hx3, Hy3, Hx2, Hy2, Hx3, Hy3)
        End With
        XX(4) = X1 + L3 : YY(4) = Y1 - W1 - ((A1 - W1) / 2)
        XX(5) = X1 + L3 + Ht1 : YY(5) = Y1 - W1 - 0.3
        XX(6) = X1 + L3 : YY(6) = Y1 - W1
        XX(7) = X2 - W1 : YY(7) = Y1 - W1
        ' With InsSW = 10 (A1 = 6.66, W1 = 5), this gives X2 - 3.33.
        XX(8) = X2 - (W1 + (A1 - W1 * 2) / InsSW * W1) : YY(8) = Y1 - A1
        XX(9) = X2 - 0.5 : YY(9) = Y1 - A1 : XX(10) = X2 : YY(10) = Y1
        Call LineGO1(XX, YY, 4, 10, 0)
        XX(11) = X2 - W1 : YY(11) = Y1 - W1
        XX(12) = X2 : YY(12) = Y1
        ' Slots 1 and 2 hold the first shape's end segment; slots 3 and 4 hold the second's.
        SeltaRia1.Kline_X(1) = XX(11) : SeltaRia1.Kline_Y(1) = YY(11)
        SeltaRia1.Kline_X(2) = XX(12) : SeltaRia1.Kline_Y(2) = YY(12)
        L1 = Int(InsSH / 2 * 100) / 100
        L2 = A2 + (A2 / 2)
        If L2 > L1 Then L2 = L1
        VP(1) = X2 : VP(2) = y
        VP(3) = VP(1) + InsSW
        XX(13) = VP(1) : YY(13) = VP(2)
        XX(14) = VP(1) + 1 : YY(14) = VP(2) - W1
        XX(15) = VP(1) + W1 : YY(15) = VP(2) - W1
        XX(16) = VP(3) : YY(16) = VP(2)
        Call LineGO1(XX, YY, 13, 16, 0)

        ' The second shape starts InsSH + InsSW further right, plus another InsSW when lr is
        ' nonzero.
        If lr = 0 Then
            X1 = x + InsSH + InsSW : Y1 = y
            X2 = X1 + InsSH
        Else
            X1 = x + InsSW + InsSH + InsSW : Y1 = y
            X2 = X1 + InsSH
        End If
        Ht1 = 0.95 * ((A1 - W1) / 2 - 0.3) / 0.3 / 10
        Ht2 = ((((A1 - W1) / 2) * Ht1) / ((A1 - W1) / 2 - 0.3))
        XX(1) = X1 : YY(1) = Y1
        XX(2) = X1 + H1 : YY(2) = Y1 - A1
        XX(3) = X1 + L3 - H2 : YY(3) = Y1 - A1
        Call LineGO1(XX, YY, 1, 3, 0)

        Hx1 = X1 + L3 - H2 : Hy1 = Y1 - A1
        Hx2 = X1 + L3 - Ht2 : Hy2 = Y1 - A1
        Hx3 = X1 + L3 : Hy3 = Y1 - W1 - ((A1 - W1) / 2)

        With crv.CreateSubPath(Hx1, Hy1)
            .AppendCurveSegment2(Hx3, Hy3, Hx2, Hy2, Hx3, Hy3)
        End With
        XX(4) = X1 + L3 : YY(4) = Y1 - W1 - ((A1 - W1) / 2)
        XX(5) = X1 + L3 + Ht1 : YY(5) = Y1 - W1 - 0.3
        XX(6) = X1 + L3 : YY(6) = Y1 - W1
        XX(7) = X2 - W1 : YY(7) = Y1 - W1
        XX(8) = X2 - (W1 + (A1 - W1 * 2) / InsSW * W1) : YY(8) = Y1 - A1
        XX(9) = X2 - 0.5 : YY(9) = Y1 - A1 : XX(10) = X2 : YY(10) = Y1
        Call LineGO1(XX, YY, 4, 10, 0)
        XX(11) = X2 - W1 : YY(11) = Y1 - W1
        XX(12) = X2 : YY(12) = Y1
        SeltaRia1.Kline_X(3) = XX(11) : SeltaRia1.Kline_Y(3) = YY(11)
        SeltaRia1.Kline_X(4) = XX(12) : SeltaRia1.Kline_Y(4) = YY(12)
        ' When lr is nonzero, the second strip returns to x instead of following X2.
        If lr = 0 Then
            VP(1) = X2 : VP(2) = y
            VP(3) = VP(1) + InsSW
        Else
            VP(1) = x : VP(2) = y
            VP(3) = VP(1) + InsSW
        End If
        XX(13) = VP(1) : YY(13) = VP(2)
        XX(14) = VP(1) + 1 : YY(14) = VP(2) - W1
        XX(15) = VP(1) + W1 : YY(15) = VP(2) - W1
        XX(16) = VP(3) : YY(16) = VP(2)
        Call LineGO1(XX, YY, 13, 16, 0)
        Return sX
    End Function
    Public Sub SizelineW(ByVal x1 As Double, ByVal y As Double, _
                            ByVal x2 As Double, ByVal lineheight As Single, _
                            Optional ByVal RL As Integer = 0)
        Dim up1 As Object, up2 As Object, Dup As Object, Hight As Single
        Dim baseY As Single
        up1 = DRAW.CreateSnapPoint(x1, y)
        up2 = DRAW.CreateSnapPoint(x2, y)
        ' RL = 0 adds lineheight to the offset; any other value subtracts it.
        If RL = 0 Then
            Hight = y - baseY + lineheight
        Else
            Hight = y - baseY - lineheight
        End If
        Dup = DRAW.ActiveLayer.CreateLinearDimension(0, up1, up2, True, , Hight, 0, Units:=14)
    End Sub
    Public Sub SizelineWdown(ByVal x As Single, ByVal y As Single, ByVal h As Single, ByVal lineheight As Single)
        Dim uup As Object, idd As Object, Dup As Object
        Dim hd As Double = h, yd As Double = y
        uup = DRAW.CreateSnapPoint(x, y)
        ' h is the width from x to the second point.
        idd = DRAW.CreateSnapPoint(x + hd, yd)
        Dup = DRAW.ActiveLayer.CreateLinearDimension(DRAW.cdrLinearDimensionType.cdrDimensionHorizontal, uup, idd, True, x, y, DRAW.cdrDimensionStyle.cdrDimensionStyleDecimal, Units:=DRAW.cdrDimensionLinearUnits.cdrDimensionUnitCentimeters)
        ' Places the text 1 unit below y.
        Dup.Dimension.TextShape.SetPosition(x + hd / 2, y - 1)
    End Sub
    ''' <summary>
    ''' The vertical twin of SizelineW: a dimension from (x, y1) to (x, y2), its line lineheight to
    ''' the right of x for RL = 0, to the left for any other value.
    ''' </summary>
    Public Sub SizelineH(ByVal x As Double, ByVal y1 As Double, _
                            ByVal y2 As Double, ByVal lineheight As Single, _
                            Optional ByVal RL As Integer = 0)
        Dim Wide As Single
        If RL = 0 Then
            Wide = x + lineheight
        Else
            Wide = x - lineheight
        End If
        DRAW.ActiveLayer.CreateLinearDimension(1, DRAW.CreateSnapPoint(x, y1), DRAW.CreateSnapPoint(x, y2), True, Wide, , 0, Units:=14)
    End Sub
    ''' <summary>
    ''' The glue flap of PastSide with ends tapered by a third of its width instead of 0.5, so a
    ''' wide flap folds clear of the panels beside it.
    ''' </summary>
    Public Sub PastSideNew(ByVal x As Single, ByVal y As Single, ByVal L As Single, ByVal w As Single, ByVal RL As String)
        Dim m(10), n(10) As Single
        Dim D As Single = If(RL = "L", -1, 1)
        m(1) = x : n(1) = y
        m(2) = m(1) + w * D : n(2) = n(1) - w / 3
        m(3) = m(2) : n(3) = n(1) - L + w / 3
        m(4) = m(1) : n(4) = n(1) - L
        Call LineGO1(m, n, 1, 4, 0)
    End Sub
    ''' <summary>
    ''' The registration check: SoftFunction takes the edition that the licence service grants the
    ''' stored serial number, and stays as it is when there is none or it is refused.
    ''' </summary>
    Public Sub CheckSernumber()
        Dim Serial As String = GetEnlyinf("SerialNumber", "SeltaRiaReg", "")
        If Serial = "" Then Exit Sub
        Dim Level As Short = CreateObject("SeltaRia.Licence").Check(Serial)
        If Level > 0 Then SeltaRia1.SoftFunction = Level
    End Sub
    ''' <summary>
    ''' Reads the value named Key in Section of the program's settings, or DefaultValue.
    ''' </summary>
    Public Function GetEnlyinf(ByVal Key As String, ByVal Section As String, ByVal DefaultValue As Object) As String
        Return GetSetting("SeltaRia", Section, Key, CStr(DefaultValue))
    End Function
    ''' <summary>
    ''' Writes Value under Key in Section of the program's settings, kept across runs.
    ''' </summary>
    Public Sub WriteDrawInf(ByVal Key As String, ByVal Value As Object, ByVal Section As String, ByVal Flag As Integer)
        SaveSetting("SeltaRia", Section, Key, CStr(Value))
    End Sub
    ''' <summary>
    ''' Starts a die-line: a new page PageW by PageH with its layers, the 尺寸台紙 layer active, and a
    ''' new crv and sX.
    ''' </summary>
    Public Sub 刀版開始(ByVal PageW As Single, ByVal PageH As Single)
        SetNewPage()
        SeltaRia1.doc1.MasterPage.SetSize(PageW, PageH)
        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate()
        新刀線()
    End Sub
    ''' <summary>
    ''' The x of a four-panel box's edges from a glue flap InsertSize wide at x = 1: front SL, side
    ''' SW, back SL, side SW, and the far end.
    ''' </summary>
    Public Function 四面位置(ByVal InsertSize As Single) As Single()
        Dim X0 As Single = 1 + InsertSize
        Return {X0, X0 + SeltaRia1.SL, X0 + SeltaRia1.SL + SeltaRia1.SW, X0 + SeltaRia1.SL * 2 + SeltaRia1.SW, X0 + (SeltaRia1.SL + SeltaRia1.SW) * 2}
    End Function
    ''' <summary>
    ''' Upright lines from Y1 to Y2 at each X, appended to crv.
    ''' </summary>
    Public Sub 直線(ByVal Y1 As Single, ByVal Y2 As Single, ByVal ParamArray X() As Single)
        Dim LineX(2), LineY(2) As Single
        For Each At As Single In X
            LineX(1) = At : LineY(1) = Y1 : LineX(2) = At : LineY(2) = Y2
            LineGO1(LineX, LineY, 1, 2, 0)
        Next
    End Sub
    ''' <summary>
    ''' A rectangle from (X1, Y1) up to (X1, Y2), across to X2 and back, appended to crv.
    ''' </summary>
    Public Sub 矩形(ByVal X1 As Single, ByVal Y1 As Single, ByVal X2 As Single, ByVal Y2 As Single)
        Dim LineX() As Single = {X1, X1, X2, X2, X1}, LineY() As Single = {Y1, Y2, Y2, Y1, Y1}
        LineGO1(LineX, LineY, 0, 4, 0)
    End Sub
    ''' <summary>
    ''' The board depth that fm's buttons choose, read as the other forms read it: A_Size the depth,
    ''' B_Size the slits' allowance, 1 mm for the thinnest board.
    ''' </summary>
    Public Sub 紙厚(ByVal fm As frmBase)
        If fm.RadioButtonA1A.Checked Then
            SeltaRia1.A_Size = 0 : SeltaRia1.B_Size = 0.1
        ElseIf fm.RadioButtonA2A.Checked Then
            SeltaRia1.A_Size = 0.15 : SeltaRia1.B_Size = 0.15
        ElseIf fm.RadioButtonA3A.Checked Then
            SeltaRia1.A_Size = 0.2 : SeltaRia1.B_Size = 0.2
        ElseIf fm.RadioButtonA4A.Checked Then
            SeltaRia1.A_Size = Val(fm.Tex_PaperDepthA.Text) / 10 : SeltaRia1.B_Size = SeltaRia1.A_Size
        End If
    End Sub
    ''' <summary>
    ''' The extents of a drawn shape, such as the cut outline after 刀版完成(0): left, bottom, right, top.
    ''' </summary>
    Public Function 範圍(ByVal Shape As Object) As Single()
        Return {Shape.LeftX, Shape.TopY - Shape.SizeHeight, Shape.LeftX + Shape.SizeWidth, Shape.TopY}
    End Function
    ''' <summary>
    ''' A glue flap W wide on the right-hand side of the edge from (X1, Y1) to (X2, Y2), its ends cut
    ''' in at 45 degrees, appended to crv.
    ''' </summary>
    Public Sub 斜糊邊(ByVal X1 As Single, ByVal Y1 As Single, ByVal X2 As Single, ByVal Y2 As Single, ByVal W As Single)
        Dim L As Single = Math.Sqrt((X2 - X1) ^ 2 + (Y2 - Y1) ^ 2)
        Dim UX As Single = (X2 - X1) / L, UY As Single = (Y2 - Y1) / L
        Dim GX() As Single = {X1, X1 + (UX + UY) * W, X2 + (UY - UX) * W, X2}
        Dim GY() As Single = {Y1, Y1 + (UY - UX) * W, Y2 - (UY + UX) * W, Y2}
        LineGO1(GX, GY, 0, 3, 0)
    End Sub
    Public Sub 新刀線()
        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(0, 0, 0, 0)
    End Sub
    ''' <summary>
    ''' Gives sX the paths of crv: the cut outline for COL 0, the creases for COL 1, named as the
    ''' other forms name them.
    ''' </summary>
    Public Sub 刀版完成(ByVal COL As Short)
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        sX.Name = If(COL = 0, "Dstr_BoxTM_Line", "Dstr_Boxk_Line")
        SetOutLineColor(COL, sX)
    End Sub
    ''' <summary>
    ''' The options that fm has checked, for a die-line within X1..X2 and Y1..Y2: its width and
    ''' height dimensions, the bleed 0.5 outside it, cut marks at its corners, and guides at GX.
    ''' </summary>
    Public Sub 刀版選項(ByVal fm As frmBase, ByVal X1 As Single, ByVal Y1 As Single, ByVal X2 As Single, ByVal Y2 As Single, ByVal ParamArray GX() As Single)
        If fm.Chk_Buld_A.Checked Then
            DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()
            CreateRectangleB(X1 - 0.5, Y1 - 0.5, X2 + 0.5, Y2 + 0.5, 10, 10, 0, 0)
        End If
        If fm.Chk_CutLine_A.Checked Then
            DRAW.ActivePage.Layers(My.Resources.裁切線).Activate()
            新刀線()
            DrawLineArta1(X1, Y1, 1) : DrawLineArta1(X1, Y2, 1)
            DrawLineArta1(X2, Y1, 2) : DrawLineArta1(X2, Y2, 2)
            刀版完成(2)
            sX.Name = ""
        End If
        If fm.Chk_Dimension_A.Checked Then
            DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate()
            SizelineW1(X1, Y2, X2, Y2 + 1, 0)
            SizelineH1(Y1, X1, Y2, X1 - 1, 0, 0)
        End If
        If fm.Chk_GuideLine_A.Checked Then
            GuideLine(Y1, 0) : GuideLine(Y2, 0)
            For Each x As Single In GX
                GuideLine(x, 1)
            Next
        End If
        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate()
    End Sub
    ''' <summary>
    ''' The edition gate of a drawing form, as its siblings have it: 0 ends the program, 2 and 3
    ''' hide the bleed and the dimensions (2 the guide lines too).
    ''' </summary>
    Public Sub 版本限制(ByVal fm As frmBase)
        Select Case SeltaRia1.SoftFunction
            Case 0
                MsgBox(My.Resources.Resources.體驗版到期)
                End
            Case 2, 3
                fm.Chk_Buld_A.Visible = False : fm.Chk_Buld_A.Checked = False
                fm.Chk_Dimension_A.Visible = False : fm.Chk_Dimension_A.Checked = False
                If SeltaRia1.SoftFunction = 2 Then fm.Chk_CutLine_A.Visible = False : fm.Chk_CutLine_A.Checked = False
        End Select
    End Sub
    ''' <summary>
    ''' Ends a drawing: nothing is left selected in the document.
    ''' </summary>
    Public Sub EndDraw()
        DRAW.ActiveDocument.CreateSelection()
    End Sub
End Module
