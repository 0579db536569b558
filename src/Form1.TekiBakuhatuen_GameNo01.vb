' Drives a particle burst for each ch_Teki1_1 slot and the timed placement schedule for background
' 1, working only through Form1 fields shared with the rest of the form.
' InitTeki1_1_Bakuhatuen1_1_0 parks every particle of a 65 by 65 grid, one row per slot. Each
' frame, MoveTeki1_1_Bakuhatuen1_1_0 spawns particles at a slot while its ch_Teki1_1_BonBon_Cnt is
' 1 to 22 and moves them. DisplayTeki1_1_Bakuhatuen1_1_0 then draws them onto a bitmap, at full
' size for the first half of that count and shrinking in the second half. Put_GameNo01 calls
' PutTeki1_1p at fixed values of m_GameTime. Init must run before the first Move so that every
' particle starts inactive and far off-screen.
Imports System.Data.OleDb
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Resets all 65 by 65 particles to the parked point (-2550, -3550), well outside the culling
    ''' box used in Move, with zero velocity and the inactive flag, so the first Move call treats
    ''' each one as free; the per-slot ch_..._cnt counters are cleared too but are not read
    ''' elsewhere in this file.
    ''' </summary>
    Private Sub InitTeki1_1_Bakuhatuen1_1_0()
        Dim i0 As Integer
        Dim i1 As Integer

        For i0 = 0 To 64
            For i1 = 0 To 64
                ch_Teki1_1_Bakuhatuen1_1_0_x(i0, i1) = -2550
                ch_Teki1_1_Bakuhatuen1_1_0_y(i0, i1) = -3550
                ch_Teki1_1_Bakuhatuen1_1_0_dx(i0, i1) = 0
                ch_Teki1_1_Bakuhatuen1_1_0_dy(i0, i1) = 0
                ch_Teki1_1_Bakuhatuen1_1_0_bonbon(i0, i1) = 0
                ch_Teki1_1_Bakuhatuen1_1_0_active(i0, i1) = 0
            Next
            ch_Teki1_1_Bakuhatuen1_1_0_cnt(i0) = 0
        Next
    End Sub


    ''' <summary>
    ''' Runs once per frame. For each slot i0 and particle i1 it first respawns a free particle
    ''' while the slot is active and its count is in range, then advances every active particle and
    ''' frees it once it leaves the culling box. Because spawning comes before movement, a new
    ''' particle already moves once in the frame it appears. A particle freed in one frame is
    ''' respawned on the next call while the count stays in range, which gives a continuous
    ''' fountain.
    ''' </summary>
    Private Sub MoveTeki1_1_Bakuhatuen1_1_0()
        'Bakuhatsu   

        Dim i0 As Integer
        Dim i1 As Integer

        For i0 = 0 To 64
            For i1 = 0 To 64
                ' The window 1 to 22 matches the two drawing phases in Display (1 to 11 full size,
                ' 12 to 22 shrinking); outside it nothing new is spawned, but particles already
                ' active keep moving until culled.
                If ch_Teki1_1_BonBon_Cnt(i0) >= 1 And ch_Teki1_1_BonBon_Cnt(i0) <= 22 Then
                    If ch_Teki1_1_Bakuhatuen1_1_0_active(i0, i1) = 0 And
                    ch_Teki1_1_Active(i0) = 1 Then
                        ' The spawn point is the slot position plus 15 on both axes. On
                        ' backgrounds 2 and 3, some slot bands also shift x by
                        ' ch_Back1_0_0_Obj00_Rt1_2, added for some bands and subtracted for
                        ' others.
                        If m_Back_No = 2 Then
                            ' On background 2, slots 0 to 9 and 20 to 24 add the shift, slots 10
                            ' to 19 and 25 to 29 subtract it, and slots 30 to 56 get no shift.
                            If i0 >= 0 And i0 <= 4 Or
                            i0 >= 20 And i0 <= 24 Then
                                ch_Teki1_1_Bakuhatuen1_1_0_x(i0, i1) =
                                ch_Teki1_1_Px(i0) + 15 + ch_Back1_0_0_Obj00_Rt1_2
                                ch_Teki1_1_Bakuhatuen1_1_0_y(i0, i1) =
                                ch_Teki1_1_Py(i0) + 15
                            End If
                            If i0 >= 5 And i0 <= 9 Then
                                ch_Teki1_1_Bakuhatuen1_1_0_x(i0, i1) =
                                ch_Teki1_1_Px(i0) + 15 + ch_Back1_0_0_Obj00_Rt1_2
                                ch_Teki1_1_Bakuhatuen1_1_0_y(i0, i1) =
                                ch_Teki1_1_Py(i0) + 15
                            End If
                            If i0 >= 10 And i0 <= 14 Or
                               i0 >= 25 And i0 <= 29 Then
                                ch_Teki1_1_Bakuhatuen1_1_0_x(i0, i1) =
                                ch_Teki1_1_Px(i0) + 15 - ch_Back1_0_0_Obj00_Rt1_2
                                ch_Teki1_1_Bakuhatuen1_1_0_y(i0, i1) =
                                ch_Teki1_1_Py(i0) + 15
                            End If
                            If i0 >= 15 And i0 <= 19 Then
                                ch_Teki1_1_Bakuhatuen1_1_0_x(i0, i1) =
                                ch_Teki1_1_Px(i0) + 15 - ch_Back1_0_0_Obj00_Rt1_2
                                ch_Teki1_1_Bakuhatuen1_1_0_y(i0, i1) =
                                ch_Teki1_1_Py(i0) + 15
                            End If
                            If i0 >= 30 And i0 <= 56 Then
                                ch_Teki1_1_Bakuhatuen1_1_0_x(i0, i1) =
                                ch_Teki1_1_Px(i0) + 15
                                ch_Teki1_1_Bakuhatuen1_1_0_y(i0, i1) =
                                ch_Teki1_1_Py(i0) + 15
                            End If
                        ElseIf m_Back_No = 3 Then

                            ' On background 3 the bands differ: slots 10 to 19 add the shift, 20
                            ' to 29 subtract it, and 0 to 9 together with 30 to 56 get none.
                            If i0 >= 10 And i0 <= 19 Then

                                ch_Teki1_1_Bakuhatuen1_1_0_x(i0, i1) =
                            ch_Teki1_1_Px(i0) + 15 + ch_Back1_0_0_Obj00_Rt1_2
                                ch_Teki1_1_Bakuhatuen1_1_0_y(i0, i1) =
                            ch_Teki1_1_Py(i0) + 15
                            End If
                            If i0 >= 20 And i0 <= 29 Then

                                ch_Teki1_1_Bakuhatuen1_1_0_x(i0, i1) =
                            ch_Teki1_1_Px(i0) + 15 - ch_Back1_0_0_Obj00_Rt1_2
                                ch_Teki1_1_Bakuhatuen1_1_0_y(i0, i1) =
                            ch_Teki1_1_Py(i0) + 15
                            End If
                            If i0 >= 0 And i0 <= 9 Or
                                i0 >= 30 And i0 <= 56 Then
                                ch_Teki1_1_Bakuhatuen1_1_0_x(i0, i1) =
                            ch_Teki1_1_Px(i0) + 15
                                ch_Teki1_1_Bakuhatuen1_1_0_y(i0, i1) =
                            ch_Teki1_1_Py(i0) + 15
                            End If


                        Else
                            ' Any other m_Back_No applies no horizontal shift to any slot.
                            ch_Teki1_1_Bakuhatuen1_1_0_x(i0, i1) =
                    ch_Teki1_1_Px(i0) + 15
                            ch_Teki1_1_Bakuhatuen1_1_0_y(i0, i1) =
                ch_Teki1_1_Py(i0) + 15
                        End If
                        ' With Next(n) returning 0 to n - 1, dx spans -22 to 24 and dy spans -64
                        ' to 10, so bursts lean upward (toward negative y). Example: draws of 5
                        ' and 20 give dx = 5 - 20 + 1 = -14; draws of 40 and 3 give dy = -40 + 3 -
                        ' 1 = -38.
                        ch_Teki1_1_Bakuhatuen1_1_0_dx(i0, i1) =
                        Rnd.[Next](24) - Rnd.[Next](24) + 1
                        ch_Teki1_1_Bakuhatuen1_1_0_dy(i0, i1) =
                        -Rnd.[Next](64) + Rnd.[Next](12) - 1
                        ' bonbon is cleared for each spawned particle but is not read anywhere in
                        ' this file.
                        ch_Teki1_1_Bakuhatuen1_1_0_bonbon(i0, i1) = 0
                        ch_Teki1_1_Bakuhatuen1_1_0_active(i0, i1) = 1
                    End If
                End If
                ' Velocity is fixed at spawn, and no gravity or drag is applied, so each particle
                ' travels in a straight line until it is culled.
                If ch_Teki1_1_Bakuhatuen1_1_0_active(i0, i1) = 1 Then
                    ch_Teki1_1_Bakuhatuen1_1_0_x(i0, i1) +=
                    ch_Teki1_1_Bakuhatuen1_1_0_dx(i0, i1)

                    ch_Teki1_1_Bakuhatuen1_1_0_y(i0, i1) +=
                    ch_Teki1_1_Bakuhatuen1_1_0_dy(i0, i1)

                    ' These zero checks run after the move, so a particle spawned with dx 0 (or dy
                    ' 0) stays still on that axis for one frame. From the next frame it moves 20
                    ' px right (or 20 px up), so it never hangs in place; for example, a dy drawn
                    ' as 0 becomes -20.
                    If ch_Teki1_1_Bakuhatuen1_1_0_dx(i0, i1) = 0 Then
                        ch_Teki1_1_Bakuhatuen1_1_0_dx(i0, i1) = 20
                    End If
                    If ch_Teki1_1_Bakuhatuen1_1_0_dy(i0, i1) = 0 Then
                        ch_Teki1_1_Bakuhatuen1_1_0_dy(i0, i1) = -20
                    End If

                    ' A particle is dropped 130 px beyond 0 to B640 + 2 * WG horizontally or 100
                    ' px beyond 0 to B720 vertically. It is then parked at the init coordinates
                    ' and freed for reuse.
                    If ch_Teki1_1_Bakuhatuen1_1_0_x(i0, i1) <= -130 Or
                        ch_Teki1_1_Bakuhatuen1_1_0_x(i0, i1) >= B640 + WG * 2 + 130 Or
                        ch_Teki1_1_Bakuhatuen1_1_0_y(i0, i1) <= -100 Or
                        ch_Teki1_1_Bakuhatuen1_1_0_y(i0, i1) >= B720 + 100 Then
                        ch_Teki1_1_Bakuhatuen1_1_0_x(i0, i1) = -2550
                        ch_Teki1_1_Bakuhatuen1_1_0_y(i0, i1) = -3550
                        ch_Teki1_1_Bakuhatuen1_1_0_active(i0, i1) = 0
                    End If

                End If
            Next
        Next

    End Sub
    ''' <summary>
    ''' Draws each active particle of slots 0 to 56 as a sprite centred on its position, scaled down
    ''' from an 80 by 80 source cell. The particle index band picks both the cell and the drawn
    ''' size: 0 to 15 at 20 px from cell x 80, 16 to 31 at 40 px from x 160, 32 to 47 at 60 px from
    ''' x 240, and 48 to 64 at 80 px from x 400. Nothing is drawn for a slot whose count is outside
    ''' 1 to 22, even if its particles are still active and moving.
    ''' </summary>
    Private Sub DisplayTeki1_1_Bakuhatuen1_1_0(
        ByVal CanvasWork As Bitmap)
        ' The Graphics object wraps the caller's bitmap and is disposed at the end of this method;
        ' the bitmap itself remains the caller's.
        Dim g_Base As Graphics = Graphics.FromImage(CanvasWork)
        Dim i0 As Integer
        Dim i1 As Integer
        For i0 = 0 To 64
            For i1 = 0 To 64
                If ch_Teki1_1_Bakuhatuen1_1_0_active(i0, i1) = 1 Then
                    ' Slots 57 to 64 fail this test, so their particles are never drawn.
                    If i0 >= 0 And i0 <= 56 Then
                        ' Phase one, counts 1 to 11: full size, with the destination rectangle
                        ' moved up and left by half its size so the sprite is centred on (x, y).
                        If ch_Teki1_1_BonBon_Cnt(i0) >= 1 And
                            ch_Teki1_1_BonBon_Cnt(i0) <= 11 Then
                            If i1 >= 0 And i1 <= 15 Then
                                g_Base.DrawImage(
                                     PicZbak5b_y.Image,
                                New Rectangle(
                                    New Point(
                                    ch_Teki1_1_Bakuhatuen1_1_0_x(i0, i1) - 10,
                                    ch_Teki1_1_Bakuhatuen1_1_0_y(i0, i1) - 10),
                                New Size(20, 20)),
                                    New Rectangle(
                                New Point(80, 0),
                                New Size(80, 80)),
                                    GraphicsUnit.Pixel)
                            End If
                            If i1 >= 16 And i1 <= 31 Then
                                g_Base.DrawImage(
                                     PicZbak5b_y.Image,
                                New Rectangle(
                                    New Point(
                                    ch_Teki1_1_Bakuhatuen1_1_0_x(i0, i1) - 20,
                                    ch_Teki1_1_Bakuhatuen1_1_0_y(i0, i1) - 20),
                                    New Size(40, 40)),
                                New Rectangle(
                                    New Point(160, 0),
                                    New Size(80, 80)),
                                    GraphicsUnit.Pixel)
                            End If
                            ' This band and the 56 to 64 band read from PicZbak5b, while the other
                            ' bands read from PicZbak5b_y at the same kind of cell coordinates.
                            If i1 >= 32 And i1 <= 47 Then
                                g_Base.DrawImage(
                                     PicZbak5b.Image,
                                New Rectangle(
                                    New Point(
                                    ch_Teki1_1_Bakuhatuen1_1_0_x(i0, i1) - 30,
                                    ch_Teki1_1_Bakuhatuen1_1_0_y(i0, i1) - 30),
                                    New Size(60, 60)),
                                New Rectangle(
                                    New Point(240, 0),
                                    New Size(80, 80)),
                                    GraphicsUnit.Pixel)
                            End If
                            If i1 >= 48 And i1 <= 55 Then
                                g_Base.DrawImage(
                                     PicZbak5b_y.Image,
                                New Rectangle(
                                    New Point(
                                    ch_Teki1_1_Bakuhatuen1_1_0_x(i0, i1) - 40,
                                    ch_Teki1_1_Bakuhatuen1_1_0_y(i0, i1) - 40),
                                New Size(80, 80)),
                                    New Rectangle(
                                New Point(400, 0),
                                New Size(80, 80)),
                                    GraphicsUnit.Pixel)
                            End If
                            ' Bands 48 to 55 and 56 to 64 use the same cell, size and placement
                            ' and differ only in the source image.
                            If i1 >= 56 And i1 <= 64 Then
                                g_Base.DrawImage(
                                     PicZbak5b.Image,
                                New Rectangle(
                                    New Point(
                                    ch_Teki1_1_Bakuhatuen1_1_0_x(i0, i1) - 40,
                                    ch_Teki1_1_Bakuhatuen1_1_0_y(i0, i1) - 40),
                                    New Size(80, 80)),
                                    New Rectangle(
                                New Point(400, 0),
                                New Size(80, 80)),
                                    GraphicsUnit.Pixel)
                            End If
                        End If

                        ' Phase two, counts 12 to 22: with k = count - 12 (0 to 10), each band
                        ' shrinks by a fixed step per frame, and the position moves by half that
                        ' step so the sprite stays centred. Example for band 0 to 15 at count 17:
                        ' k = 5, size 20 - 10 = 10, left edge x - 10 + 5 = x - 5. At count 22
                        ' every band reaches size 0 (20 - 20, 40 - 40, 60 - 60, 80 - 80), so the
                        ' last frame of the window draws nothing visible.
                        If ch_Teki1_1_BonBon_Cnt(i0) >= 12 And
                            ch_Teki1_1_BonBon_Cnt(i0) <= 22 Then
                            If i1 >= 0 And i1 <= 15 Then
                                g_Base.DrawImage(
                                     PicZbak5b_y.Image,
                                 New Rectangle(
                                    New Point(
                                    ch_Teki1_1_Bakuhatuen1_1_0_x(i0, i1) - 10 +
                                    (ch_Teki1_1_BonBon_Cnt(i0) - 12),
                                    ch_Teki1_1_Bakuhatuen1_1_0_y(i0, i1) - 10 +
                                    (ch_Teki1_1_BonBon_Cnt(i0) - 12)),
                                    New Size(
                                        20 - 2 * (ch_Teki1_1_BonBon_Cnt(i0) - 12),
                                        20 - 2 * (ch_Teki1_1_BonBon_Cnt(i0) - 12))),
                                    New Rectangle(
                                New Point(80, 0),
                                New Size(80, 80)),
                                    GraphicsUnit.Pixel)
                            End If
                            ' Here the step is 4 px per frame on a 40 px sprite, and the corner
                            ' moves 2 px per frame to keep the centre fixed.
                            If i1 >= 16 And i1 <= 31 Then
                                g_Base.DrawImage(
                                     PicZbak5b_y.Image,
                                 New Rectangle(
                                    New Point(
                                    ch_Teki1_1_Bakuhatuen1_1_0_x(i0, i1) - 20 +
                                    2 * (ch_Teki1_1_BonBon_Cnt(i0) - 12),
                                    ch_Teki1_1_Bakuhatuen1_1_0_y(i0, i1) - 20 +
                                    2 * (ch_Teki1_1_BonBon_Cnt(i0) - 12)),
                                    New Size(
                                        40 - 4 * (ch_Teki1_1_BonBon_Cnt(i0) - 12),
                                        40 - 4 * (ch_Teki1_1_BonBon_Cnt(i0) - 12))),
                                    New Rectangle(
                                New Point(160, 0),
                                New Size(80, 80)),
                                    GraphicsUnit.Pixel)
                            End If
                            If i1 >= 32 And i1 <= 47 Then
                                g_Base.DrawImage(
                                     PicZbak5b.Image,
                                 New Rectangle(
                                    New Point(
                                    ch_Teki1_1_Bakuhatuen1_1_0_x(i0, i1) - 30 +
                                    3 * (ch_Teki1_1_BonBon_Cnt(i0) - 12),
                                    ch_Teki1_1_Bakuhatuen1_1_0_y(i0, i1) - 30 +
                                    3 * (ch_Teki1_1_BonBon_Cnt(i0) - 12)),
                                    New Size(
                                        60 - 6 * (ch_Teki1_1_BonBon_Cnt(i0) - 12),
                                        60 - 6 * (ch_Teki1_1_BonBon_Cnt(i0) - 12))),
                                    New Rectangle(
                                New Point(240, 0),
                                New Size(80, 80)),
                                    GraphicsUnit.Pixel)
                            End If
                            ' Here the step is 8 px on an 80 px sprite; this branch matches the 56
                            ' to 64 branch except for the source image.
                            If i1 >= 48 And i1 <= 55 Then
                                g_Base.DrawImage(
                                     PicZbak5b_y.Image,
                                 New Rectangle(
                                    New Point(
                                    ch_Teki1_1_Bakuhatuen1_1_0_x(i0, i1) - 40 +
                                    4 * (ch_Teki1_1_BonBon_Cnt(i0) - 12),
                                    ch_Teki1_1_Bakuhatuen1_1_0_y(i0, i1) - 40 +
                                    4 * (ch_Teki1_1_BonBon_Cnt(i0) - 12)),
                                    New Size(
                                        80 - 8 * (ch_Teki1_1_BonBon_Cnt(i0) - 12),
                                        80 - 8 * (ch_Teki1_1_BonBon_Cnt(i0) - 12))),
                                    New Rectangle(
                                New Point(400, 0),
                                New Size(80, 80)),
                                    GraphicsUnit.Pixel)
                            End If
                            If i1 >= 56 And i1 <= 64 Then
                                g_Base.DrawImage(
                                     PicZbak5b.Image,
                                 New Rectangle(
                                    New Point(
                                    ch_Teki1_1_Bakuhatuen1_1_0_x(i0, i1) - 40 +
                                    4 * (ch_Teki1_1_BonBon_Cnt(i0) - 12),
                                    ch_Teki1_1_Bakuhatuen1_1_0_y(i0, i1) - 40 +
                                    4 * (ch_Teki1_1_BonBon_Cnt(i0) - 12)),
                                    New Size(
                                        80 - 8 * (ch_Teki1_1_BonBon_Cnt(i0) - 12),
                                        80 - 8 * (ch_Teki1_1_BonBon_Cnt(i0) - 12))),
                                    New Rectangle(
                                New Point(400, 0),
                                New Size(80, 80)),
                                    GraphicsUnit.Pixel)
                            End If
                        End If
                    End If
                End If
            Next
        Next

        ' Releases the drawing context created at the top; without this, each frame would leave a
        ' Graphics object for the garbage collector to clean up.
        g_Base.Dispose()
    End Sub

    ''' <summary>
    ''' Placement schedule, active only when m_Back_No is 1. Every check tests m_GameTime for
    ''' equality, so each PutTeki1_1p call fires only on the one frame whose time matches exactly,
    ''' and a value the clock skips means that call never happens. Slots 0 to 43 and 56 are placed
    ''' here, and calls that share a frame run together in source order.
    ''' </summary>
    Private Sub Put_GameNo01()
        If m_Back_No = 1 Then

            If m_GameTime = 600 Then
                ' Base x is (B640 - 30) / 2 + WG. For example, WG = 0 gives 305, and
                ' signed offsets such as -90 and +90 place waves symmetrically around it. / is
                ' floating-point division in VB.
                PutTeki1_1p(0, (B640 - 30) / 2 + WG, -300, 4, 4)
            End If
            ' Slots 1 and 2 mirror each other 90 px on either side of the base x and arrive 40
            ' frames apart.
            If m_GameTime = 640 Then
                PutTeki1_1p(1, (B640 - 30) / 2 + WG - 90, -300, 4, 4)
            End If
            If m_GameTime = 680 Then
                PutTeki1_1p(2, (B640 - 30) / 2 + WG + 90, -300, 4, 4)
            End If
            If m_GameTime = 750 Then
                PutTeki1_1p(3, (B640 - 30) / 2 + WG, -300, 4, 4)
            End If
            If m_GameTime = 800 Then
                PutTeki1_1p(4, (B640 - 30) / 2 + WG - 120, -300, 4, 4)
            End If
            If m_GameTime = 810 Then
                PutTeki1_1p(5, (B640 - 30) / 2 + WG + 120, -300, 4, 4)
            End If

            ' Slots 6 to 11 alternate wide pairs 240 px out with single centred placements, 10 to
            ' 50 frames apart.
            If m_GameTime = 850 Then
                PutTeki1_1p(6, (B640 - 30) / 2 + WG - 240, -300, 4, 4)
            End If
            If m_GameTime = 860 Then
                PutTeki1_1p(7, (B640 - 30) / 2 + WG + 240, -300, 4, 4)
            End If
            If m_GameTime = 910 Then
                PutTeki1_1p(8, (B640 - 30) / 2 + WG, -300, 4, 4)
            End If
            If m_GameTime = 950 Then
                PutTeki1_1p(9, (B640 - 30) / 2 + WG - 240, -300, 4, 4)
            End If
            If m_GameTime = 960 Then
                PutTeki1_1p(10, (B640 - 30) / 2 + WG + 240, -300, 4, 4)
            End If
            If m_GameTime = 1010 Then
                PutTeki1_1p(11, (B640 - 30) / 2 + WG, -300, 4, 4)
            End If

            ' Slots 12 and 13 share frame 1110, so this pair appears together 240 px on either
            ' side of the base x.
            If m_GameTime = 1110 Then
                PutTeki1_1p(12, (B640 - 30) / 2 + WG - 240, -300, 4, 4)
            End If
            If m_GameTime = 1110 Then
                PutTeki1_1p(13, (B640 - 30) / 2 + WG + 240, -300, 4, 4)
            End If
            If m_GameTime = 1210 Then
                PutTeki1_1p(14, (B640 - 30) / 2 + WG, -300, 4, 4)
            End If

            ' Slot 15 comes 20 frames after the 1300 pair below and passes 3, 3 as its last two
            ' arguments where most calls pass 4, 4.
            If m_GameTime = 1320 Then
                PutTeki1_1p(15, (B640 - 30) / 2 + WG, -300, 3, 3)
            End If

            ' Slots 16 to 27 start at y = 300 instead of above the top, in mirrored pairs around
            ' the base x. m_Screen_No changes only the spread: 380 px on screen 0 and 700 px on
            ' screen 1. With the base 305 from the example above, screen 0 gives -75 and 685 and
            ' screen 1 gives -395 and 1005. Any other m_Screen_No places none of these twelve
            ' slots.
            If m_Screen_No = 0 Then
                If m_GameTime = 1300 Then
                    PutTeki1_1p(16, (B640 - 30) / 2 - 380 + WG, 300, 4, 4)
                End If
                If m_GameTime = 1350 Then
                    PutTeki1_1p(17, (B640 - 30) / 2 - 380 + WG, 300, 4, 4)
                End If
                If m_GameTime = 1400 Then
                    PutTeki1_1p(18, (B640 - 30) / 2 - 380 + WG, 300, 4, 4)
                End If
                If m_GameTime = 1300 Then
                    PutTeki1_1p(19,
                               (B640 - 30) / 2 + 380 + WG, 300, 4, 4)
                End If
                If m_GameTime = 1350 Then
                    PutTeki1_1p(20, (B640 - 30) / 2 + 380 + WG, 300, 4, 4)
                End If
                If m_GameTime = 1400 Then
                    PutTeki1_1p(21, (B640 - 30) / 2 + 380 + WG, 300, 4, 4)
                End If
                If m_GameTime = 1500 Then
                    PutTeki1_1p(22, (B640 - 30) / 2 - 380 + WG, 300, 4, 4)
                End If
                If m_GameTime = 1600 Then
                    PutTeki1_1p(23, (B640 - 30) / 2 - 380 + WG, 300, 4, 4)
                End If
                If m_GameTime = 1700 Then
                    PutTeki1_1p(24, (B640 - 30) / 2 - 380 + WG, 300, 4, 4)
                End If
                If m_GameTime = 1500 Then
                    PutTeki1_1p(25, (B640 - 30) / 2 + 380 + WG, 300, 4, 4)
                End If
                If m_GameTime = 1600 Then
                    PutTeki1_1p(26, (B640 - 30) / 2 + 380 + WG, 300, 4, 4)
                End If
                If m_GameTime = 1700 Then
                    PutTeki1_1p(27, (B640 - 30) / 2 + 380 + WG, 300, 4, 4)
                End If
            End If
            If m_Screen_No = 1 Then
                If m_GameTime = 1300 Then
                    PutTeki1_1p(16, (B640 - 30) / 2 - 700 + WG, 300, 4, 4)
                End If
                If m_GameTime = 1350 Then
                    PutTeki1_1p(17, (B640 - 30) / 2 - 700 + WG, 300, 4, 4)
                End If
                If m_GameTime = 1400 Then
                    PutTeki1_1p(18, (B640 - 30) / 2 - 700 + WG, 300, 4, 4)
                End If
                If m_GameTime = 1300 Then
                    PutTeki1_1p(19,
                               (B640 - 30) / 2 + 700 + WG, 300, 4, 4)
                End If
                If m_GameTime = 1350 Then
                    PutTeki1_1p(20, (B640 - 30) / 2 + 700 + WG, 300, 4, 4)
                End If
                If m_GameTime = 1400 Then
                    PutTeki1_1p(21, (B640 - 30) / 2 + 700 + WG, 300, 4, 4)
                End If


                If m_GameTime = 1500 Then
                    PutTeki1_1p(22, (B640 - 30) / 2 - 700 + WG, 300, 4, 4)
                End If
                If m_GameTime = 1600 Then
                    PutTeki1_1p(23, (B640 - 30) / 2 - 700 + WG, 300, 4, 4)
                End If
                If m_GameTime = 1700 Then
                    PutTeki1_1p(24, (B640 - 30) / 2 - 700 + WG, 300, 4, 4)
                End If
                If m_GameTime = 1500 Then
                    PutTeki1_1p(25, (B640 - 30) / 2 + 700 + WG, 300, 4, 4)
                End If
                If m_GameTime = 1600 Then
                    PutTeki1_1p(26, (B640 - 30) / 2 + 700 + WG, 300, 4, 4)
                End If
                If m_GameTime = 1700 Then
                    PutTeki1_1p(27, (B640 - 30) / 2 + 700 + WG, 300, 4, 4)
                End If
            End If

            ' Slots 28 to 37 centre on the base x plus 100; slots 28 to 30 start at y = -300, and
            ' from slot 31 onward they start at y = -400.
            If m_GameTime = 1600 Then
                PutTeki1_1p(28, (B640 - 30) / 2 + 100 + WG, -300, 4, 4)
            End If
            If m_GameTime = 1750 Then
                PutTeki1_1p(29, (B640 - 30) / 2 + 100 + WG - 220, -300, 4, 4)
            End If
            If m_GameTime = 1750 Then
                PutTeki1_1p(30, (B640 - 30) / 2 + 100 + WG + 220, -300, 4, 4)
            End If
            If m_GameTime = 1950 Then
                PutTeki1_1p(31, (B640 - 30) / 2 + 100 + WG, -400, 4, 4)
            End If
            If m_GameTime = 2150 Then
                PutTeki1_1p(32, (B640 - 30) / 2 + 100 + WG - 160, -400, 4, 4)
            End If
            If m_GameTime = 2150 Then
                PutTeki1_1p(33, (B640 - 30) / 2 + 100 + WG + 160, -400, 4, 4)
            End If
            If m_GameTime = 2350 Then
                PutTeki1_1p(34, (B640 - 30) / 2 + 100 + WG, -400, 4, 4)
            End If
            If m_GameTime = 2550 Then
                PutTeki1_1p(35, (B640 - 30) / 2 + 100 + WG - 200, -400, 4, 4)
            End If
            If m_GameTime = 2750 Then
                PutTeki1_1p(36, (B640 - 30) / 2 + 100 + WG + 200, -400, 4, 4)
            End If
            If m_GameTime = 2950 Then
                PutTeki1_1p(37, (B640 - 30) / 2 + 100 + WG, -400, 4, 4)
            End If

            ' PutTeki1_1_Damy runs first in this frame, then slots 38 to 40 are placed at the same
            ' point, each with 0, 0 as its last two arguments.
            If m_GameTime = 3200 Then
                PutTeki1_1_Damy()
                PutTeki1_1p(38, (B640 - 30) / 2 + WG, -400, 0, 0)
                PutTeki1_1p(39, (B640 - 30) / 2 + WG, -400, 0, 0)
                PutTeki1_1p(40, (B640 - 30) / 2 + WG, -400, 0, 0)
            End If

            If m_GameTime = 3700 Then
                PutTeki1_1p(41, (B640 - 30) / 2 + WG, -400, 4, 4)
            End If

            ' Slots 42 and 43 share frame 3800 and sit 220 px on either side of the base x.
            If m_GameTime = 3800 Then
                PutTeki1_1p(42, (B640 - 30) / 2 + WG - 220, -400, 4, 4)
                PutTeki1_1p(43, (B640 - 30) / 2 + WG + 220, -400, 4, 4)
            End If

            ' Slot 56 at 3460 is the highest slot placed here, which matches the upper bound of 56
            ' in the particle spawn and draw bands.
            If m_GameTime = 3460 Then
                PutTeki1_1p(56, (B640 - 30) / 2 + WG + 30, -400, 2, 2)
            End If
            ' With m_Boss_Game_On at 1, reaching frame 203 jumps the clock to 3400, which skips
            ' every scheduled call from 600 to 3200. The jump happens after this frame's checks,
            ' and if the clock then counts up by one per frame, the next placement is slot 56 at
            ' 3460.
            If m_Boss_Game_On = 1 Then
                If m_GameTime = 203 Then
                    m_GameTime = 3400
                End If
            End If
        End If



    End Sub

End Class
