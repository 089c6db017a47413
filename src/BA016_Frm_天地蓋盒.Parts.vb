' Draws box outlines as polylines, some with arc corners. Each routine fills local vertex arrays
' X1/y1 from a start point and sizes, with offsets taken from the form's PaperSize. It passes
' index ranges to LineGO1 for straight runs and LeftRadianaaa for the corners. RL picks the
' layout: case 0 builds toward +y, and the higher cases mirror it toward -y or swap the ends.
' After drawing, each routine writes the outline's end points into the shared Kline_X/Kline_Y
' arrays, overwriting the previous call's values, so a caller must read them before the next
' drawing call.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class BA016_Frm_天地蓋盒
	Inherits SeltaRia.frmBase
	
	''' <summary>
	''' Traces a 14-point outline w wide that climbs 2H, with a B_Size cap and inner notches
	''' 2*PaperSize wide. Example: x=0, y=0, w=50, H=20, B_Size=5 and PaperSize=0.5 give
	''' (0,0),(0,20),(1,20),(1,35),(0,35),(0,40),(0,45),(50,45),(50,40),(50,35),(49,35),(49,20),(50,20),(50,0).
	''' </summary>
	Public Sub upcaas(ByVal x As Single, ByVal y As Single, ByVal w As Single, ByVal H As Single, ByVal B_Size As Single, ByVal RL As Integer)
		Dim zz As Single
		Dim X1() As Single
		Dim y1() As Single
		Dim S As Single
		Dim t As Single
		Dim S5 As Integer
		
		zz = H - PaperSize
		
		ReDim X1(20)
		ReDim y1(20)
		
		'寫入路徑的各項座標
		t = PaperSize * 2
		S = B_Size
        S5 = RL
        ' RL 0 builds toward +y; any other value subtracts every vertical offset, giving the same
        ' shape mirrored downward.
        If S5 = 0 Then
            X1(1) = x : y1(1) = y
            X1(2) = X1(1) : y1(2) = y1(1) + H
            X1(3) = X1(2) + t : y1(3) = y1(2)
            X1(4) = X1(3) : y1(4) = y1(3) + (H - B_Size)
            X1(5) = X1(2) : y1(5) = y1(4)
            X1(6) = X1(5) : y1(6) = y1(2) + H
            X1(7) = X1(6) : y1(7) = y1(6) + S
            X1(8) = X1(7) + w : y1(8) = y1(7)
            X1(9) = X1(8) : y1(9) = y1(8) - S
            X1(10) = X1(9) : y1(10) = y1(9) - B_Size
            X1(11) = X1(10) - t : y1(11) = y1(10)
            X1(12) = X1(11) : y1(12) = y1(2)
            X1(13) = X1(12) + t : y1(13) = y1(12)
            X1(14) = X1(13) : y1(14) = y1(1)
            ' Index 0 is never filled, so the run starts at point 1.
            Call LineGO1(X1, y1, 1, 14, 0)
        Else
            X1(1) = x : y1(1) = y
            X1(2) = X1(1) : y1(2) = y1(1) - H
            X1(3) = X1(2) + t : y1(3) = y1(2)
            X1(4) = X1(3) : y1(4) = y1(3) - (H - B_Size)
            X1(5) = X1(2) : y1(5) = y1(4)
            X1(6) = X1(5) : y1(6) = y1(2) - H
            X1(7) = X1(6) : y1(7) = y1(6) - S
            X1(8) = X1(7) + w : y1(8) = y1(7)
            X1(9) = X1(8) : y1(9) = y1(8) + S
            X1(10) = X1(9) : y1(10) = y1(9) + B_Size
            X1(11) = X1(10) - t : y1(11) = y1(10)
            X1(12) = X1(11) : y1(12) = y1(2)
            X1(13) = X1(12) + t : y1(13) = y1(12)
            X1(14) = X1(13) : y1(14) = y1(1)
            Call LineGO1(X1, y1, 1, 14, 0)
        End If
		
		' Kline slots 1–4 get the start, the end and the two inner notch corners (points 3 and 12)
		' at height y±H.
		Kline_X(1) = X1(1)
		Kline_Y(1) = y1(1)
		
		Kline_X(2) = X1(14)
		Kline_Y(2) = y1(14)
		
		Kline_X(3) = X1(3)
		Kline_Y(3) = y1(3)
		
		Kline_X(4) = X1(12)
		Kline_Y(4) = y1(12)
	End Sub
	
	'    X , Y    = 輸入畫線起點座標
	'    L        = 輸入邊長
	'    S        = 輸入間段距離
	'    PaperSize = 輸入趐碎長度
	'功能說明:畫邊框粗線中間打孔
	Public Sub MinFunction(ByVal x As Single, ByVal y As Single, ByVal L As Single, ByVal w As Single, ByVal r As Single, ByVal RL As Integer)
		Dim ss As Single
		Dim X1() As Single
		Dim y1() As Single
		Dim a() As Object
		Dim S1, S2, S3, S4, S5, S6 As Single
		
		ReDim a(20)
		
		ReDim X1(20)
		ReDim y1(20)
		
		S6 = w
		
		
		' ss is a fixed small sideways step at the outline's ends; the pieces are sized so each
		' outline still ends about w across from x.
		ss = 0.15
		' S3 is a third of w and S4 a quarter of S3, each rounded down to two decimals by Int.
		' Example: w=30 and r=2 give S3=10, S4=2.5, S5=18 and S2=7.5, and r+S5+S2+S4 adds back to
		' w.
		S3 = Int(w / 3 * 100) / 100
		S4 = Int(S3 / 4 * 100) / 100
		S5 = w - r - S3
		S2 = S3 - S4
		
		' S6 is the height of the short end tab. It is the full L when w+S5 fits under L-r,
		' otherwise L-S2. In the example, L=60 gives 48 <= 58, so S6=60.
		If w + S5 <= L - r Then
			S6 = L
		Else
			S6 = L - S2
		End If
		
		' The tab height is then capped at SH.
		If S6 > SH Then
			S6 = SH
		End If
		
		
		Select Case RL
			'粗虛線封面和封底一樣
			'封面
			'端點位置
			'無GUONG 藍色為機器自動計算
			Case 0
				' Y1 and y1 are the same array, since VB names are case-insensitive. Case 0 has a
				' rounded corner at the start side and the tab at the far side; the arc fills the
				' gap between points 2 and 3, which is why the drawing is split into three calls.
				X1(0) = x : Y1(0) = y - PaperSize
                X1(1) = x + ss : Y1(1) = Y1(0)
				X1(2) = X1(1) : Y1(2) = Y1(1) + (L - r)
				X1(3) = X1(2) + r : Y1(3) = Y1(2) + r
				X1(4) = X1(3) + S5 - ss : Y1(4) = Y1(2) + r
				X1(5) = X1(4) + S2 : Y1(5) = Y1(1) + S6
				X1(6) = X1(5) + S4 : Y1(6) = Y1(5)
				X1(7) = X1(6) : Y1(7) = Y1(1)
				Call LineGO1(X1, Y1, 0, 2, 0)
				Call LeftRadianaaa(X1(2), Y1(2), r, 0, 0, 0)
				Call LineGO1(X1, Y1, 3, 7, 0)
				Kline_X(1) = X1(1) : Kline_Y(1) = Y1(1)
				Kline_X(2) = X1(7) : Kline_Y(2) = Y1(7)
				'封底
			Case 1
				' Case 1 swaps the ends: the tab is at x and the rounded corner sits before the
				' final ss step.
				X1(0) = x : Y1(0) = y
				X1(1) = x : Y1(1) = y - PaperSize
				X1(2) = X1(1) : Y1(2) = Y1(1) + S6
				X1(3) = X1(1) + S4 : Y1(3) = Y1(2)
				X1(4) = X1(1) + S3 : Y1(4) = Y1(1) + L
                X1(5) = X1(4) + S5 - ss : Y1(5) = Y1(4)
				X1(6) = X1(5) + r : Y1(6) = Y1(1) + L - r
				X1(7) = X1(6) : Y1(7) = Y1(1)
				X1(8) = X1(7) + ss : Y1(8) = Y1(7)
				Call LineGO1(X1, Y1, 0, 5, 0)
				Call LeftRadianaaa(X1(5), Y1(5), r, 0, 1, 1)
				Call LineGO1(X1, Y1, 6, 8, 0)
				Kline_X(1) = X1(1) : Kline_Y(1) = Y1(1)
				Kline_X(2) = X1(7) : Kline_Y(2) = Y1(7)
			Case 2
				'封面
				X1(0) = x : Y1(0) = y
				' Case 2 is case 1 built downward. The arc call gets the point after the corner
				' (X1(5)+r, Y1(5)+r equals point 6), whereas the upward cases pass the point
				' before it.
				X1(1) = x : Y1(1) = y + PaperSize
                X1(2) = X1(1) : Y1(2) = Y1(1) - S6
				X1(3) = X1(2) + S4 : Y1(3) = Y1(2)
				X1(4) = X1(1) + S3 : Y1(4) = Y1(1) - L
                X1(5) = X1(1) + (w - r - ss) : Y1(5) = Y1(4)
				X1(6) = X1(5) + r : Y1(6) = Y1(1) - (L - r)
				X1(7) = X1(1) + (w - ss) : Y1(7) = Y1(1)
                X1(8) = X1(7) + ss : Y1(8) = Y1(1)
				Call LineGO1(X1, Y1, 0, 5, 0)
                Call LeftRadianaaa(X1(5) + r, Y1(5) + r, r, 0, 2, 0)
				Call LineGO1(X1, Y1, 6, 8, 0)
				Kline_X(1) = X1(1) : Kline_Y(1) = Y1(1)
				Kline_X(2) = X1(7) : Kline_Y(2) = Y1(7)
			Case 3
				' Case 3 is case 0 built downward. Its last step is PaperSizeA wide, taken out of
				' the S4 run, so the end point sits PaperSizeA short of the outline's far edge.
				X1(0) = x : y1(0) = y + PaperSize
				X1(1) = x + ss : y1(1) = y1(0)
				X1(2) = X1(1) : y1(2) = y1(1) - (L - r)
				Call LineGO1(X1, y1, 0, 2, 0)
				Call LeftRadianaaa(X1(2) + r, y1(2) - r, r, 0, 3, 0)
				X1(3) = X1(2) + r : y1(3) = y1(2) - r
				X1(4) = X1(3) + S5 - ss : y1(4) = y1(3)
				X1(5) = X1(4) + S2 : y1(5) = y1(0) - S6
				X1(6) = X1(5) + S4 - PaperSizeA : y1(6) = y1(5)
				X1(7) = X1(6) : X1(7) = X1(6) : y1(7) = y1(1)
				X1(8) = X1(7) + PaperSizeA : y1(8) = y1(7)
				Call LineGO1(X1, y1, 3, 8, 0)
				Kline_X(1) = X1(1) : Kline_Y(1) = y1(1)
				Kline_X(2) = X1(7) : Kline_Y(2) = y1(7)
		End Select
		
	End Sub
	
	'    X , Y    = 輸入畫線起點座標
	'    L        = 輸入邊長
	'    S        = 輸入間段距離
	'    PaperSize = 輸入趐碎長度
	'功能說明:畫邊框粗線中間打孔
	Public Sub MFunction(ByVal x As Single, ByVal y As Single, ByVal L As Single, ByVal w As Single, ByVal r As Single, ByVal L1 As Single, ByVal RL As Integer)
		' Draws an outline with both top corners rounded; the straight top is w-2r-ss, so the
		' corners and the ss step bring it back to w. L1 sets the length of a flat foot drawn
		' 3*PaperSize below y.
		Dim ss As Single
		Dim X1() As Single
		Dim y1() As Single
		Dim a() As Object
		
		Dim Y_下 As Single
		ReDim a(5)
		
		ReDim X1(20)
		ReDim y1(20)
		
		ss = 0.15
		
		Select Case RL
			Case 0
				'計算封底下面要退多少所以要扣除三個PaperSize
				Y_下 = y - PaperSize * 3
				' Example: x=0, y=10, L=40, w=30, r=2, L1=5 and PaperSize=0.5 give
				' (5,9),(5,8.5),(0,8.5),(0,10),(0,48),(2,50),(27.85,50),(29.85,48),(29.85,9),(30,9.5).
				X1(0) = x + L1 : y1(0) = Y_下 + PaperSize
				X1(1) = X1(0) : y1(1) = Y_下
				X1(2) = x : y1(2) = Y_下
				'封面
				X1(3) = x : y1(3) = y
				X1(4) = X1(3) : y1(4) = y1(3) + (L - r)
				X1(5) = X1(4) + r : y1(5) = y1(4) + r
                X1(6) = X1(5) + (w - r * 2 - ss) : y1(6) = y1(4) + r
				X1(7) = X1(6) + r : y1(7) = y1(6) - r
				X1(8) = X1(7) : y1(8) = y1(0)
				X1(9) = X1(8) + ss : y1(9) = y1(8) + PaperSize
				' The run from point 0 includes the foot and the climb from Y_下 up to y, so the
				' outline is continuous.
				Call LineGO1(X1, y1, 0, 4, 0)
				Call LeftRadianaaa(X1(4), y1(4), r, 0, 0, 0)
				Call LineGO1(X1, y1, 5, 6, 0)
				Call LeftRadianaaa(X1(6), y1(6), r, 0, 1, 0)
				Call LineGO1(X1, y1, 7, 9, 0)
				Kline_X(1) = X1(0) : Kline_Y(1) = y1(0)
				Kline_X(2) = X1(8) : Kline_Y(2) = y1(8)
				
			Case 1
				' Case 1 puts the foot at the right end and draws from point 1; X1(0) is left
				' unset, and Kline starts at point 2.
				X1(1) = x : y1(1) = y - PaperSize
				X1(2) = X1(1) + ss : y1(2) = y1(1) - PaperSize
				X1(3) = X1(2) : y1(3) = y1(2) + L - r
				X1(4) = X1(3) + r : y1(4) = y1(3) + r
                X1(5) = X1(4) + w - r * 2 - ss : y1(5) = y1(4)
				X1(6) = X1(5) + r : y1(6) = y1(3)
				X1(7) = X1(6) : y1(7) = y1(2) - PaperSize
				X1(8) = X1(7) - L1 : y1(8) = y1(7)
				X1(9) = X1(8) : y1(9) = y1(8) + PaperSize
				
				Call LineGO1(X1, y1, 1, 3, 0)
				Call LeftRadianaaa(X1(3), y1(3), r, 0, 0, 0)
				
				Call LineGO1(X1, y1, 4, 5, 0)
				Call LeftRadianaaa(X1(5), y1(5), r, 0, 1, 0)
				
				Call LineGO1(X1, y1, 6, 9, 0)
				
				Kline_X(1) = X1(2) : Kline_Y(1) = y1(2)
				Kline_X(2) = X1(9) : Kline_Y(2) = y1(9)
				
			Case 2
				' Case 2 is case 1 mirrored downward. Both arc calls get the point after each
				' corner.
				X1(1) = x : y1(1) = y + PaperSize
				X1(2) = X1(1) + ss : y1(2) = y1(1) + PaperSize
				X1(3) = X1(2) : y1(3) = y1(2) - (L - r)
				X1(4) = X1(3) + r : y1(4) = y1(3) - r
                X1(5) = X1(4) + (w - r * 2 - ss) : y1(5) = y1(4)
				
				X1(6) = X1(5) + r : y1(6) = y1(3)
				X1(7) = X1(6) : y1(7) = y1(1) + PaperSize * 2
				X1(8) = X1(7) - L1 : y1(8) = y1(7)
				X1(9) = X1(8) : y1(9) = y1(8) - PaperSize
				
				
				Call LineGO1(X1, y1, 1, 3, 0)
				Call LeftRadianaaa(X1(3) + r, y1(3) - r, r, 0, 3, 0)
				
				Call LineGO1(X1, y1, 4, 5, 0)
				Call LeftRadianaaa(X1(5) + r, y1(5) + r, r, 0, 2, 0)
				
				Call LineGO1(X1, y1, 6, 9, 0)
				
				Kline_X(1) = X1(2) : Kline_Y(1) = y1(2)
				Kline_X(2) = X1(9) : Kline_Y(2) = y1(9)
				
			Case 3
				'計算封底下面要退多少所以要加三個PaperSize
				Y_下 = y + PaperSize * 3
				' Case 3 is case 0 mirrored downward, with the foot 3*PaperSize above y.
				X1(0) = x + L1 : y1(0) = Y_下 - PaperSize
				X1(1) = X1(0) : y1(1) = Y_下
				X1(2) = x : y1(2) = Y_下
				'封面
				X1(3) = x : y1(3) = y
				X1(4) = X1(3) : y1(4) = y1(3) - (L - r)
				X1(5) = X1(4) + r : y1(5) = y1(4) - r
                X1(6) = X1(5) + (w - r * 2 - ss) : y1(6) = y1(4) - r
				X1(7) = X1(6) + r : y1(7) = y1(6) + r
				X1(8) = X1(7) : y1(8) = y1(0)
                X1(9) = X1(8) + ss : y1(9) = y1(0) - PaperSize
				
				Call LineGO1(X1, y1, 0, 4, 0)
				Call LeftRadianaaa(X1(4) + r, y1(4) - r, r, 0, 3, 0)
				
				Call LineGO1(X1, y1, 5, 6, 0)
				Call LeftRadianaaa(X1(6) + r, y1(6) + r, r, 0, 2, 0)
				
				Call LineGO1(X1, y1, 7, 9, 0)
				
				Kline_X(1) = X1(0) : Kline_Y(1) = y1(0)
				Kline_X(2) = X1(8) : Kline_Y(2) = y1(8)
				
		End Select
		
	End Sub
End Class
