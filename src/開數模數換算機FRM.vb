''' <summary>
''' Works out how many rectangular pieces fit on a sheet of paper, shows the count and draws the
''' layout. Two combo boxes pick a paper type and a unit, which fill the sheet-size boxes with
''' preset values. Changes to those boxes, or Button1, run 分析. 分析 calls 垂直法模數 for the sheet upright
''' and turned, then again for the leftover strip with the pieces both ways, keeps the larger total,
''' writes it to Label2 and draws it on Picture2. IsInitializing is set in Load and gates the change
''' handlers, and closing the form shows StarUp_frm again.
''' </summary>
Friend Class 開數模數換算機FRM
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Despite its name, this is False until Load runs and True afterwards; the TextChanged
    ''' handlers act only when it is True, while Combo2_Click acts only when it is False.
    ''' </summary>
    Private IsInitializing As Boolean

    Private Sub Picture2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub Picture1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    ''' <summary>
    ''' Tries two layouts, the sheet upright and the sheet turned, each as a plain grid plus one
    ''' strip filled with quarter-turned pieces, and keeps the one with more pieces. Example: a 31
    ''' by 43 sheet with piece height 7 and width 10 gives 16 upright and 18 turned, so Label2 shows
    ''' 18.
    ''' </summary>
    Sub 分析()
        Dim MM As Single
        Dim Max_Many_V, Max_Many_H As Short
        Dim HowMany_V_HORZ, HowMany_V_VERT, HowMany_H_HORZ, HowMany_H_VERT As Short
        Dim RotateMax_V, RotateMax_H As Short
        Dim Max_Many_V_W_model, Max_Many_V_H_model As Short
        Dim Max_Many_H_W_model, Max_Many_H_H_model As Short
        Dim I, J As Short
        Dim PX, PY As Single
        Dim ScaleOfBox As Single
        Dim BigModel, SmallModel As Short
        Dim RotateM_Many_V, RotateM_Many_H As Short
        Dim RotateM_Many_V_W_model, RotateM_Many_V_H_model, RotateM_Many_H_W_model, RotateM_Many_H_H_model As Short
        Dim RemainderW, RemainderH As Single
        Dim NewCanvasWidth, NewCanvasHeight, NewPEWidth, NewPEHeight, RectHeight As Single
        Dim PEWidth, PEHeight As Single
        ' Choose whether leftover pieces are drawn from the right edge of the main grid (True) or
        ' from its bottom edge (False).
        Dim on_off_1, on_off_2, on_off_3 As Boolean
        Dim w As Drawing.Graphics
        ' Drawing on a Graphics from CreateGraphics is not kept; a repaint of Picture2 wipes it
        ' and nothing here redraws it, so the picture lasts only until the control next repaints.
        w = Me.Picture2.CreateGraphics
        Dim p1 As New Drawing.Pen(Drawing.Color.Blue, 2)


        Dim PaperWidth As Single
        ' Val reads the leading number of the text and gives 0 when there is none, so blank or
        ' non-numeric input ends up in the zero check below.
        PaperWidth = CSng(Val(Text1_0.Text))
        Dim PaperHeight As Single
        PaperHeight = CSng(Val(Text1_1.Text))

        Dim PEHeight_Real As Single
        ' Text1_2 is the piece height and Text1_3 its width; the height is passed as the
        ' function's width argument, so in the upright layout the piece height runs along the
        ' sheet width.
        PEHeight_Real = CSng(Val(Text1_2.Text))
        Dim PEWidth_Real As Single
        PEWidth_Real = CSng(Val(Text1_3.Text))

        ' A zero size stops here with a message and a blank picture, before 垂直法模數 would divide by
        ' it; the pen and Graphics are disposed on this early exit too.
        If PaperWidth = 0 Or PEHeight_Real = 0 Or PaperHeight = 0 Or PEWidth_Real = 0 Then
            MsgBox("值為零")
            w.Clear(Drawing.Color.White)
            p1.Dispose()
            w.Dispose()
            Exit Sub
        End If


        ' Upright grid: for 31 by 43 with 7 and 10 this is 4 across times 4 down = 16, leaving 3
        ' and 3 over.
        Max_Many_V = 垂直法模數(PaperWidth, PaperHeight, PEHeight_Real, PEWidth_Real, BigModel, SmallModel, RemainderW, RemainderH) '垂直
        ' Leftovers and counts are copied at once, because every later call overwrites RemainderW,
        ' RemainderH, BigModel and SmallModel through ByRef.
        NewCanvasWidth = RemainderW
        NewCanvasHeight = RemainderH
        HowMany_V_HORZ = BigModel
        HowMany_V_VERT = SmallModel
        RotateMax_V = 0
        ' An exact fit leaves no strip to fill, so the strip counts stay zero.
        If NewCanvasWidth = 0 And NewCanvasHeight = 0 Then
            RotateMax_V = 0
            Max_Many_V_W_model = 0
            Max_Many_V_H_model = 0
        Else

            ' The larger leftover decides the strip, here a right-hand strip NewCanvasWidth wide
            ' and the full sheet high; passing the strip's sides in swapped order is the same as
            ' turning the pieces a quarter turn. For 3 by 43 with 7 by 10 pieces both tries give
            ' 0.
            If NewCanvasWidth >= NewCanvasHeight Then '直 長>寬
                RotateM_Many_V = 垂直法模數(NewCanvasWidth, PaperHeight, PEHeight_Real, PEWidth_Real, BigModel, SmallModel, RemainderW, RemainderH) '垂直 
                RotateM_Many_V_W_model = BigModel
                RotateM_Many_V_H_model = SmallModel

                RotateM_Many_H = 垂直法模數(PaperHeight, NewCanvasWidth, PEHeight_Real, PEWidth_Real, BigModel, SmallModel, RemainderW, RemainderH) '水平 
                RotateM_Many_H_W_model = BigModel
                RotateM_Many_H_H_model = SmallModel

                ' The comparison is strict, so on a tie the swapped-sides fit is kept.
                If RotateM_Many_V > RotateM_Many_H Then
                    RotateMax_V = RotateM_Many_V
                    Max_Many_V_W_model = RotateM_Many_V_W_model
                    Max_Many_V_H_model = RotateM_Many_V_H_model
                    on_off_1 = True
                Else
                    RotateMax_V = RotateM_Many_H
                    Max_Many_V_W_model = RotateM_Many_H_W_model
                    Max_Many_V_H_model = RotateM_Many_H_H_model
                    on_off_1 = True
                End If

            Else

                ' Bottom strip of the full sheet width by NewCanvasHeight, tried with both piece
                ' orientations.
                RotateM_Many_V = 垂直法模數(PaperWidth, NewCanvasHeight, PEHeight_Real, PEWidth_Real, BigModel, SmallModel, RemainderW, RemainderH) '垂直 
                RotateM_Many_V_W_model = BigModel
                RotateM_Many_V_H_model = SmallModel

                RotateM_Many_H = 垂直法模數(NewCanvasHeight, PaperWidth, PEHeight_Real, PEWidth_Real, BigModel, SmallModel, RemainderW, RemainderH) '水平 
                RotateM_Many_H_W_model = BigModel
                RotateM_Many_H_H_model = SmallModel

                If RotateM_Many_V > RotateM_Many_H Then
                    RotateMax_V = RotateM_Many_V
                    Max_Many_V_W_model = RotateM_Many_V_W_model
                    Max_Many_V_H_model = RotateM_Many_V_H_model
                    on_off_1 = True
                Else
                    RotateMax_V = RotateM_Many_H
                    Max_Many_V_W_model = RotateM_Many_H_W_model
                    Max_Many_V_H_model = RotateM_Many_H_H_model
                    on_off_1 = False
                End If

            End If
        End If
        '************************************************************************************************水平
        Max_Many_H = 垂直法模數(PaperHeight, PaperWidth, PEHeight_Real, PEWidth_Real, BigModel, SmallModel, RemainderW, RemainderH) '水平
        ' The sheet was passed turned, height first, so RemainderW is the leftover along the sheet
        ' height and RemainderH along its width; for 31 by 43 this call gives 6 times 3 = 18 with
        ' 1 and 1 left over.
        NewCanvasWidth = RemainderW
        NewCanvasHeight = RemainderH
        HowMany_H_HORZ = BigModel
        HowMany_H_VERT = SmallModel
        RotateMax_H = 0
        If NewCanvasWidth = 0 And NewCanvasHeight = 0 Then
            RotateMax_H = 0
            Max_Many_H_W_model = 0
            Max_Many_H_H_model = 0
        Else
            ' Mirrors the upright case with sheet height and width exchanged.
            If NewCanvasHeight >= NewCanvasWidth Then '橫 寬>長
                RotateM_Many_V = 垂直法模數(PaperHeight, NewCanvasHeight, PEHeight_Real, PEWidth_Real, BigModel, SmallModel, RemainderW, RemainderH) '垂直 
                RotateM_Many_V_W_model = BigModel
                RotateM_Many_V_H_model = SmallModel

                RotateM_Many_H = 垂直法模數(NewCanvasHeight, PaperHeight, PEHeight_Real, PEWidth_Real, BigModel, SmallModel, RemainderW, RemainderH) '水平 
                RotateM_Many_H_W_model = BigModel
                RotateM_Many_H_H_model = SmallModel

                If RotateM_Many_V > RotateM_Many_H Then
                    RotateMax_H = RotateM_Many_V
                    Max_Many_H_W_model = RotateM_Many_V_W_model
                    Max_Many_H_H_model = RotateM_Many_V_H_model
                    on_off_2 = False
                Else
                    RotateMax_H = RotateM_Many_H
                    Max_Many_H_W_model = RotateM_Many_H_W_model
                    Max_Many_H_H_model = RotateM_Many_H_H_model
                    on_off_2 = True
                End If

            Else

                RotateM_Many_V = 垂直法模數(PaperWidth, NewCanvasWidth, PEHeight_Real, PEWidth_Real, BigModel, SmallModel, RemainderW, RemainderH) '垂直 
                RotateM_Many_V_W_model = BigModel
                RotateM_Many_V_H_model = SmallModel

                RotateM_Many_H = 垂直法模數(NewCanvasWidth, PaperWidth, PEHeight_Real, PEWidth_Real, BigModel, SmallModel, RemainderW, RemainderH) '水平 
                RotateM_Many_H_W_model = BigModel
                RotateM_Many_H_H_model = SmallModel

                If RotateM_Many_V > RotateM_Many_H Then
                    RotateMax_H = RotateM_Many_V
                    Max_Many_H_W_model = RotateM_Many_V_W_model
                    Max_Many_H_H_model = RotateM_Many_V_H_model
                    on_off_2 = False
                Else
                    RotateMax_H = RotateM_Many_H
                    Max_Many_H_W_model = RotateM_Many_H_W_model
                    Max_Many_H_H_model = RotateM_Many_H_H_model
                    on_off_2 = False
                End If

            End If
        End If

        Dim PaperPing, PaperHorz As Short
        Dim RestPing, RestHorz As Short
        ' The comparison is strict, so a tie selects the turned layout. For the turned layout the
        ' piece sides and strip counts are assigned crosswise, so the drawing code can always
        ' treat PaperPing as columns across the sheet width and PaperHorz as rows down it.
        If Max_Many_V + RotateMax_V > Max_Many_H + RotateMax_H Then
            PaperPing = HowMany_V_HORZ
            PaperHorz = HowMany_V_VERT
            PEHeight = PEHeight_Real
            PEWidth = PEWidth_Real
            RestPing = Max_Many_V_W_model
            RestHorz = Max_Many_V_H_model
            on_off_3 = on_off_1
        Else
            PaperPing = HowMany_H_VERT
            PaperHorz = HowMany_H_HORZ
            PEHeight = PEWidth_Real
            PEWidth = PEHeight_Real
            RestHorz = Max_Many_H_W_model
            RestPing = Max_Many_H_H_model
            on_off_3 = on_off_2
        End If

        ' Grid count plus strip count; in the example 3 columns times 6 rows plus 0 gives 18.
        Label2.Text = CStr(PaperPing * PaperHorz + RestPing * RestHorz)

        If Val(Text1_0.Text) > Val(Text1_1.Text) Then
            MM = CSng(Val(Text1_0.Text))
        Else
            MM = CSng(Val(Text1_1.Text))
        End If

        ' Fits the sheet inside Picture2 with 20 pixels of vertical and 10 of horizontal slack,
        ' first by height and then shrunk if the width would overflow. Example: a 300 by 200 box
        ' and a 31 by 43 sheet give 180 / 43 ≈ 4.19, and 31 × 4.19 ≈ 130 fits within 290.
        ScaleOfBox = CSng((Picture2.Height - 20) / Val(Text1_1.Text))

        If Val(Text1_0.Text) * ScaleOfBox > Picture2.Width - 10 Then
            ScaleOfBox = CSng((Picture2.Width - 10) / Val(Text1_0.Text))
        End If

        Dim StanDard As Short
        ' Pixel offset added to every x and y so the outline is not drawn on the box edge.
        StanDard = 5

        w.Clear(Drawing.Color.White)

        w.DrawRectangle(p1, CSng(StanDard), CSng(StanDard), CSng(PaperWidth * ScaleOfBox), CSng(PaperHeight * ScaleOfBox))

        p1.Color = Drawing.Color.SandyBrown
        ' PX is each cell's width along the sheet width, PY the running x offset within a row, and
        ' NewPEHeight the running y offset, growing by PEWidth per row. In the example 6 rows of 3
        ' cells, each 10 wide and 7 tall, cover 30 by 42 of the 31 by 43 sheet.
        PY = 0
        PX = PEHeight
        NewPEHeight = 0
        'I=行(由橫）
        For I = 1 To PaperHorz
            PY = 0
            'J=列（由直）
            For J = 1 To PaperPing
                w.DrawRectangle(p1, CSng(StanDard + PY * ScaleOfBox), CSng(StanDard + NewPEHeight * ScaleOfBox), CSng((PX * ScaleOfBox)), CSng((PEWidth * ScaleOfBox)))
                PY = PY + PX
            Next
            NewPEHeight = NewPEHeight + PEWidth
        Next


        ' Strip pieces are drawn with their sides swapped against the main grid, PEWidth wide and
        ' PEHeight tall; with zero strip counts the loops do not run and only the grid shows.
        If on_off_3 = True Then


            ' Strip pieces start at the right edge of the main grid, PaperPing cells of width
            ' PEHeight from the left.
            RemainderW = PaperPing * PEHeight
            NewPEHeight = 0
            PX = PEWidth
            For I = 1 To RestPing
                PY = 0
                For J = 1 To RestHorz
                    ' NewCanvasWidth and the other layout variables are reused here as pixel
                    ' positions and sizes, no longer sheet leftovers.
                    NewCanvasWidth = RemainderW * ScaleOfBox + StanDard + PY * ScaleOfBox
                    NewCanvasHeight = StanDard + NewPEHeight * ScaleOfBox
                    NewPEWidth = PX * ScaleOfBox
                    RectHeight = PEHeight * ScaleOfBox

                    w.DrawRectangle(p1, CSng(NewCanvasWidth), CSng(NewCanvasHeight), CSng(NewPEWidth), CSng(RectHeight))


                    PY = PY + PX

                Next
                NewPEHeight = NewPEHeight + PEHeight
            Next

        Else

            ' Strip pieces start below the main grid, PaperHorz rows of height PEWidth from the
            ' top.
            RemainderH = PaperHorz * PEWidth
            NewPEHeight = 0
            PX = PEWidth
            For I = 1 To RestPing
                PY = 0

                For J = 1 To RestHorz
                    NewCanvasWidth = StanDard + PY * ScaleOfBox
                    NewCanvasHeight = RemainderH * ScaleOfBox + StanDard + NewPEHeight * ScaleOfBox
                    NewPEWidth = PX * ScaleOfBox
                    RectHeight = PEHeight * ScaleOfBox

                    w.DrawRectangle(p1, CSng(NewCanvasWidth), CSng(NewCanvasHeight), CSng(NewPEWidth), CSng(RectHeight))


                    PY = PY + PX

                Next
                NewPEHeight = NewPEHeight + PEHeight
            Next

        End If
        p1.Dispose()
        w.Dispose()
    End Sub

    ''' <summary>
    ''' Counts how many PeW by PeH pieces fit in an unrotated grid on a PaperWidth by PaperHeight
    ''' sheet, by flooring each ratio and multiplying; the per-side counts and leftover lengths come
    ''' back through the ByRef outputs, while the four size arguments are only read. If PaperWidth,
    ''' PaperHeight or PeH is zero it returns 0 and leaves the outputs as they were, so callers
    ''' would see earlier values. Counts are Short, so a count above 32767 makes CShort throw
    ''' OverflowException.
    ''' </summary>
    Function 垂直法模數(ByRef PaperWidth As Single, ByRef PaperHeight As Single, ByRef PeW As Single, ByRef PeH As Single, ByRef W_model As Short, ByRef H_model As Short, ByRef W_Remainder As Single, ByRef H_Remainder As Single) As Short
        Dim Number_AB As Short
        Dim Remainder As Short
        Remainder = CShort(PaperWidth Mod PeW)

        If PaperHeight = 0 Or PeH = 0 Or PaperWidth = 0 Or PeW = 0 Then
        Else

            ' Int floors the ratio, e.g. 31 / 7 gives 4, and the leftover is 31 − 28 = 3.
            W_model = CShort(Int(PaperWidth / PeW))
            W_Remainder = PaperWidth - (PeW * W_model)

            Remainder = CShort(PaperHeight Mod PeH)
            ' When the height divides evenly the leftover is set to exactly 0, which 分析 uses to
            ' detect an exact fit.
            If Remainder <> 0 Then
                H_model = CShort(Int(PaperHeight / PeH))
                H_Remainder = PaperHeight - (PeH * H_model)
            Else
                H_model = CShort(Int(PaperHeight / PeH))
                H_Remainder = 0
            End If

            ' Pieces in the grid, e.g. 4 × 4 = 16.
            Number_AB = CShort(W_model * H_model)

        End If
        垂直法模數 = Number_AB
    End Function

    ''' <summary>
    ''' Writes preset sheet sizes for the paper type in Combo1 and unit in Combo2 into Text1_0 and
    ''' Text1_1, whose TextChanged handlers then rerun 分析 once the form has loaded. Presets give the
    ''' boxes one system background colour and 自訂 another, leaving the values for the user. A paper
    ''' type or unit that matches no case leaves the boxes unchanged.
    ''' </summary>
    Sub 紙張尺寸()
        Select Case Combo1.Text
            Case "全紙"
                Text1_0.BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
                Text1_1.BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)

                Select Case Combo2.Text
                    Case "吋"
                        Text1_0.Text = "31"
                        Text1_1.Text = "43"
                    Case "寸"
                        Text1_0.Text = "26"
                        Text1_1.Text = "36"
                    Case "cm"
                        Text1_0.Text = "78.9"
                        Text1_1.Text = "109.5"
                End Select

            Case "菊版"
                Text1_0.BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
                Text1_1.BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)


                Select Case Combo2.Text
                    Case "吋"
                        Text1_0.Text = "25"
                        Text1_1.Text = "35"
                    Case "寸"
                        Text1_0.Text = "21"
                        Text1_1.Text = "29.4"
                    Case "cm"
                        Text1_0.Text = "63.6"
                        Text1_1.Text = "89.1"
                End Select

            Case "小菊版"
                Text1_0.BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
                Text1_1.BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
                Select Case Combo2.Text
                    Case "吋"
                        Text1_0.Text = "24.5"
                        Text1_1.Text = "34.5"
                    Case "寸"
                        Text1_0.Text = "20.6"
                        Text1_1.Text = "29"
                    Case "cm"
                        Text1_0.Text = "62.4"
                        Text1_1.Text = "87.8"
                End Select

            Case "大版"

                Text1_0.BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
                Text1_1.BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
                Select Case Combo2.Text
                    Case "吋"
                        Text1_0.Text = "35"
                        Text1_1.Text = "47"
                    Case "寸"
                        Text1_0.Text = "29.4"
                        Text1_1.Text = "39.5"
                    Case "cm"
                        Text1_0.Text = "89.1"
                        Text1_1.Text = "119.6"
                End Select

            Case "自訂"

                Text1_0.BackColor = System.Drawing.ColorTranslator.FromOle(&H80000005)
                Text1_1.BackColor = System.Drawing.ColorTranslator.FromOle(&H80000005)
        End Select
    End Sub

    Private Sub Combo1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        紙張尺寸()
    End Sub

    ''' <summary>
    ''' Every key is replaced by Chr(0) and marked handled, so nothing can be typed into the combo
    ''' and its text changes only by choosing an item.
    ''' </summary>
    Private Sub Combo1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs)
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        KeyAscii = 0
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Also copies the unit into Label1_5.
    ''' </summary>
    Private Sub Combo2_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        紙張尺寸()
        Label1_5.Text = Combo2.Text
    End Sub

    Private Sub Combo2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs)
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        KeyAscii = 0
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub 開數模數換算機FRM_CursorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.CursorChanged

    End Sub

    ''' <summary>
    ''' The flag is set before 紙張尺寸 so that the preset sizes it writes fire the TextChanged handlers
    ''' and draw the first layout.
    ''' </summary>
    Private Sub frm開數模數換算機_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        TitlePictureBox.Image = StarUp_frm.TitlePicture.Image

        IsInitializing = True

        紙張尺寸()


    End Sub

    Private Sub frm開數模數換算機_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

    End Sub

    Private Sub frm開數模數換算機_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        Dim PictureBox1 As System.Windows.Forms.PictureBox = Picture2
        PictureBox1 = Nothing
    End Sub

    Private Sub Picture2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        
    End Sub

    Private Sub _Text1_0_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub _Command1_0_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub _Text1_2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub _Command1_1_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Shows the start form whenever this form closes, for any close reason; the close itself is
    ''' not cancelled.
    ''' </summary>
    Private Sub 開數模數計算機frm_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        StarUp_frm.Show()
    End Sub

    Private Sub 開數模數計算機frm_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub


    ''' <summary>
    ''' Close also raises FormClosing, which calls Show again on the start form that is already
    ''' visible.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        StarUp_frm.Show()
        Me.Close()
    End Sub

    Private Sub _Command1_0_Click_1(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Runs the analysis on demand, whatever the flag holds.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click

        分析()
    End Sub

    Private Sub Text1_0_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text1_0.KeyPress

    End Sub


    ''' <summary>
    ''' Runs only after Load has set the flag, so text set before Load does not start drawing.
    ''' </summary>
    Private Sub Text1_0_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text1_0.TextChanged
        If IsInitializing = False Then Exit Sub
        分析()
    End Sub

    Private Sub Combo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo1.Click

    End Sub

    Private Sub Combo1_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo1.SelectedIndexChanged

    End Sub

    Private Sub Text1_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text1_1.TextChanged
        If IsInitializing = False Then Exit Sub
        分析()
    End Sub

    ''' <summary>
    ''' The test is the reverse of the other handlers: after Load the flag is True and this returns
    ''' at once, leaving later selections to Combo2_TextChanged.
    ''' </summary>
    Private Sub Combo2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo2.Click
        If IsInitializing = True Then Exit Sub
        紙張尺寸()
        Label1_5.Text = Combo2.Text
        分析()
    End Sub

    Private Sub Combo2_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo2.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Same gating as the sheet-size boxes.
    ''' </summary>
    Private Sub Text1_2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsInitializing = False Then Exit Sub
        分析()
    End Sub

    Private Sub Text1_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If IsInitializing = False Then Exit Sub
        分析()
    End Sub

    ''' <summary>
    ''' 紙張尺寸 may change the sheet boxes and fire their handlers, so one unit change can run 分析 more
    ''' than once.
    ''' </summary>
    Private Sub Combo2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo2.TextChanged
        If IsInitializing = False Then Exit Sub
        紙張尺寸()
        Label1_5.Text = Combo2.Text
        分析()
    End Sub

    ''' <summary>
    ''' The sheet boxes are editable only for 自訂; otherwise they are disabled and filled by 紙張尺寸,
    ''' whose text changes trigger the analysis.
    ''' </summary>
    Private Sub Combo1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo1.TextChanged
        If IsInitializing = False Then Exit Sub
        If Combo1.Text = "自訂" Then
            Text1_0.Enabled = True
            Text1_1.Enabled = True
        Else
            Text1_0.Enabled = False
            Text1_1.Enabled = False
        End If
        紙張尺寸()
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub
End Class
