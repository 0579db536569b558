Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Drawing.Text
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
''' <summary>
''' Fires and advances the bullet patterns for the second-stage background, once per call. Each
''' pattern follows the same order: its Set loops spawn bullets for enemies inside a screen band,
''' then its Move call steps every bullet of that pattern once. So a bullet spawned this call also
''' moves this call. A Set loop placed after its pattern's Move would leave new bullets unmoved
''' until the next call.
''' </summary>
Private Sub Put_Teki1_1_Tama_No2()
		
		'=­Ê_No2ÊßÊÞ°ÀÙË°Ê‹K¼Þ¬°69%
		'®°ÌŞѵþ°Ä
		'®þ°<T30_0_V02_296_306_C_LR_Val0_0_1m.vb><"D2S3_00"Œř> (90)
		
		'×¼Þª¯Ä«º®ÝĞÀÆ                   ##////////////######///////////-
		If m_Back_No = 2 Then
			'-------------------------------------
			'=69%
			'®°ÌŞѵþ°Ä
			'V_No(0)<36>
			'C
			'®þ°<C_V2_Val0_0_0()><D2S3_000b>(54)
			'®þ°<C_V2_Val0_1_0()><D2S3_000a>(18)
			'55,60,6c,76,7b,'--------,0e,13,22,27,2c,--------,37,3c
			For i As Integer = (37) To (40)
				' VB's And does not short-circuit, so ch_Teki1_1_Py(i) is read even when
				' m_GameTime is outside 500..5200. The position arrays must therefore cover every
				' index used below, up to 56, whether or not the time window is open. Both time
				' limits are inclusive. The vertical band runs from 100 to B720 - 100, a range
				' B720 - 200 units tall.
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_C_V1_Val0_0_0(i) '(ÉØ) "D2S3_000" ’e
				End If
			Next 'i
			' Move runs on every call while m_Back_No is 2, even outside the time window. Bullets
			' spawned before time 5200 keep travelling after firing stops.
			Call MoveTeki1_1_C_V1_Val0_0_0() '‰ˆVV[G(36 37p) "D    2S   3_00     0µ"
			'®þ°<V_V2_Val0_0_0()><D2S3_000c>(36)
			'®þ°<V_V2_Val1_0_0()><D2S3_000b>(54)
			'55,5a,6c,76,7b,//////////'0e'13/'22'27/2c//////////'37'3c
			For i As Integer = (15) To (15)
				' Enemy 15 and enemies 37-40 also appear in other groups. One enemy can spawn
				' several pattern types in the same call, one per group whose band it is inside.
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_C_V2_Val0_0_0(i) '(212) "D2S3_000" ’e
				End If
			Next 'i
			For i As Integer = (37) To (40)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_C_V2_Val0_0_0(i) '(‰¹S) "D2S3_000" ’e
				End If
			Next 'i
			For i As Integer = (56) To (56)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_C_V2_Val0_0_0(i) '(‰ˆ) "D2S3_000" ’e
				End If
			Next 'i
			' A single step for all bullets fed by the three Set loops above; the Set loop at 67
			' below feeds a different pattern.
			Call MoveTeki1_1_C_V2_Val0_0_0() '‰ˆSS[G(52 53p) "D    2S   3_00     1µ ðßÆØ°"
			'®þ°<C_V2_Val1_0_0()><D2S3_000d>(20)
			For i As Integer = (37) To (40)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_C_V2_Val1_0_0(i) '(‰ˆb) "D2S3_000" ’e
				End If
			Next 'i
			Call MoveTeki1_1_C_V2_Val1_0_0() '‰ˆSS[G(52 53p) "D    2S   3_00     1µ ðßÆØ°"
			'®þ°<V_V3_Val0_0_0()><D2S3_000b>(54)
			'55,5a,6c,76,7b,--------,0e,13,22,--------,2c,----,37,3c
			For i As Integer = (0) To (2)
				' The lower bound is -200, not 100. Enemies 0-2 can fire while still above the top
				' edge, with a negative Y.
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= -200 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_C_V3_Val0_0_0(i) 'iÊÞÆ°ÍÞ), V, U, 009B, 002B
				End If
			Next 'i
			For i As Integer = (3) To (7)
				' Enemies 3-7 only fire once Y reaches 200, later than enemies 8-15 in the loop
				' below.
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 200 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_C_V3_Val0_0_0(i) 'iÊÞÆ°ÍÞ), V, U, 009B, 002B
				End If
			Next 'i
			For i As Integer = (8) To (15)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_C_V3_Val0_0_0(i) 'iÊÞÆ°ÍÞ), V, U, 009B, 002B
				End If
			Next 'i
			For i As Integer = (16) To (27)
				' Enemies 16-27 use a 160 margin at both ends, a band B720 - 320 tall, narrower
				' than the 100-margin groups.
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 160 And ch_Teki1_1_Py(i) <= B720 - 160 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_C_V3_Val0_0_0(i) 'iÊÞÆ°ÍÞ), V, U, 009B, 002B
				End If
			Next 'i
			For i As Integer = (31) To (36)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 160 And ch_Teki1_1_Py(i) <= B720 - 160 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_C_V3_Val0_0_0(i) 'iÊÞÆ°ÍÞ), V, U, 009B, 002B
				End If
			Next 'i
			Call MoveTeki1_1_C_V3_Val0_0_0() '‰ˆSS[G(00 01p)
			'®þ°<V_L_V3_Val0_0_0()><D2S3_000b>(54)
			'®þ°<V_R_V3_Val0_0_0()><D2S3_000b>(54)
			'55,5a,6c,76,7b,'--------,0e,13,22,-------,2c,----,37,3c
			For i As Integer = (15) To (15)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_C_L_V3_Val0_0_0(i) '(483) "D2S3_000" ’e
					' Left is always spawned before right for the same enemy. The Move calls keep
					' the same L-then-R order.
					Call SetTeki1_1_C_R_V3_Val0_0_0(i) '(484) "D2S3_000" ’e
				End If
			Next 'i
			For i As Integer = (37) To (40)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_C_L_V3_Val0_0_0(i) '(485) "D2S3_000" ’e
					Call SetTeki1_1_C_R_V3_Val0_0_0(i) '(486) "D2S3_000" ’e
				End If
			Next 'i
			For i As Integer = (56) To (56)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_C_L_V3_Val0_0_0(i) '(503) "D2S3_000" ’e
					Call SetTeki1_1_C_R_V3_Val0_0_0(i) '(504) "D2S3_000" ’e
				End If
			Next 'i
			Call MoveTeki1_1_C_L_V3_Val0_0_0() '‰ˆS¶S[G(40 41p) "D    2S   3_003A"
			Call MoveTeki1_1_C_R_V3_Val0_0_0() '‰ˆSES[G(42 43p) "D    2S   3_003B øƒŠ"
			'®þ°<V_L_V3_Val1_0_0()><D2S3_000b>(54)
			'®þ°<V_R_V3_Val1_0_0()><D2S3_000b>(54)
			'55,5a,6c,76,7b,'--------,0e,13,22,-------,2c,----,37,3c
			For i As Integer = (56) To (56)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_C_L_V3_Val1_0_0(i) '(487) "D2S3_000" ’e
					Call SetTeki1_1_C_R_V3_Val1_0_0(i) '(488) "D2S3_000" ’e
				End If
			Next 'i
			Call MoveTeki1_1_C_L_V3_Val1_0_0() '‰ˆS¶S[G(40 41p) "D    2S   3_003A"
			Call MoveTeki1_1_C_R_V3_Val1_0_0() '‰ˆSES[G(42 43p) "D    2S   3_003B øƒŠ"
			'®þ°<V_L_V3_Val2_0_0()><D2S3_000b>(54)
			'®þ°<V_R_V3_Val2_0_0()><D2S3_000b>(54)
			'55,5a,6c,76,7b,'--------,0e,13,22,-------,2c,----,37,3c
			For i As Integer = (56) To (56)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_C_L_V3_Val2_0_0(i) '(544) "D2S3_000"
					Call SetTeki1_1_C_R_V3_Val2_0_0(i) '(545) "D2S3_000"
				End If
			Next 'i
			Call MoveTeki1_1_C_L_V3_Val2_0_0() '‰ˆS¶S[G(48 49p)
			Call MoveTeki1_1_C_R_V3_Val2_0_0() '‰ˆSES[G(52 53p)
			'®þ°<V_L_V4_Val0_0_0()><pD2S3_000b>(54)
			'®þ°<V_L_V4_Val1_0_0()><D2S3_000d>(20)
			'®þ°<V_R_V4_Val0_0_0()><D2S3_000b>(54)
			'®þ°<V_R_V4_Val1_0_0()><D2S3_000d>(20)
			'55,5a,6c,76,7b,'--------,0e,13,22,-------,2c,----,37,3c
			For i As Integer = (56) To (56)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_C_L_V4_Val0_0_0(i) '(505D)
					Call SetTeki1_1_C_L_V4_Val1_0_0(i) '(506D)
					Call SetTeki1_1_C_R_V4_Val0_0_0(i) '(507D)
					' Enemy 56 spawns four patterns at once here. All four Move calls below must
					' run, or some of its bullets would freeze.
					Call SetTeki1_1_C_R_V4_Val1_0_0(i) '(508D)
				End If
			Next 'i
			Call MoveTeki1_1_C_L_V4_Val0_0_0() '‰ˆS¶S[G(42 43p) +øƒŠ
			Call MoveTeki1_1_C_L_V4_Val1_0_0() '‰ˆS¶S[G(44 45p) 
			Call MoveTeki1_1_C_R_V4_Val0_0_0() '‰ˆSES[G(48 49p) +øƒŠ
			Call MoveTeki1_1_C_R_V4_Val1_0_0() '‰ˆSES[G(50 51p)
			'®þ°<V_V5_Val0_0_0()><D2S3_000b>(54)
			For i As Integer = (28) To (30)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_C_V5_Val0_0_0(i) 'iÊÞÆ°ÍÞ), Vv (601), U, 009B, 002B
				End If
			Next 'i
			Call MoveTeki1_1_C_V5_Val0_0_0() 'Vv ‰ˆÓSS[G(58 59p) "øƒŠ•t B8569"
			'®þ°<V_L_V5_Val0_0_0()><D2S3_0003>(684)
			'®þ°<V_R_V5_Val0_0_0()><D2S3_0003>(684)
			For i As Integer = (11) To (15)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_C_L_V5_Val0_0_0(i) '(714D) "D2S3_0003" ’e
					Call SetTeki1_1_C_R_V5_Val0_0_0(i) '(715D) "D2S3_0003" ’e
				End If
			Next 'i
			For i As Integer = (37) To (40)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_C_L_V5_Val0_0_0(i) '(714D) "D2S3_0003" ’e
					Call SetTeki1_1_C_R_V5_Val0_0_0(i) '(715D) "D2S3_0003" ’e
				End If
			Next 'i
			Call MoveTeki1_1_C_L_V5_Val0_0_0() '‰ˆS¶S[G(102 103p) "D    2S   3_0029"
			Call MoveTeki1_1_C_R_V5_Val0_0_0() '‰ˆSES[G(104 105p) "D    2S   3_0029 øƒŠ"
			'®þ°<V_L_V5_Val1_0_0()><D2S3_0003>(684)
			'®þ°<V_R_V5_Val1_0_0()><D2S3_0003>(684)
			For i As Integer = (41) To (48)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_Arm_L_V5_Val0_0_0(i) '(715D) "D2S3_0003" ïÓ
					Call SetTeki1_1_Arm_R_V5_Val0_0_0(i) '(714D) "D2S3_0003" ïÓ
				End If
			Next 'i
			For i As Integer = (56) To (56)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_Arm_L_V5_Val0_0_0(i) '(760D) "D2S3_0003" ïÓ
					Call SetTeki1_1_Arm_R_V5_Val0_0_0(i) '(759D) "D2S3_0003" ïÓ
				End If
			Next 'i
			Call MoveTeki1_1_Arm_L_V5_Val0_0_0() '‰ˆS¶S[G(122 123p) "D    2S   3_003A ïÓ"
			Call MoveTeki1_1_Arm_R_V5_Val0_0_0() '‰ˆSES[G(120 121p) "D    2S   3_0029 ïÓ"
			'®þ°<V_L_V5_Val1_0_0()><D2S3_0003>(684)
			'®þ°<V_R_V5_Val1_0_0()><D2S3_0003>(684)
			For i As Integer = (56) To (56)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_Arm_L_V5_Val1_0_0(i) '(761D) "D2S3_003b" ïÓ
					Call SetTeki1_1_Arm_R_V5_Val1_0_0(i) '(762D) "D2S3_003b" ïÓ
				End If
			Next 'i
			Call MoveTeki1_1_Arm_L_V5_Val1_0_0() '‰ˆS¶S[G(68 69p)[+‰Ê(772D) B8463
			Call MoveTeki1_1_Arm_R_V5_Val1_0_0() '‰ˆSES[G(70 71p)[+‰Ê(775D) B8460
			'®þ°<YW_V2_Val0_0_0()><D2S3_000c>(36)
			'®þ°<YW_V2_Val0_1_0()><D2S3_0035>(60)
			For i As Integer = (15) To (15)
				' This group also checks X. The upper Y bound is B720 + 100, so enemies up to 100
				' units past the bottom edge still fire, unlike the B720 - 100 bounds used
				' elsewhere.
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B640 - 10 + WG And ch_Teki1_1_Py(i) >= 150 And ch_Teki1_1_Py(i) <= B720 + 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_YW_V2_Val0_0_0(i) '(496YW) "YW_D2S3_000c" ’e
				End If
			Next 'i
			For i As Integer = (41) To (48)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B640 - 10 + WG And ch_Teki1_1_Py(i) >= 150 And ch_Teki1_1_Py(i) <= B720 + 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_YW_V2_Val0_0_0(i) '(496YW) "YW_D2S3_000c" ’e
				End If
			Next 'i
			Call MoveTeki1_1_YW_V2_Val0_0_0() '‰ˆSYW(78 79p)'(528YW) "YW_D2S3_0066" ›RŽC
			'®þ°<V_V5_Val0_0_0()><D2S3_000f>(48)
			'®þ°<V_V5_Val1_0_0()><D2S3_000f>(48)
			'®þ°<V_V5_Val2_0_0()><D2S3_000f>(48)
			'0e,13,22,\\\\\\\\,2c,--------,37,3c
			For i As Integer = (8) To (10)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					'#####Ð´þ°»¹ÂÆ####
					Call SetTeki1_1_V36_Val0_0_0(i) 'iÊÞÆ°ÍÞ), Cv
				End If
			Next 'i
			For i As Integer = (15) To (15)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_V36_Val0_0_0(i) 'iÊÞÆ°ÍÞ), Cv
				End If
			Next 'i
			For i As Integer = (16) To (27)
				' 180 margins at both ends give a band B720 - 360 tall for enemies 16-27.
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= B720 - 180 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_V36_Val0_0_0(i) 'iÊÞÆ°ÍÞ), Cv
				End If
			Next 'i
			For i As Integer = (28) To (30)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_V36_Val0_0_0(i) 'iÊÞÆ°ÍÞ), Cv
				End If
			Next 'i
			For i As Integer = (37) To (40)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_V36_Val0_0_0(i) 'iÊÞÆ°ÍÞ), Cv
				End If
			Next 'i
			For i As Integer = (56) To (56)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					'#####Ð´þ°»¹ÂÆ####
					Call SetTeki1_1_V36_Val0_0_0(i) 'iÊÞÆ°ÍÞ), Cv
				End If
			Next 'i
			Call MoveTeki1_1_V36_Val0_0_0() 'ÊÞÆ°ÍÞ) Cv 108(111p)'‰ˆS¶S[G
			' A second V36 pattern is stepped here. No Set call in Put_Teki1_1_Tama_No2 feeds it.
			Call MoveTeki1_1_V36_Val0_0_1() 'ÊÞÆ°ÍÞ)"D    2S   3_0003 ¶" Cv 772D 684p)'‰ˆS¶S[G
			'®þ°<Hou_L_V3_Val0_0_0()><D2S3_000b>(54)
			'®þ°<Hou_R_V3_Val0_0_0()><D2S3_000b>(54)
			For i As Integer = (56) To (56)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_Hou_L_V3_Val0_0_0(i) '(773D) "D2S3_000" ’e
					Call SetTeki1_1_Hou_R_V3_Val0_0_0(i) '(774D) "D2S3_000" ’e
				End If
			Next 'i
			Call MoveTeki1_1_Hou_L_V3_Val0_0_0() '‰ˆS¶S[G(76 77p)
			Call MoveTeki1_1_Hou_R_V3_Val0_0_0() '‰ˆSES[G(78 79p)
			'®þ°<V18_108_En_C_Val0_0_0()><D2S3_00cbII>(660)
			For i As Integer = (0) To (14)
				' The lower Y bound is 80, the lowest of the positive bounds in this routine.
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B640 - 10 + WG And ch_Teki1_1_Py(i) >= 80 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_V18_108_En_C_Val0_0_0(i) 'iÊÞÆ°ÍÞ), Cv, U, Ñ°¸ÄÝ¼Ž Ž¯ÀÞ²¸ÞÒ 
				End If
			Next 'i
			For i As Integer = (16) To (27)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B640 - 10 + WG And ch_Teki1_1_Py(i) >= 160 And ch_Teki1_1_Py(i) <= B720 - 160 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_V18_108_En_C_Val0_0_0(i) 'iÊÞÆ°ÍÞ), Cv, U, Ñ°¸ÄÝ¼Ž Ž¯ÀÞ²¸ÞÒ 
				End If
			Next 'i
			' Enemy 15 is absent from all three V18 centre loops; 0-14, 16-27 and 28-40 skip it.
			For i As Integer = (28) To (40)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B640 - 10 + WG And ch_Teki1_1_Py(i) >= 160 And ch_Teki1_1_Py(i) <= B720 - 160 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_V18_108_En_C_Val0_0_0(i) 'iÊÞÆ°ÍÞ), Cv, U, Ñ°¸ÄÝ¼Ž Ž¯ÀÞ²¸ÞÒ 
				End If
			Next 'i
			Call MoveTeki1_1_V18_108_En_C_Val0_0_0() '‰ˆVV[G(00 01p)øƒŠ 776D 
			'®þ°<V18_108_En_L_Val0_0_0()><D2S3_00cd>(684)
			'®þ°<V18_108_En_R_Val0_0_0()><D2S3_00cd>(684)
			For i As Integer = (15) To (15)
				' Y must be at least 120 here, stricter than 100 but looser than the 160 used for
				' the centre pattern.
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B640 - 10 + WG And ch_Teki1_1_Py(i) >= 120 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_V18_108_En_L_Val0_0_0(i) '(778D) "D2S3_00cd" ’e
					Call SetTeki1_1_V18_108_En_R_Val0_0_0(i) '(779D) "D2S3_00cd" ’e
				End If
			Next 'i
			' This range 37-48 overlaps neither the loop for 15 nor the loop for 56. Each enemy
			' spawns at most one L/R pair per call in this group.
			For i As Integer = (37) To (48)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B640 - 10 + WG And ch_Teki1_1_Py(i) >= 120 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_V18_108_En_L_Val0_0_0(i) '(778D) "D2S3_00cd" ’e
					Call SetTeki1_1_V18_108_En_R_Val0_0_0(i) '(779D) "D2S3_00cd" ’e
				End If
			Next 'i
			For i As Integer = (56) To (56)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B640 - 10 + WG And ch_Teki1_1_Py(i) >= 120 And ch_Teki1_1_Py(i) <= B720 - 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_V18_108_En_L_Val0_0_0(i) '(780D) "D2S3_003f" ’e
					Call SetTeki1_1_V18_108_En_R_Val0_0_0(i) '(781D) "D2S3_003f" ’e
				End If
			Next 'i
			Call MoveTeki1_1_V18_108_En_L_Val0_0_0() '‰ˆS¶S[G(106 107p) "D    2S   3_00CD B8217"
			Call MoveTeki1_1_V18_108_En_R_Val0_0_0() '‰ˆSES[G(108 109p) "D    2S   3_00CD B8218"
			'®þ°<YW_BW_V2_Val0_0_0()><D2S3_0067>(56)
			For i As Integer = (41) To (48)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B640 - 10 + WG And ch_Teki1_1_Py(i) >= 150 And ch_Teki1_1_Py(i) <= B720 + 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_YW_BW_V2_Val0_0_0(i) '(818BW) "YW_D2S3_0067" ’e
				End If
			Next 'i
			Call MoveTeki1_1_YW_BW_V2_Val0_0_0() '‰ˆSêSYW(86 87p)"YW_D2S3_0067 B8257"
			'®þ°<L_V3_Val0_0_0()><D2S3_000b>(54)
			'®þ°<R_V3_Val0_0_0()><D2S3_000b>(54)
			For i As Integer = (41) To (48)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B640 - 10 + WG And ch_Teki1_1_Py(i) >= 150 And ch_Teki1_1_Py(i) <= B720 + 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_Setuno_L_V3_Val0_0_0(i) '(816) "D2S3_000" ’e 854D
					Call SetTeki1_1_Setuno_R_V3_Val0_0_0(i) '(817) "D2S3_000" ’e 855D
				End If
			Next 'i
			Call MoveTeki1_1_Setuno_L_V3_Val0_0_0() '‰ˆSêS¶S[G(90 91p) ŠÔÂ°¹°Þİ °²Ý¼ŠÔ#·°ØÀÞÛ¸ÊÞ³ÖÆ
			Call MoveTeki1_1_Setuno_R_V3_Val0_0_0() '‰ˆSêSES[G(92 93p) ŠÔÂ°¹°Þİ °²Ý¼ŠÔ#·°ØÀÞÛ¸ÊÞ³ÖÆ
			'®þ°<Hou_L_V3_Val0_0_0()><D2S3_000b>(54)
			'®þ°<Hou_R_V3_Val0_0_0()><D2S3_000b>(54)
			For i As Integer = (41) To (48)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B640 - 10 + WG And ch_Teki1_1_Py(i) >= 150 And ch_Teki1_1_Py(i) <= B720 + 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_Setuno_Hou_L_V3_Val0_0_0(i) '(820) "D2S3_000" ’e 856D
					Call SetTeki1_1_Setuno_Hou_R_V3_Val0_0_0(i) '(821) "D2S3_000" ’e 857D
				End If
			Next 'i
			Call MoveTeki1_1_Setuno_Hou_L_V3_Val0_0_0() '‰ˆSêS¶S[G(94 95p) ŠÔÂ°¹°Þİ°øƒŠ#·°ØÀÞÛ¸ÊÞ³ÖÆ 9999D B8287 B8288
			Call MoveTeki1_1_Setuno_Hou_R_V3_Val0_0_0() '‰ˆSêSES[G(96 97p) ŠÔÂ°¹°Þİ°øƒŠ#·°ØÀÞÛ¸ÊÞ³ÖÆ 9999D B8283 B8284
			For i As Integer = (41) To (48)
				' Enemies 41-48 spawn three BW_Setuno patterns. Enemy 56, below, spawns a fourth
				' (Val3).
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B640 - 10 + WG And ch_Teki1_1_Py(i) >= 150 And ch_Teki1_1_Py(i) <= B720 + 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_BW_Setuno_V2_Val0_0_0(i) 'iÊÞÆ°ÍÞ), BW_V2, U,9089D) "D2S3_0067" 879D
					Call SetTeki1_1_BW_Setuno_V2_Val1_0_0(i) 'iÊÞÆ°ÍÞ), BW_V2, U,878D) "D2S3_0068" 878D
					Call SetTeki1_1_BW_Setuno_V2_Val2_0_0(i) 'iÊÞÆ°ÍÞ), BW_V2, U,878D) "D2S3_0069" 882D
				End If
			Next 'i
			For i As Integer = (56) To (56)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B640 - 10 + WG And ch_Teki1_1_Py(i) >= 150 And ch_Teki1_1_Py(i) <= B720 + 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_BW_Setuno_V2_Val0_0_0(i) 'iÊÞÆ°ÍÞ), BW_V2, U,9089D) "D2S3_0067" 879D
					Call SetTeki1_1_BW_Setuno_V2_Val1_0_0(i) 'iÊÞÆ°ÍÞ), BW_V2, U,878D) "D2S3_0068" 878D
					Call SetTeki1_1_BW_Setuno_V2_Val2_0_0(i) 'iÊÞÆ°ÍÞ), BW_V2, U,878D) "D2S3_0069" 882D
					Call SetTeki1_1_BW_Setuno_V2_Val3_0_0(i) 'iÊÞÆ°ÍÞ), BW_V2, U,881D) "D2S3_006a" 881D
				End If
			Next 'i
			' All four BW_Setuno Move calls run even when only enemy 56 can feed Val3.
			Call MoveTeki1_1_BW_Setuno_V2_Val0_0_0() 'ŠÔSBW_V2 92(95p"@FF \\@"C"@' )‰ˆS¶S[G,879D,B8285,B8286,879D, # B8285,B8286,879D B8285,B8286,879D
			Call MoveTeki1_1_BW_Setuno_V2_Val1_0_0() 'ŠÔSBW_V2 94(97p"@&&"C"@? )‰ˆSES[G,878D,B8281,B8282,878D, #878D B8281,B8282,878D B8281,B8282,878D
			Call MoveTeki1_1_BW_Setuno_V2_Val2_0_0() 'ŠÔSBW_V2 94(97p"@&&"C"@? )‰ˆS¶S[G,878D,B8281,B8282,878D, #878D B8281,B8282,878D B8281,B8282,878D
			Call MoveTeki1_1_BW_Setuno_V2_Val3_0_0() 'ŠÔSBW_V2 94(97p"@FF\\@"C"@@@")‰ˆSES[G,881D,B8259,B8260,881D, #881D B8259,B8260,881D B8259,B8260,881D
			'®þ°<BW_V2_Val0_0_0()><D2S3_0067>(56)
			'®þ°<BW_V2_Val1_0_0()><D2S3_0067>(56)
			'®þ°<BW_V2_Val2_0_0()><D2S3_0067>(56)
			'0e,13,22,--------,2c,--------,37,3c,
			For i As Integer = (3) To (10)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B640 - 10 + WG And ch_Teki1_1_Py(i) >= 150 And ch_Teki1_1_Py(i) <= B720 + 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_BW_V2_Val0_0_0(i) 'iÊÞÆ°ÍÞ), BW_V2, U, "D2S3_0067" ’e
				End If
			Next 'i
			For i As Integer = (15) To (15)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B640 - 10 + WG And ch_Teki1_1_Py(i) >= 150 And ch_Teki1_1_Py(i) <= B720 + 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_BW_V2_Val0_0_0(i) 'iÊÞÆ°ÍÞ), BW_V2, U, "D2S3_0067" ’e
				End If
			Next 'i
			For i As Integer = (16) To (27)
				' This band is asymmetric: 180 from the top and 220 from B720, so its height is
				' B720 - 400.
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B640 - 10 + WG And ch_Teki1_1_Py(i) >= 180 And ch_Teki1_1_Py(i) <= B720 - 220 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_BW_V2_Val0_0_0(i) 'iÊÞÆ°ÍÞ), BW_V2, U, "D2S3_0067" ’e
				End If
			Next 'i
			For i As Integer = (28) To (30)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B640 - 10 + WG And ch_Teki1_1_Py(i) >= 150 And ch_Teki1_1_Py(i) <= B720 + 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_BW_V2_Val0_0_0(i) 'iÊÞÆ°ÍÞ), BW_V2, U, "D2S3_0067" ’e
				End If
			Next 'i
			For i As Integer = (37) To (40)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B640 - 10 + WG And ch_Teki1_1_Py(i) >= 150 And ch_Teki1_1_Py(i) <= B720 + 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_BW_V2_Val0_0_0(i) 'iÊÞÆ°ÍÞ), BW_V2, U, "D2S3_0067" ’e
				End If
			Next 'i
			Call MoveTeki1_1_BW_V2_Val0_0_0() 'ŠÔSBW_V2 108(111p)#"@FF\@"C"@ FF\\@ FF\\" © ‰ˆS¶S[G(879D)-(B8306)
			'®þ°<BW_V2_Val1_0_0()><D2S3_006c>(36)
			For i As Integer = (15) To (15)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B640 - 10 + WG And ch_Teki1_1_Py(i) >= 150 And ch_Teki1_1_Py(i) <= B720 + 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_BW_V2_Val1_0_0(i) 'iÊÞÆ°ÍÞ), BW_V2, U, "D2S3_006c" ’e
				End If
			Next 'i
			For i As Integer = (28) To (30)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B640 - 10 + WG And ch_Teki1_1_Py(i) >= 150 And ch_Teki1_1_Py(i) <= B720 + 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_BW_V2_Val1_0_0(i) 'iÊÞÆ°ÍÞ), BW_V2, U, "D2S3_006c" ’e
				End If
			Next 'i
			For i As Integer = (37) To (40)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B640 - 10 + WG And ch_Teki1_1_Py(i) >= 150 And ch_Teki1_1_Py(i) <= B720 + 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_BW_V2_Val1_0_0(i) 'iÊÞÆ°ÍÞ), BW_V2, U, "D2S3_006c" ’e
				End If
			Next 'i
			' Steps only the Val1 bullets spawned by enemies 15, 28-30 and 37-40 in the loops
			' above.
			Call MoveTeki1_1_BW_V2_Val1_0_0() 'ŠÔSBW_V2 72(75p)
			'®þ°<BW_V2_Val2_0_0()><D2S3_006d>(36)
			For i As Integer = (15) To (15)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B640 - 10 + WG And ch_Teki1_1_Py(i) >= 150 And ch_Teki1_1_Py(i) <= B720 + 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_BW_V2_Val2_0_0(i) 'iÊÞÆ°ÍÞ), BW_V2, U, "D2S3_006d" ’e
				End If
			Next 'i
			For i As Integer = (37) To (40)
				If m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 10 + WG And ch_Teki1_1_Px(i) <= B640 - 10 + WG And ch_Teki1_1_Py(i) >= 150 And ch_Teki1_1_Py(i) <= B720 + 100 Then
					'###Æ²°½ÃªÆ####
					Call SetTeki1_1_BW_V2_Val2_0_0(i) 'iÊÞÆ°ÍÞ), BW_V2, U, "D2S3_006d" ’e
				End If
			Next 'i
			Call MoveTeki1_1_BW_V2_Val2_0_0() 'ŠÔSBW_V2 72(75p)
		End If
	End Sub
End Class
