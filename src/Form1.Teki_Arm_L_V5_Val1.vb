' Runs pools of enemy arm pieces, each held in two-index arrays by group (0 to 64) and slot (0 to
' 99), with fields for position, speed, heading in radians and an active flag. The Init routines
' park every slot and zero each group's counter. Each Set call advances a group's counter, and at
' scheduled counts Put launches slots with a start pose taken from the group's Px, Py and Rt1
' values. Move steps live pieces along their heading, retires any that leave the field and flags
' the player as hit on contact. The Draw routines paint live pieces as rotated images, choosing
' groups and images by m_Back_No.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	

	'==============================================
	Private Sub DrawTeki1_1_Arm_L_V5_Val0_0_0(ByVal CanvasWork As Bitmap)
		'*****************************************************************
		' 機能：グラフィックの描画(L-Arm Val0)
		'*****************************************************************
		Dim Kazu0, Kazu1 As Integer
		
		' A new Graphics and Matrix are made for each piece drawn and disposed right after, so no
		' transform carries over from one piece to the next.
		Dim g As System.Drawing.Graphics
		Dim idMatrix As System.Drawing.Drawing2D.Matrix
		
		' Each m_Back_No value has its own group ranges and image. With 1, groups 38 to 40 use one
		' image and group 56 uses another. For any value other than 1, 2 or 3, nothing is drawn.
		If m_Back_No = 1 Then
			For Kazu0 = 38 To 40
				For Kazu1 = 0 To 99
					
					If ch_Teki1_1_Arm_L_V5_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
						idMatrix = New System.Drawing.Drawing2D.Matrix
						' The heading is turned into degrees, offset by -90 and rounded by CInt,
						' then used for a rotation about the piece's own position. For example, dr
						' = π/2 gives 0 degrees, so the image is drawn upright, and dr = π gives
						' 90 degrees.
						idMatrix.RotateAt(CInt(-90 + ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New System.Drawing.Point(ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1)))
						' The Graphics is built after the matrix so it can take this piece's
						' transform before drawing.
						g = System.Drawing.Graphics.FromImage(CanvasWork)
						g.Transform = idMatrix
						
						' The destination is offset by half the image size (13, 22) so a 26 by 44
						' image is centred on (x, y). The source rectangle has the same size, so
						' the image is copied without scaling.
						g.DrawImage(PicSt1_Sfs2_13_Val00.Image, New Rectangle(New System.Drawing.Point(ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1) - 13, ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1) - 22), New System.Drawing.Size(26, 44)), New Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(26, 44)), GraphicsUnit.Pixel)
						g.Dispose()
						idMatrix.Dispose()
						
					End If
					
				Next Kazu1
			Next Kazu0
			
			' This range covers only group 56. It is drawn after groups 38 to 40, so it lands on
			' top of them.
			For Kazu0 = 56 To 56
				For Kazu1 = 0 To 99
					
					If ch_Teki1_1_Arm_L_V5_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
						idMatrix = New System.Drawing.Drawing2D.Matrix
						idMatrix.RotateAt(CInt(-90 + ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New System.Drawing.Point(ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1)))
						g = System.Drawing.Graphics.FromImage(CanvasWork)
						g.Transform = idMatrix
						
						g.DrawImage(PicSt1_Fbs1_5_Val00.Image, New Rectangle(New System.Drawing.Point(ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1) - 11, ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1) - 17), New System.Drawing.Size(22, 34)), New Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(22, 34)), GraphicsUnit.Pixel)
						g.Dispose()
						idMatrix.Dispose()
						
					End If
					
				Next Kazu1
			Next Kazu0
			
		End If
		
		' For stage 2, groups 41 to 48 are drawn and then group 56. Group 56 uses the same 18 by
		' 44 image that the Val1 draw routine uses for its group 56.
		If m_Back_No = 2 Then
			For Kazu0 = 41 To 48
				For Kazu1 = 0 To 99
					
					If ch_Teki1_1_Arm_L_V5_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
						idMatrix = New System.Drawing.Drawing2D.Matrix
						idMatrix.RotateAt(CInt(-90 + ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New System.Drawing.Point(ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1)))
						g = System.Drawing.Graphics.FromImage(CanvasWork)
						g.Transform = idMatrix
						
						g.DrawImage(PicSt2_Sfs2_11_Val00.Image, New Rectangle(New System.Drawing.Point(ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1) - 19, ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1) - 26), New System.Drawing.Size(38, 52)), New Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(38, 52)), GraphicsUnit.Pixel)
						g.Dispose()
						idMatrix.Dispose()
						
					End If
					
				Next Kazu1
			Next Kazu0
			
			For Kazu0 = 56 To 56
				For Kazu1 = 0 To 99
					
					If ch_Teki1_1_Arm_L_V5_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
						idMatrix = New System.Drawing.Drawing2D.Matrix
						idMatrix.RotateAt(CInt(-90 + ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New System.Drawing.Point(ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1)))
						g = System.Drawing.Graphics.FromImage(CanvasWork)
						g.Transform = idMatrix
						
						g.DrawImage(PicSt2_Fbs0_6_Val03.Image, New Rectangle(New System.Drawing.Point(ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1) - 9, ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1) - 22), New System.Drawing.Size(18, 44)), New Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(18, 44)), GraphicsUnit.Pixel)
						g.Dispose()
						idMatrix.Dispose()
						
					End If
					
				Next Kazu1
			Next Kazu0
			
		End If
		
		' Stage 3 draws three passes in this order: groups 36 to 40, then group 45, then group 56.
		' Later passes paint over earlier ones.
		If m_Back_No = 3 Then
			For Kazu0 = 36 To 40
				For Kazu1 = 0 To 99
					
					If ch_Teki1_1_Arm_L_V5_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
						idMatrix = New System.Drawing.Drawing2D.Matrix
						idMatrix.RotateAt(CInt(-90 + ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New System.Drawing.Point(ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1)))
						g = System.Drawing.Graphics.FromImage(CanvasWork)
						g.Transform = idMatrix
						
						g.DrawImage(PicSt3_Robo0_11_Val00.Image, New Rectangle(New System.Drawing.Point(ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1) - 15, ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1) - 24), New System.Drawing.Size(30, 48)), New Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(30, 48)), GraphicsUnit.Pixel)
						g.Dispose()
						idMatrix.Dispose()
						
					End If
					
				Next Kazu1
			Next Kazu0
			
			For Kazu0 = 45 To 45
				For Kazu1 = 0 To 99
					
					If ch_Teki1_1_Arm_L_V5_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
						idMatrix = New System.Drawing.Drawing2D.Matrix
						idMatrix.RotateAt(CInt(-90 + ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New System.Drawing.Point(ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1)))
						g = System.Drawing.Graphics.FromImage(CanvasWork)
						g.Transform = idMatrix
						
						' The offsets (31, 27) are half of 62 by 54, so this wider image is also
						' centred on the piece.
						g.DrawImage(PicSt3_Sfs2_14_Val00.Image, New Rectangle(New System.Drawing.Point(ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1) - 31, ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1) - 27), New System.Drawing.Size(62, 54)), New Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(62, 54)), GraphicsUnit.Pixel)
						g.Dispose()
						idMatrix.Dispose()
						
					End If
					
				Next Kazu1
			Next Kazu0
			
			For Kazu0 = 56 To 56
				For Kazu1 = 0 To 99
					
					If ch_Teki1_1_Arm_L_V5_Val0_0_0_active(Kazu0, Kazu1) = 1 Then
						idMatrix = New System.Drawing.Drawing2D.Matrix
						idMatrix.RotateAt(CInt(-90 + ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New System.Drawing.Point(ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1)))
						g = System.Drawing.Graphics.FromImage(CanvasWork)
						g.Transform = idMatrix
						
						g.DrawImage(PicSt3_Fbs0_6_Val01.Image, New Rectangle(New System.Drawing.Point(ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1) - 7, ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1) - 23), New System.Drawing.Size(14, 46)), New Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(14, 46)), GraphicsUnit.Pixel)
						g.Dispose()
						idMatrix.Dispose()
						
					End If
					
				Next Kazu1
			Next Kazu0
			
		End If
		
		
	End Sub
	'==============================================

	'==============================================
	Private Sub InitTeki1_1_Arm_L_V5_Val1_0_0()
		'********************************************************
		' 機能：初期設定(L-Arm Val1-0-0) 出撃単位
		'********************************************************
		Dim Kazu0, Kazu1 As Integer
		
		'パターンセット数
		For Kazu0 = 0 To 64
			
			' The loops reset all 65 × 100 slots.
			For Kazu1 = 0 To 99
				
				' Inactive pieces are parked 2550 pixels past B640, at mid-height, with no speed.
				ch_Teki1_1_Arm_L_V5_Val1_0_0_x(Kazu0, Kazu1) = B640 + 2550
				ch_Teki1_1_Arm_L_V5_Val1_0_0_y(Kazu0, Kazu1) = (B720 - 10) / 2
				ch_Teki1_1_Arm_L_V5_Val1_0_0_dx(Kazu0, Kazu1) = 0
				ch_Teki1_1_Arm_L_V5_Val1_0_0_dy(Kazu0, Kazu1) = 0
				ch_Teki1_1_Arm_L_V5_Val1_0_0_dr(Kazu0, Kazu1) = 0
				ch_Teki1_1_Arm_L_V5_Val1_0_0_drt(Kazu0, Kazu1) = 0
				' The timing, state and hit fields are zeroed together, so a slot starts from the
				' same state whether it was never used or was used before.
				ch_Teki1_1_Arm_L_V5_Val1_0_0_acnt(Kazu0, Kazu1) = 0
				ch_Teki1_1_Arm_L_V5_Val1_0_0_stf(Kazu0, Kazu1) = 0
				ch_Teki1_1_Arm_L_V5_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
				ch_Teki1_1_Arm_L_V5_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
				ch_Teki1_1_Arm_L_V5_Val1_0_0_active(Kazu0, Kazu1) = 0
				
			Next Kazu1
			
			' This per-group count is the clock that the Set routines compare against to decide
			' when slots launch.
			ch_Teki1_1_Arm_L_V5_Val1_0_0_cnt(Kazu0) = 0
			
		Next Kazu0
		
	End Sub
	'==============================================

	'==============================================
	Private Sub PutTeki1_1_Arm_L_V5_Val1_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		'********************************************************
		' 機能：設定(L-Arm Val1-0-0)
		'********************************************************
		
		If ch_Teki1_1_Arm_L_V5_Val1_0_0_active(Kazu0, Kazu1) = 0 Then
			
			' A start position and heading are set only for stage 2, group 56. In any other case
			' the slot keeps the x, y and dr it already holds, and only the speed and flag fields
			' below are set.
			If m_Back_No = 2 Then
				
				If Kazu0 = 56 Then
					
					' The constants add up to -63, so x = Px - 63 - Rt1_2 - 3·Rt1_3 - 2·Rt1_4 -
					' 7.1·Rt1_5 for the group.
					ch_Teki1_1_Arm_L_V5_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 - 60 - ch_Teki1_1_Rt1_2(Kazu0) - 3 * ch_Teki1_1_Rt1_3(Kazu0) - 2 * ch_Teki1_1_Rt1_4(Kazu0) - 7.1 * ch_Teki1_1_Rt1_5(Kazu0) + 60 - 18
					' The constants add up to +75, so the piece starts at Py + 75.
					ch_Teki1_1_Arm_L_V5_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 23 - 44 + 14 - 57 + 200
					
					' The slots fall into five bands of 20, with base angles of 90, 95, 100, 105
					' and 110 degrees plus 1.3 × Rt1_10, converted to radians. For example, with
					' Rt1_10 = 0, slot 25 gets 95 degrees, so each Move changes x by about 12·cos
					' 95° ≈ -1.05 and y by about +11.95.
					If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Arm_L_V5_Val1_0_0_dr(Kazu0, Kazu1) = (90 + 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_Arm_L_V5_Val1_0_0_dr(Kazu0, Kazu1) = (95 + 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_Arm_L_V5_Val1_0_0_dr(Kazu0, Kazu1) = (100 + 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					If Kazu1 >= 60 And Kazu1 <= 79 Then ch_Teki1_1_Arm_L_V5_Val1_0_0_dr(Kazu0, Kazu1) = (105 + 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					If Kazu1 >= 80 And Kazu1 <= 99 Then ch_Teki1_1_Arm_L_V5_Val1_0_0_dr(Kazu0, Kazu1) = (110 + 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					
				End If
				
			End If
			
			' With dx and dy both 12, Move advances the piece 12 pixels along its heading each
			' step.
			ch_Teki1_1_Arm_L_V5_Val1_0_0_dx(Kazu0, Kazu1) = 12
			ch_Teki1_1_Arm_L_V5_Val1_0_0_dy(Kazu0, Kazu1) = 12
			ch_Teki1_1_Arm_L_V5_Val1_0_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_Arm_L_V5_Val1_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_Arm_L_V5_Val1_0_0_stf(Kazu0, Kazu1) = 1
			ch_Teki1_1_Arm_L_V5_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_Arm_L_V5_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			
			' Because of the check at the top, a slot that is already live is never reset, so
			' calling Put on it again does nothing.
			ch_Teki1_1_Arm_L_V5_Val1_0_0_active(Kazu0, Kazu1) = 1
			
		End If
		
	End Sub
	'==============================================

	'==============================================
	Private Sub SetPtn1Teki1_1_Arm_L_V5_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		'********************************************************
		' 機能：出撃ひんど
		'********************************************************
		If ch_Teki1_1_Arm_L_V5_Val1_0_0_cnt(Kazu0) = i + 3 * i Then PutTeki1_1_Arm_L_V5_Val1_0_0(Kazu0, i)
		
	End Sub
	'==============================================

	'==============================================
	Private Sub SetPtn5Teki1_1_Arm_L_V5_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		'********************************************************
		' 機能：出撃ひんど
		'********************************************************
		If ch_Teki1_1_Arm_L_V5_Val1_0_0_cnt(Kazu0) = 5 * i Then
			' At count 5·i, slot i in each of the five bands launches together, giving a fan of
			' five headings. For example, i = 3 at count 15 launches slots 3, 23, 43, 63 and 83.
			PutTeki1_1_Arm_L_V5_Val1_0_0(Kazu0, i)
			PutTeki1_1_Arm_L_V5_Val1_0_0(Kazu0, 20 + i)
			PutTeki1_1_Arm_L_V5_Val1_0_0(Kazu0, 40 + i)
			PutTeki1_1_Arm_L_V5_Val1_0_0(Kazu0, 60 + i)
			PutTeki1_1_Arm_L_V5_Val1_0_0(Kazu0, 80 + i)
		End If
		
	End Sub
	'==============================================

	'==============================================
	Private Sub SetTeki1_1_Arm_L_V5_Val1_0_0(ByVal Kazu0 As Integer)
		'********************************************************
		' 機能：出撃ひんど
		'********************************************************
		Dim i As Integer
		
		' The count goes up before the patterns are checked, so from a zeroed count the matches
		' reached are counts 5 through 95, which are slots 1 to 19 of each band.
		ch_Teki1_1_Arm_L_V5_Val1_0_0_cnt(Kazu0) = ch_Teki1_1_Arm_L_V5_Val1_0_0_cnt(Kazu0) + 1
		
		' Every group's count goes up on each call, but only stage 2, group 56 checks patterns and
		' wraps its count.
		If m_Back_No = 2 Then
			
			If Kazu0 = 56 Then
				
				For i = 0 To 19
					SetPtn5Teki1_1_Arm_L_V5_Val1_0_0(Kazu0, i)
				Next i
				
				' The wrap happens after the checks, so count 95 still launches i = 19 before the
				' count goes back to 0. The pattern repeats every 95 calls.
				If ch_Teki1_1_Arm_L_V5_Val1_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_Arm_L_V5_Val1_0_0_cnt(Kazu0) = 0
				
			End If
			
		End If
		
	End Sub
	'==============================================

	'==============================================
	Private Sub MoveTeki1_1_Arm_L_V5_Val1_0_0()
		'********************************************************
		' 機能：移動 (L-Arm Val1-0-0)
		'********************************************************
		Dim Kazu0, Kazu1 As Integer
		
		'パターンセット数
		For Kazu0 = 0 To 64
			
			For Kazu1 = 0 To 99
				
				If ch_Teki1_1_Arm_L_V5_Val1_0_0_active(Kazu0, Kazu1) = 1 Then
					
					' Position is advanced by dx·cos(dr) and dy·sin(dr). The y axis grows
					' downward, so angles between 0 and 180 degrees move the piece down the
					' screen.
					ch_Teki1_1_Arm_L_V5_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Arm_L_V5_Val1_0_0_x(Kazu0, Kazu1) + ch_Teki1_1_Arm_L_V5_Val1_0_0_dx(Kazu0, Kazu1) * Math.Cos(ch_Teki1_1_Arm_L_V5_Val1_0_0_dr(Kazu0, Kazu1))
					ch_Teki1_1_Arm_L_V5_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Arm_L_V5_Val1_0_0_y(Kazu0, Kazu1) + ch_Teki1_1_Arm_L_V5_Val1_0_0_dy(Kazu0, Kazu1) * Math.Sin(ch_Teki1_1_Arm_L_V5_Val1_0_0_dr(Kazu0, Kazu1))
					
					' A piece is retired once x leaves the range -130 to B640 + WG·2 + 130, or y
					' leaves the range -60 to B720 + 60. Retiring parks it at the same spot Init
					' uses and clears its speed and active flag.
					If ch_Teki1_1_Arm_L_V5_Val1_0_0_x(Kazu0, Kazu1) <= -130 Or ch_Teki1_1_Arm_L_V5_Val1_0_0_x(Kazu0, Kazu1) >= B640 + WG * 2 + 130 Or ch_Teki1_1_Arm_L_V5_Val1_0_0_y(Kazu0, Kazu1) <= -60 Or ch_Teki1_1_Arm_L_V5_Val1_0_0_y(Kazu0, Kazu1) >= B720 + 60 Then
						ch_Teki1_1_Arm_L_V5_Val1_0_0_x(Kazu0, Kazu1) = B640 + 2550
						ch_Teki1_1_Arm_L_V5_Val1_0_0_y(Kazu0, Kazu1) = (B720 - 10) / 2
						ch_Teki1_1_Arm_L_V5_Val1_0_0_dx(Kazu0, Kazu1) = 0
						ch_Teki1_1_Arm_L_V5_Val1_0_0_dy(Kazu0, Kazu1) = 0
						ch_Teki1_1_Arm_L_V5_Val1_0_0_active(Kazu0, Kazu1) = 0
					End If
					
					' This test reads the position after any parking done in the step above.
					If ch_Teki1_1_Arm_L_V5_Val1_0_0_x(Kazu0, Kazu1) > 0 Then
						
						' The hit test runs only while the player's ship is active and not yet flagged
						' as hit.
						If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
							
							' The hit box is fixed relative to the player: x from Px + 20 to Px +
							' 50 and y from Py + 30 to Py + 70, a 30 by 40 area. For example, with
							' Px = 100 and Py = 200, a piece at (130, 250) hits.
							If ch_Teki1_1_Arm_L_V5_Val1_0_0_x(Kazu0, Kazu1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_Arm_L_V5_Val1_0_0_x(Kazu0, Kazu1) <= ch_Jiki1_1_Px + 50 Then
								
								If ch_Teki1_1_Arm_L_V5_Val1_0_0_y(Kazu0, Kazu1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_Arm_L_V5_Val1_0_0_y(Kazu0, Kazu1) <= ch_Jiki1_1_Py + 70 Then
									' Only the player's flag is set here; the piece stays active
									' and keeps moving. Once the flag is set, the check above
									' fails for every remaining piece in this pass.
									ch_Jiki1_1_BonBon = 1
								End If
								
							End If
							
						End If
						
					End If
					
				End If
				
			Next Kazu1
		Next Kazu0
		
	End Sub
	'==============================================

	'==============================================
	Private Sub DrawTeki1_1_Arm_L_V5_Val1_0_0(ByVal CanvasWork As Bitmap)
		'*****************************************************************
		' 機能：グラフィックの描画(L-Arm Val1_0_0)
		'*****************************************************************
		Dim Kazu0, Kazu1 As Integer
		
		Dim g As System.Drawing.Graphics
		Dim idMatrix As System.Drawing.Drawing2D.Matrix
		
		' This routine draws only stage 2, group 56, which matches the only case where Put gives
		' pieces a start pose.
		If m_Back_No = 2 Then
			For Kazu0 = 56 To 56
				For Kazu1 = 0 To 99
					
					If ch_Teki1_1_Arm_L_V5_Val1_0_0_active(Kazu0, Kazu1) = 1 Then
						idMatrix = New System.Drawing.Drawing2D.Matrix
						' The rotation works the same way as in the Val0 routine: heading in
						' degrees, minus 90, centred on the piece.
						idMatrix.RotateAt(CInt(-90 + ch_Teki1_1_Arm_L_V5_Val1_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New System.Drawing.Point(ch_Teki1_1_Arm_L_V5_Val1_0_0_x(Kazu0, Kazu1), ch_Teki1_1_Arm_L_V5_Val1_0_0_y(Kazu0, Kazu1)))
						g = System.Drawing.Graphics.FromImage(CanvasWork)
						g.Transform = idMatrix
						
						g.DrawImage(PicSt2_Fbs0_6_Val03.Image, New Rectangle(New System.Drawing.Point(ch_Teki1_1_Arm_L_V5_Val1_0_0_x(Kazu0, Kazu1) - 9, ch_Teki1_1_Arm_L_V5_Val1_0_0_y(Kazu0, Kazu1) - 22), New System.Drawing.Size(18, 44)), New Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(18, 44)), GraphicsUnit.Pixel)
						g.Dispose()
						idMatrix.Dispose()
						
					End If
					
				Next Kazu1
			Next Kazu0
			
		End If
		
	End Sub
	'==============================================

	'==============================================
	Private Sub InitTeki1_1_Arm_R_V5_Val0_0_0()
		'********************************************************
		' 機能：初期設定(R-Arm Val0_0_0)
		'********************************************************
		Dim Kazu0, Kazu1 As Integer
		
		'パターンセット数
		For Kazu0 = 0 To 64
			
			' The right-arm pool is reset the same way as the left-arm one: every slot is parked
			' at the same off-field spot, all motion and state fields are zeroed, and the slot is
			' marked inactive.
			For Kazu1 = 0 To 99
				
				ch_Teki1_1_Arm_R_V5_Val0_0_0_x(Kazu0, Kazu1) = B640 + 2550
				ch_Teki1_1_Arm_R_V5_Val0_0_0_y(Kazu0, Kazu1) = (B720 - 10) / 2
				ch_Teki1_1_Arm_R_V5_Val0_0_0_dx(Kazu0, Kazu1) = 0
				ch_Teki1_1_Arm_R_V5_Val0_0_0_dy(Kazu0, Kazu1) = 0
				ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = 0
				ch_Teki1_1_Arm_R_V5_Val0_0_0_drt(Kazu0, Kazu1) = 0
				ch_Teki1_1_Arm_R_V5_Val0_0_0_acnt(Kazu0, Kazu1) = 0
				ch_Teki1_1_Arm_R_V5_Val0_0_0_stf(Kazu0, Kazu1) = 0
				ch_Teki1_1_Arm_R_V5_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
				ch_Teki1_1_Arm_R_V5_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
				ch_Teki1_1_Arm_R_V5_Val0_0_0_active(Kazu0, Kazu1) = 0
				
			Next Kazu1
			
			' Clearing the right-arm group count starts any launch schedule driven by it from
			' zero.
			ch_Teki1_1_Arm_R_V5_Val0_0_0_cnt(Kazu0) = 0
			
		Next Kazu0
		
	End Sub
	'==============================================
	
End Class
