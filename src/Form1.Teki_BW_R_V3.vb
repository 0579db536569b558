' Fires, steers, moves, draws and hit-tests three sets of enemy bullets, each kept in parallel 2-D
' arrays indexed by enemy row and bullet slot, with a per-row spawn counter. A Set routine is
' called once per tick for a row. It advances the row's counter and, at fixed counts, has Put fill
' free slots at a position offset from that row's Px/Py. Each tick, Move turns every active bullet
' through a timed heading pattern, advances it along that heading, parks it off-field once it
' leaves the play area, and raises the player's hit flag on contact. Draw then paints the active
' bullets of row 56 rotated to their heading. Only row 56 on backdrop 1 or 3 gets positions,
' steering and drawing.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	'ƒe    ƒLB1-1BW R V3 Val0 - 0 - 0
	Private Sub MoveTeki1_1_BW_R_V3_Val0_0_0()
		Dim ie0, ie1 As Integer
		' Every slot of the 65 by 60 grid is scanned, but steering is applied only to row 56 on
		' backdrop 1 or 3. An active slot anywhere else keeps flying straight along its current
		' heading.
		For ie0 = 0 To 64
			For ie1 = 0 To 59
				If ch_Teki1_1_BW_R_V3_Val0_0_0_active(ie0, ie1) = 1 Then
					' Each 20-column band of slots gets its own first value (290, 298 or 282) for
					' the pattern routine, so one burst fans out into three streams. Backdrop 3
					' passes identical numbers.
					If m_Back_No = 1 Then
						'XY—¬‚ê’e
						If ie0 = 56 Then
							If ie1 >= 0 And ie1 <= 19 Then
								Move_Ptn_No1_Teki1_1_BW_R_V3_Val0_0_0(ie0, ie1, 290, 8, 0.6)
							End If
							If ie1 >= 20 And ie1 <= 39 Then
								Move_Ptn_No1_Teki1_1_BW_R_V3_Val0_0_0(ie0, ie1, 298, 8, 0.6)
							End If
							If ie1 >= 40 And ie1 <= 59 Then
								Move_Ptn_No1_Teki1_1_BW_R_V3_Val0_0_0(ie0, ie1, 282, 8, 0.6)
							End If
						End If
					End If
					If m_Back_No = 3 Then
						'XY—¬‚ê’e
						If ie0 = 56 Then
							If ie1 >= 0 And ie1 <= 19 Then
								Move_Ptn_No1_Teki1_1_BW_R_V3_Val0_0_0(ie0, ie1, 290, 8, 0.6)
							End If
							If ie1 >= 20 And ie1 <= 39 Then
								Move_Ptn_No1_Teki1_1_BW_R_V3_Val0_0_0(ie0, ie1, 298, 8, 0.6)
							End If
							If ie1 >= 40 And ie1 <= 59 Then
								Move_Ptn_No1_Teki1_1_BW_R_V3_Val0_0_0(ie0, ie1, 282, 8, 0.6)
							End If
						End If
					End If
					' Steering runs before this step, so the heading used is already this tick's.
					' Because y grows downward on the bitmap, a heading of π/2 moves straight down
					' and 3π/2 straight up.
					ch_Teki1_1_BW_R_V3_Val0_0_0_x(ie0, ie1) += ch_Teki1_1_BW_R_V3_Val0_0_0_dx(ie0, ie1) * Math.Cos(ch_Teki1_1_BW_R_V3_Val0_0_0_dr(ie0, ie1))
					ch_Teki1_1_BW_R_V3_Val0_0_0_y(ie0, ie1) += ch_Teki1_1_BW_R_V3_Val0_0_0_dy(ie0, ie1) * Math.Sin(ch_Teki1_1_BW_R_V3_Val0_0_0_dr(ie0, ie1))
					' The field is B640 + 2·WG wide and B720 tall, with margins of 130 px sideways
					' and 60 px vertically, so a bullet is dropped only once it is well past an
					' edge. The slot is then parked at Init's off-field spot with zero speed and
					' cleared, which lets Put reuse it.
					If ch_Teki1_1_BW_R_V3_Val0_0_0_x(ie0, ie1) <= -130 Or ch_Teki1_1_BW_R_V3_Val0_0_0_x(ie0, ie1) >= B640 + WG * 2 + 130 Or ch_Teki1_1_BW_R_V3_Val0_0_0_y(ie0, ie1) <= -60 Or ch_Teki1_1_BW_R_V3_Val0_0_0_y(ie0, ie1) >= B720 + 60 Then
						ch_Teki1_1_BW_R_V3_Val0_0_0_x(ie0, ie1) = B640 + 2550
						ch_Teki1_1_BW_R_V3_Val0_0_0_y(ie0, ie1) = (B720 - 10) / 2
						ch_Teki1_1_BW_R_V3_Val0_0_0_dx(ie0, ie1) = 0
						ch_Teki1_1_BW_R_V3_Val0_0_0_dy(ie0, ie1) = 0
						ch_Teki1_1_BW_R_V3_Val0_0_0_active(ie0, ie1) = 0
					End If
					If ch_Teki1_1_BW_R_V3_Val0_0_0_x(ie0, ie1) > 0 Then
						If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
							' The hit box is inclusive, 30 px wide and 40 px tall, offset (20, 30)
							' from the player's Px/Py. Example: with Px = 100 and Py = 200, a
							' bullet at x 120–150 and y 230–270 hits. A hit only sets the flag;
							' the bullet stays active.
							If ch_Teki1_1_BW_R_V3_Val0_0_0_x(ie0, ie1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_BW_R_V3_Val0_0_0_x(ie0, ie1) <= ch_Jiki1_1_Px + 50 Then
								If ch_Teki1_1_BW_R_V3_Val0_0_0_y(ie0, ie1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_BW_R_V3_Val0_0_0_y(ie0, ie1) <= ch_Jiki1_1_Py + 70 Then
									ch_Jiki1_1_BonBon = 1
								End If
							End If
						End If
					End If
				End If
			Next ie1
		Next ie0
	End Sub
	
	''' <summary>
	''' Only row 56 is drawn, and only on backdrop 1 or 3. Active slots in other rows are still
	''' moved and hit-tested but never appear.
	''' </summary>
	Private Sub DrawTeki1_1_BW_R_V3_Val0_0_0(ByVal CanvasWork As System.Drawing.Bitmap)
		Dim ie0, ie1 As Integer
		If m_Back_No = 1 Then
			For ie0 = 56 To 56
				For ie1 = 0 To 59
					If ch_Teki1_1_BW_R_V3_Val0_0_0_active(ie0, ie1) = 1 Then
						Dim mx As New Drawing2D.Matrix
						' The heading in radians becomes degrees minus 90, and CInt rounds it to
						' whole degrees. Rotation is about the bullet's rounded position. Example:
						' at dr = π/2 (moving down) the sprite is drawn unrotated, and at dr = π
						' it turns 90°.
						mx.RotateAt(CInt(-90 + ch_Teki1_1_BW_R_V3_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_R_V3_Val0_0_0_x(ie0, ie1)), CInt(ch_Teki1_1_BW_R_V3_Val0_0_0_y(ie0, ie1))))
						' A new Graphics is made for each bullet so its transform affects that
						' sprite only. The matrix is disposed once assigned, and the Graphics
						' after the draw.
						Dim g As Graphics = Graphics.FromImage(CanvasWork)
						g.Transform = mx
						mx.Dispose()
						With Me
							' The 12×42 target starting at (x−6, y−21) centres the sprite on the
							' bullet point. The same-size top-left region of the source image is
							' copied pixel for pixel.
							g.DrawImage(.PicSt1_Fbs1_4_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_R_V3_Val0_0_0_x(ie0, ie1) - 6), CInt(ch_Teki1_1_BW_R_V3_Val0_0_0_y(ie0, ie1) - 21)), New System.Drawing.Size(12, 42)), New Rectangle(New Point(0, 0), New System.Drawing.Size(12, 42)), GraphicsUnit.Pixel)
						End With
						g.Dispose()
					End If
				Next ie1
			Next ie0
		End If
		If m_Back_No = 3 Then
			For ie0 = 56 To 56
				For ie1 = 0 To 59
					If ch_Teki1_1_BW_R_V3_Val0_0_0_active(ie0, ie1) = 1 Then
						Dim mx As New Drawing2D.Matrix
						mx.RotateAt(CInt(-90 + ch_Teki1_1_BW_R_V3_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_R_V3_Val0_0_0_x(ie0, ie1)), CInt(ch_Teki1_1_BW_R_V3_Val0_0_0_y(ie0, ie1))))
						Dim g As Graphics = Graphics.FromImage(CanvasWork)
						g.Transform = mx
						mx.Dispose()
						With Me
							' Backdrop 3 uses a different image at 12×36, centred with offsets 6
							' and 18.
							g.DrawImage(.PicSt3_Fbs0_8_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_R_V3_Val0_0_0_x(ie0, ie1) - 6), CInt(ch_Teki1_1_BW_R_V3_Val0_0_0_y(ie0, ie1) - 18)), New System.Drawing.Size(12, 36)), New Rectangle(New Point(0, 0), New System.Drawing.Size(12, 36)), GraphicsUnit.Pixel)
						End With
						g.Dispose()
					End If
				Next ie1
			Next ie0
		End If
	End Sub
	
	'ƒe    ƒLB1-1BW R V3 Val1 - 0 - 0
	Private Sub InitTeki1_1_BW_R_V3_Val1_0_0()
		Dim ie0, ie1 As Integer
		' Resets all 65×60 slots to the same parked spot Move uses on despawn, with zero speed,
		' heading, timers and hit fields, and marks them inactive. Each row's spawn counter is
		' cleared, so the first Set call starts a fresh cycle.
		For ie0 = 0 To 64
			For ie1 = 0 To 59
				ch_Teki1_1_BW_R_V3_Val1_0_0_x(ie0, ie1) = B640 + 2550
				ch_Teki1_1_BW_R_V3_Val1_0_0_y(ie0, ie1) = (B720 - 10) / 2
				ch_Teki1_1_BW_R_V3_Val1_0_0_dx(ie0, ie1) = 0
				ch_Teki1_1_BW_R_V3_Val1_0_0_dy(ie0, ie1) = 0
				ch_Teki1_1_BW_R_V3_Val1_0_0_dr(ie0, ie1) = 0
				ch_Teki1_1_BW_R_V3_Val1_0_0_drt(ie0, ie1) = 0
				ch_Teki1_1_BW_R_V3_Val1_0_0_acnt(ie0, ie1) = 0
				ch_Teki1_1_BW_R_V3_Val1_0_0_stf(ie0, ie1) = 0
				ch_Teki1_1_BW_R_V3_Val1_0_0_bonbon(ie0, ie1) = 0
				ch_Teki1_1_BW_R_V3_Val1_0_0_bonbon_cnt(ie0, ie1) = 0
				ch_Teki1_1_BW_R_V3_Val1_0_0_active(ie0, ie1) = 0
			Next ie1
			ch_Teki1_1_BW_R_V3_Val1_0_0_cnt(ie0) = 0
		Next ie0
	End Sub
	
	Private Sub PutTeki1_1_BW_R_V3_Val1_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		' Only an inactive slot is filled, so calling this for a slot whose bullet is still in
		' flight does nothing, and that slot is skipped for the burst. Outside row 56 or backdrops
		' 1 and 3, x and y are not set and keep the slot's previous (parked) values, yet the slot
		' still goes active.
		If ch_Teki1_1_BW_R_V3_Val1_0_0_active(Kazu0, Kazu1) = 0 Then
			If m_Back_No = 1 Then
				'XY—¬‚ê’e
				If Kazu0 = 56 Then
					' This works out to x = Px + 157 plus the 2.3, 2.2 and 2.9 weighted Rt1_2,
					' Rt1_3 and Rt1_4 of this row, and y = Py + 51.
					ch_Teki1_1_BW_R_V3_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 + 75 + 2.3 * ch_Teki1_1_Rt1_2(Kazu0) + 2.2 * ch_Teki1_1_Rt1_3(Kazu0) + 2.9 * ch_Teki1_1_Rt1_4(Kazu0) + 142
					ch_Teki1_1_BW_R_V3_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 53 - 67 + 95 + 91
				End If
			End If
			If m_Back_No = 3 Then
				If Kazu0 = 56 Then
					' x works out to Px + 265 plus the weighted Rt1 terms. y works out to Py - 72.
					ch_Teki1_1_BW_R_V3_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 75 + 90 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 3.3 * ch_Teki1_1_Rt1_3(Kazu0) + 60 + 10 + 180
					ch_Teki1_1_BW_R_V3_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 30 - 26 - 27 + 45
				End If
			End If
			' Speed is 10 px per tick on each axis with a starting heading of 3π/2 (up). Move
			' calls the pattern routine before moving, so for steered slots the first tick
			' replaces this heading with the band's base angle. drt is zeroed so the pattern
			' starts at its first tick.
			ch_Teki1_1_BW_R_V3_Val1_0_0_dx(Kazu0, Kazu1) = 10
			ch_Teki1_1_BW_R_V3_Val1_0_0_dy(Kazu0, Kazu1) = 10
			ch_Teki1_1_BW_R_V3_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI * 3 / 2
			ch_Teki1_1_BW_R_V3_Val1_0_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_BW_R_V3_Val1_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_BW_R_V3_Val1_0_0_stf(Kazu0, Kazu1) = 1
			ch_Teki1_1_BW_R_V3_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_BW_R_V3_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_BW_R_V3_Val1_0_0_active(Kazu0, Kazu1) = 1
		End If
	End Sub
	
	Private Sub SetPtn1Teki1_1_BW_R_V3_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		' i + 3*i is 4*i, so slot i alone is filled when the row counter equals 4*i. Example: slot
		' 5 fires at count 20.
		If ch_Teki1_1_BW_R_V3_Val1_0_0_cnt(Kazu0) = i + 3 * i Then
			PutTeki1_1_BW_R_V3_Val1_0_0(Kazu0, i)
		End If
	End Sub
	
	Private Sub SetPtn5Teki1_1_BW_R_V3_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		' At count 5*i, one slot in each 20-column band is filled, matching the three bands Move
		' steers differently. Example: count 35 fills slots 7, 27 and 47.
		If ch_Teki1_1_BW_R_V3_Val1_0_0_cnt(Kazu0) = 5 * i Then
			PutTeki1_1_BW_R_V3_Val1_0_0(Kazu0, i)
			PutTeki1_1_BW_R_V3_Val1_0_0(Kazu0, 20 + i)
			PutTeki1_1_BW_R_V3_Val1_0_0(Kazu0, 40 + i)
		End If
	End Sub
	
	Private Sub SetTeki1_1_BW_R_V3_Val1_0_0(ByVal Kazu0 As Integer)
		Dim i As Integer
		' The counter is raised before the spawn checks, so those checks see values 1 through 90.
		' It is raised for every row and backdrop, but wrapped to 0 only for row 56 on backdrop 1
		' or 3.
		ch_Teki1_1_BW_R_V3_Val1_0_0_cnt(Kazu0) += 1
		If m_Back_No = 1 Then
			If Kazu0 = 56 Then
				' Of the 20 tested values, 5*i falls within 1–90 only for i = 1 through 18, giving
				' 18 bursts 5 calls apart per cycle.
				For i = 0 To 19
					SetPtn5Teki1_1_BW_R_V3_Val1_0_0(Kazu0, i)
				Next
				' This runs after spawning, so count 90 still puts index 18 before the cycle
				' restarts. One cycle is 90 calls.
				If ch_Teki1_1_BW_R_V3_Val1_0_0_cnt(Kazu0) >= 90 Then
					ch_Teki1_1_BW_R_V3_Val1_0_0_cnt(Kazu0) = 0
				End If
			End If
		End If
		' Backdrop 3 uses the same timing. The two backdrops differ only in Put's offsets and
		' Move's angles.
		If m_Back_No = 3 Then
			If Kazu0 = 56 Then
				For i = 0 To 19
					SetPtn5Teki1_1_BW_R_V3_Val1_0_0(Kazu0, i)
				Next
				If ch_Teki1_1_BW_R_V3_Val1_0_0_cnt(Kazu0) >= 90 Then
					ch_Teki1_1_BW_R_V3_Val1_0_0_cnt(Kazu0) = 0
				End If
			End If
		End If
	End Sub
	
	''' <summary>
	''' drt is a per-bullet tick counter. On ticks 1–3 the heading is pinned to KakuDo0 degrees.
	''' Ticks 4–23 add KakuDo1 degrees each (20 steps), and ticks 24–400 add KakuDo2 each (377
	''' steps). Example with 320, 6.5, 0.6: the heading is 320° up to tick 3, 450° (same as 90°,
	''' straight down) after tick 23, then 226.2° more by tick 400. Headings are not wrapped; cos
	''' and sin accept any angle.
	''' </summary>
	Private Sub Move_Ptn_No1_Teki1_1_BW_R_V3_Val1_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)
		ch_Teki1_1_BW_R_V3_Val1_0_0_drt(ie0, ie1) += 1
		If ch_Teki1_1_BW_R_V3_Val1_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_BW_R_V3_Val1_0_0_drt(ie0, ie1) <= 3 Then
			ch_Teki1_1_BW_R_V3_Val1_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180
		End If
		If ch_Teki1_1_BW_R_V3_Val1_0_0_drt(ie0, ie1) >= 4 And ch_Teki1_1_BW_R_V3_Val1_0_0_drt(ie0, ie1) <= 23 Then
			ch_Teki1_1_BW_R_V3_Val1_0_0_dr(ie0, ie1) += KakuDo1 * Math.PI / 180
		End If
		If ch_Teki1_1_BW_R_V3_Val1_0_0_drt(ie0, ie1) >= 24 And ch_Teki1_1_BW_R_V3_Val1_0_0_drt(ie0, ie1) <= 400 Then
			ch_Teki1_1_BW_R_V3_Val1_0_0_dr(ie0, ie1) += KakuDo2 * Math.PI / 180
		End If
		' On tick 401 the heading is left alone and drt returns to 0, so the next call is tick 1
		' again and the heading snaps back to KakuDo0.
		If ch_Teki1_1_BW_R_V3_Val1_0_0_drt(ie0, ie1) >= 401 Then
			ch_Teki1_1_BW_R_V3_Val1_0_0_drt(ie0, ie1) = 0
		End If
	End Sub
	
	Private Sub MoveTeki1_1_BW_R_V3_Val1_0_0()
		Dim ie0, ie1 As Integer
		For ie0 = 0 To 64
			For ie1 = 0 To 59
				If ch_Teki1_1_BW_R_V3_Val1_0_0_active(ie0, ie1) = 1 Then
					If m_Back_No = 1 Then
						'XY—¬‚ê’e
						If ie0 = 56 Then
							If ie1 >= 0 And ie1 <= 19 Then
								Move_Ptn_No1_Teki1_1_BW_R_V3_Val1_0_0(ie0, ie1, 320, 6.5, 0.6)
							End If
							If ie1 >= 20 And ie1 <= 39 Then
								Move_Ptn_No1_Teki1_1_BW_R_V3_Val1_0_0(ie0, ie1, 328, 6.5, 0.6)
							End If
							If ie1 >= 40 And ie1 <= 59 Then
								Move_Ptn_No1_Teki1_1_BW_R_V3_Val1_0_0(ie0, ie1, 312, 6.5, 0.6)
							End If
						End If
					End If
					If m_Back_No = 3 Then
						'XY—¬‚ê’e
						If ie0 = 56 Then
							' Backdrop 3 bands start at 360, 350 and 10 degrees, turning 4.5° per
							' tick and then 1.1°. Example: band 0 reaches 360 + 20·4.5 = 450°,
							' straight down, after tick 23. Band 2 reaches 100°, drifting slightly
							' left while falling.
							If ie1 >= 0 And ie1 <= 19 Then
								Move_Ptn_No1_Teki1_1_BW_R_V3_Val1_0_0(ie0, ie1, 360, 4.5, 1.1)
							End If
							If ie1 >= 20 And ie1 <= 39 Then
								Move_Ptn_No1_Teki1_1_BW_R_V3_Val1_0_0(ie0, ie1, 350, 4.5, 1.1)
							End If
							If ie1 >= 40 And ie1 <= 59 Then
								Move_Ptn_No1_Teki1_1_BW_R_V3_Val1_0_0(ie0, ie1, 10, 4.5, 1.1)
							End If
						End If
					End If
					ch_Teki1_1_BW_R_V3_Val1_0_0_x(ie0, ie1) += ch_Teki1_1_BW_R_V3_Val1_0_0_dx(ie0, ie1) * Math.Cos(ch_Teki1_1_BW_R_V3_Val1_0_0_dr(ie0, ie1))
					ch_Teki1_1_BW_R_V3_Val1_0_0_y(ie0, ie1) += ch_Teki1_1_BW_R_V3_Val1_0_0_dy(ie0, ie1) * Math.Sin(ch_Teki1_1_BW_R_V3_Val1_0_0_dr(ie0, ie1))
					If ch_Teki1_1_BW_R_V3_Val1_0_0_x(ie0, ie1) <= -130 Or ch_Teki1_1_BW_R_V3_Val1_0_0_x(ie0, ie1) >= B640 + WG * 2 + 130 Or ch_Teki1_1_BW_R_V3_Val1_0_0_y(ie0, ie1) <= -60 Or ch_Teki1_1_BW_R_V3_Val1_0_0_y(ie0, ie1) >= B720 + 60 Then
						ch_Teki1_1_BW_R_V3_Val1_0_0_x(ie0, ie1) = B640 + 2550
						ch_Teki1_1_BW_R_V3_Val1_0_0_y(ie0, ie1) = (B720 - 10) / 2
						ch_Teki1_1_BW_R_V3_Val1_0_0_dx(ie0, ie1) = 0
						ch_Teki1_1_BW_R_V3_Val1_0_0_dy(ie0, ie1) = 0
						ch_Teki1_1_BW_R_V3_Val1_0_0_active(ie0, ie1) = 0
					End If
					If ch_Teki1_1_BW_R_V3_Val1_0_0_x(ie0, ie1) > 0 Then
						' Every bullet set tests the same ch_Jiki1_1_BonBon flag, so once any
						' bullet sets it, later tests in the frame are skipped.
						If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
							If ch_Teki1_1_BW_R_V3_Val1_0_0_x(ie0, ie1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_BW_R_V3_Val1_0_0_x(ie0, ie1) <= ch_Jiki1_1_Px + 50 Then
								If ch_Teki1_1_BW_R_V3_Val1_0_0_y(ie0, ie1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_BW_R_V3_Val1_0_0_y(ie0, ie1) <= ch_Jiki1_1_Py + 70 Then
									ch_Jiki1_1_BonBon = 1
								End If
							End If
						End If
					End If
				End If
			Next ie1
		Next ie0
	End Sub
	
	''' <summary>
	''' The same rotate-and-centre drawing applies here. Backdrop 1 uses a 12×34 sprite with offsets
	''' 6 and 17; backdrop 3 uses 14×38 with offsets 7 and 19.
	''' </summary>
	Private Sub DrawTeki1_1_BW_R_V3_Val1_0_0(ByVal CanvasWork As System.Drawing.Bitmap)
		Dim ie0, ie1 As Integer
		If m_Back_No = 1 Then
			For ie0 = 56 To 56
				For ie1 = 0 To 59
					If ch_Teki1_1_BW_R_V3_Val1_0_0_active(ie0, ie1) = 1 Then
						Dim mx As New Drawing2D.Matrix
						mx.RotateAt(CInt(-90 + ch_Teki1_1_BW_R_V3_Val1_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_R_V3_Val1_0_0_x(ie0, ie1)), CInt(ch_Teki1_1_BW_R_V3_Val1_0_0_y(ie0, ie1))))
						Dim g As Graphics = Graphics.FromImage(CanvasWork)
						g.Transform = mx
						mx.Dispose()
						With Me
							g.DrawImage(.PicSt1_Fbs1_4_Val03.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_R_V3_Val1_0_0_x(ie0, ie1) - 6), CInt(ch_Teki1_1_BW_R_V3_Val1_0_0_y(ie0, ie1) - 17)), New System.Drawing.Size(12, 34)), New Rectangle(New Point(0, 0), New System.Drawing.Size(12, 34)), GraphicsUnit.Pixel)
						End With
						g.Dispose()
					End If
				Next ie1
			Next ie0
		End If
		If m_Back_No = 3 Then
			For ie0 = 56 To 56
				For ie1 = 0 To 59
					If ch_Teki1_1_BW_R_V3_Val1_0_0_active(ie0, ie1) = 1 Then
						Dim mx As New Drawing2D.Matrix
						mx.RotateAt(CInt(-90 + ch_Teki1_1_BW_R_V3_Val1_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_R_V3_Val1_0_0_x(ie0, ie1)), CInt(ch_Teki1_1_BW_R_V3_Val1_0_0_y(ie0, ie1))))
						Dim g As Graphics = Graphics.FromImage(CanvasWork)
						g.Transform = mx
						mx.Dispose()
						With Me
							g.DrawImage(.PicSt3_Fbs0_8_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_R_V3_Val1_0_0_x(ie0, ie1) - 7), CInt(ch_Teki1_1_BW_R_V3_Val1_0_0_y(ie0, ie1) - 19)), New System.Drawing.Size(14, 38)), New Rectangle(New Point(0, 0), New System.Drawing.Size(14, 38)), GraphicsUnit.Pixel)
						End With
						g.Dispose()
					End If
				Next ie1
			Next ie0
		End If
	End Sub
	
	'ƒe    ƒLB1-1BW L V5 Val0 - 0 - 0
	Private Sub InitTeki1_1_BW_L_V5_Val0_0_0()
		Dim ie0, ie1 As Integer
		' Same reset as the other sets, but with 100 slots per row instead of 60.
		For ie0 = 0 To 64
			For ie1 = 0 To 99
				ch_Teki1_1_BW_L_V5_Val0_0_0_x(ie0, ie1) = B640 + 2550
				ch_Teki1_1_BW_L_V5_Val0_0_0_y(ie0, ie1) = (B720 - 10) / 2
				ch_Teki1_1_BW_L_V5_Val0_0_0_dx(ie0, ie1) = 0
				ch_Teki1_1_BW_L_V5_Val0_0_0_dy(ie0, ie1) = 0
				ch_Teki1_1_BW_L_V5_Val0_0_0_dr(ie0, ie1) = 0
				ch_Teki1_1_BW_L_V5_Val0_0_0_drt(ie0, ie1) = 0
				ch_Teki1_1_BW_L_V5_Val0_0_0_acnt(ie0, ie1) = 0
				ch_Teki1_1_BW_L_V5_Val0_0_0_stf(ie0, ie1) = 0
				ch_Teki1_1_BW_L_V5_Val0_0_0_bonbon(ie0, ie1) = 0
				ch_Teki1_1_BW_L_V5_Val0_0_0_bonbon_cnt(ie0, ie1) = 0
				ch_Teki1_1_BW_L_V5_Val0_0_0_active(ie0, ie1) = 0
			Next ie1
			ch_Teki1_1_BW_L_V5_Val0_0_0_cnt(ie0) = 0
		Next ie0
	End Sub
	
	Private Sub PutTeki1_1_BW_L_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		If ch_Teki1_1_BW_L_V5_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
			If m_Back_No = 1 Then
				'XY—¬‚ê’e
				If Kazu0 = 56 Then
					' This is the mirror of the right-hand set. x works out to Px − 135 minus the
					' same weighted Rt1 terms, placing the spawn point left of the row, and y to
					' Py − 7.
					ch_Teki1_1_BW_L_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 - 75 - 2.3 * ch_Teki1_1_Rt1_2(Kazu0) - 2.2 * ch_Teki1_1_Rt1_3(Kazu0) - 2.9 * ch_Teki1_1_Rt1_4(Kazu0)
					ch_Teki1_1_BW_L_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 53 - 67 + 95 + 33
				End If
			End If
			If m_Back_No = 3 Then
				If Kazu0 = 56 Then
					' x works out to Px - 140 minus the weighted Rt1 terms. y works out to Py - 296.
					ch_Teki1_1_BW_L_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3.3 * ch_Teki1_1_Rt1_3(Kazu0) - 55
					ch_Teki1_1_BW_L_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 30 - 232
				End If
			End If
			ch_Teki1_1_BW_L_V5_Val0_0_0_dx(Kazu0, Kazu1) = 10
			ch_Teki1_1_BW_L_V5_Val0_0_0_dy(Kazu0, Kazu1) = 10
			ch_Teki1_1_BW_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI * 3 / 2
			ch_Teki1_1_BW_L_V5_Val0_0_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_BW_L_V5_Val0_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_BW_L_V5_Val0_0_0_stf(Kazu0, Kazu1) = 1
			ch_Teki1_1_BW_L_V5_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_BW_L_V5_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_BW_L_V5_Val0_0_0_active(Kazu0, Kazu1) = 1
		End If
	End Sub
	
	Private Sub SetPtn1Teki1_1_BW_L_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		' As with the other set, slot i alone fires when the counter equals 4*i.
		If ch_Teki1_1_BW_L_V5_Val0_0_0_cnt(Kazu0) = i + 3 * i Then
			PutTeki1_1_BW_L_V5_Val0_0_0(Kazu0, i)
		End If
	End Sub
	
	Private Sub SetPtn5Teki1_1_BW_L_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		' The 100 slots form five 20-column bands, and one slot in each is filled per burst.
		' Example: count 35 fills slots 7, 27, 47, 67 and 87.
		If ch_Teki1_1_BW_L_V5_Val0_0_0_cnt(Kazu0) = 5 * i Then
			PutTeki1_1_BW_L_V5_Val0_0_0(Kazu0, i)
			PutTeki1_1_BW_L_V5_Val0_0_0(Kazu0, 20 + i)
			PutTeki1_1_BW_L_V5_Val0_0_0(Kazu0, 40 + i)
			PutTeki1_1_BW_L_V5_Val0_0_0(Kazu0, 60 + i)
			PutTeki1_1_BW_L_V5_Val0_0_0(Kazu0, 80 + i)
		End If
	End Sub
	
	Private Sub SetTeki1_1_BW_L_V5_Val0_0_0(ByVal Kazu0 As Integer)
		Dim i As Integer
		' The cycle is the same 90 calls with 18 bursts. That means up to 90 bullets per cycle,
		' fewer when a slot is still in flight.
		ch_Teki1_1_BW_L_V5_Val0_0_0_cnt(Kazu0) += 1
		If m_Back_No = 1 Then
			If Kazu0 = 56 Then
				For i = 0 To 19
					SetPtn5Teki1_1_BW_L_V5_Val0_0_0(Kazu0, i)
				Next
				If ch_Teki1_1_BW_L_V5_Val0_0_0_cnt(Kazu0) >= 90 Then
					ch_Teki1_1_BW_L_V5_Val0_0_0_cnt(Kazu0) = 0
				End If
			End If
		End If
		If m_Back_No = 3 Then
			If Kazu0 = 56 Then
				For i = 0 To 19
					SetPtn5Teki1_1_BW_L_V5_Val0_0_0(Kazu0, i)
				Next
				If ch_Teki1_1_BW_L_V5_Val0_0_0_cnt(Kazu0) >= 90 Then
					ch_Teki1_1_BW_L_V5_Val0_0_0_cnt(Kazu0) = 0
				End If
			End If
		End If
	End Sub
	
	Private Sub Move_Ptn_No1_Teki1_1_BW_L_V5_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)
		' The timeline is the same as the right-hand set's: pin for 3 ticks, turn by KakuDo1 for
		' 20, turn by KakuDo2 for 377, then restart at tick 1.
		ch_Teki1_1_BW_L_V5_Val0_0_0_drt(ie0, ie1) += 1
		If ch_Teki1_1_BW_L_V5_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_BW_L_V5_Val0_0_0_drt(ie0, ie1) <= 3 Then
			ch_Teki1_1_BW_L_V5_Val0_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180
		End If
		If ch_Teki1_1_BW_L_V5_Val0_0_0_drt(ie0, ie1) >= 4 And ch_Teki1_1_BW_L_V5_Val0_0_0_drt(ie0, ie1) <= 23 Then
			ch_Teki1_1_BW_L_V5_Val0_0_0_dr(ie0, ie1) += KakuDo1 * Math.PI / 180
		End If
		If ch_Teki1_1_BW_L_V5_Val0_0_0_drt(ie0, ie1) >= 24 And ch_Teki1_1_BW_L_V5_Val0_0_0_drt(ie0, ie1) <= 400 Then
			ch_Teki1_1_BW_L_V5_Val0_0_0_dr(ie0, ie1) += KakuDo2 * Math.PI / 180
		End If
		If ch_Teki1_1_BW_L_V5_Val0_0_0_drt(ie0, ie1) >= 401 Then
			ch_Teki1_1_BW_L_V5_Val0_0_0_drt(ie0, ie1) = 0
		End If
	End Sub
	
End Class
