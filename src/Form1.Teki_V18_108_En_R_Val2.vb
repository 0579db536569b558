' Runs a ring-shot bullet pattern fired by enemy slots 38 to 40 on background 1, using a 65-by-108
' table of bullet slots; it also draws a sibling Val1 table and resets a 65-by-36 V36 table. Init
' parks and clears every Val2 slot. Set is called once per enemy per tick and, at fixed counter
' values, calls Put to launch a ring of 18 bullets. Move advances each active bullet, retires it
' when it leaves the field and flags a hit on the player. Draw paints each active bullet rotated
' to its heading. The shared active flag lets Put skip slots still in flight, and lets Move and
' Draw skip idle ones.
Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Paints the active Val1 bullets of enemies 38 to 40 onto CanvasWork. Active slots in other
    ''' rows are not drawn here.
    ''' </summary>
    Private Sub DrawTeki1_1_V18_108_En_R_Val1_0_0(ByVal CanvasWork As Bitmap)
        If m_Back_No <> 1 Then Exit Sub

        For Kazu0 As Integer = 38 To 40
            For Kazu1 As Integer = 0 To 107
                If ch_Teki1_1_V18_108_En_R_Val1_0_0_active(Kazu0, Kazu1) = 1 Then
                    Dim gr As Graphics
                    ' dr is a heading in radians, so it is turned into degrees and 90 is
                    ' subtracted to lay the upright 14x40 sprite along the heading. For example,
                    ' dr = pi gives a 90 degree turn. CInt rounds the angle to whole degrees. The
                    ' pivot (x,y) is also the centre of the destination rectangle, so the sprite
                    ' spins in place.
                    Dim m1 As New System.Drawing.Drawing2D.Matrix
                    '座標(x,y)を回転したい時は、回転軸の座標で Matrix.RotateAtメソッドを使う
                    m1.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1)))) ' 回転する()
                    gr = Graphics.FromImage(CanvasWork)
                    ' 変換のため、Graphics オブジェクトに Matrix オブジェクト(m1) を設定
                    gr.Transform = m1
                    'Graphics オブジェクト に対し、 PictureBox コントロールの画像を 描画
                    'pictureboxから読みこんだ画像を表示
                    If Kazu0 >= 38 And Kazu0 <= 40 Then
                        ' The destination spans x-7 to x+7 and y-20 to y+20, centring the sprite
                        ' on the bullet. Only the top-left 14x40 pixels of the picture box image
                        ' are used.
                        gr.DrawImage(Me.PicSt1_Sfs2_6_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) - 7), CInt(ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) - 20)), New Size(14, 40)), New Rectangle(New Point(0, 0), New Size(14, 40)), GraphicsUnit.Pixel)
                    End If
                    ' A Graphics object and a Matrix are created for every bullet drawn, and both
                    ' hold unmanaged handles, so each one is released inside the loop.
                    gr.Dispose()
                    m1.Dispose()
                End If
            Next Kazu1
        Next Kazu0
    End Sub


    ''' <summary>
    ''' Clears all 65x108 Val2 slots and all 65 volley counters, so later calls start from idle
    ''' slots and an empty schedule.
    ''' </summary>
    Private Sub InitTeki1_1_V18_108_En_R_Val2_0_0()
        For Kazu0 As Integer = 0 To 64
            For Kazu1 As Integer = 0 To 107
                ' Parked slots sit 2550 pixels past B640. This is beyond the right retirement edge
                ' used in Move when WG*2 is under 2420.
                ch_Teki1_1_V18_108_En_R_Val2_0_0_x(Kazu0, Kazu1) = B640 + 2550
                ' This is floating-point division. With B720 = 720, y is 355.
                ch_Teki1_1_V18_108_En_R_Val2_0_0_y(Kazu0, Kazu1) = (B720 - 10) / 2
                ch_Teki1_1_V18_108_En_R_Val2_0_0_dx(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_R_Val2_0_0_dy(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_R_Val2_0_0_dr(Kazu0, Kazu1) = 0#
                ch_Teki1_1_V18_108_En_R_Val2_0_0_drt(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_R_Val2_0_0_acnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_R_Val2_0_0_stf(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_R_Val2_0_0_bonbon(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_R_Val2_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_V18_108_En_R_Val2_0_0_active(Kazu0, Kazu1) = 0
            Next Kazu1
            ch_Teki1_1_V18_108_En_R_Val2_0_0_cnt(Kazu0) = 0
        Next Kazu0

    End Sub

    ''' <summary>
    ''' Launches the bullet in slot (Kazu0, Kazu1). It sets the start point and aims the bullet
    ''' relative to the player.
    ''' </summary>
    Private Sub PutTeki1_1_V18_108_En_R_Val2_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' A slot still in flight is left untouched, so a repeated volley never overwrites a live
        ' bullet.
        If ch_Teki1_1_V18_108_En_R_Val2_0_0_active(Kazu0, Kazu1) <> 0 Then Exit Sub
        ' The start point is set only for background 1 and enemies 38 to 40. In every other case,
        ' x and y keep their last values, which are the parked ones after Init or retirement.
        If m_Back_No = 1 Then
            If Kazu0 >= 38 And Kazu0 <= 40 Then
                If Kazu1 >= 0 And Kazu1 <= 107 Then
                    ' The constant offsets add up to +164 pixels. The Rt1_2 to Rt1_4 terms of the
                    ' enemy then shift the spawn point further right by 0.6, 2.5 and 1.8 times
                    ' their values.
                    ch_Teki1_1_V18_108_En_R_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 43 + 58 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 1.8 * ch_Teki1_1_Rt1_4(Kazu0) + 33 + 116
                    ' The five constants add up to -227, so the spawn point is 227 pixels above
                    ' ch_Teki1_1_Py.
                    ch_Teki1_1_V18_108_En_R_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 29 - 43 - 35 - 105
                End If
            End If
        End If
        ' Atan2 gives the angle from the player centre (Px+30, Py+30) to the bullet centre (x+5,
        ' y+5), and adding pi turns it toward the player. Each block of 18 slots then adds 20
        ' degrees per index within the block, which closes a full 360 degree ring. For example,
        ' slot 20 is index 2 of block 18 to 35, so it flies 40 degrees off the aimed line.
        If Kazu1 >= 0 And Kazu1 <= 17 Then
            ch_Teki1_1_V18_108_En_R_Val2_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 0) * Math.PI / 180) + Math.PI + System.Math.Atan2(ch_Teki1_1_V18_108_En_R_Val2_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_R_Val2_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
        End If
        If Kazu1 >= 18 And Kazu1 <= 35 Then
            ch_Teki1_1_V18_108_En_R_Val2_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 18) * Math.PI / 180) + Math.PI + System.Math.Atan2(ch_Teki1_1_V18_108_En_R_Val2_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_R_Val2_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
        End If
        If Kazu1 >= 36 And Kazu1 <= 53 Then
            ch_Teki1_1_V18_108_En_R_Val2_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 36) * Math.PI / 180) + Math.PI + System.Math.Atan2(ch_Teki1_1_V18_108_En_R_Val2_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_R_Val2_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
        End If
        If Kazu1 >= 54 And Kazu1 <= 71 Then
            ch_Teki1_1_V18_108_En_R_Val2_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 54) * Math.PI / 180) + Math.PI + System.Math.Atan2(ch_Teki1_1_V18_108_En_R_Val2_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_R_Val2_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
        End If
        If Kazu1 >= 72 And Kazu1 <= 89 Then
            ch_Teki1_1_V18_108_En_R_Val2_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 72) * Math.PI / 180) + Math.PI + System.Math.Atan2(ch_Teki1_1_V18_108_En_R_Val2_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_R_Val2_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))

        End If
        If Kazu1 >= 90 And Kazu1 <= 107 Then
            ch_Teki1_1_V18_108_En_R_Val2_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 90) * Math.PI / 180) + Math.PI + System.Math.Atan2(ch_Teki1_1_V18_108_En_R_Val2_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_R_Val2_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))

        End If
        ' dx and dy are equal, so Move advances the bullet 12 pixels per call along dr.
        ch_Teki1_1_V18_108_En_R_Val2_0_0_dx(Kazu0, Kazu1) = 12
        ch_Teki1_1_V18_108_En_R_Val2_0_0_dy(Kazu0, Kazu1) = 12
        ch_Teki1_1_V18_108_En_R_Val2_0_0_drt(Kazu0, Kazu1) = 0
        ch_Teki1_1_V18_108_En_R_Val2_0_0_acnt(Kazu0, Kazu1) = 0
        ch_Teki1_1_V18_108_En_R_Val2_0_0_stf(Kazu0, Kazu1) = 1
        ch_Teki1_1_V18_108_En_R_Val2_0_0_bonbon(Kazu0, Kazu1) = 0
        ch_Teki1_1_V18_108_En_R_Val2_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
        ' The active flag is set last, after every field is ready.
        ch_Teki1_1_V18_108_En_R_Val2_0_0_active(Kazu0, Kazu1) = 1
    End Sub

    ''' <summary>
    ''' Drives the firing schedule of one enemy. It only acts on background 1 and for enemies 38 to
    ''' 40.
    ''' </summary>
    Private Sub SetTeki1_1_V18_108_En_R_Val2_0_0(ByVal Kazu0 As Integer)
        If m_Back_No <> 1 Then Exit Sub
        If Kazu0 < 38 Or Kazu0 > 40 Then
            Exit Sub
        End If
        ' The counter is raised before it is tested, so the first ring fires on the 10th call
        ' after a reset, not the 9th.
        ch_Teki1_1_V18_108_En_R_Val2_0_0_cnt(Kazu0) += 1

        ' Rings fire at counts 10, 15, 30, 35, 50 and 55. Each ring uses its own block of 18
        ' slots, so all six can be in flight together.
        If ch_Teki1_1_V18_108_En_R_Val2_0_0_cnt(Kazu0) = 10 Then
            For Kazu1 As Integer = 0 To 17
                PutTeki1_1_V18_108_En_R_Val2_0_0(Kazu0, Kazu1)
            Next Kazu1
        End If
        If ch_Teki1_1_V18_108_En_R_Val2_0_0_cnt(Kazu0) = 15 Then
            For Kazu1 As Integer = 18 To 35
                PutTeki1_1_V18_108_En_R_Val2_0_0(Kazu0, Kazu1)
            Next Kazu1
        End If
        If ch_Teki1_1_V18_108_En_R_Val2_0_0_cnt(Kazu0) = 30 Then
            For Kazu1 As Integer = 36 To 53
                PutTeki1_1_V18_108_En_R_Val2_0_0(Kazu0, Kazu1)
            Next Kazu1
        End If
        If ch_Teki1_1_V18_108_En_R_Val2_0_0_cnt(Kazu0) = 35 Then
            For Kazu1 As Integer = 54 To 71
                PutTeki1_1_V18_108_En_R_Val2_0_0(Kazu0, Kazu1)
            Next Kazu1
        End If
        If ch_Teki1_1_V18_108_En_R_Val2_0_0_cnt(Kazu0) = 50 Then
            For Kazu1 As Integer = 72 To 89
                PutTeki1_1_V18_108_En_R_Val2_0_0(Kazu0, Kazu1)
            Next Kazu1
        End If
        If ch_Teki1_1_V18_108_En_R_Val2_0_0_cnt(Kazu0) = 55 Then
            For Kazu1 As Integer = 90 To 107
                PutTeki1_1_V18_108_En_R_Val2_0_0(Kazu0, Kazu1)
            Next Kazu1
        End If
        ' In either branch the counter wraps to 0 on reaching 200. This makes the six-ring cycle
        ' repeat every 200 calls.
        If Kazu0 = 54 Or Kazu0 = 55 Then
            If ch_Teki1_1_V18_108_En_R_Val2_0_0_cnt(Kazu0) >= 200 Then ch_Teki1_1_V18_108_En_R_Val2_0_0_cnt(Kazu0) = 0
        Else
            If ch_Teki1_1_V18_108_En_R_Val2_0_0_cnt(Kazu0) >= 200 Then ch_Teki1_1_V18_108_En_R_Val2_0_0_cnt(Kazu0) = 0
        End If
    End Sub

    ''' <summary>
    ''' Steps every active bullet in all 65 rows, not only rows 38 to 40. It then retires bullets
    ''' that left the field and tests each one against the player.
    ''' </summary>
    Private Sub MoveTeki1_1_V18_108_En_R_Val2_0_0()
        For Kazu0 As Integer = 0 To 64
            For Kazu1 As Integer = 0 To 107
                If ch_Teki1_1_V18_108_En_R_Val2_0_0_active(Kazu0, Kazu1) = 1 Then
                    ' Moves by the speed times cos and sin of the heading. With speed 12 and dr =
                    ' pi, x falls by 12 and y is unchanged.
                    ch_Teki1_1_V18_108_En_R_Val2_0_0_x(Kazu0, Kazu1) += ch_Teki1_1_V18_108_En_R_Val2_0_0_dx(Kazu0, Kazu1) * Math.Cos(ch_Teki1_1_V18_108_En_R_Val2_0_0_dr(Kazu0, Kazu1))
                    ch_Teki1_1_V18_108_En_R_Val2_0_0_y(Kazu0, Kazu1) += ch_Teki1_1_V18_108_En_R_Val2_0_0_dy(Kazu0, Kazu1) * Math.Sin(ch_Teki1_1_V18_108_En_R_Val2_0_0_dr(Kazu0, Kazu1))

                    ' The field is padded by 130 pixels left and right (the right edge lies past
                    ' B640+WG*2) and by 60 pixels top and bottom. A bullet crossing any edge is
                    ' parked exactly as in Init and becomes inactive.
                    If ch_Teki1_1_V18_108_En_R_Val2_0_0_x(Kazu0, Kazu1) <= -130 Or ch_Teki1_1_V18_108_En_R_Val2_0_0_x(Kazu0, Kazu1) >= B640 + WG * 2 + 130 Or ch_Teki1_1_V18_108_En_R_Val2_0_0_y(Kazu0, Kazu1) <= -60 Or ch_Teki1_1_V18_108_En_R_Val2_0_0_y(Kazu0, Kazu1) >= B720 + 60 Then
                        ch_Teki1_1_V18_108_En_R_Val2_0_0_x(Kazu0, Kazu1) = B640 + 2550
                        ch_Teki1_1_V18_108_En_R_Val2_0_0_y(Kazu0, Kazu1) = (B720 - 10) / 2
                        ch_Teki1_1_V18_108_En_R_Val2_0_0_dx(Kazu0, Kazu1) = 0
                        ch_Teki1_1_V18_108_En_R_Val2_0_0_dy(Kazu0, Kazu1) = 0
                        ch_Teki1_1_V18_108_En_R_Val2_0_0_active(Kazu0, Kazu1) = 0
                    End If
                    ' The hit test still runs in the same pass after a retirement, but then it
                    ' uses the parked coordinates.
                    If ch_Teki1_1_V18_108_En_R_Val2_0_0_x(Kazu0, Kazu1) > 0 Then '座標が範囲外であれば処理を行わない
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' A hit needs the bullet centre (x+5, y+5) inside a 30-pixel-wide by
                            ' 40-pixel-tall box spanning Px+20 to Px+50 and Py+30 to Py+70. The
                            ' test only runs while the player is active and not already hit.
                            If ch_Teki1_1_V18_108_En_R_Val2_0_0_x(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_V18_108_En_R_Val2_0_0_x(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Px + 50 Then '自機の座標処理
                                If ch_Teki1_1_V18_108_En_R_Val2_0_0_y(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_V18_108_En_R_Val2_0_0_y(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Py + 70 Then
                                    ' The hit only raises the player flag. The bullet stays active
                                    ' and keeps flying.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If

            Next Kazu1
        Next Kazu0
    End Sub

    ''' <summary>
    ''' Works like the Val1 drawing routine, but reads the Val2 slots and draws the
    ''' PicSt1_Sfs2_9_Val01 image.
    ''' </summary>
    Private Sub DrawTeki1_1_V18_108_En_R_Val2_0_0(ByVal CanvasWork As Bitmap)
        If m_Back_No <> 1 Then Exit Sub

        For Kazu0 As Integer = 38 To 40
            For Kazu1 As Integer = 0 To 107
                If ch_Teki1_1_V18_108_En_R_Val2_0_0_active(Kazu0, Kazu1) = 1 Then
                    Dim gr As Graphics
                    Dim m1 As New System.Drawing.Drawing2D.Matrix
                    '座標(x,y)を回転したい時は、回転軸の座標で Matrix.RotateAtメソッドを使う
                    m1.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_R_Val2_0_0_dr(Kazu0, Kazu1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V18_108_En_R_Val2_0_0_x(Kazu0, Kazu1)), CInt(ch_Teki1_1_V18_108_En_R_Val2_0_0_y(Kazu0, Kazu1)))) ' 回転する()
                    gr = Graphics.FromImage(CanvasWork)
                    ' 変換のため、Graphics オブジェクトに Matrix オブジェクト(m1) を設定
                    gr.Transform = m1
                    'Graphics オブジェクト に対し、 PictureBox コントロールの画像を 描画
                    'pictureboxから読みこんだ画像を表示
                    If Kazu0 >= 38 And Kazu0 <= 40 Then
                        gr.DrawImage(Me.PicSt1_Sfs2_9_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_R_Val2_0_0_x(Kazu0, Kazu1) - 7), CInt(ch_Teki1_1_V18_108_En_R_Val2_0_0_y(Kazu0, Kazu1) - 20)), New Size(14, 40)), New Rectangle(New Point(0, 0), New Size(14, 40)), GraphicsUnit.Pixel)
                    End If
                    gr.Dispose()
                    m1.Dispose()

                End If
            Next Kazu1
        Next Kazu0
    End Sub

    ''' <summary>
    ''' Parks and clears all 65x36 V36 slots and their per-enemy counters, using the same parking
    ''' point as the Val2 table.
    ''' </summary>
    Private Sub InitTeki1_1_V36_Val0_0_0()
        For Kazu0 As Integer = 0 To 64
            For Kazu1 As Integer = 0 To 35
                ch_Teki1_1_V36_Val0_0_0_x(Kazu0, Kazu1) = B640 + 2550
                ch_Teki1_1_V36_Val0_0_0_y(Kazu0, Kazu1) = (B720 - 10) / 2
                ch_Teki1_1_V36_Val0_0_0_dx(Kazu0, Kazu1) = 0
                ch_Teki1_1_V36_Val0_0_0_dy(Kazu0, Kazu1) = 0
                ch_Teki1_1_V36_Val0_0_0_dr(Kazu0, Kazu1) = 0
                ch_Teki1_1_V36_Val0_0_0_drt(Kazu0, Kazu1) = 0
                ch_Teki1_1_V36_Val0_0_0_acnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_V36_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
                ch_Teki1_1_V36_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_V36_Val0_0_0_active(Kazu0, Kazu1) = 0
            Next Kazu1
            ch_Teki1_1_V36_Val0_0_0_cnt(Kazu0) = 0
        Next Kazu0
    End Sub

End Class
