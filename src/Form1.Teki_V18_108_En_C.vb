' Enemy objects for a shooting game, kept in parallel arrays indexed by emitter (0 to 64) and
' slot. One family of 40 slots per emitter is moved, hit-tested against the player and drawn as
' rotated sprites. A second family of 108 bullet slots per emitter is fired in rings of 18 aimed
' around the player, then moved and hit-tested. Init clears the bullet arrays, Set advances an
' emitter's counter and calls Put to fire rings at fixed counts, and the Move routines advance
' positions. m_Back_No picks the stage, which decides which emitter ranges act. Slots leaving the
' play area are parked at (B640 + 2550, (B720 - 10) / 2) with zero speed and marked inactive.
Imports System.IO.Ports
Imports System.Math
Imports System.Runtime.InteropServices


Partial Public Class Form1

    Inherits System.Windows.Forms.Form

#Region "ゲーム用"

    'ch_Jiki1_1

    'ch_Teki1_1


    Private Sub MoveTeki1_1_YW_BW_V2_Val0_0_0()

        ' Steps every active slot of the 40-slot family once. For the current stage, emitters in
        ' its range first go through Move_Ptn_No1, and then every active slot moves, is culled and
        ' is hit-tested.
        Dim i, j As Integer

        ' Runs over all 65 emitters and 40 slots, but the stage checks limit Move_Ptn_No1 to
        ' emitters 38-40 on stage 1, 41-48 on stage 2 and 36-40 on stage 3. Slots of other
        ' emitters still move along their stored heading.
        For i = 0 To 64
            For j = 0 To 39
                If ch_Teki1_1_YW_BW_V2_Val0_0_0_active(i, j) = 1 Then
                    If m_Back_No = 1 Then
                        ' Indices 0 to 19 and 20 to 39 get the same pattern with the sign of
                        ' the last two arguments flipped, which makes the two halves of the 40
                        ' mirror each other.
                        If i >= 38 And i <= 40 Then
                            If j >= 0 And j <= 19 Then
                                Move_Ptn_No1_Teki1_1_YW_BW_V2_Val0_0_0(i, j, 250, -8.0, -0.9)       '1番目移動パターンNo.1
                            End If
                            If j >= 20 And j <= 39 Then
                                Move_Ptn_No1_Teki1_1_YW_BW_V2_Val0_0_0(i, j, 290, 8.0, 0.9)       '1番目移動パターンNo.1
                            End If
                        End If
                    End If
                    If m_Back_No = 2 Then
                        If i >= 41 And i <= 48 Then
                            If j >= 0 And j <= 19 Then
                                Move_Ptn_No1_Teki1_1_YW_BW_V2_Val0_0_0(i, j, 250, -8.0, -0.9)       '1番目移動パターンNo.1
                            End If
                            If j >= 20 And j <= 39 Then
                                Move_Ptn_No1_Teki1_1_YW_BW_V2_Val0_0_0(i, j, 290, 8.0, 0.9)       '1番目移動パターンNo.1
                            End If
                        End If
                    End If
                    If m_Back_No = 3 Then
                        If i >= 36 And i <= 40 Then
                            If j >= 0 And j <= 19 Then
                                Move_Ptn_No1_Teki1_1_YW_BW_V2_Val0_0_0(i, j, 250, -8.0, -0.9)       '1番目移動パターンNo.1
                            End If
                            If j >= 20 And j <= 39 Then
                                Move_Ptn_No1_Teki1_1_YW_BW_V2_Val0_0_0(i, j, 290, 8.0, 0.9)       '1番目移動パターンNo.1
                            End If
                        End If
                    End If
                    ' Moves the slot along heading dr (radians). x scales by dx and y by dy, so
                    ' with dx = dy the step is that many pixels along dr.
                    ch_Teki1_1_YW_BW_V2_Val0_0_0_x(i, j) += ch_Teki1_1_YW_BW_V2_Val0_0_0_dx(i, j) * Cos(ch_Teki1_1_YW_BW_V2_Val0_0_0_dr(i, j))
                    ch_Teki1_1_YW_BW_V2_Val0_0_0_y(i, j) += ch_Teki1_1_YW_BW_V2_Val0_0_0_dy(i, j) * Sin(ch_Teki1_1_YW_BW_V2_Val0_0_0_dr(i, j))
                    ' The ships get a 330-pixel margin left and right of the play width B640 +
                    ' 2*WG, and bullets get only 130. This lets a wide formation swing off screen
                    ' and come back without being reset.
                    If ch_Teki1_1_YW_BW_V2_Val0_0_0_x(i, j) <= -330.0 Or ch_Teki1_1_YW_BW_V2_Val0_0_0_x(i, j) >= B640 + (WG * 2) + 330 Or _
                    ch_Teki1_1_YW_BW_V2_Val0_0_0_y(i, j) <= -60.0 Or ch_Teki1_1_YW_BW_V2_Val0_0_0_y(i, j) >= B720 + 60 Then
                        ' A slot that crossed the margin is parked far to the right and at
                        ' mid-height, its speeds are zeroed and it is freed, so the spawn code can
                        ' reuse it.
                        ch_Teki1_1_YW_BW_V2_Val0_0_0_x(i, j) = B640 + 2550
                        ch_Teki1_1_YW_BW_V2_Val0_0_0_y(i, j) = (B720 - 10) / 2
                        ch_Teki1_1_YW_BW_V2_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_YW_BW_V2_Val0_0_0_dy(i, j) = 0
                        ch_Teki1_1_YW_BW_V2_Val0_0_0_active(i, j) = 0
                    End If
                    ' Hit box is 30 by 40 pixels relative to the player origin. With Px = 100 and
                    ' Py = 200, a hit needs 120 <= x <= 150 and 230 <= y <= 270. The test uses the
                    ' slot's x, y directly, with no offset.
                    If ch_Teki1_1_YW_BW_V2_Val0_0_0_x(i, j) > 0.0 Then '画面内に有る場合
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_YW_BW_V2_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_YW_BW_V2_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_YW_BW_V2_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_YW_BW_V2_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
                                    ' Only raises the player's hit flag. The BonBon = 0 guard
                                    ' means later slots in the same frame stop testing once it is
                                    ' set.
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
    ''' Resets every one of the 65 x 108 bullet slots to the parked, inactive state and zeroes each
    ''' emitter's fire counter. Set relies on the counter starting at 0 to hit its firing counts.
    ''' </summary>
    Private Sub InitTeki1_1_V18_108_En_C_Val0_0_0()

        Dim i, j As Integer
        For i = 0 To 64
            For j = 0 To 107
                ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i, j) = B640 + 2550
                ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i, j) = (B720 - 10) / 2
                ch_Teki1_1_V18_108_En_C_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_V18_108_En_C_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(i, j) = 0
                ch_Teki1_1_V18_108_En_C_Val0_0_0_drt(i, j) = 0
                ch_Teki1_1_V18_108_En_C_Val0_0_0_acnt(i, j) = 0        'A加速係数(Add Speed count)
                ch_Teki1_1_V18_108_En_C_Val0_0_0_stf(i, j) = 0
                ch_Teki1_1_V18_108_En_C_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_V18_108_En_C_Val0_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_V18_108_En_C_Val0_0_0_active(i, j) = 0
            Next j
            ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(i) = 0
        Next i

    End Sub

    ''' <summary>
    ''' Fires one bullet slot for emitter Kazu0 and slot Kazu1. An active slot is left untouched, so
    ''' a live bullet is never overwritten. The start point comes from the emitter's
    ''' ch_Teki1_1_Px/Py plus a stage-specific offset. If no range matches, x and y keep their
    ''' previous (parked) values.
    ''' </summary>
    Private Sub PutTeki1_1_V18_108_En_C_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 1 Then       '飛行機　それぞれの体の位置に配置
                If (Kazu0 >= 0 And Kazu0 <= 30) Then '手裏剣
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15
                End If
                If (Kazu0 >= 31 And Kazu0 <= 37) Then 'く
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15
                    ' y offset is -15 + 66 + 322 = 373 pixels below the emitter's y.
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 66 + 322
                End If
                If (Kazu0 >= 41 And Kazu0 <= 43) Then '飛行機先頭
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15
                    ' y offset is -15 - 72 + 260 = 173 pixels below the emitter's y.
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 72 + 260
                End If
            End If
            If m_Back_No = 2 Then       'あや　それぞれの体の位置に配置
                ' Emitter 15 is left out of this range, and the same emitters are excluded by the
                ' stage 2 test in Set.
                If (Kazu0 >= 0 And Kazu0 <= 14) Or (Kazu0 >= 16 And Kazu0 <= 40) Then
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15
                End If
            End If
            If m_Back_No = 3 Then       '飛行機　それぞれの体の位置に配置
                If (Kazu0 >= 0 And Kazu0 <= 35) Or (Kazu0 >= 41 And Kazu0 <= 45) Or (Kazu0 = 56) Then
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15
                End If
            End If
            ' Atan2 of (bullet + 5) minus (player + 30) gives the angle from the player's centre
            ' to the bullet, and adding PI turns it toward the player. Slot k within its group of
            ' 18 adds k * 20 degrees, so 18 bullets cover 360 degrees and the first of each group
            ' is aimed straight at the player. For example, Kazu1 = 20 gives k = 2, a 40-degree
            ' offset.
            If Kazu1 >= 0 And Kazu1 <= 17 Then
                ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 0) * PI / 180) + PI + _
                Atan2((ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
            End If
            ' The groups 18-35, 36-53, 54-71, 72-89 and 90-107 use the same formula with their own
            ' base index, so each is a full aimed ring.
            If Kazu1 >= 18 And Kazu1 <= 35 Then
                ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 18) * PI / 180) + PI + _
                Atan2((ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 36 And Kazu1 <= 53 Then
                ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 36) * PI / 180) + PI + _
                Atan2((ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 54 And Kazu1 <= 71 Then
                ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 54) * PI / 180) + PI + _
                Atan2((ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 72 And Kazu1 <= 89 Then
                ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 72) * PI / 180) + PI + _
                Atan2((ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 90 And Kazu1 <= 107 Then
                ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 90) * PI / 180) + PI + _
                Atan2((ch_Teki1_1_V18_108_En_C_Val0_0_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V18_108_En_C_Val0_0_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 30))
            End If
            ' Speed 12 on both axes makes each Move step 12 pixels along dr. The remaining fields
            ' are reset so a reused slot carries no state from its previous flight.
            ch_Teki1_1_V18_108_En_C_Val0_0_0_dx(Kazu0, Kazu1) = 12
            ch_Teki1_1_V18_108_En_C_Val0_0_0_dy(Kazu0, Kazu1) = 12
            ch_Teki1_1_V18_108_En_C_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_C_Val0_0_0_acnt(Kazu0, Kazu1) = 0       'A加速係数(Add Speed count)
            ch_Teki1_1_V18_108_En_C_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_V18_108_En_C_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_C_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Setting active last means the x, y and dr set above are in place before any Move
            ' step sees the slot.
            ch_Teki1_1_V18_108_En_C_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If

    End Sub

    ''' <summary>
    ''' Advances emitter Kazu0's counter by one per call, only for emitters that Put can place on
    ''' the current stage. Rings fire when the counter equals 10, 15, 30, 35, 50 and 55: three pairs
    ''' of rings 5 calls apart, with 15 calls between pairs.
    ''' </summary>
    Private Sub SetTeki1_1_V18_108_En_C_Val0_0_0(ByVal Kazu0 As Integer)

        Dim ii As Integer

        ' In VB, And binds tighter than Or, so this reads as (stage 1 and its ranges) or (stage 2
        ' and its ranges) or (stage 3 and its ranges). The ranges match the ones Put uses for
        ' placement.
        If m_Back_No = 1 And ((Kazu0 >= 0 And Kazu0 <= 37) Or (Kazu0 >= 41 And Kazu0 <= 43)) Or m_Back_No = 2 And ((Kazu0 >= 0 And Kazu0 <= 14) Or (Kazu0 >= 16 And Kazu0 <= 40)) Or m_Back_No = 3 And ((Kazu0 >= 0 And Kazu0 <= 35) Or (Kazu0 >= 41 And Kazu0 <= 45) Or (Kazu0 = 56)) Then
            ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) += 1
            If ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) = 10 Then
                ' Each loop fires one 18-slot group through Put. Slots still in flight from a
                ' previous cycle are skipped by Put's active check.
                For ii = 0 To 17
                    PutTeki1_1_V18_108_En_C_Val0_0_0(Kazu0, ii)
                Next ii
            End If
            If ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) = 15 Then
                For ii = 18 To 35
                    PutTeki1_1_V18_108_En_C_Val0_0_0(Kazu0, ii)
                Next ii
            End If
            If ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) = 30 Then
                For ii = 36 To 53
                    PutTeki1_1_V18_108_En_C_Val0_0_0(Kazu0, ii)
                Next ii
            End If
            If ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) = 35 Then
                For ii = 54 To 71
                    PutTeki1_1_V18_108_En_C_Val0_0_0(Kazu0, ii)
                Next ii
            End If
            If ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) = 50 Then
                For ii = 72 To 89
                    PutTeki1_1_V18_108_En_C_Val0_0_0(Kazu0, ii)
                Next ii
            End If
            If ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) = 55 Then
                For ii = 90 To 107
                    PutTeki1_1_V18_108_En_C_Val0_0_0(Kazu0, ii)
                Next ii
            End If
            ' When the counter reaches 200 it returns to 0, so the next call gives 1 and the
            ' six-ring sequence repeats every 200 calls.
            If Kazu0 = 54 Or Kazu0 = 55 Then
                If ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) >= 200 Then
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) = 0
                End If
            Else
                If ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) >= 200 Then
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Advances every active bullet in all 65 x 108 slots along its stored heading, culls it, then
    ''' tests it against the player. Unlike the 40-slot family, there is no per-stage pattern step.
    ''' </summary>
    Private Sub MoveTeki1_1_V18_108_En_C_Val0_0_0()

        Dim i, j As Integer

        For i = 0 To 64
            For j = 0 To 107
                If ch_Teki1_1_V18_108_En_C_Val0_0_0_active(i, j) = 1 Then
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i, j) += ch_Teki1_1_V18_108_En_C_Val0_0_0_dx(i, j) * Cos(ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(i, j))
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i, j) += ch_Teki1_1_V18_108_En_C_Val0_0_0_dy(i, j) * Sin(ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(i, j))
                    ' Bullets get a 130-pixel side margin and the same 60-pixel vertical margin.
                    ' Outside it they are parked and freed, just as Init leaves them.
                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i, j) <= -130.0 Or ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i, j) >= B640 + (WG * 2) + 130 Or _
                    ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i, j) <= -60.0 Or ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i, j) >= B720 + 60 Then
                        ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i, j) = B640 + 2550
                        ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i, j) = (B720 - 10) / 2
                        ch_Teki1_1_V18_108_En_C_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_V18_108_En_C_Val0_0_0_dy(i, j) = 0
                        ch_Teki1_1_V18_108_En_C_Val0_0_0_active(i, j) = 0
                    End If

                    If ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i, j) > 0.0 Then '画面内に有る場合
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The tested point is x + 5, y + 5, the same offset Put used when
                            ' aiming. With Px = 100, a hit needs 115 <= x <= 145, and the y test
                            ' works the same way with 30 and 70.
                            If ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i, j) + 5 >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_V18_108_En_C_Val0_0_0_x(i, j) + 5 <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i, j) + 5 >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_V18_108_En_C_Val0_0_0_y(i, j) + 5 <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next j
        Next i

    End Sub

