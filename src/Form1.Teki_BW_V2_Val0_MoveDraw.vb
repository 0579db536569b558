' Steers, moves, hit-tests and draws a grid of enemy shots held in form-level arrays indexed by
' row ie0 and slot ie1. Each frame, MoveTeki1_1_BW_V2_Val0_0_0 picks a turning pattern for each
' active shot from m_Back_No, its row and its half of the slots. It passes that pattern to
' Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0, which updates the heading dr from the shot's tick counter
' drt. The shot then steps along dr, is parked and deactivated when it leaves the play area, and
' sets ch_Jiki1_1_BonBon when it lands in the ship's hit box. DrawTeki1_1_BW_V2_Val0_0_0 reads the
' same active, x, y and dr arrays and paints each shot onto the given bitmap, rotated to its
' heading. Option Strict Off lets Double coordinates pass to Integer-based Point values, where
' they are rounded.
Option Strict Off
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '********************************************************************************
    Private Sub Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)
        ' Advances this shot's tick counter and updates its heading dr, in radians, in three
        ' phases. Ticks 1–3 set it to KakuDo0 degrees, ticks 4–23 add KakuDo1 degrees per call,
        ' ticks 24–400 add KakuDo2 degrees per call, and at 401 the counter returns to 0 so the
        ' next call restarts at tick 1. Because the phases count calls, a shot must get at most
        ' one call per frame; the caller's row groups do not overlap within any one m_Back_No.
        ch_Teki1_1_BW_V2_Val0_0_0_drt(ie0, ie1) = ch_Teki1_1_BW_V2_Val0_0_0_drt(ie0, ie1) + 1
        ' Ticks 1–3 pin the heading rather than add to it. For example, KakuDo0 = 250 gives
        ' 250·π/180 ≈ 4.363 rad whatever dr held before, so every restarted cycle begins from the
        ' same angle.
        If ch_Teki1_1_BW_V2_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ie0, ie1) <= 3 Then
            ch_Teki1_1_BW_V2_Val0_0_0_dr(ie0, ie1) = (KakuDo0 * Math.PI) / 180
        End If
        ' The fast turn lasts 20 ticks. KakuDo1 = -8 moves the heading by -160°, so 250° ends at
        ' 90°; +8 from 290° ends at 450°, the same direction as 90°. The 240/-7.5 and 300/+7.5
        ' pairs also end at 90°, which points straight down because y grows downward.
        If ch_Teki1_1_BW_V2_Val0_0_0_drt(ie0, ie1) >= 4 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ie0, ie1) <= 23 Then
            ch_Teki1_1_BW_V2_Val0_0_0_dr(ie0, ie1) = ch_Teki1_1_BW_V2_Val0_0_0_dr(ie0, ie1) + (KakuDo1 * Math.PI) / 180
        End If
        ' The slow turn lasts 377 ticks (24 to 400). KakuDo2 = -0.9 adds -339.3° in total, so a
        ' heading of 90° ends near -249.3°, a long arc that stops short of a full circle.
        If ch_Teki1_1_BW_V2_Val0_0_0_drt(ie0, ie1) >= 24 And ch_Teki1_1_BW_V2_Val0_0_0_drt(ie0, ie1) <= 400 Then
            ch_Teki1_1_BW_V2_Val0_0_0_dr(ie0, ie1) = ch_Teki1_1_BW_V2_Val0_0_0_dr(ie0, ie1) + (KakuDo2 * Math.PI) / 180
        End If
        ' On tick 401 the heading is left unchanged for this call. Resetting the counter to 0
        ' makes the next increment land on 1, which re-enters the first phase and snaps dr back to
        ' KakuDo0.
        If ch_Teki1_1_BW_V2_Val0_0_0_drt(ie0, ie1) >= 401 Then
            ch_Teki1_1_BW_V2_Val0_0_0_drt(ie0, ie1) = 0
        End If
    End Sub
    '*********************************************************************
    Private Sub MoveTeki1_1_BW_V2_Val0_0_0()
        ' Runs over every row 0–64 and slot 0–39 and handles only active shots. Slots 0–19 and
        ' 20–39 of a row can take different angle sets, which splits one row into two streams. An
        ' active shot whose row matches no group for the current m_Back_No keeps its last heading
        ' and flies straight.
        Dim ie0 As Integer
        Dim ie1 As Integer
        For ie0 = 0 To 64
            For ie1 = 0 To 39
                ' The active flag is the only gate: inactive shots keep their stored values but
                ' are neither steered, moved nor hit-tested.
                If ch_Teki1_1_BW_V2_Val0_0_0_active(ie0, ie1) = 1 Then

                    '敵、白い鳥の後方
                    If m_Back_No = 1 Then
                        ' Slots 0–19 start at 250° and turn by -8 then -0.9, while slots 20–39
                        ' start at 290° and turn by +8 then +0.9. The halves mirror each other
                        ' about the vertical: both point down after tick 23, then curl in opposite
                        ' directions.
                        If ie0 = 8 Or ie0 = 11 Or ie0 = 14 Or ie0 = 15 Or ie0 = 28 Or ie0 = 31 Or ie0 = 34 Or ie0 = 37 Then
                            If ie1 >= 0 And ie1 <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 250, -8, -0.9)
                            End If
                            If ie1 >= 20 And ie1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 290, 8, 0.9)
                            End If
                        End If
                        ' Both halves turn positively here. Over the fast turn, slots 0–19 go from
                        ' 250° to 410° (50°) and slots 20–39 from 290° to 450° (90°), so the
                        ' streams end 40° apart and curl the same way.
                        If ie0 = 9 Or ie0 = 12 Or ie0 = 29 Or ie0 = 32 Or ie0 = 35 Then
                            If ie1 >= 0 And ie1 <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 250, 8, 0.9)
                            End If
                            If ie1 >= 20 And ie1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 290, 8, 0.9)
                            End If
                        End If
                        ' Both halves turn negatively. Over ticks 4–23, slots 0–19 go from 250° to
                        ' 90° and slots 20–39 from 290° to 130°, mirroring the positive group
                        ' above.
                        If ie0 = 10 Or ie0 = 13 Or ie0 = 30 Or ie0 = 33 Or ie0 = 36 Then
                            If ie1 >= 0 And ie1 <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 250, -8, -0.9)
                            End If
                            If ie1 >= 20 And ie1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 290, -8, -0.9)
                            End If
                        End If
                        ' Rows 41–43 start wider, at 240° and 300°, with a gentler 7.5° fast turn.
                        ' Since 20 × 7.5 = 150°, the mirrored pair 240° − 150° and 300° + 150°
                        ' still both end pointing down.
                        If ie0 = 41 Then
                            If ie1 >= 0 And ie1 <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 240, -7.5, -0.9)
                            End If
                            If ie1 >= 20 And ie1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 300, 7.5, 0.9)
                            End If
                        End If
                        ' Same-sign variant: slots 0–19 go from 240° to 390° (30°) while slots
                        ' 20–39 reach 450° (90°).
                        If ie0 = 42 Then
                            If ie1 >= 0 And ie1 <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 240, 7.5, 0.9)
                            End If
                            If ie1 >= 20 And ie1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 300, 7.5, 0.9)
                            End If
                        End If
                        ' Negative variant: slots 0–19 end at 90° and slots 20–39 at 300° − 150° =
                        ' 150°.
                        If ie0 = 43 Then
                            If ie1 >= 0 And ie1 <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 240, -7.5, -0.9)
                            End If
                            If ie1 >= 20 And ie1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 300, -7.5, -0.9)
                            End If
                        End If
                    End If

                    '敵、茶色い鳥の後方
                    If m_Back_No = 2 Then
                        ' This m_Back_No reuses the same angle sets and changes only which rows
                        ' belong to each set. A new row must join exactly one group, or its
                        ' counter would advance twice per frame.
                        If ie0 = 3 Or ie0 = 15 Then
                            If ie1 >= 0 And ie1 <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 250, -8, -0.9)
                            End If
                            If ie1 >= 20 And ie1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 290, 8, 0.9)
                            End If
                        End If
                        If ie0 = 4 Or ie0 = 6 Then
                            If ie1 >= 0 And ie1 <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 250, 8, 0.9)
                            End If
                            If ie1 >= 20 And ie1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 290, 8, 0.9)
                            End If
                        End If
                        If ie0 = 5 Or ie0 = 7 Then
                            If ie1 >= 0 And ie1 <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 250, -8, -0.9)
                            End If
                            If ie1 >= 20 And ie1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 290, -8, -0.9)
                            End If
                        End If
                        ' Row 8 and rows 28–30 share the mirrored 240°/300° set; the Or joins a
                        ' single row with a range.
                        If ie0 = 8 Or (ie0 >= 28 And ie0 <= 30) Then
                            If ie1 >= 0 And ie1 <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 240, -7.5, -0.9)
                            End If
                            If ie1 >= 20 And ie1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 300, 7.5, 0.9)
                            End If
                        End If
                        If ie0 = 9 Then
                            If ie1 >= 0 And ie1 <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 240, 7.5, 0.9)
                            End If
                            If ie1 >= 20 And ie1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 300, 7.5, 0.9)
                            End If
                        End If
                        If ie0 = 10 Then
                            If ie1 >= 0 And ie1 <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 240, -7.5, -0.9)
                            End If
                            If ie1 >= 20 And ie1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 300, -7.5, -0.9)
                            End If
                        End If
                        ' Even rows 16–26 take the positive-turn set and odd rows 17–27 the
                        ' negative one, so the curl direction alternates row by row.
                        If ie0 = 16 Or ie0 = 18 Or ie0 = 20 Or ie0 = 22 Or ie0 = 24 Or ie0 = 26 Then
                            If ie1 >= 0 And ie1 <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 250, 8, 0.9)
                            End If
                            If ie1 >= 20 And ie1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 290, 8, 0.9)
                            End If
                        End If
                        If ie0 = 17 Or ie0 = 19 Or ie0 = 21 Or ie0 = 23 Or ie0 = 25 Or ie0 = 27 Then
                            If ie1 >= 0 And ie1 <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 250, -8, -0.9)
                            End If
                            If ie1 >= 20 And ie1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 290, -8, -0.9)
                            End If
                        End If
                        ' Rows 37–40 use the mirrored 250°/290° set, like rows 3 and 15.
                        If ie0 >= 37 And ie0 <= 40 Then
                            If ie1 >= 0 And ie1 <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 250, -8, -0.9)
                            End If
                            If ie1 >= 20 And ie1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 290, 8, 0.9)
                            End If
                        End If
                    End If

                    '敵、黒鳥の後方
                    If m_Back_No = 3 Then
                        ' Under this m_Back_No, each of rows 0–35 and 41–45 falls in exactly one
                        ' of three groups: mirrored, all positive or all negative.
                        If ie0 = 10 Or ie0 = 13 Or ie0 = 20 Or (ie0 >= 25 And ie0 <= 27) Or ie0 = 28 Or ie0 = 31 Or ie0 = 41 Or ie0 = 44 Or ie0 = 45 Then
                            If ie1 >= 0 And ie1 <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 250, -8, -0.9)
                            End If
                            If ie1 >= 20 And ie1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 290, 8, 0.9)
                            End If
                        End If
                        If (ie0 >= 0 And ie0 <= 4) Or ie0 = 11 Or (ie0 >= 14 And ie0 <= 16) Or ie0 = 21 Or
                                        ie0 = 23 Or ie0 = 29 Or ie0 = 32 Or ie0 = 34 Or ie0 = 42 Then
                            If ie1 >= 0 And ie1 <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 250, 8, 0.9)
                            End If
                            If ie1 >= 20 And ie1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 290, 8, 0.9)
                            End If
                        End If
                        ' And binds tighter than Or in Visual Basic. The unparenthesized ie0 >= 17
                        ' And ie0 <= 19 therefore still reads as the range 17–19, like the
                        ' parenthesized ranges around it.
                        If (ie0 >= 5 And ie0 <= 9) Or ie0 = 12 Or ie0 >= 17 And ie0 <= 19 Or
                                        ie0 = 22 Or ie0 = 24 Or ie0 = 30 Or ie0 = 33 Or ie0 = 35 Or ie0 = 43 Then
                            If ie1 >= 0 And ie1 <= 19 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 250, -8, -0.9)
                            End If
                            If ie1 >= 20 And ie1 <= 39 Then
                                Move_Ptn_No1_Teki1_1_BW_V2_Val0_0_0(ie0, ie1, 290, -8, -0.9)
                            End If
                        End If
                    End If

                    ' dr sets the direction while dx and dy scale each axis separately, so each
                    ' frame x moves by dx·cos(dr) and y by dy·sin(dr). With dr = 90° the shot
                    ' moves straight down by dy. With y growing downward, larger angles turn
                    ' clockwise on screen.
                    ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1) = ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1) + ch_Teki1_1_BW_V2_Val0_0_0_dx(ie0, ie1) * Math.Cos(ch_Teki1_1_BW_V2_Val0_0_0_dr(ie0, ie1))
                    ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1) = ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1) + ch_Teki1_1_BW_V2_Val0_0_0_dy(ie0, ie1) * Math.Sin(ch_Teki1_1_BW_V2_Val0_0_0_dr(ie0, ie1))
                    ' A shot is retired once it reaches a margin: 330 units beyond the left edge
                    ' or beyond B640 + WG * 2 on the right, or 60 units above the top or below
                    ' B720.
                    If ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1) <= -330 Or
                       ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1) >= B640 + WG * 2 + 330 Or
                       ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1) <= -60 Or
                       ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1) >= B720 + 60 Then

                        ' A retired shot is parked at a fixed point to the right, vertically
                        ' centred. Its speeds are zeroed so it cannot drift, and its flag is
                        ' cleared so later frames skip it in both the move and draw steps.
                        ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1) = B640 + 2550
                        ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1) = (B720 - 10) / 2
                        ch_Teki1_1_BW_V2_Val0_0_0_dx(ie0, ie1) = 0
                        ch_Teki1_1_BW_V2_Val0_0_0_dy(ie0, ie1) = 0
                        ch_Teki1_1_BW_V2_Val0_0_0_active(ie0, ie1) = 0
                    End If

                    '******** 味方に対する当たり判定【プレー中】***************************
                    If ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1) > 0 Then
                        ' Only shots with x greater than 0 are tested. The test runs only while the
                        ' ship is active and has not yet been hit.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then

                            ' The ship's hit box is offset from its stored position: 30 units wide
                            ' (Px+20 to Px+50) and 40 tall (Py+30 to Py+70), inclusive at both
                            ' edges. For example, with Px = 100, shots at x = 120 and x = 150
                            ' count but x = 151 does not.
                            If ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1) >= ch_Jiki1_1_Px + 20 And
                               ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1) >= ch_Jiki1_1_Py + 30 And
                                    ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1) <= ch_Jiki1_1_Py + 70 Then

                                    ' Setting BonBon to 1 stops later shots from testing against
                                    ' the ship, because the check above requires BonBon = 0; at
                                    ' most one hit is recorded.
                                    ch_Jiki1_1_BonBon = 1 '当たった
                                Else
                                    '当たってない
                                End If
                            End If
                        End If
                    End If

                End If
            Next
        Next
    End Sub
    '********************************************************************************
    Private Sub DrawTeki1_1_BW_V2_Val0_0_0(ByVal CanvasWork As System.Drawing.Bitmap)
        ' Paints each active shot in the rows the move step steers for the current m_Back_No onto
        ' CanvasWork, rotated about its own centre to match its heading. Each row range maps to
        ' one sprite image, chosen by row alone, so rows with different turning patterns can share
        ' a look.
        Dim ie0 As Integer
        Dim ie1 As Integer
        Dim g As Graphics
        Dim g1 As Graphics
        Dim g2 As Graphics
        Dim g3 As Graphics
        Dim g4 As Graphics
        Dim m As System.Drawing.Drawing2D.Matrix
        '敵、白い鳥の後方
        If m_Back_No = 1 Then
            For ie0 = 8 To 15
                For ie1 = 0 To 39
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(ie0, ie1) = 1 Then
                        ' The rotation is -90° plus the heading in degrees, so a shot moving
                        ' straight down (dr = 90°) draws its image unrotated; dr = 50° gives -40°.
                        ' CInt rounds both the angle and the pivot, so sprites turn in
                        ' whole-degree steps.
                        m = New System.Drawing.Drawing2D.Matrix()
                        m.RotateAt(CInt(-90 + (ch_Teki1_1_BW_V2_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI)), _
                                New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1)), _
                                CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1))))
                        ' A fresh Graphics per shot keeps one shot's rotation from carrying over
                        ' to the next; it is released once this shot's sprite is drawn.
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = m
                        m.Dispose()
                        If ie0 >= 8 And ie0 <= 10 Then
                            ' The destination rectangle is centred on the shot. Subtracting half
                            ' the width and height (14 and 17 for a 28×34 sprite) puts its middle
                            ' at (x, y), the same point the rotation pivots on. The source
                            ' rectangle has the same size from the image's top-left, so the sprite
                            ' is drawn at 1:1 without scaling.
                            g.DrawImage(PicSt1_Hou0_3_Val02.Image, _
                                New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1) - 14, _
                                ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1) - 17), New Size(28, 34)), _
                                New Rectangle(New Point(0, 0), New Size(28, 34)), _
                                GraphicsUnit.Pixel)
                        End If
                        If ie0 >= 11 And ie0 <= 15 Then
                            g.DrawImage(PicSt1_Hou0_4_Val00.Image, _
                                New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1) - 12, _
                                ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1) - 19), New Size(24, 38)), _
                                New Rectangle(New Point(0, 0), New Size(24, 38)), _
                                GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                    End If
                Next
            Next

            ' Rows 28–37 all share one narrow 12×36 sprite, centred with offsets 6 and 18.
            For ie0 = 28 To 37
                For ie1 = 0 To 39
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(ie0, ie1) = 1 Then
                        m = New System.Drawing.Drawing2D.Matrix()
                        m.RotateAt(CInt(-90 + (ch_Teki1_1_BW_V2_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI)), _
                                New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1)), _
                                CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1))))
                        g2 = Graphics.FromImage(CanvasWork)
                        g2.Transform = m
                        m.Dispose()
                        If ie0 >= 28 And ie0 <= 37 Then
                            g2.DrawImage(PicSt1_Sfs0_2_Val02.Image, _
                                New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1) - 6, _
                                ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1) - 18), New Size(12, 36)), _
                                New Rectangle(New Point(0, 0), New Size(12, 36)), _
                                GraphicsUnit.Pixel)
                        End If
                        g2.Dispose()
                    End If
                Next
            Next

            ' Rows 41–43 share a 22×42 sprite, centred with offsets 11 and 21.
            For ie0 = 41 To 43
                For ie1 = 0 To 39
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(ie0, ie1) = 1 Then
                        m = New System.Drawing.Drawing2D.Matrix()
                        m.RotateAt(CInt(-90 + (ch_Teki1_1_BW_V2_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI)), _
                                New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1)), _
                                CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1))))
                        g3 = Graphics.FromImage(CanvasWork)
                        g3.Transform = m
                        m.Dispose()
                        If ie0 >= 41 And ie0 <= 43 Then
                            g3.DrawImage(PicSt1_Sfs3_4_Val00.Image, _
                                New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1) - 11, _
                                ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1) - 21), New Size(22, 42)), _
                                New Rectangle(New Point(0, 0), New Size(22, 42)), _
                                GraphicsUnit.Pixel)
                        End If
                        g3.Dispose()
                    End If
                Next
            Next
        End If

        '敵、茶色い鳥の後方
        If m_Back_No = 2 Then
            ' The drawn ranges 3–10, 15–30 and 37–40 match the rows this m_Back_No steers. Rows
            ' 3–7 and 8–10 take different sprites, while their turning groups cut across both
            ' ranges.
            For ie0 = 3 To 10
                For ie1 = 0 To 39
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(ie0, ie1) = 1 Then
                        m = New System.Drawing.Drawing2D.Matrix()
                        m.RotateAt(CInt(-90 + (ch_Teki1_1_BW_V2_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI)), _
                                New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1)), _
                                CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = m
                        m.Dispose()
                        If ie0 >= 3 And ie0 <= 7 Then
                            g.DrawImage(PicSt2_Hou0_3_Val00.Image, _
                                New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1) - 10, _
                                ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1) - 24), New Size(20, 48)), _
                                New Rectangle(New Point(0, 0), New Size(20, 48)), _
                                GraphicsUnit.Pixel)
                        End If
                        If ie0 >= 8 And ie0 <= 10 Then
                            g.DrawImage(PicSt2_HouDai0_0_Val01.Image, _
                                New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1) - 10, _
                                ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1) - 23), New Size(20, 46)), _
                                New Rectangle(New Point(0, 0), New Size(20, 46)), _
                                GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                    End If
                Next
            Next

            ' Row 15, rows 16–27 and rows 28–30 each get their own sprite. The alternating even
            ' and odd turn directions of rows 16–27 all share one image.
            For ie0 = 15 To 30
                For ie1 = 0 To 39
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(ie0, ie1) = 1 Then
                        m = New System.Drawing.Drawing2D.Matrix()
                        m.RotateAt(CInt(-90 + (ch_Teki1_1_BW_V2_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI)), _
                                New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1)), _
                                CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1))))
                        g1 = Graphics.FromImage(CanvasWork)
                        g1.Transform = m
                        m.Dispose()
                        If ie0 = 15 Then
                            g1.DrawImage(PicSt2_Sfs0_2_Val01.Image, _
                                New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1) - 7, _
                                ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1) - 22), New Size(14, 44)), _
                                New Rectangle(New Point(0, 0), New Size(14, 44)), _
                                GraphicsUnit.Pixel)
                        End If
                        If ie0 >= 16 And ie0 <= 27 Then
                            g1.DrawImage(PicSt2_Huch_0_3_Val02.Image, _
                                New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1) - 12, _
                                ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1) - 21), New Size(24, 42)), _
                                New Rectangle(New Point(0, 0), New Size(24, 42)), _
                                GraphicsUnit.Pixel)
                        End If
                        If ie0 >= 28 And ie0 <= 30 Then
                            g1.DrawImage(PicSt2_Hou1_0_Val02.Image, _
                                New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1) - 9, _
                                ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1) - 22), New Size(18, 44)), _
                                New Rectangle(New Point(0, 0), New Size(18, 44)), _
                                GraphicsUnit.Pixel)
                        End If
                        g1.Dispose()
                    End If
                Next
            Next

            ' Rows 37–40 draw a 20×48 sprite centred with offsets 10 and 24.
            For ie0 = 37 To 40
                For ie1 = 0 To 39
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(ie0, ie1) = 1 Then
                        m = New System.Drawing.Drawing2D.Matrix()
                        m.RotateAt(CInt(-90 + (ch_Teki1_1_BW_V2_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI)), _
                                New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1)), _
                                CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1))))
                        g4 = Graphics.FromImage(CanvasWork)
                        g4.Transform = m
                        m.Dispose()
                        If ie0 >= 37 And ie0 <= 40 Then
                            g4.DrawImage(PicSt2_Sfs1_4_Val01.Image, _
                                New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1) - 10, _
                                ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1) - 24), New Size(20, 48)), _
                                New Rectangle(New Point(0, 0), New Size(20, 48)), _
                                GraphicsUnit.Pixel)
                        End If
                        g4.Dispose()
                    End If
                Next
            Next
        End If

        '敵、黒鳥の後方
        If m_Back_No = 3 Then
            ' Rows 0–35 are drawn in one loop with four sprites split by row range. Each offset is
            ' half its sprite's size, e.g. 13 and 22 for 26×44.
            For ie0 = 0 To 35
                For ie1 = 0 To 39
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(ie0, ie1) = 1 Then
                        m = New System.Drawing.Drawing2D.Matrix()
                        m.RotateAt(CInt(-90 + (ch_Teki1_1_BW_V2_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI)), _
                                New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1)), _
                                CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1))))
                        g = Graphics.FromImage(CanvasWork)
                        g.Transform = m
                        m.Dispose()
                        If ie0 >= 0 And ie0 <= 9 Then
                            g.DrawImage(PicSt2_Huch_0_3_Val02.Image, _
                                New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1) - 12, _
                                ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1) - 21), New Size(24, 42)), _
                                New Rectangle(New Point(0, 0), New Size(24, 42)), _
                                GraphicsUnit.Pixel)
                        End If
                        If ie0 >= 10 And ie0 <= 19 Then
                            g.DrawImage(PicSt3_Hou0_0_Val01.Image, _
                                New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1) - 11, _
                                ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1) - 18), New Size(22, 36)), _
                                New Rectangle(New Point(0, 0), New Size(22, 36)), _
                                GraphicsUnit.Pixel)
                        End If
                        If ie0 >= 20 And ie0 <= 24 Then
                            g.DrawImage(PicSt3_Hou2_4_Val00.Image, _
                                New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1) - 13, _
                                ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1) - 22), New Size(26, 44)), _
                                New Rectangle(New Point(0, 0), New Size(26, 44)), _
                                GraphicsUnit.Pixel)
                        End If
                        If ie0 >= 25 And ie0 <= 35 Then
                            g.DrawImage(PicSt3_HouDai0_1_Val01.Image, _
                                New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1) - 13, _
                                ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1) - 22), New Size(26, 44)), _
                                New Rectangle(New Point(0, 0), New Size(26, 44)), _
                                GraphicsUnit.Pixel)
                        End If
                        g.Dispose()
                    End If
                Next
            Next


            ' Rows 41–43 and 44–45 use two different images of the same 24×46 size, so both centre
            ' with offsets 12 and 23.
            For ie0 = 41 To 45
                For ie1 = 0 To 39
                    If ch_Teki1_1_BW_V2_Val0_0_0_active(ie0, ie1) = 1 Then
                        m = New System.Drawing.Drawing2D.Matrix()
                        m.RotateAt(CInt(-90 + (ch_Teki1_1_BW_V2_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI)), _
                                New Point(CInt(ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1)), _
                                CInt(ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1))))
                        g3 = Graphics.FromImage(CanvasWork)
                        g3.Transform = m
                        m.Dispose()
                        If ie0 >= 41 And ie0 <= 43 Then
                            g3.DrawImage(PicSt3_Sfs0_2_Val02.Image, _
                                New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1) - 12, _
                                ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1) - 23), New Size(24, 46)), _
                                New Rectangle(New Point(0, 0), New Size(24, 46)), _
                                GraphicsUnit.Pixel)
                        End If
                        If ie0 = 44 Or ie0 = 45 Then
                            g3.DrawImage(PicSt3_Sfs1_5_Val01.Image, _
                                New Rectangle(New Point(ch_Teki1_1_BW_V2_Val0_0_0_x(ie0, ie1) - 12, _
                                ch_Teki1_1_BW_V2_Val0_0_0_y(ie0, ie1) - 23), New Size(24, 46)), _
                                New Rectangle(New Point(0, 0), New Size(24, 46)), _
                                GraphicsUnit.Pixel)
                        End If
                        g3.Dispose()
                    End If
                Next
            Next
        End If

    End Sub


End Class
