' Draws and spawns rotating sprites kept in parallel two-dimensional slot arrays: the first index
' picks a row and the second one of 60 slots. The draw routine reads the Val0_0_0 arrays. It walks
' only the rows tied to the current m_Back_No, and paints a fixed-size image for each slot whose
' active flag is 1, centred on the slot's x, y and turned by its dr angle. The remaining routines
' work on the Val1_0_0 arrays. Init parks every slot and zeroes each row counter. Put arms one
' inactive slot relative to its row's ch_Teki1_1_Px/Py, with angles built from the Rt1 values. The
' two SetPtn routines call Put for slot i of all three 20-slot fans once the row counter reaches a
' multiple of i.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
#Region "Teki1_1_C_L_V3_Val0_0_0"
	'Teki1_1_C_L_V3_Val0_0_0
	Private Sub DrawTeki1_1_C_L_V3_Val0_0_0(ByVal CanvasWork As Bitmap)
		' Only m_Back_No values 1, 2 and 3 draw anything, each scanning its own fixed row ranges
		' across slots 0 to 59. Every row range has its own image and size. Row 56 is drawn under
		' every background, but with a different image each time.
		Dim myGraphics As Graphics
		Dim myMatrix As Drawing2D.Matrix
		Dim j As Integer
		Dim k As Integer
		
		'Back1
		If m_Back_No = 1 Then
			' Background 1, rows 8 to 15, uses a 24 by 38 image.
			For j = 8 To 15 'J 9 19 'Y
				For k = 0 To 59 'K 9 19 'X
					
					If ch_Teki1_1_C_L_V3_Val0_0_0_active(j, k) = 1 Then
						
						' Each sprite gets a fresh matrix and Graphics, disposed right after
						' drawing, so one slot's rotation never carries into the next.
						myMatrix = New Drawing2D.Matrix
						' RotateAt takes degrees, so dr is scaled by 180/pai. The -90 means a dr
						' worth 90 degrees draws the image unrotated, and a dr worth 120 degrees
						' turns it 30 degrees. The pivot is the slot's x, y, rounded by CInt.
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_L_V3_Val0_0_0_dr(j, k) * 180 / pai), New Point(CInt(ch_Teki1_1_C_L_V3_Val0_0_0_x(j, k)), CInt(ch_Teki1_1_C_L_V3_Val0_0_0_y(j, k))))
						
						myGraphics = Graphics.FromImage(CanvasWork)
						myGraphics.Transform = myMatrix
						
						' The destination rectangle is centred on x, y, and the whole image from
						' (0,0) is the source. For example, x = 100.4 and y = 50 give left
						' CInt(88.4) = 88 and top 31.
						myGraphics.DrawImage(PicSt1_Hou0_3_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_L_V3_Val0_0_0_x(j, k) - 24 / 2), CInt(ch_Teki1_1_C_L_V3_Val0_0_0_y(j, k) - 38 / 2)), New Size(24, 38)), New Rectangle(New Point(0, 0), New Size(24, 38)), GraphicsUnit.Pixel)
						myGraphics.Dispose()
						myMatrix.Dispose()
						
					End If
				Next 
			Next 
			
			' Rows 28 to 37 draw the same 16 by 30 image, whichever of the two branches below
			' matches.
			For j = 28 To 37 'J 9 19 'Y
				For k = 0 To 59 'K 9 19 'X
					
					If ch_Teki1_1_C_L_V3_Val0_0_0_active(j, k) = 1 Then
						
						myMatrix = New Drawing2D.Matrix
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_L_V3_Val0_0_0_dr(j, k) * 180 / pai), New Point(CInt(ch_Teki1_1_C_L_V3_Val0_0_0_x(j, k)), CInt(ch_Teki1_1_C_L_V3_Val0_0_0_y(j, k))))
						
						myGraphics = Graphics.FromImage(CanvasWork)
						myGraphics.Transform = myMatrix
						
						' The two j ranges split rows 28 to 37 with no overlap, so each active
						' slot in this loop is drawn exactly once.
						If j >= 28 And j <= 30 Then
							myGraphics.DrawImage(PicSt1_Sfs0_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_L_V3_Val0_0_0_x(j, k) - 16 / 2), CInt(ch_Teki1_1_C_L_V3_Val0_0_0_y(j, k) - 30 / 2)), New Size(16, 30)), New Rectangle(New Point(0, 0), New Size(16, 30)), GraphicsUnit.Pixel)
						End If
						
						If j >= 31 And j <= 37 Then
							myGraphics.DrawImage(PicSt1_Sfs0_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_L_V3_Val0_0_0_x(j, k) - 16 / 2), CInt(ch_Teki1_1_C_L_V3_Val0_0_0_y(j, k) - 30 / 2)), New Size(16, 30)), New Rectangle(New Point(0, 0), New Size(16, 30)), GraphicsUnit.Pixel)
						End If
						myGraphics.Dispose()
						myMatrix.Dispose()
					End If
				Next 
			Next 
			
			' Row 56 alone, 10 by 34 image.
			For j = 56 To 56 'J 9 19 'Y
				For k = 0 To 59 'K 9 19 'X
					
					If ch_Teki1_1_C_L_V3_Val0_0_0_active(j, k) = 1 Then
						
						myMatrix = New Drawing2D.Matrix
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_L_V3_Val0_0_0_dr(j, k) * 180 / pai), New Point(CInt(ch_Teki1_1_C_L_V3_Val0_0_0_x(j, k)), CInt(ch_Teki1_1_C_L_V3_Val0_0_0_y(j, k))))
						
						myGraphics = Graphics.FromImage(CanvasWork)
						myGraphics.Transform = myMatrix
						
						myGraphics.DrawImage(PicSt1_Fbs1_1_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_L_V3_Val0_0_0_x(j, k) - 10 / 2), CInt(ch_Teki1_1_C_L_V3_Val0_0_0_y(j, k) - 34 / 2)), New Size(10, 34)), New Rectangle(New Point(0, 0), New Size(10, 34)), GraphicsUnit.Pixel)
						myGraphics.Dispose()
						myMatrix.Dispose()
						
					End If
				Next 
			Next 
		End If
		
		'Back2
		If m_Back_No = 2 Then
			' Background 2 draws row 15 at 34 by 54, rows 37 to 40 at 34 by 46, and row 56 at 26
			' by 36.
			For j = 15 To 15 'J 9 19 'Y
				For k = 0 To 59 'K 9 19 'X
					
					If ch_Teki1_1_C_L_V3_Val0_0_0_active(j, k) = 1 Then
						
						myMatrix = New Drawing2D.Matrix
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_L_V3_Val0_0_0_dr(j, k) * 180 / pai), New Point(CInt(ch_Teki1_1_C_L_V3_Val0_0_0_x(j, k)), CInt(ch_Teki1_1_C_L_V3_Val0_0_0_y(j, k))))
						
						myGraphics = Graphics.FromImage(CanvasWork)
						myGraphics.Transform = myMatrix
						
						myGraphics.DrawImage(PicSt2_Sfs0_3_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_L_V3_Val0_0_0_x(j, k) - 34 / 2), CInt(ch_Teki1_1_C_L_V3_Val0_0_0_y(j, k) - 54 / 2)), New Size(34, 54)), New Rectangle(New Point(0, 0), New Size(34, 54)), GraphicsUnit.Pixel)
						myGraphics.Dispose()
						myMatrix.Dispose()
						
					End If
				Next 
			Next 
			
			For j = 37 To 40 'J 9 19 'Y
				For k = 0 To 59 'K 9 19 'X
					
					If ch_Teki1_1_C_L_V3_Val0_0_0_active(j, k) = 1 Then
						
						myMatrix = New Drawing2D.Matrix
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_L_V3_Val0_0_0_dr(j, k) * 180 / pai), New Point(CInt(ch_Teki1_1_C_L_V3_Val0_0_0_x(j, k)), CInt(ch_Teki1_1_C_L_V3_Val0_0_0_y(j, k))))
						
						myGraphics = Graphics.FromImage(CanvasWork)
						myGraphics.Transform = myMatrix
						
						myGraphics.DrawImage(PicSt2_Sfs1_7_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_L_V3_Val0_0_0_x(j, k) - 34 / 2), CInt(ch_Teki1_1_C_L_V3_Val0_0_0_y(j, k) - 46 / 2)), New Size(34, 46)), New Rectangle(New Point(0, 0), New Size(34, 46)), GraphicsUnit.Pixel)
						myGraphics.Dispose()
						myMatrix.Dispose()
					End If
				Next 
			Next 
			
			For j = 56 To 56 'J 9 19 'Y
				For k = 0 To 59 'K 9 19 'X
					
					If ch_Teki1_1_C_L_V3_Val0_0_0_active(j, k) = 1 Then
						
						myMatrix = New Drawing2D.Matrix
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_L_V3_Val0_0_0_dr(j, k) * 180 / pai), New Point(CInt(ch_Teki1_1_C_L_V3_Val0_0_0_x(j, k)), CInt(ch_Teki1_1_C_L_V3_Val0_0_0_y(j, k))))
						
						myGraphics = Graphics.FromImage(CanvasWork)
						myGraphics.Transform = myMatrix
						
						myGraphics.DrawImage(PicSt2_Fbs0_9_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_L_V3_Val0_0_0_x(j, k) - 26 / 2), CInt(ch_Teki1_1_C_L_V3_Val0_0_0_y(j, k) - 36 / 2)), New Size(26, 36)), New Rectangle(New Point(0, 0), New Size(26, 36)), GraphicsUnit.Pixel)
						myGraphics.Dispose()
						myMatrix.Dispose()
						
					End If
				Next 
			Next 
		End If
		
		'Back3
		If m_Back_No = 3 Then
			' Background 3 rows 20 to 24 reuse the 26 by 36 image that background 2 draws for row
			' 56.
			For j = 20 To 24 'J 9 19 'Y
				For k = 0 To 59 'K 9 19 'X
					
					If ch_Teki1_1_C_L_V3_Val0_0_0_active(j, k) = 1 Then
						
						myMatrix = New Drawing2D.Matrix
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_L_V3_Val0_0_0_dr(j, k) * 180 / pai), New Point(CInt(ch_Teki1_1_C_L_V3_Val0_0_0_x(j, k)), CInt(ch_Teki1_1_C_L_V3_Val0_0_0_y(j, k))))
						
						myGraphics = Graphics.FromImage(CanvasWork)
						myGraphics.Transform = myMatrix
						
						myGraphics.DrawImage(PicSt2_Fbs0_9_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_L_V3_Val0_0_0_x(j, k) - 26 / 2), CInt(ch_Teki1_1_C_L_V3_Val0_0_0_y(j, k) - 36 / 2)), New Size(26, 36)), New Rectangle(New Point(0, 0), New Size(26, 36)), GraphicsUnit.Pixel)
						myGraphics.Dispose()
						myMatrix.Dispose()
						
					End If
				Next 
			Next 
			
			' Rows 28 to 35, 28 by 40 image.
			For j = 28 To 35 'J 9 19 'Y
				For k = 0 To 59 'K 9 19 'X
					
					If ch_Teki1_1_C_L_V3_Val0_0_0_active(j, k) = 1 Then
						
						myMatrix = New Drawing2D.Matrix
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_L_V3_Val0_0_0_dr(j, k) * 180 / pai), New Point(CInt(ch_Teki1_1_C_L_V3_Val0_0_0_x(j, k)), CInt(ch_Teki1_1_C_L_V3_Val0_0_0_y(j, k))))
						
						myGraphics = Graphics.FromImage(CanvasWork)
						myGraphics.Transform = myMatrix
						
						myGraphics.DrawImage(PicSt3_HouDai0_7_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_L_V3_Val0_0_0_x(j, k) - 28 / 2), CInt(ch_Teki1_1_C_L_V3_Val0_0_0_y(j, k) - 40 / 2)), New Size(28, 40)), New Rectangle(New Point(0, 0), New Size(28, 40)), GraphicsUnit.Pixel)
						myGraphics.Dispose()
						myMatrix.Dispose()
						
					End If
				Next 
			Next 
			
			For j = 41 To 45 'J 9 19 'Y
				For k = 0 To 59 'K 9 19 'X
					
					If ch_Teki1_1_C_L_V3_Val0_0_0_active(j, k) = 1 Then
						
						myMatrix = New Drawing2D.Matrix
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_L_V3_Val0_0_0_dr(j, k) * 180 / pai), New Point(CInt(ch_Teki1_1_C_L_V3_Val0_0_0_x(j, k)), CInt(ch_Teki1_1_C_L_V3_Val0_0_0_y(j, k))))
						
						myGraphics = Graphics.FromImage(CanvasWork)
						myGraphics.Transform = myMatrix
						
						' Rows 41 to 43 use a 32 by 34 image, and rows 44 and 45 a different 28 by
						' 38 one. The two conditions never both hold.
						If j >= 41 And j <= 43 Then
							myGraphics.DrawImage(PicSt3_Sfs0_4_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_L_V3_Val0_0_0_x(j, k) - 32 / 2), CInt(ch_Teki1_1_C_L_V3_Val0_0_0_y(j, k) - 34 / 2)), New Size(32, 34)), New Rectangle(New Point(0, 0), New Size(32, 34)), GraphicsUnit.Pixel)
						End If
						
						If j = 44 Or j = 45 Then
							myGraphics.DrawImage(PicSt3_Sfs1_4_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_L_V3_Val0_0_0_x(j, k) - 28 / 2), CInt(ch_Teki1_1_C_L_V3_Val0_0_0_y(j, k) - 38 / 2)), New Size(28, 38)), New Rectangle(New Point(0, 0), New Size(28, 38)), GraphicsUnit.Pixel)
						End If
						myGraphics.Dispose()
						myMatrix.Dispose()
					End If
				Next 
			Next 
			
			' Row 56 under background 3, 10 by 38 image.
			For j = 56 To 56 'J 9 19 'Y
				For k = 0 To 59 'K 9 19 'X
					
					If ch_Teki1_1_C_L_V3_Val0_0_0_active(j, k) = 1 Then
						
						myMatrix = New Drawing2D.Matrix
						myMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_L_V3_Val0_0_0_dr(j, k) * 180 / pai), New Point(CInt(ch_Teki1_1_C_L_V3_Val0_0_0_x(j, k)), CInt(ch_Teki1_1_C_L_V3_Val0_0_0_y(j, k))))
						
						myGraphics = Graphics.FromImage(CanvasWork)
						myGraphics.Transform = myMatrix
						
						myGraphics.DrawImage(PicSt3_Fbs0_1_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_L_V3_Val0_0_0_x(j, k) - 10 / 2), CInt(ch_Teki1_1_C_L_V3_Val0_0_0_y(j, k) - 38 / 2)), New Size(10, 38)), New Rectangle(New Point(0, 0), New Size(10, 38)), GraphicsUnit.Pixel)
						myGraphics.Dispose()
						myMatrix.Dispose()
						
					End If
				Next 
			Next 
		End If
	End Sub

