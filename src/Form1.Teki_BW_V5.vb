' Runs three groups of enemy shots (BW_L_V5, BW_R_V5, BW_L_V7) fired from enemy row 56, using the
' form's shared per-slot arrays indexed by row (0..64) and slot. Init parks every slot and zeroes
' each row's counter. Each Set call bumps that counter, and every 5 counts SetPtn5 has Put
' activate one slot in each block of 20, offset from the row's Px/Py. Move then steers each active
' slot through a three-phase turn, advances it, retires it past the screen margins and raises the
' player hit flag on overlap. Draw paints active row-56 slots rotated to their heading, and layout
' and sprite depend on m_Back_No, with cases only for 1 and 3.
Partial Public Class Form1

    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Advances every active BW_L_V5 shot by one step. For row 56 on backgrounds 1 and 3 it first
    ''' updates the heading through the pattern routine, then moves the shot, retires it past the
    ''' margins and tests the player box. Active slots in other rows still move on their stored
    ''' heading and speed without turning.
    ''' </summary>
    Private Sub MoveTeki1_1_BW_L_V5_Val0_0_0()

        For ie0 As Integer = 0 To 64


            For ie1 As Integer = 0 To 99

                If ch_Teki1_1_BW_L_V5_Val0_0_0_active(ie0, ie1) = 1 Then

                    If m_Back_No = 1 Then

                        ' The block of 20 that a slot falls in picks its starting angle, so slots
                        ' launched together at i, i+20 … i+80 fan out. Background 1 uses 220, 212,
                        ' 228, 204 and 236 degrees, all turning -6.5 then -0.2 degrees per tick.
                        If ie0 = 56 Then
                            If ie1 >= 0 And ie1 <= 19 Then
                                ' Example: 220 degrees, then 20 ticks × -6.5 = -130 more, ends the
                                ' fast phase at 90 degrees, which heads straight down since y
                                ' grows downward.
                                Move_Ptn_No1_Teki1_1_BW_L_V5_Val0_0_0(ie0, ie1, 220, -6.5, -0.2)
                            End If
                            If ie1 >= 20 And ie1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_L_V5_Val0_0_0(ie0, ie1, 212, -6.5, -0.2)
                            End If
                            If ie1 >= 40 And ie1 <= 59 Then
                                Move_Ptn_No1_Teki1_1_BW_L_V5_Val0_0_0(ie0, ie1, 228, -6.5, -0.2)
                            End If
                            If ie1 >= 60 And ie1 <= 79 Then
                                Move_Ptn_No1_Teki1_1_BW_L_V5_Val0_0_0(ie0, ie1, 204, -6.5, -0.2)
                            End If
                            If ie1 >= 80 And ie1 <= 99 Then
                                Move_Ptn_No1_Teki1_1_BW_L_V5_Val0_0_0(ie0, ie1, 236, -6.5, -0.2)
                            End If
                        End If

                    End If

                    '###########################
                    If m_Back_No = 3 Then
                        ' Background 3 spreads wider and turns faster: 250, 242, 258, 234 and 266
                        ' degrees, with -8 degrees per tick in the early phase.
                        If ie0 = 56 Then
                            If ie1 >= 0 And ie1 <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_L_V5_Val0_0_0(ie0, ie1, 250, -8.0, -0.2)
                            End If
                            If ie1 >= 20 And ie1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_L_V5_Val0_0_0(ie0, ie1, 242, -8.0, -0.2)
                            End If
                            If ie1 >= 40 And ie1 <= 59 Then
                                Move_Ptn_No1_Teki1_1_BW_L_V5_Val0_0_0(ie0, ie1, 258, -8.0, -0.2)
                            End If
                            If ie1 >= 60 And ie1 <= 79 Then
                                Move_Ptn_No1_Teki1_1_BW_L_V5_Val0_0_0(ie0, ie1, 234, -8.0, -0.2)
                            End If
                            If ie1 >= 80 And ie1 <= 99 Then
                                Move_Ptn_No1_Teki1_1_BW_L_V5_Val0_0_0(ie0, ie1, 266, -8.0, -0.2)
                            End If
                        End If

                    End If

                    ' Heading dr is in radians and dx, dy scale the two axes separately. For
                    ' example, dx = dy = 10 at 220 degrees adds about -7.66 to x and -6.43 to y.
                    ch_Teki1_1_BW_L_V5_Val0_0_0_x(ie0, ie1) += ch_Teki1_1_BW_L_V5_Val0_0_0_dx(ie0, ie1) * Math.Cos(ch_Teki1_1_BW_L_V5_Val0_0_0_dr(ie0, ie1))
                    ch_Teki1_1_BW_L_V5_Val0_0_0_y(ie0, ie1) += ch_Teki1_1_BW_L_V5_Val0_0_0_dy(ie0, ie1) * Math.Sin(ch_Teki1_1_BW_L_V5_Val0_0_0_dr(ie0, ie1))


                    ' Margins are inclusive, so a shot at exactly x = -130 or y = B720 + 60 is
                    ' retired on this tick.
                    If ch_Teki1_1_BW_L_V5_Val0_0_0_x(ie0, ie1) <= -130 Or ch_Teki1_1_BW_L_V5_Val0_0_0_x(ie0, ie1) >= B640 + WG * 2 + 130 Or ch_Teki1_1_BW_L_V5_Val0_0_0_y(ie0, ie1) <= -60 Or ch_Teki1_1_BW_L_V5_Val0_0_0_y(ie0, ie1) >= B720 + 60 Then

                        ' A retired shot returns to the parked spot and zero speed that Init uses,
                        ' and active = 0 keeps it out of later Move and Draw passes until Put
                        ' reuses the slot. drt is left as is because Put clears it.
                        ch_Teki1_1_BW_L_V5_Val0_0_0_x(ie0, ie1) = B640 + 2550
                        ch_Teki1_1_BW_L_V5_Val0_0_0_y(ie0, ie1) = (B720 - 10) / 2
                        ch_Teki1_1_BW_L_V5_Val0_0_0_dx(ie0, ie1) = 0
                        ch_Teki1_1_BW_L_V5_Val0_0_0_dy(ie0, ie1) = 0
                        ch_Teki1_1_BW_L_V5_Val0_0_0_active(ie0, ie1) = 0
                    End If

                    'TTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTT

                    If ch_Teki1_1_BW_L_V5_Val0_0_0_x(ie0, ie1) > 0 Then
                        ' x, y is the shot's centre, since Draw offsets the sprite by half its
                        ' size. The test box is therefore 30 wide and 40 high, offset from the
                        ' player's Px, Py, and only the flag is set here.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then


                            ' Example: with Px = 100 and Py = 200, shots with x in 120..150 and y
                            ' in 230..270 count as hits.
                            If ch_Teki1_1_BW_L_V5_Val0_0_0_x(ie0, ie1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_BW_L_V5_Val0_0_0_x(ie0, ie1) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_BW_L_V5_Val0_0_0_y(ie0, ie1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_BW_L_V5_Val0_0_0_y(ie0, ie1) <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If


                        End If
                    End If

                    'TTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTT
                End If
            Next


        Next


    End Sub
    ''' <summary>
    ''' Paints active row-56 BW_L_V5 shots for backgrounds 1 and 3; active slots in other rows are
    ''' not drawn here. Each shot gets its own Graphics, so its rotation applies to that shot alone.
    ''' </summary>
    Private Sub DrawTeki1_1_BW_L_V5_Val0_0_0(ByVal CanvasWork As Bitmap)

        Dim ie1 As Integer
        Dim ie0 As Integer

        If m_Back_No = 1 Then
            For ie0 = 56 To 56
                For ie1 = 0 To 99
                    If ch_Teki1_1_BW_L_V5_Val0_0_0_active(ie0, ie1) = 1 Then
                        Dim g As Graphics
                        Dim m As New System.Drawing.Drawing2D.Matrix
                        ' The rotation is the heading in degrees minus 90, about the shot's
                        ' centre, rounded by CInt. For example, dr = 3π/2 gives 270 - 90 = 180
                        ' degrees.
                        m.RotateAt(CInt(-90 + ch_Teki1_1_BW_L_V5_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_L_V5_Val0_0_0_x(ie0, ie1)), CInt(ch_Teki1_1_BW_L_V5_Val0_0_0_y(ie0, ie1))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = m
                        m.Dispose()
                        ' The 12x42 source is drawn at x-6, y-21, centred on the shot, so the
                        ' sprite turns about its own middle.
                        g.DrawImage(PicSt1_Fbs1_4_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_L_V5_Val0_0_0_x(ie0, ie1) - 6), CInt(ch_Teki1_1_BW_L_V5_Val0_0_0_y(ie0, ie1) - 21)), New Size(12, 42)), New Rectangle(New Point(0, 0), New Size(12, 42)), GraphicsUnit.Pixel)
                        g.Dispose()

                    End If
                Next
            Next
        End If
        '############################
        '   \PicCannon1\PicSt3_Fbs0_10_Val00.bmp
        If m_Back_No = 3 Then
            For ie0 = 56 To 56
                For ie1 = 0 To 99
                    If ch_Teki1_1_BW_L_V5_Val0_0_0_active(ie0, ie1) = 1 Then
                        Dim g As Graphics
                        Dim m As New System.Drawing.Drawing2D.Matrix
                        m.RotateAt(CInt(-90 + ch_Teki1_1_BW_L_V5_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_L_V5_Val0_0_0_x(ie0, ie1)), CInt(ch_Teki1_1_BW_L_V5_Val0_0_0_y(ie0, ie1))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = m
                        m.Dispose()

                        ' Background 3 uses a 14x44 sprite, offset by half its size (7, 22) for
                        ' the same centring.
                        g.DrawImage(PicSt3_Fbs0_10_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_L_V5_Val0_0_0_x(ie0, ie1) - 7), CInt(ch_Teki1_1_BW_L_V5_Val0_0_0_y(ie0, ie1) - 22)), New Size(14, 44)), New Rectangle(New Point(0, 0), New Size(14, 44)), GraphicsUnit.Pixel)
                        g.Dispose()
                    End If
                Next
            Next
        End If

    End Sub
    ''' <summary>
    ''' Resets all 65 rows × 100 slots of BW_R_V5 to parked, inactive and motionless, with heading
    ''' and turn tick at 0, and clears each row's volley counter.
    ''' </summary>
    Private Sub InitTeki1_1_BW_R_V5_Val0_0_0()

        Dim ie1 As Integer
        Dim ie0 As Integer

        For ie0 = 0 To 64
            For ie1 = 0 To 99

                ch_Teki1_1_BW_R_V5_Val0_0_0_x(ie0, ie1) = B640 + 2550
                ch_Teki1_1_BW_R_V5_Val0_0_0_y(ie0, ie1) = (B720 - 10) / 2
                ch_Teki1_1_BW_R_V5_Val0_0_0_dx(ie0, ie1) = 0
                ch_Teki1_1_BW_R_V5_Val0_0_0_dy(ie0, ie1) = 0
                ch_Teki1_1_BW_R_V5_Val0_0_0_dr(ie0, ie1) = (2 * Math.PI / 360) * 0
                ch_Teki1_1_BW_R_V5_Val0_0_0_drt(ie0, ie1) = 0
                ch_Teki1_1_BW_R_V5_Val0_0_0_acnt(ie0, ie1) = 0
                ch_Teki1_1_BW_R_V5_Val0_0_0_stf(ie0, ie1) = 0
                ch_Teki1_1_BW_R_V5_Val0_0_0_bonbon(ie0, ie1) = 0
                ch_Teki1_1_BW_R_V5_Val0_0_0_bonbon_cnt(ie0, ie1) = 0
                ch_Teki1_1_BW_R_V5_Val0_0_0_active(ie0, ie1) = 0

            Next
            ch_Teki1_1_BW_R_V5_Val0_0_0_cnt(ie0) = 0
        Next

    End Sub
    Private Sub PutTeki1_1_BW_R_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        ' Occupied slots are left alone, so a volley that reaches a slot still in flight skips it
        ' instead of restarting it.
        If ch_Teki1_1_BW_R_V5_Val0_0_0_active(Kazu0, Kazu1) = 0 Then

            If m_Back_No = 1 Then

                If Kazu0 = 56 Then

                    ' Spawn x is row 56's Px plus 165 in fixed terms (-60 + 75 + 150) plus
                    ' weighted Rt1_2, Rt1_3 and Rt1_4 of that row. Spawn y is Py - 7 (-15 - 53 -
                    ' 67 + 95 + 33).
                    ch_Teki1_1_BW_R_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 + 75 + 2.3 * ch_Teki1_1_Rt1_2(Kazu0) + 2.2 * ch_Teki1_1_Rt1_3(Kazu0) + 2.9 * ch_Teki1_1_Rt1_4(Kazu0) + 150

                    ch_Teki1_1_BW_R_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 53 - 67 + 95 + 33

                End If
            End If

            '################################################################################################################################################
            ' PicSt3_Fbs0_10_Val00
            If m_Back_No = 3 Then

                If Kazu0 = 56 Then

                    ' On background 3 the fixed x terms sum to +172 (-35 + 50 + 55 + 102), and
                    ' only Rt1_2 and Rt1_3 contribute.
                    ch_Teki1_1_BW_R_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 3.3 * ch_Teki1_1_Rt1_3(Kazu0) + 55 + 102

                    ' The fixed terms add up to -296.
                    ch_Teki1_1_BW_R_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 30 - 232

                End If

            End If
            '################################################################################################################################################

            ch_Teki1_1_BW_R_V5_Val0_0_0_dx(Kazu0, Kazu1) = 10
            ' Launch speed is 10 on both axes, and dr = 3π/2 points straight up. For row 56 on
            ' backgrounds 1 and 3, Move overwrites this heading with the pattern's start angle
            ' before the first step.
            ch_Teki1_1_BW_R_V5_Val0_0_0_dy(Kazu0, Kazu1) = 10
            ch_Teki1_1_BW_R_V5_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI * 3 / 2
            ' drt = 0 restarts the turn pattern, so the next Move counts it to 1 and assigns the
            ' starting angle.
            ch_Teki1_1_BW_R_V5_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_R_V5_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_R_V5_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_BW_R_V5_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_R_V5_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0

            ch_Teki1_1_BW_R_V5_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If

    End Sub
    ''' <summary>
    ''' Fires slot i alone when the row counter equals 4*i (i + 3*i). For example, i = 5 fires at
    ''' count 20.
    ''' </summary>
    Private Sub SetPtn1Teki1_1_BW_R_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

        If ch_Teki1_1_BW_R_V5_Val0_0_0_cnt(Kazu0) = i + 3 * i Then
            PutTeki1_1_BW_R_V5_Val0_0_0(Kazu0, i)
        End If

    End Sub
    ''' <summary>
    ''' Fires one shot into each block of 20 (i, i+20 … i+80) when the row count equals 5*i.
    ''' Example: i=3 fires at count 15. i+80 must stay within 0..99.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_BW_R_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

        If ch_Teki1_1_BW_R_V5_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_BW_R_V5_Val0_0_0(Kazu0, i)
            PutTeki1_1_BW_R_V5_Val0_0_0(Kazu0, i + 20)
            PutTeki1_1_BW_R_V5_Val0_0_0(Kazu0, i + 40)
            PutTeki1_1_BW_R_V5_Val0_0_0(Kazu0, i + 60)
            PutTeki1_1_BW_R_V5_Val0_0_0(Kazu0, i + 80)

        End If

    End Sub
    ''' <summary>
    ''' Counts one step for the row and, for row 56 on backgrounds 1 and 3, offers every i from 0 to
    ''' 19 to SetPtn5. From the 0 that Init leaves, the increment comes first and the reset is at ai
    ''' = 90, so the loop sees counts 1..90. That fires i = 1..18, one volley every 5 counts, while
    ''' count 0 (i = 0) and count 95 (i = 19) are not reached.
    ''' </summary>
    Private Sub SetTeki1_1_BW_R_V5_Val0_0_0(ByVal Kazu0 As Integer)

        Dim i As Integer
        Dim ai As Integer

        ai = 90

        ch_Teki1_1_BW_R_V5_Val0_0_0_cnt(Kazu0) += 1

        If m_Back_No = 1 Then


            If Kazu0 = 56 Then


                For i = 0 To 19
                    SetPtn5Teki1_1_BW_R_V5_Val0_0_0(Kazu0, i)
                Next
                ' The reset follows the loop, so count 90 still fires i = 18 before the counter
                ' wraps.
                If ch_Teki1_1_BW_R_V5_Val0_0_0_cnt(Kazu0) >= ai Then ch_Teki1_1_BW_R_V5_Val0_0_0_cnt(Kazu0) = 0
            End If


        End If

        '################################################################################################################################################
        ' PicSt3_Fbs0_10_Val00
        If m_Back_No = 3 Then


            If Kazu0 = 56 Then


                For i = 0 To 19
                    SetPtn5Teki1_1_BW_R_V5_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_BW_R_V5_Val0_0_0_cnt(Kazu0) >= ai Then ch_Teki1_1_BW_R_V5_Val0_0_0_cnt(Kazu0) = 0
            End If


        End If
        '################################################################################################################################################

    End Sub
    ''' <summary>
    ''' Steers one shot by its own tick counter drt. Ticks 1..3 set the heading to KakuDo0 degrees,
    ''' ticks 4..23 add KakuDo1 each, ticks 24..400 add KakuDo2 each, and tick 401 only resets drt
    ''' so the next call starts over. Example with 320, 6.5, 0.2: the heading starts at 320, gains
    ''' 20 × 6.5 = 130 to reach 450 (90), then gains 377 × 0.2 = 75.4 more.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_BW_R_V5_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer,
        ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)

        ch_Teki1_1_BW_R_V5_Val0_0_0_drt(ie0, ie1) += 1
        If ch_Teki1_1_BW_R_V5_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_BW_R_V5_Val0_0_0_drt(ie0, ie1) <= 3 Then
            ' These ticks assign rather than add, so whatever heading Put left is replaced.
            ch_Teki1_1_BW_R_V5_Val0_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180
        End If
        If ch_Teki1_1_BW_R_V5_Val0_0_0_drt(ie0, ie1) >= 4 And ch_Teki1_1_BW_R_V5_Val0_0_0_drt(ie0, ie1) <= 23 Then
            ch_Teki1_1_BW_R_V5_Val0_0_0_dr(ie0, ie1) += KakuDo1 * Math.PI / 180
        End If
        If ch_Teki1_1_BW_R_V5_Val0_0_0_drt(ie0, ie1) >= 24 And ch_Teki1_1_BW_R_V5_Val0_0_0_drt(ie0, ie1) <= 400 Then
            ch_Teki1_1_BW_R_V5_Val0_0_0_dr(ie0, ie1) += KakuDo2 * Math.PI / 180
        End If
        ' On the reset tick the heading is not changed, so the shot keeps its last direction for
        ' that step.
        If ch_Teki1_1_BW_R_V5_Val0_0_0_drt(ie0, ie1) >= 401 Then
            ch_Teki1_1_BW_R_V5_Val0_0_0_drt(ie0, ie1) = (0)
        End If

    End Sub
    ''' <summary>
    ''' Same flow as the BW_L_V5 move, but the turns run positive: +6.5 or +8 per tick, then +0.2.
    ''' </summary>
    Private Sub MoveTeki1_1_BW_R_V5_Val0_0_0()

        For ie0 As Integer = 0 To 64


            For ie1 As Integer = 0 To 99

                If ch_Teki1_1_BW_R_V5_Val0_0_0_active(ie0, ie1) = 1 Then

                    If m_Back_No = 1 Then

                        If ie0 = 56 Then
                            ' Background 1 starting angles are 320, 328, 312, 336 and 304 degrees
                            ' per block of 20. With y downward, 320 degrees points right and up.
                            If ie1 >= 0 And ie1 <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_R_V5_Val0_0_0(ie0, ie1, 320, 6.5, 0.2)
                            End If
                            If ie1 >= 20 And ie1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_R_V5_Val0_0_0(ie0, ie1, 328, 6.5, 0.2)
                            End If
                            If ie1 >= 40 And ie1 <= 59 Then
                                Move_Ptn_No1_Teki1_1_BW_R_V5_Val0_0_0(ie0, ie1, 312, 6.5, 0.2)
                            End If
                            If ie1 >= 60 And ie1 <= 79 Then
                                Move_Ptn_No1_Teki1_1_BW_R_V5_Val0_0_0(ie0, ie1, 336, 6.5, 0.2)
                            End If
                            If ie1 >= 80 And ie1 <= 99 Then
                                Move_Ptn_No1_Teki1_1_BW_R_V5_Val0_0_0(ie0, ie1, 304, 6.5, 0.2)
                            End If
                        End If

                    End If

                    '###########################
                    If m_Back_No = 3 Then
                        If ie0 = 56 Then
                            If ie1 >= 0 And ie1 <= 19 Then
                                ' Background 3 uses 290, 282, 298, 274 and 306 degrees, with 20
                                ' ticks × 8 = 160 degrees of turn in the fast phase.
                                Move_Ptn_No1_Teki1_1_BW_R_V5_Val0_0_0(ie0, ie1, 290, 8.0, 0.2)
                            End If
                            If ie1 >= 20 And ie1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_R_V5_Val0_0_0(ie0, ie1, 282, 8.0, 0.2)
                            End If
                            If ie1 >= 40 And ie1 <= 59 Then
                                Move_Ptn_No1_Teki1_1_BW_R_V5_Val0_0_0(ie0, ie1, 298, 8.0, 0.2)
                            End If
                            If ie1 >= 60 And ie1 <= 79 Then
                                Move_Ptn_No1_Teki1_1_BW_R_V5_Val0_0_0(ie0, ie1, 274, 8.0, 0.2)
                            End If
                            If ie1 >= 80 And ie1 <= 99 Then
                                Move_Ptn_No1_Teki1_1_BW_R_V5_Val0_0_0(ie0, ie1, 306, 8.0, 0.2)
                            End If
                        End If

                    End If


                    ' For example, dx = dy = 10 at 320 degrees adds about +7.66 to x and -6.43 to
                    ' y.
                    ch_Teki1_1_BW_R_V5_Val0_0_0_x(ie0, ie1) += ch_Teki1_1_BW_R_V5_Val0_0_0_dx(ie0, ie1) * Math.Cos(ch_Teki1_1_BW_R_V5_Val0_0_0_dr(ie0, ie1))
                    ch_Teki1_1_BW_R_V5_Val0_0_0_y(ie0, ie1) += ch_Teki1_1_BW_R_V5_Val0_0_0_dy(ie0, ie1) * Math.Sin(ch_Teki1_1_BW_R_V5_Val0_0_0_dr(ie0, ie1))


                    ' Uses the same inclusive margins and parking as the BW_L_V5 shots.
                    If ch_Teki1_1_BW_R_V5_Val0_0_0_x(ie0, ie1) <= -130 Or ch_Teki1_1_BW_R_V5_Val0_0_0_x(ie0, ie1) >= B640 + WG * 2 + 130 Or ch_Teki1_1_BW_R_V5_Val0_0_0_y(ie0, ie1) <= -60 Or ch_Teki1_1_BW_R_V5_Val0_0_0_y(ie0, ie1) >= B720 + 60 Then

                        ch_Teki1_1_BW_R_V5_Val0_0_0_x(ie0, ie1) = B640 + 2550
                        ch_Teki1_1_BW_R_V5_Val0_0_0_y(ie0, ie1) = (B720 - 10) / 2
                        ch_Teki1_1_BW_R_V5_Val0_0_0_dx(ie0, ie1) = 0
                        ch_Teki1_1_BW_R_V5_Val0_0_0_dy(ie0, ie1) = 0
                        ch_Teki1_1_BW_R_V5_Val0_0_0_active(ie0, ie1) = 0
                    End If

                    'TTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTT

                    If ch_Teki1_1_BW_R_V5_Val0_0_0_x(ie0, ie1) > 0 Then
                        ' The box is skipped when the ship is inactive or a hit is already
                        ' flagged.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then


                            ' Both ranges are inclusive, so a shot centred exactly on the box edge
                            ' counts as a hit.
                            If ch_Teki1_1_BW_R_V5_Val0_0_0_x(ie0, ie1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_BW_R_V5_Val0_0_0_x(ie0, ie1) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_BW_R_V5_Val0_0_0_y(ie0, ie1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_BW_R_V5_Val0_0_0_y(ie0, ie1) <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If


                        End If
                    End If

                    'TTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTTT
                End If
            Next


        Next

    End Sub
    ''' <summary>
    ''' Same drawing as the BW_L_V5 shots, but from the BW_R_V5 arrays; only row 56 is scanned, and
    ''' backgrounds 1 and 3 pick different sprites.
    ''' </summary>
    Private Sub DrawTeki1_1_BW_R_V5_Val0_0_0(ByVal CanvasWork As Bitmap)

        Dim ie1 As Integer
        Dim ie0 As Integer

        If m_Back_No = 1 Then
            For ie0 = 56 To 56
                For ie1 = 0 To 99
                    If ch_Teki1_1_BW_R_V5_Val0_0_0_active(ie0, ie1) = 1 Then
                        Dim g As Graphics
                        Dim m As New System.Drawing.Drawing2D.Matrix
                        ' For example, a heading of 320 degrees draws the sprite rotated by 230
                        ' degrees.
                        m.RotateAt(CInt(-90 + ch_Teki1_1_BW_R_V5_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_R_V5_Val0_0_0_x(ie0, ie1)), CInt(ch_Teki1_1_BW_R_V5_Val0_0_0_y(ie0, ie1))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = m
                        m.Dispose()
                        g.DrawImage(PicSt1_Fbs1_4_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_R_V5_Val0_0_0_x(ie0, ie1) - 6), CInt(ch_Teki1_1_BW_R_V5_Val0_0_0_y(ie0, ie1) - 21)), New Size(12, 42)), New Rectangle(New Point(0, 0), New Size(12, 42)), GraphicsUnit.Pixel)
                        g.Dispose()

                    End If
                Next
            Next
        End If
        '############################
        '   \PicCannon1\PicSt3_Fbs0_10_Val00.bmp
        If m_Back_No = 3 Then
            For ie0 = 56 To 56
                For ie1 = 0 To 99
                    If ch_Teki1_1_BW_R_V5_Val0_0_0_active(ie0, ie1) = 1 Then
                        Dim g As Graphics
                        Dim m As New System.Drawing.Drawing2D.Matrix
                        m.RotateAt(CInt(-90 + ch_Teki1_1_BW_R_V5_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_R_V5_Val0_0_0_x(ie0, ie1)), CInt(ch_Teki1_1_BW_R_V5_Val0_0_0_y(ie0, ie1))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = m
                        m.Dispose()

                        ' Background 3 draws the same 14x44 sprite as the BW_L_V5 shots, centred
                        ' the same way.
                        g.DrawImage(PicSt3_Fbs0_10_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_R_V5_Val0_0_0_x(ie0, ie1) - 7), CInt(ch_Teki1_1_BW_R_V5_Val0_0_0_y(ie0, ie1) - 22)), New Size(14, 44)), New Rectangle(New Point(0, 0), New Size(14, 44)), GraphicsUnit.Pixel)
                        g.Dispose()
                    End If
                Next
            Next
        End If

    End Sub
    ''' <summary>
    ''' Same reset as the BW_R_V5 init, but over 140 slots per row, matching seven blocks of 20.
    ''' </summary>
    Private Sub InitTeki1_1_BW_L_V7_Val0_0_0()

        Dim ie1 As Integer
        Dim ie0 As Integer

        For ie0 = 0 To 64
            For ie1 = 0 To 139

                ch_Teki1_1_BW_L_V7_Val0_0_0_x(ie0, ie1) = B640 + 2550
                ch_Teki1_1_BW_L_V7_Val0_0_0_y(ie0, ie1) = (B720 - 10) / 2
                ch_Teki1_1_BW_L_V7_Val0_0_0_dx(ie0, ie1) = 0
                ch_Teki1_1_BW_L_V7_Val0_0_0_dy(ie0, ie1) = 0
                ch_Teki1_1_BW_L_V7_Val0_0_0_dr(ie0, ie1) = (2 * Math.PI / 360) * 0
                ch_Teki1_1_BW_L_V7_Val0_0_0_drt(ie0, ie1) = 0
                ch_Teki1_1_BW_L_V7_Val0_0_0_acnt(ie0, ie1) = 0
                ch_Teki1_1_BW_L_V7_Val0_0_0_stf(ie0, ie1) = 0
                ch_Teki1_1_BW_L_V7_Val0_0_0_bonbon(ie0, ie1) = 0
                ch_Teki1_1_BW_L_V7_Val0_0_0_bonbon_cnt(ie0, ie1) = 0
                ch_Teki1_1_BW_L_V7_Val0_0_0_active(ie0, ie1) = 0

            Next
            ch_Teki1_1_BW_L_V7_Val0_0_0_cnt(ie0) = 0
        Next

    End Sub
    Private Sub PutTeki1_1_BW_L_V7_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        If ch_Teki1_1_BW_L_V7_Val0_0_0_active(Kazu0, Kazu1) = 0 Then

            '################################################################################################################################################

            If m_Back_No = 1 Then

                If Kazu0 = 56 Then

                    ' Spawn x is Px minus 154 in fixed terms (-30 - 45 - 79), minus weighted Rt1_2
                    ' and Rt1_3. Spawn y is Py - 250 (-15 - 53 - 67 - 115).
                    ch_Teki1_1_BW_L_V7_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 2.3 * ch_Teki1_1_Rt1_2(Kazu0) - 2.2 * ch_Teki1_1_Rt1_3(Kazu0) - 79


                    ch_Teki1_1_BW_L_V7_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 53 - 67 - 115

                End If

            End If
            ' Launch values match BW_R_V5: speed 10 on both axes and a straight-up heading until
            ' the turn pattern assigns its start angle.
            ch_Teki1_1_BW_L_V7_Val0_0_0_dx(Kazu0, Kazu1) = 10
            ch_Teki1_1_BW_L_V7_Val0_0_0_dy(Kazu0, Kazu1) = 10
            ch_Teki1_1_BW_L_V7_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI * 3 / 2
            ch_Teki1_1_BW_L_V7_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_L_V7_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_L_V7_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_BW_L_V7_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_BW_L_V7_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0

            ch_Teki1_1_BW_L_V7_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If

    End Sub
    ''' <summary>
    ''' Fires slot i when the counter equals 4*i. For example, i = 3 fires slot 3 at count 12.
    ''' </summary>
    Private Sub SetPtn1Teki1_1_BW_L_V7_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

        If ch_Teki1_1_BW_L_V7_Val0_0_0_cnt(Kazu0) = i + 3 * i Then
            PutTeki1_1_BW_L_V7_Val0_0_0(Kazu0, i)
        End If

    End Sub
    ''' <summary>
    ''' Seven blocks here, so i+120 must stay within 0..139.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_BW_L_V7_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)

        If ch_Teki1_1_BW_L_V7_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_BW_L_V7_Val0_0_0(Kazu0, i)
            PutTeki1_1_BW_L_V7_Val0_0_0(Kazu0, i + 20)
            PutTeki1_1_BW_L_V7_Val0_0_0(Kazu0, i + 40)
            PutTeki1_1_BW_L_V7_Val0_0_0(Kazu0, i + 60)
            PutTeki1_1_BW_L_V7_Val0_0_0(Kazu0, i + 80)
            PutTeki1_1_BW_L_V7_Val0_0_0(Kazu0, i + 100)
            PutTeki1_1_BW_L_V7_Val0_0_0(Kazu0, i + 120)
        End If

    End Sub
    ''' <summary>
    ''' Same 90-count cycle as BW_R_V5, but only on background 1, and each volley fires seven slots.
    ''' </summary>
    Private Sub SetTeki1_1_BW_L_V7_Val0_0_0(ByVal Kazu0 As Integer)

        Dim i As Integer
        Dim ai As Integer

        ai = 90

        ch_Teki1_1_BW_L_V7_Val0_0_0_cnt(Kazu0) += 1

        '################################################################################################################################################

        If m_Back_No = 1 Then


            If Kazu0 = 56 Then


                For i = 0 To 19
                    SetPtn5Teki1_1_BW_L_V7_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_BW_L_V7_Val0_0_0_cnt(Kazu0) >= ai Then ch_Teki1_1_BW_L_V7_Val0_0_0_cnt(Kazu0) = 0
            End If


        End If
        '################################################################################################################################################


    End Sub
    ''' <summary>
    ''' Same three-phase turn as the BW_R_V5 pattern, on the BW_L_V7 arrays. drt is kept per slot,
    ''' so shots in one volley stay in step because Put zeroes drt for each of them on the same
    ''' call.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_BW_L_V7_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer,
        ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)

        ch_Teki1_1_BW_L_V7_Val0_0_0_drt(ie0, ie1) += 1
        If ch_Teki1_1_BW_L_V7_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_BW_L_V7_Val0_0_0_drt(ie0, ie1) <= 3 Then
            ch_Teki1_1_BW_L_V7_Val0_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180
        End If
        If ch_Teki1_1_BW_L_V7_Val0_0_0_drt(ie0, ie1) >= 4 And ch_Teki1_1_BW_L_V7_Val0_0_0_drt(ie0, ie1) <= 23 Then
            ch_Teki1_1_BW_L_V7_Val0_0_0_dr(ie0, ie1) += KakuDo1 * Math.PI / 180
        End If
        ' The slow phase lasts 377 ticks (24..400); at 0.2 degrees per tick that adds 75.4
        ' degrees.
        If ch_Teki1_1_BW_L_V7_Val0_0_0_drt(ie0, ie1) >= 24 And ch_Teki1_1_BW_L_V7_Val0_0_0_drt(ie0, ie1) <= 400 Then
            ch_Teki1_1_BW_L_V7_Val0_0_0_dr(ie0, ie1) += KakuDo2 * Math.PI / 180
        End If
        If ch_Teki1_1_BW_L_V7_Val0_0_0_drt(ie0, ie1) >= 401 Then
            ch_Teki1_1_BW_L_V7_Val0_0_0_drt(ie0, ie1) = (0)
        End If

    End Sub

End Class
