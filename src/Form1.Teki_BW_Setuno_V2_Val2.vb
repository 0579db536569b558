' Runs two pools of enemy bullet pairs, Val2 and Val3, stored in form-level arrays indexed by
' enemy number (0 to 64) and slot (0 to 39). Each call to a Set routine advances one enemy's shot
' clock and, every fourth count, has Put arm a mirrored pair: a left shot in slot i and a right
' shot in slot 20 + i, placed relative to that enemy's Px, Py and Rt values. Each frame the Val2
' Move steers every armed shot through a three-phase turn schedule, steps it forward, frees it
' once it leaves the play area, and flags a hit on the player. Draw then paints the armed shots
' rotated to their headings. Set, Put, Move and Draw all branch on m_Back_No and on the same enemy
' ranges, so a shot is aimed, steered and drawn only while they agree on the background.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Arms bullet slot Kazu1 of enemy Kazu0. Slots 0..19 are left-hand shots and slots 20..39 are
    ''' their right-hand partners. A slot that is still in flight is not touched, so that shot is
    ''' skipped for this cycle.
    ''' </summary>
    Private Sub PutTeki1_1_BW_Setuno_V2_Val2_0_0(Kazu0 As Integer, Kazu1 As Integer)

        If ch_Teki1_1_BW_Setuno_V2_Val2_0_0_active(Kazu0, Kazu1) = 0 Then

            ' Background 1 serves enemies 38 to 40. Both shots start 227 above Py and are mirrored
            ' about Px + 15: the left one at Px - 134 minus the weighted Rt sum, the right one at
            ' Px + 164 plus the same sum.
            If m_Back_No = 1 Then
                If Kazu0 >= 38 And Kazu0 <= 40 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_Setuno_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-43 - 58) - 0.6R * ch_Teki1_1_Rt1_2(Kazu0) - 2.5R * ch_Teki1_1_Rt1_3(Kazu0) - 1.8R * ch_Teki1_1_Rt1_4(Kazu0) - 33.0R
                        ch_Teki1_1_BW_Setuno_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-15 - 29 - 43 - 35 - 105)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_Setuno_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-43 + 58) + 0.6R * ch_Teki1_1_Rt1_2(Kazu0) + 2.5R * ch_Teki1_1_Rt1_3(Kazu0) + 1.8R * ch_Teki1_1_Rt1_4(Kazu0) + 33.0R + 116.0R
                        ch_Teki1_1_BW_Setuno_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-15 - 29 - 43 - 35 - 105)
                    End If
                End If
            End If

            If m_Back_No = 2 Then
                ' Enemies 41 to 48 launch from two points on a 130-pixel circle whose angles, 233°
                ' and 307°, lie 37° either side of straight up; 1.6 × Rt1_10 degrees turns both
                ' points together. The circle centre is x = Px - 65 - 1.5·Rt1_2 for the left shot,
                ' Px + 95 + 1.5·Rt1_2 for the right, and y = Py - 67. With Rt1_10 = 0 the left
                ' shot sits about (-78, -104) from its centre.
                If Kazu0 >= 41 And Kazu0 <= 48 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_Setuno_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-65 - 80) - 1.5R * ch_Teki1_1_Rt1_2(Kazu0) + 80.0R + 130.0R * Cos((233.0R + 1.6R * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180.0R)
                        ch_Teki1_1_BW_Setuno_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 121 + 137 + (-15 - 32 - 34 - 27 + 25) + 130.0R * Sin((233.0R + 1.6R * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180.0R)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_Setuno_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-65 + 80) + 1.5R * ch_Teki1_1_Rt1_2(Kazu0) + 80.0R + 130.0R * Cos((307.0R + 1.6R * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180.0R)
                        ch_Teki1_1_BW_Setuno_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 121 + 137 + (-15 - 32 - 34 - 27 + 25) + 130.0R * Sin((307.0R + 1.6R * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180.0R)
                    End If
                End If
                ' Enemy 56 starts both shots 121 above Py. The left one is at Px - 96 - k and the
                ' right one at Px + 126 + k, where k = Rt1_2 + 3·Rt1_3 + 2·Rt1_4 + 7.1·Rt1_5, so
                ' the pair stays mirrored about Px + 15 as k changes.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_Setuno_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-45 - 60 - ch_Teki1_1_Rt1_2(Kazu0) - 3 * ch_Teki1_1_Rt1_3(Kazu0) - 2 * ch_Teki1_1_Rt1_4(Kazu0)) - 7.1R * ch_Teki1_1_Rt1_5(Kazu0) + 60.0R - 51.0R
                        ch_Teki1_1_BW_Setuno_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-15 - 23 - 44 + 14 - 57 + 4)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_Setuno_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-45 + 60 + ch_Teki1_1_Rt1_2(Kazu0) + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 2 * ch_Teki1_1_Rt1_4(Kazu0)) + 7.1R * ch_Teki1_1_Rt1_5(Kazu0) + 60.0R + 51.0R
                        ch_Teki1_1_BW_Setuno_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-15 - 23 - 44 + 14 - 57 + 4)
                    End If
                End If
            End If

            ' Move multiplies dx by the cosine and dy by the sine of one shared heading, so equal
            ' values of 14 give a 14-pixel step in any direction.
            If Kazu1 >= 0 And Kazu1 <= 39 Then
                ch_Teki1_1_BW_Setuno_V2_Val2_0_0_dx(Kazu0, Kazu1) = 14
                ch_Teki1_1_BW_Setuno_V2_Val2_0_0_dy(Kazu0, Kazu1) = 14
            End If

            If Kazu1 >= 0 And Kazu1 <= 39 Then
                ' 270° points up the screen, because sine is -1 there and y grows downward in
                ' GDI+. The first move tick replaces it with the schedule's start angle before any
                ' step is taken.
                ch_Teki1_1_BW_Setuno_V2_Val2_0_0_dr(Kazu0, Kazu1) = 270.0R * PI / 180.0R
            End If

            ' Clearing the turn timer makes the turn routine restart the schedule at tick 1 for
            ' the reused slot.
            ch_Teki1_1_BW_Setuno_V2_Val2_0_0_drt(Kazu0, Kazu1) = 0

            ch_Teki1_1_BW_Setuno_V2_Val2_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_Setuno_V2_Val2_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_BW_Setuno_V2_Val2_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_Setuno_V2_Val2_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Set last, this is the flag that the guard above and the Move and Draw loops test.
            ch_Teki1_1_BW_Setuno_V2_Val2_0_0_active(Kazu0, Kazu1) = 1

        End If

    End Sub
    ''' <summary>
    ''' Alternative spacing: pair i is armed when the enemy's counter equals 5·i, so pair 3 fires at
    ''' count 15 into slots 3 and 23.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_BW_Setuno_V2_Val2_0_0(Kazu0 As Integer, i As Integer)

        If ch_Teki1_1_BW_Setuno_V2_Val2_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_BW_Setuno_V2_Val2_0_0(Kazu0, i)
            PutTeki1_1_BW_Setuno_V2_Val2_0_0(Kazu0, 20 + i)
        End If

    End Sub
    ''' <summary>
    ''' Pair i is armed when the counter equals 4·i, so consecutive pairs leave four calls apart;
    ''' pair 7 fires at count 28 into slots 7 and 27.
    ''' </summary>
    Private Sub SetPtn4Teki1_1_BW_Setuno_V2_Val2_0_0(Kazu0 As Integer, i As Integer)

        If ch_Teki1_1_BW_Setuno_V2_Val2_0_0_cnt(Kazu0) = 4 * i Then
            PutTeki1_1_BW_Setuno_V2_Val2_0_0(Kazu0, i)
            PutTeki1_1_BW_Setuno_V2_Val2_0_0(Kazu0, 20 + i)
        End If

    End Sub
    ''' <summary>
    ''' Advances one enemy's shot clock and arms whichever pair is due, but only for the enemies
    ''' that Put has spawn points for under the current background. Pairs fire at counts 4, 8, …,
    ''' 76, so a volley of 19 pairs takes 76 calls.
    ''' </summary>
    Private Sub SetTeki1_1_BW_Setuno_V2_Val2_0_0(Kazu0 As Integer)

        Dim i As Integer

        ch_Teki1_1_BW_Setuno_V2_Val2_0_0_cnt(Kazu0) += 1

        If m_Back_No = 1 Then
            If Kazu0 >= 38 And Kazu0 <= 40 Then
                For i = 0 To 19
                    SetPtn4Teki1_1_BW_Setuno_V2_Val2_0_0(Kazu0, i)
                Next i
                ' Checked after the loop so that pair 19 (count 76) is armed before the reset; the
                ' next call then raises the count to 1 and the volley repeats.
                If ch_Teki1_1_BW_Setuno_V2_Val2_0_0_cnt(Kazu0) >= 4 * 19 Then ch_Teki1_1_BW_Setuno_V2_Val2_0_0_cnt(Kazu0) = 0
            End If
        End If

        If m_Back_No = 2 Then
            ' And binds tighter than Or, so this reads as enemies 41 to 48, or enemy 56.
            If Kazu0 >= 41 And Kazu0 <= 48 Or Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn4Teki1_1_BW_Setuno_V2_Val2_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_BW_Setuno_V2_Val2_0_0_cnt(Kazu0) >= 4 * 19 Then ch_Teki1_1_BW_Setuno_V2_Val2_0_0_cnt(Kazu0) = 0
            End If
        End If

    End Sub
    ''' <summary>
    ''' Turn schedule for one shot, driven by its own drt timer. Ticks 1 to 3 snap the heading to
    ''' KakuDo0 degrees, ticks 4 to 23 turn it by KakuDo1 degrees per tick, and ticks 24 to 400 turn
    ''' it by KakuDo2. Tick 401 resets the timer, so the next call snaps back to KakuDo0.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_BW_Setuno_V2_Val2_0_0(ie0 As Integer, ie1 As Integer, KakuDo0 As Integer, KakuDo1 As Double, KakuDo2 As Double)

        ch_Teki1_1_BW_Setuno_V2_Val2_0_0_drt(ie0, ie1) += 1

        If ch_Teki1_1_BW_Setuno_V2_Val2_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_BW_Setuno_V2_Val2_0_0_drt(ie0, ie1) <= 3 Then
            ch_Teki1_1_BW_Setuno_V2_Val2_0_0_dr(ie0, ie1) = KakuDo0 * PI / 180.0R
        End If

        ' Left-shot arguments (240, -7.5, -0.9) reach 240 - 20 × 7.5 = 90° at tick 23. Right-shot
        ' arguments (300, 7.5, 0.9) reach 450°, the same direction, so the mirrored shots swing
        ' outward and then both head down the screen.
        If ch_Teki1_1_BW_Setuno_V2_Val2_0_0_drt(ie0, ie1) >= 4 And ch_Teki1_1_BW_Setuno_V2_Val2_0_0_drt(ie0, ie1) <= 23 Then
            ch_Teki1_1_BW_Setuno_V2_Val2_0_0_dr(ie0, ie1) += KakuDo1 * PI / 180.0R
        End If

        ' Over these 377 ticks the slow turn adds up to 339.3° more, so the path keeps curling.
        If ch_Teki1_1_BW_Setuno_V2_Val2_0_0_drt(ie0, ie1) >= 24 And ch_Teki1_1_BW_Setuno_V2_Val2_0_0_drt(ie0, ie1) <= 400 Then
            ch_Teki1_1_BW_Setuno_V2_Val2_0_0_dr(ie0, ie1) += KakuDo2 * PI / 180.0R
        End If

        ' Only the timer is reset, not the heading; a shot still armed past tick 401 is snapped
        ' back to its launch angle on the next call.
        If ch_Teki1_1_BW_Setuno_V2_Val2_0_0_drt(ie0, ie1) >= 401 Then
            ch_Teki1_1_BW_Setuno_V2_Val2_0_0_drt(ie0, ie1) = 0
        End If

    End Sub
    ''' <summary>
    ''' Per-frame update of every armed shot in the Val2 pool. It applies the turn schedule for the
    ''' groups the current background uses, advances the position, frees shots that leave the play
    ''' area and tests the rest against the player.
    ''' </summary>
    Private Sub MoveTeki1_1_BW_Setuno_V2_Val2_0_0()

        Dim i As Integer
        Dim j As Integer

        For i = 0 To 64
            For j = 0 To 39
                If ch_Teki1_1_BW_Setuno_V2_Val2_0_0_active(i, j) = 1 Then

                    ' Left slots 0 to 19 get the 240° start with negative turns; right slots 20 to
                    ' 39 get the mirrored 300° start with positive turns.
                    If m_Back_No = 1 Then
                        If i >= 38 And i <= 40 Then
                            If j >= 0 And j <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_Setuno_V2_Val2_0_0(i, j, 240, -7.5R, -0.9R)
                            End If
                            If j >= 20 And j <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_Setuno_V2_Val2_0_0(i, j, 300, 7.5R, 0.9R)
                            End If
                        End If
                    End If

                    If m_Back_No = 2 Then
                        If i >= 41 And i <= 48 Or i = 56 Then
                            If j >= 0 And j <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_Setuno_V2_Val2_0_0(i, j, 240, -7.5R, -0.9R)
                            End If
                            If j >= 20 And j <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_Setuno_V2_Val2_0_0(i, j, 300, 7.5R, 0.9R)
                            End If
                        End If
                    End If

                    ' The step comes after the heading update, so a new shot's first step already
                    ' uses the schedule's start angle rather than Put's 270°.
                    ch_Teki1_1_BW_Setuno_V2_Val2_0_0_x(i, j) += ch_Teki1_1_BW_Setuno_V2_Val2_0_0_dx(i, j) * Cos(ch_Teki1_1_BW_Setuno_V2_Val2_0_0_dr(i, j))
                    ch_Teki1_1_BW_Setuno_V2_Val2_0_0_y(i, j) += ch_Teki1_1_BW_Setuno_V2_Val2_0_0_dy(i, j) * Sin(ch_Teki1_1_BW_Setuno_V2_Val2_0_0_dr(i, j))

                    ' The bounds leave margins: 330 pixels beyond 0 and beyond B640 + 2·WG
                    ' horizontally, and 60 above 0 and below B720. A shot outside them is parked
                    ' at the spot the Init routine uses, given zero speed and freed for Put to
                    ' reuse.
                    If ch_Teki1_1_BW_Setuno_V2_Val2_0_0_x(i, j) <= -330.0R Or ch_Teki1_1_BW_Setuno_V2_Val2_0_0_x(i, j) >= B640 + WG * 2 + 330 Or ch_Teki1_1_BW_Setuno_V2_Val2_0_0_y(i, j) <= -60.0R Or ch_Teki1_1_BW_Setuno_V2_Val2_0_0_y(i, j) >= B720 + 60 Then

                        ch_Teki1_1_BW_Setuno_V2_Val2_0_0_x(i, j) = B640 + 2550
                        ch_Teki1_1_BW_Setuno_V2_Val2_0_0_y(i, j) = (B720 - 10) / 2.0R
                        ch_Teki1_1_BW_Setuno_V2_Val2_0_0_dx(i, j) = 0
                        ch_Teki1_1_BW_Setuno_V2_Val2_0_0_dy(i, j) = 0
                        ch_Teki1_1_BW_Setuno_V2_Val2_0_0_active(i, j) = 0

                    End If

                    ' Only shots with positive x are tested, and only while the player is active
                    ' and not already hit. The hit box spans Px + 20 to Px + 50 and Py + 30 to Py
                    ' + 70; a hit sets BonBon but leaves the shot flying.
                    If ch_Teki1_1_BW_Setuno_V2_Val2_0_0_x(i, j) > 0.0R Then
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_BW_Setuno_V2_Val2_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_BW_Setuno_V2_Val2_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_BW_Setuno_V2_Val2_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_BW_Setuno_V2_Val2_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If

                End If
            Next j
        Next i

    End Sub
    ''' <summary>
    ''' Paints armed shots onto CanvasWork, choosing enemies and bitmap by background: 34×46 for
    ''' enemies 38 to 40 on background 1, 74×86 for 41 to 48 and 16×44 for 56 on background 2. Each
    ''' shot gets its own Graphics, rotated about the shot's point.
    ''' </summary>
    Private Sub DrawTeki1_1_BW_Setuno_V2_Val2_0_0(CanvasWork As Bitmap)

        Dim i As Integer
        Dim j As Integer

        Dim myGraphics As Graphics
        Dim myMatrix As Drawing2D.Matrix

        If m_Back_No = 1 Then
            For i = 38 To 40
                For j = 0 To 39

                    If ch_Teki1_1_BW_Setuno_V2_Val2_0_0_active(i, j) = 1 Then

                        myMatrix = New Drawing2D.Matrix()
                        ' The rotation is the heading in degrees minus 90, converted to a whole
                        ' number of degrees. A shot heading 90° (down the screen) is drawn
                        ' unrotated, and one at 270° is turned by 180°.
                        myMatrix.RotateAt(CType(-90 + (ch_Teki1_1_BW_Setuno_V2_Val2_0_0_dr(i, j) * 180.0R / PI), Integer),
                            New Point(CType(ch_Teki1_1_BW_Setuno_V2_Val2_0_0_x(i, j), Integer), CType(ch_Teki1_1_BW_Setuno_V2_Val2_0_0_y(i, j), Integer)))

                        myGraphics = Graphics.FromImage(CanvasWork)
                        myGraphics.Transform = myMatrix
                        myMatrix.Dispose()
                        ' \ binds tighter than -, so the corner is at x - 17, y - 23, which
                        ' centres the 34×46 bitmap on the pivot point.
                        myGraphics.DrawImage(PicSt1_Sfs2_9_Val00.Image,
                            New Rectangle(New Point(CType(ch_Teki1_1_BW_Setuno_V2_Val2_0_0_x(i, j) - 34 \ 2, Integer), CType(ch_Teki1_1_BW_Setuno_V2_Val2_0_0_y(i, j) - 46 \ 2, Integer)), New Size(34, 46)), New Rectangle(New Point(0, 0), New Size(34, 46)), GraphicsUnit.Pixel)
                        ' Disposed at once, since a fresh Graphics is made for every shot.
                        myGraphics.Dispose()

                    End If

                Next j
            Next i
        End If

        If m_Back_No = 2 Then
            For i = 41 To 48
                For j = 0 To 39

                    If ch_Teki1_1_BW_Setuno_V2_Val2_0_0_active(i, j) = 1 Then

                        myMatrix = New Drawing2D.Matrix()
                        myMatrix.RotateAt(CType(-90 + (ch_Teki1_1_BW_Setuno_V2_Val2_0_0_dr(i, j) * 180.0R / PI), Integer),
                            New Point(CType(ch_Teki1_1_BW_Setuno_V2_Val2_0_0_x(i, j), Integer), CType(ch_Teki1_1_BW_Setuno_V2_Val2_0_0_y(i, j), Integer)))

                        myGraphics = Graphics.FromImage(CanvasWork)
                        myGraphics.Transform = myMatrix
                        myMatrix.Dispose()
                        ' The corner at x - 37, y - 43 centres the 74×86 bitmap on the pivot.
                        myGraphics.DrawImage(PicSt2_Sfs2_8_Val03.Image,
                            New Rectangle(New Point(CType(ch_Teki1_1_BW_Setuno_V2_Val2_0_0_x(i, j) - 74 \ 2, Integer), CType(ch_Teki1_1_BW_Setuno_V2_Val2_0_0_y(i, j) - 86 \ 2, Integer)), New Size(74, 86)), New Rectangle(New Point(0, 0), New Size(74, 86)), GraphicsUnit.Pixel)
                        myGraphics.Dispose()

                    End If

                Next j
            Next i

            ' Enemy 56 uses its own bitmap, so it gets a separate single-enemy loop.
            For i = 56 To 56
                For j = 0 To 39

                    If ch_Teki1_1_BW_Setuno_V2_Val2_0_0_active(i, j) = 1 Then

                        myMatrix = New Drawing2D.Matrix()
                        myMatrix.RotateAt(CType(-90 + (ch_Teki1_1_BW_Setuno_V2_Val2_0_0_dr(i, j) * 180.0R / PI), Integer),
                                        New Point(CType(ch_Teki1_1_BW_Setuno_V2_Val2_0_0_x(i, j), Integer), CType(ch_Teki1_1_BW_Setuno_V2_Val2_0_0_y(i, j), Integer)))

                        myGraphics = Graphics.FromImage(CanvasWork)
                        myGraphics.Transform = myMatrix
                        myMatrix.Dispose()
                        ' The corner at x - 8, y - 22 centres the 16×44 bitmap on the pivot.
                        myGraphics.DrawImage(PicSt2_Fbs0_6_Val01.Image,
                            New Rectangle(New Point(CType(ch_Teki1_1_BW_Setuno_V2_Val2_0_0_x(i, j) - 16 \ 2, Integer), CType(ch_Teki1_1_BW_Setuno_V2_Val2_0_0_y(i, j) - 44 \ 2, Integer)), New Size(16, 44)), New Rectangle(New Point(0, 0), New Size(16, 44)), GraphicsUnit.Pixel)
                        myGraphics.Dispose()

                    End If

                Next j
            Next i

        End If

    End Sub
    ''' <summary>
    ''' Parks every slot off screen at x = B640 + 2550 with zero speed and marks it inactive. Every
    ''' enemy's counter is reset, so the first Set call brings it to 1.
    ''' </summary>
    Private Sub InitTeki1_1_BW_Setuno_V2_Val3_0_0()
        Dim i As Integer
        Dim j As Integer

        For i = 0 To 64
            For j = 0 To 39
                ch_Teki1_1_BW_Setuno_V2_Val3_0_0_x(i, j) = B640 + 2550
                ch_Teki1_1_BW_Setuno_V2_Val3_0_0_y(i, j) = (B720 - 10) / 2.0R
                ch_Teki1_1_BW_Setuno_V2_Val3_0_0_dx(i, j) = 0
                ch_Teki1_1_BW_Setuno_V2_Val3_0_0_dy(i, j) = 0
                ch_Teki1_1_BW_Setuno_V2_Val3_0_0_dr(i, j) = 0.0R
                ch_Teki1_1_BW_Setuno_V2_Val3_0_0_drt(i, j) = 0
                ch_Teki1_1_BW_Setuno_V2_Val3_0_0_acnt(i, j) = 0
                ch_Teki1_1_BW_Setuno_V2_Val3_0_0_stf(i, j) = 0
                ch_Teki1_1_BW_Setuno_V2_Val3_0_0_bonbon(i, j) = 0
                ch_Teki1_1_BW_Setuno_V2_Val3_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_BW_Setuno_V2_Val3_0_0_active(i, j) = 0
            Next j
            ch_Teki1_1_BW_Setuno_V2_Val3_0_0_cnt(i) = 0
        Next i

    End Sub
    ''' <summary>
    ''' Arms a Val3 slot the same way as the Val2 background-2 branch, writing the Val3 arrays; only
    ''' background 2 has spawn points here.
    ''' </summary>
    Private Sub PutTeki1_1_BW_Setuno_V2_Val3_0_0(Kazu0 As Integer, Kazu1 As Integer)

        If ch_Teki1_1_BW_Setuno_V2_Val3_0_0_active(Kazu0, Kazu1) = 0 Then

            If m_Back_No = 2 Then
                If Kazu0 >= 41 And Kazu0 <= 48 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_Setuno_V2_Val3_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-65 - 80) - 1.5R * ch_Teki1_1_Rt1_2(Kazu0) + 80.0R + 130.0R * Cos((233.0R + 1.6R * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180.0R)
                        ch_Teki1_1_BW_Setuno_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 121 + 137 + (-15 - 32 - 34 - 27 + 25) + 130.0R * Sin((233.0R + 1.6R * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180.0R)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_Setuno_V2_Val3_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-65 + 80) + 1.5R * ch_Teki1_1_Rt1_2(Kazu0) + 80.0R + 130.0R * Cos((307.0R + 1.6R * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180.0R)
                        ch_Teki1_1_BW_Setuno_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 121 + 137 + (-15 - 32 - 34 - 27 + 25) + 130.0R * Sin((307.0R + 1.6R * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180.0R)
                    End If
                End If
                ' For enemy 56 the Val3 pair spreads wider and starts lower than in Val2: the left
                ' shot at Px - 103 - k, the right at Px + 133 + k (still mirrored about Px + 15),
                ' and y = Py - 92, with k weighted as in Val2.
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_Setuno_V2_Val3_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-45 - 60 - ch_Teki1_1_Rt1_2(Kazu0) - 3 * ch_Teki1_1_Rt1_3(Kazu0) - 2 * ch_Teki1_1_Rt1_4(Kazu0)) - 7.1R * ch_Teki1_1_Rt1_5(Kazu0) + 60.0R - 58.0R
                        ch_Teki1_1_BW_Setuno_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-15 - 23 - 44 + 14 - 57 + 33)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_Setuno_V2_Val3_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-45 + 60 + ch_Teki1_1_Rt1_2(Kazu0) + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 2 * ch_Teki1_1_Rt1_4(Kazu0)) + 7.1R * ch_Teki1_1_Rt1_5(Kazu0) + 60.0R + 58.0R
                        ch_Teki1_1_BW_Setuno_V2_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-15 - 23 - 44 + 14 - 57 + 33)
                    End If
                End If
            End If

            ' The same 14-pixel step and 270° launch heading as in Val2.
            If Kazu1 >= 0 And Kazu1 <= 39 Then
                ch_Teki1_1_BW_Setuno_V2_Val3_0_0_dx(Kazu0, Kazu1) = 14
                ch_Teki1_1_BW_Setuno_V2_Val3_0_0_dy(Kazu0, Kazu1) = 14
            End If

            If Kazu1 >= 0 And Kazu1 <= 39 Then
                ch_Teki1_1_BW_Setuno_V2_Val3_0_0_dr(Kazu0, Kazu1) = 270.0R * PI / 180.0R
            End If

            ch_Teki1_1_BW_Setuno_V2_Val3_0_0_drt(Kazu0, Kazu1) = 0

            ch_Teki1_1_BW_Setuno_V2_Val3_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_Setuno_V2_Val3_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_BW_Setuno_V2_Val3_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_Setuno_V2_Val3_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_Setuno_V2_Val3_0_0_active(Kazu0, Kazu1) = 1

        End If

    End Sub
    ''' <summary>
    ''' Val3 copy of the 5-count spacing: pair i is armed at counter 5·i.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_BW_Setuno_V2_Val3_0_0(Kazu0 As Integer, i As Integer)

        If ch_Teki1_1_BW_Setuno_V2_Val3_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_BW_Setuno_V2_Val3_0_0(Kazu0, i)
            PutTeki1_1_BW_Setuno_V2_Val3_0_0(Kazu0, 20 + i)
        End If

    End Sub
    ''' <summary>
    ''' Pair i is armed at counter 4·i, into slots i and 20 + i.
    ''' </summary>
    Private Sub SetPtn4Teki1_1_BW_Setuno_V2_Val3_0_0(Kazu0 As Integer, i As Integer)

        If ch_Teki1_1_BW_Setuno_V2_Val3_0_0_cnt(Kazu0) = 4 * i Then
            PutTeki1_1_BW_Setuno_V2_Val3_0_0(Kazu0, i)
            PutTeki1_1_BW_Setuno_V2_Val3_0_0(Kazu0, 20 + i)
        End If

    End Sub
    ''' <summary>
    ''' Val3 shot clock, for background 2 only. Volleys of 19 pairs fire at counts 4 to 76, and then
    ''' the wrap below restarts the count.
    ''' </summary>
    Private Sub SetTeki1_1_BW_Setuno_V2_Val3_0_0(Kazu0 As Integer)

        Dim i As Integer

        ch_Teki1_1_BW_Setuno_V2_Val3_0_0_cnt(Kazu0) += 1

        If m_Back_No = 2 Then
            ' As in Val2, And binds before Or: enemies 41 to 48, or enemy 56.
            If Kazu0 >= 41 And Kazu0 <= 48 Or Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn4Teki1_1_BW_Setuno_V2_Val3_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_BW_Setuno_V2_Val3_0_0_cnt(Kazu0) >= 4 * 19 Then ch_Teki1_1_BW_Setuno_V2_Val3_0_0_cnt(Kazu0) = 0
            End If
        End If

    End Sub
    ''' <summary>
    ''' The same schedule as the Val2 turn routine, applied to the Val3 timers and headings; the
    ''' 401-tick wrap again resets only the timer.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_BW_Setuno_V2_Val3_0_0(ie0 As Integer, ie1 As Integer, KakuDo0 As Integer, KakuDo1 As Double, KakuDo2 As Double)

        ch_Teki1_1_BW_Setuno_V2_Val3_0_0_drt(ie0, ie1) += 1

        If ch_Teki1_1_BW_Setuno_V2_Val3_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_BW_Setuno_V2_Val3_0_0_drt(ie0, ie1) <= 3 Then
            ch_Teki1_1_BW_Setuno_V2_Val3_0_0_dr(ie0, ie1) = KakuDo0 * PI / 180.0R
        End If

        If ch_Teki1_1_BW_Setuno_V2_Val3_0_0_drt(ie0, ie1) >= 4 And ch_Teki1_1_BW_Setuno_V2_Val3_0_0_drt(ie0, ie1) <= 23 Then
            ch_Teki1_1_BW_Setuno_V2_Val3_0_0_dr(ie0, ie1) += KakuDo1 * PI / 180.0R
        End If

        If ch_Teki1_1_BW_Setuno_V2_Val3_0_0_drt(ie0, ie1) >= 24 And ch_Teki1_1_BW_Setuno_V2_Val3_0_0_drt(ie0, ie1) <= 400 Then
            ch_Teki1_1_BW_Setuno_V2_Val3_0_0_dr(ie0, ie1) += KakuDo2 * PI / 180.0R
        End If

        If ch_Teki1_1_BW_Setuno_V2_Val3_0_0_drt(ie0, ie1) >= 401 Then
            ch_Teki1_1_BW_Setuno_V2_Val3_0_0_drt(ie0, ie1) = 0
        End If

    End Sub
End Class
