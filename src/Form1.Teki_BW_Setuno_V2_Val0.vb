' Runs one family of paired enemy projectiles on Form1 that fly out in mirrored left and right
' streams, keeping each projectile in slot-indexed arrays where the first index picks an enemy row
' and the second picks one of 40 slots (0–19 for one side, 20–39 for its mirror). InitTeki resets
' every slot, SetTeki advances a per-row counter and launches slot pairs through PutTeki on a
' fixed tick schedule, and MoveTeki steers, advances, retires and hit-tests each live slot.
' DrawTeki then paints the live slots as rotated sprites. All four steps branch on m_Back_No, so
' the same rows and sprites only apply in the matching stage, and the Val1 set repeats the reset
' on its own arrays.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Setuno
    '####################################################################################################

    'Setuno (Body)

    '####################################################################################################

    Private Sub InitTeki1_1_BW_Setuno_V2_Val0_0_0()
        ' Resets all 65 rows × 40 slots to the idle state, so nothing is drawn, moved or
        ' hit-tested until PutTeki activates a slot.
        Dim i, j As Integer
        For i = 0 To 64
            For j = 0 To 39
                ' Parks idle slots far to the right of the play area; MoveTeki writes these same x
                ' and y values when it retires a slot.
                ch_Teki1_1_BW_Setuno_V2_Val0_0_0_x(i, j) = B640 + 2550 'OFF screnn x
                ch_Teki1_1_BW_Setuno_V2_Val0_0_0_y(i, j) = (B720 - 10) / 2 'OFF screnn y
                ch_Teki1_1_BW_Setuno_V2_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_BW_Setuno_V2_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_BW_Setuno_V2_Val0_0_0_dr(i, j) = 0
                ch_Teki1_1_BW_Setuno_V2_Val0_0_0_drt(i, j) = 0
                ch_Teki1_1_BW_Setuno_V2_Val0_0_0_acnt(i, j) = 0
                ch_Teki1_1_BW_Setuno_V2_Val0_0_0_stf(i, j) = 0
                ch_Teki1_1_BW_Setuno_V2_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_BW_Setuno_V2_Val0_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_BW_Setuno_V2_Val0_0_0_active(i, j) = 0
            Next
            ' Zeroing the per-row counter restarts the SetTeki launch schedule for that row from
            ' its first tick.
            ch_Teki1_1_BW_Setuno_V2_Val0_0_0_cnt(i) = 0
        Next
    End Sub

    ''' <summary>
    ''' Launches one slot if it is idle, placing it relative to the enemy row's ch_Teki1_1_Px/Py
    ''' with offsets chosen by stage, row and side. Positions are set only for the listed stage/row
    ''' combinations; any other combination still becomes active but keeps whatever x and y the slot
    ''' already held.
    ''' </summary>
    Private Sub PutTeki1_1_BW_Setuno_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' A slot that is still in flight is left alone, so its launch on this cycle is skipped
        ' rather than restarted.
        If ch_Teki1_1_BW_Setuno_V2_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 1 Then
                If Kazu0 >= 38 And Kazu0 <= 40 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Stage 1, left slots: the constants reduce to Px − 40 − 0.6·Rt1_2 −
                        ' 2.5·Rt1_3 plus a point on a 162×148 ellipse at 280° + 1.1·Rt1_10. With
                        ' every Rt value at 0, that gives x ≈ Px − 40 + 28.1 and y ≈ Py − 71 −
                        ' 145.8.
                        ch_Teki1_1_BW_Setuno_V2_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 40 - 55) - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 55 + 162 * Math.Cos((280 + 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_BW_Setuno_V2_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 15 - 29 - 43 - 35 - 97 + 148) + 148 * Math.Sin((280 + 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If

                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' Right slots mirror the left ones: x reduces to Px + 70 + Rt1_2 +
                        ' 0.7·Rt1_3, and the ellipse angle starts at 260° instead of 280°, so the
                        ' cosine term changes sign (≈ −28.1 at Rt1_10 = 0).
                        ch_Teki1_1_BW_Setuno_V2_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 40 + 55 + ch_Teki1_1_Rt1_2(Kazu0)) + 0.7 * ch_Teki1_1_Rt1_3(Kazu0) + 55 + 162 * Math.Cos((260 + 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_BW_Setuno_V2_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 15 - 29 - 43 - 35 - 97 + 148) + 148 * Math.Sin((260 + 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                End If
            End If
            If m_Back_No = 2 Then
                If Kazu0 >= 41 And Kazu0 <= 48 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Stage 2, rows 41–48: x reduces to Px − 65 − 1.5·Rt1_2 and y to Py − 67,
                        ' each offset by a 162-radius circle at 280° + 1.6·Rt1_10. The right side
                        ' uses Px + 95 + 1.5·Rt1_2 and 260°.
                        ch_Teki1_1_BW_Setuno_V2_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 65 - 80) - 1.5 * ch_Teki1_1_Rt1_2(Kazu0) + 80 + 162 * Math.Cos((280 + 1.6 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_BW_Setuno_V2_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 15 - 32 - 34 - 27 - 121 + 137 + 25) + 162 * Math.Sin((280 + 1.6 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If

                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_Setuno_V2_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 65 + 80) + 1.5 * ch_Teki1_1_Rt1_2(Kazu0) + 80 + 162 * Math.Cos((260 + 1.6 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_BW_Setuno_V2_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 15 - 32 - 34 - 27 - 121 + 137 + 25) + 162 * Math.Sin((260 + 1.6 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                End If
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Row 56 in stage 2 uses fixed offsets with no circle term: x = Px − 90 −
                        ' Rt1_2 − 2·Rt1_3 on the left and Px + 120 + Rt1_2 + 2·Rt1_3 on the right,
                        ' with y = Py − 248 on both sides.
                        ch_Teki1_1_BW_Setuno_V2_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 45 - 60) - ch_Teki1_1_Rt1_2(Kazu0) - 2 * ch_Teki1_1_Rt1_3(Kazu0) + 60 - 45
                        ch_Teki1_1_BW_Setuno_V2_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 15 - 23 - 44 + 14 - 193 + 13)
                    End If

                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_Setuno_V2_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 45 + 60) + ch_Teki1_1_Rt1_2(Kazu0) + 2 * ch_Teki1_1_Rt1_3(Kazu0) + 60 + 45
                        ch_Teki1_1_BW_Setuno_V2_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 15 - 23 - 44 + 14 - 193 + 13)
                    End If
                End If
            End If

            If m_Back_No = 3 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Stage 3, row 56: x reduces to Px − 43 − 1.2·Rt1_2 on the left and Px +
                        ' 73 + 1.2·Rt1_2 on the right.
                        ch_Teki1_1_BW_Setuno_V2_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 30 - 45) - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 13 - 15 + 60
                        ' This works out to Py - 221.
                        ch_Teki1_1_BW_Setuno_V2_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 15 - 19 - 30 - 101 - 56)
                    End If

                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_Setuno_V2_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 30 + 45) + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 13 - 15 + 60
                        ch_Teki1_1_BW_Setuno_V2_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 15 - 19 - 30 - 101 - 56)
                    End If
                End If
            End If

            If Kazu1 >= 0 And Kazu1 <= 39 Then
                ' dx and dy are speed magnitudes, not vector components; MoveTeki multiplies them
                ' by the cosine and sine of dr, so each tick moves 14 pixels along the heading.
                ch_Teki1_1_BW_Setuno_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
                ch_Teki1_1_BW_Setuno_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
            End If
            ' The initial heading is 270° stored in radians. For rows that have a pattern,
            ' MoveTeki overwrites it on the first tick, because drt starts at 0 and becomes 1
            ' before the move.
            If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_BW_Setuno_V2_Val0_0_0_dr(Kazu0, Kazu1) = 270 * Math.PI / 180
            ch_Teki1_1_BW_Setuno_V2_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_Setuno_V2_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_Setuno_V2_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_BW_Setuno_V2_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_Setuno_V2_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Setting active last marks the slot as live for MoveTeki and DrawTeki and blocks
            ' further PutTeki calls until MoveTeki retires it.
            ch_Teki1_1_BW_Setuno_V2_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Launches the mirrored pair (i, 20 + i) when the row counter equals 5·i, spacing launches
    ''' five ticks apart.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_BW_Setuno_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_BW_Setuno_V2_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_BW_Setuno_V2_Val0_0_0(Kazu0, i)
            PutTeki1_1_BW_Setuno_V2_Val0_0_0(Kazu0, 20 + i)
        End If
    End Sub

    ''' <summary>
    ''' Same as the 5-tick variant but with a 4-tick spacing: with i = 3, the pair (3, 23) is
    ''' launched when the counter reads 12.
    ''' </summary>
    Private Sub SetPtn4Teki1_1_BW_Setuno_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_BW_Setuno_V2_Val0_0_0_cnt(Kazu0) = 4 * i Then
            PutTeki1_1_BW_Setuno_V2_Val0_0_0(Kazu0, i)
            PutTeki1_1_BW_Setuno_V2_Val0_0_0(Kazu0, 20 + i)
        End If
    End Sub

    ''' <summary>
    ''' Called once per tick for a row. It bumps the counter first and then checks all 20 launch
    ''' ticks, so it launches at most one pair per call. Because the counter is already at least 1
    ''' when checked, the i = 0 pair (cnt = 0) is never launched by this schedule; pairs 1–19 go out
    ''' at counts 4, 8, …, 76.
    ''' </summary>
    Private Sub SetTeki1_1_BW_Setuno_V2_Val0_0_0(ByVal Kazu0 As Integer)
        ch_Teki1_1_BW_Setuno_V2_Val0_0_0_cnt(Kazu0) += 1
        If m_Back_No = 1 Then
            If Kazu0 >= 38 And Kazu0 <= 40 Then
                For i As Integer = 0 To 19
                    SetPtn4Teki1_1_BW_Setuno_V2_Val0_0_0(Kazu0, i)
                Next
                '範囲
                If ch_Teki1_1_BW_Setuno_V2_Val0_0_0_cnt(Kazu0) >= 4 * 19 Then
                    ' Resetting after the loop lets the count of 76 (4·19) launch pair 19/39
                    ' first. The next call then counts 1 and the 76-tick cycle repeats.
                    ch_Teki1_1_BW_Setuno_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 2 Then
            ' And binds tighter than Or, so this reads as rows 41–48, or row 56.
            If Kazu0 >= 41 And Kazu0 <= 48 Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn4Teki1_1_BW_Setuno_V2_Val0_0_0(Kazu0, i)
                Next
                '範囲
                If ch_Teki1_1_BW_Setuno_V2_Val0_0_0_cnt(Kazu0) >= 4 * 19 Then
                    ch_Teki1_1_BW_Setuno_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 3 Then
            If Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn4Teki1_1_BW_Setuno_V2_Val0_0_0(Kazu0, i)
                Next
                '範囲
                If ch_Teki1_1_BW_Setuno_V2_Val0_0_0_cnt(Kazu0) >= 4 * 19 Then
                    ch_Teki1_1_BW_Setuno_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Steers one slot on a 401-tick cycle tracked in drt. Ticks 1–3 snap the heading to KakuDo0
    ''' degrees, ticks 4–23 add KakuDo1 degrees per tick, and ticks 24–400 add KakuDo2 degrees per
    ''' tick. For example, KakuDo0 = 250 with KakuDo1 = −8 turns by −160° over 20 ticks, ending at
    ''' 90°, then drifts −0.9° per tick.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_BW_Setuno_V2_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)
        ch_Teki1_1_BW_Setuno_V2_Val0_0_0_drt(ie0, ie1) += 1
        If ch_Teki1_1_BW_Setuno_V2_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_BW_Setuno_V2_Val0_0_0_drt(ie0, ie1) <= 3 Then
            ch_Teki1_1_BW_Setuno_V2_Val0_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180
        End If
        If ch_Teki1_1_BW_Setuno_V2_Val0_0_0_drt(ie0, ie1) >= 4 And ch_Teki1_1_BW_Setuno_V2_Val0_0_0_drt(ie0, ie1) <= 23 Then
            ch_Teki1_1_BW_Setuno_V2_Val0_0_0_dr(ie0, ie1) += KakuDo1 * Math.PI / 180
        End If
        If ch_Teki1_1_BW_Setuno_V2_Val0_0_0_drt(ie0, ie1) >= 24 And ch_Teki1_1_BW_Setuno_V2_Val0_0_0_drt(ie0, ie1) <= 400 Then
            ch_Teki1_1_BW_Setuno_V2_Val0_0_0_dr(ie0, ie1) += KakuDo2 * Math.PI / 180
        End If
        If ch_Teki1_1_BW_Setuno_V2_Val0_0_0_drt(ie0, ie1) >= 401 Then
            ' At tick 401 the counter wraps, so the next call sets it to 1 and snaps the heading
            ' back to KakuDo0, restarting the sweep.
            ch_Teki1_1_BW_Setuno_V2_Val0_0_0_drt(ie0, ie1) = 0
        End If
    End Sub

    ''' <summary>
    ''' For every live slot, applies the stage's steering pattern, then steps the position along the
    ''' heading. It retires slots that leave the extended play area and flags a player hit on
    ''' overlap. Rows without a pattern in the current stage keep the heading set by PutTeki.
    ''' </summary>
    Private Sub MoveTeki1_1_BW_Setuno_V2_Val0_0_0()
        Dim i, j As Integer
        For i = 0 To 64
            For j = 0 To 39
                If ch_Teki1_1_BW_Setuno_V2_Val0_0_0_active(i, j) = 1 Then


                    If m_Back_No = 1 Then
                        If i >= 38 And i <= 40 Then
                            If j >= 0 And j <= 19 Then
                                ' The left slots start at 250° and turn negatively; the right
                                ' slots use the mirror values 290°, +8 and +0.9, so the two
                                ' streams curve symmetrically about the vertical.
                                Move_Ptn_No1_Teki1_1_BW_Setuno_V2_Val0_0_0(i, j, 250, -8, -0.9)
                            End If

                            If j >= 20 And j <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_Setuno_V2_Val0_0_0(i, j, 290, 8, 0.9)
                            End If
                        End If
                    End If

                    If m_Back_No = 2 Then
                        If i >= 41 And i <= 48 Then
                            If j >= 0 And j <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_Setuno_V2_Val0_0_0(i, j, 250, -8, -0.9)
                            End If

                            If j >= 20 And j <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_Setuno_V2_Val0_0_0(i, j, 290, 8, 0.9)
                            End If
                        End If

                        If i = 56 Then
                            If j >= 0 And j <= 19 Then
                                ' Row 56 in stage 2 opens wider (240°/300°) and turns slightly
                                ' less (7.5° per tick) than the other rows.
                                Move_Ptn_No1_Teki1_1_BW_Setuno_V2_Val0_0_0(i, j, 240, -7.5, -0.9)
                            End If

                            If j >= 20 And j <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_Setuno_V2_Val0_0_0(i, j, 300, 7.5, 0.9)
                            End If
                        End If
                    End If

                    If m_Back_No = 3 Then
                        If i = 56 Then
                            If j >= 0 And j <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_Setuno_V2_Val0_0_0(i, j, 250, -8, -0.9)
                            End If

                            If j >= 20 And j <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_Setuno_V2_Val0_0_0(i, j, 290, 8, 0.9)
                            End If
                        End If
                    End If

                    ' The position is updated after steering, so the heading set this tick is used
                    ' immediately. At 250°, one tick moves x by about 14·cos 250° ≈ −4.8 and y by
                    ' about 14·sin 250° ≈ −13.2.
                    ch_Teki1_1_BW_Setuno_V2_Val0_0_0_x(i, j) += ch_Teki1_1_BW_Setuno_V2_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_BW_Setuno_V2_Val0_0_0_dr(i, j))
                    ch_Teki1_1_BW_Setuno_V2_Val0_0_0_y(i, j) += ch_Teki1_1_BW_Setuno_V2_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_BW_Setuno_V2_Val0_0_0_dr(i, j))

                    ' Bounds allow 330 pixels of margin horizontally (beyond B640 + 2·WG on the
                    ' right) and 60 pixels vertically. Outside them, the slot is parked at the
                    ' idle position with zero speed and freed for PutTeki, while drt keeps its
                    ' value until PutTeki resets it.
                    If ch_Teki1_1_BW_Setuno_V2_Val0_0_0_x(i, j) <= -330 Or ch_Teki1_1_BW_Setuno_V2_Val0_0_0_x(i, j) >= B640 + WG * 2 + 330 Or ch_Teki1_1_BW_Setuno_V2_Val0_0_0_y(i, j) <= -60 Or ch_Teki1_1_BW_Setuno_V2_Val0_0_0_y(i, j) >= B720 + 60 Then
                        ch_Teki1_1_BW_Setuno_V2_Val0_0_0_x(i, j) = B640 + 2550
                        ch_Teki1_1_BW_Setuno_V2_Val0_0_0_y(i, j) = (B720 - 10) / 2
                        ch_Teki1_1_BW_Setuno_V2_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_BW_Setuno_V2_Val0_0_0_dy(i, j) = 0
                        ch_Teki1_1_BW_Setuno_V2_Val0_0_0_active(i, j) = 0
                    End If

                    If ch_Teki1_1_BW_Setuno_V2_Val0_0_0_x(i, j) > 0 Then
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box is a 30×40 region offset from the player's Px/Py: x from
                            ' Px + 20 to Px + 50 and y from Py + 30 to Py + 70, inclusive. A hit
                            ' is only recorded while the player is active and not already flagged,
                            ' and a second overlap changes nothing.
                            If ch_Teki1_1_BW_Setuno_V2_Val0_0_0_x(i, j) >= (ch_Jiki1_1_Px + 20) And ch_Teki1_1_BW_Setuno_V2_Val0_0_0_x(i, j) <= (ch_Jiki1_1_Px + 50) Then
                                If ch_Teki1_1_BW_Setuno_V2_Val0_0_0_y(i, j) >= (ch_Jiki1_1_Py + 30) And ch_Teki1_1_BW_Setuno_V2_Val0_0_0_y(i, j) <= (ch_Jiki1_1_Py + 70) Then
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
    ''' Paints every live slot of the rows that belong to the current stage onto CanvasWork. Each
    ''' sprite is rotated about the projectile's position so it follows its heading. Each stage or
    ''' row group uses its own image and size, always taken from the image's top-left corner.
    ''' </summary>
    Private Sub DrawTeki1_1_BW_Setuno_V2_Val0_0_0(ByVal CanvasWork As System.Drawing.Bitmap)

        If m_Back_No = 1 Then
            For i As Integer = 38 To 40
                For j As Integer = 0 To 39
                    If ch_Teki1_1_BW_Setuno_V2_Val0_0_0_active(i, j) = 1 Then
                        Dim sctRot As System.Drawing.Drawing2D.Matrix
                        sctRot = New System.Drawing.Drawing2D.Matrix
                        ' The rotation is the heading in degrees minus 90, so a heading of 90°
                        ' draws the sprite unrotated and 270° turns it by 180°. CType to Integer
                        ' rounds the angle and pivot to whole values.
                        sctRot.RotateAt(CType(-90 + (ch_Teki1_1_BW_Setuno_V2_Val0_0_0_dr(i, j) * 180 / Math.PI), Integer), New System.Drawing.Point(CType(ch_Teki1_1_BW_Setuno_V2_Val0_0_0_x(i, j), Integer), CType(ch_Teki1_1_BW_Setuno_V2_Val0_0_0_y(i, j), Integer)))
                        Dim g As System.Drawing.Graphics
                        ' A fresh Graphics per projectile carries only that sprite's rotation, and
                        ' disposing it afterwards keeps one projectile's transform from leaking
                        ' into the next.
                        g = System.Drawing.Graphics.FromImage(CanvasWork) '追加
                        g.Transform = sctRot
                        ' The destination rectangle is centered on the position by subtracting
                        ' half the sprite size (13 and 21 for the 26×42 image), so the rotation
                        ' pivot falls at the sprite's center.
                        g.DrawImage(PicSt1_Sfs2_8_Val01.Image, New Rectangle(New Point(CType(ch_Teki1_1_BW_Setuno_V2_Val0_0_0_x(i, j) - (26 / 2), Integer), CType(ch_Teki1_1_BW_Setuno_V2_Val0_0_0_y(i, j) - (42 / 2), Integer)), New Size(26, 42)), New Rectangle(New Point(0, 0), New Size(26, 42)), GraphicsUnit.Pixel)
                        g.Dispose()
                        sctRot.Dispose()
                    End If
                Next
            Next
        End If

        If m_Back_No = 2 Then
            For i As Integer = 41 To 48
                For j As Integer = 0 To 39
                    If ch_Teki1_1_BW_Setuno_V2_Val0_0_0_active(i, j) = 1 Then
                        Dim sctRot As System.Drawing.Drawing2D.Matrix
                        sctRot = New System.Drawing.Drawing2D.Matrix
                        sctRot.RotateAt(CType(-90 + (ch_Teki1_1_BW_Setuno_V2_Val0_0_0_dr(i, j) * 180 / Math.PI), Integer), New System.Drawing.Point(CType(ch_Teki1_1_BW_Setuno_V2_Val0_0_0_x(i, j), Integer), CType(ch_Teki1_1_BW_Setuno_V2_Val0_0_0_y(i, j), Integer)))
                        Dim g As System.Drawing.Graphics
                        g = System.Drawing.Graphics.FromImage(CanvasWork) '追加
                        g.Transform = sctRot
                        ' Stage 2 rows 41–48 use a 32×42 sprite, centered by offsets of 16 and 21.
                        g.DrawImage(PicSt2_Sfs2_8_Val01.Image, New Rectangle(New Point(CType(ch_Teki1_1_BW_Setuno_V2_Val0_0_0_x(i, j) - (32 / 2), Integer), CType(ch_Teki1_1_BW_Setuno_V2_Val0_0_0_y(i, j) - (42 / 2), Integer)), New Size(32, 42)), New Rectangle(New Point(0, 0), New Size(32, 42)), GraphicsUnit.Pixel)
                        g.Dispose()
                        sctRot.Dispose()
                    End If
                Next
            Next

            For i As Integer = 56 To 56
                For j As Integer = 0 To 39
                    If ch_Teki1_1_BW_Setuno_V2_Val0_0_0_active(i, j) = 1 Then
                        Dim sctRot As System.Drawing.Drawing2D.Matrix
                        sctRot = New System.Drawing.Drawing2D.Matrix
                        sctRot.RotateAt(CType(-90 + (ch_Teki1_1_BW_Setuno_V2_Val0_0_0_dr(i, j) * 180 / Math.PI), Integer), New System.Drawing.Point(CType(ch_Teki1_1_BW_Setuno_V2_Val0_0_0_x(i, j), Integer), CType(ch_Teki1_1_BW_Setuno_V2_Val0_0_0_y(i, j), Integer)))
                        Dim g As System.Drawing.Graphics
                        g = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = sctRot
                        ' Row 56 in stage 2 uses an 18×50 sprite, centered by offsets of 9 and 25.
                        g.DrawImage(PicSt2_Fbs0_5_Val01.Image, New Rectangle(New Point(CType(ch_Teki1_1_BW_Setuno_V2_Val0_0_0_x(i, j) - (18 / 2), Integer), CType(ch_Teki1_1_BW_Setuno_V2_Val0_0_0_y(i, j) - (50 / 2), Integer)), New Size(18, 50)), New Rectangle(New Point(0, 0), New Size(18, 50)), GraphicsUnit.Pixel)
                        g.Dispose()
                        sctRot.Dispose()
                    End If
                Next
            Next
        End If

        If m_Back_No = 3 Then
            For i As Integer = 56 To 56
                For j As Integer = 0 To 39
                    If ch_Teki1_1_BW_Setuno_V2_Val0_0_0_active(i, j) = 1 Then
                        Dim sctRot As System.Drawing.Drawing2D.Matrix
                        sctRot = New System.Drawing.Drawing2D.Matrix
                        sctRot.RotateAt(CType(-90 + (ch_Teki1_1_BW_Setuno_V2_Val0_0_0_dr(i, j) * 180 / Math.PI), Integer), New System.Drawing.Point(CType(ch_Teki1_1_BW_Setuno_V2_Val0_0_0_x(i, j), Integer), CType(ch_Teki1_1_BW_Setuno_V2_Val0_0_0_y(i, j), Integer)))
                        Dim g As System.Drawing.Graphics
                        g = System.Drawing.Graphics.FromImage(CanvasWork) '追加
                        g.Transform = sctRot
                        ' Stage 3 row 56 uses a 14×44 sprite, centered by offsets of 7 and 22.
                        g.DrawImage(PicSt3_Fbs0_6_Val02.Image, New Rectangle(New Point(CType(ch_Teki1_1_BW_Setuno_V2_Val0_0_0_x(i, j) - (14 / 2), Integer), CType(ch_Teki1_1_BW_Setuno_V2_Val0_0_0_y(i, j) - (44 / 2), Integer)), New Size(14, 44)), New Rectangle(New Point(0, 0), New Size(14, 44)), GraphicsUnit.Pixel)
                        g.Dispose()
                        sctRot.Dispose()
                    End If
                Next
            Next
        End If

    End Sub

    '####################################################################################################

    'Setuno
    Private Sub InitTeki1_1_BW_Setuno_V2_Val1_0_0()
        ' Performs the same full reset as the Val0 version, but on the separate Val1 arrays, so
        ' that set of projectiles starts idle and parked off screen with its launch counters at
        ' zero.
        Dim i, j As Integer
        For i = 0 To 64
            For j = 0 To 39
                ch_Teki1_1_BW_Setuno_V2_Val1_0_0_x(i, j) = B640 + 2550 'OFF screnn x
                ch_Teki1_1_BW_Setuno_V2_Val1_0_0_y(i, j) = (B720 - 10) / 2 'OFF screnn y
                ch_Teki1_1_BW_Setuno_V2_Val1_0_0_dx(i, j) = 0
                ch_Teki1_1_BW_Setuno_V2_Val1_0_0_dy(i, j) = 0
                ch_Teki1_1_BW_Setuno_V2_Val1_0_0_dr(i, j) = 0
                ch_Teki1_1_BW_Setuno_V2_Val1_0_0_drt(i, j) = 0
                ch_Teki1_1_BW_Setuno_V2_Val1_0_0_acnt(i, j) = 0
                ch_Teki1_1_BW_Setuno_V2_Val1_0_0_stf(i, j) = 0
                ch_Teki1_1_BW_Setuno_V2_Val1_0_0_bonbon(i, j) = 0
                ch_Teki1_1_BW_Setuno_V2_Val1_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_BW_Setuno_V2_Val1_0_0_active(i, j) = 0
            Next
            ch_Teki1_1_BW_Setuno_V2_Val1_0_0_cnt(i) = 0
        Next
    End Sub

End Class
