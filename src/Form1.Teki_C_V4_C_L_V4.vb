' Spawns, moves, collides and draws enemy shots for a scrolling shooter. Each shot pool is a grid
' of 65 owners by 80 slots held in parallel arrays for position, speed, heading, counters and
' flags. For each owner, a Set routine advances a counter and, on matching counts, calls Put to
' arm four slots at once from that owner's position and Rt1 values. Move then steps every active
' slot along its heading, retires slots that leave the field, and raises the player's hit flag on
' overlap. Draw renders the active slots of owner 56, rotated to their heading, and the Init
' routines return a pool to parked, inactive slots with zeroed counters.
Option Strict Off
Option Explicit On

Imports System.Math
Imports Microsoft.VisualBasic
Imports System.Drawing.Drawing2D
Imports Microsoft.Win32
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Arms one slot, but only if it is inactive, so a shot still in flight is never restarted
	''' mid-path. Position and heading are set only for background 1 and owner 56. For any other
	''' owner or background, the slot keeps the x, y and dr it already holds but still receives
	''' speed and becomes active.
	''' </summary>
	Private Sub PutTeki1_1_C_V4_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		If ch_Teki1_1_C_V4_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
			If m_Back_No = 1 Then
				If Kazu0 = 56 Then
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						' The -25 and +25 cancel, so the left muzzle is at Px - 10 - 2.3 * Rt1_2.
						' The right muzzle is at Px + 40 + 2.3 * Rt1_2, so both stay centred on Px
						' + 15 and spread apart as Rt1_2 grows. For example, Px = 300 and Rt1_2 =
						' 10 give 267 and 363.
						ch_Teki1_1_C_V4_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 2.3 * ch_Teki1_1_Rt1_2(Kazu0) + 25
						' The offsets sum to +52, so both muzzles fire from the same height, Py +
						' 52.
						ch_Teki1_1_C_V4_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 53 + 120
					End If
					If Kazu1 >= 40 And Kazu1 <= 79 Then
						ch_Teki1_1_C_V4_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 2.3 * ch_Teki1_1_Rt1_2(Kazu0) + 25
						ch_Teki1_1_C_V4_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 53 + 120
					End If
					' Slots 0 to 19 head at 90 degrees plus the Rt1_10 shift; the three blocks below set
					' lanes 20 to 79.
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_C_V4_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180.0#
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						' Screen y grows downward and Move applies sin to y, so 90 degrees points
						' straight down and larger angles lean left. With Rt1_10 = 4 the shift is
						' 6, and the four lanes head at 96, 106, 84 and 74 degrees, giving two
						' mirrored pairs.
						ch_Teki1_1_C_V4_Val0_0_0_dr(Kazu0, Kazu1) = (100 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180.0#
					End If
					If Kazu1 >= 40 And Kazu1 <= 59 Then
						ch_Teki1_1_C_V4_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180.0#
					End If
					If Kazu1 >= 60 And Kazu1 <= 79 Then
						ch_Teki1_1_C_V4_Val0_0_0_dr(Kazu0, Kazu1) = (80 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180.0#
					End If
				End If
			End If
			' Both components are 12 and Move multiplies them by cos and sin of the same heading,
			' so each shot covers exactly 12 pixels per Move call.
			If Kazu1 >= 0 And Kazu1 <= 79 Then
				ch_Teki1_1_C_V4_Val0_0_0_dx(Kazu0, Kazu1) = 12
				ch_Teki1_1_C_V4_Val0_0_0_dy(Kazu0, Kazu1) = 12
			End If
			' Clearing drt restarts the steering schedule in Move_Ptn_No1 for the new shot. The
			' active flag is set last, after every other field is ready.
			ch_Teki1_1_C_V4_Val0_0_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_C_V4_Val0_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_C_V4_Val0_0_0_stf(Kazu0, Kazu1) = 1
			ch_Teki1_1_C_V4_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_C_V4_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_C_V4_Val0_0_0_active(Kazu0, Kazu1) = 1
		End If
	End Sub
	''' <summary>
	''' Fires column i of all four lanes when the owner's counter equals 5 * i. For example, a
	''' counter of 35 matches i = 7 and arms slots 7, 27, 47 and 67.
	''' </summary>
	Private Sub SetPtn5Teki1_1_C_V4_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		If ch_Teki1_1_C_V4_Val0_0_0_cnt(Kazu0) = 5 * i Then
			PutTeki1_1_C_V4_Val0_0_0(Kazu0, i)
			PutTeki1_1_C_V4_Val0_0_0(Kazu0, 20 + i)
			PutTeki1_1_C_V4_Val0_0_0(Kazu0, 40 + i)
			PutTeki1_1_C_V4_Val0_0_0(Kazu0, 60 + i)
		End If
	End Sub
	''' <summary>
	''' Same as the five-tick version, but matches every third count. A counter of 30 matches i = 10
	''' and arms slots 10, 30, 50 and 70.
	''' </summary>
	Private Sub SetPtn3Teki1_1_C_V4_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		If ch_Teki1_1_C_V4_Val0_0_0_cnt(Kazu0) = 3 * i Then
			PutTeki1_1_C_V4_Val0_0_0(Kazu0, i)
			PutTeki1_1_C_V4_Val0_0_0(Kazu0, 20 + i)
			PutTeki1_1_C_V4_Val0_0_0(Kazu0, 40 + i)
			PutTeki1_1_C_V4_Val0_0_0(Kazu0, 60 + i)
		End If
	End Sub
	Private Sub SetTeki1_1_C_V4_Val0_0_0(ByVal Kazu0 As Integer)
		Dim i As Integer
		' The counter is bumped before the pattern check, so the values tested lie between 1 and
		' 95 in each cycle.
		ch_Teki1_1_C_V4_Val0_0_0_cnt(Kazu0) = ch_Teki1_1_C_V4_Val0_0_0_cnt(Kazu0) + 1
		If m_Back_No = 1 Then
			If Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn5Teki1_1_C_V4_Val0_0_0(Kazu0, i)
                Next i
                ' The reset runs after the loop, so a count of 95 still fires column 19 (slots 19,
                ' 39, 59 and 79) before wrapping. The volley cycle therefore repeats every 95
                ' calls.
                If ch_Teki1_1_C_V4_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V4_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
		End If
	End Sub
    ''' <summary>
    ''' Sets a fixed heading by converting whole degrees to radians. For example, 90 gives pi / 2,
    ''' which points straight down.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_C_V4_1_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer)
		ch_Teki1_1_C_V4_Val0_0_0_dr(ie0, ie1) = KakuDo0 * PI / 180.0#
	End Sub
	
	''' <summary>
	''' Runs a 400-tick steering schedule using drt as the clock. Ticks 1 to 11 hold heading
	''' KakuDo0, ticks 12 to 74 add KakuDo1 degrees per call, and ticks 75 to 400 add KakuDo2 per
	''' call. For example, KakuDo0 = 90 and KakuDo1 = 1 give 153 degrees at tick 74.
	''' </summary>
	Private Sub Move_Ptn_No1_Teki1_1_C_V4_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)
		ch_Teki1_1_C_V4_Val0_0_0_drt(ie0, ie1) = ch_Teki1_1_C_V4_Val0_0_0_drt(ie0, ie1) + 1
        If ch_Teki1_1_C_V4_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_C_V4_Val0_0_0_drt(ie0, ie1) <= 11 Then
            ch_Teki1_1_C_V4_Val0_0_0_dr(ie0, ie1) = KakuDo0 * PI / 180.0#
        End If
        If ch_Teki1_1_C_V4_Val0_0_0_drt(ie0, ie1) >= 12 And ch_Teki1_1_C_V4_Val0_0_0_drt(ie0, ie1) <= 74 Then
            ch_Teki1_1_C_V4_Val0_0_0_dr(ie0, ie1) = ch_Teki1_1_C_V4_Val0_0_0_dr(ie0, ie1) + KakuDo1 * PI / 180.0#
        End If
        If ch_Teki1_1_C_V4_Val0_0_0_drt(ie0, ie1) >= 75 And ch_Teki1_1_C_V4_Val0_0_0_drt(ie0, ie1) <= 400 Then
            ch_Teki1_1_C_V4_Val0_0_0_dr(ie0, ie1) = ch_Teki1_1_C_V4_Val0_0_0_dr(ie0, ie1) + KakuDo2 * PI / 180.0#
        End If
		' At tick 401 no heading change is applied and the clock returns to 0. The next call
		' becomes tick 1 again, which snaps the heading back to KakuDo0.
		If ch_Teki1_1_C_V4_Val0_0_0_drt(ie0, ie1) >= 401 Then
			ch_Teki1_1_C_V4_Val0_0_0_drt(ie0, ie1) = 0
		End If
	End Sub
	
	Private Sub MoveTeki1_1_C_V4_Val0_0_0()
        ' Only KZ1 is declared As Integer; KZ0 has no type and so becomes Object under Option
        ' Strict Off.
        Dim KZ0, KZ1 As Integer
		' Scans every owner and slot regardless of background, so shots from any owner move and
		' collide here even though Draw shows only owner 56.
		For KZ0 = 0 To 64
			For KZ1 = 0 To 79
				If ch_Teki1_1_C_V4_Val0_0_0_active(KZ0, KZ1) = 1 Then
                    ch_Teki1_1_C_V4_Val0_0_0_x(KZ0, KZ1) = ch_Teki1_1_C_V4_Val0_0_0_x(KZ0, KZ1) + ch_Teki1_1_C_V4_Val0_0_0_dx(KZ0, KZ1) * Math.Cos(ch_Teki1_1_C_V4_Val0_0_0_dr(KZ0, KZ1))
                    ch_Teki1_1_C_V4_Val0_0_0_y(KZ0, KZ1) = ch_Teki1_1_C_V4_Val0_0_0_y(KZ0, KZ1) + ch_Teki1_1_C_V4_Val0_0_0_dy(KZ0, KZ1) * Math.Sin(ch_Teki1_1_C_V4_Val0_0_0_dr(KZ0, KZ1))
                    ' A bullet is dropped once it is 130 pixels beyond either side of the B640 + 2
                    ' * WG field, or 60 pixels above or below the B720 height. It is parked at x =
                    ' B640 + 2550, the same place Init uses, with zero speed.
                    If (ch_Teki1_1_C_V4_Val0_0_0_x(KZ0, KZ1) <= -130) Or (ch_Teki1_1_C_V4_Val0_0_0_x(KZ0, KZ1) >= B640 + (WG * 2) + 130) Or (ch_Teki1_1_C_V4_Val0_0_0_y(KZ0, KZ1) <= -60) Or (ch_Teki1_1_C_V4_Val0_0_0_y(KZ0, KZ1) >= B720 + 60) Then
                        ch_Teki1_1_C_V4_Val0_0_0_x(KZ0, KZ1) = B640 + 2550
                        ch_Teki1_1_C_V4_Val0_0_0_y(KZ0, KZ1) = (B720 - 10) / 2
                        ch_Teki1_1_C_V4_Val0_0_0_dx(KZ0, KZ1) = 0
                        ch_Teki1_1_C_V4_Val0_0_0_dy(KZ0, KZ1) = 0
                        ch_Teki1_1_C_V4_Val0_0_0_active(KZ0, KZ1) = 0
                    End If
                    ' The hit test reads the position left after the retire step. A shot at or
                    ' left of x = 0 is skipped, even while it is still inside the 130-pixel
                    ' margin.
                    If ch_Teki1_1_C_V4_Val0_0_0_x(KZ0, KZ1) > 0 Then
                        ' The test runs only when the player is active and not yet hit.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box runs from player x + 20 to x + 50 and from y + 30 to y +
                            ' 70, inclusive, and only the shot's centre point is tested. For a
                            ' player at (100, 400), a shot at (125, 450) hits and one at (151,
                            ' 450) misses.
                            If (ch_Teki1_1_C_V4_Val0_0_0_x(KZ0, KZ1) >= ch_Jiki1_1_Px + 20) And (ch_Teki1_1_C_V4_Val0_0_0_x(KZ0, KZ1) <= ch_Jiki1_1_Px + 50) Then
                                If (ch_Teki1_1_C_V4_Val0_0_0_y(KZ0, KZ1) >= ch_Jiki1_1_Py + 30) And (ch_Teki1_1_C_V4_Val0_0_0_y(KZ0, KZ1) <= ch_Jiki1_1_Py + 70) Then
                                    ' Only the player flag is raised; the shot stays active and
                                    ' keeps flying. Because the flag is now nonzero, every later
                                    ' shot in this pass skips the test.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
				End If
			Next KZ1
		Next KZ0
	End Sub
	
	''' <summary>
	''' Draws only owner 56 on background 1. A new Graphics and Matrix are made for each shot and
	''' disposed right after drawing it.
	''' </summary>
	Private Sub DrawTeki1_1_C_V4_Val0_0_0(ByVal CanvasWork As System.Drawing.Bitmap)
		Dim KZ0, KZ1 As Integer
		If m_Back_No = 1 Then
			For KZ0 = 56 To 56
				For KZ1 = 0 To 79
					If ch_Teki1_1_C_V4_Val0_0_0_active(KZ0, KZ1) = 1 Then
						Dim myDrawSurface As Graphics
						Dim myMatrix As New Matrix
						' Rotates about the shot's centre by heading minus 90 degrees, rounded by
						' CInt to whole degrees, so a sprite drawn pointing down turns to face its
						' travel. For example, dr = 96 degrees gives a 6-degree turn. The Double
						' coordinates are rounded to whole pixels for the Point.
						myMatrix.RotateAt(CInt(-90 + (ch_Teki1_1_C_V4_Val0_0_0_dr(KZ0, KZ1) * 180 / PI)), New System.Drawing.Point(ch_Teki1_1_C_V4_Val0_0_0_x(KZ0, KZ1), ch_Teki1_1_C_V4_Val0_0_0_y(KZ0, KZ1)))
						myDrawSurface = System.Drawing.Graphics.FromImage(CanvasWork)
						myDrawSurface.Transform = myMatrix
                        ' The 14 by 26 destination box is offset by half its size, so the sprite
                        ' is centred on the shot and on the rotation pivot. The source rectangle
                        ' takes the same-sized area from the image's top-left corner.
                        myDrawSurface.DrawImage(PicSt1_Fbs1_2_Val00.Image, New Rectangle(New System.Drawing.Point(ch_Teki1_1_C_V4_Val0_0_0_x(KZ0, KZ1) - 7, ch_Teki1_1_C_V4_Val0_0_0_y(KZ0, KZ1) - 13), New Size(14, 26)), New Rectangle(New System.Drawing.Point(0, 0), New Size(14, 26)), GraphicsUnit.Pixel)
                        myDrawSurface.Dispose()
                        myMatrix.Dispose()
                    End If
				Next KZ1
			Next KZ0
		End If
	End Sub
	
	''' <summary>
	''' Resets the second pool across all 65 owners, including heading, steering clock and per-owner
	''' counter. A fresh Set cycle therefore starts its count from 1.
	''' </summary>
	Private Sub InitTeki1_1_C_L_V4_Val0_0_0()
		Dim KZ0, KZ1 As Integer
        For KZ0 = 0 To 64
            For KZ1 = 0 To 79
                ' Unused slots are parked far to the right at B640 + 2550, the same spot the move
                ' routine uses, with all speeds and flags cleared.
                ch_Teki1_1_C_L_V4_Val0_0_0_x(KZ0, KZ1) = B640 + 2550
                ch_Teki1_1_C_L_V4_Val0_0_0_y(KZ0, KZ1) = (B720 - 10) / 2
                ch_Teki1_1_C_L_V4_Val0_0_0_dx(KZ0, KZ1) = 0
                ch_Teki1_1_C_L_V4_Val0_0_0_dy(KZ0, KZ1) = 0
                ch_Teki1_1_C_L_V4_Val0_0_0_dr(KZ0, KZ1) = 0
                ch_Teki1_1_C_L_V4_Val0_0_0_drt(KZ0, KZ1) = 0
                ch_Teki1_1_C_L_V4_Val0_0_0_acnt(KZ0, KZ1) = 0
                ch_Teki1_1_C_L_V4_Val0_0_0_stf(KZ0, KZ1) = 0
                ch_Teki1_1_C_L_V4_Val0_0_0_bonbon(KZ0, KZ1) = 0
                ch_Teki1_1_C_L_V4_Val0_0_0_bonbon_cnt(KZ0, KZ1) = 0
                ch_Teki1_1_C_L_V4_Val0_0_0_active(KZ0, KZ1) = 0
            Next KZ1
            ' The owner's counter is cleared once, after all 80 of its slots are reset.
            ch_Teki1_1_C_L_V4_Val0_0_0_cnt(KZ0) = 0
        Next KZ0
    End Sub
	
	''' <summary>
	''' Works like the first pool's Put, including the skip for active slots, but adds a
	''' background-2 case and different spawn points.
	''' </summary>
	Private Sub PutTeki1_1_C_L_V4_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		If ch_Teki1_1_C_L_V4_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
			If m_Back_No = 1 Then
				If Kazu0 = 56 Then
					If Kazu1 >= 0 And Kazu1 <= 39 Then
						' The -75 and +75 cancel, so the muzzle is at Px - 60 - 2.3 * Rt1_2 - 2.2
						' * Rt1_3 - 2.9 * Rt1_4. The left lanes subtract 31 and the right lanes
						' add 31, putting the two muzzles 62 pixels apart.
						ch_Teki1_1_C_L_V4_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 - 75 - 2.3 * ch_Teki1_1_Rt1_2(Kazu0) - 2.2 * ch_Teki1_1_Rt1_3(Kazu0) - 2.9 * ch_Teki1_1_Rt1_4(Kazu0) + 75 - 31
						' The offsets sum to +132, so both muzzles sit at Py + 132.
						ch_Teki1_1_C_L_V4_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 53 - 67 + 95 + 172
					End If
					If Kazu1 >= 40 And Kazu1 <= 79 Then
						ch_Teki1_1_C_L_V4_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 - 75 - 2.3 * ch_Teki1_1_Rt1_2(Kazu0) - 2.2 * ch_Teki1_1_Rt1_3(Kazu0) - 2.9 * ch_Teki1_1_Rt1_4(Kazu0) + 75 + 31
						ch_Teki1_1_C_L_V4_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 53 - 67 + 95 + 172
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_C_L_V4_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180.0#
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_C_L_V4_Val0_0_0_dr(Kazu0, Kazu1) = (100 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180.0#
					End If
					If Kazu1 >= 40 And Kazu1 <= 59 Then
						ch_Teki1_1_C_L_V4_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180.0#
					End If
					If Kazu1 >= 60 And Kazu1 <= 79 Then
						ch_Teki1_1_C_L_V4_Val0_0_0_dr(Kazu0, Kazu1) = (80 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180.0#
					End If
				End If
			End If
			If m_Back_No = 2 Then
				If Kazu0 = 56 Then
					If Kazu1 >= 0 And Kazu1 <= 79 Then
						' The -60 and +60 cancel, giving Px - 27 - Rt1_2 - 2 * Rt1_3. All 80 lanes
						' share this single spawn point.
						ch_Teki1_1_C_L_V4_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 - 60 - ch_Teki1_1_Rt1_2(Kazu0) - 2 * ch_Teki1_1_Rt1_3(Kazu0) + 60 + 18
						' The offsets sum to -21, so these shots start at Py - 21, above the
						' owner's reference point.
						ch_Teki1_1_C_L_V4_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 23 - 44 + 14 - 193 + 240
					End If
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						' On background 2 the four lanes fan out at 90, 95, 100 and 105 degrees
						' plus 1.5 * Rt1_10. Every lane leans the same way, from straight down
						' toward the left, with no mirrored pair.
						ch_Teki1_1_C_L_V4_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180.0#
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						ch_Teki1_1_C_L_V4_Val0_0_0_dr(Kazu0, Kazu1) = (95 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180.0#
					End If
					If Kazu1 >= 40 And Kazu1 <= 59 Then
						ch_Teki1_1_C_L_V4_Val0_0_0_dr(Kazu0, Kazu1) = (100 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180.0#
					End If
					If Kazu1 >= 60 And Kazu1 <= 79 Then
						ch_Teki1_1_C_L_V4_Val0_0_0_dr(Kazu0, Kazu1) = (105 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180.0#
					End If
				End If
			End If
			If Kazu1 >= 0 And Kazu1 <= 79 Then
				ch_Teki1_1_C_L_V4_Val0_0_0_dx(Kazu0, Kazu1) = 12
				ch_Teki1_1_C_L_V4_Val0_0_0_dy(Kazu0, Kazu1) = 12
			End If
			ch_Teki1_1_C_L_V4_Val0_0_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_C_L_V4_Val0_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_C_L_V4_Val0_0_0_stf(Kazu0, Kazu1) = 1
			ch_Teki1_1_C_L_V4_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_C_L_V4_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_C_L_V4_Val0_0_0_active(Kazu0, Kazu1) = 1
		End If
	End Sub
	
	Private Sub SetPtn5Teki1_1_C_L_V4_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		If ch_Teki1_1_C_L_V4_Val0_0_0_cnt(Kazu0) = 5 * i Then
			PutTeki1_1_C_L_V4_Val0_0_0(Kazu0, i)
			PutTeki1_1_C_L_V4_Val0_0_0(Kazu0, 20 + i)
			PutTeki1_1_C_L_V4_Val0_0_0(Kazu0, 40 + i)
			PutTeki1_1_C_L_V4_Val0_0_0(Kazu0, 60 + i)
		End If
	End Sub
	
	Private Sub SetPtn3Teki1_1_C_L_V4_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		If ch_Teki1_1_C_L_V4_Val0_0_0_cnt(Kazu0) = 3 * i Then
			PutTeki1_1_C_L_V4_Val0_0_0(Kazu0, i)
			PutTeki1_1_C_L_V4_Val0_0_0(Kazu0, 20 + i)
			PutTeki1_1_C_L_V4_Val0_0_0(Kazu0, 40 + i)
			PutTeki1_1_C_L_V4_Val0_0_0(Kazu0, 60 + i)
		End If
	End Sub
	
	''' <summary>
	''' Both backgrounds use the same five-tick pattern and the same 95-call cycle. Only the spawn
	''' geometry in Put and the sprite in Draw differ between them.
	''' </summary>
	Private Sub SetTeki1_1_C_L_V4_Val0_0_0(ByVal Kazu0 As Integer)
		Dim i As Integer
		ch_Teki1_1_C_L_V4_Val0_0_0_cnt(Kazu0) = ch_Teki1_1_C_L_V4_Val0_0_0_cnt(Kazu0) + 1
		If m_Back_No = 1 Then
			If Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn5Teki1_1_C_L_V4_Val0_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_C_L_V4_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_L_V4_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
		End If
		If m_Back_No = 2 Then
			If Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn5Teki1_1_C_L_V4_Val0_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_C_L_V4_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_L_V4_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
	End Sub
	
	''' <summary>
	''' Sets a fixed heading in the same way as the first pool's single-angle helper.
	''' </summary>
	Private Sub Move_Ptn_No1_Teki1_1_C_L_V4_1_0_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer)
		ch_Teki1_1_C_L_V4_Val0_0_0_dr(ie0, ie1) = KakuDo0 * PI / 180.0#
	End Sub
	
	''' <summary>
	''' Follows the same 400-tick schedule as the first pool, working on this pool's drt and dr
	''' arrays.
	''' </summary>
	Private Sub Move_Ptn_No1_Teki1_1_C_L_V4_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)
        ch_Teki1_1_C_L_V4_Val0_0_0_drt(ie0, ie1) = ch_Teki1_1_C_L_V4_Val0_0_0_drt(ie0, ie1) + 1
        If ch_Teki1_1_C_L_V4_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_C_L_V4_Val0_0_0_drt(ie0, ie1) <= 11 Then
            ch_Teki1_1_C_L_V4_Val0_0_0_dr(ie0, ie1) = KakuDo0 * PI / 180.0#
        End If
        If ch_Teki1_1_C_L_V4_Val0_0_0_drt(ie0, ie1) >= 12 And ch_Teki1_1_C_L_V4_Val0_0_0_drt(ie0, ie1) <= 74 Then
            ch_Teki1_1_C_L_V4_Val0_0_0_dr(ie0, ie1) = ch_Teki1_1_C_L_V4_Val0_0_0_dr(ie0, ie1) + KakuDo1 * PI / 180.0#
        End If
        If ch_Teki1_1_C_L_V4_Val0_0_0_drt(ie0, ie1) >= 75 And ch_Teki1_1_C_L_V4_Val0_0_0_drt(ie0, ie1) <= 400 Then
            ch_Teki1_1_C_L_V4_Val0_0_0_dr(ie0, ie1) = ch_Teki1_1_C_L_V4_Val0_0_0_dr(ie0, ie1) + KakuDo2 * PI / 180.0#
        End If
        If ch_Teki1_1_C_L_V4_Val0_0_0_drt(ie0, ie1) >= 401 Then
            ch_Teki1_1_C_L_V4_Val0_0_0_drt(ie0, ie1) = 0
        End If
    End Sub
	
	''' <summary>
	''' Moves, retires and hit-tests shots with the same bounds, parking spot and player box as the
	''' first pool's Move.
	''' </summary>
	Private Sub MoveTeki1_1_C_L_V4_Val0_0_0()
		Dim KZ0, KZ1 As Integer
        For KZ0 = 0 To 64
            For KZ1 = 0 To 79
                If ch_Teki1_1_C_L_V4_Val0_0_0_active(KZ0, KZ1) = 1 Then
                    ch_Teki1_1_C_L_V4_Val0_0_0_x(KZ0, KZ1) = ch_Teki1_1_C_L_V4_Val0_0_0_x(KZ0, KZ1) + ch_Teki1_1_C_L_V4_Val0_0_0_dx(KZ0, KZ1) * Math.Cos(ch_Teki1_1_C_L_V4_Val0_0_0_dr(KZ0, KZ1))
                    ch_Teki1_1_C_L_V4_Val0_0_0_y(KZ0, KZ1) = ch_Teki1_1_C_L_V4_Val0_0_0_y(KZ0, KZ1) + ch_Teki1_1_C_L_V4_Val0_0_0_dy(KZ0, KZ1) * Math.Sin(ch_Teki1_1_C_L_V4_Val0_0_0_dr(KZ0, KZ1))
                    If (ch_Teki1_1_C_L_V4_Val0_0_0_x(KZ0, KZ1) <= -130) Or (ch_Teki1_1_C_L_V4_Val0_0_0_x(KZ0, KZ1) >= B640 + (WG * 2) + 130) Or (ch_Teki1_1_C_L_V4_Val0_0_0_y(KZ0, KZ1) <= -60) Or (ch_Teki1_1_C_L_V4_Val0_0_0_y(KZ0, KZ1) >= B720 + 60) Then
                        ch_Teki1_1_C_L_V4_Val0_0_0_x(KZ0, KZ1) = B640 + 2550
                        ch_Teki1_1_C_L_V4_Val0_0_0_y(KZ0, KZ1) = (B720 - 10) / 2
                        ch_Teki1_1_C_L_V4_Val0_0_0_dx(KZ0, KZ1) = 0
                        ch_Teki1_1_C_L_V4_Val0_0_0_dy(KZ0, KZ1) = 0
                        ch_Teki1_1_C_L_V4_Val0_0_0_active(KZ0, KZ1) = 0
                    End If
                    If ch_Teki1_1_C_L_V4_Val0_0_0_x(KZ0, KZ1) > 0 Then
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            If (ch_Teki1_1_C_L_V4_Val0_0_0_x(KZ0, KZ1) >= ch_Jiki1_1_Px + 20) And (ch_Teki1_1_C_L_V4_Val0_0_0_x(KZ0, KZ1) <= ch_Jiki1_1_Px + 50) Then
                                If (ch_Teki1_1_C_L_V4_Val0_0_0_y(KZ0, KZ1) >= ch_Jiki1_1_Py + 30) And (ch_Teki1_1_C_L_V4_Val0_0_0_y(KZ0, KZ1) <= ch_Jiki1_1_Py + 70) Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next KZ1
        Next KZ0
    End Sub
	
	''' <summary>
	''' On background 1 the shots use a 16 by 46 sprite offset by (-8, -23). On background 2 they
	''' use a 14 by 44 sprite offset by (-7, -22). Each is centred on the shot and rotated about it.
	''' </summary>
	Private Sub DrawTeki1_1_C_L_V4_Val0_0_0(ByVal CanvasWork As System.Drawing.Bitmap)
		Dim KZ0, KZ1 As Integer
		If m_Back_No = 1 Then
			For KZ0 = 56 To 56
				For KZ1 = 0 To 79
					If ch_Teki1_1_C_L_V4_Val0_0_0_active(KZ0, KZ1) = 1 Then
						Dim myDrawSurface As Graphics
						Dim myMatrix As New Matrix
						myMatrix.RotateAt(CInt(-90 + (ch_Teki1_1_C_L_V4_Val0_0_0_dr(KZ0, KZ1) * 180 / PI)), New System.Drawing.Point(ch_Teki1_1_C_L_V4_Val0_0_0_x(KZ0, KZ1), ch_Teki1_1_C_L_V4_Val0_0_0_y(KZ0, KZ1)))
						myDrawSurface = System.Drawing.Graphics.FromImage(CanvasWork)
						myDrawSurface.Transform = myMatrix
                        myDrawSurface.DrawImage(PicSt1_Hou0_7_Val00.Image, New Rectangle(New System.Drawing.Point(ch_Teki1_1_C_L_V4_Val0_0_0_x(KZ0, KZ1) - 8, ch_Teki1_1_C_L_V4_Val0_0_0_y(KZ0, KZ1) - 23), New Size(16, 46)), New Rectangle(New System.Drawing.Point(0, 0), New Size(16, 46)), GraphicsUnit.Pixel)
                        myDrawSurface.Dispose()
                        myMatrix.Dispose()
                    End If
				Next KZ1
			Next KZ0
		End If
		If m_Back_No = 2 Then
			For KZ0 = 56 To 56
				For KZ1 = 0 To 79
					If ch_Teki1_1_C_L_V4_Val0_0_0_active(KZ0, KZ1) = 1 Then
						Dim myDrawSurface As Graphics
						Dim myMatrix As New Matrix
						myMatrix.RotateAt(CInt(-90 + (ch_Teki1_1_C_L_V4_Val0_0_0_dr(KZ0, KZ1) * 180 / PI)), New System.Drawing.Point(ch_Teki1_1_C_L_V4_Val0_0_0_x(KZ0, KZ1), ch_Teki1_1_C_L_V4_Val0_0_0_y(KZ0, KZ1)))
						myDrawSurface = System.Drawing.Graphics.FromImage(CanvasWork)
						myDrawSurface.Transform = myMatrix
                        myDrawSurface.DrawImage(PicSt2_Fbs0_5_Val03.Image, New Rectangle(New System.Drawing.Point(ch_Teki1_1_C_L_V4_Val0_0_0_x(KZ0, KZ1) - 7, ch_Teki1_1_C_L_V4_Val0_0_0_y(KZ0, KZ1) - 22), New Size(14, 44)), New Rectangle(New System.Drawing.Point(0, 0), New Size(14, 44)), GraphicsUnit.Pixel)
                        myDrawSurface.Dispose()
                        myMatrix.Dispose()
                    End If
				Next KZ1
			Next KZ0
		End If
	End Sub
	
	''' <summary>
	''' Resets the Val1 set of arrays to the same parked, inactive state that the Val0 Init gives
	''' its pool, including each owner's counter.
	''' </summary>
	Private Sub InitTeki1_1_C_L_V4_Val1_0_0()
		Dim KZ0, KZ1 As Integer
        For KZ0 = 0 To 64
            For KZ1 = 0 To 79
                ch_Teki1_1_C_L_V4_Val1_0_0_x(KZ0, KZ1) = B640 + 2550
                ch_Teki1_1_C_L_V4_Val1_0_0_y(KZ0, KZ1) = (B720 - 10) / 2
                ch_Teki1_1_C_L_V4_Val1_0_0_dx(KZ0, KZ1) = 0
                ch_Teki1_1_C_L_V4_Val1_0_0_dy(KZ0, KZ1) = 0
                ch_Teki1_1_C_L_V4_Val1_0_0_dr(KZ0, KZ1) = 0
                ch_Teki1_1_C_L_V4_Val1_0_0_drt(KZ0, KZ1) = 0
                ch_Teki1_1_C_L_V4_Val1_0_0_acnt(KZ0, KZ1) = 0
                ch_Teki1_1_C_L_V4_Val1_0_0_stf(KZ0, KZ1) = 0
                ch_Teki1_1_C_L_V4_Val1_0_0_bonbon(KZ0, KZ1) = 0
                ch_Teki1_1_C_L_V4_Val1_0_0_bonbon_cnt(KZ0, KZ1) = 0
                ch_Teki1_1_C_L_V4_Val1_0_0_active(KZ0, KZ1) = 0
            Next KZ1
            ch_Teki1_1_C_L_V4_Val1_0_0_cnt(KZ0) = 0
        Next KZ0
    End Sub
End Class
