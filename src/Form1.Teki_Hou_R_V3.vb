' Runs groups of enemy shots kept in parallel 65-by-60 arrays of position, speed, heading, timers
' and flags, indexed by row and slot. The Init methods park every slot off-screen and inactive.
' Each call to a Set method advances a per-row counter, and at chosen counts it has Put launch
' three slots at once (i, 20+i and 40+i) from a point on a circle around the row's Px/Py, each
' slot with its own heading. Move advances every active slot, parks any that leave the play area
' and flags the player when a shot enters its box, while the Draw methods paint active slots of
' row 56 rotated to their heading. Put and Draw read the shared m_Back_No to choose offsets,
' headings and sprite.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Draws the active shots of the L_V3 Val1 group, for background 3 and row 56 only. Each shot
    ''' is rotated about its own position by its heading in degrees minus 90. A heading of 90° moves
    ''' straight down, since y grows downward, and draws the 36x44 sprite upright. The destination
    ''' rectangle is shifted by half the sprite size so the sprite is centred on the shot.
    ''' </summary>
    Private Sub DrawTeki1_1_Hou_L_V3_Val1_0_0(ByVal CanvasWork As Bitmap)

        If m_Back_No = 3 Then

            For ie0 As Integer = 56 To 56
                For ie1 As Integer = 0 To 59
                    If ch_Teki1_1_Hou_L_V3_Val1_0_0_active(ie0, ie1) = 1 Then

                        Dim Matrix1 As Drawing2D.Matrix = New Drawing2D.Matrix()
                        Matrix1.RotateAt(CInt(-90 + ch_Teki1_1_Hou_L_V3_Val1_0_0_dr(ie0, ie1) * 180 / Math.PI), New PointF(CInt(ch_Teki1_1_Hou_L_V3_Val1_0_0_x(ie0, ie1)), CInt(ch_Teki1_1_Hou_L_V3_Val1_0_0_y(ie0, ie1))))

                        ' A fresh Graphics per shot keeps each rotation confined to that one
                        ' sprite; both it and the matrix are disposed before the next shot.
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = Matrix1

                        g.DrawImage(PicSt3_Fbs0_13_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_L_V3_Val1_0_0_x(ie0, ie1) - 18), CInt(ch_Teki1_1_Hou_L_V3_Val1_0_0_y(ie0, ie1) - 22)), New Size(36, 44)), New Rectangle(New Point(0, 0), New Size(36, 44)), GraphicsUnit.Pixel)
                        g.Dispose()
                        Matrix1.Dispose()

                    End If
                Next
            Next

        End If


    End Sub

    ''' <summary>
    ''' Resets all 65 rows and 60 slots. Each shot is parked 2550 pixels past B640 at mid-height,
    ''' with speed, heading, timers and hit fields zeroed and the slot marked inactive. The row's
    ''' volley counter also returns to 0, so the next Set call starts a fresh cycle.
    ''' </summary>
    Private Sub InitTeki1_1_Hou_R_V3_Val0_0_0()

        For ie0 As Integer = 0 To 64
            For ie1 As Integer = 0 To 59

                ch_Teki1_1_Hou_R_V3_Val0_0_0_x(ie0, ie1) = B640 + 2550
                ch_Teki1_1_Hou_R_V3_Val0_0_0_y(ie0, ie1) = (B720 - 10) / 2

                ch_Teki1_1_Hou_R_V3_Val0_0_0_dx(ie0, ie1) = 0
                ch_Teki1_1_Hou_R_V3_Val0_0_0_dy(ie0, ie1) = 0
                ch_Teki1_1_Hou_R_V3_Val0_0_0_dr(ie0, ie1) = 0

                ch_Teki1_1_Hou_R_V3_Val0_0_0_drt(ie0, ie1) = 0
                ch_Teki1_1_Hou_R_V3_Val0_0_0_acnt(ie0, ie1) = 0
                ch_Teki1_1_Hou_R_V3_Val0_0_0_stf(ie0, ie1) = 0

                ch_Teki1_1_Hou_R_V3_Val0_0_0_bonbon(ie0, ie1) = 0
                ch_Teki1_1_Hou_R_V3_Val0_0_0_bonbon_cnt(ie0, ie1) = 0

                ch_Teki1_1_Hou_R_V3_Val0_0_0_active(ie0, ie1) = 0

            Next

            ch_Teki1_1_Hou_R_V3_Val0_0_0_cnt(ie0) = 0

        Next

    End Sub


    ''' <summary>
    ''' Launches one slot, and only if it is inactive, so a slot still flying from an earlier cycle
    ''' sits out this volley. For row 56 under backgrounds 1 to 3, the shot is placed on a circle
    ''' around an offset from the row's Px/Py, at angle 90 − 1.5·Rt1_10 degrees, and each block of
    ''' 20 slots gets its own heading. Every launched slot then gets speed 13, cleared timers and
    ''' hit fields, stf = 1 and active = 1.
    ''' </summary>
    Private Sub PutTeki1_1_Hou_R_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        If ch_Teki1_1_Hou_R_V3_Val0_0_0_active(Kazu0, Kazu1) = 0 Then

            If m_Back_No = 1 Then

                If Kazu0 = 56 Then

                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' Under background 1 the constants sum to +90 for x and +14 for y.
                        ' Example: with Rt1_10 = 20 the angle is 60°, so the circle adds 86·cos60°
                        ' = 43 to x and 86·sin60° ≈ 74.5 to y; the three blocks then head at 60°,
                        ' 85° and 35°.
                        ch_Teki1_1_Hou_R_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 + 75 + 2.3 * ch_Teki1_1_Rt1_2(Kazu0) + 2.2 * ch_Teki1_1_Rt1_3(Kazu0) + 2.9 * ch_Teki1_1_Rt1_4(Kazu0) + 40 + 35 + 86 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_Hou_R_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 53 - 67 + 95 + 24 + 30 + 86 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If

                    ' Slots 20..39 end 25° to one side of the centre angle and 40..59 end 25° to the other.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_Hou_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (115 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_Hou_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (65 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180

                End If

            End If

            If m_Back_No = 2 Then

                If Kazu0 = 56 Then

                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' Background 2 uses radius 88, adds an Rt1_5 term, and its constants sum
                        ' to +75 for x and −69 for y.
                        ch_Teki1_1_Hou_R_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 + 60 + ch_Teki1_1_Rt1_2(Kazu0) + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 2 * ch_Teki1_1_Rt1_4(Kazu0) + 7.1 * ch_Teki1_1_Rt1_5(Kazu0) + 20 + 40 + 88 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_Hou_R_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 23 - 44 + 14 - 57 + 26 + 30 + 88 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_Hou_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (115 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_Hou_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (65 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180

                End If

            End If

            If m_Back_No = 3 Then

                If Kazu0 = 56 Then

                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' The constants sum to +175 for x and -48 for y.
                        ch_Teki1_1_Hou_R_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 75 + 90 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 3.3 * ch_Teki1_1_Rt1_3(Kazu0) + 60 + 10 + 45 + 45 + 86 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_Hou_R_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 30 - 26 - 27 + 39 + 30 + 86 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    ' Under background 3 the two side blocks swap: 20..39 end 25° below the centre
                    ' angle and 40..59 end 25° above it, the reverse of backgrounds 1 and 2.
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_Hou_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (65 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_Hou_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (115 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180

                End If

            End If

            ' Move multiplies these by the cosine and sine of the heading, so each tick covers 13
            ' pixels along the heading; at 60° that is about 6.5 in x and 11.3 in y.
            If Kazu1 >= 0 And Kazu1 <= 59 Then ch_Teki1_1_Hou_R_V3_Val0_0_0_dx(Kazu0, Kazu1) = 13
            If Kazu1 >= 0 And Kazu1 <= 59 Then ch_Teki1_1_Hou_R_V3_Val0_0_0_dy(Kazu0, Kazu1) = 13

            ch_Teki1_1_Hou_R_V3_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Hou_R_V3_Val0_0_0_acnt(Kazu0, Kazu1) = 0

            ch_Teki1_1_Hou_R_V3_Val0_0_0_stf(Kazu0, Kazu1) = 1

            ch_Teki1_1_Hou_R_V3_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Hou_R_V3_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0

            ch_Teki1_1_Hou_R_V3_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Fires a three-shot volley, one shot from each block of 20 slots, when the row counter equals
    ''' 5·i, so consecutive values of i fire five counts apart.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_Hou_R_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_Hou_R_V3_Val0_0_0_cnt(Kazu0) = i * 5 Then
            PutTeki1_1_Hou_R_V3_Val0_0_0(Kazu0, i)
            PutTeki1_1_Hou_R_V3_Val0_0_0(Kazu0, 20 + i)
            PutTeki1_1_Hou_R_V3_Val0_0_0(Kazu0, 40 + i)
        End If
    End Sub

    ''' <summary>
    ''' Same as the five-count form but matches multiples of 3, so volleys come three counts apart
    ''' and i = 19 matches at count 57.
    ''' </summary>
    Private Sub SetPtn3Teki1_1_Hou_R_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_Hou_R_V3_Val0_0_0_cnt(Kazu0) = i * 3 Then
            PutTeki1_1_Hou_R_V3_Val0_0_0(Kazu0, i)
            PutTeki1_1_Hou_R_V3_Val0_0_0(Kazu0, 20 + i)
            PutTeki1_1_Hou_R_V3_Val0_0_0(Kazu0, 40 + i)
        End If
    End Sub

    ''' <summary>
    ''' Since the counter equals at most one multiple 5·i, at most one volley fires per call. For
    ''' row 56 under backgrounds 1 to 3, the counts seen by the checks run from 1 to 95. At count 5
    ''' slot 1 fires, at 10 slot 2, and at 95 slot 19 fires and the counter returns to 0, so the
    ''' pattern repeats every 95 calls.
    ''' </summary>
    Private Sub SetTeki1_1_Hou_R_V3_Val0_0_0(ByVal Kazu0 As Integer)

        ' The increment precedes the checks, so after a reset to 0 the next check sees a count of
        ' 1.
        ch_Teki1_1_Hou_R_V3_Val0_0_0_cnt(Kazu0) += 1

        If m_Back_No = 1 Then

            If Kazu0 = 56 Then

                For ie1 As Integer = 0 To 19
                    SetPtn5Teki1_1_Hou_R_V3_Val0_0_0(Kazu0, ie1)
                Next

                ' 95 equals 19·5, the last volley's count, so the reset comes on the same call
                ' that fires slot 19.
                If ch_Teki1_1_Hou_R_V3_Val0_0_0_cnt(Kazu0) >= 19 * 5 Then ch_Teki1_1_Hou_R_V3_Val0_0_0_cnt(Kazu0) = 0

            End If

        End If

        If m_Back_No = 2 Then

            If Kazu0 = 56 Then

                For ie1 As Integer = 0 To 19
                    SetPtn5Teki1_1_Hou_R_V3_Val0_0_0(Kazu0, ie1)
                Next

                If ch_Teki1_1_Hou_R_V3_Val0_0_0_cnt(Kazu0) >= 19 * 5 Then ch_Teki1_1_Hou_R_V3_Val0_0_0_cnt(Kazu0) = 0
            End If

        End If

        If m_Back_No = 3 Then

            If Kazu0 = 56 Then

                For ie1 As Integer = 0 To 19
                    SetPtn5Teki1_1_Hou_R_V3_Val0_0_0(Kazu0, ie1)
                Next

                If ch_Teki1_1_Hou_R_V3_Val0_0_0_cnt(Kazu0) >= 19 * 5 Then ch_Teki1_1_Hou_R_V3_Val0_0_0_cnt(Kazu0) = 0
            End If

        End If

    End Sub

    ''' <summary>
    ''' Sets one slot's heading outright, converting whole degrees to radians; Move uses it on its
    ''' next pass.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_Hou_R_V3_1_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer)
        ch_Teki1_1_Hou_R_V3_Val0_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180
    End Sub

    ''' <summary>
    ''' Steers one slot through a per-slot timer drt, which is bumped first, so the first call sees
    ''' 1. Ticks 1–11 hold the heading at KakuDo0. Ticks 12–74 turn it by KakuDo1 degrees each, 63
    ''' steps, so 1° gives 63° in all. Ticks 75–400 turn it by KakuDo2 each, 326 steps. At 401 the
    ''' timer returns to 0, so the next call snaps the heading back to KakuDo0.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_Hou_R_V3_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)

        ch_Teki1_1_Hou_R_V3_Val0_0_0_drt(ie0, ie1) += 1

        If ch_Teki1_1_Hou_R_V3_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_Hou_R_V3_Val0_0_0_drt(ie0, ie1) <= 11 Then
            ch_Teki1_1_Hou_R_V3_Val0_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180
        End If

        If ch_Teki1_1_Hou_R_V3_Val0_0_0_drt(ie0, ie1) >= 12 And ch_Teki1_1_Hou_R_V3_Val0_0_0_drt(ie0, ie1) <= 74 Then
            ch_Teki1_1_Hou_R_V3_Val0_0_0_dr(ie0, ie1) += KakuDo1 * Math.PI / 180
        End If

        If ch_Teki1_1_Hou_R_V3_Val0_0_0_drt(ie0, ie1) >= 75 And ch_Teki1_1_Hou_R_V3_Val0_0_0_drt(ie0, ie1) <= 400 Then
            ch_Teki1_1_Hou_R_V3_Val0_0_0_dr(ie0, ie1) += KakuDo2 * Math.PI / 180
        End If

        If ch_Teki1_1_Hou_R_V3_Val0_0_0_drt(ie0, ie1) >= 401 Then
            ch_Teki1_1_Hou_R_V3_Val0_0_0_drt(ie0, ie1) = 0
        End If

    End Sub

    ''' <summary>
    ''' Walks all 65 rows, not only row 56. For each active slot it moves the shot, then checks
    ''' bounds, then tests the player box, all in one pass.
    ''' </summary>
    Private Sub MoveTeki1_1_Hou_R_V3_Val0_0_0()

        For ie0 As Integer = 0 To 64
            For ie1 As Integer = 0 To 59
                If ch_Teki1_1_Hou_R_V3_Val0_0_0_active(ie0, ie1) = 1 Then

                    ' Heading is in radians with y growing downward, so 0 moves right and π/2
                    ' moves straight down; dx and dy scale the two axes separately.
                    ch_Teki1_1_Hou_R_V3_Val0_0_0_x(ie0, ie1) += ch_Teki1_1_Hou_R_V3_Val0_0_0_dx(ie0, ie1) * Math.Cos(ch_Teki1_1_Hou_R_V3_Val0_0_0_dr(ie0, ie1))
                    ch_Teki1_1_Hou_R_V3_Val0_0_0_y(ie0, ie1) += ch_Teki1_1_Hou_R_V3_Val0_0_0_dy(ie0, ie1) * Math.Sin(ch_Teki1_1_Hou_R_V3_Val0_0_0_dr(ie0, ie1))

                    ' The play area extends 130 pixels beyond each horizontal edge, the right edge
                    ' being B640 + 2·WG, and 60 pixels above and below. Leaving it parks the slot
                    ' at the Init position, zeroes its speed and frees it for Put.
                    If ch_Teki1_1_Hou_R_V3_Val0_0_0_x(ie0, ie1) <= -130 Or
                    ch_Teki1_1_Hou_R_V3_Val0_0_0_x(ie0, ie1) >= B640 + WG * 2 + 130 Or
                       ch_Teki1_1_Hou_R_V3_Val0_0_0_y(ie0, ie1) <= -60 Or
                       ch_Teki1_1_Hou_R_V3_Val0_0_0_y(ie0, ie1) >= B720 + 60 Then

                        ch_Teki1_1_Hou_R_V3_Val0_0_0_x(ie0, ie1) = B640 + 2550
                        ch_Teki1_1_Hou_R_V3_Val0_0_0_y(ie0, ie1) = (B720 - 10) / 2

                        ch_Teki1_1_Hou_R_V3_Val0_0_0_dx(ie0, ie1) = 0
                        ch_Teki1_1_Hou_R_V3_Val0_0_0_dy(ie0, ie1) = 0

                        ch_Teki1_1_Hou_R_V3_Val0_0_0_active(ie0, ie1) = 0
                    End If

                    ' Only shots to the right of x = 0 are tested against the player.
                    If ch_Teki1_1_Hou_R_V3_Val0_0_0_x(ie0, ie1) > 0 Then

                        ' A hit counts only while the player is active and not already flagged.
                        ' The box spans 30 pixels in x (Px+20 to Px+50) and 40 pixels in y (Py+30
                        ' to Py+70). A hit only sets BonBon; the shot stays active and keeps
                        ' moving.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then

                            If ch_Teki1_1_Hou_R_V3_Val0_0_0_x(ie0, ie1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_Hou_R_V3_Val0_0_0_x(ie0, ie1) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_Hou_R_V3_Val0_0_0_y(ie0, ie1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_Hou_R_V3_Val0_0_0_y(ie0, ie1) <= ch_Jiki1_1_Py + 70 Then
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
    ''' Draws the active shots of row 56 with the same per-shot rotation as the L_V3 draw, choosing
    ''' the sprite by background: 52x56 for 1, 38x52 for 2 and 64x56 for 3. Each sprite is centred
    ''' by subtracting half its width and height; other backgrounds draw nothing.
    ''' </summary>
    Private Sub DrawTeki1_1_Hou_R_V3_Val0_0_0(ByVal CanvasWork As Bitmap)

        If m_Back_No = 1 Then

            For ie0 As Integer = 56 To 56
                For ie1 As Integer = 0 To 59
                    If ch_Teki1_1_Hou_R_V3_Val0_0_0_active(ie0, ie1) = 1 Then

                        Dim Matrix1 As Drawing2D.Matrix = New Drawing2D.Matrix()
                        ' CInt rounds the angle to whole degrees and the pivot to whole pixels, so
                        ' the pivot matches the rounded centre of the destination rectangle.
                        Matrix1.RotateAt(CInt(-90 + ch_Teki1_1_Hou_R_V3_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI), New PointF(CInt(ch_Teki1_1_Hou_R_V3_Val0_0_0_x(ie0, ie1)), CInt(ch_Teki1_1_Hou_R_V3_Val0_0_0_y(ie0, ie1))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = Matrix1

                        g.DrawImage(PicSt1_Fbs1_9_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_R_V3_Val0_0_0_x(ie0, ie1) - 26), CInt(ch_Teki1_1_Hou_R_V3_Val0_0_0_y(ie0, ie1) - 28)), New Size(52, 56)), New Rectangle(New Point(0, 0), New Size(52, 56)), GraphicsUnit.Pixel)
                        g.Dispose()
                        Matrix1.Dispose()

                    End If
                Next
            Next

        End If

        If m_Back_No = 2 Then

            For ie0 As Integer = 56 To 56
                For ie1 As Integer = 0 To 59
                    If ch_Teki1_1_Hou_R_V3_Val0_0_0_active(ie0, ie1) = 1 Then

                        Dim Matrix1 As Drawing2D.Matrix = New Drawing2D.Matrix()
                        Matrix1.RotateAt(CInt(-90 + ch_Teki1_1_Hou_R_V3_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI), New PointF(CInt(ch_Teki1_1_Hou_R_V3_Val0_0_0_x(ie0, ie1)), CInt(ch_Teki1_1_Hou_R_V3_Val0_0_0_y(ie0, ie1))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = Matrix1

                        g.DrawImage(PicSt2_Fbs0_8_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_R_V3_Val0_0_0_x(ie0, ie1) - 19), CInt(ch_Teki1_1_Hou_R_V3_Val0_0_0_y(ie0, ie1) - 26)), New Size(38, 52)), New Rectangle(New Point(0, 0), New Size(38, 52)), GraphicsUnit.Pixel)
                        g.Dispose()
                        Matrix1.Dispose()

                    End If
                Next
            Next

        End If

        If m_Back_No = 3 Then

            For ie0 As Integer = 56 To 56
                For ie1 As Integer = 0 To 59
                    If ch_Teki1_1_Hou_R_V3_Val0_0_0_active(ie0, ie1) = 1 Then

                        Dim Matrix1 As Drawing2D.Matrix = New Drawing2D.Matrix()
                        Matrix1.RotateAt(CInt(-90 + ch_Teki1_1_Hou_R_V3_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI), New PointF(CInt(ch_Teki1_1_Hou_R_V3_Val0_0_0_x(ie0, ie1)), CInt(ch_Teki1_1_Hou_R_V3_Val0_0_0_y(ie0, ie1))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = Matrix1

                        g.DrawImage(PicSt3_Fbs0_15_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_R_V3_Val0_0_0_x(ie0, ie1) - 32), CInt(ch_Teki1_1_Hou_R_V3_Val0_0_0_y(ie0, ie1) - 28)), New Size(64, 56)), New Rectangle(New Point(0, 0), New Size(64, 56)), GraphicsUnit.Pixel)
                        g.Dispose()
                        Matrix1.Dispose()

                    End If
                Next
            Next

        End If


    End Sub

    ''' <summary>
    ''' Gives the Val1 arrays the same reset as the Val0 group: parked, zeroed, inactive, counter 0.
    ''' </summary>
    Private Sub InitTeki1_1_Hou_R_V3_Val1_0_0()

        For ie0 As Integer = 0 To 64
            For ie1 As Integer = 0 To 59

                ch_Teki1_1_Hou_R_V3_Val1_0_0_x(ie0, ie1) = B640 + 2550
                ch_Teki1_1_Hou_R_V3_Val1_0_0_y(ie0, ie1) = (B720 - 10) / 2

                ch_Teki1_1_Hou_R_V3_Val1_0_0_dx(ie0, ie1) = 0
                ch_Teki1_1_Hou_R_V3_Val1_0_0_dy(ie0, ie1) = 0
                ch_Teki1_1_Hou_R_V3_Val1_0_0_dr(ie0, ie1) = 0

                ch_Teki1_1_Hou_R_V3_Val1_0_0_drt(ie0, ie1) = 0
                ch_Teki1_1_Hou_R_V3_Val1_0_0_acnt(ie0, ie1) = 0
                ch_Teki1_1_Hou_R_V3_Val1_0_0_stf(ie0, ie1) = 0

                ch_Teki1_1_Hou_R_V3_Val1_0_0_bonbon(ie0, ie1) = 0
                ch_Teki1_1_Hou_R_V3_Val1_0_0_bonbon_cnt(ie0, ie1) = 0

                ch_Teki1_1_Hou_R_V3_Val1_0_0_active(ie0, ie1) = 0

            Next

            ch_Teki1_1_Hou_R_V3_Val1_0_0_cnt(ie0) = 0

        Next

    End Sub

    ''' <summary>
    ''' Works like the Val0 Put, but a position and headings are set only for row 56 under
    ''' background 3. Its blocks head at the centre angle, 25° below it and 25° above it. Example:
    ''' with Rt1_10 = 20 the centre is 120°, so the blocks head at 120°, 95° and 145°.
    ''' </summary>
    Private Sub PutTeki1_1_Hou_R_V3_Val1_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        If ch_Teki1_1_Hou_R_V3_Val1_0_0_active(Kazu0, Kazu1) = 0 Then

            If m_Back_No = 3 Then

                If Kazu0 = 56 Then

                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' Mirrors the Val0 group: the angle is 90 + 1.5*Rt1_10, so it turns the
                        ' opposite way, on radius 54. The constants sum to +73 for x and -68 for y.
                        ch_Teki1_1_Hou_R_V3_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 13 + 20 + 25 + 54 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_Hou_R_V3_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 30 - 101 + 67 + 30 + 54 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If

                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Hou_R_V3_Val1_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_Hou_R_V3_Val1_0_0_dr(Kazu0, Kazu1) = (65 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_Hou_R_V3_Val1_0_0_dr(Kazu0, Kazu1) = (115 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180

                End If

            End If

            ' Same speed of 13 per tick along the heading as the Val0 group.
            If Kazu1 >= 0 And Kazu1 <= 59 Then ch_Teki1_1_Hou_R_V3_Val1_0_0_dx(Kazu0, Kazu1) = 13
            If Kazu1 >= 0 And Kazu1 <= 59 Then ch_Teki1_1_Hou_R_V3_Val1_0_0_dy(Kazu0, Kazu1) = 13

            ch_Teki1_1_Hou_R_V3_Val1_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Hou_R_V3_Val1_0_0_acnt(Kazu0, Kazu1) = 0

            ch_Teki1_1_Hou_R_V3_Val1_0_0_stf(Kazu0, Kazu1) = 1

            ch_Teki1_1_Hou_R_V3_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Hou_R_V3_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0

            ch_Teki1_1_Hou_R_V3_Val1_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Volley every five counts for the Val1 group, one slot from each block of 20.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_Hou_R_V3_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_Hou_R_V3_Val1_0_0_cnt(Kazu0) = i * 5 Then
            PutTeki1_1_Hou_R_V3_Val1_0_0(Kazu0, i)
            PutTeki1_1_Hou_R_V3_Val1_0_0(Kazu0, 20 + i)
            PutTeki1_1_Hou_R_V3_Val1_0_0(Kazu0, 40 + i)
        End If
    End Sub

    ''' <summary>
    ''' Three-count variant for the Val1 group; i = 19 matches at count 57.
    ''' </summary>
    Private Sub SetPtn3Teki1_1_Hou_R_V3_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_Hou_R_V3_Val1_0_0_cnt(Kazu0) = i * 3 Then
            PutTeki1_1_Hou_R_V3_Val1_0_0(Kazu0, i)
            PutTeki1_1_Hou_R_V3_Val1_0_0(Kazu0, 20 + i)
            PutTeki1_1_Hou_R_V3_Val1_0_0(Kazu0, 40 + i)
        End If
    End Sub

    ''' <summary>
    ''' Follows the same 95-call cycle as the Val0 Set, but only for row 56 under background 3. For
    ''' other rows or backgrounds the counter is still incremented but never reset here.
    ''' </summary>
    Private Sub SetTeki1_1_Hou_R_V3_Val1_0_0(ByVal Kazu0 As Integer)

        ch_Teki1_1_Hou_R_V3_Val1_0_0_cnt(Kazu0) += 1

        If m_Back_No = 3 Then

            If Kazu0 = 56 Then

                For ie1 As Integer = 0 To 19
                    SetPtn5Teki1_1_Hou_R_V3_Val1_0_0(Kazu0, ie1)
                Next

                If ch_Teki1_1_Hou_R_V3_Val1_0_0_cnt(Kazu0) >= 19 * 5 Then ch_Teki1_1_Hou_R_V3_Val1_0_0_cnt(Kazu0) = 0
            End If

        End If

    End Sub

    ''' <summary>
    ''' Sets one Val1 slot's heading outright from whole degrees, converted to radians.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_Hou_R_V3_1_Val1_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer)
        ch_Teki1_1_Hou_R_V3_Val1_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180
    End Sub

End Class