#End Region
#Region "Teki1_1_C_L_V3_Val1_0_0"
	'Teki1_1_C_L_V3_Val1_0_0
	Private Sub InitTeki1_1_C_L_V3_Val1_0_0()
		' Covers rows 0 to 64 and slots 0 to 59, so each per-slot Val1_0_0 array needs at least 65
		' by 60 entries. Every slot is parked at the same point, (B640 + 2550, (B720 - 10) / 2),
		' with zero motion and state fields. Every active flag is set to 0, which is the state Put
		' waits for.
		Dim j As Integer
		Dim k As Integer
		For j = 0 To 64
			For k = 0 To 59
				ch_Teki1_1_C_L_V3_Val1_0_0_x(j, k) = B640 + 2550
				ch_Teki1_1_C_L_V3_Val1_0_0_y(j, k) = (B720 - 10) / 2
				ch_Teki1_1_C_L_V3_Val1_0_0_dx(j, k) = 0
				ch_Teki1_1_C_L_V3_Val1_0_0_dy(j, k) = 0
				ch_Teki1_1_C_L_V3_Val1_0_0_dr(j, k) = 0
				ch_Teki1_1_C_L_V3_Val1_0_0_drt(j, k) = 0
				ch_Teki1_1_C_L_V3_Val1_0_0_acnt(j, k) = 0
				ch_Teki1_1_C_L_V3_Val1_0_0_stf(j, k) = 0
				ch_Teki1_1_C_L_V3_Val1_0_0_bonbon(j, k) = 0
				ch_Teki1_1_C_L_V3_Val1_0_0_bonbon_cnt(j, k) = 0
				ch_Teki1_1_C_L_V3_Val1_0_0_active(j, k) = 0
			Next 
			' The row counter is cleared once per row, after its 60 slots; the SetPtn routines
			' compare against it.
			ch_Teki1_1_C_L_V3_Val1_0_0_cnt(j) = 0
		Next 
	End Sub

    ''' <summary>
    ''' Arms a slot only when its active flag is 0, so calling it on a live slot changes nothing.
    ''' Position and dr are set here only for the row groups listed under each m_Back_No. Any other
    ''' row keeps the x, y and dr it already holds, but still gets the speed, flags and active = 1
    ''' at the end.
    ''' </summary>
    Private Sub PutTeki1_1_C_L_V3_Val1_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_C_L_V3_Val1_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 1 Then
                If Kazu0 >= 11 And Kazu0 <= 15 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' Places the slot on a circle of radius 75 around (Px + 15, Py + 15) at
                        ' 120 + Rt1_10 degrees, converted with pai / 180. With Rt1_10 = 0, cos 120
                        ' = -0.5 and sin 120 ≈ 0.866, so x = Px - 22.5 and y ≈ Py + 80.
                        ch_Teki1_1_C_L_V3_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 75 * Math.Cos((120 + ch_Teki1_1_Rt1_10(Kazu0)) * pai / 180)
                        ch_Teki1_1_C_L_V3_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 75 * Math.Sin((120 + ch_Teki1_1_Rt1_10(Kazu0)) * pai / 180)
                    End If
                    ' Slots 0-19, 20-39 and 40-59 make three fans of 20 slots. With Rt1_10
                    ' = 0 the fans point at 110, 120 and 130 degrees.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_L_V3_Val1_0_0_dr(Kazu0, Kazu1) = (110 + ch_Teki1_1_Rt1_10(Kazu0)) * pai / 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_L_V3_Val1_0_0_dr(Kazu0, Kazu1) = (120 + ch_Teki1_1_Rt1_10(Kazu0)) * pai / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_C_L_V3_Val1_0_0_dr(Kazu0, Kazu1) = (130 + ch_Teki1_1_Rt1_10(Kazu0)) * pai / 180
                End If

                If Kazu0 >= 31 And Kazu0 <= 37 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' The offsets reduce to a centre at (Px - 11, Py + 79) with radius 56,
                        ' swept 1.5 degrees per unit of Rt1_10 from 90. For example, Rt1_10 = 10
                        ' gives 105 degrees, about (Px - 25.5, Py + 133.1).
                        ch_Teki1_1_C_L_V3_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 26 + 25 + 56 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * pai / 180)
                        ch_Teki1_1_C_L_V3_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 66 - 2 + 30 + 56 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * pai / 180)
                    End If
                    ' Three fans 8 degrees apart: 90, 98 and 106, each plus 1.5 times Rt1_10.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_L_V3_Val1_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * pai / 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_L_V3_Val1_0_0_dr(Kazu0, Kazu1) = (98 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * pai / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_C_L_V3_Val1_0_0_dr(Kazu0, Kazu1) = (106 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * pai / 180
                End If

                If Kazu0 >= 41 And Kazu0 <= 43 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' The spawn point is fixed at (Px - 6, Py + 138) with no circular sweep.
                        ' Only the fan angles follow Rt1_10: 90, 100 and 110 degrees plus 1.5
                        ' times Rt1_10.
                        ch_Teki1_1_C_L_V3_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 21
                        ch_Teki1_1_C_L_V3_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 72 + 225
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_L_V3_Val1_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * pai / 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_L_V3_Val1_0_0_dr(Kazu0, Kazu1) = (100 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * pai / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_C_L_V3_Val1_0_0_dr(Kazu0, Kazu1) = (110 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * pai / 180
                End If
            End If

            If m_Back_No = 2 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' The x offsets sum to Px - 15 - Rt1_2 - 3*Rt1_3 and the y offsets to Py +
                        ' 9. The slot then sits 300 out along 90 + 2*Rt1_4 degrees, so with all Rt
                        ' values 0 it lands at (Px - 15, Py + 309).
                        ch_Teki1_1_C_L_V3_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - ch_Teki1_1_Rt1_2(Kazu0) - 3 * ch_Teki1_1_Rt1_3(Kazu0) + 5 + 25 + 300 * Math.Cos((90 + 2 * ch_Teki1_1_Rt1_4(Kazu0)) * pai / 180)
                        ch_Teki1_1_C_L_V3_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 23 - 44 + 91 + 300 * Math.Sin((90 + 2 * ch_Teki1_1_Rt1_4(Kazu0)) * pai / 180)
                    End If

                    ' The fans keep the 90/98/106 spread, but turn with both the 2*Rt1_4 sweep
                    ' that moved the spawn point and 1.5*Rt1_10.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_L_V3_Val1_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0) + 2 * ch_Teki1_1_Rt1_4(Kazu0)) * pai / 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_L_V3_Val1_0_0_dr(Kazu0, Kazu1) = (98 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0) + 2 * ch_Teki1_1_Rt1_4(Kazu0)) * pai / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_C_L_V3_Val1_0_0_dr(Kazu0, Kazu1) = (106 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0) + 2 * ch_Teki1_1_Rt1_4(Kazu0)) * pai / 180
                End If
            End If
            If m_Back_No = 3 Then
                If Kazu0 = 44 Or Kazu0 = 45 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' The constants sum to Px - 75 and Py + 5, and x is pulled further left by
                        ' the weighted Rt1_2 to Rt1_5 terms. The radius of 61 sweeps the opposite
                        ' way, at 90 - 1.5*Rt1_10 degrees. For example, Rt1_10 = 20 gives 60
                        ' degrees, adding 30.5 to x and about 52.8 to y.
                        ch_Teki1_1_C_L_V3_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 75 - 90 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 3.1 * ch_Teki1_1_Rt1_3(Kazu0) - 3.2 * ch_Teki1_1_Rt1_4(Kazu0) - 4.9 * ch_Teki1_1_Rt1_5(Kazu0) + 65 + 25 + 61 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * pai / 180)
                        ch_Teki1_1_C_L_V3_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 14 - 37 - 60 + 51 + 50 + 30 + 61 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * pai / 180)
                    End If

                    ' Slots 0 to 19 point at 90 degrees and the other two fans 8 degrees either
                    ' side, at 98 and 82, all minus 1.5 times Rt1_10.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_L_V3_Val1_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * pai / 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_L_V3_Val1_0_0_dr(Kazu0, Kazu1) = (98 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * pai / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_C_L_V3_Val1_0_0_dr(Kazu0, Kazu1) = (82 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * pai / 180
                End If
            End If

            If Kazu1 >= 0 And Kazu1 <= 59 Then
                ' Every armed slot in 0 to 59 gets dx = dy = 13, whatever the background or row.
                ch_Teki1_1_C_L_V3_Val1_0_0_dx(Kazu0, Kazu1) = 13
                ch_Teki1_1_C_L_V3_Val1_0_0_dy(Kazu0, Kazu1) = 13
            End If

            ' The remaining fields are cleared and stf set to 1. Active is set last; once it is 1,
            ' further Put calls for this slot do nothing until something else sets it back to 0.
            ch_Teki1_1_C_L_V3_Val1_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_L_V3_Val1_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_L_V3_Val1_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_L_V3_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_L_V3_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_L_V3_Val1_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Fires slot i of all three 20-slot fans (i, 20 + i and 40 + i) only when the row counter
    ''' equals 5 * i. For example, i = 4 fires at cnt 20, giving slots 4, 24 and 44. Because Put
    ''' skips active slots, repeated calls while cnt stays at 20 do not reset those shots.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_C_L_V3_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		If ch_Teki1_1_C_L_V3_Val1_0_0_cnt(Kazu0) = 5 * i Then
			PutTeki1_1_C_L_V3_Val1_0_0(Kazu0, i)
			PutTeki1_1_C_L_V3_Val1_0_0(Kazu0, 20 + i)
			PutTeki1_1_C_L_V3_Val1_0_0(Kazu0, 40 + i)
		End If
	End Sub
	
	''' <summary>
	''' Same as the 5-step pattern but matching at 3 * i, so consecutive i values fire 3 counts
	''' apart. For example, i = 4 fires at cnt 12, giving slots 4, 24 and 44.
	''' </summary>
	Private Sub SetPtn3Teki1_1_C_L_V3_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		If ch_Teki1_1_C_L_V3_Val1_0_0_cnt(Kazu0) = 3 * i Then
			PutTeki1_1_C_L_V3_Val1_0_0(Kazu0, i)
			PutTeki1_1_C_L_V3_Val1_0_0(Kazu0, 20 + i)
			PutTeki1_1_C_L_V3_Val1_0_0(Kazu0, 40 + i)
		End If
	End Sub
#End Region
End Class
