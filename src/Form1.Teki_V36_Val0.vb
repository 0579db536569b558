' Spawns, moves and hit-tests rings of shots stored in parallel arrays indexed by (Kazu0, Kazu1),
' with up to 36 shots per Kazu0. Repeated calls to SetTeki1_1_V36_Val0_0_0 step a per-Kazu0
' counter. On matching counts, Put_Ptn_Teki1_1_V36_Val0_0_0 calls PutTeki1_1_V36_Val0_0_0, which
' sets one slot's start point and heading from m_Back_No and Kazu0, then makes it active.
' MoveTeki1_1_V36_Val0_0_0 advances every active slot, parks and deactivates any that leave the
' margins, and sets ch_Jiki1_1_BonBon when one enters the box around ch_Jiki1_1_Px/Py.
' InitTeki1_1_V36_Val0_0_1 returns every slot of the parallel _1 arrays to that same parked,
' inactive state.
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	'
	'
	'
	'
	'
	'
	'
	Private Sub PutTeki1_1_V36_Val0_0_0(Kazu0 As Integer, Kazu1 As Integer)
		With Me
			' A slot is placed only when it is inactive, so a shot still flying from the previous
			' counter cycle keeps its slot and the new shot for that slot is skipped.
			If .ch_Teki1_1_V36_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
				'
				If .m_Back_No = 1 Then
					If Kazu0 >= 8 And Kazu0 <= 10 Then
						' The start point lies on a circle of radius 34 about (Px+15, Py+15) at
						' angle 180+1.5*Rt1_10 degrees; e.g. Rt1_10=0 gives (Px-19, Py+15), and
						' Rt1_10=60 gives 270 degrees, so (Px+15, Py-19).
						.ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = .ch_Teki1_1_Px(Kazu0) + 15 + 34.0 * Math.Cos((180.0 + 1.5 * .ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0)
						.ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = .ch_Teki1_1_Py(Kazu0) + 15 + 34.0 * Math.Sin((180.0 + 1.5 * .ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0)
						' The heading in radians is 360 degrees plus the muzzle angle, minus 10
						' degrees per Kazu1; the extra full turn does not change cos or sin. Kazu1
						' 0..35 steps through 0..350 degrees, a full ring; with Rt1_10=0 and
						' Kazu1=3 it is 510, the same as 150 degrees. Kazu0=9 adds the step, so
						' its ring turns the other way.
						If Kazu0 = 8 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 360.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + (180.0 + 1.5 * .ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0
						If Kazu0 = 9 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 360.0 * Math.PI / 180.0 + 10 * Kazu1 * Math.PI / 180.0 + (180.0 + 1.5 * .ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0
						If Kazu0 = 10 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 360.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + (180.0 + 1.5 * .ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0
					End If
					' Same muzzle circle and fan as 8..10, but with radius 60 instead of 34.
					If Kazu0 >= 11 And Kazu0 <= 15 Then
						.ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = .ch_Teki1_1_Px(Kazu0) + 15 + 60.0 * Math.Cos((180.0 + 1.5 * .ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0)
						.ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = .ch_Teki1_1_Py(Kazu0) + 15 + 60.0 * Math.Sin((180.0 + 1.5 * .ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0)
						If Kazu0 = 11 Or Kazu0 = 14 Or Kazu0 = 15 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 360.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + (180.0 + 1.5 * .ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0
						If Kazu0 = 12 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 360.0 * Math.PI / 180.0 + 10 * Kazu1 * Math.PI / 180.0 + (180.0 + 1.5 * .ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0
						If Kazu0 = 13 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 360.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + (180.0 + 1.5 * .ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0
					End If
					If Kazu0 >= 28 And Kazu0 <= 30 Then
						' The x offset is -45 less 0.9*Rt1_2 and 2.5*Rt1_3. The y constants sum to
						' +48, giving Py+48-7*Rt1_3.
						.ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = .ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.9 * .ch_Teki1_1_Rt1_2(Kazu0) - 2.5 * .ch_Teki1_1_Rt1_3(Kazu0)
						.ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = .ch_Teki1_1_Py(Kazu0) - 15 - 25 - 38 + 70 - 7 * .ch_Teki1_1_Rt1_3(Kazu0) + 56
						' 270+180 degrees is 450, the same as 90: at Kazu1=0 cos is 0 and sin is
						' 1, so the shot moves only in +y. Each Kazu1 turns it another 10 degrees;
						' with the minus sign, Kazu1=9 reaches 360, pure +x.
						If Kazu0 = 28 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
						If Kazu0 = 29 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 + 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
						If Kazu0 = 30 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
					End If
					If Kazu0 >= 31 And Kazu0 <= 37 Then
						.ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = .ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.9 * .ch_Teki1_1_Rt1_2(Kazu0) - 2.5 * .ch_Teki1_1_Rt1_3(Kazu0)
						' Same as 28..30 except that the y term uses Rt1_4 instead of Rt1_3.
						.ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = .ch_Teki1_1_Py(Kazu0) - 15 - 25 - 38 + 70 - 7 * .ch_Teki1_1_Rt1_4(Kazu0) + 56
						If Kazu0 = 31 Or Kazu0 = 34 Or Kazu0 = 37 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
						If Kazu0 = 32 Or Kazu0 = 35 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 + 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
						If Kazu0 = 33 Or Kazu0 = 36 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
					End If
					If Kazu0 >= 41 And Kazu0 <= 43 Then
						.ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = .ch_Teki1_1_Px(Kazu0) - 20 - 35 - 0.8 * .ch_Teki1_1_Rt1_2(Kazu0) - 2.2 * .ch_Teki1_1_Rt1_3(Kazu0)
						' Constants sum to -55 in x and -27 in y; y has no Rt term.
						.ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = .ch_Teki1_1_Py(Kazu0) - 15 - 31 - 51 + 70
						If Kazu0 = 41 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
						If Kazu0 = 42 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 + 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
						If Kazu0 = 43 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
					End If
					If Kazu0 = 56 Then
						' Constants sum to -102 in x (-60-75+33) and +91 in y.
						.ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = .ch_Teki1_1_Px(Kazu0) - 60 - 75 - 2.3 * .ch_Teki1_1_Rt1_2(Kazu0) - 2.2 * .ch_Teki1_1_Rt1_3(Kazu0) - 2.9 * .ch_Teki1_1_Rt1_4(Kazu0) + 33.0
						.ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = .ch_Teki1_1_Py(Kazu0) - 15 - 53 - 67 + 95 + 131
						.ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
					End If
				End If
				'
				If .m_Back_No = 2 Then
					If Kazu0 >= 8 And Kazu0 <= 10 Then
						' Constants sum to -15 in x and +46 in y.
						.ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = .ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.4 * .ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * .ch_Teki1_1_Rt1_3(Kazu0) + 30.0
						.ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = .ch_Teki1_1_Py(Kazu0) - 15 - 31 + 42 + 50
						If Kazu0 = 8 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
						If Kazu0 = 9 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 + 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
						If Kazu0 = 10 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
					End If
					If Kazu0 = 15 Then
						' Constants sum to -143 in x and +55 in y.
						.ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = .ch_Teki1_1_Px(Kazu0) - 65 - 80 - 0.4 * .ch_Teki1_1_Rt1_2(Kazu0) - 3.3 * .ch_Teki1_1_Rt1_3(Kazu0) - 4.6 * .ch_Teki1_1_Rt1_4(Kazu0) - 38.0 + 40.0
						.ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = .ch_Teki1_1_Py(Kazu0) - 15 - 31 - 47 + 29 + 39 + 80
						.ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
					End If
					If Kazu0 >= 16 And Kazu0 <= 27 Then
						' Same radius-34 muzzle circle as the 8..10 group under m_Back_No 1.
						.ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = .ch_Teki1_1_Px(Kazu0) + 15 + 34.0 * Math.Cos((180.0 + 1.5 * .ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0)
						.ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = .ch_Teki1_1_Py(Kazu0) + 15 + 34.0 * Math.Sin((180.0 + 1.5 * .ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0)
						If Kazu0 = 8000 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 360.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + (180.0 + 1.5 * .ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0
						' Even Kazu0 in 16..26 fan with +10 degrees per Kazu1 and odd ones with
						' -10, so neighbouring indices spin opposite ways.
						If Kazu0 = 16 Or Kazu0 = 18 Or Kazu0 = 20 Or Kazu0 = 22 Or Kazu0 = 24 Or Kazu0 = 26 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 360.0 * Math.PI / 180.0 + 10 * Kazu1 * Math.PI / 180.0 + (180.0 + 1.5 * .ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0
						If Kazu0 = 17 Or Kazu0 = 19 Or Kazu0 = 21 Or Kazu0 = 23 Or Kazu0 = 25 Or Kazu0 = 27 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 360.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + (180.0 + 1.5 * .ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0
					End If
					If Kazu0 >= 28 And Kazu0 <= 30 Then
						' Offset is Px-10-0.4*Rt1_2 and Py+14; all three indices share one heading
						' rule, unlike the 28..30 group under m_Back_No 1.
						.ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = .ch_Teki1_1_Px(Kazu0) - 10 - 25 - 0.4 * .ch_Teki1_1_Rt1_2(Kazu0) + 25.0
						.ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = .ch_Teki1_1_Py(Kazu0) - 15 - 31 + 60
						.ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
					End If
					If Kazu0 >= 37 And Kazu0 <= 40 Then
						.ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = .ch_Teki1_1_Px(Kazu0) - 25 - 40 - 1.5 * .ch_Teki1_1_Rt1_2(Kazu0) - 5.7 * .ch_Teki1_1_Rt1_3(Kazu0)
						' Constants sum to -65 in x and +39 in y.
						.ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = .ch_Teki1_1_Py(Kazu0) - 15 - 55 - 83 + 63 + 129
						.ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
					End If
					If Kazu0 = 56 Then
						' Constants sum to -98 in x (-45-60+60-53) and -37 in y.
						.ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = .ch_Teki1_1_Px(Kazu0) - 45 - 60 - .ch_Teki1_1_Rt1_2(Kazu0) - 3 * .ch_Teki1_1_Rt1_3(Kazu0) - 2 * .ch_Teki1_1_Rt1_4(Kazu0) - 7.1 * .ch_Teki1_1_Rt1_5(Kazu0) + 60.0 - 53.0
						.ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = .ch_Teki1_1_Py(Kazu0) - 15 - 23 - 44 + 14 - 57 + 88
						.ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
					End If
				End If
				'
				If .m_Back_No = 3 Then
					' y offset: -15 + 19 + 36 = +40.
					If Kazu0 >= 10 And Kazu0 <= 19 Then
						' x is a fixed Px-38 with no Rt terms.
						.ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = .ch_Teki1_1_Px(Kazu0) - 38
						.ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = .ch_Teki1_1_Py(Kazu0) - 15 + 19 + 36
						If Kazu0 = 10 Or Kazu0 = 13 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
						If Kazu0 = 11 Or (Kazu0 >= 14 And Kazu0 <= 16) Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 + 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
						If Kazu0 = 12 Or (Kazu0 >= 17 And Kazu0 <= 19) Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
					End If
					If Kazu0 >= 25 And Kazu0 <= 27 Then
						.ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = .ch_Teki1_1_Px(Kazu0) + 15 + 34.0 * Math.Cos((180.0 + 1.5 * .ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0)
						.ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = .ch_Teki1_1_Py(Kazu0) + 15 + 34.0 * Math.Sin((180.0 + 1.5 * .ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0)
						.ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 360.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + (180.0 + 1.5 * .ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0
					End If
					If Kazu0 >= 28 And Kazu0 <= 30 Then
						' Offset is Px-51-1.4*Rt1_2 and Py+83.
						.ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = .ch_Teki1_1_Px(Kazu0) - 25 - 40 - 1.4 * .ch_Teki1_1_Rt1_2(Kazu0) + 14.0
						.ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = .ch_Teki1_1_Py(Kazu0) - 65 + 148
						If Kazu0 = 28 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
						If Kazu0 = 29 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 + 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
						If Kazu0 = 30 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
					End If
					If Kazu0 >= 31 And Kazu0 <= 35 Then
						.ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = .ch_Teki1_1_Px(Kazu0) - 25 - 40 - 2.2 * .ch_Teki1_1_Rt1_2(Kazu0) + 14.0
						' y is Py+33, which is 50 above the 28..30 group; x uses 2.2*Rt1_2.
						.ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = .ch_Teki1_1_Py(Kazu0) - 65 - 50 + 148
						If Kazu0 = 31 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
						If Kazu0 = 32 Or Kazu0 = 34 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 + 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
						If Kazu0 = 33 Or Kazu0 = 35 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
					End If
					If Kazu0 >= 41 And Kazu0 <= 43 Then
						.ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = .ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.8 * .ch_Teki1_1_Rt1_2(Kazu0) - 3.1 * .ch_Teki1_1_Rt1_3(Kazu0)
						' Constants sum to -45 in x and +9 in y.
						.ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = .ch_Teki1_1_Py(Kazu0) - 15 - 14 - 37 + 75
						If Kazu0 = 41 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
						If Kazu0 = 42 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 + 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
						If Kazu0 = 43 Then .ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
					End If
					If Kazu0 = 44 Or Kazu0 = 45 Then
						' Constants sum to -35 in x and +14 in y.
						.ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = .ch_Teki1_1_Px(Kazu0) - 35 - 50 - 0.8 * .ch_Teki1_1_Rt1_2(Kazu0) - 3.1 * .ch_Teki1_1_Rt1_3(Kazu0) - 3.2 * .ch_Teki1_1_Rt1_4(Kazu0) + 50.0
						.ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = .ch_Teki1_1_Py(Kazu0) - 15 - 14 - 37 - 60 + 140
						.ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
					End If
					If Kazu0 = 56 Then
						.ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = .ch_Teki1_1_Px(Kazu0) - 75 - 90 - 1.2 * .ch_Teki1_1_Rt1_2(Kazu0) - 3.3 * .ch_Teki1_1_Rt1_3(Kazu0) - 60.0 - 10.0 + 90.0 - 69.0
						' The constants add up to -46 in y.
						' In x they add up to -214.
						.ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = .ch_Teki1_1_Py(Kazu0) - 15 - 19 - 30 - 26 - 27 + 71
						.ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 270.0 * Math.PI / 180.0 - 10 * Kazu1 * Math.PI / 180.0 + 180.0 * Math.PI / 180.0
					End If
				End If
				'
				If Kazu1 >= 0 And Kazu1 <= 35 Then
					' dx and dy are both 15, so each MoveTeki step moves the shot 15 units in a
					' straight line along dr.
					.ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 15
					.ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 15
				End If
				' The remaining per-shot fields are zeroed so that a reused slot starts from a
				' clean state.
				.ch_Teki1_1_V36_Val0_0_0_drt(Kazu0, Kazu1) = 0
				.ch_Teki1_1_V36_Val0_0_0_acnt(Kazu0, Kazu1) = 0
				.ch_Teki1_1_V36_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
				.ch_Teki1_1_V36_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
				' Setting active last hands the slot to MoveTeki1_1_V36_Val0_0_0, which only
				' processes slots whose value is 1.
				.ch_Teki1_1_V36_Val0_0_0_active(Kazu0, Kazu1) = 1
				'
			End If
		End With
	End Sub
	'
	Private Sub Put_Ptn_Teki1_1_V36_Val0_0_0(Kazu0 As Integer, ie1 As Integer)
		With Me
			' Slot ie1 fires when the counter reaches 2+2*ie1: ie1=0 at 2 and ie1=35 at 72. The
			' values are distinct, so at most one slot fires per counter value and odd counts fire
			' none.
			If .ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 2 + ie1 * 2 Then
				' The _0 placer runs first, then the _1 placer with the same two indices.
				.PutTeki1_1_V36_Val0_0_0(Kazu0, ie1)
				.PutTeki1_1_V36_Val0_0_1(Kazu0, ie1)
			End If
		End With
	End Sub
	'
	Private Sub SetTeki1_1_V36_Val0_0_0(Kazu0 As Integer)
		With Me
			'
			If .m_Back_No = 1 Then
				' These Kazu0 ranges match the position branches for m_Back_No 1 in
				' PutTeki1_1_V36_Val0_0_0.
				If (Kazu0 >= 8 And Kazu0 <= 15) Or _
				   (Kazu0 >= 28 And Kazu0 <= 37) Or _
				   (Kazu0 >= 41 And Kazu0 <= 43) Or _
				   (Kazu0 = 56) Then
					' The counter is raised before the scan. Right after a reset, the first call
					' yields 1 and fires nothing, and the second yields 2 and fires slot 0.
					.ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) += 1
					For ie1 As Integer = 0 To 35 'ソース制約(1<=Val<=999)
						.Put_Ptn_Teki1_1_V36_Val0_0_0(Kazu0, ie1)
					Next
					' 72 is the trigger value of the last slot (2+2*35). The reset comes after the
					' scan, so slot 35 fires before the counter wraps; one cycle is 72 calls, with
					' one shot every second call.
					If .ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) >= 2 * 36 Then
						.ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 0
					End If
				End If
			End If
			'
			If .m_Back_No = 2 Then
				' 16..30 covers both the 16..27 ring group and the 28..30 group placed for
				' m_Back_No 2.
				If (Kazu0 >= 8 And Kazu0 <= 10) Or Kazu0 = 15 Or (Kazu0 >= 16 And Kazu0 <= 30) Or (Kazu0 >= 37 And Kazu0 <= 40) Or (Kazu0 = 56) Then
					.ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) += 1
					For ie1 As Integer = 0 To 35 'ソース制約(1<=Val<=999)
						.Put_Ptn_Teki1_1_V36_Val0_0_0(Kazu0, ie1)
					Next
					If .ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) >= 2 * 36 Then
						.ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 0
					End If
				End If
			End If
			'
			If .m_Back_No = 3 Then
				' These ranges match the m_Back_No 3 branches: 10..19, 25..27, 28..30, 31..35,
				' 41..43, 44..45 and 56.
				If (Kazu0 >= 10 And Kazu0 <= 19) Or (Kazu0 >= 25 And Kazu0 <= 35) Or (Kazu0 >= 41 And Kazu0 <= 45) Or (Kazu0 = 56) Then
					.ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) += 1
					For ie1 As Integer = 0 To 35 'ソース制約(1<=Val<=999)
						.Put_Ptn_Teki1_1_V36_Val0_0_0(Kazu0, ie1)
					Next
					If .ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) >= 2 * 36 Then
						.ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 0
					End If
				End If
				'
			End If
			'
		End With
	End Sub
	'
	Private Sub MoveTeki1_1_V36_Val0_0_0()
		With Me
			' All 65 first indices are scanned, although SetTeki only uses indices up to 56.
			For [iN] As Integer = 0 To 64 'ソース制約(1<=Val<=999)
				For Kazu1 As Integer = 0 To 35 'ソース制約(1<=Val<=999)
					If .ch_Teki1_1_V36_Val0_0_0_active([iN], Kazu1) = 1 Then
						'
						.ch_Teki1_1_V36_Val0_0_0_x([iN], Kazu1) += .ch_Teki1_1_V36_Val0_0_0_dx([iN], Kazu1) * Math.Cos(.ch_Teki1_1_V36_Val0_0_0_dr([iN], Kazu1))
						.ch_Teki1_1_V36_Val0_0_0_y([iN], Kazu1) += .ch_Teki1_1_V36_Val0_0_0_dy([iN], Kazu1) * Math.Sin(.ch_Teki1_1_V36_Val0_0_0_dr([iN], Kazu1))
						'
						If .ch_Teki1_1_V36_Val0_0_0_x([iN], Kazu1) <= 0 - 130 _
						Or .ch_Teki1_1_V36_Val0_0_0_x([iN], Kazu1) >= B640 + WG * 2 + 130 _
						Or .ch_Teki1_1_V36_Val0_0_0_y([iN], Kazu1) <= 0 - 60 _
						Or .ch_Teki1_1_V36_Val0_0_0_y([iN], Kazu1) >= B720 + 60 Then
							' Past the margins (130 beyond the x bounds, 60 beyond the y bounds),
							' the shot is parked at the same spot InitTeki uses, stopped and
							' deactivated, which frees the slot for PutTeki.
							.ch_Teki1_1_V36_Val0_0_0_x([iN], Kazu1) = B640 + 2550
							.ch_Teki1_1_V36_Val0_0_0_y([iN], Kazu1) = (B720 - 10) / 2.0
							.ch_Teki1_1_V36_Val0_0_0_dx([iN], Kazu1) = 0
							.ch_Teki1_1_V36_Val0_0_0_dy([iN], Kazu1) = 0
							.ch_Teki1_1_V36_Val0_0_0_active([iN], Kazu1) = 0
						End If
						'
						If .ch_Teki1_1_V36_Val0_0_0_x([iN], Kazu1) > 0 Then
							' ch_Jiki1_1_BonBon is set only while ch_Jiki1_1_Active is 1 and
							' BonBon is still 0; the shot itself stays active and keeps moving
							' after a hit.
							If .ch_Jiki1_1_Active = 1 And .ch_Jiki1_1_BonBon = 0 Then
								' The hit box is 10 wide and 40 tall, with inclusive edges, offset
								' (20, 30) from ch_Jiki1_1_Px/Py; e.g. Px=100 and Py=200 give x in
								' 120..130 and y in 230..270.
								If .ch_Teki1_1_V36_Val0_0_0_x([iN], Kazu1) >= .ch_Jiki1_1_Px + 20 And .ch_Teki1_1_V36_Val0_0_0_x([iN], Kazu1) <= .ch_Jiki1_1_Px + 30 Then
									If .ch_Teki1_1_V36_Val0_0_0_y([iN], Kazu1) >= .ch_Jiki1_1_Py + 30 And .ch_Teki1_1_V36_Val0_0_0_y([iN], Kazu1) <= .ch_Jiki1_1_Py + 70 Then
										.ch_Jiki1_1_BonBon = 1
									End If
								End If
							End If
						End If
						'
					End If
					'
				Next
			Next
		End With
	End Sub
	'
	Private Sub InitTeki1_1_V36_Val0_0_1()
		With Me
			For [iN] As Integer = 0 To 64 'ソース制約(1<=Val<=999)
				For Kazu1 As Integer = 0 To 35 'ソース制約(1<=Val<=999)
					'
					.ch_Teki1_1_V36_Val0_0_1_x([iN], Kazu1) = B640 + 2550
					.ch_Teki1_1_V36_Val0_0_1_y([iN], Kazu1) = (B720 - 10) / 2.0
					.ch_Teki1_1_V36_Val0_0_1_dx([iN], Kazu1) = 0
					.ch_Teki1_1_V36_Val0_0_1_dy([iN], Kazu1) = 0
					.ch_Teki1_1_V36_Val0_0_1_dr([iN], Kazu1) = 0.0
					.ch_Teki1_1_V36_Val0_0_1_drt([iN], Kazu1) = 0
					.ch_Teki1_1_V36_Val0_0_1_acnt([iN], Kazu1) = 0
					.ch_Teki1_1_V36_Val0_0_1_bonbon([iN], Kazu1) = 0
					.ch_Teki1_1_V36_Val0_0_1_bonbon_cnt([iN], Kazu1) = 0
					.ch_Teki1_1_V36_Val0_0_1_active([iN], Kazu1) = 0
					'
				Next
				' The per-index counter is cleared once all 36 slots of that index are reset.
				.ch_Teki1_1_V36_Val0_0_1_cnt([iN]) = 0
				'
			Next
		End With
	End Sub
	'
End Class
