' Launches, moves, hit-tests and draws rings of bullets held in parallel per-slot arrays, indexed
' by a Kazu0 row (0..64) and a slot Kazu1 (0..107). Set* is called with one Kazu0 and advances
' that row's counter. At fixed counts it calls Put* for a block of 18 slots, and Put* gives each
' slot a spawn point and a heading, then marks it active. MoveTeki1_1_V18_108_En_L_Val2_0_0 and
' DrawTeki1_1_V18_108_En_L_Val2_0_0 act only on active L_Val2 slots. Off-field bullets are parked
' in the same state that InitTeki1_1_V18_108_En_R_Val0_0_0 writes for the R_Val0 arrays. The stage
' comes from m_Back_No, spawn points from the Kazu0 entries of ch_Teki1_1_Px/Py and the Rt1_*
' arrays, and aiming and hits from the ch_Jiki1_1 position.
Option Strict Off
Option Explicit On


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Launches one L_Val2 bullet in slot (Kazu0, Kazu1) with a spawn point, an aimed heading and a
    ''' speed of 12.
    ''' </summary>
    Private Sub PutTeki1_1_V18_108_En_L_Val2_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        ' Only an inactive slot is launched. A slot still in flight is skipped, so a ring fired
        ' while part of the earlier one is on screen comes out with gaps.
        If ch_Teki1_1_V18_108_En_L_Val2_0_0_active(Kazu0, Kazu1) = 0 Then

            If m_Back_No = 1 Then
                If Kazu0 >= 38 And Kazu0 <= 40 Then
                    If Kazu1 >= 0 And Kazu1 <= 107 Then
                        ' With all Rt1 terms at 0 the spawn is (Px - 134, Py - 227), since 43 + 58
                        ' + 33 = 134 and 15 + 29 + 43 + 35 + 105 = 227. The Rt1_2..Rt1_4 terms
                        ' then shift x further left.
                        ch_Teki1_1_V18_108_En_L_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 43 - 58 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - 2.5 * ch_Teki1_1_Rt1_3(Kazu0) - 1.8 * ch_Teki1_1_Rt1_4(Kazu0) - 33
                        ch_Teki1_1_V18_108_En_L_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 29 - 43 - 35 - 105
                    End If
                End If
            End If
            ' Atan2 of the bullet centre (x+5, y+5) minus the point (Px+30, Py+30) points away
            ' from that point, and adding π turns it back toward it. Each slot then adds 20° times
            ' its place in its block of 18, so 18 slots cover 360°. Example: Kazu1 = 40 falls in
            ' 36..53, which adds 4 × 20 = 80°. The heading uses the x and y set just above, so the
            ' position must be set first.
            If Kazu1 >= 0 And Kazu1 <= 17 Then ch_Teki1_1_V18_108_En_L_Val2_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 0)) * Math.PI / 180 + Math.PI + System.Math.Atan2(ch_Teki1_1_V18_108_En_L_Val2_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val2_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            If Kazu1 >= 18 And Kazu1 <= 35 Then ch_Teki1_1_V18_108_En_L_Val2_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 18)) * Math.PI / 180 + Math.PI + System.Math.Atan2(ch_Teki1_1_V18_108_En_L_Val2_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val2_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            If Kazu1 >= 36 And Kazu1 <= 53 Then ch_Teki1_1_V18_108_En_L_Val2_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 36)) * Math.PI / 180 + Math.PI + System.Math.Atan2(ch_Teki1_1_V18_108_En_L_Val2_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val2_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            If Kazu1 >= 54 And Kazu1 <= 71 Then ch_Teki1_1_V18_108_En_L_Val2_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 54)) * Math.PI / 180 + Math.PI + System.Math.Atan2(ch_Teki1_1_V18_108_En_L_Val2_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val2_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            If Kazu1 >= 72 And Kazu1 <= 89 Then ch_Teki1_1_V18_108_En_L_Val2_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 72)) * Math.PI / 180 + Math.PI + System.Math.Atan2(ch_Teki1_1_V18_108_En_L_Val2_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val2_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            If Kazu1 >= 90 And Kazu1 <= 107 Then ch_Teki1_1_V18_108_En_L_Val2_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 90)) * Math.PI / 180 + Math.PI + System.Math.Atan2(ch_Teki1_1_V18_108_En_L_Val2_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_L_Val2_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))

            ' Equal dx and dy make each Move call step 12 units along dr.
            ch_Teki1_1_V18_108_En_L_Val2_0_0_dx(Kazu0, Kazu1) = 12
            ch_Teki1_1_V18_108_En_L_Val2_0_0_dy(Kazu0, Kazu1) = 12
            ch_Teki1_1_V18_108_En_L_Val2_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_L_Val2_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_L_Val2_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_V18_108_En_L_Val2_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_L_Val2_0_0_bonbon_cnt(Kazu0, Kazu1) = 0

            ' Active is set last, once position and heading are in place. Move and Draw only touch
            ' slots whose flag is 1.
            ch_Teki1_1_V18_108_En_L_Val2_0_0_active(Kazu0, Kazu1) = 1
        End If

    End Sub

    ''' <summary>
    ''' Drives the L_Val2 firing timer for one Kazu0, and only in stage 1 for Kazu0 38..40.
    ''' </summary>
    Private Sub SetTeki1_1_V18_108_En_L_Val2_0_0(ByVal Kazu0 As Integer)

        Dim i As Integer

        If m_Back_No = 1 And (Kazu0 >= 38 And Kazu0 <= 40) Then

            ' One counter per Kazu0 is shared by all six blocks of that row.
            ch_Teki1_1_V18_108_En_L_Val2_0_0_cnt(Kazu0) += 1

            ' Blocks fire at counts 10, 15, 30, 35, 50 and 55, which gives three pairs of rings 5
            ' calls apart, with pairs starting 20 calls apart. Each block has its own 18 slots, so
            ' rings in flight together never share a slot.
            If ch_Teki1_1_V18_108_En_L_Val2_0_0_cnt(Kazu0) = 10 Then
                For i = 0 To 17
                    PutTeki1_1_V18_108_En_L_Val2_0_0(Kazu0, i)
                Next i
            End If
            If ch_Teki1_1_V18_108_En_L_Val2_0_0_cnt(Kazu0) = 15 Then
                For i = 18 To 35
                    PutTeki1_1_V18_108_En_L_Val2_0_0(Kazu0, i)
                Next i
            End If
            If ch_Teki1_1_V18_108_En_L_Val2_0_0_cnt(Kazu0) = 30 Then
                For i = 36 To 53
                    PutTeki1_1_V18_108_En_L_Val2_0_0(Kazu0, i)
                Next i
            End If
            If ch_Teki1_1_V18_108_En_L_Val2_0_0_cnt(Kazu0) = 35 Then
                For i = 54 To 71
                    PutTeki1_1_V18_108_En_L_Val2_0_0(Kazu0, i)
                Next i
            End If
            If ch_Teki1_1_V18_108_En_L_Val2_0_0_cnt(Kazu0) = 50 Then
                For i = 72 To 89
                    PutTeki1_1_V18_108_En_L_Val2_0_0(Kazu0, i)
                Next i
            End If
            If ch_Teki1_1_V18_108_En_L_Val2_0_0_cnt(Kazu0) = 55 Then
                For i = 90 To 107
                    PutTeki1_1_V18_108_En_L_Val2_0_0(Kazu0, i)
                Next i
            End If


            ' Both branches wrap the same way. When the count reaches 200 it becomes 0 and the
            ' next call makes it 1, so the pattern repeats every 200 calls with counts 56..199
            ' idle.
            If Kazu0 = 54 Or Kazu0 = 55 Then
                If ch_Teki1_1_V18_108_En_L_Val2_0_0_cnt(Kazu0) >= 200 Then
                    ch_Teki1_1_V18_108_En_L_Val2_0_0_cnt(Kazu0) = 0
                End If
            Else
                If ch_Teki1_1_V18_108_En_L_Val2_0_0_cnt(Kazu0) >= 200 Then
                    ch_Teki1_1_V18_108_En_L_Val2_0_0_cnt(Kazu0) = 0
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Steps every active L_Val2 slot in all 65 × 108 positions, whatever the stage, then checks it
    ''' for leaving the field and for a hit.
    ''' </summary>
    Private Sub MoveTeki1_1_V18_108_En_L_Val2_0_0()

        Dim i As Integer
        Dim j As Integer


        For i = 0 To 64
            For j = 0 To 107

                If ch_Teki1_1_V18_108_En_L_Val2_0_0_active(i, j) = 1 Then

                    ' Per call x gains dx·cos(dr) and y gains dy·sin(dr). With dr = 0, x grows by
                    ' 12. With dr = π/2, y grows by 12.
                    ch_Teki1_1_V18_108_En_L_Val2_0_0_x(i, j) += ch_Teki1_1_V18_108_En_L_Val2_0_0_dx(i, j) * System.Math.Cos(ch_Teki1_1_V18_108_En_L_Val2_0_0_dr(i, j))
                    ch_Teki1_1_V18_108_En_L_Val2_0_0_y(i, j) += ch_Teki1_1_V18_108_En_L_Val2_0_0_dy(i, j) * System.Math.Sin(ch_Teki1_1_V18_108_En_L_Val2_0_0_dr(i, j))


                    ' A bullet is removed once it is more than 130 past either side edge (width
                    ' B640 + WG * 2) or more than 60 above the top or below B720. It is then
                    ' parked far right at B640 + 2550 with zero speed.
                    If ch_Teki1_1_V18_108_En_L_Val2_0_0_x(i, j) <= -130 Or ch_Teki1_1_V18_108_En_L_Val2_0_0_x(i, j) >= B640 + WG * 2 + 130 Or ch_Teki1_1_V18_108_En_L_Val2_0_0_y(i, j) <= -60 Or ch_Teki1_1_V18_108_En_L_Val2_0_0_y(i, j) >= B720 + 60 Then
                        ' These parked values equal InitTeki1_1_V18_108_En_R_Val0_0_0's reset
                        ' values, and active = 0 lets Put relaunch the slot.
                        ch_Teki1_1_V18_108_En_L_Val2_0_0_x(i, j) = B640 + 2550
                        ch_Teki1_1_V18_108_En_L_Val2_0_0_y(i, j) = ((B720 - 10) / 2)
                        ch_Teki1_1_V18_108_En_L_Val2_0_0_dx(i, j) = 0
                        ch_Teki1_1_V18_108_En_L_Val2_0_0_dy(i, j) = 0
                        ch_Teki1_1_V18_108_En_L_Val2_0_0_active(i, j) = 0
                    End If

                    ' The hit test uses the bullet centre (x+5, y+5) against a 30-wide, 40-tall
                    ' box from (Px+20, Py+30) to (Px+50, Py+70). It runs only while
                    ' ch_Jiki1_1_Active is 1 and BonBon is 0, so once BonBon is set no further hit
                    ' registers. A bullet that hits stays active.
                    If ch_Teki1_1_V18_108_En_L_Val2_0_0_x(i, j) > 0 Then
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_V18_108_En_L_Val2_0_0_x(i, j) + 5 >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_V18_108_En_L_Val2_0_0_x(i, j) + 5 <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_V18_108_En_L_Val2_0_0_y(i, j) + 5 >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_V18_108_En_L_Val2_0_0_y(i, j) + 5 <= ch_Jiki1_1_Py + 70 Then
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
    ''' Draws active L_Val2 bullets for stage 1, rows 38..40, each rotated to its heading.
    ''' </summary>
    Private Sub DrawTeki1_1_V18_108_En_L_Val2_0_0(ByVal CanvasWork As Bitmap)

        Dim i As Integer
        Dim j As Integer

        If m_Back_No = 1 Then
            For i = 38 To 40
                For j = 0 To 107
                    If ch_Teki1_1_V18_108_En_L_Val2_0_0_active(i, j) = 1 Then
                        Dim rect As System.Drawing.Drawing2D.Matrix
                        rect = New System.Drawing.Drawing2D.Matrix
                        ' dr is turned into degrees, lowered by 90 and rounded by CInt. Example:
                        ' dr = π gives a 90° turn, and dr = π/2 gives none. The pivot is (x, y),
                        ' the centre of the drawn image, so the sprite turns in place.
                        rect.RotateAt(CInt(-90 + ch_Teki1_1_V18_108_En_L_Val2_0_0_dr(i, j) * 180 / System.Math.PI), New Point(CInt(ch_Teki1_1_V18_108_En_L_Val2_0_0_x(i, j)), CInt(ch_Teki1_1_V18_108_En_L_Val2_0_0_y(i, j))))
                        ' Each bullet gets its own Graphics with its own transform. Both are
                        ' disposed after drawing, so no rotation carries over to the next bullet.
                        Dim gra As Graphics = Graphics.FromImage(CanvasWork)
                        gra.Transform = rect

                        If i >= 38 And i <= 40 Then
                            ' The 14×40 top-left region of PicSt1_Sfs2_9_Val01's image is drawn
                            ' centred on (x, y), while the hit test above centres the bullet at
                            ' (x+5, y+5).
                            gra.DrawImage(PicSt1_Sfs2_9_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V18_108_En_L_Val2_0_0_x(i, j) - (14 / 2)), CInt(ch_Teki1_1_V18_108_En_L_Val2_0_0_y(i, j) - (40 / 2))), New Size(14, 40)), New Rectangle(New Point(0, 0), New Size(14, 40)), System.Drawing.GraphicsUnit.Pixel)
                        End If
                        gra.Dispose()
                        rect.Dispose()
                    End If
                Next j
            Next i
        End If

    End Sub


    ''' <summary>
    ''' Puts every R_Val0 slot of all 65 × 108 in the parked, motionless, inactive state and zeroes
    ''' each row counter. Put launches only slots left at active = 0, and Set's schedule starts from
    ''' a counter of 0.
    ''' </summary>
    Private Sub InitTeki1_1_V18_108_En_R_Val0_0_0()
        Dim i As Integer
        Dim j As Integer
        For i = 0 To 64
            For j = 0 To 107
                ch_Teki1_1_V18_108_En_R_Val0_0_0_x(i, j) = B640 + 2550
                ch_Teki1_1_V18_108_En_R_Val0_0_0_y(i, j) = ((B720 - 10) / 2)
                ch_Teki1_1_V18_108_En_R_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_V18_108_En_R_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(i, j) = 0
                ch_Teki1_1_V18_108_En_R_Val0_0_0_drt(i, j) = 0
                ch_Teki1_1_V18_108_En_R_Val0_0_0_acnt(i, j) = 0
                ch_Teki1_1_V18_108_En_R_Val0_0_0_stf(i, j) = 0
                ch_Teki1_1_V18_108_En_R_Val0_0_0_bonbon(i, j) = 0

                ch_Teki1_1_V18_108_En_R_Val0_0_0_bonbon_cnt(i, j) = 0

                ch_Teki1_1_V18_108_En_R_Val0_0_0_active(i, j) = 0
            Next j
            ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(i) = 0
        Next i
    End Sub

    ''' <summary>
    ''' Launches one R_Val0 bullet like the L_Val2 version, but the spawn point depends on the stage
    ''' (m_Back_No 1 to 3) and the Kazu0 range.
    ''' </summary>
    Private Sub PutTeki1_1_V18_108_En_R_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        If ch_Teki1_1_V18_108_En_R_Val0_0_0_active(Kazu0, Kazu1) = 0 Then

            If m_Back_No = 1 Then
                If Kazu0 >= 31 And Kazu0 <= 37 Then
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.9 * ch_Teki1_1_Rt1_2(Kazu0) + 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 60
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 25 - 38 + 70 - 7 * ch_Teki1_1_Rt1_4(Kazu0)
                End If
                If Kazu0 >= 38 And Kazu0 <= 40 Then
                    ' The cos/sin terms add a point on a radius-200 circle around the base offset,
                    ' at angle (90 - 0.9·Rt1_10)°. Example: Rt1_10 = 0 gives an offset of (0,
                    ' +200), and Rt1_10 = 100 gives (200, 0).
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 1.8 * ch_Teki1_1_Rt1_4(Kazu0) + 49 + 45 + 200 * System.Math.Cos((90 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 29 - 43 - 35 + 35 + 101 + 200 * System.Math.Sin((90 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                End If
                If Kazu0 >= 41 And Kazu0 <= 43 Then
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 40 + 55 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.2 * ch_Teki1_1_Rt1_3(Kazu0) + 110
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 164
                End If

                ' Kazu0 56 has its own spawn formula in each of stages 1, 2 and 3.
                If Kazu0 = 56 Then
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 2.3 * ch_Teki1_1_Rt1_2(Kazu0) + 2.2 * ch_Teki1_1_Rt1_3(Kazu0) + 79 + 90
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 53 - 67 - 115
                End If
            End If

            If m_Back_No = 2 Then
                If Kazu0 = 15 Then
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 + 80 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 3.3 * ch_Teki1_1_Rt1_3(Kazu0) + 4.6 * ch_Teki1_1_Rt1_4(Kazu0) + 38 + 160
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 31 - 47 + 29 + 39 + 40
                End If
                If Kazu0 >= 37 And Kazu0 <= 40 Then
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 + 1.5 * ch_Teki1_1_Rt1_2(Kazu0) + 5.7 * ch_Teki1_1_Rt1_3(Kazu0) + 80
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 55 - 83 + 63
                End If
                If Kazu0 >= 41 And Kazu0 <= 48 Then
                    ' Same circle scheme with radius 180 and angle (90 - 1.3·Rt1_10)°, so Rt1_10 =
                    ' 0 adds (0, +180).
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.4 * ch_Teki1_1_Rt1_2(Kazu0) + 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 2.3 * ch_Teki1_1_Rt1_4(Kazu0) + 26 + 32 + 30 + 180 * System.Math.Cos((90 - 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 32 - 34 - 27 + 32 + 98 + 180 * System.Math.Sin((90 - 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                End If
                If Kazu0 = 56 Then
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 + 60 + ch_Teki1_1_Rt1_2(Kazu0) + 2 * ch_Teki1_1_Rt1_3(Kazu0) + 120
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 23 - 44 + 14 - 193
                End If
            End If

            If m_Back_No = 3 Then
                If Kazu0 >= 36 And Kazu0 <= 40 Then
                    ' Radius 180 again, with the angle falling by 1.1° per unit of Rt1_10.
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 17 + 32 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 2.2 * ch_Teki1_1_Rt1_3(Kazu0) + 39 + 17 + 32 + 180 * System.Math.Cos((90 - 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 45 + 20 + 95 + 180 * System.Math.Sin((90 - 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                End If
                If Kazu0 = 44 Or Kazu0 = 45 Then
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 41 + 56 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 3.2 * ch_Teki1_1_Rt1_4(Kazu0) + 70 + 112
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 14 - 37 - 60 - 60
                End If
                If Kazu0 = 56 Then
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 + 35 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 3.3 * ch_Teki1_1_Rt1_3(Kazu0) + 60 - 25 + 60
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 30 - 26 + 133 + 80
                End If
            End If

            ' The heading is computed exactly as in the L_Val2 Put: the first slot of each block
            ' aims at (Px+30, Py+30) and the others step by 20°.
            If Kazu1 >= 0 And Kazu1 <= 17 Then ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 0)) * Math.PI / 180 + Math.PI + System.Math.Atan2(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            If Kazu1 >= 18 And Kazu1 <= 35 Then ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 18)) * Math.PI / 180 + Math.PI + System.Math.Atan2(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            If Kazu1 >= 36 And Kazu1 <= 53 Then ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 36)) * Math.PI / 180 + Math.PI + System.Math.Atan2(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            If Kazu1 >= 54 And Kazu1 <= 71 Then ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 54)) * Math.PI / 180 + Math.PI + System.Math.Atan2(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            If Kazu1 >= 72 And Kazu1 <= 89 Then ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 72)) * Math.PI / 180 + Math.PI + System.Math.Atan2(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))
            If Kazu1 >= 90 And Kazu1 <= 107 Then ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(Kazu0, Kazu1) = (20 * (Kazu1 - 90)) * Math.PI / 180 + Math.PI + System.Math.Atan2(ch_Teki1_1_V18_108_En_R_Val0_0_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V18_108_En_R_Val0_0_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 30))

            ' A speed of 12 on both axes, as for L_Val2.
            ch_Teki1_1_V18_108_En_R_Val0_0_0_dx(Kazu0, Kazu1) = 12
            ch_Teki1_1_V18_108_En_R_Val0_0_0_dy(Kazu0, Kazu1) = 12

            ch_Teki1_1_V18_108_En_R_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_R_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V18_108_En_R_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_V18_108_En_R_Val0_0_0_bonbon(Kazu0, Kazu1) = 0

            ch_Teki1_1_V18_108_En_R_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0

            ' Activation comes last, after position and heading.
            ch_Teki1_1_V18_108_En_R_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If

    End Sub

    ''' <summary>
    ''' Drives the R_Val0 firing timer for one Kazu0, gated by the stage.
    ''' </summary>
    Private Sub SetTeki1_1_V18_108_En_R_Val0_0_0(ByVal Kazu0 As Integer)

        Dim i As Integer

        ' In VB, And binds tighter than Or, so each stage clause reads as ranges or single rows.
        ' These sets match the rows Put positions for that stage. Example: stage 1 takes 31..43 or
        ' 56, covering Put's 31..37, 38..40, 41..43 and 56.
        If (m_Back_No = 1 And (Kazu0 >= 31 And Kazu0 <= 43 Or Kazu0 = 56)) Or (m_Back_No = 2 And (Kazu0 = 15 Or Kazu0 >= 37 And Kazu0 <= 48 Or Kazu0 = 56)) Or (m_Back_No = 3 And (Kazu0 >= 36 And Kazu0 <= 40 Or Kazu0 = 44 Or Kazu0 = 45 Or Kazu0 = 56)) Then

            ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) += 1

            ' Same schedule as L_Val2: blocks of 18 at counts 10, 15, 30, 35, 50 and 55.
            If ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) = 10 Then
                For i = 0 To 17
                    PutTeki1_1_V18_108_En_R_Val0_0_0(Kazu0, i)
                Next i
            End If
            If ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) = 15 Then
                For i = 18 To 35
                    PutTeki1_1_V18_108_En_R_Val0_0_0(Kazu0, i)
                Next i
            End If
            If ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) = 30 Then
                For i = 36 To 53
                    PutTeki1_1_V18_108_En_R_Val0_0_0(Kazu0, i)
                Next i
            End If
            If ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) = 35 Then
                For i = 54 To 71
                    PutTeki1_1_V18_108_En_R_Val0_0_0(Kazu0, i)
                Next i
            End If
            If ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) = 50 Then
                For i = 72 To 89
                    PutTeki1_1_V18_108_En_R_Val0_0_0(Kazu0, i)
                Next i
            End If
            If ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) = 55 Then
                For i = 90 To 107
                    PutTeki1_1_V18_108_En_R_Val0_0_0(Kazu0, i)
                Next i
            End If


            ' The counter wraps to 0 on reaching 200 in both branches, giving a 200-call cycle per
            ' Kazu0.
            If Kazu0 = 54 Or Kazu0 = 55 Then
                If ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) >= 200 Then
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) = 0
                End If
            Else
                If ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) >= 200 Then
                    ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If

        End If

    End Sub

End Class
