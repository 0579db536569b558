' Fires two mirrored sets of straight-flying enemy shots, a left (L) set and a right (R) set. Each
' set keeps its state in parallel arrays indexed by emitter (Kazu0, 0–64) and shot slot (Kazu1,
' 0–59). Per emitter, Set raises a counter and, on every fifth count, has Put launch three shots,
' one from each of the slot bands 0–19, 20–39 and 40–59, at a point that swings around a pivot
' near the emitter as Rt1_10 changes. Move advances each active shot 11 px along its angle, parks
' it once it leaves the play area, and flags a player hit through ch_Jiki1_1_BonBon. Draw renders
' the active shots rotated to their heading. Set and Draw act only for m_Back_No 2 (emitters
' 41–48) and 3 (emitters 36–40).
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
		''' <summary>
		''' Launches slot Kazu1 of emitter Kazu0 only when that slot is idle, so a repeated call for
		''' a live shot changes nothing.
		''' </summary>
		Private Sub PutTeki1_1_Setuno_Hou_L_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		If (ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_active(Kazu0, Kazu1) = 0) Then
            If (m_Back_No = 2) Then
                If (Kazu0 >= 41 And Kazu0 <= 48) Then
                    ' The pivot is (Px - 65 - 1.5·Rt1_2, Py - 67), the radius is 53 px and the
                    ' angle is θ = 90 - 1.5·Rt1_10 degrees. With Rt1_10 = 0, cos θ = 0 and sin θ =
                    ' 1, so the shot starts at (Px - 65 - 1.5·Rt1_2, Py - 14).
                    ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 - 80 - 1.5 * ch_Teki1_1_Rt1_2(Kazu0) + 80 + 53 * System.Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * 3.141592653589793 / 180)
                    ' The constants sum to -67, so the start height is Py - 67 + 53·sin θ, on the
                    ' same circle used for x.
                    ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 32 - 34 - 27 - 121 + 137 + 25 + 53 * System.Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * 3.141592653589793 / 180)
                    ' Kazu1 picks the direction: this band flies at the barrel angle, 20–39 eight
                    ' degrees more, 40–59 eight degrees less.
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ' dr is kept in radians. Screen y grows downward, so 90° is straight down,
                        ' 98° drifts left (its cosine is negative) and 82° drifts right.
                        ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * 3.141592653589793 / 180
                    End If
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then
                        ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * 3.141592653589793 / 180
                    End If
                    If (Kazu1 >= 40 And Kazu1 <= 59) Then
                        ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (82 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * 3.141592653589793 / 180
                    End If
                End If
            End If
            If (m_Back_No = 3) Then
                If (Kazu0 >= 36 And Kazu0 <= 40) Then
                    ' The left pivot is Px - 30 - (0.5·Rt1_2 + 2.2·Rt1_3 + 0.7·Rt1_4) and the
                    ' right one is Px + 60 plus the same sum. The two sides therefore mirror about
                    ' Px + 15, as they do on stage 2 (Px - 65 against Px + 95).
                    ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) - 2.2 * ch_Teki1_1_Rt1_3(Kazu0) - 0.7 * ch_Teki1_1_Rt1_4(Kazu0) + 45 + 63 * System.Math.Cos((90 - 1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * 3.141592653589793 / 180)
                    ' The start height is Py - 44 + 63·sin.
                    ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 45 - 59 + 94 + 63 * System.Math.Sin((90 - 1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * 3.141592653589793 / 180)
                    ' Same three bands, but here the angle turns 1.2° per Rt1_10 unit instead of
                    ' 1.5°. This matches the position formula, so the shot leaves along the line
                    ' from pivot to start point.
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * 3.141592653589793 / 180
                    End If
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then
                        ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 - 1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * 3.141592653589793 / 180
                    End If
                    If (Kazu1 >= 40 And Kazu1 <= 59) Then
                        ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (82 - 1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * 3.141592653589793 / 180
                    End If
                End If
            End If
            ' Move multiplies dx by cos dr and dy by sin dr. Equal speeds of 11 therefore make
            ' every step exactly 11 px long in the direction dr.
            ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_dx(Kazu0, Kazu1) = 11
			ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_dy(Kazu0, Kazu1) = 11
			ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_stf(Kazu0, Kazu1) = 1
			ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			' active is set last and marks the slot live. Move and Draw look only at slots with
			' active = 1, and Move clears it once the shot leaves the area.
			ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_active(Kazu0, Kazu1) = 1
		End If
	End Sub
	''' <summary>
	''' Launches the single slot i when the counter equals 4·i, e.g. i = 5 at count 20, with no
	''' +20/+40 companions.
	''' </summary>
	Private Sub SetPtn1Teki1_1_Setuno_Hou_L_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		
		If (ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_cnt(Kazu0) = (i + 3 * i)) Then
			PutTeki1_1_Setuno_Hou_L_V3_Val0_0_0(Kazu0, i)
		End If
		
	End Sub
	''' <summary>
	''' At count 5·i this launches slot i in all three bands, giving one straight shot and two
	''' spread 8° either side in the same tick. For example, count 35 fires slots 7, 27 and 47.
	''' </summary>
	Private Sub SetPtn5Teki1_1_Setuno_Hou_L_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		
		If (ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_cnt(Kazu0) = (5 * i)) Then
			PutTeki1_1_Setuno_Hou_L_V3_Val0_0_0(Kazu0, i)
			PutTeki1_1_Setuno_Hou_L_V3_Val0_0_0(Kazu0, 20 + i)
			PutTeki1_1_Setuno_Hou_L_V3_Val0_0_0(Kazu0, 40 + i)
		End If
		
	End Sub
	''' <summary>
	''' Expected once per tick per emitter. The counter is raised before any pattern check, so it is
	''' never 0 during the checks and i = 0 never matches. Volleys therefore use i = 1 to 19, at
	''' counts 5 to 95.
	''' </summary>
	Private Sub SetTeki1_1_Setuno_Hou_L_V3_Val0_0_0(ByVal Kazu0 As Integer)
		
		ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_cnt(Kazu0) = ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_cnt(Kazu0) + 1
		
        If (m_Back_No = 2) Then
            If (Kazu0 >= 41 And Kazu0 <= 48) Then

                ' All 20 values of i are tested, but at most one can equal the count, so a tick
                ' launches either no shots or one three-shot volley.
                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_Setuno_Hou_L_V3_Val0_0_0(Kazu0, i)
                Next i

                ' Wraps after 95, so the pattern repeats every 95 calls. Volleys fall on multiples
                ' of 5 up to 95.
                If (ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_cnt(Kazu0) >= 95) Then
                    ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        ' Stage 3 reuses stage 2's timing for emitters 36–40. For an emitter outside both ranges
        ' the counter is still raised each call but never wraps, and no shot is launched.
        If (m_Back_No = 3) Then
            If (Kazu0 >= 36 And Kazu0 <= 40) Then

                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_Setuno_Hou_L_V3_Val0_0_0(Kazu0, i)
                Next i

                If (ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_cnt(Kazu0) >= 95) Then
                    ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

	End Sub
	''' <summary>
	''' Scans all 65 × 60 slots, whatever m_Back_No is. The position advances by (dx·cos dr, dy·sin
	''' dr); for a launched shot with dr = 90° that is (0, +11).
	''' </summary>
	Private Sub MoveTeki1_1_Setuno_Hou_L_V3_Val0_0_0()
		
		For Kazu0 As Integer = 0 To 64
			For Kazu1 As Integer = 0 To 59
				If (ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_active(Kazu0, Kazu1) = 1) Then
					ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_x(Kazu0, Kazu1) + ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_dx(Kazu0, Kazu1) * System.Math.Cos(ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_dr(Kazu0, Kazu1))
					ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_y(Kazu0, Kazu1) + ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_dy(Kazu0, Kazu1) * System.Math.Sin(ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_dr(Kazu0, Kazu1))
					' The exit box reaches 130 px past the horizontal edges (0 and B640 + 2·WG)
					' and 60 px past the vertical ones (0 and B720). A slot is freed only once its
					' centre is well past the edge.
					If (ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_x(Kazu0, Kazu1) <= (-130) Or ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_x(Kazu0, Kazu1) >= B640 + WG * 2 + 130 Or ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_y(Kazu0, Kazu1) <= (-60) Or ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_y(Kazu0, Kazu1) >= B720 + 60) Then
                        ' Parking far right with zero speed gives the same idle values Init
                        ' writes, so Put can relaunch the slot later.
                        ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_x(Kazu0, Kazu1) = B640 + 2550
                        ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_y(Kazu0, Kazu1) = (B720 - 10) / 2
						ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_dx(Kazu0, Kazu1) = 0
						ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_dy(Kazu0, Kazu1) = 0
						ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_active(Kazu0, Kazu1) = 0
					End If
					' The hit test uses the position after this step's move. A shot parked in this
					' same step is still tested, at its parked coordinates.
					If (ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_x(Kazu0, Kazu1) > 0) Then
						' The test runs only when the ship is active and no hit has been flagged
						' yet.
						If (ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0) Then
							' The hit box is 30 × 40 px: x from ship Px + 20 to Px + 50, and y
							' from Py + 30 to Py + 70. A hit only sets BonBon = 1; the shot stays
							' active and keeps flying, and later shots skip the test while BonBon
							' stays 1.
							If (ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_x(Kazu0, Kazu1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_x(Kazu0, Kazu1) <= ch_Jiki1_1_Px + 50) Then
								If (ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_y(Kazu0, Kazu1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_y(Kazu0, Kazu1) <= ch_Jiki1_1_Py + 70) Then
									ch_Jiki1_1_BonBon = 1
								End If
							End If
						End If
					End If
				End If
			Next Kazu1
		Next Kazu0
		
	End Sub
	''' <summary>
	''' Draws only the emitter range for the current m_Back_No. A fresh Graphics and Matrix are made
	''' for each shot and disposed right after, so one shot's rotation never carries over to the
	''' next draw on CanvasWork.
	''' </summary>
	Private Sub DrawTeki1_1_Setuno_Hou_L_V3_Val0_0_0(ByVal CanvasWork As System.Drawing.Bitmap)
		If (m_Back_No = 2) Then
            For Kazu0 As Integer = 41 To 48
                For Kazu1 As Integer = 0 To 59
                    If (ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_active(Kazu0, Kazu1) = 1) Then
                        Dim matrix As New System.Drawing.Drawing2D.Matrix()
                        ' The rotation is -90 + dr, in degrees, about the shot's centre. A shot
                        ' heading straight down (dr = 90°) is drawn unrotated, and one at 98° is
                        ' turned 8°. CInt rounds the angle to whole degrees.
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_dr(Kazu0, Kazu1) * 180 / 3.141592653589793), New System.Drawing.Point(ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_y(Kazu0, Kazu1)))
                        Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = matrix '座標変換に設定
                        ' The 30 × 44 sprite is placed with its centre on (x, y), the rotation
                        ' centre, so it turns in place. Under Option Strict Off the Double
                        ' coordinates are converted to Integer for Point.
                        g.DrawImage(PicSt2_Sfs2_13_Val00.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_x(Kazu0, Kazu1) - 30 / 2, ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_y(Kazu0, Kazu1) - 44 / 2), New System.Drawing.Size(30, 44)), New Rectangle(0, 0, 30, 44), GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix.Dispose()
                    End If
                Next Kazu1
            Next Kazu0
        End If
        If (m_Back_No = 3) Then
            For Kazu0 As Integer = 36 To 40
                For Kazu1 As Integer = 0 To 59
                    If (ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_active(Kazu0, Kazu1) = 1) Then
                        Dim matrix As New System.Drawing.Drawing2D.Matrix()
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_dr(Kazu0, Kazu1) * 180 / 3.141592653589793), New System.Drawing.Point(ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_y(Kazu0, Kazu1)))
                        Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = matrix '座標変換に設定
                        ' Stage 3 uses a 28 × 42 sprite, centred the same way at (x - 14, y - 21).
                        g.DrawImage(PicSt3_Robo0_13_Val00.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_x(Kazu0, Kazu1) - 28 / 2, ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_y(Kazu0, Kazu1) - 42 / 2), New System.Drawing.Size(28, 42)), New Rectangle(0, 0, 28, 42), GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix.Dispose()
                    End If
                Next Kazu1
            Next Kazu0
        End If
	End Sub
	''' <summary>
	''' Puts every R slot into the idle state Move uses for a spent shot: parked at B640 + 2550,
	''' mid-height, zero speed, inactive. Each emitter's counter is zeroed, so the first Set call
	''' brings it to 1.
	''' </summary>
	Private Sub InitTeki1_1_Setuno_Hou_R_V3_Val0_0_0()
		
		For Kazu0 As Integer = 0 To 64
			For Kazu1 As Integer = 0 To 60 - 1
				ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_x(Kazu0, Kazu1) = B640 + 2550
                ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_y(Kazu0, Kazu1) = (B720 - 10) / 2
				ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_dx(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_dy(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_drt(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_acnt(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_stf(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
				ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_active(Kazu0, Kazu1) = 0
			Next Kazu1
			ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_cnt(Kazu0) = 0
		Next Kazu0
		
	End Sub
	''' <summary>
	''' Mirror of the left launcher. y, the angles, the bands and the speeds are identical; only the
	''' x pivot moves to the other side.
	''' </summary>
	Private Sub PutTeki1_1_Setuno_Hou_R_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		
		If (ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_active(Kazu0, Kazu1) = 0) Then
            If (m_Back_No = 2) Then
                If (Kazu0 >= 41 And Kazu0 <= 48) Then
                    ' The pivot x is Px + 95 + 1.5·Rt1_2, against Px - 65 - 1.5·Rt1_2 on the left.
                    ' A growing Rt1_2 therefore pushes the two sides apart symmetrically about Px
                    ' + 15.
                    ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 + 80 + 1.5 * ch_Teki1_1_Rt1_2(Kazu0) + 80 + 53 * System.Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * 3.141592653589793 / 180)
                    ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 32 - 34 - 27 - 121 + 137 + 25 + 53 * System.Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * 3.141592653589793 / 180)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * 3.141592653589793 / 180
                    End If
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then
                        ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * 3.141592653589793 / 180
                    End If
                    If (Kazu1 >= 40 And Kazu1 <= 59) Then
                        ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (82 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * 3.141592653589793 / 180
                    End If
                End If
            End If
            If (m_Back_No = 3) Then
                If (Kazu0 >= 36 And Kazu0 <= 40) Then
                    ' The pivot x is Px + 60 plus the same weighted sum of Rt1_2, Rt1_3 and Rt1_4
                    ' that the left side subtracts from Px - 30.
                    ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 2.2 * ch_Teki1_1_Rt1_3(Kazu0) + 0.7 * ch_Teki1_1_Rt1_4(Kazu0) + 45 + 63 * System.Math.Cos((90 - 1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * 3.141592653589793 / 180)
                    ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 45 - 59 + 94 + 63 * System.Math.Sin((90 - 1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * 3.141592653589793 / 180)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * 3.141592653589793 / 180
                    End If
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then
                        ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 - 1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * 3.141592653589793 / 180
                    End If
                    If (Kazu1 >= 40 And Kazu1 <= 59) Then
                        ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (82 - 1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * 3.141592653589793 / 180
                    End If
                End If
            End If
            ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_dx(Kazu0, Kazu1) = 11
			ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_dy(Kazu0, Kazu1) = 11
			ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_stf(Kazu0, Kazu1) = 1
			ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			' Same activation rule as the left set: only Move's exit check frees the slot again.
			ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_active(Kazu0, Kazu1) = 1
		End If
		
	End Sub
	''' <summary>
	''' Same 4·i single-slot trigger as the left set, driven by the R counter.
	''' </summary>
	Private Sub SetPtn1Teki1_1_Setuno_Hou_R_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		
		If (ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_cnt(Kazu0) = (i + 3 * i)) Then
			PutTeki1_1_Setuno_Hou_R_V3_Val0_0_0(Kazu0, i)
		End If
		
	End Sub
	''' <summary>
	''' Same three-band volley as on the left. L and R keep separate counters, so the two sides fire
	''' together only if their Set methods run on the same ticks from the same count.
	''' </summary>
	Private Sub SetPtn5Teki1_1_Setuno_Hou_R_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		
		If (ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_cnt(Kazu0) = (5 * i)) Then
			PutTeki1_1_Setuno_Hou_R_V3_Val0_0_0(Kazu0, i)
			PutTeki1_1_Setuno_Hou_R_V3_Val0_0_0(Kazu0, 20 + i)
			PutTeki1_1_Setuno_Hou_R_V3_Val0_0_0(Kazu0, 40 + i)
		End If
		
	End Sub
	Private Sub SetTeki1_1_Setuno_Hou_R_V3_Val0_0_0(ByVal Kazu0 As Integer)
		
		ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_cnt(Kazu0) = ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_cnt(Kazu0) + 1
		
        If (m_Back_No = 2) Then
            If (Kazu0 >= 41 And Kazu0 <= 48) Then

                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_Setuno_Hou_R_V3_Val0_0_0(Kazu0, i)
                Next i

                ' The reset comes after the volley for count 95 has fired. The next call counts 1,
                ' and the new cycle's first volley comes at 5.
                If (ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_cnt(Kazu0) >= 95) Then
                    ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If (m_Back_No = 3) Then
            If (Kazu0 >= 36 And Kazu0 <= 40) Then

                For i As Integer = 0 To 19
                    SetPtn5Teki1_1_Setuno_Hou_R_V3_Val0_0_0(Kazu0, i)
                Next i

                If (ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_cnt(Kazu0) >= 95) Then
                    ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

	End Sub
	''' <summary>
	''' Same motion, exit and hit rules as the left Move, applied to the R arrays. When both Move
	''' methods run in one tick, the first hit found sets BonBon and stops further tests in either.
	''' </summary>
	Private Sub MoveTeki1_1_Setuno_Hou_R_V3_Val0_0_0()
		
		For Kazu0 As Integer = 0 To 64
			For Kazu1 As Integer = 0 To 59
				If (ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_active(Kazu0, Kazu1) = 1) Then
					ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_x(Kazu0, Kazu1) + ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_dx(Kazu0, Kazu1) * System.Math.Cos(ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_dr(Kazu0, Kazu1))
					ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_y(Kazu0, Kazu1) + ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_dy(Kazu0, Kazu1) * System.Math.Sin(ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_dr(Kazu0, Kazu1))
					If (ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_x(Kazu0, Kazu1) <= (-130) Or ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_x(Kazu0, Kazu1) >= B640 + WG * 2 + 130 Or ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_y(Kazu0, Kazu1) <= (-60) Or ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_y(Kazu0, Kazu1) >= B720 + 60) Then
                        ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_x(Kazu0, Kazu1) = B640 + 2550
                        ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_y(Kazu0, Kazu1) = (B720 - 10) / 2
                        ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_dx(Kazu0, Kazu1) = 0
						ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_dy(Kazu0, Kazu1) = 0
						ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_active(Kazu0, Kazu1) = 0
					End If
					If (ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_x(Kazu0, Kazu1) > 0) Then
						If (ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0) Then
							If (ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_x(Kazu0, Kazu1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_x(Kazu0, Kazu1) <= ch_Jiki1_1_Px + 50) Then
								If (ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_y(Kazu0, Kazu1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_y(Kazu0, Kazu1) <= ch_Jiki1_1_Py + 70) Then
									ch_Jiki1_1_BonBon = 1
								End If
							End If
						End If
					End If
				End If
			Next Kazu1
		Next Kazu0
		
	End Sub
	''' <summary>
	''' Same per-shot rotated drawing as the left Draw, reading the R arrays and the same sprite for
	''' each stage.
	''' </summary>
	Private Sub DrawTeki1_1_Setuno_Hou_R_V3_Val0_0_0(ByVal CanvasWork As System.Drawing.Bitmap)
		If (m_Back_No = 2) Then
            For Kazu0 As Integer = 41 To 48
                For Kazu1 As Integer = 0 To 59
                    If (ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_active(Kazu0, Kazu1) = 1) Then
                        Dim matrix As New System.Drawing.Drawing2D.Matrix()
                        ' The angle comes from the R shot's own dr, so the three bands of a volley
                        ' are drawn at three headings 8° apart.
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_dr(Kazu0, Kazu1) * 180 / 3.141592653589793), New System.Drawing.Point(ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_y(Kazu0, Kazu1)))
                        Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = matrix '座標変換に設定
                        g.DrawImage(PicSt2_Sfs2_13_Val00.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_x(Kazu0, Kazu1) - 30 / 2, ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_y(Kazu0, Kazu1) - 44 / 2), New System.Drawing.Size(30, 44)), New Rectangle(0, 0, 30, 44), GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix.Dispose()
                    End If
                Next Kazu1
            Next Kazu0
        End If
        If (m_Back_No = 3) Then
            For Kazu0 As Integer = 36 To 40
                For Kazu1 As Integer = 0 To 59
                    If (ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_active(Kazu0, Kazu1) = 1) Then
                        Dim matrix As New System.Drawing.Drawing2D.Matrix()
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_dr(Kazu0, Kazu1) * 180 / 3.141592653589793), New System.Drawing.Point(ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_x(Kazu0, Kazu1), ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_y(Kazu0, Kazu1)))
                        Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = matrix '座標変換に設定
                        g.DrawImage(PicSt3_Robo0_13_Val00.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_x(Kazu0, Kazu1) - 28 / 2, ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_y(Kazu0, Kazu1) - 42 / 2), New System.Drawing.Size(28, 42)), New Rectangle(0, 0, 28, 42), GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix.Dispose()
                    End If
                Next Kazu1
            Next Kazu0
        End If
	End Sub
End Class
