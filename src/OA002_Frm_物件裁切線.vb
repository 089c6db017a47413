''' <summary>
''' Draws crop marks around the selected shape. Go開始繪製 reads the selection's bounds in centimetres
''' and turns two textbox values from millimetres into a gap and a mark length. It then fills the
''' paired A/B arrays with eight short strokes, two at each corner, each pointing away from the box,
''' and passes them by index to LineGO1. Next, crv is copied into sX, which is left unfilled, given
''' an outline and named. The Load handler only shows the sample picture and hides the paper group.
''' </summary>
Public Class OA002_Frm_物件裁切線


    Public Overrides Sub Go開始繪製()
        If OpenDRAW() = False Then Exit Sub

        Try
            Dim Buffer(20)

            Dim iSelect


            Dim SelectionR
            SelectionR = DRAW.ActiveSelectionRange
            Dim ObjX As Single
            Dim ObjY As Single
            Dim ObjW As Single
            Dim ObjH As Single
            ' Units are set on both the application and the active document before the bounds are
            ' read, so ObjX, ObjY, ObjW and ObjH are all in centimetres.
            DRAW.Unit = cdrCentimeter
            iSelect = DRAW.ActiveDocument
            iSelect.Unit = cdrCentimeter
            ObjX = SelectionR.LeftX
            ObjY = SelectionR.TopY
            ObjW = SelectionR.SizeWidth
            ObjH = SelectionR.SizeHeight

            Dim mmB1 As Single
            Dim mmB2 As Single

            ' Textbox values are in millimetres, so dividing by 10 gives centimetres; 3 becomes
            ' 0.3, and Val turns non-numeric text into 0.
            mmB1 = Val(TextBox2.Text) / 10
            mmB2 = Val(TextBox3.Text) / 10

            Dim A(30) As Single
            Dim B(30) As Single

            If ChkDelObj.Checked = True Then
                '刪除原物件
                SelectionR.Delete()
            End If

            ' An empty selection gives zero width or height, so nothing is drawn.
            If (ObjW = 0) Or (ObjH = 0) Then
                MsgBox("請在DRAW內選取一個要製作裁切線的方塊。")
                Exit Sub
            End If

            '1 制外框線
            A(1) = ObjX - mmB1
            ' Each mark starts mmB1 from the edge and runs mmB2 further out: with ObjX 5, mmB1 0.3
            ' and mmB2 0.5, A(1) is 4.7 and A(2) is 4.2.
            B(1) = ObjY
            A(2) = A(1) - mmB2
            B(2) = B(1)
            crv = DRAW.ActiveDocument.CreateCurve
            sX = DRAW.ActiveLayer.CreateLineSegment(A(1), B(1), A(1), B(1))
            Call LineGO1(A, B, 1, 2, 2)
            A(3) = ObjX
            B(3) = ObjY + mmB1
            A(4) = A(3)
            B(4) = B(3) + mmB2
            Call LineGO1(A, B, 3, 4, 2)

            A(5) = ObjX + ObjW + mmB1
            B(5) = ObjY
            A(6) = A(5) + mmB2
            B(6) = B(5)
            Call LineGO1(A, B, 5, 6, 2)

            A(7) = ObjX + ObjW
            B(7) = ObjY + mmB1
            A(8) = A(7)
            B(8) = B(7) + mmB2
            Call LineGO1(A, B, 7, 8, 2)

            A(9) = ObjX + ObjW + mmB1
            ' The bottom edge is ObjY minus ObjH, because Y grows upward in this coordinate space.
            B(9) = ObjY - ObjH
            A(10) = A(9) + mmB2
            B(10) = B(9)
            Call LineGO1(A, B, 9, 10, 2)

            A(11) = ObjX + ObjW
            B(11) = ObjY - ObjH - mmB1
            A(12) = A(11)
            B(12) = B(11) - mmB2
            Call LineGO1(A, B, 11, 12, 2)

            A(13) = ObjX - mmB1
            B(13) = ObjY - ObjH
            A(14) = A(13) - mmB2
            B(14) = B(13)
            Call LineGO1(A, B, 13, 14, 2)

            A(15) = ObjX
            B(15) = ObjY - ObjH - mmB1
            A(16) = A(15)
            B(16) = B(15) - mmB2
            Call LineGO1(A, B, 15, 16, 2)
            sX.Curve.CopyAssign(crv)
            sX.Fill.ApplyNoFill()



            SetOutLineColor(1, sX)
            sX.Name = "Dstr_Box_Cut_Line"
        Catch objException As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub O001物件裁切線frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '-----------------------------範例圖片-----------------------------
        Me.PictureBox1.Image = My.Resources.物件裁切線平面圖
        Me.GroupBoxPaperDep.Visible = False
    End Sub

    Private Sub GroupBox6_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox6.Enter

    End Sub
End Class
