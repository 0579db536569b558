' Drives two families of rotated enemy bullets, each held in parallel 65-by-60 arrays indexed by a
' group row and a slot column, and resets a third family. Each frame a Set routine advances a
' per-group counter. In the Val2 family it also launches slots in triples, one each from slots
' 0-19, 20-39 and 40-59. Move advances every active slot along its heading, parks and deactivates
' any slot that leaves the padded play area, and flags a ship hit through ch_Jiki1_1_BonBon. Draw
' renders the active slots of the groups tied to the current m_Back_No. Init must run first so
' that every slot starts parked, inactive and with zeroed counters.
Imports System.Media
Imports System.Math
Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Advances the launch counter of group Kazu0 on every call. Only when the group belongs to the
    ''' current m_Back_No (11-15, 31-37 or 41-43 for 1, 56 for 2, 44-45 for 3) does it offer each of
    ''' the 20 pattern steps to SetPtn5Teki1_1_C_L_V3_Val1_0_0 and wind the counter back to 0 once
    ''' it reaches 95. For groups outside those lists the counter keeps rising and is never reset
    ''' here.
    ''' </summary>
    Private Sub SetTeki1_1_C_L_V3_Val1_0_0(ByVal Kazu0 As Integer)
        ch_Teki1_1_C_L_V3_Val1_0_0_cnt(Kazu0) += 1

        If (m_Back_No = 1) Then
            If (Kazu0 >= 11 And Kazu0 <= 15) Or (Kazu0 >= 31 And Kazu0 <= 37) Or (Kazu0 >= 41 And Kazu0 <= 43) Then
                For i As Integer = 0 To 19
                    Call SetPtn5Teki1_1_C_L_V3_Val1_0_0(Kazu0, i)
                Next
                If (ch_Teki1_1_C_L_V3_Val1_0_0_cnt(Kazu0) >= 95) Then ch_Teki1_1_C_L_V3_Val1_0_0_cnt(Kazu0) = 0
            End If
        End If

        If (m_Back_No = 2) Then
            If (Kazu0 = 56) Then
                For i As Integer = 0 To 19
                    Call SetPtn5Teki1_1_C_L_V3_Val1_0_0(Kazu0, i)
                Next
                If (ch_Teki1_1_C_L_V3_Val1_0_0_cnt(Kazu0) >= 95) Then ch_Teki1_1_C_L_V3_Val1_0_0_cnt(Kazu0) = 0
            End If
        End If

        If (m_Back_No = 3) Then
            If (Kazu0 = 44 Or Kazu0 = 45) Then
                For i As Integer = 0 To 19
                    Call SetPtn5Teki1_1_C_L_V3_Val1_0_0(Kazu0, i)
                Next
                If (ch_Teki1_1_C_L_V3_Val1_0_0_cnt(Kazu0) >= 95) Then ch_Teki1_1_C_L_V3_Val1_0_0_cnt(Kazu0) = 0
            End If
        End If

  
    End Sub
    ''' <summary>
    ''' Sets a slot's heading outright, converting whole degrees to radians; for example 180 gives
    ''' PI, which Move turns into a purely leftward step because cos is -1 and sin is 0.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_C_L_V3_1_0_Val1_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer)
        ch_Teki1_1_C_L_V3_Val1_0_0_dr(ie0, ie1) = KakuDo0 * PI / 180.0
    End Sub
    ''' <summary>
    ''' Steers one slot through a timed turn driven by its own drt tick counter. Ticks 1-11 hold the
    ''' heading at KakuDo0, ticks 12-74 add KakuDo1 degrees per call, and ticks 75-400 add KakuDo2
    ''' degrees per call. Tick 401 winds the counter back to 0, so the next call restarts at tick 1.
    ''' For example, KakuDo0 = 90, KakuDo1 = 1 and KakuDo2 = 0 end the second phase at 90 + 63 = 153
    ''' degrees and hold it there.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_C_L_V3_Val1_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)
        ch_Teki1_1_C_L_V3_Val1_0_0_drt(ie0, ie1) += 1
        If (ch_Teki1_1_C_L_V3_Val1_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_C_L_V3_Val1_0_0_drt(ie0, ie1) <= 11) Then
            ch_Teki1_1_C_L_V3_Val1_0_0_dr(ie0, ie1) = KakuDo0 * PI / 180.0
        End If
        If (ch_Teki1_1_C_L_V3_Val1_0_0_drt(ie0, ie1) >= 12 And ch_Teki1_1_C_L_V3_Val1_0_0_drt(ie0, ie1) <= 74) Then
            ch_Teki1_1_C_L_V3_Val1_0_0_dr(ie0, ie1) += KakuDo1 * PI / 180.0
        End If
        If (ch_Teki1_1_C_L_V3_Val1_0_0_drt(ie0, ie1) >= 75 And ch_Teki1_1_C_L_V3_Val1_0_0_drt(ie0, ie1) <= 400) Then
            ch_Teki1_1_C_L_V3_Val1_0_0_dr(ie0, ie1) += KakuDo2 * PI / 180.0
        End If
        If (ch_Teki1_1_C_L_V3_Val1_0_0_drt(ie0, ie1) >= 401) Then ch_Teki1_1_C_L_V3_Val1_0_0_drt(ie0, ie1) = 0
    End Sub
    ''' <summary>
    ''' Per-frame update over all 65 by 60 slots of every group, whatever the stage; only slots with
    ''' active = 1 move or are tested for collision.
    ''' </summary>
    Private Sub MoveTeki1_1_C_L_V3_Val1_0_0()
        Dim pp0 As Integer
        Dim pp1 As Integer

        For pp0 = 0 To 64
            For pp1 = 0 To 59
                If (ch_Teki1_1_C_L_V3_Val1_0_0_active(pp0, pp1) = 1) Then
                    ' Speed is stored per axis, so dx scales cos and dy scales sin. With equal
                    ' speeds this is a straight step of that length along dr, and since y grows
                    ' downward, a heading of 90 degrees moves the slot straight down.
                    ch_Teki1_1_C_L_V3_Val1_0_0_x(pp0, pp1) += ch_Teki1_1_C_L_V3_Val1_0_0_dx(pp0, pp1) * Cos(ch_Teki1_1_C_L_V3_Val1_0_0_dr(pp0, pp1))
                    ch_Teki1_1_C_L_V3_Val1_0_0_y(pp0, pp1) += ch_Teki1_1_C_L_V3_Val1_0_0_dy(pp0, pp1) * Sin(ch_Teki1_1_C_L_V3_Val1_0_0_dr(pp0, pp1))

                    ' The bounds allow 130 pixels beyond the left edge and beyond the right edge,
                    ' which lies at B640 plus two WG margins, and 60 pixels above the top and
                    ' below B720.
                    If (ch_Teki1_1_C_L_V3_Val1_0_0_x(pp0, pp1) <= -130 Or ch_Teki1_1_C_L_V3_Val1_0_0_x(pp0, pp1) >= B640 + WG * 2 + 130 Or ch_Teki1_1_C_L_V3_Val1_0_0_y(pp0, pp1) <= -60 Or ch_Teki1_1_C_L_V3_Val1_0_0_y(pp0, pp1) >= B720 + 60) Then
                        ' Parking reproduces the Init state: far to the right, vertically centred,
                        ' zero speed and inactive. This frees the slot again, since the Val2 Put
                        ' routine only fills inactive slots.
                        ch_Teki1_1_C_L_V3_Val1_0_0_x(pp0, pp1) = B640 + 2550
                        ch_Teki1_1_C_L_V3_Val1_0_0_y(pp0, pp1) = (B720 - 10) / 2
                        ch_Teki1_1_C_L_V3_Val1_0_0_dx(pp0, pp1) = 0
                        ch_Teki1_1_C_L_V3_Val1_0_0_dy(pp0, pp1) = 0
                        ch_Teki1_1_C_L_V3_Val1_0_0_active(pp0, pp1) = 0
                    End If

                    ' The hit test runs in the same pass after the bounds check, so a slot parked
                    ' this frame is tested at its parked x of B640 + 2550.
                    If (ch_Teki1_1_C_L_V3_Val1_0_0_x(pp0, pp1) > 0) Then
                        ' Passes only while the ship is active and no hit has yet been flagged.
                        If (ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0) Then
                            ' Only the bullet's centre point is tested, against a 30 by 40 box
                            ' offset from the ship's stored position. A centre at (Px+35, Py+50)
                            ' hits; one at Px+51 does not.
                            If (ch_Teki1_1_C_L_V3_Val1_0_0_x(pp0, pp1) >= (ch_Jiki1_1_Px + 20) And ch_Teki1_1_C_L_V3_Val1_0_0_x(pp0, pp1) <= ch_Jiki1_1_Px + 50) Then
                                If (ch_Teki1_1_C_L_V3_Val1_0_0_y(pp0, pp1) >= (ch_Jiki1_1_Py + 30) And ch_Teki1_1_C_L_V3_Val1_0_0_y(pp0, pp1) <= ch_Jiki1_1_Py + 70) Then
                                    ' Only the flag changes: the bullet stays active and keeps
                                    ' moving, and later bullets in the loop find BonBon already 1
                                    ' and skip the test.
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
    ''' Draws only the groups belonging to the current m_Back_No, each with its own sprite and size,
    ''' so a group active under another stage number is moved by Move but not drawn.
    ''' </summary>
    Private Sub DrawTeki1_1_C_L_V3_Val1_0_0(ByVal CanvasWork As Bitmap)
        If (m_Back_No = 1) Then
            For pp0 = 11 To 15
                For pp1 = 0 To 59
                    If (ch_Teki1_1_C_L_V3_Val1_0_0_active(pp0, pp1) = 1) Then
                        Dim pr0 As Matrix = New Matrix()
                        ' The heading is turned back into degrees and reduced by 90, so a slot
                        ' heading straight down (dr = PI/2) is drawn unrotated. CInt rounds the
                        ' angle to a whole degree, and the pivot is the slot centre rounded to
                        ' pixels.
                        pr0.RotateAt(CInt(-90 + (ch_Teki1_1_C_L_V3_Val1_0_0_dr(pp0, pp1) * 180 / PI)), New Point(CInt(ch_Teki1_1_C_L_V3_Val1_0_0_x(pp0, pp1)), CInt(ch_Teki1_1_C_L_V3_Val1_0_0_y(pp0, pp1))))
                        ' A fresh Graphics per bullet carries its own transform, so rotations
                        ' never accumulate from one bullet to the next; it and the matrix are
                        ' disposed right after the draw.
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = pr0
                        ' The destination rectangle is shifted by half the 16 by 40 sprite, so the
                        ' slot position is the sprite centre and matches the rotation pivot.
                        g.DrawImage(PicSt1_Hou0_5_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_L_V3_Val1_0_0_x(pp0, pp1) - 8), CInt(ch_Teki1_1_C_L_V3_Val1_0_0_y(pp0, pp1) - 20)), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
                        g.Dispose()
                        pr0.Dispose()
                    End If
                Next
            Next
            For pp0 = 31 To 37
                For pp1 = 0 To 59
                    If (ch_Teki1_1_C_L_V3_Val1_0_0_active(pp0, pp1) = 1) Then
                        Dim pr0 As Matrix = New Matrix()
                        pr0.RotateAt(CInt(-90 + (ch_Teki1_1_C_L_V3_Val1_0_0_dr(pp0, pp1) * 180 / PI)), New Point(CInt(ch_Teki1_1_C_L_V3_Val1_0_0_x(pp0, pp1)), CInt(ch_Teki1_1_C_L_V3_Val1_0_0_y(pp0, pp1))))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = pr0
                        ' Same centring for a 22 by 38 sprite, using offsets 11 and 19.
                        g.DrawImage(PicSt1_Sfs1_4_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_L_V3_Val1_0_0_x(pp0, pp1) - 11), CInt(ch_Teki1_1_C_L_V3_Val1_0_0_y(pp0, pp1) - 19)), New Size(22, 38)), New Rectangle(New Point(0, 0), New Size(22, 38)), GraphicsUnit.Pixel)
                        g.Dispose()
                        pr0.Dispose()
                    End If
                Next
            Next
            For pp0 = 41 To 43
                For pp1 = 0 To 59
                    If (ch_Teki1_1_C_L_V3_Val1_0_0_active(pp0, pp1) = 1) Then
                        Dim pr0 As Matrix = New Matrix()
                        pr0.RotateAt(CInt(-90 + (ch_Teki1_1_C_L_V3_Val1_0_0_dr(pp0, pp1) * 180 / PI)), New Point(CInt(ch_Teki1_1_C_L_V3_Val1_0_0_x(pp0, pp1)), CInt(ch_Teki1_1_C_L_V3_Val1_0_0_y(pp0, pp1))))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = pr0
                        ' Same centring for an 8 by 28 sprite, using offsets 4 and 14.
                        g.DrawImage(PicSt1_Sfs3_1_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_L_V3_Val1_0_0_x(pp0, pp1) - 4), CInt(ch_Teki1_1_C_L_V3_Val1_0_0_y(pp0, pp1) - 14)), New Size(8, 28)), New Rectangle(New Point(0, 0), New Size(8, 28)), GraphicsUnit.Pixel)
                        g.Dispose()
                        pr0.Dispose()
                    End If
                Next
            Next
        End If

        If (m_Back_No = 2) Then
            For pp0 = 56 To 56
                For pp1 = 0 To 59
                    If (ch_Teki1_1_C_L_V3_Val1_0_0_active(pp0, pp1) = 1) Then
                        Dim pr0 As Matrix = New Matrix()
                        pr0.RotateAt(CInt(-90 + (ch_Teki1_1_C_L_V3_Val1_0_0_dr(pp0, pp1) * 180 / PI)), New Point(CInt(ch_Teki1_1_C_L_V3_Val1_0_0_x(pp0, pp1)), CInt(ch_Teki1_1_C_L_V3_Val1_0_0_y(pp0, pp1))))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = pr0
                        ' Same centring for a 26 by 36 sprite, using offsets 13 and 18.
                        g.DrawImage(PicSt2_Fbs0_9_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_L_V3_Val1_0_0_x(pp0, pp1) - 13), CInt(ch_Teki1_1_C_L_V3_Val1_0_0_y(pp0, pp1) - 18)), New Size(26, 36)), New Rectangle(New Point(0, 0), New Size(26, 36)), GraphicsUnit.Pixel)
                        g.Dispose()
                        pr0.Dispose()
                    End If
                Next
            Next
        End If

        If (m_Back_No = 3) Then
            For pp0 = 44 To 45
                For pp1 = 0 To 59
                    If (ch_Teki1_1_C_L_V3_Val1_0_0_active(pp0, pp1) = 1) Then
                        Dim pr0 As Matrix = New Matrix()
                        pr0.RotateAt(CInt(-90 + (ch_Teki1_1_C_L_V3_Val1_0_0_dr(pp0, pp1) * 180 / PI)), New Point(CInt(ch_Teki1_1_C_L_V3_Val1_0_0_x(pp0, pp1)), CInt(ch_Teki1_1_C_L_V3_Val1_0_0_y(pp0, pp1))))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = pr0
                        ' Same centring for a 48 by 56 sprite, using offsets 24 and 28.
                        g.DrawImage(PicSt3_Sfs1_10_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_L_V3_Val1_0_0_x(pp0, pp1) - 24), CInt(ch_Teki1_1_C_L_V3_Val1_0_0_y(pp0, pp1) - 28)), New Size(48, 56)), New Rectangle(New Point(0, 0), New Size(48, 56)), GraphicsUnit.Pixel)
                        g.Dispose()
                        pr0.Dispose()
                    End If
                Next
            Next
        End If

    End Sub
    ''' <summary>
    ''' Parks every Val2 slot off-screen right at B640 + 2550, vertically centred, with zeroed
    ''' speed, heading, timers and hit state, and clears each group's launch counter, so Put finds
    ''' every slot free.
    ''' </summary>
    Private Sub InitTeki1_1_C_L_V3_Val2_0_0()
        For pp0 As Integer = 0 To 64
            For pp1 As Integer = 0 To 59
                ch_Teki1_1_C_L_V3_Val2_0_0_x(pp0, pp1) = B640 + 2550
                ch_Teki1_1_C_L_V3_Val2_0_0_y(pp0, pp1) = (B720 - 10) / 2
                ch_Teki1_1_C_L_V3_Val2_0_0_dx(pp0, pp1) = 0
                ch_Teki1_1_C_L_V3_Val2_0_0_dy(pp0, pp1) = 0
                ch_Teki1_1_C_L_V3_Val2_0_0_dr(pp0, pp1) = 0
                ch_Teki1_1_C_L_V3_Val2_0_0_drt(pp0, pp1) = 0
                ch_Teki1_1_C_L_V3_Val2_0_0_acnt(pp0, pp1) = 0
                ch_Teki1_1_C_L_V3_Val2_0_0_stf(pp0, pp1) = 0
                ch_Teki1_1_C_L_V3_Val2_0_0_bonbon(pp0, pp1) = 0
                ch_Teki1_1_C_L_V3_Val2_0_0_bonbon_cnt(pp0, pp1) = 0
                ch_Teki1_1_C_L_V3_Val2_0_0_active(pp0, pp1) = 0
            Next
            ch_Teki1_1_C_L_V3_Val2_0_0_cnt(pp0) = 0
        Next
    End Sub
    ''' <summary>
    ''' Launches one Val2 slot only if it is inactive, so a live bullet is never overwritten and a
    ''' call for a busy slot does nothing. Position and heading are computed only for group 56 on
    ''' stage 2. In any other case the slot keeps the position and heading it already held, while
    ''' its speed, timers and flags are still reset and the slot is activated.
    ''' </summary>
    Private Sub PutTeki1_1_C_L_V3_Val2_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If (ch_Teki1_1_C_L_V3_Val2_0_0_active(Kazu0, Kazu1) = 0) Then
            If (m_Back_No = 2) Then
                If (Kazu0 = 56) Then
                    If (Kazu1 >= 0 And Kazu1 <= 59) Then
                        ' The spawn point lies 300 pixels from an anchor offset from the group's
                        ' position, at an angle of 90 + 4*Rt1_4 degrees. The constants reduce to
                        ' an x offset of -15 - Rt1_2 - 3*Rt1_3 and a y offset of +9. With Rt1_4 =
                        ' 0 the angle is 90, giving x = Px - 15 - Rt1_2 - 3*Rt1_3 and y = Py +
                        ' 309.
                        ch_Teki1_1_C_L_V3_Val2_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 15 - 30 - ch_Teki1_1_Rt1_2(Kazu0) - 3 * ch_Teki1_1_Rt1_3(Kazu0) + 5 + 25) + 300 * Cos((90 + 4 * ch_Teki1_1_Rt1_4(Kazu0)) * PI / 180.0)
                        ch_Teki1_1_C_L_V3_Val2_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 15 - 23 - 44 + 91) + 300 * Sin((90 + 4 * ch_Teki1_1_Rt1_4(Kazu0)) * PI / 180.0)
                    End If
                    ' The three bands of 20 slots get base headings of 90, 98 and 106 degrees, 8
                    ' apart, each shifted by 1.5*Rt1_10 + 4*Rt1_4. With both at 0, slots 0, 20 and
                    ' 40 head at 90, 98 and 106 degrees.
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_C_L_V3_Val2_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0) + 4 * ch_Teki1_1_Rt1_4(Kazu0)) * PI / 180.0
                    End If
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then
                        ch_Teki1_1_C_L_V3_Val2_0_0_dr(Kazu0, Kazu1) = (98 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0) + 4 * ch_Teki1_1_Rt1_4(Kazu0)) * PI / 180.0
                    End If
                    If (Kazu1 >= 20 * 2 And Kazu1 <= 59) Then
                        ch_Teki1_1_C_L_V3_Val2_0_0_dr(Kazu0, Kazu1) = (106 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0) + 4 * ch_Teki1_1_Rt1_4(Kazu0)) * PI / 180.0
                    End If
                End If
            End If

            If (Kazu1 >= 0 And Kazu1 <= 59) Then
                ' Equal speeds of 13 make each Move a straight 13-pixel step along the heading.
                ch_Teki1_1_C_L_V3_Val2_0_0_dx(Kazu0, Kazu1) = 13
                ch_Teki1_1_C_L_V3_Val2_0_0_dy(Kazu0, Kazu1) = 13
            End If

            ch_Teki1_1_C_L_V3_Val2_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_L_V3_Val2_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_L_V3_Val2_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_L_V3_Val2_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_L_V3_Val2_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_L_V3_Val2_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Fires slots i, 20+i and 40+i together, one per band, on the call where the group counter
    ''' equals 5*i. Because Set increments before checking and resets at 95, counts run from 1 to
    ''' 95; for example, count 10 launches slots 2, 22 and 42.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_C_L_V3_Val2_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If (ch_Teki1_1_C_L_V3_Val2_0_0_cnt(Kazu0) = 5 * i) Then
            Call PutTeki1_1_C_L_V3_Val2_0_0(Kazu0, i)
            Call PutTeki1_1_C_L_V3_Val2_0_0(Kazu0, 20 + i)
            Call PutTeki1_1_C_L_V3_Val2_0_0(Kazu0, 40 + i)
        End If
    End Sub
    ''' <summary>
    ''' Same triple launch, spaced every third count: count 6 launches slots 2, 22 and 42.
    ''' </summary>
    Private Sub SetPtn3Teki1_1_C_L_V3_Val2_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If (ch_Teki1_1_C_L_V3_Val2_0_0_cnt(Kazu0) = 3 * i) Then
            Call PutTeki1_1_C_L_V3_Val2_0_0(Kazu0, i)
            Call PutTeki1_1_C_L_V3_Val2_0_0(Kazu0, 20 + i)
            Call PutTeki1_1_C_L_V3_Val2_0_0(Kazu0, 40 + i)
        End If
    End Sub
    ''' <summary>
    ''' Val2 counterpart of the Val1 Set routine, acting only for group 56 on stage 2. The reset
    ''' after the loop comes after count 95 has launched slots 19, 39 and 59, so the next call
    ''' starts again at 1.
    ''' </summary>
    Private Sub SetTeki1_1_C_L_V3_Val2_0_0(ByVal Kazu0 As Integer)
        ch_Teki1_1_C_L_V3_Val2_0_0_cnt(Kazu0) += 1

        If (m_Back_No = 2) Then
            If (Kazu0 = 56) Then
                For i As Integer = 0 To 19
                    Call SetPtn5Teki1_1_C_L_V3_Val2_0_0(Kazu0, i)
                Next
                If (ch_Teki1_1_C_L_V3_Val2_0_0_cnt(Kazu0) >= 95) Then ch_Teki1_1_C_L_V3_Val2_0_0_cnt(Kazu0) = 0
            End If
        End If

    End Sub
    ''' <summary>
    ''' Sets a Val2 slot's heading outright, converting whole degrees to radians.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_C_L_V3_1_Val1_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer)
        ch_Teki1_1_C_L_V3_Val2_0_0_dr(ie0, ie1) = KakuDo0 * PI / 180.0
    End Sub
    ''' <summary>
    ''' Same three-phase timed turn as the Val1 version, applied to the Val2 heading and drt
    ''' counter.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_C_L_V3_Val2_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)
        ch_Teki1_1_C_L_V3_Val2_0_0_drt(ie0, ie1) += 1
        If (ch_Teki1_1_C_L_V3_Val2_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_C_L_V3_Val2_0_0_drt(ie0, ie1) <= 11) Then
            ch_Teki1_1_C_L_V3_Val2_0_0_dr(ie0, ie1) = KakuDo0 * PI / 180.0
        End If
        If (ch_Teki1_1_C_L_V3_Val2_0_0_drt(ie0, ie1) >= 12 And ch_Teki1_1_C_L_V3_Val2_0_0_drt(ie0, ie1) <= 74) Then
            ch_Teki1_1_C_L_V3_Val2_0_0_dr(ie0, ie1) += KakuDo1 * PI / 180.0
        End If
        If (ch_Teki1_1_C_L_V3_Val2_0_0_drt(ie0, ie1) >= 75 And ch_Teki1_1_C_L_V3_Val2_0_0_drt(ie0, ie1) <= 400) Then
            ch_Teki1_1_C_L_V3_Val2_0_0_dr(ie0, ie1) += KakuDo2 * PI / 180.0
        End If
        If (ch_Teki1_1_C_L_V3_Val2_0_0_drt(ie0, ie1) >= 401) Then ch_Teki1_1_C_L_V3_Val2_0_0_drt(ie0, ie1) = 0
    End Sub
    ''' <summary>
    ''' Same per-frame step, bounds parking and ship hit test as the Val1 Move, applied to the Val2
    ''' arrays.
    ''' </summary>
    Private Sub MoveTeki1_1_C_L_V3_Val2_0_0()
        Dim pp0 As Integer
        Dim pp1 As Integer

        For pp0 = 0 To 64
            For pp1 = 0 To 59
                If (ch_Teki1_1_C_L_V3_Val2_0_0_active(pp0, pp1) = 1) Then
                    ch_Teki1_1_C_L_V3_Val2_0_0_x(pp0, pp1) += ch_Teki1_1_C_L_V3_Val2_0_0_dx(pp0, pp1) * Cos(ch_Teki1_1_C_L_V3_Val2_0_0_dr(pp0, pp1))
                    ch_Teki1_1_C_L_V3_Val2_0_0_y(pp0, pp1) += ch_Teki1_1_C_L_V3_Val2_0_0_dy(pp0, pp1) * Sin(ch_Teki1_1_C_L_V3_Val2_0_0_dr(pp0, pp1))

                    If (ch_Teki1_1_C_L_V3_Val2_0_0_x(pp0, pp1) <= -130 Or ch_Teki1_1_C_L_V3_Val2_0_0_x(pp0, pp1) >= B640 + WG * 2 + 130 Or ch_Teki1_1_C_L_V3_Val2_0_0_y(pp0, pp1) <= -60 Or ch_Teki1_1_C_L_V3_Val2_0_0_y(pp0, pp1) >= B720 + 60) Then
                        ch_Teki1_1_C_L_V3_Val2_0_0_x(pp0, pp1) = B640 + 2550
                        ch_Teki1_1_C_L_V3_Val2_0_0_y(pp0, pp1) = (B720 - 10) / 2
                        ch_Teki1_1_C_L_V3_Val2_0_0_dx(pp0, pp1) = 0
                        ch_Teki1_1_C_L_V3_Val2_0_0_dy(pp0, pp1) = 0
                        ch_Teki1_1_C_L_V3_Val2_0_0_active(pp0, pp1) = 0
                    End If

                    If (ch_Teki1_1_C_L_V3_Val2_0_0_x(pp0, pp1) > 0) Then
                        If (ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0) Then
                            If (ch_Teki1_1_C_L_V3_Val2_0_0_x(pp0, pp1) >= (ch_Jiki1_1_Px + 20) And ch_Teki1_1_C_L_V3_Val2_0_0_x(pp0, pp1) <= ch_Jiki1_1_Px + 50) Then
                                If (ch_Teki1_1_C_L_V3_Val2_0_0_y(pp0, pp1) >= (ch_Jiki1_1_Py + 30) And ch_Teki1_1_C_L_V3_Val2_0_0_y(pp0, pp1) <= ch_Jiki1_1_Py + 70) Then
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
    ''' Draws only group 56 and only on stage 2, using the same 26 by 36 sprite and centring as the
    ''' Val1 group 56.
    ''' </summary>
    Private Sub DrawTeki1_1_C_L_V3_Val2_0_0(ByVal CanvasWork As Bitmap)
        If (m_Back_No = 2) Then
            For pp0 = 56 To 56
                For pp1 = 0 To 59
                    If (ch_Teki1_1_C_L_V3_Val2_0_0_active(pp0, pp1) = 1) Then
                        Dim pr0 As Matrix = New Matrix()
                        pr0.RotateAt(CInt(-90 + (ch_Teki1_1_C_L_V3_Val2_0_0_dr(pp0, pp1) * 180 / PI)), New Point(CInt(ch_Teki1_1_C_L_V3_Val2_0_0_x(pp0, pp1)), CInt(ch_Teki1_1_C_L_V3_Val2_0_0_y(pp0, pp1))))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = pr0
                        g.DrawImage(PicSt2_Fbs0_9_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_C_L_V3_Val2_0_0_x(pp0, pp1) - 13), CInt(ch_Teki1_1_C_L_V3_Val2_0_0_y(pp0, pp1) - 18)), New Size(26, 36)), New Rectangle(New Point(0, 0), New Size(26, 36)), GraphicsUnit.Pixel)
                        g.Dispose()
                        pr0.Dispose()
                    End If
                Next
            Next
        End If

    End Sub
    ''' <summary>
    ''' Same parking reset as the Val2 Init, applied to the C_R_V3_Val0 arrays and their group
    ''' counters.
    ''' </summary>
    Private Sub InitTeki1_1_C_R_V3_Val0_0_0()
        For pp0 As Integer = 0 To 64
            For pp1 As Integer = 0 To 59
                ch_Teki1_1_C_R_V3_Val0_0_0_x(pp0, pp1) = B640 + 2550
                ch_Teki1_1_C_R_V3_Val0_0_0_y(pp0, pp1) = (B720 - 10) / 2
                ch_Teki1_1_C_R_V3_Val0_0_0_dx(pp0, pp1) = 0
                ch_Teki1_1_C_R_V3_Val0_0_0_dy(pp0, pp1) = 0
                ch_Teki1_1_C_R_V3_Val0_0_0_dr(pp0, pp1) = 0
                ch_Teki1_1_C_R_V3_Val0_0_0_drt(pp0, pp1) = 0
                ch_Teki1_1_C_R_V3_Val0_0_0_acnt(pp0, pp1) = 0
                ch_Teki1_1_C_R_V3_Val0_0_0_stf(pp0, pp1) = 0
                ch_Teki1_1_C_R_V3_Val0_0_0_bonbon(pp0, pp1) = 0
                ch_Teki1_1_C_R_V3_Val0_0_0_bonbon_cnt(pp0, pp1) = 0
                ch_Teki1_1_C_R_V3_Val0_0_0_active(pp0, pp1) = 0
            Next
            ch_Teki1_1_C_R_V3_Val0_0_0_cnt(pp0) = 0
        Next
    End Sub

End Class
