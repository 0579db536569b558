' Fires, moves, hit-tests and draws two families of enemy bullets, each kept in parallel
' two-dimensional arrays indexed by an emitter number (0 to 64) and a slot number. A Set routine
' advances a per-emitter counter on each call, and on counts that are multiples of 5 it calls Put,
' which arms one free slot in each group of twenty with a start point, heading and speed. Move
' steps each active slot of all emitters along its heading. It parks a slot far off screen and
' frees it once it leaves the play area, and it sets the ship's hit flag when a bullet lands
' inside the ship's box. Draw paints a rotated sprite for each active slot of the emitters tied to
' the current background. The Move_Ptn routines change a slot's heading directly, and the Init
' routines reset whole arrays to the parked state.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "ゲーム本編処理"

    ''' <summary>
    ''' Acts only on a free slot (active = 0), so calling it for a live slot changes nothing. Start
    ''' point and heading are set only for emitter 56 on background 2. On any other combination the
    ''' slot keeps whatever x, y and dr it last held, such as the parked values Move leaves, but it
    ''' is still armed with speed 12.
    ''' </summary>
    Private Sub PutTeki1_1_C_R_V4_Val1_0_0(Kazu0 As Integer, Kazu1 As Integer)
        If ch_Teki1_1_C_R_V4_Val1_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 2 Then
                If Kazu0 = 56 Then
                    ' The constants sum to 93, so x = Px + 93 + Rt1_2 + 2 * Rt1_3. For example, Px
                    ' = 100, Rt1_2 = 5 and Rt1_3 = 3 give 100 + 93 + 5 + 6 = 204.
                    If Kazu1 >= 0 And Kazu1 <= 79 Then _
                    ch_Teki1_1_C_R_V4_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 + 60 + ch_Teki1_1_Rt1_2(Kazu0) + 2 * ch_Teki1_1_Rt1_3(Kazu0) + 60 + 18

                    ' The constants sum to -21, so every slot of this emitter starts 21 px above
                    ' Py.
                    If Kazu1 >= 0 And Kazu1 <= 79 Then _
                    ch_Teki1_1_C_R_V4_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 23 - 44 + 14 - 193 + 240

                    ' Example: with Rt1_10 = 10, slot 5 gets 90 - 15 = 75 degrees, about 1.309 radians.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then _
                    ch_Teki1_1_C_R_V4_Val1_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
                    ' The four groups of twenty slots use 90, 85, 80 and 75 degrees, each less the
                    ' same 1.5 * Rt1_10 term, so one volley is a fan of four lanes 5 degrees
                    ' apart.
                    If Kazu1 >= 20 And Kazu1 <= 39 Then _
                    ch_Teki1_1_C_R_V4_Val1_0_0_dr(Kazu0, Kazu1) = (85 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then _
                    ch_Teki1_1_C_R_V4_Val1_0_0_dr(Kazu0, Kazu1) = (80 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
                    If Kazu1 >= 60 And Kazu1 <= 79 Then _
                    ch_Teki1_1_C_R_V4_Val1_0_0_dr(Kazu0, Kazu1) = (75 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180

                End If
            End If

            ' Move multiplies dx by Cos and dy by Sin of the same angle, so equal values give a
            ' straight path at 12 px per call along dr.
            If Kazu1 >= 0 And Kazu1 <= 79 Then _
            ch_Teki1_1_C_R_V4_Val1_0_0_dx(Kazu0, Kazu1) = 12
            If Kazu1 >= 0 And Kazu1 <= 79 Then _
            ch_Teki1_1_C_R_V4_Val1_0_0_dy(Kazu0, Kazu1) = 12

            ' Clearing drt makes a later Move_Ptn_No1 call start again at its first phase. Setting
            ' active last hands the slot to Move and Draw.
            ch_Teki1_1_C_R_V4_Val1_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_R_V4_Val1_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_R_V4_Val1_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_R_V4_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_R_V4_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_R_V4_Val1_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub


    ''' <summary>
    ''' Arms one slot from each group of twenty when the emitter's counter equals 5 * i. For
    ''' example, i = 3 matches at count 15 and arms slots 3, 23, 43 and 63.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_C_R_V4_Val1_0_0(Kazu0 As Integer, i As Integer)
        If ch_Teki1_1_C_R_V4_Val1_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_R_V4_Val1_0_0(Kazu0, i)
            PutTeki1_1_C_R_V4_Val1_0_0(Kazu0, 20 + i)
            PutTeki1_1_C_R_V4_Val1_0_0(Kazu0, 40 + i)
            PutTeki1_1_C_R_V4_Val1_0_0(Kazu0, 60 + i)
        End If
    End Sub


    ''' <summary>
    ''' Works like SetPtn5 but matches on 3 * i, so volleys come 3 counts apart instead of 5.
    ''' </summary>
    Private Sub SetPtn3Teki1_1_C_R_V4_Val1_0_0(Kazu0 As Integer, i As Integer)
        If ch_Teki1_1_C_R_V4_Val1_0_0_cnt(Kazu0) = 3 * i Then
            PutTeki1_1_C_R_V4_Val1_0_0(Kazu0, i)
            PutTeki1_1_C_R_V4_Val1_0_0(Kazu0, 20 + i)
            PutTeki1_1_C_R_V4_Val1_0_0(Kazu0, 40 + i)
            PutTeki1_1_C_R_V4_Val1_0_0(Kazu0, 60 + i)
        End If
    End Sub

    ''' <summary>
    ''' The counter is incremented before it is tested. After a reset to 0, the next call therefore
    ''' tests count 1, so the i = 0 volley (count 0) does not match. Each cycle fires i = 1 to 19 at
    ''' counts 5 to 95. For emitters other than 56, or on other backgrounds, the counter still rises
    ''' here but nothing fires or resets it.
    ''' </summary>
    Private Sub SetTeki1_1_C_R_V4_Val1_0_0(Kazu0 As Integer)
        ch_Teki1_1_C_R_V4_Val1_0_0_cnt(Kazu0) += 1

        If m_Back_No = 2 Then
            If Kazu0 = 56 Then
                ' At most one i can equal count / 5, so each call arms at most one set of four
                ' slots.
                For i = 0 To 19
                    SetPtn5Teki1_1_C_R_V4_Val1_0_0(Kazu0, i)
                Next i
                ' The reset comes after the loop, so count 95 still fires its i = 19 volley before
                ' the counter returns to 0.
                If ch_Teki1_1_C_R_V4_Val1_0_0_cnt(Kazu0) >= 95 Then _
                ch_Teki1_1_C_R_V4_Val1_0_0_cnt(Kazu0) = 0

            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the heading at once from whole degrees. For example, 180 gives π, where Cos is -1, so
    ''' the bullet moves left.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_C_R_V4_1_Val0_0_0(ie0 As Integer, ie1 As Integer, KakuDo0 As Integer)

        ch_Teki1_1_C_R_V4_Val1_0_0_dr(ie0, ie1) = KakuDo0 * System.Math.PI / 180
    End Sub

    ''' <summary>
    ''' Runs a three-phase turn timed by drt. On calls 1 to 11 the heading is pinned to KakuDo0. On
    ''' calls 12 to 74 it turns by KakuDo1 degrees per call, and on calls 75 to 400 by KakuDo2. With
    ''' KakuDo0 = 90 and KakuDo1 = 1, the heading after call 74 is 90 + 63 = 153 degrees.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_C_R_V4_Val1_0_0(ie0 As Integer, ie1 As Integer, KakuDo0 As Integer, KakuDo1 As Double, KakuDo2 As Double)
        ch_Teki1_1_C_R_V4_Val1_0_0_drt(ie0, ie1) += 1
        If ch_Teki1_1_C_R_V4_Val1_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_C_R_V4_Val1_0_0_drt(ie0, ie1) <= 11 Then _
        ch_Teki1_1_C_R_V4_Val1_0_0_dr(ie0, ie1) = KakuDo0 * System.Math.PI / 180
        If ch_Teki1_1_C_R_V4_Val1_0_0_drt(ie0, ie1) >= 12 And ch_Teki1_1_C_R_V4_Val1_0_0_drt(ie0, ie1) <= 74 Then _
        ch_Teki1_1_C_R_V4_Val1_0_0_dr(ie0, ie1) += KakuDo1 * System.Math.PI / 180
        If ch_Teki1_1_C_R_V4_Val1_0_0_drt(ie0, ie1) >= 75 And ch_Teki1_1_C_R_V4_Val1_0_0_drt(ie0, ie1) <= 400 Then _
        ch_Teki1_1_C_R_V4_Val1_0_0_dr(ie0, ie1) += KakuDo2 * System.Math.PI / 180
        ' On call 401 the heading is left as it is and drt returns to 0. The next call is then
        ' call 1 again and snaps the heading back to KakuDo0.
        If ch_Teki1_1_C_R_V4_Val1_0_0_drt(ie0, ie1) >= 401 Then ch_Teki1_1_C_R_V4_Val1_0_0_drt(ie0, ie1) = 0
    End Sub

    ''' <summary>
    ''' Scans all 65 emitters by 80 slots, not only emitter 56, so a slot armed from any emitter
    ''' keeps moving.
    ''' </summary>
    Private Sub MoveTeki1_1_C_R_V4_Val1_0_0()
        Dim a As Integer = 0
        Dim ub0 As Integer = 64

        Dim i1 As Integer = 0
        Dim ub1 As Integer = 79

        For a = 0 To ub0
            For i1 = 0 To ub1

                If ch_Teki1_1_C_R_V4_Val1_0_0_active(a, i1) = 1 Then

                    ' dr is in radians. At 90 degrees Cos is 0 and Sin is 1, so x stays put and y
                    ' grows by 12 per call, which is downward on a GDI+ canvas.
                    ch_Teki1_1_C_R_V4_Val1_0_0_x(a, i1) += ch_Teki1_1_C_R_V4_Val1_0_0_dx(a, i1) * System.Math.Cos(ch_Teki1_1_C_R_V4_Val1_0_0_dr(a, i1))
                    ch_Teki1_1_C_R_V4_Val1_0_0_y(a, i1) += ch_Teki1_1_C_R_V4_Val1_0_0_dy(a, i1) * System.Math.Sin(ch_Teki1_1_C_R_V4_Val1_0_0_dr(a, i1))

                    ' A bullet is removed once it is 130 px past either side of the 0 to B640 + WG
                    ' * 2 range, or 60 px past the 0 to B720 range.
                    If ch_Teki1_1_C_R_V4_Val1_0_0_x(a, i1) <= 0 - 130 Or ch_Teki1_1_C_R_V4_Val1_0_0_x(a, i1) >= (B640 + WG * 2) + 130 Or ch_Teki1_1_C_R_V4_Val1_0_0_y(a, i1) <= 0 - 60 Or ch_Teki1_1_C_R_V4_Val1_0_0_y(a, i1) >= B720 + 60 Then
                        ' Parking puts the slot at a fixed point with zero speed. Clearing active
                        ' lets Put reuse the slot and makes Draw skip it.
                        ch_Teki1_1_C_R_V4_Val1_0_0_x(a, i1) = B640 + 2550
                        ch_Teki1_1_C_R_V4_Val1_0_0_y(a, i1) = (B720 - 10) / 2
                        ch_Teki1_1_C_R_V4_Val1_0_0_dx(a, i1) = 0
                        ch_Teki1_1_C_R_V4_Val1_0_0_dy(a, i1) = 0
                        ch_Teki1_1_C_R_V4_Val1_0_0_active(a, i1) = 0
                    End If

                    ' The hit test runs in the same pass right after the move, also on the pass in
                    ' which the slot was parked, and only while x is positive.
                    If ch_Teki1_1_C_R_V4_Val1_0_0_x(a, i1) > 0 Then
                        ' With And, the check runs only while the ship is active and not yet hit.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box is 30 px wide (Px + 20 to Px + 50) and 40 px tall (Py +
                            ' 30 to Py + 70), with inclusive edges. Only the bullet's centre point
                            ' is tested.
                            If ch_Teki1_1_C_R_V4_Val1_0_0_x(a, i1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_R_V4_Val1_0_0_x(a, i1) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_C_R_V4_Val1_0_0_y(a, i1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_R_V4_Val1_0_0_y(a, i1) <= ch_Jiki1_1_Py + 70 Then
                                    ' While the flag stays 1, the guard above makes the remaining
                                    ' slots in this pass and in later passes skip the test.
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If

                End If
            Next i1
        Next a
    End Sub

    ''' <summary>
    ''' Draws only emitter 56 and only on background 2. Slots of other emitters still move and can
    ''' hit the ship, but they are not painted here.
    ''' </summary>
    Private Sub DrawTeki1_1_C_R_V4_Val1_0_0(CanvasWork As System.Drawing.Bitmap)

        If m_Back_No = 2 Then
            Dim ie0 As Integer = 56

            Dim ie1 As Integer = 0
            Dim ub1 As Integer = 79

            Dim g As System.Drawing.Graphics
            Dim a As Double

            For ie1 = 0 To ub1
                If ch_Teki1_1_C_R_V4_Val1_0_0_active(ie0, ie1) = 1 Then
                    Dim matrix As New System.Drawing.Drawing2D.Matrix
                    ' Converts the heading back to degrees. -90 + a is then the turn away from the
                    ' sprite's upright pose, so a bullet heading straight down at 90 degrees is
                    ' drawn unrotated.
                    a = ch_Teki1_1_C_R_V4_Val1_0_0_dr(ie0, ie1) * 180 / System.Math.PI

                    ' CInt rounds the rotation to whole degrees. For example, a = 75 gives -15.
                    ' The pivot is the bullet's centre, so the sprite turns in place.
                    matrix.RotateAt(CInt(-90 + a), New Point(ch_Teki1_1_C_R_V4_Val1_0_0_x(ie0, ie1), ch_Teki1_1_C_R_V4_Val1_0_0_y(ie0, ie1)))

                    ' Each bullet gets its own Graphics and Matrix, disposed after its draw, so
                    ' the rotation of one bullet never carries over to the next.
                    g = System.Drawing.Graphics.FromImage(CanvasWork)
                    g.Transform = matrix
                    ' The destination is 14 by 44 px. The offsets of half that size (7, 22) centre
                    ' it on (x, y), and the source rectangle takes the whole 14 by 44 image from
                    ' its top-left corner.
                    g.DrawImage(PicSt2_Fbs0_5_Val03.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_C_R_V4_Val1_0_0_x(ie0, ie1) - 7, ch_Teki1_1_C_R_V4_Val1_0_0_y(ie0, ie1) - 22),
                                                                New Size(14, 44)), New System.Drawing.Rectangle(New Point(0, 0), New Size(14, 44)), System.Drawing.GraphicsUnit.Pixel)
                    g.Dispose()
                    matrix.Dispose()
                End If

            Next ie1
        End If
    End Sub

#End Region

#Region "Enemys_Vram"

    ''' <summary>
    ''' Resets all 65 by 100 C_V5 slots to the same parked point and zero speed that Move uses, and
    ''' zeroes each emitter's counter so spawning restarts from a clean cycle.
    ''' </summary>
    Private Sub InitTeki1_1_C_V5_Val0_0_0()

        For ie0 As Integer = 0 To 64
            For ie1 As Integer = 0 To 99
                ch_Teki1_1_C_V5_Val0_0_0_x(ie0, ie1) = B640 + 2550
                ch_Teki1_1_C_V5_Val0_0_0_y(ie0, ie1) = (B720 - 10) / 2
                ch_Teki1_1_C_V5_Val0_0_0_dx(ie0, ie1) = 0
                ch_Teki1_1_C_V5_Val0_0_0_dy(ie0, ie1) = 0
                ch_Teki1_1_C_V5_Val0_0_0_dr(ie0, ie1) = 0
                ch_Teki1_1_C_V5_Val0_0_0_drt(ie0, ie1) = 0
                ch_Teki1_1_C_V5_Val0_0_0_acnt(ie0, ie1) = 0
                ch_Teki1_1_C_V5_Val0_0_0_stf(ie0, ie1) = 0
                ch_Teki1_1_C_V5_Val0_0_0_bonbon(ie0, ie1) = 0
                ch_Teki1_1_C_V5_Val0_0_0_bonbon_cnt(ie0, ie1) = 0
                ch_Teki1_1_C_V5_Val0_0_0_active(ie0, ie1) = 0
            Next ie1

            ch_Teki1_1_C_V5_Val0_0_0_cnt(ie0) = 0
        Next ie0

    End Sub

    ''' <summary>
    ''' Acts only on a free slot. Emitters 41 to 43 on background 1 spawn at radius 166, and
    ''' emitters 28 to 30 on background 2 at radius 98, from (Px + 15, Py + 15). Because Cos(π / 2)
    ''' is only about 6e-17, x is effectively Px + 15, and y is Py + 181 or Py + 113.
    ''' </summary>
    Private Sub PutTeki1_1_C_V5_Val0_0_0(Kazu0 As Integer, Kazu1 As Integer)
        If ch_Teki1_1_C_V5_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 1 Then
                If Kazu0 >= 41 And Kazu0 <= 43 Then
                    If Kazu1 >= 0 And Kazu1 <= 99 Then _
                    ch_Teki1_1_C_V5_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) + 15) + 166 * System.Math.Cos(System.Math.PI / 2)
                    If Kazu1 >= 0 And Kazu1 <= 99 Then _
                    ch_Teki1_1_C_V5_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) + 15) + 166 * System.Math.Sin(System.Math.PI / 2)
                    ' Background 1 aims its five lanes at 90, 98, 82, 106 and 74 degrees, which is
                    ' the centre and ±8 and ±16. Here the Rt1_10 term is added rather than
                    ' subtracted. With Rt1_10 = 10, the centre lane points at 105 degrees.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then _
                    ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then _
                    ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) = (98 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then _
                    ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) = (82 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
                    If Kazu1 >= 60 And Kazu1 <= 79 Then _
                    ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) = (106 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
                    If Kazu1 >= 80 And Kazu1 <= 99 Then _
                    ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) = (74 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
                End If
            End If


            If m_Back_No = 2 Then
                If Kazu0 >= 28 And Kazu0 <= 30 Then
                    If Kazu1 >= 0 And Kazu1 <= 99 Then _
                    ch_Teki1_1_C_V5_Val0_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) + 15) + 98 * System.Math.Cos(System.Math.PI / 2)
                    If Kazu1 >= 0 And Kazu1 <= 99 Then _
                    ch_Teki1_1_C_V5_Val0_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) + 15) + 98 * System.Math.Sin(System.Math.PI / 2)
                    ' Background 2 spreads wider: 90, 100, 80, 110 and 70 degrees, which is the
                    ' centre and ±10 and ±20.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then _
                    ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then _
                    ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) = (100 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then _
                    ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) = (80 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
                    If Kazu1 >= 60 And Kazu1 <= 79 Then _
                    ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) = (110 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
                    If Kazu1 >= 80 And Kazu1 <= 99 Then _
                    ch_Teki1_1_C_V5_Val0_0_0_dr(Kazu0, Kazu1) = (70 + 1.5 * ch_Teki1_1_Rt1_10(Kazu0)) * System.Math.PI / 180
                End If
            End If

            ' Speed is 13 px per call on both backgrounds. Unmatched emitters are armed with their
            ' previous position and heading, as in the R_V4 Put.
            If Kazu1 >= 0 And Kazu1 <= 99 Then _
            ch_Teki1_1_C_V5_Val0_0_0_dx(Kazu0, Kazu1) = 13
            If Kazu1 >= 0 And Kazu1 <= 99 Then _
            ch_Teki1_1_C_V5_Val0_0_0_dy(Kazu0, Kazu1) = 13

            ch_Teki1_1_C_V5_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V5_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V5_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_V5_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V5_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V5_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub


    ''' <summary>
    ''' Arms five slots per volley, one from each group of twenty (i, 20 + i, up to 80 + i), which
    ''' matches the five lanes Put sets up.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_C_V5_Val0_0_0(Kazu0 As Integer, i As Integer)
        If ch_Teki1_1_C_V5_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_C_V5_Val0_0_0(Kazu0, i)
            PutTeki1_1_C_V5_Val0_0_0(Kazu0, 20 + i)
            PutTeki1_1_C_V5_Val0_0_0(Kazu0, 40 + i)
            PutTeki1_1_C_V5_Val0_0_0(Kazu0, 60 + i)
            PutTeki1_1_C_V5_Val0_0_0(Kazu0, 80 + i)
        End If
    End Sub


    Private Sub SetPtn3Teki1_1_C_V5_Val0_0_0(Kazu0 As Integer, i As Integer)
        If ch_Teki1_1_C_V5_Val0_0_0_cnt(Kazu0) = 3 * i Then
            PutTeki1_1_C_V5_Val0_0_0(Kazu0, i)
            PutTeki1_1_C_V5_Val0_0_0(Kazu0, 20 + i)
            PutTeki1_1_C_V5_Val0_0_0(Kazu0, 40 + i)
            PutTeki1_1_C_V5_Val0_0_0(Kazu0, 60 + i)
            PutTeki1_1_C_V5_Val0_0_0(Kazu0, 80 + i)
        End If
    End Sub

    ''' <summary>
    ''' Each emitter has its own counter. Emitters in the same range (41 to 43, or 28 to 30)
    ''' therefore fire on their own 95-count cycles, which stay in phase only if their counters
    ''' match.
    ''' </summary>
    Private Sub SetTeki1_1_C_V5_Val0_0_0(Kazu0 As Integer)
        ch_Teki1_1_C_V5_Val0_0_0_cnt(Kazu0) += 1

        If m_Back_No = 1 Then
            If Kazu0 >= 41 And Kazu0 <= 43 Then
                For i = 0 To 19
                    SetPtn5Teki1_1_C_V5_Val0_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_C_V5_Val0_0_0_cnt(Kazu0) >= 95 Then _
                ch_Teki1_1_C_V5_Val0_0_0_cnt(Kazu0) = 0

            End If
        End If

        ' The checks for the two backgrounds are separate Ifs, but m_Back_No holds one value, so
        ' at most one block runs per call.
        If m_Back_No = 2 Then
            If Kazu0 >= 28 And Kazu0 <= 30 Then
                For i = 0 To 19
                    SetPtn5Teki1_1_C_V5_Val0_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_C_V5_Val0_0_0_cnt(Kazu0) >= 95 Then _
                ch_Teki1_1_C_V5_Val0_0_0_cnt(Kazu0) = 0

            End If
        End If
    End Sub

    Private Sub Move_Ptn_No1_Teki1_1_C_V5_1_Val0_0_0(ie0 As Integer, ie1 As Integer, KakuDo0 As Integer)
        ch_Teki1_1_C_V5_Val0_0_0_dr(ie0, ie1) = KakuDo0 * System.Math.PI / 180
    End Sub

    ''' <summary>
    ''' Same three-phase turn as the R_V4 version, applied to the C_V5 arrays.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_C_V5_Val0_0_0(ie0 As Integer, ie1 As Integer, KakuDo0 As Integer, KakuDo1 As Double, KakuDo2 As Double)
        ch_Teki1_1_C_V5_Val0_0_0_drt(ie0, ie1) += 1
        If ch_Teki1_1_C_V5_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_C_V5_Val0_0_0_drt(ie0, ie1) <= 11 Then _
        ch_Teki1_1_C_V5_Val0_0_0_dr(ie0, ie1) = KakuDo0 * System.Math.PI / 180
        If ch_Teki1_1_C_V5_Val0_0_0_drt(ie0, ie1) >= 12 And ch_Teki1_1_C_V5_Val0_0_0_drt(ie0, ie1) <= 74 Then _
        ch_Teki1_1_C_V5_Val0_0_0_dr(ie0, ie1) += KakuDo1 * System.Math.PI / 180
        If ch_Teki1_1_C_V5_Val0_0_0_drt(ie0, ie1) >= 75 And ch_Teki1_1_C_V5_Val0_0_0_drt(ie0, ie1) <= 400 Then _
        ch_Teki1_1_C_V5_Val0_0_0_dr(ie0, ie1) += KakuDo2 * System.Math.PI / 180
        If ch_Teki1_1_C_V5_Val0_0_0_drt(ie0, ie1) >= 401 Then ch_Teki1_1_C_V5_Val0_0_0_drt(ie0, ie1) = 0
    End Sub

    ''' <summary>
    ''' Same step, bounds and hit test as the R_V4 Move, over 65 by 100 slots.
    ''' </summary>
    Private Sub MoveTeki1_1_C_V5_Val0_0_0()
        Dim a As Integer = 0
        Dim ub0 As Integer = 64

        Dim i1 As Integer = 0
        Dim ub1 As Integer = 99

        For a = 0 To ub0
            For i1 = 0 To ub1

                If ch_Teki1_1_C_V5_Val0_0_0_active(a, i1) = 1 Then

                    ch_Teki1_1_C_V5_Val0_0_0_x(a, i1) += ch_Teki1_1_C_V5_Val0_0_0_dx(a, i1) * System.Math.Cos(ch_Teki1_1_C_V5_Val0_0_0_dr(a, i1))
                    ch_Teki1_1_C_V5_Val0_0_0_y(a, i1) += ch_Teki1_1_C_V5_Val0_0_0_dy(a, i1) * System.Math.Sin(ch_Teki1_1_C_V5_Val0_0_0_dr(a, i1))

                    If ch_Teki1_1_C_V5_Val0_0_0_x(a, i1) <= 0 - 130 Or ch_Teki1_1_C_V5_Val0_0_0_x(a, i1) >= (B640 + WG * 2) + 130 Or ch_Teki1_1_C_V5_Val0_0_0_y(a, i1) <= 0 - 60 Or ch_Teki1_1_C_V5_Val0_0_0_y(a, i1) >= B720 + 60 Then
                        ch_Teki1_1_C_V5_Val0_0_0_x(a, i1) = B640 + 2550
                        ch_Teki1_1_C_V5_Val0_0_0_y(a, i1) = (B720 - 10) / 2
                        ch_Teki1_1_C_V5_Val0_0_0_dx(a, i1) = 0
                        ch_Teki1_1_C_V5_Val0_0_0_dy(a, i1) = 0
                        ch_Teki1_1_C_V5_Val0_0_0_active(a, i1) = 0
                    End If

                    If ch_Teki1_1_C_V5_Val0_0_0_x(a, i1) > 0 Then
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_C_V5_Val0_0_0_x(a, i1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_V5_Val0_0_0_x(a, i1) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_C_V5_Val0_0_0_y(a, i1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_V5_Val0_0_0_y(a, i1) <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If

                End If
            Next i1
        Next a
    End Sub

    ''' <summary>
    ''' Background 1 draws emitters 41 to 43 with a 28 by 44 sprite centred by -14 and -22.
    ''' Background 2 draws emitters 28 to 30 with a 40 by 42 sprite centred by -20 and -21. Both use
    ''' the same rotate-about-centre scheme as the R_V4 draw.
    ''' </summary>
    Private Sub DrawTeki1_1_C_V5_Val0_0_0(CanvasWork As System.Drawing.Bitmap)

        If m_Back_No = 1 Then
            Dim ie0 As Integer = 41
            Dim ub0 As Integer = 43

            Dim ie1 As Integer = 0
            Dim ub1 As Integer = 99

            Dim g As System.Drawing.Graphics
            Dim a As Double

            For ie0 = 41 To 43
                For ie1 = 0 To 99
                    If ch_Teki1_1_C_V5_Val0_0_0_active(ie0, ie1) = 1 Then
                        Dim matrix As New System.Drawing.Drawing2D.Matrix
                        a = ch_Teki1_1_C_V5_Val0_0_0_dr(ie0, ie1) * 180 / System.Math.PI

                        ' The rotation is -90 plus the heading in degrees, rounded by CInt. For
                        ' example, a lane at 98 degrees is drawn turned 8 degrees.
                        matrix.RotateAt(CInt(-90 + a), New Point(ch_Teki1_1_C_V5_Val0_0_0_x(ie0, ie1), ch_Teki1_1_C_V5_Val0_0_0_y(ie0, ie1)))

                        g = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = matrix
                        g.DrawImage(PicSt1_Sfs3_1_Val00.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_C_V5_Val0_0_0_x(ie0, ie1) - 14, ch_Teki1_1_C_V5_Val0_0_0_y(ie0, ie1) - 22),
                                                                   New Size(28, 44)), New System.Drawing.Rectangle(New Point(0, 0), New Size(28, 44)), System.Drawing.GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix.Dispose()
                    End If
                Next ie1
            Next ie0
        End If


        If m_Back_No = 2 Then
            Dim ie0 As Integer = 28
            Dim ub0 As Integer = 30

            Dim ie1 As Integer = 0
            Dim ub1 As Integer = 99

            Dim g As System.Drawing.Graphics
            Dim a As Double

            For ie0 = 28 To 30
                For ie1 = 0 To 99
                    If ch_Teki1_1_C_V5_Val0_0_0_active(ie0, ie1) = 1 Then
                        Dim matrix As New System.Drawing.Drawing2D.Matrix
                        a = ch_Teki1_1_C_V5_Val0_0_0_dr(ie0, ie1) * 180 / System.Math.PI

                        matrix.RotateAt(CInt(-90 + a), New Point(ch_Teki1_1_C_V5_Val0_0_0_x(ie0, ie1), ch_Teki1_1_C_V5_Val0_0_0_y(ie0, ie1)))

                        g = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = matrix
                        g.DrawImage(PicSt2_Hou1_1_Val00.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_C_V5_Val0_0_0_x(ie0, ie1) - 20, ch_Teki1_1_C_V5_Val0_0_0_y(ie0, ie1) - 21),
                                                                   New Size(40, 42)), New System.Drawing.Rectangle(New Point(0, 0), New Size(40, 42)), System.Drawing.GraphicsUnit.Pixel)
                        g.Dispose()
                        matrix.Dispose()
                    End If
                Next ie1
            Next ie0
        End If


    End Sub

    ''' <summary>
    ''' Resets all 65 by 100 C_L_V5 slots to the same parked point, zero speed and zero counters as
    ''' the C_V5 reset.
    ''' </summary>
    Private Sub InitTeki1_1_C_L_V5_Val0_0_0()

        For ie0 As Integer = 0 To 64
            For ie1 As Integer = 0 To 99
                ch_Teki1_1_C_L_V5_Val0_0_0_x(ie0, ie1) = B640 + 2550
                ch_Teki1_1_C_L_V5_Val0_0_0_y(ie0, ie1) = (B720 - 10) / 2
                ch_Teki1_1_C_L_V5_Val0_0_0_dx(ie0, ie1) = 0
                ch_Teki1_1_C_L_V5_Val0_0_0_dy(ie0, ie1) = 0
                ch_Teki1_1_C_L_V5_Val0_0_0_dr(ie0, ie1) = 0
                ch_Teki1_1_C_L_V5_Val0_0_0_drt(ie0, ie1) = 0
                ch_Teki1_1_C_L_V5_Val0_0_0_acnt(ie0, ie1) = 0
                ch_Teki1_1_C_L_V5_Val0_0_0_stf(ie0, ie1) = 0
                ch_Teki1_1_C_L_V5_Val0_0_0_bonbon(ie0, ie1) = 0
                ch_Teki1_1_C_L_V5_Val0_0_0_bonbon_cnt(ie0, ie1) = 0
                ch_Teki1_1_C_L_V5_Val0_0_0_active(ie0, ie1) = 0
            Next ie1

            ch_Teki1_1_C_L_V5_Val0_0_0_cnt(ie0) = 0
        Next ie0

    End Sub

#End Region

End Class
