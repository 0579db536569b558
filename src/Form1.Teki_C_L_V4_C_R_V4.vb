' Enemy bullet streams that spawn beside the enemy at index 56, one family left of its x and one
' right of it. Each family keeps parallel 65 by 80 arrays of position, speed, heading and flags,
' indexed by enemy and bullet slot. Each call to a Set routine raises a per-enemy counter, and
' when the counter reaches a volley's turn it calls Put to place and activate one bullet in each
' of four 20-slot streams. Move advances every active bullet, parks those that leave the play area
' and raises the ship's hit flag on contact. Draw paints enemy 56's active bullets rotated to
' their heading, and Init parks and clears every slot.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Arms one bullet slot, or does nothing if the slot is already active, so a volley whose slot
    ''' is still in flight is skipped for that slot. Position and heading are set only for enemy 56
    ''' when m_Back_No is 2. In any other case the slot keeps its old x, y and dr but still gets
    ''' speed 12 and becomes active.
    ''' </summary>
    Private Sub PutTeki1_1_C_L_V4_Val1_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        '■敵の弾の発射セット
        If ch_Teki1_1_C_L_V4_Val1_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 2 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 79 Then
                        ' Spawn x works out to Px - 63 - Rt1_2 - 2 * Rt1_3, so larger Rt1_2 or
                        ' Rt1_3 move the muzzle left; with both at 0 and Px at 300 the bullet
                        ' starts at x 237.
                        ch_Teki1_1_C_L_V4_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 - 60 - ch_Teki1_1_Rt1_2(Kazu0) - (2 * ch_Teki1_1_Rt1_3(Kazu0)) + 60 - 18
                        ' The constants sum to -21, so every slot starts at Py - 21 whatever the
                        ' other enemy values are; with Py at 100 that is y 79.
                        ch_Teki1_1_C_L_V4_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 23 - 44 + 14 - (8 * 17 + 5 * 10 + 7) + 240
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Slots 0..19 keep the 90 degree base. Each unit of Rt1_10 adds 1.5 degrees.
                        ' With Rt1_10 = 4 the four streams leave at 96, 101, 106 and 111 degrees.
                        ch_Teki1_1_C_L_V4_Val1_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    ' Streams 20..39, 40..59 and 60..79 use bases 95, 100 and 105, each 5 degrees
                    ' past the last. Move adds dx * cos(dr) to x, so angles above 90 tilt the
                    ' stream toward smaller x while y keeps growing.
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_L_V4_Val1_0_0_dr(Kazu0, Kazu1) = (95 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        ch_Teki1_1_C_L_V4_Val1_0_0_dr(Kazu0, Kazu1) = (100 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        ch_Teki1_1_C_L_V4_Val1_0_0_dr(Kazu0, Kazu1) = (105 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
            End If

            '敵の弾の移動量
            If Kazu1 >= 0 And Kazu1 <= 79 Then
                ' Equal dx and dy make each step a 12 px move along dr, because Move scales them
                ' by the cos and sin of the same angle.
                ch_Teki1_1_C_L_V4_Val1_0_0_dx(Kazu0, Kazu1) = 12
                ch_Teki1_1_C_L_V4_Val1_0_0_dy(Kazu0, Kazu1) = 12
            End If
            ' drt restarts the steering phase used by Move_Ptn_No1, and stf, bonbon and bonbon_cnt
            ' are given fixed starting values for the new bullet.
            ch_Teki1_1_C_L_V4_Val1_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_L_V4_Val1_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_L_V4_Val1_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_L_V4_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_L_V4_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Set last; from here Put leaves the slot alone until Move parks it and clears this
            ' flag.
            ch_Teki1_1_C_L_V4_Val1_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Fires one volley, slots i, 20 + i, 40 + i and 60 + i, one per stream, when the enemy's
    ''' counter equals 5 * i. With i = 3 that is counter 15, so consecutive volleys are 5 counter
    ''' ticks apart.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_C_L_V4_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_L_V4_Val1_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_L_V4_Val1_0_0(Kazu0, 0 + i)
            PutTeki1_1_C_L_V4_Val1_0_0(Kazu0, 20 + i)
            PutTeki1_1_C_L_V4_Val1_0_0(Kazu0, 40 + i)
            PutTeki1_1_C_L_V4_Val1_0_0(Kazu0, 60 + i)
        End If
    End Sub

    ''' <summary>
    ''' Same four-slot volley as the 5-tick version but keyed on 3 * i, which puts volleys 3 ticks
    ''' apart; slot 19 would need counter 57.
    ''' </summary>
    Private Sub SetPtn3Teki1_1_C_L_V4_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_L_V4_Val1_0_0_cnt(Kazu0) = 3 * i Then
            PutTeki1_1_C_L_V4_Val1_0_0(Kazu0, 0 + i)
            PutTeki1_1_C_L_V4_Val1_0_0(Kazu0, 20 + i)
            PutTeki1_1_C_L_V4_Val1_0_0(Kazu0, 40 + i)
            PutTeki1_1_C_L_V4_Val1_0_0(Kazu0, 60 + i)
        End If
    End Sub

    ''' <summary>
    ''' Spawn driver. The counter is raised first, so the comparisons in SetPtn5 see values from 1
    ''' upward, and only enemy 56 under m_Back_No 2 fires.
    ''' </summary>
    Private Sub SetTeki1_1_C_L_V4_Val1_0_0(ByVal Kazu0 As Integer)
        '■敵の能力１

        '■ 敵 出現パターン
        ch_Teki1_1_C_L_V4_Val1_0_0_cnt(Kazu0) = ch_Teki1_1_C_L_V4_Val1_0_0_cnt(Kazu0) + 1

        If m_Back_No = 2 Then
            If Kazu0 = 56 Then
                ' Testing all 20 values of i on each call lets at most one match, since 5 * i
                ' differs for every i.
                For i = 0 To 19 Step 1
                    SetPtn5Teki1_1_C_L_V4_Val1_0_0(Kazu0, i)
                Next
                ' Volley 19 matches at 95 and the reset follows in the same call, so the next call
                ' sees 1 and the pattern repeats every 95 calls.
                If ch_Teki1_1_C_L_V4_Val1_0_0_cnt(Kazu0) >= 5 * 19 Then
                    ch_Teki1_1_C_L_V4_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Points the bullet along the given whole-degree angle, converted to radians; 90 gives a
    ''' heading with no x motion and full y motion in Move.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_C_L_V4_1_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer)
        ch_Teki1_1_C_L_V4_Val1_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180 '下
    End Sub

    ''' <summary>
    ''' Timed steering driven by drt, raised once per call. Calls 1..11 hold the heading at KakuDo0,
    ''' calls 12..74 turn it by KakuDo1 degrees per call, and calls 75..400 turn it by KakuDo2. With
    ''' KakuDo1 = 0.5 the middle phase turns the bullet 63 * 0.5 = 31.5 degrees in all.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_C_L_V4_Val1_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)
        '■敵の移動パターン
        ch_Teki1_1_C_L_V4_Val1_0_0_drt(ie0, ie1) = ch_Teki1_1_C_L_V4_Val1_0_0_drt(ie0, ie1) + 1
        If ch_Teki1_1_C_L_V4_Val1_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_C_L_V4_Val1_0_0_drt(ie0, ie1) <= 11 Then
            ch_Teki1_1_C_L_V4_Val1_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180 '下
        End If
        If ch_Teki1_1_C_L_V4_Val1_0_0_drt(ie0, ie1) >= 12 And ch_Teki1_1_C_L_V4_Val1_0_0_drt(ie0, ie1) <= 74 Then
            ch_Teki1_1_C_L_V4_Val1_0_0_dr(ie0, ie1) += KakuDo1 * Math.PI / 180 '→に
        End If
        If ch_Teki1_1_C_L_V4_Val1_0_0_drt(ie0, ie1) >= 75 And ch_Teki1_1_C_L_V4_Val1_0_0_drt(ie0, ie1) <= 400 Then
            ch_Teki1_1_C_L_V4_Val1_0_0_dr(ie0, ie1) += KakuDo2 * Math.PI / 180 '↑に
        End If
        ' Call 401 changes no heading; it only drops drt to 0, so the next call starts the cycle
        ' again at phase 1.
        If ch_Teki1_1_C_L_V4_Val1_0_0_drt(ie0, ie1) >= 401 Then
            ch_Teki1_1_C_L_V4_Val1_0_0_drt(ie0, ie1) = 0
        End If
    End Sub

    ''' <summary>
    ''' Walks every enemy index and slot, not only 56, so a bullet placed at any index still moves
    ''' and can hit the ship.
    ''' </summary>
    Private Sub MoveTeki1_1_C_L_V4_Val1_0_0()
        '■敵の移動
        For ie0 As Integer = 0 To 64 Step 1
            For ie1 As Integer = 0 To 79 Step 1

                If ch_Teki1_1_C_L_V4_Val1_0_0_active(ie0, ie1) = 1 Then
                    ' Each step adds dx * cos(dr) and dy * sin(dr); at dr 96 degrees and speed 12
                    ' that is about -1.25 in x and +11.93 in y.
                    ch_Teki1_1_C_L_V4_Val1_0_0_x(ie0, ie1) += ch_Teki1_1_C_L_V4_Val1_0_0_dx(ie0, ie1) * Math.Cos(ch_Teki1_1_C_L_V4_Val1_0_0_dr(ie0, ie1))
                    ch_Teki1_1_C_L_V4_Val1_0_0_y(ie0, ie1) += ch_Teki1_1_C_L_V4_Val1_0_0_dy(ie0, ie1) * Math.Sin(ch_Teki1_1_C_L_V4_Val1_0_0_dr(ie0, ie1))

                    ' Margins of 130 px sideways and 60 px vertically let a bullet pass fully out
                    ' of view before it is removed; the right limit also adds twice WG.
                    If ch_Teki1_1_C_L_V4_Val1_0_0_x(ie0, ie1) <= 0 - 130 Or _
                        ch_Teki1_1_C_L_V4_Val1_0_0_x(ie0, ie1) >= B640 + WG * 2 + 130 Or _
                        ch_Teki1_1_C_L_V4_Val1_0_0_y(ie0, ie1) <= 0 - 60 Or _
                        ch_Teki1_1_C_L_V4_Val1_0_0_y(ie0, ie1) >= B720 + 60 Then

                        ' Parks the bullet at a fixed spot far to the right with zero speed and
                        ' clears active, which frees the slot for the next Put.
                        ch_Teki1_1_C_L_V4_Val1_0_0_x(ie0, ie1) = B640 + 2550
                        ch_Teki1_1_C_L_V4_Val1_0_0_y(ie0, ie1) = (B720 - 10) / 2
                        ch_Teki1_1_C_L_V4_Val1_0_0_dx(ie0, ie1) = 0
                        ch_Teki1_1_C_L_V4_Val1_0_0_dy(ie0, ie1) = 0
                        ch_Teki1_1_C_L_V4_Val1_0_0_active(ie0, ie1) = 0
                    End If

                    ' Only x above 0 gates the hit test, which uses the bullet's position after
                    ' this frame's step.
                    If ch_Teki1_1_C_L_V4_Val1_0_0_x(ie0, ie1) > 0 Then
                        ' Both conditions must hold for the test to run. The ship's hit box is x from Px + 20
                        ' to Px + 50 and y from Py + 30 to Py + 70, 30 by 40 px. The bullet stays
                        ' active after a hit, and this block only sets the flag, never clears it.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_C_L_V4_Val1_0_0_x(ie0, ie1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_L_V4_Val1_0_0_x(ie0, ie1) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_C_L_V4_Val1_0_0_y(ie0, ie1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_L_V4_Val1_0_0_y(ie0, ie1) <= ch_Jiki1_1_Py + 70 Then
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
    ''' Paints each active bullet of enemy 56 onto CanvasWork, only when m_Back_No is 2, using the
    ''' 14 by 44 area at the image's top-left corner.
    ''' </summary>
    Private Sub DrawTeki1_1_C_L_V4_Val1_0_0(ByVal CanvasWork As Bitmap)

        '（1）ソース側　rect
        Dim srcRct_C_L_V1 As Rectangle = New Rectangle(New Point(0, 0), New Size(14, 44))

        If m_Back_No = 2 Then
            For ie0 As Integer = 56 To 56 Step 1

                For ie1 As Integer = 0 To 79 Step 1
                    If ch_Teki1_1_C_L_V4_Val1_0_0_active(ie0, ie1) = 1 Then

                        '(0)ブラシ　変数
                        Dim myMatrix1 As New System.Drawing.Drawing2D.Matrix()
                        ' The sprite is upright, so rotating by dr in degrees minus 90 aligns it
                        ' with the heading: at dr 96 degrees it turns 6 degrees about the bullet's
                        ' position. CInt rounds the angle to whole degrees.
                        myMatrix1.RotateAt(CInt(-90 + (ch_Teki1_1_C_L_V4_Val1_0_0_dr(ie0, ie1) * 180 / Math.PI)), _
                                            New Point(ch_Teki1_1_C_L_V4_Val1_0_0_x(ie0, ie1), ch_Teki1_1_C_L_V4_Val1_0_0_y(ie0, ie1)))

                        '(1-1)ソース側 Graphics グラフィックス変数
                        Dim myGraphics1 As Graphics = Graphics.FromImage(CanvasWork)

                        '(1-2)ソース側 グラフィックス
                        myGraphics1.Transform = myMatrix1

                        '(1-3)（２）出力側　rect,Point,Imageを用いて（1）ソース側、デストティネーション側を合体
                        myGraphics1.DrawImage(PicSt2_Fbs0_5_Val03.Image, New Rectangle(New Point(ch_Teki1_1_C_L_V4_Val1_0_0_x(ie0, ie1) - 7, ch_Teki1_1_C_L_V4_Val1_0_0_y(ie0, ie1) - 22), New Size(14, 44)), srcRct_C_L_V1, GraphicsUnit.Pixel)
                        ' A fresh Graphics and Matrix are made for each bullet and released here,
                        ' so one bullet's transform never applies to the next.
                        myGraphics1.Dispose()
                        myMatrix1.Dispose()

                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Resets the whole 65 by 80 grid of this family. Each slot is parked far to the right with no
    ''' speed, heading or flags and marked inactive, and each enemy's volley counter returns to 0.
    ''' </summary>
    Private Sub InitTeki1_1_C_R_V4_Val0_0_0()
        '■初期処理
        For ie0 As Integer = 0 To 64 Step 1
            For ie1 As Integer = 0 To 79 Step 1
                ch_Teki1_1_C_R_V4_Val0_0_0_x(ie0, ie1) = B640 + 2550
                ch_Teki1_1_C_R_V4_Val0_0_0_y(ie0, ie1) = (B720 - 10) / 2
                ch_Teki1_1_C_R_V4_Val0_0_0_dx(ie0, ie1) = 0
                ch_Teki1_1_C_R_V4_Val0_0_0_dy(ie0, ie1) = 0
                ch_Teki1_1_C_R_V4_Val0_0_0_dr(ie0, ie1) = 0
                ch_Teki1_1_C_R_V4_Val0_0_0_drt(ie0, ie1) = 0
                ch_Teki1_1_C_R_V4_Val0_0_0_acnt(ie0, ie1) = 0
                ch_Teki1_1_C_R_V4_Val0_0_0_stf(ie0, ie1) = 0
                ch_Teki1_1_C_R_V4_Val0_0_0_bonbon(ie0, ie1) = 0
                ch_Teki1_1_C_R_V4_Val0_0_0_bonbon_cnt(ie0, ie1) = 0
                ch_Teki1_1_C_R_V4_Val0_0_0_active(ie0, ie1) = 0
            Next
            ch_Teki1_1_C_R_V4_Val0_0_0_cnt(ie0) = 0
        Next
    End Sub

    ''' <summary>
    ''' Right-side counterpart of the left Put, with the same skip on an active slot. It places
    ''' bullets for enemy 56 under both m_Back_No 1 and 2, and each case has its own muzzles and
    ''' headings.
    ''' </summary>
    Private Sub PutTeki1_1_C_R_V4_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        '■敵の弾の発射セット
        If ch_Teki1_1_C_R_V4_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 1 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 39 Then
                        ' The constants sum to 121, so the first muzzle sits at Px + 121 plus the
                        ' weighted Rt1_2, Rt1_3 and Rt1_4 terms. The y constants sum to 132,
                        ' giving Py + 132 for all slots in this case.
                        ch_Teki1_1_C_R_V4_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 + 75 + 2.3 * ch_Teki1_1_Rt1_2(Kazu0) + 2.2 * ch_Teki1_1_Rt1_3(Kazu0) + 2.9 * ch_Teki1_1_Rt1_4(Kazu0) + 75 + 31
                        ch_Teki1_1_C_R_V4_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 53 - 67 + 95 + 172
                    End If

                    '＜２番目＞
                    If Kazu1 >= 40 And Kazu1 <= 79 Then
                        ' Same formula ending in -31 instead of +31, which puts slots 40..79 62 px
                        ' left of slots 0..39.
                        ch_Teki1_1_C_R_V4_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 + 75 + 2.3 * ch_Teki1_1_Rt1_2(Kazu0) + 2.2 * ch_Teki1_1_Rt1_3(Kazu0) + 2.9 * ch_Teki1_1_Rt1_4(Kazu0) + 75 - 31
                        ch_Teki1_1_C_R_V4_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 53 - 67 + 95 + 172
                    End If
                    ' Headings here are 90 - 1.5R, 80 - 1.5R, 90 + 1.5R and 100 + 1.5R, with R =
                    ' Rt1_10. For R = 4 the streams leave at 84, 74, 96 and 106 degrees, two
                    ' tilted toward larger x and two toward smaller x.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_R_V4_Val0_0_0_dr(Kazu0, Kazu1) = (90 - (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_R_V4_Val0_0_0_dr(Kazu0, Kazu1) = (80 - (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180
                    End If
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        ch_Teki1_1_C_R_V4_Val0_0_0_dr(Kazu0, Kazu1) = (90 + (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180
                    End If
                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        ch_Teki1_1_C_R_V4_Val0_0_0_dr(Kazu0, Kazu1) = (100 + (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180
                    End If

                End If
            End If

            ' The two m_Back_No blocks cannot both apply, so at most one of them sets position and
            ' heading on a given call.
            If m_Back_No = 2 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 79 Then
                        ' Works out to Px + 57 + Rt1_2 + 2 * Rt1_3 with y at Py - 21, mirroring
                        ' the left family's Px - 63 - Rt1_2 - 2 * Rt1_3.
                        ch_Teki1_1_C_R_V4_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 + 60 + ch_Teki1_1_Rt1_2(Kazu0) + (2 * ch_Teki1_1_Rt1_3(Kazu0)) + 60 - 18
                        ch_Teki1_1_C_R_V4_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 23 - 44 + 14 - (8 * 17 + 5 * 10 + 7) + 240

                    End If


                    ' Bases 90, 85, 80 and 75 minus 1.5 * Rt1_10 fan the streams toward larger x,
                    ' the mirror of the left family's 90 to 105 plus the same term. For Rt1_10 = 4
                    ' they are 84, 79, 74 and 69 degrees.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_R_V4_Val0_0_0_dr(Kazu0, Kazu1) = (90 - (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_R_V4_Val0_0_0_dr(Kazu0, Kazu1) = (85 - (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180
                    End If
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        ch_Teki1_1_C_R_V4_Val0_0_0_dr(Kazu0, Kazu1) = (80 - (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180
                    End If
                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        ch_Teki1_1_C_R_V4_Val0_0_0_dr(Kazu0, Kazu1) = (75 - (1.5 * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180
                    End If
                End If
            End If
            '敵の弾の移動量
            If Kazu1 >= 0 And Kazu1 <= 79 Then
                ' Speed is set whatever m_Back_No is, as in the left family.
                ch_Teki1_1_C_R_V4_Val0_0_0_dx(Kazu0, Kazu1) = 12
                ch_Teki1_1_C_R_V4_Val0_0_0_dy(Kazu0, Kazu1) = 12
            End If
            ch_Teki1_1_C_R_V4_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_R_V4_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_R_V4_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_R_V4_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_R_V4_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Marks the slot as taken; Move clears this when the bullet leaves the area.
            ch_Teki1_1_C_R_V4_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Five-tick volley timing for the right family: one bullet per stream at counter 5 * i,
    ''' skipped for any slot that is still active.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_C_R_V4_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        '２パターン目の①
        If ch_Teki1_1_C_R_V4_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_R_V4_Val0_0_0(Kazu0, 0 + i)
            PutTeki1_1_C_R_V4_Val0_0_0(Kazu0, 20 + i)
            PutTeki1_1_C_R_V4_Val0_0_0(Kazu0, 40 + i)
            PutTeki1_1_C_R_V4_Val0_0_0(Kazu0, 60 + i)
        End If
    End Sub

    ''' <summary>
    ''' Three-tick variant keyed on 3 * i; it reads the same counter that SetTeki raises and resets.
    ''' </summary>
    Private Sub SetPtn3Teki1_1_C_R_V4_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        '２パターン目の①
        If ch_Teki1_1_C_R_V4_Val0_0_0_cnt(Kazu0) = 3 * i Then
            PutTeki1_1_C_R_V4_Val0_0_0(Kazu0, 0 + i)
            PutTeki1_1_C_R_V4_Val0_0_0(Kazu0, 20 + i)
            PutTeki1_1_C_R_V4_Val0_0_0(Kazu0, 40 + i)
            PutTeki1_1_C_R_V4_Val0_0_0(Kazu0, 60 + i)
        End If
    End Sub

    ''' <summary>
    ''' Spawn driver for the right family. It raises the enemy's counter and, for enemy 56 under
    ''' m_Back_No 1 or 2, offers each of the 20 volleys its turn.
    ''' </summary>
    Private Sub SetTeki1_1_C_R_V4_Val0_0_0(ByVal Kazu0 As Integer)
        '■敵の能力１

        '■ 敵 出現パターン
        ch_Teki1_1_C_R_V4_Val0_0_0_cnt(Kazu0) = ch_Teki1_1_C_R_V4_Val0_0_0_cnt(Kazu0) + 1
        If m_Back_No = 1 Then
            If Kazu0 = 56 Then
                For i = 0 To 19 Step 1
                    SetPtn5Teki1_1_C_R_V4_Val0_0_0(Kazu0, i)
                Next
                ' Resets after volley 19 at count 95, in the same call, so the cycle is 95 calls
                ' long.
                If ch_Teki1_1_C_R_V4_Val0_0_0_cnt(Kazu0) >= 5 * 19 Then
                    ch_Teki1_1_C_R_V4_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        ' Timing is identical to the m_Back_No 1 branch; only Put and Draw treat the two values
        ' differently.
        If m_Back_No = 2 Then
            If Kazu0 = 56 Then
                For i = 0 To 19 Step 1
                    SetPtn5Teki1_1_C_R_V4_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_C_R_V4_Val0_0_0_cnt(Kazu0) >= 5 * 19 Then
                    ch_Teki1_1_C_R_V4_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the heading of one right-family bullet directly from a whole-degree angle.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_C_R_V4_1_0_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer)
        ch_Teki1_1_C_R_V4_Val0_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180 '下
    End Sub

    ''' <summary>
    ''' Same four-phase steering as the left family's version, on this family's drt and dr. It holds
    ''' KakuDo0 for 11 calls, turns KakuDo1 per call up to call 74 and KakuDo2 per call up to 400,
    ''' then restarts.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_C_R_V4_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)
        '■敵の移動パターン
        ch_Teki1_1_C_R_V4_Val0_0_0_drt(ie0, ie1) = ch_Teki1_1_C_R_V4_Val0_0_0_drt(ie0, ie1) + 1
        If ch_Teki1_1_C_R_V4_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_C_R_V4_Val0_0_0_drt(ie0, ie1) <= 11 Then
            ch_Teki1_1_C_R_V4_Val0_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180 '下
        End If
        If ch_Teki1_1_C_R_V4_Val0_0_0_drt(ie0, ie1) >= 12 And ch_Teki1_1_C_R_V4_Val0_0_0_drt(ie0, ie1) <= 74 Then
            ch_Teki1_1_C_R_V4_Val0_0_0_dr(ie0, ie1) += KakuDo1 * Math.PI / 180 '→に
        End If
        If ch_Teki1_1_C_R_V4_Val0_0_0_drt(ie0, ie1) >= 75 And ch_Teki1_1_C_R_V4_Val0_0_0_drt(ie0, ie1) <= 400 Then
            ch_Teki1_1_C_R_V4_Val0_0_0_dr(ie0, ie1) += KakuDo2 * Math.PI / 180 '↑に
        End If
        If ch_Teki1_1_C_R_V4_Val0_0_0_drt(ie0, ie1) >= 401 Then
            ch_Teki1_1_C_R_V4_Val0_0_0_drt(ie0, ie1) = 0
        End If
    End Sub

    ''' <summary>
    ''' Same step, bounds check and hit test as the left Move, applied to the right family's arrays.
    ''' </summary>
    Private Sub MoveTeki1_1_C_R_V4_Val0_0_0()
        '■敵の移動
        For ie0 As Integer = 0 To 64 Step 1
            For ie1 As Integer = 0 To 79 Step 1

                If ch_Teki1_1_C_R_V4_Val0_0_0_active(ie0, ie1) = 1 Then
                    ch_Teki1_1_C_R_V4_Val0_0_0_x(ie0, ie1) += ch_Teki1_1_C_R_V4_Val0_0_0_dx(ie0, ie1) * Math.Cos(ch_Teki1_1_C_R_V4_Val0_0_0_dr(ie0, ie1))
                    ch_Teki1_1_C_R_V4_Val0_0_0_y(ie0, ie1) += ch_Teki1_1_C_R_V4_Val0_0_0_dy(ie0, ie1) * Math.Sin(ch_Teki1_1_C_R_V4_Val0_0_0_dr(ie0, ie1))

                    If ch_Teki1_1_C_R_V4_Val0_0_0_x(ie0, ie1) <= 0 - 130 Or _
                        ch_Teki1_1_C_R_V4_Val0_0_0_x(ie0, ie1) >= B640 + WG * 2 + 130 Or _
                        ch_Teki1_1_C_R_V4_Val0_0_0_y(ie0, ie1) <= 0 - 60 Or _
                        ch_Teki1_1_C_R_V4_Val0_0_0_y(ie0, ie1) >= B720 + 60 Then

                        ch_Teki1_1_C_R_V4_Val0_0_0_x(ie0, ie1) = B640 + 2550
                        ch_Teki1_1_C_R_V4_Val0_0_0_y(ie0, ie1) = (B720 - 10) / 2
                        ch_Teki1_1_C_R_V4_Val0_0_0_dx(ie0, ie1) = 0
                        ch_Teki1_1_C_R_V4_Val0_0_0_dy(ie0, ie1) = 0
                        ch_Teki1_1_C_R_V4_Val0_0_0_active(ie0, ie1) = 0
                    End If


                    ' Only the ship's hit flag is raised here; a hit leaves the bullet's own
                    ' bonbon fields and active flag as they are.
                    If ch_Teki1_1_C_R_V4_Val0_0_0_x(ie0, ie1) > 0 Then
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_C_R_V4_Val0_0_0_x(ie0, ie1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_R_V4_Val0_0_0_x(ie0, ie1) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_C_R_V4_Val0_0_0_y(ie0, ie1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_R_V4_Val0_0_0_y(ie0, ie1) <= ch_Jiki1_1_Py + 70 Then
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
    ''' Draws enemy 56's active bullets. Under m_Back_No 1 it uses the 16 by 46 area of one image,
    ''' centred by -8 and -23; under 2 it uses the 14 by 44 area of the image the left family draws.
    ''' </summary>
    Private Sub DrawTeki1_1_C_R_V4_Val0_0_0(ByVal CanvasWork As Bitmap)

        '（1）ソース側　rect
        Dim srcRct_C_R_V1 As Rectangle = New Rectangle(New Point(0, 0), New Size(16, 46))

        If m_Back_No = 1 Then
            For ie0 As Integer = 56 To 56 Step 1

                For ie1 As Integer = 0 To 79 Step 1
                    If ch_Teki1_1_C_R_V4_Val0_0_0_active(ie0, ie1) = 1 Then

                        '(0)ブラシ　変数
                        Dim myMatrix1 As New System.Drawing.Drawing2D.Matrix()
                        ' Rotation about the bullet's position by dr in degrees minus 90, rounded
                        ' to whole degrees, keeps the upright sprite aligned with its travel.
                        myMatrix1.RotateAt(CInt(-90 + (ch_Teki1_1_C_R_V4_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI)), _
                                            New Point(ch_Teki1_1_C_R_V4_Val0_0_0_x(ie0, ie1), ch_Teki1_1_C_R_V4_Val0_0_0_y(ie0, ie1)))

                        '(1-1)ソース側 Graphics グラフィックス変数
                        Dim myGraphics1 As Graphics = Graphics.FromImage(CanvasWork)

                        '(1-2)ソース側 グラフィックス
                        myGraphics1.Transform = myMatrix1

                        '(1-3)（２）出力側　rect,Point,Imageを用いて（1）ソース側、デストティネーション側を合体
                        myGraphics1.DrawImage(PicSt1_Hou0_7_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_R_V4_Val0_0_0_x(ie0, ie1) - 8, ch_Teki1_1_C_R_V4_Val0_0_0_y(ie0, ie1) - 23), New Size(16, 46)), srcRct_C_R_V1, GraphicsUnit.Pixel)
                        myGraphics1.Dispose()
                        myMatrix1.Dispose()
                    End If
                Next
            Next
        End If

        '（1）ソース側　rect
        Dim srcRct_C_R_V2 As Rectangle = New Rectangle(New Point(0, 0), New Size(14, 44))

        If m_Back_No = 2 Then
            For ie0 As Integer = 56 To 56 Step 1

                For ie1 As Integer = 0 To 79 Step 1
                    If ch_Teki1_1_C_R_V4_Val0_0_0_active(ie0, ie1) = 1 Then

                        '(0)ブラシ　変数
                        Dim myMatrix1 As New System.Drawing.Drawing2D.Matrix()
                        myMatrix1.RotateAt(CInt(-90 + (ch_Teki1_1_C_R_V4_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI)), _
                                            New Point(ch_Teki1_1_C_R_V4_Val0_0_0_x(ie0, ie1), ch_Teki1_1_C_R_V4_Val0_0_0_y(ie0, ie1)))

                        '(1-1)ソース側 Graphics グラフィックス変数
                        Dim myGraphics1 As Graphics = Graphics.FromImage(CanvasWork)

                        '(1-2)ソース側 グラフィックス
                        myGraphics1.Transform = myMatrix1

                        '(1-3)（２）出力側　rect,Point,Imageを用いて（1）ソース側、デストティネーション側を合体
                        myGraphics1.DrawImage(PicSt2_Fbs0_5_Val03.Image, New Rectangle(New Point(ch_Teki1_1_C_R_V4_Val0_0_0_x(ie0, ie1) - 7, ch_Teki1_1_C_R_V4_Val0_0_0_y(ie0, ie1) - 22), New Size(14, 44)), srcRct_C_R_V2, GraphicsUnit.Pixel)
                        myGraphics1.Dispose()
                        myMatrix1.Dispose()
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same reset for the family with Val1 in its names: every slot is parked far right, zeroed and
    ''' made inactive, and every per-enemy counter is set to 0.
    ''' </summary>
    Private Sub InitTeki1_1_C_R_V4_Val1_0_0()
        '■初期処理
        For ie0 As Integer = 0 To 64 Step 1
            For ie1 As Integer = 0 To 79 Step 1
                ch_Teki1_1_C_R_V4_Val1_0_0_x(ie0, ie1) = B640 + 2550
                ch_Teki1_1_C_R_V4_Val1_0_0_y(ie0, ie1) = (B720 - 10) / 2
                ch_Teki1_1_C_R_V4_Val1_0_0_dx(ie0, ie1) = 0
                ch_Teki1_1_C_R_V4_Val1_0_0_dy(ie0, ie1) = 0
                ch_Teki1_1_C_R_V4_Val1_0_0_dr(ie0, ie1) = 0
                ch_Teki1_1_C_R_V4_Val1_0_0_drt(ie0, ie1) = 0
                ch_Teki1_1_C_R_V4_Val1_0_0_acnt(ie0, ie1) = 0
                ch_Teki1_1_C_R_V4_Val1_0_0_stf(ie0, ie1) = 0
                ch_Teki1_1_C_R_V4_Val1_0_0_bonbon(ie0, ie1) = 0
                ch_Teki1_1_C_R_V4_Val1_0_0_bonbon_cnt(ie0, ie1) = 0
                ch_Teki1_1_C_R_V4_Val1_0_0_active(ie0, ie1) = 0
            Next
            ch_Teki1_1_C_R_V4_Val1_0_0_cnt(ie0) = 0
        Next
    End Sub

End Class
