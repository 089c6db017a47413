''' <summary>
''' Draws a flat paper layout for a left-right shelf bracket in the drawing application. Go開始繪製
''' reads the sizes typed in millimetres, converts them to centimetres, checks the groove clearances
''' and sizes the page. It then draws four named curves: the bracket outline with cross slots, wings
''' and small boxes; that outline's fold lines; a fixing plate; and the plate's fold lines. All
''' methods share the AX/AY point buffers and the helper sizes held as fields, so the order of calls
''' matters: K_Line reads the bracket points before 固定板 overwrites them, 固定板 relies on H7 set inside
''' 十字插孔, and 格板K線 reads the points 固定板 leaves behind.
''' </summary>
Public Class G003_左右_支架型三frm
  Dim lr1
  Dim Wid_Size As Single ' (工作區寬度)
  Dim Heig_Size As Single ' (工作區高度)
  Dim swa As Single '格板左右支片寬度W
  Dim sla As Single '格板左右支片深度L
  Dim sHa As Single '格板左右支片高度H
  Dim SW As Single '凹槽寬度
  Dim SL As Single '凹槽深度L
  Dim SH As Single '凹槽高度H
  Dim Paper_Depth As Single '規格紙張的寬度

  ''' <summary>
  ''' Shared point buffers that each drawing method fills from index 0 upward and passes in ranges
  ''' to LineGO1; 固定板 reuses the same slots, so their contents reflect whichever method ran last.
  ''' </summary>
  Dim AX(40) As Single '輔助計算用之X軸
  Dim AY(40) As Single '輔助計算用之Y軸
  ''' <summary>
  ''' Paper thickness in centimetres, chosen by the radio buttons; it scales H2, H8 and R2.
  ''' </summary>
  Dim A_Size As Single '輔助計算

  Dim B_Size As Single '輔助計算

  '輔助計算變數用
  Dim H9, H10, R1, H4, R3, H8, H2, h1, h3, h5 As Single
  Dim H7, R2 As Single


  Public Overrides Sub Go開始繪製()
    Try
      If Not OpenDRAW() Then Exit Sub
      Me.WindowState = FormWindowState.Minimized

      ' Inputs are in millimetres; dividing by 10 gives centimetres, the unit the page is set to
      ' below.
      swa = Val(TextBox1.Text) / 10 '格板左右支片寬度(輸入單位cm)
      sla = Val(TextBox2.Text) / 10  '格板左右支片深度(輸入單位cm)
      sHa = Val(TextBox3.Text) / 10  '格板左右支片高度(輸入單位cm)

      SW = Val(TextBox5.Text) / 10 '凹槽寬度
      SL = Val(TextBox6.Text) / 10 '凹槽深度
      SH = Val(TextBox7.Text) / 10 '凹槽高度
      ' Only this width check stops the drawing: SW 50 mm and swa 35 mm give 5 - 3.5 = 1.5 cm,
      ' under 2, so the message shows and nothing is drawn. The height and depth checks below only
      ' warn and carry on.
      If SW - swa < 2 Then
        MsgBox(My.Resources.凹槽寬度)
          Exit Sub
      End If
      If SH - sHa < 1 Then
        MsgBox(My.Resources.凹槽高度)
      End If
      If SL - sla < 0.5 Then
        MsgBox(My.Resources.凹槽深度)
      End If
      ' Options 1 to 3 are fixed thicknesses of 1, 2 and 3 mm; option 4 takes the custom
      ' millimetre value from Tex_PaperDepthA, all stored in cm.
      If RadioButtonA1A.Checked = True Then
        A_Size = 0.1  '輔助計算
      ElseIf RadioButtonA2A.Checked = True Then
        A_Size = 0.2
      ElseIf RadioButtonA3A.Checked = True Then
        A_Size = 0.3
      ElseIf RadioButtonA4A.Checked = True Then
        A_Size = Val(Tex_PaperDepthA.Text) / 10
      End If

      ' Page width covers two depth-plus-thickness runs, the notch height and a 1 cm margin each
      ' side; SL 5, A_Size 0.2, sla 3, sHa 1 give (5 + 0.4 + 3) × 2 + 1 + 2 = 19.8 cm.
      Wid_Size = ((SL + A_Size * 2 + sla) * 2) + sHa + 2 ' (格板總長)
      Heig_Size = SW + SH + 2   '(格板總寬)

      SetNewPage() '新頁面開啟
      DRAW.Unit = cdrCentimeter
      SeltaRia1.doc1.MasterPage.SetSize(Wid_Size, Heig_Size)

      Dim xx As Single = 0.3  '原點座標
      Dim yy As Single = 0.3
      ' The label prints the groove size back in millimetres as depth x width x height.
      UsersName(xx, yy, CStr(SL * 10) & " X " & CStr(SW * 10) & " X " & CStr(SH * 10) & "mm") '客戶,規格,紙張,單位,

      左右支架型三()
      固定板()
      格板K線()

      ' Shows the finished page in full-screen preview.
      SeltaRia1.全螢幕預覽() '全螢幕預覽，並終止程式

    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub

  ''' <summary>
  ''' Traces the bracket outline clockwise from the top-left fillet: top edge with a notch sHa wide
  ''' and H4 - R1 deep between two h3 runs, right edge SW - 2·R1 tall, bottom edge with the matching
  ''' upward notch, then left edge. Slots, wings and boxes follow; K_Line is then called to draw the
  ''' fold lines.
  ''' </summary>
  Sub 左右支架型三()

    Dim t(25)
    '輔助計算公式加入
    H2 = A_Size * 2.5
    ' Each notch depth is half the width clearance; SW 6 and swa 3 give H4 = 1.5 cm.
    H4 = (SW - swa) / 2
    h5 = sHa
    H8 = A_Size * 2        '輔助計算
    ' The corner fillet is a twentieth of the notch height; sHa 1 cm gives R1 = 0.05 cm.
    R1 = sHa / 20 ' 直接輔助計算數化
    R2 = A_Size * 2 * 1.5
    h1 = SL  ' (凹槽深度)
    h3 = sla  '(格板左右支片深度)
    H9 = swa / 3
    R3 = H4 / 3
    '第一圖型
    AX(0) = 1
    ' Chosen so the top edge, AY(0) + R1, lands at SW + SH + 1 and the bottom edge at SH + 1,
    ' leaving the band below for the fixing plate.
    AY(0) = 0 - R1 + SW + SH + 1
    AX(1) = 0 - R1
    AY(1) = AY(0)
    AX(2) = AX(0) + R1
    AY(2) = AY(1) + R1
    AX(3) = AX(2) + (h1 - R1)
    AY(3) = AY(2)
    AX(4) = AX(3) + H2
    AY(4) = AY(3)
    AX(5) = AX(4) + h3 - (R1 * 2)
    AY(5) = AY(4)
    AX(6) = AX(5) - R1
    AY(6) = AY(5) - R1
    AX(7) = AX(5) + R1
    AY(7) = AY(6)
    AX(8) = AX(7)
    AY(8) = AY(7) - (H4 - R1)
    AX(9) = AX(8) + sHa
    AY(9) = AY(8)
    AX(10) = AX(9)
    AY(10) = AY(9) + (H4 - R1)
    AX(11) = AX(10) + R1
    AY(11) = AY(10) + R1
    AX(12) = AX(11) + h3 - (R1 * 2)
    AY(12) = AY(11)
    AX(13) = AX(12) + H2
    AY(13) = AY(12)
    AX(14) = AX(13) + (h1 - R1)

    AY(14) = AY(13)

    ' crv starts a fresh curve and sX a zero-length segment at the start point; once the drawing
    ' calls below finish, sX takes crv's shape through CopyAssign.
    crv = DRAW.ActiveDocument.CreateCurve() 'create a new curve object
    sX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))
    '建立圓角
    LeftRadianNew(AX(0), AY(0), R1, 0, 0, 1)
    LineGO1(AX, AY, 2, 5, 0)
    LeftRadianNew(AX(5), AY(5), R1, 0, 1, 4)
    LineGO1(AX, AY, 7, 10, 0)
    LeftRadianNew(AX(10), AY(10), R1, 0, 0, 1)
    LineGO1(AX, AY, 11, 14, 0)
    LeftRadianNew(AX(14), AY(14), R1, 0, 1, 4)
    AX(15) = AX(14) + R1
    AY(15) = AY(14) - R1
    AX(16) = AX(15)
    AY(16) = AY(15) - ((SW) - (R1 * 2))
    LineGO1(AX, AY, 15, 16, 0)
    LeftRadianNew(AX(16), AY(16), R1, 0, 2, 1)
    '===============================================================================================================
    '向左複製
    AX(17) = AX(16) - (R1)
    AY(17) = AY(16) - (R1)
    AX(18) = AX(17) - (h1 - R1)
    AY(18) = AY(17)
    AX(19) = AX(18) - H2
    AY(19) = AY(18)
    AX(20) = AX(19) - (h3 - (R1 * 2))
    AY(20) = AY(19)
    LineGO1(AX, AY, 17, 20, 0)
    '===============================================================================================================
    LeftRadianNew(AX(20), AY(20), R1, 0, 3, 0)
    AX(21) = AX(20) - (R1)
    AY(21) = AY(20) + R1
    AX(22) = AX(21)
    AY(22) = AY(21) + (H4 - R1)
    AX(23) = AX(22) - h5 '(格板左右支片高)
    AY(23) = AY(22)
    AX(24) = AX(23)
    AY(24) = AY(23) - (H4 - R1)
    LineGO1(AX, AY, 21, 24, 0)
    '===============================================================================================================
    LeftRadianNew(AX(24), AY(24), R1, 0, 2, 1)
    AX(25) = AX(24) - (R1)
    AY(25) = AY(24) - (R1)
    AX(26) = AX(25) - (h3 - R1 * 2)
    AY(26) = AY(25)
    AX(27) = AX(26) - H2
    AY(27) = AY(26)
    AX(28) = AX(27) - (h1 - R1)
    AY(28) = AY(27)
    LineGO1(AX, AY, 25, 28, 0)
    '===============================================================================================================
    LeftRadianNew(AX(28), AY(28), R1, 0, 3, 1)
    AX(29) = AX(28) - (R1)
    AY(29) = AY(28) + R1
    AX(30) = AX(29)
    AY(30) = AY(29) + ((SW) - (R1 * 2))
    LineGO1(AX, AY, 29, 30, 0)
    '麻將插孔
    AX(31) = AX(0) + h1
    ' Each slot is placed by the start of its upper straight run; K_Line assumes the slot extends
    ' 2·R2 + H8 downward from there.
    AY(31) = AY(3) - (H4 - R2 - H8)
    t(17) = 十字插孔(AX(31), AY(31))
    ' The right-hand slots sit at AX(12), mirroring the left ones at AX(0) + h1; the lower pair is
    ' offset R2 above the bottom notch's floor.
    AX(32) = AX(12)
    AY(32) = AY(31)
    t(18) = 十字插孔(AX(32), AY(32))
    AX(33) = AX(12)
    AY(33) = AY(22) + R2
    t(19) = 十字插孔(AX(33), AY(33))
    AX(34) = AX(0) + h1
    AY(34) = AY(33)
    t(20) = 十字插孔(AX(34), AY(34))
    '小翅膀
    AX(35) = AX(7)
    ' Centres the wing's H9 + 2·R1 span within SW; SW 6, H9 1 and R1 0.05 give an offset of (6 -
    ' 1.1) / 2 = 2.45 below AY(5).
    AY(35) = AY(5) - ((SW - (H9 + R1 * 2)) / 2)
    t(21) = 小翅膀(AX(35), AY(35), 0)
    AX(36) = AX(10)
    AY(36) = AY(35)
    t(22) = 小翅膀(AX(36), AY(36), 1)
    '小方格
    AX(37) = AX(0) + (h1 - h3)
    ' AY(1) + R1 is the top edge, so this is the lower y of an H9 + 2·A_Size tall band centred
    ' within SW.
    AY(37) = AY(1) - ((SW - (H9 + A_Size * 2)) / 2) - (H9 + A_Size * 2) + R1
    t(23) = 圓角方框(AX(37), AY(37), H8, H9 + A_Size * 2, 100)
    AX(38) = AX(13) + h3
    AY(38) = AY(37)
    t(24) = 圓角方框(AX(38), AY(38), H8, H9 + A_Size * 2, 100)

    sX.Curve.CopyAssign(crv)
    sX.Fill.ApplyNoFill()
    sX.Selected = True
    SetOutLineColor(0, sX) '設定物件輪廓線的顏色
    sX.Name = "Dstr_BoxTM_Line" '寫入辨識碼名稱

    ' Must run now, while AX/AY still hold the bracket points that 固定板 will overwrite.
    K_Line()  '= 向右複製整個圖形

  End Sub

  ''' <summary>
  ''' Draws one slot from (X, Y): a straight H10 run, an R2 arc, a tab reaching H7 - R2 further and
  ''' H8 tall, then the mirrored lower and left sides, making the slot 2·R2 + H8 tall. Setting H7
  ''' here also feeds 固定板.
  ''' </summary>
  Public Function 十字插孔(ByVal X As Single, ByVal Y As Single)
    Dim t(20), Q(20) As Single
    ' This local hides the field of the same name; at 2.5 × A_Size it equals H2, which K_Line uses
    ' to reach the end of the slot's straight run.
    Dim H10 As Single
    H10 = A_Size * 2.5
    H7 = sHa / 2
    Dim lr(10)
    t(0) = X
    Q(0) = Y

    t(1) = t(0) + H10
    Q(1) = Q(0)
    LineGO1(t, Q, 0, 1, 0)

    t(2) = t(1) + R2
    Q(2) = Q(1) - R2
    LeftRadianNew(t(2), Q(2), R2, 0, 3, 1)

    t(3) = t(2)
    Q(3) = Q(2)
    t(4) = t(3) + (H7 - R2)
    Q(4) = Q(3)
    t(5) = t(4)
    Q(5) = Q(4) - (H8)
    t(6) = t(5) - (H7 - R2)

    Q(6) = Q(5)

    LineGO1(t, Q, 3, 6, 0)
    '  \
    t(7) = t(6) - R2
    Q(7) = Q(6) - R2
    LeftRadianNew(t(7), Q(7), R2, 0, 0, 1)
    '  \
    t(8) = t(7)
    Q(8) = Q(7)
    t(9) = t(8) - H10
    Q(9) = Q(8)
    LineGO1(t, Q, 8, 9, 0)
    '  /
    t(10) = t(9) - R2
    Q(10) = Q(9) + R2
    LeftRadianNew(t(10), Q(10), R2, 0, 1, 0)
    '  /
    t(11) = t(10)
    Q(11) = Q(10)
    t(12) = t(11) - (H7 - R2)
    Q(12) = Q(11)
    t(13) = t(12)
    Q(13) = Q(12) + (H8)
    t(14) = t(13) + (H7 - R2)
    Q(14) = Q(13)
    LineGO1(t, Q, 11, 14, 0)

    t(15) = t(14) + R2
    Q(15) = Q(14) + R2
    LeftRadianNew(t(15), Q(15), R2, 0, 2, 1)

    Return lr(9)
  End Function
  ''' <summary>
  ''' Draws a side wing at (X, Y): RL 0 builds it toward the left, any other value builds the mirror
  ''' toward the right. Both span H9 + 2·R1 vertically (R1 outer fillets, R3 = H4 / 3 inner corners,
  ''' H9 - 2·R3 straight side), the height K_Line uses below the wings.
  ''' </summary>
  Public Function 小翅膀(ByVal X As Single, ByVal Y As Single, ByVal RL As Integer) As Object
    Dim t(20), Q(20) As Single
    Dim lr(10)
    Select Case RL
      Case 0
        t(0) = X
        Q(0) = Y

        LeftRadianNew(t(0), Q(0), R1, 0, 2, 1)
        '  \
        t(1) = t(0) - R1
        Q(1) = Q(0) - R1
        t(2) = t(1) - (H4 - R1 - R3)
        Q(2) = Q(1)
        t(3) = t(2) - R3
        Q(3) = Q(2) - R3
        LineGO1(t, Q, 1, 2, 0)
        '   \
        LeftRadianNew(t(3), Q(3), R3, 0, 0, 1)
        '  \
        t(4) = t(3)
        Q(4) = Q(3) - (H9 - (R3 * 2))
        LineGO1(t, Q, 3, 4, 0)
        '  |
        t(5) = t(4) + R3
        Q(5) = Q(4) - R3
        LeftRadianNew(t(5), Q(5), R3, 0, 3, 0)
        '   <
        t(6) = t(5)
        Q(6) = Q(5)
        t(7) = t(6) + (H4 - R1 - R3)
        Q(7) = Q(6)
        LineGO1(t, Q, 6, 7, 0)
        '   [
        LeftRadianNew(t(7), Q(7), R1, 0, 1, 0)
      Case Else
        t(0) = X + R1
        Q(0) = Y - R1
        LeftRadianNew(t(0), Q(0), R1, 0, 3, 1)
        '  \
        t(1) = t(0)
        Q(1) = Q(0)
        t(2) = t(1) + (H4 - R1 - R3)
        Q(2) = Q(1)
        LineGO1(t, Q, 1, 2, 0)
        '   \
        t(3) = t(2) + R3
        Q(3) = Q(2) - R3
        LeftRadianNew(t(3) - R3, Q(3) + R3, R3, 0, 1, 1)
        ' <
        t(4) = t(3)
        Q(4) = Q(3) - (H9 - (R3 * 2))
        LineGO1(t, Q, 3, 4, 0)
        '  |
        t(5) = t(4)
        Q(5) = Q(4)
        LeftRadianNew(t(5), Q(5), R3, 0, 2, 1)
        t(6) = t(5) - R3
        Q(6) = Q(5) - R3
        t(7) = t(6) - (H4 - R1 - R3)
        Q(7) = Q(6)
        LineGO1(t, Q, 6, 7, 0)
        '   [
        LeftRadianNew(t(7) - R1, Q(7) - R1, R1, 0, 0, 0)
    End Select
    Return lr(7)
  End Function

  ''' <summary>
  ''' Builds one fold-line curve, outline colour 1, joining bracket outline points to the slot and
  ''' wing edges. It reads AX/AY as 左右支架型三 left them.
  ''' </summary>
  Public Sub K_Line() '向右複製
    Dim X(35), Y(35) As Single

    Dim lr(16)
    X(0) = AX(3)
    Y(0) = AY(3)
    X(1) = AX(31)
    Y(1) = AY(31)
    crv = DRAW.ActiveDocument.CreateCurve() 'create a new curve object
    sX = DRAW.ActiveLayer.CreateLineSegment(X(0), Y(0), X(0), Y(0))
    LineGO1(X, Y, 0, 1, 1)

    X(2) = AX(4)
    Y(2) = AY(4)
    ' Adding H2 reaches the far end of the slot's straight run, because the slot's H10 equals H2.
    X(3) = AX(31) + H2
    Y(3) = AY(31)
    LineGO1(X, Y, 2, 3, 1)

    X(4) = AX(31)
    ' The slot's lower edge: its top minus 2·R2 + H8.
    Y(4) = AY(31) - (R2 * 2 + H8)
    X(5) = AX(34)
    Y(5) = AY(34)
    LineGO1(X, Y, 4, 5, 1)

    X(6) = X(4) + H2
    Y(6) = Y(4)
    X(7) = X(6)
    Y(7) = Y(5)
    LineGO1(X, Y, 6, 7, 1)

    X(8) = X(5)
    Y(8) = Y(5) - (R2 * 2 + H8)
    X(9) = AX(27)
    Y(9) = AY(27)
    LineGO1(X, Y, 8, 9, 1)

    X(10) = X(8) + H2
    Y(10) = Y(8)
    X(11) = X(10)
    Y(11) = AY(27)
    LineGO1(X, Y, 10, 11, 1)

    X(12) = AX(8)
    Y(12) = AY(8)
    X(13) = AX(35)
    Y(13) = AY(35)
    LineGO1(X, Y, 12, 13, 1)

    X(14) = AX(9)
    Y(14) = AY(9)
    X(15) = AX(36)
    Y(15) = AY(36)
    LineGO1(X, Y, 14, 15, 1)

    X(16) = AX(35)
    ' Starts below the wing after its full H9 + 2·R1 span.
    Y(16) = AY(35) - (H9 + R1 * 2)
    X(17) = AX(23)
    Y(17) = AY(23)
    LineGO1(X, Y, 16, 17, 1)

    X(18) = AX(36)
    Y(18) = Y(16)
    X(19) = AX(22)
    Y(19) = AY(22)
    LineGO1(X, Y, 18, 19, 1)

    X(20) = AX(12)
    Y(20) = AY(12)
    X(21) = AX(32)
    Y(21) = AY(32)
    LineGO1(X, Y, 20, 21, 1)

    X(22) = AX(13)
    Y(22) = AY(13)
    X(23) = AX(32) + H2
    Y(23) = AY(32)
    LineGO1(X, Y, 22, 23, 1)

    X(24) = AX(12)
    Y(24) = Y(4)
    X(25) = AX(33)
    Y(25) = AY(33)
    LineGO1(X, Y, 24, 25, 1)

    X(26) = AX(13)
    Y(26) = Y(4)
    X(27) = AX(33) + H2
    Y(27) = AY(33)
    LineGO1(X, Y, 26, 27, 1)

    X(28) = X(24)
    Y(28) = Y(10)
    X(29) = X(28)
    Y(29) = AY(19)
    LineGO1(X, Y, 28, 29, 1)

    X(30) = X(26)
    Y(30) = Y(10)
    X(31) = X(30)
    Y(31) = AY(18)
    LineGO1(X, Y, 30, 31, 1)
    sX.Curve.CopyAssign(crv)
    sX.Fill.ApplyNoFill()
    sX.Selected = True
    SetOutLineColor(1, sX) '設定物件輪廓線的顏色
    sX.Name = "Dstr_Boxk_Line" '寫入辨識碼名稱
  End Sub

  ''' <summary>
  ''' Draws the fixing plate under the bracket, reusing AX/AY. Its top and bottom edges run h1 - R1,
  ''' swa, h1 - R1. Each side has two H8-tall recesses h1 - H7 deep, sHa apart in total, and points
  ''' 30 to 38 outline a strip with slanted ends sHa tall across the swa span.
  ''' </summary>
  Public Sub 固定板()
    Dim t(10)
    AX(0) = 1
    ' Places the plate's top edge at SH + 1, the bracket's lower edge. H7 comes from 十字插孔 and H4,
    ' H8 and R1 from 左右支架型三, so both must have run first.
    AY(0) = 0 - R1 + SH + 1
    AX(1) = 0 - R1
    AY(1) = AY(0)
    AX(2) = AX(0) + R1
    AY(2) = AY(1) + R1
    AX(3) = AX(2) + (h1 - R1)
    AY(3) = AY(2)
    AX(4) = AX(3) + swa
    AY(4) = AY(3)
    AX(5) = AX(4) + (h1 - R1)
    AY(5) = AY(4)

    crv = DRAW.ActiveDocument.CreateCurve() 'create a new curve object
    sX = DRAW.ActiveLayer.CreateLineSegment(AX(0), AY(0), AX(0), AY(0))
    '建立圓角
    LeftRadianNew(AX(0), AY(0), R1, 0, 0, 1)
    LineGO1(AX, AY, 2, 5, 0)
    LeftRadianNew(AX(5), AY(5), R1, 0, 1, 0)
    AX(6) = AX(5) + R1
    AY(6) = AY(5) - R1
    AX(7) = AX(6)
    AY(7) = AY(5) - (H4)
    AX(8) = AX(7) - (h1 - H7)
    AY(8) = AY(7)
    AX(9) = AX(8)
    AY(9) = AY(8) - H8
    AX(10) = AX(9) + (h1 - H7)
    AY(10) = AY(9)
    AX(11) = AX(10)
    AY(11) = AY(10) - (sHa - H8 * 2)
    AX(12) = AX(11) - (h1 - H7)
    AY(12) = AY(11)
    AX(13) = AX(12)
    AY(13) = AY(12) - H8
    AX(14) = AX(13) + (h1 - H7)
    AY(14) = AY(13)
    AX(15) = AX(14)
    AY(15) = AY(14) - (H4 - R1)
    LineGO1(AX, AY, 6, 15, 0)
    '===============================================================================================================
    LeftRadianNew(AX(15), AY(15), R1, 0, 2, 1)
    AX(16) = AX(15) - (R1)
    AY(16) = AY(15) - R1
    AX(17) = AX(4)
    AY(17) = AY(16)
    AX(18) = AX(3)
    AY(18) = AY(17)
    AX(19) = AX(2)
    AY(19) = AY(18)
    LineGO1(AX, AY, 16, 19, 0)
    '===============================================================================================================
    LeftRadianNew(AX(19), AY(19), R1, 0, 3, 1)
    AX(20) = AX(19) - (R1)
    AY(20) = AY(19) + R1
    AX(21) = AX(20)
    AY(21) = AY(20) + (H4 - (R1))
    AX(22) = AX(21) + (h1 - H7)
    AY(22) = AY(21)
    AX(23) = AX(22)
    AY(23) = AY(22) + H8
    AX(24) = AX(23) - (h1 - H7)
    AY(24) = AY(23)
    AX(25) = AX(24)
    AY(25) = AY(24) + (sHa - H8 * 2)
    AX(26) = AX(25) + (h1 - H7)
    AY(26) = AY(25)
    AX(27) = AX(26)
    AY(27) = AY(25) + H8
    AX(28) = AX(27) - (h1 - H7)
    AY(28) = AY(27)
    AX(29) = AX(28)
    AY(29) = AY(28) + (H4 - R1)
    LineGO1(AX, AY, 20, 29, 0)
    '===============================================================================================================
    '格板
    AX(30) = AX(3)
    AY(30) = AY(3) - (H4)
    AX(31) = AX(30) + sHa / 2
    AY(31) = AY(30) - sHa / 2
    ' Works out to AX(4) - sHa / 2, so the slanted ends mirror each other about the strip's
    ' centre.
    AX(32) = AX(31) + swa - (sHa / 2 * 2)
    AY(32) = AY(31)
    AX(33) = AX(4)
    AY(33) = AY(30)

    AX(34) = AX(4)
    AY(34) = AY(33) - (sHa)
    AX(35) = AX(32)
    AY(35) = AY(32)
    LineGO1(AX, AY, 30, 35, 0)
    AX(36) = AX(30)
    AY(36) = AY(30)
    AX(37) = AX(36)
    AY(37) = AY(36) - (sHa)
    AX(38) = AX(31)
    AY(38) = AY(31)
    LineGO1(AX, AY, 36, 38, 0)
    sX.Curve.CopyAssign(crv)
    sX.Fill.ApplyNoFill()
    SetOutLineColor(0, sX) '設定物件輪廓線的顏色
    sX.Name = "Dstr_BoxTM_Line1" '寫入辨識碼名稱

  End Sub

  ''' <summary>
  ''' Draws the plate's fold lines: verticals from top-edge points AX(3) and AX(4) down to the
  ''' strip, from the strip's lower corners down to the bottom edge, and the strip's two horizontals
  ''' sHa apart. It reads the points 固定板 has just set.
  ''' </summary>
  Public Sub 格板K線()
    Dim X(35), Y(35) As Single

    Dim lr(15)
    X(0) = AX(3)
    Y(0) = AY(3)
    X(1) = AX(30)
    Y(1) = AY(30)
    crv = DRAW.ActiveDocument.CreateCurve() 'create a new curve object
    sX = DRAW.ActiveLayer.CreateLineSegment(X(0), Y(0), X(0), Y(0))
    LineGO1(X, Y, 0, 1, 1)

    X(2) = AX(37)
    Y(2) = AY(37)
    X(3) = AX(18)
    Y(3) = AY(18)
    LineGO1(X, Y, 2, 3, 1)

    X(4) = AX(4)
    Y(4) = AY(4)
    X(5) = AX(33)
    Y(5) = AY(33)
    LineGO1(X, Y, 4, 5, 1)

    X(6) = AX(34)
    Y(6) = AY(34)
    X(7) = AX(17)
    Y(7) = AY(17)
    LineGO1(X, Y, 6, 7, 1)

    X(8) = AX(36)
    Y(8) = AY(36)
    X(9) = AX(33)
    Y(9) = AY(33)
    LineGO1(X, Y, 8, 9, 1)

    X(10) = AX(37)
    Y(10) = AY(37)
    X(11) = AX(34)
    Y(11) = AY(34)
    LineGO1(X, Y, 10, 11, 1)

    sX.Curve.CopyAssign(crv)
    sX.Fill.ApplyNoFill()
    SetOutLineColor(1, sX) '設定物件輪廓線的顏色
    sX.Name = "Dstr_Boxk_Line2" '寫入辨識碼名稱
  End Sub

  ''' <summary>
  ''' Sets the form title and the plan-view picture from resources.
  ''' </summary>
  Private Sub G003_左右_支架型三frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Me.Text = My.Resources.左右支架型三
    PictureBox1.Image = My.Resources.支架格版3平面圖

  End Sub

  Private Sub GroupBox5_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox5.Enter

  End Sub

  Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click

  End Sub

  Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

  End Sub
End Class
