' Emits, moves, hit-tests and draws fans of enemy shots for the current background stage. All shot
' state lives in parallel arrays indexed by emitter (0 to 64) and shot slot (0 to 99). SetTeki is
' called per emitter and advances that emitter's counter; on matching ticks it asks PutTeki to
' launch one shot into each of five 20-slot groups whose headings are 8 degrees apart. MoveTeki
' steps every active shot along its heading, retires shots that leave the play area, and flags a
' player hit. DrawTeki renders active shots rotated to their heading. The shared active flag
' decides which slots PutTeki may refill.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	
	
	
	'C_L_V5_Val0_0_0


	'PutTeki1_1_C_L_V5_Val0_0_0
	Private Sub PutTeki1_1_C_L_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		' Only an idle slot is launched; a shot still in flight keeps its state, so repeated calls
		' for the same slot do nothing until MoveTeki deactivates it.
		If ch_Teki1_1_C_L_V5_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
			If m_Back_No = 1 Then
				If Kazu0 = 15 Then
					If Kazu1 >= 0 And Kazu1 <= 99 Then
						' The spawn point sits 92 px out from (Px+15, Py+15) at 180 degrees plus
						' 1.5 degrees per unit of Rt1_10, so it swings with that value. For
						' example, Rt1_10 = 0 gives x = Px-77 and y = Py+15.
						ch_Teki1_1_C_L_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 92 * Math.Cos((180 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180)
						ch_Teki1_1_C_L_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 92 * Math.Sin((180 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180)
					End If
					' Each 20-slot group gets its own base heading, 8 degrees apart (135, 143,
					' 151, 159, 167, plus the same 1.5*Rt1_10 turn), forming a five-way fan. Slot
					' 25 with Rt1_10 = 0 heads at 143 degrees. Radians are stored because MoveTeki
					' feeds dr straight to Cos and Sin.
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (135 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
					If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (143 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
					If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_C_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (151 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
					If Kazu1 >= 60 And Kazu1 <= 79 Then ch_Teki1_1_C_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (159 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
					If Kazu1 >= 80 And Kazu1 <= 99 Then ch_Teki1_1_C_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (167 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
				End If
			End If
			If m_Back_No = 2 Then
				If Kazu0 >= 11 And Kazu0 <= 14 Then
					If Kazu1 >= 0 And Kazu1 <= 99 Then
						' Stage 2 emitters 11 to 14 use a 72 px arm at 135 degrees, and their fan
						' starts at 115 degrees.
						ch_Teki1_1_C_L_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 72 * Math.Cos((135 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180)
						ch_Teki1_1_C_L_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 72 * Math.Sin((135 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180)
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (115 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
					If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (123 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
					If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_C_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (131 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
					If Kazu1 >= 60 And Kazu1 <= 79 Then ch_Teki1_1_C_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (139 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
					If Kazu1 >= 80 And Kazu1 <= 99 Then ch_Teki1_1_C_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (147 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
				End If
				If Kazu0 = 15 Then
					If Kazu1 >= 0 And Kazu1 <= 99 Then
						' This origin also shifts with Rt1_2, Rt1_3 and Rt1_4 before the 80 px arm
						' at 90+1.5*Rt1_10 is added. The constant terms sum to -103 in x and +37
						' in y.
						ch_Teki1_1_C_L_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 - 80 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) - 3.3 * ch_Teki1_1_Rt1_3(Kazu0) - 4.6 * ch_Teki1_1_Rt1_4(Kazu0) - 38 + 40 + 40 + 80 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180)
						ch_Teki1_1_C_L_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 47 + 29 + 39 + 32 + 30 + 80 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180)
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
					If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (98 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
					If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_C_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (106 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
					If Kazu1 >= 60 And Kazu1 <= 79 Then ch_Teki1_1_C_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (114 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
					If Kazu1 >= 80 And Kazu1 <= 99 Then ch_Teki1_1_C_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (122 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
				End If
				If Kazu0 >= 37 And Kazu0 <= 40 Then
					If Kazu1 >= 0 And Kazu1 <= 99 Then
						' Emitters 37 to 40 use a fixed offset with no rotating arm; the constants
						' sum to -25 in x and +210 in y. Their fan runs from 90 to 122 degrees.
						ch_Teki1_1_C_L_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 1.5 * ch_Teki1_1_Rt1_2(Kazu0) - 5.7 * ch_Teki1_1_Rt1_3(Kazu0) + 40
						ch_Teki1_1_C_L_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 55 - 83 + 63 + 300
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
					If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (98 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
					If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_C_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (106 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
					If Kazu1 >= 60 And Kazu1 <= 79 Then ch_Teki1_1_C_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (114 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
					If Kazu1 >= 80 And Kazu1 <= 99 Then ch_Teki1_1_C_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (122 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
				End If
			End If
			If Kazu1 >= 0 And Kazu1 <= 99 Then
				' Equal dx and dy of 13 make the shot travel 13 px per tick along dr.
				ch_Teki1_1_C_L_V5_Val0_0_0_dx(Kazu0, Kazu1) = 13
				ch_Teki1_1_C_L_V5_Val0_0_0_dy(Kazu0, Kazu1) = 13
			End If
			' Timers and flags are cleared so a reused slot starts fresh; active = 1 hands the
			' slot to MoveTeki and DrawTeki.
			ch_Teki1_1_C_L_V5_Val0_0_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_C_L_V5_Val0_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_C_L_V5_Val0_0_0_stf(Kazu0, Kazu1) = 1
			ch_Teki1_1_C_L_V5_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_C_L_V5_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_C_L_V5_Val0_0_0_active(Kazu0, Kazu1) = 1
		End If
	End Sub
	
	'SetPtn5Teki1_1_C_L_V5_Val0_0_0
	Private Sub SetPtn5Teki1_1_C_L_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		
		' Fires when the emitter counter equals 5*i, launching slot i of all five groups together.
		' Counter 10 launches slots 2, 22, 42, 62 and 82.
		If ch_Teki1_1_C_L_V5_Val0_0_0_cnt(Kazu0) = 5 * i Then
			PutTeki1_1_C_L_V5_Val0_0_0(Kazu0, i)
			PutTeki1_1_C_L_V5_Val0_0_0(Kazu0, 20 + i)
			PutTeki1_1_C_L_V5_Val0_0_0(Kazu0, 40 + i)
			PutTeki1_1_C_L_V5_Val0_0_0(Kazu0, 60 + i)
			PutTeki1_1_C_L_V5_Val0_0_0(Kazu0, 80 + i)
		End If
	End Sub
	
	'SetPtn3Teki1_1_C_L_V5_Val0_0_0
	Private Sub SetPtn3Teki1_1_C_L_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		
		' Same launch as the five-tick pattern but on a three-tick spacing: counter 9 launches
		' slots 3, 23, 43, 63 and 83.
		If ch_Teki1_1_C_L_V5_Val0_0_0_cnt(Kazu0) = 3 * i Then
			PutTeki1_1_C_L_V5_Val0_0_0(Kazu0, i)
			PutTeki1_1_C_L_V5_Val0_0_0(Kazu0, 20 + i)
			PutTeki1_1_C_L_V5_Val0_0_0(Kazu0, 40 + i)
			PutTeki1_1_C_L_V5_Val0_0_0(Kazu0, 60 + i)
			PutTeki1_1_C_L_V5_Val0_0_0(Kazu0, 80 + i)
		End If
	End Sub
	
	'SetTeki1_1_C_L_V5_Val0_0_0
	Private Sub SetTeki1_1_C_L_V5_Val0_0_0(ByVal Kazu0 As Integer)
		Dim i As Integer
		
		' The counter is advanced before the pattern check, so the first call after a reset tests
		' the value 1.
		ch_Teki1_1_C_L_V5_Val0_0_0_cnt(Kazu0) = ch_Teki1_1_C_L_V5_Val0_0_0_cnt(Kazu0) + 1
		
		If m_Back_No = 1 Then
			If Kazu0 = 15 Then
				For i = 0 To 19
					SetPtn5Teki1_1_C_L_V5_Val0_0_0(Kazu0, i)
				Next 
				' At 95 the tick launches index 19, and the next call restarts counting at 1, so
				' the stream repeats every 95 calls.
				If ch_Teki1_1_C_L_V5_Val0_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_C_L_V5_Val0_0_0_cnt(Kazu0) = 0
			End If
		End If
		If m_Back_No = 2 Then
			' Stage 2 drives emitters 11 to 15 and 37 to 40, the same set that PutTeki positions
			' and DrawTeki renders for that stage.
			If (Kazu0 >= 11 And Kazu0 <= 15) Or (Kazu0 >= 37 And Kazu0 <= 40) Then
				For i = 0 To 19
					SetPtn5Teki1_1_C_L_V5_Val0_0_0(Kazu0, i)
				Next 
				If ch_Teki1_1_C_L_V5_Val0_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_C_L_V5_Val0_0_0_cnt(Kazu0) = 0
			End If
		End If
	End Sub
	
	'Move_Ptn_No1_Teki1_1_C_L_V5_1_Val0_0_0
	Private Sub Move_Ptn_No1_Teki1_1_C_L_V5_1_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer)
		' Overwrites the heading with a fixed angle given in degrees, replacing the one PutTeki
		' chose.
		ch_Teki1_1_C_L_V5_Val0_0_0_dr(ie0, ie1) = KakuDo0 * System.Math.PI / 180
	End Sub
	
	'Move_Ptn_No1_Teki1_1_C_L_V5_Val0_0_0
	Private Sub Move_Ptn_No1_Teki1_1_C_L_V5_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)
		' drt is a per-shot tick count zeroed by PutTeki. Ticks 1 to 11 hold heading KakuDo0,
		' ticks 12 to 74 turn by KakuDo1 degrees each, ticks 75 to 400 turn by KakuDo2, and at 401
		' the count resets so the next call restarts phase one. With KakuDo0 = 90 and KakuDo1 = 2,
		' the heading after tick 74 is 90 + 63*2 = 216 degrees.
		ch_Teki1_1_C_L_V5_Val0_0_0_drt(ie0, ie1) = ch_Teki1_1_C_L_V5_Val0_0_0_drt(ie0, ie1) + 1
		If ch_Teki1_1_C_L_V5_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_C_L_V5_Val0_0_0_drt(ie0, ie1) <= 11 Then ch_Teki1_1_C_L_V5_Val0_0_0_dr(ie0, ie1) = KakuDo0 * System.Math.PI / 180
		If ch_Teki1_1_C_L_V5_Val0_0_0_drt(ie0, ie1) >= 12 And ch_Teki1_1_C_L_V5_Val0_0_0_drt(ie0, ie1) <= 74 Then ch_Teki1_1_C_L_V5_Val0_0_0_dr(ie0, ie1) = ch_Teki1_1_C_L_V5_Val0_0_0_dr(ie0, ie1) + KakuDo1 * System.Math.PI / 180
		If ch_Teki1_1_C_L_V5_Val0_0_0_drt(ie0, ie1) >= 75 And ch_Teki1_1_C_L_V5_Val0_0_0_drt(ie0, ie1) <= 400 Then ch_Teki1_1_C_L_V5_Val0_0_0_dr(ie0, ie1) = ch_Teki1_1_C_L_V5_Val0_0_0_dr(ie0, ie1) + KakuDo2 * System.Math.PI / 180
		If ch_Teki1_1_C_L_V5_Val0_0_0_drt(ie0, ie1) >= 401 Then ch_Teki1_1_C_L_V5_Val0_0_0_drt(ie0, ie1) = 0
	End Sub
	
	'MoveTeki1_1_C_L_V5_Val0_0_0
	Private Sub MoveTeki1_1_C_L_V5_Val0_0_0()
		Dim i As Integer
		Dim j As Integer
		
		' Scans every emitter and slot, the same 65 by 100 bounds the Init routine clears.
		For i = 0 To 64
			For j = 0 To 99
				If ch_Teki1_1_C_L_V5_Val0_0_0_active(i, j) = 1 Then
					ch_Teki1_1_C_L_V5_Val0_0_0_x(i, j) = ch_Teki1_1_C_L_V5_Val0_0_0_x(i, j) + ch_Teki1_1_C_L_V5_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_C_L_V5_Val0_0_0_dr(i, j))
					ch_Teki1_1_C_L_V5_Val0_0_0_y(i, j) = ch_Teki1_1_C_L_V5_Val0_0_0_y(i, j) + ch_Teki1_1_C_L_V5_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_C_L_V5_Val0_0_0_dr(i, j))
					' The play area has a 130 px horizontal margin beyond B640+WG*2 and a 60 px
					' vertical margin. A shot leaving it is parked at the off-screen spot and zero
					' speed used by the Init routine and marked inactive, freeing the slot for
					' PutTeki.
					If ch_Teki1_1_C_L_V5_Val0_0_0_x(i, j) <= -130 Or ch_Teki1_1_C_L_V5_Val0_0_0_x(i, j) >= B640 + WG * 2 + 130 Or ch_Teki1_1_C_L_V5_Val0_0_0_y(i, j) <= -60 Or ch_Teki1_1_C_L_V5_Val0_0_0_y(i, j) >= B720 + 60 Then
						ch_Teki1_1_C_L_V5_Val0_0_0_x(i, j) = B640 + 2550
						ch_Teki1_1_C_L_V5_Val0_0_0_y(i, j) = (B720 - 10) / 2
						ch_Teki1_1_C_L_V5_Val0_0_0_dx(i, j) = 0
						ch_Teki1_1_C_L_V5_Val0_0_0_dy(i, j) = 0
						ch_Teki1_1_C_L_V5_Val0_0_0_active(i, j) = 0
					End If
					' The player box spans Px+20 to Px+50 and Py+30 to Py+70, and is tested only
					' while the player is active and not already flagged. A hit only sets the
					' player flag; the shot stays active and keeps moving.
					If ch_Teki1_1_C_L_V5_Val0_0_0_x(i, j) > 0 Then
						If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
							If ch_Teki1_1_C_L_V5_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_L_V5_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
								If ch_Teki1_1_C_L_V5_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_L_V5_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
									ch_Jiki1_1_BonBon = 1
								End If
							End If
						End If
					End If
				End If
			Next 
		Next 
	End Sub
	
	'DrawTeki1_1_C_L_V5_Val0_0_0
	Private Sub DrawTeki1_1_C_L_V5_Val0_0_0(ByVal CanvasWork As Bitmap)
		Dim g As Graphics
		Dim m As Drawing2D.Matrix
		
		Dim i As Integer
		Dim j As Integer
		
		
		If m_Back_No = 1 Then
			For i = 15 To 15
				For j = 0 To 99
					If ch_Teki1_1_C_L_V5_Val0_0_0_active(i, j) = 1 Then
						' Each shot gets its own matrix and Graphics, so the rotation applies to
						' that sprite alone; both are disposed every iteration. The angle is dr in
						' degrees minus 90, rounded by CInt, pivoting on the shot position; a
						' heading of 180 degrees rotates the sprite by 90.
						m = New Drawing2D.Matrix
						m.RotateAt(CInt(-90 + ch_Teki1_1_C_L_V5_Val0_0_0_dr(i, j) * 180 / System.Math.PI), New Point(CInt(ch_Teki1_1_C_L_V5_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_C_L_V5_Val0_0_0_y(i, j))))
						g = Graphics.FromImage(CanvasWork)
						g.Transform = m
						
						' The destination rectangle is offset by half the 16x46 sprite, which
						' centres the image on the rotation pivot.
						g.DrawImage(PicSt1_Hou0_7_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_L_V5_Val0_0_0_x(i, j) - 8), CInt(ch_Teki1_1_C_L_V5_Val0_0_0_y(i, j) - 23)), New Size(16, 46)), New Rectangle(New Point(0, 0), New Size(16, 46)), GraphicsUnit.Pixel)
						g.Dispose()
						m.Dispose()
					End If
				Next 
			Next 
		End If
		
		
		If m_Back_No = 2 Then
			For i = 11 To 15
				For j = 0 To 99
					If ch_Teki1_1_C_L_V5_Val0_0_0_active(i, j) = 1 Then
						m = New Drawing2D.Matrix
						m.RotateAt(CInt(-90 + ch_Teki1_1_C_L_V5_Val0_0_0_dr(i, j) * 180 / System.Math.PI), New Point(CInt(ch_Teki1_1_C_L_V5_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_C_L_V5_Val0_0_0_y(i, j))))
						g = Graphics.FromImage(CanvasWork)
						g.Transform = m
						' Stage 2 picks the sprite by emitter: 20x46 for emitters 11 to 14 and
						' 58x60 for emitter 15, each offset by half its size to stay centred.
						If i >= 11 And i <= 14 Then g.DrawImage(PicSt2_HouDai1_5_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_L_V5_Val0_0_0_x(i, j) - 10), CInt(ch_Teki1_1_C_L_V5_Val0_0_0_y(i, j) - 23)), New Size(20, 46)), New Rectangle(New Point(0, 0), New Size(20, 46)), GraphicsUnit.Pixel)
						If i = 15 Then g.DrawImage(PicSt2_Sfs0_7_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_L_V5_Val0_0_0_x(i, j) - 29), CInt(ch_Teki1_1_C_L_V5_Val0_0_0_y(i, j) - 30)), New Size(58, 60)), New Rectangle(New Point(0, 0), New Size(58, 60)), GraphicsUnit.Pixel)
						g.Dispose()
						m.Dispose()
					End If
				Next 
			Next 
			' Emitters 37 to 40 are drawn in a second pass with a 36x46 sprite, centred the same
			' way.
			For i = 37 To 40
				For j = 0 To 99
					If ch_Teki1_1_C_L_V5_Val0_0_0_active(i, j) = 1 Then
						m = New Drawing2D.Matrix
						m.RotateAt(CInt(-90 + ch_Teki1_1_C_L_V5_Val0_0_0_dr(i, j) * 180 / System.Math.PI), New Point(CInt(ch_Teki1_1_C_L_V5_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_C_L_V5_Val0_0_0_y(i, j))))
						g = Graphics.FromImage(CanvasWork)
						g.Transform = m
						If i >= 37 And i <= 40 Then g.DrawImage(PicSt2_Sfs1_5_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_L_V5_Val0_0_0_x(i, j) - 18), CInt(ch_Teki1_1_C_L_V5_Val0_0_0_y(i, j) - 23)), New Size(36, 46)), New Rectangle(New Point(0, 0), New Size(36, 46)), GraphicsUnit.Pixel)
						g.Dispose()
						m.Dispose()
					End If
				Next 
			Next 
		End If
		
	End Sub
	
	'InitTeki1_1_C_R_V5_Val0_0_0
	Private Sub InitTeki1_1_C_R_V5_Val0_0_0()
		Dim i As Integer
		Dim j As Integer
		
		' Resets the C_R shot arrays to the parked off-screen position and zero speed that
		' MoveTeki gives retired shots, clearing every flag and each per-emitter counter.
		For i = 0 To 64
			For j = 0 To 99
				ch_Teki1_1_C_R_V5_Val0_0_0_x(i, j) = B640 + 2550
				ch_Teki1_1_C_R_V5_Val0_0_0_y(i, j) = (B720 - 10) / 2
				ch_Teki1_1_C_R_V5_Val0_0_0_dx(i, j) = 0
				ch_Teki1_1_C_R_V5_Val0_0_0_dy(i, j) = 0
				ch_Teki1_1_C_R_V5_Val0_0_0_dr(i, j) = 0
				ch_Teki1_1_C_R_V5_Val0_0_0_drt(i, j) = 0
				ch_Teki1_1_C_R_V5_Val0_0_0_acnt(i, j) = 0
				ch_Teki1_1_C_R_V5_Val0_0_0_stf(i, j) = 0
				ch_Teki1_1_C_R_V5_Val0_0_0_bonbon(i, j) = 0
				ch_Teki1_1_C_R_V5_Val0_0_0_bonbon_cnt(i, j) = 0
				ch_Teki1_1_C_R_V5_Val0_0_0_active(i, j) = 0
			Next 
			ch_Teki1_1_C_R_V5_Val0_0_0_cnt(i) = 0
		Next 
	End Sub
	
End Class
