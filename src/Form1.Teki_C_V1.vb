' Spawns, aims, moves, hit-tests and draws the straight shots of group V1 and resets the arrays of
' group V2, all held in class-level arrays indexed by enemy number (0–64) and shot slot (0–MAX).
' Each SetTeki1_1_C_V1 call advances one enemy's fire counter and, through SetPtn5, calls
' PutTeki1_1_C_V1 for the slot whose turn has come. MoveTeki1_1_C_V1 then advances every active
' slot, retires slots that leave the play area and flags a player hit. DrawTeki1_1_C_V1 renders
' the active slots for the current m_Back_No. The active flag is the hand-off between these steps:
' Put sets it to 1 and Move clears it. The firing enemy numbers are fixed per m_Back_No: 28–30 and
' 56 for 1, 37–40 for 2, and 41–44 for 3.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
'
' *************************************************
'　　Visual Basic 用テンプレート　 Ver. 2.05
' *************************************************
'
' -------------------------------------------------------------------
'　　Form1.vb -　メイン・フォーム
' -------------------------------------------------------------------
'
Partial Public Class Form1
    Inherits System.Windows.Forms.Form






    'グループ Vigor V1 通常１
    'Values Val0 0 方向のみ

    'Values Val0 0 方向のみ

    'グループ Vigor V2 ボスショット
    'Values Val0 0 方向のみ


    Private Sub PutTeki1_1_C_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        '新しくオブジェクトを出現させる

        If ch_Teki1_1_C_V1_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            ' まだ出現していないなら処理を行う

            'キャラ設定
            If m_Back_No = 1 Then

                ' For enemies 28–30 the muzzle sits 30 pixels along angle π/2 from the enemy's
                ' centre (its position + 15).
                If Kazu0 >= 28 And Kazu0 <= 30 Then
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then
                        ' cos(π/2) is effectively 0 and sin(π/2) is 1, so an enemy at (100, 200)
                        ' puts the shot at about (115, 245).
                        ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) + 15) + 30 * Math.Cos(Math.PI / 2)
                        ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) + 15) + 30 * Math.Sin(Math.PI / 2)
                    End If
                    ' Direction π/2 points straight down the screen, since y grows downward. The
                    ' draw rotation is -90 + 90 = 0, so the sprite stays unrotated.
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then
                        '向き設定
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If


                ' Enemy 56 uses a 66-pixel offset, so an enemy at (100, 200) gives a shot at about
                ' (115, 281).
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then
                        ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) + 15) + 66 * Math.Cos(Math.PI / 2)
                        ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) + 15) + 66 * Math.Sin(Math.PI / 2)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then
                        '向き設定
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If

            End If
            ' Stages 2 and 3 use the same 30-pixel muzzle offset and downward aim, each for its
            ' own enemy range.
            If m_Back_No = 2 Then
                If Kazu0 >= 37 And Kazu0 <= 40 Then
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then
                        ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) + 15) + 30 * Math.Cos(Math.PI / 2)
                        ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) + 15) + 30 * Math.Sin(Math.PI / 2)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then
                        '向き設定
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
            End If
            If m_Back_No = 3 Then
                If Kazu0 >= 41 And Kazu0 <= 44 Then
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then
                        ch_Teki1_1_C_V1_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) + 15) + 30 * Math.Cos(Math.PI / 2)
                        ch_Teki1_1_C_V1_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) + 15) + 30 * Math.Sin(Math.PI / 2)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then
                        '向き設定
                        ch_Teki1_1_C_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI / 2
                    End If
                End If
            End If


            ' dx and dy are both 13, so the shot travels 13 pixels per MoveTeki1_1_C_V1 call along
            ' dr.
            If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_C_V1_Val0_0_0_MAX Then
                '移動量設定
                ch_Teki1_1_C_V1_Val0_0_0_dx(Kazu0, Kazu1) = 13
                ch_Teki1_1_C_V1_Val0_0_0_dy(Kazu0, Kazu1) = 13
            End If


            '開始時の動き
            ch_Teki1_1_C_V1_Val0_0_0_drt(Kazu0, Kazu1) = 0
            'カウンター初期化
            ch_Teki1_1_C_V1_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            'ステータス初期化
            ch_Teki1_1_C_V1_Val0_0_0_stf(Kazu0, Kazu1) = 1
            'ボーナス
            ch_Teki1_1_C_V1_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            'ボーナスカウント
            ch_Teki1_1_C_V1_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            '状態をアクティブに
            ch_Teki1_1_C_V1_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Slot i fires when the enemy's counter equals 5*i, so slot 4 fires on count 20 and successive
    ''' slots leave five counts apart.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_C_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V1_Val0_0_0(Kazu0, i)
        End If
    End Sub

    ''' <summary>
    ''' Same test with a spacing of three: slot 4 fires on count 12.
    ''' </summary>
    Private Sub SetPtn3Teki1_1_C_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = 3 * i Then
            PutTeki1_1_C_V1_Val0_0_0(Kazu0, i)
        End If
    End Sub

    ''' <summary>
    ''' The counter is incremented before any slot is tested, and it is reset after reaching 95, so
    ''' the same volley repeats every cycle.
    ''' </summary>
    Private Sub SetTeki1_1_C_V1_Val0_0_0(ByVal Kazu0 As Integer)
        'カウントアップ
        ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) += 1

        '新しくオブジェクトを出現させる
        'キャラセット

        '頂点
        If m_Back_No = 1 Then
            ' In VB, And binds tighter than Or, so this reads as "28 to 30, or exactly 56".
            If Kazu0 >= 28 And Kazu0 <= 30 Or Kazu0 = 56 Then

                ' Every slot is tested on each call, but at most one slot can match a given count
                ' because the counts 5*i are distinct.
                For i As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                    SetPtn5Teki1_1_C_V1_Val0_0_0(Kazu0, i)
                Next
                ' The reset runs after the slot loop, so count 95 still fires slot 19 when MAX is
                ' at least 19. The next call then brings the counter to 1.
                If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 2 Then
            If Kazu0 >= 37 And Kazu0 <= 40 Then
                For i As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                    SetPtn5Teki1_1_C_V1_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 3 Then
            If Kazu0 >= 41 And Kazu0 <= 44 Then
                For i As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                    SetPtn5Teki1_1_C_V1_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the direction straight from degrees with no phase counter: 90 gives π/2 (down) and 180
    ''' gives π (left).
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_C_V1_1_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer)
        '向き設定
        ch_Teki1_1_C_V1_Val0_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180.0
    End Sub

    ''' <summary>
    ''' The drt counter splits the motion into three phases. Ticks 1–11 hold the angle at KakuDo0,
    ''' ticks 12–74 (63 ticks) turn it by KakuDo1 degrees per call, and ticks 75–400 turn it by
    ''' KakuDo2. For example, KakuDo0 = 90 with KakuDo1 = 1 leaves the shot at 153 degrees on tick
    ''' 74. At 401 drt returns to 0, so the next call snaps the angle back to KakuDo0.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_C_V1_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)
        'カウンタアップ
        ch_Teki1_1_C_V1_Val0_0_0_drt(ie0, ie1) += 1
        '１から秒間

        If (ch_Teki1_1_C_V1_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_C_V1_Val0_0_0_drt(ie0, ie1) <= 11) Then
            '向き設定
            ch_Teki1_1_C_V1_Val0_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180.0
        End If

        ' 移動方向変える
        If (ch_Teki1_1_C_V1_Val0_0_0_drt(ie0, ie1) >= 12 And ch_Teki1_1_C_V1_Val0_0_0_drt(ie0, ie1) <= 74) Then
            '向き設定
            ch_Teki1_1_C_V1_Val0_0_0_dr(ie0, ie1) += KakuDo1 * Math.PI / 180.0
        End If

        ' 移動方向変える
        If (ch_Teki1_1_C_V1_Val0_0_0_drt(ie0, ie1) >= 75 And ch_Teki1_1_C_V1_Val0_0_0_drt(ie0, ie1) <= 400) Then
            '向き設定
            ch_Teki1_1_C_V1_Val0_0_0_dr(ie0, ie1) += KakuDo2 * Math.PI / 180.0
        End If

        '変数が長さより大きくなったら初期化
        If (ch_Teki1_1_C_V1_Val0_0_0_drt(ie0, ie1) >= 401) Then
            '初期化
            ch_Teki1_1_C_V1_Val0_0_0_drt(ie0, ie1) = 0
        End If
    End Sub


    ''' <summary>
    ''' Scans all 65 enemy numbers regardless of m_Back_No, while drawing only visits the current
    ''' stage's enemies.
    ''' </summary>
    Private Sub MoveTeki1_1_C_V1_Val0_0_0()
        '全部処理する
        For ie0 As Integer = 0 To 64
            For ie1 As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX

                If ch_Teki1_1_C_V1_Val0_0_0_active(ie0, ie1) = 1 Then
                    'Values Val0 0 方向のみ
                    ch_Teki1_1_C_V1_Val0_0_0_x(ie0, ie1) += ch_Teki1_1_C_V1_Val0_0_0_dx(ie0, ie1) * Math.Cos(ch_Teki1_1_C_V1_Val0_0_0_dr(ie0, ie1))
                    ' dx and dy scale cos and sin separately. With both at 13, the shot moves a
                    ' uniform 13 pixels per call along dr.
                    ch_Teki1_1_C_V1_Val0_0_0_y(ie0, ie1) += ch_Teki1_1_C_V1_Val0_0_0_dy(ie0, ie1) * Math.Sin(ch_Teki1_1_C_V1_Val0_0_0_dr(ie0, ie1))


                    '画面外に出たら消す
                    If ch_Teki1_1_C_V1_Val0_0_0_x(ie0, ie1) <= -130 Or ch_Teki1_1_C_V1_Val0_0_0_x(ie0, ie1) >= B640 + WG * 2 + 130 Or ch_Teki1_1_C_V1_Val0_0_0_y(ie0, ie1) <= -60 Or ch_Teki1_1_C_V1_Val0_0_0_y(ie0, ie1) >= B720 + 60 Then
                        '画面外消す
                        ch_Teki1_1_C_V1_Val0_0_0_x(ie0, ie1) = B640 + 2550
                        ' A retired slot is parked far right of the play area and vertically
                        ' centred, with zero speed. These are the same rest values
                        ' InitTeki1_1_C_V2 writes for group V2.
                        ch_Teki1_1_C_V1_Val0_0_0_y(ie0, ie1) = (B720 - 10) / 2
                        ch_Teki1_1_C_V1_Val0_0_0_dx(ie0, ie1) = 0
                        ch_Teki1_1_C_V1_Val0_0_0_dy(ie0, ie1) = 0
                        '状態をアクティブではないに
                        ch_Teki1_1_C_V1_Val0_0_0_active(ie0, ie1) = 0
                    End If


                    ' 敵判定で自機に当たったか調べる

                    If ch_Teki1_1_C_V1_Val0_0_0_x(ie0, ie1) > 0 Then

                        ' The test runs only while the player is active and the hit flag is still
                        ' clear.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then

                            ' The hit box is 30 pixels wide and 40 tall, offset from the player's
                            ' position, so a shot at (Px+35, Py+50) counts as a hit.
                            If ch_Teki1_1_C_V1_Val0_0_0_x(ie0, ie1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_V1_Val0_0_0_x(ie0, ie1) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_C_V1_Val0_0_0_y(ie0, ie1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_V1_Val0_0_0_y(ie0, ie1) <= ch_Jiki1_1_Py + 70 Then

                                    ' Only the player flag is set; the shot stays active and keeps
                                    ' moving.
                                    ch_Jiki1_1_BonBon = 1

                                End If
                            End If

                        End If

                    End If

                End If
            Next ie1
        Next ie0
    End Sub

    ''' <summary>
    ''' Draws only the enemy numbers that the current m_Back_No spawns, each rotated by its current
    ''' dr.
    ''' </summary>
    Private Sub DrawTeki1_1_C_V1_Val0_0_0(ByVal CanvasWork As Bitmap)
        If m_Back_No = 1 Then
            For ie0 As Integer = 28 To 30
                For ie1 As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                    If ch_Teki1_1_C_V1_Val0_0_0_active(ie0, ie1) = 1 Then
                        Dim g As Graphics
                        Dim matrix1 As System.Drawing.Drawing2D.Matrix
                        matrix1 = New System.Drawing.Drawing2D.Matrix
                        ' The angle is dr in degrees minus 90, rounded by CInt, with the shot
                        ' position as the pivot. dr = π/2 gives 0, and dr = π gives 90 (clockwise
                        ' on screen in GDI+).
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(ch_Teki1_1_C_V1_Val0_0_0_x(ie0, ie1), ch_Teki1_1_C_V1_Val0_0_0_y(ie0, ie1)))
                        ' A fresh Graphics is made for each shot and disposed right after, so one
                        ' shot's transform never carries over to the next.
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix1
                        ' The 8×26 destination is centred on (x, y) by subtracting half its width
                        ' and height. The source takes the same 8×26 from the image's top-left, so
                        ' nothing is scaled.
                        g.DrawImage(Me.PicSt1_Sfs0_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V1_Val0_0_0_x(ie0, ie1) - 4, ch_Teki1_1_C_V1_Val0_0_0_y(ie0, ie1) - 13), New Size(8, 26)), New Rectangle(New Point(0, 0), New Size(8, 26)), GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix1.Dispose()
                    End If
                Next ie1
            Next ie0
            For ie0 As Integer = 56 To 56
                For ie1 As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                    If ch_Teki1_1_C_V1_Val0_0_0_active(ie0, ie1) = 1 Then
                        Dim g As Graphics
                        Dim matrix1 As New System.Drawing.Drawing2D.Matrix
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(ch_Teki1_1_C_V1_Val0_0_0_x(ie0, ie1), ch_Teki1_1_C_V1_Val0_0_0_y(ie0, ie1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix1
                        ' Enemy 56 uses a longer 8×32 sprite, centred with offsets 4 and 16.
                        g.DrawImage(Me.PicSt1_Fbs1_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V1_Val0_0_0_x(ie0, ie1) - 4, ch_Teki1_1_C_V1_Val0_0_0_y(ie0, ie1) - 16), New Size(8, 32)), New Rectangle(New Point(0, 0), New Size(8, 32)), GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix1.Dispose()
                    End If
                Next ie1
            Next ie0
        End If
        If m_Back_No = 2 Then
            For ie0 As Integer = 37 To 40
                For ie1 As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                    If ch_Teki1_1_C_V1_Val0_0_0_active(ie0, ie1) = 1 Then
                        Dim g As Graphics
                        Dim matrix1 As New System.Drawing.Drawing2D.Matrix
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(ch_Teki1_1_C_V1_Val0_0_0_x(ie0, ie1), ch_Teki1_1_C_V1_Val0_0_0_y(ie0, ie1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix1
                        ' Stage 2 draws a 10×32 sprite, centred with offsets 5 and 16.
                        g.DrawImage(Me.PicSt2_Sfs1_0_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V1_Val0_0_0_x(ie0, ie1) - 5, ch_Teki1_1_C_V1_Val0_0_0_y(ie0, ie1) - 16), New Size(10, 32)), New Rectangle(New Point(0, 0), New Size(10, 32)), GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix1.Dispose()
                    End If
                Next ie1
            Next ie0
        End If
        If m_Back_No = 3 Then
            For ie0 As Integer = 41 To 44
                For ie1 As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
                    If ch_Teki1_1_C_V1_Val0_0_0_active(ie0, ie1) = 1 Then
                        Dim g As Graphics
                        Dim matrix1 As New System.Drawing.Drawing2D.Matrix
                        matrix1.RotateAt(CInt(-90 + ch_Teki1_1_C_V1_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(ch_Teki1_1_C_V1_Val0_0_0_x(ie0, ie1), ch_Teki1_1_C_V1_Val0_0_0_y(ie0, ie1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix1
                        ' Stage 3 picks the sprite by enemy number: 41–43 use a 14×36 image and 44
                        ' uses a 14×34 one. Both share the transform set above.
                        If ie0 >= 41 And ie0 <= 43 Then
                            g.DrawImage(Me.PicSt3_Sfs0_0_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V1_Val0_0_0_x(ie0, ie1) - 7, ch_Teki1_1_C_V1_Val0_0_0_y(ie0, ie1) - 18), New Size(14, 36)), New Rectangle(New Point(0, 0), New Size(14, 36)), GraphicsUnit.Pixel)
                        End If
                        If ie0 = 44 Then
                            g.DrawImage(Me.PicSt3_Sfs1_0_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V1_Val0_0_0_x(ie0, ie1) - 7, ch_Teki1_1_C_V1_Val0_0_0_y(ie0, ie1) - 17), New Size(14, 34)), New Rectangle(New Point(0, 0), New Size(14, 34)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        matrix1.Dispose()
                    End If
                Next ie1
            Next ie0
        End If
    End Sub

    ''' <summary>
    ''' Puts every V2 slot for enemies 0–64 into its parked, inactive state with zero speed,
    ''' direction, counters and flags. It also zeroes each enemy's fire counter.
    ''' </summary>
    Private Sub InitTeki1_1_C_V2_Val0_0_0()
        '新しくオブジェクトを出現させる
        '配列を初期化する
        For ie0 As Integer = 0 To 64
            For ie1 As Integer = 0 To 39
                'Values Val0 0 方向のみ
                ch_Teki1_1_C_V2_Val0_0_0_x(ie0, ie1) = B640 + 2550
                ' This is the same parked point MoveTeki1_1_C_V1 assigns to retired V1 shots.
                ch_Teki1_1_C_V2_Val0_0_0_y(ie0, ie1) = (B720 - 10) / 2

                ch_Teki1_1_C_V2_Val0_0_0_dx(ie0, ie1) = 0
                ch_Teki1_1_C_V2_Val0_0_0_dy(ie0, ie1) = 0

                '向き初期化
                ch_Teki1_1_C_V2_Val0_0_0_dr(ie0, ie1) = 0

                '開始時の動き
                ch_Teki1_1_C_V2_Val0_0_0_drt(ie0, ie1) = 0

                'カウンター初期化
                ch_Teki1_1_C_V2_Val0_0_0_acnt(ie0, ie1) = 0

                'ステータス初期化
                ch_Teki1_1_C_V2_Val0_0_0_stf(ie0, ie1) = 0

                'ボーナス
                ch_Teki1_1_C_V2_Val0_0_0_bonbon(ie0, ie1) = 0

                'ボーナスカウント
                ch_Teki1_1_C_V2_Val0_0_0_bonbon_cnt(ie0, ie1) = 0

                '状態をアクティブではないに
                ch_Teki1_1_C_V2_Val0_0_0_active(ie0, ie1) = 0
            Next ie1
            'カウンタ
            ch_Teki1_1_C_V2_Val0_0_0_cnt(ie0) = 0
        Next ie0
    End Sub
End Class
