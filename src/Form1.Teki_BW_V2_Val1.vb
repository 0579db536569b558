' Runs a pool of shots, 40 slots for each of 65 emitter indexes, kept in parallel arrays indexed
' (emitter, slot), with m_Back_No choosing which emitters fire, where they spawn, how they turn
' and which sprite is drawn. InitTeki1_1_BW_V2_Val1_0_0 must run before the rest because it parks
' every slot and zeroes the per-emitter counters. Each tick, SetTeki1_1_BW_V2_Val1_0_0 advances an
' emitter's counter and, through SetPtn4, asks PutTeki1_1_BW_V2_Val1_0_0 to launch mirrored pairs
' (slot i and slot 20 + i). MoveTeki1_1_BW_V2_Val1_0_0 then steers, steps, retires and hit-tests
' every active slot against the ch_Jiki1_1 box, and DrawTeki1_1_BW_V2_Val1_0_0 renders the active
' slots as rotated sprites onto a bitmap. The Val2 region resets a second set of arrays of the
' same shape.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports System

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region "Teki1_1_BW_V2_Val1_0_0"
    ''' <summary>
    ''' Parks every slot of all 65 emitters at x = B640 + 2550, half the height of B720 less 10,
    ''' inactive and with zero speed, and clears each emitter's wave counter. The arrays must be at
    ''' least 65 by 40.
    ''' </summary>
    Private Sub InitTeki1_1_BW_V2_Val1_0_0()

        Dim i1 As Integer

        For i1 = 0 To 64
            Dim j1 As Integer

            For j1 = 0 To 39
                ' Parked slots have active = 0, so the move and draw loops skip them until Put
                ' launches them again.
                ch_Teki1_1_BW_V2_Val1_0_0_x(i1, j1) = B640 + 2550
                ch_Teki1_1_BW_V2_Val1_0_0_y(i1, j1) = (B720 - 10) / 2
                ch_Teki1_1_BW_V2_Val1_0_0_dx(i1, j1) = 0
                ch_Teki1_1_BW_V2_Val1_0_0_dy(i1, j1) = 0
                ch_Teki1_1_BW_V2_Val1_0_0_dr(i1, j1) = 0
                ch_Teki1_1_BW_V2_Val1_0_0_drt(i1, j1) = 0
                ch_Teki1_1_BW_V2_Val1_0_0_acnt(i1, j1) = 0
                ch_Teki1_1_BW_V2_Val1_0_0_stf(i1, j1) = 0
                ch_Teki1_1_BW_V2_Val1_0_0_bonbon(i1, j1) = 0
                ch_Teki1_1_BW_V2_Val1_0_0_bonbon_cnt(i1, j1) = 0
                ch_Teki1_1_BW_V2_Val1_0_0_active(i1, j1) = 0
            Next j1
            ch_Teki1_1_BW_V2_Val1_0_0_cnt(i1) = 0
        Next i1
    End Sub

    ''' <summary>
    ''' Launches slot Kazu1 of emitter Kazu0 only if that slot is inactive, so a shot still in
    ''' flight is never restarted and the caller gets no sign that the request was dropped. The
    ''' start point is an offset from the emitter's ch_Teki1_1_Px/Py, plus terms scaled by its
    ''' Rt1_2, Rt1_3 and Rt1_4 values.
    ''' </summary>
    Private Sub PutTeki1_1_BW_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        If ch_Teki1_1_BW_V2_Val1_0_0_active(Kazu0, Kazu1) = 0 Then
            ' Slots 0 to 19 take the left muzzle and slots 20 to 39 take the right. If no branch
            ' matches, x and y keep their parked values.
            If m_Back_No = 1 Then
                ' Emitters 28 to 30 and 31 to 37 use the same x formulas. Their y differs only in
                ' the term subtracted, 7 times Rt1_3 for the first group and 7 times Rt1_4 for the
                ' second.
                If Kazu0 >= 28 And Kazu0 <= 30 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 2.5 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 38 + 70 - 7 * ch_Teki1_1_Rt1_3(Kazu0)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' With every Rt term at 0, the left x is Px - 45 and the right x is Px +
                        ' 75, so the pair starts 120 apart, both at y = Py - 8.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 60
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 38 + 70 - 7 * ch_Teki1_1_Rt1_3(Kazu0)
                    End If
                End If
                If Kazu0 >= 31 And Kazu0 <= 37 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 2.5 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 38 + 70 - 7 * ch_Teki1_1_Rt1_4(Kazu0)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 60
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 38 + 70 - 7 * ch_Teki1_1_Rt1_4(Kazu0)
                    End If
                End If
            End If
            If m_Back_No = 2 Then
                ' With the Rt terms at 0, emitter 15 spawns its left shot at Px - 15 and its right
                ' shot at Px + 45, both at y = Py - 64.
                If Kazu0 = 15 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) - 3.3 * ch_Teki1_1_Rt1_3(Kazu0) - 4.6 * ch_Teki1_1_Rt1_4(Kazu0) + 30
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 47 + 29
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 3.3 * ch_Teki1_1_Rt1_3(Kazu0) + 4.6 * ch_Teki1_1_Rt1_4(Kazu0) + 30
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 47 + 29
                    End If
                End If
                If Kazu0 >= 28 And Kazu0 <= 30 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' These are fixed offsets with no Rt terms: left at Px - 64, right at Px +
                        ' 94, both at y = Py - 33.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 64
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 21 + 3
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 64 + 158
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 21 + 3
                    End If
                End If
                If Kazu0 >= 37 And Kazu0 <= 40 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' With the Rt terms at 0, the left x is Px - 39 and the right x is Px +
                        ' 69, both at y = Py - 90.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 1.5 * ch_Teki1_1_Rt1_2(Kazu0) - 5.7 * ch_Teki1_1_Rt1_3(Kazu0) + 40 - 14
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 55 - 83 + 63
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 1.5 * ch_Teki1_1_Rt1_2(Kazu0) + 5.7 * ch_Teki1_1_Rt1_3(Kazu0) + 40 + 14
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 55 - 83 + 63
                    End If
                End If
            End If
            If m_Back_No = 3 Then
                If Kazu0 = 44 Or Kazu0 = 45 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' With the Rt terms at 0, the left x is Px - 167 and the right x is Px +
                        ' 197, both at y = Py - 186.
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 41 - 56 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 3.1 * ch_Teki1_1_Rt1_3(Kazu0) - 3.2 * ch_Teki1_1_Rt1_4(Kazu0) - 70
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 14 - 37 - 60 - 60
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 41 + 56 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 3.2 * ch_Teki1_1_Rt1_4(Kazu0) + 70 + 112
                        ch_Teki1_1_BW_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 14 - 37 - 60 - 60
                    End If
                End If
            End If
            If Kazu1 >= 0 And Kazu1 <= 39 Then
                ' Equal dx and dy make the step length exactly 14 per tick in any direction,
                ' because MoveTeki scales them by cos and sin of the same angle.
                ch_Teki1_1_BW_V2_Val1_0_0_dx(Kazu0, Kazu1) = 14
                ch_Teki1_1_BW_V2_Val1_0_0_dy(Kazu0, Kazu1) = 14
            End If
            If Kazu1 >= 0 And Kazu1 <= 39 Then
                ' For emitters that MoveTeki steers, Move_Ptn_No1 replaces this heading before the
                ' first step. Any other active slot keeps 270 degrees: cos is about 0 and sin is
                ' -1, so it moves 14 toward smaller y each tick.
                ch_Teki1_1_BW_V2_Val1_0_0_dr(Kazu0, Kazu1) = 270 * System.Math.PI / 180
            End If
            ' Resetting drt restarts the turn schedule in Move_Ptn_No1. MoveTeki does not clear dr
            ' or drt when it parks a slot, so this is where they go back to zero.
            ch_Teki1_1_BW_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val1_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val1_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_BW_V2_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_V2_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' The flag is set last; the move and draw loops act only on slots whose flag is 1.
            ch_Teki1_1_BW_V2_Val1_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Launches the mirrored pair i and 20 + i when the emitter's counter equals 4 * i, so
    ''' successive pairs go out 4 ticks apart. For example, a counter of 12 launches slots 3 and 23.
    ''' Either launch is dropped if that slot is still active.
    ''' </summary>
    Private Sub SetPtn4Teki1_1_BW_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) = 4 * i Then
            PutTeki1_1_BW_V2_Val1_0_0(Kazu0, i)
            PutTeki1_1_BW_V2_Val1_0_0(Kazu0, 20 + i)
        End If
    End Sub

    ''' <summary>
    ''' Same as SetPtn4 with a spacing of 5 ticks. For example, a counter of 15 launches slots 3 and
    ''' 23.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_BW_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_BW_V2_Val1_0_0(Kazu0, i)
            PutTeki1_1_BW_V2_Val1_0_0(Kazu0, 20 + i)
        End If
    End Sub

    ''' <summary>
    ''' Call once per tick for each emitter. The counter is incremented before the checks, so after
    ''' a reset the first value compared is 1; pairs 1 to 19 then launch at counts 4, 8, …, 76.
    ''' </summary>
    Private Sub SetTeki1_1_BW_V2_Val1_0_0(ByVal Kazu0 As Integer)
        ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) += 1
        If m_Back_No = 1 Then
            If Kazu0 >= 28 And Kazu0 <= 37 Then
                Dim i As Integer
                For i = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val1_0_0(Kazu0, i)
                Next i
                ' The reset comes after the loop, so count 76 still launches slots 19 and 39 in
                ' the same call before wrapping. One full cycle takes 76 calls.
                If ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) >= 19 * 4 Then
                    ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 2 Then
            ' These emitter sets match the ones Put positions and Draw renders for stage 2. An
            ' emitter passed in outside every set only has its counter advanced.
            If Kazu0 = 15 Or (Kazu0 >= 28 And Kazu0 <= 30) Or (Kazu0 >= 37 And Kazu0 <= 40) Then
                Dim i As Integer
                For i = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val1_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) >= 19 * 4 Then
                    ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 3 Then
            If Kazu0 = 44 Or Kazu0 = 45 Then
                Dim i As Integer
                For i = 0 To 19
                    SetPtn4Teki1_1_BW_V2_Val1_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) >= 19 * 4 Then
                    ch_Teki1_1_BW_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Steers one shot in three phases counted by drt. On ticks 1 to 3 the heading is set to
    ''' KakuDo0 degrees; on ticks 4 to 23 it gains KakuDo1 degrees per tick (20 steps); on ticks 24
    ''' to 400 it gains KakuDo2 degrees per tick (377 steps). For example, 250 with -8 gives 250 -
    ''' 160 = 90 degrees after tick 23, then 90 - 339.3, about 110.7 degrees modulo 360, by tick
    ''' 400.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_BW_V2_Val1_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)
        ch_Teki1_1_BW_V2_Val1_0_0_drt(ie0, ie1) += 1
        If ch_Teki1_1_BW_V2_Val1_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ie0, ie1) <= 3 Then
            ch_Teki1_1_BW_V2_Val1_0_0_dr(ie0, ie1) = KakuDo0 * System.Math.PI / 180
        End If
        If ch_Teki1_1_BW_V2_Val1_0_0_drt(ie0, ie1) >= 4 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ie0, ie1) <= 23 Then
            ch_Teki1_1_BW_V2_Val1_0_0_dr(ie0, ie1) += KakuDo1 * System.Math.PI / 180
        End If
        If ch_Teki1_1_BW_V2_Val1_0_0_drt(ie0, ie1) >= 24 And ch_Teki1_1_BW_V2_Val1_0_0_drt(ie0, ie1) <= 400 Then
            ch_Teki1_1_BW_V2_Val1_0_0_dr(ie0, ie1) += KakuDo2 * System.Math.PI / 180
        End If
        ' At 401 the counter drops to 0, the next call makes it 1, and the heading snaps back to
        ' KakuDo0, so the curve repeats every 401 ticks.
        If ch_Teki1_1_BW_V2_Val1_0_0_drt(ie0, ie1) >= 401 Then ch_Teki1_1_BW_V2_Val1_0_0_drt(ie0, ie1) = 0
    End Sub

    ''' <summary>
    ''' Per tick, each active slot is steered first, then stepped by its speed along dr, retired if
    ''' it is out of bounds, and finally tested against the ch_Jiki1_1 box.
    ''' </summary>
    Private Sub MoveTeki1_1_BW_V2_Val1_0_0()
        Dim i1 As Integer

        For i1 = 0 To 64
            Dim j1 As Integer

            For j1 = 0 To 39
                If ch_Teki1_1_BW_V2_Val1_0_0_active(i1, j1) = 1 Then
                    If m_Back_No = 1 Then
                        ' On stage 1 the right shot of every listed emitter starts at 290 degrees
                        ' and the left at 250. For 28, 31, 34 and 37 the turn rates are mirrored,
                        ' so both reach 90 degrees after tick 23 (250 - 160 and 290 + 160 = 450).
                        If (i1 = 28 Or (i1 = 31 Or i1 = 34 Or i1 = 37)) Then
                            If j1 >= 0 And j1 <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val1_0_0(i1, j1, 250, -8, -0.9)
                            End If
                            If j1 >= 20 And j1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val1_0_0(i1, j1, 290, 8, 0.9)
                            End If
                        End If
                        ' Here both shots turn by +8. The left one ends the first curve at 250 +
                        ' 160 = 410, that is 50 degrees, while the right one reaches 90.
                        If (i1 = 29 Or (i1 = 32 Or i1 = 35)) Then
                            If j1 >= 0 And j1 <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val1_0_0(i1, j1, 250, 8, 0.9)
                            End If
                            If j1 >= 20 And j1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val1_0_0(i1, j1, 290, 8, 0.9)
                            End If
                        End If
                        ' Both shots turn by -8. The left one reaches 90 degrees and the right one
                        ' 290 - 160 = 130 degrees.
                        If (i1 = 30 Or (i1 = 33 Or i1 = 36)) Then
                            If j1 >= 0 And j1 <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val1_0_0(i1, j1, 250, -8, -0.9)
                            End If
                            If j1 >= 20 And j1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val1_0_0(i1, j1, 290, -8, -0.9)
                            End If
                        End If
                    End If
                    If m_Back_No = 2 Then
                        If i1 = 15 Or (i1 >= 37 And i1 <= 40) Then
                            If j1 >= 0 And j1 <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val1_0_0(i1, j1, 250, -8, -0.9)
                            End If
                            If j1 >= 20 And j1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val1_0_0(i1, j1, 290, 8, 0.9)
                            End If
                        End If
                        If i1 >= 28 And i1 <= 30 Then
                            If j1 >= 0 And j1 <= 19 Then
                                ' Turning by 5.5 over 20 ticks gives 110 degrees, so 200 - 110 and
                                ' 340 + 110 both land on 90 degrees.
                                Move_Ptn_No1_Teki1_1_BW_V2_Val1_0_0(i1, j1, 200, -5.5, -0.9)
                            End If
                            If j1 >= 20 And j1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val1_0_0(i1, j1, 340, 5.5, 0.9)
                            End If
                        End If
                    End If
                    If m_Back_No = 3 Then
                        If i1 = 44 Or i1 = 45 Then
                            If j1 >= 0 And j1 <= 19 Then
                                ' Turning by 6.5 over 20 ticks gives 130 degrees, so 220 - 130 and
                                ' 320 + 130 both land on 90 degrees.
                                Move_Ptn_No1_Teki1_1_BW_V2_Val1_0_0(i1, j1, 220, -6.5, -0.9)
                            End If
                            If j1 >= 20 And j1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val1_0_0(i1, j1, 320, 6.5, 0.9)
                            End If
                        End If
                    End If

                    ' In bitmap coordinates y grows downward, so a heading of 90 degrees moves the
                    ' shot straight down at 14 per tick.
                    ch_Teki1_1_BW_V2_Val1_0_0_x(i1, j1) += ch_Teki1_1_BW_V2_Val1_0_0_dx(i1, j1) * System.Math.Cos(ch_Teki1_1_BW_V2_Val1_0_0_dr(i1, j1))
                    ch_Teki1_1_BW_V2_Val1_0_0_y(i1, j1) += ch_Teki1_1_BW_V2_Val1_0_0_dy(i1, j1) * System.Math.Sin(ch_Teki1_1_BW_V2_Val1_0_0_dr(i1, j1))

                    ' Retires the shot once it is 330 past either side of the horizontal span
                    ' (whose right edge depends on WG) or 60 past the top or bottom. It is then
                    ' parked and deactivated, but dr and drt are left for Put to reset.
                    If ch_Teki1_1_BW_V2_Val1_0_0_x(i1, j1) <= -330 Or
                            ch_Teki1_1_BW_V2_Val1_0_0_x(i1, j1) >= B640 + WG * 2 + 330 Or
                            ch_Teki1_1_BW_V2_Val1_0_0_y(i1, j1) <= -60 Or
                            ch_Teki1_1_BW_V2_Val1_0_0_y(i1, j1) >= B720 + 60 Then
                        ch_Teki1_1_BW_V2_Val1_0_0_x(i1, j1) = B640 + 2550
                        ch_Teki1_1_BW_V2_Val1_0_0_y(i1, j1) = (B720 - 10) / 2
                        ch_Teki1_1_BW_V2_Val1_0_0_dx(i1, j1) = 0
                        ch_Teki1_1_BW_V2_Val1_0_0_dy(i1, j1) = 0
                        ch_Teki1_1_BW_V2_Val1_0_0_active(i1, j1) = 0
                    End If

                    ' The hit box spans Px + 20 to Px + 50 horizontally and Py + 30 to Py + 70
                    ' vertically, a 30 by 40 area. It only raises ch_Jiki1_1_BonBon when the
                    ' ch_Jiki1_1 target is active and not already flagged, and the shot keeps
                    ' flying after a hit.
                    If ch_Teki1_1_BW_V2_Val1_0_0_x(i1, j1) > 0 Then
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_BW_V2_Val1_0_0_x(i1, j1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_BW_V2_Val1_0_0_x(i1, j1) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_BW_V2_Val1_0_0_y(i1, j1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_BW_V2_Val1_0_0_y(i1, j1) <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next j1
        Next i1
    End Sub

    ''' <summary>
    ''' Draws every active slot in the current stage's emitter ranges. The sprite is rotated about
    ''' the shot's position by the heading minus 90 degrees, rounded by CInt to whole degrees. For
    ''' example, a heading of 90 degrees gives no rotation and 270 degrees gives 180.
    ''' </summary>
    Private Sub DrawTeki1_1_BW_V2_Val1_0_0(ByVal CanvasWork As Bitmap)
        Dim i1 As Integer

        If m_Back_No = 1 Then
            For i1 = 28 To 37 Step 1
                Dim j1 As Integer

                For j1 = 0 To 39
                    If ch_Teki1_1_BW_V2_Val1_0_0_active(i1, j1) = 1 Then
                        Dim cgQue As Graphics
                        Dim cgMatrix As New Drawing2D.Matrix()

                        ' Under Option Strict Off the Double coordinates are converted implicitly
                        ' to the Integer fields of Point.
                        cgMatrix.RotateAt(CInt(-90 + (ch_Teki1_1_BW_V2_Val1_0_0_dr(i1, j1) * 180 / System.Math.PI)), New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i1, j1), ch_Teki1_1_BW_V2_Val1_0_0_y(i1, j1)))
                        ' A new Graphics is made for each shot so its rotation affects only that
                        ' sprite, and it is disposed once the sprite is drawn.
                        cgQue = Graphics.FromImage(CanvasWork)
                        cgQue.Transform = cgMatrix
                        cgMatrix.Dispose()
                        If i1 >= 28 And i1 <= 37 Then
                            ' The destination rectangle is centered on (x, y): the 14 by 44 sprite
                            ' is offset by 7 and 22, so the rotation pivot is the sprite's center.
                            ' The source is the image's top-left 14 by 44 pixels, drawn unscaled.
                            cgQue.DrawImage(
                                PicSt1_Sfs0_2_Val03.Image,
                                New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i1, j1) - 7, ch_Teki1_1_BW_V2_Val1_0_0_y(i1, j1) - 22), New Size(14, 44)),
                                New Rectangle(New Point(0, 0), New Size(14, 44)),
                                GraphicsUnit.Pixel)
                        End If
                        cgQue.Dispose()
                    End If
                Next j1
            Next i1
        End If

        ' Stage 2 draws three emitter groups, each with its own sprite (24 by 44, 16 by 42 and 20
        ' by 46). Each sprite is centered on the shot in the same way.
        If m_Back_No = 2 Then
            For i1 = 15 To 15 Step 1
                Dim j1 As Integer

                For j1 = 0 To 39
                    If ch_Teki1_1_BW_V2_Val1_0_0_active(i1, j1) = 1 Then
                        Dim tgQue As Graphics
                        Dim tgMatrix As New Drawing2D.Matrix()

                        tgMatrix.RotateAt(CInt(-90 + (ch_Teki1_1_BW_V2_Val1_0_0_dr(i1, j1) * 180 / System.Math.PI)), New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i1, j1), ch_Teki1_1_BW_V2_Val1_0_0_y(i1, j1)))
                        tgQue = Graphics.FromImage(CanvasWork)
                        tgQue.Transform = tgMatrix
                        tgMatrix.Dispose()
                        If i1 = 15 Then
                            tgQue.DrawImage(
                                PicSt2_Sfs0_3_Val01.Image,
                                New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i1, j1) - 12, ch_Teki1_1_BW_V2_Val1_0_0_y(i1, j1) - 22), New Size(24, 44)),
                                New Rectangle(New Point(0, 0), New Size(24, 44)),
                                GraphicsUnit.Pixel)
                        End If
                        tgQue.Dispose()
                    End If
                Next j1
            Next i1
            For i1 = 28 To 30 Step 1
                Dim j1 As Integer

                For j1 = 0 To 39
                    If ch_Teki1_1_BW_V2_Val1_0_0_active(i1, j1) = 1 Then
                        Dim QgQue As Graphics
                        Dim QgMatrix As New Drawing2D.Matrix()

                        QgMatrix.RotateAt(CInt(-90 + (ch_Teki1_1_BW_V2_Val1_0_0_dr(i1, j1) * 180 / System.Math.PI)), New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i1, j1), ch_Teki1_1_BW_V2_Val1_0_0_y(i1, j1)))
                        QgQue = Graphics.FromImage(CanvasWork)
                        QgQue.Transform = QgMatrix
                        QgMatrix.Dispose()
                        If i1 >= 28 And i1 <= 30 Then
                            QgQue.DrawImage(
                                PicSt2_Hou1_2_Val00.Image,
                                New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i1, j1) - 8, ch_Teki1_1_BW_V2_Val1_0_0_y(i1, j1) - 21), New Size(16, 42)),
                                New Rectangle(New Point(0, 0), New Size(16, 42)),
                                GraphicsUnit.Pixel)
                        End If
                        QgQue.Dispose()
                    End If
                Next j1
            Next i1
            For i1 = 37 To 40 Step 1
                Dim j1 As Integer

                For j1 = 0 To 39
                    If ch_Teki1_1_BW_V2_Val1_0_0_active(i1, j1) = 1 Then
                        Dim yvQue As Graphics
                        Dim yvMatrix As New Drawing2D.Matrix()

                        yvMatrix.RotateAt(CInt(-90 + (ch_Teki1_1_BW_V2_Val1_0_0_dr(i1, j1) * 180 / System.Math.PI)), New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i1, j1), ch_Teki1_1_BW_V2_Val1_0_0_y(i1, j1)))
                        yvQue = Graphics.FromImage(CanvasWork)
                        yvQue.Transform = yvMatrix
                        yvMatrix.Dispose()
                        If i1 >= 37 And i1 <= 40 Then
                            yvQue.DrawImage(
                                PicSt2_Sfs1_5_Val03.Image,
                                New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i1, j1) - 10, ch_Teki1_1_BW_V2_Val1_0_0_y(i1, j1) - 23), New Size(20, 46)),
                                New Rectangle(New Point(0, 0), New Size(20, 46)),
                                GraphicsUnit.Pixel)
                        End If
                        yvQue.Dispose()
                    End If
                Next j1
            Next i1
        End If
        If m_Back_No = 3 Then
            ' Stage 3 draws emitters 44 and 45 with a 26 by 46 sprite, centered on the shot at an
            ' offset of 13 and 23.
            For i1 = 44 To 45 Step 1
                Dim j1 As Integer

                For j1 = 0 To 39
                    If ch_Teki1_1_BW_V2_Val1_0_0_active(i1, j1) = 1 Then
                        Dim ojQue As Graphics
                        Dim ojMatrix As New Drawing2D.Matrix()

                        ojMatrix.RotateAt(CInt(-90 + (ch_Teki1_1_BW_V2_Val1_0_0_dr(i1, j1) * 180 / System.Math.PI)), New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i1, j1), ch_Teki1_1_BW_V2_Val1_0_0_y(i1, j1)))
                        ojQue = Graphics.FromImage(CanvasWork)
                        ojQue.Transform = ojMatrix
                        ojMatrix.Dispose()
                        ojQue.DrawImage(
                            PicSt3_Sfs1_7_Val01.Image,
                            New Rectangle(New Point(ch_Teki1_1_BW_V2_Val1_0_0_x(i1, j1) - 13, ch_Teki1_1_BW_V2_Val1_0_0_y(i1, j1) - 23), New Size(26, 46)),
                            New Rectangle(New Point(0, 0), New Size(26, 46)),
                            GraphicsUnit.Pixel)
                        ojQue.Dispose()
                    End If
                Next j1
            Next i1
        End If
    End Sub

