' Draws stage-one enemy slots 0 to 56 onto the bitmap it is given, but only when m_Back_No is 1 or
' 4. For each active slot that is not in its BonBon state, the slot index picks a fixed sprite
' layout. Each layout is built from the slot's Px and Py, with parts shifted by Rt1_2, Rt1_3 and
' Rt1_4, turned by Mr1_1 or Rt1_10, and with exhaust sprites stretched by BkfCnt1_1. Unrotated
' parts go through one Graphics shared by the whole call, each rotated group gets its own Graphics
' with a Matrix.RotateAt transform, and within a layout later draws cover earlier ones. Slots with
' a positive BonBon value go to Ptn_ch_Teki1_1_BonBon_Cnt instead. Option Strict Off lets Single
' and Double coordinate expressions narrow without a cast into the Integer Point and DrawImage
' overloads.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws straight into CanvasWork and keeps nothing from one call to the next, so the caller
    ''' owns the bitmap and decides when it is shown. All per-slot state is read from the
    ''' ch_Teki1_1_* arrays.
    ''' </summary>
    Private Sub DisplayTeki_0_56_St1(ByVal CanvasWork As Bitmap)
        ' Created before the m_Back_No test, so it is built and then disposed at the end on every
        ' call, even when nothing is drawn. It never gets a transform, so anything drawn through
        ' it lands at the computed coordinates as they are.
        Dim g_Base As Graphics = Graphics.FromImage(CanvasWork)

        '****                             ****
        '**** ｷｬﾗｸﾀｰ画面 187                ****
        '**** ｷｬﾗｸﾀｰ画面 [0][6][7][8]       ****
        '****                             ****

        If (m_Back_No = 1) Or (m_Back_No = 4) Then
            ' The bounds are inclusive, so every ch_Teki1_1_* array read here must have at least
            ' 57 elements. The index ranges tested below do not overlap, so at most one layout
            ' runs for a slot, plus the index-56 case.
            For i3 As Integer = 0 To 56
                '敵存在
                If (ch_Teki1_1_Active(i3) = 1) Then
                    'ボンボン爆発中でない
                    If (ch_Teki1_1_BonBon(i3) = 0) Then
                        ' Single rotated unit. RotateAt turns by -90+Mr1_1 degrees about (Px+15,
                        ' Py+15), the centre of the 50x60 body drawn at (Px-10, Py-15). For
                        ' example, Mr1_1 = 90 gives 0 degrees and the sprites stay upright, while
                        ' Mr1_1 = 0 gives -90, a quarter turn against the clock on screen because
                        ' y grows downward.
                        If (i3 >= 0) And (i3 <= 2) Then
                            'キュオ
                            '***************************
                            Dim g187 As System.Drawing.Graphics
                            Dim myMatrix187 As New System.Drawing.Drawing2D.Matrix
                            myMatrix187.RotateAt(-90 + ch_Teki1_1_Mr1_1(i3), New Point(CSng(ch_Teki1_1_Px(i3) + 15), CSng(ch_Teki1_1_Py(i3) + 15)))
                            g187 = Graphics.FromImage(CanvasWork)
                            ' The Transform must be set before the draws it should affect. It
                            ' belongs to this Graphics only, so other blocks, which draw through
                            ' g_Base or their own Graphics, start with no rotation.
                            g187.Transform = myMatrix187
                            ' The exhaust's top is Py-7-8*BkfCnt and its height is 8*BkfCnt, so
                            ' its bottom stays at Py-7 and it grows upward as the count rises. The
                            ' full 36x76 source is squeezed into that height. For example, BkfCnt
                            ' = 3 gives a 36x24 strip from Py-31 to Py-7, whose lowest 8 px are
                            ' then covered by the body drawn next. A count of 0 gives a
                            ' zero-height rectangle.
                            g187.DrawImage(Me.PicSt1_Hou0_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(i3) - 3 + 0, ch_Teki1_1_Py(i3) - 15 + 8 - (8 * ch_Teki1_1_BkfCnt1_1(i3))), New Size(36, 8 * ch_Teki1_1_BkfCnt1_1(i3))), New Rectangle(New Point(0, 0), New Size(36, 76)), GraphicsUnit.Pixel)
                            ' Drawn after the exhaust so the body covers the exhaust's lower end,
                            ' and before the flame so the flame sits on top of the body.
                            g187.DrawImage(Me.PicSt1_Hou0_0.Image, ch_Teki1_1_Px(i3) - 10 + 0, ch_Teki1_1_Py(i3) - 15 + 0, 50, 60)
                            ' The flame is lifted by Rnd.Next(12) pixels each frame only while Py
                            ' is from 80 to B720-100 inclusive; outside that band it stays at a
                            ' fixed offset. Its top at Py+31 overlaps the body's bottom 14 px and
                            ' is drawn over it.
                            If (ch_Teki1_1_Py(i3) >= 80) And (ch_Teki1_1_Py(i3) <= B720 - 100) Then
                                g187.DrawImage(Me.PicSt1_Hou0_1.Image, ch_Teki1_1_Px(i3) + 0, ch_Teki1_1_Py(i3) - 15 + 46 - Rnd.Next(12), 30, 66)
                            Else
                                g187.DrawImage(Me.PicSt1_Hou0_1.Image, ch_Teki1_1_Px(i3) + 0, ch_Teki1_1_Py(i3) - 15 + 46, 30, 66)
                            End If
                            ' Both objects are released before the loop moves to the next slot,
                            ' which creates fresh ones.
                            g187.Dispose()
                            myMatrix187.Dispose()
                            '***************************
                        End If

                        ' Two layers: a fixed hull, then a turret group that swings by Rt1_10. The
                        ' call above runs before the hull is drawn.
                        If (i3 >= 3) And (i3 <= 7) Then
                            'キュオ
                            Call Teki1_1_Kaihei9_10(i3)
                            '***************************
                            Dim g187 As System.Drawing.Graphics
                            Dim myMatrix187 As New System.Drawing.Drawing2D.Matrix
                            ' A 0-degree RotateAt leaves every point where it is, so the hull
                            ' below lands exactly where an untransformed draw would put it.
                            myMatrix187.RotateAt(0, New Point(CSng(ch_Teki1_1_Px(i3) + 15), CSng(ch_Teki1_1_Py(i3) + 15)))
                            g187 = Graphics.FromImage(CanvasWork)
                            g187.Transform = myMatrix187
                            ' The 80x112 hull sits at (Px-25, Py-58), so its centre is (Px+15,
                            ' Py-2). That shares the x of the turret's pivot and lies 17 px above
                            ' it, and the hull is drawn first so the turret appears over it.
                            g187.DrawImage(Me.PicSt1_Hou0_2.Image, ch_Teki1_1_Px(i3) - 10 - 15 + 0, ch_Teki1_1_Py(i3) - 15 - 28 - 15 + 0, 80, 112)
                            '***************************
                            '***************************
                            Dim g187b As System.Drawing.Graphics
                            Dim myMatrix187b As New System.Drawing.Drawing2D.Matrix
                            ' The pivot (Px-10+25, Py-15+30) is again the body centre (Px+15,
                            ' Py+15), so the turret spins in place. For example, Rt1_10 = 20 gives
                            ' 30 degrees, which turns clockwise on screen.
                            myMatrix187b.RotateAt(1.5 * ch_Teki1_1_Rt1_10(i3), New Point(CSng(ch_Teki1_1_Px(i3) - 10 + 25), CSng(ch_Teki1_1_Py(i3) - 15 + 30)))
                            g187b = Graphics.FromImage(CanvasWork)
                            g187b.Transform = myMatrix187b
                            ' Same exhaust, body and flame as the single unit, but here all three
                            ' follow the Rt1_10 swing instead of the Mr1_1 heading.
                            g187b.DrawImage(Me.PicSt1_Hou0_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(i3) - 3 + 0, ch_Teki1_1_Py(i3) - 15 + 8 - (8 * ch_Teki1_1_BkfCnt1_1(i3))), New Size(36, 8 * ch_Teki1_1_BkfCnt1_1(i3))), New Rectangle(New Point(0, 0), New Size(36, 76)), GraphicsUnit.Pixel)
                            g187b.DrawImage(Me.PicSt1_Hou0_0.Image, ch_Teki1_1_Px(i3) - 10 + 0, ch_Teki1_1_Py(i3) - 15 + 0, 50, 60)
                            If (ch_Teki1_1_Py(i3) >= 80) And (ch_Teki1_1_Py(i3) <= B720 - 100) Then
                                g187b.DrawImage(Me.PicSt1_Hou0_1.Image, ch_Teki1_1_Px(i3) + 0, ch_Teki1_1_Py(i3) - 15 + 46 - Rnd.Next(12), 30, 66)
                            Else
                                g187b.DrawImage(Me.PicSt1_Hou0_1.Image, ch_Teki1_1_Px(i3) + 0, ch_Teki1_1_Py(i3) - 15 + 46, 30, 66)
                            End If
                            g187b.Dispose()
                            myMatrix187b.Dispose()
                            '***************************
                        End If

                        ' Hull with wings. Rt1_2 pushes the wings apart, Rt1_3 lowers them, and
                        ' slots 11-15 add extra pieces. Slot 15 also adds a pair of large pods.
                        ' Both calls above run before any drawing.
                        If (i3 >= 8) And (i3 <= 15) Then
                            '左腕体力解放
                            Call Teki1_1_Kaihei2_6(i3)
                            Call Teki1_1_Kaihei9_10(i3)
                            '***************************
                            Dim g187 As System.Drawing.Graphics
                            Dim myMatrix187 As New System.Drawing.Drawing2D.Matrix
                            myMatrix187.RotateAt(0, New Point(CSng(ch_Teki1_1_Px(i3) + 15), CSng(ch_Teki1_1_Py(i3) + 15)))
                            g187 = Graphics.FromImage(CanvasWork)
                            g187.Transform = myMatrix187
                            ' The left wing's left edge is Px-65-0.5*Rt1_2, and the mirrored right
                            ' wing starts at Px+15+0.5*Rt1_2, so each 80-px wing is centred
                            ' Rt1_2/2 further out from x = Px+15. For example, Rt1_2 = 20 and
                            ' Rt1_3 = 5 put the wings at Px-75 and Px+25, both with their top at
                            ' Py-58. CInt rounds halves to the nearest even number, so odd Rt1_2
                            ' values can shift a wing by a pixel.
                            g187.DrawImage(Me.PicSt1_Hou0_3.Image, CInt(ch_Teki1_1_Px(i3) - 10 - 15 - 40 - 0.5 * ch_Teki1_1_Rt1_2(i3)), CInt(ch_Teki1_1_Py(i3) - 15 - 28 - 15 - 47 + 9.4 * ch_Teki1_1_Rt1_3(i3)), 80, 160)
                            g187.DrawImage(Me.PicSt1_Hou0_3.Image, CInt(ch_Teki1_1_Px(i3) - 10 - 15 + 40 + 0.5 * ch_Teki1_1_Rt1_2(i3)), CInt(ch_Teki1_1_Py(i3) - 15 - 28 - 15 - 47 + 9.4 * ch_Teki1_1_Rt1_3(i3)), 80, 160)
                            ' The extra Hou0_4 pieces follow only the horizontal spread. Their top
                            ' is held at Py-176 whatever Rt1_3 is.
                            If (i3 >= 11) And (i3 <= 15) Then
                                g187.DrawImage(Me.PicSt1_Hou0_4.Image, CInt(ch_Teki1_1_Px(i3) - 10 - 15 - 40 - 0.5 * ch_Teki1_1_Rt1_2(i3)), ch_Teki1_1_Py(i3) - 15 - 28 - 15 - 118, 80, 160)
                                g187.DrawImage(Me.PicSt1_Hou0_4.Image, CInt(ch_Teki1_1_Px(i3) - 10 - 15 + 40 + 0.5 * ch_Teki1_1_Rt1_2(i3)), ch_Teki1_1_Py(i3) - 15 - 28 - 15 - 118, 80, 160)
                            End If
                            ' The hull goes on after the wings and the Hou0_4 pieces so it covers
                            ' their inner edges.
                            g187.DrawImage(Me.PicSt1_Hou0_2.Image, ch_Teki1_1_Px(i3) - 10 - 15 + 0, ch_Teki1_1_Py(i3) - 15 - 28 - 15 + 0, 80, 112)
                            '***************************
                            '***************************
                            Dim g187b As System.Drawing.Graphics
                            Dim myMatrix187b As New System.Drawing.Drawing2D.Matrix
                            ' Uses the same pivot and 1.5*Rt1_10 angle as slots 3-7, and every
                            ' draw on this Graphics below turns with it.
                            myMatrix187b.RotateAt(1.5 * ch_Teki1_1_Rt1_10(i3), New Point(CSng(ch_Teki1_1_Px(i3) - 10 + 25), CSng(ch_Teki1_1_Py(i3) - 15 + 30)))
                            g187b = Graphics.FromImage(CanvasWork)
                            g187b.Transform = myMatrix187b
                            g187b.DrawImage(Me.PicSt1_Hou0_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(i3) - 3 + 0, ch_Teki1_1_Py(i3) - 15 + 8 - (8 * ch_Teki1_1_BkfCnt1_1(i3))), New Size(36, 8 * ch_Teki1_1_BkfCnt1_1(i3))), New Rectangle(New Point(0, 0), New Size(36, 76)), GraphicsUnit.Pixel)
                            g187b.DrawImage(Me.PicSt1_Hou0_0.Image, ch_Teki1_1_Px(i3) - 10 + 0, ch_Teki1_1_Py(i3) - 15 + 0, 50, 60)
                            If (ch_Teki1_1_Py(i3) >= 80) And (ch_Teki1_1_Py(i3) <= B720 - 100) Then
                                g187b.DrawImage(Me.PicSt1_Hou0_1.Image, ch_Teki1_1_Px(i3) + 0, ch_Teki1_1_Py(i3) - 15 + 46 - Rnd.Next(12), 30, 66)
                            Else
                                g187b.DrawImage(Me.PicSt1_Hou0_1.Image, ch_Teki1_1_Px(i3) + 0, ch_Teki1_1_Py(i3) - 15 + 46, 30, 66)
                            End If
                            ' The two side turrets are drawn through the main turret's Graphics,
                            ' so they orbit the main body centre with the Rt1_10 swing instead of
                            ' turning in place. Their centres are Px-10-0.5*Rt1_2 and
                            ' Px+40+0.5*Rt1_2, mirrored about x = Px+15.
                            If (i3 >= 11) And (i3 <= 15) Then
                                ' Width 5*BkfCnt starts 2.5*BkfCnt left of the turret's centre x,
                                ' so the strip stays centred as it widens. Its bottom stays at
                                ' Py-33, 9 px below the turret's top, and it grows upward. For
                                ' example, BkfCnt = 2 gives a 10x22 strip. The turret is drawn
                                ' next and covers the lowest 9 px.
                                g187b.DrawImage(Me.PicSt1_Hou0_0_Bkf01.Image, CInt(ch_Teki1_1_Px(i3) - 10 - 25 - 0.5 * ch_Teki1_1_Rt1_2(i3) + 25 + 0 - 2.5 * ch_Teki1_1_BkfCnt1_1(i3)), CInt(ch_Teki1_1_Py(i3) - 15 - 27 + 9 + 0 - 11 * ch_Teki1_1_BkfCnt1_1(i3)), CInt(5 * ch_Teki1_1_BkfCnt1_1(i3)), CInt(11 * ch_Teki1_1_BkfCnt1_1(i3)))
                                g187b.DrawImage(Me.PicSt1_Hou0_0.Image, CInt(ch_Teki1_1_Px(i3) - 10 - 25 - 0.5 * ch_Teki1_1_Rt1_2(i3)), CInt(ch_Teki1_1_Py(i3) - 15 - 27 + 0), 50, 60)
                                If (ch_Teki1_1_Py(i3) >= 80) And (ch_Teki1_1_Py(i3) <= B720 - 100) Then
                                    ' The 20-px flame starts 15 px into the 50-px turret, which
                                    ' centres it. It starts 29 px below the turret's top and gets
                                    ' the random lift only inside the same Py band as the main
                                    ' flame. The left turret uses Hou0_5 and the right one uses
                                    ' Hou0_6.
                                    g187b.DrawImage(Me.PicSt1_Hou0_5.Image, CInt(ch_Teki1_1_Px(i3) - 10 - 25 - 0.5 * ch_Teki1_1_Rt1_2(i3) + 15 + 0), CInt(ch_Teki1_1_Py(i3) - 15 - 27 + 29 - Rnd.Next(12)), 20, 96)
                                Else
                                    g187b.DrawImage(Me.PicSt1_Hou0_5.Image, CInt(ch_Teki1_1_Px(i3) - 10 - 25 - 0.5 * ch_Teki1_1_Rt1_2(i3) + 15 + 0), CInt(ch_Teki1_1_Py(i3) - 15 - 27 + 29), 20, 96)
                                End If
                                g187b.DrawImage(Me.PicSt1_Hou0_0_Bkf01.Image, CInt(ch_Teki1_1_Px(i3) - 10 + 25 + 0.5 * ch_Teki1_1_Rt1_2(i3) + 25 + 0 - 2.5 * ch_Teki1_1_BkfCnt1_1(i3)), CInt(ch_Teki1_1_Py(i3) - 15 - 27 + 9 + 0 - 11 * ch_Teki1_1_BkfCnt1_1(i3)), CInt(5 * ch_Teki1_1_BkfCnt1_1(i3)), CInt(11 * ch_Teki1_1_BkfCnt1_1(i3)))
                                g187b.DrawImage(Me.PicSt1_Hou0_0.Image, CInt(ch_Teki1_1_Px(i3) - 10 + 25 + 0.5 * ch_Teki1_1_Rt1_2(i3)), CInt(ch_Teki1_1_Py(i3) - 15 - 27 + 0), 50, 60)
                                If (ch_Teki1_1_Py(i3) >= 80) And (ch_Teki1_1_Py(i3) <= B720 - 100) Then
                                    g187b.DrawImage(Me.PicSt1_Hou0_6.Image, CInt(ch_Teki1_1_Px(i3) - 10 + 25 + 0.5 * ch_Teki1_1_Rt1_2(i3) + 15 + 0), CInt(ch_Teki1_1_Py(i3) - 15 - 27 + 29 - Rnd.Next(12)), 20, 96)
                                Else
                                    g187b.DrawImage(Me.PicSt1_Hou0_6.Image, CInt(ch_Teki1_1_Px(i3) - 10 + 25 + 0.5 * ch_Teki1_1_Rt1_2(i3) + 15 + 0), CInt(ch_Teki1_1_Py(i3) - 15 - 27 + 29), 20, 96)
                                End If
                            End If
                            '***************************
                            If i3 = 15 Then
                                ' Only slot 15 draws these 150x80 pods. Their centres are
                                ' Px-60-1.5*Rt1_2 and Px+90+1.5*Rt1_2, again mirrored about x =
                                ' Px+15, and they spread three times as fast as the wings. Their
                                ' exhaust is 5*BkfCnt by 13*BkfCnt, centred on the pod, and ends
                                ' at Py-58, 11 px below the pod's top. The pods are drawn on the
                                ' rotated Graphics, so they swing with the turret.
                                g187b.DrawImage(Me.PicSt1_Hou0_0_Bkf01.Image, CInt(ch_Teki1_1_Px(i3) - 60 - 75 - 1.5 * ch_Teki1_1_Rt1_2(i3) + 50 + 25 + 0 - 2.5 * ch_Teki1_1_BkfCnt1_1(i3)), CInt(ch_Teki1_1_Py(i3) - 15 - 27 - 27 + 11 + 0 - 13 * ch_Teki1_1_BkfCnt1_1(i3)), CInt(5 * ch_Teki1_1_BkfCnt1_1(i3)), CInt(13 * ch_Teki1_1_BkfCnt1_1(i3)))
                                g187b.DrawImage(Me.PicSt1_Hou0_7.Image, CInt(ch_Teki1_1_Px(i3) - 60 - 75 - 1.5 * ch_Teki1_1_Rt1_2(i3)), CInt(ch_Teki1_1_Py(i3) - 15 - 27 - 27 + 0), 150, 80)

                                g187b.DrawImage(Me.PicSt1_Hou0_0_Bkf01.Image, CInt(ch_Teki1_1_Px(i3) - 60 + 75 + 1.5 * ch_Teki1_1_Rt1_2(i3) + 50 + 25 + 0 - 2.5 * ch_Teki1_1_BkfCnt1_1(i3)), CInt(ch_Teki1_1_Py(i3) - 15 - 27 - 27 + 11 + 0 - 13 * ch_Teki1_1_BkfCnt1_1(i3)), CInt(5 * ch_Teki1_1_BkfCnt1_1(i3)), CInt(13 * ch_Teki1_1_BkfCnt1_1(i3)))
                                g187b.DrawImage(Me.PicSt1_Hou0_7.Image, CInt(ch_Teki1_1_Px(i3) - 60 + 75 + 1.5 * ch_Teki1_1_Rt1_2(i3)), CInt(ch_Teki1_1_Py(i3) - 15 - 27 - 27 + 0), 150, 80)

                            End If
                        End If

                        ' Same single unit as slots 0-2, but the angle is 180+Mr1_1, so Mr1_1 = 0
                        ' draws it upside down about the body centre (Px+15, Py+15).
                        If (i3 >= 16) And (i3 <= 21) Then
                            '左腕体力解放
                            Call Teki1_1_Kaihei2_4(i3)
                            '***************************
                            Dim g187 As System.Drawing.Graphics
                            Dim myMatrix187 As New System.Drawing.Drawing2D.Matrix
                            myMatrix187.RotateAt(180 + ch_Teki1_1_Mr1_1(i3), New Point(CSng(ch_Teki1_1_Px(i3) + 15), CSng(ch_Teki1_1_Py(i3) + 15)))
                            g187 = Graphics.FromImage(CanvasWork)
                            g187.Transform = myMatrix187
                            g187.DrawImage(Me.PicSt1_Hou0_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(i3) - 3 + 0, ch_Teki1_1_Py(i3) - 15 + 8 - (8 * ch_Teki1_1_BkfCnt1_1(i3))), New Size(36, 8 * ch_Teki1_1_BkfCnt1_1(i3))), New Rectangle(New Point(0, 0), New Size(36, 76)), GraphicsUnit.Pixel)
                            g187.DrawImage(Me.PicSt1_Hou0_0.Image, ch_Teki1_1_Px(i3) - 10 + 0, ch_Teki1_1_Py(i3) - 15 + 0, 50, 60)
                            If (ch_Teki1_1_Py(i3) >= 80) And (ch_Teki1_1_Py(i3) <= B720 - 100) Then
                                g187.DrawImage(Me.PicSt1_Hou0_1.Image, ch_Teki1_1_Px(i3) + 0, ch_Teki1_1_Py(i3) - 15 + 46 - Rnd.Next(12), 30, 66)
                            Else
                                g187.DrawImage(Me.PicSt1_Hou0_1.Image, ch_Teki1_1_Px(i3) + 0, ch_Teki1_1_Py(i3) - 15 + 46, 30, 66)
                            End If
                            '***************************
                        End If

                        ' Runs the same code as slots 16-21. Changing one of these two blocks
                        ' without the other makes the two groups look different.
                        If (i3 >= 22) And (i3 <= 27) Then
                            '左腕体力解放
                            Call Teki1_1_Kaihei2_4(i3)
                            '***************************
                            Dim g187 As System.Drawing.Graphics
                            Dim myMatrix187 As New System.Drawing.Drawing2D.Matrix
                            myMatrix187.RotateAt(180 + ch_Teki1_1_Mr1_1(i3), New Point(CSng(ch_Teki1_1_Px(i3) + 15), CSng(ch_Teki1_1_Py(i3) + 15)))
                            g187 = Graphics.FromImage(CanvasWork)
                            g187.Transform = myMatrix187
                            g187.DrawImage(Me.PicSt1_Hou0_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(i3) - 3 + 0, ch_Teki1_1_Py(i3) - 15 + 8 - (8 * ch_Teki1_1_BkfCnt1_1(i3))), New Size(36, 8 * ch_Teki1_1_BkfCnt1_1(i3))), New Rectangle(New Point(0, 0), New Size(36, 76)), GraphicsUnit.Pixel)
                            g187.DrawImage(Me.PicSt1_Hou0_0.Image, ch_Teki1_1_Px(i3) - 10 + 0, ch_Teki1_1_Py(i3) - 15 + 0, 50, 60)
                            If (ch_Teki1_1_Py(i3) >= 80) And (ch_Teki1_1_Py(i3) <= B720 - 100) Then
                                g187.DrawImage(Me.PicSt1_Hou0_1.Image, ch_Teki1_1_Px(i3) + 0, ch_Teki1_1_Py(i3) - 15 + 46 - Rnd.Next(12), 30, 66)
                            Else
                                g187.DrawImage(Me.PicSt1_Hou0_1.Image, ch_Teki1_1_Px(i3) + 0, ch_Teki1_1_Py(i3) - 15 + 46, 30, 66)
                            End If
                            '***************************
                        End If

                        ' No transform is used; each call draws through g_Base,
                        ' which starts with no rotation. Parts go back to front: side pieces,
                        ' centre flame and body, side turrets, then outer pods with their flames.
                        If (i3 >= 28) And (i3 <= 30) Then

                            'キュオ 

                            '左腕体力解放
                            Call Teki1_1_Kaihei2_4(i3)
                            ' Both calls run before the draws below, every frame the slot is
                            ' drawn.
                            Call Teki1_1_Kaihei9_10(i3)

                            '***************************
                            g_Base.DrawImage(Me.PicSt1_Sfs0_1.Image, CInt(ch_Teki1_1_Px(i3) - 5 - 20 - 0.3 * ch_Teki1_1_Rt1_2(i3)), CInt(ch_Teki1_1_Py(i3) - 15 + 30 - 20 + 2 * ch_Teki1_1_Rt1_3(i3)), 40, 50)
                            ' The Sfs0_1 pair is mirrored about x = Px+15, spreads by 0.3*Rt1_2
                            ' and drops by 2*Rt1_3. For example, Rt1_2 = 10 and Rt1_3 = 5 put the
                            ' pieces at x Px-28 and Px+18 with their top at Py+5.
                            g_Base.DrawImage(Me.PicSt1_Sfs0_1.Image, CInt(ch_Teki1_1_Px(i3) - 5 + 20 + 0.3 * ch_Teki1_1_Rt1_2(i3)), CInt(ch_Teki1_1_Py(i3) - 15 + 30 - 20 + 2 * ch_Teki1_1_Rt1_3(i3)), 40, 50)

                            ' The 32x76 source is placed 32 px wide at Px-1, so it is centred on x
                            ' = Px+15. Like the other main exhausts, it keeps its bottom at Py-7
                            ' and grows upward by 8 px per count.
                            g_Base.DrawImage(Me.PicSt1_Sfs0_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(i3) - 1 + 0, ch_Teki1_1_Py(i3) - 15 + 8 - (8 * ch_Teki1_1_BkfCnt1_1(i3))), New Size(32, 8 * ch_Teki1_1_BkfCnt1_1(i3))), New Rectangle(New Point(0, 0), New Size(32, 76)), GraphicsUnit.Pixel)
                            g_Base.DrawImage(Me.PicSt1_Hou0_0.Image, ch_Teki1_1_Px(i3) - 10 + 0, ch_Teki1_1_Py(i3) - 15 + 0, 50, 60)


                            ' The side turrets sit 25 px above the main body and move out by
                            ' 0.9*Rt1_2. They are drawn over the centre, and the pods below are
                            ' drawn over them.
                            g_Base.DrawImage(Me.PicSt1_Hou0_0.Image, CInt(ch_Teki1_1_Px(i3) - 10 - 25 - 0.9 * ch_Teki1_1_Rt1_2(i3)), ch_Teki1_1_Py(i3) - 15 - 25 + 0, 50, 60)
                            g_Base.DrawImage(Me.PicSt1_Hou0_0.Image, CInt(ch_Teki1_1_Px(i3) - 10 + 25 + 0.9 * ch_Teki1_1_Rt1_2(i3)), ch_Teki1_1_Py(i3) - 15 - 25 + 0, 50, 60)

                            ' The pod's left edge moves out by 0.9*Rt1_2 + 2.5*Rt1_3, and its top
                            ' is Py-8-7*Rt1_3, so Rt1_3 moves the pods outward and upward
                            ' together. The 20-px exhaust is centred in the 60-px pod and ends 29
                            ' px below the pod's top. For example, Rt1_3 = 2 and BkfCnt = 3 give a
                            ' pod top of Py-22 and a 42-px strip from Py-35 to Py+7.
                            g_Base.DrawImage(Me.PicSt1_Sfs0_2_Bkf00.Image, CInt(ch_Teki1_1_Px(i3) - 15 - 30 - 0.9 * ch_Teki1_1_Rt1_2(i3) - 2.5 * ch_Teki1_1_Rt1_3(i3) + 17 + 3), CInt(ch_Teki1_1_Py(i3) - 15 - 25 - 38 + 70 + 0 - 7 * ch_Teki1_1_Rt1_3(i3) + 16 + 13 - 14 * ch_Teki1_1_BkfCnt1_1(i3)), 20, 14 * ch_Teki1_1_BkfCnt1_1(i3))
                            ' Drawn after its exhaust, so the pod covers the strip's lower 29 px
                            ' and only the part above the pod shows.
                            g_Base.DrawImage(Me.PicSt1_Sfs0_2.Image, CInt(ch_Teki1_1_Px(i3) - 15 - 30 - 0.9 * ch_Teki1_1_Rt1_2(i3) - 2.5 * ch_Teki1_1_Rt1_3(i3)), CInt(ch_Teki1_1_Py(i3) - 15 - 25 - 38 + 70 + 0 - 7 * ch_Teki1_1_Rt1_3(i3)), 60, 120)
                            g_Base.DrawImage(Me.PicSt1_Sfs0_2_Bkf00.Image, CInt(ch_Teki1_1_Px(i3) - 15 + 30 + 0.9 * ch_Teki1_1_Rt1_2(i3) + 2.5 * ch_Teki1_1_Rt1_3(i3) + 17 + 3), CInt(ch_Teki1_1_Py(i3) - 15 - 25 - 38 + 70 + 0 - 7 * ch_Teki1_1_Rt1_3(i3) + 16 + 13 - 14 * ch_Teki1_1_BkfCnt1_1(i3)), 20, 14 * ch_Teki1_1_BkfCnt1_1(i3))
                            g_Base.DrawImage(Me.PicSt1_Sfs0_2.Image, CInt(ch_Teki1_1_Px(i3) - 15 + 30 + 0.9 * ch_Teki1_1_Rt1_2(i3) + 2.5 * ch_Teki1_1_Rt1_3(i3)), CInt(ch_Teki1_1_Py(i3) - 15 - 25 - 38 + 70 + 0 - 7 * ch_Teki1_1_Rt1_3(i3)), 60, 120)
                            '***************************

                        End If

                        ' A long spine carrying four rotating turrets, with an upper assembly like
                        ' the one for slots 28-30 on top.
                        If (i3 >= 31) And (i3 <= 37) Then

                            'シュヴァルツ　No3
                            'キュオ 

                            '左腕体力解放
                            Call Teki1_1_Kaihei2_6(i3)
                            Call Teki1_1_Kaihei9_10(i3)

                            ' The 70x322 spine is centred on x = Px+15 and starts at Py+51. It is
                            ' drawn first, so the turrets and the upper parts cover it.
                            g_Base.DrawImage(Me.PicSt1_Sfs1_3.Image, ch_Teki1_1_Px(i3) - 20 + 0, ch_Teki1_1_Py(i3) - 15 + 66 + 0, 70, 322)


                            '***************************
                            Dim g187jNo7 As System.Drawing.Graphics
                            Dim myMatrix187jNo7 As New System.Drawing.Drawing2D.Matrix
                            ' Each of the four turrets pivots about its own 50x60 centre, here
                            ' (Px+15, Py+201), so it turns in place along the spine.
                            myMatrix187jNo7.RotateAt(1.5 * ch_Teki1_1_Rt1_10(i3), New Point(CSng(ch_Teki1_1_Px(i3) - 10 + 25), CSng(ch_Teki1_1_Py(i3) - 15 + 66 + 120 + 30)))
                            g187jNo7 = Graphics.FromImage(CanvasWork)
                            g187jNo7.Transform = myMatrix187jNo7
                            myMatrix187jNo7.Dispose()
                            g187jNo7.DrawImage(Me.PicSt1_Hou0_0.Image, ch_Teki1_1_Px(i3) - 10 + 0, ch_Teki1_1_Py(i3) - 15 + 66 + 120 + 0, 50, 60)
                            If (ch_Teki1_1_Py(i3) >= 80) And (ch_Teki1_1_Py(i3) <= B720 - 100) Then
                                ' The 26-px flame starts 12 px into the 50-px turret, which
                                ' centres it, and starts 41 px below the turret's top. It gets the
                                ' random lift only inside the Py band.
                                g187jNo7.DrawImage(Me.PicSt1_Sfs1_4.Image, ch_Teki1_1_Px(i3) - 10 + 12 + 0, ch_Teki1_1_Py(i3) - 15 + 66 + 120 + 41 - Rnd.Next(12), 26, 48)
                            Else
                                g187jNo7.DrawImage(Me.PicSt1_Sfs1_4.Image, ch_Teki1_1_Px(i3) - 10 + 12 + 0, ch_Teki1_1_Py(i3) - 15 + 66 + 120 + 41, 26, 48)
                            End If
                            g187jNo7.Dispose()
                            '***************************

                            '***************************
                            Dim g187jNo8 As System.Drawing.Graphics
                            Dim myMatrix187jNo8 As New System.Drawing.Drawing2D.Matrix
                            ' This turret, 73 px above the previous one, turns by -1.5*Rt1_10, so
                            ' it swings against the other three.
                            myMatrix187jNo8.RotateAt(-1.5 * ch_Teki1_1_Rt1_10(i3), New Point(CSng(ch_Teki1_1_Px(i3) - 10 + 25), CSng(ch_Teki1_1_Py(i3) - 15 + 66 + 47 + 30)))
                            g187jNo8 = Graphics.FromImage(CanvasWork)
                            g187jNo8.Transform = myMatrix187jNo8
                            myMatrix187jNo8.Dispose()
                            g187jNo8.DrawImage(Me.PicSt1_Hou0_0.Image, ch_Teki1_1_Px(i3) - 10 + 0, ch_Teki1_1_Py(i3) - 15 + 66 + 47 + 0, 50, 60)
                            If (ch_Teki1_1_Py(i3) >= 80) And (ch_Teki1_1_Py(i3) <= B720 - 100) Then
                                g187jNo8.DrawImage(Me.PicSt1_Sfs1_4.Image, ch_Teki1_1_Px(i3) - 10 + 12 + 0, ch_Teki1_1_Py(i3) - 15 + 66 + 47 + 41 - Rnd.Next(12), 26, 48)
                            Else
                                g187jNo8.DrawImage(Me.PicSt1_Sfs1_4.Image, ch_Teki1_1_Px(i3) - 10 + 12 + 0, ch_Teki1_1_Py(i3) - 15 + 66 + 47 + 41, 26, 48)
                            End If
                            g187jNo8.Dispose()
                            '***************************


                            '***************************
                            Dim g187jNo9 As System.Drawing.Graphics
                            Dim myMatrix187jNo9 As New System.Drawing.Drawing2D.Matrix
                            ' The left turret of the upper pair is shifted 26 px left and 2 px
                            ' higher than the spine's top turret slot. Its pivot is its own centre
                            ' (Px-11, Py+79).
                            myMatrix187jNo9.RotateAt(1.5 * ch_Teki1_1_Rt1_10(i3), New Point(CSng(ch_Teki1_1_Px(i3) - 10 - 26 + 25), CSng(ch_Teki1_1_Py(i3) - 15 + 66 - 2 + 30)))
                            g187jNo9 = Graphics.FromImage(CanvasWork)
                            g187jNo9.Transform = myMatrix187jNo9
                            myMatrix187jNo9.Dispose()
                            g187jNo9.DrawImage(Me.PicSt1_Hou0_0.Image, ch_Teki1_1_Px(i3) - 10 - 26 + 0, ch_Teki1_1_Py(i3) - 15 + 66 - 2 + 0, 50, 60)
                            If (ch_Teki1_1_Py(i3) >= 80) And (ch_Teki1_1_Py(i3) <= B720 - 100) Then
                                g187jNo9.DrawImage(Me.PicSt1_Sfs1_4.Image, ch_Teki1_1_Px(i3) - 10 - 26 + 12 + 0, ch_Teki1_1_Py(i3) - 15 + 66 - 2 + 41 - Rnd.Next(12), 26, 48)
                            Else
                                g187jNo9.DrawImage(Me.PicSt1_Sfs1_4.Image, ch_Teki1_1_Px(i3) - 10 - 26 + 12 + 0, ch_Teki1_1_Py(i3) - 15 + 66 - 2 + 41, 26, 48)
                            End If
                            g187jNo9.Dispose()
                            '***************************

                            '***************************
                            Dim g187jNo10 As System.Drawing.Graphics
                            Dim myMatrix187jNo10 As New System.Drawing.Drawing2D.Matrix
                            ' The right turret of the pair is shifted 26 px right, with its pivot
                            ' at (Px+41, Py+79). It turns in the same direction as the left one,
                            ' not mirrored.
                            myMatrix187jNo10.RotateAt(1.5 * ch_Teki1_1_Rt1_10(i3), New Point(CSng(ch_Teki1_1_Px(i3) - 10 + 26 + 25), CSng(ch_Teki1_1_Py(i3) - 15 + 66 - 2 + 30)))
                            g187jNo10 = Graphics.FromImage(CanvasWork)
                            g187jNo10.Transform = myMatrix187jNo10
                            myMatrix187jNo10.Dispose()
                            g187jNo10.DrawImage(Me.PicSt1_Hou0_0.Image, ch_Teki1_1_Px(i3) - 10 + 26 - 0, ch_Teki1_1_Py(i3) - 15 + 66 - 2 - 0, 50, 60)
                            If (ch_Teki1_1_Py(i3) >= 80) And (ch_Teki1_1_Py(i3) <= B720 - 100) Then
                                g187jNo10.DrawImage(Me.PicSt1_Sfs1_4.Image, ch_Teki1_1_Px(i3) - 10 + 26 + 12 + 0, ch_Teki1_1_Py(i3) - 15 + 66 - 2 + 41 - Rnd.Next(12), 26, 48)
                            Else
                                g187jNo10.DrawImage(Me.PicSt1_Sfs1_4.Image, ch_Teki1_1_Px(i3) - 10 + 26 + 12 + 0, ch_Teki1_1_Py(i3) - 15 + 66 - 2 + 41, 26, 48)
                            End If
                            g187jNo10.Dispose()
                            '***************************
                            g_Base.DrawImage(Me.PicSt1_Sfs0_1.Image, CInt(ch_Teki1_1_Px(i3) - 5 - 20 - 0.3 * ch_Teki1_1_Rt1_2(i3)), CInt(ch_Teki1_1_Py(i3) - 15 + 30 - 20 + 2 * ch_Teki1_1_Rt1_3(i3)), 40, 50)
                            g_Base.DrawImage(Me.PicSt1_Sfs0_1.Image, CInt(ch_Teki1_1_Px(i3) - 5 + 20 + 0.3 * ch_Teki1_1_Rt1_2(i3)), CInt(ch_Teki1_1_Py(i3) - 15 + 30 - 20 + 2 * ch_Teki1_1_Rt1_3(i3)), 40, 50)

                            ' The 34x60 source is laid 34 px wide at Px-2, so it is centred on x =
                            ' Px+15. Its bottom stays at Py-7.
                            g_Base.DrawImage(Me.PicSt1_Sfs1_0_Bkf00.Image, New Rectangle(New Point(ch_Teki1_1_Px(i3) - 2 + 0, ch_Teki1_1_Py(i3) - 15 + 8 - (8 * ch_Teki1_1_BkfCnt1_1(i3))), New Size(34, 8 * ch_Teki1_1_BkfCnt1_1(i3))), New Rectangle(New Point(0, 0), New Size(34, 60)), GraphicsUnit.Pixel)
                            g_Base.DrawImage(Me.PicSt1_Hou0_0.Image, ch_Teki1_1_Px(i3) - 10 + 0, ch_Teki1_1_Py(i3) - 15 + 0, 50, 60)


                            g_Base.DrawImage(Me.PicSt1_Hou0_0.Image, CInt(ch_Teki1_1_Px(i3) - 10 - 25 - 0.9 * ch_Teki1_1_Rt1_2(i3)), ch_Teki1_1_Py(i3) - 15 - 25 + 0, 50, 60)
                            g_Base.DrawImage(Me.PicSt1_Hou0_0.Image, CInt(ch_Teki1_1_Px(i3) - 10 + 25 + 0.9 * ch_Teki1_1_Rt1_2(i3)), ch_Teki1_1_Py(i3) - 15 - 25 + 0, 50, 60)

                            ' Unlike slots 28-30, the pods here rise by 7*Rt1_4 while Rt1_3 only
                            ' spreads them sideways. The exhaust is 5.6*BkfCnt wide and starts
                            ' 2.8*BkfCnt left of the pod's centre, which keeps it centred. For
                            ' example, BkfCnt = 5 gives a 28x75 strip ending 29 px below the pod's
                            ' top.
                            g_Base.DrawImage(Me.PicSt1_Sfs1_2_Bkf00.Image, CInt(ch_Teki1_1_Px(i3) - 15 - 30 - 0.9 * ch_Teki1_1_Rt1_2(i3) - 2.5 * ch_Teki1_1_Rt1_3(i3) + 2 + 28 - 2.8 * ch_Teki1_1_BkfCnt1_1(i3)), CInt(ch_Teki1_1_Py(i3) - 15 - 25 - 38 + 70 + 0 - 7 * ch_Teki1_1_Rt1_4(i3) + 16 + 13 - 15 * ch_Teki1_1_BkfCnt1_1(i3)), CInt(5.6 * ch_Teki1_1_BkfCnt1_1(i3)), 15 * ch_Teki1_1_BkfCnt1_1(i3))
                            g_Base.DrawImage(Me.PicSt1_Sfs0_2.Image, CInt(ch_Teki1_1_Px(i3) - 15 - 30 - 0.9 * ch_Teki1_1_Rt1_2(i3) - 2.5 * ch_Teki1_1_Rt1_3(i3)), CInt(ch_Teki1_1_Py(i3) - 15 - 25 - 38 + 70 + 0 - 7 * ch_Teki1_1_Rt1_4(i3)), 60, 120)
                            g_Base.DrawImage(Me.PicSt1_Sfs1_2_Bkf00.Image, CInt(ch_Teki1_1_Px(i3) - 15 + 30 + 0.9 * ch_Teki1_1_Rt1_2(i3) + 2.5 * ch_Teki1_1_Rt1_3(i3) + 2 + 28 - 2.8 * ch_Teki1_1_BkfCnt1_1(i3)), CInt(ch_Teki1_1_Py(i3) - 15 - 25 - 38 + 70 + 0 - 7 * ch_Teki1_1_Rt1_4(i3) + 16 + 13 - 15 * ch_Teki1_1_BkfCnt1_1(i3)), CInt(5.6 * ch_Teki1_1_BkfCnt1_1(i3)), 15 * ch_Teki1_1_BkfCnt1_1(i3))
                            g_Base.DrawImage(Me.PicSt1_Sfs0_2.Image, CInt(ch_Teki1_1_Px(i3) - 15 + 30 + 0.9 * ch_Teki1_1_Rt1_2(i3) + 2.5 * ch_Teki1_1_Rt1_3(i3)), CInt(ch_Teki1_1_Py(i3) - 15 - 25 - 38 + 70 + 0 - 7 * ch_Teki1_1_Rt1_4(i3)), 60, 120)
                            '***************************

                        End If

                        ' The largest layout, drawn back to front: hinged lower plates, the main
                        ' and side turrets, then layered wing pieces, some swinging with Rt1_10.
                        ' Every Graphics and Matrix made here is released together after the final
                        ' draw.
                        If (i3 >= 38) And (i3 <= 40) Then

                            'シュヴァルツ　No.03
                            'キュオ

                            '左腕体力解放
                            Call Teki1_1_Kaihei2_6(i3)
                            Call Teki1_1_Kaihei9_10(i3)

                            '***************************
                            Dim g187 As System.Drawing.Graphics
                            Dim myMatrix187 As New System.Drawing.Drawing2D.Matrix
                            ' The pivot x is the left plate's left edge + 60, its right edge, and
                            ' the pivot y is its top. So the plate swings about its top-right
                            ' corner by 0.8*Rt1_10.
                            myMatrix187.RotateAt(0.8 * ch_Teki1_1_Rt1_10(i3), New System.Drawing.Point(CInt(ch_Teki1_1_Px(i3) - 15 - 30 - 0.5 * ch_Teki1_1_Rt1_2(i3) + 60), ch_Teki1_1_Py(i3) - 15 + 31 + 20 + 8 + 0))
                            g187 = Graphics.FromImage(CanvasWork)
                            g187.Transform = myMatrix187
                            g187.DrawImage(Me.PicSt1_Sfs2_2.Image, CInt(ch_Teki1_1_Px(i3) - 15 - 30 - 0.5 * ch_Teki1_1_Rt1_2(i3)), ch_Teki1_1_Py(i3) - 15 + 31 + 20 + 8 + 0, 60, 92)
                            '***************************

                            '***************************
                            Dim g188 As System.Drawing.Graphics
                            Dim myMatrix188 As New System.Drawing.Drawing2D.Matrix
                            ' The pivot is this plate's own left edge and top. Both plates turn
                            ' the same way, so they do not move as a mirror pair.
                            myMatrix188.RotateAt(0.8 * ch_Teki1_1_Rt1_10(i3), New System.Drawing.Point(CInt(ch_Teki1_1_Px(i3) - 15 + 30 + 0.5 * ch_Teki1_1_Rt1_2(i3)), ch_Teki1_1_Py(i3) - 15 + 31 + 20 + 8 + 0))
                            g188 = Graphics.FromImage(CanvasWork)
                            g188.Transform = myMatrix188
                            g188.DrawImage(Me.PicSt1_Sfs2_3.Image, CInt(ch_Teki1_1_Px(i3) - 15 + 30 + 0.5 * ch_Teki1_1_Rt1_2(i3)), ch_Teki1_1_Py(i3) - 15 + 31 + 20 + 8 + 0, 60, 92)
                            '***************************

                            '***************************
                            Dim g189 As System.Drawing.Graphics
                            Dim myMatrix189 As New System.Drawing.Drawing2D.Matrix
                            ' The pivot is 25 px into the 50-px piece, at its top edge, so each
                            ' Sfs2_1 piece swings from its top centre.
                            myMatrix189.RotateAt(0.8 * ch_Teki1_1_Rt1_10(i3), New System.Drawing.Point(CInt(ch_Teki1_1_Px(i3) - 10 - 25 - 0.2 * ch_Teki1_1_Rt1_2(i3) + 25), ch_Teki1_1_Py(i3) - 15 + 31))
                            g189 = Graphics.FromImage(CanvasWork)
                            g189.Transform = myMatrix189
                            g189.DrawImage(Me.PicSt1_Sfs2_1.Image, CInt(ch_Teki1_1_Px(i3) - 10 - 25 - 0.2 * ch_Teki1_1_Rt1_2(i3)), ch_Teki1_1_Py(i3) - 15 + 31, 50, 60)
                            '***************************

                            '***************************
                            Dim g190 As System.Drawing.Graphics
                            Dim myMatrix190 As New System.Drawing.Drawing2D.Matrix
                            myMatrix190.RotateAt(0.8 * ch_Teki1_1_Rt1_10(i3), New System.Drawing.Point(CInt(ch_Teki1_1_Px(i3) - 10 + 25 + 0.2 * ch_Teki1_1_Rt1_2(i3) + 25), ch_Teki1_1_Py(i3) - 15 + 31))
                            g190 = Graphics.FromImage(CanvasWork)
                            g190.Transform = myMatrix190
                            g190.DrawImage(Me.PicSt1_Sfs2_1.Image, CInt(ch_Teki1_1_Px(i3) - 10 + 25 + 0.2 * ch_Teki1_1_Rt1_2(i3)), ch_Teki1_1_Py(i3) - 15 + 31, 50, 60)
                            '***************************

                            g_Base.DrawImage(Me.PicSt1_Hou0_0.Image, ch_Teki1_1_Px(i3) - 10 + 0, ch_Teki1_1_Py(i3) - 15 + 0, 50, 60)

                            ' The side turrets here are 4 px higher than in slots 28-37 and spread
                            ' by 0.6*Rt1_2.
                            g_Base.DrawImage(Me.PicSt1_Hou0_0.Image, CInt(ch_Teki1_1_Px(i3) - 10 - 25 - 0.6 * ch_Teki1_1_Rt1_2(i3)), ch_Teki1_1_Py(i3) - 15 - 25 - 4, 50, 60)
                            g_Base.DrawImage(Me.PicSt1_Hou0_0.Image, CInt(ch_Teki1_1_Px(i3) - 10 + 25 + 0.6 * ch_Teki1_1_Rt1_2(i3)), ch_Teki1_1_Py(i3) - 15 - 25 - 4, 50, 60)

                            ' The Sfs2_4 pair spreads by 0.6*Rt1_2 + 2.5*Rt1_3. Its top is fixed
                            ' at Py-87, so only the horizontal spacing changes.
                            g_Base.DrawImage(Me.PicSt1_Sfs2_4.Image, CInt(ch_Teki1_1_Px(i3) - 15 - 30 - 0.6 * ch_Teki1_1_Rt1_2(i3) - 2.5 * ch_Teki1_1_Rt1_3(i3)), ch_Teki1_1_Py(i3) - 15 - 29 - 43, 60, 120)
                            g_Base.DrawImage(Me.PicSt1_Sfs2_4.Image, CInt(ch_Teki1_1_Px(i3) - 15 + 30 + 0.6 * ch_Teki1_1_Rt1_2(i3) + 2.5 * ch_Teki1_1_Rt1_3(i3)), ch_Teki1_1_Py(i3) - 15 - 29 - 43, 60, 120)

                            ' The -35 and +35 cancel, so the top is Py-87. These pieces also move
                            ' out by 1.8*Rt1_4, which makes them the first here to use Rt1_4.
                            g_Base.DrawImage(Me.PicSt1_Sfs2_11.Image, CInt(ch_Teki1_1_Px(i3) - 22 - 37 - 0.6 * ch_Teki1_1_Rt1_2(i3) - 2.5 * ch_Teki1_1_Rt1_3(i3) - 1.8 * ch_Teki1_1_Rt1_4(i3) - 33), ch_Teki1_1_Py(i3) - 15 - 29 - 43 - 35 + 35, 74, 148)
                            g_Base.DrawImage(Me.PicSt1_Sfs2_12.Image, CInt(ch_Teki1_1_Px(i3) - 22 + 37 + 0.6 * ch_Teki1_1_Rt1_2(i3) + 2.5 * ch_Teki1_1_Rt1_3(i3) + 1.8 * ch_Teki1_1_Rt1_4(i3) + 33), ch_Teki1_1_Py(i3) - 15 - 29 - 43 - 35 + 35, 74, 148)

                            '***************************
                            Dim g187twixNo1 As System.Drawing.Graphics
                            Dim myMatrix187twixNo1 As New System.Drawing.Drawing2D.Matrix
                            ' The pivot is 45 px into the 90-px Sfs2_13, at its top edge Py+14, so
                            ' each of the pair swings from its top centre by -0.9*Rt1_10.
                            myMatrix187twixNo1.RotateAt(-0.9 * ch_Teki1_1_Rt1_10(i3), New Point(CInt(ch_Teki1_1_Px(i3) - 30 - 45 - 0.6 * ch_Teki1_1_Rt1_2(i3) - 2.5 * ch_Teki1_1_Rt1_3(i3) - 1.8 * ch_Teki1_1_Rt1_4(i3) - 49 + 45), ch_Teki1_1_Py(i3) - 15 - 29 - 43 - 35 + 35 + 101))
                            g187twixNo1 = Graphics.FromImage(CanvasWork)
                            g187twixNo1.Transform = myMatrix187twixNo1
                            g187twixNo1.DrawImage(Me.PicSt1_Sfs2_13.Image, CInt(ch_Teki1_1_Px(i3) - 30 - 45 - 0.6 * ch_Teki1_1_Rt1_2(i3) - 2.5 * ch_Teki1_1_Rt1_3(i3) - 1.8 * ch_Teki1_1_Rt1_4(i3) - 49), ch_Teki1_1_Py(i3) - 15 - 29 - 43 - 35 + 35 + 101, 90, 200)
                            '***************************


                            '***************************
                            Dim g187twixNo2 As System.Drawing.Graphics
                            Dim myMatrix187twixNo2 As New System.Drawing.Drawing2D.Matrix
                            myMatrix187twixNo2.RotateAt(-0.9 * ch_Teki1_1_Rt1_10(i3), New Point(CInt(ch_Teki1_1_Px(i3) - 30 + 45 + 0.6 * ch_Teki1_1_Rt1_2(i3) + 2.5 * ch_Teki1_1_Rt1_3(i3) + 1.8 * ch_Teki1_1_Rt1_4(i3) + 49 + 45), ch_Teki1_1_Py(i3) - 15 - 29 - 43 - 35 + 35 + 101))
                            g187twixNo2 = Graphics.FromImage(CanvasWork)
                            g187twixNo2.Transform = myMatrix187twixNo2
                            g187twixNo2.DrawImage(Me.PicSt1_Sfs2_13.Image, CInt(ch_Teki1_1_Px(i3) - 30 + 45 + 0.6 * ch_Teki1_1_Rt1_2(i3) + 2.5 * ch_Teki1_1_Rt1_3(i3) + 1.8 * ch_Teki1_1_Rt1_4(i3) + 49), ch_Teki1_1_Py(i3) - 15 - 29 - 43 - 35 + 35 + 101, 90, 200)
                            '***************************

                            '***************************

                            g_Base.DrawImage(Me.PicSt1_Sfs2_9.Image, CInt(ch_Teki1_1_Px(i3) - 43 - 58 - 0.6 * ch_Teki1_1_Rt1_2(i3) - 2.5 * ch_Teki1_1_Rt1_3(i3) - 1.8 * ch_Teki1_1_Rt1_4(i3) - 33), ch_Teki1_1_Py(i3) - 15 - 29 - 43 - 35 - 105, 116, 182)
                            '***************************

                            '***************************

                            g_Base.DrawImage(Me.PicSt1_Sfs2_10.Image, CInt(ch_Teki1_1_Px(i3) - 43 + 58 + 0.6 * ch_Teki1_1_Rt1_2(i3) + 2.5 * ch_Teki1_1_Rt1_3(i3) + 1.8 * ch_Teki1_1_Rt1_4(i3) + 33), ch_Teki1_1_Py(i3) - 15 - 29 - 43 - 35 - 105, 116, 182)
                            '***************************

                            '***************************
                            Dim g187twixNo5 As System.Drawing.Graphics
                            Dim myMatrix187twixNo5 As New System.Drawing.Drawing2D.Matrix
                            ' The pivot x is the left piece's left edge + 240, its right edge, and
                            ' the pivot y is 50 px down, half its 100-px height. So it hinges on
                            ' its inner edge. The right piece below hinges on its own left edge,
                            ' and both turn by 0.9*Rt1_10.
                            myMatrix187twixNo5.RotateAt(0.9 * ch_Teki1_1_Rt1_10(i3), New System.Drawing.Point(CInt(ch_Teki1_1_Px(i3) - 105 - 120 - 0.6 * ch_Teki1_1_Rt1_2(i3) - 2.5 * ch_Teki1_1_Rt1_3(i3) - 1.8 * ch_Teki1_1_Rt1_4(i3) + 240), ch_Teki1_1_Py(i3) - 15 - 29 - 43 - 35 + 50))
                            g187twixNo5 = Graphics.FromImage(CanvasWork)
                            g187twixNo5.Transform = myMatrix187twixNo5
                            g187twixNo5.DrawImage(Me.PicSt1_Sfs2_6.Image, CInt(ch_Teki1_1_Px(i3) - 105 - 120 - 0.6 * ch_Teki1_1_Rt1_2(i3) - 2.5 * ch_Teki1_1_Rt1_3(i3) - 1.8 * ch_Teki1_1_Rt1_4(i3)), ch_Teki1_1_Py(i3) - 15 - 29 - 43 - 35, 240, 100)
                            '***************************

                            '***************************
                            Dim g187twixNo6 As System.Drawing.Graphics
                            Dim myMatrix187twixNo6 As New System.Drawing.Drawing2D.Matrix
                            myMatrix187twixNo6.RotateAt(0.9 * ch_Teki1_1_Rt1_10(i3), New System.Drawing.Point(CInt(ch_Teki1_1_Px(i3) - 105 + 120 + 0.6 * ch_Teki1_1_Rt1_2(i3) + 2.5 * ch_Teki1_1_Rt1_3(i3) + 1.8 * ch_Teki1_1_Rt1_4(i3)), ch_Teki1_1_Py(i3) - 15 - 29 - 43 - 35 + 50))
                            g187twixNo6 = Graphics.FromImage(CanvasWork)
                            g187twixNo6.Transform = myMatrix187twixNo6
                            g187twixNo6.DrawImage(Me.PicSt1_Sfs2_7.Image, CInt(ch_Teki1_1_Px(i3) - 105 + 120 + 0.6 * ch_Teki1_1_Rt1_2(i3) + 2.5 * ch_Teki1_1_Rt1_3(i3) + 1.8 * ch_Teki1_1_Rt1_4(i3)), ch_Teki1_1_Py(i3) - 15 - 29 - 43 - 35, 240, 100)
                            '***************************

                            '***************************
                            Dim g187twix As System.Drawing.Graphics
                            Dim myMatrix187twix As New System.Drawing.Drawing2D.Matrix
                            ' The central turret turns by -0.5*Rt1_10 about (Px+15, Py-42). That
                            ' point is centred across the 50-px sprite and 22 px below its top at
                            ' Py-64.
                            myMatrix187twix.RotateAt(-0.5 * ch_Teki1_1_Rt1_10(i3), New Point(CSng(ch_Teki1_1_Px(i3) - 10 + 25), CSng(ch_Teki1_1_Py(i3) - 15 - 43 - 6 + 22)))
                            g187twix = Graphics.FromImage(CanvasWork)
                            g187twix.Transform = myMatrix187twix
                            ' No source rectangle is given here, so the whole image is stretched
                            ' into 36 x 9*BkfCnt. The strip's bottom stays at Py-50, 14 px below
                            ' the turret's top.
                            g187twix.DrawImage(Me.PicSt1_Sfs2_5_Bkf00.Image, ch_Teki1_1_Px(i3) - 3 + 0, ch_Teki1_1_Py(i3) - 15 - 49 + 8 + 6 - (9 * ch_Teki1_1_BkfCnt1_1(i3)), 36, 9 * ch_Teki1_1_BkfCnt1_1(i3))
                            g187twix.DrawImage(Me.PicSt1_Sfs2_5.Image, ch_Teki1_1_Px(i3) - 10 + 0, ch_Teki1_1_Py(i3) - 15 - 49 + 0, 50, 70)
                            '***************************

                            '***************************
                            Dim g187twixNo7 As System.Drawing.Graphics
                            Dim myMatrix187twixNo7 As New System.Drawing.Drawing2D.Matrix
                            ' The 110x260 Sfs2_8 pieces pivot 55 px in, their centre x, and 148 px
                            ' below their top, then turn by 1.1*Rt1_10. The exhaust is 7.2*BkfCnt
                            ' by 20*BkfCnt, centred on x, and ends 64 px below the top.
                            myMatrix187twixNo7.RotateAt(1.1 * ch_Teki1_1_Rt1_10(i3), New System.Drawing.Point(CInt(ch_Teki1_1_Px(i3) - 40 - 55 - 0.6 * ch_Teki1_1_Rt1_2(i3) - 2.5 * ch_Teki1_1_Rt1_3(i3) + 55), ch_Teki1_1_Py(i3) - 15 - 29 - 43 - 35 - 97 + 148))
                            g187twixNo7 = Graphics.FromImage(CanvasWork)
                            g187twixNo7.Transform = myMatrix187twixNo7
                            g187twixNo7.DrawImage(Me.PicSt1_Sfs2_8_Bkf00.Image, CInt(ch_Teki1_1_Px(i3) - 40 - 55 - 0.6 * ch_Teki1_1_Rt1_2(i3) - 2.5 * ch_Teki1_1_Rt1_3(i3) + 19 + 36 - 3.6 * ch_Teki1_1_BkfCnt1_1(i3)), ch_Teki1_1_Py(i3) - 15 - 29 - 43 - 35 - 97 + 64 - 20 * ch_Teki1_1_BkfCnt1_1(i3), CInt(7.2 * ch_Teki1_1_BkfCnt1_1(i3)), 20 * ch_Teki1_1_BkfCnt1_1(i3))
                            g187twixNo7.DrawImage(Me.PicSt1_Sfs2_8.Image, CInt(ch_Teki1_1_Px(i3) - 40 - 55 - 0.6 * ch_Teki1_1_Rt1_2(i3) - 2.5 * ch_Teki1_1_Rt1_3(i3)), ch_Teki1_1_Py(i3) - 15 - 29 - 43 - 35 - 97, 110, 260)
                            '***************************

                            '***************************
                            Dim g187twixNo8 As System.Drawing.Graphics
                            Dim myMatrix187twixNo8 As New System.Drawing.Drawing2D.Matrix
                            myMatrix187twixNo8.RotateAt(1.1 * ch_Teki1_1_Rt1_10(i3), New System.Drawing.Point(CInt(ch_Teki1_1_Px(i3) - 40 + 55 + 0.6 * ch_Teki1_1_Rt1_2(i3) + 2.5 * ch_Teki1_1_Rt1_3(i3) + 55), ch_Teki1_1_Py(i3) - 15 - 29 - 43 - 35 - 97 + 148))
                            g187twixNo8 = Graphics.FromImage(CanvasWork)
                            g187twixNo8.Transform = myMatrix187twixNo8
                            g187twixNo8.DrawImage(Me.PicSt1_Sfs2_8_Bkf00.Image, CInt(ch_Teki1_1_Px(i3) - 40 + 55 + 0.6 * ch_Teki1_1_Rt1_2(i3) + 2.5 * ch_Teki1_1_Rt1_3(i3) + 19 + 36 - 3.6 * ch_Teki1_1_BkfCnt1_1(i3)), ch_Teki1_1_Py(i3) - 15 - 29 - 43 - 35 - 97 + 64 - 20 * ch_Teki1_1_BkfCnt1_1(i3), CInt(7.2 * ch_Teki1_1_BkfCnt1_1(i3)), 20 * ch_Teki1_1_BkfCnt1_1(i3))
                            g187twixNo8.DrawImage(Me.PicSt1_Sfs2_8.Image, CInt(ch_Teki1_1_Px(i3) - 40 + 55 + 0.6 * ch_Teki1_1_Rt1_2(i3) + 2.5 * ch_Teki1_1_Rt1_3(i3)), ch_Teki1_1_Py(i3) - 15 - 29 - 43 - 35 - 97, 110, 260)
                            ' Releases everything created in this block. Each Graphics had already
                            ' drawn, so the order of release has no effect on the canvas.
                            g187.Dispose()
                            myMatrix187.Dispose()
                            g188.Dispose()
                            myMatrix188.Dispose()
                            g189.Dispose()
                            myMatrix189.Dispose()
                            g190.Dispose()
                            myMatrix190.Dispose()
                            g187twixNo1.Dispose()
                            myMatrix187twixNo1.Dispose()
                            g187twixNo2.Dispose()
                            myMatrix187twixNo2.Dispose()
                            g187twixNo5.Dispose()
                            myMatrix187twixNo5.Dispose()
                            g187twixNo6.Dispose()
                            myMatrix187twixNo6.Dispose()
                            g187twix.Dispose()
                            myMatrix187twix.Dispose()
                            g187twixNo7.Dispose()
                            myMatrix187twixNo7.Dispose()
                            g187twixNo8.Dispose()
                            myMatrix187twixNo8.Dispose()
                            '***************************

                        End If

                        ' This layout has no rotation, and each draw goes through g_Base. The
                        ' back pieces and the 100x260 centre go first, then the three turrets, the
                        ' Sfs3_2 pods, and last the Sfs3_3 pods with their flames.
                        If (i3 >= 41) And (i3 <= 43) Then
                            'キュオ
                            '左腕体力解放
                            Call Teki1_1_Kaihei2_6(i3)
                            Call Teki1_1_Kaihei9_10(i3)

                            ' The 110x178 back pieces are centred at Px-40 and Px+70, mirrored
                            ' about x = Px+15. They spread by 0.8*Rt1_2 + 2.2*Rt1_3, and both have
                            ' their top at Py-210.
                            g_Base.DrawImage(Me.PicSt1_Sfs3_4.Image, CInt(ch_Teki1_1_Px(i3) - 40 - 55 - 0.8 * ch_Teki1_1_Rt1_2(i3) - 2.2 * ch_Teki1_1_Rt1_3(i3)), ch_Teki1_1_Py(i3) - 15 - 31 - 164, 110, 178)
                            g_Base.DrawImage(Me.PicSt1_Sfs3_5.Image, CInt(ch_Teki1_1_Px(i3) - 40 + 55 + 0.8 * ch_Teki1_1_Rt1_2(i3) + 2.2 * ch_Teki1_1_Rt1_3(i3)), ch_Teki1_1_Py(i3) - 15 - 31 - 164, 110, 178)
                            ' The 100x260 centre piece is centred on x = Px+15 and starts at
                            ' Py-87. It lies over the back pieces and under the turrets.
                            g_Base.DrawImage(Me.PicSt1_Sfs3_1.Image, ch_Teki1_1_Px(i3) - 35 + 0, ch_Teki1_1_Py(i3) - 15 - 72, 100, 260)

                            g_Base.DrawImage(Me.PicSt1_Hou0_0.Image, ch_Teki1_1_Px(i3) - 10 + 0, ch_Teki1_1_Py(i3) - 15 + 0, 50, 60)
                            g_Base.DrawImage(Me.PicSt1_Hou0_0.Image, CInt(ch_Teki1_1_Px(i3) - 10 - 25 - 0.8 * ch_Teki1_1_Rt1_2(i3)), ch_Teki1_1_Py(i3) - 15 - 31 + 0, 50, 60)
                            g_Base.DrawImage(Me.PicSt1_Hou0_0.Image, CInt(ch_Teki1_1_Px(i3) - 10 + 25 + 0.8 * ch_Teki1_1_Rt1_2(i3)), ch_Teki1_1_Py(i3) - 15 - 31 + 0, 50, 60)

                            ' The Sfs3_2 pods follow the same 0.8*Rt1_2 + 2.2*Rt1_3 spread as the
                            ' back pieces, with their top at Py-97.
                            g_Base.DrawImage(Me.PicSt1_Sfs3_2.Image, CInt(ch_Teki1_1_Px(i3) - 20 - 35 - 0.8 * ch_Teki1_1_Rt1_2(i3) - 2.2 * ch_Teki1_1_Rt1_3(i3)), CInt(ch_Teki1_1_Py(i3) - 15 - 31 - 51 + 0), 70, 140)
                            g_Base.DrawImage(Me.PicSt1_Sfs3_2.Image, CInt(ch_Teki1_1_Px(i3) - 20 + 35 + 0.8 * ch_Teki1_1_Rt1_2(i3) + 2.2 * ch_Teki1_1_Rt1_3(i3)), CInt(ch_Teki1_1_Py(i3) - 15 - 31 - 51 + 0), 70, 140)

                            ' The outer Sfs3_3 pods spread only by 0.5*Rt1_2 and ignore Rt1_3, so
                            ' a larger Rt1_3 pushes the Sfs3_2 pods out while these stay put. The
                            ' exhaust is 6.2*BkfCnt wide, centred on the 70-px pod, and ends 36 px
                            ' below the pod's top at Py-151.
                            g_Base.DrawImage(Me.PicSt1_Sfs3_3_Bkf00.Image, CInt(ch_Teki1_1_Px(i3) - 20 - 35 - 0.5 * ch_Teki1_1_Rt1_2(i3) + 4 + 31 - 3.1 * ch_Teki1_1_BkfCnt1_1(i3)), CInt(ch_Teki1_1_Py(i3) - 15 - 31 - 51 - 54 + 36 + 0 - 17 * ch_Teki1_1_BkfCnt1_1(i3)), CInt(6.2 * ch_Teki1_1_BkfCnt1_1(i3)), CInt(17 * ch_Teki1_1_BkfCnt1_1(i3)))
                            g_Base.DrawImage(Me.PicSt1_Sfs3_3.Image, CInt(ch_Teki1_1_Px(i3) - 20 - 35 - 0.5 * ch_Teki1_1_Rt1_2(i3) + 0), CInt(ch_Teki1_1_Py(i3) - 15 - 31 - 51 - 54 + 0), 70, 140)

                            g_Base.DrawImage(Me.PicSt1_Sfs3_3_Bkf00.Image, CInt(ch_Teki1_1_Px(i3) - 20 + 35 + 0.5 * ch_Teki1_1_Rt1_2(i3) + 4 + 31 - 3.1 * ch_Teki1_1_BkfCnt1_1(i3)), CInt(ch_Teki1_1_Py(i3) - 15 - 31 - 51 - 54 + 36 + 0 - 17 * ch_Teki1_1_BkfCnt1_1(i3)), CInt(6.2 * ch_Teki1_1_BkfCnt1_1(i3)), CInt(17 * ch_Teki1_1_BkfCnt1_1(i3)))
                            g_Base.DrawImage(Me.PicSt1_Sfs3_3.Image, CInt(ch_Teki1_1_Px(i3) - 20 + 35 + 0.5 * ch_Teki1_1_Rt1_2(i3) + 0), CInt(ch_Teki1_1_Py(i3) - 15 - 31 - 51 - 54 + 0), 70, 140)
                        End If

                        ' Slots 44 to 55 match no layout here, so when active and not in BonBon
                        ' they draw nothing in this method. Slot 56 is handed to
                        ' DisplayTeki_0_56_St1_Fbs_No1 instead of being drawn inline.
                        If i3 = 56 Then

                            'シュヴァルツ　No.03
                            'キュオ
                            '左腕体力解放
                            Call Teki1_1_Kaihei2_8(i3)
                            Call Teki1_1_Kaihei9_10(i3)
                            ' Gets the same canvas and index after both calls above have run.
                            Call DisplayTeki_0_56_St1_Fbs_No1(CanvasWork, i3)

                        End If

                    End If

                    ' Sits outside the BonBon = 0 test, so a slot either draws or advances its
                    ' BonBon count in one call, never both. A negative BonBon value does neither.
                    If ch_Teki1_1_BonBon(i3) > 0 Then
                        Call Ptn_ch_Teki1_1_BonBon_Cnt(i3)
                    End If

                End If
            Next i3
        End If

        ' Releases only the shared Graphics. CanvasWork itself is left to the caller.
        g_Base.Dispose()
    End Sub

End Class
