' Draws, spawns, moves and resets rings of aimed bullets. The bullets live in parallel
' two-dimensional arrays indexed by a firing row (Kazu0, 0 to 64) and a slot (Kazu1, 0 to 107),
' and m_Back_No picks which rows and sprites take part. For the Val1 set, Init parks every slot
' off screen. Set advances a per-row counter and, on fixed ticks, has Put arm blocks of 18 slots
' as full 360-degree rings aimed at the ch_Jiki1_1 target. Move advances every active slot,
' retires those that leave the play area and flags a hit on the target, and Draw renders active
' slots rotated to their heading. The Val0 draw and the Val2 init work on their own arrays in the
' same layout.
Imports System.Math
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Renders every active Val0 slot onto CanvasWork, with m_Back_No choosing both the rows
	''' scanned and the sprite for each row range; active rows outside the listed ranges are not
	''' drawn. Each bullet gets its own Graphics and Matrix. The matrix rotates about the bullet's
	''' (x, y) by dr converted from radians to degrees minus 90, rounded by CInt to whole degrees.
	''' For example, dr = PI gives 180 - 90 = 90 degrees.
	''' </summary>
	Private Sub DrawTeki1_1_V18_108_En_L_Val0_0_0(ByVal CanvasWork As Bitmap)
		If m_Back_No = 1 Then
			For Kazu0 As Integer = 31 To 43
				For Kazu1 As Integer = 0 To 107
					If ch_Teki1_1_V18_108_En_L_Val0_0_0_active(Kazu0, Kazu1) = 1 Then

						Dim CanvasWork_graphics As Graphics
						Dim m As New System.Drawing.Drawing2D.Matrix
						m.RotateAt(CInt((-90 + (ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(Kazu0, Kazu1) * 180 / PI))), New Point(CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1))))
						With CanvasWork
							CanvasWork_graphics = Graphics.FromImage(CanvasWork)
							With CanvasWork_graphics
								.Transform = m
								' The ranges 31-37, 38-40 and 41-43 don't overlap, so each bullet
								' gets one sprite. Each destination rectangle starts half its
								' width and height up and left of (x, y), so 18x38 drawn at (x -
								' 9, y - 19) is centered on the rotation pivot.
								If Kazu0 >= 31 And Kazu0 <= 37 Then
									.DrawImage(PicSt1_Sfs1_2_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) - 9), CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) - 19)), New Size(18, 38)), New Rectangle(New Point(0, 0), New Size(18, 38)), GraphicsUnit.Pixel)
								End If 'Kazu0 >= 31 And Kazu0 <= 37 Then
								If Kazu0 >= 38 And Kazu0 <= 40 Then
									.DrawImage(PicSt1_Sfs2_13_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) - 8), CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) - 20)), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
								End If 'Kazu0 >= 38 And Kazu0 <= 40 Then
								If Kazu0 >= 41 And Kazu0 <= 43 Then
									.DrawImage(PicSt1_Sfs3_4_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) - 6), CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) - 18)), New Size(12, 36)), New Rectangle(New Point(0, 0), New Size(12, 36)), GraphicsUnit.Pixel)
								End If 'Kazu0 >= 41 And Kazu0 <= 43 Then
							End With 'With CanvasWork_graphics
							' Both objects are released here before the next bullet creates its
							' own pair.
							CanvasWork_graphics.Dispose()
							m.Dispose()
						End With 'With CanvasWork
					End If 'ch_Teki1_1_V18_108_En_L_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
				Next Kazu1
			Next Kazu0

			' Row 56 alone uses a 12x40 sprite, with the same rotate-and-center steps.
			For Kazu0 As Integer = 56 To 56
				For Kazu1 As Integer = 0 To 107
					If ch_Teki1_1_V18_108_En_L_Val0_0_0_active(Kazu0, Kazu1) = 1 Then

						Dim CanvasWork_graphics As Graphics
						Dim m As New System.Drawing.Drawing2D.Matrix
						m.RotateAt(CInt((-90 + (ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(Kazu0, Kazu1) * 180 / PI))), New Point(CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1))))
						With CanvasWork
							CanvasWork_graphics = Graphics.FromImage(CanvasWork)
							With CanvasWork_graphics
								.Transform = m
								.DrawImage(PicSt1_Fbs1_6_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) - 6), CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) - 20)), New Size(12, 40)), New Rectangle(New Point(0, 0), New Size(12, 40)), GraphicsUnit.Pixel)
							End With 'With CanvasWork_graphics
						End With 'With CanvasWork
					End If 'ch_Teki1_1_V18_108_En_L_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
				Next Kazu1
			Next Kazu0
		End If 'm_Back_No = 1 Then

		'石(ビームが一発当たっても大丈夫)
		If m_Back_No = 2 Then
			' For m_Back_No = 2, row 15 is drawn with a 14x46 sprite centered at (x - 7, y - 23).
			For Kazu0 As Integer = 15 To 15
				For Kazu1 As Integer = 0 To 107
					If ch_Teki1_1_V18_108_En_L_Val0_0_0_active(Kazu0, Kazu1) = 1 Then

						Dim CanvasWork_graphics As Graphics
						Dim m As New System.Drawing.Drawing2D.Matrix
						m.RotateAt(CInt((-90 + (ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(Kazu0, Kazu1) * 180 / PI))), New Point(CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1))))
						With CanvasWork
							CanvasWork_graphics = Graphics.FromImage(CanvasWork)
							With CanvasWork_graphics
								.Transform = m
								.DrawImage(PicSt2_Sfs0_4_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) - 7), CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) - 23)), New Size(14, 46)), New Rectangle(New Point(0, 0), New Size(14, 46)), GraphicsUnit.Pixel)
							End With 'With CanvasWork_graphics
						End With 'With CanvasWork
					End If 'ch_Teki1_1_V18_108_En_L_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
				Next Kazu1
			Next Kazu0

			For Kazu0 As Integer = 37 To 48
				For Kazu1 As Integer = 0 To 107
					If ch_Teki1_1_V18_108_En_L_Val0_0_0_active(Kazu0, Kazu1) = 1 Then

						Dim CanvasWork_graphics As Graphics
						Dim m As New System.Drawing.Drawing2D.Matrix
						m.RotateAt(CInt((-90 + (ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(Kazu0, Kazu1) * 180 / PI))), New Point(CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1))))
						With CanvasWork
							CanvasWork_graphics = Graphics.FromImage(CanvasWork)
							With CanvasWork_graphics
								.Transform = m
								' Rows 37-40 and 41-48 split this range between a 20x44 and a
								' 30x42 sprite.
								If Kazu0 >= 37 And Kazu0 <= 40 Then
									.DrawImage(PicSt2_Sfs1_5_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) - 10), CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) - 22)), New Size(20, 44)), New Rectangle(New Point(0, 0), New Size(20, 44)), GraphicsUnit.Pixel)
								End If 'Kazu0 >= 37 And Kazu0 <= 40 Then
								If Kazu0 >= 41 And Kazu0 <= 48 Then
									.DrawImage(PicSt2_Sfs2_11_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) - 15), CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) - 21)), New Size(30, 42)), New Rectangle(New Point(0, 0), New Size(30, 42)), GraphicsUnit.Pixel)
								End If 'Kazu0 >= 41 And Kazu0 <= 48 Then
							End With 'With CanvasWork_graphics
						End With 'With CanvasWork
					End If 'ch_Teki1_1_V18_108_En_L_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
				Next Kazu1
			Next Kazu0

			For Kazu0 As Integer = 56 To 56
				For Kazu1 As Integer = 0 To 107
					If ch_Teki1_1_V18_108_En_L_Val0_0_0_active(Kazu0, Kazu1) = 1 Then

						Dim CanvasWork_graphics As Graphics
						Dim m As New System.Drawing.Drawing2D.Matrix
						m.RotateAt(CInt((-90 + (ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(Kazu0, Kazu1) * 180 / PI))), New Point(CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1))))
						With CanvasWork
							CanvasWork_graphics = Graphics.FromImage(CanvasWork)
							With CanvasWork_graphics
								.Transform = m
								.DrawImage(PicSt2_Fbs0_5_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) - 7), CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) - 19)), New Size(14, 38)), New Rectangle(New Point(0, 0), New Size(14, 38)), GraphicsUnit.Pixel)
							End With 'With CanvasWork_graphics
						End With 'With CanvasWork
					End If 'ch_Teki1_1_V18_108_En_L_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
				Next Kazu1
			Next Kazu0

		End If 'If m_Back_No = 2 Then

		'ロボット(ビームが一発当たっても大丈夫)
		If m_Back_No = 3 Then
			' For m_Back_No = 3, only rows 36-40, 44-45 and 56 are drawn, each with one sprite per
			' range.
			For Kazu0 As Integer = 36 To 40
				For Kazu1 As Integer = 0 To 107
					If ch_Teki1_1_V18_108_En_L_Val0_0_0_active(Kazu0, Kazu1) = 1 Then

						Dim CanvasWork_graphics As Graphics
						Dim m As New System.Drawing.Drawing2D.Matrix
						m.RotateAt(CInt((-90 + (ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(Kazu0, Kazu1) * 180 / PI))), New Point(CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1))))
						With CanvasWork
							CanvasWork_graphics = Graphics.FromImage(CanvasWork)
							With CanvasWork_graphics
								.Transform = m
								.DrawImage(PicSt3_Robo0_11_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) - 10), CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) - 21)), New Size(20, 42)), New Rectangle(New Point(0, 0), New Size(20, 42)), GraphicsUnit.Pixel)
							End With 'With CanvasWork_graphics
						End With 'With CanvasWork
					End If 'ch_Teki1_1_V18_108_En_L_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
				Next Kazu1
			Next Kazu0

			For Kazu0 As Integer = 44 To 45
				For Kazu1 As Integer = 0 To 107
					If ch_Teki1_1_V18_108_En_L_Val0_0_0_active(Kazu0, Kazu1) = 1 Then

						Dim CanvasWork_graphics As Graphics
						Dim m As New System.Drawing.Drawing2D.Matrix
						m.RotateAt(CInt((-90 + (ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(Kazu0, Kazu1) * 180 / PI))), New Point(CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1))))
						With CanvasWork
							CanvasWork_graphics = Graphics.FromImage(CanvasWork)
							With CanvasWork_graphics
								.Transform = m
								.DrawImage(PicSt3_Sfs1_7_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) - 11), CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) - 21)), New Size(22, 42)), New Rectangle(New Point(0, 0), New Size(22, 42)), GraphicsUnit.Pixel)
							End With 'With CanvasWork_graphics
						End With 'With CanvasWork
					End If 'ch_Teki1_1_V18_108_En_L_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
				Next Kazu1
			Next Kazu0

			For Kazu0 As Integer = 56 To 56
				For Kazu1 As Integer = 0 To 107
					If ch_Teki1_1_V18_108_En_L_Val0_0_0_active(Kazu0, Kazu1) = 1 Then

						Dim CanvasWork_graphics As Graphics
						Dim m As New System.Drawing.Drawing2D.Matrix
						m.RotateAt(CInt((-90 + (ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(Kazu0, Kazu1) * 180 / PI))), New Point(CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1))))
						With CanvasWork
							CanvasWork_graphics = Graphics.FromImage(CanvasWork)
							With CanvasWork_graphics
								.Transform = m
								.DrawImage(PicSt3_Fbs0_6_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_x(Kazu0, Kazu1) - 6), CInt(ch_Teki1_1_V18_108_En_L_Val0_0_0_y(Kazu0, Kazu1) - 18)), New Size(12, 36)), New Rectangle(New Point(0, 0), New Size(12, 36)), GraphicsUnit.Pixel)
							End With 'With CanvasWork_graphics
						End With 'With CanvasWork
					End If 'ch_Teki1_1_V18_108_En_L_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
				Next Kazu1
			Next Kazu0
		End If 'm_Back_No = 3 Then

	End Sub

	''' <summary>
	''' Returns all 65 x 108 Val1 slots to idle. Position is parked at x = B640 + 2550, beyond the
	''' right limit Move checks, and at mid-height (B720 - 10) / 2. Speed, heading and state fields
	''' are zeroed and active is set to 0. Each row's spawn counter is cleared too, so the schedule
	''' in Set restarts from its first tick.
	''' </summary>
	Private Sub InitTeki1_1_V18_108_En_L_Val1_0_0()
		For Kazu0 As Integer = 0 To 64 'ユニット配置分
			For Kazu1 As Integer = 0 To 107
				ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) = B640 + 2550
				ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) = (B720 - 10) / 2
				ch_Teki1_1_V18_108_En_L_Val1_0_0_dx(Kazu0, Kazu1) = 0
				ch_Teki1_1_V18_108_En_L_Val1_0_0_dy(Kazu0, Kazu1) = 0
				ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) = 0
				ch_Teki1_1_V18_108_En_L_Val1_0_0_drt(Kazu0, Kazu1) = 0
				ch_Teki1_1_V18_108_En_L_Val1_0_0_acnt(Kazu0, Kazu1) = 0
				ch_Teki1_1_V18_108_En_L_Val1_0_0_stf(Kazu0, Kazu1) = 0
				ch_Teki1_1_V18_108_En_L_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
				ch_Teki1_1_V18_108_En_L_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
				ch_Teki1_1_V18_108_En_L_Val1_0_0_active(Kazu0, Kazu1) = 0
			Next Kazu1
			ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) = 0
		Next Kazu0
	End Sub

	''' <summary>
	''' Arms one slot as a moving bullet and does nothing if the slot is already active. So when a
	''' ring fires while earlier shots in the same slots are still flying, only slots that Move has
	''' retired are refilled.
	''' </summary>
	Private Sub PutTeki1_1_V18_108_En_L_Val1_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		If ch_Teki1_1_V18_108_En_L_Val1_0_0_active(Kazu0, Kazu1) = 0 Then
			If m_Back_No = 1 Then
				If Kazu0 >= 38 And Kazu0 <= 40 Then
					If Kazu1 >= 0 And Kazu1 <= 107 Then
						' The spawn point comes from row Kazu0's own Px and Py, shifted by fixed
						' offsets, by its Rt1_2, Rt1_3 and Rt1_4 values, and by a point on a
						' 240-pixel circle at 180 + 0.9 * Rt1_10 degrees. The constants sum to +15
						' in x and -72 in y. So with all four values zero the angle is 180 degrees
						' and the bullet starts at (Px - 225, Py - 72). Outside rows 38-40 with
						' m_Back_No = 1, the slot keeps whatever position it already had.
						ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 105 - 120 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - 2.5 * ch_Teki1_1_Rt1_3(Kazu0) - 1.8 * ch_Teki1_1_Rt1_4(Kazu0) + 240 + 240 * Cos(((180 + (0.9 * ch_Teki1_1_Rt1_10(Kazu0))) * PI / 180))
						ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 29 - 43 - 35 + 50 + 240 * Sin(((180 + (0.9 * ch_Teki1_1_Rt1_10(Kazu0))) * PI / 180))
					End If 'If Kazu1 >= 0 And Kazu1 <= 107 Then
				End If 'If Kazu0 >= 38 And Kazu0 <= 40 Then
			End If 'If m_Back_No = 1 Then
			' Each block of 18 slots forms one ring: the slot's index within its block times 20
			' degrees is added to the heading toward the target, and 18 x 20 = 360 spreads the
			' ring evenly. Atan2 of bullet minus target gives the angle from (Px + 30, Py + 30) to
			' (x + 5, y + 5), and adding PI reverses it to point at the target. Example: bullet
			' (495, 295) and target Px, Py = (100, 270) compare (500, 300) with (130, 300).
			' Atan2(0, 370) = 0, so slot 0 gets PI and heads straight left, and slot 1 gets PI
			' plus 20 degrees.
			If Kazu1 >= 0 And Kazu1 <= 17 Then
				ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 0) * PI / 180 + PI + Math.Atan2(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
			End If 'If Kazu1 >= 0 And Kazu1 <= 17 Then
			' The other five blocks repeat the same formula with their own base index, so slot 18
			' aims like slot 0 and slot 19 like slot 1.
			If Kazu1 >= 18 And Kazu1 <= 35 Then
				ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 18) * PI / 180 + PI + Math.Atan2(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
			End If 'If Kazu1 >= 18 And Kazu1 <= 35 Then
			If Kazu1 >= 36 And Kazu1 <= 53 Then
				ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 36) * PI / 180 + PI + Math.Atan2(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
			End If 'If Kazu1 >= 36 And Kazu1 <= 53 Then
			If Kazu1 >= 54 And Kazu1 <= 71 Then
				ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 54) * PI / 180 + PI + Math.Atan2(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
			End If 'If Kazu1 >= 54 And Kazu1 <= 71 Then
			If Kazu1 >= 72 And Kazu1 <= 89 Then
				ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 72) * PI / 180 + PI + Math.Atan2(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
			End If 'If Kazu1 >= 72 And Kazu1 <= 89 Then
			If Kazu1 >= 90 And Kazu1 <= 107 Then
				ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 90) * PI / 180 + PI + Math.Atan2(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
			End If 'If Kazu1 >= 90 And Kazu1 <= 107 Then
			' Move multiplies dx by Cos(dr) and dy by Sin(dr). Equal values of 12 therefore give a
			' speed of 12 pixels per call along dr for any heading.
			ch_Teki1_1_V18_108_En_L_Val1_0_0_dx(Kazu0, Kazu1) = 12
			ch_Teki1_1_V18_108_En_L_Val1_0_0_dy(Kazu0, Kazu1) = 12
			ch_Teki1_1_V18_108_En_L_Val1_0_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_V18_108_En_L_Val1_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_V18_108_En_L_Val1_0_0_stf(Kazu0, Kazu1) = 1
			ch_Teki1_1_V18_108_En_L_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_V18_108_En_L_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_V18_108_En_L_Val1_0_0_active(Kazu0, Kazu1) = 1 'On
		End If '  ch_Teki1_1_V18_108_En_L_Val1_0_0_active(Kazu0, Kazu1) = 0 Then
	End Sub

	''' <summary>
	''' Advances row Kazu0's counter on each call and fires one 18-slot ring at each of the counts
	''' 10, 15, 30, 35 and 50. It also fires at 55, taking slot blocks 0-17 through 90-107 in order,
	''' so the six rings go out as three pairs five ticks apart. Only rows 38-40 with m_Back_No = 1
	''' fire; for any other row or value the counter is left untouched.
	''' </summary>
	Private Sub SetTeki1_1_V18_108_En_L_Val1_0_0(ByVal Kazu0 As Integer)
		'無人機
		If m_Back_No = 1 Then
			If Kazu0 >= 38 And Kazu0 <= 40 Then
				ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) += 1
				If ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) = 10 Then
					For Kazu1 As Integer = 0 To 17
						PutTeki1_1_V18_108_En_L_Val1_0_0(Kazu0, Kazu1) 'ステージセレクトに応じた敵を出現
					Next Kazu1
				End If
				If ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) = 15 Then
					For Kazu1 As Integer = 18 To 35
						PutTeki1_1_V18_108_En_L_Val1_0_0(Kazu0, Kazu1) 'ステージセレクトに応じた敵を出現
					Next Kazu1
				End If
				If ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) = 30 Then
					For Kazu1 As Integer = 36 To 53
						PutTeki1_1_V18_108_En_L_Val1_0_0(Kazu0, Kazu1) 'ステージセレクトに応じた敵を出現
					Next Kazu1
				End If
				If ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) = 35 Then
					For Kazu1 As Integer = 54 To 71
						PutTeki1_1_V18_108_En_L_Val1_0_0(Kazu0, Kazu1) 'ステージセレクトに応じた敵を出現
					Next Kazu1
				End If
				If ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) = 50 Then
					For Kazu1 As Integer = 72 To 89
						PutTeki1_1_V18_108_En_L_Val1_0_0(Kazu0, Kazu1) 'ステージセレクトに応じた敵を出現
					Next Kazu1
				End If
				If ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) = 55 Then
					For Kazu1 As Integer = 90 To 107
						PutTeki1_1_V18_108_En_L_Val1_0_0(Kazu0, Kazu1) 'ステージセレクトに応じた敵を出現
					Next Kazu1
				End If
				' Either branch wraps the counter to 0 once it reaches 200, so the next call makes
				' it 1 and the six rings repeat every 200 calls.
				If Kazu0 = 54 Or Kazu0 = 55 Then
					If ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) >= 200 Then
						ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) = 0
					End If
				Else
					If ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) >= 200 Then
						ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(Kazu0) = 0
					End If
				End If
			End If 'If Kazu0 >= 38 And Kazu0 <= 40 Then
		End If 'If m_Back_No = 1 Then
	End Sub

	''' <summary>
	''' Steps every active Val1 slot along its heading, retires it when it leaves the area, and then
	''' tests it against the ch_Jiki1_1 box.
	''' </summary>
	Private Sub MoveTeki1_1_V18_108_En_L_Val1_0_0()
		For Kazu0 As Integer = 0 To 64 'ユニット配置分
			For Kazu1 As Integer = 0 To 107
				If ch_Teki1_1_V18_108_En_L_Val1_0_0_active(Kazu0, Kazu1) = 1 Then
					ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) += ch_Teki1_1_V18_108_En_L_Val1_0_0_dx(Kazu0, Kazu1) * Cos(ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1))
					ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) += ch_Teki1_1_V18_108_En_L_Val1_0_0_dy(Kazu0, Kazu1) * Sin(ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1))
					' The retire box is wider than the drawn area: x must stay between -130 and
					' B640 + WG * 2 + 130, and y between -60 and B720 + 60. A retired slot is
					' parked at the same point Init uses and set inactive, so Put can reuse it.
					If ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) <= -130 Or ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) >= B640 + WG * 2 + 130 Or ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) <= -60 Or ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) >= B720 + 60 Then
						ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) = B640 + 2550
						ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) = (B720 - 10) / 2
						ch_Teki1_1_V18_108_En_L_Val1_0_0_dx(Kazu0, Kazu1) = 0
						ch_Teki1_1_V18_108_En_L_Val1_0_0_dy(Kazu0, Kazu1) = 0
						ch_Teki1_1_V18_108_En_L_Val1_0_0_active(Kazu0, Kazu1) = 0 'Off
					End If
					' Only bullets with x above 0 can hit, and only while ch_Jiki1_1 is active and
					' BonBon is still 0. The test compares (x + 5, y + 5) with a 30 x 40 box from
					' (Px + 20, Py + 30) to (Px + 50, Py + 70). A hit only sets ch_Jiki1_1_BonBon;
					' the bullet stays active and keeps moving.
					If ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) > 0 Then
						If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
							If ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Px + 50 Then
								If ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Py + 70 Then
									ch_Jiki1_1_BonBon = 1
								End If 'If ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Py + 70 Then
							End If 'If ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Px + 50 Then
						End If 'If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
					End If 'If ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) > 0 Then
				End If 'If ch_Teki1_1_V18_108_En_L_Val1_0_0_active(Kazu0, Kazu1) = 1 Then
			Next Kazu1
		Next Kazu0

	End Sub

	''' <summary>
	''' Draws active Val1 bullets for rows 38-40 when m_Back_No = 1, which are the rows Set fires.
	''' Each is a 14x40 sprite centered on (x, y) and rotated about that point by dr in degrees
	''' minus 90, rounded to whole degrees. So a bullet heading right (dr = 0) is turned -90
	''' degrees, and one heading left (dr = PI) is turned +90.
	''' </summary>
	Private Sub DrawTeki1_1_V18_108_En_L_Val1_0_0(ByVal CanvasWork As Bitmap)
		If m_Back_No = 1 Then
			For Kazu0 As Integer = 38 To 40
				For Kazu1 As Integer = 0 To 107
					If ch_Teki1_1_V18_108_En_L_Val1_0_0_active(Kazu0, Kazu1) = 1 Then

						Dim CanvasWork_graphics As Graphics
						Dim m As New System.Drawing.Drawing2D.Matrix
						m.RotateAt(CInt((-90 + (ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(Kazu0, Kazu1) * 180 / PI))), New Point(CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1))))
						With CanvasWork
							CanvasWork_graphics = Graphics.FromImage(CanvasWork)
							With CanvasWork_graphics
								.Transform = m
								If Kazu0 >= 38 And Kazu0 <= 40 Then
									.DrawImage(PicSt1_Sfs2_6_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_x(Kazu0, Kazu1) - 7), CInt(ch_Teki1_1_V18_108_En_L_Val1_0_0_y(Kazu0, Kazu1) - 20)), New Size(14, 40)), New Rectangle(New Point(0, 0), New Size(14, 40)), GraphicsUnit.Pixel)
								End If 'If Kazu0 >= 38 And Kazu0 <= 40 Then
							End With 'With CanvasWork_graphics
							' The Graphics is released inside the With and the Matrix just after
							' it, so each bullet's pair is freed before the next is created.
							CanvasWork_graphics.Dispose()
						End With 'With CanvasWork
						m.Dispose()
					End If 'ch_Teki1_1_V18_108_En_L_Val1_0_0_active(Kazu0, Kazu1) = 1 Then
				Next Kazu1
			Next Kazu0

		End If 'm_Back_No = 1 Then
	End Sub

	''' <summary>
	''' Resets the Val2 arrays the same way the Val1 init does. Every slot is parked at (B640 +
	''' 2550, (B720 - 10) / 2), with motion and state fields zeroed and active at 0, and each row's
	''' counter goes back to 0.
	''' </summary>
	Private Sub InitTeki1_1_V18_108_En_L_Val2_0_0()
		For Kazu0 As Integer = 0 To 64 'ユニット配置分
			For Kazu1 As Integer = 0 To 107
				ch_Teki1_1_V18_108_En_L_Val2_0_0_x(Kazu0, Kazu1) = B640 + 2550
				ch_Teki1_1_V18_108_En_L_Val2_0_0_y(Kazu0, Kazu1) = (B720 - 10) / 2
				ch_Teki1_1_V18_108_En_L_Val2_0_0_dx(Kazu0, Kazu1) = 0
				ch_Teki1_1_V18_108_En_L_Val2_0_0_dy(Kazu0, Kazu1) = 0
				ch_Teki1_1_V18_108_En_L_Val2_0_0_dr(Kazu0, Kazu1) = 0
				ch_Teki1_1_V18_108_En_L_Val2_0_0_drt(Kazu0, Kazu1) = 0
				ch_Teki1_1_V18_108_En_L_Val2_0_0_acnt(Kazu0, Kazu1) = 0
				ch_Teki1_1_V18_108_En_L_Val2_0_0_stf(Kazu0, Kazu1) = 0
				ch_Teki1_1_V18_108_En_L_Val2_0_0_bonbon(Kazu0, Kazu1) = 0
				ch_Teki1_1_V18_108_En_L_Val2_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
				ch_Teki1_1_V18_108_En_L_Val2_0_0_active(Kazu0, Kazu1) = 0
			Next Kazu1
			ch_Teki1_1_V18_108_En_L_Val2_0_0_cnt(Kazu0) = 0
		Next Kazu0
	End Sub

End Class
