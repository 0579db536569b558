' Spawns, steers, moves, hit-tests and draws bullet streams fired in mirrored left/right pairs by
' certain enemy slots. Which enemy slots fire, and with which offsets, turn rates and sprites,
' depends on the stage value m_Back_No. The counter routine calls the pattern helpers, which call
' Put to place a bullet relative to its enemy's Px/Py and mark its slot active. The move routine
' then steers each active bullet with a three-phase heading schedule, advances it, parks it once
' it leaves the field and tests it against the player's hit box. The draw routine paints each
' active bullet rotated to its heading. All state lives in 2-D arrays indexed by enemy slot (0–64)
' and bullet slot (0–39), where slots 0–19 form the left stream and 20–39 the right.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices
Imports System.Threading   'スレッドへの参照に追加
Imports System.Runtime.InteropServices.Marshal
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    '========REGION=============[定数/構造体/変数宣言]============================
    '<REGION "定数/構造体/変数宣言">
    'Canvas作成/表示(ダブルバッファリング)============================================================================
    'メイン画面背景モード
    '自機データ
    '== ch_Teki1_1_配列宣言 ============================================================================
    '敵データ用ワーク変数
    '敵BW設定1-0-0データ
    '敵BW設定2-0-0データ
    '</REGION>

    'SETUNO１系弾幕(V1.0.0)======================================================================
    '<SUB "SETUNO1系表示サブルーチン">
    Private Sub PutTeki1_1_BW_Setuno_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        'ステージ1弾幕敵消滅チェック
        '弾幕敵(アクティブでないとき)
        If ch_Teki1_1_BW_Setuno_V2_Val1_0_0_active(Kazu0, Kazu1) = 0 Then
            '敵の種類 = 35
            If m_Back_No = 1 Then
                ' Put only writes an inactive slot. Here, for stage 1 enemy slots 38–40, the start
                ' point is an offset from the enemy position plus a point on a circle, with angles
                ' given in degrees and turned into radians by PI/180.
                If Kazu0 >= 38 And Kazu0 <= 40 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' The constants reduce to Px - 40 - 0.6*Rt1_2 - 2.5*Rt1_3 + 162*cos(...).
                        ' With Rt1_2, Rt1_3 and Rt1_10 all zero, cos(260°) ≈ -0.174 gives x ≈ Px -
                        ' 68.1.
                        ch_Teki1_1_BW_Setuno_V2_Val1_0_0_x(Kazu0, Kazu1) =
                        ch_Teki1_1_Px(Kazu0) - 40 - 55 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 55 +
                        162 * System.Math.Cos(((260 + 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                        ' The constants sum to -71. With Rt1_10 zero, sin(280°) ≈ -0.985 gives y ≈
                        ' Py - 216.7.
                        ch_Teki1_1_BW_Setuno_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 29 - 43 - 35 - 97 + 148 +
                        148 * System.Math.Sin(((280 + 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' This is the mirror of the left start: Px + 70 + Rt1_2 + 0.7*Rt1_3 +
                        ' 162*cos(280°+...) ≈ Px + 98.1 when the Rt terms are zero. The pair is
                        ' then symmetric about Px + 15, and the 260/280 angles are swapped between
                        ' cosine and sine.
                        ch_Teki1_1_BW_Setuno_V2_Val1_0_0_x(Kazu0, Kazu1) =
                          ch_Teki1_1_Px(Kazu0) - 40 + 55 + ch_Teki1_1_Rt1_2(Kazu0) + 0.7 * ch_Teki1_1_Rt1_3(Kazu0) + 55 +
                          162 * System.Math.Cos(((280 + 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                        ' The constant is the same -71. Because sin(260°) equals sin(280°), both
                        ' streams start at the same height while Rt1_10 is zero, and they drift
                        ' apart vertically as it grows.
                        ch_Teki1_1_BW_Setuno_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 29 - 43 - 35 - 97 + 148 +
                        148 * System.Math.Sin(((260 + 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    End If
                End If
            End If

            If m_Back_No = 2 Then
                '敵の種類 = 41
                If Kazu0 >= 41 And Kazu0 <= 48 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' For stage 2 enemy slots 41–48 the radius is 162 and Rt1_10 is scaled by
                        ' 1.6. Here cosine and sine share one angle per side. At zero Rt terms, x
                        ' ≈ Px - 65 - 28.1 = Px - 93.1.
                        ch_Teki1_1_BW_Setuno_V2_Val1_0_0_x(Kazu0, Kazu1) =
                        ch_Teki1_1_Px(Kazu0) - 65 - 80 - 1.5 * ch_Teki1_1_Rt1_2(Kazu0) + 80 +
                        162 *
                        System.Math.Cos(((260 + 1.6 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)

                        ' The constants sum to -67, so at Rt1_10 zero y ≈ Py - 67 - 159.5 = Py -
                        ' 226.5.
                        ch_Teki1_1_BW_Setuno_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 32 - 34 - 27 - 121 + 137 + 25 +
                        162 *
                        System.Math.Sin(((260 + 1.6 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' The right start is Px + 95 + 1.5*Rt1_2 + 162*cos(280°+...) ≈ Px + 123.1
                        ' at zero, again mirrored about Px + 15.
                        ch_Teki1_1_BW_Setuno_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 + 80 + 1.5 * ch_Teki1_1_Rt1_2(Kazu0) + 80 +
                          162 *
                          System.Math.Cos(((280 + 1.6 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                        ch_Teki1_1_BW_Setuno_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 32 - 34 - 27 - 121 + 137 + 25 +
                    162 *
                    System.Math.Sin(((280 + 1.6 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    End If
                End If
                '敵の種類 = 56
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Enemy slot 56 has no circle term, so the start x reduces to Px - 103 -
                        ' Rt1_2 - 2*Rt1_3.
                        ch_Teki1_1_BW_Setuno_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 - 60 - ch_Teki1_1_Rt1_2(Kazu0) - 2 * ch_Teki1_1_Rt1_3(Kazu0) + 60 - 58
                        ' The constants sum to -218, giving a fixed start height of Py - 218 for
                        ' both sides.
                        ch_Teki1_1_BW_Setuno_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 23 - 44 + 14 - 193 + 43
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' The right start is Px + 133 + Rt1_2 + 2*Rt1_3, whose midpoint with the
                        ' left start is again Px + 15.
                        ch_Teki1_1_BW_Setuno_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 + 60 + ch_Teki1_1_Rt1_2(Kazu0) + 2 * ch_Teki1_1_Rt1_3(Kazu0) + 60 + 58
                        ch_Teki1_1_BW_Setuno_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 23 - 44 + 14 - 193 + 43
                    End If
                End If
            End If

            If m_Back_No = 3 Then
                '敵の種類 = 37
                If Kazu0 >= 36 And Kazu0 <= 40 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' For stage 3 enemy slots 36–40 the radius is 94 and an extra Rt1_4 term
                        ' is added. At zero Rt terms, x ≈ Px - 30 - 16.3 = Px - 46.3.
                        ch_Teki1_1_BW_Setuno_V2_Val1_0_0_x(Kazu0, Kazu1) =
                        ch_Teki1_1_Px(Kazu0) - 30 - 45 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) -
                        2.2 * ch_Teki1_1_Rt1_3(Kazu0) - 0.7 * ch_Teki1_1_Rt1_4(Kazu0) + 45 +
                        94 * System.Math.Cos(((260 + 1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                        ' The constants sum to -44: y = Py - 44 + 94*sin(...).
                        ch_Teki1_1_BW_Setuno_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 45 - 59 + 94 +
                        94 * System.Math.Sin(((260 + 1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' The right start is Px + 60 + the mirrored Rt terms + 94*cos(280°+...) ≈
                        ' Px + 76.3 at zero.
                        ch_Teki1_1_BW_Setuno_V2_Val1_0_0_x(Kazu0, Kazu1) =
                        ch_Teki1_1_Px(Kazu0) - 30 + 45 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) +
                        2.2 * ch_Teki1_1_Rt1_3(Kazu0) + 0.7 * ch_Teki1_1_Rt1_4(Kazu0) + 45 +
                        94 * System.Math.Cos(((280 + 1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                        ' The y constant is the same as the left side's, but the sine is taken at
                        ' 280° instead of 260°.
                        ch_Teki1_1_BW_Setuno_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 45 - 59 + 94 +
                        94 * System.Math.Sin(((280 + 1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI) / 180)
                    End If
                End If
            End If

            'ここまで

            If Kazu1 >= 0 And Kazu1 <= 39 Then
                ' Move adds dx*cos(dr) and dy*sin(dr) to the position, so equal values of 14 give
                ' a speed of 14 pixels per call along the heading dr.
                ch_Teki1_1_BW_Setuno_V2_Val1_0_0_dx(Kazu0, Kazu1) = 14          'X座標移動量
            End If

            If Kazu1 >= 0 And Kazu1 <= 39 Then
                ch_Teki1_1_BW_Setuno_V2_Val1_0_0_dy(Kazu0, Kazu1) = 14          'Y座標移動量
            End If

            If Kazu1 >= 0 And Kazu1 <= 39 Then
                ' The heading is in radians. Since y grows downward on the bitmap, sin(3π/2) = -1
                ' points upward. For slots handled by the move routine's stage branches, Move_Ptn
                ' replaces this heading on the first move.
                ch_Teki1_1_BW_Setuno_V2_Val1_0_0_dr(Kazu0, Kazu1) = 3 * Math.PI / 2  '270度 移動方向
            End If

            ' Zeroing drt restarts the steering schedule, so the first Move_Ptn call lands in
            ' phase 1 and snaps the heading to its start angle.
            ch_Teki1_1_BW_Setuno_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0          '移動方向変更時間
            ch_Teki1_1_BW_Setuno_V2_Val1_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_Setuno_V2_Val1_0_0_stf(Kazu0, Kazu1) = 1
            'bw３なし
            ch_Teki1_1_BW_Setuno_V2_Val1_0_0_bonbon(Kazu0, Kazu1) = 0                     'ボンボン増加済み区分
            ch_Teki1_1_BW_Setuno_V2_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0

            ' The slot is marked active last. Because Put does nothing for an active slot, a
            ' bullet still in flight is never pulled back to its spawn point, and only active
            ' slots are moved and drawn.
            ch_Teki1_1_BW_Setuno_V2_Val1_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    Private Sub SetPtn5Teki1_1_BW_Setuno_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        ' Spawns the pair in left slot i and right slot 20+i when the counter equals 5*i. For
        ' example, i = 3 fires at count 15, filling slots 3 and 23.
        If ch_Teki1_1_BW_Setuno_V2_Val1_0_0_cnt(Kazu0) = 5 * i Then
            '左
            PutTeki1_1_BW_Setuno_V2_Val1_0_0(Kazu0, i)
            '右
            PutTeki1_1_BW_Setuno_V2_Val1_0_0(Kazu0, 20 + i)
        End If
    End Sub

    Private Sub SetPtn4Teki1_1_BW_Setuno_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        ' Works like the five-step helper but with a spacing of 4. For example, i = 3 fires at
        ' count 12.
        If ch_Teki1_1_BW_Setuno_V2_Val1_0_0_cnt(Kazu0) = 4 * i Then
            '左
            PutTeki1_1_BW_Setuno_V2_Val1_0_0(Kazu0, i)
            '右
            PutTeki1_1_BW_Setuno_V2_Val1_0_0(Kazu0, 20 + i)
        End If
    End Sub

    Private Sub SetTeki1_1_BW_Setuno_V2_Val1_0_0(ByVal Kazu0 As Integer)

        ' The counter is incremented before the spawn loop, so inside the loop it reads from 1 up
        ' to 76.
        ch_Teki1_1_BW_Setuno_V2_Val1_0_0_cnt(Kazu0) += 1
        ' 敵の種類 = 35
        If m_Back_No = 1 Then
            If Kazu0 >= 38 And Kazu0 <= 40 Then
                ' With 4*i spacing, pairs come at counts 4, 8 and so on. For example, i = 19 fires
                ' at count 76 and fills slots 19 and 39.
                For i As Integer = 0 To 19
                    SetPtn4Teki1_1_BW_Setuno_V2_Val1_0_0(Kazu0, i)
                Next
                ' The reset comes after the loop, so count 76 still spawns its pair. The next call
                ' starts again at 1, making a cycle of 76 calls.
                If ch_Teki1_1_BW_Setuno_V2_Val1_0_0_cnt(Kazu0) >= 76 Then
                    ch_Teki1_1_BW_Setuno_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        ' 敵の種類 = 41
        If m_Back_No = 2 Then
            ' And binds tighter than Or, so this reads as (41 to 48) Or 56, and slot 56 shares the
            ' stage 2 spawn schedule.
            If Kazu0 >= 41 And Kazu0 <= 48 Or Kazu0 = 56 Then
                For i As Integer = 0 To 19
                    SetPtn4Teki1_1_BW_Setuno_V2_Val1_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_BW_Setuno_V2_Val1_0_0_cnt(Kazu0) >= 76 Then
                    ch_Teki1_1_BW_Setuno_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        ' 敵の種類 = 37
        If m_Back_No = 3 Then
            If Kazu0 >= 36 And Kazu0 <= 40 Then
                For i As Integer = 0 To 19
                    SetPtn4Teki1_1_BW_Setuno_V2_Val1_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_BW_Setuno_V2_Val1_0_0_cnt(Kazu0) >= 76 Then
                    ch_Teki1_1_BW_Setuno_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Steers one bullet with a schedule driven by its drt counter. KakuDo0 is an absolute start
    ''' angle in degrees, KakuDo1 is a per-call turn for 20 calls, and KakuDo2 is a per-call turn
    ''' after that.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_BW_Setuno_V2_Val1_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer,
                                                           ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)

        ' Incrementing first means a freshly spawned bullet (drt 0) enters phase 1 on its first
        ' call.
        ch_Teki1_1_BW_Setuno_V2_Val1_0_0_drt(ie0, ie1) += 1
        '初期方向                            0.017453293 1★
        If ch_Teki1_1_BW_Setuno_V2_Val1_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_BW_Setuno_V2_Val1_0_0_drt(ie0, ie1) <= 3 Then
            ' On calls 1–3 the heading is held at KakuDo0, overwriting whatever turn had built up.
            ch_Teki1_1_BW_Setuno_V2_Val1_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180 '0.017453293★
        End If
        If ch_Teki1_1_BW_Setuno_V2_Val1_0_0_drt(ie0, ie1) >= 4 And ch_Teki1_1_BW_Setuno_V2_Val1_0_0_drt(ie0, ie1) <= 23 Then
            ' On calls 4–23 the heading turns by KakuDo1 each call. From 250° with -8 this gives
            ' 250 - 160 = 90°, and from 290° with +8 it gives 450° ≡ 90°, so both streams point
            ' straight down after call 23.
            ch_Teki1_1_BW_Setuno_V2_Val1_0_0_dr(ie0, ie1) += KakuDo1 * Math.PI / 180 '0.017453293★
        End If

        If ch_Teki1_1_BW_Setuno_V2_Val1_0_0_drt(ie0, ie1) >= 24 And ch_Teki1_1_BW_Setuno_V2_Val1_0_0_drt(ie0, ie1) <= 400 Then
            ' On calls 24–400 the streams curl slowly in opposite directions. At 0.9° over 377
            ' calls that adds 339.3°.
            ch_Teki1_1_BW_Setuno_V2_Val1_0_0_dr(ie0, ie1) += KakuDo2 * Math.PI / 180 '0.017453293★
        End If
        If ch_Teki1_1_BW_Setuno_V2_Val1_0_0_drt(ie0, ie1) >= 401 Then
            ' After call 400 the counter returns to 0, so the next call is 1 again and the heading
            ' snaps back to KakuDo0.
            ch_Teki1_1_BW_Setuno_V2_Val1_0_0_drt(ie0, ie1) = 0
        End If
    End Sub

    Private Sub MoveTeki1_1_BW_Setuno_V2_Val1_0_0()
        ' Sweeps every enemy slot 0–64 and bullet slot 0–39, so all the 2-D arrays must cover at
        ' least that range.
        Dim ie0, ie1 As Integer

        For ie0 = 0 To 64
            For ie1 = 0 To 39
                'アクティブであるとき★
                If ch_Teki1_1_BW_Setuno_V2_Val1_0_0_active(ie0, ie1) = 1 Then
                    '敵の種類 = 35
                    If m_Back_No = 1 Then
                        If ie0 >= 38 And ie0 <= 40 Then
                            If ie1 >= 0 And ie1 <= 19 Then
                                ' The left stream starts at 250° (up and left) and turns
                                ' negatively, while the right stream mirrors it from 290°.
                                Move_Ptn_No1_Teki1_1_BW_Setuno_V2_Val1_0_0(ie0, ie1, 250, -8, -0.9)
                            End If
                            If ie1 >= 20 And ie1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_Setuno_V2_Val1_0_0(ie0, ie1, 290, 8, 0.9)
                            End If
                        End If
                    End If
                    '敵の種類 = 41
                    If m_Back_No = 2 Then
                        If ie0 >= 41 And ie0 <= 48 Then
                            If ie1 >= 0 And ie1 <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_Setuno_V2_Val1_0_0(ie0, ie1, 250, -8, -0.9)
                            End If
                            If ie1 >= 20 And ie1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_Setuno_V2_Val1_0_0(ie0, ie1, 290, 8, 0.9)
                            End If
                        End If
                        '敵の種類 = 56
                        If ie0 = 56 Then
                            If ie1 >= 0 And ie1 <= 19 Then
                                ' Enemy slot 56 starts 10° wider (240°/300°) and turns 7.5° per
                                ' call. It therefore still reaches 90° at call 23 (240 - 150 and
                                ' 300 + 150).
                                Move_Ptn_No1_Teki1_1_BW_Setuno_V2_Val1_0_0(ie0, ie1, 240, -7.5, -0.9)
                            End If
                            If ie1 >= 20 And ie1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_Setuno_V2_Val1_0_0(ie0, ie1, 300, 7.5, 0.9)
                            End If
                        End If
                    End If
                    '敵の種類 = 37
                    If m_Back_No = 3 Then
                        If ie0 >= 36 And ie0 <= 40 Then
                            If ie1 >= 0 And ie1 <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_Setuno_V2_Val1_0_0(ie0, ie1, 250, -8, -0.9)
                            End If
                            If ie1 >= 20 And ie1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_Setuno_V2_Val1_0_0(ie0, ie1, 290, 8, 0.9)
                            End If
                        End If
                    End If
                    '
                    ch_Teki1_1_BW_Setuno_V2_Val1_0_0_x(ie0, ie1) += ch_Teki1_1_BW_Setuno_V2_Val1_0_0_dx(ie0, ie1) * Math.Cos(ch_Teki1_1_BW_Setuno_V2_Val1_0_0_dr(ie0, ie1))
                    ' Position advances after steering, so each step uses the heading just set.
                    ' Active slots that match no stage branch keep moving straight at their stored
                    ' heading.
                    ch_Teki1_1_BW_Setuno_V2_Val1_0_0_y(ie0, ie1) += ch_Teki1_1_BW_Setuno_V2_Val1_0_0_dy(ie0, ie1) * Math.Sin(ch_Teki1_1_BW_Setuno_V2_Val1_0_0_dr(ie0, ie1))
                    ' A bullet is out of play once it is more than 330 pixels past either
                    ' horizontal edge (0 and B640 + WG*2), or more than 60 pixels above 0 or below
                    ' B720.
                    If ch_Teki1_1_BW_Setuno_V2_Val1_0_0_x(ie0, ie1) <= -330 Or ch_Teki1_1_BW_Setuno_V2_Val1_0_0_x(ie0, ie1) >= (B640 + WG * 2 + 330) Or ch_Teki1_1_BW_Setuno_V2_Val1_0_0_y(ie0, ie1) <= -60 _
                         Or ch_Teki1_1_BW_Setuno_V2_Val1_0_0_y(ie0, ie1) >= B720 + 60 Then
                        ' A bullet leaving the field is parked at the same point the reset routine
                        ' uses. Speed is zeroed and the slot is marked inactive, which lets Put
                        ' spawn into it again.
                        ch_Teki1_1_BW_Setuno_V2_Val1_0_0_x(ie0, ie1) = B640 + 2550
                        ch_Teki1_1_BW_Setuno_V2_Val1_0_0_y(ie0, ie1) = (B720 - 10) / 2
                        ch_Teki1_1_BW_Setuno_V2_Val1_0_0_dx(ie0, ie1) = 0
                        ch_Teki1_1_BW_Setuno_V2_Val1_0_0_dy(ie0, ie1) = 0
                        ch_Teki1_1_BW_Setuno_V2_Val1_0_0_active(ie0, ie1) = 0
                    End If
                    '
                    '
                    If ch_Teki1_1_BW_Setuno_V2_Val1_0_0_x(ie0, ie1) > 0 Then
                        ' The hit test runs only while the player is active and ch_Jiki1_1_BonBon
                        ' is 0. Once a hit sets it to 1, later bullets in the same sweep cannot
                        ' set it again, and the hitting bullet is not removed.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box is 30 by 40 pixels relative to the player's Px/Py. For
                            ' example, a player at (100, 500) is hit by a bullet at (130, 540).
                            If ch_Teki1_1_BW_Setuno_V2_Val1_0_0_x(ie0, ie1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_BW_Setuno_V2_Val1_0_0_x(ie0, ie1) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_BW_Setuno_V2_Val1_0_0_y(ie0, ie1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_BW_Setuno_V2_Val1_0_0_y(ie0, ie1) <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If

                    '★
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Paints each active bullet of the current stage's enemy slots onto CanvasWork. For each
    ''' bullet it creates a Graphics whose transform rotates about that bullet's point.
    ''' </summary>
    Private Sub DrawTeki1_1_BW_Setuno_V2_Val1_0_0(ByVal CanvasWork As Bitmap)
        Dim ie0, ie1 As Integer
        Dim TWGgraphic As Graphics
        Dim matTWGx As System.Drawing.Drawing2D.Matrix
        Dim TWGp As Point
        Dim TWGs As Size

        '-----[弾幕1]-----
        '
        '敵の種類 = 35
        If m_Back_No = 1 Then

            For ie0 = 38 To 40
                For ie1 = 0 To 39
                    'アクティブであるとき
                    If ch_Teki1_1_BW_Setuno_V2_Val1_0_0_active(ie0, ie1) = 1 Then
                        matTWGx = New System.Drawing.Drawing2D.Matrix
                        ' The rotation is the heading in degrees minus 90, rounded to whole
                        ' degrees by CInt. A heading of 90° (downward) gives no rotation, and 250°
                        ' gives 160°. The Double coordinates become Point integers by implicit
                        ' conversion, which Option Strict Off allows.
                        matTWGx.RotateAt(CInt(-90 + ch_Teki1_1_BW_Setuno_V2_Val1_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(ch_Teki1_1_BW_Setuno_V2_Val1_0_0_x(ie0, ie1), ch_Teki1_1_BW_Setuno_V2_Val1_0_0_y(ie0, ie1)))
                        TWGgraphic = Graphics.FromImage(CanvasWork)
                        TWGgraphic.Transform = matTWGx
                        matTWGx.Dispose()
                        ' The 22 by 42 destination rectangle is centred on the rotation point, so
                        ' the sprite turns in place. The source is the image's top-left 22 by 42
                        ' pixels, drawn unscaled.
                        TWGp.X = ch_Teki1_1_BW_Setuno_V2_Val1_0_0_x(ie0, ie1) - 11
                        TWGp.Y = ch_Teki1_1_BW_Setuno_V2_Val1_0_0_y(ie0, ie1) - 21
                        TWGs.Width = 22 : TWGs.Height = 42
                        TWGgraphic.DrawImage(PicSt1_Sfs2_8_Val02.Image, New Rectangle(TWGp, TWGs), New Rectangle(New Point(0, 0), TWGs), GraphicsUnit.Pixel)
                        TWGgraphic.Dispose()

                    End If
                Next
            Next
        End If
        ' 敵の種類 = 41
        If m_Back_No = 2 Then

            ' Stage 2 draws enemy slots 41–48 and slot 56 with different sprites and sizes,
            ' matching the ranges that the spawn and move routines handle.
            For ie0 = 41 To 48
                For ie1 = 0 To 39
                    'アクティブであるとき
                    If ch_Teki1_1_BW_Setuno_V2_Val1_0_0_active(ie0, ie1) = 1 Then
                        matTWGx = New System.Drawing.Drawing2D.Matrix
                        matTWGx.RotateAt(CInt(-90 + ch_Teki1_1_BW_Setuno_V2_Val1_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(ch_Teki1_1_BW_Setuno_V2_Val1_0_0_x(ie0, ie1), ch_Teki1_1_BW_Setuno_V2_Val1_0_0_y(ie0, ie1)))
                        TWGgraphic = Graphics.FromImage(CanvasWork)
                        TWGgraphic.Transform = matTWGx
                        matTWGx.Dispose()
                        ' This sprite is 26 by 38, centred on the bullet point.
                        TWGp.X = ch_Teki1_1_BW_Setuno_V2_Val1_0_0_x(ie0, ie1) - 13
                        TWGp.Y = ch_Teki1_1_BW_Setuno_V2_Val1_0_0_y(ie0, ie1) - 19
                        TWGs.Width = 26 : TWGs.Height = 38
                        TWGgraphic.DrawImage(PicSt2_Sfs2_8_Val02.Image, New Rectangle(TWGp, TWGs), New Rectangle(New Point(0, 0), TWGs), GraphicsUnit.Pixel)
                        TWGgraphic.Dispose()

                    End If
                Next
            Next

            '敵の種類 = 56
            For ie0 = 56 To 56
                For ie1 = 0 To 39
                    'アクティブであるとき
                    If ch_Teki1_1_BW_Setuno_V2_Val1_0_0_active(ie0, ie1) = 1 Then
                        matTWGx = New System.Drawing.Drawing2D.Matrix
                        matTWGx.RotateAt(CInt(-90 + ch_Teki1_1_BW_Setuno_V2_Val1_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(ch_Teki1_1_BW_Setuno_V2_Val1_0_0_x(ie0, ie1), ch_Teki1_1_BW_Setuno_V2_Val1_0_0_y(ie0, ie1)))
                        TWGgraphic = Graphics.FromImage(CanvasWork)
                        TWGgraphic.Transform = matTWGx
                        matTWGx.Dispose()
                        ' This sprite is 18 by 50, centred on the bullet point.
                        TWGp.X = ch_Teki1_1_BW_Setuno_V2_Val1_0_0_x(ie0, ie1) - 9
                        TWGp.Y = ch_Teki1_1_BW_Setuno_V2_Val1_0_0_y(ie0, ie1) - 25
                        TWGs.Width = 18 : TWGs.Height = 50
                        TWGgraphic.DrawImage(PicSt2_Fbs0_5_Val02.Image, New Rectangle(TWGp, TWGs), New Rectangle(New Point(0, 0), TWGs), GraphicsUnit.Pixel)
                        TWGgraphic.Dispose()

                    End If
                Next
            Next
        End If
        '敵の種類 = 37
        If m_Back_No = 3 Then

            For ie0 = 36 To 40
                For ie1 = 0 To 39
                    'アクティブであるとき
                    If ch_Teki1_1_BW_Setuno_V2_Val1_0_0_active(ie0, ie1) = 1 Then
                        matTWGx = New System.Drawing.Drawing2D.Matrix
                        matTWGx.RotateAt(CInt(-90 + ch_Teki1_1_BW_Setuno_V2_Val1_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(ch_Teki1_1_BW_Setuno_V2_Val1_0_0_x(ie0, ie1), ch_Teki1_1_BW_Setuno_V2_Val1_0_0_y(ie0, ie1)))
                        TWGgraphic = Graphics.FromImage(CanvasWork)
                        TWGgraphic.Transform = matTWGx
                        matTWGx.Dispose()
                        ' This sprite is 26 by 34, centred on the bullet point.
                        TWGp.X = ch_Teki1_1_BW_Setuno_V2_Val1_0_0_x(ie0, ie1) - 13
                        TWGp.Y = ch_Teki1_1_BW_Setuno_V2_Val1_0_0_y(ie0, ie1) - 17

                        TWGs.Width = 26 : TWGs.Height = 34
                        TWGgraphic.DrawImage(PicSt3_Robo0_8_Val01.Image, New Rectangle(TWGp, TWGs), New Rectangle(New Point(0, 0), TWGs), GraphicsUnit.Pixel)
                        TWGgraphic.Dispose()

                    End If
                Next
            Next
        End If

    End Sub

    ''' <summary>
    ''' Resets the Val2_0_0 arrays, a set separate from the Val1_0_0 arrays used above. Every enemy
    ''' and bullet slot is parked, zeroed and marked inactive.
    ''' </summary>
    Private Sub InitTeki1_1_BW_Setuno_V2_Val2_0_0()
        Dim ie0, ie1 As Integer

        For ie0 = 0 To 64
            For ie1 = 0 To 39

                ' Parks the slot at the same point the move routine uses for bullets that leave
                ' the field, B640 + 2550 across and (B720 - 10)/2 down.
                ch_Teki1_1_BW_Setuno_V2_Val2_0_0_x(ie0, ie1) = B640 + 2550
                ch_Teki1_1_BW_Setuno_V2_Val2_0_0_y(ie0, ie1) = (B720 - 10) / 2
                ch_Teki1_1_BW_Setuno_V2_Val2_0_0_dx(ie0, ie1) = 0
                ch_Teki1_1_BW_Setuno_V2_Val2_0_0_dy(ie0, ie1) = 0
                ch_Teki1_1_BW_Setuno_V2_Val2_0_0_dr(ie0, ie1) = 0
                ch_Teki1_1_BW_Setuno_V2_Val2_0_0_drt(ie0, ie1) = 0
                ch_Teki1_1_BW_Setuno_V2_Val2_0_0_acnt(ie0, ie1) = 0
                ch_Teki1_1_BW_Setuno_V2_Val2_0_0_stf(ie0, ie1) = 0
                'bw３なし
                ch_Teki1_1_BW_Setuno_V2_Val2_0_0_bonbon(ie0, ie1) = 0
                ch_Teki1_1_BW_Setuno_V2_Val2_0_0_bonbon_cnt(ie0, ie1) = 0

                ch_Teki1_1_BW_Setuno_V2_Val2_0_0_active(ie0, ie1) = 0
            Next
            ' The spawn counter is per enemy slot, so it is cleared once in the outer loop rather
            ' than for every bullet slot.
            ch_Teki1_1_BW_Setuno_V2_Val2_0_0_cnt(ie0) = 0
        Next

    End Sub

End Class
