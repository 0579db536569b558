' Spawns, schedules and moves straight-flying shots that belong to enemies, stored in shared Form1
' arrays indexed by enemy number and by one of 100 shot slots per enemy. SetTeki advances a
' per-enemy counter. At set counts, SetPtn5 fires a volley of five shots through PutTeki. PutTeki
' places each shot near its enemy, using the background number m_Back_No and the enemy's Rt1
' values, then marks it active. MoveTeki then steps every active shot along its stored heading,
' frees shots that leave the play area, and raises the player's hit flag on contact.
Option Strict Off
Option Explicit On

Partial Public Class Form1
	Inherits System.Windows.Forms.Form


	''' <summary>
	''' Arms slot Kazu1 of enemy Kazu0 only if that slot is idle, so a shot still in flight is never
	''' restarted. Spawn point and heading depend on m_Back_No and on which enemy numbers that
	''' background lists. For any other pair, x, y and dr keep their previous values, while the
	''' speed and flag fields below are still set.
	''' </summary>
	Private Sub PutTeki1_1_Arm_R_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

		If ch_Teki1_1_Arm_R_V5_Val0_0_0_active(Kazu0, Kazu1) = 0 Then

			' Slots fall into five bands of 20, and each band gets its own base angle, so one
			' volley from SetPtn5 fans out in five directions. Here the bases are 90, 100, 80, 110
			' and 70 degrees, each reduced by 0.9 times Rt1_10 and then converted to radians.
			If m_Back_No = 1 Then
				If Kazu0 >= 38 And Kazu0 <= 40 Then
					' The spawn point is the enemy position plus fixed offsets (net +109 in x and
					' +14 in y), plus weighted Rt1 terms, plus a point 200 units out along the
					' first band's angle. With Rt1_10 = 50 that angle is 90 - 45 = 45 degrees,
					' which adds about 141 to both x and y.
					ch_Teki1_1_Arm_R_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 1.8 * ch_Teki1_1_Rt1_4(Kazu0) + 49 + 45 + 200 * System.Math.Cos((90 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180))
					ch_Teki1_1_Arm_R_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 29 - 43 - 35 + 35 + 101 + 200 * System.Math.Sin((90 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180))
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
					If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (100 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
					If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (80 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
					If Kazu1 >= 60 And Kazu1 <= 79 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (110 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
					If Kazu1 >= 80 And Kazu1 <= 99 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (70 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
				End If
				' Enemy 56 on this background spawns at a fixed offset with no circular term: net
				' +90 plus the weighted terms in x, and Py + 333 in y.
				If Kazu0 = 56 Then
					ch_Teki1_1_Arm_R_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 + 75 + 2.3 * ch_Teki1_1_Rt1_2(Kazu0) + 2.2 * ch_Teki1_1_Rt1_3(Kazu0) + 2.9 * ch_Teki1_1_Rt1_4(Kazu0) + 50 + 25
					ch_Teki1_1_Arm_R_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 53 - 67 + 95 + 173 + 200
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
					If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (100 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
					If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (80 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
					If Kazu1 >= 60 And Kazu1 <= 79 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (110 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
					If Kazu1 >= 80 And Kazu1 <= 99 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (70 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
				End If
			End If
			If m_Back_No = 2 Then
				' Enemies 41 to 48 follow the same scheme with a radius of 180 and 1.3 as the
				' Rt1_10 factor. Their fixed offsets net +103 in x and +22 in y.
				If Kazu0 >= 41 And Kazu0 <= 48 Then
					ch_Teki1_1_Arm_R_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 2.3 * ch_Teki1_1_Rt1_4(Kazu0) + 26 + 32 + 30 + 180 * System.Math.Cos((90 - 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180))
					ch_Teki1_1_Arm_R_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 32 - 34 - 27 + 32 + 98 + 180 * System.Math.Sin((90 - 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180))
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
					If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (100 - 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
					If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (80 - 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
					If Kazu1 >= 60 And Kazu1 <= 79 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (110 - 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
					If Kazu1 >= 80 And Kazu1 <= 99 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (70 - 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
				End If
				' Here the angle grows with Rt1_10 instead of shrinking, and the bands rise in 5
				' degree steps from 90 to 110. The fan therefore opens to one side rather than
				' around a centre line. This is the only case that also weights Rt1_5.
				If Kazu0 = 56 Then
					ch_Teki1_1_Arm_R_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 + 60 + ch_Teki1_1_Rt1_2(Kazu0) + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 2 * ch_Teki1_1_Rt1_4(Kazu0) + 7.1 * ch_Teki1_1_Rt1_5(Kazu0) + 60 - 18
					ch_Teki1_1_Arm_R_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 23 - 44 + 14 - 57 + 200
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
					If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (95 + 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
					If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (100 + 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
					If Kazu1 >= 60 And Kazu1 <= 79 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (105 + 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
					If Kazu1 >= 80 And Kazu1 <= 99 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (110 + 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
				End If
			End If
			If m_Back_No = 3 Then
				' Enemies 36 to 40 use factor 1.1 and radius 180, with fixed offsets netting +103
				' in x and +36 in y.
				If Kazu0 >= 36 And Kazu0 <= 40 Then
					ch_Teki1_1_Arm_R_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 17 + 32 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 2.2 * ch_Teki1_1_Rt1_3(Kazu0) + 39 + 17 + 32 + 180 * System.Math.Cos((90 - 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180))
					ch_Teki1_1_Arm_R_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 45 + 20 + 95 + 180 * System.Math.Sin((90 - 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180))
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
					If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (100 - 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
					If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (80 - 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
					If Kazu1 >= 60 And Kazu1 <= 79 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (110 - 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
					If Kazu1 >= 80 And Kazu1 <= 99 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (70 - 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
				End If
				' Enemy 45 adds 0.9 times Rt1_10 instead of subtracting it, so both its spawn
				' point on the circle and its headings swing the opposite way from the other
				' enemies.
				If Kazu0 = 45 Then
					ch_Teki1_1_Arm_R_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 12 + 27 + 30 + 180 * System.Math.Cos((90 + 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180))
					ch_Teki1_1_Arm_R_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 14 - 37 + 44 + 66 + 180 * System.Math.Sin((90 + 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180))
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
					If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (100 + 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
					If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (80 + 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
					If Kazu1 >= 60 And Kazu1 <= 79 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (110 + 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
					If Kazu1 >= 80 And Kazu1 <= 99 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (70 + 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
				End If
				' A fixed spawn again: net +110 plus the weighted terms in x, and Py + 123 in y,
				' with the same 0.9 subtraction as background 1.
				If Kazu0 = 56 Then
					ch_Teki1_1_Arm_R_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 3.3 * ch_Teki1_1_Rt1_3(Kazu0) + 60 - 25 + 60
					ch_Teki1_1_Arm_R_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 30 - 26 + 133 + 80
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
					If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (100 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
					If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (80 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
					If Kazu1 >= 60 And Kazu1 <= 79 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (110 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
					If Kazu1 >= 80 And Kazu1 <= 99 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (70 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * (Math.PI / 180)
				End If
			End If

			' MoveTeki multiplies these by the cosine and sine of dr, so every shot travels 12
			' units per step along its heading.
			ch_Teki1_1_Arm_R_V5_Val0_0_0_dx(Kazu0, Kazu1) = 12
			ch_Teki1_1_Arm_R_V5_Val0_0_0_dy(Kazu0, Kazu1) = 12
			' Clear the per-shot counters and hit fields so that a reused slot starts fresh.
			ch_Teki1_1_Arm_R_V5_Val0_0_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_Arm_R_V5_Val0_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_Arm_R_V5_Val0_0_0_stf(Kazu0, Kazu1) = 1
			ch_Teki1_1_Arm_R_V5_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_Arm_R_V5_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			' Setting this flag makes the slot busy: MoveTeki only moves active slots, and the
			' guard at the top of this method skips them.
			ch_Teki1_1_Arm_R_V5_Val0_0_0_active(Kazu0, Kazu1) = 1

		End If

	End Sub
	''' <summary>
	''' Fires one shot into slot i when the enemy's counter equals 4 * i; for example, slot 5 fires
	''' at count 20.
	''' </summary>
	Private Sub SetPtn1Teki1_1_Arm_R_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

		If ch_Teki1_1_Arm_R_V5_Val0_0_0_cnt(Kazu0) = i + 3 * i Then PutTeki1_1_Arm_R_V5_Val0_0_0(Kazu0, i)

	End Sub
	''' <summary>
	''' When the counter equals 5 * i, fires one shot from each heading band, using slots i, 20+i,
	''' 40+i, 60+i and 80+i. With i = 3 the volley goes out at count 15 in slots 3, 23, 43, 63 and
	''' 83. Since each count matches at most one i, a call to SetTeki launches at most one volley.
	''' </summary>
	Private Sub SetPtn5Teki1_1_Arm_R_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

		If ch_Teki1_1_Arm_R_V5_Val0_0_0_cnt(Kazu0) = 5 * i Then
			PutTeki1_1_Arm_R_V5_Val0_0_0(Kazu0, i)
			PutTeki1_1_Arm_R_V5_Val0_0_0(Kazu0, 20 + i)
			PutTeki1_1_Arm_R_V5_Val0_0_0(Kazu0, 40 + i)
			PutTeki1_1_Arm_R_V5_Val0_0_0(Kazu0, 60 + i)
			PutTeki1_1_Arm_R_V5_Val0_0_0(Kazu0, 80 + i)
		End If

	End Sub
    ''' <summary>
    ''' Called with one enemy number. It tries every i, but only for the enemy numbers that PutTeki
    ''' has spawn data for on the current background.
    ''' </summary>
    Private Sub SetTeki1_1_Arm_R_V5_Val0_0_0(ByVal Kazu0 As Integer)

        ' The counter is raised before the checks and wraps to 0 once it reaches 95, so the values
        ' tested run from 1 to 95. Volleys therefore go out at 5, 10, up to 95, which is nineteen
        ' per cycle. For enemies outside the lists below, the counter keeps rising and never
        ' wraps.
        ch_Teki1_1_Arm_R_V5_Val0_0_0_cnt(Kazu0) += 1

		If m_Back_No = 1 Then
			' And binds tighter than Or in Visual Basic, so this tests for enemies 38 to 40, or
			' enemy 56.
			If Kazu0 >= 38 And Kazu0 <= 40 Or Kazu0 = 56 Then
				For i As Integer = 0 To 19
					SetPtn5Teki1_1_Arm_R_V5_Val0_0_0(Kazu0, i)
				Next i
				' The wrap comes after the loop, so the volley for i = 19 at count 95 fires before
				' the count returns to 0.
				If ch_Teki1_1_Arm_R_V5_Val0_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_cnt(Kazu0) = 0
			End If
		End If
		If m_Back_No = 2 Then
			If Kazu0 >= 41 And Kazu0 <= 48 Or Kazu0 = 56 Then
				For i As Integer = 0 To 19
					SetPtn5Teki1_1_Arm_R_V5_Val0_0_0(Kazu0, i)
				Next i
				If ch_Teki1_1_Arm_R_V5_Val0_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_cnt(Kazu0) = 0
			End If
		End If
		If m_Back_No = 3 Then
			If Kazu0 >= 36 And Kazu0 <= 40 Or Kazu0 = 45 Or Kazu0 = 56 Then
				For i As Integer = 0 To 19
					SetPtn5Teki1_1_Arm_R_V5_Val0_0_0(Kazu0, i)
				Next i
				If ch_Teki1_1_Arm_R_V5_Val0_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_Arm_R_V5_Val0_0_0_cnt(Kazu0) = 0
			End If
		End If

	End Sub
	''' <summary>
	''' Each call moves every active shot of all 65 enemies and 100 slots by one step, then handles
	''' leaving the area and hitting the player.
	''' </summary>
	Private Sub MoveTeki1_1_Arm_R_V5_Val0_0_0()

		Dim i As Integer
		Dim j As Integer

		For i = 0 To 64
			For j = 0 To 99
				If ch_Teki1_1_Arm_R_V5_Val0_0_0_active(i, j) = 1 Then
					ch_Teki1_1_Arm_R_V5_Val0_0_0_x(i, j) = ch_Teki1_1_Arm_R_V5_Val0_0_0_x(i, j) + ch_Teki1_1_Arm_R_V5_Val0_0_0_dx(i, j) * System.Math.Cos(ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(i, j))
					ch_Teki1_1_Arm_R_V5_Val0_0_0_y(i, j) = ch_Teki1_1_Arm_R_V5_Val0_0_0_y(i, j) + ch_Teki1_1_Arm_R_V5_Val0_0_0_dy(i, j) * System.Math.Sin(ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(i, j))
					' Shots are retired only past margins of 130 in x and 60 in y beyond the area
					' bounded by 0, B640 + WG * 2 and B720. A retired shot is parked far to the
					' right with zero speed and marked idle, so PutTeki can reuse its slot.
					If ch_Teki1_1_Arm_R_V5_Val0_0_0_x(i, j) <= -130 Or ch_Teki1_1_Arm_R_V5_Val0_0_0_x(i, j) >= B640 + WG * 2 + 130 Or ch_Teki1_1_Arm_R_V5_Val0_0_0_y(i, j) <= -60 Or ch_Teki1_1_Arm_R_V5_Val0_0_0_y(i, j) >= B720 + 60 Then
						ch_Teki1_1_Arm_R_V5_Val0_0_0_x(i, j) = B640 + 2550
						ch_Teki1_1_Arm_R_V5_Val0_0_0_y(i, j) = (B720 - 10) / 2
						ch_Teki1_1_Arm_R_V5_Val0_0_0_dx(i, j) = 0
						ch_Teki1_1_Arm_R_V5_Val0_0_0_dy(i, j) = 0
						ch_Teki1_1_Arm_R_V5_Val0_0_0_active(i, j) = 0
					End If
					' The hit test runs only for shots with x above 0, and only while the player
					' is active and not already hit. The hit box is 30 units wide and 40 tall,
					' offset 20 and 30 from the player's position.
					If ch_Teki1_1_Arm_R_V5_Val0_0_0_x(i, j) > 0 Then
						If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
							If ch_Teki1_1_Arm_R_V5_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_Arm_R_V5_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
								If ch_Teki1_1_Arm_R_V5_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_Arm_R_V5_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
									' Only the flag is set. The shot stays active and keeps
									' flying.
									ch_Jiki1_1_BonBon = 1
								End If
							End If
						End If
					End If
				End If
			Next j
		Next i

	End Sub
End Class
