' Draws rotated sprites from one set of slot arrays onto a work bitmap, and resets and launches
' slots in a second set, Setuno_L_V3. Both sets use two-dimensional arrays: the first index is a
' row and the second is a slot within it. The stage number m_Back_No decides which rows are
' handled and, when drawing, which image each row uses. Init must run first so that every slot
' reads inactive. The SetPtn methods compare a per-row counter with a slot index to decide when to
' call Put, and Put sets the slot's position and heading from the row's Px, Py and Rt1 values.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	
	
	''' <summary>
	''' Draws every active V36 slot in the rows the current stage lists; rows outside those ranges
	''' are never drawn here, even if active. Each sprite is placed around the slot's x and y and
	''' turned by its heading dr, which is in radians. Nothing is returned; all drawing goes onto
	''' CanvasWork.
	''' </summary>
	Private Sub DrawTeki1_1_V36_Val0_0_1(ByVal CanvasWork As Bitmap)
		Dim Kazu0, Kazu1 As Integer
		Dim MyMat As System.Drawing.Drawing2D.Matrix
		Dim Canvas As Graphics
		
		' For stage 1, rows 8–15, 28–43 and 56 are drawn. Within 28–43 the row number picks one of
		' three images.
		If (m_Back_No = 1) Then
			For Kazu0 = 8 To 15
				For Kazu1 = 0 To 35
					If (ch_Teki1_1_V36_Val0_0_1_active(Kazu0, Kazu1) = 1) Then
						MyMat = New System.Drawing.Drawing2D.Matrix()
						' The heading is converted to degrees and offset by -90, then CInt rounds
						' it to a whole degree. For example, dr = π/2 gives -90 + 90 = 0, so the
						' sprite is drawn unrotated, and dr = π gives a 90° turn. The pivot is the
						' slot's own point.
						MyMat.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) * 180 / System.Math.PI), (New Point(ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1), ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1))))
						' A new Graphics is made for each sprite and disposed with its matrix, so
						' one sprite's rotation never carries over to the next.
						Canvas = Graphics.FromImage(CanvasWork)
						Canvas.Transform = MyMat
						If (((Kazu0 >= 8) And (Kazu0 <= 15))) Then
							' The destination rectangle starts half the sprite's size up and left
							' of the point: 12×34 starts at x - 6, y - 17. This centres the sprite
							' on the pivot so it spins in place. The source rectangle is the same
							' size, so the image is not scaled.
							Canvas.DrawImage(PicSt1_Hou0_3_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) - 6, ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) - 17), New Size(12, 34)), New Rectangle(New Point(0, 0), New Size(12, 34)), GraphicsUnit.Pixel)
						End If
						Canvas.Dispose()
						MyMat.Dispose()
					End If
				Next 
			Next 
			' Rows 38–40 pass none of the three range tests below, so in this loop they create and
			' dispose a Graphics but draw nothing.
			For Kazu0 = 28 To 43
				For Kazu1 = 0 To 35
					If (ch_Teki1_1_V36_Val0_0_1_active(Kazu0, Kazu1) = 1) Then
						MyMat = New System.Drawing.Drawing2D.Matrix()
						MyMat.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) * 180 / System.Math.PI), (New Point(ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1), ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1))))
						Canvas = Graphics.FromImage(CanvasWork)
						Canvas.Transform = MyMat
						If (((Kazu0 >= 28) And (Kazu0 <= 30))) Then
							Canvas.DrawImage(PicSt1_Sfs0_2_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) - 6, ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) - 18), New Size(12, 36)), New Rectangle(New Point(0, 0), New Size(12, 36)), GraphicsUnit.Pixel)
						End If
						If (((Kazu0 >= 31) And (Kazu0 <= 37))) Then
							Canvas.DrawImage(PicSt1_Sfs1_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) - 7, ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) - 22), New Size(14, 44)), New Rectangle(New Point(0, 0), New Size(14, 44)), GraphicsUnit.Pixel)
						End If
						If (((Kazu0 >= 41) And (Kazu0 <= 43))) Then
							Canvas.DrawImage(PicSt1_Sfs3_2_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) - 6, ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) - 18), New Size(12, 36)), New Rectangle(New Point(0, 0), New Size(12, 36)), GraphicsUnit.Pixel)
						End If
						Canvas.Dispose()
						MyMat.Dispose()
					End If
				Next 
			Next 
			' Row 56 is a single row and is drawn without a range test. The same holds for row 56
			' in stages 2 and 3, each with its own image and size.
			For Kazu0 = 56 To 56
				For Kazu1 = 0 To 35
					If (ch_Teki1_1_V36_Val0_0_1_active(Kazu0, Kazu1) = 1) Then
						MyMat = New System.Drawing.Drawing2D.Matrix()
						MyMat.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) * 180 / System.Math.PI), (New Point(ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1), ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1))))
						Canvas = Graphics.FromImage(CanvasWork)
						Canvas.Transform = MyMat
						Canvas.DrawImage(PicSt1_Fbs1_4_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) - 6, ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) - 18), New Size(12, 36)), New Rectangle(New Point(0, 0), New Size(12, 36)), GraphicsUnit.Pixel)
						Canvas.Dispose()
						MyMat.Dispose()
					End If
				Next 
			Next 
		End If
		
		' For stage 2, rows 8–10, 15–30, 37–40 and 56 are drawn, with each group centred by half
		' of its own image size.
		If (m_Back_No = 2) Then
			For Kazu0 = 8 To 10
				For Kazu1 = 0 To 35
					If (ch_Teki1_1_V36_Val0_0_1_active(Kazu0, Kazu1) = 1) Then
						MyMat = New System.Drawing.Drawing2D.Matrix()
						MyMat.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) * 180 / System.Math.PI), (New Point(ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1), ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1))))
						Canvas = Graphics.FromImage(CanvasWork)
						Canvas.Transform = MyMat
						If (((Kazu0 >= 8) And (Kazu0 <= 10))) Then
							Canvas.DrawImage(PicSt2_HouDai0_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) - 9, ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) - 23), New Size(18, 46)), New Rectangle(New Point(0, 0), New Size(18, 46)), GraphicsUnit.Pixel)
						End If
						Canvas.Dispose()
						MyMat.Dispose()
					End If
				Next 
			Next 
			For Kazu0 = 15 To 30
				For Kazu1 = 0 To 35
					If (ch_Teki1_1_V36_Val0_0_1_active(Kazu0, Kazu1) = 1) Then
						MyMat = New System.Drawing.Drawing2D.Matrix()
						MyMat.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) * 180 / System.Math.PI), (New Point(ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1), ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1))))
						Canvas = Graphics.FromImage(CanvasWork)
						Canvas.Transform = MyMat
						' Row 15 uses its own image, rows 16–27 use a wider 24×46 image, and rows
						' 28–30 use a 16×40 image.
						If (((Kazu0 = 15))) Then
							Canvas.DrawImage(PicSt2_Sfs0_4_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) - 9, ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) - 23), New Size(18, 46)), New Rectangle(New Point(0, 0), New Size(18, 46)), GraphicsUnit.Pixel)
						End If
						If (((Kazu0 >= 16) And (Kazu0 <= 27))) Then
							Canvas.DrawImage(PicSt2_Huch_0_3_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) - 12, ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) - 23), New Size(24, 46)), New Rectangle(New Point(0, 0), New Size(24, 46)), GraphicsUnit.Pixel)
						End If
						If (((Kazu0 >= 28) And (Kazu0 <= 30))) Then
							Canvas.DrawImage(PicSt2_Hou1_0_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) - 8, ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) - 20), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
						End If
						Canvas.Dispose()
						MyMat.Dispose()
					End If
				Next 
			Next 
			For Kazu0 = 37 To 40
				For Kazu1 = 0 To 35
					If (ch_Teki1_1_V36_Val0_0_1_active(Kazu0, Kazu1) = 1) Then
						MyMat = New System.Drawing.Drawing2D.Matrix()
						MyMat.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) * 180 / System.Math.PI), (New Point(ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1), ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1))))
						Canvas = Graphics.FromImage(CanvasWork)
						Canvas.Transform = MyMat
						If (((Kazu0 >= 37) And (Kazu0 <= 40))) Then
							Canvas.DrawImage(PicSt2_Sfs1_5_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) - 9, ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) - 23), New Size(18, 46)), New Rectangle(New Point(0, 0), New Size(18, 46)), GraphicsUnit.Pixel)
						End If
						Canvas.Dispose()
						MyMat.Dispose()
					End If
				Next 
			Next 
			For Kazu0 = 56 To 56
				For Kazu1 = 0 To 35
					If (ch_Teki1_1_V36_Val0_0_1_active(Kazu0, Kazu1) = 1) Then
						MyMat = New System.Drawing.Drawing2D.Matrix()
						MyMat.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) * 180 / System.Math.PI), (New Point(ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1), ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1))))
						Canvas = Graphics.FromImage(CanvasWork)
						Canvas.Transform = MyMat
						Canvas.DrawImage(PicSt2_Fbs0_6_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) - 7, ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) - 19), New Size(14, 38)), New Rectangle(New Point(0, 0), New Size(14, 38)), GraphicsUnit.Pixel)
						Canvas.Dispose()
						MyMat.Dispose()
					End If
				Next 
			Next 
		End If
		
		' For stage 3, rows 10–19, 25–35, 41–45 and 56 are drawn. Rows 41–43 and rows 44–45 use
		' different images and sizes.
		If (m_Back_No = 3) Then
			For Kazu0 = 10 To 19
				For Kazu1 = 0 To 35
					If (ch_Teki1_1_V36_Val0_0_1_active(Kazu0, Kazu1) = 1) Then
						MyMat = New System.Drawing.Drawing2D.Matrix()
						MyMat.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) * 180 / System.Math.PI), (New Point(ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1), ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1))))
						Canvas = Graphics.FromImage(CanvasWork)
						Canvas.Transform = MyMat
						' Here the 24×28 image is centred with offsets 12 and 14, the same
						' half-size rule used in every draw call.
						Canvas.DrawImage(PicSt3_Hou0_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) - 12, ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) - 14), New Size(24, 28)), New Rectangle(New Point(0, 0), New Size(24, 28)), GraphicsUnit.Pixel)
						Canvas.Dispose()
						MyMat.Dispose()
					End If
				Next 
			Next 
			For Kazu0 = 25 To 35
				For Kazu1 = 0 To 35
					If (ch_Teki1_1_V36_Val0_0_1_active(Kazu0, Kazu1) = 1) Then
						MyMat = New System.Drawing.Drawing2D.Matrix()
						MyMat.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) * 180 / System.Math.PI), (New Point(ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1), ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1))))
						Canvas = Graphics.FromImage(CanvasWork)
						Canvas.Transform = MyMat
						Canvas.DrawImage(PicSt3_HouDai0_1_Val02.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) - 12, ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) - 17), New Size(24, 34)), New Rectangle(New Point(0, 0), New Size(24, 34)), GraphicsUnit.Pixel)
						Canvas.Dispose()
						MyMat.Dispose()
					End If
				Next 
			Next 
			For Kazu0 = 41 To 45
				For Kazu1 = 0 To 35
					If (ch_Teki1_1_V36_Val0_0_1_active(Kazu0, Kazu1) = 1) Then
						MyMat = New System.Drawing.Drawing2D.Matrix()
						MyMat.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) * 180 / System.Math.PI), (New Point(ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1), ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1))))
						Canvas = Graphics.FromImage(CanvasWork)
						Canvas.Transform = MyMat
						If (((Kazu0 >= 41) And (Kazu0 <= 43))) Then
							Canvas.DrawImage(PicSt3_Sfs0_2_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) - 14, ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) - 22), New Size(28, 44)), New Rectangle(New Point(0, 0), New Size(28, 44)), GraphicsUnit.Pixel)
						End If
						If (((Kazu0 = 44) Or (Kazu0 = 45))) Then
							Canvas.DrawImage(PicSt3_Sfs1_5_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) - 10, ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) - 21), New Size(20, 42)), New Rectangle(New Point(0, 0), New Size(20, 42)), GraphicsUnit.Pixel)
						End If
						Canvas.Dispose()
						MyMat.Dispose()
					End If
				Next 
			Next 
			For Kazu0 = 56 To 56
				For Kazu1 = 0 To 35
					If (ch_Teki1_1_V36_Val0_0_1_active(Kazu0, Kazu1) = 1) Then
						MyMat = New System.Drawing.Drawing2D.Matrix()
						MyMat.RotateAt(CInt(-90 + ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) * 180 / System.Math.PI), (New Point(ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1), ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1))))
						Canvas = Graphics.FromImage(CanvasWork)
						Canvas.Transform = MyMat
						Canvas.DrawImage(PicSt3_Fbs0_8_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) - 9, ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) - 24), New Size(18, 48)), New Rectangle(New Point(0, 0), New Size(18, 48)), GraphicsUnit.Pixel)
						Canvas.Dispose()
						MyMat.Dispose()
					End If
				Next 
			Next 
		End If
		
	End Sub
	
	''' <summary>
	''' Clears every beam slot, 65 rows of 60, and leaves it inactive at x = B640 + 2550 and y =
	''' (B720 - 10) / 2. It also zeroes each row's count, which restarts the firing schedule.
	''' </summary>
	Private Sub InitTeki1_1_Setuno_L_V3_Val0_0_0()
		Dim Kazu0, Kazu1 As Integer
		
		' Rows 0–64 and slots 0–59 are reset, which gives Put's inactive test a clean start for
		' every slot.
		For Kazu0 = 0 To 64
			For Kazu1 = 0 To 59
				ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(Kazu0, Kazu1) = B640 + 2550
				' Under Option Strict Off the division result is stored as whatever type the y
				' array holds.
				ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(Kazu0, Kazu1) = (B720 - 10) / 2
				ch_Teki1_1_Setuno_L_V3_Val0_0_0_dx(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_L_V3_Val0_0_0_dy(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_L_V3_Val0_0_0_drt(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_L_V3_Val0_0_0_acnt(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_L_V3_Val0_0_0_stf(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_L_V3_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_L_V3_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_L_V3_Val0_0_0_active(Kazu0, Kazu1) = 0
			Next 
			' Because the count goes back to 0, the SetPtn tests (count = 4·i or 5·i) fire again
			' from slot 0.
			ch_Teki1_1_Setuno_L_V3_Val0_0_0_cnt(Kazu0) = 0
		Next 
	End Sub
	
	Private Sub PutTeki1_1_Setuno_L_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		
		' Put acts only on an inactive slot, so calling it again for a live slot does not move it
		' or restart it.
		If (ch_Teki1_1_Setuno_L_V3_Val0_0_0_active(Kazu0, Kazu1) = 0) Then
			If (m_Back_No = 1) Then
				If (((Kazu0 >= 38) And (Kazu0 <= 40))) Then
					' The constants cancel to x = Px - 40 - 0.6·Rt1_2 - 2.5·Rt1_3 + 112·cos θ,
					' where θ = 90° + 1.1·Rt1_10. With all Rt values at 0, θ is 90°, so x is Px -
					' 40.
					ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 40 - 55 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 55 + 112 * Math.Cos((90 + 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180)
					' The constants add up to -71, so y = Py - 71 + 112·sin θ. With Rt1_10 = 0,
					' sin 90° = 1 and the slot starts at Py + 41, which is 112 px along the
					' heading from Py - 71.
					ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 29 - 43 - 35 - 97 + 148 + 112 * Math.Sin((90 + 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180)
					' The 60 slots form three bands of 20. Slots 0–19 head along θ, slots 20–39
					' along θ + 8°, and slots 40–59 along θ - 8°. All are stored in radians for
					' the draw rotation.
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_Setuno_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_Setuno_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 + 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
					End If
					If (Kazu1 >= 40 And Kazu1 <= 59) Then
						ch_Teki1_1_Setuno_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (82 + 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
					End If
				End If
			End If
			If (m_Back_No = 2) Then
				If (((Kazu0 >= 41) And (Kazu0 <= 48))) Then
					' The constants reduce to x = Px - 65 - 1.5·Rt1_2 + 162·cos θ, with θ = 90° +
					' 1.6·Rt1_10. At Rt1_10 = 0 this gives Px - 65.
					ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 - 80 - 1.5 * ch_Teki1_1_Rt1_2(Kazu0) + 80 + 162 * Math.Cos((90 + 1.6 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180)
					' The constants add up to -67, so y = Py - 67 + 162·sin θ. At Rt1_10 = 0 that
					' is Py + 95.
					ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 32 - 34 - 27 - 121 + 137 + 25 + 162 * Math.Sin((90 + 1.6 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180)
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_Setuno_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.6 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_Setuno_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 + 1.6 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
					End If
					If (Kazu1 >= 40 And Kazu1 <= 59) Then
						ch_Teki1_1_Setuno_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (82 + 1.6 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
					End If
				End If
			End If
			If (m_Back_No = 3) Then
				If (((Kazu0 >= 36) And (Kazu0 <= 40))) Then
					' This is the same scheme with a 106 px barrel and a 1.2 turn factor.
					ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) - 2.2 * ch_Teki1_1_Rt1_3(Kazu0) - 0.7 * ch_Teki1_1_Rt1_4(Kazu0) + 45 + 106 * Math.Cos((90 + 1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180)
					' The y constants add up to -44, so at Rt1_10 = 0 the slot starts at Py - 44 +
					' 106 = Py + 62. In the line above, x reduces to Px - 30 minus the three
					' weighted Rt terms.
					ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 45 - 59 + 94 + 106 * Math.Sin((90 + 1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180)
					If (Kazu1 >= 0 And Kazu1 <= 19) Then
						ch_Teki1_1_Setuno_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
					End If
					If (Kazu1 >= 20 And Kazu1 <= 39) Then
						ch_Teki1_1_Setuno_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 + 1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
					End If
					If (Kazu1 >= 40 And Kazu1 <= 59) Then
						ch_Teki1_1_Setuno_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (82 + 1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
					End If
				End If
			End If
			' These fields are set for any row and stage. For a row outside the stage's range,
			' position and heading keep their earlier values, which is the Init values after a
			' reset, and the slot is still marked active.
			ch_Teki1_1_Setuno_L_V3_Val0_0_0_dx(Kazu0, Kazu1) = 11
			ch_Teki1_1_Setuno_L_V3_Val0_0_0_dy(Kazu0, Kazu1) = 11
			ch_Teki1_1_Setuno_L_V3_Val0_0_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_Setuno_L_V3_Val0_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_Setuno_L_V3_Val0_0_0_stf(Kazu0, Kazu1) = 1
			ch_Teki1_1_Setuno_L_V3_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_Setuno_L_V3_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			' Setting active last marks the slot live; until Init clears it, later Put calls for
			' this slot have no effect.
			ch_Teki1_1_Setuno_L_V3_Val0_0_0_active(Kazu0, Kazu1) = 1
		End If
		
	End Sub
	
	Private Sub SetPtn1Teki1_1_Setuno_L_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		
		' The condition reduces to count = 4·i, so each call can launch only slot i. For example,
		' slot 5 fires when the row's count reaches 20.
		If (ch_Teki1_1_Setuno_L_V3_Val0_0_0_cnt(Kazu0) = i + 3 * i) Then
			
			Call PutTeki1_1_Setuno_L_V3_Val0_0_0(Kazu0, i)
			
		End If
		
	End Sub
	
	Private Sub SetPtn5Teki1_1_Setuno_L_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		
		' At count = 5·i, one slot from each 20-slot band fires together, giving the θ, θ + 8° and
		' θ - 8° headings. For example, i = 3 at count 15 fires slots 3, 23 and 43. Values of i
		' from 0 to 19 keep all three inside the 0–59 slots that Init clears.
		If (ch_Teki1_1_Setuno_L_V3_Val0_0_0_cnt(Kazu0) = 5 * i) Then
			
			Call PutTeki1_1_Setuno_L_V3_Val0_0_0(Kazu0, i)
			Call PutTeki1_1_Setuno_L_V3_Val0_0_0(Kazu0, 20 + i)
			Call PutTeki1_1_Setuno_L_V3_Val0_0_0(Kazu0, 40 + i)
			
		End If
		
	End Sub
	
End Class