#End Region

#Region "描画用"

    ''' <summary>
    ''' Draws the active slots of the 40-slot family for the current stage, using the same emitter
    ''' ranges as its Move routine and one sprite image per stage. Bullets of the 108-slot family
    ''' are not drawn here.
    ''' </summary>
    Private Sub DrawTeki1_1_YW_BW_V2_Val0_0_0(ByVal CanvasWork As Bitmap)

        Dim i, j As Integer

        If m_Back_No = 1 Then
            For i = 38 To 40             '1番目に表示
                For j = 0 To 39
                    If ch_Teki1_1_YW_BW_V2_Val0_0_0_active(i, j) = 1 Then
                        Dim spinmatrix As New System.Drawing.Drawing2D.Matrix
                        ' The rotation angle is dr converted to degrees minus 90, rounded to an
                        ' integer by CInt, about the slot's own point. For example, dr = PI / 2
                        ' gives 90 - 90 = 0, so the sprite is drawn unrotated.
                        spinmatrix.RotateAt(CInt(-90.0 + ch_Teki1_1_YW_BW_V2_Val0_0_0_dr(i, j) * 180.0 / 3.141592653589793), New Point(CType(ch_Teki1_1_YW_BW_V2_Val0_0_0_x(i, j), Integer), CType(ch_Teki1_1_YW_BW_V2_Val0_0_0_y(i, j), Integer)))

                        ' A Graphics object and a matrix are created per slot and disposed right
                        ' after drawing, so no transform carries over to the next slot.
                        Dim g As Graphics = Graphics.FromImage(CanvasWork) 'g は描画する場所　この場合グラフィック　
                        g.Transform = spinmatrix 'Transform で角度を代入
                        ' The 30 x 38 destination rectangle is offset by half its size (15, 19),
                        ' which centres the sprite on x, y and on the rotation point.
                        g.DrawImage(PicSt1_Sfs2_6_Val02.Image, New Rectangle(New Point(CType(ch_Teki1_1_YW_BW_V2_Val0_0_0_x(i, j) - 15.0, Integer), CType(ch_Teki1_1_YW_BW_V2_Val0_0_0_y(i, j) - 19.0, Integer)), New Size(30, 38)), New Rectangle(New Point(0, 0), New Size(30, 38)), GraphicsUnit.Pixel)       '表示座標
                        g.Dispose()
                        spinmatrix.Dispose()
                    End If
                Next j
            Next i
        End If

        If m_Back_No = 2 Then
            For i = 41 To 48             '1番目に表示
                For j = 0 To 39
                    If ch_Teki1_1_YW_BW_V2_Val0_0_0_active(i, j) = 1 Then

                        Dim spinmatrix As New System.Drawing.Drawing2D.Matrix
                        spinmatrix.RotateAt(CInt(-90.0 + ch_Teki1_1_YW_BW_V2_Val0_0_0_dr(i, j) * 180.0 / 3.141592653589793), New Point(CType(ch_Teki1_1_YW_BW_V2_Val0_0_0_x(i, j), Integer), CType(ch_Teki1_1_YW_BW_V2_Val0_0_0_y(i, j), Integer)))
                        Dim g As Graphics = Graphics.FromImage(CanvasWork) 'g は描画する場所　この場合グラフィック　
                        g.Transform = spinmatrix 'Transform で角度を代入
                        ' The sprite is 26 x 42, offset by (13, 21) so it is centred on the slot's
                        ' x, y.
                        g.DrawImage(PicSt2_Sfs2_5_Val01.Image, New Rectangle(New Point(CType(ch_Teki1_1_YW_BW_V2_Val0_0_0_x(i, j) - 13.0, Integer), CType(ch_Teki1_1_YW_BW_V2_Val0_0_0_y(i, j) - 21.0, Integer)), New Size(26, 42)), New Rectangle(New Point(0, 0), New Size(26, 42)), GraphicsUnit.Pixel)       '表示座標
                        g.Dispose()
                        spinmatrix.Dispose()
                    End If
                Next j
            Next i
        End If

        If m_Back_No = 3 Then
            For i = 36 To 40             '1番目に表示
                For j = 0 To 39
                    If ch_Teki1_1_YW_BW_V2_Val0_0_0_active(i, j) = 1 Then
                        Dim spinmatrix As New System.Drawing.Drawing2D.Matrix
                        spinmatrix.RotateAt(CInt(-90.0 + ch_Teki1_1_YW_BW_V2_Val0_0_0_dr(i, j) * 180.0 / 3.141592653589793), New Point(CType(ch_Teki1_1_YW_BW_V2_Val0_0_0_x(i, j), Integer), CType(ch_Teki1_1_YW_BW_V2_Val0_0_0_y(i, j), Integer)))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork) 'g は描画する場所　この場合グラフィック　
                        g.Transform = spinmatrix 'Transform で角度を代入
                        ' The sprite is 18 x 42, offset by (9, 21) so it is centred on the slot's
                        ' x, y.
                        g.DrawImage(PicSt3_Robo0_5_Val00.Image, New Rectangle(New Point(CType(ch_Teki1_1_YW_BW_V2_Val0_0_0_x(i, j) - 9.0, Integer), CType(ch_Teki1_1_YW_BW_V2_Val0_0_0_y(i, j) - 21.0, Integer)), New Size(18, 42)), New Rectangle(New Point(0, 0), New Size(18, 42)), GraphicsUnit.Pixel)       '表示座標
                        g.Dispose()
                        spinmatrix.Dispose()
                    End If
                Next j
            Next i
        End If

    End Sub

#End Region


End Class
