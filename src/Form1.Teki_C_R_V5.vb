' Manages a pool of enemy shells. A per-emitter counter releases volleys of five shells that fan
' out 8 degrees apart. Each shell is placed on a circle or fixed offset around its emitter and
' given a heading. The per-frame pass then moves every active shell along its heading, retires it
' past the margins and tests it against the player ship, and the draw pass renders it rotated to
' that heading. All state lives in arrays indexed by emitter (0–64) and slot (0–99), with slots i,
' i+20, i+40, i+60, i+80 forming one volley. Which emitters fire and which sprites appear depends
' on m_Back_No.
Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Arms one shell in slot Kazu1 of emitter Kazu0 only when that slot is not already in flight,
    ''' so a live shell is never overwritten and that volley member is skipped. Start point and
    ''' heading depend on m_Back_No and the emitter index. The heading also depends on which block
    ''' of twenty slots Kazu1 falls in, giving five directions 8 degrees apart.
    ''' </summary>
    Private Sub PutTeki1_1_C_R_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        If ch_Teki1_1_C_R_V5_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 1 Then
                If Kazu0 = 15 Then
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ' Start point lies on a circle of radius 92 around (Px+15, Py+15) at 1.5 *
                        ' Rt1_10 degrees; e.g. Rt1_10 = 20 gives 30 degrees, about (Px+94.7,
                        ' Py+61).
                        ch_Teki1_1_C_R_V5_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) + 15) + 92 * Math.Cos(1.5 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180)
                        ch_Teki1_1_C_R_V5_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) + 15) + 92 * Math.Sin(1.5 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Blocks of twenty slots get base headings 45, 37, 29, 21 and 13 degrees,
                        ' shifted by -1.5 * Rt1_10. With Rt1_10 = 20 a volley heads at 15, 7, -1,
                        ' -9 and -17 degrees, turning opposite to the start angle.
                        ch_Teki1_1_C_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (45 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (37 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        ch_Teki1_1_C_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (29 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        ch_Teki1_1_C_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (21 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 80 And Kazu1 <= 99 Then
                        ch_Teki1_1_C_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (13 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
            End If
            If m_Back_No = 2 Then
                If Kazu0 >= 11 And Kazu0 <= 14 Then
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ' For emitters 11–14 the circle has radius 72 and starts at 45 degrees,
                        ' and the angle grows with Rt1_10 instead of shrinking.
                        ch_Teki1_1_C_R_V5_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) + 15) + 72 * Math.Cos(((45) + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_C_R_V5_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) + 15) + 72 * Math.Sin(((45) + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Base headings run 65 down to 33 in steps of 8, plus 1.5 * Rt1_10, so
                        ' here the fan turns in the same sense as the start point.
                        ch_Teki1_1_C_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (65 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (57 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        ch_Teki1_1_C_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (49 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        ch_Teki1_1_C_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (41 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 80 And Kazu1 <= 99 Then
                        ch_Teki1_1_C_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (33 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
                If Kazu0 = 15 Then
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ' The constant terms reduce to Px + 133, plus weighted Rt1_2, Rt1_3 and
                        ' Rt1_4 terms and a radius-80 circle at 90 - 1.5 * Rt1_10 degrees; at
                        ' Rt1_10 = 0 the point sits straight below that offset.
                        ch_Teki1_1_C_R_V5_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 65 + 80) + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 3.3 * ch_Teki1_1_Rt1_3(Kazu0) + 4.6 * ch_Teki1_1_Rt1_4(Kazu0) + 38 + 40 + 40 + 80 * Math.Cos(((90) - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ' The vertical constants sum to Py + 37 before the circle term is added.
                        ch_Teki1_1_C_R_V5_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 15 - 31 - 47 + 29 + 39 + 32 + 30) + 80 * Math.Sin(((90) - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' The first block's heading equals the circle angle of the start point, so
                        ' those shells fly straight out from the circle's centre; later blocks
                        ' trail by 8, 16, 24 and 32 degrees.
                        ch_Teki1_1_C_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = ((90) - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (82 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        ch_Teki1_1_C_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (74 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        ch_Teki1_1_C_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (66 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 80 And Kazu1 <= 99 Then
                        ch_Teki1_1_C_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (58 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
                If Kazu0 >= 37 And Kazu0 <= 40 Then
                    If Kazu1 >= 0 And Kazu1 <= 99 Then
                        ' Emitters 37–40 use no circle: x reduces to Px + 55 plus weighted Rt1_2
                        ' and Rt1_3 terms.
                        ch_Teki1_1_C_R_V5_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 25 + 40) + 1.5 * ch_Teki1_1_Rt1_2(Kazu0) + 5.7 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ' The constants sum to Py + 210, so the start height does not depend on
                        ' any rotation value.
                        ch_Teki1_1_C_R_V5_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 15 - 55 - 83 + 63 + 300)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Same five-way fan as emitter 15 in this background.
                        ch_Teki1_1_C_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = ((90) - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (82 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        ch_Teki1_1_C_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (74 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        ch_Teki1_1_C_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (66 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 80 And Kazu1 <= 99 Then
                        ch_Teki1_1_C_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = (58 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
            End If

            ' Every new shell moves 13 pixels per frame along its heading, because the move pass
            ' scales dx and dy by the cosine and sine of dr.
            If Kazu1 >= 0 And Kazu1 <= 99 Then
                ch_Teki1_1_C_R_V5_Val0_0_0_dx(Kazu0, Kazu1) = 13
                ch_Teki1_1_C_R_V5_Val0_0_0_dy(Kazu0, Kazu1) = 13
            End If
            ' Clears the turn timer read by the steering routine and the other per-shell counters,
            ' then marks the slot live so the move and draw passes pick it up and later spawn
            ' calls skip it.
            ch_Teki1_1_C_R_V5_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_R_V5_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_R_V5_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_R_V5_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_R_V5_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_R_V5_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If

    End Sub

    ''' <summary>
    ''' Fires one volley, slot i in each block of twenty, when the emitter's counter equals 5 * i.
    ''' Offered every i from 0 to 19 per call, this spaces volleys five counter steps apart.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_C_R_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

        If ch_Teki1_1_C_R_V5_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_R_V5_Val0_0_0(Kazu0, i + 0)
            PutTeki1_1_C_R_V5_Val0_0_0(Kazu0, i + 20)
            PutTeki1_1_C_R_V5_Val0_0_0(Kazu0, i + 40)
            PutTeki1_1_C_R_V5_Val0_0_0(Kazu0, i + 60)
            PutTeki1_1_C_R_V5_Val0_0_0(Kazu0, i + 80)
        End If

    End Sub

    ''' <summary>
    ''' Same as the five-step pattern but matches at 3 * i, so with i = 0..19 volleys fall at counts
    ''' 0 to 57, three steps apart.
    ''' </summary>
    Private Sub SetPtn3Teki1_1_C_R_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

        If ch_Teki1_1_C_R_V5_Val0_0_0_cnt(Kazu0) = 3 * i Then
            PutTeki1_1_C_R_V5_Val0_0_0(Kazu0, i + 0)
            PutTeki1_1_C_R_V5_Val0_0_0(Kazu0, i + 20)
            PutTeki1_1_C_R_V5_Val0_0_0(Kazu0, i + 40)
            PutTeki1_1_C_R_V5_Val0_0_0(Kazu0, i + 60)
            PutTeki1_1_C_R_V5_Val0_0_0(Kazu0, i + 80)
        End If

    End Sub

    ''' <summary>
    ''' Advances the emitter's counter once per call, then offers every i to the five-step pattern;
    ''' since the counter matches at most one 5 * i, at most one volley fires per call.
    ''' </summary>
    Private Sub SetTeki1_1_C_R_V5_Val0_0_0(ByVal Kazu0 As Integer)
        Dim i As Integer

        ' The increment happens before matching and the reset to 0 after it. Once reset, the
        ' matched counts run 1 to 95, so volleys fire at 5, 10, ..., 95 (i = 1..19) and the cycle
        ' repeats every 95 calls.
        ch_Teki1_1_C_R_V5_Val0_0_0_cnt(Kazu0) += 1
        If m_Back_No = 1 Then
            If Kazu0 = 15 Then
                For i = 0 To 19
                    SetPtn5Teki1_1_C_R_V5_Val0_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_C_R_V5_Val0_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_C_R_V5_Val0_0_0_cnt(Kazu0) = 0
            End If
        End If
        If m_Back_No = 2 Then
            ' In background 2 both emitter groups 11–15 and 37–40 fire; these are the same groups
            ' that the spawn routine positions and the draw pass renders for this background.
            If (Kazu0 >= 11 And Kazu0 <= 15) Or (Kazu0 >= 37 And Kazu0 <= 40) Then
                For i = 0 To 19
                    SetPtn5Teki1_1_C_R_V5_Val0_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_C_R_V5_Val0_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_C_R_V5_Val0_0_0_cnt(Kazu0) = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sets a shell's heading outright to KakuDo0 degrees, converted to the radians the move pass
    ''' expects.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_C_R_V5_1_Val0_0_0(ByVal Ie0 As Integer, ByVal Ie1 As Integer, ByVal KakuDo0 As Integer)

        ch_Teki1_1_C_R_V5_Val0_0_0_dr(Ie0, Ie1) = (KakuDo0) * Math.PI / 180

    End Sub

    ''' <summary>
    ''' Steers a shell over a cycle kept in drt. Steps 1–11 hold the heading at KakuDo0, steps 12–74
    ''' add KakuDo1 degrees each, and steps 75–400 add KakuDo2 each. Example: KakuDo0 = 90 and
    ''' KakuDo1 = 1 give 153 degrees after step 74 (63 turns).
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_C_R_V5_Val0_0_0(ByVal Ie0 As Integer, ByVal Ie1 As Integer, ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)

        ch_Teki1_1_C_R_V5_Val0_0_0_drt(Ie0, Ie1) += 1
        If ch_Teki1_1_C_R_V5_Val0_0_0_drt(Ie0, Ie1) >= 1 And ch_Teki1_1_C_R_V5_Val0_0_0_drt(Ie0, Ie1) <= 11 Then ch_Teki1_1_C_R_V5_Val0_0_0_dr(Ie0, Ie1) = (KakuDo0) * Math.PI / 180
        If ch_Teki1_1_C_R_V5_Val0_0_0_drt(Ie0, Ie1) >= 12 And ch_Teki1_1_C_R_V5_Val0_0_0_drt(Ie0, Ie1) <= 74 Then ch_Teki1_1_C_R_V5_Val0_0_0_dr(Ie0, Ie1) += (KakuDo1) * Math.PI / 180
        If ch_Teki1_1_C_R_V5_Val0_0_0_drt(Ie0, Ie1) >= 75 And ch_Teki1_1_C_R_V5_Val0_0_0_drt(Ie0, Ie1) <= 400 Then ch_Teki1_1_C_R_V5_Val0_0_0_dr(Ie0, Ie1) += (KakuDo2) * Math.PI / 180
        ' Resetting to 0 makes the next call's increment land on step 1, which snaps the heading
        ' back to KakuDo0 and restarts the cycle.
        If ch_Teki1_1_C_R_V5_Val0_0_0_drt(Ie0, Ie1) >= 401 Then ch_Teki1_1_C_R_V5_Val0_0_0_drt(Ie0, Ie1) = 0
    End Sub

    ''' <summary>
    ''' Runs once per frame over all 65 emitters and 100 slots. Each active shell is moved, retired
    ''' when it leaves the margins, and checked for a hit on the player ship.
    ''' </summary>
    Private Sub MoveTeki1_1_C_R_V5_Val0_0_0()
        Dim i As Integer
        Dim j As Integer

        For i = 0 To 64
            For j = 0 To 99
                If ch_Teki1_1_C_R_V5_Val0_0_0_active(i, j) = 1 Then
                    ' dr is in radians; with screen y growing downward, a heading of 90 degrees
                    ' moves the shell straight down.
                    ch_Teki1_1_C_R_V5_Val0_0_0_x(i, j) += ch_Teki1_1_C_R_V5_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_C_R_V5_Val0_0_0_dr(i, j))
                    ch_Teki1_1_C_R_V5_Val0_0_0_y(i, j) += ch_Teki1_1_C_R_V5_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_C_R_V5_Val0_0_0_dr(i, j))
                    ' A shell expires once it is 130 px past either side of the playfield width
                    ' (B640 + 2 * WG) or 60 px above the top or below B720.
                    If ch_Teki1_1_C_R_V5_Val0_0_0_x(i, j) <= -130 Or ch_Teki1_1_C_R_V5_Val0_0_0_x(i, j) >= B640 + (WG * 2) + 130 Or ch_Teki1_1_C_R_V5_Val0_0_0_y(i, j) <= -60 Or ch_Teki1_1_C_R_V5_Val0_0_0_y(i, j) >= B720 + 60 Then
                        ' Retired shells are parked far to the right with zero speed, the same
                        ' parked state the init routine writes, and marked inactive so the spawn
                        ' routine may reuse the slot.
                        ch_Teki1_1_C_R_V5_Val0_0_0_x(i, j) = B640 + 2550
                        ch_Teki1_1_C_R_V5_Val0_0_0_y(i, j) = (B720 - 10) / 2
                        ch_Teki1_1_C_R_V5_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_C_R_V5_Val0_0_0_dy(i, j) = 0
                        ch_Teki1_1_C_R_V5_Val0_0_0_active(i, j) = 0
                    End If
                    If ch_Teki1_1_C_R_V5_Val0_0_0_x(i, j) > 0 Then
                        ' And: the hit test runs only while the ship is active and not already hit.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' Only shells with positive x are tested. The hit box spans Px+20 to
                            ' Px+50 horizontally and Py+30 to Py+70 vertically, relative to the
                            ' ship's position. Any shell inside sets the hit flag, which the guard
                            ' above then uses to stop further tests.
                            If ch_Teki1_1_C_R_V5_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_R_V5_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_C_R_V5_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_R_V5_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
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
    ''' Draws each active shell onto CanvasWork, rotated about its own position to its heading. The
    ''' -90 offset means a heading of 90 degrees draws the sprite unrotated, and CInt rounds the
    ''' angle to whole degrees.
    ''' </summary>
    Private Sub DrawTeki1_1_C_R_V5_Val0_0_0(ByVal CanvasWork As Bitmap)
        Dim i As Integer
        Dim j As Integer
        Dim g As Graphics

        If m_Back_No = 1 Then
            For i = 15 To 15
                For j = 0 To 99
                    If ch_Teki1_1_C_R_V5_Val0_0_0_active(i, j) = 1 Then
                        Dim AfineMatrix As New Matrix
                        AfineMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_R_V5_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_C_R_V5_Val0_0_0_x(i, j), ch_Teki1_1_C_R_V5_Val0_0_0_y(i, j)))
                        ' A fresh Graphics per shell carries only that shell's transform; both it
                        ' and the matrix are disposed right after drawing.
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = AfineMatrix
                        ' The destination rectangle is centred on the shell by subtracting half
                        ' the 16x46 sprite size, so the rotation pivot is the sprite's middle.
                        g.DrawImage(PicSt1_Hou0_7_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_R_V5_Val0_0_0_x(i, j) - 8, ch_Teki1_1_C_R_V5_Val0_0_0_y(i, j) - 23), New Size(16, 46)), New Rectangle(New Point(0, 0), New Size(16, 46)), GraphicsUnit.Pixel)
                        g.Dispose()
                        AfineMatrix.Dispose()
                    End If
                Next j
            Next i
        End If
        If m_Back_No = 2 Then
            For i = 11 To 15
                For j = 0 To 99
                    If ch_Teki1_1_C_R_V5_Val0_0_0_active(i, j) = 1 Then
                        Dim AfineMatrix As New Matrix
                        AfineMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_R_V5_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_C_R_V5_Val0_0_0_x(i, j), ch_Teki1_1_C_R_V5_Val0_0_0_y(i, j)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = AfineMatrix
                        ' In background 2, emitters 11–14 use a 20x46 sprite and emitter 15 a
                        ' 58x60 one, each centred on the shell by half its size.
                        If i >= 11 And i <= 14 Then
                            g.DrawImage(PicSt2_HouDai1_5_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_R_V5_Val0_0_0_x(i, j) - 10, ch_Teki1_1_C_R_V5_Val0_0_0_y(i, j) - 23), New Size(20, 46)), New Rectangle(New Point(0, 0), New Size(20, 46)), GraphicsUnit.Pixel)
                        End If
                        If i = 15 Then
                            g.DrawImage(PicSt2_Sfs0_7_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_R_V5_Val0_0_0_x(i, j) - 29, ch_Teki1_1_C_R_V5_Val0_0_0_y(i, j) - 30), New Size(58, 60)), New Rectangle(New Point(0, 0), New Size(58, 60)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        AfineMatrix.Dispose()
                    End If
                Next j
            Next i

            ' Emitters 37–40 are drawn in a second loop with a 36x46 sprite, centred the same way.
            For i = 37 To 40
                For j = 0 To 99
                    If ch_Teki1_1_C_R_V5_Val0_0_0_active(i, j) = 1 Then
                        Dim AfineMatrix As New Matrix
                        AfineMatrix.RotateAt(CInt(-90 + ch_Teki1_1_C_R_V5_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_C_R_V5_Val0_0_0_x(i, j), ch_Teki1_1_C_R_V5_Val0_0_0_y(i, j)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = AfineMatrix
                        If i >= 37 And i <= 40 Then
                            g.DrawImage(PicSt2_Sfs1_5_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_R_V5_Val0_0_0_x(i, j) - 18, ch_Teki1_1_C_R_V5_Val0_0_0_y(i, j) - 23), New Size(36, 46)), New Rectangle(New Point(0, 0), New Size(36, 46)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        AfineMatrix.Dispose()
                    End If
                Next j
            Next i
        End If

    End Sub

    ''' <summary>
    ''' Returns every Arm_L slot of all 65 emitters to the parked, inactive state used for retired
    ''' shells, with zero speed, heading and counters, and clears each emitter's counter.
    ''' </summary>
    Private Sub InitTeki1_1_Arm_L_V5_Val0_0_0()
        Dim i As Integer
        Dim j As Integer

        For i = 0 To 64
            For j = 0 To 99
                ch_Teki1_1_Arm_L_V5_Val0_0_0_x(i, j) = B640 + 2550
                ch_Teki1_1_Arm_L_V5_Val0_0_0_y(i, j) = (B720 - 10) / 2
                ch_Teki1_1_Arm_L_V5_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_Arm_L_V5_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(i, j) = 0
                ch_Teki1_1_Arm_L_V5_Val0_0_0_drt(i, j) = 0
                ch_Teki1_1_Arm_L_V5_Val0_0_0_acnt(i, j) = 0
                ch_Teki1_1_Arm_L_V5_Val0_0_0_stf(i, j) = 0
                ch_Teki1_1_Arm_L_V5_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_Arm_L_V5_Val0_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_Arm_L_V5_Val0_0_0_active(i, j) = 0
            Next j
            ch_Teki1_1_Arm_L_V5_Val0_0_0_cnt(i) = 0
        Next i

    End Sub

End Class
