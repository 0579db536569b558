' Spawns, steers and moves a pool of enemy bullets kept in two-dimensional Form1 arrays, indexed
' by a source (Kazu0, 0 to 64 in the move loop) and a slot (0 to 59) that falls into one of three
' streams of 20 slots each. Each call to SetTeki1_1_C_R_V3_Val0_0_0 advances one source's counter
' and, through SetPtn5, asks PutTeki1_1_C_R_V3_Val0_0_0 for one bullet per stream every fifth
' count; Put fills in position, heading, speed and flags only for a free slot.
' MoveTeki1_1_C_R_V3_Val0_0_0 steps every active slot along its heading, frees slots that leave
' the play area and flags the player ship on overlap. The Move_Ptn_No1 routines change a slot's
' heading between those steps, and m_Back_No (1, 2 or 3) selects which sources fire and from
' where.
Option Strict Off
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Places one bullet for source Kazu0 in slot Kazu1, taking its start point from the source's
    ''' Px/Py and its Rt1_* values. The slot's stream (0-19, 20-39 or 40-59) fixes the heading
    ''' offset. Headings in dr are stored in radians and measured so that MoveTeki adds cos(dr) to x
    ''' and sin(dr) to y.
    ''' </summary>
    Private Sub PutTeki1_1_C_R_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' A slot that is still flying is left untouched, so a bullet only reuses its slot after
        ' MoveTeki has set active back to 0.
        If ch_Teki1_1_C_R_V3_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            ' Each m_Back_No block sets x, y and dr only for its listed Kazu0 values; the speed
            ' and flag resets after the three blocks run for any free slot.
            If m_Back_No = 1 Then
                If Kazu0 >= 8 And Kazu0 <= 15 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' The constants fold to fixed offsets: x = Px + 55 + 0.5*Rt1_2 and y = Py
                        ' + 55 + 9.4*Rt1_3. For example, Rt1_2 = 10 and Rt1_3 = 2 give (Px + 60,
                        ' Py + 73.8).
                        ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 40
                        ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 43 - 47 + 9.4 * ch_Teki1_1_Rt1_3(Kazu0) + 160
                    End If
                    ' The three streams leave at 90, 98 and 106 degrees minus Rt1_10, so they are
                    ' 8 degrees apart. With Rt1_10 = 10 this gives 80, 88 and 96 degrees, or about
                    ' 1.396, 1.536 and 1.676 radians.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 - ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 - ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (106 - ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
                If Kazu0 >= 28 And Kazu0 <= 30 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 + 0.3 * ch_Teki1_1_Rt1_2(Kazu0) + 20
                        ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 30 - 20 + 2 * ch_Teki1_1_Rt1_3(Kazu0) + 50
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 - ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 - ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (106 - ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
                If Kazu0 >= 31 And Kazu0 <= 37 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' The start point lies on a circle of radius 56 at the same angle the 0-19
                        ' stream uses for its heading, so those bullets leave from the rim along
                        ' their own direction. With Rt1_10 = 0 the angle is 90 degrees, cos is 0
                        ' and sin is 1, giving x = Px + 15 and y = Py + 184.
                        ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 56 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 66 + 47 + 30 + 56 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                    ' Here Rt1_10 is scaled by 1.5, matching the angle used for the circle above.
                    ' Rt1_10 = 20 turns the first stream to 60 degrees.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (106 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 31 + 27 - 30 + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 60
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (106 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
            End If 'm_Back_No = 1

            ' In this background, source 15 uses no circle, and its y offset folds to a constant:
            ' Py + 176.
            If m_Back_No = 2 Then
                If Kazu0 = 15 Then 'ok
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 3.3 * ch_Teki1_1_Rt1_3(Kazu0) + 4.6 * ch_Teki1_1_Rt1_4(Kazu0) + 30
                        ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 47 + 29 + 240
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (106 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
                If Kazu0 >= 37 And Kazu0 <= 40 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' The constants fold to x = Px + 55 + 1.5*Rt1_2 + 5.7*Rt1_3 + 83*cos(a)
                        ' and y = Py + 11 + 83*sin(a), with a = 90 - 1.5*Rt1_10 degrees.
                        ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 1.5 * ch_Teki1_1_Rt1_2(Kazu0) + 5.7 * ch_Teki1_1_Rt1_3(Kazu0) + 15 + 25 + 83 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 55 - 83 + 63 + 71 + 30 + 83 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    ' The third stream here uses 82 instead of 106, so the streams sit at 90, 98
                    ' and 82 degrees: one 8 degrees to each side of the first.
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (82 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' The offsets fold to x = Px + 45 + Rt1_2 + 3*Rt1_3 and y = Py + 309.
                        ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + ch_Teki1_1_Rt1_2(Kazu0) + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 5 + 25
                        ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 23 - 44 + 91 + 300
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (82 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
            End If 'm_Back_No = 2

            ' For sources 20-35 in this background, the stream headings step downward (82, 74, 66)
            ' rather than upward.
            If m_Back_No = 3 Then
                If Kazu0 >= 20 And Kazu0 <= 24 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 1.1 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ' The y offset folds to Py + 14, and x has no Rt1_3 term.
                        ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 + 60
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (82 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (74 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (66 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
                If Kazu0 >= 28 And Kazu0 <= 30 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' This uses the same circle placement as the other ring spawns, with
                        ' radius 41. Both sources 28-30 and 31-35 use radius 41, but their base
                        ' offsets differ: y is Py + 15 here and Py - 35 below.
                        ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 1.4 * ch_Teki1_1_Rt1_2(Kazu0) + 25 + 15 + 41 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 20 + 41 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (82 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (74 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (66 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
                If Kazu0 >= 31 And Kazu0 <= 35 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 2.2 * ch_Teki1_1_Rt1_2(Kazu0) + 25 + 15 + 41 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 65 - 50 + 60 + 20 + 41 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (82 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (74 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (66 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
                ' Sources 41-45 return to the 90/98/82 stream spread and start on a circle of
                ' radius 38.
                If Kazu0 >= 41 And Kazu0 <= 45 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 15 + 15 + 38 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 14 - 37 + 48 + 18 + 38 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (82 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ch_Teki1_1_C_R_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + 0.1 * ch_Teki1_1_Rt1_2(Kazu0) + 25
                        ch_Teki1_1_C_R_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 16 + 23 + 60
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (82 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
            End If 'm_Back_No = 3
            ' Both speed components are 13 per move step. MoveTeki multiplies them by cos and sin
            ' of dr, so a heading of 60 degrees advances x by 6.5 and y by about 11.26 per step.
            If Kazu1 >= 0 And Kazu1 <= 59 Then
                ch_Teki1_1_C_R_V3_Val0_0_0_dx(Kazu0, Kazu1) = 13
                ch_Teki1_1_C_R_V3_Val0_0_0_dy(Kazu0, Kazu1) = 13
            End If
            ' Clearing drt restarts the Move_Ptn_No1 timer, so every newly placed bullet begins at
            ' that routine's first phase.
            ch_Teki1_1_C_R_V3_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_R_V3_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_R_V3_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_R_V3_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_R_V3_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Setting active last marks the slot as taken. MoveTeki moves only slots with active =
            ' 1, and Put skips them until they are freed again.
            ch_Teki1_1_C_R_V3_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Places slot i of all three streams (i, 20 + i and 40 + i) at once, but only on the count
    ''' that equals 5*i. This makes slot i fire at a fixed point in each counter cycle.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_C_R_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_R_V3_Val0_0_0_cnt(Kazu0) = 5 * i Then                                               '←newチェックⅢ-0 Ok
            Call PutTeki1_1_C_R_V3_Val0_0_0(Kazu0, i)                                                      '←ptn1チェック Ok
            Call PutTeki1_1_C_R_V3_Val0_0_0(Kazu0, 20 + i)                                                 '←ptn2チェック Ok
            Call PutTeki1_1_C_R_V3_Val0_0_0(Kazu0, 40 + i)                                                 '←ptn3チェック Ok
        End If
    End Sub
    ''' <summary>
    ''' Same as SetPtn5, but it fires at counts that are multiples of 3, so slot i comes up at count
    ''' 3*i.
    ''' </summary>
    Private Sub SetPtn3Teki1_1_C_R_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_R_V3_Val0_0_0_cnt(Kazu0) = 3 * i Then                                               '←newチェックⅢ-0 Ok
            Call PutTeki1_1_C_R_V3_Val0_0_0(Kazu0, i)                                                      '←ptn1チェック Ok
            Call PutTeki1_1_C_R_V3_Val0_0_0(Kazu0, 20 + i)                                                 '←ptn2チェック Ok
            Call PutTeki1_1_C_R_V3_Val0_0_0(Kazu0, 40 + i)                                                 '←ptn3チェック Ok
        End If
    End Sub
    ''' <summary>
    ''' Advances the spawn counter for source Kazu0 and places the three-stream volley that matches
    ''' the new count. This happens only when the source is listed for the current m_Back_No.
    ''' </summary>
    Private Sub SetTeki1_1_C_R_V3_Val0_0_0(ByVal Kazu0 As Integer)
        Dim i As Integer

        ' The counter rises before any check and on every call, even for sources the current
        ' background does not list.
        ch_Teki1_1_C_R_V3_Val0_0_0_cnt(Kazu0) += 1 'カウント
        If m_Back_No = 1 Then
            ' These are the same Kazu0 ranges that Put handles for m_Back_No = 1, so every volley
            ' started here gets a position and heading there.
            If (Kazu0 >= 8 And Kazu0 <= 15) Or (Kazu0 >= 28 And Kazu0 <= 37) Or Kazu0 = 56 Then
                For i = 0 To 19
                    Call SetPtn5Teki1_1_C_R_V3_Val0_0_0(Kazu0, i)
                Next i
                ' After a reset to 0, the next calls see counts 1, 2, 3 and so on. Slot i fires at
                ' count 5*i, so i = 1 fires at 5 and i = 19 at 95. On that 95th count the counter
                ' wraps back to 0, and the cycle repeats every 95 calls.
                If ch_Teki1_1_C_R_V3_Val0_0_0_cnt(Kazu0) >= 19 * 5 Then ch_Teki1_1_C_R_V3_Val0_0_0_cnt(Kazu0) = 0
            End If
        End If

        If m_Back_No = 2 Then
            If Kazu0 = 15 Or (Kazu0 >= 37 And Kazu0 <= 40) Or Kazu0 = 56 Then
                For i = 0 To 19
                    Call SetPtn5Teki1_1_C_R_V3_Val0_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_C_R_V3_Val0_0_0_cnt(Kazu0) >= 19 * 5 Then ch_Teki1_1_C_R_V3_Val0_0_0_cnt(Kazu0) = 0
            End If
        End If

        If m_Back_No = 3 Then
            If (Kazu0 >= 20 And Kazu0 <= 24) Or (Kazu0 >= 28 And Kazu0 <= 35) Or (Kazu0 >= 41 And Kazu0 <= 45) Or Kazu0 = 56 Then
                For i = 0 To 19
                    Call SetPtn5Teki1_1_C_R_V3_Val0_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_C_R_V3_Val0_0_0_cnt(Kazu0) >= 19 * 5 Then ch_Teki1_1_C_R_V3_Val0_0_0_cnt(Kazu0) = 0
            End If
        End If

    End Sub
    ''' <summary>
    ''' Turns slot (ie0, ie1) to a fixed heading given in whole degrees, which are converted to
    ''' radians for MoveTeki.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_C_R_V3_1_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer)
        ch_Teki1_1_C_R_V3_Val0_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180
    End Sub
    ''' <summary>
    ''' Steers one slot through three timed phases counted by drt, one tick per call. Ticks 1-11
    ''' hold the heading at KakuDo0. Ticks 12-74 turn it by KakuDo1 degrees per tick, and ticks
    ''' 75-400 turn it by KakuDo2 per tick.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_C_R_V3_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)
        ch_Teki1_1_C_R_V3_Val0_0_0_drt(ie0, ie1) += 1
        ' Heading is snapped, not added, during the first 11 ticks, so any heading Put set is
        ' replaced by KakuDo0.
        If ch_Teki1_1_C_R_V3_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_C_R_V3_Val0_0_0_drt(ie0, ie1) <= 11 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180
        ' This phase lasts 63 ticks. For example, KakuDo1 = 0.5 adds 31.5 degrees in total.
        If ch_Teki1_1_C_R_V3_Val0_0_0_drt(ie0, ie1) >= 12 And ch_Teki1_1_C_R_V3_Val0_0_0_drt(ie0, ie1) <= 74 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(ie0, ie1) += KakuDo1 * Math.PI / 180
        ' This phase runs 326 ticks, so a steady KakuDo2 of 1 adds 326 degrees.
        If ch_Teki1_1_C_R_V3_Val0_0_0_drt(ie0, ie1) >= 75 And ch_Teki1_1_C_R_V3_Val0_0_0_drt(ie0, ie1) <= 400 Then ch_Teki1_1_C_R_V3_Val0_0_0_dr(ie0, ie1) += KakuDo2 * Math.PI / 180
        ' Resetting to 0 means the next call counts tick 1 again, which snaps the heading back to
        ' KakuDo0 and restarts the cycle.
        If ch_Teki1_1_C_R_V3_Val0_0_0_drt(ie0, ie1) >= 401 Then ch_Teki1_1_C_R_V3_Val0_0_0_drt(ie0, ie1) = 0
    End Sub
    ''' <summary>
    ''' Advances every active bullet by one step, frees those that leave the play area, and tests
    ''' the rest against the player ship's box.
    ''' </summary>
    Private Sub MoveTeki1_1_C_R_V3_Val0_0_0()
        Dim i0 As Integer
        Dim i1 As Integer
        ' The loop bounds mean every ch_Teki1_1_C_R_V3_Val0_0_0 array must have at least 65 rows
        ' and 60 columns.
        For i0 = 0 To 64
            For i1 = 0 To 59
                If ch_Teki1_1_C_R_V3_Val0_0_0_active(i0, i1) = 1 Then
                    ' Heading is applied as cos for x and sin for y, so dr = 90 degrees moves only
                    ' along y, by dy per step.
                    ch_Teki1_1_C_R_V3_Val0_0_0_x(i0, i1) += ch_Teki1_1_C_R_V3_Val0_0_0_dx(i0, i1) * Math.Cos(ch_Teki1_1_C_R_V3_Val0_0_0_dr(i0, i1))
                    ch_Teki1_1_C_R_V3_Val0_0_0_y(i0, i1) += ch_Teki1_1_C_R_V3_Val0_0_0_dy(i0, i1) * Math.Sin(ch_Teki1_1_C_R_V3_Val0_0_0_dr(i0, i1))
                    ' A bullet is cleared once it is 130 beyond either side of the B640 + 2 * WG
                    ' width, or 60 beyond the top or bottom of B720.
                    If ch_Teki1_1_C_R_V3_Val0_0_0_x(i0, i1) <= -130 Or ch_Teki1_1_C_R_V3_Val0_0_0_x(i0, i1) >= B640 + WG * 2 + 130 Or ch_Teki1_1_C_R_V3_Val0_0_0_y(i0, i1) <= -60 Or ch_Teki1_1_C_R_V3_Val0_0_0_y(i0, i1) >= B720 + 60 Then
                        ' A freed slot is parked far to the right with zero speed. Put sets a new
                        ' position and speed when the slot is next used.
                        ch_Teki1_1_C_R_V3_Val0_0_0_x(i0, i1) = B640 + 2550
                        ch_Teki1_1_C_R_V3_Val0_0_0_y(i0, i1) = (B720 - 10) / 2
                        ch_Teki1_1_C_R_V3_Val0_0_0_dx(i0, i1) = 0 : ch_Teki1_1_C_R_V3_Val0_0_0_dy(i0, i1) = 0
                        ch_Teki1_1_C_R_V3_Val0_0_0_active(i0, i1) = 0
                    End If
                    ' The ship test only runs for bullets at a positive x.
                    If ch_Teki1_1_C_R_V3_Val0_0_0_x(i0, i1) > 0 Then
                        ' The test is skipped when the ship is inactive or already hit.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box spans x from Px + 20 to Px + 50 and y from Py + 30 to Py
                            ' + 70, a 30 by 40 area offset from the ship's Px/Py.
                            If ch_Teki1_1_C_R_V3_Val0_0_0_x(i0, i1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_R_V3_Val0_0_0_x(i0, i1) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_C_R_V3_Val0_0_0_y(i0, i1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_R_V3_Val0_0_0_y(i0, i1) <= ch_Jiki1_1_Py + 70 Then
                                    ' Only the ship is flagged as hit; the bullet's own flags are
                                    ' not changed here.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next i1
        Next i0
    End Sub

End Class
