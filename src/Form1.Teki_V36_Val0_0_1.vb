' Spawns and moves one group of enemy bullets, stored in parallel two-dimensional arrays indexed
' by an enemy slot Kazu0 and a bullet slot Kazu1. PutTeki1_1_V36_Val0_0_1 fills one free slot. It
' takes a start point from the enemy's Px/Py and its Rt1_x counters, picks a heading by stage
' m_Back_No and enemy index, sets speed 15, clears the per-bullet counters and marks the slot
' active. MoveTeki1_1_V36_Val0_0_1 advances every active bullet along its heading on each call. It
' parks bullets that leave the play bounds and sets the ship's hit flag when a bullet lands in the
' ship's hit box. The active array is the shared handshake: Put writes only into a slot whose flag
' is 0, and Move clears the flag only when a bullet leaves the bounds, so a slot is reused only
' after its bullet has gone.
Option Strict Off
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Form1で宣言している変数の定義"
#End Region

#Region "敵の弾の初期化"
    ''' <summary>
    ''' Does nothing when the slot is already active, so repeated calls for the same Kazu0/Kazu1
    ''' pair never restart a live bullet. Headings are in radians, and each step of Kazu1 turns the
    ''' bullet a further 10 degrees, so calling this for Kazu1 = 0, 1, 2… builds a fan. Positions
    ''' and headings are written only for the stage and index combinations listed below. For any
    ''' other combination the slot keeps the x, y and dr it last held but is still activated.
    ''' </summary>
    Private Sub PutTeki1_1_V36_Val0_0_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_V36_Val0_0_1_active(Kazu0, Kazu1) = 0 Then
            ' In stage 1, indexes 8–10 and 11–15 start on a circle around the enemy's centre
            ' (Px+15, Py+15). The angle on that circle is 1.5 degrees per step of Rt1_10, with a
            ' radius of 34 for 8–10 and 60 for 11–15.
            If m_Back_No = 1 Then '------------------------------------1面用
                ' Example: with Rt1_10 = 60 the angle is 90 degrees, so the bullet starts at
                ' (Px+15, Py+15+34), directly below the centre in screen coordinates.
                If Kazu0 >= 8 And Kazu0 <= 10 Then '------------------------------------イロモノのつくし１（大）①②③
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 34 * Math.Cos(1.5 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180)
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 34 * Math.Sin(1.5 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180)
                    ' Because 2π adds nothing to the angle, index 8 heads along the same angle it
                    ' was placed at, pointing away from the circle's centre, and fans
                    ' anticlockwise by 10 degrees per Kazu1.
                    If Kazu0 = 8 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 2 * Math.PI + (10 * Kazu1) * Math.PI / 180 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180
                    End If
                    ' 3π equals π modulo 2π, so index 9 starts pointing back toward the circle's
                    ' centre, opposite to index 8, and fans with +10 degrees per Kazu1.
                    If Kazu0 = 9 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = (3 * Math.PI) + (10 * Kazu1) * Math.PI / 180 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180
                    End If
                    ' Index 10 mirrors index 9: same inward start, but the fan turns the other
                    ' way, −10 degrees per Kazu1.
                    If Kazu0 = 10 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = (3 * Math.PI) - (10 * Kazu1) * Math.PI / 180 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180
                    End If
                End If
                If Kazu0 >= 11 And Kazu0 <= 15 Then '------------------------------------イロモノのつくし１（大）④⑤⑥⑦⑧
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 60 * Math.Cos(1.5 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180)
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 60 * Math.Sin(1.5 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180)
                    ' Indexes 11, 14 and 15 point outward, index 12 inward with a +10 degree fan,
                    ' and index 13 inward with a −10 degree fan, all on the 60-pixel circle.
                    If Kazu0 = 11 Or Kazu0 = 14 Or Kazu0 = 15 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 2 * Math.PI + (10 * Kazu1) * Math.PI / 180 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180
                    End If
                    If Kazu0 = 12 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI) + (10 * Kazu1) * Math.PI / 180) + 1.5 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180
                    End If
                    If Kazu0 = 13 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI) - (10 * Kazu1) * Math.PI / 180) + 1.5 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180
                    End If
                End If
                If Kazu0 >= 28 And Kazu0 <= 30 Then '------------------------------------イロモノのつくし２（大）⑨⑩⑪
                    ' Here the start point moves in a straight line rather than a circle. The
                    ' constants add up to x +75 and y +48. Example: Rt1_2 = 10 and Rt1_3 = 2 give
                    ' x = Px+75+9+5 = Px+89 and y = Py+48−14 = Py+34.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + (0.9 * ch_Teki1_1_Rt1_2(Kazu0)) + (2.5 * ch_Teki1_1_Rt1_3(Kazu0)) + 60
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 38 + 70 - (7 * ch_Teki1_1_Rt1_3(Kazu0)) + 56
                    ' (3π/2 + 10k°) + π equals π/2 + 10k° modulo 2π. At k = 0 the bullet moves
                    ' straight down the screen, since cos is 0 and sin is 1, and each further k
                    ' tilts it 10 degrees toward the left.
                    If Kazu0 = 28 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) + (10 * Kazu1) * Math.PI / 180) + Math.PI
                    End If
                    If Kazu0 = 29 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) + (10 * Kazu1) * Math.PI / 180) + Math.PI
                    End If
                    If Kazu0 = 30 Then
                        ' The minus sign mirrors the fan: at k = 3 the heading is π/2 − 30°, down
                        ' and to the right, where index 28 would go down and to the left.
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) - (10 * Kazu1) * Math.PI / 180) + Math.PI
                    End If
                End If
                If Kazu0 >= 31 And Kazu0 <= 37 Then '------------------------------------イロモノのつくし２（大）(100)(110)(120)(130)
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + (0.9 * ch_Teki1_1_Rt1_2(Kazu0)) + (2.5 * ch_Teki1_1_Rt1_3(Kazu0)) + 60
                    ' Same x path as indexes 28–30, but the upward drift of y follows Rt1_4
                    ' instead of Rt1_3.
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 38 + 70 - (7 * ch_Teki1_1_Rt1_4(Kazu0)) + 56
                    ' 31/34/37 and 32/35 use the same formula and fan to the left; only 33 and 36
                    ' fan to the right.
                    If Kazu0 = 31 Or Kazu0 = 34 Or Kazu0 = 37 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) + (10 * Kazu1) * Math.PI / 180) + Math.PI
                    End If
                    If Kazu0 = 32 Or Kazu0 = 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) + (10 * Kazu1) * Math.PI / 180) + Math.PI
                    End If
                    If Kazu0 = 33 Or Kazu0 = 36 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) - (10 * Kazu1) * Math.PI / 180) + Math.PI
                    End If
                End If
                If Kazu0 >= 41 And Kazu0 <= 43 Then '------------------------------------イロモノのつくし２（大）(200)(210)(220)
                    ' Constants add up to x +85 and y −27. y does not depend on any counter, so
                    ' only x tracks Rt1_2 and Rt1_3.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + (0.8 * ch_Teki1_1_Rt1_2(Kazu0)) + (2.2 * ch_Teki1_1_Rt1_3(Kazu0)) + 70
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 51 + 70
                    If Kazu0 = 41 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) + (10 * Kazu1) * Math.PI / 180) + Math.PI
                    End If
                    If Kazu0 = 42 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) + (10 * Kazu1) * Math.PI / 180) + Math.PI
                    End If
                    If Kazu0 = 43 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) - (10 * Kazu1) * Math.PI / 180) + Math.PI
                    End If
                End If
                If Kazu0 = 56 Then '----------------------その他
                    ' Constants add up to x +132 and y +91, with three counters adding weighted
                    ' steps to x.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 + 75 + (2.3 * ch_Teki1_1_Rt1_2(Kazu0)) + (2.2 * ch_Teki1_1_Rt1_3(Kazu0)) + (2.9 * ch_Teki1_1_Rt1_4(Kazu0)) + 117
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 53 - 67 + 95 + 131
                    ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) + (10 * Kazu1) * Math.PI / 180) + Math.PI
                End If
            End If
            ' Stage 2 reuses several index ranges from stage 1 with different offsets, so an enemy
            ' index means different things in different stages.
            If m_Back_No = 2 Then '------------------------------------2面用
                If Kazu0 >= 8 And Kazu0 <= 10 Then '------------------------------------イロモノのつくし１（大）①②③
                    ' Constants add up to x +45 and y +46.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + (0.4 * ch_Teki1_1_Rt1_2(Kazu0)) + (2.7 * ch_Teki1_1_Rt1_3(Kazu0)) + 30
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 + 42 + 50
                    If Kazu0 = 8 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) + (10 * Kazu1) * Math.PI / 180) + Math.PI
                    End If
                    If Kazu0 = 9 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) + (10 * Kazu1) * Math.PI / 180) + Math.PI
                    End If
                    If Kazu0 = 10 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) - (10 * Kazu1) * Math.PI / 180) + Math.PI
                    End If
                End If
                If Kazu0 = 15 Then '------------------------------------イロモノのつくし２（観客席）④
                    ' Constants add up to x +173 and y +55.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 + 80 + (0.4 * ch_Teki1_1_Rt1_2(Kazu0)) + (3.3 * ch_Teki1_1_Rt1_3(Kazu0)) + (4.6 * ch_Teki1_1_Rt1_4(Kazu0)) + 38 + 120
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 47 + 29 + 39 + 80
                    ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) + (10 * Kazu1) * Math.PI / 180) + Math.PI
                End If
                If Kazu0 >= 16 And Kazu0 <= 27 Then '------------------------------------⑤～⑯
                    ' Indexes 16–27 start on the 34-pixel circle around the enemy centre, as in
                    ' stage 1.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 34 * Math.Cos(1.5 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180)
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 34 * Math.Sin(1.5 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180)
                    If Kazu0 = 8000 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 2 * Math.PI + (10 * Kazu1) * Math.PI / 180 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180
                    End If
                    ' Even indexes point back toward the circle's centre with a +10 degree fan,
                    ' and odd indexes use the same start with a −10 degree fan, so neighbouring
                    ' enemies spread to opposite sides.
                    If Kazu0 = 16 Or Kazu0 = 18 Or Kazu0 = 20 Or Kazu0 = 22 Or Kazu0 = 24 Or Kazu0 = 26 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = (3 * Math.PI) + (10 * Kazu1) * Math.PI / 180 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180
                    End If
                    ' This test covers the odd indexes from 17 to 27.
                    If Kazu0 = 17 Or Kazu0 = 19 Or Kazu0 = 21 Or Kazu0 = 23 Or Kazu0 = 25 Or Kazu0 = 27 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = (3 * Math.PI) - (10 * Kazu1) * Math.PI / 180 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180
                    End If
                End If
                If Kazu0 >= 28 And Kazu0 <= 30 Then '------------------------------------イロモノのつくし２（大）⑰⑱⑲
                    ' Only Rt1_2 moves this start point. The constants add up to x +40 and y +14.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 + 25 + (0.4 * ch_Teki1_1_Rt1_2(Kazu0)) + 25
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 + 60
                    ' Every index in 28–30 uses the leftward fan here; there is no mirrored case.
                    ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) + (10 * Kazu1) * Math.PI / 180) + Math.PI
                End If
                If Kazu0 >= 37 And Kazu0 <= 40 Then '------------------------------------イロモノのつくし２（小）☆☆☆☆
                    ' Constants add up to x +95 and y +39.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + (1.5 * ch_Teki1_1_Rt1_2(Kazu0)) + (5.7 * ch_Teki1_1_Rt1_3(Kazu0)) + 80
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 55 - 83 + 63 + 129
                    ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) + (10 * Kazu1) * Math.PI / 180) + Math.PI
                End If
                If Kazu0 = 56 Then '----------------------その他
                    ' Constants add up to x +128 and y −37. Rt1_2, Rt1_3 and Rt1_4 are weighted 1,
                    ' 3 and 2 inside the bracket.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 + 60 + (ch_Teki1_1_Rt1_2(Kazu0) + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 2 * ch_Teki1_1_Rt1_4(Kazu0)) + (7.1 * ch_Teki1_1_Rt1_5(Kazu0)) + 60 + 53
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 23 - 44 + 14 - 57 + 88
                    ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) + (10 * Kazu1) * Math.PI / 180) + Math.PI
                End If
            End If
            ' In stage 3, indexes 10–19 start at a fixed offset from the enemy, with no counter
            ' term.
            If m_Back_No = 3 Then '------------------------------------3面用
                If Kazu0 >= 10 And Kazu0 <= 19 Then '等５９２②
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 38 + 106
                    ' The net offsets are x +68 and y +40.
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 19 + 36
                    If Kazu0 = 10 Or Kazu0 = 13 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) + (10 * Kazu1) * Math.PI / 180) + Math.PI
                    End If
                    ' In Visual Basic, And binds tighter than Or, so this reads as index 11, or 14
                    ' through 16.
                    If Kazu0 = 11 Or Kazu0 >= 14 And Kazu0 <= 16 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) + (10 * Kazu1) * Math.PI / 180) + Math.PI
                    End If
                    ' Likewise this reads as index 12, or 17 through 19, and these get the
                    ' mirrored fan.
                    If Kazu0 = 12 Or Kazu0 >= 17 And Kazu0 <= 19 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) - (10 * Kazu1) * Math.PI / 180) + Math.PI
                    End If
                End If
                If Kazu0 >= 25 And Kazu0 <= 27 Then '------------------------------------イロモノのつくし１（大）単体⑧⑨⑩⑪
                    ' All of 25–27 start on the 34-pixel circle and point outward with the
                    ' anticlockwise fan.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 34 * Math.Cos(1.5 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180)
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 34 * Math.Sin(1.5 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180)
                    ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = 2 * Math.PI + (10 * Kazu1) * Math.PI / 180 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180
                End If
                If Kazu0 >= 28 And Kazu0 <= 30 Then '------------------------------------イロモノのつくし２（大）①②③
                    ' Constants add up to x +81 and y +83.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 1.4 * ch_Teki1_1_Rt1_2(Kazu0) + 2 * 33 + 0
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 65 + 148
                    If Kazu0 = 28 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) + (10 * Kazu1) * Math.PI / 180) + Math.PI
                    End If
                    If Kazu0 = 29 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) + (10 * Kazu1) * Math.PI / 180) + Math.PI
                    End If
                    If Kazu0 = 30 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) - (10 * Kazu1) * Math.PI / 180) + Math.PI
                    End If
                End If
                If Kazu0 >= 31 And Kazu0 <= 35 Then '------------------------------------イロモノのつくし２（大）④⑤⑥⑦(10)
                    ' Constants add up to x +81 and y +33. Rt1_2 is weighted 2.2 here against 1.4
                    ' for 28–30.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 2.2 * ch_Teki1_1_Rt1_2(Kazu0) + 2 * 33
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 65 - 50 + 148
                    If Kazu0 = 31 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) + (10 * Kazu1) * Math.PI / 180) + Math.PI
                    End If
                    ' 31, 32 and 34 fan to the left, and 33 and 35 fan to the right.
                    If Kazu0 = 32 Or Kazu0 = 34 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) + (10 * Kazu1) * Math.PI / 180) + Math.PI
                    End If
                    If Kazu0 = 33 Or Kazu0 = 35 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) - (10 * Kazu1) * Math.PI / 180) + Math.PI
                    End If
                End If
                If Kazu0 >= 41 And Kazu0 <= 43 Then '------------------------------------イロモノのつくし２（大）⑧⑨⑩
                    ' Constants add up to x +75 and y +9.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 60 + 0
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 14 - 37 + 75
                    If Kazu0 = 41 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) + (10 * Kazu1) * Math.PI / 180) + Math.PI
                    End If
                    If Kazu0 = 42 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) + (10 * Kazu1) * Math.PI / 180) + Math.PI
                    End If
                    If Kazu0 = 43 Then
                        ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) - (10 * Kazu1) * Math.PI / 180) + Math.PI
                    End If
                End If
                If Kazu0 = 44 Or Kazu0 = 45 Then '------------------------------------イロモノのつくし２（大）⑪⑫
                    ' Constants add up to x +65 and y +14.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + (0.8 * ch_Teki1_1_Rt1_2(Kazu0)) + (3.1 * ch_Teki1_1_Rt1_3(Kazu0)) + 3.2 * ch_Teki1_1_Rt1_4(Kazu0) + 50
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 14 - 37 - 60 + 140
                    ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) + (10 * Kazu1) * Math.PI / 180) + Math.PI
                End If
                If Kazu0 = 56 Then '----------------------その他()
                    ' The net offsets are x +244 and y −46.
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 75 + 90 + (1.2 * ch_Teki1_1_Rt1_2(Kazu0)) + (3.3 * ch_Teki1_1_Rt1_3(Kazu0)) + 60 + 10 + 90 + 69
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 30 - 26 - 27 + 71
                    ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1) = ((3 * Math.PI / 2) + (10 * Kazu1) * Math.PI / 180) + Math.PI
                End If
            End If
            ' Speed is set only for bullet indexes 0–35, the same range MoveTeki1_1_V36_Val0_0_1
            ' walks.
            If Kazu1 >= 0 And Kazu1 <= 35 Then
                ' With dx equal to dy, each move step covers exactly 15 pixels along dr, whatever
                ' the angle, because cos² + sin² = 1.
                ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 15
                ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 15
            End If
            ' These per-bullet counters are reset so nothing from the slot's previous bullet
            ' carries over.
            ch_Teki1_1_V36_Val0_0_1_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V36_Val0_0_1_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V36_Val0_0_1_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V36_Val0_0_1_bonbon_cnt(Kazu0, Kazu1) = 0
            ' The slot is marked active only after every field is set, so the move pass never sees
            ' a half-initialised bullet.
            ch_Teki1_1_V36_Val0_0_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub
#End Region

#Region "敵の弾の動作"
    ''' <summary>
    ''' Intended to run once per frame: it walks all 65 enemy slots by 36 bullet slots and touches
    ''' only active ones.
    ''' </summary>
    Private Sub MoveTeki1_1_V36_Val0_0_1()
        Dim Kazu0 As Integer
        Dim Kazu1 As Integer
        ' These loop bounds fix the largest indexes the bullet arrays must hold and that
        ' PutTeki1_1_V36_Val0_0_1 can usefully fill.
        For Kazu0 = 0 To 64
            For Kazu1 = 0 To 35
                If ch_Teki1_1_V36_Val0_0_1_active(Kazu0, Kazu1) = 1 Then
                    '移動
                    ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) += ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) * Math.Cos(ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1))
                    ' Example: with dr = 5π/2 and dx = dy = 15, x changes by 15·cos = 0 and y by
                    ' 15·sin = +15, so the bullet drops 15 pixels per call.
                    ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) += ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) * Math.Sin(ch_Teki1_1_V36_Val0_0_1_dr(Kazu0, Kazu1))
                    '画面外に出たときの処理
                    If (ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) <= -130) Or ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) >= B640 + WG * 2 + 130 Or ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) <= -60 Or ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) >= B720 + 60 Then
                        ' The removal bounds allow 130 pixels past each side, with the right edge
                        ' at B640 plus the margin WG on both sides, and 60 pixels above and below.
                        ' A removed bullet is parked far right of the right bound with no speed,
                        ' so it cannot drift back into view. With B720 = 720, the parked y is 355.
                        ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) = B640 + 2550
                        ' Parking is done here, and the flag is cleared below, so the next
                        ' PutTeki1_1_V36_Val0_0_1 call for this slot can overwrite it.
                        ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) = (B720 - 10) / 2
                        ' Zero speed keeps the parked bullet from moving on later passes.
                        ch_Teki1_1_V36_Val0_0_1_dx(Kazu0, Kazu1) = 0 '移動削除
                        ch_Teki1_1_V36_Val0_0_1_dy(Kazu0, Kazu1) = 0 '移動削除
                        ' Clearing the flag ends this bullet's movement and makes the slot free to
                        ' spawn again.
                        ch_Teki1_1_V36_Val0_0_1_active(Kazu0, Kazu1) = 0   '削除
                    End If
                    '画面内にいたら当たり判定を行う
                    If ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) > 0 Then
                        '自機にヒットしたときの処理
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The ship's hit box is 10 pixels wide, from Px+20 to Px+30, and 40
                            ' pixels tall, from Py+30 to Py+70. It is tested only while the ship
                            ' is active and not already flagged. Example: with Px = 100 and Py =
                            ' 200, a bullet at (125, 240) hits and one at (131, 240) misses.
                            If ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_V36_Val0_0_1_x(Kazu0, Kazu1) <= ch_Jiki1_1_Px + 30 Then
                                ' Both ends of each range are inclusive, so a bullet exactly on an
                                ' edge counts as a hit.
                                If ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_V36_Val0_0_1_y(Kazu0, Kazu1) <= ch_Jiki1_1_Py + 70 Then
                                    ' Only the ship's flag is set. The bullet stays active.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub
#End Region

End Class
