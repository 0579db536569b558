' Fires three-way fans of bullets from numbered emitters and steers them afterwards, with the
' layout picked by the stage value m_Back_No. SetTeki1_1_C_V3_Val0_0_0 advances one counter per
' emitter and asks SetPtn5Teki1_1_C_V3_Val0_0_0 to test it, and on a match
' PutTeki1_1_C_V3_Val0_0_0 fills three slots with a spawn point on a circle around the emitter and
' a heading. Each bullet lives in arrays indexed by (emitter, slot), with slots 0 to 59 split into
' three bands of 20. The active flag keeps a slot from being placed again while in use. The
' Move_Ptn_No1 routines later change only the heading of a bullet that is already placed.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Called once per tick for emitter Kazu0, and fires at most one fan per call, because the
    ''' counter can equal 5 * i for only one i.
    ''' </summary>
    Private Sub SetTeki1_1_C_V3_Val0_0_0(ByVal Kazu0 As Integer)
        Dim i As Integer

        ' The counter is raised before any range check, so Kazu0 must be a valid index even when
        ' no stage branch below accepts it, and such an emitter's counter is never wrapped here.
        ch_Teki1_1_C_V3_Val0_0_0_cnt(Kazu0) = ch_Teki1_1_C_V3_Val0_0_0_cnt(Kazu0) + 1

        ' The three stage blocks accept different emitter ranges but repeat the same loop-and-wrap
        ' steps, and each range matches a branch in PutTeki1_1_C_V3_Val0_0_0 for the same stage.
        If (m_Back_No = 1) Then
            ' In stage 1, emitters 28 to 30 are skipped.
            If (Kazu0 >= 0 And Kazu0 <= 27) Or (Kazu0 >= 31 And Kazu0 <= 37) Then
                For i = 0 To 19
                    SetPtn5Teki1_1_C_V3_Val0_0_0(Kazu0, i)
                Next i

                ' The wrap runs after the loop, so count 95 still fires group 19 before the reset.
                ' The next call raises the counter to 1 before the loop, so group 0 matches only
                ' if the counter enters the call at -1. From 1, the fans come at counts 5, 10, …,
                ' 95, which is 19 fans per 95 calls.
                If (ch_Teki1_1_C_V3_Val0_0_0_cnt(Kazu0) >= 95) Then ch_Teki1_1_C_V3_Val0_0_0_cnt(Kazu0) = 0
            End If
        End If

        If (m_Back_No = 2) Then
            ' Stage 2 accepts one emitter fewer at the top (31 to 36).
            If (Kazu0 >= 0 And Kazu0 <= 27) Or (Kazu0 >= 31 And Kazu0 <= 36) Then
                For i = 0 To 19
                    SetPtn5Teki1_1_C_V3_Val0_0_0(Kazu0, i)
                Next i

                If (ch_Teki1_1_C_V3_Val0_0_0_cnt(Kazu0) >= 95) Then ch_Teki1_1_C_V3_Val0_0_0_cnt(Kazu0) = 0
            End If
        End If

        If (m_Back_No = 3) Then
            ' Stage 3 accepts one contiguous range, 0 to 35.
            If (Kazu0 >= 0 And Kazu0 <= 35) Then
                For i = 0 To 19
                    SetPtn5Teki1_1_C_V3_Val0_0_0(Kazu0, i)
                Next i

                If (ch_Teki1_1_C_V3_Val0_0_0_cnt(Kazu0) >= 95) Then ch_Teki1_1_C_V3_Val0_0_0_cnt(Kazu0) = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Places one bullet in slot Kazu1 of emitter Kazu0. The spawn point is the emitter position
    ''' plus a fixed offset plus a radius along an angle, and the heading is the same angle in
    ''' radians, shifted by a band offset. It also resets the bullet's timers and flags.
    ''' </summary>
    Private Sub PutTeki1_1_C_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' A slot that is still active is left alone without a message, so a fan can come out with
        ' fewer than three bullets. Nothing in these methods sets active back to 0.
        If (ch_Teki1_1_C_V3_Val0_0_0_active(Kazu0, Kazu1) = 0) Then
            If (m_Back_No = 1) Then
                If (Kazu0 >= 0 And Kazu0 <= 2) Then
                    If (Kazu1 >= 0 And Kazu1 <= 59) Then
                        ' The centre is (Px + 15, Py + 31) and the radius is 66. Example: Mr1_1 =
                        ' 90 gives cos 0 and sin 1, so the spawn point is (Px + 15, Py + 97).
                        ch_Teki1_1_C_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 66 * Math.Cos((0 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_C_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 46 + 66 * Math.Sin((0 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    End If

                    ' The heading uses the same angle as the spawn point, so the centre band moves
                    ' straight away from the circle's centre. Bands 20 to 39 and 40 to 59 are
                    ' turned by +8 and -8 degrees, which makes the fan.
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (0 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (8 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                    If (Kazu1 >= 40 And Kazu1 <= 59) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (-8 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                End If

                ' Here the angle is 90 plus Rt1_10, not Mr1_1. Example: Rt1_10 = 10 gives a spawn
                ' angle of 100 degrees and headings of 100, 108 and 92.
                If (Kazu0 >= 3 And Kazu0 <= 15) Then
                    If (Kazu1 >= 0 And Kazu1 <= 59) Then
                        ch_Teki1_1_C_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 66 * Math.Cos((90 + ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_C_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 46 + 66 * Math.Sin((90 + ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If

                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 + ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If (Kazu1 >= 40 And Kazu1 <= 59) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (82 + ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If

                If (Kazu0 >= 16 And Kazu0 <= 27) Then
                    If (Kazu1 >= 0 And Kazu1 <= 59) Then
                        ch_Teki1_1_C_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 66 * Math.Cos((270 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_C_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 46 + 66 * Math.Sin((270 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    End If

                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (270 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (278 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                    If (Kazu1 >= 40 And Kazu1 <= 59) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (262 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                End If

                ' These emitters spawn at a fixed, unrotated offset of (Px + 15, Py + 373), and
                ' only the heading turns.
                If (Kazu0 >= 31 And Kazu0 <= 37) Then
                    If (Kazu1 >= 0 And Kazu1 <= 59) Then
                        ch_Teki1_1_C_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35
                        ch_Teki1_1_C_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 66 + 322
                    End If

                    ' Rt1_10 is scaled by 1.2. Example: Rt1_10 = 10 gives headings of 102, 110 and
                    ' 94 degrees.
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 + 1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If (Kazu1 >= 40 And Kazu1 <= 59) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (82 + 1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
            End If

            ' Stage 2 widens the circle to radius 72 around (Px + 15, Py + 34).
            If (m_Back_No = 2) Then
                If (Kazu0 >= 0 And Kazu0 <= 2) Then
                    If (Kazu1 >= 0 And Kazu1 <= 59) Then
                        ch_Teki1_1_C_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 72 * Math.Cos((0 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_C_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 49 + 72 * Math.Sin((0 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    End If

                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (0 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                    ' The fan here spreads ±20 degrees, against ±8 in stage 1.
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (20 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                    If (Kazu1 >= 40 And Kazu1 <= 59) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (-20 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                End If

                ' This branch uses the same radius and spread as emitters 0 to 2, turned a quarter
                ' circle further.
                If (Kazu0 >= 3 And Kazu0 <= 7) Then
                    If (Kazu1 >= 0 And Kazu1 <= 59) Then
                        ch_Teki1_1_C_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 72 * Math.Cos((90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_C_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 49 + 72 * Math.Sin((90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    End If

                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (110 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                    If (Kazu1 >= 40 And Kazu1 <= 59) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (70 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                End If

                ' The centre drops the +46 term, becoming (Px + 15, Py + 15), and the radius is
                ' 75. Rt1_10 is scaled by 1.5, so Rt1_10 = 20 gives 120 degrees, with side bands
                ' at 128 and 112.
                If (Kazu0 >= 8 And Kazu0 <= 15) Then
                    If (Kazu1 >= 0 And Kazu1 <= 59) Then
                        ch_Teki1_1_C_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 75 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_C_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 75 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If

                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (98 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If (Kazu1 >= 40 And Kazu1 <= 59) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (82 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If

                ' Same centre as the branch above, but radius 69 and a ±10 degree spread.
                If (Kazu0 >= 16 And Kazu0 <= 27) Then
                    If (Kazu1 >= 0 And Kazu1 <= 59) Then
                        ch_Teki1_1_C_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 69 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_C_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 69 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If

                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (100 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If (Kazu1 >= 40 And Kazu1 <= 59) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (80 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If

                ' Uses the same geometry as stage 1's emitters 16 to 27: radius 66, angle 270 plus
                ' Mr1_1, ±8 degrees.
                If (Kazu0 >= 31 And Kazu0 <= 36) Then
                    If (Kazu1 >= 0 And Kazu1 <= 59) Then
                        ch_Teki1_1_C_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 66 * Math.Cos((270 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_C_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 46 + 66 * Math.Sin((270 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180)
                    End If

                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (270 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (278 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                    If (Kazu1 >= 40 And Kazu1 <= 59) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (262 + ch_Teki1_1_Mr1_1(Kazu0)) * Math.PI / 180
                End If
            End If

            ' Every stage 3 branch centres on (Px + 15, Py + 15) and scales Rt1_10 by 1.5.
            ' Emitters 5 to 24 subtract it, so their angle turns the opposite way from emitters 0
            ' to 4 and 25 to 35.
            If (m_Back_No = 3) Then
                ' Radius 46 with a ±10 degree spread.
                If (Kazu0 >= 0 And Kazu0 <= 4) Then
                    If (Kazu1 >= 0 And Kazu1 <= 59) Then
                        ch_Teki1_1_C_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 46 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_C_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 46 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If

                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (100 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If (Kazu1 >= 40 And Kazu1 <= 59) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (80 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If

                ' Mirrored turn. Example: Rt1_10 = 20 gives 90 - 30 = 60 degrees, with side bands
                ' at 70 and 50.
                If (Kazu0 >= 5 And Kazu0 <= 9) Then
                    If (Kazu1 >= 0 And Kazu1 <= 59) Then
                        ch_Teki1_1_C_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 46 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_C_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 46 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If

                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (100 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If (Kazu1 >= 40 And Kazu1 <= 59) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (80 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If

                ' Radius 90 with a wider ±20 degree spread.
                If (Kazu0 >= 10 And Kazu0 <= 12) Then
                    If (Kazu1 >= 0 And Kazu1 <= 59) Then
                        ch_Teki1_1_C_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 90 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_C_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 90 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If

                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (110 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If (Kazu1 >= 40 And Kazu1 <= 59) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (70 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If

                ' Same radius as emitters 10 to 12, but a ±15 degree spread.
                If (Kazu0 >= 13 And Kazu0 <= 19) Then
                    If (Kazu1 >= 0 And Kazu1 <= 59) Then
                        ch_Teki1_1_C_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 90 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_C_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 90 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If

                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (105 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If (Kazu1 >= 40 And Kazu1 <= 59) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (75 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If

                ' This branch has the largest radius, 106, with a ±10 degree spread.
                If (Kazu0 >= 20 And Kazu0 <= 24) Then
                    If (Kazu1 >= 0 And Kazu1 <= 59) Then
                        ch_Teki1_1_C_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 106 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_C_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 106 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If

                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (100 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If (Kazu1 >= 40 And Kazu1 <= 59) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (80 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If

                ' Radius 79, turning the same way as emitters 0 to 4.
                If (Kazu0 >= 25 And Kazu0 <= 35) Then
                    If (Kazu1 >= 0 And Kazu1 <= 59) Then
                        ch_Teki1_1_C_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 79 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_C_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 79 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If

                    If (Kazu1 >= 0 And Kazu1 <= 19) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (100 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    If (Kazu1 >= 40 And Kazu1 <= 59) Then ch_Teki1_1_C_V3_Val0_0_0_dr(Kazu0, Kazu1) = (80 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                End If
            End If

            ' If Kazu1 were outside 0 to 59, no position, heading or step would be written, yet
            ' the flags below would still mark the slot active.
            If (Kazu1 >= 0 And Kazu1 <= 59) Then
                ' Both step values start at 13 for every slot.
                ch_Teki1_1_C_V3_Val0_0_0_dx(Kazu0, Kazu1) = 13
                ch_Teki1_1_C_V3_Val0_0_0_dy(Kazu0, Kazu1) = 13
            End If

            ' drt is cleared so that Move_Ptn_No1_Teki1_1_C_V3_Val0_0_0 starts this bullet at
            ' phase tick 1 and sets its heading to that call's base angle.
            ch_Teki1_1_C_V3_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V3_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ' The per-bullet flags and counters are cleared so that nothing left from the slot's
            ' last bullet carries over.
            ch_Teki1_1_C_V3_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_V3_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V3_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Setting active last, after every field is written, is what the guard at the top
            ' checks before this slot can be placed again.
            ch_Teki1_1_C_V3_Val0_0_0_active(Kazu0, Kazu1) = 1


        End If
    End Sub
    ''' <summary>
    ''' Fires fan group i when the emitter counter equals 5 * i, using one slot from each band.
    ''' Example: count 35 gives i = 7, so slots 7, 27 and 47.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_C_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If (ch_Teki1_1_C_V3_Val0_0_0_cnt(Kazu0) = 5 * i) Then
            PutTeki1_1_C_V3_Val0_0_0(Kazu0, i)
            PutTeki1_1_C_V3_Val0_0_0(Kazu0, 20 + i)
            PutTeki1_1_C_V3_Val0_0_0(Kazu0, 40 + i)

        End If
    End Sub
    ''' <summary>
    ''' Same as the 5-count pattern, but matches every 3 counts. For i from 0 to 19 the matching
    ''' counts run from 0 to 57. Example: count 12 gives slots 4, 24 and 44.
    ''' </summary>
    Private Sub SetPtn3Teki1_1_C_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If (ch_Teki1_1_C_V3_Val0_0_0_cnt(Kazu0) = 3 * i) Then
            PutTeki1_1_C_V3_Val0_0_0(Kazu0, i)
            PutTeki1_1_C_V3_Val0_0_0(Kazu0, 20 + i)
            PutTeki1_1_C_V3_Val0_0_0(Kazu0, 40 + i)
        End If
    End Sub
    ''' <summary>
    ''' Sets the heading of one bullet to a fixed angle given in whole degrees, with no timer.
    ''' Example: 180 gives π.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_C_V3_1_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer)
        ch_Teki1_1_C_V3_Val0_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180
    End Sub
    ''' <summary>
    ''' Steers one bullet in three timed phases, driven by its own drt counter, which the caller
    ''' must advance by calling this once per tick.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_C_V3_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)
        ' drt is raised first, so a freshly placed bullet (drt = 0) enters phase 1 on its first
        ' call.
        ch_Teki1_1_C_V3_Val0_0_0_drt(ie0, ie1) = ch_Teki1_1_C_V3_Val0_0_0_drt(ie0, ie1) + 1


        ' Ticks 1 to 11 hold the heading at KakuDo0. Because this overwrites the heading, the band
        ' offsets set at placement are lost.
        If (ch_Teki1_1_C_V3_Val0_0_0_drt(ie0, ie1) >= 1) And (ch_Teki1_1_C_V3_Val0_0_0_drt(ie0, ie1) <= 11) Then ch_Teki1_1_C_V3_Val0_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180
        ' Ticks 12 to 74 (63 calls) add KakuDo1 degrees per call. Example: KakuDo1 = 2 turns the
        ' heading 126 degrees past KakuDo0 by tick 74.
        If (ch_Teki1_1_C_V3_Val0_0_0_drt(ie0, ie1) >= 12) And (ch_Teki1_1_C_V3_Val0_0_0_drt(ie0, ie1) <= 74) Then ch_Teki1_1_C_V3_Val0_0_0_dr(ie0, ie1) = ch_Teki1_1_C_V3_Val0_0_0_dr(ie0, ie1) + KakuDo1 * Math.PI / 180
        ' Ticks 75 to 400 (326 calls) add KakuDo2 degrees per call. This turn adds onto where the
        ' first turn ended.
        If (ch_Teki1_1_C_V3_Val0_0_0_drt(ie0, ie1) >= 75) And (ch_Teki1_1_C_V3_Val0_0_0_drt(ie0, ie1) <= 400) Then ch_Teki1_1_C_V3_Val0_0_0_dr(ie0, ie1) = ch_Teki1_1_C_V3_Val0_0_0_dr(ie0, ie1) + KakuDo2 * Math.PI / 180
        ' On tick 401 no heading line matches, so the heading stays put for that call. The reset
        ' makes the next call tick 1, which snaps back to KakuDo0 and repeats the 400-tick cycle.
        If (ch_Teki1_1_C_V3_Val0_0_0_drt(ie0, ie1) >= 401) Then ch_Teki1_1_C_V3_Val0_0_0_drt(ie0, ie1) = 0
    End Sub
End Class
