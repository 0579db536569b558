' Runs two pools of rotating projectiles on the form, each a 65 by 60 grid indexed by emitter (I,
' Kazu0) and slot (J, Kazu1), and resets a third pool of 65 by 80 slots. Each frame, Set advances
' a per-emitter counter whose value picks the slots to launch. Move advances every active slot
' along its heading, parks and deactivates slots that leave the play area, and raises
' ch_Jiki1_1_BonBon on overlap. Draw renders active slots of the emitters that belong to the
' current m_Back_No. Init parks every slot, and Put fills a parked slot.
Imports VB = Microsoft.VisualBasic

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "Form1 Locals."






#End Region

    '--------------------------------------------------------
    '　SetTeki1_1_C_R_V3_Val1_0_0
    '--------------------------------------------------------
    Private Sub SetTeki1_1_C_R_V3_Val1_0_0(ByVal Kazu0 As Int32)

        Dim J As Int32

        ' The counter is raised before any test, so after a reset to 0 the next call sees 1, and a
        ' full cycle is 95 calls. The reset happens only inside the branches below, so an emitter
        ' index outside them keeps counting up.
        ch_Teki1_1_C_R_V3_Val1_0_0_cnt(Kazu0) += 1

        If m_Back_No = 1 Then
            ' These emitter ranges (11–15, 31–37, 41–43 for value 1, 56 for value 2, 44–45 for
            ' value 3) are the same ones DrawTeki1_1_C_R_V3_Val1_0_0 renders for each m_Back_No.
            ' An emitter added here must also be added there to appear on screen.
            If (Kazu0 >= 11 And Kazu0 <= 15) Or (Kazu0 >= 31 And Kazu0 <= 37) Or (Kazu0 >= 41 And Kazu0 <= 43) Then
                For J = 0 To 19
                    SetPtn5Teki1_1_C_R_V3_Val1_0_0(Kazu0, J)
                Next
                If ch_Teki1_1_C_R_V3_Val1_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_R_V3_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 2 Then
            If Kazu0 = 56 Then
                For J = 0 To 19
                    SetPtn5Teki1_1_C_R_V3_Val1_0_0(Kazu0, J)
                Next
                If ch_Teki1_1_C_R_V3_Val1_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_R_V3_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 3 Then
            If Kazu0 = 44 Or Kazu0 = 45 Then
                For J = 0 To 19
                    SetPtn5Teki1_1_C_R_V3_Val1_0_0(Kazu0, J)
                Next
                If ch_Teki1_1_C_R_V3_Val1_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_R_V3_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

    End Sub
    '--------------------------------------------------------
    '　Move_Ptn_No1_Teki1_1_C_R_V3_1_0_Val1_0_0
    '--------------------------------------------------------
    Private Sub Move_Ptn_No1_Teki1_1_C_R_V3_1_0_Val1_0_0(ByVal ie0 As Int32, ByVal ie1 As Int32, ByVal KakuDo0 As Int32)

        ' Sets the slot's heading outright from degrees to the radians Move expects; for example
        ' 90 becomes π/2 ≈ 1.5708. The tick counter is not touched.
        ch_Teki1_1_C_R_V3_Val1_0_0_dr(ie0, ie1) = KakuDo0 * System.Math.PI / 180

    End Sub
    '--------------------------------------------------------
    '　Move_Ptn_No1_Teki1_1_C_R_V3_Val1_0_0
    '--------------------------------------------------------
    Private Sub Move_Ptn_No1_Teki1_1_C_R_V3_Val1_0_0(ByVal ie0 As Int32, ByVal ie1 As Int32, ByVal KakuDo0 As Int32, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)

        ' drt is a per-slot tick count that drives three phases. Ticks 1–11 hold the heading at
        ' KakuDo0, ticks 12–74 add KakuDo1 degrees per call (63 turns), and ticks 75–400 add
        ' KakuDo2 per call (326 turns). Example: KakuDo0 = 90 and KakuDo1 = 1 give 153 degrees
        ' after tick 74.
        ch_Teki1_1_C_R_V3_Val1_0_0_drt(ie0, ie1) += 1
        If ch_Teki1_1_C_R_V3_Val1_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_C_R_V3_Val1_0_0_drt(ie0, ie1) <= 11 Then
            ch_Teki1_1_C_R_V3_Val1_0_0_dr(ie0, ie1) = KakuDo0 * System.Math.PI / 180
        End If
        If ch_Teki1_1_C_R_V3_Val1_0_0_drt(ie0, ie1) >= 12 And ch_Teki1_1_C_R_V3_Val1_0_0_drt(ie0, ie1) <= 74 Then
            ch_Teki1_1_C_R_V3_Val1_0_0_dr(ie0, ie1) += KakuDo1 * System.Math.PI / 180
        End If
        If ch_Teki1_1_C_R_V3_Val1_0_0_drt(ie0, ie1) >= 75 And ch_Teki1_1_C_R_V3_Val1_0_0_drt(ie0, ie1) <= 400 Then
            ch_Teki1_1_C_R_V3_Val1_0_0_dr(ie0, ie1) += KakuDo2 * System.Math.PI / 180
        End If
        ' At tick 401 the count returns to 0, so the next call is tick 1 and the heading snaps
        ' back to KakuDo0, restarting the pattern.
        If ch_Teki1_1_C_R_V3_Val1_0_0_drt(ie0, ie1) >= 401 Then
            ch_Teki1_1_C_R_V3_Val1_0_0_drt(ie0, ie1) = 0
        End If

    End Sub
    '--------------------------------------------------------
    '　MoveTeki1_1_C_R_V3_Val1_0_0
    '--------------------------------------------------------
    Private Sub MoveTeki1_1_C_R_V3_Val1_0_0()

        Dim I As Int32
        Dim J As Int32

        ' Every slot of every emitter is stepped whatever m_Back_No is. Only the active flag
        ' decides which ones move.
        For I = 0 To 64
            For J = 0 To 59
                If ch_Teki1_1_C_R_V3_Val1_0_0_active(I, J) = 1 Then
                    ' The heading dr is in radians, with dx and dy as the per-call speed along
                    ' each axis. On the bitmap y grows downward, so with dx = dy = 13 a heading of
                    ' π/2 adds 13 to y and about 0 to x.
                    ch_Teki1_1_C_R_V3_Val1_0_0_x(I, J) += ch_Teki1_1_C_R_V3_Val1_0_0_dx(I, J) * System.Math.Cos(ch_Teki1_1_C_R_V3_Val1_0_0_dr(I, J))
                    ch_Teki1_1_C_R_V3_Val1_0_0_y(I, J) += ch_Teki1_1_C_R_V3_Val1_0_0_dy(I, J) * System.Math.Sin(ch_Teki1_1_C_R_V3_Val1_0_0_dr(I, J))
                    ' The live area runs from -130 to B640 + WG*2 + 130 horizontally and from -60
                    ' to B720 + 60 vertically, with the bounds themselves counting as outside. A
                    ' slot that crosses them gets the parked values Init uses, zero speed and
                    ' active = 0, and Put can reuse it.
                    If ch_Teki1_1_C_R_V3_Val1_0_0_x(I, J) <= -130 Or ch_Teki1_1_C_R_V3_Val1_0_0_x(I, J) >= B640 + WG * 2 + 130 Or ch_Teki1_1_C_R_V3_Val1_0_0_y(I, J) <= -60 Or ch_Teki1_1_C_R_V3_Val1_0_0_y(I, J) >= B720 + 60 Then
                        ch_Teki1_1_C_R_V3_Val1_0_0_x(I, J) = (B640 + 2550)
                        ch_Teki1_1_C_R_V3_Val1_0_0_y(I, J) = (B720 - 10) / 2
                        ch_Teki1_1_C_R_V3_Val1_0_0_dx(I, J) = 0
                        ch_Teki1_1_C_R_V3_Val1_0_0_dy(I, J) = 0
                        ch_Teki1_1_C_R_V3_Val1_0_0_active(I, J) = 0
                    End If

                    ' The hit test still runs in the same pass after a slot has been parked. The
                    ' parked x of B640 + 2550 is positive, so only the box test keeps it from
                    ' counting.
                    If ch_Teki1_1_C_R_V3_Val1_0_0_x(I, J) > 0 Then
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box is 30 units wide (Px+20 to Px+50) and 40 high (Py+30 to
                            ' Py+70), inclusive on both ends. It is only tested while
                            ' ch_Jiki1_1_Active is 1 and BonBon is still 0, so the first hit in a
                            ' frame sets the flag and later slots skip the test.
                            If ch_Teki1_1_C_R_V3_Val1_0_0_x(I, J) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_R_V3_Val1_0_0_x(I, J) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_C_R_V3_Val1_0_0_y(I, J) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_R_V3_Val1_0_0_y(I, J) <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If

                End If
            Next
        Next

    End Sub
    '--------------------------------------------------------
    '　DrawTeki1_1_C_R_V3_Val1_0_0
    '--------------------------------------------------------
    Private Sub DrawTeki1_1_C_R_V3_Val1_0_0(ByVal CanvasWork As System.Drawing.Bitmap)

        Dim g As System.Drawing.Graphics
        Dim tx As System.Drawing.Drawing2D.Matrix
        Dim I As Int32
        Dim J As Int32


        ' Each emitter range draws its own image at its own size. An active slot whose emitter is
        ' not listed for the current m_Back_No is moved and hit-tested but never drawn.
        If m_Back_No = 1 Then
            For I = 11 To 15
                For J = 0 To 59
                    If ch_Teki1_1_C_R_V3_Val1_0_0_active(I, J) = 1 Then
                        tx = New System.Drawing.Drawing2D.Matrix
                        ' The heading is turned back into degrees, lowered by 90 and converted
                        ' with CInt to whole degrees, then used to rotate about the slot's
                        ' position. A heading of 90 degrees (π/2) therefore draws the image
                        ' unrotated.
                        tx.RotateAt(CInt(-90 + ch_Teki1_1_C_R_V3_Val1_0_0_dr(I, J) * 180 / System.Math.PI), New System.Drawing.Point(ch_Teki1_1_C_R_V3_Val1_0_0_x(I, J), ch_Teki1_1_C_R_V3_Val1_0_0_y(I, J)))
                        ' A new Graphics object is made for each slot, so its rotation affects
                        ' only this one image and is discarded with it by the Dispose calls below.
                        g = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = tx
                        ' The destination rectangle is the image size offset by half its width and
                        ' height (16 by 40 gives -8, -20), so the image is centred on the slot's
                        ' position. The source is the top-left 16 by 40 pixels of the picture box
                        ' image.
                        g.DrawImage(PicSt1_Hou0_5_Val00.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Teki1_1_C_R_V3_Val1_0_0_x(I, J) - 8, ch_Teki1_1_C_R_V3_Val1_0_0_y(I, J) - 20), New System.Drawing.Size(16, 40)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(16, 40)), System.Drawing.GraphicsUnit.Pixel)
                        g.Dispose()
                        tx.Dispose()
                    End If
                Next
            Next
            For I = 31 To 37
                For J = 0 To 59
                    If ch_Teki1_1_C_R_V3_Val1_0_0_active(I, J) = 1 Then
                        tx = New System.Drawing.Drawing2D.Matrix
                        tx.RotateAt(CInt(-90 + ch_Teki1_1_C_R_V3_Val1_0_0_dr(I, J) * 180 / System.Math.PI), New System.Drawing.Point(ch_Teki1_1_C_R_V3_Val1_0_0_x(I, J), ch_Teki1_1_C_R_V3_Val1_0_0_y(I, J)))
                        g = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = tx
                        g.DrawImage(PicSt1_Sfs1_4_Val01.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Teki1_1_C_R_V3_Val1_0_0_x(I, J) - 11, ch_Teki1_1_C_R_V3_Val1_0_0_y(I, J) - 19), New System.Drawing.Size(22, 38)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(22, 38)), System.Drawing.GraphicsUnit.Pixel)
                        g.Dispose()
                        tx.Dispose()
                    End If
                Next
            Next
            For I = 41 To 43
                For J = 0 To 59
                    If ch_Teki1_1_C_R_V3_Val1_0_0_active(I, J) = 1 Then
                        tx = New System.Drawing.Drawing2D.Matrix
                        tx.RotateAt(CInt(-90 + ch_Teki1_1_C_R_V3_Val1_0_0_dr(I, J) * 180 / System.Math.PI), New System.Drawing.Point(ch_Teki1_1_C_R_V3_Val1_0_0_x(I, J), ch_Teki1_1_C_R_V3_Val1_0_0_y(I, J)))
                        g = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = tx
                        g.DrawImage(PicSt1_Sfs3_1_Val01.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Teki1_1_C_R_V3_Val1_0_0_x(I, J) - 4, ch_Teki1_1_C_R_V3_Val1_0_0_y(I, J) - 14), New System.Drawing.Size(8, 28)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(8, 28)), System.Drawing.GraphicsUnit.Pixel)
                        g.Dispose()
                        tx.Dispose()
                    End If
                Next
            Next
        End If

        ' Stage value 2 draws only emitter 56, which is the only emitter Set launches for that
        ' value.
        If m_Back_No = 2 Then
            For I = 56 To 56
                For J = 0 To 59
                    If ch_Teki1_1_C_R_V3_Val1_0_0_active(I, J) = 1 Then
                        tx = New System.Drawing.Drawing2D.Matrix
                        tx.RotateAt(CInt(-90 + ch_Teki1_1_C_R_V3_Val1_0_0_dr(I, J) * 180 / System.Math.PI), New System.Drawing.Point(ch_Teki1_1_C_R_V3_Val1_0_0_x(I, J), ch_Teki1_1_C_R_V3_Val1_0_0_y(I, J)))
                        g = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = tx
                        g.DrawImage(PicSt2_Fbs0_9_Val00.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Teki1_1_C_R_V3_Val1_0_0_x(I, J) - 13, ch_Teki1_1_C_R_V3_Val1_0_0_y(I, J) - 18), New System.Drawing.Size(26, 36)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(26, 36)), System.Drawing.GraphicsUnit.Pixel)
                        g.Dispose()
                        tx.Dispose()
                    End If
                Next
            Next
        End If

        ' Stage value 3 uses emitters 44 and 45 with a 48 by 56 image, centred by subtracting 24
        ' and 28.
        If m_Back_No = 3 Then
            For I = 44 To 45
                For J = 0 To 59
                    If ch_Teki1_1_C_R_V3_Val1_0_0_active(I, J) = 1 Then
                        tx = New System.Drawing.Drawing2D.Matrix
                        tx.RotateAt(CInt(-90 + ch_Teki1_1_C_R_V3_Val1_0_0_dr(I, J) * 180 / System.Math.PI), New System.Drawing.Point(ch_Teki1_1_C_R_V3_Val1_0_0_x(I, J), ch_Teki1_1_C_R_V3_Val1_0_0_y(I, J)))
                        g = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = tx
                        g.DrawImage(PicSt3_Sfs1_10_Val00.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Teki1_1_C_R_V3_Val1_0_0_x(I, J) - 24, ch_Teki1_1_C_R_V3_Val1_0_0_y(I, J) - 28), New System.Drawing.Size(48, 56)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(48, 56)), System.Drawing.GraphicsUnit.Pixel)
                        g.Dispose()
                        tx.Dispose()
                    End If
                Next
            Next
        End If

    End Sub
    '--------------------------------------------------------
    '　初期化処理
    '--------------------------------------------------------

    Private Sub InitTeki1_1_C_R_V3_Val2_0_0()

        ' Parks every slot of the Val2 pool at x = B640 + 2550, y = (B720 - 10) / 2, clears speed,
        ' heading, tick count and flags, and zeroes each emitter's counter. The parked position
        ' matches the one Move gives a slot that leaves the area.
        Dim I As Int32
        Dim J As Int32


        For I = 0 To 64
            For J = 0 To 59
                ch_Teki1_1_C_R_V3_Val2_0_0_x(I, J) = (B640 + 2550)
                ch_Teki1_1_C_R_V3_Val2_0_0_y(I, J) = (B720 - 10) / 2
                ch_Teki1_1_C_R_V3_Val2_0_0_dx(I, J) = 0
                ch_Teki1_1_C_R_V3_Val2_0_0_dy(I, J) = 0
                ch_Teki1_1_C_R_V3_Val2_0_0_dr(I, J) = 0
                ch_Teki1_1_C_R_V3_Val2_0_0_drt(I, J) = 0
                ch_Teki1_1_C_R_V3_Val2_0_0_acnt(I, J) = 0
                ch_Teki1_1_C_R_V3_Val2_0_0_stf(I, J) = 0
                ch_Teki1_1_C_R_V3_Val2_0_0_bonbon(I, J) = 0
                ch_Teki1_1_C_R_V3_Val2_0_0_bonbon_cnt(I, J) = 0
                ch_Teki1_1_C_R_V3_Val2_0_0_active(I, J) = 0
            Next
            ch_Teki1_1_C_R_V3_Val2_0_0_cnt(I) = 0
        Next

    End Sub

    '--------------------------------------------------------
    '　PutTeki1_1_C_R_V3_Val2_0_0
    '--------------------------------------------------------
    Private Sub PutTeki1_1_C_R_V3_Val2_0_0(ByVal Kazu0 As Int32, ByVal Kazu1 As Int32)

        ' Only an inactive slot is filled, so launching onto a slot still in flight does nothing
        ' and its path carries on.
        If ch_Teki1_1_C_R_V3_Val2_0_0_active(Kazu0, Kazu1) = 0 Then

            ' Position and heading are computed only for m_Back_No 2 and emitter 56. Any other
            ' pair keeps the position and heading left by Init or the last recycle, and only the
            ' speed and flags below are set.
            If m_Back_No = 2 Then
                If Kazu0 = 56 Then
                    If Kazu1 >= 0 And Kazu1 <= 59 Then
                        ' The spawn point is 300 units from an offset emitter position, along 90 -
                        ' 4*Rt1_4 degrees. The constants add up to +45 on x (plus Rt1_2 + 3*Rt1_3)
                        ' and +9 on y. With Rt1_4 = 0 the cosine is about 0 and the sine is 1,
                        ' giving x ≈ Px + 45 + Rt1_2 + 3*Rt1_3 and y = Py + 309.
                        ch_Teki1_1_C_R_V3_Val2_0_0_x(Kazu0, Kazu1) = (ch_Teki1_1_Px(Kazu0) - 15) + 30 + ch_Teki1_1_Rt1_2(Kazu0) + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 5 + 25 + 300 * System.Math.Cos((90 - 4 * ch_Teki1_1_Rt1_4(Kazu0)) * System.Math.PI / 180)
                        ch_Teki1_1_C_R_V3_Val2_0_0_y(Kazu0, Kazu1) = (ch_Teki1_1_Py(Kazu0) - 15) - 23 - 44 + 91 + 300 * System.Math.Sin((90 - 4 * ch_Teki1_1_Rt1_4(Kazu0)) * System.Math.PI / 180)
                    End If
                    ' Slots 0–19, 20–39 and 40–59 share one spawn point but head 8 degrees apart.
                    ' With Rt1_10 = 0 and Rt1_4 = 0 the three headings are 90, 98 and 106 degrees,
                    ' and each unit of Rt1_10 turns all three by 1.5 degrees.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_C_R_V3_Val2_0_0_dr(Kazu0, Kazu1) = (90 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0) - 4 * ch_Teki1_1_Rt1_4(Kazu0)) * System.Math.PI / 180
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 20 + 19 Then
                        ch_Teki1_1_C_R_V3_Val2_0_0_dr(Kazu0, Kazu1) = (98 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0) - 4 * ch_Teki1_1_Rt1_4(Kazu0)) * System.Math.PI / 180
                    End If
                    If Kazu1 >= 40 And Kazu1 <= 40 + 19 Then
                        ch_Teki1_1_C_R_V3_Val2_0_0_dr(Kazu0, Kazu1) = (106 - 1.5 * ch_Teki1_1_Rt1_10(Kazu0) - 4 * ch_Teki1_1_Rt1_4(Kazu0)) * System.Math.PI / 180
                    End If
                End If
            End If

            ' Equal dx and dy give a constant speed of 13 units per Move call along the heading.
            If Kazu1 >= 0 And Kazu1 <= 59 Then
                ch_Teki1_1_C_R_V3_Val2_0_0_dx(Kazu0, Kazu1) = 13
                ch_Teki1_1_C_R_V3_Val2_0_0_dy(Kazu0, Kazu1) = 13
            End If

            ' The tick count restarts for the Move_Ptn routines, and active is set last once every
            ' other field is ready.
            ch_Teki1_1_C_R_V3_Val2_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_R_V3_Val2_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_R_V3_Val2_0_0_stf(Kazu0, Kazu1) = 1

            ch_Teki1_1_C_R_V3_Val2_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_R_V3_Val2_0_0_bonbon_cnt(Kazu0, Kazu1) = 0

            ch_Teki1_1_C_R_V3_Val2_0_0_active(Kazu0, Kazu1) = 1

        End If

    End Sub
    '--------------------------------------------------------
    '　SetPtn5Teki1_1_C_R_V3_Val2_0_0
    '--------------------------------------------------------
    Private Sub SetPtn5Teki1_1_C_R_V3_Val2_0_0(ByVal Kazu0 As Int32, ByVal i As Int32)
        ' Launches slot i and its partners 20+i and 40+i together when the emitter counter equals
        ' 5*i, so one trio leaves every 5 counts. Counter 95 matches i = 19, and because Set
        ' raises the counter before testing, a counter of 0 is never seen here.
        If ch_Teki1_1_C_R_V3_Val2_0_0_cnt(Kazu0) = (5 * i) Then
            PutTeki1_1_C_R_V3_Val2_0_0(Kazu0, i)
            PutTeki1_1_C_R_V3_Val2_0_0(Kazu0, 20 + i)
            PutTeki1_1_C_R_V3_Val2_0_0(Kazu0, 40 + i)
        End If
    End Sub
    '--------------------------------------------------------
    '　SetPtn3Teki1_1_C_R_V3_Val2_0_0
    '--------------------------------------------------------
    Private Sub SetPtn3Teki1_1_C_R_V3_Val2_0_0(ByVal Kazu0 As Int32, ByVal i As Int32)
        ' Works like SetPtn5 but with a spacing of 3, so slot 19's trio fires at count 57.
        ' SetTeki1_1_C_R_V3_Val2_0_0 calls only the spacing-5 version.
        If ch_Teki1_1_C_R_V3_Val2_0_0_cnt(Kazu0) = (3 * i) Then
            PutTeki1_1_C_R_V3_Val2_0_0(Kazu0, i)
            PutTeki1_1_C_R_V3_Val2_0_0(Kazu0, 20 + i)
            PutTeki1_1_C_R_V3_Val2_0_0(Kazu0, 40 + i)
        End If
    End Sub
    '--------------------------------------------------------
    '　SetTeki1_1_C_R_V3_Val2_0_0
    '--------------------------------------------------------
    Private Sub SetTeki1_1_C_R_V3_Val2_0_0(ByVal Kazu0 As Int32)

        Dim J As Int32

        ' The counter cycles 1 to 95 for emitter 56 in m_Back_No 2, as in the Val1 pool. Trios
        ' launch at counts 5, 10, …, 95, for slots 1 to 19.
        ch_Teki1_1_C_R_V3_Val2_0_0_cnt(Kazu0) += 1

        If m_Back_No = 2 Then
            If Kazu0 = 56 Then
                For J = 0 To 19
                    SetPtn5Teki1_1_C_R_V3_Val2_0_0(Kazu0, J)
                Next
                If ch_Teki1_1_C_R_V3_Val2_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_C_R_V3_Val2_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

    End Sub
    '--------------------------------------------------------
    '　Move_Ptn_No1_Teki1_1_C_R_V3_1_Val1_0_0
    '--------------------------------------------------------
    Private Sub Move_Ptn_No1_Teki1_1_C_R_V3_1_Val1_0_0(ByVal ie0 As Int32, ByVal ie1 As Int32, ByVal KakuDo0 As Int32)

        ' Writes the Val2 heading array from a whole-degree value. The name's Val1 part does not
        ' decide which pool is written.
        ch_Teki1_1_C_R_V3_Val2_0_0_dr(ie0, ie1) = KakuDo0 * System.Math.PI / 180

    End Sub
    '--------------------------------------------------------
    '　Move_Ptn_No1_Teki1_1_C_R_V3_Val2_0_0
    '--------------------------------------------------------
    Private Sub Move_Ptn_No1_Teki1_1_C_R_V3_Val2_0_0(ByVal ie0 As Int32, ByVal ie1 As Int32, ByVal KakuDo0 As Int32, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)

        ' Uses the same 11/63/326-tick phase scheme as the Val1 version, applied to the Val2 tick
        ' and heading arrays.
        ch_Teki1_1_C_R_V3_Val2_0_0_drt(ie0, ie1) += 1
        If ch_Teki1_1_C_R_V3_Val2_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_C_R_V3_Val2_0_0_drt(ie0, ie1) <= 11 Then
            ch_Teki1_1_C_R_V3_Val2_0_0_dr(ie0, ie1) = KakuDo0 * System.Math.PI / 180
        End If
        If ch_Teki1_1_C_R_V3_Val2_0_0_drt(ie0, ie1) >= 12 And ch_Teki1_1_C_R_V3_Val2_0_0_drt(ie0, ie1) <= 74 Then
            ch_Teki1_1_C_R_V3_Val2_0_0_dr(ie0, ie1) += KakuDo1 * System.Math.PI / 180
        End If
        If ch_Teki1_1_C_R_V3_Val2_0_0_drt(ie0, ie1) >= 75 And ch_Teki1_1_C_R_V3_Val2_0_0_drt(ie0, ie1) <= 400 Then
            ch_Teki1_1_C_R_V3_Val2_0_0_dr(ie0, ie1) += KakuDo2 * System.Math.PI / 180
        End If
        If ch_Teki1_1_C_R_V3_Val2_0_0_drt(ie0, ie1) >= 401 Then
            ch_Teki1_1_C_R_V3_Val2_0_0_drt(ie0, ie1) = 0
        End If

    End Sub
    '--------------------------------------------------------
    '　MoveTeki1_1_C_R_V3_Val2_0_0
    '--------------------------------------------------------
    Private Sub MoveTeki1_1_C_R_V3_Val2_0_0()

        Dim I As Int32
        Dim J As Int32

        ' Uses the same movement, off-area parking and hit box as the Val1 pool, over the Val2
        ' arrays.
        For I = 0 To 64
            For J = 0 To 59
                If ch_Teki1_1_C_R_V3_Val2_0_0_active(I, J) = 1 Then
                    ch_Teki1_1_C_R_V3_Val2_0_0_x(I, J) += ch_Teki1_1_C_R_V3_Val2_0_0_dx(I, J) * System.Math.Cos(ch_Teki1_1_C_R_V3_Val2_0_0_dr(I, J))
                    ch_Teki1_1_C_R_V3_Val2_0_0_y(I, J) += ch_Teki1_1_C_R_V3_Val2_0_0_dy(I, J) * System.Math.Sin(ch_Teki1_1_C_R_V3_Val2_0_0_dr(I, J))
                    If ch_Teki1_1_C_R_V3_Val2_0_0_x(I, J) <= -130 Or ch_Teki1_1_C_R_V3_Val2_0_0_x(I, J) >= B640 + WG * 2 + 130 Or ch_Teki1_1_C_R_V3_Val2_0_0_y(I, J) <= -60 Or ch_Teki1_1_C_R_V3_Val2_0_0_y(I, J) >= B720 + 60 Then
                        ch_Teki1_1_C_R_V3_Val2_0_0_x(I, J) = (B640 + 2550)
                        ch_Teki1_1_C_R_V3_Val2_0_0_y(I, J) = (B720 - 10) / 2
                        ch_Teki1_1_C_R_V3_Val2_0_0_dx(I, J) = 0
                        ch_Teki1_1_C_R_V3_Val2_0_0_dy(I, J) = 0
                        ch_Teki1_1_C_R_V3_Val2_0_0_active(I, J) = 0
                    End If

                    If ch_Teki1_1_C_R_V3_Val2_0_0_x(I, J) > 0 Then
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_C_R_V3_Val2_0_0_x(I, J) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_R_V3_Val2_0_0_x(I, J) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_C_R_V3_Val2_0_0_y(I, J) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_R_V3_Val2_0_0_y(I, J) <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If

                End If
            Next
        Next

    End Sub
    '--------------------------------------------------------
    '　DrawTeki1_1_C_R_V3_Val2_0_0
    '--------------------------------------------------------
    Private Sub DrawTeki1_1_C_R_V3_Val2_0_0(ByVal CanvasWork As System.Drawing.Bitmap)

        Dim g As System.Drawing.Graphics
        Dim tx As System.Drawing.Drawing2D.Matrix
        Dim I As Int32
        Dim J As Int32


        ' Draws only emitter 56 when m_Back_No is 2, with the same 26 by 36 image and centring
        ' offsets as Val1's stage 2 branch.
        If m_Back_No = 2 Then
            For I = 56 To 56
                For J = 0 To 59
                    If ch_Teki1_1_C_R_V3_Val2_0_0_active(I, J) = 1 Then
                        tx = New System.Drawing.Drawing2D.Matrix
                        tx.RotateAt(CInt(-90 + ch_Teki1_1_C_R_V3_Val2_0_0_dr(I, J) * 180 / System.Math.PI), New System.Drawing.Point(ch_Teki1_1_C_R_V3_Val2_0_0_x(I, J), ch_Teki1_1_C_R_V3_Val2_0_0_y(I, J)))
                        g = System.Drawing.Graphics.FromImage(CanvasWork)
                        g.Transform = tx
                        g.DrawImage(PicSt2_Fbs0_9_Val00.Image, New System.Drawing.Rectangle(New System.Drawing.Point(ch_Teki1_1_C_R_V3_Val2_0_0_x(I, J) - 13, ch_Teki1_1_C_R_V3_Val2_0_0_y(I, J) - 18), New System.Drawing.Size(26, 36)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(26, 36)), System.Drawing.GraphicsUnit.Pixel)
                        g.Dispose()
                        tx.Dispose()
                    End If
                Next
            Next
        End If

    End Sub
    '--------------------------------------------------------
    '　初期化処理
    '--------------------------------------------------------

    Private Sub InitTeki1_1_C_V4_Val0_0_0()

        ' Resets the third pool to the same parked state as the Val2 Init, but each emitter here
        ' has 80 slots (0–79) instead of 60.
        Dim I As Int32
        Dim J As Int32

        For I = 0 To 64
            For J = 0 To 79
                ch_Teki1_1_C_V4_Val0_0_0_x(I, J) = (B640 + 2550)
                ch_Teki1_1_C_V4_Val0_0_0_y(I, J) = (B720 - 10) / 2
                ch_Teki1_1_C_V4_Val0_0_0_dx(I, J) = 0
                ch_Teki1_1_C_V4_Val0_0_0_dy(I, J) = 0
                ch_Teki1_1_C_V4_Val0_0_0_dr(I, J) = 0
                ch_Teki1_1_C_V4_Val0_0_0_drt(I, J) = 0
                ch_Teki1_1_C_V4_Val0_0_0_acnt(I, J) = 0
                ch_Teki1_1_C_V4_Val0_0_0_stf(I, J) = 0
                ch_Teki1_1_C_V4_Val0_0_0_bonbon(I, J) = 0
                ch_Teki1_1_C_V4_Val0_0_0_bonbon_cnt(I, J) = 0
                ch_Teki1_1_C_V4_Val0_0_0_active(I, J) = 0
            Next
            ch_Teki1_1_C_V4_Val0_0_0_cnt(I) = 0
        Next

    End Sub

End Class
