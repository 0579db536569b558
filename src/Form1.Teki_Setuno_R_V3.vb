' Runs pooled projectiles held in parallel array sets (L, R and Hou_L), each indexed by emitter
' 0–64 and slot 0–59. A per-emitter counter, advanced once per Set call, decides when Put launches
' slots. Put places a slot on a circle around the emitter and gives it a heading. Move advances
' active slots along that heading, retires them past the play-area margins and flags the player
' ship on contact, and Draw renders them rotated to their heading. m_Back_No selects the stage:
' emitters 38–40, 41–48 or 36–40 for stages 1, 2 and 3, each with its own spawn geometry and
' sprite.
Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' For one emitter, advances its L-side cycle counter. When the current stage owns that
    ''' emitter, it runs the volley routine for all 20 volley indices and then wraps the counter at
    ''' 95. The increment comes before the stage test, so an emitter outside the stage's range keeps
    ''' counting up and is never wrapped here.
    ''' </summary>
    Private Sub SetTeki1_1_Setuno_L_V3_Val0_0_0(ByVal Kazu0 As Integer)
        ch_Teki1_1_Setuno_L_V3_Val0_0_0_cnt(Kazu0) += 1
        If m_Back_No = 1 Then
            If Kazu0 >= 38 And Kazu0 <= 40 Then
                For j As Integer = 0 To 19
                    SetPtn5Teki1_1_Setuno_L_V3_Val0_0_0(Kazu0, j)
                Next
                ' Wrapping after the volley loop lets a count of 95 still be tested by the volley
                ' routine. Because the next call increments first, the counter then cycles through
                ' 1 to 95.
                If ch_Teki1_1_Setuno_L_V3_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Setuno_L_V3_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 2 Then
            If Kazu0 >= 41 And Kazu0 <= 48 Then
                For j As Integer = 0 To 19
                    SetPtn5Teki1_1_Setuno_L_V3_Val0_0_0(Kazu0, j)
                Next
                If ch_Teki1_1_Setuno_L_V3_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Setuno_L_V3_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 3 Then
            If Kazu0 >= 36 And Kazu0 <= 40 Then
                For j As Integer = 0 To 19
                    SetPtn5Teki1_1_Setuno_L_V3_Val0_0_0(Kazu0, j)
                Next
                If ch_Teki1_1_Setuno_L_V3_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Setuno_L_V3_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Steps every active L slot in all 65 emitters, whatever the stage, then retires slots that
    ''' leave the play area and tests each one against the player's hit box. Displacement is speed
    ''' times cos/sin of dr, with screen y growing downward. At speed 11 (the value Put sets on the
    ''' R side), a slot at dr = 98° moves about −1.5 in x and +10.9 in y per call.
    ''' </summary>
    Private Sub MoveTeki1_1_Setuno_L_V3_Val0_0_0()
        For i As Integer = 0 To 64
            For j As Integer = 0 To 59
                If ch_Teki1_1_Setuno_L_V3_Val0_0_0_active(i, j) = 1 Then
                    ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(i, j) += ch_Teki1_1_Setuno_L_V3_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_Setuno_L_V3_Val0_0_0_dr(i, j))
                    ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(i, j) += ch_Teki1_1_Setuno_L_V3_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_Setuno_L_V3_Val0_0_0_dr(i, j))
                    ' The bounds are the play area widened by 130 on the left and right, with the
                    ' right edge at B640 + 2·WG + 130, and by 60 above and below. Crossing any one
                    ' of them retires the slot.
                    If (ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(i, j) <= -130) Or _
                       (ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(i, j) >= B640 + WG * 2 + 130) Or _
                       (ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(i, j) <= -60) Or _
                       (ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(i, j) >= B720 + 60) Then
                        ' Retired slots are parked at the same far-right spot the Init routines
                        ' use, with zero speed and the active flag cleared, so Draw skips them and
                        ' Put can reuse them.
                        ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(i, j) = B640 + 2550
                        ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(i, j) = (B720 - 10) / 2.0
                        ch_Teki1_1_Setuno_L_V3_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_Setuno_L_V3_Val0_0_0_dy(i, j) = 0
                        ch_Teki1_1_Setuno_L_V3_Val0_0_0_active(i, j) = 0
                    End If
                    If ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(i, j) > 0 Then
                        ' A hit registers only while the ship is active and not already hit.
                        If (ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0) Then
                            ' The hit box is 30 wide and 40 tall: x from Px+20 to Px+50 and y from
                            ' Py+30 to Py+70, both inclusive, relative to the ship's origin. A hit
                            ' only sets the ship's flag and leaves the slot active, so the slot
                            ' keeps flying.
                            If ((ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20) And ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 50) Then
                                If ((ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 30) And ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 70) Then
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
    ''' Draws only the current stage's emitter range, each active slot as a sprite rotated about its
    ''' own position. The rotation is dr in degrees minus 90, rounded by CInt. A slot moving
    ''' straight down (dr = 90°) is drawn unrotated, and one at 98° is turned 8°.
    ''' </summary>
    Private Sub DrawTeki1_1_Setuno_L_V3_Val0_0_0(CanvasWork As System.Drawing.Bitmap)
        Dim GraTeki As Graphics
        Dim mtrGraTk As Matrix
        If m_Back_No = 1 Then
            For i As Integer = 38 To 40
                For j As Integer = 0 To 59
                    If ch_Teki1_1_Setuno_L_V3_Val0_0_0_active(i, j) = 1 Then
                        mtrGraTk = New Matrix()
                        mtrGraTk.RotateAt(CInt(-90 + ch_Teki1_1_Setuno_L_V3_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(i, j))))
                        ' A fresh Graphics is created per slot so each sprite gets its own
                        ' transform. Both it and the matrix are disposed right after the draw.
                        GraTeki = Graphics.FromImage(CanvasWork)
                        GraTeki.Transform = mtrGraTk
                        ' The destination is the full 30×46 source shifted left and up by half its
                        ' size (15, 23). This centres the sprite on the point RotateAt pivots
                        ' around.
                        GraTeki.DrawImage(PicSt1_Sfs2_8_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(i, j) - 15), CInt(ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(i, j) - 23)), New Size(30, 46)), New Rectangle(New Point(0, 0), New Size(30, 46)), GraphicsUnit.Pixel)
                        GraTeki.Dispose()
                        mtrGraTk.Dispose()
                    End If
                Next
            Next
        End If
        If m_Back_No = 2 Then
            For i As Integer = 41 To 48
                For j As Integer = 0 To 59
                    If ch_Teki1_1_Setuno_L_V3_Val0_0_0_active(i, j) = 1 Then
                        mtrGraTk = New Matrix()
                        mtrGraTk.RotateAt(CInt(-90 + ch_Teki1_1_Setuno_L_V3_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(i, j))))
                        GraTeki = Graphics.FromImage(CanvasWork)
                        GraTeki.Transform = mtrGraTk
                        ' The stage 2 sprite is 40×58, centred by offsets 20 and 29.
                        GraTeki.DrawImage(PicSt2_Sfs2_8_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(i, j) - 20), CInt(ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(i, j) - 29)), New Size(40, 58)), New Rectangle(New Point(0, 0), New Size(40, 58)), GraphicsUnit.Pixel)
                        GraTeki.Dispose()
                        mtrGraTk.Dispose()
                    End If
                Next
            Next
        End If
        If m_Back_No = 3 Then
            For i As Integer = 36 To 40
                For j As Integer = 0 To 59
                    If ch_Teki1_1_Setuno_L_V3_Val0_0_0_active(i, j) = 1 Then
                        mtrGraTk = New Matrix()
                        mtrGraTk.RotateAt(CInt(-90 + ch_Teki1_1_Setuno_L_V3_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(i, j))))
                        GraTeki = Graphics.FromImage(CanvasWork)
                        GraTeki.Transform = mtrGraTk
                        ' The stage 3 sprite is 22×50, centred by offsets 11 and 25.
                        GraTeki.DrawImage(PicSt3_Robo0_8_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(i, j) - 11), CInt(ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(i, j) - 25)), New Size(22, 50)), New Rectangle(New Point(0, 0), New Size(22, 50)), GraphicsUnit.Pixel)
                        GraTeki.Dispose()
                        mtrGraTk.Dispose()
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Resets every R slot in all 65 emitters to the parked position with zero speed and angle and
    ''' the active flag cleared. It also clears each emitter's cycle counter. Because Put fills only
    ''' inactive slots, this reset makes all 60 slots of every emitter available again.
    ''' </summary>
    Private Sub InitTeki1_1_Setuno_R_V3_Val0_0_0()
        For i As Integer = 0 To 64
            For j As Integer = 0 To 59
                ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(i, j) = B640 + 2550
                ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(i, j) = (B720 - 10) / 2.0
                ch_Teki1_1_Setuno_R_V3_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_Setuno_R_V3_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_Setuno_R_V3_Val0_0_0_dr(i, j) = 0
                ch_Teki1_1_Setuno_R_V3_Val0_0_0_drt(i, j) = 0
                ch_Teki1_1_Setuno_R_V3_Val0_0_0_acnt(i, j) = 0
                ch_Teki1_1_Setuno_R_V3_Val0_0_0_stf(i, j) = 0
                ch_Teki1_1_Setuno_R_V3_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_Setuno_R_V3_Val0_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_Setuno_R_V3_Val0_0_0_active(i, j) = 0
            Next
            ch_Teki1_1_Setuno_R_V3_Val0_0_0_cnt(i) = 0
        Next
    End Sub

    ''' <summary>
    ''' Launches slot Kazu1 of emitter Kazu0 only if the slot is inactive, so a volley never
    ''' restarts a slot still in flight. The spawn point lies on a circle around an offset from the
    ''' emitter's (Px, Py), at the same angle the slot will travel. Slots therefore appear on the
    ''' rim and move roughly outward.
    ''' </summary>
    Private Sub PutTeki1_1_Setuno_R_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_Setuno_R_V3_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 1 Then
                If Kazu0 >= 38 And Kazu0 <= 40 Then
                    ' The stage 1 pivot is (Px + 70 + 0.6·Rt1_2 + 2.5·Rt1_3, Py − 71), with radius
                    ' 112. At Rt1_10 = 0 the angle is 90°, so the slot spawns 112 directly below
                    ' the pivot and, in band 0–19, travels straight down. Each Rt1_10 step turns
                    ' it 1.1°.
                    ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 40 + 55 + 0.6 * ch_Teki1_1_Rt1_2(Kazu0) + 2.5 * ch_Teki1_1_Rt1_3(Kazu0) + 55 + 112 * Math.Cos((90 + 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 29 - 43 - 35 - 97 + 148 + 112 * Math.Sin((90 + 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ' Slots 20-39 end 8° to one side of this base angle and slots 40-59 8° to the other
                        ' side, which gives the three-way spread.
                        ch_Teki1_1_Setuno_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then
                        ch_Teki1_1_Setuno_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 8 + 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If (Kazu1 >= 40 And Kazu1 <= 59) Then
                        ch_Teki1_1_Setuno_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 8 + 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
            End If
            If m_Back_No = 2 Then
                If Kazu0 >= 41 And Kazu0 <= 48 Then
                    ' The stage 2 pivot is (Px + 95 + 1.5·Rt1_2, Py − 67), with radius 162 and
                    ' 1.6° per Rt1_10 step. The three slot bands keep the same 0 and ±8° split as
                    ' stage 1.
                    ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 + 80 + 1.5 * ch_Teki1_1_Rt1_2(Kazu0) + 80 + 162 * Math.Cos((90 + 1.6 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 32 - 34 - 27 - 121 + 137 + 25 + 162 * Math.Sin((90 + 1.6 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_Setuno_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.6 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then
                        ch_Teki1_1_Setuno_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 8 + 1.6 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If (Kazu1 >= 40 And Kazu1 <= 59) Then
                        ch_Teki1_1_Setuno_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 8 + 1.6 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
            End If
            If m_Back_No = 3 Then
                If Kazu0 >= 36 And Kazu0 <= 40 Then
                    ' Stage 3 uses radius 106 and 1.2° per Rt1_10 step.
                    ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 2.2 * ch_Teki1_1_Rt1_3(Kazu0) + 0.7 * ch_Teki1_1_Rt1_4(Kazu0) + 45 + 106 * Math.Cos((90 + 1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 45 - 59 + 94 + 106 * Math.Sin((90 + 1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180)
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ch_Teki1_1_Setuno_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If (Kazu1 >= 20 And Kazu1 <= 39) Then
                        ch_Teki1_1_Setuno_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 8 + 1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                    If (Kazu1 >= 40 And Kazu1 <= 59) Then
                        ch_Teki1_1_Setuno_R_V3_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 8 + 1.2 * ch_Teki1_1_Rt1_10(Kazu0)) * Math.PI / 180
                    End If
                End If
            End If
            ' These lines run for any inactive slot even when no stage branch matched; in that
            ' case x, y and dr keep their earlier values. Equal dx and dy of 11 give a speed of 11
            ' per Move call along dr.
            ch_Teki1_1_Setuno_R_V3_Val0_0_0_dx(Kazu0, Kazu1) = 11
            ch_Teki1_1_Setuno_R_V3_Val0_0_0_dy(Kazu0, Kazu1) = 11
            ch_Teki1_1_Setuno_R_V3_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Setuno_R_V3_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Setuno_R_V3_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_Setuno_R_V3_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Setuno_R_V3_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Setuno_R_V3_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Fires a single slot i when the emitter counter equals 4·i; for example, a count of 12 places
    ''' slot 3.
    ''' </summary>
    Private Sub SetPtn1Teki1_1_Setuno_R_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_Setuno_R_V3_Val0_0_0_cnt(Kazu0) = i + 3 * i Then
            PutTeki1_1_Setuno_R_V3_Val0_0_0(Kazu0, i)
        End If
    End Sub

    ''' <summary>
    ''' Volley i fires when the counter equals 5·i and fills slot i in each of the three angle
    ''' bands. For example, a count of 35 places slots 7, 27 and 47: one at the base angle and two
    ''' turned ±8°.
    ''' </summary>
    Private Sub SetPtn5Teki1_1_Setuno_R_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        If ch_Teki1_1_Setuno_R_V3_Val0_0_0_cnt(Kazu0) = 0 + 5 * i Then
            PutTeki1_1_Setuno_R_V3_Val0_0_0(Kazu0, i)
            PutTeki1_1_Setuno_R_V3_Val0_0_0(Kazu0, 20 + i)
            PutTeki1_1_Setuno_R_V3_Val0_0_0(Kazu0, 40 + i)
        End If
    End Sub

    ''' <summary>
    ''' Follows the same cycle as the L side, but on the R arrays. Counts 5, 10, …, 95 fire volleys
    ''' 1 through 19, each three slots wide, and the counter returns to 0 after 95.
    ''' </summary>
    Private Sub SetTeki1_1_Setuno_R_V3_Val0_0_0(ByVal Kazu0 As Integer)
        ch_Teki1_1_Setuno_R_V3_Val0_0_0_cnt(Kazu0) += 1
        If m_Back_No = 1 Then
            If Kazu0 >= 38 And Kazu0 <= 40 Then
                For j As Integer = 0 To 19
                    SetPtn5Teki1_1_Setuno_R_V3_Val0_0_0(Kazu0, j)
                Next
                If ch_Teki1_1_Setuno_R_V3_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Setuno_R_V3_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 2 Then
            If Kazu0 >= 41 And Kazu0 <= 48 Then
                For j As Integer = 0 To 19
                    SetPtn5Teki1_1_Setuno_R_V3_Val0_0_0(Kazu0, j)
                Next
                If ch_Teki1_1_Setuno_R_V3_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Setuno_R_V3_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 3 Then
            If Kazu0 >= 36 And Kazu0 <= 40 Then
                For j As Integer = 0 To 19
                    SetPtn5Teki1_1_Setuno_R_V3_Val0_0_0(Kazu0, j)
                Next
                If ch_Teki1_1_Setuno_R_V3_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Setuno_R_V3_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same stepping, retirement and hit test as the L side, applied to the R arrays and
    ''' scanning all 65 emitters.
    ''' </summary>
    Private Sub MoveTeki1_1_Setuno_R_V3_Val0_0_0()
        For i As Integer = 0 To 64
            For j As Integer = 0 To 59
                If ch_Teki1_1_Setuno_R_V3_Val0_0_0_active(i, j) = 1 Then
                    ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(i, j) += ch_Teki1_1_Setuno_R_V3_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_Setuno_R_V3_Val0_0_0_dr(i, j))
                    ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(i, j) += ch_Teki1_1_Setuno_R_V3_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_Setuno_R_V3_Val0_0_0_dr(i, j))
                    If (ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(i, j) <= -130) Or _
                       (ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(i, j) >= B640 + WG * 2 + 130) Or _
                       (ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(i, j) <= -60) Or _
                       (ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(i, j) >= B720 + 60) Then
                        ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(i, j) = B640 + 2550
                        ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(i, j) = (B720 - 10) / 2.0
                        ch_Teki1_1_Setuno_R_V3_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_Setuno_R_V3_Val0_0_0_dy(i, j) = 0
                        ch_Teki1_1_Setuno_R_V3_Val0_0_0_active(i, j) = 0
                    End If
                    If ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(i, j) > 0 Then
                        If (ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0) Then
                            If ((ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20) And ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 50) Then
                                If ((ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 30) And ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 70) Then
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
    ''' Mirrors the L draw routine for R slots, with the same per-stage emitter ranges, sprites and
    ''' centring offsets. An R slot at a given x, y and dr is drawn exactly like an L one.
    ''' </summary>
    Private Sub DrawTeki1_1_Setuno_R_V3_Val0_0_0(CanvasWork As System.Drawing.Bitmap)
        Dim GraTeki As Graphics
        Dim mtrGraTk As Matrix
        If m_Back_No = 1 Then
            For i As Integer = 38 To 40
                For j As Integer = 0 To 59
                    If ch_Teki1_1_Setuno_R_V3_Val0_0_0_active(i, j) = 1 Then
                        mtrGraTk = New Matrix()
                        mtrGraTk.RotateAt(CInt(-90 + ch_Teki1_1_Setuno_R_V3_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(i, j))))
                        GraTeki = Graphics.FromImage(CanvasWork)
                        GraTeki.Transform = mtrGraTk
                        GraTeki.DrawImage(PicSt1_Sfs2_8_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(i, j) - 15), CInt(ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(i, j) - 23)), New Size(30, 46)), New Rectangle(New Point(0, 0), New Size(30, 46)), GraphicsUnit.Pixel)
                        GraTeki.Dispose()
                        mtrGraTk.Dispose()
                    End If
                Next
            Next
        End If
        If m_Back_No = 2 Then
            For i As Integer = 41 To 48
                For j As Integer = 0 To 59
                    If ch_Teki1_1_Setuno_R_V3_Val0_0_0_active(i, j) = 1 Then
                        mtrGraTk = New Matrix()
                        mtrGraTk.RotateAt(CInt(-90 + ch_Teki1_1_Setuno_R_V3_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(i, j))))
                        GraTeki = Graphics.FromImage(CanvasWork)
                        GraTeki.Transform = mtrGraTk
                        GraTeki.DrawImage(PicSt2_Sfs2_8_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(i, j) - 20), CInt(ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(i, j) - 29)), New Size(40, 58)), New Rectangle(New Point(0, 0), New Size(40, 58)), GraphicsUnit.Pixel)
                        GraTeki.Dispose()
                        mtrGraTk.Dispose()
                    End If
                Next
            Next
        End If
        If m_Back_No = 3 Then
            For i As Integer = 36 To 40
                For j As Integer = 0 To 59
                    If ch_Teki1_1_Setuno_R_V3_Val0_0_0_active(i, j) = 1 Then
                        mtrGraTk = New Matrix()
                        mtrGraTk.RotateAt(CInt(-90 + ch_Teki1_1_Setuno_R_V3_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(i, j))))
                        GraTeki = Graphics.FromImage(CanvasWork)
                        GraTeki.Transform = mtrGraTk
                        GraTeki.DrawImage(PicSt3_Robo0_8_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(i, j) - 11), CInt(ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(i, j) - 25)), New Size(22, 50)), New Rectangle(New Point(0, 0), New Size(22, 50)), GraphicsUnit.Pixel)
                        GraTeki.Dispose()
                        mtrGraTk.Dispose()
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Applies the same reset as the R init to the Hou_L arrays. It parks all 65×60 slots inactive
    ''' at the far-right spot and zeroes each emitter's counter.
    ''' </summary>
    Private Sub InitTeki1_1_Setuno_Hou_L_V3_Val0_0_0()
        For i As Integer = 0 To 64
            For j As Integer = 0 To 59
                ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_x(i, j) = B640 + 2550
                ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_y(i, j) = (B720 - 10) / 2.0
                ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_dr(i, j) = 0
                ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_drt(i, j) = 0
                ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_acnt(i, j) = 0
                ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_stf(i, j) = 0
                ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_active(i, j) = 0
            Next
            ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_cnt(i) = 0
        Next
    End Sub

End Class
