' Spawns, steers and moves three-stream fans of enemy bullets, with up to 60 bullet slots for each
' emitter index Kazu0, and checks each bullet against the player's hit box. Per-slot state is kept
' in parallel arrays indexed (Kazu0, Kazu1), and each emitter has one volley counter. SetTeki is
' meant to run once per tick for an emitter. Every fifth tick it uses SetPtn5 to call PutTeki for
' one slot in each 20-slot stream, and PutTeki takes the launch point and heading from m_Back_No
' and the emitter's ch_Teki1_1 position and Rt1 values. MoveTeki then steps every active slot,
' retires those that leave the bounds, and raises ch_Jiki1_1_BonBon on a hit, while the Move_Ptn
' helpers can rewrite a slot's heading over time.
Option Strict Off
Option Explicit On

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	'キャラクターのタイプ敵1_1のバリエータ0のVey1=C_L_V3_Val0_0_0

	'---------------------------------------------------------------------------
	'ch_Teki1_1_C_L_V3_Val0_0_0
	'---------------------------------------------------------------------------
	Private Sub PutTeki1_1_C_L_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

		' Only an inactive slot is initialised. A slot whose bullet is still in flight is left
		' alone, so that volley goes out without it.
		If ch_Teki1_1_C_L_V3_Val0_0_0_active(Kazu0, Kazu1) = 0 Then

			' m_Back_No picks which emitter ranges fire and which offsets they use. Within each
			' value the Kazu0 ranges do not overlap, so at most one block sets x, y and dr.
			' Otherwise x, y and dr keep whatever values they already hold.
			If m_Back_No = 1 Then

				If Kazu0 >= 8 And Kazu0 <= 15 Then
					If Kazu1 >= 0 And Kazu1 <= 59 Then
						' Every slot of this emitter starts at the same point, whatever its
						' stream. The constants reduce to x = Px - 25 - 0.5*Rt1_2 and y = Py + 55
						' + 9.4*Rt1_3. For example, Px = 300, Py = 100, Rt1_2 = 10 and Rt1_3 = 2
						' give (270, 173.8).
						ch_Teki1_1_C_L_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 40
						ch_Teki1_1_C_L_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 43 - 47 + 9.4 * ch_Teki1_1_Rt1_3(Kazu0) + 160
					End If
					' Each stream is one 20-slot block with its own direction. At 90 degrees, with
					' y growing downward on the form, a bullet moves straight down.
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' Headings are in radians and grow 8 degrees per stream, so with Rt1_10 =
						' 0 the fan points 90, 98 and 106 degrees. Rt1_10 rotates the whole fan.
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 + ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If Kazu1 >= 40 And Kazu1 <= 59 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (106 + ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
				End If
				' These constants reduce to x = Px - 5 - 0.3*Rt1_2 and y = Py + 45 + 2*Rt1_3. The
				' fan is the same 90/98/106 set as the first block.
				If Kazu0 >= 28 And Kazu0 <= 30 Then
					If Kazu1 >= 0 And Kazu1 <= 59 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 20 - 0.3 * ch_Teki1_1_Rt1_2(Kazu0) + 20
						ch_Teki1_1_C_L_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 30 - 20 + 2 * ch_Teki1_1_Rt1_3(Kazu0) + 50
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 + ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If Kazu1 >= 40 And Kazu1 <= 59 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (106 + ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
				End If
				' The launch point lies on a circle of radius 56 around (Px + 15, Py + 201), at
				' the same angle as stream 0's heading. With Rt1_10 = 20 that angle is 120 degrees
				' (cos -0.5, sin 0.866), so the bullet starts at (Px - 13, Py + 249.5).
				If Kazu0 >= 31 And Kazu0 <= 37 Then
					If Kazu1 >= 0 And Kazu1 <= 59 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 56 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
						ch_Teki1_1_C_L_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 66 + 120 + 30 + 56 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' From here on the emitter value Rt1_10 counts 1.5 times, so a change of
						' 10 in it turns the fan by 15 degrees.
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If Kazu1 >= 40 And Kazu1 <= 59 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (106 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
				End If
				If Kazu0 = 56 Then
					If Kazu1 >= 0 And Kazu1 <= 59 Then
						' These constants reduce to x = Px - 10 - 0.4*Rt1_2 and y = Py + 73 +
						' 3*Rt1_3.
						ch_Teki1_1_C_L_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 25
						ch_Teki1_1_C_L_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 31 + 27 - 30 + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 60
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If Kazu1 >= 40 And Kazu1 <= 59 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (106 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
				End If
			End If

			If m_Back_No = 2 Then

				If Kazu0 = 15 Then
					If Kazu1 >= 0 And Kazu1 <= 59 Then
						' x shifts left with three emitter values, while y is a fixed Py + 176
						' that does not depend on the Rt1 values.
						ch_Teki1_1_C_L_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) - 3.3 * ch_Teki1_1_Rt1_3(Kazu0) - 4.6 * ch_Teki1_1_Rt1_4(Kazu0) + 30
						ch_Teki1_1_C_L_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 47 + 29 + 240
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If Kazu1 >= 40 And Kazu1 <= 59 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (106 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
				End If
				If Kazu0 >= 37 And Kazu0 <= 40 Then
					If Kazu1 >= 0 And Kazu1 <= 59 Then
						' The circle has radius 83 around (Px - 25 - 1.5*Rt1_2 - 5.7*Rt1_3, Py +
						' 11). The constants -25-40+15+25 and -15-55-83+63+71+30 fold to -25 and
						' 11.
						ch_Teki1_1_C_L_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 1.5 * ch_Teki1_1_Rt1_2(Kazu0) - 5.7 * ch_Teki1_1_Rt1_3(Kazu0) + 15 + 25 + 83 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
						ch_Teki1_1_C_L_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 55 - 83 + 63 + 71 + 30 + 83 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If Kazu1 >= 40 And Kazu1 <= 59 Then
						' For this emitter range the third stream is at 82 degrees instead of 106,
						' so the fan is 82/90/98, spread evenly on both sides of straight down.
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (82 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
				End If

				If Kazu0 = 56 Then
					If Kazu1 >= 0 And Kazu1 <= 59 Then
						' These constants reduce to x = Px - 15 - Rt1_2 - 3*Rt1_3 and y = Py +
						' 309.
						ch_Teki1_1_C_L_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - ch_Teki1_1_Rt1_2(Kazu0) - 3 * ch_Teki1_1_Rt1_3(Kazu0) + 5 + 25
						ch_Teki1_1_C_L_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 23 - 44 + 91 + 300
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If Kazu1 >= 40 And Kazu1 <= 59 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (82 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
				End If
			End If

			If m_Back_No = 3 Then

				If Kazu0 >= 20 And Kazu0 <= 24 Then
					If Kazu1 >= 0 And Kazu1 <= 59 Then
						' These constants reduce to x = Px - 10 - 1.1*Rt1_2 and y = Py + 14.
						ch_Teki1_1_C_L_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 1.1 * ch_Teki1_1_Rt1_2(Kazu0) + 25
						ch_Teki1_1_C_L_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 + 60
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' On this background these two ranges fire at 98/106/114, so the whole fan
						' leans 8 degrees further than the 90/98/106 set.
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (106 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If Kazu1 >= 40 And Kazu1 <= 59 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (114 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
				End If

				If Kazu0 >= 28 And Kazu0 <= 30 Then
					If Kazu1 >= 0 And Kazu1 <= 59 Then
						' The circle has radius 41 around (Px - 25 - 1.4*Rt1_2, Py + 15). The
						' point sits at 90 + 1.5*Rt1_10 degrees, 8 degrees behind stream 0's
						' heading.
						ch_Teki1_1_C_L_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 1.4 * ch_Teki1_1_Rt1_2(Kazu0) + 25 + 15 + 41 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
						ch_Teki1_1_C_L_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 20 + 41 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (106 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If Kazu1 >= 40 And Kazu1 <= 59 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (114 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
				End If
				If Kazu0 >= 31 And Kazu0 <= 35 Then
					If Kazu1 >= 0 And Kazu1 <= 59 Then
						' This is the same circle of radius 41, but centred at (Px - 25 -
						' 2.2*Rt1_2, Py - 35).
						ch_Teki1_1_C_L_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 2.2 * ch_Teki1_1_Rt1_2(Kazu0) + 25 + 15 + 41 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
						ch_Teki1_1_C_L_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 65 - 50 + 60 + 20 + 41 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (106 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If Kazu1 >= 40 And Kazu1 <= 59 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (114 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
				End If
				If Kazu0 >= 41 And Kazu0 <= 45 Then
					If Kazu1 >= 0 And Kazu1 <= 59 Then
						' The circle has radius 38 around (Px - 15 - 0.8*Rt1_2 - 3.1*Rt1_3, Py),
						' because the y constants add up to zero.
						ch_Teki1_1_C_L_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 15 + 15 + 38 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
						ch_Teki1_1_C_L_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 14 - 37 + 48 + 18 + 38 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If Kazu1 >= 40 And Kazu1 <= 59 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (82 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
				End If
				If Kazu0 = 56 Then
					If Kazu1 >= 0 And Kazu1 <= 59 Then
						' These constants reduce to x = Px - 10 - 0.1*Rt1_2 and y = Py + 84.
						ch_Teki1_1_C_L_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 0.1 * ch_Teki1_1_Rt1_2(Kazu0) + 25
						ch_Teki1_1_C_L_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 16 + 23 + 60
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If Kazu1 >= 40 And Kazu1 <= 59 Then
						ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (82 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
				End If

			End If

			' Both speed components are 13 per tick. MoveTeki scales them by cos and sin of dr, so
			' each bullet covers 13 units per tick along its heading.
			If Kazu1 >= 0 And Kazu1 <= 59 Then
				ch_Teki1_1_C_L_V3_Val0_0_0_dx(Kazu0, Kazu1) = 13
				ch_Teki1_1_C_L_V3_Val0_0_0_dy(Kazu0, Kazu1) = 13
			End If
			' Resetting drt restarts the Move_Ptn_No1 turning schedule for the new bullet.
			ch_Teki1_1_C_L_V3_Val0_0_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_C_L_V3_Val0_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_C_L_V3_Val0_0_0_stf(Kazu0, Kazu1) = 1
			ch_Teki1_1_C_L_V3_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_C_L_V3_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			' The slot is marked active last. It then stays closed to PutTeki until MoveTeki
			' retires it.
			ch_Teki1_1_C_L_V3_Val0_0_0_active(Kazu0, Kazu1) = 1

		End If

	End Sub
	'---------------------------------------------------------------------------
	'SetPtn5Teki1_1_C_L_V3_Val0_0_0
	'---------------------------------------------------------------------------
	Private Sub SetPtn5Teki1_1_C_L_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

		' A volley, one bullet per stream, fires when the emitter's counter reaches 5*i, so the
		' slots of a stream go out 5 ticks apart.
		If ch_Teki1_1_C_L_V3_Val0_0_0_cnt(Kazu0) = 5 * i Then
			PutTeki1_1_C_L_V3_Val0_0_0(Kazu0, i)
			' Streams are laid out in slot blocks 0-19, 20-39 and 40-59.
			PutTeki1_1_C_L_V3_Val0_0_0(Kazu0, 20 + i)
			PutTeki1_1_C_L_V3_Val0_0_0(Kazu0, 40 + i)
		End If

	End Sub
	'---------------------------------------------------------------------------
	'SetPtn3Teki1_1_C_L_V3_Val0_0_0
	'---------------------------------------------------------------------------
	Private Sub SetPtn3Teki1_1_C_L_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

		' This works the same way as the five-tick version but spaces the volleys 3 ticks apart.
		If ch_Teki1_1_C_L_V3_Val0_0_0_cnt(Kazu0) = 3 * i Then
			PutTeki1_1_C_L_V3_Val0_0_0(Kazu0, i)
			PutTeki1_1_C_L_V3_Val0_0_0(Kazu0, 20 + i)
			PutTeki1_1_C_L_V3_Val0_0_0(Kazu0, 40 + i)
		End If

	End Sub
	'---------------------------------------------------------------------------
	'SetTeki1_1_C_L_V3_Val0_0_0
	'---------------------------------------------------------------------------
	Private Sub SetTeki1_1_C_L_V3_Val0_0_0(ByVal Kazu0 As Integer)

		Dim i As Integer

		' The counter is advanced before the slot loop. After a reset, the loop therefore sees
		' counter values starting at 1.
		ch_Teki1_1_C_L_V3_Val0_0_0_cnt(Kazu0) += 1

		If m_Back_No = 1 Then
			' The emitters named here match the Kazu0 ranges that PutTeki handles for background
			' 1. The two adjacent ranges 28-30 and 31-37 are merged into one.
			If (Kazu0 >= 8 And Kazu0 <= 15) Or _
			   (Kazu0 >= 28 And Kazu0 <= 37) Or _
				Kazu0 = 56 Then
				' At most one i matches the counter on a given tick, so a call launches at most
				' one volley.
				For i = 0 To 19
					Call SetPtn5Teki1_1_C_L_V3_Val0_0_0(Kazu0, i)
				Next
				' The reset happens after the loop, so the tick where the counter is 95 still
				' fires i = 19. Traced: 94 fires nothing, 95 fires slot 19 and resets to 0, and
				' the next call sees 1. One cycle is 95 ticks long.
				If ch_Teki1_1_C_L_V3_Val0_0_0_cnt(Kazu0) >= 5 * 18 + 5 Then
					ch_Teki1_1_C_L_V3_Val0_0_0_cnt(Kazu0) = 0
				End If
			End If
		End If

		If m_Back_No = 2 Then
			' These emitters match the background 2 ranges in PutTeki: 15, 37-40 and 56.
			If Kazu0 = 15 Or _
			   (Kazu0 >= 37 And Kazu0 <= 40) Or _
				Kazu0 = 56 Then
				For i = 0 To 19
					Call SetPtn5Teki1_1_C_L_V3_Val0_0_0(Kazu0, i)
				Next
				If ch_Teki1_1_C_L_V3_Val0_0_0_cnt(Kazu0) >= 5 * 18 + 5 Then
					ch_Teki1_1_C_L_V3_Val0_0_0_cnt(Kazu0) = 0
				End If
			End If
		End If

		If m_Back_No = 3 Then
			' These emitters match the background 3 ranges in PutTeki, with 28-30 and 31-35
			' combined.
			If (Kazu0 >= 20 And Kazu0 <= 24) Or _
			   (Kazu0 >= 28 And Kazu0 <= 35) Or _
			   (Kazu0 >= 41 And Kazu0 <= 45) Or _
				Kazu0 = 56 Then
				For i = 0 To 19
					Call SetPtn5Teki1_1_C_L_V3_Val0_0_0(Kazu0, i)
				Next
				If ch_Teki1_1_C_L_V3_Val0_0_0_cnt(Kazu0) >= 5 * 18 + 5 Then
					ch_Teki1_1_C_L_V3_Val0_0_0_cnt(Kazu0) = 0
				End If
			End If
		End If

	End Sub
	'---------------------------------------------------------------------------
	'Move_Ptn_No1_Teki1_1_C_L_V3_1_Val0_0_0
	'---------------------------------------------------------------------------
	Private Sub Move_Ptn_No1_Teki1_1_C_L_V3_1_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer)

		' This sets a fixed heading, converting whole degrees to radians. 180 gives pi, which
		' moves the bullet in the negative x direction.
		ch_Teki1_1_C_L_V3_Val0_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180

	End Sub
	'---------------------------------------------------------------------------
	'Move_Ptn_No1_Teki1_1_C_L_V3_Val0_0_0
	'---------------------------------------------------------------------------
	Private Sub Move_Ptn_No1_Teki1_1_C_L_V3_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)

		' drt counts this slot's ticks under this schedule and is reset to zero by PutTeki.
		ch_Teki1_1_C_L_V3_Val0_0_0_drt(ie0, ie1) += 1

		' For ticks 1 to 11 the heading is held at KakuDo0 degrees, which overwrites the angle
		' PutTeki chose.
		If ch_Teki1_1_C_L_V3_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_C_L_V3_Val0_0_0_drt(ie0, ie1) <= 11 Then
			ch_Teki1_1_C_L_V3_Val0_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180
		End If

		' For the 63 ticks from 12 to 74 the heading turns by KakuDo1 degrees each tick. For
		' example, KakuDo1 = 0.5 adds 31.5 degrees in total.
		If ch_Teki1_1_C_L_V3_Val0_0_0_drt(ie0, ie1) >= 12 And ch_Teki1_1_C_L_V3_Val0_0_0_drt(ie0, ie1) <= 74 Then
			ch_Teki1_1_C_L_V3_Val0_0_0_dr(ie0, ie1) += KakuDo1 * Math.PI / 180
		End If

		' For the 326 ticks from 75 to 400 the heading turns by KakuDo2 degrees each tick.
		If ch_Teki1_1_C_L_V3_Val0_0_0_drt(ie0, ie1) >= 75 And ch_Teki1_1_C_L_V3_Val0_0_0_drt(ie0, ie1) <= 400 Then
			ch_Teki1_1_C_L_V3_Val0_0_0_dr(ie0, ie1) += KakuDo2 * Math.PI / 180
		End If

		' After tick 400 drt returns to 0, so the next call counts 1 and snaps the heading back to
		' KakuDo0.
		If ch_Teki1_1_C_L_V3_Val0_0_0_drt(ie0, ie1) >= 401 Then
			ch_Teki1_1_C_L_V3_Val0_0_0_drt(ie0, ie1) = 0
		End If

	End Sub
	'---------------------------------------------------------------------------
	'MoveTeki1_1_C_L_V3_Val0_0_0
	'---------------------------------------------------------------------------
	Private Sub MoveTeki1_1_C_L_V3_Val0_0_0()

		Dim Kazu0 As Integer
		Dim Kazu1 As Integer

		' The loop bounds are fixed, so every per-slot array must allow emitter indices 0-64 and
		' slot indices 0-59.
		For Kazu0 = 0 To 64
			For Kazu1 = 0 To 59
				If ch_Teki1_1_C_L_V3_Val0_0_0_active(Kazu0, Kazu1) = 1 Then

					' Example: with dr at 98 degrees and speed 13, x changes by about -1.81 and y
					' by about +12.87 per tick, a slight drift to the left while falling.
					ch_Teki1_1_C_L_V3_Val0_0_0_x(Kazu0, Kazu1) += ch_Teki1_1_C_L_V3_Val0_0_0_dx(Kazu0, Kazu1) * Math.Cos(ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1))
					ch_Teki1_1_C_L_V3_Val0_0_0_y(Kazu0, Kazu1) += ch_Teki1_1_C_L_V3_Val0_0_0_dy(Kazu0, Kazu1) * Math.Sin(ch_Teki1_1_C_L_V3_Val0_0_0_dr(Kazu0, Kazu1))

					' A bullet is removed only once x leaves -130..B640+2*WG+130 or y leaves
					' -60..B720+60.
					If ch_Teki1_1_C_L_V3_Val0_0_0_x(Kazu0, Kazu1) <= -130 Or _
					   ch_Teki1_1_C_L_V3_Val0_0_0_x(Kazu0, Kazu1) >= B640 + WG * 2 + 130 Or _
					   ch_Teki1_1_C_L_V3_Val0_0_0_y(Kazu0, Kazu1) <= -60 Or _
					   ch_Teki1_1_C_L_V3_Val0_0_0_y(Kazu0, Kazu1) >= B720 + 60 Then

						' A retired bullet is parked far to the right of the play width, at mid
						' height, with zero speed. That keeps it clear of the player until PutTeki
						' reuses the slot.
						ch_Teki1_1_C_L_V3_Val0_0_0_x(Kazu0, Kazu1) = B640 + 2550
						ch_Teki1_1_C_L_V3_Val0_0_0_y(Kazu0, Kazu1) = (B720 - 10) / 2
						ch_Teki1_1_C_L_V3_Val0_0_0_dx(Kazu0, Kazu1) = 0
						ch_Teki1_1_C_L_V3_Val0_0_0_dy(Kazu0, Kazu1) = 0
						ch_Teki1_1_C_L_V3_Val0_0_0_active(Kazu0, Kazu1) = 0
					End If

					' The hit test runs only at positive x, so a bullet in the band from -130 to 0
					' cannot hit. It also runs in the same pass that parks a bullet.
					If ch_Teki1_1_C_L_V3_Val0_0_0_x(Kazu0, Kazu1) > 0 Then
						' A hit is tested only while the player is active and not already hit, so
						' once ch_Jiki1_1_BonBon is set, no later bullet in this or later passes
						' changes it.
						If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
							' The hit box is 30 wide (Px+20 to Px+50) and 40 tall (Py+30 to
							' Py+70), both edges included. The bullet itself stays active after a
							' hit.
							If ch_Teki1_1_C_L_V3_Val0_0_0_x(Kazu0, Kazu1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_L_V3_Val0_0_0_x(Kazu0, Kazu1) <= ch_Jiki1_1_Px + 50 Then
								If ch_Teki1_1_C_L_V3_Val0_0_0_y(Kazu0, Kazu1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_L_V3_Val0_0_0_y(Kazu0, Kazu1) <= ch_Jiki1_1_Py + 70 Then
									ch_Jiki1_1_BonBon = 1
								End If
							End If
						End If
					End If

				End If
			Next
		Next

	End Sub

End Class
