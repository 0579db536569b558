' Keeps sets of moving sprites in parallel two-dimensional arrays, each indexed by a row (0 to 64)
' and a slot, with an active flag of 1 marking a live entry. For the Val1 set, Init parks and
' clears every entry and row counter. SetTeki is called with a row, advances that row's counter
' and, on counter matches, calls Put to activate slots at a position taken from the row's
' ch_Teki1_1_Px/Py and Rt1 values. Move then advances live entries, deactivates those that leave
' the field and sets ch_Jiki1_1_BonBon on overlap. The Draw methods render live entries with a
' different image per m_Back_No value and per row range.
Partial Public Class Form1
    Inherits Form


    ''' <summary>
    ''' Draws each live Val0_0_0 entry rotated to its heading, so the same dr value steers both
    ''' motion and sprite angle. Only the rows listed under the current m_Back_No are drawn, and
    ''' each row range uses its own image and size. Live entries in other rows, or under any other
    ''' m_Back_No value, are skipped.
    ''' </summary>
    Private Sub DrawTeki1_1_Arm_R_V5_Val0_0_0(ByVal CanvasWork As Bitmap)

        If m_Back_No = 1 Then
            For i = 38 To 40
                For j = 0 To 99
                    ' Only slots flagged 1 are drawn. Any other value, including the 0 set at
                    ' initialisation, leaves the slot invisible.
                    If ch_Teki1_1_Arm_R_V5_Val0_0_0_active(i, j) = 1 Then
                        Dim matrix As New System.Drawing.Drawing2D.Matrix
                        ' dr is in radians, and the -90 offset makes a heading of pi/2 draw
                        ' unrotated. For example, dr = pi/2 gives -90 + 90 = 0 degrees. dr = 0
                        ' gives -90. CInt rounds to a whole degree, so the sprite turns in
                        ' 1-degree steps even though motion uses the exact angle.
                        matrix.RotateAt(CInt(-90.0 + ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(i, j) * 180.0 / Math.PI), New Point(CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_y(i, j))))
                        Dim gc As Graphics
                        gc = Graphics.FromImage(CanvasWork)
                        gc.Transform = matrix
                        ' The destination rectangle starts at x-13, y-22 with size 26x44, which
                        ' centres the image on (x, y). That centre is the same point the matrix
                        ' rotates about, so the sprite spins in place.
                        gc.DrawImage(PicSt1_Sfs2_13_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_x(i, j) - 13), CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_y(i, j) - 22)), New Size(26, 44)), New Rectangle(New Point(0, 0), New Size(26, 44)), GraphicsUnit.Pixel)
                        ' A Graphics object is created and disposed for every live slot, so the
                        ' transform never carries over to the next sprite.
                        gc.Dispose()
                        matrix.Dispose()
                    End If
                Next j
            Next i
            ' Row 56 is drawn with a smaller 22x34 image, offset by half its size (11, 17) so it
            ' stays centred.
            For i = 56 To 56
                For j = 0 To 99
                    If ch_Teki1_1_Arm_R_V5_Val0_0_0_active(i, j) = 1 Then
                        Dim gc As Graphics
                        Dim matrix As New System.Drawing.Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90.0 + ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(i, j) * 180.0 / Math.PI), New Point(CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_y(i, j))))
                        gc = Graphics.FromImage(CanvasWork)
                        gc.Transform = matrix
                        gc.DrawImage(PicSt1_Fbs1_5_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_x(i, j) - 11), CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_y(i, j) - 17)), New Size(22, 34)), New Rectangle(New Point(0, 0), New Size(22, 34)), GraphicsUnit.Pixel)
                        gc.Dispose()
                        matrix.Dispose()
                    End If
                Next j
            Next i

        End If

        ' When m_Back_No is 2, rows 41 to 48 use a 38x52 image. Row 56 uses the same 18x44 image
        ' that DrawTeki1_1_Arm_R_V5_Val1_0_0 draws for its row 56.
        If m_Back_No = 2 Then
            For i = 41 To 48
                For j = 0 To 99
                    If ch_Teki1_1_Arm_R_V5_Val0_0_0_active(i, j) = 1 Then
                        Dim gc As Graphics
                        Dim matrix As New System.Drawing.Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90.0 + ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(i, j) * 180.0 / Math.PI), New Point(CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_y(i, j))))
                        gc = Graphics.FromImage(CanvasWork)
                        gc.Transform = matrix
                        gc.DrawImage(PicSt2_Sfs2_11_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_x(i, j) - 19), CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_y(i, j) - 26)), New Size(38, 52)), New Rectangle(New Point(0, 0), New Size(38, 52)), GraphicsUnit.Pixel)
                        gc.Dispose()
                        matrix.Dispose()
                    End If
                Next j
            Next i
            For i = 56 To 56
                For j = 0 To 99
                    If ch_Teki1_1_Arm_R_V5_Val0_0_0_active(i, j) = 1 Then
                        Dim gc As Graphics
                        Dim matrix As New System.Drawing.Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90.0 + ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(i, j) * 180.0 / Math.PI), New Point(CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_y(i, j))))
                        gc = Graphics.FromImage(CanvasWork)
                        gc.Transform = matrix
                        gc.DrawImage(PicSt2_Fbs0_6_Val03.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_x(i, j) - 9), CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_y(i, j) - 22)), New Size(18, 44)), New Rectangle(New Point(0, 0), New Size(18, 44)), GraphicsUnit.Pixel)
                        gc.Dispose()
                        matrix.Dispose()
                    End If
                Next j
            Next i
        End If

        ' When m_Back_No is 3, there are three row groups: rows 36 to 40, row 45 alone, and row
        ' 56.
        If m_Back_No = 3 Then
            For i = 36 To 40
                For j = 0 To 99
                    If ch_Teki1_1_Arm_R_V5_Val0_0_0_active(i, j) = 1 Then
                        Dim gc As Graphics
                        Dim matrix As New System.Drawing.Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90.0 + ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(i, j) * 180.0 / Math.PI), New Point(CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_y(i, j))))
                        gc = Graphics.FromImage(CanvasWork)
                        gc.Transform = matrix
                        gc.DrawImage(PicSt3_Robo0_11_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_x(i, j) - 15), CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_y(i, j) - 24)), New Size(30, 48)), New Rectangle(New Point(0, 0), New Size(30, 48)), GraphicsUnit.Pixel)
                        gc.Dispose()
                        matrix.Dispose()
                    End If
                Next j
            Next i
            ' Row 45 has a wide 62x54 image, offset by (31, 27) to keep it centred on (x, y).
            For i = 45 To 45
                For j = 0 To 99
                    If ch_Teki1_1_Arm_R_V5_Val0_0_0_active(i, j) = 1 Then
                        Dim gc As Graphics
                        Dim matrix As New System.Drawing.Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90.0 + ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(i, j) * 180.0 / Math.PI), New Point(CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_y(i, j))))
                        gc = Graphics.FromImage(CanvasWork)
                        gc.Transform = matrix
                        gc.DrawImage(PicSt3_Sfs2_14_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_x(i, j) - 31), CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_y(i, j) - 27)), New Size(62, 54)), New Rectangle(New Point(0, 0), New Size(62, 54)), GraphicsUnit.Pixel)
                        gc.Dispose()
                        matrix.Dispose()
                    End If
                Next j
            Next i
            For i = 56 To 56
                For j = 0 To 99
                    If ch_Teki1_1_Arm_R_V5_Val0_0_0_active(i, j) = 1 Then
                        Dim gc As Graphics
                        Dim matrix As New System.Drawing.Drawing2D.Matrix
                        matrix.RotateAt(CInt(-90.0 + ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(i, j) * 180.0 / Math.PI), New Point(CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_y(i, j))))
                        gc = Graphics.FromImage(CanvasWork)
                        gc.Transform = matrix
                        gc.DrawImage(PicSt3_Fbs0_6_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_x(i, j) - 7), CInt(ch_Teki1_1_Arm_R_V5_Val0_0_0_y(i, j) - 23)), New Size(14, 46)), New Rectangle(New Point(0, 0), New Size(14, 46)), GraphicsUnit.Pixel)
                        gc.Dispose()
                        matrix.Dispose()
                    End If
                Next j
            Next i

        End If

    End Sub

    ''' <summary>
    ''' Resets all 65 rows by 100 slots to a parked, inactive state and zeroes each row's launch
    ''' counter. Put relies on this, because it only fills slots whose active flag is 0.
    ''' </summary>
    Private Sub InitTeki1_1_Arm_R_V5_Val1_0_0()

        For i = 0 To 64
            For j = 0 To 99
                ' The parking x is 2550 past B640, well beyond the right bound that Move tests.
                ' Move uses the same values when it retires an entry.
                ch_Teki1_1_Arm_R_V5_Val1_0_0_x(i, j) = B640 + 850 * 3
                ' / is floating-point division, so an odd B720 gives a half-pixel y.
                ch_Teki1_1_Arm_R_V5_Val1_0_0_y(i, j) = (B720 - 10) / 2
                ch_Teki1_1_Arm_R_V5_Val1_0_0_dx(i, j) = 0
                ch_Teki1_1_Arm_R_V5_Val1_0_0_dy(i, j) = 0
                ch_Teki1_1_Arm_R_V5_Val1_0_0_dr(i, j) = 0    '方向
                ch_Teki1_1_Arm_R_V5_Val1_0_0_drt(i, j) = 0    '方向回転
                ch_Teki1_1_Arm_R_V5_Val1_0_0_acnt(i, j) = 0   'アクションカウント
                ch_Teki1_1_Arm_R_V5_Val1_0_0_stf(i, j) = 0
                ch_Teki1_1_Arm_R_V5_Val1_0_0_bonbon(i, j) = 0
                ch_Teki1_1_Arm_R_V5_Val1_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_Arm_R_V5_Val1_0_0_active(i, j) = 0
            Next j
            ' The row counter is cleared once per row, after all of that row's slots.
            ch_Teki1_1_Arm_R_V5_Val1_0_0_cnt(i) = 0

        Next i

    End Sub

    ''' <summary>
    ''' Activates slot Kazu1 of row Kazu0 unless it is already live. A repeated call on a live slot
    ''' changes nothing, so a volley cannot restart a slot that is still in flight.
    ''' </summary>
    Private Sub PutTeki1_1_Arm_R_V5_Val1_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        If ch_Teki1_1_Arm_R_V5_Val1_0_0_active(Kazu0, Kazu1) = 0 Then

            ' Position and heading are set only for m_Back_No 2 and row 56. Any other call still
            ' activates the slot with speed 12, but it moves from whatever x, y and dr the slot
            ' already holds.
            If m_Back_No = 2 Then
                If Kazu0 = 56 Then
                    ' The constants sum to +93, so x = Px + 93 + Rt1_2 + 3*Rt1_3 + 2*Rt1_4 +
                    ' 7.1*Rt1_5. With every Rt1 value at 0, x is Px + 93.
                    ch_Teki1_1_Arm_R_V5_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 + 60 + ch_Teki1_1_Rt1_2(Kazu0) + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 2 * ch_Teki1_1_Rt1_4(Kazu0) + (10 - 2.9) * ch_Teki1_1_Rt1_5(Kazu0) + 60 + 18
                    ' The constants sum to +75, so y = Py + 75.
                    ch_Teki1_1_Arm_R_V5_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 23 - 44 + 14 - 57 + 200
                    ' Each block of 20 slots gets its own base angle: 90, 85, 80, 75 and 70
                    ' degrees for slots 0-19 through 80-99. Every block is reduced by 1.3 times
                    ' Rt1_10 and converted to radians. For example, Rt1_10 = 10 turns the
                    ' 90-degree block into 77 degrees.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Arm_R_V5_Val1_0_0_dr(Kazu0, Kazu1) = (90.0 - 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_Arm_R_V5_Val1_0_0_dr(Kazu0, Kazu1) = (85.0 - 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_Arm_R_V5_Val1_0_0_dr(Kazu0, Kazu1) = (80.0 - 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0
                    If Kazu1 >= 60 And Kazu1 <= 79 Then ch_Teki1_1_Arm_R_V5_Val1_0_0_dr(Kazu0, Kazu1) = (75.0 - 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0
                    If Kazu1 >= 80 And Kazu1 <= 99 Then ch_Teki1_1_Arm_R_V5_Val1_0_0_dr(Kazu0, Kazu1) = (70.0 - 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180.0
                End If

            End If

            ' Move multiplies dx by cos(dr) and dy by sin(dr), so equal values of 12 give a speed
            ' of 12 pixels per call along dr.
            ch_Teki1_1_Arm_R_V5_Val1_0_0_dx(Kazu0, Kazu1) = 12 '速度 
            ch_Teki1_1_Arm_R_V5_Val1_0_0_dy(Kazu0, Kazu1) = 12
            ch_Teki1_1_Arm_R_V5_Val1_0_0_drt(Kazu0, Kazu1) = 0 '方向回転
            ch_Teki1_1_Arm_R_V5_Val1_0_0_acnt(Kazu0, Kazu1) = 0
            ' The active flag is set last. Everything Move and Draw read is already in place when
            ' the slot goes live.
            ch_Teki1_1_Arm_R_V5_Val1_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_Arm_R_V5_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Arm_R_V5_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Arm_R_V5_Val1_0_0_active(Kazu0, Kazu1) = 1

        End If

    End Sub

    ''' <summary>
    ''' Launches a single slot i when the row counter equals 4*i (i + 3*i). For example, slot 3
    ''' fires at counter 12.
    ''' </summary>
    Private Sub SetPtn1Teki1_1_Arm_R_V5_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

        If ch_Teki1_1_Arm_R_V5_Val1_0_0_cnt(Kazu0) = i + 3 * i Then

            PutTeki1_1_Arm_R_V5_Val1_0_0(Kazu0, i)

        End If

    End Sub
    ''' <summary>
    ''' Fires a five-shot fan: slot i in each of the five 20-slot blocks. Each block has a different
    ''' base angle in Put, so one match sends five entries 5 degrees apart.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_Arm_R_V5_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

        ' A counter of 5*i means slot group 1 fires at 5, group 2 at 10, and so on up to group 19
        ' at 95.
        If ch_Teki1_1_Arm_R_V5_Val1_0_0_cnt(Kazu0) = 5 * i Then

            PutTeki1_1_Arm_R_V5_Val1_0_0(Kazu0, i)
            PutTeki1_1_Arm_R_V5_Val1_0_0(Kazu0, 20 + i)
            PutTeki1_1_Arm_R_V5_Val1_0_0(Kazu0, 40 + i)
            PutTeki1_1_Arm_R_V5_Val1_0_0(Kazu0, 60 + i)
            PutTeki1_1_Arm_R_V5_Val1_0_0(Kazu0, 80 + i)

        End If

    End Sub
    ''' <summary>
    ''' Call once per tick for a row. The counter is raised before matching, so it is at least 1
    ''' when tested, and i = 0 (counter 0) never matches here.
    ''' </summary>
    Private Sub SetTeki1_1_Arm_R_V5_Val1_0_0(ByVal Kazu0 As Integer)

        ch_Teki1_1_Arm_R_V5_Val1_0_0_cnt(Kazu0) += 1

        If m_Back_No = 2 Then
            If Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn5Teki1_1_Arm_R_V5_Val1_0_0(Kazu0, i)
                Next i
                ' The reset comes after the loop, so the volley at 95 still fires. The cycle
                ' repeats every 95 calls with 19 volleys. A slot whose earlier shot is still live
                ' when its turn returns is skipped by Put.
                If ch_Teki1_1_Arm_R_V5_Val1_0_0_cnt(Kazu0) >= 95 Then ch_Teki1_1_Arm_R_V5_Val1_0_0_cnt(Kazu0) = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' Advances every live entry by its speed along dr, retires entries that leave the bounds, and
    ''' tests the rest against the ch_Jiki1_1 box.
    ''' </summary>
    Private Sub MoveTeki1_1_Arm_R_V5_Val1_0_0()
        For i = 0 To 64
            For j = 0 To 99

                If ch_Teki1_1_Arm_R_V5_Val1_0_0_active(i, j) = 1 Then
                    ch_Teki1_1_Arm_R_V5_Val1_0_0_x(i, j) += ch_Teki1_1_Arm_R_V5_Val1_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_Arm_R_V5_Val1_0_0_dr(i, j))
                    ch_Teki1_1_Arm_R_V5_Val1_0_0_y(i, j) += ch_Teki1_1_Arm_R_V5_Val1_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_Arm_R_V5_Val1_0_0_dr(i, j))
                    ' The bounds reach 130 pixels past the left and right edges and 60 above and
                    ' below. This lets a rotated sprite leave the view completely before it is
                    ' retired.
                    If ch_Teki1_1_Arm_R_V5_Val1_0_0_x(i, j) <= -130 Or ch_Teki1_1_Arm_R_V5_Val1_0_0_x(i, j) >= B640 + WG * 2 + 130 Or
                       ch_Teki1_1_Arm_R_V5_Val1_0_0_y(i, j) <= -60 Or ch_Teki1_1_Arm_R_V5_Val1_0_0_y(i, j) >= B720 + 60 Then
                        ' A retired entry goes back to the parking values and zero speed. Its dr
                        ' is left as it was, so Put must set the heading again before reuse.
                        ch_Teki1_1_Arm_R_V5_Val1_0_0_x(i, j) = B640 + 850 * 3
                        ch_Teki1_1_Arm_R_V5_Val1_0_0_y(i, j) = (B720 - 10) / 2
                        ch_Teki1_1_Arm_R_V5_Val1_0_0_dx(i, j) = 0
                        ch_Teki1_1_Arm_R_V5_Val1_0_0_dy(i, j) = 0
                        ch_Teki1_1_Arm_R_V5_Val1_0_0_active(i, j) = 0
                    End If
                    ' Parked entries have x far to the right and cannot fall inside the box below.
                    ' The x > 0 test only skips entries left of the view.
                    If ch_Teki1_1_Arm_R_V5_Val1_0_0_x(i, j) > 0 Then
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box spans Px+20 to Px+50 (30 wide) and Py+30 to Py+70 (40
                            ' tall). Only the entry's centre point is tested, not its image size.
                            If ch_Teki1_1_Arm_R_V5_Val1_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_Arm_R_V5_Val1_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_Arm_R_V5_Val1_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_Arm_R_V5_Val1_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
                                    ' Only the player flag is set. The shot stays active and keeps
                                    ' moving.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If

            Next j
        Next i

    End Sub

    ''' <summary>
    ''' Draws live Val1 entries only for m_Back_No 2 and row 56, the only case where Put sets their
    ''' position and heading.
    ''' </summary>
    Private Sub DrawTeki1_1_Arm_R_V5_Val1_0_0(ByVal CanvasWork As Bitmap)

        If m_Back_No = 2 Then
            For i = 56 To 56
                For j = 0 To 99
                    If ch_Teki1_1_Arm_R_V5_Val1_0_0_active(i, j) = 1 Then
                        Dim gc As Graphics
                        Dim matrix As New System.Drawing.Drawing2D.Matrix
                        ' The same -90 offset as the other draw code applies, so a 90-degree
                        ' heading draws unrotated.
                        matrix.RotateAt(CInt(-90.0 + ch_Teki1_1_Arm_R_V5_Val1_0_0_dr(i, j) * 180.0 / Math.PI), New Point(CInt(ch_Teki1_1_Arm_R_V5_Val1_0_0_x(i, j)), CInt(ch_Teki1_1_Arm_R_V5_Val1_0_0_y(i, j))))
                        gc = Graphics.FromImage(CanvasWork)
                        gc.Transform = matrix
                        matrix.Dispose()
                        ' The 18x44 image is offset by (9, 22) so its centre sits on the rotation
                        ' point.
                        gc.DrawImage(PicSt2_Fbs0_6_Val03.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Arm_R_V5_Val1_0_0_x(i, j) - 9), CInt(ch_Teki1_1_Arm_R_V5_Val1_0_0_y(i, j) - 22)), New Size(18, 44)), New Rectangle(New Point(0, 0), New Size(18, 44)), GraphicsUnit.Pixel)
                        gc.Dispose()
                    End If
                Next j
            Next i
        End If

    End Sub

    ''' <summary>
    ''' Parks and clears a separate array set in the same way as InitTeki1_1_Arm_R_V5_Val1_0_0, but
    ''' with 60 slots per row instead of 100.
    ''' </summary>
    Private Sub InitTeki1_1_Hou_L_V3_Val0_0_0()

        For i = 0 To 64
            For j = 0 To 59
                ch_Teki1_1_Hou_L_V3_Val0_0_0_x(i, j) = B640 + 850 * 3
                ch_Teki1_1_Hou_L_V3_Val0_0_0_y(i, j) = (B720 - 10) / 2
                ch_Teki1_1_Hou_L_V3_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_Hou_L_V3_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_Hou_L_V3_Val0_0_0_dr(i, j) = 0    '方向
                ch_Teki1_1_Hou_L_V3_Val0_0_0_drt(i, j) = 0    '方向回転
                ch_Teki1_1_Hou_L_V3_Val0_0_0_acnt(i, j) = 0   'アクションカウント
                ch_Teki1_1_Hou_L_V3_Val0_0_0_stf(i, j) = 0
                ch_Teki1_1_Hou_L_V3_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_Hou_L_V3_Val0_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_Hou_L_V3_Val0_0_0_active(i, j) = 0
            Next j
            ' Each row's counter is zeroed after that row's slots are cleared.
            ch_Teki1_1_Hou_L_V3_Val0_0_0_cnt(i) = 0

        Next i

    End Sub

End Class
