' Fires, aims and moves a ring-shaped bullet pattern for selected enemy slots, where the set of
' slots depends on the stage number m_Back_No. SetTeki1_1_V18_108_En_L_Val0_0_0 is called once per
' enemy and advances that enemy's counter. At fixed counts it calls
' PutTeki1_1_V18_108_En_L_Val0_0_0 for a group of 18 bullet slots.
' PutTeki1_1_V18_108_En_L_Val0_0_0 places each bullet near the enemy, aims it and marks it active.
' MoveTeki1_1_V18_108_En_L_Val0_0_0 then steps every active bullet, retires those that leave the
' field and sets ch_Jiki1_1_BonBon when one touches the ship.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	'\ Teki1_V18_1_108_V1:108code\Val0_0_0\v1.BAS
	
	Private Sub PutTeki1_1_V18_108_En_L_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		' A slot that is still in flight is left untouched, so a volley skips any bullet still
		' active from earlier and that ring comes out with a gap.
		If ch_Teki1_1_V18_108_En_L_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
			If m_Back_No = 1 Then
				If (Kazu0 >= 31) And (Kazu0 <= 37) Then
					' The spawn point is the enemy's ch_Teki1_1_Px/ch_Teki1_1_Py, moved by fixed
					' pixel offsets and by scaled ch_Teki1_1_Rt1_* values; each stage and enemy
					' range has its own formula.
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 15 - 30) - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 2.5 * ch_Teki1_1_Rt1_3(Kazu0)
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 38 + 70 - 7 * ch_Teki1_1_Rt1_4(Kazu0)
				End If
				If (Kazu0 >= 38) And (Kazu0 <= 40) Then
					' The cosine and sine terms put the spawn on a circle of radius 200, at angle
					' 90 - 0.9 * ch_Teki1_1_Rt1_10 degrees; with ch_Teki1_1_Rt1_10 = 0 the angle
					' is 90, so x gains 0 and y gains 200.
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - _
						2.5 * ch_Teki1_1_Rt1_3(Kazu0) - 1.8 * ch_Teki1_1_Rt1_4(Kazu0) - 49 + 45 + 200 * Math.Cos((90 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 29 - 43 - 35 + 35 + 101 + 200 * Math.Sin((90 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
				End If
				If (Kazu0 >= 41) And (Kazu0 <= 43) Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 40 - 55) - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.2 * ch_Teki1_1_Rt1_3(Kazu0)
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 164
				End If
				If Kazu0 = 56 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 30 - 45) - 2.3 * ch_Teki1_1_Rt1_2(Kazu0) - 2.2 * ch_Teki1_1_Rt1_3(Kazu0) - 79
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 53 - 67 - 115
				End If
			End If
			' Only stages 1, 2 and 3 set a position, so for any other m_Back_No the x and y keep
			' whatever values the slot held before.
			If m_Back_No = 2 Then
				If Kazu0 = 15 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 - 80 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) - 3.3 * ch_Teki1_1_Rt1_3(Kazu0) - 4.6 * ch_Teki1_1_Rt1_4(Kazu0) - 38
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 47 + 29 + 39 + 40
				End If
				If (Kazu0 >= 37) And (Kazu0 <= 40) Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 25 - 40) - 1.5 * ch_Teki1_1_Rt1_2(Kazu0) - 5.7 * ch_Teki1_1_Rt1_3(Kazu0)
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 55 - 83 + 63
				End If
				If (Kazu0 >= 41) And (Kazu0 <= 48) Then
					' Same circular offset as stage 1, but with radius 180 and angle 90 - 1.3 *
					' ch_Teki1_1_Rt1_10 degrees.
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) - 3.1 * ch_Teki1_1_Rt1_3(Kazu0) - 2.3 * ch_Teki1_1_Rt1_4(Kazu0) - 26 - 32 + 30 + 180 * Math.Cos((90 - 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 32 - 34 - 27 + 32 + 98 + 180 * Math.Sin((90 - 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
				End If
				If Kazu0 = 56 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 - 60 - ch_Teki1_1_Rt1_2(Kazu0) - 2 * ch_Teki1_1_Rt1_3(Kazu0)
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 23 - 44 + 14 - 193
				End If
			End If
			If m_Back_No = 3 Then
				If (Kazu0 >= 36) And (Kazu0 <= 40) Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 17 - 32) - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) - 2.2 * ch_Teki1_1_Rt1_3(Kazu0) - 39 - 17 + 32 + 180 * Math.Cos((90 - 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 45 + 20 + 95 + 180 * Math.Sin((90 - 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
				End If
				If (Kazu0 = 44) Or (Kazu0 = 45) Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 41 - 56) - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 3.1 * ch_Teki1_1_Rt1_3(Kazu0) - 3.2 * ch_Teki1_1_Rt1_4(Kazu0) - 70
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 14 - 37 - 60 - 60
				End If
				If Kazu0 = 56 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 20 - 35) - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3.3 * ch_Teki1_1_Rt1_3(Kazu0) - 60 - 25 + 60
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 30 - 26 + 133 + 80
				End If
			End If
			' ##################
			If (Kazu1 >= 0) And (Kazu1 <= 17) Then
				' Atan2 of bullet centre minus ship centre points from the ship to the bullet;
				' adding PI turns it toward the ship. For example, bullet centre (100,100) and
				' ship centre (100,200) give -PI/2 + PI = PI/2, which is +y, toward the ship. Each
				' of the 18 slots in a group then adds 20 degrees per index, so slot 20 (the group
				' from 18) is turned 40 degrees and the 18 slots cover a full 360-degree ring.
				ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 0) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
			End If
			If (Kazu1 >= 18) And (Kazu1 <= 35) Then
				ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 18) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
			End If
			If (Kazu1 >= 36) And (Kazu1 <= 53) Then
				ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 36) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
			End If
			If (Kazu1 >= 54) And (Kazu1 <= 71) Then
				ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 54) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
			End If
			If (Kazu1 >= 72) And (Kazu1 <= 89) Then
				ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 72) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
			End If
			If (Kazu1 >= 90) And (Kazu1 <= 107) Then
				ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 90) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
			End If
			' ##################
			ch_Teki1_1_V18_108_En_L_Val0_0_0_dx(Kazu0, Kazu1) = 12
			ch_Teki1_1_V18_108_En_L_Val0_0_0_dy(Kazu0, Kazu1) = 12
			ch_Teki1_1_V18_108_En_L_Val0_0_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_V18_108_En_L_Val0_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_V18_108_En_L_Val0_0_0_stf(Kazu0, Kazu1) = 1
			ch_Teki1_1_V18_108_En_L_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_V18_108_En_L_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			' Active is set last, after every field of the slot is ready for
			' MoveTeki1_1_V18_108_En_L_Val0_0_0.
			ch_Teki1_1_V18_108_En_L_Val0_0_0_active(Kazu0, Kazu1) = 1
		End If
	End Sub
	Private Sub SetTeki1_1_V18_108_En_L_Val0_0_0(ByVal Kazu0 As Integer)
		' The enemy ranges here match those that PutTeki1_1_V18_108_En_L_Val0_0_0 gives a position
		' for, so bullets are only placed for enemies that have a spawn formula in the current
		' stage.
		If ((m_Back_No = 1) And (((Kazu0 >= 31) And (Kazu0 <= 43)) Or (Kazu0 = 56))) Or ((m_Back_No = 2) And ((Kazu0 = 15) Or ((Kazu0 >= 37) And (Kazu0 <= 48)) Or (Kazu0 = 56))) Or ((m_Back_No = 3) And (((Kazu0 >= 36) And (Kazu0 <= 40)) Or (Kazu0 = 44) Or (Kazu0 = 45) Or (Kazu0 = 56))) Then
			ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) += 1
			' The six volleys fire at counts 10, 15, 30, 35, 50 and 55. Each fills its own 18
			' slots (0-17 up to 90-107), so the 108 slots per enemy never overlap.
			If ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) = 10 Then
				For Kazu1 As Integer = 0 To 17
					PutTeki1_1_V18_108_En_L_Val0_0_0(Kazu0, Kazu1)
				Next
			End If
			If ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) = 15 Then
				For Kazu1 As Integer = 18 To 35
					PutTeki1_1_V18_108_En_L_Val0_0_0(Kazu0, Kazu1)
				Next
			End If
			If ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) = 30 Then
				For Kazu1 As Integer = 36 To 53
					PutTeki1_1_V18_108_En_L_Val0_0_0(Kazu0, Kazu1)
				Next
			End If
			If ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) = 35 Then
				For Kazu1 As Integer = 54 To 71
					PutTeki1_1_V18_108_En_L_Val0_0_0(Kazu0, Kazu1)
				Next
			End If
			If ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) = 50 Then
				For Kazu1 As Integer = 72 To 89
					PutTeki1_1_V18_108_En_L_Val0_0_0(Kazu0, Kazu1)
				Next
			End If
			If ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) = 55 Then
				For Kazu1 As Integer = 90 To 107
					PutTeki1_1_V18_108_En_L_Val0_0_0(Kazu0, Kazu1)
				Next
			End If
			' The counter goes back to 0 once it reaches 200, so the six volleys repeat every 200
			' calls for each enemy.
			If Kazu0 = 54 Or Kazu0 = 55 Then
				If ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) >= 200 Then ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) = 0
			Else
				If ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) >= 200 Then ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(Kazu0) = 0
			End If
		End If
	End Sub
	Private Sub MoveTeki1_1_V18_108_En_L_Val0_0_0()
		' Loops over all 65 enemy slots and all 108 bullet slots, whether or not that enemy fired
		' this pattern.
		For Kazu0 As Integer = 0 To 64
			For Kazu1 As Integer = 0 To 107
				If ch_Teki1_1_V18_108_En_L_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
					ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) += ch_Teki1_1_V18_108_En_L_Val0_0_0_dx(Kazu0, Kazu1) * Math.Cos(ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(Kazu0, Kazu1))
					ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) += ch_Teki1_1_V18_108_En_L_Val0_0_0_dy(Kazu0, Kazu1) * Math.Sin(ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(Kazu0, Kazu1))
					' A bullet is dropped once it is 130 pixels past the x range 0 to B640 + 2*WG,
					' or 60 pixels past the y range 0 to B720.
					If ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) <= -130 Or ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) >= B640 + (WG * 2) + 130 Or (ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) <= -60) Or (ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) >= B720 + 60) Then
						' A retired bullet is parked far right of the field with zero speed and
						' marked inactive, so later calls skip it until
						' PutTeki1_1_V18_108_En_L_Val0_0_0 reuses the slot.
						ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) = B640 + 2550
						ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) = CDbl(B720 - 10) / 2
						ch_Teki1_1_V18_108_En_L_Val0_0_0_dx(Kazu0, Kazu1) = 0
						ch_Teki1_1_V18_108_En_L_Val0_0_0_dy(Kazu0, Kazu1) = 0
						ch_Teki1_1_V18_108_En_L_Val0_0_0_active(Kazu0, Kazu1) = 0
					End If
					' The hit test runs only while x is positive.
					If ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) > 0 Then 'Val0 の場合
						' Hits count only while the ship is active and not yet hit.
						If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
							' Tests the bullet's centre point (x+5, y+5) against a box from Px+20
							' to Px+50 and from Py+30 to Py+70. With the ship at (100,100), a
							' bullet at x=125, y=135 has its centre at (130,140), which lies
							' inside 120-150 by 130-170 and so counts as a hit.
							If (ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Px + 20) And (ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Px + 50) Then
								If (ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Py + 30) And (ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Py + 70) Then
									' Only the flag is set here; because of the check above, later
									' bullets cannot hit again until the flag is cleared.
									ch_Jiki1_1_BonBon = 1
								End If
							End If
						End If
					End If
				End If
			Next Kazu1
		Next Kazu0
	End Sub
End Class
