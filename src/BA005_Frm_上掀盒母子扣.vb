''' <summary>
''' Builds a box outline, its crease lines and optional marks from the sizes typed on this form,
''' drawing through the DRAW page object. Go開始繪製 checks the mm inputs and calls RaiseUpBox上掀式. That
''' routine divides the inputs by 10, fills the shared AHx/AHy point table and draws the cut outline
''' into one shape. It then calls K線 for a crease shape and groups the two by name. 導線, 裁切線,
''' Bleeding and Dimlabel only read AHx/AHy and the derived sizes, so they must run after the
''' outline pass. RadioButton7 selects the 平面型 layout, RadioButton5 the 標準型 one, and RadioButton6
''' two clasps instead of one.
''' </summary>
Public Class BA005_Frm_上掀盒母子扣
    ''' <summary>
    ''' Outline point table shared by every drawing step. RaiseUpBox上掀式 fills it, and K線, 裁切線, 導線,
    ''' Bleeding and Dimlabel read fixed indices from it, so renumbering a point means changing all
    ''' of those readers.
    ''' </summary>
    Dim AHx(80) As Single
    Dim AHy(80) As Single
    ''' <summary>
    ''' Page width and height, set in RaiseUpBox上掀式. Dimlabel also uses half of each as the offset
    ''' for its labels.
    ''' </summary>
    Dim wid_size As Single
    Dim SideSize As Single      '側面摺邊寬
    Dim heig_size As Single
    ''' <summary>
    ''' Scratch points for one side flap, overwritten on every 左右摺邊 call.
    ''' </summary>
    Dim LxS(15) As Single
    Dim LyS(15) As Single
    Dim s1(15)
    Dim lr1
    Dim TunkoW, TunkoH, Tunkodh, Tunkor As Single
    Dim Ply As Single
    Dim Smallpiz As Single
    Dim Dezx As Single
    '咬耳的小小的大小
    Dim SmallEarLeng As Single
    Dim SH2 As Single
    '扣位要份咬耳的版片厚時，要比紙厚加大0.2，理由是組合時比較不會太費力。
    Dim UpCover As Single      '扣位的寬
    Dim UpSize_SW As Single
    '放插孔必須要有1.5cm以上，0.5的接著位，剩下1cm平分兩邊
    Dim InsertPcsLeng As Single
    '############## 扣和插孔的部份
    Dim EX(50) As Single
    Dim EY(50) As Single
    ''' <summary>
    ''' Position of point 0, chosen so the left flap and the space reserved below the bottom edge
    ''' both stay on the page.
    ''' </summary>
    Dim movex As Single
    Dim movey As Single
    Dim Lx(50) As Single
    Dim Ly(50) As Single '放置 LinrGOB 的參數，
    ''' <summary>
    ''' Crease points. Slots 1–8 and 47–54 receive clasp crease ends copied from Kline_X/Kline_Y; K線
    ''' fills the other slots from AHx/AHy.
    ''' </summary>
    Dim Klinex(80), kliney(80) As Single
    ''' <summary>
    ''' Clasp sizes in cm, read from TextBox6, TextBox5, TextBox1 and TextBox2.
    ''' </summary>
    Dim TonW As Single
    Dim TonH As Single
    Dim TonDW As Single
    Dim TonDH As Single

    Private Sub RadioButton5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5.CheckedChanged
        ShowPicture()
    End Sub
    Private Sub 上掀盒雙舌扣form_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Preselects the layout from the SoftTitle text. If the text matches neither resource
        ' string, the radio buttons keep their current state.
        Dim st As String = SoftTitle
        Select Case st
            Case My.Resources.上掀盒母子扣平面型
                RadioButton7.Checked = True
            Case My.Resources.上掀盒母子扣標準型
                RadioButton5.Checked = True
        End Select
        ShowPicture()
    End Sub
    '================ 開始繪製
    Public Overrides Sub Go開始繪製()
        ' OpenDRAW must succeed before anything is checked; a False result ends the command
        ' without a message.
        If OpenDRAW() Then Else Exit Sub
        ' Limits are in the mm the user types: length and width at least 40, height at least 20.
        ' Because width must be at least 40 mm, the InsertPcsLeng choice later never sees a width
        ' under 4 cm.
        If Val(txtSL.Text) < 40 Or Val(txtSW.Text) < 40 Or Val(txtSH.Text) < 20 Then
            Beep()
            MsgBox(My.Resources.長寬的尺寸不可小於40mm高度不可小於20mm)
            Exit Sub
        End If
        ' The side flap width in txtL2 must reach twice the paper thickness plus 1 mm. For
        ' example, 0.5 mm paper needs at least 2 mm.
        If Val(txtL2.Text) < Val(Tex_PaperDepthA.Text) * 2 + 1 Then
            MsgBox(My.Resources.摺邊至少要有紙厚的2倍以上)
            Exit Sub
        End If
        Me.WindowState = FormWindowState.Minimized   '小化視窗
        '    '============繪圖
        RaiseUpBox上掀式()
    End Sub
    ''' <summary>
    ''' Picks one of four preview images from two choices: RadioButton5 or not, and RadioButton8 or
    ''' not. A failure is shown in a message box instead of being thrown.
    ''' </summary>
    Public Overrides Sub ShowPicture()
        Try
            If RadioButton5.Checked Then
                If RadioButton8.Checked Then
                    PictureBox1.Image = My.Resources.上掀盒母子扣標準型單舌扣平面圖
                Else
                    PictureBox1.Image = My.Resources.上掀盒母子扣標準型雙舌扣平面圖
                End If
            Else
                If RadioButton8.Checked Then
                    PictureBox1.Image = My.Resources.上掀盒母子扣平面型單舌扣平面圖
                Else
                    PictureBox1.Image = My.Resources.上掀盒母子扣平面型雙舌扣平面圖
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Main drawing pass. Points are built in a fixed order because later points copy earlier ones;
    ''' for example 54 takes its x from 59, and 26 takes its x from 15. crv and sX hold the outline
    ''' only until CopyAssign, after which K線 replaces both.
    ''' </summary>
    Sub RaiseUpBox上掀式()
        Dim pcsX(2) As Single
        Dim pcsy(2) As Single
        Dim BS As Single
        Dim lr(15)
        ' Inputs are typed in mm, so dividing by 10 gives the cm values used by every coordinate
        ' below. UsersName multiplies by 10 again for its mm label.
        SL = CSng(Val(txtSL.Text) / 10)
        SW = CSng(Val(txtSW.Text) / 10)
        SH = CSng(Val(txtSH.Text) / 10)
        Ply = CSng(Val(Tex_PaperDepthA.Text) / 10)
        TonW = CSng(Val(TextBox6.Text) / 10)
        TonH = CSng(Val(TextBox5.Text) / 10)
        TonDW = CSng(Val(TextBox1.Text) / 10)
        TonDH = CSng(Val(TextBox2.Text) / 10)
        '#########  計算
        If RadioButton7.Checked Then SH = SH - Ply
        Smallpiz = SH / 5  '小摺邊
        Dezx = SH * 0.2
        SideSize = CSng(Val(txtL2.Text) / 10)   '側面摺邊寬
        SH2 = SH - Ply * 2
        SmallEarLeng = SH2 + SH2 / 2
        If SW < SmallEarLeng * 2 Then SmallEarLeng = SW / 2 - 0.5
        Dim EarSH As Single
        Dim sss As Single
        If RadioButton7.Checked Then
            sss = SH - Ply
        Else
            sss = SH
        End If
        '--------------------- 咬耳
        Dezx = SH * 0.2          '定位咬耳很小
        ' Insert length follows the width in cm: 60 mm gives 3, 45 mm gives 2, and 80 mm or more
        ' gives 5. Reached from Go開始繪製, the last branch only ever sees SW of 8 or more.
        If SW < 8 And SW >= 5 Then
            InsertPcsLeng = 3
        ElseIf SW < 5 And SW >= 4 Then
            InsertPcsLeng = 2
        Else
            InsertPcsLeng = 5
        End If
        UpCover = Ply
        TunkoW = CSng(Val(TextBox6.Text) / 10)
        TunkoH = CSng(Val(TextBox5.Text) / 10)
        BS = 1
        ' Page size adds both side flaps, SL and margins. With SL 20, SW 10, SH 5, SideSize 1.5,
        ' Ply 0.05 and TunkoH 2, width is (5 + 4.95 + 1.5 + 0.1) × 2 + 20 + 2 = 45.1 and height is
        ' 15 + 20 + 0.05 + 2 + 4 = 41.05.
        wid_size = (SH + (SH - Ply) + SideSize + Ply * 2) * 2 + SL + 2
        heig_size = SH * 3 + SW * 2 + Ply + TunkoH + 2 + 2
        ' movey reserves TonDH + 1 below point 0. movex places the leftmost flap point, AHx(18),
        ' at 1.25 − Ply, so it stays inside the page.
        movey = TonDH + 1
        movex = SH * 2 + SideSize + 1
        SetNewPage()
        doc1.MasterPage.SetSize(wid_size, heig_size)
        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate
        UsersName(0.3, 0.3, CStr(SL * 10) + " X " + CStr(SW * 10) + " X " + CStr(SH * 10) + "mm")
        AHx(0) = movex
        AHy(0) = movey
        AHx(3) = AHx(0)
        AHy(3) = AHy(0) + SH - Ply * 3
        ' The bottom edge runs from AHx(0) to AHx(60), which is SL less two paper thicknesses. The
        ' clasp pieces drawn along it must add up to exactly this span.
        AHx(60) = AHx(0) + SL - Ply * 2
        Dim dimL As String = CStr(SL) + " X " + CStr(SW) + " X " + CStr(SH) + "mm"
        crv = DRAW.ActiveDocument.CreateCurve
        AHy(1) = -0.5 + SH + 0.5 - Ply * 3
        AHy(4) = AHy(0) + SH
        ' 平面型 starts the side panel one Ply outside point 0, while the other layout starts
        ' SideSize + 0.1 − Ply inside it. Point 59 mirrors point 4 from the other end of the edge.
        If RadioButton7.Checked Then
            AHx(4) = AHx(0) - Ply
            AHx(59) = AHx(60) + Ply
            AHy(59) = AHy(0) + SH
        Else
            AHx(4) = AHx(0) + (SideSize + 0.1 - Ply)
            AHx(59) = AHx(60) - (SideSize + 0.1 - Ply)
            AHy(59) = AHy(0) + SH
        End If
        AHy(60) = AHy(3)
        ' sX starts as a zero-length placeholder at point 0. Its curve is replaced by crv at the
        ' CopyAssign near the end of this routine.
        sX = DRAW.ActiveLayer.CreateLineSegment(AHx(0), AHy(0), AHx(0), AHy(0))
        '-----------------  底 開始
        '----------- 座尺  
        If Not (RadioButton6.Checked) Then
            母子扣(AHx(0), AHy(0), SL - Ply * 2, SH, Ply, TonW, TonH, TonDW, TonDH, 1)
            Klinex(1) = Kline_X(1) : kliney(1) = Kline_Y(1)
            Klinex(2) = Kline_X(2) : kliney(2) = Kline_Y(2)
            Klinex(3) = Kline_X(3) : kliney(3) = Kline_Y(3)
            Klinex(4) = Kline_X(4) : kliney(4) = Kline_Y(4)
        Else   '---------因為是雙扣的關係
            ' Two clasps split the edge into three gaps of soux: with SL 20 and TonDW 3, soux =
            ' (20 − 6) / 3 ≈ 4.67. Runs 64–66, 67–70 and 71–73 step by Ply around each clasp. They
            ' total 3·soux + 2·TonDW − 2·Ply = SL − 2·Ply, ending exactly at AHx(60).
            Dim soux As Single
            soux = (SL - TonDW * 2) / 3
            AHx(64) = AHx(0) : AHy(64) = AHy(0)
            AHx(65) = AHx(64) + soux - Ply
            AHy(65) = AHy(64)
            AHx(66) = AHx(65) + Ply
            AHy(66) = AHy(65) + Ply
            LineGO1(AHx, AHy, 64, 66, 0)
            雙母子扣(AHx(0) + soux, AHy(0) + Ply, SL - Ply * 2, SH, Ply, TonW, TonH, TonDW, TonDH, 1)
            Klinex(1) = Kline_X(1) : kliney(1) = Kline_Y(1)
            Klinex(2) = Kline_X(2) : kliney(2) = Kline_Y(2)
            Klinex(3) = Kline_X(3) : kliney(3) = Kline_Y(3)
            Klinex(4) = Kline_X(4) : kliney(4) = Kline_Y(4)
            AHx(67) = AHx(66) + TonDW
            AHy(67) = AHy(66)
            AHx(68) = AHx(67) + Ply
            AHy(68) = AHy(67) - Ply
            AHx(69) = AHx(68) + soux - Ply * 2
            AHy(69) = AHy(68)
            AHx(70) = AHx(69) + Ply
            AHy(70) = AHy(69) + Ply
            LineGO1(AHx, AHy, 67, 70, 0)
            雙母子扣(AHx(0) + soux * 2 + TonDW, AHy(0) + Ply, SL - Ply * 2, SH, Ply, TonW, TonH, TonDW, TonDH, 1)
            ' The second clasp's ends go to slots 47–50, so they do not overwrite the first
            ' clasp's slots 1–4.
            Klinex(49) = Kline_X(1) : kliney(49) = Kline_Y(1)
            Klinex(50) = Kline_X(2) : kliney(50) = Kline_Y(2)
            Klinex(47) = Kline_X(3) : kliney(47) = Kline_Y(3)
            Klinex(48) = Kline_X(4) : kliney(48) = Kline_Y(4)
            AHx(71) = AHx(70) + TonDW
            AHy(71) = AHy(70)
            AHx(72) = AHx(71) + Ply
            AHy(72) = AHy(71) - Ply
            AHx(73) = AHx(72) + soux - Ply * 3
            AHy(73) = AHy(72)
            LineGO1(AHx, AHy, 71, 73, 0)
        End If

        '------------  改  上掀的起首的咬耳
        lr(5) = UpEar(AHx(0), AHy(0), 0, Ply, Smallpiz)
        LineGO1(AHx, AHy, 3, 4, 0)
        AHx(54) = AHx(59)
        '-------------------------
        If RadioButton5.Checked Or RadioButton7.Checked Then
            AHy(9) = AHy(4) + SW + Ply
        Else
            AHy(9) = AHy(4) + SW - Ply
        End If
        AHx(9) = AHx(4)
        ' 平面型 closes this side with the straight edge 4–5, and later 54–55, instead of RightEar
        ' tabs. That is also why K線 skips the creases 9–4 and 54–59 for that layout.
        If RadioButton7.Checked Then
            AHx(5) = AHx(9) : AHy(5) = AHy(9)
            LineGO1(AHx, AHy, 4, 5, 0)
            AHx(10) = AHx(9) + SideSize / 2
            AHy(10) = AHy(9) + Ply
        Else
            s1(3) = RightEar(AHx(4), AHy(9), 1, Dezx, UpCover)
            AHx(10) = AHx(9) - SideSize / 2
            AHy(10) = AHy(9) + Ply
        End If

        AHy(16) = AHy(4)
        LineGO1(AHx, AHy, 9, 10, 0)
        ' EarSH gives the corner ears the height as typed. For 平面型, SH was reduced by Ply, so SH +
        ' Ply restores it.
        If RadioButton7.Checked Then
            EarSH = SH + Ply
        Else
            EarSH = SH
        End If
        ' Corner ears use codes 3, 1, 0 and 2 at points 10, 31, 32 and 53, one for each corner
        ' passed going round the outline.
        FourSmallEar(AHx(10), AHy(10), 3, Ply, EarSH, RadioButton7.Checked)
        '==================== 左上
        AHx(14) = AHx(10) : AHy(14) = AHy(9) + SH - Ply
        AHx(13) = AHx(14) - SH - 0.25 : AHy(13) = AHy(14) - 0.25
        If RadioButton7.Checked Then
            AHx(15) = AHx(9)
        Else
            ' In both layouts AHx(15) ends up equal to AHx(0) − Ply. So AHx(26), and with it the
            ' whole top span, starts one thickness left of point 0.
            AHx(15) = AHx(9) - (SideSize + 0.1)
        End If
        AHy(15) = AHy(14) + Ply
        ' Points 16–18 repeat the left flap geometry that 左右摺邊 draws: SH, then SideSize with a Ply
        ' + 0.1 step, then SH − 0.25. Guides, cut marks and creases refer to them.
        AHx(16) = AHx(15) - SH : AHy(16) = AHy(15)
        AHx(17) = AHx(16) - SideSize : AHy(17) = AHy(16) + Ply + 0.1
        AHx(18) = AHx(17) - (SH - 0.25) : AHy(18) = AHy(17)
        LineGO1(AHx, AHy, 14, 15, 0)
        '--------------  右上
        AHx(26) = AHx(15) : AHy(26) = AHy(15) + SW
        AHx(37) = AHx(26) + SL : AHx(36) = AHx(37) - (SideSize / 2 + 0.1)
        AHx(25) = AHx(26) - SH : AHy(25) = AHy(26)
        AHx(24) = AHx(25) - SideSize : AHy(24) = AHy(25) - (Ply + 0.1)
        AHx(23) = AHx(24) - (SH - 0.25) : AHy(23) = AHy(24)
        AHy(22) = AHy(24)
        '--------------
        AHx(27) = AHx(14) : AHx(31) = AHx(27)
        AHy(27) = AHy(26) + Ply
        AHy(31) = AHy(26) + SH - Ply
        AHx(32) = AHx(36) : AHy(32) = AHy(31)
        AHy(36) = AHy(27) : AHy(37) = AHy(26)
        '------------------------
        AHx(38) = AHx(37) + SH : AHy(38) = AHy(37)
        AHx(39) = AHx(38) + SideSize : AHy(39) = AHy(38) - (Ply + 0.1)
        AHx(40) = AHx(39) + SH - 0.25 : AHy(40) = AHy(39)
        '-------------
        AHx(48) = AHx(37) : AHy(48) = AHy(15)
        AHx(47) = AHx(48) + SH : AHy(47) = AHy(48)
        AHx(46) = AHx(47) + SideSize : AHy(46) = AHy(47) + (Ply + 0.1)
        AHx(45) = AHx(46) + (SH - 0.25) : AHy(45) = AHy(46)
        ' 49, 53 and 54 mirror 14, 10 and 9 on the right side.
        AHx(49) = AHx(36) : AHy(49) = AHy(14)
        '-------------
        AHx(53) = AHx(49) : AHy(53) = AHy(10)
        AHy(54) = AHy(9)
        '----------------------------------------
        左右摺邊(AHx(26), AHy(15), SideSize, Ply, 0)
        LineGO1(AHx, AHy, 26, 27, 0)
        FourSmallEar(AHx(31), AHy(31), 1, Ply, SH, RadioButton7.Checked)
        LineGO1(AHx, AHy, 31, 32, 0)
        FourSmallEar(AHx(32), AHy(32), 0, Ply, SH, RadioButton7.Checked)
        LineGO1(AHx, AHy, 36, 37, 0)
        左右摺邊(AHx(37), AHy(37), SideSize, Ply, 1)
        LineGO1(AHx, AHy, 48, 49, 0)
        If RadioButton7.Checked Then
            EarSH = SH + Ply
        Else
            EarSH = SH
        End If
        FourSmallEar(AHx(53), AHy(53), 2, Ply, EarSH, RadioButton7.Checked)
        LineGO1(AHx, AHy, 53, 54, 0)
        If RadioButton7.Checked Then
            AHx(55) = AHx(59) : AHy(55) = AHy(59)
            LineGO1(AHx, AHy, 54, 55, 0)
        Else
            s1(9) = RightEar(AHx(54), AHy(54), 0, Dezx, UpCover)
        End If
        '----------------------------------------
        AHx(63) = AHx(60) : AHy(63) = AHy(0)
        lr(1) = UpEar(AHx(63), AHy(63), 1, Ply, Smallpiz)
        LineGO1(AHx, AHy, 59, 60, 0)
        '打扣孔的地方 ===============>
        pcsX(0) = AHx(26)
        pcsy(0) = AHy(15) + (SW - InsertPcsLeng) / 2
        s1(11) = 插孔(pcsX(0), pcsy(0), SideSize, InsertPcsLeng, 0)
        pcsX(1) = AHx(37) - SideSize
        pcsy(1) = AHy(37) - (SW + InsertPcsLeng) / 2
        s1(12) = 插孔(pcsX(1), pcsy(1), SideSize, InsertPcsLeng, 0)
        '-----------  橫向  ----------------
        If Not RadioButton6.Checked Then
            提把舌扣(AHx(26) + SL / 2, AHy(26), TonW, TonH, TonDW, TonDH, Ply)
            Klinex(5) = Kline_X(1) : kliney(5) = Kline_Y(1)
            Klinex(6) = Kline_X(2) : kliney(6) = Kline_Y(2)
            Klinex(7) = Kline_X(3) : kliney(7) = Kline_Y(3)
            Klinex(8) = Kline_X(4) : kliney(8) = Kline_Y(4)
        Else  '------- 因為是雙扣的關係
            Dim soux As Single
            soux = (SL - TonDW * 2) / 3
            提把舌扣(AHx(26) + TonDW / 2 + soux, AHy(26), TonW, TonH, TonDW, TonDH, Ply)
            Klinex(5) = Kline_X(1) : kliney(5) = Kline_Y(1)
            Klinex(6) = Kline_X(2) : kliney(6) = Kline_Y(2)
            Klinex(7) = Kline_X(3) : kliney(7) = Kline_Y(3)
            Klinex(8) = Kline_X(4) : kliney(8) = Kline_Y(4)
            提把舌扣(AHx(26) + TonDW / 2 + soux * 2 + TonDW, AHy(26), TonW, TonH, TonDW, TonDH, Ply)
            Klinex(51) = Kline_X(1) : kliney(51) = Kline_Y(1)
            Klinex(52) = Kline_X(2) : kliney(52) = Kline_Y(2)
            Klinex(53) = Kline_X(3) : kliney(53) = Kline_Y(3)
            Klinex(54) = Kline_X(4) : kliney(54) = Kline_Y(4)
        End If
        ' The outline becomes one unfilled shape with outline colour 0, and its name lets the
        ' CreateSelection below find it. K線 must run only after this, because it creates a new crv
        ' and sX.
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        sX.Selected = True
        SetOutLineColor(0, sX)
        sX.Name = "Dstr_BoxTM_Line"
        K線()
        '-------------------------
        DRAW.ActiveDocument.CreateSelection(DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_Boxk_Line"), DRAW.ActivePage.Layers(My.Resources.尺寸台紙).SelectableShapes("Dstr_BoxTM_Line"))
        s1(15) = DRAW.ActiveSelection.Group()
        With DRAW.ActivePage
            .Layers(My.Resources.尺寸台紙).Activate
            .Layers(My.Resources.尺寸台紙).Editable = False
        End With
        ''============  後處理
        If Chk_Buld_A.Checked Then Bleeding()
        導線()
        裁切線()
        If Chk_Dimension_A.Checked Then
            DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate
            Dimlabel()
        End If
        '======================
        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate
        全螢幕預覽()
    End Sub
    ''' <summary>
    ''' Cut marks are placed at outline points only when Chk_CutLine_A is set. They use a new crv and sX
    ''' of their own.
    ''' </summary>
    Sub 裁切線()
        If Chk_CutLine_A.Checked Then
            DRAW.ActivePage.Layers(My.Resources.裁切線).Activate
            crv = DRAW.ActiveDocument.CreateCurve
            sX = DRAW.ActiveLayer.CreateLineSegment(AHx(31), AHy(31), AHx(31), AHy(31))
            '------ 上面的
            mainModule.DrawLineArt(AHx(31) - SH * 1.3, AHy(31), 1)
            '----------------------
            mainModule.DrawLineArt(AHx(25) - 1.5, AHy(25), 1)
            '----------------------
            mainModule.DrawLineArt(AHx(16) - 1.5, AHy(16), 1)
            mainModule.DrawLineArt(AHx(9) - 1.5, AHy(9), 1)
            mainModule.DrawLineArt(AHx(4) - 1.5, AHy(4), 1)
            mainModule.DrawLineArt(AHx(0) - 1.5, AHy(0), 1)
            '##############################
            mainModule.DrawLineArt(AHx(18), AHy(18), 1)
            mainModule.DrawLineArt(AHx(23), AHy(23), 1)
            '##############################
            mainModule.DrawLineArt(AHx(32) + SH * 1.3, AHy(32), 2)
            mainModule.DrawLineArt(AHx(38) + 1.5, AHy(38), 2)
            mainModule.DrawLineArt(AHx(47) + 1.5, AHy(47), 2)
            mainModule.DrawLineArt(AHx(54) + 1.5, AHy(54), 2)
            mainModule.DrawLineArt(AHx(59) + 1.5, AHy(59), 2)
            mainModule.DrawLineArt(AHx(63) + 1.5 - Ply, AHy(63), 2)
            '##############################
            mainModule.DrawLineArt(AHx(40), AHy(40), 2)
            mainModule.DrawLineArt(AHx(45), AHy(45), 2)
            '===============================
            mainModule.DrawLineArt(AHx(31), AHy(31), 3)
            mainModule.DrawLineArt(AHx(32), AHy(32), 3)
            mainModule.DrawLineArt(AHx(25), AHy(31), 3)
            mainModule.DrawLineArt(AHx(23), AHy(23), 3)
            mainModule.DrawLineArt(AHx(24), AHy(31), 3)
            mainModule.DrawLineArt(AHx(38), AHy(31), 3)
            mainModule.DrawLineArt(AHx(39), AHy(31), 3)
            mainModule.DrawLineArt(AHx(40), AHy(40), 3)
            mainModule.DrawLineArt(AHx(37), AHy(31), 3)
            mainModule.DrawLineArt(AHx(26), AHy(31), 3)
            mainModule.DrawLineArt(AHx(59), AHy(31), 3)
            mainModule.DrawLineArt(AHx(60), AHy(31), 3)
            mainModule.DrawLineArt(AHx(3), AHy(31), 3)
            mainModule.DrawLineArt(AHx(4), AHy(31), 3)
            '線段起始線  ==============================
            mainModule.DrawLineArt(AHx(0), AHy(0), 0)
            mainModule.DrawLineArt(AHx(63), AHy(0), 0)
            mainModule.DrawLineArt(AHx(4), AHy(0), 0)
            mainModule.DrawLineArt(AHx(59), AHy(0), 0)
            mainModule.DrawLineArt(AHx(17), AHy(0), 0)
            mainModule.DrawLineArt(AHx(16), AHy(0), 0)
            mainModule.DrawLineArt(AHx(47), AHy(0), 0)
            mainModule.DrawLineArt(AHx(46), AHy(0), 0)
            mainModule.DrawLineArt(AHx(45), AHy(45), 0)
            mainModule.DrawLineArt(AHx(18), AHy(18), 0)
            mainModule.DrawLineArt(AHx(48), AHy(0), 0)
            mainModule.DrawLineArt(AHx(15), AHy(0), 0)
            ' The marks become one unfilled shape on the 裁切線 layer, which is then locked. sX is
            ' released afterwards.
            sX.Curve.CopyAssign(crv)
            sX.Fill.ApplyNoFill()
            With DRAW.ActivePage
                .Layers(My.Resources.裁切線).Activate
                .Layers(My.Resources.裁切線).Editable = False
            End With

            sX = Nothing
        End If
    End Sub

    Sub 導線()
        ' Flag 1 places guides at the flap and panel x positions. Flag 0 places them at the fold
        ' heights from AHy(0) up to AHy(31).
        If Chk_GuideLine_A.Checked Then
            GuideLine(AHx(18), 1)
            GuideLine(AHx(17), 1)
            GuideLine(AHx(16), 1)
            GuideLine(AHx(15), 1)
            GuideLine(AHx(14), 1)

            GuideLine(AHx(49), 1)
            GuideLine(AHx(48), 1)
            GuideLine(AHx(47), 1)
            GuideLine(AHx(46), 1)
            GuideLine(AHx(45), 1)

            GuideLine(AHx(43), 1)
            GuideLine(AHx(9), 1)
            GuideLine(AHx(54), 1)

            GuideLine(AHy(31), 0)
            GuideLine(AHy(27), 0)
            GuideLine(AHy(26), 0)
            GuideLine(AHy(15), 0)
            GuideLine(AHy(14), 0)
            GuideLine(AHy(10), 0)
            GuideLine(AHy(9), 0)
            GuideLine(AHy(4), 0)
            GuideLine(AHy(0), 0)

        End If
    End Sub

    ''' <summary>
    ''' Builds seven closed bleed outlines on 製稿圖層 from the point table, each ending on its start
    ''' point. Each outline is passed to LineGOB with its own flag set.
    ''' </summary>
    Sub Bleeding()
        DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate
        ' Right flap region reaches 1.5 past the flap edge (AHx(38) + SideSize), from 0.5 above
        ' point 37 to 0.5 below point 47.
        EX(1) = AHx(37)
        EY(1) = AHy(37)
        EX(2) = EX(1) + 1.5
        EY(2) = EY(1) + 0.5
        EX(3) = AHx(38) + SideSize + 1.5
        EY(3) = EY(2)
        EX(4) = EX(3)
        EY(4) = AHy(47) - 0.5
        EX(5) = EX(2)
        EY(5) = EY(4)
        EX(6) = EX(1)
        EY(6) = AHy(47)
        EX(7) = EX(1)
        EY(7) = EY(1)
        LineGOB(EX, EY, 1, 7, 10, 0, 10, 0)
        ' Left flap region, mirrored: SH + SideSize + 1.5 to the left of point 26.
        EX(8) = AHx(26)
        EY(8) = AHy(26)
        EX(9) = EX(8) - 1.5
        EY(9) = EY(8) + 0.5
        EX(10) = EX(8) - SH - SideSize - 1.5
        EY(10) = EY(9)
        EX(11) = EX(10)
        EY(11) = AHy(16) - 0.5
        EX(12) = EX(9)
        EY(12) = EY(11)
        EX(13) = AHx(15)
        EY(13) = AHy(15)
        EX(14) = AHx(26)
        EY(14) = AHy(26)
        LineGOB(EX, EY, 8, 14, 10, 0, 10, 0)
        '===================  前面的
        EX(15) = EX(8)
        EY(15) = EY(8)
        EX(16) = EX(9)
        EY(16) = EY(9)
        EX(17) = EX(9)
        EY(17) = AHy(32) + 0.5
        EX(18) = EX(2)
        EY(18) = EY(17)
        EX(19) = EX(2)
        EY(19) = EY(2)
        EX(20) = EX(1)
        EY(20) = EY(1)
        EX(21) = EX(15)
        EY(21) = EY(15)
        LineGOB(EX, EY, 15, 21, 0, 10, 0, 0)
        '--------  後面的
        EX(22) = EX(13)
        EY(22) = EY(13)
        EX(23) = EX(6)
        EY(23) = EY(6)
        EX(24) = EX(5)
        EY(24) = EY(5)
        EX(25) = EX(24)
        EY(25) = AHy(54)
        EX(26) = EX(12)
        EY(26) = EY(25)
        EX(27) = EX(12)
        EY(27) = EY(12)
        EX(28) = EX(22)
        EY(28) = EY(22)
        LineGOB(EX, EY, 22, 28, 10, 10, 0, 0)
        ' Next band runs from AHy(54) down to AHy(4).
        EX(29) = EX(26)
        EY(29) = EY(26)
        EX(30) = EX(25)
        EY(30) = EY(25)
        EX(31) = EX(30)
        EY(31) = AHy(59)
        EX(31) = EX(30)
        EY(31) = AHy(4)

        EX(32) = EX(29)
        EY(32) = EY(31)
        EX(33) = EX(29)
        EY(33) = EY(29)
        LineGOB(EX, EY, 29, 33, 10, 0, 0, 0)
        '====================== 右
        EX(34) = EX(32)
        EY(34) = EY(32)
        EX(35) = EX(31)
        EY(35) = EY(34)
        EX(36) = EX(35)
        If RadioButton5.Checked Then
            EY(36) = AHy(63) - 0.5 - TunkoH
        Else    ''因為有紙鉢的關係
            EY(36) = EY(35) - SH - 0.5
        End If
        EX(37) = EX(34)
        EY(37) = EY(36)
        EX(38) = EX(34)
        EY(38) = EY(34)
        LineGOB(EX, EY, 34, 38, 0, 10, 0, 0)
        '======================== 下
        EX(39) = EX(8)
        EY(39) = EY(8)
        EX(40) = EX(1)
        EY(40) = EY(1)
        EX(41) = EX(40)
        EY(41) = EY(13)
        EX(42) = EX(39)
        EY(42) = EY(41)
        EX(43) = EX(39)
        EY(43) = EY(39)
        LineGOB(EX, EY, 39, 43, 0, 0, 10, 0)

    End Sub
    ''' <summary>
    ''' Width labels along the flap row from 23 to 40 sit about half the page height out, some with
    ''' 1 or 3 extra. Height labels down the left use minus half the page width. The 尺寸標示 layer is
    ''' then locked, hidden and made non-printing.
    ''' </summary>
    Sub Dimlabel()
        Dim SL2 As Single
        SL2 = heig_size / 2
        SizelineW1(AHx(23), AHy(23), AHx(24), SL2 + 3, 0)
        SizelineW1(AHx(24), AHy(24), AHx(25), SL2 + 1, 0)
        SizelineW1(AHx(25), AHy(25), AHx(26), SL2, 0)
        SizelineW1(AHx(26), AHy(26), AHx(37), SL2, 0)
        SizelineW1(AHx(36), AHy(36), AHx(38), SL2, 0)
        SizelineW1(AHx(38), AHy(39), AHx(39), SL2 + 3, 0)
        SizelineW1(AHx(39), AHy(40), AHx(40), SL2, 0)
        '======================================
        SL2 = wid_size / 2
        SizelineH1(AHy(26), AHx(26), AHy(31), -SL2 - 1, 0, 0)
        SizelineH1(AHy(15), AHx(15), AHy(9), -SL2, 0, 0)
        SizelineH1(AHy(9), AHx(9), AHy(4), -SL2, 0, 0)
        SizelineH1(AHy(4), AHx(4), AHy(0), -SL2, 0, 0)
        With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
            .Activate
            .Editable = False
            .Printable = False
            .Visible = False
        End With
    End Sub

    ''' <summary>
    ''' Draws one side flap from (X, Y). RorL 0 goes left and up by SW; any other value goes right
    ''' and down. The SideSize parameter hides the field of the same name.
    ''' </summary>
    Sub 左右摺邊(X As Single, Y As Single, SideSize As Single, PaperDepth As Single, RorL As Integer)
        Dim KongPD As Single               '空位的距離
        Dim SamllWid, DezxH As Single
        Dim dezxW As Single        '定位咬耳的寬度
        Dim Sds2, Sds1 As Single
        '   ''sds2書包空白的大小
        ''第一個空白處
        SamllWid = SH
        DezxH = 0.25
        Sds1 = SamllWid - DezxH     '前空白的大小
        KongPD = PaperDepth + 0.1        '空白的距離 s2 是後面的空隙
        dezxW = InsertPcsLeng           '定位咬耳的寬
        Sds2 = (SW - KongPD * 2 - dezxW) / 2
        If RorL = 0 Then
            LxS(0) = X : LyS(0) = Y
            LxS(1) = LxS(0) - SamllWid
            LyS(1) = Y
            Lx(8) = LxS(1) : Ly(8) = LyS(1)
            LxS(2) = LxS(1) - SideSize
            LyS(2) = LyS(1) + KongPD
            Lx(6) = LxS(2) : Ly(6) = LyS(2)
            LxS(3) = LxS(2) - Sds1
            LyS(3) = LyS(2)
            LxS(4) = LxS(3)
            ' The notch starts (SW − dezxW) / 2 from Y. With SW 10, KongPD 0.15 and dezxW 5 it
            ' runs from Y + 2.5 to Y + 7.5, because the two 0.1 steps add back the 0.2 taken from
            ' dezxW. It is 2·PaperDepth deep.
            LyS(4) = LyS(3) + (SW - KongPD * 2 - dezxW) / 2
            LxS(5) = LxS(4) - PaperDepth * 2
            LyS(5) = LyS(4) + 0.1
            LxS(6) = LxS(5)
            LyS(6) = LyS(5) + (dezxW - 0.2)
            LxS(7) = LxS(6) + PaperDepth * 2
            LyS(7) = LyS(6) + 0.1
            LxS(8) = LxS(7)
            LyS(8) = LyS(7) + (SW - KongPD * 2 - dezxW) / 2
            LxS(9) = LxS(8) + Sds1
            LyS(9) = LyS(8)
            Lx(7) = LxS(9) : Ly(7) = LyS(9)
            LxS(10) = LxS(9) + SideSize
            LyS(10) = LyS(9) + KongPD
            Lx(9) = LxS(10) : Ly(9) = LyS(10)
            LxS(11) = LxS(10) + SamllWid
            ' The flap ends at (X, Y + SW), back on the fold line where the next outline piece
            ' starts.
            LyS(11) = Y + SW
            LineGO1(LxS, LyS, 0, 11, 0)
        Else
            LxS(0) = X : LyS(0) = Y
            LxS(1) = LxS(0) + SamllWid
            LyS(1) = Y
            LxS(2) = LxS(1) + SideSize
            LyS(2) = LyS(1) - KongPD
            Lx(10) = LxS(2) : Ly(10) = LyS(2)
            LxS(3) = LxS(2) + Sds1
            LyS(3) = LyS(2)
            LxS(4) = LxS(3)
            LyS(4) = LyS(3) - (SW - KongPD * 2 - dezxW) / 2
            LxS(5) = LxS(4) + PaperDepth * 2
            LyS(5) = LyS(4) - 0.1
            LxS(6) = LxS(5)
            LyS(6) = LyS(5) - (dezxW - 0.2)
            LxS(7) = LxS(6) - PaperDepth * 2
            LyS(7) = LyS(6) - 0.1
            LxS(8) = LxS(7)
            LyS(8) = LyS(7) - (SW - KongPD * 2 - dezxW) / 2
            LxS(9) = LxS(8) - Sds1
            LyS(9) = LyS(8)
            Lx(11) = LxS(9) : Ly(11) = LyS(9)
            LxS(10) = LxS(9) - SideSize
            LyS(10) = LyS(9) - KongPD
            LxS(11) = LxS(10) - SamllWid
            LyS(11) = Y - SW
            LineGO1(LxS, LyS, 0, 11, 0)
        End If
    End Sub

    ''' <summary>
    ''' Crease pass: builds a second shape in a fresh crv/sX from Klinex/kliney pairs, with flag 1
    ''' where outline pieces used 0. Slots 1–8 and 47–54 must already hold clasp points from
    ''' RaiseUpBox上掀式.
    ''' </summary>
    Sub K線()
        Dim Kr(20)
        crv = DRAW.ActiveDocument.CreateCurve
        sX = DRAW.ActiveLayer.CreateLineSegment(AHx(4), AHy(4), AHx(4), AHy(4))
        '-----------
        Klinex(11) = AHx(4) : kliney(11) = AHy(4)
        Klinex(12) = AHx(59) : kliney(12) = AHy(59)
        LineGO1(Klinex, kliney, 11, 12, 1)
        Klinex(13) = AHx(9) : kliney(13) = AHy(9)
        Klinex(14) = AHx(54) : kliney(14) = AHy(9)
        LineGO1(Klinex, kliney, 13, 14, 1)
        Klinex(15) = AHx(15) : kliney(15) = AHy(15)
        Klinex(16) = AHx(48) : kliney(16) = AHy(48)
        LineGO1(Klinex, kliney, 15, 16, 1)
        '--------- 左右
        LineGO1(Klinex, kliney, 1, 2, 1)
        LineGO1(Klinex, kliney, 3, 4, 1)
        LineGO1(Klinex, kliney, 5, 6, 1)
        LineGO1(Klinex, kliney, 7, 8, 1)
        '----- 前面
        Dim Soux As Single
        ' The front crease stops short of the tongue. Each piece is (SL − TonDW) / 2 long, for
        ' example 8.5 with SL 20 and TonDW 3, which leaves a TonDW gap centred at SL / 2.
        If Not RadioButton6.Checked Then
            Klinex(17) = AHx(26) : kliney(17) = AHy(26)
            Klinex(18) = AHx(26) + (SL - TonDW) / 2 : kliney(18) = AHy(37)
            LineGO1(Klinex, kliney, 17, 18, 1)
            '----------------- 右邊的
            Klinex(45) = AHx(37) - (SL - TonDW) / 2 : kliney(45) = AHy(26)
            Klinex(46) = AHx(37) : kliney(46) = AHy(37)
            LineGO1(Klinex, kliney, 45, 46, 1)
        Else
            '------- 因為是雙扣的關係
            LineGO1(Klinex, kliney, 49, 50, 1)
            LineGO1(Klinex, kliney, 47, 48, 1)
            LineGO1(Klinex, kliney, 51, 52, 1)
            LineGO1(Klinex, kliney, 53, 54, 1)

            ' For two clasps the three pieces are soux long with TonDW gaps between them, and soux
            ' + TonDW + soux + TonDW + soux adds back up to SL.
            Soux = (SL - TonDW * 2) / 3
            Klinex(17) = AHx(26) : kliney(17) = AHy(26)
            Klinex(18) = AHx(26) + Soux : kliney(18) = AHy(37)
            LineGO1(Klinex, kliney, 17, 18, 1)
            Klinex(45) = AHx(37) - Soux : kliney(45) = AHy(26)
            Klinex(46) = AHx(37) : kliney(46) = AHy(37)
            LineGO1(Klinex, kliney, 45, 46, 1)
            Klinex(55) = Klinex(18) + TonDW : kliney(55) = AHy(26)
            Klinex(56) = Klinex(55) + Soux : kliney(56) = AHy(37)
            LineGO1(Klinex, kliney, 55, 56, 1)

        End If

        Klinex(9) = AHx(26) : kliney(9) = AHy(26)
        Klinex(10) = AHx(15) : kliney(10) = AHy(15)
        LineGO1(Klinex, kliney, 9, 10, 1)

        Klinex(19) = AHx(25) : kliney(19) = AHy(25)
        Klinex(20) = AHx(16) : kliney(20) = AHy(16)
        LineGO1(Klinex, kliney, 19, 20, 1)

        Klinex(21) = AHx(24) : kliney(21) = AHy(24)
        Klinex(22) = AHx(17) : kliney(22) = AHy(17)
        LineGO1(Klinex, kliney, 21, 22, 1)

        Klinex(23) = AHx(37) : kliney(23) = AHy(37)
        Klinex(24) = AHx(48) : kliney(24) = AHy(48)
        LineGO1(Klinex, kliney, 23, 24, 1)

        Klinex(25) = AHx(38) : kliney(25) = AHy(38)
        Klinex(26) = AHx(47) : kliney(26) = AHy(47)
        LineGO1(Klinex, kliney, 25, 26, 1)

        Klinex(27) = AHx(39) : kliney(27) = AHy(39)
        Klinex(28) = AHx(46) : kliney(28) = AHy(46)
        LineGO1(Klinex, kliney, 27, 28, 1)

        Klinex(29) = AHx(31) : kliney(29) = AHy(31)
        Klinex(30) = AHx(27) : kliney(30) = AHy(27)
        LineGO1(Klinex, kliney, 29, 30, 1)


        Klinex(31) = AHx(32) : kliney(31) = AHy(32)
        Klinex(32) = AHx(36) : kliney(32) = AHy(36)
        LineGO1(Klinex, kliney, 31, 32, 1)

        Klinex(33) = AHx(14) : kliney(33) = AHy(14)
        Klinex(34) = AHx(10) : kliney(34) = AHy(10)
        LineGO1(Klinex, kliney, 33, 34, 1)

        Klinex(35) = AHx(49) : kliney(35) = AHy(49)
        Klinex(36) = AHx(53) : kliney(36) = AHy(53)
        LineGO1(Klinex, kliney, 35, 36, 1)
        Klinex(37) = AHx(9) : kliney(37) = AHy(9)
        Klinex(38) = AHx(4) : kliney(38) = AHy(4)

        If RadioButton7.Checked Then
        Else
            LineGO1(Klinex, kliney, 37, 38, 1)
        End If

        Klinex(39) = AHx(54) : kliney(39) = AHy(54)
        Klinex(40) = AHx(59) : kliney(40) = AHy(59)
        If RadioButton7.Checked Then
        Else
            LineGO1(Klinex, kliney, 39, 40, 1)
        End If
        Klinex(41) = AHx(3) : kliney(41) = AHy(3)
        Klinex(42) = AHx(0) : kliney(42) = AHy(0)
        LineGO1(Klinex, kliney, 41, 42, 1)
        Klinex(43) = AHx(60) : kliney(43) = AHy(60)
        Klinex(44) = AHx(63) : kliney(44) = AHy(63)
        LineGO1(Klinex, kliney, 43, 44, 1)
        ' Colour 1 and the name Dstr_Boxk_Line set this shape apart from the outline;
        ' RaiseUpBox上掀式 looks it up by that name to group it.
        sX.Curve.CopyAssign(crv)
        sX.Fill.ApplyNoFill()
        sX.Selected = True
        SetOutLineColor(1, sX)
        sX.Name = "Dstr_Boxk_Line"
    End Sub

    ''' <summary>
    ''' Closing drops the Corelshell reference and shows the start form again.
    ''' </summary>
    Private Sub 上掀展雙舌扣form_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim Reason As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        Corelshell = Nothing
        My.Forms.StarUp_frm.Show()
    End Sub
    Private Sub RadioButton7_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton7.CheckedChanged

    End Sub

    ''' <summary>
    ''' One Click handler refreshes the preview for all four option buttons.
    ''' </summary>
    Private Sub RadioButton8_Click(sender As Object, e As EventArgs) Handles RadioButton8.Click, RadioButton7.Click, RadioButton6.Click, RadioButton5.Click
        ShowPicture()
    End Sub

    Private Sub GroupBox5_Enter(sender As Object, e As EventArgs) Handles GroupBox5.Enter

    End Sub

    Private Sub Label23_Click(sender As Object, e As EventArgs) Handles Label23.Click

    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click

    End Sub
End Class
