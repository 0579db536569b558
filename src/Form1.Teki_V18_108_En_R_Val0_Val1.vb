' Two pools of enemy bullets are managed here, each a 65-by-108 grid of slots indexed by emitter
' row and bullet number, with parallel arrays for position, speed, heading and an active flag. For
' rows 38–40 in stage 1, a per-row set routine counts its calls and, at fixed counts, fires rings
' of 18 bullets through a put routine. That routine places each bullet on a circle around its
' emitter and aims the ring at the player. Each pool's move routine advances live bullets along
' their heading, frees those that leave a margin around the field, and raises the player's hit
' flag on contact. The draw routine renders the first pool, picking rows and sprites by stage
' number and rotating each sprite to its heading. Init parks every slot of the second pool and
' clears its counters, so put can fill any slot afterwards.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Teki1_1_V18_108_En_R_Val0_0_0"
    ''' <summary>
    ''' Each call moves every active slot of the first pool one step along its heading dr, scaling
    ''' the cosine by dx and the sine by dy, so with dx = dy the bullet travels dx pixels in a
    ''' straight line; the same pass then tests it against the player.
    ''' </summary>
    Private Sub MoveTeki1_1_V18_108_En_R_Val0_0_0()
        Dim i, j As Integer
        For i = 0 To 64
            For j = 0 To 107
                If ch_Teki1_1_V18_108_En_R_Val0_0_0_active(i, j) = 1 Then
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) += ch_Teki1_1_V18_108_En_R_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(i, j))
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j) += ch_Teki1_1_V18_108_En_R_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(i, j))
                    ' A bullet is freed once it is 130 px past the left edge or past B640 + 2·WG +
                    ' 130 on the right, or 60 px beyond the top or bottom (B720 + 60); the
                    ' horizontal margin is wider than the vertical one.
                    If ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) <= -130.0 Or ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) >= B640 + WG * 2 + 130 Or ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j) <= -60.0 Or ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j) >= B720 + 60 Then
                        ' A freed slot is parked 2550 px to the right of B640 with zero speed.
                        ' Init uses the same position, so every inactive slot looks the same.
                        ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) = B640 + 2550
                        ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j) = (B720 - 10) / 2
                        ch_Teki1_1_V18_108_En_R_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_V18_108_En_R_Val0_0_0_dy(i, j) = 0
                        ch_Teki1_1_V18_108_En_R_Val0_0_0_active(i, j) = 0
                    End If
                    ' Only bullets with x above 0 are tested. The bullet point is offset by 5 px
                    ' and checked against a 30 by 40 px box inside the player's area: with Px =
                    ' 100 and Py = 200, a bullet at (118, 230) becomes (123, 235), which lies
                    ' inside 120..150 by 230..270, so BonBon is set.
                    If ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) > 0 Then
                        ' Hits count only while the player is active and not already hit; this
                        ' routine only ever sets BonBon to 1 and never clears it.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) + 5.0 >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) + 5.0 <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j) + 5.0 >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j) + 5.0 <= ch_Jiki1_1_Py + 70 Then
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
    ''' Draws the first pool onto CanvasWork, with the stage number m_Back_No choosing which emitter
    ''' rows are drawn and with which sprite; rows outside the listed ranges still move and can hit
    ''' the player but are not drawn here.
    ''' </summary>
    Private Sub DrawTeki1_1_V18_108_En_R_Val0_0_0(ByVal CanvasWork As Bitmap)

        Dim g As Graphics
        Dim mtx As Drawing2D.Matrix

        ' Stage 1 draws rows 31–43 with three sprites split by row range, then row 56 with its own
        ' sprite.
        If m_Back_No = 1 Then
            For i = 31 To 43
                For j = 0 To 107
                    If ch_Teki1_1_V18_108_En_R_Val0_0_0_active(i, j) = 1 Then

                        mtx = New Drawing2D.Matrix()
                        ' The heading is turned from radians to degrees and 90 is subtracted, so
                        ' dr = π/2 (moving down, since screen y grows downward) gives 0 degrees
                        ' and an unrotated sprite, while dr = π gives 90; CInt rounds the angle to
                        ' whole degrees, and the rotation centre is the bullet's (x, y).
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j), ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j)))

                        ' A new Graphics object is made for each bullet, so one bullet's rotation
                        ' never carries into the next; both it and the matrix are disposed at the
                        ' end of the same loop body.
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtx

                        If i >= 31 And i <= 37 Then
                            ' The destination rectangle is shifted by half the sprite's width and
                            ' height, so the 18 by 38 image is centred on (x, y), the same point
                            ' the rotation turns about; the other sprites below follow the same
                            ' rule with their own sizes.
                            g.DrawImage(PicSt1_Sfs1_2_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) - 9, ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j) - 19), New Size(18, 38)), New Rectangle(New Point(0, 0), New Size(18, 38)), GraphicsUnit.Pixel)
                        End If

                        If i >= 38 And i <= 40 Then
                            g.DrawImage(PicSt1_Sfs2_13_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) - 8, ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j) - 20), New Size(16, 40)), New Rectangle(New Point(0, 0), New Size(16, 40)), GraphicsUnit.Pixel)
                        End If

                        If i >= 41 And i <= 43 Then
                            g.DrawImage(PicSt1_Sfs3_4_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) - 6, ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j) - 18), New Size(12, 36)), New Rectangle(New Point(0, 0), New Size(12, 36)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        mtx.Dispose()

                    End If
                Next
            Next

            ' Row 56 is a single-row loop that every stage branch draws with a stage-specific
            ' sprite.
            For i = 56 To 56
                For j = 0 To 107
                    If ch_Teki1_1_V18_108_En_R_Val0_0_0_active(i, j) = 1 Then

                        mtx = New Drawing2D.Matrix()
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j), ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j)))

                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtx

                        g.DrawImage(PicSt1_Fbs1_6_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) - 6, ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j) - 20), New Size(12, 40)), New Rectangle(New Point(0, 0), New Size(12, 40)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()

                    End If
                Next
            Next

        End If

        ' Stage 2 draws row 15, then rows 37–48 split into two sprites at row 41, then row 56.
        If m_Back_No = 2 Then
            For i = 15 To 15
                For j = 0 To 107
                    If ch_Teki1_1_V18_108_En_R_Val0_0_0_active(i, j) = 1 Then

                        mtx = New Drawing2D.Matrix()
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j), ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j)))

                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtx

                        g.DrawImage(PicSt2_Sfs0_4_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) - 7, ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j) - 23), New Size(14, 46)), New Rectangle(New Point(0, 0), New Size(14, 46)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()

                    End If
                Next
            Next
            For i = 37 To 48
                For j = 0 To 107
                    If ch_Teki1_1_V18_108_En_R_Val0_0_0_active(i, j) = 1 Then

                        mtx = New Drawing2D.Matrix()
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j), ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j)))

                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtx

                        If i >= 37 And i <= 40 Then
                            g.DrawImage(PicSt2_Sfs1_5_Val02.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) - 10, ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j) - 22), New Size(20, 44)), New Rectangle(New Point(0, 0), New Size(20, 44)), GraphicsUnit.Pixel)
                        End If

                        If i >= 41 And i <= 48 Then
                            g.DrawImage(PicSt2_Sfs2_11_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) - 15, ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j) - 21), New Size(30, 42)), New Rectangle(New Point(0, 0), New Size(30, 42)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        mtx.Dispose()

                    End If
                Next
            Next

            For i = 56 To 56
                For j = 0 To 107
                    If ch_Teki1_1_V18_108_En_R_Val0_0_0_active(i, j) = 1 Then
                        mtx = New Drawing2D.Matrix()
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j), ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtx
                        g.DrawImage(PicSt2_Fbs0_5_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) - 7, ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j) - 19), New Size(14, 38)), New Rectangle(New Point(0, 0), New Size(14, 38)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()
                    End If
                Next
            Next
        End If

        ' Stage 3 draws rows 36–40, rows 44–45 and row 56, one sprite per range; the rows in
        ' between are not drawn.
        If m_Back_No = 3 Then
            For i = 36 To 40
                For j = 0 To 107
                    If ch_Teki1_1_V18_108_En_R_Val0_0_0_active(i, j) = 1 Then
                        mtx = New Drawing2D.Matrix()
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j), ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtx
                        g.DrawImage(PicSt3_Robo0_11_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) - 10, ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j) - 21), New Size(20, 42)), New Rectangle(New Point(0, 0), New Size(20, 42)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()
                    End If
                Next
            Next
            For i = 44 To 45
                For j = 0 To 107
                    If ch_Teki1_1_V18_108_En_R_Val0_0_0_active(i, j) = 1 Then
                        mtx = New Drawing2D.Matrix()
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j), ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtx
                        g.DrawImage(PicSt3_Sfs1_7_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) - 11, ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j) - 21), New Size(22, 42)), New Rectangle(New Point(0, 0), New Size(22, 42)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()
                    End If
                Next
            Next
            For i = 56 To 56
                For j = 0 To 107
                    If ch_Teki1_1_V18_108_En_R_Val0_0_0_active(i, j) = 1 Then
                        mtx = New Drawing2D.Matrix()
                        mtx.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j), ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = mtx
                        g.DrawImage(PicSt3_Fbs0_6_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) - 6, ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j) - 18), New Size(12, 36)), New Rectangle(New Point(0, 0), New Size(12, 36)), GraphicsUnit.Pixel)
                        g.Dispose()
                        mtx.Dispose()
                    End If
                Next
            Next
        End If

    End Sub
#End Region

#Region "Teki1_1_V18_108_En_R_Val1_0_0"

    ''' <summary>
    ''' Resets the second pool: every slot is parked to the right at mid-height with zero speed and
    ''' heading and a cleared active flag. Each row's spawn counter is also cleared, so the firing
    ''' cycle in Set starts over from a count of 0.
    ''' </summary>
    Private Sub InitTeki1_1_V18_108_En_R_Val1_0_0()
        Dim i, j As Integer
        For i = 0 To 64
            For j = 0 To 107
                ch_Teki1_1_V18_108_En_R_Val1_0_0_x(i, j) = B640 + 2550
                ch_Teki1_1_V18_108_En_R_Val1_0_0_y(i, j) = (B720 - 10) / 2
                ch_Teki1_1_V18_108_En_R_Val1_0_0_dx(i, j) = 0
                ch_Teki1_1_V18_108_En_R_Val1_0_0_dy(i, j) = 0
                ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(i, j) = 0
                ch_Teki1_1_V18_108_En_R_Val1_0_0_drt(i, j) = 0
                ch_Teki1_1_V18_108_En_R_Val1_0_0_acnt(i, j) = 0
                ch_Teki1_1_V18_108_En_R_Val1_0_0_stf(i, j) = 0
                ch_Teki1_1_V18_108_En_R_Val1_0_0_bonbon(i, j) = 0
                ch_Teki1_1_V18_108_En_R_Val1_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_V18_108_En_R_Val1_0_0_active(i, j) = 0
            Next
            ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(i) = 0
        Next
    End Sub

    ''' <summary>
    ''' Spawns bullet Kazu1 of emitter row Kazu0 only if that slot is free; a call on a live slot
    ''' does nothing, so a ring whose bullets are still flying is left untouched.
    ''' </summary>
    Private Sub PutTeki1_1_V18_108_En_R_Val1_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_V18_108_En_R_Val1_0_0_active(Kazu0, Kazu1) = 0 Then
            ' The spawn point is written only in stage 1 for rows 38–40; in any other case x and y
            ' keep what the slot already held, which after Init or a move-out is the parked
            ' position.
            If m_Back_No = 1 Then
                If Kazu0 >= 38 And Kazu0 <= 40 Then
                    If Kazu1 >= 0 And Kazu1 <= 107 Then
                        ' x is the emitter's Px plus 15, plus weighted Rt1_2, Rt1_3 and Rt1_4
                        ' terms, plus a 240 px arm at angle 0.9·Rt1_10 degrees; y is the emitter's
                        ' Py minus 72 plus the same arm's sine. For example, Rt1_10 = 100 gives an
                        ' angle of 90 degrees, so the arm adds 0 to x and 240 to y.
                        ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 105 + 120) + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 1.8 * ch_Teki1_1_Rt1_4(Kazu0) + 240 * Math.Cos(0.9 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180)
                        ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 15 - 29 - 43 - 35 + 50) + 240 * Math.Sin(0.9 * ch_Teki1_1_Rt1_10(Kazu0) * Math.PI / 180)
                    End If
                End If
            End If

            ' Each of the six 18-bullet groups forms a full ring, since 20 degrees times 0..17
            ' spans 0 to 340. Atan2 of bullet minus player gives the direction from the player to
            ' the bullet, and adding π turns it toward the player point (Px + 30, Py + 30). As a
            ' result, the first bullet of a group is aimed at the player and the rest fan out 20
            ' degrees apart; for example, Kazu1 = 22 heads 80 degrees past the aimed line.
            If Kazu1 >= 0 And Kazu1 <= 17 Then
                ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 0) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 18 And Kazu1 <= 35 Then
                ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 18) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 36 And Kazu1 <= 53 Then
                ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 36) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 54 And Kazu1 <= 71 Then
                ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 54) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 72 And Kazu1 <= 89 Then
                ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 72) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            End If
            If Kazu1 >= 90 And Kazu1 <= 107 Then
                ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(Kazu0, Kazu1) = 20 * (Kazu1 - 90) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Teki1_1_V18_108_En_R_Val1_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_R_Val1_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            End If

            ' Equal dx and dy make the bullet move in a straight line at 12 px per move call along
            ' dr.
            ch_Teki1_1_V18_108_En_R_Val1_0_0_dx(Kazu0, Kazu1) = 12
            ch_Teki1_1_V18_108_En_R_Val1_0_0_dy(Kazu0, Kazu1) = 12
            ch_Teki1_1_V18_108_En_R_Val1_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_R_Val1_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_R_Val1_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_V18_108_En_R_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_R_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' The active flag is set last, once every other field is filled; from the next move
            ' call on, the bullet travels and can hit the player.
            ch_Teki1_1_V18_108_En_R_Val1_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Drives the firing pattern for one emitter row, and only in stage 1 for rows 38–40; each call
    ''' adds 1 to that row's counter. At counts 10, 15, 30, 35, 50 and 55, one group of 18 bullets
    ''' is put, giving three pairs of rings with 5 calls inside each pair and 15 calls between
    ''' pairs.
    ''' </summary>
    Private Sub SetTeki1_1_V18_108_En_R_Val1_0_0(ByVal Kazu0 As Integer)
        If m_Back_No = 1 And (Kazu0 >= 38 And Kazu0 <= 40) Then
            ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) += 1
            If ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) = 10 Then
                For j = 0 To 17
                    PutTeki1_1_V18_108_En_R_Val1_0_0(Kazu0, j)
                Next
            End If
            If ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) = 15 Then
                For j = 18 To 35
                    PutTeki1_1_V18_108_En_R_Val1_0_0(Kazu0, j)
                Next
            End If
            If ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) = 30 Then
                For j = 36 To 53
                    PutTeki1_1_V18_108_En_R_Val1_0_0(Kazu0, j)
                Next
            End If
            If ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) = 35 Then
                For j = 54 To 71
                    PutTeki1_1_V18_108_En_R_Val1_0_0(Kazu0, j)
                Next
            End If
            If ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) = 50 Then
                For j = 72 To 89
                    PutTeki1_1_V18_108_En_R_Val1_0_0(Kazu0, j)
                Next
            End If
            If ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) = 55 Then
                For j = 90 To 107
                    PutTeki1_1_V18_108_En_R_Val1_0_0(Kazu0, j)
                Next
            End If

            ' Both branches reset the counter once it reaches 200, so each row's six-ring volley
            ' repeats every 200 calls.
            If Kazu0 = 54 Or Kazu0 = 55 Then
                If ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) >= 200 Then
                    ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) = 0
                End If
            Else
                If ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) >= 200 Then
                    ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Applies the same stepping, freeing and player hit test as the first pool's move routine to
    ''' the second pool's arrays, covering all 65 rows whether or not they were spawned by Set.
    ''' </summary>
    Private Sub MoveTeki1_1_V18_108_En_R_Val1_0_0()
        Dim i, j As Integer
        For i = 0 To 64
            For j = 0 To 107
                If ch_Teki1_1_V18_108_En_R_Val1_0_0_active(i, j) = 1 Then
                    ch_Teki1_1_V18_108_En_R_Val1_0_0_x(i, j) += ch_Teki1_1_V18_108_En_R_Val1_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(i, j))
                    ch_Teki1_1_V18_108_En_R_Val1_0_0_y(i, j) += ch_Teki1_1_V18_108_En_R_Val1_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(i, j))
                    If ch_Teki1_1_V18_108_En_R_Val1_0_0_x(i, j) <= -130.0 Or ch_Teki1_1_V18_108_En_R_Val1_0_0_x(i, j) >= B640 + WG * 2 + 130 Or ch_Teki1_1_V18_108_En_R_Val1_0_0_y(i, j) <= -60.0 Or ch_Teki1_1_V18_108_En_R_Val1_0_0_y(i, j) >= B720 + 60 Then
                        ch_Teki1_1_V18_108_En_R_Val1_0_0_x(i, j) = B640 + 2550
                        ch_Teki1_1_V18_108_En_R_Val1_0_0_y(i, j) = (B720 - 10) / 2
                        ch_Teki1_1_V18_108_En_R_Val1_0_0_dx(i, j) = 0
                        ch_Teki1_1_V18_108_En_R_Val1_0_0_dy(i, j) = 0
                        ch_Teki1_1_V18_108_En_R_Val1_0_0_active(i, j) = 0
                    End If
                    If ch_Teki1_1_V18_108_En_R_Val1_0_0_x(i, j) > 0 Then
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_V18_108_En_R_Val1_0_0_x(i, j) + 5.0 >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_V18_108_En_R_Val1_0_0_x(i, j) + 5.0 <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_V18_108_En_R_Val1_0_0_y(i, j) + 5.0 >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_V18_108_En_R_Val1_0_0_y(i, j) + 5.0 <= ch_Jiki1_1_Py + 70 Then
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
