' Keeps per-slot state for groups of sprites in two-dimensional arrays, indexed by a row (0 to 64)
' and a slot within that row, and takes them through a fixed cycle. The init routine parks every
' slot and zeroes its fields. The spawn routine, driven by a per-row counter, activates pairs of
' slots at positions offset from ch_Teki1_1_Px/Py. The move routine steers, advances, culls and
' hit-tests each active slot, and the draw routines paint active slots onto a bitmap. Which rows
' and images take part depends on m_Back_No, and a slot is live only while its active flag is 1.
Imports System.Math
Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Paints every active Val0_0_0 slot onto CanvasWork, choosing the rows and the sprite image by
    ''' m_Back_No. Each sprite is centred on its (x, y) and rotated about that point by its heading.
    ''' Values of m_Back_No other than 1, 2 or 3 draw nothing.
    ''' </summary>
    Private Sub DrawTeki1_1_C_V2_Val0_0_0(ByVal CanvasWork As Bitmap)
        Dim ie0 As Integer
        Dim ie1 As Integer
        Dim g As Graphics
        Dim GMat As Matrix

        ' For value 1, rows 28 to 37 use a 22×36 image and rows 41 to 43 use a 26×40 image. Rows
        ' outside these ranges are not drawn even when they are active.
        If m_Back_No = 1 Then
            For ie0 = 28 To 37
                For ie1 = 0 To 39
                    If ch_Teki1_1_C_V2_Val0_0_0_active(ie0, ie1) = 1 Then
                        GMat = New Matrix
                        ' Heading dr is in radians, and the -90 makes a heading of PI/2 draw
                        ' unrotated. For example, dr = PI/2 gives -90 + 90 = 0 degrees, while dr =
                        ' 0 gives -90 degrees. CInt rounds the angle to whole degrees.
                        GMat.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(ie0, ie1) * 180 / PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(ie0, ie1), ch_Teki1_1_C_V2_Val0_0_0_y(ie0, ie1)))
                        ' A new Graphics is created for each sprite so that its transform applies
                        ' to that sprite alone. It is disposed together with the matrix right
                        ' after the draw.
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = GMat
                        ' The destination rectangle has the same size as the source rectangle
                        ' taken from the image origin, so the image is copied 1:1. Subtracting
                        ' half the width and half the height centres it on (x, y). For example, x
                        ' = 100 puts the left edge at 100 - 11 = 89.
                        g.DrawImage(PicSt1_Sfs0_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(ie0, ie1) - 22 / 2, ch_Teki1_1_C_V2_Val0_0_0_y(ie0, ie1) - 36 / 2), New Size(22, 36)), New Rectangle(New Point(0, 0), New Size(22, 36)), GraphicsUnit.Pixel)
                        g.Dispose()
                        GMat.Dispose()
                    End If
                Next ie1
            Next ie0

            For ie0 = 41 To 43
                For ie1 = 0 To 39
                    If ch_Teki1_1_C_V2_Val0_0_0_active(ie0, ie1) = 1 Then
                        GMat = New Matrix
                        GMat.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(ie0, ie1) * 180 / PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(ie0, ie1), ch_Teki1_1_C_V2_Val0_0_0_y(ie0, ie1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = GMat
                        g.DrawImage(PicSt1_Sfs3_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(ie0, ie1) - 26 / 2, ch_Teki1_1_C_V2_Val0_0_0_y(ie0, ie1) - 40 / 2), New Size(26, 40)), New Rectangle(New Point(0, 0), New Size(26, 40)), GraphicsUnit.Pixel)
                        g.Dispose()
                        GMat.Dispose()
                    End If
                Next ie1
            Next ie0

        End If


        ' For value 2, row 15 uses a 38×48 image, rows 37 to 40 a 12×38 image, and row 56 a 10×38
        ' image drawn three times.
        If m_Back_No = 2 Then
            For ie0 = 15 To 15
                For ie1 = 0 To 39
                    If ch_Teki1_1_C_V2_Val0_0_0_active(ie0, ie1) = 1 Then
                        GMat = New Matrix
                        GMat.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(ie0, ie1) * 180 / PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(ie0, ie1), ch_Teki1_1_C_V2_Val0_0_0_y(ie0, ie1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = GMat
                        g.DrawImage(PicSt2_Sfs0_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(ie0, ie1) - 38 / 2, ch_Teki1_1_C_V2_Val0_0_0_y(ie0, ie1) - 48 / 2), New Size(38, 48)), New Rectangle(New Point(0, 0), New Size(38, 48)), GraphicsUnit.Pixel)
                        g.Dispose()
                        GMat.Dispose()
                    End If
                Next ie1
            Next ie0

            For ie0 = 37 To 40
                For ie1 = 0 To 39
                    If ch_Teki1_1_C_V2_Val0_0_0_active(ie0, ie1) = 1 Then
                        GMat = New Matrix
                        GMat.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(ie0, ie1) * 180 / PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(ie0, ie1), ch_Teki1_1_C_V2_Val0_0_0_y(ie0, ie1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = GMat
                        g.DrawImage(PicSt2_Sfs1_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(ie0, ie1) - 12 / 2, ch_Teki1_1_C_V2_Val0_0_0_y(ie0, ie1) - 38 / 2), New Size(12, 38)), New Rectangle(New Point(0, 0), New Size(12, 38)), GraphicsUnit.Pixel)
                        g.Dispose()
                        GMat.Dispose()
                    End If
                Next ie1
            Next ie0

            For ie0 = 56 To 56
                For ie1 = 0 To 39
                    If ch_Teki1_1_C_V2_Val0_0_0_active(ie0, ie1) = 1 Then
                        GMat = New Matrix
                        GMat.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(ie0, ie1) * 180 / PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(ie0, ie1), ch_Teki1_1_C_V2_Val0_0_0_y(ie0, ie1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = GMat
                        g.DrawImage(PicSt2_Sfs0_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(ie0, ie1) - 10 / 2, ch_Teki1_1_C_V2_Val0_0_0_y(ie0, ie1) - 38 / 2), New Size(10, 38)), New Rectangle(New Point(0, 0), New Size(10, 38)), GraphicsUnit.Pixel)
                        ' The two extra copies sit 10 pixels left and right of the centre copy and
                        ' 16 pixels further up. Because they are drawn under the same rotation,
                        ' these offsets turn with the heading and the three copies keep their
                        ' shape at any angle.
                        g.DrawImage(PicSt2_Sfs0_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(ie0, ie1) - 10 / 2 - 10, ch_Teki1_1_C_V2_Val0_0_0_y(ie0, ie1) - 38 / 2 - 16), New Size(10, 38)), New Rectangle(New Point(0, 0), New Size(10, 38)), GraphicsUnit.Pixel)
                        g.DrawImage(PicSt2_Sfs0_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(ie0, ie1) - 10 / 2 + 10, ch_Teki1_1_C_V2_Val0_0_0_y(ie0, ie1) - 38 / 2 - 16), New Size(10, 38)), New Rectangle(New Point(0, 0), New Size(10, 38)), GraphicsUnit.Pixel)
                        g.Dispose()
                        GMat.Dispose()
                    End If
                Next ie1
            Next ie0

        End If

        ' For value 3, rows 41 to 44 all draw the 18×40 image, and row 56 draws a separate 12×38
        ' image.
        If m_Back_No = 3 Then
            For ie0 = 41 To 44
                For ie1 = 0 To 39
                    If ch_Teki1_1_C_V2_Val0_0_0_active(ie0, ie1) = 1 Then
                        GMat = New Matrix
                        GMat.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(ie0, ie1) * 180 / PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(ie0, ie1), ch_Teki1_1_C_V2_Val0_0_0_y(ie0, ie1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = GMat
                        If ie0 >= 41 And ie0 <= 43 Then
                            g.DrawImage(PicSt3_Sfs0_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(ie0, ie1) - 18 / 2, ch_Teki1_1_C_V2_Val0_0_0_y(ie0, ie1) - 40 / 2), New Size(18, 40)), New Rectangle(New Point(0, 0), New Size(18, 40)), GraphicsUnit.Pixel)
                        End If
                        If ie0 = 44 Then
                            g.DrawImage(PicSt3_Sfs0_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(ie0, ie1) - 18 / 2, ch_Teki1_1_C_V2_Val0_0_0_y(ie0, ie1) - 40 / 2), New Size(18, 40)), New Rectangle(New Point(0, 0), New Size(18, 40)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        GMat.Dispose()
                    End If
                Next ie1
            Next ie0
            For ie0 = 56 To 56
                For ie1 = 0 To 39
                    If ch_Teki1_1_C_V2_Val0_0_0_active(ie0, ie1) = 1 Then
                        GMat = New Matrix
                        GMat.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val0_0_0_dr(ie0, ie1) * 180 / PI), New Point(ch_Teki1_1_C_V2_Val0_0_0_x(ie0, ie1), ch_Teki1_1_C_V2_Val0_0_0_y(ie0, ie1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = GMat
                        g.DrawImage(PicSt3_Fbs0_7_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val0_0_0_x(ie0, ie1) - 12 / 2, ch_Teki1_1_C_V2_Val0_0_0_y(ie0, ie1) - 38 / 2), New Size(12, 38)), New Rectangle(New Point(0, 0), New Size(12, 38)), GraphicsUnit.Pixel)
                        g.Dispose()
                        GMat.Dispose()

                    End If
                Next ie1
            Next ie0

        End If


    End Sub

    ''' <summary>
    ''' Resets all 65×40 Val1_0_0 slots to the parked state and clears each row's spawn counter. It
    ''' must run before SetTeki or PutTeki, because PutTeki only fills slots whose active flag is 0.
    ''' </summary>
    Private Sub InitTeki1_1_C_V2_Val1_0_0()
        Dim ie0 As Integer
        Dim ie1 As Integer

        For ie0 = 0 To 64
            For ie1 = 0 To 39
                ' This is the same parked position that MoveTeki assigns when a slot leaves the
                ' play area, so a parked slot and a culled slot look identical.
                ch_Teki1_1_C_V2_Val1_0_0_x(ie0, ie1) = B640 + 2550
                ch_Teki1_1_C_V2_Val1_0_0_y(ie0, ie1) = (B720 - 10) / 2
                ch_Teki1_1_C_V2_Val1_0_0_dx(ie0, ie1) = 0
                ch_Teki1_1_C_V2_Val1_0_0_dy(ie0, ie1) = 0
                ch_Teki1_1_C_V2_Val1_0_0_dr(ie0, ie1) = 0
                ch_Teki1_1_C_V2_Val1_0_0_drt(ie0, ie1) = 0
                ch_Teki1_1_C_V2_Val1_0_0_acnt(ie0, ie1) = 0
                ch_Teki1_1_C_V2_Val1_0_0_stf(ie0, ie1) = 0
                ch_Teki1_1_C_V2_Val1_0_0_bonbon(ie0, ie1) = 0
                ch_Teki1_1_C_V2_Val1_0_0_bonbon_cnt(ie0, ie1) = 0
                ch_Teki1_1_C_V2_Val1_0_0_active(ie0, ie1) = 0
            Next ie1
            ch_Teki1_1_C_V2_Val1_0_0_cnt(ie0) = 0
        Next ie0

    End Sub

    ''' <summary>
    ''' Activates slot (Kazu0, Kazu1) if it is free and does nothing if the slot is already active,
    ''' so repeated calls are harmless. Slots 0 to 19 form the left column and slots 20 to 39 the
    ''' right column, mirrored about the row's anchor point.
    ''' </summary>
    Private Sub PutTeki1_1_C_V2_Val1_0_0(ByVal Kazu0 As Integer, Kazu1 As Integer)

        If ch_Teki1_1_C_V2_Val1_0_0_active(Kazu0, Kazu1) = 0 Then

            If m_Back_No = 2 Then
                If Kazu0 >= 37 And Kazu0 <= 40 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' The constants net out for m_Back_No = 2 as follows. The left x is Px -
                        ' 35 - 1.5*Rt1_2, the right x is Px + 65 + 1.5*Rt1_2, and y is Py - 15 -
                        ' 55 - 83 + 172 = Py + 19. A larger Rt1_2 therefore spreads the two
                        ' columns further apart.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 - 1.5 * ch_Teki1_1_Rt1_2(Kazu0) + 50
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 55 - 83 + 172
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 + 1.5 * ch_Teki1_1_Rt1_2(Kazu0) + 50
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 55 - 83 + 172
                    End If
                End If
            End If

            If m_Back_No = 3 Then
                If Kazu0 >= 41 And Kazu0 <= 45 Then
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' For m_Back_No = 3, the left x nets to Px - 15 - 0.8*Rt1_2 - 3.1*Rt1_3
                        ' and the right x to Px + 45 + 0.8*Rt1_2 + 3.1*Rt1_3. The y value is Py -
                        ' 15 - 14 - 37 + 120 = Py + 54.
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 30
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 14 - 37 + 120
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_C_V2_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 30 + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 3.1 * ch_Teki1_1_Rt1_3(Kazu0) + 30
                        ch_Teki1_1_C_V2_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 14 - 37 + 120
                    End If
                End If
            End If


            ' Every slot starts with heading PI/2 and speed 12 on both axes. Under MoveTeki this
            ' advances y by 12 per call while x stays put, until the steering pattern turns the
            ' heading.
            If Kazu1 >= 0 And Kazu1 <= 39 Then
                ch_Teki1_1_C_V2_Val1_0_0_dr(Kazu0, Kazu1) = PI / 2.0#
                ch_Teki1_1_C_V2_Val1_0_0_dx(Kazu0, Kazu1) = 12
                ch_Teki1_1_C_V2_Val1_0_0_dy(Kazu0, Kazu1) = 12

            End If

            ch_Teki1_1_C_V2_Val1_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val1_0_0_acnt(Kazu0, Kazu1) = 0
            ' The turn timer drt is zeroed here, so MoveTeki's first step for this slot sees drt =
            ' 1 and snaps the heading to the pattern's start angle.
            ch_Teki1_1_C_V2_Val1_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_C_V2_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_C_V2_Val1_0_0_active(Kazu0, Kazu1) = 1

        End If
    End Sub

    ''' <summary>
    ''' Launches the pair (i, 20 + i) when the row counter equals 5*i. Slots in a row therefore
    ''' appear every 5 counter ticks, for example cnt = 10 launches slots 2 and 22.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_C_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If (ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 5 * i) Then
            PutTeki1_1_C_V2_Val1_0_0(Kazu0, i)
            PutTeki1_1_C_V2_Val1_0_0(Kazu0, 20 + i)
        End If
    End Sub

    ''' <summary>
    ''' This is the 3-tick variant of the pair launch. With it, cnt = 9 would launch slots 3 and 23.
    ''' </summary>
    Private Sub SetPtn3Teki1_1_C_V2_Val1_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If (ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 3 * i) Then
            PutTeki1_1_C_V2_Val1_0_0(Kazu0, i)
            PutTeki1_1_C_V2_Val1_0_0(Kazu0, 20 + i)
        End If
    End Sub

    ''' <summary>
    ''' Advances row Kazu0's spawn counter once per call and launches any pair whose 5-tick slot
    ''' matches. This is done only for rows 37 to 40 when m_Back_No is 2, and for rows 41 to 45 when
    ''' it is 3.
    ''' </summary>
    Private Sub SetTeki1_1_C_V2_Val1_0_0(ByVal Kazu0 As Integer)
        Dim i As Integer

        ' The counter is raised before the comparisons, so the first call after a reset compares
        ' against 1, not 0.
        ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) += 1

        If m_Back_No = 2 Then
            If Kazu0 >= 37 And Kazu0 <= 40 Then

                For i = 0 To 19

                    SetPtn5Teki1_1_C_V2_Val1_0_0(Kazu0, i)

                Next

                ' At cnt = 95, the loop above has already launched slots 19 and 39 before this
                ' reset sets cnt to 0. The launch pattern therefore repeats every 95 calls, and a
                ' pair whose slot is still active is skipped by PutTeki.
                If ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) >= 5 * 19 Then
                    ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No = 3 Then
            If Kazu0 >= 41 And Kazu0 <= 45 Then

                For i = 0 To 19
                    SetPtn5Teki1_1_C_V2_Val1_0_0(Kazu0, i)
                Next

                If ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) >= 5 * 19 Then
                    ch_Teki1_1_C_V2_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sets the heading straight from a whole-degree angle, with no timer involved. For example, 90
    ''' becomes PI/2.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_C_V2_1_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer)

        ch_Teki1_1_C_V2_Val1_0_0_dr(ie0, ie1) = KakuDo0 * PI / 180

    End Sub

    ''' <summary>
    ''' Steers one slot through a timed turn cycle kept in drt. Ticks 1 to 11 hold the heading at
    ''' KakuDo0, ticks 12 to 74 add KakuDo1 degrees per tick, and ticks 75 to 400 add KakuDo2
    ''' degrees per tick. At tick 401 drt wraps to 0.
    ''' </summary>
    Private Sub Move_Ptn_No1_Teki1_1_C_V2_Val1_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)

        ch_Teki1_1_C_V2_Val1_0_0_drt(ie0, ie1) += 1
        If ch_Teki1_1_C_V2_Val1_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_C_V2_Val1_0_0_drt(ie0, ie1) <= 11 Then
            ch_Teki1_1_C_V2_Val1_0_0_dr(ie0, ie1) = KakuDo0 * PI / 180
        End If
        ' These 63 ticks of turning add 63 * KakuDo1 degrees. With -0.8, a heading of 90 degrees
        ' ends this phase at 90 - 50.4 = 39.6 degrees.
        If ch_Teki1_1_C_V2_Val1_0_0_drt(ie0, ie1) >= 12 And ch_Teki1_1_C_V2_Val1_0_0_drt(ie0, ie1) <= 74 Then
            ch_Teki1_1_C_V2_Val1_0_0_dr(ie0, ie1) += KakuDo1 * PI / 180
        End If
        ' These 326 ticks add 326 * KakuDo2 degrees. With 1.5 that is 489 degrees, more than a
        ' full turn, so the slot curls around.
        If ch_Teki1_1_C_V2_Val1_0_0_drt(ie0, ie1) >= 75 And ch_Teki1_1_C_V2_Val1_0_0_drt(ie0, ie1) <= 400 Then
            ch_Teki1_1_C_V2_Val1_0_0_dr(ie0, ie1) += KakuDo2 * PI / 180
        End If
        ' Tick 401 changes nothing in the heading. The next call then sees drt = 1 and resets the
        ' heading to KakuDo0, restarting the cycle.
        If ch_Teki1_1_C_V2_Val1_0_0_drt(ie0, ie1) >= 401 Then
            ch_Teki1_1_C_V2_Val1_0_0_drt(ie0, ie1) = 0
        End If

    End Sub

    ''' <summary>
    ''' Runs once per frame for every active slot. It steers the slot, moves it along its heading,
    ''' parks it once it is outside the margins, and tests it against ch_Jiki1_1's hit box.
    ''' </summary>
    Private Sub MoveTeki1_1_C_V2_Val1_0_0()
        Dim ie0 As Integer
        Dim ie1 As Integer
        Dim dh As Double

        For ie0 = 0 To 64
            For ie1 = 0 To 39

                If ch_Teki1_1_C_V2_Val1_0_0_active(ie0, ie1) = 1 Then

                    ' The two columns turn in opposite directions so that the pair stays
                    ' mirror-symmetric. For m_Back_No = 2 the left column turns by -0.8 degrees
                    ' per tick and the right by +0.8; for 3 the signs are swapped and the rate is
                    ' 1.5.
                    If m_Back_No = 2 Then
                        If ie0 >= 37 And ie0 <= 40 Then
                            If ie1 >= 0 And ie1 <= 19 Then
                                Move_Ptn_No1_Teki1_1_C_V2_Val1_0_0(ie0, ie1, 90, -0.8, -0.8)
                            End If
                            If ie1 >= 20 And ie1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_C_V2_Val1_0_0(ie0, ie1, 90, 0.8, 0.8)
                            End If
                        End If
                    End If

                    If m_Back_No = 3 Then
                        If ie0 >= 41 And ie0 <= 45 Then
                            If ie1 >= 0 And ie1 <= 19 Then
                                Move_Ptn_No1_Teki1_1_C_V2_Val1_0_0(ie0, ie1, 90, 1.5, 1.5)
                            End If
                            If ie1 >= 20 And ie1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_C_V2_Val1_0_0(ie0, ie1, 90, -1.5, -1.5)
                            End If
                        End If
                    End If


                    ' The x step uses dx with the cosine and the y step uses dy with the sine, so
                    ' equal dx and dy give a constant speed of 12 along the heading. At a heading
                    ' of 0 the slot moves 12 to the right per call.
                    ch_Teki1_1_C_V2_Val1_0_0_x(ie0, ie1) += ch_Teki1_1_C_V2_Val1_0_0_dx(ie0, ie1) * Cos(ch_Teki1_1_C_V2_Val1_0_0_dr(ie0, ie1))
                    ch_Teki1_1_C_V2_Val1_0_0_y(ie0, ie1) += ch_Teki1_1_C_V2_Val1_0_0_dy(ie0, ie1) * Sin(ch_Teki1_1_C_V2_Val1_0_0_dr(ie0, ie1))
                    ' The margins of 130 horizontally and 60 vertically let a sprite leave the
                    ' screen entirely before it is freed. Freeing clears the active flag and
                    ' zeroes the speed, which makes the slot available to PutTeki again.
                    If ch_Teki1_1_C_V2_Val1_0_0_x(ie0, ie1) <= -130 Or ch_Teki1_1_C_V2_Val1_0_0_x(ie0, ie1) >= B640 + WG * 2 + 130 Or ch_Teki1_1_C_V2_Val1_0_0_y(ie0, ie1) <= -60 Or ch_Teki1_1_C_V2_Val1_0_0_y(ie0, ie1) >= B720 + 60 Then

                        ch_Teki1_1_C_V2_Val1_0_0_x(ie0, ie1) = B640 + 2550
                        ch_Teki1_1_C_V2_Val1_0_0_y(ie0, ie1) = (B720 - 10) / 2
                        ch_Teki1_1_C_V2_Val1_0_0_dx(ie0, ie1) = 0
                        ch_Teki1_1_C_V2_Val1_0_0_dy(ie0, ie1) = 0
                        ch_Teki1_1_C_V2_Val1_0_0_active(ie0, ie1) = 0

                    End If

                    ' Only points with positive x are tested. The test uses the position after
                    ' this frame's move.
                    If ch_Teki1_1_C_V2_Val1_0_0_x(ie0, ie1) > 0 Then
                        ' The hit test runs only while the ship is active and not yet marked as hit.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then

                            ' The hit box is the strip from Px + 20 to Px + 50 horizontally and
                            ' from Py + 30 to Py + 70 vertically, that is 30 by 40 pixels. Only
                            ' the slot's centre point is checked, not its sprite outline.
                            If ch_Teki1_1_C_V2_Val1_0_0_x(ie0, ie1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_C_V2_Val1_0_0_x(ie0, ie1) <= ch_Jiki1_1_Px + 50 Then


                                If ch_Teki1_1_C_V2_Val1_0_0_y(ie0, ie1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_C_V2_Val1_0_0_y(ie0, ie1) <= ch_Jiki1_1_Py + 70 Then

                                    ' Setting the flag to 1 also stops later slots from being
                                    ' tested in the same frame, because the guard above now fails.
                                    ch_Jiki1_1_BonBon = 1

                                End If

                            End If

                        End If
                    End If
                End If

            Next ie1


        Next ie0

    End Sub

    ''' <summary>
    ''' Paints active Val1_0_0 slots in the same way as the Val0 draw routine, centred and rotated
    ''' by heading. It covers rows 37 to 40 when m_Back_No is 2 and rows 41 to 45 when it is 3.
    ''' </summary>
    Private Sub DrawTeki1_1_C_V2_Val1_0_0(ByVal CanvasWork As Bitmap)
        Dim ie0 As Integer
        Dim ie1 As Integer
        Dim g As Graphics
        Dim GMat As Matrix

        If m_Back_No = 2 Then
            For ie0 = 37 To 40
                For ie1 = 0 To 39
                    If ch_Teki1_1_C_V2_Val1_0_0_active(ie0, ie1) = 1 Then
                        GMat = New Matrix
                        ' With the spawn heading PI/2 the sprite is drawn at 0 degrees. As the
                        ' steering pattern turns dr, the image turns with it.
                        GMat.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val1_0_0_dr(ie0, ie1) * 180 / PI), New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ie0, ie1), ch_Teki1_1_C_V2_Val1_0_0_y(ie0, ie1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = GMat
                        g.DrawImage(PicSt2_Sfs1_4_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ie0, ie1) - 14 / 2, ch_Teki1_1_C_V2_Val1_0_0_y(ie0, ie1) - 36 / 2), New Size(14, 36)), New Rectangle(New Point(0, 0), New Size(14, 36)), GraphicsUnit.Pixel)
                        g.Dispose()
                        GMat.Dispose()
                    End If
                Next ie1
            Next ie0
        End If

        If m_Back_No = 3 Then
            For ie0 = 41 To 45
                For ie1 = 0 To 39
                    If ch_Teki1_1_C_V2_Val1_0_0_active(ie0, ie1) = 1 Then
                        GMat = New Matrix
                        GMat.RotateAt(CInt(-90 + ch_Teki1_1_C_V2_Val1_0_0_dr(ie0, ie1) * 180 / PI), New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ie0, ie1), ch_Teki1_1_C_V2_Val1_0_0_y(ie0, ie1)))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = GMat
                        ' Rows 41 to 43 use a 56×54 image and rows 44 and 45 a 28×40 image, so one
                        ' row range can mix two sprite sizes.
                        If ie0 >= 41 And ie0 <= 43 Then
                            g.DrawImage(PicSt3_Sfs0_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ie0, ie1) - 56 / 2, ch_Teki1_1_C_V2_Val1_0_0_y(ie0, ie1) - 54 / 2), New Size(56, 54)), New Rectangle(New Point(0, 0), New Size(56, 54)), GraphicsUnit.Pixel)
                        End If
                        If ie0 = 44 Or ie0 = 45 Then
                            g.DrawImage(PicSt3_Sfs1_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_C_V2_Val1_0_0_x(ie0, ie1) - 28 / 2, ch_Teki1_1_C_V2_Val1_0_0_y(ie0, ie1) - 40 / 2), New Size(28, 40)), New Rectangle(New Point(0, 0), New Size(28, 40)), GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                        GMat.Dispose()
                    End If
                Next ie1
            Next ie0
        End If

    End Sub

    ''' <summary>
    ''' Resets all 65×60 Val0_0_0 slots of the V3 group to the parked position with zero motion and
    ''' clears their flags and per-row counters. This gives the V3 group 60 slots per row, compared
    ''' with 40 in the V2 group.
    ''' </summary>
    Private Sub InitTeki1_1_C_V3_Val0_0_0()
        Dim ie0 As Integer
        Dim ie1 As Integer

        For ie0 = 0 To 64
            For ie1 = 0 To 59
                ch_Teki1_1_C_V3_Val0_0_0_x(ie0, ie1) = B640 + 2550
                ch_Teki1_1_C_V3_Val0_0_0_y(ie0, ie1) = (B720 - 10) / 2
                ch_Teki1_1_C_V3_Val0_0_0_dx(ie0, ie1) = 0
                ch_Teki1_1_C_V3_Val0_0_0_dy(ie0, ie1) = 0
                ch_Teki1_1_C_V3_Val0_0_0_dr(ie0, ie1) = 0
                ch_Teki1_1_C_V3_Val0_0_0_drt(ie0, ie1) = 0
                ch_Teki1_1_C_V3_Val0_0_0_acnt(ie0, ie1) = 0
                ch_Teki1_1_C_V3_Val0_0_0_stf(ie0, ie1) = 0
                ch_Teki1_1_C_V3_Val0_0_0_bonbon(ie0, ie1) = 0
                ch_Teki1_1_C_V3_Val0_0_0_bonbon_cnt(ie0, ie1) = 0
                ch_Teki1_1_C_V3_Val0_0_0_active(ie0, ie1) = 0
            Next ie1
            ch_Teki1_1_C_V3_Val0_0_0_cnt(ie0) = 0
        Next ie0

    End Sub

End Class
