' Fires, steers and retires mirrored pairs of enemy bullets held in two-dimensional Form1 arrays
' indexed by emitter and slot. A per-emitter counter decides when each pair is spawned. Spawning
' places the pair relative to the emitter's Px/Py according to m_Back_No and the emitter index,
' and sets its speed and heading. The mover walks every active slot, applies a stage-specific turn
' schedule, advances the position, frees slots that leave the field and flags the ship on contact.
' The active flag is the only link between spawning and moving: a slot is reused only after the
' mover clears it.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	'----Player
	
	'----enemy1
	
	Private Sub PutTeki1_1_C_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		' The active flag gates respawn, so a slot still in flight from an earlier wave is left
		' untouched until the mover frees it.
		If ch_Teki1_1_C_V2_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
			'-----1|---------------------------------------------------------------------------|
			If m_Back_No = 1 Then
				' Slots 0..19 form the left fan and 20..39 the mirrored right fan. With
				' Rt1_2 = Rt1_3 = 0, the left start is Px-15, the right is Px+45, and y is Py+112.
				If Kazu0 >= 28 And Kazu0 <= 30 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' Left-fan start for emitters 28..30. The x offset grows leftward with
						' Rt1_2 and Rt1_3, and y drops by 7 per unit of Rt1_3. For example, Rt1_2
						' = 0 and Rt1_3 = 2 give x = Px-20 and y = Py+98.
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 30
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 38 + 70 - 7 * ch_Teki1_1_Rt1_3(Kazu0) + 120
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						' The same Rt terms are added here instead of subtracted, so the pair
						' stays symmetric about Px+15.
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 30
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 38 + 70 - 7 * ch_Teki1_1_Rt1_3(Kazu0) + 120
					End If
				End If
				If Kazu0 >= 31 And Kazu0 <= 37 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 30
						' For emitters 31..37, x placement matches 28..30, but the height follows
						' Rt1_4 rather than Rt1_3.
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 38 + 70 - 7 * ch_Teki1_1_Rt1_4(Kazu0) + 120
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 30
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 38 + 70 - 7 * ch_Teki1_1_Rt1_4(Kazu0) + 120
					End If
				End If
				If Kazu0 >= 41 And Kazu0 <= 43 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' Emitters 41..43 use a wider fixed split and smaller Rt gains. At zero Rt
						' the left start is Px-20 and the right Px+50, and y is a constant Py+43
						' with no Rt term.
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.2 * ch_Teki1_1_Rt1_3(Kazu0) + 35
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 51 + 140
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.2 * ch_Teki1_1_Rt1_3(Kazu0) + 35
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 51 + 140
					End If
				End If
			End If
			'----------------------------------------------------------------------------------|
			If m_Back_No = 2 Then
				If Kazu0 = 15 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' Emitter 15 on stage 2 reuses the stage 1 placement for emitters 28..30;
						' only its turn direction in the mover differs.
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 30
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 38 + 70 - 7 * ch_Teki1_1_Rt1_3(Kazu0) + 120
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 30
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 38 + 70 - 7 * ch_Teki1_1_Rt1_3(Kazu0) + 120
					End If
				End If
				If Kazu0 >= 37 And Kazu0 <= 40 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' Emitters 37..40 depend on Rt1_2 only: left x = Px-10-0.3*Rt1_2 and right
						' x = Px+40+0.3*Rt1_2, both at y = Py+61.
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 0.3 * ch_Teki1_1_Rt1_2(Kazu0) + 25
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 16 + 60
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 0.3 * ch_Teki1_1_Rt1_2(Kazu0) + 25
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 16 + 60
					End If
				End If
				If Kazu0 = 56 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' Emitter 56 on stage 2 has no Rt term, so the starts are fixed at Px+3
						' and Px+27, 24 apart, at y = Py+160.
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 - 12
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 35 + 140
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + 12
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 35 + 140
					End If
				End If
			End If
			'-----3|---------------------------------------------------------------------------|
			If m_Back_No = 3 Then
				If Kazu0 >= 41 And Kazu0 <= 44 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' Stage 3 emitters 41..44 start at left x = Px-5-0.2*Rt1_2 and right x =
						' Px+35+0.2*Rt1_2, both at y = Py+71.
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 20 - 0.2 * ch_Teki1_1_Rt1_2(Kazu0) + 20
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 38 + 48
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 + 0.2 * ch_Teki1_1_Rt1_2(Kazu0) + 20
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 38 + 48
					End If
				End If
				If Kazu0 = 56 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' Stage 3 emitter 56 spreads widest: left x = Px-43-1.2*Rt1_2 and right x
						' = Px+73+1.2*Rt1_2, so the gap is 116 plus 2.4 per unit of Rt1_2.
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 13 + 45
						' Start point: Py-15-19-30-101+180 = Py+15.
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 30 - 101 + 180
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_C_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 13 + 45
						ch_Teki1_1_C_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 30 - 101 + 180
					End If
				End If
			End If
			'-----4|-------------------------------------------------------------------------------|
			If Kazu1 >= 0 And Kazu1 <= 39 Then
				' The mover adds dx*Cos(dr) and dy*Sin(dr), so a heading of pi/2 gives 0 in x and
				' the full 12 in y per step until a turn pattern bends it.
				ch_Teki1_1_C_V2_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
				ch_Teki1_1_C_V2_Val0_0_0_dx(Kazu0, Kazu1) = 12
				ch_Teki1_1_C_V2_Val0_0_0_dy(Kazu0, Kazu1) = 12
			End If
			' Zeroing drt restarts the turn schedule at its first phase, so a reused slot never
			' inherits the previous bullet's curve.
			ch_Teki1_1_C_V2_Val0_0_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_C_V2_Val0_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_C_V2_Val0_0_0_stf(Kazu0, Kazu1) = 1
			ch_Teki1_1_C_V2_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_C_V2_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			' Active is set last, after every field is initialised, and from then on further calls
			' for this slot return early.
			ch_Teki1_1_C_V2_Val0_0_0_active(Kazu0, Kazu1) = 1
		End If
	End Sub
	''' <summary>
	''' Fires the mirrored pair (i, 20+i) when the emitter's counter equals 5*i, so successive pairs
	''' come five ticks apart.
	''' </summary>
	Private Sub SetPtn5Teki1_1_C_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = 5 * i Then
			PutTeki1_1_C_V2_Val0_0_0(Kazu0, i)
			PutTeki1_1_C_V2_Val0_0_0(Kazu0, 20 + i)
		End If
	End Sub
	''' <summary>
	''' Uses the same pairing on a 3-tick spacing: pair i fires at counter 3*i, so pair 19 would
	''' come at 57.
	''' </summary>
	Private Sub SetPtn3Teki1_1_C_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = 3 * i Then
			PutTeki1_1_C_V2_Val0_0_0(Kazu0, i)
			PutTeki1_1_C_V2_Val0_0_0(Kazu0, 20 + i)
		End If
	End Sub
	Private Sub SetTeki1_1_C_V2_Val0_0_0(ByVal Kazu0 As Integer)
		' The counter advances before the pair loop, so SetPtn5 sees the post-increment value;
		' after a reset to 0, the next call sees 1.
		ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) + 1
		'-----1|-------------------------------------------------------------------------------|
		'---------------------------------------|
		If m_Back_No = 1 Then
			' VB's And binds tighter than Or, so this reads (28..37) Or (41..43), which excludes
			' 38..40. These ranges match the placement branches in PutTeki1_1_C_V2_Val0_0_0.
			If Kazu0 >= 28 And Kazu0 <= 37 Or Kazu0 >= 41 And Kazu0 <= 43 Then
				Dim i0 As Integer
				For i0 = 0 To 19
					SetPtn5Teki1_1_C_V2_Val0_0_0(Kazu0, i0)
				Next i0
				' 5*5*2*2-5 = 95 = 5*19, the firing tick of the last pair, so one wave spans 95 calls.
				If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) >= 5 * 5 * 2 * 2 - 5 Then
					' The check runs after the loop, so the call that reaches 95 still fires pair
					' 19 before the counter returns to 0.
					ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = 0
				End If
			End If
		End If
		'---------------------------------------|
		If m_Back_No = 2 Then
			' Stage 2 uses emitters 15, 37..40 and 56 on the same five-tick spacing and 95-tick
			' wave.
			If Kazu0 = 15 Or Kazu0 >= 37 And Kazu0 <= 40 Or Kazu0 = 56 Then
				Dim i0 As Integer
				For i0 = 0 To 19
					SetPtn5Teki1_1_C_V2_Val0_0_0(Kazu0, i0)
				Next i0
				If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) >= 5 * 5 * 2 * 2 - 5 Then
					ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = 0
				End If
			End If
		End If
		'---------------------------------------|
		If m_Back_No = 3 Then
			' Stage 3 uses emitters 41..44 and 56 on the same schedule.
			If Kazu0 >= 41 And Kazu0 <= 44 Or Kazu0 = 56 Then
				Dim i0 As Integer
				For i0 = 0 To 19
					SetPtn5Teki1_1_C_V2_Val0_0_0(Kazu0, i0)
				Next i0
				If ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) >= 5 * 5 * 2 * 2 - 5 Then
					ch_Teki1_1_C_V2_Val0_0_0_cnt(Kazu0) = 0
				End If
			End If
		End If
		'---------------------------------------|
		'-----2|-------------------------------------------------------------------------------|
		'-----3|-------------------------------------------------------------------------------|
		'-----4|-------------------------------------------------------------------------------|
	End Sub
	''' <summary>
	''' Sets the heading straight from degrees with no timer.
	''' </summary>
	Private Sub Move_Ptn_No1_Teki1_1_C_V2_0_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer)
		ch_Teki1_1_C_V2_Val0_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180
	End Sub
	''' <summary>
	''' Runs a three-phase turn driven by drt. Ticks 1..11 (50\5+1, integer division) pin the
	''' heading at KakuDo0, ticks 12..74 add KakuDo1 degrees per tick, and ticks 75..400 add
	''' KakuDo2. For KakuDo0 = 90 and KakuDo1 = 0.8, the heading after tick 74 is 90 + 63*0.8 =
	''' 140.4 degrees.
	''' </summary>
	Private Sub Move_Ptn_No1_Teki1_1_C_V2_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)
		ch_Teki1_1_C_V2_Val0_0_0_drt(ie0, ie1) = ch_Teki1_1_C_V2_Val0_0_0_drt(ie0, ie1) + 1
		If ch_Teki1_1_C_V2_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(ie0, ie1) <= 50 \ 5 + 1 Then
			ch_Teki1_1_C_V2_Val0_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180
		End If
		' Turns accumulate onto dr, so a positive rate swings a bullet heading in +y toward
		' negative x (Cos falls below 0), and a negative rate swings it toward positive x.
		If ch_Teki1_1_C_V2_Val0_0_0_drt(ie0, ie1) >= 12 And ch_Teki1_1_C_V2_Val0_0_0_drt(ie0, ie1) <= 74 Then
			ch_Teki1_1_C_V2_Val0_0_0_dr(ie0, ie1) = ch_Teki1_1_C_V2_Val0_0_0_dr(ie0, ie1) + KakuDo1 * Math.PI / 180
		End If
		If ch_Teki1_1_C_V2_Val0_0_0_drt(ie0, ie1) >= 75 And ch_Teki1_1_C_V2_Val0_0_0_drt(ie0, ie1) <= 400 Then
			ch_Teki1_1_C_V2_Val0_0_0_dr(ie0, ie1) = ch_Teki1_1_C_V2_Val0_0_0_dr(ie0, ie1) + KakuDo2 * Math.PI / 180
		End If
		' At 401 drt wraps to 0, and the next call makes it 1, which snaps the heading back to
		' KakuDo0 and restarts the curve.
		If ch_Teki1_1_C_V2_Val0_0_0_drt(ie0, ie1) >= 1 + 400 Then
			ch_Teki1_1_C_V2_Val0_0_0_drt(ie0, ie1) = 0
		End If
	End Sub
	''' <summary>
	''' Builds a zigzag in which headings are assigned rather than accumulated. Ticks 1..5 hold
	''' KakuDo0, and after that the bullet alternates between KakuDo1 and KakuDo2.
	''' </summary>
	Private Sub Move_Ptn_No1_Teki1_1_C_GZ_V2_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)
		ch_Teki1_1_C_V2_Val0_0_0_drt(ie0, ie1) = ch_Teki1_1_C_V2_Val0_0_0_drt(ie0, ie1) + 1
		If ch_Teki1_1_C_V2_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_C_V2_Val0_0_0_drt(ie0, ie1) <= 5 Then
			ch_Teki1_1_C_V2_Val0_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180
		End If
		If ch_Teki1_1_C_V2_Val0_0_0_drt(ie0, ie1) >= 6 And ch_Teki1_1_C_V2_Val0_0_0_drt(ie0, ie1) <= 15 Then
			ch_Teki1_1_C_V2_Val0_0_0_dr(ie0, ie1) = KakuDo1 * Math.PI / 180
		End If
		If ch_Teki1_1_C_V2_Val0_0_0_drt(ie0, ie1) >= 16 And ch_Teki1_1_C_V2_Val0_0_0_drt(ie0, ie1) <= 25 Then
			ch_Teki1_1_C_V2_Val0_0_0_dr(ie0, ie1) = KakuDo2 * Math.PI / 180
		End If
		' Tick 25 still applies KakuDo2 before drt drops to 6, and the next call makes it 7. After
		' the first pass, each KakuDo1 leg therefore lasts 9 ticks (7..15) and each KakuDo2 leg 10
		' ticks (16..25).
		If ch_Teki1_1_C_V2_Val0_0_0_drt(ie0, ie1) >= 25 Then
			ch_Teki1_1_C_V2_Val0_0_0_drt(ie0, ie1) = 6
		End If
	End Sub
	Private Sub MoveTeki1_1_C_V2_Val0_0_0()
		Dim i0 As Integer
		Dim i1 As Integer
		' Scans emitter indices 0..64 (128\2) and slots 0..39 (80\2-1), matching the left 0..19
		' and right 20..39 fans filled by the spawner.
		For i0 = 0 To 128 \ 2
			For i1 = 0 To 80 \ 2 - 1
				If ch_Teki1_1_C_V2_Val0_0_0_active(i0, i1) = 1 Then
					'-----1|---------------------------------------------------------------------------|
					If m_Back_No = 1 Then
						If i0 >= 28 And i0 <= 30 Then
							If i1 >= 0 And i1 <= 19 Then
								' On stage 1, emitters 28..30 curve the left fan toward negative x
								' and the right fan toward positive x at 0.8 degrees per tick, so
								' the fans open outward.
								Move_Ptn_No1_Teki1_1_C_V2_Val0_0_0(i0, i1, 90, 1 * 0.8, 1 * 0.8)
							End If
							If i1 >= 20 And i1 <= 39 Then
								Move_Ptn_No1_Teki1_1_C_V2_Val0_0_0(i0, i1, 90, -1 * 0.8, -1 * 0.8)
							End If
						End If
						If i0 >= 31 And i0 <= 37 Then
							If i1 >= 0 And i1 <= 19 Then
								' Emitters 31..37 turn faster, at 0.7+0.5 = 1.2 degrees per tick,
								' and emitters 41..43 faster still, at 1.4.
								Move_Ptn_No1_Teki1_1_C_V2_Val0_0_0(i0, i1, 90, 1 * 0.7 + 0.5, 1 * 0.7 + 0.5)
							End If
							If i1 >= 20 And i1 <= 39 Then
								Move_Ptn_No1_Teki1_1_C_V2_Val0_0_0(i0, i1, 90, -1 * 0.7 - 0.5, -1 * 0.7 - 0.5)
							End If
						End If
						If i0 >= 41 And i0 <= 43 Then
							If i1 >= 0 And i1 <= 19 Then
								Move_Ptn_No1_Teki1_1_C_V2_Val0_0_0(i0, i1, 90, 1 * 0.7 * 2, 1 * 0.7 * 2)
							End If
							If i1 >= 20 And i1 <= 39 Then
								Move_Ptn_No1_Teki1_1_C_V2_Val0_0_0(i0, i1, 90, -1 * 0.7 * 2, -1 * 0.7 * 2)
							End If
						End If
					End If
					'-----2|---------------------------------------------------------------------------|
					If m_Back_No = 2 Then
						' Emitter 15 reverses the signs used for 28..30, so its left fan bends
						' toward positive x and its right fan toward negative x.
						If i0 = 15 Then
							If i1 >= 0 And i1 <= 19 Then
								Move_Ptn_No1_Teki1_1_C_V2_Val0_0_0(i0, i1, 90, -1 * 0.8, -1 * 0.8)
							End If
							If i1 >= 20 And i1 <= 39 Then
								Move_Ptn_No1_Teki1_1_C_V2_Val0_0_0(i0, i1, 90, 1 * 0.8, 1 * 0.8)
							End If
						End If
						If i0 >= 37 And i0 <= 40 Then
							If i1 >= 0 And i1 <= 19 Then
								Move_Ptn_No1_Teki1_1_C_V2_Val0_0_0(i0, i1, 90, 1 * 0.8, 1 * 0.8)
							End If
							If i1 >= 20 And i1 <= 39 Then
								Move_Ptn_No1_Teki1_1_C_V2_Val0_0_0(i0, i1, 90, -1 * 0.8, -1 * 0.8)
							End If
						End If
						If i0 = 56 Then
							If i1 >= 0 And i1 <= 19 Then
								' After the first five ticks, the left fan alternates 135 and 45
								' degrees and the right fan 45 and 135, so the two move sideways
								' in opposite directions while both descend. Each step moves them
								' about 8.5 in x and 8.5 in y.
								Move_Ptn_No1_Teki1_1_C_GZ_V2_Val0_0_0(i0, i1, 90, 45 * 3, 45)
							End If
							If i1 >= 20 And i1 <= 39 Then
								Move_Ptn_No1_Teki1_1_C_GZ_V2_Val0_0_0(i0, i1, 90, 45, 45 * 3)
							End If
						End If
					End If
					'-----3|---------------------------------------------------------------------------|
					If m_Back_No = 3 Then
						If i0 >= 41 And i0 <= 44 Then
							If i1 >= 0 And i1 <= 19 Then
								Move_Ptn_No1_Teki1_1_C_V2_Val0_0_0(i0, i1, 90, 1 * 0.8, 1 * 0.8)
							End If
							If i1 >= 20 And i1 <= 39 Then
								Move_Ptn_No1_Teki1_1_C_V2_Val0_0_0(i0, i1, 90, -1 * 0.8, -1 * 0.8)
							End If
						End If
						If i0 = 56 Then
							If i1 >= 0 And i1 <= 19 Then
								' Stage 3 emitter 56 turns 1.2 degrees per tick, with the left fan
								' bending toward positive x and the right fan toward negative x.
								Move_Ptn_No1_Teki1_1_C_V2_Val0_0_0(i0, i1, 90, -1 * 1.2, -1 * 1.2)
							End If
							If i1 >= 20 And i1 <= 39 Then
								Move_Ptn_No1_Teki1_1_C_V2_Val0_0_0(i0, i1, 90, 1 * 1.2, 1 * 1.2)
							End If
						End If
					End If
					'-----4|-------------------------------------------------------------------------------|
					ch_Teki1_1_C_V2_Val0_0_0_x(i0, i1) = ch_Teki1_1_C_V2_Val0_0_0_x(i0, i1) + ch_Teki1_1_C_V2_Val0_0_0_dx(i0, i1) * Math.Cos(ch_Teki1_1_C_V2_Val0_0_0_dr(i0, i1))
					' Together with the x step above, this moves the bullet by (dx*Cos(dr),
					' dy*Sin(dr)). At 140.4 degrees and speed 12, that is about (-9.2, +7.6).
					ch_Teki1_1_C_V2_Val0_0_0_y(i0, i1) = ch_Teki1_1_C_V2_Val0_0_0_y(i0, i1) + ch_Teki1_1_C_V2_Val0_0_0_dy(i0, i1) * Math.Sin(ch_Teki1_1_C_V2_Val0_0_0_dr(i0, i1))
					'----------------------------|
					If ch_Teki1_1_C_V2_Val0_0_0_x(i0, i1) <= -130 Or ch_Teki1_1_C_V2_Val0_0_0_x(i0, i1) >= B640 + WG * 2 + 130 Or ch_Teki1_1_C_V2_Val0_0_0_y(i0, i1) <= -60 Or ch_Teki1_1_C_V2_Val0_0_0_y(i0, i1) >= B720 + 60 Then
						' Past a margin of 130 in x or 60 in y around the field, the bullet is
						' parked far to the right with zero speed.
						ch_Teki1_1_C_V2_Val0_0_0_x(i0, i1) = B640 + 2550
						ch_Teki1_1_C_V2_Val0_0_0_y(i0, i1) = (B720 - 10) / 2
						ch_Teki1_1_C_V2_Val0_0_0_dx(i0, i1) = 0
						ch_Teki1_1_C_V2_Val0_0_0_dy(i0, i1) = 0
						' Clearing active frees the slot for PutTeki1_1_C_V2_Val0_0_0 to reuse in
						' a later wave.
						ch_Teki1_1_C_V2_Val0_0_0_active(i0, i1) = 0
					End If
					'----------------------------|
					If ch_Teki1_1_C_V2_Val0_0_0_x(i0, i1) > 0 Then
						' A hit is recorded only while the ship is active and BonBon is still 0.
						' The bullet stays active after a hit, and BonBon is
						' only ever set here, never cleared.
						If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
							' The bullet is tested as a point against a box relative to the ship.
							' The box runs from Px+20 to Px+50 in x (0+10*2 and 5*5*2) and from
							' Py+30 to Py+70 in y, a 30 by 40 area.
							If ch_Teki1_1_C_V2_Val0_0_0_x(i0, i1) >= ch_Jiki1_1_Px + 0 + 10 * 2 And ch_Teki1_1_C_V2_Val0_0_0_x(i0, i1) <= ch_Jiki1_1_Px + 5 * 5 * 2 Then
								If ch_Teki1_1_C_V2_Val0_0_0_y(i0, i1) >= ch_Jiki1_1_Py + 2 * 10 + 10 And ch_Teki1_1_C_V2_Val0_0_0_y(i0, i1) <= ch_Jiki1_1_Py + 7 * 10 Then
									ch_Jiki1_1_BonBon = 1
								End If
							End If
						End If
					End If
					'----------------------------|
				End If
			Next i1
		Next i0
	End Sub
End Class
