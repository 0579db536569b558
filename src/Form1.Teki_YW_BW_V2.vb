' Runs a group of sprite objects held in 65-by-40 slot arrays, where the first index is a row tied
' to one parent enemy (ch_Teki1_1_Px/Py) and the current stage (m_Back_No 1 to 3) picks the rows
' in use and their sprites, while slots 0–19 and 20–39 form mirrored left and right wings.
' SetTeki1_1_YW_BW_V2_Val0_0_0 advances a per-row tick counter and launches a left/right pair
' every five ticks through PutTeki1_1_YW_BW_V2_Val0_0_0, which places each object on an arc around
' its parent and gives it speed and heading. Each frame MoveTeki1_1_YW_V2_Val0_0_0 steers,
' advances, retires off-screen objects and tests them against the ch_Jiki1_1 box, and
' DrawTeki1_1_YW_V2_Val0_0_0 paints them rotated to their heading. Move and Draw work on the
' ch_Teki1_1_YW_V2 arrays, while Init, Put, Set and the turning routine here work on the
' ch_Teki1_1_YW_BW_V2 arrays.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Drawing2D

Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Per-frame update: for every active slot it hands steering parameters to
    ''' Move_Ptn_No1_Teki1_1_YW_V2_Val0_0_0 (start angle in degrees, then two turn rates), advances
    ''' the position along dr, parks the slot once it leaves the play area, and raises
    ''' ch_Jiki1_1_BonBon on overlap.
    ''' </summary>
    Private Sub MoveTeki1_1_YW_V2_Val0_0_0()
        Dim i As Integer
        Dim ir As Integer

        ' All 65 rows and 40 slots are scanned; rows that no stage branch below names still move
        ' in a straight line on their current dr.
        For i = 0 To 64
            For ir = 0 To 39
                If ch_Teki1_1_YW_V2_Val0_0_0_active(i, ir) = 1 Then
                    If m_Back_No = 1 Then
                        ' Left-wing slots start at 180 degrees and right-wing slots at 0 degrees
                        ' with turn rates of opposite sign, so the two wings mirror each other.
                        If i >= 38 And i <= 40 Then
                            If ir >= 0 And ir <= 19 Then Call Move_Ptn_No1_Teki1_1_YW_V2_Val0_0_0(i, ir, 180, -5.5, -0.9)
                            If ir >= 20 And ir <= 39 Then Call Move_Ptn_No1_Teki1_1_YW_V2_Val0_0_0(i, ir, 000, +5.5, +0.9)
                        End If
                        If i = 41 Then
                            If ir >= 0 And ir <= 19 Then Call Move_Ptn_No1_Teki1_1_YW_V2_Val0_0_0(i, ir, 220, -6.5, -0.9)
                            If ir >= 20 And ir <= 39 Then Call Move_Ptn_No1_Teki1_1_YW_V2_Val0_0_0(i, ir, 320, +6.5, +0.9)
                        End If
                        ' Row 42 passes positive turn rates to both wings and row 43 negative ones
                        ' to both, so in those rows both wings curve the same way instead of
                        ' mirroring.
                        If i = 42 Then
                            If ir >= 0 And ir <= 19 Then Call Move_Ptn_No1_Teki1_1_YW_V2_Val0_0_0(i, ir, 220, +6.5, +1.6)
                            If ir >= 20 And ir <= 39 Then Call Move_Ptn_No1_Teki1_1_YW_V2_Val0_0_0(i, ir, 320, +6.5, +0.9)
                        End If
                        If i = 43 Then
                            If ir >= 0 And ir <= 19 Then Call Move_Ptn_No1_Teki1_1_YW_V2_Val0_0_0(i, ir, 220, -6.5, -0.9)
                            If ir >= 20 And ir <= 39 Then Call Move_Ptn_No1_Teki1_1_YW_V2_Val0_0_0(i, ir, 320, -6.5, -1.6)
                        End If
                    End If
                    If m_Back_No = 2 Then
                        ' Stage 2 gives rows 15 and 41 to 48 the same mirrored 180/0 degree
                        ' pattern that stage 1 gives rows 38 to 40.
                        If i = 15 Or (i >= 41 And i <= 48) Then
                            If ir >= 0 And ir <= 19 Then Call Move_Ptn_No1_Teki1_1_YW_V2_Val0_0_0(i, ir, 180, -5.5, -0.9)
                            If ir >= 20 And ir <= 39 Then Call Move_Ptn_No1_Teki1_1_YW_V2_Val0_0_0(i, ir, 000, +5.5, +0.9)
                        End If
                    End If
                    If m_Back_No = 3 Then
                        If i = 28 Or i = 31 Or (i >= 36 And i <= 40) Then
                            If ir >= 0 And ir <= 19 Then Call Move_Ptn_No1_Teki1_1_YW_V2_Val0_0_0(i, ir, 180, -5.5, -0.9)
                            If ir >= 20 And ir <= 39 Then Call Move_Ptn_No1_Teki1_1_YW_V2_Val0_0_0(i, ir, 000, +5.5, +0.9)
                        End If
                        ' Rows 29, 32 and 34 turn both wings by the positive rates and rows 30, 33
                        ' and 35 by the negative ones, so these rows sweep to one side rather than
                        ' spreading apart.
                        If i = 29 Or i = 32 Or i = 34 Then
                            If ir >= 0 And ir <= 19 Then Call Move_Ptn_No1_Teki1_1_YW_V2_Val0_0_0(i, ir, 180, +7.5, +1.9)
                            If ir >= 20 And ir <= 39 Then Call Move_Ptn_No1_Teki1_1_YW_V2_Val0_0_0(i, ir, 000, +7.5, +1.9)
                        End If
                        If i = 30 Or i = 33 Or i = 35 Then
                            If ir >= 0 And ir <= 19 Then Call Move_Ptn_No1_Teki1_1_YW_V2_Val0_0_0(i, ir, 180, -7.5, -1.9)
                            If ir >= 20 And ir <= 39 Then Call Move_Ptn_No1_Teki1_1_YW_V2_Val0_0_0(i, ir, 000, -7.5, -1.9)
                        End If
                        If i = 41 Or i = 44 Or i = 45 Then
                            If ir >= 0 And ir <= 19 Then Call Move_Ptn_No1_Teki1_1_YW_V2_Val0_0_0(i, ir, 220, -6.5, -0.9)
                            If ir >= 20 And ir <= 39 Then Call Move_Ptn_No1_Teki1_1_YW_V2_Val0_0_0(i, ir, 320, +6.5, +0.9)
                        End If
                        If i = 42 Then
                            If ir >= 0 And ir <= 19 Then Call Move_Ptn_No1_Teki1_1_YW_V2_Val0_0_0(i, ir, 220, +6.5, +1.6)
                            If ir >= 20 And ir <= 39 Then Call Move_Ptn_No1_Teki1_1_YW_V2_Val0_0_0(i, ir, 320, +6.5, +0.9)
                        End If
                        If i = 43 Then
                            If ir >= 0 And ir <= 19 Then Call Move_Ptn_No1_Teki1_1_YW_V2_Val0_0_0(i, ir, 220, -6.5, -0.9)
                            If ir >= 20 And ir <= 39 Then Call Move_Ptn_No1_Teki1_1_YW_V2_Val0_0_0(i, ir, 320, -6.5, -1.6)
                        End If
                    End If
                    ' Polar step with separate x and y speeds: with dr at 270 degrees and dx = dy
                    ' = 14, cos gives 0 and sin gives -1, so x is unchanged and y falls by 14 each
                    ' frame.
                    ch_Teki1_1_YW_V2_Val0_0_0_x(i, ir) += ch_Teki1_1_YW_V2_Val0_0_0_dx(i, ir) * Math.Cos(ch_Teki1_1_YW_V2_Val0_0_0_dr(i, ir))
                    ch_Teki1_1_YW_V2_Val0_0_0_y(i, ir) += ch_Teki1_1_YW_V2_Val0_0_0_dy(i, ir) * Math.Sin(ch_Teki1_1_YW_V2_Val0_0_0_dr(i, ir))

                    ' The area is the canvas widened by 330 pixels on each side horizontally (B640
                    ' + WG * 2 on the right) and by 60 pixels vertically; crossing any edge
                    ' retires the object.
                    If ch_Teki1_1_YW_V2_Val0_0_0_x(i, ir) <= (-330) Or ch_Teki1_1_YW_V2_Val0_0_0_x(i, ir) >= B640 + WG * 2 + (+330) Or ch_Teki1_1_YW_V2_Val0_0_0_y(i, ir) <= (-60) Or ch_Teki1_1_YW_V2_Val0_0_0_y(i, ir) >= B720 + (+60) Then
                        ' Retired slots go to the same parking spot Init uses, far to the right,
                        ' with zero speed, so Put can reuse them.
                        ch_Teki1_1_YW_V2_Val0_0_0_x(i, ir) = B640 + 2550
                        ch_Teki1_1_YW_V2_Val0_0_0_y(i, ir) = (B720 - 10) / 2
                        ch_Teki1_1_YW_V2_Val0_0_0_dx(i, ir) = 0
                        ch_Teki1_1_YW_V2_Val0_0_0_dy(i, ir) = 0
                        ch_Teki1_1_YW_V2_Val0_0_0_active(i, ir) = 0
                    End If
                    ' The hit test still runs after a retirement in this same pass, but it only
                    ' looks at slots with a positive x.
                    If ch_Teki1_1_YW_V2_Val0_0_0_x(i, ir) > 0 Then
                        ' The flag is only raised while the player is active and not already hit;
                        ' nothing here clears it again.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' Hit box relative to the player origin: x from Px + 20 to Px + 50 and
                            ' y from Py + 30 to Py + 70, bounds included.
                            If (ch_Teki1_1_YW_V2_Val0_0_0_x(i, ir) >= ch_Jiki1_1_Px + (+20) And ch_Teki1_1_YW_V2_Val0_0_0_x(i, ir) <= ch_Jiki1_1_Px + (+50)) Then
                                If (ch_Teki1_1_YW_V2_Val0_0_0_y(i, ir) >= ch_Jiki1_1_Py + (+30) And ch_Teki1_1_YW_V2_Val0_0_0_y(i, ir) <= ch_Jiki1_1_Py + (+70)) Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next ir
        Next i
    End Sub

    ''' <summary>
    ''' Paints each active object of the current stage's rows onto CanvasWork, rotated to its
    ''' heading, with one sprite image per row range.
    ''' </summary>
    Private Sub DrawTeki1_1_YW_V2_Val0_0_0(ByVal CanvasWork As Bitmap)
        Dim g As Graphics
        Dim ie0 As Integer
        Dim ie1 As Integer
        Dim matrix1 As Matrix

        If m_Back_No = 1 Then
            For ie0 = 38 To 43
                For ie1 = 0 To 39
                    If ch_Teki1_1_YW_V2_Val0_0_0_active(ie0, ie1) = 1 Then
                        matrix1 = New Matrix()
                        ' dr is in radians; the sprite art points along -90 degrees, so for
                        ' example dr = 270 degrees gives CInt(180) and the sprite is drawn turned
                        ' upside down. New Point takes integers, so with Option Strict Off the
                        ' coordinates are rounded implicitly.
                        matrix1.RotateAt(CInt(-90 + (ch_Teki1_1_YW_V2_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI)), New Point(ch_Teki1_1_YW_V2_Val0_0_0_x(ie0, ie1), ch_Teki1_1_YW_V2_Val0_0_0_y(ie0, ie1)))

                        ' A new Graphics is made for each object so the rotation matrix applies to
                        ' that sprite alone.
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix1

                        ' The target rectangle is offset by half the sprite size (13 and 19 for a
                        ' 26 by 38 image), so the sprite is centred on the rotation point and
                        ' turns about its own middle.
                        If ie0 >= 38 And ie0 <= 40 Then g.DrawImage(PicSt1_Sfs2_8_Val00.Image, New Rectangle(New Point(ch_Teki1_1_YW_V2_Val0_0_0_x(ie0, ie1) - (13), ch_Teki1_1_YW_V2_Val0_0_0_y(ie0, ie1) - (19)), New Size(26, 38)), New Rectangle(New Point(0, 0), New Size(26, 38)), GraphicsUnit.Pixel)
                        If ie0 >= 41 And ie0 <= 43 Then g.DrawImage(PicSt1_Sfs3_2_Val02.Image, New Rectangle(New Point(ch_Teki1_1_YW_V2_Val0_0_0_x(ie0, ie1) - (14), ch_Teki1_1_YW_V2_Val0_0_0_y(ie0, ie1) - (20)), New Size(28, 40)), New Rectangle(New Point(0, 0), New Size(28, 40)), GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix1.Dispose()
                    End If
                Next ie1
            Next ie0
        End If
        If m_Back_No = 2 Then
            ' Row 15 and rows 41 to 48 use different images, so stage 2 draws them in two separate
            ' passes.
            For ie0 = 15 To 15
                For ie1 = 0 To 39
                    If ch_Teki1_1_YW_V2_Val0_0_0_active(ie0, ie1) = 1 Then
                        matrix1 = New Matrix()
                        matrix1.RotateAt(CInt(-90 + (ch_Teki1_1_YW_V2_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI)), New Point(ch_Teki1_1_YW_V2_Val0_0_0_x(ie0, ie1), ch_Teki1_1_YW_V2_Val0_0_0_y(ie0, ie1)))

                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix1

                        If ie0 = 15 Then g.DrawImage(PicSt2_Sfs0_4_Val03.Image, New Rectangle(New Point(ch_Teki1_1_YW_V2_Val0_0_0_x(ie0, ie1) - (11), ch_Teki1_1_YW_V2_Val0_0_0_y(ie0, ie1) - (26)), New Size(22, 52)), New Rectangle(New Point(0, 0), New Size(22, 52)), GraphicsUnit.Pixel)

                    End If
                Next ie1
            Next ie0

            For ie0 = 41 To 48
                For ie1 = 0 To 39
                    If ch_Teki1_1_YW_V2_Val0_0_0_active(ie0, ie1) = 1 Then
                        matrix1 = New Matrix()
                        matrix1.RotateAt(CInt(-90 + (ch_Teki1_1_YW_V2_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI)), New Point(ch_Teki1_1_YW_V2_Val0_0_0_x(ie0, ie1), ch_Teki1_1_YW_V2_Val0_0_0_y(ie0, ie1)))

                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix1

                        If ie0 >= 41 And ie0 <= 48 Then g.DrawImage(PicSt2_Sfs2_5_Val00.Image, New Rectangle(New Point(ch_Teki1_1_YW_V2_Val0_0_0_x(ie0, ie1) - (34), ch_Teki1_1_YW_V2_Val0_0_0_y(ie0, ie1) - (31)), New Size(68, 62)), New Rectangle(New Point(0, 0), New Size(68, 62)), GraphicsUnit.Pixel)

                    End If
                Next ie1
            Next ie0

        End If
        If m_Back_No = 3 Then
            ' Rows 28 to 45 are split into four image ranges; a row outside every range would be
            ' transformed but not drawn.
            For ie0 = 28 To 45
                For ie1 = 0 To 39
                    If ch_Teki1_1_YW_V2_Val0_0_0_active(ie0, ie1) = 1 Then
                        matrix1 = New Matrix()
                        matrix1.RotateAt(CInt(-90 + (ch_Teki1_1_YW_V2_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI)), New Point(ch_Teki1_1_YW_V2_Val0_0_0_x(ie0, ie1), ch_Teki1_1_YW_V2_Val0_0_0_y(ie0, ie1)))

                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix1

                        If ie0 >= 28 And ie0 <= 35 Then g.DrawImage(PicSt3_HouDai0_3_Val00.Image, New Rectangle(New Point(ch_Teki1_1_YW_V2_Val0_0_0_x(ie0, ie1) - (13), ch_Teki1_1_YW_V2_Val0_0_0_y(ie0, ie1) - (19)), New Size(26, 38)), New Rectangle(New Point(0, 0), New Size(26, 38)), GraphicsUnit.Pixel)
                        If ie0 >= 36 And ie0 <= 40 Then g.DrawImage(PicSt3_Robo0_5_Val01.Image, New Rectangle(New Point(ch_Teki1_1_YW_V2_Val0_0_0_x(ie0, ie1) - (11), ch_Teki1_1_YW_V2_Val0_0_0_y(ie0, ie1) - (23)), New Size(22, 46)), New Rectangle(New Point(0, 0), New Size(22, 46)), GraphicsUnit.Pixel)
                        If ie0 >= 41 And ie0 <= 43 Then g.DrawImage(PicSt3_Sfs0_2_Val03.Image, New Rectangle(New Point(ch_Teki1_1_YW_V2_Val0_0_0_x(ie0, ie1) - (17), ch_Teki1_1_YW_V2_Val0_0_0_y(ie0, ie1) - (24)), New Size(34, 48)), New Rectangle(New Point(0, 0), New Size(34, 48)), GraphicsUnit.Pixel)
                        If ie0 = 44 Or ie0 = 45 Then g.DrawImage(PicSt3_Sfs1_6_Val01.Image, New Rectangle(New Point(ch_Teki1_1_YW_V2_Val0_0_0_x(ie0, ie1) - (11), ch_Teki1_1_YW_V2_Val0_0_0_y(ie0, ie1) - (23)), New Size(22, 46)), New Rectangle(New Point(0, 0), New Size(22, 46)), GraphicsUnit.Pixel)
                    End If
                Next ie1
            Next ie0

        End If

    End Sub

    ''' <summary>
    ''' Parks every slot off-screen to the right at mid-height, clears its motion and state fields,
    ''' marks it inactive and resets each row's launch counter.
    ''' </summary>
    Private Sub InitTeki1_1_YW_BW_V2_Val0_0_0()
		Dim ie0 As Integer
		Dim ie1 As Integer
		
		For ie0 = 0 To 64
			For ie1 = 0 To 39
				ch_Teki1_1_YW_BW_V2_Val0_0_0_x(ie0, ie1) = B640 + 2550
				ch_Teki1_1_YW_BW_V2_Val0_0_0_y(ie0, ie1) = (B720 - 10) / 2
				ch_Teki1_1_YW_BW_V2_Val0_0_0_dx(ie0, ie1) = 0
				ch_Teki1_1_YW_BW_V2_Val0_0_0_dy(ie0, ie1) = 0
				ch_Teki1_1_YW_BW_V2_Val0_0_0_dr(ie0, ie1) = 0
				ch_Teki1_1_YW_BW_V2_Val0_0_0_drt(ie0, ie1) = 0
				ch_Teki1_1_YW_BW_V2_Val0_0_0_acnt(ie0, ie1) = 0
				ch_Teki1_1_YW_BW_V2_Val0_0_0_stf(ie0, ie1) = 0
				ch_Teki1_1_YW_BW_V2_Val0_0_0_bonbon(ie0, ie1) = 0
				ch_Teki1_1_YW_BW_V2_Val0_0_0_bonbon_cnt(ie0, ie1) = 0
				ch_Teki1_1_YW_BW_V2_Val0_0_0_active(ie0, ie1) = 0
			Next ie1
			' The per-row counter is the tick count SetTeki1_1_YW_BW_V2_Val0_0_0 compares against
			' when launching pairs.
			ch_Teki1_1_YW_BW_V2_Val0_0_0_cnt(ie0) = 0
		Next ie0
	End Sub
	
	''' <summary>
	''' Launches the object in row Kazu0, slot Kazu1, only if that slot is inactive, so an object
	''' still in flight is never restarted and a repeated call does nothing.
	''' </summary>
	Private Sub PutTeki1_1_YW_BW_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		If ch_Teki1_1_YW_BW_V2_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 1 Then
                If Kazu0 >= 38 And Kazu0 <= 40 Then
                    ' Slots 0 to 19 make up one wing and slots 20 to 39 the mirrored wing.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Worked example with all Rt1 terms at 0: x = Px - 225 + 240 + 120·cos
                        ' 190° ≈ Px - 103.2, and y = Py - 72 + 120·sin 190° ≈ Py - 92.8. The
                        ' Rt1_2, Rt1_3 and Rt1_4 terms push the left wing further left as they
                        ' grow.
                        ch_Teki1_1_YW_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (105) - (120) - ((0.6) * ch_Teki1_1_Rt1_2(Kazu0)) - ((2.5) * ch_Teki1_1_Rt1_3(Kazu0)) - ((1.8) * ch_Teki1_1_Rt1_4(Kazu0)) + 240 + 120 * Math.Cos((190 + ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_YW_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (15) - (29) - (43) - (35) + 50 + 120 * Math.Sin((190 + ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' Same example for the right wing: x = Px + 15 + 120·cos 350° ≈ Px +
                        ' 133.2, y ≈ Py - 92.8, so the two spawn points sit symmetrically about Px
                        ' + 15, and the Rt1 terms push this wing right.
                        ch_Teki1_1_YW_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (105) + (120) + ((0.6) * ch_Teki1_1_Rt1_2(Kazu0)) + ((2.5) * ch_Teki1_1_Rt1_3(Kazu0)) + ((1.8) * ch_Teki1_1_Rt1_4(Kazu0)) + 120 * Math.Cos((350 + ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_YW_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (15) - (29) - (43) - (35) + 50 + 120 * Math.Sin((350 + ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                    ' Stage 1 launches both wings heading 270 degrees, which the polar step turns
                    ' into straight upward motion.
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_YW_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = (270) * Math.PI / 180
                End If
            End If
            If m_Back_No = 2 Then
                If Kazu0 >= 41 And Kazu0 <= 48 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Stage 2 keeps the centre at Px + 15 (-85 - 100 + 200) but uses y base Py
                        ' - 68, a 130-pixel arc radius and 1.3 times Rt1_10 for the arc angle.
                        ch_Teki1_1_YW_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (85) - (100) - ((0.4) * ch_Teki1_1_Rt1_2(Kazu0)) - ((3.1) * ch_Teki1_1_Rt1_3(Kazu0)) - ((2.3) * ch_Teki1_1_Rt1_4(Kazu0)) + 200 + (130) * Math.Cos((190 + ((1.3) * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180)
                        ch_Teki1_1_YW_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (15) - (32) - (34) - (27) + 40 + (130) * Math.Sin((190 + ((1.3) * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' Mirror of the left-wing stage 2 formula at 350 degrees, with the Rt1
                        ' terms added instead of subtracted.
                        ch_Teki1_1_YW_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (85) + (100) + ((+0.4) * ch_Teki1_1_Rt1_2(Kazu0)) + ((+3.1) * ch_Teki1_1_Rt1_3(Kazu0)) + ((+2.3) * ch_Teki1_1_Rt1_4(Kazu0)) + (130) * Math.Cos((350 + ((1.3) * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180)
                        ch_Teki1_1_YW_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (15) - (32) - (34) - (27) + 40 + (130) * Math.Sin((350 + ((1.3) * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 39 Then ch_Teki1_1_YW_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = (270) * Math.PI / 180
                End If
            End If
            If m_Back_No = 3 Then
                If Kazu0 >= 36 And Kazu0 <= 40 Then

                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' For stage 3 the base is Px + 15, and y is based on Py - 44.
                        ch_Teki1_1_YW_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (85) - (100) - ((0.5) * ch_Teki1_1_Rt1_2(Kazu0)) - ((2.2) * ch_Teki1_1_Rt1_3(Kazu0)) + 200 + (130) * Math.Cos((190 + ((1.1) * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180)
                        ch_Teki1_1_YW_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (15) - 19 - (45) + 35 + (130) * Math.Sin((190 + ((1.1) * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180)
                        ' Unlike stages 1 and 2, stage 3 sets the heading to the arc angle itself,
                        ' so each object starts moving outward along the radius it was placed on.
                        ch_Teki1_1_YW_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = ((190 + ((1.1) * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180)
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_YW_BW_V2_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (85) + (100) + ((+0.5) * ch_Teki1_1_Rt1_2(Kazu0)) + ((2.2) * ch_Teki1_1_Rt1_3(Kazu0)) + (130) * Math.Cos((350 + ((1.1) * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180)
                        ch_Teki1_1_YW_BW_V2_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (15) - 19 - (45) + 35 + (130) * Math.Sin((350 + ((1.1) * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180)
                        ch_Teki1_1_YW_BW_V2_Val0_0_0_dr(Kazu0, Kazu1) = ((350 + ((1.1) * ch_Teki1_1_Rt1_10(Kazu0))) * Math.PI / 180)
                    End If
                End If
            End If
			' These steps run for any Kazu0 once the slot is inactive, whether or not a stage
			' branch above set its position; every launch starts at speed 14 on both axes.
			If Kazu1 >= 0 And Kazu1 <= 39 Then
				ch_Teki1_1_YW_BW_V2_Val0_0_0_dx(Kazu0, Kazu1) = (14)
				ch_Teki1_1_YW_BW_V2_Val0_0_0_dy(Kazu0, Kazu1) = (14)
			End If
			' drt is cleared so the turning routine's phase count restarts at 1 with the next
			' call.
			ch_Teki1_1_YW_BW_V2_Val0_0_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_YW_BW_V2_Val0_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_YW_BW_V2_Val0_0_0_stf(Kazu0, Kazu1) = 1
			ch_Teki1_1_YW_BW_V2_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_YW_BW_V2_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			' The slot is marked active last, which is what the move, draw and turning code check
			' for.
			ch_Teki1_1_YW_BW_V2_Val0_0_0_active(Kazu0, Kazu1) = 1
		End If
	End Sub
	
	''' <summary>
	''' Launches the mirrored pair (i, 20 + i) when the row's counter equals 5·i, giving one pair
	''' every five ticks; for example a count of 10 launches slots 2 and 22.
	''' </summary>
	Private Sub SetPtn5Teki1_1_YW_BW_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		If ch_Teki1_1_YW_BW_V2_Val0_0_0_cnt(Kazu0) = 5 * i Then
			Call PutTeki1_1_YW_BW_V2_Val0_0_0(Kazu0, i)
			Call PutTeki1_1_YW_BW_V2_Val0_0_0(Kazu0, 20 + i)
		End If
	End Sub
	
	''' <summary>
	''' Same as SetPtn5 but on a four-tick spacing, so a count of 12 launches slots 3 and 23.
	''' </summary>
	Private Sub SetPtn4Teki1_1_YW_BW_V2_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		If ch_Teki1_1_YW_BW_V2_Val0_0_0_cnt(Kazu0) = 4 * i Then
			Call PutTeki1_1_YW_BW_V2_Val0_0_0(Kazu0, i)
			Call PutTeki1_1_YW_BW_V2_Val0_0_0(Kazu0, 20 + i)
		End If
	End Sub
	
	''' <summary>
	''' Called once per tick for row Kazu0: it bumps the row counter, tries every pair index against
	''' it, then wraps the counter so the launch sequence repeats.
	''' </summary>
	Private Sub SetTeki1_1_YW_BW_V2_Val0_0_0(ByVal Kazu0 As Integer)
		Dim i As Integer
		
        ' The increment comes before the checks, which is why the first tick compares against 1
        ' rather than 0.
        ch_Teki1_1_YW_BW_V2_Val0_0_0_cnt(Kazu0) += 1
        If m_Back_No = 1 Then

            If Kazu0 >= 38 And Kazu0 <= 40 Then
                ' Only the rows belonging to the current stage launch; for other rows the counter
                ' still rises but is never wrapped here.
                For i = 0 To 19
                    Call SetPtn5Teki1_1_YW_BW_V2_Val0_0_0(Kazu0, i)
                Next i
                ' The count is at least 1 when SetPtn5 checks it, so the pair for i = 0 never
                ' matches; with the reset at 76, only i up to 15 can match (i = 15 at count 75).
                If ch_Teki1_1_YW_BW_V2_Val0_0_0_cnt(Kazu0) >= 5 * 15 + 1 Then ch_Teki1_1_YW_BW_V2_Val0_0_0_cnt(Kazu0) = 0

            End If
        End If
        If m_Back_No = 2 Then
			
			If Kazu0 >= 41 And Kazu0 <= 48 Then
				For i = 0 To 19
					Call SetPtn5Teki1_1_YW_BW_V2_Val0_0_0(Kazu0, i)
				Next i 
				If ch_Teki1_1_YW_BW_V2_Val0_0_0_cnt(Kazu0) >= 5 * 15 + 1 Then ch_Teki1_1_YW_BW_V2_Val0_0_0_cnt(Kazu0) = 0
				
			End If
		End If
		If m_Back_No = 3 Then
			
			If Kazu0 >= 36 And Kazu0 <= 40 Then
				For i = 0 To 19
					Call SetPtn5Teki1_1_YW_BW_V2_Val0_0_0(Kazu0, i)
				Next i 
				If ch_Teki1_1_YW_BW_V2_Val0_0_0_cnt(Kazu0) >= 5 * 15 + 1 Then ch_Teki1_1_YW_BW_V2_Val0_0_0_cnt(Kazu0) = 0
				
			End If
		End If
	End Sub
	
	''' <summary>
	''' Steers one object in three phases driven by its own tick count drt: ticks 1 to 3 fix the
	''' heading at KakuDo0 degrees, ticks 4 to 23 turn it by KakuDo1 degrees per tick, and ticks 24
	''' to 400 turn it by KakuDo2 degrees per tick.
	''' </summary>
	Private Sub Move_Ptn_No1_Teki1_1_YW_BW_V2_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)
		' drt counts calls since launch, since Put sets it to 0.
		ch_Teki1_1_YW_BW_V2_Val0_0_0_drt(ie0, ie1) += 1
		
		If ch_Teki1_1_YW_BW_V2_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_YW_BW_V2_Val0_0_0_drt(ie0, ie1) <= 3 Then
			' Assigning rather than adding overrides any heading set at launch.
			ch_Teki1_1_YW_BW_V2_Val0_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180
		End If
		If ch_Teki1_1_YW_BW_V2_Val0_0_0_drt(ie0, ie1) >= 4 And ch_Teki1_1_YW_BW_V2_Val0_0_0_drt(ie0, ie1) <= 23 Then
			' Twenty ticks of turning: with KakuDo0 = 180 and KakuDo1 = -5.5 the heading reaches
			' 180 - 20 × 5.5 = 70 degrees after tick 23.
			ch_Teki1_1_YW_BW_V2_Val0_0_0_dr(ie0, ie1) += KakuDo1 * Math.PI / 180
		End If
		If ch_Teki1_1_YW_BW_V2_Val0_0_0_drt(ie0, ie1) >= 24 And ch_Teki1_1_YW_BW_V2_Val0_0_0_drt(ie0, ie1) <= 400 Then
			' A slower drift over 377 ticks; continuing the example with KakuDo2 = -0.9 takes a
			' further 339.3 degrees off, ending near -269.3 degrees at tick 400.
			ch_Teki1_1_YW_BW_V2_Val0_0_0_dr(ie0, ie1) += KakuDo2 * Math.PI / 180
		End If
		' After tick 400 drt goes back to 0, so the next call counts as tick 1 and snaps the
		' heading back to KakuDo0.
		If ch_Teki1_1_YW_BW_V2_Val0_0_0_drt(ie0, ie1) >= 401 Then
			ch_Teki1_1_YW_BW_V2_Val0_0_0_drt(ie0, ie1) = 0
		End If
	End Sub
	
End Class
