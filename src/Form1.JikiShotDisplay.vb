' Draws the player's shots for four selectable ships, tests each drawn shot against flagged
' enemies, and runs two particle effects: fragments thrown from a struck enemy, and a burst around
' the player ship. A dummy enemy can also be placed. Each effect has Init, Move and Draw routines
' over fixed-size Form1 arrays, where an idle slot is parked far off-screen at (-2550, -3550) with
' its active flag 0. The shot drawer reads ch_Jiki1_1_Shot1_1_Stb(shot, enemy) to find hits, then
' clears that flag and the shot's active flag; the fragment mover spawns from the same flags,
' indexed the other way round. Every draw routine makes and disposes its own Graphics on the
' passed canvas bitmap for each sprite or group.
Imports System.Drawing.Drawing2D
Imports System.Math
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' For each active shot slot, draws a sprite rotated to its heading, chosen by ship (m_Jiki_No
    ''' 1 to 4) and slot band, then tests the slot against every enemy flagged in Stb. The shot is
    ''' deactivated here on a hit, so this method both renders and consumes collisions. For an
    ''' m_Jiki_No outside 1 to 4 nothing is drawn, but the hit test still runs.
    ''' </summary>
    Sub DisplayJiki1_1Shot1_1(ByVal CanvasWork As Bitmap)
        Dim i, j As Integer
        For i = 0 To ch_Jiki1_1_Shot1_1_MAX
            ' Inactive slots are skipped entirely, including the hit test.
            If ch_Jiki1_1_Shot1_1_Active(i) = 1 Then
                If m_Jiki_No = 1 Then
                    Dim MyMatrix As Matrix
                    MyMatrix = New Matrix()
                    ' Dr is in radians; multiplying by 180/PI gives degrees, and +90 is added. A
                    ' heading of -PI/2 (straight up, since screen y grows downward) gives 0, so
                    ' the sprite is drawn as stored. The pivot is the shot's own position, so a
                    ' sprite centered there turns in place.
                    MyMatrix.RotateAt((ch_Jiki1_1_Shot1_1_Dr(i) * 180 / PI + 90), New Point(CInt(ch_Jiki1_1_Shot1_1_Px(i)), CInt(ch_Jiki1_1_Shot1_1_Py(i))))
                    Dim G As Graphics
                    G = Graphics.FromImage(CanvasWork)
                    ' Every DrawImage on G until it is disposed uses this rotation.
                    G.Transform = MyMatrix
                    MyMatrix.Dispose()
                    ' Sprites are drawn only when ch_Jiki1_1_Shot1_1_No is 1. For any other value,
                    ' G is made and disposed with nothing drawn, though the hit test further down
                    ' still runs.
                    If ch_Jiki1_1_Shot1_1_No = 1 Then
                        ' Slots 0 to 19 use the first sprite. Slots 20 to
                        ' 59, 60 to 99 and 100 to 179 each take their own sprite. Under ship 1,
                        ' slots above 179 get no shot sprite.
                        If i >= 0 And i <= 19 Then
                            ' Offsets of half the size center the 18x40 sprite on (Px, Py), the
                            ' same point the rotation pivots on.
                            G.DrawImage(PicShot1_0.Image, CInt(ch_Jiki1_1_Shot1_1_Px(i) - 9), CInt(ch_Jiki1_1_Shot1_1_Py(i) - 20), 18, 40)
                        End If
                        If i >= 20 And i <= 59 Then
                            ' The source rectangle takes the 16x40 cell at the image's top-left;
                            ' the -8 and -20 offsets center it on the shot.
                            G.DrawImage(PicShot1_1.Image, New Rectangle(New Point(CInt(ch_Jiki1_1_Shot1_1_Px(i) - 8), CInt(ch_Jiki1_1_Shot1_1_Py(i) - 20)), New Size(16, 40)), New Rectangle(New Point(0 * 16, 0), New Size(1 * 16, 1 * 40)), GraphicsUnit.Pixel)
                        End If
                        If i >= 60 And i <= 99 Then
                            G.DrawImage(PicShot1_2.Image, New Rectangle(New Point(CInt(ch_Jiki1_1_Shot1_1_Px(i) - 8), CInt(ch_Jiki1_1_Shot1_1_Py(i) - 20)), New Size(16, 40)), New Rectangle(New Point(0 * 16, 0), New Size(1 * 16, 1 * 40)), GraphicsUnit.Pixel)
                        End If
                        If i >= 100 And i <= 179 Then
                            G.DrawImage(PicShot1_3.Image, New Rectangle(New Point(CInt(ch_Jiki1_1_Shot1_1_Px(i) - 8), CInt(ch_Jiki1_1_Shot1_1_Py(i) - 20)), New Size(16, 40)), New Rectangle(New Point(0 * 16, 0), New Size(1 * 16, 1 * 40)), GraphicsUnit.Pixel)
                        End If
                        ' Stf asks for a one-time muzzle sprite. G is replaced by an untransformed
                        ' Graphics, so that sprite sits upright at a fixed offset from the ship
                        ' position rather than the shot. Clearing Stf means it draws once each
                        ' time the flag is set.
                        If ch_Jiki1_1_Shot1_1_Stf(i) = 1 Then
                            G.Dispose()
                            G = Graphics.FromImage(CanvasWork)
                            G.DrawImage(PicShot1_0_Stf00.Image, ch_Jiki1_1_Px + 1, ch_Jiki1_1_Py - 29, 48, 38)
                            ch_Jiki1_1_Shot1_1_Stf(i) = 0
                        End If
                    End If
                    ' The G disposed here is either the rotated one or its Stf replacement.
                    G.Dispose()
                End If
                ' Ship 2: slots 0 to 19 draw PicShot2_0 at 32x40, and slots 20 to 179 draw only
                ' its left 16x40 cell.
                If m_Jiki_No = 2 Then
                    Dim MyMatrix As Matrix
                    MyMatrix = New Matrix()
                    MyMatrix.RotateAt((ch_Jiki1_1_Shot1_1_Dr(i) * 180 / PI + 90), New Point(CInt(ch_Jiki1_1_Shot1_1_Px(i)), CInt(ch_Jiki1_1_Shot1_1_Py(i))))
                    Dim G As Graphics
                    G = Graphics.FromImage(CanvasWork)
                    G.Transform = MyMatrix
                    MyMatrix.Dispose()
                    If ch_Jiki1_1_Shot1_1_No = 1 Then
                        If i >= 0 And i <= 19 Then
                            G.DrawImage(PicShot2_0.Image, CInt(ch_Jiki1_1_Shot1_1_Px(i) - 16), CInt(ch_Jiki1_1_Shot1_1_Py(i) - 20), 32, 40)
                        End If
                        If i >= 20 And i <= 179 Then
                            G.DrawImage(PicShot2_0.Image, New Rectangle(New Point(CInt(ch_Jiki1_1_Shot1_1_Px(i) - 8), CInt(ch_Jiki1_1_Shot1_1_Py(i) - 20)), New Size(16, 40)), New Rectangle(New Point(0 * 16, 0), New Size(1 * 16, 1 * 40)), GraphicsUnit.Pixel)
                        End If
                        If ch_Jiki1_1_Shot1_1_Stf(i) = 1 Then
                            G.Dispose()
                            G = Graphics.FromImage(CanvasWork)
                            G.DrawImage(PicShot2_0_Stf00.Image, ch_Jiki1_1_Px - 15, ch_Jiki1_1_Py - 116, 80, 54)
                            ch_Jiki1_1_Shot1_1_Stf(i) = 0
                        End If
                    End If
                    G.Dispose()
                End If
                ' Ship 3: slots 0 to 19 draw a 40x48 sprite. Every slot from 20 up to
                ' ch_Jiki1_1_Shot1_1_MAX takes the 22x48 cell of PicShot3_1, so this ship's upper
                ' band follows the array size rather than a fixed 179.
                If m_Jiki_No = 3 Then
                    Dim MyMatrix As Matrix
                    MyMatrix = New Matrix()
                    MyMatrix.RotateAt((ch_Jiki1_1_Shot1_1_Dr(i) * 180 / PI + 90), New Point(CInt(ch_Jiki1_1_Shot1_1_Px(i)), CInt(ch_Jiki1_1_Shot1_1_Py(i))))
                    Dim G As Graphics
                    G = Graphics.FromImage(CanvasWork)
                    G.Transform = MyMatrix
                    MyMatrix.Dispose()
                    If ch_Jiki1_1_Shot1_1_No = 1 Then
                        If i >= 0 And i <= 19 Then
                            G.DrawImage(PicShot3_0.Image, CInt(ch_Jiki1_1_Shot1_1_Px(i) - 20), CInt(ch_Jiki1_1_Shot1_1_Py(i) - 24), 40, 48)
                        End If
                        If i >= 20 And i <= ch_Jiki1_1_Shot1_1_MAX Then
                            G.DrawImage(PicShot3_1.Image, New Rectangle(New Point(CInt(ch_Jiki1_1_Shot1_1_Px(i) - 11), CInt(ch_Jiki1_1_Shot1_1_Py(i) - 24)), New Size(22, 48)), New Rectangle(New Point(0 * 22, 0), New Size(1 * 22, 1 * 48)), GraphicsUnit.Pixel)
                        End If
                        If ch_Jiki1_1_Shot1_1_Stf(i) = 1 Then
                            G.Dispose()
                            G = Graphics.FromImage(CanvasWork)
                            G.DrawImage(PicShot3_0_Stf00.Image, ch_Jiki1_1_Px - 13, ch_Jiki1_1_Py - 37, 76, 46)
                            ch_Jiki1_1_Shot1_1_Stf(i) = 0
                        End If
                    End If
                    G.Dispose()
                End If
                ' Ship 4 draws the same 26x38 PicShot4_0 image in both bands, centered by the -13
                ' and -19 offsets.
                If m_Jiki_No = 4 Then
                    Dim MyMatrix As Matrix
                    MyMatrix = New Matrix()
                    MyMatrix.RotateAt((ch_Jiki1_1_Shot1_1_Dr(i) * 180 / PI + 90), New Point(CInt(ch_Jiki1_1_Shot1_1_Px(i)), CInt(ch_Jiki1_1_Shot1_1_Py(i))))
                    Dim G As Graphics
                    G = Graphics.FromImage(CanvasWork)
                    G.Transform = MyMatrix
                    MyMatrix.Dispose()
                    If ch_Jiki1_1_Shot1_1_No = 1 Then
                        If i >= 0 And i <= 19 Then
                            G.DrawImage(PicShot4_0.Image, CInt(ch_Jiki1_1_Shot1_1_Px(i) - 13), CInt(ch_Jiki1_1_Shot1_1_Py(i) - 19), 26, 38)
                        End If
                        If i >= 20 And i <= 179 Then
                            G.DrawImage(PicShot4_0.Image, CInt(ch_Jiki1_1_Shot1_1_Px(i) - 13), CInt(ch_Jiki1_1_Shot1_1_Py(i) - 19), 26, 38)
                        End If
                        If ch_Jiki1_1_Shot1_1_Stf(i) = 1 Then
                            G.Dispose()
                            G = Graphics.FromImage(CanvasWork)
                            G.DrawImage(PicShot4_0_Stf00.Image, ch_Jiki1_1_Px - 15, ch_Jiki1_1_Py - 39, 80, 42)
                            ch_Jiki1_1_Shot1_1_Stf(i) = 0
                        End If
                    End If
                    G.Dispose()
                End If

                ' Enemy indices 0 to 64 match the 65 enemy slots that the fragment routines also
                ' loop over.
                For ii = 0 To 64
                    If ch_Jiki1_1_Shot1_1_Stb(i, ii) = 1 Then
                        ' Stb only nominates a pair. Contact also needs the enemy at Py >= -120
                        ' with BonBon 0, and the shot inside a box: x from enemy Px - 30 to Px +
                        ' 30, y from enemy Py + 30 to Py + 60. Example: with the enemy at (100,
                        ' 200), a shot at (120, 245) passes, but one at (120, 225) fails because
                        ' 225 - 30 < 200.
                        If ch_Teki1_1_Py(ii) >= -120 And ch_Teki1_1_BonBon(ii) = 0 And ch_Jiki1_1_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Px(ii) And ch_Jiki1_1_Shot1_1_Px(i) <= ch_Teki1_1_Px(ii) + 30 And ch_Jiki1_1_Shot1_1_Py(i) - 30 >= ch_Teki1_1_Py(ii) And ch_Jiki1_1_Shot1_1_Py(i) <= ch_Teki1_1_Py(ii) + 60 Then
                            Dim MyMatrix As Matrix
                            MyMatrix = New Matrix()
                            MyMatrix.RotateAt((ch_Jiki1_1_Shot1_1_Dr(i) * 180 / PI + 90), New Point(CInt(ch_Jiki1_1_Shot1_1_Px(i)), CInt(ch_Jiki1_1_Shot1_1_Py(i))))
                            Dim G As Graphics
                            G = Graphics.FromImage(CanvasWork)
                            G.Transform = MyMatrix
                            MyMatrix.Dispose()
                            ' Four 24x38 hit sprites in two rows: x at shot Px - 36 and Px + 12 at
                            ' enemy Py + 30, and at Px - 24 and Px at enemy Py + 20. All are drawn
                            ' under the shot's rotation.
                            G.DrawImage(PicMyshot1ygy.Image, CInt(ch_Jiki1_1_Shot1_1_Px(i) - 24 - 12), ch_Teki1_1_Py(ii) + 30, 24, 38)
                            G.DrawImage(PicMyshot1ygy.Image, CInt(ch_Jiki1_1_Shot1_1_Px(i) + 24 - 12), ch_Teki1_1_Py(ii) + 30, 24, 38)
                            G.DrawImage(PicMyshot1ygy.Image, CInt(ch_Jiki1_1_Shot1_1_Px(i) - 12 - 12), ch_Teki1_1_Py(ii) + 20, 24, 38)
                            G.DrawImage(PicMyshot1ygy.Image, CInt(ch_Jiki1_1_Shot1_1_Px(i) + 12 - 12), ch_Teki1_1_Py(ii) + 20, 24, 38)
                            G.Dispose()
                            ' Deactivating the shot ends its drawing and its hit tests.
                            ' MoveJiki1_1_Stb1_1_Shot1_1 spawns fragments for a pair only while
                            ' this flag is 1, so clearing it here stops further spawns for that
                            ' pair.
                            ch_Jiki1_1_Shot1_1_Active(i) = 0
                            ch_Jiki1_1_Shot1_1_Stb(i, ii) = 0
                        End If
                    End If
                Next ii
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Resets the 65 x (MAX + 1) x 8 fragment arrays: eight fragments for every enemy and shot
    ''' pair. Each is parked at (-2550, -3550) with zero velocity, inactive, with Sxyct zeroed.
    ''' </summary>
    Sub InitJiki1_1_Stb1_1_Shot1_1()
        Dim i, j, k As Integer
        For i = 0 To 64
            For j = 0 To ch_Jiki1_1_Shot1_1_MAX
                For k = 0 To 7
                    ch_Jiki1_1_Stb1_1_Shot1_1_Px(i, j, k) = -2550
                    ch_Jiki1_1_Stb1_1_Shot1_1_Py(i, j, k) = -3550
                    ch_Jiki1_1_Stb1_1_Shot1_1_Dx(i, j, k) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_Dy(i, j, k) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_Active(i, j, k) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_Sxyct(i, j, k) = 0
                Next k
            Next j
        Next i
    End Sub
    ''' <summary>
    ''' On each call, spawns fragments for any enemy/shot pair whose flag is set and whose fragment
    ''' is idle. It moves active fragments and retires any that pass 100 pixels beyond the screen
    ''' bounds.
    ''' </summary>
    Sub MoveJiki1_1_Stb1_1_Shot1_1()
        Dim i, j, k As Integer
        For i = 0 To 64
            For j = 0 To ch_Jiki1_1_Shot1_1_MAX
                For k = 0 To 7
                    ' The flag is indexed (shot, enemy), while the fragment arrays are indexed
                    ' (enemy, shot, fragment). An idle fragment respawns on any call while its
                    ' pair flag is still 1.
                    If ch_Jiki1_1_Stb1_1_Shot1_1_Active(i, j, k) = 0 And ch_Jiki1_1_Shot1_1_Stb(j, i) = 1 Then
                        ' Fragments start at enemy Px + 15, Py + 15.
                        ch_Jiki1_1_Stb1_1_Shot1_1_Px(i, j, k) = ch_Teki1_1_Px(i) + 15
                        ch_Jiki1_1_Stb1_1_Shot1_1_Py(i, j, k) = ch_Teki1_1_Py(i) + 15
                        ' If Next(20) gives 0 to 19, each step lies in -23 to 15, leaning negative
                        ' because of the -4.
                        ch_Jiki1_1_Stb1_1_Shot1_1_Dx(i, j, k) = Rnd.Next(20) - Rnd.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_1_Dy(i, j, k) = Rnd.Next(20) - Rnd.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_1_Active(i, j, k) = 1
                        ch_Jiki1_1_Stb1_1_Shot1_1_Sxyct(i, j, k) = 0
                    End If
                    If ch_Jiki1_1_Stb1_1_Shot1_1_Active(i, j, k) = 1 Then
                        ' The move comes before the zero check, so a zero step stalls the fragment
                        ' for one call; after that it moves by -20 per call.
                        ch_Jiki1_1_Stb1_1_Shot1_1_Px(i, j, k) += ch_Jiki1_1_Stb1_1_Shot1_1_Dx(i, j, k)
                        ch_Jiki1_1_Stb1_1_Shot1_1_Py(i, j, k) += ch_Jiki1_1_Stb1_1_Shot1_1_Dy(i, j, k)
                        If ch_Jiki1_1_Stb1_1_Shot1_1_Dx(i, j, k) = 0 Then
                            ch_Jiki1_1_Stb1_1_Shot1_1_Dx(i, j, k) = -20
                        End If
                        If ch_Jiki1_1_Stb1_1_Shot1_1_Dy(i, j, k) = 0 Then
                            ch_Jiki1_1_Stb1_1_Shot1_1_Dy(i, j, k) = -20
                        End If
                        ' Retiring a fragment also clears the pair flag. So once the first of the
                        ' eight leaves, the pair stops respawning, and the rest fly on until they
                        ' leave too.
                        If (ch_Jiki1_1_Stb1_1_Shot1_1_Px(i, j, k) <= -100 Or
                        ch_Jiki1_1_Stb1_1_Shot1_1_Px(i, j, k) >= WG1366 + 100 Or
                        ch_Jiki1_1_Stb1_1_Shot1_1_Py(i, j, k) <= -100 Or
                        ch_Jiki1_1_Stb1_1_Shot1_1_Py(i, j, k) >= HG768 + 100) Then
                            ch_Jiki1_1_Stb1_1_Shot1_1_Px(i, j, k) = -2550
                            ch_Jiki1_1_Stb1_1_Shot1_1_Py(i, j, k) = -3550
                            ch_Jiki1_1_Shot1_1_Stb(j, i) = 0
                            ch_Jiki1_1_Stb1_1_Shot1_1_Active(i, j, k) = 0
                        End If
                    End If
                Next k
            Next j
        Next i
    End Sub
    ''' <summary>
    ''' Draws each active fragment as an 8x8 tile centered on its position, only when
    ''' m_Teki_Bakuen_On is 1. The mover does not check this switch, so turning it off hides
    ''' fragments without stopping them.
    ''' </summary>
    Sub Display_Jiki1_1_Stb1_1_Shot1_1(ByVal CanvasWork As Bitmap)
        Dim i, j, k As Integer
        If m_Teki_Bakuen_On = 1 Then
            For i = 0 To 64
                For j = 0 To ch_Jiki1_1_Shot1_1_MAX
                    For k = 0 To 7
                        If ch_Jiki1_1_Stb1_1_Shot1_1_Active(i, j, k) = 1 Then
                            Dim G As Graphics
                            G = Graphics.FromImage(CanvasWork)
                            ' Fragment k reads the kth 8-pixel cell of the PicHahenen_0_7 strip;
                            ' for example, k = 3 reads source x 24 to 31.
                            G.DrawImage(PicHahenen_0_7.Image, New Rectangle(New Point(ch_Jiki1_1_Stb1_1_Shot1_1_Px(i, j, k) - 4, ch_Jiki1_1_Stb1_1_Shot1_1_Py(i, j, k) - 4), New Size(1 * 08, 1 * 08)), New Rectangle(New Point(k * 8, 0), New Size(1 * 8, 1 * 8)), GraphicsUnit.Pixel)
                            G.Dispose()
                        End If
                    Next k
                Next j
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Parks every burst particle at (-2550, -3550), still and inactive, and zeroes
    ''' ch_Jiki1_1_Bakuhatuen1_1_0_cnt.
    ''' </summary>
    Sub InitJiki1_1_Bakuhatuen1_1_0()
        Dim i As Integer
        For i = 0 To ch_Jiki1_1_Bakuhatuen1_1_0_MAX
            ch_Jiki1_1_Bakuhatuen1_1_0_x(i) = -2550
            ch_Jiki1_1_Bakuhatuen1_1_0_y(i) = -3550
            ch_Jiki1_1_Bakuhatuen1_1_0_dx(i) = 0
            ch_Jiki1_1_Bakuhatuen1_1_0_dy(i) = 0
            ch_Jiki1_1_Bakuhatuen1_1_0_active(i) = 0
        Next i
        ch_Jiki1_1_Bakuhatuen1_1_0_cnt = 0
    End Sub
    ''' <summary>
    ''' Emits burst particles from the player ship while ch_Jiki1_1_BonBon_Cnt is in 10 to 40 and
    ''' ch_Jiki1_1_Active is at least 2. It then moves each active particle by its own velocity plus
    ''' a fresh jitter on each call.
    ''' </summary>
    Sub MoveJiki1_1_Bakuhatuen1_1_0()
        Dim i As Integer
        For i = 0 To ch_Jiki1_1_Bakuhatuen1_1_0_MAX
            If ch_Jiki1_1_BonBon_Cnt >= 10 And ch_Jiki1_1_BonBon_Cnt <= 40 Then
                ' Within that window any idle slot is refilled at once, so a particle that leaves
                ' early is re-emitted on the next call. After the window, only particles already
                ' flying finish their paths.
                If ch_Jiki1_1_Bakuhatuen1_1_0_active(i) = 0 And ch_Jiki1_1_Active >= 2 Then
                    ' The spawn point is ship Px + 25, Py + 30.
                    ch_Jiki1_1_Bakuhatuen1_1_0_x(i) = ch_Jiki1_1_Px + 25
                    ch_Jiki1_1_Bakuhatuen1_1_0_y(i) = ch_Jiki1_1_Py + 30
                    ' If Next(64) gives 0 to 63, each velocity component lies in -64 to 62.
                    ch_Jiki1_1_Bakuhatuen1_1_0_dx(i) = Rnd.Next(64) - Rnd.Next(64) - 1
                    ch_Jiki1_1_Bakuhatuen1_1_0_dy(i) = Rnd.Next(64) - Rnd.Next(64) - 1
                    ch_Jiki1_1_Bakuhatuen1_1_0_active(i) = 1
                End If
            End If
            If ch_Jiki1_1_Bakuhatuen1_1_0_active(i) = 1 Then
                ' The Next(20) - Next(20) jitter, -19 to 19 under the same reading, changes each
                ' step without altering the stored velocity.
                ch_Jiki1_1_Bakuhatuen1_1_0_x(i) += (ch_Jiki1_1_Bakuhatuen1_1_0_dx(i) + Rnd.Next(20) - Rnd.Next(20))
                ch_Jiki1_1_Bakuhatuen1_1_0_y(i) += (ch_Jiki1_1_Bakuhatuen1_1_0_dy(i) + Rnd.Next(20) - Rnd.Next(20))
                ' Again the zero test follows the move, so a zero velocity is replaced from the
                ' next call on: -10 on x, -20 on y.
                If ch_Jiki1_1_Bakuhatuen1_1_0_dx(i) = 0 Then
                    ch_Jiki1_1_Bakuhatuen1_1_0_dx(i) = -10
                End If
                If ch_Jiki1_1_Bakuhatuen1_1_0_dy(i) = 0 Then
                    ch_Jiki1_1_Bakuhatuen1_1_0_dy(i) = -20
                End If
                ' The x range is -130 to B640 + 2 × WG + 130. The y range is -100 to B720 + 100.
                ' Outside these the particle is parked again.
                If (ch_Jiki1_1_Bakuhatuen1_1_0_x(i) <= -130 Or
                ch_Jiki1_1_Bakuhatuen1_1_0_x(i) >= B640 + WG * 2 + 130 Or
                ch_Jiki1_1_Bakuhatuen1_1_0_y(i) <= -100 Or
                ch_Jiki1_1_Bakuhatuen1_1_0_y(i) >= B720 + 100) Then
                    ch_Jiki1_1_Bakuhatuen1_1_0_x(i) = -2550
                    ch_Jiki1_1_Bakuhatuen1_1_0_y(i) = -3550
                    ch_Jiki1_1_Bakuhatuen1_1_0_active(i) = 0
                End If
            End If
        Next i
    End Sub
    ''' <summary>
    ''' Draws each active burst particle whose bonbon(i) is 0, and draws nothing when m_Back_No is
    ''' below 1. The slot index picks an 80x80 cell of PicZbak5bb and scales it to 20, 40, 60 or 80
    ''' pixels, centered by subtracting half that size.
    ''' </summary>
    Sub DrawJiki1_1_Bakuhatuen1_1_0(ByVal CanvasWork As Bitmap)
        Dim i As Integer
        Dim G As Graphics
        For i = 0 To ch_Jiki1_1_Bakuhatuen1_1_0_MAX
            If ch_Jiki1_1_Bakuhatuen1_1_0_active(i) = 1 Then
                If ch_Jiki1_1_Bakuhatuen1_1_0_bonbon(i) = 0 Then
                    If m_Back_No >= 1 Then
                        ' Bands: 0-15 and 65-79 draw source x 80 at 20 px; 16-31 and 80-96 draw
                        ' source x 160 at 40 px; 32-47 and 97-109 draw source x 240 at 60 px;
                        ' 48-64 and 110 to MAX draw source x 400 at 80 px. Example: i = 20 draws a
                        ' 40x40 square from (x - 20, y - 20).
                        If i >= 0 And i <= 15 Then
                            G = Graphics.FromImage(CanvasWork)
                            G.DrawImage(PicZbak5bb.Image, New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 10, ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 10), New Size(20, 20)), New Rectangle(New Point(80, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            G.Dispose()
                        End If
                        If i >= 16 And i <= 31 Then
                            G = Graphics.FromImage(CanvasWork)
                            G.DrawImage(PicZbak5bb.Image, New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 20, ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 20), New Size(40, 40)), New Rectangle(New Point(2 * 80, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            G.Dispose()
                        End If
                        If i >= 32 And i <= 47 Then
                            G = Graphics.FromImage(CanvasWork)
                            G.DrawImage(PicZbak5bb.Image, New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 30, ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 30), New Size(60, 60)), New Rectangle(New Point(3 * 80, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            G.Dispose()
                        End If
                        If i >= 48 And i <= 64 Then
                            G = Graphics.FromImage(CanvasWork)
                            G.DrawImage(PicZbak5bb.Image, New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 40, ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 40), New Size(80, 80)), New Rectangle(New Point(5 * 80, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            G.Dispose()
                        End If
                        If i >= 65 And i <= 79 Then
                            G = Graphics.FromImage(CanvasWork)
                            G.DrawImage(PicZbak5bb.Image, New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 10, ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 10), New Size(20, 20)), New Rectangle(New Point(80, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            G.Dispose()
                        End If
                        If i >= 80 And i <= 96 Then
                            G = Graphics.FromImage(CanvasWork)
                            G.DrawImage(PicZbak5bb.Image, New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 20, ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 20), New Size(40, 40)), New Rectangle(New Point(2 * 80, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            G.Dispose()
                        End If
                        If i >= 97 And i <= 109 Then
                            G = Graphics.FromImage(CanvasWork)
                            G.DrawImage(PicZbak5bb.Image, New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 30, ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 30), New Size(60, 60)), New Rectangle(New Point(3 * 80, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            G.Dispose()
                        End If
                        If i >= 110 And i <= ch_Jiki1_1_Bakuhatuen1_1_0_MAX Then
                            G = Graphics.FromImage(CanvasWork)
                            G.DrawImage(PicZbak5bb.Image, New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 40, ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 40), New Size(80, 80)), New Rectangle(New Point(5 * 80, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                            G.Dispose()
                        End If
                    End If
                End If
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Parks the dummy enemy at (-5000, 5000), still and inactive.
    ''' </summary>
    Sub InitTeki1_1_Damy()
        ch_Teki1_1_Damy_Px = -5000
        ch_Teki1_1_Damy_Py = 5000
        ch_Teki1_1_Damy_Dx = 0
        ch_Teki1_1_Damy_Dy = 0
        ch_Teki1_1_Damy_Active = 0
    End Sub
    ''' <summary>
    ''' Places the dummy only on backgrounds 1, 2 and 4, and only while it is inactive, so repeated
    ''' calls leave a placed dummy where it is. It starts at y -600, above the top edge, with a step
    ''' of 2 on each axis.
    ''' </summary>
    Sub PutTeki1_1_Damy()
        If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 4 Then
            If ch_Teki1_1_Damy_Active = 0 Then
                ' With B640 = 640 this is 320 + WG.
                ch_Teki1_1_Damy_Px = CInt(B640 / 2 + WG)
                ch_Teki1_1_Damy_Py = -600
                ch_Teki1_1_Damy_Dx = 2
                ch_Teki1_1_Damy_Dy = 2
                ch_Teki1_1_Damy_Active = 1
            End If
        End If
    End Sub

End Class
