' Runs two pools of moving objects held in parallel two-dimensional arrays, the first index (0 to
' 64) naming an owning ch_Teki1_1 row and the second a slot in it. For Hou_R_V3, the heading
' routine steps angle dr on a 401-call cycle, the move routine advances active slots along dr,
' parks strays and raises ch_Jiki1_1_BonBon on overlap, and the draw routine paints them. For
' YW_V2, init must run first; the set routine then counts calls per row and, on multiples of 5,
' has the put routine activate a mirrored slot pair placed around the row's ch_Teki1_1_Px and Py,
' laid out by m_Back_No.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	

	
	''' <summary>
	''' Drives the heading of one slot from its own call counter drt: calls 1 to 11 hold dr at
	''' KakuDo0 degrees, calls 12 to 74 turn it by KakuDo1 degrees per call, and calls 75 to 400 by
	''' KakuDo2. For example KakuDo0 = 90 and KakuDo1 = 1 give 153 degrees after call 74 (63 turning
	''' calls). Angles are stored in radians because the move routine feeds dr straight to Cos and
	''' Sin.
	''' </summary>
	Private Sub Move_Ptn_No1_Teki1_1_Hou_R_V3_Val1_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)
		
		' The counter is raised before the tests, so the first call after a reset sees 1 and takes
		' the fixed-angle branch.
		ch_Teki1_1_Hou_R_V3_Val1_0_0_drt(ie0, ie1) = ch_Teki1_1_Hou_R_V3_Val1_0_0_drt(ie0, ie1) + 1
		If ch_Teki1_1_Hou_R_V3_Val1_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_Hou_R_V3_Val1_0_0_drt(ie0, ie1) <= 11 Then
			ch_Teki1_1_Hou_R_V3_Val1_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180
		End If
		If ch_Teki1_1_Hou_R_V3_Val1_0_0_drt(ie0, ie1) >= 12 And ch_Teki1_1_Hou_R_V3_Val1_0_0_drt(ie0, ie1) <= 74 Then
			ch_Teki1_1_Hou_R_V3_Val1_0_0_dr(ie0, ie1) = ch_Teki1_1_Hou_R_V3_Val1_0_0_dr(ie0, ie1) + KakuDo1 * Math.PI / 180
		End If
		If ch_Teki1_1_Hou_R_V3_Val1_0_0_drt(ie0, ie1) >= 75 And ch_Teki1_1_Hou_R_V3_Val1_0_0_drt(ie0, ie1) <= 400 Then
			ch_Teki1_1_Hou_R_V3_Val1_0_0_dr(ie0, ie1) = ch_Teki1_1_Hou_R_V3_Val1_0_0_dr(ie0, ie1) + KakuDo2 * Math.PI / 180
		End If
		
		
		' Call 401 leaves dr unchanged and wraps drt to 0, so the next call snaps the heading back
		' to KakuDo0 and the 401-call cycle repeats.
		If ch_Teki1_1_Hou_R_V3_Val1_0_0_drt(ie0, ie1) >= 401 Then
			ch_Teki1_1_Hou_R_V3_Val1_0_0_drt(ie0, ie1) = 0
		End If
	End Sub
	
	
	
	''' <summary>
	''' Steps every active slot of all 65 rows by 60 slots once per call; each slot uses only its
	''' own array entries plus the shared hit flag.
	''' </summary>
	Private Sub MoveTeki1_1_Hou_R_V3_Val1_0_0()
		
		Dim ie0 As Integer
		Dim ie1 As Integer
		For ie0 = 0 To 64
			For ie1 = 0 To 59
				
				If ch_Teki1_1_Hou_R_V3_Val1_0_0_active(ie0, ie1) = 1 Then
					
					' dx and dy scale the unit heading per axis, so with dx = dy = 14 and dr = 270
					' degrees the slot moves 14 pixels toward smaller y each call (Cos about 0,
					' Sin = -1).
					ch_Teki1_1_Hou_R_V3_Val1_0_0_x(ie0, ie1) = ch_Teki1_1_Hou_R_V3_Val1_0_0_x(ie0, ie1) + ch_Teki1_1_Hou_R_V3_Val1_0_0_dx(ie0, ie1) * Math.Cos(ch_Teki1_1_Hou_R_V3_Val1_0_0_dr(ie0, ie1))
					ch_Teki1_1_Hou_R_V3_Val1_0_0_y(ie0, ie1) = ch_Teki1_1_Hou_R_V3_Val1_0_0_y(ie0, ie1) + ch_Teki1_1_Hou_R_V3_Val1_0_0_dy(ie0, ie1) * Math.Sin(ch_Teki1_1_Hou_R_V3_Val1_0_0_dr(ie0, ie1))
					' The play area is x from -130 to B640 + WG * 2 + 130 and y from -60 to B720 +
					' 60; touching a limit already counts as leaving.
					If ch_Teki1_1_Hou_R_V3_Val1_0_0_x(ie0, ie1) <= -130 Or ch_Teki1_1_Hou_R_V3_Val1_0_0_x(ie0, ie1) >= B640 + WG * 2 + 130 Or ch_Teki1_1_Hou_R_V3_Val1_0_0_y(ie0, ie1) <= -60 Or ch_Teki1_1_Hou_R_V3_Val1_0_0_y(ie0, ie1) >= B720 + 60 Then
						' A stray is parked at the same far-right spot the YW_V2 init routine
						' uses, with zero speed and its active flag cleared, so later passes skip
						' it.
						ch_Teki1_1_Hou_R_V3_Val1_0_0_x(ie0, ie1) = B640 + 1275 * 2
						ch_Teki1_1_Hou_R_V3_Val1_0_0_y(ie0, ie1) = (B720 - 10) / 2
						ch_Teki1_1_Hou_R_V3_Val1_0_0_dx(ie0, ie1) = 0
						ch_Teki1_1_Hou_R_V3_Val1_0_0_dy(ie0, ie1) = 0
						ch_Teki1_1_Hou_R_V3_Val1_0_0_active(ie0, ie1) = 0
					End If
					
					
					' This check still runs in the same pass for a slot just parked, using the
					' parked coordinates, because it sits inside the earlier active test.
					If ch_Teki1_1_Hou_R_V3_Val1_0_0_x(ie0, ie1) > 0 Then
						' The test is skipped when the player is inactive or already flagged
						' as hit.
						If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
							' The hit box is 30 wide and 40 tall, offset from the player origin:
							' with Px = 100 and Py = 200 a slot hits when x is 120 to 150 and y is
							' 230 to 270, inclusive. Setting BonBon makes the guard above fail for
							' every later slot until other code clears it.
							If ch_Teki1_1_Hou_R_V3_Val1_0_0_x(ie0, ie1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_Hou_R_V3_Val1_0_0_x(ie0, ie1) <= ch_Jiki1_1_Px + 50 Then
								If ch_Teki1_1_Hou_R_V3_Val1_0_0_y(ie0, ie1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_Hou_R_V3_Val1_0_0_y(ie0, ie1) <= ch_Jiki1_1_Py + 70 Then
									ch_Jiki1_1_BonBon = 1
								End If
							End If
						End If
						
					End If
					
				End If
				
				
			Next 
		Next 
	End Sub
	
	''' <summary>
	''' Paints only row 56 and only when m_Back_No is 3; other rows are moved but never drawn here.
	''' Each sprite is the top-left 36 by 44 pixels of PicSt3_Fbs0_13_Val00.Image, centred on the
	''' slot position.
	''' </summary>
	Private Sub DrawTeki1_1_Hou_R_V3_Val1_0_0(ByVal CanvasWork As Bitmap)
		
		Dim ie0 As Integer
		Dim ie1 As Integer
		Dim g As Graphics

		Dim mtx As System.Drawing.Drawing2D.Matrix


		If m_Back_No = 3 Then

			For ie0 = 56 To 56

				For ie1 = 0 To 59

					If ch_Teki1_1_Hou_R_V3_Val1_0_0_active(ie0, ie1) = 1 Then

						mtx = New System.Drawing.Drawing2D.Matrix
						' RotateAt takes degrees and turns about the slot centre; subtracting 90
						' means a heading of 90 degrees draws the image unrotated, while 270 turns
						' it by 180. CInt rounds the angle to whole degrees.
						mtx.RotateAt(CInt(-90 + ch_Teki1_1_Hou_R_V3_Val1_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_Hou_R_V3_Val1_0_0_x(ie0, ie1)), CInt(ch_Teki1_1_Hou_R_V3_Val1_0_0_y(ie0, ie1))))

						' A fresh Graphics is made and disposed for each sprite, so the transform
						' set here applies only to this one DrawImage.
						g = Graphics.FromImage(CanvasWork)
						g.Transform = mtx

						' Subtracting 18 and 22, half of 36 and 44, puts the slot position at the
						' sprite centre, which is also the rotation pivot.
						g.DrawImage(PicSt3_Fbs0_13_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_R_V3_Val1_0_0_x(ie0, ie1) - 18), CInt(ch_Teki1_1_Hou_R_V3_Val1_0_0_y(ie0, ie1) - 22)), New Size(36, 44)), New Rectangle(New Point(0, 0), New Size(36, 44)), GraphicsUnit.Pixel)
						g.Dispose()
						mtx.Dispose()

					End If
					
				Next 
			Next 
			
		End If
		
	End Sub
	
	''' <summary>
	''' Clears all 65 by 40 slots and each row counter, so the first set call for a row counts from
	''' 1.
	''' </summary>
	Private Sub InitTeki1_1_YW_V2_Val0_0_0()
		
		Dim ie0 As Integer
		Dim ie1 As Integer
		For ie0 = 0 To 64
			For ie1 = 0 To 39
				' Parked slots sit at x = B640 + 2550, the same spot where the Hou_R_V3 move
				' routine parks strays.
				ch_Teki1_1_YW_V2_Val0_0_0_x(ie0, ie1) = B640 + 1275 * 2
				' With B720 = 720 this is 355.
				ch_Teki1_1_YW_V2_Val0_0_0_y(ie0, ie1) = (B720 - 10) / 2
				ch_Teki1_1_YW_V2_Val0_0_0_dx(ie0, ie1) = 0
				ch_Teki1_1_YW_V2_Val0_0_0_dy(ie0, ie1) = 0
				ch_Teki1_1_YW_V2_Val0_0_0_dr(ie0, ie1) = 0
				ch_Teki1_1_YW_V2_Val0_0_0_drt(ie0, ie1) = 0
				ch_Teki1_1_YW_V2_Val0_0_0_acnt(ie0, ie1) = 0
				ch_Teki1_1_YW_V2_Val0_0_0_stf(ie0, ie1) = 0
				ch_Teki1_1_YW_V2_Val0_0_0_bonbon(ie0, ie1) = 0
				ch_Teki1_1_YW_V2_Val0_0_0_bonbon_cnt(ie0, ie1) = 0
				ch_Teki1_1_YW_V2_Val0_0_0_active(ie0, ie1) = 0
			Next 
			ch_Teki1_1_YW_V2_Val0_0_0_cnt(ie0) = 0
			
		Next 
	End Sub
	
	''' <summary>
	''' Activates one slot, Kazu1 0 to 19 on one side and 20 to 39 on the other, placed relative to
	''' row Kazu0's ch_Teki1_1_Px and Py. With the Rt1 terms at zero every layout puts the two sides
	''' mirror-wise about x = Px + 15.
	''' </summary>
	Private Sub PutTeki1_1_YW_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer) ' textbox ˆê‚ÂˆÈã‚Ì•Ï”‚ª‚ ‚éê‡ÅIÌ‚Ì•Ï”‚É‚·‚éIByVal‚Å“n‚·ê‡ 1 ‚Â‚¾‚¯‚É‚·‚éIByRef‚Å“n‚·ê‡‚Í‘S‚Ä‚Ì•Ï”‚É‚·‚é 
		
		' An already active slot is left untouched, so a spawn request for a busy slot is dropped
		' rather than restarting it.
		If ch_Teki1_1_YW_V2_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
			If m_Back_No = 1 Then
				
				If Kazu0 >= 38 And Kazu0 <= 40 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' Left and right slots sit at opposite ends of a diameter of a radius-240
						' circle whose angle moves 0.9 degrees per unit of Rt1_10. With every Rt1
						' term 0 the centre is (Px + 15, Py - 72), giving left (Px - 225, Py - 72)
						' and right (Px + 255, Py - 72).
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 105 - 120 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - 2.5 * ch_Teki1_1_Rt1_3(Kazu0) - 1.8 * ch_Teki1_1_Rt1_4(Kazu0) + 240 + 240 * Math.Cos((180 + 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 29 - 43 - 35 + 50 + 240 * Math.Sin((180 + 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 105 + 120 + 2 * ch_Teki1_1_Rt1_2(Kazu0) + ch_Teki1_1_Rt1_3(Kazu0) + 1.8 * ch_Teki1_1_Rt1_4(Kazu0) + 240 * Math.Cos((0 + 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 29 - 43 - 35 + 50 + 240 * Math.Sin((0 + 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					End If
					' These slots start with heading 270 degrees, which with positive speed moves
					' them toward smaller y.
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 270 * Math.PI / 180
					End If
				End If
				
				If Kazu0 >= 41 And Kazu0 <= 43 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' With Rt1_2 and Rt1_3 at 0 the sides start at Px - 55 and Px + 85, 70
						' either side of Px + 15, and the mirrored coefficients widen that gap
						' evenly.
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.2 * ch_Teki1_1_Rt1_3(Kazu0)
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 51 + 25
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.2 * ch_Teki1_1_Rt1_3(Kazu0) + 70
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 51 + 25
					End If
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 270 * Math.PI / 180
					End If
				End If
			End If
			
			If m_Back_No = 2 Then
				If Kazu0 = 15 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' At zero Rt1 terms x is Px - 183 and Px + 213, again mirrored about Px +
						' 15, with y = Py + 15.
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 - 80 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) - 3.3 * ch_Teki1_1_Rt1_3(Kazu0) - 4.6 * ch_Teki1_1_Rt1_4(Kazu0) - 38
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 47 + 29 + 39 + 40
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 + 80 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 3.3 * ch_Teki1_1_Rt1_3(Kazu0) + 4.6 * ch_Teki1_1_Rt1_4(Kazu0) + 38 + 160
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 47 + 29 + 39 + 40
					End If
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 270 * Math.PI / 180
					End If
				End If
				If Kazu0 >= 41 And Kazu0 <= 48 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' Same diameter scheme as layout 1 rows 38 to 40, with radius 200, centre
						' (Px + 15, Py - 68) at zero Rt1 terms and 1.3 degrees per unit of Rt1_10.
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 - 100 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) - 3.1 * ch_Teki1_1_Rt1_3(Kazu0) - 2.3 * ch_Teki1_1_Rt1_4(Kazu0) + 200 + 200 * Math.Cos((180 + 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 32 - 34 - 27 + 40 + 200 * Math.Sin((180 + 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 + 100 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 2.3 * ch_Teki1_1_Rt1_4(Kazu0) + 200 * Math.Cos((0 + 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 32 - 34 - 27 + 40 + 200 * Math.Sin((0 + 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
					End If
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 270 * Math.PI / 180
					End If
				End If
			End If
			If m_Back_No = 3 Then
				If Kazu0 >= 28 And Kazu0 <= 30 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' At zero Rt1_2 the pair starts at Px - 65 and Px + 95 with y = Py + 15;
						' rows 31 to 35 below use the same x with a larger factor and sit 50
						' higher.
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 1.4 * ch_Teki1_1_Rt1_2(Kazu0)
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 65 + 80
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 1.4 * ch_Teki1_1_Rt1_2(Kazu0) + 80
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 65 + 80
					End If
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 270 * Math.PI / 180
					End If
				End If
				If Kazu0 >= 31 And Kazu0 <= 35 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 2.2 * ch_Teki1_1_Rt1_2(Kazu0)
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 65 - 50 + 80
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 2.2 * ch_Teki1_1_Rt1_2(Kazu0) + 80
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 65 - 50 + 80
					End If
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 270 * Math.PI / 180
					End If
				End If
				If Kazu0 >= 36 And Kazu0 <= 40 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 - 100 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) - 2.2 * ch_Teki1_1_Rt1_3(Kazu0) + 200 + 200 * Math.Cos((180 + 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
						' Here y = Py - 44 + 200·sin(angle).
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 45 + 35 + 200 * Math.Sin((180 + 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
						' Unlike the other rows, rows 36 to 40 head along the circle's radius
						' angle, so each slot leaves outward from the centre: at Rt1_10 = 0 the
						' left one heads 180 degrees and the right one 0.
						ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = (180 + 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 85 + 100 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 2.2 * ch_Teki1_1_Rt1_3(Kazu0) + 200 * Math.Cos((0 + 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 45 + 35 + 200 * Math.Sin((0 + 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
						ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = (1.1 * ch_Teki1_1_Rt1_10(Kazu0) + 0) * Math.PI / 180
					End If
					
				End If
				
				If Kazu0 >= 41 And Kazu0 <= 43 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 30 - 26
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 14 - 37 + 18
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 30 + 26
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 14 - 37 + 18
					End If
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 270 * Math.PI / 180
					End If
				End If
				If Kazu0 = 44 Or Kazu0 = 45 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' At zero Rt1 terms the pair starts at Px - 151 and Px + 181, mirrored
						' about Px + 15, with y = Py - 54.
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 75 - 90 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 3.1 * ch_Teki1_1_Rt1_3(Kazu0) - 3.2 * ch_Teki1_1_Rt1_4(Kazu0) - 4.9 * ch_Teki1_1_Rt1_5(Kazu0) + 90 - 76
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 14 - 37 - 60 + 51 + 21
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 75 + 90 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 3.2 * ch_Teki1_1_Rt1_4(Kazu0) + 4.9 * ch_Teki1_1_Rt1_5(Kazu0) + 90 + 76
						ch_Teki1_1_YW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 14 - 37 - 60 + 51 + 21
					End If
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						ch_Teki1_1_YW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 270 * Math.PI / 180
					End If
					
				End If
			End If
			
			' CInt(-2 + 16) is 14, the per-axis speed for every YW_V2 slot. This and the resets
			' below run for any inactive slot even when no layout branch above matched, in which
			' case x, y and dr keep their previous values.
			If Kazu1 >= 0 And Kazu1 <= 39 Then
				ch_Teki1_1_YW_V2_Val0_0_0_dx(Kazu0, Kazu1) = CInt(-2 + 16)
				ch_Teki1_1_YW_V2_Val0_0_0_dy(Kazu0, Kazu1) = CInt(-2 + 16)
			End If
			' The heading counter restarts at 0 so the slot's first heading update begins a fresh
			' 401-call cycle.
			ch_Teki1_1_YW_V2_Val0_0_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_YW_V2_Val0_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_YW_V2_Val0_0_0_stf(Kazu0, Kazu1) = 1
			ch_Teki1_1_YW_V2_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_YW_V2_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_YW_V2_Val0_0_0_active(Kazu0, Kazu1) = 1
			
		End If
	End Sub
	
	Private Sub SetPtn5Teki1_1_YW_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		
		' Spawns pair i when the row counter equals 5 * i; for example count 35 spawns slots 7 and
		' 27.
		If ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = 5 * i Then
			PutTeki1_1_YW_V2_Val0_0_0(Kazu0, i)
			PutTeki1_1_YW_V2_Val0_0_0(Kazu0, 20 + i)
		End If
		
	End Sub
	
	''' <summary>
	''' Same as the 5-step version but on multiples of 4, so count 28 spawns slots 7 and 27.
	''' </summary>
	Private Sub SetPtn4Teki1_1_YW_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		
		If ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = 4 * i Then
			PutTeki1_1_YW_V2_Val0_0_0(Kazu0, i)
			PutTeki1_1_YW_V2_Val0_0_0(Kazu0, 20 + i)
		End If
		
	End Sub
	
	''' <summary>
	''' Called per row. Because the counter is raised before the loop it is at least 1 there, so
	''' pairs 1 to 15 spawn at counts 5 to 75, and i values needing 0 or more than 75 never match.
	''' </summary>
	Private Sub SetTeki1_1_YW_V2_Val0_0_0(ByVal Kazu0 As Integer)
		
		
		ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) + 1
		
		If m_Back_No = 1 Then
			If Kazu0 >= 38 And Kazu0 <= 43 Then
				Dim i As Integer
				For i = 0 To 19
					SetPtn5Teki1_1_YW_V2_Val0_0_0(Kazu0, i)
				Next 
				' At 76 the counter wraps to 0 and the next call raises it to 1, so each 76-call
				' cycle spawns up to 15 pairs.
				If ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) >= 5 * 15 + 1 Then
					ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = 0
				End If
			End If
		End If
		
		If m_Back_No = 2 Then
			' And binds tighter than Or, so this reads row 15 or rows 41 to 48.
			If Kazu0 = 15 Or Kazu0 >= 41 And Kazu0 <= 48 Then
				Dim i As Integer
				For i = 0 To 19
					SetPtn5Teki1_1_YW_V2_Val0_0_0(Kazu0, i)
				Next 
				If ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) >= 5 * 15 + 1 Then
					ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = 0
				End If
			End If
		End If
		
		If m_Back_No = 3 Then
			' By the same precedence this accepts rows 28 to 45.
			If Kazu0 >= 28 And Kazu0 <= 44 Or Kazu0 = 45 Then
				Dim i As Integer
				For i = 0 To 19
					SetPtn5Teki1_1_YW_V2_Val0_0_0(Kazu0, i)
				Next 
				If ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) >= 5 * 15 + 1 Then
					ch_Teki1_1_YW_V2_Val0_0_0_cnt(Kazu0) = 0
				End If
			End If
		End If
		
	End Sub
	
	''' <summary>
	''' Same heading scheme as the Hou_R_V3 version with shorter phases: calls 1 to 3 hold KakuDo0,
	''' calls 4 to 23 add KakuDo1 per call (20 steps), and calls 24 to 400 add KakuDo2. For example
	''' KakuDo0 = 270 and KakuDo1 = 2 reach 310 degrees after call 23.
	''' </summary>
	Private Sub Move_Ptn_No1_Teki1_1_YW_V2_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)
		
		ch_Teki1_1_YW_V2_Val0_0_0_drt(ie0, ie1) = ch_Teki1_1_YW_V2_Val0_0_0_drt(ie0, ie1) + 1
		If ch_Teki1_1_YW_V2_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_YW_V2_Val0_0_0_drt(ie0, ie1) <= 3 Then
			ch_Teki1_1_YW_V2_Val0_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180
		End If
		If ch_Teki1_1_YW_V2_Val0_0_0_drt(ie0, ie1) >= 4 And ch_Teki1_1_YW_V2_Val0_0_0_drt(ie0, ie1) <= 23 Then
			ch_Teki1_1_YW_V2_Val0_0_0_dr(ie0, ie1) = ch_Teki1_1_YW_V2_Val0_0_0_dr(ie0, ie1) + KakuDo1 * Math.PI / 180
		End If
		If ch_Teki1_1_YW_V2_Val0_0_0_drt(ie0, ie1) >= 24 And ch_Teki1_1_YW_V2_Val0_0_0_drt(ie0, ie1) <= 400 Then
			ch_Teki1_1_YW_V2_Val0_0_0_dr(ie0, ie1) = ch_Teki1_1_YW_V2_Val0_0_0_dr(ie0, ie1) + KakuDo2 * Math.PI / 180
		End If
		
		' As in the other heading routine, call 401 only wraps the counter and leaves dr as it
		' was.
		If ch_Teki1_1_YW_V2_Val0_0_0_drt(ie0, ie1) >= 401 Then
			ch_Teki1_1_YW_V2_Val0_0_0_drt(ie0, ie1) = 0
		End If
		
	End Sub
	
End Class
