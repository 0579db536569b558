' Runs fan-shaped volleys of projectiles for three shot families (BW_L_V3_Val0_0_0,
' BW_L_V3_Val1_0_0 and BW_R_V3_Val0_0_0). Each family keeps its shots in parallel 65 × 60 arrays
' indexed by row i and slot j, plus a per-row tick counter cnt. Init parks every slot and zeroes
' the counters. Set is called once per tick for a row: it advances cnt and, through SetPtn5 and
' Put, launches three slots at a time from row 56's position. Move first calls Move_Ptn to turn a
' shot's heading dr on its own timer drt, then steps the shot along that heading, retires it past
' the screen margins and flags a hit on ch_Jiki1_1; Draw paints each live row-56 shot onto the
' work bitmap, rotated to its heading. Launch points, turn angles and sprites are defined only for
' m_Back_No 1 and 3, and for any other value Set launches nothing while Move and Draw neither
' steer nor draw.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports Microsoft.VisualBasic.FileIO
Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "敵:テキ"
    '------------------------------------------------------------------------------
    '　Sub MoveTeki1_1_BW_L_V3_Val0_0_0()
    '------------------------------------------------------------------------------
    Private Sub MoveTeki1_1_BW_L_V3_Val0_0_0()

        ' Walks all 65 × 60 slots, but only row 56 is steered. An active slot in any other row
        ' keeps its heading and is still moved, retired and hit-tested.
        For i As Integer = 0 To 64
            For j As Integer = 0 To 59

                If ch_Teki1_1_BW_L_V3_Val0_0_0_active(i, j) = 1 Then

                    If m_Back_No = 1 Then
                        If i = 56 Then '-----------★テキ別の位置修正をするパーツ★

                            ' Each 20-slot group of a volley passes its own first angle (250, 242
                            ' or 258) while the other two arguments match, so the three streams
                            ' differ only in that angle.
                            If (j >= 0 And j <= 19) Then Move_Ptn_No1_Teki1_1_BW_L_V3_Val0_0_0(i, j, 250, -8, -0.6)
                            If (j >= 20 And j <= 39) Then Move_Ptn_No1_Teki1_1_BW_L_V3_Val0_0_0(i, j, 242, -8, -0.6)
                            If (j >= 40 And j <= 59) Then Move_Ptn_No1_Teki1_1_BW_L_V3_Val0_0_0(i, j, 258, -8, -0.6)

                        End If '★テキ別の位置修正をするパーツ★
                    End If

                    ' Back 3 uses exactly the same steering arguments as back 1 for this family.
                    If m_Back_No = 3 Then
                        If i = 56 Then '-----------★テキ別の位置修正をするパーツ★

                            If (j >= 0 And j <= 19) Then Move_Ptn_No1_Teki1_1_BW_L_V3_Val0_0_0(i, j, 250, -8, -0.6)
                            If (j >= 20 And j <= 39) Then Move_Ptn_No1_Teki1_1_BW_L_V3_Val0_0_0(i, j, 242, -8, -0.6)
                            If (j >= 40 And j <= 59) Then Move_Ptn_No1_Teki1_1_BW_L_V3_Val0_0_0(i, j, 258, -8, -0.6)

                        End If '★テキ別の位置修正をするパーツ★
                    End If

                    ' Steps along heading dr in radians, with dx·cos as the x step and dy·sin as
                    ' the y step. Screen y grows downward, so a heading of 90° moves straight
                    ' down. Steering runs first, so the step uses this tick's heading.
                    ch_Teki1_1_BW_L_V3_Val0_0_0_x(i, j) += ch_Teki1_1_BW_L_V3_Val0_0_0_dx(i, j) * Cos(ch_Teki1_1_BW_L_V3_Val0_0_0_dr(i, j))
                    ch_Teki1_1_BW_L_V3_Val0_0_0_y(i, j) += ch_Teki1_1_BW_L_V3_Val0_0_0_dy(i, j) * Sin(ch_Teki1_1_BW_L_V3_Val0_0_0_dr(i, j))

                    ' A shot is retired once it is 130 px past the left edge, 60 px above the top,
                    ' 130 px past B640 + WG * 2 on the right, or 60 px below B720.
                    If ch_Teki1_1_BW_L_V3_Val0_0_0_x(i, j) <= 0 - 10 - 120 Or ch_Teki1_1_BW_L_V3_Val0_0_0_x(i, j) >= B640 + WG * 2 + 130 Or ch_Teki1_1_BW_L_V3_Val0_0_0_y(i, j) <= 0 - 10 - 50 Or ch_Teki1_1_BW_L_V3_Val0_0_0_y(i, j) >= B720 + 60 Then
                        ' Parks the slot far to the right of the screen at mid height with zero
                        ' speed. These are the values the Init methods write, so a retired slot
                        ' looks like an unused one.
                        ch_Teki1_1_BW_L_V3_Val0_0_0_x(i, j) = B640 + 2550
                        ch_Teki1_1_BW_L_V3_Val0_0_0_y(i, j) = (B720 - 10) / 2
                        ch_Teki1_1_BW_L_V3_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_BW_L_V3_Val0_0_0_dy(i, j) = 0
                        ' Clearing active is what lets the slot be launched again.
                        ch_Teki1_1_BW_L_V3_Val0_0_0_active(i, j) = 0
                    End If

                    ' This test still runs on a shot parked just above. Its x of B640 + 2550
                    ' matches only a ship that far out.
                    If ch_Teki1_1_BW_L_V3_Val0_0_0_x(i, j) > 0 Then
                        ' A hit is recorded only while the ship is active and not yet hit. Once
                        ' one shot sets BonBon, later shots in the same pass skip the box test.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box is 30 × 40 px, from ship origin + (20, 30) to + (50,
                            ' 70). The shot stays active after a hit.
                            If (ch_Teki1_1_BW_L_V3_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_BW_L_V3_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 50) Then '================================
                                If (ch_Teki1_1_BW_L_V3_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_BW_L_V3_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 70) Then '============================
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                            '==============================================================================
                        End If
                    End If

                End If

            Next j
        Next i
    End Sub

    '------------------------------------------------------------------------------
    '　Sub DrawTeki1_1_BW_L_V3_Val0_0_0(CanvasWork As Bitmap)
    '------------------------------------------------------------------------------
    Private Sub DrawTeki1_1_BW_L_V3_Val0_0_0(CanvasWork As Bitmap)

        ' Only row 56 is drawn, and only for backs 1 and 3, each of which uses its own sprite and
        ' size.
        If m_Back_No = 1 Then
            For i As Integer = 56 To 56
                For j As Integer = 0 To 59
                    If ch_Teki1_1_BW_L_V3_Val0_0_0_active(i, j) = 1 Then
                        Dim g As Graphics
                        Dim mat As New Matrix

                        ' Rotates about the shot's own centre by its heading minus 90°, rounded to
                        ' whole degrees by CInt. A shot heading 90° (straight down) gets no
                        ' rotation, so the bitmap's stored orientation is used for downward
                        ' motion; a heading of 250° gives a 160° turn.
                        mat.RotateAt(CInt((-90) + ch_Teki1_1_BW_L_V3_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_L_V3_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_BW_L_V3_Val0_0_0_y(i, j))))
                        ' A fresh Graphics for each shot keeps one shot's rotation from carrying
                        ' over to the next.
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        mat.Dispose()
                        ' Draws the top-left 12 × 42 px of the sprite unscaled. The (-6, -21)
                        ' offset is half that size, so the sprite's centre sits on the rotation
                        ' point.
                        g.DrawImage(Me.PicSt1_Fbs1_4_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_L_V3_Val0_0_0_x(i, j) - 6), CInt(ch_Teki1_1_BW_L_V3_Val0_0_0_y(i, j) - 21)), New Size(12, 42)), New Rectangle(New Point(0, 0), New Size(12, 42)), GraphicsUnit.Pixel)
                        g.Dispose()

                    End If
                Next j
            Next i
        End If

        ' For back 3 the sprite is 12 × 36, centred by (-6, -18).
        If m_Back_No = 3 Then
            For i As Integer = 56 To 56
                For j As Integer = 0 To 59
                    If ch_Teki1_1_BW_L_V3_Val0_0_0_active(i, j) = 1 Then
                        Dim g As Graphics
                        Dim mat As New Matrix

                        mat.RotateAt(CInt((-90) + ch_Teki1_1_BW_L_V3_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_L_V3_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_BW_L_V3_Val0_0_0_y(i, j))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        mat.Dispose()
                        g.DrawImage(Me.PicSt3_Fbs0_8_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_L_V3_Val0_0_0_x(i, j) - 6), CInt(ch_Teki1_1_BW_L_V3_Val0_0_0_y(i, j) - 18)), New Size(12, 36)), New Rectangle(New Point(0, 0), New Size(12, 36)), GraphicsUnit.Pixel)
                        g.Dispose()

                    End If
                Next j
            Next i
        End If
    End Sub

    '------------------------------------------------------------------------------
    '　Sub InitTeki1_1_BW_L_V3_Val1_0_0()
    '------------------------------------------------------------------------------
    Private Sub InitTeki1_1_BW_L_V3_Val1_0_0()

        ' Resets every slot of all 65 rows to the parked, inactive state and zeroes each row's
        ' launch counter. The next Set call therefore starts the 90-tick cycle from 1.
        For i As Integer = 0 To 64
            For j As Integer = 0 To 59

                ch_Teki1_1_BW_L_V3_Val1_0_0_x(i, j) = B640 + 2550
                ch_Teki1_1_BW_L_V3_Val1_0_0_y(i, j) = (B720 - 10) / 2
                ch_Teki1_1_BW_L_V3_Val1_0_0_dx(i, j) = 0
                ch_Teki1_1_BW_L_V3_Val1_0_0_dy(i, j) = 0

                ch_Teki1_1_BW_L_V3_Val1_0_0_dr(i, j) = 0
                ch_Teki1_1_BW_L_V3_Val1_0_0_drt(i, j) = 0
                ch_Teki1_1_BW_L_V3_Val1_0_0_acnt(i, j) = 0
                ch_Teki1_1_BW_L_V3_Val1_0_0_stf(i, j) = 0

                ch_Teki1_1_BW_L_V3_Val1_0_0_bonbon(i, j) = 0
                ch_Teki1_1_BW_L_V3_Val1_0_0_bonbon_cnt(i, j) = 0

                ch_Teki1_1_BW_L_V3_Val1_0_0_active(i, j) = 0

            Next j
            ' cnt is kept per row, so it is reset once for each i after that row's 60 slots.
            ch_Teki1_1_BW_L_V3_Val1_0_0_cnt(i) = 0
        Next i

    End Sub

    '------------------------------------------------------------------------------
    '　Sub PutTeki1_1_BW_L_V3_Val1_0_0(Kazu0 As Integer, Kazu1 As Integer)
    '------------------------------------------------------------------------------
    Private Sub PutTeki1_1_BW_L_V3_Val1_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        ' Launches only into a free slot. A slot still in flight is left alone, so that member of
        ' the volley is skipped until the slot retires.
        If (ch_Teki1_1_BW_L_V3_Val1_0_0_active(Kazu0, Kazu1) = 0) Then

            ' For backs other than 1 and 3, or rows other than 56, x and y keep their previous
            ' values, which is the parked spot once Init has run.
            If m_Back_No = 1 Then
                If Kazu0 = 56 Then
                    ' Back 1 launch point: the constant part is Px - 127, moved further left by
                    ' 2.3, 2.2 and 2.9 times row 56's Rt1_2, Rt1_3 and Rt1_4, and y is Py + 51.
                    ' For example, Px = 500 with all three Rt1 values at 0 gives x = 373.
                    ch_Teki1_1_BW_L_V3_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 - 75 - 2.3 * ch_Teki1_1_Rt1_2(Kazu0) - 2.2 * ch_Teki1_1_Rt1_3(Kazu0) - 2.9 * ch_Teki1_1_Rt1_4(Kazu0) + 8
                    ch_Teki1_1_BW_L_V3_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 53 - 67 + 95 + 91

                End If
            End If

            If m_Back_No = 3 Then
                If Kazu0 = 56 Then
                    ' Back 3: x = Px - 235 - 1.2·Rt1_2 - 3.3·Rt1_3, so Rt1_4 plays no part here,
                    ' and y = Py - 72.
                    ch_Teki1_1_BW_L_V3_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 75 - 90 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3.3 * ch_Teki1_1_Rt1_3(Kazu0) - 60 - 10
                    ch_Teki1_1_BW_L_V3_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 30 - 26 - 27 + 45

                End If
            End If

            ' Speed is 10 px per tick along the heading. dr starts at 3π/2 (270°, straight up on
            ' screen), and Move_Ptn replaces it on the shot's first Move tick.
            ch_Teki1_1_BW_L_V3_Val1_0_0_dx(Kazu0, Kazu1) = 10
            ch_Teki1_1_BW_L_V3_Val1_0_0_dy(Kazu0, Kazu1) = 10
            ch_Teki1_1_BW_L_V3_Val1_0_0_dr(Kazu0, Kazu1) = 4.71238898038469
            ' drt = 0 restarts the turn timer, so the next Move_Ptn call counts as tick 1 and sets
            ' the start angle.
            ch_Teki1_1_BW_L_V3_Val1_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_L_V3_Val1_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_L_V3_Val1_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_BW_L_V3_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_L_V3_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_L_V3_Val1_0_0_active(Kazu0, Kazu1) = 1

        End If

    End Sub

    '------------------------------------------------------------------------------
    '　Sub SetPtn1Teki1_1_BW_L_V3_Val1_0_0(Kazu0 As Integer, i As Integer)
    '------------------------------------------------------------------------------
    Private Sub SetPtn1Teki1_1_BW_L_V3_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        ' Launches slot i when cnt equals 4·i (written i + 3·i); for example, slot 5 is launched
        ' at cnt 20. Only one slot is launched per match, unlike SetPtn5.
        If ch_Teki1_1_BW_L_V3_Val1_0_0_cnt(Kazu0) = i + 3 * i Then PutTeki1_1_BW_L_V3_Val1_0_0(Kazu0, i)
    End Sub

    '------------------------------------------------------------------------------
    '　Sub SetPtn5Teki1_1_BW_L_V3_Val1_0_0(Kazu0 As Integer, i As Integer)
    '------------------------------------------------------------------------------
    Private Sub SetPtn5Teki1_1_BW_L_V3_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

        ' Launches three slots, one in each 20-slot group, when cnt equals 5·i. For example, cnt
        ' 45 launches slots 9, 29 and 49.
        If ch_Teki1_1_BW_L_V3_Val1_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_BW_L_V3_Val1_0_0(Kazu0, i)
            PutTeki1_1_BW_L_V3_Val1_0_0(Kazu0, 20 + i)
            PutTeki1_1_BW_L_V3_Val1_0_0(Kazu0, 40 + i)
        End If

    End Sub

    '------------------------------------------------------------------------------
    '　Sub SetTeki1_1_BW_L_V3_Val1_0_0(Kazu0 As Integer)★
    '------------------------------------------------------------------------------
    Private Sub SetTeki1_1_BW_L_V3_Val1_0_0(ByVal Kazu0 As Integer)

        ' cnt is incremented before the matching and reset after it, so within a cycle the
        ' patterns see cnt from 1 to 90, and cnt 90 still matches before the reset. With SetPtn5
        ' this fires i = 1 to 18, one volley every 5 ticks.
        ch_Teki1_1_BW_L_V3_Val1_0_0_cnt(Kazu0) += 1

        If m_Back_No = 1 Then

            ' Only row 56 launches. For any other row cnt just keeps counting and is never reset.
            If Kazu0 = 56 Then '-----------★テキ別の位置修正をするパーツ★

                For j As Integer = 0 To 19
                    SetPtn5Teki1_1_BW_L_V3_Val1_0_0(Kazu0, j)
                Next j

                ' Gives a 90-tick cycle: the next call increments 0 to 1 and the matching starts
                ' over.
                If ch_Teki1_1_BW_L_V3_Val1_0_0_cnt(Kazu0) >= (60 + 30) Then ch_Teki1_1_BW_L_V3_Val1_0_0_cnt(Kazu0) = 0
            End If '★テキ別の位置修正をするパーツ★
        End If

        ' Back 3 uses the same timing as back 1; only Put's launch point and Move's angles differ.
        If m_Back_No = 3 Then

            If Kazu0 = 56 Then '-----------★テキ別の位置修正をするパーツ★

                For j As Integer = 0 To 19
                    SetPtn5Teki1_1_BW_L_V3_Val1_0_0(Kazu0, j)
                Next j

                If ch_Teki1_1_BW_L_V3_Val1_0_0_cnt(Kazu0) >= (60 + 30) Then ch_Teki1_1_BW_L_V3_Val1_0_0_cnt(Kazu0) = 0
            End If '★テキ別の位置修正をするパーツ★
        End If
    End Sub

    '------------------------------------------------------------------------------
    '　Sub Move_Ptn_No1_Teki1_1_BW_L_V3_Val1_0_0(ie0 As Integer, ie1 As Integer, KakuDo0 As Integer, KakuDo1 As Double, KakuDo2 As Double)
    '------------------------------------------------------------------------------
    Private Sub Move_Ptn_No1_Teki1_1_BW_L_V3_Val1_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)

        ' drt counts this shot's ticks since launch (Put zeroes it) and selects one of three turn
        ' phases below.
        ch_Teki1_1_BW_L_V3_Val1_0_0_drt(ie0, ie1) += 1

        If ch_Teki1_1_BW_L_V3_Val1_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_BW_L_V3_Val1_0_0_drt(ie0, ie1) <= 3 Then
            ' Ticks 1 to 3 pin the heading to KakuDo0 degrees, converted to radians, which
            ' overrides the heading set by Put.
            ch_Teki1_1_BW_L_V3_Val1_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180
        End If
        If ch_Teki1_1_BW_L_V3_Val1_0_0_drt(ie0, ie1) >= 4 And ch_Teki1_1_BW_L_V3_Val1_0_0_drt(ie0, ie1) <= 23 Then
            ' Ticks 4 to 23 apply 20 turns of KakuDo1 degrees each, 20·KakuDo1 in total.
            ch_Teki1_1_BW_L_V3_Val1_0_0_dr(ie0, ie1) += KakuDo1 * Math.PI / 180
        End If
        If ch_Teki1_1_BW_L_V3_Val1_0_0_drt(ie0, ie1) >= 24 And ch_Teki1_1_BW_L_V3_Val1_0_0_drt(ie0, ie1) <= 400 Then
            ' Ticks 24 to 400 apply a slow turn of KakuDo2 degrees per tick, 377 ticks in all.
            ch_Teki1_1_BW_L_V3_Val1_0_0_dr(ie0, ie1) += KakuDo2 * Math.PI / 180
        End If
        ' After tick 400 the timer wraps, so the next call is tick 1 again and the heading snaps
        ' back to KakuDo0. A shot still on screen then repeats the whole pattern.
        If ch_Teki1_1_BW_L_V3_Val1_0_0_drt(ie0, ie1) >= 401 Then ch_Teki1_1_BW_L_V3_Val1_0_0_drt(ie0, ie1) = 0
    End Sub

    '------------------------------------------------------------------------------
    '　Sub MoveTeki1_1_BW_L_V3_Val1_0_0()
    '------------------------------------------------------------------------------
    Private Sub MoveTeki1_1_BW_L_V3_Val1_0_0()

        For i As Integer = 0 To 64
            For j As Integer = 0 To 59

                If ch_Teki1_1_BW_L_V3_Val1_0_0_active(i, j) = 1 Then

                    If m_Back_No = 1 Then
                        If i = 56 Then '-----------★テキ別の位置修正をするパーツ★

                            ' Back 1 starts the groups at 220°, 228° and 212°. Twenty ticks at
                            ' -6.5° remove 130°, leaving 90°, 98° or 82° (near straight down)
                            ' before the -0.6° drift. The 220° start heads left and up, since its
                            ' cos and sin are both negative.
                            If (j >= 0 And j <= 19) Then Move_Ptn_No1_Teki1_1_BW_L_V3_Val1_0_0(i, j, 220, -6.5, -0.6)
                            If (j >= 20 And j <= 39) Then Move_Ptn_No1_Teki1_1_BW_L_V3_Val1_0_0(i, j, 228, -6.5, -0.6)
                            If (j >= 40 And j <= 59) Then Move_Ptn_No1_Teki1_1_BW_L_V3_Val1_0_0(i, j, 212, -6.5, -0.6)

                        End If '★テキ別の位置修正をするパーツ★
                    End If

                    If m_Back_No = 3 Then
                        If i = 56 Then '-----------★テキ別の位置修正をするパーツ★

                            ' Back 3 starts at 180°, 190° and 170°. Twenty ticks at -4.5° remove
                            ' 90°, giving 90°, 100° or 80° at tick 23, followed by a faster -1.1°
                            ' drift per tick. A 180° start moves straight left.
                            If (j >= 0 And j <= 19) Then Move_Ptn_No1_Teki1_1_BW_L_V3_Val1_0_0(i, j, 180, -4.5, -1.1)
                            If (j >= 20 And j <= 39) Then Move_Ptn_No1_Teki1_1_BW_L_V3_Val1_0_0(i, j, 190, -4.5, -1.1)
                            If (j >= 40 And j <= 59) Then Move_Ptn_No1_Teki1_1_BW_L_V3_Val1_0_0(i, j, 170, -4.5, -1.1)

                        End If '★テキ別の位置修正をするパーツ★
                    End If

                    ' Same step as the Val0 shots: 10 px along dr, because Put sets dx = dy = 10.
                    ch_Teki1_1_BW_L_V3_Val1_0_0_x(i, j) += ch_Teki1_1_BW_L_V3_Val1_0_0_dx(i, j) * Cos(ch_Teki1_1_BW_L_V3_Val1_0_0_dr(i, j))
                    ch_Teki1_1_BW_L_V3_Val1_0_0_y(i, j) += ch_Teki1_1_BW_L_V3_Val1_0_0_dy(i, j) * Sin(ch_Teki1_1_BW_L_V3_Val1_0_0_dr(i, j))

                    ' Retires the shot once it leaves the same margin box used for the Val0 shots,
                    ' parking it at Init's values.
                    If ch_Teki1_1_BW_L_V3_Val1_0_0_x(i, j) <= 0 - 10 - 120 Or ch_Teki1_1_BW_L_V3_Val1_0_0_x(i, j) >= B640 + WG * 2 + 130 Or ch_Teki1_1_BW_L_V3_Val1_0_0_y(i, j) <= 0 - 10 - 50 Or ch_Teki1_1_BW_L_V3_Val1_0_0_y(i, j) >= B720 + 60 Then
                        ch_Teki1_1_BW_L_V3_Val1_0_0_x(i, j) = B640 + 2550
                        ch_Teki1_1_BW_L_V3_Val1_0_0_y(i, j) = (B720 - 10) / 2
                        ch_Teki1_1_BW_L_V3_Val1_0_0_dx(i, j) = 0
                        ch_Teki1_1_BW_L_V3_Val1_0_0_dy(i, j) = 0
                        ' dr and drt are not reset here, because Put rewrites both when the slot
                        ' is reused.
                        ch_Teki1_1_BW_L_V3_Val1_0_0_active(i, j) = 0
                    End If

                    ' As with the Val0 shots, a slot parked just above also reaches this test.
                    If ch_Teki1_1_BW_L_V3_Val1_0_0_x(i, j) > 0 Then
                        ' Uses the same 30 × 40 hit box as the Val0 shots, and the shot keeps
                        ' flying after a hit.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            If (ch_Teki1_1_BW_L_V3_Val1_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_BW_L_V3_Val1_0_0_x(i, j) <= ch_Jiki1_1_Px + 50) Then '================================
                                If (ch_Teki1_1_BW_L_V3_Val1_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_BW_L_V3_Val1_0_0_y(i, j) <= ch_Jiki1_1_Py + 70) Then '============================
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                            '==============================================================================
                        End If
                    End If

                End If

            Next j
        Next i
    End Sub

    '------------------------------------------------------------------------------
    '　Sub DrawTeki1_1_BW_L_V3_Val1_0_0(CanvasWork As Bitmap)
    '------------------------------------------------------------------------------
    Private Sub DrawTeki1_1_BW_L_V3_Val1_0_0(CanvasWork As Bitmap)

        ' Back 1 draws a 12 × 34 sprite centred by (-6, -17).
        If m_Back_No = 1 Then
            For i As Integer = 56 To 56
                For j As Integer = 0 To 59
                    If ch_Teki1_1_BW_L_V3_Val1_0_0_active(i, j) = 1 Then
                        Dim g As Graphics
                        Dim mat As New Matrix

                        ' The rotation is -90 + dr in degrees: the 220° start gives 130°, and the
                        ' 90° heading after tick 23 gives 0.
                        mat.RotateAt(CInt((-90) + ch_Teki1_1_BW_L_V3_Val1_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_L_V3_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_BW_L_V3_Val1_0_0_y(i, j))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        mat.Dispose()
                        g.DrawImage(Me.PicSt1_Fbs1_4_Val03.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_L_V3_Val1_0_0_x(i, j) - 6), CInt(ch_Teki1_1_BW_L_V3_Val1_0_0_y(i, j) - 17)), New Size(12, 34)), New Rectangle(New Point(0, 0), New Size(12, 34)), GraphicsUnit.Pixel)
                        g.Dispose()

                    End If
                Next j
            Next i
        End If

        ' Back 3 draws a 14 × 38 sprite centred by (-7, -19).
        If m_Back_No = 3 Then
            For i As Integer = 56 To 56
                For j As Integer = 0 To 59
                    If ch_Teki1_1_BW_L_V3_Val1_0_0_active(i, j) = 1 Then
                        Dim g As Graphics
                        Dim mat As New Matrix

                        mat.RotateAt(CInt((-90) + ch_Teki1_1_BW_L_V3_Val1_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_L_V3_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_BW_L_V3_Val1_0_0_y(i, j))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mat
                        mat.Dispose()
                        g.DrawImage(Me.PicSt3_Fbs0_8_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_L_V3_Val1_0_0_x(i, j) - 7), CInt(ch_Teki1_1_BW_L_V3_Val1_0_0_y(i, j) - 19)), New Size(14, 38)), New Rectangle(New Point(0, 0), New Size(14, 38)), GraphicsUnit.Pixel)
                        g.Dispose()

                    End If
                Next j
            Next i
        End If
    End Sub

    '------------------------------------------------------------------------------
    '　Sub InitTeki1_1_BW_R_V3_Val0_0_0()
    '------------------------------------------------------------------------------
    Private Sub InitTeki1_1_BW_R_V3_Val0_0_0()

        ' Performs the same reset as the Val1 Init, on the BW_R_V3_Val0_0_0 arrays.
        For i As Integer = 0 To 64
            For j As Integer = 0 To 59

                ch_Teki1_1_BW_R_V3_Val0_0_0_x(i, j) = B640 + 2550
                ch_Teki1_1_BW_R_V3_Val0_0_0_y(i, j) = (B720 - 10) / 2
                ch_Teki1_1_BW_R_V3_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_BW_R_V3_Val0_0_0_dy(i, j) = 0

                ch_Teki1_1_BW_R_V3_Val0_0_0_dr(i, j) = 0
                ch_Teki1_1_BW_R_V3_Val0_0_0_drt(i, j) = 0
                ch_Teki1_1_BW_R_V3_Val0_0_0_acnt(i, j) = 0
                ch_Teki1_1_BW_R_V3_Val0_0_0_stf(i, j) = 0

                ch_Teki1_1_BW_R_V3_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_BW_R_V3_Val0_0_0_bonbon_cnt(i, j) = 0

                ch_Teki1_1_BW_R_V3_Val0_0_0_active(i, j) = 0

            Next j
            ch_Teki1_1_BW_R_V3_Val0_0_0_cnt(i) = 0
        Next i

    End Sub

    '------------------------------------------------------------------------------
    '　Sub PutTeki1_1_BW_R_V3_Val0_0_0(Kazu0 As Integer, Kazu1 As Integer)
    '------------------------------------------------------------------------------
    Private Sub PutTeki1_1_BW_R_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        ' Like the L launch, this fills only a free slot and leaves a live shot untouched.
        If (ch_Teki1_1_BW_R_V3_Val0_0_0_active(Kazu0, Kazu1) = 0) Then

            If m_Back_No = 1 Then
                If Kazu0 = 56 Then
                    ' Back 1 mirrors the L launch, adding the Rt1 terms instead of subtracting
                    ' them: x = Px + 131 + 2.3·Rt1_2 + 2.2·Rt1_3 + 2.9·Rt1_4, and y = Py - 40. For
                    ' example, Px = 500 with all Rt1 values at 0 gives x = 631.
                    ch_Teki1_1_BW_R_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 + 75 + 2.3 * ch_Teki1_1_Rt1_2(Kazu0) + 2.2 * ch_Teki1_1_Rt1_3(Kazu0) + 2.9 * ch_Teki1_1_Rt1_4(Kazu0) + 116
                    ch_Teki1_1_BW_R_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 53 - 67 + 95

                End If
            End If

            If m_Back_No = 3 Then
                If Kazu0 = 56 Then
                    ' Back 3: x = Px + 175 + 1.2·Rt1_2 + 3.3·Rt1_3.
                    ch_Teki1_1_BW_R_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 75 + 90 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 3.3 * ch_Teki1_1_Rt1_3(Kazu0) + 60 + 10 + 90
                    ' The y constant part is -117 px.
                    ch_Teki1_1_BW_R_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 30 - 26 - 27

                End If
            End If

            ' Same 10 px speed and initial 270° heading as the L shots, with the heading replaced
            ' on the first steering tick.
            ch_Teki1_1_BW_R_V3_Val0_0_0_dx(Kazu0, Kazu1) = 10
            ch_Teki1_1_BW_R_V3_Val0_0_0_dy(Kazu0, Kazu1) = 10
            ch_Teki1_1_BW_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = 4.71238898038469
            ch_Teki1_1_BW_R_V3_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_R_V3_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_R_V3_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_BW_R_V3_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_R_V3_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_R_V3_Val0_0_0_active(Kazu0, Kazu1) = 1

        End If

    End Sub

    '------------------------------------------------------------------------------
    '　Sub SetPtn1Teki1_1_BW_R_V3_Val0_0_0(Kazu0 As Integer, i As Integer)
    '------------------------------------------------------------------------------
    Private Sub SetPtn1Teki1_1_BW_R_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        ' Fires slot i when cnt = 4·i.
        If ch_Teki1_1_BW_R_V3_Val0_0_0_cnt(Kazu0) = i + 3 * i Then PutTeki1_1_BW_R_V3_Val0_0_0(Kazu0, i)
    End Sub

    '------------------------------------------------------------------------------
    '　Sub SetPtn5Teki1_1_BW_R_V3_Val0_0_0(Kazu0 As Integer, i As Integer)
    '------------------------------------------------------------------------------
    Private Sub SetPtn5Teki1_1_BW_R_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

        ' cnt = 5·i launches slots i, 20 + i and 40 + i together.
        If ch_Teki1_1_BW_R_V3_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_BW_R_V3_Val0_0_0(Kazu0, i)
            PutTeki1_1_BW_R_V3_Val0_0_0(Kazu0, 20 + i)
            PutTeki1_1_BW_R_V3_Val0_0_0(Kazu0, 40 + i)
        End If

    End Sub

    '------------------------------------------------------------------------------
    '　Sub SetTeki1_1_BW_R_V3_Val0_0_0(Kazu0 As Integer)★
    '------------------------------------------------------------------------------
    Private Sub SetTeki1_1_BW_R_V3_Val0_0_0(ByVal Kazu0 As Integer)

        ' Runs the same 90-tick cycle as the L Set: cnt 1 to 90 is matched, launching slots 1 to
        ' 18 of each group every 5 ticks while they are free.
        ch_Teki1_1_BW_R_V3_Val0_0_0_cnt(Kazu0) += 1

        If m_Back_No = 1 Then

            If Kazu0 = 56 Then '-----------★テキ別の位置修正をするパーツ★

                For j As Integer = 0 To 19
                    SetPtn5Teki1_1_BW_R_V3_Val0_0_0(Kazu0, j)
                Next j

                If ch_Teki1_1_BW_R_V3_Val0_0_0_cnt(Kazu0) >= (60 + 30) Then ch_Teki1_1_BW_R_V3_Val0_0_0_cnt(Kazu0) = 0
            End If '★テキ別の位置修正をするパーツ★
        End If

        ' Back 3 timing matches back 1.
        If m_Back_No = 3 Then

            If Kazu0 = 56 Then '-----------★テキ別の位置修正をするパーツ★

                For j As Integer = 0 To 19
                    SetPtn5Teki1_1_BW_R_V3_Val0_0_0(Kazu0, j)
                Next j

                If ch_Teki1_1_BW_R_V3_Val0_0_0_cnt(Kazu0) >= (60 + 30) Then ch_Teki1_1_BW_R_V3_Val0_0_0_cnt(Kazu0) = 0
            End If '★テキ別の位置修正をするパーツ★
        End If
    End Sub

    '------------------------------------------------------------------------------
    '　Sub Move_Ptn_No1_Teki1_1_BW_R_V3_Val0_0_0(ie0 As Integer, ie1 As Integer, KakuDo0 As Integer, KakuDo1 As Double, KakuDo2 As Double)
    '------------------------------------------------------------------------------
    Private Sub Move_Ptn_No1_Teki1_1_BW_R_V3_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)

        ' Runs the same three-phase turn timer as the L version, on the R arrays.
        ch_Teki1_1_BW_R_V3_Val0_0_0_drt(ie0, ie1) += 1

        If ch_Teki1_1_BW_R_V3_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_BW_R_V3_Val0_0_0_drt(ie0, ie1) <= 3 Then
            ch_Teki1_1_BW_R_V3_Val0_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180
        End If
        If ch_Teki1_1_BW_R_V3_Val0_0_0_drt(ie0, ie1) >= 4 And ch_Teki1_1_BW_R_V3_Val0_0_0_drt(ie0, ie1) <= 23 Then
            ch_Teki1_1_BW_R_V3_Val0_0_0_dr(ie0, ie1) += KakuDo1 * Math.PI / 180
        End If
        If ch_Teki1_1_BW_R_V3_Val0_0_0_drt(ie0, ie1) >= 24 And ch_Teki1_1_BW_R_V3_Val0_0_0_drt(ie0, ie1) <= 400 Then
            ch_Teki1_1_BW_R_V3_Val0_0_0_dr(ie0, ie1) += KakuDo2 * Math.PI / 180
        End If
        ' Wraps after tick 400, so the next call snaps the heading back to KakuDo0.
        If ch_Teki1_1_BW_R_V3_Val0_0_0_drt(ie0, ie1) >= 401 Then ch_Teki1_1_BW_R_V3_Val0_0_0_drt(ie0, ie1) = 0
    End Sub

#End Region
End Class