#End Region

#Region "Teki1_1_BW_V2_Val2_0_0"
    ''' <summary>
    ''' Applies the same parking as InitTeki1_1_BW_V2_Val1_0_0 to the Val2 arrays, so those arrays
    ''' must also be at least 65 by 40.
    ''' </summary>
    Private Sub InitTeki1_1_BW_V2_Val2_0_0()

        Dim i1 As Integer

        For i1 = 0 To 64
            Dim j1 As Integer

            For j1 = 0 To 39
                ch_Teki1_1_BW_V2_Val2_0_0_x(i1, j1) = B640 + 2550
                ch_Teki1_1_BW_V2_Val2_0_0_y(i1, j1) = (B720 - 10) / 2
                ch_Teki1_1_BW_V2_Val2_0_0_dx(i1, j1) = 0
                ch_Teki1_1_BW_V2_Val2_0_0_dy(i1, j1) = 0
                ch_Teki1_1_BW_V2_Val2_0_0_dr(i1, j1) = 0
                ch_Teki1_1_BW_V2_Val2_0_0_drt(i1, j1) = 0
                ch_Teki1_1_BW_V2_Val2_0_0_acnt(i1, j1) = 0
                ch_Teki1_1_BW_V2_Val2_0_0_stf(i1, j1) = 0
                ch_Teki1_1_BW_V2_Val2_0_0_bonbon(i1, j1) = 0
                ch_Teki1_1_BW_V2_Val2_0_0_bonbon_cnt(i1, j1) = 0
                ch_Teki1_1_BW_V2_Val2_0_0_active(i1, j1) = 0
            Next j1
            ch_Teki1_1_BW_V2_Val2_0_0_cnt(i1) = 0
        Next i1
    End Sub

#End Region

End Class
