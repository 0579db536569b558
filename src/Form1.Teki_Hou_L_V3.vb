' Runs two sets of enemy shots fired in a three-way fan from enemy slot 56: each set keeps its own
' parallel arrays indexed by enemy slot (0 to 64) and shot slot (0 to 59), plus one frame counter
' per enemy. The Set routine advances the counter and, through SetPtn5, calls Put for one column
' of three shots at a time. Put claims an inactive shot, places it on a circle around the enemy's
' Px/Py and gives it a heading. The Move routines step every active shot along its heading, park
' shots that leave the play area and raise the shared ch_Jiki1_1_BonBon flag on contact. The Draw
' routine renders the first set with a rotated sprite that depends on m_Back_No.
Imports System.Drawing.Text


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only an inactive shot is started, so a shot still in flight keeps its path when its column
    ''' comes round again. Position and heading are set only for enemy slot 56 on stages 1 to 3. For
    ''' any other slot or stage, the shot keeps its previous coordinates but is still given speed
    ''' and marked active.
    ''' </summary>
    Private Sub PutTeki1_1_Hou_L_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_Hou_L_V3_Val0_0_0_active(Kazu0, Kazu1) = 0 Then

            If m_Back_No = 1 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' The start point is Px/Py plus fixed offsets plus a point on a circle of
                        ' radius 86, at 90 + 1.5 * ch_Teki1_1_Rt1_10 degrees. With
                        ' ch_Teki1_1_Rt1_10 = 0 the angle is 90°, so cos is 0 and sin is 1. That
                        ' gives x = Px - 60 - 2.3 * Rt1_2 - 2.2 * Rt1_3 - 2.9 * Rt1_4 and y = Py +
                        ' 14 + 86 = Py + 100.
                        ch_Teki1_1_Hou_L_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 - 75 - 2.3 * ch_Teki1_1_Rt1_2(Kazu0) - 2.2 * ch_Teki1_1_Rt1_3(Kazu0) - 2.9 * ch_Teki1_1_Rt1_4(Kazu0) + 40 + 35 + 86 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_Hou_L_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 53 - 67 + 95 + 24 + 30 + 86 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                    ' Shots 0 to 19 head along the same angle used for the spawn point. Shots 20
                    ' to 39 head 25° further, and shots 40 to 59 head 25° less. The three prongs
                    ' of the fan therefore turn together at 1.5° per unit of ch_Teki1_1_Rt1_10.
                    ' Because GDI's y axis grows downward, 90° moves a shot straight down the
                    ' screen.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_Hou_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (115 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        ch_Teki1_1_Hou_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (65 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
            End If

            ' Stage 2 uses a radius of 88 and also subtracts 7.1 * ch_Teki1_1_Rt1_5. With
            ' ch_Teki1_1_Rt1_10 = 0, the fixed y offsets sum to -69, so y = Py + 19, and the fixed
            ' x offsets sum to -45.
            If m_Back_No = 2 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ch_Teki1_1_Hou_L_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 - 60 - ch_Teki1_1_Rt1_2(Kazu0) - 3 * ch_Teki1_1_Rt1_3(Kazu0) - 2 * ch_Teki1_1_Rt1_4(Kazu0) - 7.1 * ch_Teki1_1_Rt1_5(Kazu0) + 20 + 40 + 88 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_Hou_L_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 23 - 44 + 14 - 57 + 26 + 30 + 88 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_Hou_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (115 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        ch_Teki1_1_Hou_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (65 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
            End If


            ' Stage 3 goes back to radius 86. The fixed offsets sum to -145 in x and -48 in y, so
            ' with ch_Teki1_1_Rt1_10 = 0 the spawn point is at y = Py + 38.
            If m_Back_No = 3 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ch_Teki1_1_Hou_L_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 75 - 90 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3.3 * ch_Teki1_1_Rt1_3(Kazu0) - 60 - 10 + 45 + 45 + 86 * Math.Cos((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_Hou_L_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 30 - 26 - 27 + 39 + 30 + 86 * Math.Sin((90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_Hou_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (115 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        ch_Teki1_1_Hou_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (65 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
            End If

            ' Equal dx and dy make each shot travel 13 pixels per Move call along its heading,
            ' since Move multiplies them by cos and sin of the same angle.
            If Kazu1 >= 0 And Kazu1 <= 59 Then
                ch_Teki1_1_Hou_L_V3_Val0_0_0_dx(Kazu0, Kazu1) = 13
                ch_Teki1_1_Hou_L_V3_Val0_0_0_dy(Kazu0, Kazu1) = 13
            End If
            ' Resetting drt restarts the phase timer that Move_Ptn_No1 uses, so a reused slot
            ' begins its turning pattern from phase one.
            ch_Teki1_1_Hou_L_V3_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Hou_L_V3_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Hou_L_V3_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_Hou_L_V3_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Hou_L_V3_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0

            ' The flag is set last, so Move and Draw first see this shot only once all its fields
            ' are filled in.
            ch_Teki1_1_Hou_L_V3_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Fires column i of the fan when the wave counter reaches 5 * i. For example, cnt = 15 gives i
    ''' = 3 and starts slots 3, 23 and 43.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_Hou_L_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_Hou_L_V3_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_Hou_L_V3_Val0_0_0(Kazu0, i)
            PutTeki1_1_Hou_L_V3_Val0_0_0(Kazu0, 20 + i)
            PutTeki1_1_Hou_L_V3_Val0_0_0(Kazu0, 40 + i)
        End If
    End Sub
    ''' <summary>
    ''' This matches SetPtn5 but spaces the columns 3 counts apart. For i = 0 to 19, the firing
    ''' counts run from 0 to 57.
    ''' </summary>
    Private Sub SetPtn3Teki1_1_Hou_L_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_Hou_L_V3_Val0_0_0_cnt(Kazu0) = 3 * i Then
            PutTeki1_1_Hou_L_V3_Val0_0_0(Kazu0, i)
            PutTeki1_1_Hou_L_V3_Val0_0_0(Kazu0, 20 + i)
            PutTeki1_1_Hou_L_V3_Val0_0_0(Kazu0, 40 + i)
        End If
    End Sub
    ''' <summary>
    ''' The counter is incremented before the columns are checked, so the counts that get compared
    ''' run from 1 to 95. Columns 1 to 19 fire at counts 5, 10, … 95, and the pattern repeats every
    ''' 95 calls.
    ''' </summary>
    Private Sub SetTeki1_1_Hou_L_V3_Val0_0_0(ByVal Kazu0 As Integer)
        ch_Teki1_1_Hou_L_V3_Val0_0_0_cnt(Kazu0) += 1
        ' The scheduling is the same on all three stages. Only the geometry chosen in Put differs
        ' by m_Back_No.
        If m_Back_No = 1 Then
            If Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn5Teki1_1_Hou_L_V3_Val0_0_0(Kazu0, i)
                Next
                ' After column 19 fires at count 95, the counter returns to 0, and the next call
                ' increments it to 1. Using >= also brings back a counter that has gone past 95.
                If ch_Teki1_1_Hou_L_V3_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Hou_L_V3_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 2 Then
            If Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn5Teki1_1_Hou_L_V3_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_Hou_L_V3_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Hou_L_V3_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 3 Then
            If Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn5Teki1_1_Hou_L_V3_Val0_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_Hou_L_V3_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Hou_L_V3_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Points the shot at a fixed angle given in whole degrees, converted to the radians that Move
    ''' uses.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_Hou_L_V3_1_Val0_0_0(ByVal ie0 As Integer, _
                                  ByVal ie1 As Integer, _
                                  ByVal KakuDo0 As Integer)

        ch_Teki1_1_Hou_L_V3_Val0_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180
    End Sub
    ''' <summary>
    ''' Runs a three-phase turning pattern timed by drt. Calls 1 to 11 hold the heading at KakuDo0.
    ''' The next 63 calls add KakuDo1 degrees each, then 326 calls add KakuDo2 each. For example,
    ''' KakuDo1 = 2 turns the shot 126° over the second phase.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_Hou_L_V3_Val0_0_0(ByVal ie0 As Integer, _
                                  ByVal ie1 As Integer, _
                                  ByVal KakuDo0 As Integer, _
                                  ByVal KakuDo1 As Double, _
                                  ByVal KakuDo2 As Double)
        ch_Teki1_1_Hou_L_V3_Val0_0_0_drt(ie0, ie1) += 1
        If ch_Teki1_1_Hou_L_V3_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_Hou_L_V3_Val0_0_0_drt(ie0, ie1) <= 11 Then
            ch_Teki1_1_Hou_L_V3_Val0_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180
        End If
        If ch_Teki1_1_Hou_L_V3_Val0_0_0_drt(ie0, ie1) >= 12 And ch_Teki1_1_Hou_L_V3_Val0_0_0_drt(ie0, ie1) <= 74 Then
            ch_Teki1_1_Hou_L_V3_Val0_0_0_dr(ie0, ie1) += KakuDo1 * Math.PI / 180
        End If
        If ch_Teki1_1_Hou_L_V3_Val0_0_0_drt(ie0, ie1) >= 75 And ch_Teki1_1_Hou_L_V3_Val0_0_0_drt(ie0, ie1) <= 400 Then
            ch_Teki1_1_Hou_L_V3_Val0_0_0_dr(ie0, ie1) += KakuDo2 * Math.PI / 180
        End If
        ' On the call where drt reaches 401 the heading does not change. drt is set back to 0, so
        ' the next call counts 1 and snaps the heading back to KakuDo0.
        If ch_Teki1_1_Hou_L_V3_Val0_0_0_drt(ie0, ie1) >= 401 Then
            ch_Teki1_1_Hou_L_V3_Val0_0_0_drt(ie0, ie1) = 0
        End If
    End Sub
    ''' <summary>
    ''' Scans every enemy slot and shot slot, not only slot 56, and moves each active shot by its
    ''' speed times cos and sin of its heading.
    ''' </summary>
    Private Sub MoveTeki1_1_Hou_L_V3_Val0_0_0()
        For iz0 = 0 To 64
            For iz1 = 0 To 59
                If ch_Teki1_1_Hou_L_V3_Val0_0_0_active(iz0, iz1) = 1 Then
                    ch_Teki1_1_Hou_L_V3_Val0_0_0_x(iz0, iz1) += ch_Teki1_1_Hou_L_V3_Val0_0_0_dx(iz0, iz1) * Math.Cos(ch_Teki1_1_Hou_L_V3_Val0_0_0_dr(iz0, iz1))
                    ch_Teki1_1_Hou_L_V3_Val0_0_0_y(iz0, iz1) += ch_Teki1_1_Hou_L_V3_Val0_0_0_dy(iz0, iz1) * Math.Sin(ch_Teki1_1_Hou_L_V3_Val0_0_0_dr(iz0, iz1))

                    ' The area check allows a 130-pixel margin left and right of the B640 + WG * 2
                    ' width, and 60 pixels above and below B720. A shot that leaves it is parked
                    ' far to the right at mid-height with zero speed and becomes inactive. The hit
                    ' test below still runs on this call, but against the parked position.
                    If ch_Teki1_1_Hou_L_V3_Val0_0_0_x(iz0, iz1) <= -130 Or ch_Teki1_1_Hou_L_V3_Val0_0_0_x(iz0, iz1) >= B640 + WG * 2 + 130 Or _
                       ch_Teki1_1_Hou_L_V3_Val0_0_0_y(iz0, iz1) <= -60 Or ch_Teki1_1_Hou_L_V3_Val0_0_0_y(iz0, iz1) >= B720 + 60 Then

                        ch_Teki1_1_Hou_L_V3_Val0_0_0_x(iz0, iz1) = B640 + 2550
                        ch_Teki1_1_Hou_L_V3_Val0_0_0_y(iz0, iz1) = (B720 - 10) / 2
                        ch_Teki1_1_Hou_L_V3_Val0_0_0_dx(iz0, iz1) = 0
                        ch_Teki1_1_Hou_L_V3_Val0_0_0_dy(iz0, iz1) = 0
                        ch_Teki1_1_Hou_L_V3_Val0_0_0_active(iz0, iz1) = 0
                    End If

                    '“–‚½‚è”»’èí‚Ì‚Æ‚«
                    If ch_Teki1_1_Hou_L_V3_Val0_0_0_x(iz0, iz1) > 0 Then
                        '@©‹@‚ªƒAƒNƒeƒBƒu‚Ȃǂ̂Ƃ«A“–‚½‚è”»’è
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' Only shots with x > 0 are tested, and only while the player is
                            ' active and not already hit. A hit means the shot's centre lies in a
                            ' 30 × 40 box from (Px + 20, Py + 30) to (Px + 50, Py + 70). Setting
                            ' BonBon ends testing for later shots this frame, and the shot itself
                            ' stays active.
                            If ch_Teki1_1_Hou_L_V3_Val0_0_0_x(iz0, iz1) >= ch_Jiki1_1_Px + 20 And _
                                   ch_Teki1_1_Hou_L_V3_Val0_0_0_x(iz0, iz1) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_Hou_L_V3_Val0_0_0_y(iz0, iz1) >= ch_Jiki1_1_Py + 30 And _
                                   ch_Teki1_1_Hou_L_V3_Val0_0_0_y(iz0, iz1) <= ch_Jiki1_1_Py + 70 Then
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
    ''' Draws only enemy slot 56, with one sprite per stage, each centred on the shot's coordinates
    ''' and turned to its heading.
    ''' </summary>
    Private Sub DrawTeki1_1_Hou_L_V3_Val0_0_0(ByVal CanvasWork As Bitmap)
        If m_Back_No = 1 Then
            For iz0 = 56 To 56
                For iz1 = 0 To 59
                    If ch_Teki1_1_Hou_L_V3_Val0_0_0_active(iz0, iz1) = 1 Then
                        Dim matrix As New Drawing2D.Matrix()
                        ' The sprite is rotated about its own centre by the heading minus 90°,
                        ' rounded to whole degrees. A shot heading straight down (90°) is drawn
                        ' unrotated, and one at 115° is turned 25°.
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_Hou_L_V3_Val0_0_0_dr(iz0, iz1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_Hou_L_V3_Val0_0_0_x(iz0, iz1)), CInt(ch_Teki1_1_Hou_L_V3_Val0_0_0_y(iz0, iz1))))

                        ' Each sprite gets its own Graphics, disposed straight after. That way the
                        ' rotation set on it never carries over to other drawing on the canvas.
                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix

                        ' The destination rectangle is offset by half the sprite size (26, 28), so
                        ' the 52 × 56 source area is drawn 1:1 with its centre on the shot.
                        g.DrawImage(PicSt1_Fbs1_9_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_L_V3_Val0_0_0_x(iz0, iz1) - 26), CInt(ch_Teki1_1_Hou_L_V3_Val0_0_0_y(iz0, iz1) - 28)), New Size(52, 56)), _
                          New Rectangle(New Point(0, 0), New Size(52, 56)), _
                          GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix.Dispose()
                    End If
                Next
            Next
        End If

        ' Stage 2 draws a 38 × 52 sprite, centred by subtracting 19 and 26.
        If m_Back_No = 2 Then
            For iz0 = 56 To 56
                For iz1 = 0 To 59
                    If ch_Teki1_1_Hou_L_V3_Val0_0_0_active(iz0, iz1) = 1 Then
                        Dim matrix As New Drawing2D.Matrix()
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_Hou_L_V3_Val0_0_0_dr(iz0, iz1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_Hou_L_V3_Val0_0_0_x(iz0, iz1)), CInt(ch_Teki1_1_Hou_L_V3_Val0_0_0_y(iz0, iz1))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix

                        g.DrawImage(PicSt2_Fbs0_8_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_L_V3_Val0_0_0_x(iz0, iz1) - 19), CInt(ch_Teki1_1_Hou_L_V3_Val0_0_0_y(iz0, iz1) - 26)), New Size(38, 52)), _
                          New Rectangle(New Point(0, 0), New Size(38, 52)), _
                          GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix.Dispose()
                    End If
                Next
            Next
        End If


        ' Stage 3 draws a 64 × 56 sprite, centred by subtracting 32 and 28.
        If m_Back_No = 3 Then
            For iz0 = 56 To 56
                For iz1 = 0 To 59
                    If ch_Teki1_1_Hou_L_V3_Val0_0_0_active(iz0, iz1) = 1 Then
                        Dim matrix As New Drawing2D.Matrix()
                        matrix.RotateAt(CInt(-90 + ch_Teki1_1_Hou_L_V3_Val0_0_0_dr(iz0, iz1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_Hou_L_V3_Val0_0_0_x(iz0, iz1)), CInt(ch_Teki1_1_Hou_L_V3_Val0_0_0_y(iz0, iz1))))

                        Dim g As Graphics = Graphics.FromImage(CanvasWork)
                        g.Transform = matrix

                        g.DrawImage(PicSt3_Fbs0_15_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Hou_L_V3_Val0_0_0_x(iz0, iz1) - 32), CInt(ch_Teki1_1_Hou_L_V3_Val0_0_0_y(iz0, iz1) - 28)), New Size(64, 56)), _
                          New Rectangle(New Point(0, 0), New Size(64, 56)), _
                          GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix.Dispose()
                    End If
                Next
            Next
        End If

    End Sub
    ''' <summary>
    ''' Clears every shot of the second set and each enemy's counter. Shots are placed at the same
    ''' parking point Move uses for retired shots, with all speeds, timers and flags at 0.
    ''' </summary>
    Private Sub InitTeki1_1_Hou_L_V3_Val1_0_0()

        For iz0 = 0 To 64

            For iz1 = 0 To 59
                ch_Teki1_1_Hou_L_V3_Val1_0_0_x(iz0, iz1) = B640 + 2550
                ch_Teki1_1_Hou_L_V3_Val1_0_0_y(iz0, iz1) = (B720 - 10) / 2
                ch_Teki1_1_Hou_L_V3_Val1_0_0_dx(iz0, iz1) = 0
                ch_Teki1_1_Hou_L_V3_Val1_0_0_dy(iz0, iz1) = 0
                ch_Teki1_1_Hou_L_V3_Val1_0_0_dr(iz0, iz1) = 0
                ch_Teki1_1_Hou_L_V3_Val1_0_0_drt(iz0, iz1) = 0
                ch_Teki1_1_Hou_L_V3_Val1_0_0_acnt(iz0, iz1) = 0
                ch_Teki1_1_Hou_L_V3_Val1_0_0_stf(iz0, iz1) = 0
                ch_Teki1_1_Hou_L_V3_Val1_0_0_bonbon(iz0, iz1) = 0
                ch_Teki1_1_Hou_L_V3_Val1_0_0_bonbon_cnt(iz0, iz1) = 0

                ch_Teki1_1_Hou_L_V3_Val1_0_0_active(iz0, iz1) = 0
            Next
            ch_Teki1_1_Hou_L_V3_Val1_0_0_cnt(iz0) = 0
        Next

    End Sub
    ''' <summary>
    ''' The second set spawns only on stage 3 from enemy slot 56. Its angle is 90 - 1.5 *
    ''' ch_Teki1_1_Rt1_10, so its fan turns the opposite way from the first set as ch_Teki1_1_Rt1_10
    ''' changes. The circle has radius 54. With ch_Teki1_1_Rt1_10 = 0, the fixed offsets sum to -43
    ''' in x and -68 in y, so y = Py - 14.
    ''' </summary>
    Private Sub PutTeki1_1_Hou_L_V3_Val1_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_Hou_L_V3_Val1_0_0_active(Kazu0, Kazu1) = 0 Then

            If m_Back_No = 3 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ch_Teki1_1_Hou_L_V3_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 13 + 20 + 25 + 54 * Math.Cos((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                        ch_Teki1_1_Hou_L_V3_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 30 - 101 + 67 + 30 + 54 * Math.Sin((90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    End If
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_Hou_L_V3_Val1_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    ' As in the first set, the middle third of the shot slots heads 25° more and
                    ' the last third 25° less than the first third.
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_Hou_L_V3_Val1_0_0_dr(Kazu0, Kazu1) = (115 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        ch_Teki1_1_Hou_L_V3_Val1_0_0_dr(Kazu0, Kazu1) = (65 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
            End If

            ' The speed of 13 pixels per call along the heading matches the first set.
            If Kazu1 >= 0 And Kazu1 <= 59 Then
                ch_Teki1_1_Hou_L_V3_Val1_0_0_dx(Kazu0, Kazu1) = 13
                ch_Teki1_1_Hou_L_V3_Val1_0_0_dy(Kazu0, Kazu1) = 13
            End If
            ch_Teki1_1_Hou_L_V3_Val1_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Hou_L_V3_Val1_0_0_acnt(Kazu0, Kazu1) = 0
            ' Setting active last means Move picks this shot up only after its start values are in
            ' place.
            ch_Teki1_1_Hou_L_V3_Val1_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_Hou_L_V3_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Hou_L_V3_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0

            ch_Teki1_1_Hou_L_V3_Val1_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Fires column i (shots i, 20 + i and 40 + i) of the second set when its counter equals 5 * i.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_Hou_L_V3_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_Hou_L_V3_Val1_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_Hou_L_V3_Val1_0_0(Kazu0, i)
            PutTeki1_1_Hou_L_V3_Val1_0_0(Kazu0, 20 + i)
            PutTeki1_1_Hou_L_V3_Val1_0_0(Kazu0, 40 + i)
        End If
    End Sub
    ''' <summary>
    ''' Uses 3-count spacing instead of 5, so columns fire at counts 0, 3, … 57.
    ''' </summary>
    Private Sub SetPtn3Teki1_1_Hou_L_V3_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_Hou_L_V3_Val1_0_0_cnt(Kazu0) = 3 * i Then
            PutTeki1_1_Hou_L_V3_Val1_0_0(Kazu0, i)
            PutTeki1_1_Hou_L_V3_Val1_0_0(Kazu0, 20 + i)
            PutTeki1_1_Hou_L_V3_Val1_0_0(Kazu0, 40 + i)
        End If
    End Sub

    ''' <summary>
    ''' Uses the same 20 columns and the same 95-frame cycle as the first set, so both fans stay in
    ''' step on stage 3.
    ''' </summary>
    Private Sub SetTeki1_1_Hou_L_V3_Val1_0_0(ByVal Kazu0 As Integer)
        ' The increment happens before the checks, as in the first set, so the compared counts are
        ' 1 to 95.
        ch_Teki1_1_Hou_L_V3_Val1_0_0_cnt(Kazu0) += 1

        If m_Back_No = 3 Then
            If Kazu0 = 56 Then
                For i = 0 To 19
                    SetPtn5Teki1_1_Hou_L_V3_Val1_0_0(Kazu0, i)
                Next
                If ch_Teki1_1_Hou_L_V3_Val1_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Hou_L_V3_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets a fixed heading in degrees for one shot of the second set.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_Hou_L_V3_1_Val1_0_0(ByVal ie0 As Integer, _
                                      ByVal ie1 As Integer, _
                                      ByVal KakuDo0 As Integer)

        ch_Teki1_1_Hou_L_V3_Val1_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180
    End Sub
    ''' <summary>
    ''' Applies the same three-phase timing as the first set's version to the second set's drt and
    ''' dr arrays.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_Hou_L_V3_Val1_0_0(ByVal ie0 As Integer, _
                                      ByVal ie1 As Integer, _
                                      ByVal KakuDo0 As Integer, _
                                      ByVal KakuDo1 As Double, _
                                      ByVal KakuDo2 As Double)
        ch_Teki1_1_Hou_L_V3_Val1_0_0_drt(ie0, ie1) += 1
        If ch_Teki1_1_Hou_L_V3_Val1_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_Hou_L_V3_Val1_0_0_drt(ie0, ie1) <= 11 Then
            ch_Teki1_1_Hou_L_V3_Val1_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180
        End If
        If ch_Teki1_1_Hou_L_V3_Val1_0_0_drt(ie0, ie1) >= 12 And ch_Teki1_1_Hou_L_V3_Val1_0_0_drt(ie0, ie1) <= 74 Then
            ch_Teki1_1_Hou_L_V3_Val1_0_0_dr(ie0, ie1) += KakuDo1 * Math.PI / 180
        End If
        If ch_Teki1_1_Hou_L_V3_Val1_0_0_drt(ie0, ie1) >= 75 And ch_Teki1_1_Hou_L_V3_Val1_0_0_drt(ie0, ie1) <= 400 Then
            ch_Teki1_1_Hou_L_V3_Val1_0_0_dr(ie0, ie1) += KakuDo2 * Math.PI / 180
        End If
        If ch_Teki1_1_Hou_L_V3_Val1_0_0_drt(ie0, ie1) >= 401 Then
            ch_Teki1_1_Hou_L_V3_Val1_0_0_drt(ie0, ie1) = 0
        End If
    End Sub
    ''' <summary>
    ''' Moves, parks and hit-tests the second set by the same rules as the first set, over all enemy
    ''' and shot slots.
    ''' </summary>
    Private Sub MoveTeki1_1_Hou_L_V3_Val1_0_0()
        For iz0 = 0 To 64
            For iz1 = 0 To 59
                If ch_Teki1_1_Hou_L_V3_Val1_0_0_active(iz0, iz1) = 1 Then
                    ch_Teki1_1_Hou_L_V3_Val1_0_0_x(iz0, iz1) += ch_Teki1_1_Hou_L_V3_Val1_0_0_dx(iz0, iz1) * Math.Cos(ch_Teki1_1_Hou_L_V3_Val1_0_0_dr(iz0, iz1))
                    ch_Teki1_1_Hou_L_V3_Val1_0_0_y(iz0, iz1) += ch_Teki1_1_Hou_L_V3_Val1_0_0_dy(iz0, iz1) * Math.Sin(ch_Teki1_1_Hou_L_V3_Val1_0_0_dr(iz0, iz1))

                    If ch_Teki1_1_Hou_L_V3_Val1_0_0_x(iz0, iz1) <= -130 Or ch_Teki1_1_Hou_L_V3_Val1_0_0_x(iz0, iz1) >= B640 + WG * 2 + 130 Or _
                       ch_Teki1_1_Hou_L_V3_Val1_0_0_y(iz0, iz1) <= -60 Or ch_Teki1_1_Hou_L_V3_Val1_0_0_y(iz0, iz1) >= B720 + 60 Then

                        ch_Teki1_1_Hou_L_V3_Val1_0_0_x(iz0, iz1) = B640 + 2550
                        ch_Teki1_1_Hou_L_V3_Val1_0_0_y(iz0, iz1) = (B720 - 10) / 2
                        ch_Teki1_1_Hou_L_V3_Val1_0_0_dx(iz0, iz1) = 0
                        ch_Teki1_1_Hou_L_V3_Val1_0_0_dy(iz0, iz1) = 0
                        ch_Teki1_1_Hou_L_V3_Val1_0_0_active(iz0, iz1) = 0
                    End If

                    '“–‚½‚è”»’èí‚Ì‚Æ‚«
                    If ch_Teki1_1_Hou_L_V3_Val1_0_0_x(iz0, iz1) > 0 Then
                        '@©‹@‚ªƒAƒNƒeƒBƒu‚Ȃǂ̂Ƃ«A“–‚½‚è”»’è
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' This shares ch_Jiki1_1_BonBon with the first set, so a hit
                            ' registered earlier in the frame skips these tests.
                            If ch_Teki1_1_Hou_L_V3_Val1_0_0_x(iz0, iz1) >= ch_Jiki1_1_Px + 20 And _
                                   ch_Teki1_1_Hou_L_V3_Val1_0_0_x(iz0, iz1) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_Hou_L_V3_Val1_0_0_y(iz0, iz1) >= ch_Jiki1_1_Py + 30 And _
                                   ch_Teki1_1_Hou_L_V3_Val1_0_0_y(iz0, iz1) <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If

                End If
            Next
        Next
    End Sub
End Class
