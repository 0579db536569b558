' Places objects of one pattern in pairs around an owning entry indexed by Kazu0.
' SetTeki1_1_BW_V2_Val0_0_0 advances that entry's counter once per call and, every fourth count,
' passes slot i to PutTeki1_1_BW_V2_Val0_0_0 for both the left slot i and the mirrored right slot
' 20 + i. Put fills a slot only while its active flag is 0: it takes the start position from the
' owner's Px/Py and Rt1_* values, using a formula chosen by m_Back_No and the Kazu0 range, then
' sets a fixed step and direction, clears the per-slot counters and marks the slot active.
' Per-slot arrays are indexed (Kazu0, Kazu1), and the counter cnt is indexed by Kazu0 alone. For
' each m_Back_No value, the Kazu0 ranges that Set accepts are the same ones Put has formulas for.
Option Strict Off
Option Explicit On

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

    '敵1


    '敵1_1_BW_V2_Val0_0_0 ﾊﾟﾀｰﾝ
    Private Sub PutTeki1_1_BW_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' A slot that is still active is left untouched, so a pair whose turn comes while it is
        ' still in use is skipped until the counter cycles round again.
        If ch_Teki1_1_BW_V2_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            ' Exactly one of the three m_Back_No blocks applies. If Kazu0 falls outside every
            ' range in that block, x and y keep their previous values, but the code below still
            ' resets and activates the slot.
            If m_Back_No = 1 Then
                ' In every linear branch below, the left x (Kazu1 0-19) and the right x (Kazu1
                ' 20-39) are mirror images about Px + 15, while both sides share the same y.
                If Kazu0 >= 8 And Kazu0 <= 10 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Worked example: with Rt1_2 = 10, left x = Px - 25 - 5 = Px - 30 and
                        ' right x = Px + 55 + 5 = Px + 60, which centres the pair on Px + 15. A
                        ' larger Rt1_2 spreads the two sides further apart.
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 40
                        ' y = Py - 105 + 9.4 * Rt1_3, so the pair moves down as Rt1_3 grows. For
                        ' example, Rt1_3 = 5 gives Py - 58.
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 43 - 47 + 9.4 * ch_Teki1_1_Rt1_3(Kazu0)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 40
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 43 - 47 + 9.4 * ch_Teki1_1_Rt1_3(Kazu0)
                    End If
                End If
                ' The x offsets here are the same as in the 8-10 range, but y is a fixed Py - 176
                ' with no Rt1_3 term.
                If Kazu0 >= 11 And Kazu0 <= 15 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 40
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 43 - 118
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 40
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 43 - 118
                    End If
                End If
                ' Left x reduces to Px + 15 - 0.9 * Rt1_2 - 2.5 * Rt1_3 and right x to Px + 15
                ' plus the same terms, so the spread depends on two values.
                If Kazu0 >= 28 And Kazu0 <= 30 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 60
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 38 + 70 - 7 * ch_Teki1_1_Rt1_3(Kazu0)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 2.5 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 38 + 70 - 7 * ch_Teki1_1_Rt1_3(Kazu0)
                    End If
                End If
                ' Same x as the 28-30 range, but y follows Rt1_4 instead of Rt1_3: y = Py + 52 - 7
                ' * Rt1_4.
                If Kazu0 >= 31 And Kazu0 <= 37 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.9 * ch_Teki1_1_Rt1_2(Kazu0) - 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 60
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 38 + 70 - 7 * ch_Teki1_1_Rt1_4(Kazu0)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 2.5 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 38 + 70 - 7 * ch_Teki1_1_Rt1_4(Kazu0)
                    End If
                End If
                ' Left x is Px - 95 - 0.8 * Rt1_2 - 2.2 * Rt1_3 and right x is Px + 125 plus the
                ' same terms, still symmetric about Px + 15. Both sides share a fixed y of Py -
                ' 210.
                If Kazu0 >= 41 And Kazu0 <= 43 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 40 - 55 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.2 * ch_Teki1_1_Rt1_3(Kazu0)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 164
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 40 + 55 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.2 * ch_Teki1_1_Rt1_3(Kazu0) + 110
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 164
                    End If
                End If
            End If
            If m_Back_No = 2 Then
                ' The fixed pair sits at Px - 3 and Px + 33, 18 either side of Px + 15, with y =
                ' Py - 48.
                If Kazu0 >= 3 And Kazu0 <= 7 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 18
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 33
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 18
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 33
                    End If
                End If
                ' Left x is Px - 35 - 0.4 * Rt1_2 and right x is Px + 65 + 0.4 * Rt1_2, with y =
                ' Py - 37. The 28-30 range below uses identical formulas.
                If Kazu0 >= 8 And Kazu0 <= 10 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 + 9
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 50
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 + 9
                    End If
                End If
                ' Only Kazu0 = 15 takes this branch. The spread grows with both Rt1_2 and Rt1_3
                ' around Px + 15, and y is a fixed Py - 93.
                If Kazu0 = 15 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) - 3.3 * ch_Teki1_1_Rt1_3(Kazu0) + 30
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 47
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 3.3 * ch_Teki1_1_Rt1_3(Kazu0) + 30
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 47
                    End If
                End If
                ' Here both sides sit on a circle of radius 30 centred at (Px + 15, Py + 15). The
                ' angles are in degrees and are converted to radians for Math.Cos/Math.Sin.
                If Kazu0 >= 16 And Kazu0 <= 27 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' The left slot starts at 240 degrees and the right at 300, so they stay
                        ' 60 degrees apart while 1.5 * Rt1_10 turns both. Worked example: Rt1_10 =
                        ' 20 moves the left slot to 270 degrees, giving x = Px + 15 and y = Py +
                        ' 15 - 30 = Py - 15.
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 30 * Math.Cos((240 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 30 * Math.Sin((240 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 30 * Math.Cos((300 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 30 * Math.Sin((300 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                End If
                If Kazu0 >= 28 And Kazu0 <= 30 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 25 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 + 9
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 50
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 + 9
                    End If
                End If
                ' Left x is Px - 62 - 1.5 * Rt1_2 and right x is Px + 92 + 1.5 * Rt1_2, with a
                ' fixed y of Py - 153.
                If Kazu0 >= 37 And Kazu0 <= 40 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 1.5 * ch_Teki1_1_Rt1_2(Kazu0) + 50 - 27
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 55 - 83
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 1.5 * ch_Teki1_1_Rt1_2(Kazu0) + 50 + 27
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 55 - 83
                    End If
                End If
            End If
            If m_Back_No = 3 Then
                ' Two separate Kazu0 ranges share the same radius-30 circle. As with m_Back_No =
                ' 2, the angle grows with Rt1_10.
                If (Kazu0 >= 0 And Kazu0 <= 4) Or (Kazu0 >= 25 And Kazu0 <= 27) Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 30 * Math.Cos((240 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 30 * Math.Sin((240 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 30 * Math.Cos((300 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 30 * Math.Sin((300 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                End If
                ' The angle term is subtracted here, so the pair turns the opposite way from the
                ' branch above. The next two ranges reuse this form with radii 60 and 95.
                If Kazu0 >= 5 And Kazu0 <= 12 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 30 * Math.Cos((240 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 30 * Math.Sin((240 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 30 * Math.Cos((300 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 30 * Math.Sin((300 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                End If
                ' At radius 60 with Rt1_10 = 0, the left slot sits at cos 240 = -0.5 and sin 240 ≈
                ' -0.866, giving x = Px - 15 and y ≈ Py - 37.
                If Kazu0 >= 13 And Kazu0 <= 19 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 60 * Math.Cos((240 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 60 * Math.Sin((240 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 60 * Math.Cos((300 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 60 * Math.Sin((300 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                End If
                If Kazu0 >= 20 And Kazu0 <= 24 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 95 * Math.Cos((240 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 95 * Math.Sin((240 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 95 * Math.Cos((300 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 95 * Math.Sin((300 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                End If
                ' Left x is Px - 52 - 1.4 * Rt1_2 and right x is Px + 82 + 1.4 * Rt1_2, with y =
                ' Py - 52.
                If Kazu0 >= 28 And Kazu0 <= 30 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 1.4 * ch_Teki1_1_Rt1_2(Kazu0) + 13
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 65 + 13
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 1.4 * ch_Teki1_1_Rt1_2(Kazu0) + 67
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 65 + 13
                    End If
                End If
                ' Same shape as the 28-30 range, but with a 2.2 factor on Rt1_2 and y raised by a
                ' further 50, to Py - 102.
                If Kazu0 >= 31 And Kazu0 <= 35 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 - 2.2 * ch_Teki1_1_Rt1_2(Kazu0) + 13
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 65 - 50 + 13
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 2.2 * ch_Teki1_1_Rt1_2(Kazu0) + 67
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 65 - 50 + 13
                    End If
                End If
                ' Left x is Px - 30 - 0.8 * Rt1_2 - 3.1 * Rt1_3 and right x is Px + 60 plus the
                ' same terms, with y = Py - 62.
                If Kazu0 >= 41 And Kazu0 <= 43 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 30 - 15
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 14 - 37 + 4
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 30 + 15
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 14 - 37 + 4
                    End If
                End If
                ' This adds an Rt1_4 term to the spread: left x = Px - 61 - (0.8 * Rt1_2 + 3.1 *
                ' Rt1_3 + 3.2 * Rt1_4) and right x = Px + 91 plus that sum, with y = Py - 121.
                If Kazu0 = 44 Or Kazu0 = 45 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 3.1 * ch_Teki1_1_Rt1_3(Kazu0) - 3.2 * ch_Teki1_1_Rt1_4(Kazu0) + 50 - 26
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 14 - 37 - 60 + 5
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 3.2 * ch_Teki1_1_Rt1_4(Kazu0) + 50 + 26
                        ch_Teki1_1_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 14 - 37 - 60 + 5
                    End If
                End If
            End If
            ' Every slot gets the same step of 14 on both axes, whatever branch set its position.
            If Kazu1 >= 0 And Kazu1 <= 39 Then
                ch_Teki1_1_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = 14
                ch_Teki1_1_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = 14
            End If
            If Kazu1 >= 0 And Kazu1 <= 39 Then
                ' This value is numerically 3π/2 radians, i.e. 270 degrees, and is the same for
                ' all 40 slots.
                ch_Teki1_1_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = 4.71238898038469
            End If

            ' These per-slot counters and flags are cleared so a reused slot does not carry state
            ' from its previous use.
            ch_Teki1_1_BW_V2_Val0_0_0_drt(Kazu0, Kazu1) = 0 : ch_Teki1_1_BW_V2_Val0_0_0_acnt(Kazu0, Kazu1) = 0 : ch_Teki1_1_BW_V2_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_BW_V2_Val0_0_0_bonbon(Kazu0, Kazu1) = 0 : ch_Teki1_1_BW_V2_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Setting active to 1 last means the guard at the top of this method refuses this slot
            ' until something else clears the flag.
            ch_Teki1_1_BW_V2_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' This fires the pair (i, 20 + i) when the owner's counter equals 4 * i, so with i looping
    ''' 0-19 at most one pair is placed per call.
    ''' </summary>
    Private Sub SetPtn4Teki1_1_BW_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 4 * i Then
            Call PutTeki1_1_BW_V2_Val0_0_0(Kazu0, i)
            Call PutTeki1_1_BW_V2_Val0_0_0(Kazu0, 20 + i)
        End If
    End Sub
    ''' <summary>
    ''' This works like the four-count version but on multiples of five. It uses the same counter,
    ''' so it depends on that counter's reset point.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_BW_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 5 * i Then
            Call PutTeki1_1_BW_V2_Val0_0_0(Kazu0, i)
            Call PutTeki1_1_BW_V2_Val0_0_0(Kazu0, 20 + i)
        End If
    End Sub
    ''' <summary>
    ''' Each call advances this owner's counter by one and places at most one mirrored pair,
    ''' according to m_Back_No and whether Kazu0 is in a handled range.
    ''' </summary>
    Private Sub SetTeki1_1_BW_V2_Val0_0_0(ByVal Kazu0 As Integer)
        ' The increment happens before the match test, so from a counter of 0 the values tested
        ' run 1 to 76.
        ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) + 1
        If m_Back_No = 1 Then
            ' These ranges match the branches in the m_Back_No = 1 block of the placement method,
            ' so every accepted owner gets a computed position.
            If (Kazu0 >= 8 And Kazu0 <= 15) Or (Kazu0 >= 28 And Kazu0 <= 37) Or (Kazu0 >= 41 And Kazu0 <= 43) Then
                ' Each of the 20 indices is compared with the current count, but only the one
                ' where cnt = 4 * i places a pair.
                For i As Integer = 0 To 19 Step 1
                    Call SetPtn4Teki1_1_BW_V2_Val0_0_0(Kazu0, i)
                Next
                ' The reset happens right after a count of 76 has matched i = 19. The next call
                ' therefore goes back to 1, making a cycle of 76 calls in which the pairs for i =
                ' 1 to 19 are tried every four calls.
                If ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) >= 4 * 19 Then
                    ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 2 Then
            ' These ranges are the union of the Kazu0 ranges handled in the m_Back_No = 2
            ' placement block.
            If (Kazu0 >= 3 And Kazu0 <= 10) Or (Kazu0 = 15) Or (Kazu0 >= 16 And Kazu0 <= 30) Or (Kazu0 >= 37 And Kazu0 <= 40) Then
                For i As Integer = 0 To 19 Step 1
                    Call SetPtn4Teki1_1_BW_V2_Val0_0_0(Kazu0, i)
                Next
                ' The same 76-call cycle as for m_Back_No = 1.
                If ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) >= 4 * 19 Then
                    ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 3 Then
            ' This covers 0-35 and 41-45, which together span every Kazu0 range in the m_Back_No =
            ' 3 placement block.
            If (Kazu0 >= 0 And Kazu0 <= 35) Or (Kazu0 >= 41 And Kazu0 <= 45) Then
                For i As Integer = 0 To 19 Step 1
                    Call SetPtn4Teki1_1_BW_V2_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) >= 4 * 19 Then
                    ' This reset keeps the counter inside 1 to 76, so the multiples of four that
                    ' the pattern checks keep coming round.
                    ch_Teki1_1_BW_V2_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub

End Class
