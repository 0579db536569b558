' Spawns, steers, collects and draws the pickup items dropped by enemies, and plays the game-over
' picture for the current player. MoveItem1_1 walks a 65 by 9 grid of item slots, indexed by enemy
' and fan slot. A slot starts when its enemy's ch_Teki1_1_BonBon_Cnt reaches 18, flies out in a
' fan, then homes on the player. When collected it adds score and a speed bonus, then is parked
' off-screen so the bounds check frees it. DrawItem1_1 reads the same slot arrays to draw every
' live or collected slot. DisplayGameOver1_1_1 steps ch_GameOver_Scnt and hands the player's
' picture to DisplayGameOverCG_Ptn1_1_1, which zooms it in, holds it, zooms it out and then
' restores the player state.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Runs over every slot, as (enemy ch_CNT_1, fan slot ch_CNT_2), in the order spawn, move,
    ''' pickup sequence, hit test, bounds check. Each stage sees the values the earlier stages wrote
    ''' for that slot in the same pass.
    ''' </summary>
    Private Sub MoveItem1_1()

        With Me
            For ch_CNT_1 = 0 To 64
                For ch_CNT_2 = 0 To 8
                    ' Only spawning depends on m_Itemu_On. Slots that are already active keep
                    ' moving, being collected and being bounds-checked when it is not 1.
                    If m_Itemu_On = 1 Then

                        ' Stage 1 drops a single item per enemy, using slot 0 only.
                        If m_Back_No = 1 Then

                            If ch_CNT_2 = 0 Then
                                ' A slot starts only when it is free and its enemy's count equals
                                ' exactly 18. The +15 offsets place the item relative to the
                                ' enemy's position, and drt1_1 starts at 0, so the first move
                                ' frame is a fan frame.
                                If ch_Item1_1_Active(ch_CNT_1, ch_CNT_2) = 0 And ch_Teki1_1_BonBon_Cnt(ch_CNT_1) = 18 Then
                                    ch_Item1_1_x(ch_CNT_1, ch_CNT_2) = ch_Teki1_1_Px(ch_CNT_1) + 15
                                    ch_Item1_1_y(ch_CNT_1, ch_CNT_2) = ch_Teki1_1_Py(ch_CNT_1) + 15
                                    ch_Item1_1_dx(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_dy(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_cnt1_1(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_cn1_1(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_drt1_1(ch_CNT_1, ch_CNT_2) = 0
                                    ' This PI/2 heading is replaced in the same pass, because the
                                    ' move stage below raises drt1_1 to 1 and recomputes the
                                    ' heading.
                                    ch_Item1_1_dr1_1(ch_CNT_1, ch_CNT_2) = Math.PI / 2
                                    ch_Item1_1_acnt(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_acn(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_Active2(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_Active(ch_CNT_1, ch_CNT_2) = 1
                                End If
                            End If

                        End If

                        ' Stage 2 uses seven slots per enemy. Enemies 0..9 and 20..24 are shifted
                        ' right by ch_Back1_0_0_Obj00_Rt1_2, enemies 10..19 and 25..29 are shifted
                        ' left, and enemies 30..56 are not shifted.
                        If m_Back_No = 2 Then

                            If ch_CNT_2 >= 0 And ch_CNT_2 <= 6 Then
                                If ch_Item1_1_Active(ch_CNT_1, ch_CNT_2) = 0 And ch_Teki1_1_BonBon_Cnt(ch_CNT_1) = 18 Then
                                    ' And binds tighter than Or, so this reads as (0..4) Or
                                    ' (20..24).
                                    If ch_CNT_1 >= 0 And ch_CNT_1 <= 4 Or ch_CNT_1 >= 20 And ch_CNT_1 <= 24 Then
                                        ch_Item1_1_x(ch_CNT_1, ch_CNT_2) = ch_Teki1_1_Px(ch_CNT_1) + 15 + ch_Back1_0_0_Obj00_Rt1_2
                                        ch_Item1_1_y(ch_CNT_1, ch_CNT_2) = ch_Teki1_1_Py(ch_CNT_1) + 15
                                    End If
                                    If ch_CNT_1 >= 5 And ch_CNT_1 <= 9 Then
                                        ch_Item1_1_x(ch_CNT_1, ch_CNT_2) = ch_Teki1_1_Px(ch_CNT_1) + 15 + ch_Back1_0_0_Obj00_Rt1_2
                                        ch_Item1_1_y(ch_CNT_1, ch_CNT_2) = ch_Teki1_1_Py(ch_CNT_1) + 15
                                    End If
                                    If ch_CNT_1 >= 10 And ch_CNT_1 <= 14 Or ch_CNT_1 >= 25 And ch_CNT_1 <= 29 Then
                                        ch_Item1_1_x(ch_CNT_1, ch_CNT_2) = ch_Teki1_1_Px(ch_CNT_1) + 15 - ch_Back1_0_0_Obj00_Rt1_2
                                        ch_Item1_1_y(ch_CNT_1, ch_CNT_2) = ch_Teki1_1_Py(ch_CNT_1) + 15
                                    End If
                                    If ch_CNT_1 >= 15 And ch_CNT_1 <= 19 Then
                                        ch_Item1_1_x(ch_CNT_1, ch_CNT_2) = ch_Teki1_1_Px(ch_CNT_1) + 15 - ch_Back1_0_0_Obj00_Rt1_2
                                        ch_Item1_1_y(ch_CNT_1, ch_CNT_2) = ch_Teki1_1_Py(ch_CNT_1) + 15
                                    End If
                                    If ch_CNT_1 >= 30 And ch_CNT_1 <= 56 Then
                                        ch_Item1_1_x(ch_CNT_1, ch_CNT_2) = ch_Teki1_1_Px(ch_CNT_1) + 15
                                        ch_Item1_1_y(ch_CNT_1, ch_CNT_2) = ch_Teki1_1_Py(ch_CNT_1) + 15
                                    End If
                                    ch_Item1_1_dx(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_dy(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_cnt1_1(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_cn1_1(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_drt1_1(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_dr1_1(ch_CNT_1, ch_CNT_2) = Math.PI / 2
                                    ch_Item1_1_acnt(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_acn(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_Active2(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_Active(ch_CNT_1, ch_CNT_2) = 1
                                End If
                            End If

                        End If

                        ' Stage 3 uses all nine slots. Enemies 10..19 are shifted right, enemies
                        ' 20..29 are shifted left, and enemies 0..9 and 30..56 are not shifted.
                        If m_Back_No = 3 Then

                            If ch_CNT_2 >= 0 And ch_CNT_2 <= 8 Then
                                If ch_Item1_1_Active(ch_CNT_1, ch_CNT_2) = 0 And ch_Teki1_1_BonBon_Cnt(ch_CNT_1) = 18 Then
                                    If ch_CNT_1 >= 10 And ch_CNT_1 <= 19 Then
                                        ch_Item1_1_x(ch_CNT_1, ch_CNT_2) = ch_Teki1_1_Px(ch_CNT_1) + 15 + ch_Back1_0_0_Obj00_Rt1_2
                                        ch_Item1_1_y(ch_CNT_1, ch_CNT_2) = ch_Teki1_1_Py(ch_CNT_1) + 15
                                    End If
                                    If ch_CNT_1 >= 20 And ch_CNT_1 <= 29 Then
                                        ch_Item1_1_x(ch_CNT_1, ch_CNT_2) = ch_Teki1_1_Px(ch_CNT_1) + 15 - ch_Back1_0_0_Obj00_Rt1_2
                                        ch_Item1_1_y(ch_CNT_1, ch_CNT_2) = ch_Teki1_1_Py(ch_CNT_1) + 15
                                    End If
                                    If ch_CNT_1 >= 0 And ch_CNT_1 <= 9 Or ch_CNT_1 >= 30 And ch_CNT_1 <= 56 Then
                                        ch_Item1_1_x(ch_CNT_1, ch_CNT_2) = ch_Teki1_1_Px(ch_CNT_1) + 15
                                        ch_Item1_1_y(ch_CNT_1, ch_CNT_2) = ch_Teki1_1_Py(ch_CNT_1) + 15
                                    End If
                                    ch_Item1_1_dx(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_dy(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_cnt1_1(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_cn1_1(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_drt1_1(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_dr1_1(ch_CNT_1, ch_CNT_2) = Math.PI / 2
                                    ch_Item1_1_acnt(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_acn(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_Active2(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_Active(ch_CNT_1, ch_CNT_2) = 1
                                End If
                            End If

                        End If

                        ' Stages 4 to 8 use all nine slots with no sideways shift.
                        If m_Back_No >= 4 And m_Back_No <= 8 Then

                            If ch_CNT_2 >= 0 And ch_CNT_2 <= 8 Then
                                If ch_Item1_1_Active(ch_CNT_1, ch_CNT_2) = 0 And ch_Teki1_1_BonBon_Cnt(ch_CNT_1) = 18 Then
                                    ch_Item1_1_x(ch_CNT_1, ch_CNT_2) = ch_Teki1_1_Px(ch_CNT_1) + 15
                                    ch_Item1_1_y(ch_CNT_1, ch_CNT_2) = ch_Teki1_1_Py(ch_CNT_1) + 15
                                    ch_Item1_1_dx(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_dy(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_cnt1_1(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_cn1_1(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_drt1_1(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_dr1_1(ch_CNT_1, ch_CNT_2) = Math.PI / 2
                                    ch_Item1_1_acnt(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_acn(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_Active2(ch_CNT_1, ch_CNT_2) = 0
                                    ch_Item1_1_Active(ch_CNT_1, ch_CNT_2) = 1
                                End If
                            End If

                        End If


                    End If

                    ' Motion repeats on a 120-frame cycle. Frames 1..15 fire outward in a fan at
                    ' speed 8, and frames 16..120 home straight on the player. Frame 121 rewinds
                    ' the counter to 0, so the next pass starts a fan again.
                    If ch_Item1_1_Active(ch_CNT_1, ch_CNT_2) = 1 Then
                        ch_Item1_1_drt1_1(ch_CNT_1, ch_CNT_2) += 1

                        If ch_Item1_1_drt1_1(ch_CNT_1, ch_CNT_2) >= 1 And ch_Item1_1_drt1_1(ch_CNT_1, ch_CNT_2) <= 15 Then
                            ch_Item1_1_dx(ch_CNT_1, ch_CNT_2) = 8
                            ch_Item1_1_dy(ch_CNT_1, ch_CNT_2) = 8
                            If m_Back_No = 1 Then

                                If ch_CNT_2 = 0 Then
                                    ' Atan2 of (item minus target) points from the target to the
                                    ' item, and adding PI turns it round to aim from the item at
                                    ' the point (Px+25, Py+30). In stage 1 the fan term is zero
                                    ' because only slot 0 exists.
                                    ch_Item1_1_dr1_1(ch_CNT_1, ch_CNT_2) = (20 * ch_CNT_2) * Math.PI / 180 + Math.PI + Math.Atan2(ch_Item1_1_y(ch_CNT_1, ch_CNT_2) - (ch_Jiki1_1_Py + 30), ch_Item1_1_x(ch_CNT_1, ch_CNT_2) - (ch_Jiki1_1_Px + 25))
                                End If

                            End If

                            If m_Back_No = 2 Then

                                If ch_CNT_2 >= 0 And ch_CNT_2 <= 6 Then
                                    ' Slot n is turned by 20n degrees minus 60. Slots 0..6
                                    ' therefore spread from -60 to +60 degrees around the line to
                                    ' the player, and slot 3 flies straight at it.
                                    ch_Item1_1_dr1_1(ch_CNT_1, ch_CNT_2) = (20 * ch_CNT_2) * Math.PI / 180 - Math.PI / 3 + Math.PI + Math.Atan2(ch_Item1_1_y(ch_CNT_1, ch_CNT_2) - (ch_Jiki1_1_Py + 30), ch_Item1_1_x(ch_CNT_1, ch_CNT_2) - (ch_Jiki1_1_Px + 25))
                                End If

                            End If

                            If m_Back_No >= 3 And m_Back_No <= 8 Then

                                If ch_CNT_2 >= 0 And ch_CNT_2 <= 8 Then
                                    ' Here the offset is 80 degrees (4PI/9), so slots 0..8 span
                                    ' -80 to +80 degrees in 20 degree steps, with slot 4 aimed at
                                    ' the player.
                                    ch_Item1_1_dr1_1(ch_CNT_1, ch_CNT_2) = (20 * ch_CNT_2) * Math.PI / 180 - Math.PI * 4 / 9 + Math.PI + Math.Atan2(ch_Item1_1_y(ch_CNT_1, ch_CNT_2) - (ch_Jiki1_1_Py + 30), ch_Item1_1_x(ch_CNT_1, ch_CNT_2) - (ch_Jiki1_1_Px + 25))
                                End If

                            End If

                        End If

                        ' Homing speed grows with the stage; stage 4, for example, gives 12 pixels
                        ' per frame against the fan's 8. The heading is recomputed every frame, so
                        ' the item follows a moving player.
                        If ch_Item1_1_drt1_1(ch_CNT_1, ch_CNT_2) >= 16 And ch_Item1_1_drt1_1(ch_CNT_1, ch_CNT_2) <= 120 Then
                            ch_Item1_1_dx(ch_CNT_1, ch_CNT_2) = 8 + m_Back_No
                            ch_Item1_1_dy(ch_CNT_1, ch_CNT_2) = 8 + m_Back_No
                            ch_Item1_1_dr1_1(ch_CNT_1, ch_CNT_2) = Math.PI + Math.Atan2(ch_Item1_1_y(ch_CNT_1, ch_CNT_2) - (ch_Jiki1_1_Py + 30), ch_Item1_1_x(ch_CNT_1, ch_CNT_2) - (ch_Jiki1_1_Px + 25))
                        End If

                        If ch_Item1_1_drt1_1(ch_CNT_1, ch_CNT_2) >= 121 Then

                            ch_Item1_1_drt1_1(ch_CNT_1, ch_CNT_2) = 0

                        End If

                        ' dx and dy hold a speed, not x and y components; the cosine and sine of
                        ' the heading split it. For example, speed 8 at heading PI moves the item
                        ' 8 pixels left and 0 down.
                        ch_Item1_1_x(ch_CNT_1, ch_CNT_2) += ch_Item1_1_dx(ch_CNT_1, ch_CNT_2) * Math.Cos(ch_Item1_1_dr1_1(ch_CNT_1, ch_CNT_2))
                        ch_Item1_1_y(ch_CNT_1, ch_CNT_2) += ch_Item1_1_dy(ch_CNT_1, ch_CNT_2) * Math.Sin(ch_Item1_1_dr1_1(ch_CNT_1, ch_CNT_2))

                    End If

                    ' Active2 is 1 while a collected item plays its pickup sequence. dx and dy are
                    ' cleared here, after this pass's move has already been applied.
                    If ch_Item1_1_Active2(ch_CNT_1, ch_CNT_2) = 1 Then

                        ch_Item1_1_dx(ch_CNT_1, ch_CNT_2) = 0
                        ch_Item1_1_dy(ch_CNT_1, ch_CNT_2) = 0

                        ' cnt1_1 counts up to 21 and then stops increasing, so the sequence runs
                        ' once per pickup.
                        If ch_Item1_1_cnt1_1(ch_CNT_1, ch_CNT_2) >= 0 And ch_Item1_1_cnt1_1(ch_CNT_1, ch_CNT_2) <= 20 Then
                            ch_Item1_1_cnt1_1(ch_CNT_1, ch_CNT_2) += 1
                        End If

                        ' cn1_1 rises by 2 for ten frames, then falls by 4 for ten frames: from 0
                        ' it reaches 20, then -20 by frame 20.
                        If ch_Item1_1_cnt1_1(ch_CNT_1, ch_CNT_2) >= 1 And ch_Item1_1_cnt1_1(ch_CNT_1, ch_CNT_2) <= 10 Then
                            ch_Item1_1_cn1_1(ch_CNT_1, ch_CNT_2) += 2
                        End If

                        If ch_Item1_1_cnt1_1(ch_CNT_1, ch_CNT_2) >= 11 And ch_Item1_1_cnt1_1(ch_CNT_1, ch_CNT_2) <= 20 Then
                            ch_Item1_1_cn1_1(ch_CNT_1, ch_CNT_2) -= 4
                        End If

                        ' On the twentieth pickup frame the item is parked at (-5550, 5550) and
                        ' marked 2, so this block stops running. The bounds check at the end of
                        ' the loop then frees the slot in this same pass.
                        If ch_Item1_1_cnt1_1(ch_CNT_1, ch_CNT_2) >= 20 Then
                            ch_Item1_1_cnt1_1(ch_CNT_1, ch_CNT_2) = 21
                            ch_Item1_1_x(ch_CNT_1, ch_CNT_2) = -5550
                            ch_Item1_1_y(ch_CNT_1, ch_CNT_2) = 5550
                            ch_Item1_1_Active2(ch_CNT_1, ch_CNT_2) = 2

                            ' Each pickup scores 24 plus the player number for the player in use,
                            ' e.g. 27 points for player 3. Other values of m_Jiki_No add nothing.
                            If m_Jiki_No = 1 Then

                                m_Score_p1 += 24 + m_Jiki_No

                            End If

                            If m_Jiki_No = 2 Then

                                m_Score_p2 += 24 + m_Jiki_No

                            End If

                            If m_Jiki_No = 3 Then

                                m_Score_p3 += 24 + m_Jiki_No

                            End If

                            If m_Jiki_No = 4 Then

                                m_Score_p4 += 24 + m_Jiki_No

                            End If

                            ' With speed-up off, the pickup speed bonus is reset to 0. With it on,
                            ' the bonus grows by one per pickup up to 6, but only for enemies
                            ' 0..55 and only while game time is within 1000..6000.
                            If m_SpeedUp_On = 0 Then
                                ch_Item1_1_Jiki1_1_Speed = 0
                            End If

                            If m_SpeedUp_On = 1 Then

                                If m_GameTime >= 1000 And m_GameTime <= 6000 Then
                                    If ch_CNT_1 >= 0 And ch_CNT_1 <= 55 Then

                                        ch_Item1_1_Jiki1_1_Speed += 1

                                        If ch_Item1_1_Jiki1_1_Speed >= 6 Then
                                            ch_Item1_1_Jiki1_1_Speed = 6
                                        End If
                                    End If
                                End If

                            End If

                            ' Counts completed pickups, whatever the player number.
                            m_Itemusuu += 1
                        End If

                    End If

                    ' The hit box is the player's 50 by 60 area starting at (Px, Py). It tests
                    ' every slot, free ones included, so a free slot's last position has to lie
                    ' outside the box; the parked position does.
                    If ch_Item1_1_x(ch_CNT_1, ch_CNT_2) >= ch_Jiki1_1_Px And ch_Item1_1_x(ch_CNT_1, ch_CNT_2) <= ch_Jiki1_1_Px + 50 Then
                        If ch_Item1_1_y(ch_CNT_1, ch_CNT_2) >= ch_Jiki1_1_Py And ch_Item1_1_y(ch_CNT_1, ch_CNT_2) <= ch_Jiki1_1_Py + 60 Then
                            ch_Item1_1_Active2(ch_CNT_1, ch_CNT_2) = 1
                        End If
                    End If


                    ' The right edge allows for the WG margin on both sides of the B640 width.
                    ' Parked items also land here every frame and are reset again.
                    If ch_Item1_1_x(ch_CNT_1, ch_CNT_2) <= -130 Or _
                        ch_Item1_1_x(ch_CNT_1, ch_CNT_2) >= B640 + WG * 2 + 130 Or _
                        ch_Item1_1_y(ch_CNT_1, ch_CNT_2) <= -100 Or _
                        ch_Item1_1_y(ch_CNT_1, ch_CNT_2) >= B720 + 100 Then
                        ' Clearing Active returns the slot to the spawn check. Active2 is left as
                        ' it is until the next spawn sets it to 0.
                        ch_Item1_1_x(ch_CNT_1, ch_CNT_2) = -5550
                        ch_Item1_1_y(ch_CNT_1, ch_CNT_2) = 5550
                        ch_Item1_1_dx(ch_CNT_1, ch_CNT_2) = 0
                        ch_Item1_1_dy(ch_CNT_1, ch_CNT_2) = 0
                        ch_Item1_1_cnt1_1(ch_CNT_1, ch_CNT_2) = 0
                        ch_Item1_1_cn1_1(ch_CNT_1, ch_CNT_2) = 0
                        ch_Item1_1_acnt(ch_CNT_1, ch_CNT_2) = 0
                        ch_Item1_1_Active(ch_CNT_1, ch_CNT_2) = 0
                    End If

                Next
            Next
        End With

    End Sub


    ''' <summary>
    ''' Draws the item slots onto CanvasWork once game time has passed 200, reading the arrays that
    ''' MoveItem1_1 writes.
    ''' </summary>
    Private Sub DrawItem1_1(ByVal CanvasWork As Bitmap)

        Dim rdc As Graphics
        Dim myMatrix As Drawing2D.Matrix

        If m_Itemu_On = 1 Then
            If m_GameTime >= 201 Then
                With Me
                    For ch_CNT_1 = 0 To 64
                        For ch_CNT_2 = 0 To 8

                            If ch_Item1_1_Active(ch_CNT_1, ch_CNT_2) = 1 Or ch_Item1_1_Active2(ch_CNT_1, ch_CNT_2) = 1 Then


                                ' acnt and acn form a 10-frame bob: acn rises by 2 on frames 1..5
                                ' and falls by 2 on frames 6..10, swinging from 0 to 10 and back,
                                ' and acnt wraps at 11. The counting is done here, so it advances
                                ' only on passes through this routine.
                                ch_Item1_1_acnt(ch_CNT_1, ch_CNT_2) += 1

                                If ch_Item1_1_acnt(ch_CNT_1, ch_CNT_2) >= 1 And ch_Item1_1_acnt(ch_CNT_1, ch_CNT_2) <= 5 Then

                                    ch_Item1_1_acn(ch_CNT_1, ch_CNT_2) += 2

                                End If

                                If ch_Item1_1_acnt(ch_CNT_1, ch_CNT_2) >= 6 And ch_Item1_1_acnt(ch_CNT_1, ch_CNT_2) <= 10 Then

                                    ch_Item1_1_acn(ch_CNT_1, ch_CNT_2) -= 2

                                End If

                                If ch_Item1_1_acnt(ch_CNT_1, ch_CNT_2) >= 11 Then

                                    ch_Item1_1_acnt(ch_CNT_1, ch_CNT_2) = 0

                                End If

                                ' Odd stages draw the 48x24 sprite unrotated, centred on the item
                                ' by the -24 and -12 offsets. Even stages rotate it 90 degrees
                                ' about the item point, so it shows 24 wide and 48 tall on the
                                ' same centre. Stage numbers outside 1..8 draw nothing.
                                If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then

                                    myMatrix = New Drawing2D.Matrix()
                                    myMatrix.RotateAt(0, New Point(ch_Item1_1_x(ch_CNT_1, ch_CNT_2), ch_Item1_1_y(ch_CNT_1, ch_CNT_2)))

                                    ' A new Graphics object is made and disposed for each item
                                    ' drawn, and the matrix is disposed right after being assigned
                                    ' to Transform.
                                    rdc = Graphics.FromImage(CanvasWork)
                                    rdc.Transform = myMatrix
                                    myMatrix.Dispose()

                                    rdc.DrawImage(Me.PicItem0_0.Image, _
                                                  New Rectangle(New Point(ch_Item1_1_x(ch_CNT_1, ch_CNT_2) - 24, ch_Item1_1_y(ch_CNT_1, ch_CNT_2) - 12), New Size(48, 24)), _
                                                  New Rectangle(New Point(0, 0), New Size(48, 24)), _
                                                  GraphicsUnit.Pixel)
                                    rdc.Dispose()

                                End If

                                If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then

                                    myMatrix = New Drawing2D.Matrix()
                                    myMatrix.RotateAt(90, New Point(ch_Item1_1_x(ch_CNT_1, ch_CNT_2), ch_Item1_1_y(ch_CNT_1, ch_CNT_2)))

                                    rdc = Graphics.FromImage(CanvasWork)
                                    rdc.Transform = myMatrix
                                    myMatrix.Dispose()

                                    rdc.DrawImage(Me.PicItem0_0.Image, _
                                                  New Rectangle(New Point(ch_Item1_1_x(ch_CNT_1, ch_CNT_2) - 24, ch_Item1_1_y(ch_CNT_1, ch_CNT_2) - 12), New Size(48, 24)), _
                                                  New Rectangle(New Point(0, 0), New Size(48, 24)), _
                                                  GraphicsUnit.Pixel)
                                    rdc.Dispose()

                                End If

                            End If

                        Next
                    Next
                End With
            End If
        End If

    End Sub


    ''' <summary>
    ''' Animates Img by ch_GameOver_Scnt: counts 1..40 draw nothing, 41..80 grow it, 81..140 hold
    ''' it, 141..180 shrink it, and 181 ends the sequence. The source is always the 400x200 region
    ''' at Img's top-left, scaled into the target rectangle.
    ''' </summary>
    Private Sub DisplayGameOverCG_Ptn1_1_1(ByVal CanvasWork As Bitmap, ByVal Img As Image)
        Dim rdc As Graphics

        ' Growth keeps the picture centred at (B640/2 + WG, B720/2). With n = count - 41, the size
        ' is 10n by 5n and the corner sits half that size left of and above the centre. For
        ' example, count 61 draws 200x100 with its corner 100 left of and 50 above the centre.
        ' CInt rounds the half-pixel values of 2.5n to the nearest even number.
        If ch_GameOver_Scnt >= 41 And ch_GameOver_Scnt <= 80 Then

            rdc = Graphics.FromImage(CanvasWork)

            rdc.DrawImage(Img, _
                          New Rectangle(New Point(CInt((B640 - 400) / 2 + WG + 200 - 5 * (ch_GameOver_Scnt - 41)), CInt((B720 - 200) / 2 + 100 - 2.5 * (ch_GameOver_Scnt - 41))), New Size(10 * (ch_GameOver_Scnt - 41), 5 * (ch_GameOver_Scnt - 41))), _
                          New Rectangle(New Point(0, 0), New Size(400, 200)), _
                          GraphicsUnit.Pixel)
            rdc.Dispose()

        End If

        If ch_GameOver_Scnt >= 81 And ch_GameOver_Scnt <= 140 Then

            rdc = Graphics.FromImage(CanvasWork)

            ' Held at full 400x200 for counts 81..140. The picture is centred across the B640-wide
            ' area that starts at WG, and down the B720 height.
            rdc.DrawImage(Img, _
                          New Rectangle(New Point(CInt((B640 - 400) / 2 + WG), CInt((B720 - 200) / 2)), New Size(400, 200)), _
                          New Rectangle(New Point(0, 0), New Size(400, 200)), _
                          GraphicsUnit.Pixel)
            rdc.Dispose()

        End If

        ' Shrinking mirrors growth about the same centre. With n = count - 141 the size is (400 -
        ' 10n) by (200 - 5n), so count 180 draws 10x5 just before the sequence ends.
        If ch_GameOver_Scnt >= 141 And ch_GameOver_Scnt <= 180 Then

            rdc = Graphics.FromImage(CanvasWork)

            rdc.DrawImage(Img, _
                          New Rectangle(New Point(CInt((B640 - 400) / 2 + WG + 5 * (ch_GameOver_Scnt - 141)), CInt((B720 - 200) / 2 + 2.5 * (ch_GameOver_Scnt - 141))), New Size(400 - 10 * (ch_GameOver_Scnt - 141), 200 - 5 * (ch_GameOver_Scnt - 141))), _
                          New Rectangle(New Point(0, 0), New Size(400, 200)), _
                          GraphicsUnit.Pixel)
            rdc.Dispose()

        End If

        ' Ending clears the counter, sets ch_Jiki1_1_Active back to 1 and sets m_Jiki_Suu to 5.
        ' That makes DisplayGameOver1_1_1's >= 2 test fail, so it stops calling this routine.
        If ch_GameOver_Scnt >= 181 Then
            ch_GameOver_Scnt = 0
            ch_Jiki1_1_Active = 1
            m_Jiki_Suu = 5
        End If
    End Sub

    ''' <summary>
    ''' While ch_Jiki1_1_Active is 2 or more, each call advances the game-over counter by one and
    ''' passes the current player's picture along. The increment comes first, so the first call sees
    ''' count 1.
    ''' </summary>
    Private Sub DisplayGameOver1_1_1(ByVal CanvasWork As Bitmap)
        If ch_Jiki1_1_Active >= 2 Then

            ch_GameOver_Scnt += 1
            ' The wrap at 181 is done inside DisplayGameOverCG_Ptn1_1_1, so it happens only
            ' through one of these four calls for players 1 to 4.
            If m_Jiki_No = 1 Then
                DisplayGameOverCG_Ptn1_1_1(CanvasWork, Me.PicGameOver_J01.Image)
            End If

            If m_Jiki_No = 2 Then
                DisplayGameOverCG_Ptn1_1_1(CanvasWork, Me.PicGameOver_J02.Image)
            End If

            If m_Jiki_No = 3 Then
                DisplayGameOverCG_Ptn1_1_1(CanvasWork, Me.PicGameOver_J03.Image)
            End If

            If m_Jiki_No = 4 Then
                DisplayGameOverCG_Ptn1_1_1(CanvasWork, Me.PicGameOver_J04.Image)
            End If

        End If
    End Sub


End Class
