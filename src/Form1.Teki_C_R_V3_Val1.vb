' Spawns and draws enemy shots. Each shot lives in a set of parallel arrays indexed by row (Kazu0,
' 0 to 64) and slot (Kazu1, 0 to 59). The draw routine renders the active slots of the Val0_0_0
' set as rotated sprites. The Init, Put and SetPtn routines manage a separate Val1_0_0 set: Init
' clears every slot, Put arms one slot from its row's Px, Py and Rt values, and the SetPtn
' routines arm three slots at once when a row counter reaches a multiple. m_Back_No selects which
' rows and sprites apply in each routine, and the active flag gates both drawing and re-arming, so
' Init must run before Put.
Option Strict Off
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
	''' <summary>
	''' Draws each active Val0_0_0 slot onto CanvasWork, but only in the rows listed for the current
	''' m_Back_No; active slots in other rows are not drawn. Each sprite is centred on (x, y) and
	''' rotated about that point by dr in degrees minus 90, rounded to a whole degree by CInt. For
	''' example, dr = π/2 gives 0° and the sprite stays upright, while dr = π gives +90°.
	''' </summary>
	Private Sub DrawTeki1_1_C_R_V3_Val0_0_0(ByVal CanvasWork As Bitmap)

		' Each stage block declares its own loop variables and row ranges, and only one block runs
		' per call because m_Back_No holds a single value.
		If m_Back_No = 1 Then
			Dim Kazu0 As Integer
			Dim Kazu1 As Integer
            Dim GrTek As Graphics
            Dim mat As System.Drawing.Drawing2D.Matrix

			For Kazu0 = 8 To 15
				For Kazu1 = 0 To 59
					If ch_Teki1_1_C_R_V3_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                        mat = New System.Drawing.Drawing2D.Matrix
                        ' A new matrix and Graphics are made for every sprite, so each rotation
                        ' starts from identity instead of stacking on the previous sprite's
                        ' transform. The pivot is (x, y) rounded to whole pixels.
                        mat.RotateAt(CInt(-90 + ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1))))
                        GrTek = System.Drawing.Graphics.FromImage(CanvasWork)
                        GrTek.Transform = mat
                        ' The destination is 24 by 38 with its top-left at (x − 12, y − 19), so
                        ' the whole source image sits centred on the slot. For example, x = 100
                        ' and y = 200 put the corner at (88, 181).
                        GrTek.DrawImage(PicSt1_Hou0_3_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1) - 24 / 2.0#), CInt(ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1) - 38 / 2.0#)), New Size(24, 38)), New Rectangle(New Point(0, 0), New Size(24, 38)), GraphicsUnit.Pixel)
                        GrTek.Dispose()
                        mat.Dispose()
					End If
				Next Kazu1
			Next Kazu0

			' Rows 28 to 37 use a 16 by 30 sprite, centred by subtracting 8 and 15 from x and y.
			For Kazu0 = 28 To 37
				For Kazu1 = 0 To 59
					If ch_Teki1_1_C_R_V3_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                        mat = New System.Drawing.Drawing2D.Matrix
                        mat.RotateAt(CInt(-90 + ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1))))
                        GrTek = System.Drawing.Graphics.FromImage(CanvasWork)
                        GrTek.Transform = mat
						If (Kazu0 >= 28) And (Kazu0 <= 30) Then
                            GrTek.DrawImage(PicSt1_Sfs0_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1) - 16 / 2.0#), CInt(ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1) - 30 / 2.0#)), New Size(16, 30)), New Rectangle(New Point(0, 0), New Size(16, 30)), GraphicsUnit.Pixel)
						End If
						If (Kazu0 >= 31) And (Kazu0 <= 37) Then
                            GrTek.DrawImage(PicSt1_Sfs0_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1) - 16 / 2.0#), CInt(ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1) - 30 / 2.0#)), New Size(16, 30)), New Rectangle(New Point(0, 0), New Size(16, 30)), GraphicsUnit.Pixel)
						End If
					End If
				Next Kazu1
			Next Kazu0

			' Only row 56 is drawn here, with a narrow 10 by 34 sprite.
			For Kazu0 = 56 To 56
				For Kazu1 = 0 To 59
					If ch_Teki1_1_C_R_V3_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                        mat = New System.Drawing.Drawing2D.Matrix
                        mat.RotateAt(CInt(-90 + ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1))))
                        GrTek = System.Drawing.Graphics.FromImage(CanvasWork)
                        GrTek.Transform = mat
                        GrTek.DrawImage(PicSt1_Fbs1_1_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1) - 10 / 2.0#), CInt(ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1) - 34 / 2.0#)), New Size(10, 34)), New Rectangle(New Point(0, 0), New Size(10, 34)), GraphicsUnit.Pixel)
					End If
				Next Kazu1
			Next Kazu0

		End If

		' Stage 2 draws row 15, rows 37 to 40 and row 56, each with its own sprite and size.
		If m_Back_No = 2 Then
			Dim Kazu0 As Integer
			Dim Kazu1 As Integer
            Dim GrTek As Graphics
            Dim mat As System.Drawing.Drawing2D.Matrix

			For Kazu0 = 15 To 15
				For Kazu1 = 0 To 59
					If ch_Teki1_1_C_R_V3_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                        mat = New System.Drawing.Drawing2D.Matrix
                        mat.RotateAt(CInt(-90 + ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1))))
                        GrTek = System.Drawing.Graphics.FromImage(CanvasWork)
                        GrTek.Transform = mat
                        GrTek.DrawImage(PicSt2_Sfs0_3_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1) - 34 / 2.0#), CInt(ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1) - 54 / 2.0#)), New Size(34, 54)), New Rectangle(New Point(0, 0), New Size(34, 54)), GraphicsUnit.Pixel)
					End If
				Next Kazu1
			Next Kazu0

			For Kazu0 = 37 To 40
				For Kazu1 = 0 To 59
					If ch_Teki1_1_C_R_V3_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                        mat = New System.Drawing.Drawing2D.Matrix
                        mat.RotateAt(CInt(-90 + ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1))))
                        GrTek = System.Drawing.Graphics.FromImage(CanvasWork)
                        GrTek.Transform = mat
                        GrTek.DrawImage(PicSt2_Sfs1_7_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1) - 34 / 2.0#), CInt(ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1) - 46 / 2.0#)), New Size(34, 46)), New Rectangle(New Point(0, 0), New Size(34, 46)), GraphicsUnit.Pixel)
					End If
				Next Kazu1
			Next Kazu0

			For Kazu0 = 56 To 56
				For Kazu1 = 0 To 59
					If ch_Teki1_1_C_R_V3_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                        mat = New System.Drawing.Drawing2D.Matrix
                        mat.RotateAt(CInt(-90 + ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1))))
                        GrTek = System.Drawing.Graphics.FromImage(CanvasWork)
                        GrTek.Transform = mat
                        GrTek.DrawImage(PicSt2_Fbs0_9_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1) - 26 / 2.0#), CInt(ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1) - 36 / 2.0#)), New Size(26, 36)), New Rectangle(New Point(0, 0), New Size(26, 36)), GraphicsUnit.Pixel)
					End If
				Next Kazu1
			Next Kazu0

		End If

		' Stage 3 draws rows 20 to 24, 28 to 35, 41 to 45 and 56. Rows 41 to 45 switch sprite
		' partway through the range.
		If m_Back_No = 3 Then
			Dim Kazu0 As Integer
			Dim Kazu1 As Integer
            Dim GrTek As Graphics
            Dim mat As System.Drawing.Drawing2D.Matrix

			For Kazu0 = 20 To 24
				For Kazu1 = 0 To 59
					If ch_Teki1_1_C_R_V3_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                        mat = New System.Drawing.Drawing2D.Matrix
                        mat.RotateAt(CInt(-90 + ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1))))
                        GrTek = System.Drawing.Graphics.FromImage(CanvasWork)
                        GrTek.Transform = mat
                        GrTek.DrawImage(PicSt2_Fbs0_9_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1) - 26 / 2.0#), CInt(ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1) - 36 / 2.0#)), New Size(26, 36)), New Rectangle(New Point(0, 0), New Size(26, 36)), GraphicsUnit.Pixel)
					End If
				Next Kazu1
			Next Kazu0

			For Kazu0 = 28 To 35
				For Kazu1 = 0 To 59
					If ch_Teki1_1_C_R_V3_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                        mat = New System.Drawing.Drawing2D.Matrix
                        mat.RotateAt(CInt(-90 + ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1))))
                        GrTek = System.Drawing.Graphics.FromImage(CanvasWork)
                        GrTek.Transform = mat
                        GrTek.DrawImage(PicSt3_HouDai0_7_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1) - 28 / 2.0#), CInt(ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1) - 40 / 2.0#)), New Size(28, 40)), New Rectangle(New Point(0, 0), New Size(28, 40)), GraphicsUnit.Pixel)
					End If
				Next Kazu1
			Next Kazu0

			For Kazu0 = 41 To 45
				For Kazu1 = 0 To 59
					If ch_Teki1_1_C_R_V3_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                        mat = New System.Drawing.Drawing2D.Matrix
                        mat.RotateAt(CInt(-90 + ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1))))
                        GrTek = System.Drawing.Graphics.FromImage(CanvasWork)
                        GrTek.Transform = mat
						' Rows 41 to 43 take a 32 by 34 sprite, and rows 44 and 45 take a 28 by 38
						' one.
						If (Kazu0 >= 41) And (Kazu0 <= 43) Then
                            GrTek.DrawImage(PicSt3_Sfs0_4_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1) - 32 / 2.0#), CInt(ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1) - 34 / 2.0#)), New Size(32, 34)), New Rectangle(New Point(0, 0), New Size(32, 34)), GraphicsUnit.Pixel)
						End If
						If (Kazu0 = 44) Or (Kazu0 = 45) Then
                            GrTek.DrawImage(PicSt3_Sfs1_4_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1) - 28 / 2.0#), CInt(ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1) - 38 / 2.0#)), New Size(28, 38)), New Rectangle(New Point(0, 0), New Size(28, 38)), GraphicsUnit.Pixel)
						End If
					End If
				Next Kazu1
			Next Kazu0

			For Kazu0 = 56 To 56
				For Kazu1 = 0 To 59
					If ch_Teki1_1_C_R_V3_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
                        mat = New System.Drawing.Drawing2D.Matrix
                        mat.RotateAt(CInt(-90 + ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1))))
                        GrTek = System.Drawing.Graphics.FromImage(CanvasWork)
                        GrTek.Transform = mat
                        GrTek.DrawImage(PicSt3_Fbs0_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1) - 10 / 2.0#), CInt(ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1) - 38 / 2.0#)), New Size(10, 38)), New Rectangle(New Point(0, 0), New Size(10, 38)), GraphicsUnit.Pixel)
					End If
				Next Kazu1
			Next Kazu0
		End If

	End Sub
	''' <summary>
	''' Resets all 65 rows of 60 slots in the Val1_0_0 set. x becomes B640 + 2550 and y becomes
	''' (B720 - 10) / 2. Motion, heading and counters are cleared and the active flag is set to 0,
	''' so Put accepts every slot afterwards.
	''' </summary>
	Private Sub InitTeki1_1_C_R_V3_Val1_0_0()
		Dim Kazu0 As Integer
		Dim Kazu1 As Integer

		For Kazu0 = 0 To 64
			For Kazu1 = 0 To 59
				ch_Teki1_1_C_R_V3_Val1_0_0_x(Kazu0, Kazu1) = B640 + 255 * 10
				ch_Teki1_1_C_R_V3_Val1_0_0_y(Kazu0, Kazu1) = (B720 - 1 * 10) / 2.0#
				ch_Teki1_1_C_R_V3_Val1_0_0_dx(Kazu0, Kazu1) = 0
				ch_Teki1_1_C_R_V3_Val1_0_0_dy(Kazu0, Kazu1) = 0
				ch_Teki1_1_C_R_V3_Val1_0_0_dr(Kazu0, Kazu1) = 0
				ch_Teki1_1_C_R_V3_Val1_0_0_drt(Kazu0, Kazu1) = 0
				ch_Teki1_1_C_R_V3_Val1_0_0_acnt(Kazu0, Kazu1) = 0
				ch_Teki1_1_C_R_V3_Val1_0_0_stf(Kazu0, Kazu1) = 0
				ch_Teki1_1_C_R_V3_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
				ch_Teki1_1_C_R_V3_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
				ch_Teki1_1_C_R_V3_Val1_0_0_active(Kazu0, Kazu1) = 0
			Next Kazu1
			' The per-row counter that SetPtn5 and SetPtn3 compare against also returns to 0, so
			' their schedule starts over from slot 0.
			ch_Teki1_1_C_R_V3_Val1_0_0_cnt(Kazu0) = 0
		Next Kazu0

	End Sub
	''' <summary>
	''' Arms one Val1_0_0 slot. It picks a launch point and heading from the row's position (Px, Py)
	''' and turn values (Rt1_n) for the current stage, then sets speed, clears the counters and
	''' raises the active flag.
	''' </summary>
	Private Sub PutTeki1_1_C_R_V3_Val1_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

		' A slot already in flight is left untouched, so repeated calls for the same slot while a
		' counter still matches do nothing.
		If ch_Teki1_1_C_R_V3_Val1_0_0_active(Kazu0, Kazu1) = 0 Then

			' Stage 1 gives a launch point only to rows 11 to 15, 31 to 37 and 41 to 43. Other
			' rows keep their old x, y and dr but are still activated below.
			If m_Back_No = 1 Then
				If (Kazu0 >= 11) And (Kazu0 <= 15) Then

					If (Kazu1 >= 0) And (Kazu1 <= 59) Then
						' The launch point lies 75 px from (Px + 15, Py + 15) at angle 60 + Rt1_10
						' degrees. With Rt1_10 = 0 this gives x = Px + 52.5 and y ≈ Py + 80.0.
						ch_Teki1_1_C_R_V3_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 75 * Math.Cos((60 + ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
						ch_Teki1_1_C_R_V3_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 75 * Math.Sin((60 + ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					End If

					' Slots 0-19, 20-39 and 40-59 fly at the muzzle angle +10, 0 and -10 degrees.
					If (Kazu1 >= 0) And (Kazu1 <= 19) Then
						ch_Teki1_1_C_R_V3_Val1_0_0_dr(Kazu0, Kazu1) = (70 + ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If (Kazu1 >= 20) And (Kazu1 <= 39) Then
						ch_Teki1_1_C_R_V3_Val1_0_0_dr(Kazu0, Kazu1) = (60 + ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If (Kazu1 >= 40) And (Kazu1 <= 59) Then
						ch_Teki1_1_C_R_V3_Val1_0_0_dr(Kazu0, Kazu1) = (50 + ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
				End If

				If (Kazu0 >= 31) And (Kazu0 <= 37) Then

					If (Kazu1 >= 0) And (Kazu1 <= 59) Then
						' The offsets sum to +41 on x and +79 on y, plus a 56 px arm at 90 +
						' 1.5·Rt1_10 degrees. With Rt1_10 = 0 the point is (Px + 41, Py + 135).
						ch_Teki1_1_C_R_V3_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 26 + 25 + 56 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
						ch_Teki1_1_C_R_V3_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 66 - 2 + 30 + 56 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					End If

					' The three groups fan out at +0, +8 and +16 degrees from the arm angle, so
					' the centre group flies 8 degrees off the arm rather than along it.
					If (Kazu1 >= 0) And (Kazu1 <= 19) Then
						ch_Teki1_1_C_R_V3_Val1_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If (Kazu1 >= 20) And (Kazu1 <= 39) Then
						ch_Teki1_1_C_R_V3_Val1_0_0_dr(Kazu0, Kazu1) = (98 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If (Kazu1 >= 40) And (Kazu1 <= 59) Then
						ch_Teki1_1_C_R_V3_Val1_0_0_dr(Kazu0, Kazu1) = (106 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
				End If

				If (Kazu0 >= 41) And (Kazu0 <= 43) Then

					If (Kazu1 >= 0) And (Kazu1 <= 59) Then
						' The launch point is a fixed offset of (Px + 36, Py + 138) with no arm,
						' so Rt1_10 only steers the heading.
						ch_Teki1_1_C_R_V3_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 21
						ch_Teki1_1_C_R_V3_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 72 + 225
					End If

					' Headings here subtract 1.5·Rt1_10, so this fan turns the opposite way to
					' rows 31 to 37, and its groups step down by 10 degrees (90, 80, 70).
					If (Kazu1 >= 0) And (Kazu1 <= 19) Then
						ch_Teki1_1_C_R_V3_Val1_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If (Kazu1 >= 20) And (Kazu1 <= 39) Then
						ch_Teki1_1_C_R_V3_Val1_0_0_dr(Kazu0, Kazu1) = (80 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If (Kazu1 >= 40) And (Kazu1 <= 59) Then
						ch_Teki1_1_C_R_V3_Val1_0_0_dr(Kazu0, Kazu1) = (70 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
				End If
			End If

			If m_Back_No = 2 Then
				If Kazu0 = 56 Then

					If (Kazu1 >= 0) And (Kazu1 <= 59) Then
						' The constant offsets sum to +45 on x and +9 on y. Rt1_2 and three times
						' Rt1_3 shift x further, and the point hangs on a 300 px arm at 90 −
						' 2·Rt1_4 degrees. With every Rt at 0 this gives (Px + 45, Py + 309).
						ch_Teki1_1_C_R_V3_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + ch_Teki1_1_Rt1_2(Kazu0) + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 5 + 25 + 300 * Math.Cos((90 - 2 * ch_Teki1_1_Rt1_4(Kazu0)) * Math.PI / 180)
						ch_Teki1_1_C_R_V3_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 23 - 44 + 91 + 300 * Math.Sin((90 - 2 * ch_Teki1_1_Rt1_4(Kazu0)) * Math.PI / 180)
					End If

					If (Kazu1 >= 0) And (Kazu1 <= 19) Then
						' The heading subtracts the same 2·Rt1_4 that turns the arm, so the fan
						' swings with the launch point. Unlike rows 41 to 43 of stage 1, it also
						' steps upward by 8 degrees.
						ch_Teki1_1_C_R_V3_Val1_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0) - 2 * ch_Teki1_1_Rt1_4(Kazu0)) * Math.PI / 180
					End If
					If (Kazu1 >= 20) And (Kazu1 <= 39) Then
						ch_Teki1_1_C_R_V3_Val1_0_0_dr(Kazu0, Kazu1) = (98 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0) - 2 * ch_Teki1_1_Rt1_4(Kazu0)) * Math.PI / 180
					End If
					If (Kazu1 >= 40) And (Kazu1 <= 59) Then
						ch_Teki1_1_C_R_V3_Val1_0_0_dr(Kazu0, Kazu1) = (106 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0) - 2 * ch_Teki1_1_Rt1_4(Kazu0)) * Math.PI / 180
					End If
				End If
			End If

			If m_Back_No = 3 Then
				If Kazu0 = 44 Or Kazu0 = 45 Then

					If (Kazu1 >= 0) And (Kazu1 <= 59) Then
						' The offsets sum to +105 on x and +5 on y, four Rt terms with fractional
						' weights shift x, and a 61 px arm turns at 90 + 1.5·Rt1_10. With every Rt
						' at 0 the point is (Px + 105, Py + 66).
						ch_Teki1_1_C_R_V3_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 75 + 90 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 3.2 * ch_Teki1_1_Rt1_4(Kazu0) + 4.9 * ch_Teki1_1_Rt1_5(Kazu0) + 65 + 25 + 61 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
						ch_Teki1_1_C_R_V3_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 14 - 37 - 60 + 51 + 50 + 30 + 61 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					End If

					If (Kazu1 >= 0) And (Kazu1 <= 19) Then
						ch_Teki1_1_C_R_V3_Val1_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If (Kazu1 >= 20) And (Kazu1 <= 39) Then
						ch_Teki1_1_C_R_V3_Val1_0_0_dr(Kazu0, Kazu1) = (98 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If (Kazu1 >= 40) And (Kazu1 <= 59) Then
						' In this stage the last group goes 8 degrees below the centre line
						' instead of 16 above it, so the three groups fly at −8, 0 and +8 degrees
						' around 90 + 8.
						ch_Teki1_1_C_R_V3_Val1_0_0_dr(Kazu0, Kazu1) = (82 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
				End If
			End If

			' Both speed components get the same value, 13. The guard matches every valid slot,
			' and any other Kazu1 would already have failed at the array read above.
			If (Kazu1 >= 0) And (Kazu1 <= 59) Then
				ch_Teki1_1_C_R_V3_Val1_0_0_dx(Kazu0, Kazu1) = 13
				ch_Teki1_1_C_R_V3_Val1_0_0_dy(Kazu0, Kazu1) = 13
			End If

			' The per-shot counters and the bonbon pair are cleared, and stf is set to 1, so a
			' reused slot starts fresh.
			ch_Teki1_1_C_R_V3_Val1_0_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_C_R_V3_Val1_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_C_R_V3_Val1_0_0_stf(Kazu0, Kazu1) = 1

			ch_Teki1_1_C_R_V3_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_C_R_V3_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0

			' The flag is raised last; after this, further Put calls on the slot do nothing until
			' something else clears it to 0.
			ch_Teki1_1_C_R_V3_Val1_0_0_active(Kazu0, Kazu1) = 1

		End If

	End Sub
	''' <summary>
	''' Arms the three slots i, 20 + i and 40 + i together when the row's counter equals 5·i. For
	''' example, i = 3 fires at count 15 into slots 3, 23 and 43. i must stay within 0 to 19 so that
	''' 40 + i is a valid slot.
	''' </summary>
	Private Sub SetPtn5Teki1_1_C_R_V3_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		If ch_Teki1_1_C_R_V3_Val1_0_0_cnt(Kazu0) = 5 * (i) Then
			PutTeki1_1_C_R_V3_Val1_0_0(Kazu0, 0 + i)
			PutTeki1_1_C_R_V3_Val1_0_0(Kazu0, 20 + i)
			PutTeki1_1_C_R_V3_Val1_0_0(Kazu0, 40 + i)
		End If

	End Sub
	''' <summary>
	''' Same triple launch as SetPtn5, but on multiples of 3. For example, i = 3 fires at count 9,
	''' so i from 0 to 19 covers counts 0 to 57 instead of 0 to 95.
	''' </summary>
	Private Sub SetPtn3Teki1_1_C_R_V3_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		If ch_Teki1_1_C_R_V3_Val1_0_0_cnt(Kazu0) = 3 * (i) Then
			PutTeki1_1_C_R_V3_Val1_0_0(Kazu0, 0 + i)
			PutTeki1_1_C_R_V3_Val1_0_0(Kazu0, 20 + i)
			PutTeki1_1_C_R_V3_Val1_0_0(Kazu0, 40 + i)
		End If

	End Sub
End Class
