''' <summary>
''' Draws a flat layout of an envelope: a body rectangle with a pointed top flap, two side flaps and
''' a bottom flap. Go開始繪製 checks OpenDRAW, minimizes the form and calls 西式信封. 西式信封 reads five size
''' boxes, sizes a new page and computes every point as an offset from the body's top-left corner.
''' The outline is gathered into one curve, traced clockwise through the top flap, right flap,
''' bottom flap and left flap, then copied into a named line shape. The body rectangle becomes a
''' second shape in another outline colour. Optional checkboxes then add a drafting frame, cut
''' marks, dimensions and guide lines on their own layers before a full-screen preview.
''' </summary>
Public Class BA034_Frm_西式信封
    Inherits frmBase

    Private lr1 As Object

    ''' <summary>
    ''' Nothing is drawn when OpenDRAW returns False; otherwise the form is minimized before the
    ''' layout is built.
    ''' </summary>
    Public Overrides Sub Go開始繪製()
        If Not OpenDRAW() Then Exit Sub
        Me.WindowState = FormWindowState.Minimized
        西式信封()
    End Sub

    ''' <summary>
    ''' Shows the envelope diagram and hides the paper group box for this form.
    ''' </summary>
    Private Sub C001_Frm_西式信封_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBox1.Image = My.Resources.pic_西式信封
        GroupBoxPaperDep.Visible = False
    End Sub


    ''' <summary>
    ''' Points are held in parallel X/Y arrays: A/B for the top flap, RA/RB and RK/RL for the bottom
    ''' flap, RR/RS for the right flap and RD/RE for the left flap. Index ranges are passed to
    ''' LineGO1, and Y grows upward, so B(1)+Aa lies above the body.
    ''' </summary>
    Sub 西式信封()
        Dim PXC(6), PYC(6) As Single
        Dim Aa, Bb, Cc, Dd, Hi, H1, L1, MH, I1, MK, MN, TPa, C1, TPc As Single
        Dim px(50), py(50), L(5), W(5) As Single
        Dim pxr(6), pyr(6) As Single
        Dim A(30), B(30), RA(30), RB(30), RK(30), RL(30), RR(30), RS(30) As Single
        Dim G1(30), G2(30), RD(30), RE(30) As Single
        Dim LC(4), LD(4), CA(5), CB(5), CU1(5), CV1(5) As Single
        Dim PCX(30), PCY(30) As Single

        Dim L2, Bc, Bc2, H2, ELK As Single
        Dim W1, L3, H3, L4, TPd, SL1 As Single
        Dim SizeL, SizeH, Bb1, A1 As Single
        Dim DX1, DY1, DX2 As Single

        Dim MN1 As Single

        Dim DrawW As Single

        Dim L1AB, Hi1 As Single
        Dim MM As Single = 0.5
        Dim S線寬, S半版R, L2McABR, MN2 As Single
        Dim M2 As Single = 2

        '-----公式-----

        Bb = Val(TextBoxA.Text) / 10
        ' Every box is divided by 10. A is the body width Bb, B the body height Cc, C the top flap
        ' height Aa, D the bottom flap depth Dd and E the side flap width L1; e.g. 220 in box A
        ' gives Bb = 22.
        Cc = Val(TextBoxB.Text) / 10
        Aa = Val(TextBoxC.Text) / 10
        Dd = Val(TextBoxD.Text) / 10
        L1 = Val(TextBoxE.Text) / 10

        '台紙尺寸

        MH = SizeH
        MK = Int(SizeL / 7)
        MN = 0.7

        '壓線S

        S線寬 = 0.3
        ' S線寬 fixes the top flap's proportions: Hi = 0.3*Aa is its shoulder width, and A(2) sits
        ' 0.15*Aa in from the body edge. Aa = 10 gives Hi = 3.
        S半版R = S線寬 * 2 / Aa
        Hi = Aa * S線寬

        MN1 = Val(TextBoxD.Text) / 10
        I1 = 1

        L2McABR = MM - MM * MM / Aa

        ' With cut marks, the page grows by 2 each way and the origin shifts by 1, leaving a
        ' 1-unit margin. With Bb=22, L1=2, Cc=11, Aa=10 and Dd=3 the page is 28 by 26 instead of
        ' 26 by 24.
        If Chk_CutLine_A.Checked = True Then

            SizeL = Bb + L1 * 2 + 2
            SizeH = Cc + Aa + Dd + 2

            '尺寸台紙


            C1 = -L1 - 1
            ' The body's top edge sits Aa (plus the margin) below the page top, so the top flap
            ' fills the strip above it.
            TPc = SizeH - Aa - 1

        Else

            SizeL = Bb + L1 * 2
            SizeH = Cc + Aa + Dd

            '尺寸台紙

            C1 = -L1
            TPc = SizeH - Aa

        End If


        Call SetNewPage()

        ' The page is sized only after SizeL and SizeH are final, so it includes the cut-mark
        ' margin when that option is on.
        SeltaRia1.doc1.MasterPage.SetSize(SizeL, SizeH)

        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Activate()

        '書寫使用者及規格

        Call UsersName(0.3, 0.3, SeltaRia1.SL * 10 & " X " & SeltaRia1.SW * 10 & " X " & SeltaRia1.SH * 10 & "mm")

        '開始繪製A參考點A(1)在最左上角

        A(1) = -C1
        ' Every other point is an offset from this corner, which is inset from the page edge by L1
        ' (plus 1 with cut marks).
        B(1) = TPc

        A(2) = A(1) + Aa / 2 * S線寬
        B(2) = B(1) + Aa / 2

        A(3) = A(1) + A(2) - A(1) + Hi
        'RH Rk 鎖嘴長
        Bc = Bb / 2
        L2 = A(2) - A(1) + Hi
        H2 = Hi

        ' Overwrites the shared SeltaRia1.SH only after UsersName has written the size text, so
        ' that text keeps the earlier value. Here SH becomes the flap curve drop by similar
        ' triangles, e.g. Aa=10, Bb=22 gives Hi=3, L2=4.5, SH=3*4.5/11≈1.23.
        SeltaRia1.SH = H2 * L2 / Bc

        ' With the example sizes, B(3) = B(1) + 7 + 1.23.
        B(3) = B(1) + (Aa - Hi) + SeltaRia1.SH


        Bc2 = Bb / 2
        L1AB = 1
        Hi1 = Hi
        ' ELK is the drop from the flap tip to the points 1 unit either side of centre, scaled by
        ' Hi/(Bb/2). Bb=22 and Aa=10 give ELK = 3/11 ≈ 0.27, so A(4) and A(5) sit at B(1)+9.73.
        ELK = Hi1 * L1AB / Bc2

        A(4) = A(1) + Bb / 2 - 1
        B(4) = B(1) + Aa - ELK

        A(5) = A(1) + Bb / 2 + 1
        B(5) = B(4)

        ' A(6) and A(7) mirror A(3) and A(2) about the body's centre line: A(3) is 0.45*Aa right
        ' of A(1), and A(6) is 0.45*Aa left of A(8).
        A(6) = A(1) + Bb - (Hi + Hi / 2)
        B(6) = B(3)

        A(7) = A(1) + Bb - Aa / 2 * S線寬
        B(7) = B(2)

        A(8) = A(1) + Bb
        B(8) = B(1)

        A(9) = A(8)
        B(9) = B(6) - (Cc - (MM + MN2))

        A(10) = A(9) - MM
        B(10) = B(9) - MM

        A(11) = A(10) - (L1 - MM)
        B(11) = B(6) - Cc

        A(12) = A(11) - 0.3
        B(12) = B(11) - M2


        A(13) = A(12)
        B(13) = B(11) - (Dd - MM)

        A(14) = A(13) - MM
        B(14) = B(13) - MM

        A(15) = A(14) - (Bb - (MM + 0.3) * 2)
        B(15) = B(14)

        A(16) = A(15) - MM
        B(16) = B(15) + MM

        A(17) = A(16)
        B(17) = B(16) + Dd - (M2 + MM)

        A(18) = A(11) - Bb
        B(18) = B(11)

        A(19) = A(18) - (L1 - MM)
        B(19) = B(18) + MN2

        A(20) = A(19) - MM
        B(20) = B(19) + MM

        A(21) = A(20)
        B(21) = B(20) + (Cc - (MM + MN2) * 2)


        A(22) = A(21) + MM
        B(22) = B(21) + MM

        A(23) = A(1)
        B(23) = B(1)


        ' RA/RB(0) and (1) are the body's bottom-left and bottom-right corners, Cc below B(1).
        RA(0) = A(1)
        RB(0) = B(1) - Cc
        RA(1) = A(1) + Bb
        RB(1) = RB(0)

        RA(2) = A(1) + Bb / 2
        RB(2) = RB(1) - (Bb + MN * 2) / 2

        RA(3) = RA(1)
        RB(3) = RB(1) - MN

        RA(4) = RA(1) + MN
        RB(4) = RB(0)

        ' RA(5) and RA(6) are the bottom flap's lower corners, Dd below the body and Bb/2+MN-Dd
        ' from centre. Bb=22 and Dd=3 give A(1)+2.3 and A(1)+19.7.
        RA(5) = RA(2) - ((Bb + MN * 2) / 2 - Dd)
        RB(5) = RB(1) - Dd

        RA(6) = RA(2) + ((Bb + MN * 2) / 2 - Dd)
        RB(6) = RB(1) - Dd

        RA(8) = RA(0)
        RB(8) = RB(0) - MN

        ' Each bend of the bottom flap gets a pair of RK/RL points about MN apart, later joined by
        ' a curve with a control point at or near the bend, so corners come out rounded. The runs
        ' RK(2)→RK(3) and RK(6)→RK(7) slope at 45 degrees.
        RK(0) = RA(1)
        RL(0) = RB(1)
        RK(1) = RA(1)
        RL(1) = RB(1)

        RK(2) = RA(1) - MN
        RL(2) = RB(1) - MN * 2

        RK(3) = RA(6) + MN
        RL(3) = RB(6) + MN
        RK(4) = RA(6) - MN
        RL(4) = RB(6)

        RK(5) = RA(5) + MN
        RL(5) = RB(5)
        RK(6) = RA(5) - MN
        RL(6) = RB(5) + MN
        RK(7) = RA(0) + MN
        RL(7) = RB(1) - MN * 2

        RK(8) = RA(0)
        RL(8) = RB(1)

        '折光參考點
        G1(1) = A(8) + Cc + MN
        G2(1) = B(8)

        G1(2) = A(8) + Cc - MN
        G2(2) = B(8) - MN

        RR(1) = A(8)
        RS(1) = B(8)
        SL1 = L1 - L1 / 4
        H1 = (Bb + MN * 2) / 2
        W1 = Cc + H1
        L3 = W1 - Bb / 2
        H3 = L3 / 3

        ' Because H3 is L3/3, DrawW reduces to (Cc+MN)/3, e.g. 3.9 for Cc=11.
        DrawW = (Cc + MN) * H3 / L3

        ' RR(2) lies L3-H3 = 2/3*(Cc+MN) right of the body and dips by MN*SL1/Cc. Cc=11 and L1=2
        ' give A(8)+7.8 and a dip of 0.7*1.5/11 ≈ 0.095.
        RR(2) = A(8) + (L3 - H3)
        RS(2) = B(8) - MN * SL1 / Cc

        TPa = (Bb + MN * 2) / 2
        TPd = Bb / 2 + (Cc + MN)
        TPc = TPd - (Bb / 2 + SL1)
        S半版R = TPa * TPc / TPd

        RR(3) = RR(2)
        RS(3) = B(8) - DrawW

        ' The right flap's lower edge ends 2*MN right of and MN above the body's bottom-right
        ' corner, then curves into the corner past G1(3).
        RR(4) = RA(1) + MN * 2
        RS(4) = RB(1) + MN

        G1(3) = RA(1) + MN
        G2(3) = RB(1)


        RR(5) = RA(1)
        RS(5) = RB(1)


        LC(1) = A(1) - Cc - MN
        LD(1) = B(1)

        LC(2) = A(1) - (Cc - MN)
        LD(2) = B(1) - MN

        RD(5) = A(1)
        RE(5) = B(1)

        '長折光SL
        SL1 = L1 - L1 / 4


        ' RD/RE mirror the right flap's RR/RS about the body and are listed bottom to top, so the
        ' left flap ends back at A(1), B(1).
        RD(4) = RA(0) - (L3 - H3)
        RE(4) = B(1) - MN * SL1 / Cc


        RD(3) = RD(4)
        RE(3) = RS(3)

        RD(2) = RA(0) - MN * 2
        RE(2) = RB(0) + MN

        LC(3) = RA(0) - MN
        LD(3) = RB(0)


        RD(1) = RA(0)
        RE(1) = RB(0)

        '畫檔說明線條

        PCX(1) = A(1)
        PCY(1) = B(1)
        H1 = (Bb + MN * 2) / 2
        W1 = Cc + H1
        PCX(2) = A(1) + Bb / 2 + W1
        PCY(2) = B(1)

        PCX(3) = A(1) + Bb / 2
        PCY(3) = B(1) - (Cc + H1)

        PCX(4) = A(1) + Bb / 2 - W1
        PCY(4) = B(1)

        PCX(5) = A(1)
        PCY(5) = B(1)
        L3 = W1 - Bb / 2
        H3 = L3 / 3
        ' crv gathers every piece of the outline. sX starts as a zero-length line at A(1), B(1)
        ' and receives the finished curve only at CopyAssign.
        crv = DRAW.ActiveDocument.CreateCurve


        sX = DRAW.ActiveLayer.CreateLineSegment(A(1), B(1), A(1), B(1))
        ' LineGO1 calls on index pairs 1-2, 3-4, 5-6 and 7-8 alternate with curves for 2-3, 4-5
        ' and 6-7, tracing the top flap left to right.
        LineGO1(A, B, 1, 2, 0)

        px(0) = A(3) - (A(3) - A(2)) / 3
        py(0) = B(3) - (B(3) - B(2)) / 3

        px(1) = A(1) + (A(3) - A(1)) / 2
        py(1) = B(3) - SeltaRia1.SH / 2

        With crv.CreateSubPath(A(2), B(2))
            ' The shoulder curve's middle control sits halfway from A(1) to A(3) and SH/2 below
            ' B(3).
            .AppendCurveSegment2(A(3), B(3), px(1), py(1), A(2), B(3))
        End With
        LineGO1(A, B, 3, 4, 0)

        px(2) = A(2) + (A(3) - A(2)) / 3
        py(2) = B(2) + (B(3) - B(2)) / 3
        px(3) = A(2)
        py(3) = B(2)

        px(4) = A(4) + (A(5) - A(4)) / 3
        py(4) = B(4)
        px(5) = A(1) + Bb / 2
        py(5) = B(1) + Aa
        px(6) = A(5) - (A(5) - A(4)) / 3
        py(6) = B(5)
        px(7) = A(1) + Bb / 2
        py(7) = B(1) + Aa

        With crv.CreateSubPath(A(4), B(4))
            ' The tip curve uses the flap tip (A(1)+Bb/2, B(1)+Aa) as control, rounding off the
            ' point ELK above its two ends.
            .AppendCurveSegment2(A(5), B(5), px(5), py(5), A(5), B(5))
        End With
        LineGO1(A, B, 5, 6, 0)

        px(8) = A(6) + (A(7) - A(6)) / 3
        py(8) = B(6) - (B(6) - B(7)) / 3
        px(9) = A(1) + Bb - (Aa - Hi) * S線寬
        py(9) = py(1)

        With crv.CreateSubPath(A(6), B(6))
            .AppendCurveSegment2(A(7), B(7), px(9), py(9), A(7), B(6))
        End With

        px(10) = A(7) - (A(7) - A(6)) / 3
        py(10) = B(7) + (B(6) - B(7)) / 3
        LineGO1(A, B, 7, 8, 0)

        px(11) = A(7)
        py(11) = B(7)

        LineGO1(RR, RS, 1, 2, 0)

        px(0) = RR(3)
        py(0) = RS(3) + (RS(2) - RS(3)) / 3
        px(1) = G1(2)
        py(1) = G2(2)
        ' L4 is the dip of RR(2) scaled by (L3-H3-DrawW)/(L3-H3), which is 1/2 since DrawW = H3.
        ' In the example the control lands about 3.8 right of RR(2) and 0.05 below it, bowing the
        ' flap's outer edge outward.
        L4 = (RS(2) - RS(1)) * (RR(2) - RR(1) + (RS(3) - RS(1))) / (RR(2) - RR(1))

        With crv.CreateSubPath(RR(2), RS(2))
            .AppendCurveSegment2(RR(3), RS(3), RR(2) - (RS(3) - RS(2)), RS(2) + L4, RR(3), RS(3))
        End With
        LineGO1(RR, RS, 3, 4, 0)

        px(2) = RR(3)
        py(2) = RS(2) - (RS(2) - RS(3)) / 3
        px(3) = RR(2)
        py(3) = RS(2)

        px(0) = RR(5) + MN * 2 / 3
        py(0) = RS(5) + MN / 3
        px(1) = G1(3)
        py(1) = G2(3)

        With crv.CreateSubPath(RR(4), RS(4))
            .AppendCurveSegment2(RR(5), RS(5), px(1), py(1), RR(5), RS(5))
        End With

        px(2) = RR(4) - MN * 2 / 3
        py(2) = RS(4) - MN / 3
        px(3) = RR(4)
        py(3) = RS(4)

        px(0) = RK(1) - (RK(1) - RK(2)) / 3
        py(0) = RL(1) - (RL(1) - RL(2)) / 3
        px(1) = RA(3)
        py(1) = RB(3)

        ' The bottom flap is traced from the bottom-right corner toward the left.
        With crv.CreateSubPath(RK(1), RL(1))
            .AppendCurveSegment2(RK(2), RL(2), px(1), py(1), RK(2), RL(2))
        End With
        LineGO1(RK, RL, 2, 3, 0)

        px(2) = RK(2) + (RK(1) - RK(2)) / 3
        py(2) = RL(2) + (RL(1) - RL(2)) / 3
        px(3) = RK(2)
        py(3) = RL(2)

        px(1) = RA(6)
        py(1) = RB(6)

        With crv.CreateSubPath(RK(3), RL(3))
            .AppendCurveSegment2(RK(4), RL(4), px(1), py(1), RK(4), RL(4))
        End With
        LineGO1(RK, RL, 4, 5, 0)

        px(0) = RK(3) - MN * 2 / 3
        py(0) = RL(3) - MN / 3
        px(1) = RA(6)
        py(1) = RB(6)

        With crv.CreateSubPath(RK(5), RL(5))
            ' The control is (RA(5), RB(5)) because py(1) still holds RB(6), which equals RB(5).
            .AppendCurveSegment2(RK(6), RL(6), RA(5), py(1), RK(6), RL(6))
        End With
        LineGO1(RK, RL, 6, 7, 0)

        px(0) = RK(8) + (RK(7) - RK(8)) / 3
        py(0) = RL(8) - (RL(8) - RL(7)) / 3
        px(1) = RA(8)
        py(1) = RB(8)
        px(2) = RK(7) - (RK(7) - RK(8)) / 3
        py(2) = RL(7) + (RL(8) - RL(7)) / 3
        px(3) = RK(7)
        py(3) = RL(7)

        With crv.CreateSubPath(RK(7), RL(7))
            ' This closes the bottom flap at the bottom-left corner, with the control on the
            ' body's left edge a third of the way up from RK(7).
            .AppendCurveSegment2(RK(8), RL(8), RK(8), py(2), RK(8), RL(8))
        End With

        px(2) = RK(4) + MN * 2 / 3
        py(2) = RL(4) + MN / 3
        px(3) = RA(6)
        py(3) = RB(6)

        px(0) = RK(6) + MN * 2 / 3
        py(0) = RL(6) - MN / 3
        px(1) = RA(5)
        py(1) = RB(5)
        px(2) = RK(5) - MN * 2 / 3
        py(2) = RL(5) + MN / 3
        px(3) = RA(5)
        py(3) = RB(5)

        px(2) = RD(2) + MN * 2 / 3
        py(2) = RE(2) + MN / 3
        px(3) = RD(2)
        py(3) = RE(2)

        With crv.CreateSubPath(RD(1), RE(1))
            ' The left flap starts at the bottom-left corner, with the control 2*MN/3 right of
            ' RD(2) at the corner's height.
            .AppendCurveSegment2(RD(2), RE(2), px(2), RE(1), RD(2), RE(2))
        End With
        LineGO1(RD, RE, 2, 3, 0)

        px(0) = RD(3)
        py(0) = RE(3) + (RE(4) - RE(3)) / 3
        px(1) = LC(2)
        py(1) = LD(2)
        px(2) = RD(4) - MN * 2 / 3
        py(2) = RE(4) - (RE(4) - RE(3)) / 3
        px(3) = RD(4)
        py(3) = RE(4)

        ' Added to crv like the other flap curves, so it gets the outline colour and name given
        ' to sX.
        With crv.CreateSubPath(RD(3), RE(3))
            ' The control lies H3 left of RD(4), bowing the left flap's outer edge outward.
            .AppendCurveSegment2(RD(4), RE(4), RD(4) - H3, RE(4), RD(4), RE(4))
        End With
        ' Index 5 is A(1), B(1), where the outline began.
        LineGO1(RD, RE, 4, 5, 0)

        px(0) = RD(1) - MN * 2 / 3
        py(0) = RE(1) + MN / 3
        px(1) = LC(3)
        py(1) = LD(3)

        ' CopyAssign replaces the placeholder segment's geometry with the gathered curve; removing
        ' the fill leaves only the outline.
        Call sX.Curve.CopyAssign(crv)
        Call sX.Fill.ApplyNoFill()
        Call SetOutLineColor(0, sX)

        sX.Name = "Dstr_BoxTM_Line"

        ' The body corners run clockwise from the top-left, with the first point repeated at index
        ' 4 so the range 0..4 closes the rectangle.
        CU1(0) = A(1)
        CV1(0) = B(1)

        CU1(1) = A(8)
        CV1(1) = B(8)

        CU1(2) = RA(1)
        CV1(2) = RB(1)
        CU1(3) = RA(0)
        CV1(3) = RB(0)
        CU1(4) = CU1(0)
        CV1(4) = CV1(0)

        crv = DRAW.ActiveDocument.CreateCurve

        sX = DRAW.ActiveLayer.CreateLineSegment(CU1(0), CV1(0), CU1(0), CV1(0))
        LineGO1(CU1, CV1, 0, 4, 1)

        Call sX.Curve.CopyAssign(crv)
        Call sX.Fill.ApplyNoFill()
        ' Outline colour index 1 instead of 0 sets the body rectangle apart from the outer
        ' outline.
        Call SetOutLineColor(1, sX)



        sX.Name = "Dstr_Boxk_Line"

        ' Later steps draw on other layers; this layer is made non-editable once both outlines
        ' exist.
        DRAW.ActivePage.Layers(My.Resources.尺寸台紙).Editable = False

        '製稿線

        If Chk_Buld_A.Checked = True Then
            DRAW.ActivePage.Layers(My.Resources.製稿圖層).Activate()

            ' The drafting frame is the body rectangle grown by 0.5 on each side.
            CA(1) = A(1) - 0.5
            CB(1) = B(1) + 0.5
            CA(2) = A(8) + 0.5
            CB(2) = CB(1)
            CA(3) = CA(2)
            CB(3) = RB(1) - 0.5
            CA(4) = CA(1)
            CB(4) = CB(3)
            CA(5) = CA(1)
            CB(5) = CB(1)

            Call LineGOB(CA, CB, 1, 4, 10, 10, 0, 0)

        End If


        '裁折線



        If Chk_CutLine_A.Checked = True Then

            DRAW.ActivePage.Layers(My.Resources.裁切線).Activate()
            crv = DRAW.ActiveDocument.CreateCurve

            sX = DRAW.ActiveLayer.CreateLineSegment(A(1), B(1), A(1), B(1))

            ' The marks sit at the eight corners of the layout's bounding box, Bb+2*L1 wide and
            ' Aa+Cc+Dd tall, inside the 1-unit margin. The last argument is 3 on the top edge, 2
            ' on the right, 0 on the bottom and 1 on the left.
            DrawLineArta1(A(1), B(1) + Aa, 3)
            DrawLineArta1(A(8), B(8) + Aa, 3)
            DrawLineArta1(A(8) + L1, B(8), 2)
            DrawLineArta1(RA(1) + L1, RB(1), 2)

            DrawLineArta1(RA(1), RB(1) - Dd, 0)
            DrawLineArta1(RA(0), RB(0) - Dd, 0)
            DrawLineArta1(RA(0) - L1, RB(0), 1)
            DrawLineArta1(A(1) - L1, B(1), 1)

            Call sX.Curve.CopyAssign(crv)
            Call sX.Fill.ApplyNoFill()
            Call SetOutLineColor(0, sX)
            sX.Name = "Dstr_Box_Cut_Line"

            DRAW.ActivePage.Layers(My.Resources.裁切線).Editable = False

        End If

        '尺寸標示線

        If Chk_Dimension_A.Checked = True Then

            DRAW.ActivePage.Layers(My.Resources.尺寸標示).Activate()

            ' The dimension offsets are half the page height and half the page width, each plus 2.
            Bb1 = SizeH / 2
            A1 = SizeL / 2

            DY1 = B(1)
            DX1 = A(1)
            DX2 = A(8)
            Call SizelineW1(DX1, DY1, DX2, Bb1 + 2, 0)
            DY1 = B(8)
            DX1 = A(8)
            DY1 = A(1)
            DX1 = B(1)
            DX2 = RB(0)
            Call SizelineH1(DX1, DY1, DX2, A1 + 2, 0, 0)
            DY1 = RA(5)
            DX1 = RB(5)
            DX2 = RB(0)
            Call SizelineH1(DX1, DY1, DX2, A1 + 2, 0, 0)

            ' The dimensions stay on a layer that ends up hidden, non-printable and locked.
            With DRAW.ActivePage.Layers(My.Resources.尺寸標示)
                .Activate()
                .Editable = False
                .Printable = False
                .Visible = False
            End With

        End If


        If Chk_GuideLine_A.Checked = True Then 'Dimension 尺寸線
            ' Guides mark the body edges and the drafting frame 0.5 outside them; X positions pass
            ' 1 and Y positions pass 0.
            Call GuideLine(A(1) - 0.5, 1)
            Call GuideLine(A(1), 1)
            Call GuideLine(A(8), 1)
            Call GuideLine(A(8) + 0.5, 1)
            Call GuideLine(B(1) + 0.5, 0)
            Call GuideLine(B(1), 0)
            Call GuideLine(RB(0), 0)
            Call GuideLine(RB(0) - 0.5, 0)
        End If

        ' The drafting layer is made active again once the other layers are done.
        If Chk_Buld_A.Checked = True Then

            With DRAW.ActivePage.Layers(My.Resources.製稿圖層)
                .Activate()
            End With

        End If

        Call SeltaRia1.全螢幕預覽()

    End Sub

    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter

    End Sub

    Private Sub Label21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label21.Click

    End Sub

    Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label23.Click

    End Sub
End Class
