Partial Public Class Form1
    Inherits System.Windows.Forms.Form




#Region "Private Method"
#Region "MoveJiki1_1Shot1_1"
    ''' <summary>
    ''' Advances every active player shot by one frame. Speed and heading come from m_Jiki_No and
    ''' ch_Jiki1_1_Shot1_1_No, picked by which group of 20 slots the index falls in. The shot is
    ''' then moved, freed if it has left the playfield, and tested against enemies according to
    ''' m_Back_No. This must run exactly once per frame, because the curving and aiming paths count
    ''' frames in Drt.
    ''' </summary>
    Private Sub MoveJiki1_1Shot1_1()
        ' i walks the shot slots from 0 upward, one slot per pass. The same index addresses
        ' Active, Dx, Dy, Dr, Drt, Px and Py, and the first dimension of Stb, so all of these must
        ' be sized alike.
        Dim i As Integer
        i = 0
        ' Every slot is visited on each call, whether or not any shot is active. Each active shot
        ' therefore moves and is tested exactly once per call, and nothing here leaves the loop
        ' early.
        Do
            ' Only slots whose Active is exactly 1 are moved or tested. A slot cleared in this
            ' method stays put until something sets it to 1 again.
            If ch_Jiki1_1_Shot1_1_Active(i) = 1 Then
                ' For ship 1 the speed is 30 at every level and is rewritten every frame. Only the
                ' heading depends on the level.
                If m_Jiki_No = 1 Then
                    ' Dx scales Cos and Dy scales Sin. With both at 30 the step has length 30
                    ' whatever the heading. For 264°, 30 × cos gives about -3.1 and 30 × sin about
                    ' -29.8, and √(3.1² + 29.8²) ≈ 30.
                    ch_Jiki1_1_Shot1_1_Dx(i) = 30
                    ch_Jiki1_1_Shot1_1_Dy(i) = 30
                    ' Levels 1 to 3 of ship 1 share one nine-way fan, all fixed, with one angle
                    ' per group of 20 slots. The centre is 270°, flanked by pairs at ±6°
                    ' (264°/276°), ±12° (258°/282°), ±20° (250°/290°) and ±30° (240°/300°).
                    If (ch_Jiki1_1_Shot1_1_No >= 1 And ch_Jiki1_1_Shot1_1_No <= 3) Then
                        ' The group ranges are inclusive and do not overlap, so at most one of
                        ' these Ifs sets Dr for a slot. Dr is set again each frame from the
                        ' current ch_Jiki1_1_Shot1_1_No. A level change while shots are in flight
                        ' therefore turns them onto the new level's heading on the next frame.
                        If i >= 0 And i <= 19 Then
                            ' 4.712 rad is 3π/2, where cos is 0 and sin is -1. This group changes
                            ' only Py, by -30 per frame, so ten frames carry it 300 in Py.
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.71238898038469
                        End If
                        If i >= 20 And i <= 39 Then
                            ' At 264°, cos ≈ -0.105 and sin ≈ -0.995, so each frame moves Px by
                            ' about -3.1 and Py by about -29.8.
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.60766922526503
                        End If
                        If i >= 40 And i <= 59 Then
                            ' 276° mirrors 264° about 270°. Px moves about +3.1 and Py about -29.8
                            ' per frame, so the pair spread apart by about 6.3 in x each frame.
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.817108735504349
                        End If
                        If i >= 60 And i <= 79 Then
                            ' At 258°, cos ≈ -0.208 and sin ≈ -0.978, so Px moves about -6.2 and
                            ' Py about -29.3 per frame.
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.50294947014537
                        End If
                        If i >= 80 And i <= 99 Then
                            ' At 282°, Px moves about +6.2 and Py about -29.3 per frame, mirroring
                            ' the 258° group.
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.921828490624009
                        End If
                        If i >= 100 And i <= 119 Then
                            ' At 250°, cos ≈ -0.342 and sin ≈ -0.940, so Px moves about -10.3 and
                            ' Py about -28.2 per frame. After ten frames the shot is about 103
                            ' left of where a 270° shot from the same start would be.
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.363323129985823
                        End If
                        If i >= 120 And i <= 139 Then
                            ' At 290°, Px moves about +10.3 and Py about -28.2 per frame.
                            ch_Jiki1_1_Shot1_1_Dr(i) = 5.061454830783555
                        End If
                        If i >= 140 And i <= 159 Then
                            ' At 240°, cos is -0.5 and sin ≈ -0.866, so Px moves -15 and Py about
                            ' -26 per frame. This is the widest left-hand heading of the fan.
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.1887902047863905
                        End If
                        If i >= 160 And i <= 179 Then
                            ' At 300°, Px moves +15 and Py about -26 per frame. This is the widest
                            ' right-hand heading, so after ten frames the two outer groups are 300
                            ' apart in x.
                            ch_Jiki1_1_Shot1_1_Dr(i) = 5.235987755982989
                        End If
                    End If
                    ' Level 4 keeps the first seven directions of the fan. The two widest groups
                    ' (slots 140–179) become the curving pair.
                    If ch_Jiki1_1_Shot1_1_No = 4 Then
                        ' Slots 0–139 get the same seven headings as at levels 1 to 3 and never
                        ' read or change Drt. A slot's Drt counts only while its group sits in a
                        ' curving branch, so it keeps its stored value through frames spent in a
                        ' fixed group.
                        If i >= 0 And i <= 19 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.71238898038469
                        End If
                        If i >= 20 And i <= 39 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.60766922526503
                        End If
                        If i >= 40 And i <= 59 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.817108735504349
                        End If
                        If i >= 60 And i <= 79 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.50294947014537
                        End If
                        If i >= 80 And i <= 99 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.921828490624009
                        End If
                        If i >= 100 And i <= 119 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.363323129985823
                        End If
                        If i >= 120 And i <= 139 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 5.061454830783555
                        End If
                        ' Drt is kept per slot, so each shot in this group runs its own clock. Two
                        ' shots whose Drt values differ are at different points of the same curve
                        ' even on the same frame.
                        If i >= 140 And i <= 159 Then
                            ' This is a curving shot, and Drt counts the frames this slot has
                            ' spent in this branch. On frames 1 to 4 it holds 2.269 rad (130°),
                            ' where cos ≈ -0.64 and sin ≈ +0.77, so at speed 30 Px drops about 19
                            ' and Py rises about 23 per frame. Frames 5 to 14 add 15° each, giving
                            ' 130° + 150° = 280°, which is close to the straight-on 270°. From
                            ' frame 15 to 300 it adds 1° per frame, so the path keeps bending.
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            ' The ranges 1–4, 5–14 and 15–300 do not overlap, so each Drt value
                            ' from 1 to 300 picks exactly one rule. On 301 none applies and Dr
                            ' keeps its frame-300 value: 280° + 286 × 1° = 566°, the same
                            ' direction as 206°.
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 4 Then
                                ' Dr is reset on each of frames 1 to 4, so the shot takes four
                                ' straight steps of about (-19.3, +23.0). It ends about 77 left
                                ' and 92 further in Py from where the cycle began.
                                ch_Jiki1_1_Shot1_1_Dr(i) = 2.2689280275926285
                            End If
                            ' 0.2618 rad is π/12, or 15°. Frame 5 turns the heading to 145°, frame
                            ' 9 to 205° and frame 14 to 280°. Dr is not wrapped into 0..2π here,
                            ' and Cos and Sin do not need it to be.
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 5 And ch_Jiki1_1_Shot1_1_Drt(i) <= 14 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) += 0.2617993877991494
                            End If
                            ' 0.01745 rad is π/180, one degree per frame. On frame k the heading
                            ' is 280° + (k − 14)°, so it reaches 360° at frame 94. At that point
                            ' the shot moves only in +Px, and after that sin turns positive and Py
                            ' starts to grow.
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 15 And ch_Jiki1_1_Shot1_1_Drt(i) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) += 0.017453292519943295
                            End If
                            ' At 301 Drt drops to 0, so on the next frame it becomes 1 and the
                            ' angle snaps back to the launch value. This restarts the curve for
                            ' any shot still inside the limits. Drt is reset only by this wrap.
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ' Dr was left at its frame-300 value on this frame, so the move
                                ' below still follows that heading. The launch angle returns only
                                ' on the next call, when Drt becomes 1.
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        If i >= 160 And i <= 179 Then
                            ' This group mirrors the 140–159 group left to right. It starts at
                            ' 0.873 rad (50°, which is 180° − 130°) and subtracts the same steps.
                            ' After frame 14 it heads 50° − 150° = −100°, the same direction as
                            ' 260°, and then turns 1° per frame the other way.
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            ' This group uses the same frame ranges as the 140–159 group. Both
                            ' halves therefore change phase on the same Drt values and stay exact
                            ' x-mirrors while their Drt counts match.
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 4 Then
                                ' At 50°, cos ≈ 0.643 and sin ≈ 0.766, so Px moves about +19.3 and
                                ' Py about +23.0 per frame. This is the x-mirror of the 130° step.
                                ch_Jiki1_1_Shot1_1_Dr(i) = 0.8726646259971648
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 5 And ch_Jiki1_1_Shot1_1_Drt(i) <= 14 Then
                                ' Subtracting 15° per frame gives 35°, 20°, 5° and -10° on frames
                                ' 5 to 8, ending at -100° on frame 14.
                                ch_Jiki1_1_Shot1_1_Dr(i) -= 0.2617993877991494
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 15 And ch_Jiki1_1_Shot1_1_Drt(i) <= 300 Then
                                ' By frame 300 the heading is -100° − 286° = -386°, the same
                                ' direction as 334°. Dr holds that value on frame 301.
                                ch_Jiki1_1_Shot1_1_Dr(i) -= 0.017453292519943295
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                    End If
                    ' Level 5 keeps five fixed directions. Slots 100–139 get a faster curve, and
                    ' slots 140–179 keep the level 4 curve.
                    If ch_Jiki1_1_Shot1_1_No = 5 Then
                        ' Slots 0–99 keep five fixed headings: 270°, 264°/276° and 258°/282°. The
                        ' ±20° and ±30° fixed groups of the lower levels are gone.
                        If i >= 0 And i <= 19 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.71238898038469
                        End If
                        If i >= 20 And i <= 39 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.60766922526503
                        End If
                        If i >= 40 And i <= 59 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.817108735504349
                        End If
                        If i >= 60 And i <= 79 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.50294947014537
                        End If
                        If i >= 80 And i <= 99 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.921828490624009
                        End If
                        ' The faster curve starts at 2.443 rad (140°) for frames 1 to 4. Frames 5
                        ' to 12 add 18° each (8 × 18° = 144°, ending at 284°), and from frame 13
                        ' it adds 1° per frame.
                        If i >= 100 And i <= 119 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 4 Then
                                ' At 140°, cos ≈ -0.766 and sin ≈ 0.643, so Px moves about -23.0
                                ' and Py about +19.3 per frame. This launch is flatter than the
                                ' 130° launch of the slower curve.
                                ch_Jiki1_1_Shot1_1_Dr(i) = 2.443460952792061
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 5 And ch_Jiki1_1_Shot1_1_Drt(i) <= 12 Then
                                ' 0.3142 rad is π/10, or 18°. Frame 5 gives 158°, frame 8 gives
                                ' 212° and frame 12 gives 284°.
                                ch_Jiki1_1_Shot1_1_Dr(i) += 0.3141592653589793
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 13 And ch_Jiki1_1_Shot1_1_Drt(i) <= 300 Then
                                ' Frames 13 to 300 add 288°, so on frame 300 the heading is 284° +
                                ' 288° = 572°, the same direction as 212°.
                                ch_Jiki1_1_Shot1_1_Dr(i) += 0.017453292519943295
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        ' Mirror of the group above: it starts at 0.698 rad (40°), ends the quick
                        ' turn at 40° − 144° = −104°, and then turns −1° per frame.
                        If i >= 120 And i <= 139 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 4 Then
                                ' At 40°, Px moves about +23.0 and Py about +19.3 per frame, the
                                ' x-mirror of the 140° launch.
                                ch_Jiki1_1_Shot1_1_Dr(i) = 0.6981317007977318
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 5 And ch_Jiki1_1_Shot1_1_Drt(i) <= 12 Then
                                ' Subtracting 18° per frame gives 22°, 4° and -14° on frames 5 to
                                ' 7, and -104° by frame 12.
                                ch_Jiki1_1_Shot1_1_Dr(i) -= 0.3141592653589793
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 13 And ch_Jiki1_1_Shot1_1_Drt(i) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) -= 0.017453292519943295
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        ' Slots 140–179 run code identical to level 4's. Drt is not reset when the
                        ' level changes, so a shot here that goes from level 4 to level 5 carries
                        ' on its curve without restarting.
                        If i >= 140 And i <= 159 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 2.2689280275926285
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 5 And ch_Jiki1_1_Shot1_1_Drt(i) <= 14 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) += 0.2617993877991494
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 15 And ch_Jiki1_1_Shot1_1_Drt(i) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) += 0.017453292519943295
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        ' This is the mirror of the previous group, line for line the same as the
                        ' level 4 branch for slots 160–179.
                        If i >= 160 And i <= 179 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 0.8726646259971648
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 5 And ch_Jiki1_1_Shot1_1_Drt(i) <= 14 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) -= 0.2617993877991494
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 15 And ch_Jiki1_1_Shot1_1_Drt(i) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) -= 0.017453292519943295
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                    End If
                    ' Level 6 keeps only three fixed directions. Slots 60–99 get the sharpest turn
                    ' so far, and slots 100–179 repeat level 5's curves.
                    If ch_Jiki1_1_Shot1_1_No = 6 Then
                        ' Only slots 0–59 fly fixed headings at this level (270° and 264°/276°).
                        ' Slots 60–99, which flew 258°/282° at levels 1 to 5, now curve.
                        If i >= 0 And i <= 19 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.71238898038469
                        End If
                        If i >= 20 And i <= 39 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.60766922526503
                        End If
                        If i >= 40 And i <= 59 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.817108735504349
                        End If
                        If i >= 60 And i <= 79 Then
                            ' Starts at 2.618 rad (150°). Frames 5 to 9 add 27° each (5 × 27° =
                            ' 135°, ending at 285°), and from frame 10 it adds 1° per frame.
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            ' At 150°, cos ≈ -0.866 and sin is 0.5, so Px moves about -26 and Py
                            ' +15 per frame. Over the four launch frames that is about 104
                            ' sideways and 60 in Py.
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 2.6179938779914944
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 5 And ch_Jiki1_1_Shot1_1_Drt(i) <= 9 Then
                                ' 0.4712 rad is 3π/20, or 27°. Frames 5 to 9 give 177°, 204°,
                                ' 231°, 258° and 285°.
                                ch_Jiki1_1_Shot1_1_Dr(i) += 0.47123889803846897
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 10 And ch_Jiki1_1_Shot1_1_Drt(i) <= 300 Then
                                ' Frames 10 to 300 add 291°, so on frame 300 the heading is 576°,
                                ' the same direction as 216°.
                                ch_Jiki1_1_Shot1_1_Dr(i) += 0.017453292519943295
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        If i >= 80 And i <= 99 Then
                            ' Mirror of the group above: 0.524 rad (30°) − 135° = −105°, then −1°
                            ' per frame.
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 4 Then
                                ' At 30°, Px moves about +26 and Py +15 per frame, the x-mirror of
                                ' 150°.
                                ch_Jiki1_1_Shot1_1_Dr(i) = 0.5235987755982988
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 5 And ch_Jiki1_1_Shot1_1_Drt(i) <= 9 Then
                                ' Frames 5 to 9 give 3°, -24°, -51°, -78° and -105°.
                                ch_Jiki1_1_Shot1_1_Dr(i) -= 0.47123889803846897
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 10 And ch_Jiki1_1_Shot1_1_Drt(i) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) -= 0.017453292519943295
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        ' Slots 100–179 repeat level 5's four curving branches with the same
                        ' angles and frame ranges.
                        If i >= 100 And i <= 119 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 2.443460952792061
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 5 And ch_Jiki1_1_Shot1_1_Drt(i) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) += 0.3141592653589793
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 13 And ch_Jiki1_1_Shot1_1_Drt(i) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) += 0.017453292519943295
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        If i >= 120 And i <= 139 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 0.6981317007977318
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 5 And ch_Jiki1_1_Shot1_1_Drt(i) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) -= 0.3141592653589793
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 13 And ch_Jiki1_1_Shot1_1_Drt(i) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) -= 0.017453292519943295
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        If i >= 140 And i <= 159 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 2.2689280275926285
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 5 And ch_Jiki1_1_Shot1_1_Drt(i) <= 14 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) += 0.2617993877991494
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 15 And ch_Jiki1_1_Shot1_1_Drt(i) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) += 0.017453292519943295
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        If i >= 160 And i <= 179 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 0.8726646259971648
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 5 And ch_Jiki1_1_Shot1_1_Drt(i) <= 14 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) -= 0.2617993877991494
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 15 And ch_Jiki1_1_Shot1_1_Drt(i) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) -= 0.017453292519943295
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                    End If
                    ' Level 7 keeps only the first group straight. Slots 20–59 turn tightest of
                    ' all, and slots 60–179 repeat level 6's curves.
                    If ch_Jiki1_1_Shot1_1_No = 7 Then
                        ' A single fixed group remains at this level: slots 0–19 at 270°. Every
                        ' other group of 20 curves.
                        If i >= 0 And i <= 19 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.71238898038469
                        End If
                        If i >= 20 And i <= 39 Then
                            ' Drt is counted the same way here. Only the phase boundaries differ
                            ' from the other curves: 1–3, 4–6 and 7–300 instead of 1–4, 5–14 and
                            ' 15–300.
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            ' In this group the launch angle holds for three frames (1 to 3)
                            ' instead of four. It starts at 2.880 rad (165°), adds 42° on frames 4
                            ' to 6 (3 × 42° = 126°, ending at 291°), and adds 1° per frame from
                            ' frame 7.
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 3 Then
                                ' At 165°, cos ≈ -0.966 and sin ≈ 0.259, so Px moves about -29.0
                                ' and Py about +7.8 per frame. After three frames the shot is
                                ' about 87 sideways and 23 in Py from where the cycle began.
                                ch_Jiki1_1_Shot1_1_Dr(i) = 2.8797932657906435
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 4 And ch_Jiki1_1_Shot1_1_Drt(i) <= 6 Then
                                ' 0.733 rad is 42°. Frames 4 to 6 give 207°, 249° and 291°.
                                ch_Jiki1_1_Shot1_1_Dr(i) += 0.7330382858376184
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 7 And ch_Jiki1_1_Shot1_1_Drt(i) <= 300 Then
                                ' Frames 7 to 300 add 294°, so on frame 300 the heading is 585°,
                                ' the same direction as 225°.
                                ch_Jiki1_1_Shot1_1_Dr(i) += 0.017453292519943295
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        If i >= 40 And i <= 59 Then
                            ' Mirror of the group above: 0.262 rad (15°) − 126° = −111°, then −1°
                            ' per frame.
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 3 Then
                                ' At 15°, Px moves about +29.0 and Py about +7.8 per frame.
                                ch_Jiki1_1_Shot1_1_Dr(i) = 0.2617993877991494
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 4 And ch_Jiki1_1_Shot1_1_Drt(i) <= 6 Then
                                ' Frames 4 to 6 give -27°, -69° and -111°.
                                ch_Jiki1_1_Shot1_1_Dr(i) -= 0.7330382858376184
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 7 And ch_Jiki1_1_Shot1_1_Drt(i) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) -= 0.017453292519943295
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        ' Slots 60–179 repeat level 6's six curving branches with the same angles
                        ' and phase lengths.
                        If i >= 60 And i <= 79 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 2.6179938779914944
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 5 And ch_Jiki1_1_Shot1_1_Drt(i) <= 9 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) += 0.47123889803846897
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 10 And ch_Jiki1_1_Shot1_1_Drt(i) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) += 0.017453292519943295
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        If i >= 80 And i <= 99 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 0.5235987755982988
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 5 And ch_Jiki1_1_Shot1_1_Drt(i) <= 9 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) -= 0.47123889803846897
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 10 And ch_Jiki1_1_Shot1_1_Drt(i) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) -= 0.017453292519943295
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        If i >= 100 And i <= 119 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 2.443460952792061
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 5 And ch_Jiki1_1_Shot1_1_Drt(i) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) += 0.3141592653589793
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 13 And ch_Jiki1_1_Shot1_1_Drt(i) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) += 0.017453292519943295
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        If i >= 120 And i <= 139 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 0.6981317007977318
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 5 And ch_Jiki1_1_Shot1_1_Drt(i) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) -= 0.3141592653589793
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 13 And ch_Jiki1_1_Shot1_1_Drt(i) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) -= 0.017453292519943295
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        If i >= 140 And i <= 159 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 2.2689280275926285
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 5 And ch_Jiki1_1_Shot1_1_Drt(i) <= 14 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) += 0.2617993877991494
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 15 And ch_Jiki1_1_Shot1_1_Drt(i) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) += 0.017453292519943295
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        If i >= 160 And i <= 179 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 0.8726646259971648
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 5 And ch_Jiki1_1_Shot1_1_Drt(i) <= 14 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) -= 0.2617993877991494
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 15 And ch_Jiki1_1_Shot1_1_Drt(i) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) -= 0.017453292519943295
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                    End If
                End If

                ' Ship 2 at level 1 moves at speed 20 and uses ship 1's level 4 curve on slots
                ' 140–179. At levels 4 to 7 the speed is 30, and the curving groups end in a
                ' single aimed turn instead of a steady bend.
                If m_Jiki_No = 2 Then
                    ' Each level If inside this branch tests a different value of
                    ' ch_Jiki1_1_Shot1_1_No, so at most one of them runs for a slot on a given
                    ' frame.
                    If ch_Jiki1_1_Shot1_1_No = 1 Then
                        ' At speed 20 each step is two-thirds of ship 1's. The straight group
                        ' moves Py by -20 per frame, and 264° gives about (-2.1, -19.9).
                        ch_Jiki1_1_Shot1_1_Dx(i) = 20
                        ch_Jiki1_1_Shot1_1_Dy(i) = 20
                        If ch_Jiki1_1_Shot1_1_No = 1 Then
                            If i >= 0 And i <= 19 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 4.71238898038469
                            End If
                            If i >= 20 And i <= 39 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 4.60766922526503
                            End If
                            If i >= 40 And i <= 59 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 4.817108735504349
                            End If
                            If i >= 60 And i <= 79 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 4.50294947014537
                            End If
                            If i >= 80 And i <= 99 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 4.921828490624009
                            End If
                            If i >= 100 And i <= 119 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 4.363323129985823
                            End If
                            If i >= 120 And i <= 139 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 5.061454830783555
                            End If
                            If i >= 140 And i <= 159 Then
                                ' At speed 20 the 130° launch step is about (-12.9, +15.3). The
                                ' turn per frame matches ship 1's, so the curve has the same
                                ' angles but two-thirds the radius.
                                ch_Jiki1_1_Shot1_1_Drt(i) += 1
                                If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 4 Then
                                    ch_Jiki1_1_Shot1_1_Dr(i) = 2.2689280275926285
                                End If
                                If ch_Jiki1_1_Shot1_1_Drt(i) >= 5 And ch_Jiki1_1_Shot1_1_Drt(i) <= 14 Then
                                    ch_Jiki1_1_Shot1_1_Dr(i) += 0.2617993877991494
                                End If
                                If ch_Jiki1_1_Shot1_1_Drt(i) >= 15 And ch_Jiki1_1_Shot1_1_Drt(i) <= 300 Then
                                    ch_Jiki1_1_Shot1_1_Dr(i) += 0.017453292519943295
                                End If
                                If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                    ch_Jiki1_1_Shot1_1_Drt(i) = 0
                                End If
                            End If
                            If i >= 160 And i <= 179 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) += 1
                                If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 4 Then
                                    ch_Jiki1_1_Shot1_1_Dr(i) = 0.8726646259971648
                                End If
                                If ch_Jiki1_1_Shot1_1_Drt(i) >= 5 And ch_Jiki1_1_Shot1_1_Drt(i) <= 14 Then
                                    ch_Jiki1_1_Shot1_1_Dr(i) -= 0.2617993877991494
                                End If
                                If ch_Jiki1_1_Shot1_1_Drt(i) >= 15 And ch_Jiki1_1_Shot1_1_Drt(i) <= 300 Then
                                    ch_Jiki1_1_Shot1_1_Dr(i) -= 0.017453292519943295
                                End If
                                If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                    ch_Jiki1_1_Shot1_1_Drt(i) = 0
                                End If
                            End If
                        End If
                    End If

                    ' At ship 2's level 4, seven groups fly fixed directions as in ship 1's level
                    ' 4. Slots 140–179 hold 130° or 50° for four frames and then aim once.
                    If ch_Jiki1_1_Shot1_1_No = 4 Then
                        ch_Jiki1_1_Shot1_1_Dx(i) = 30
                        ch_Jiki1_1_Shot1_1_Dy(i) = 30
                        ' Slots 0–139 take the seven fixed headings of ship 1's level 4. They are
                        ' rewritten each frame and never touch Drt.
                        If i >= 0 And i <= 19 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.71238898038469
                        End If
                        If i >= 20 And i <= 39 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.60766922526503
                        End If
                        If i >= 40 And i <= 59 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.817108735504349
                        End If
                        If i >= 60 And i <= 79 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.50294947014537
                        End If
                        If i >= 80 And i <= 99 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.921828490624009
                        End If
                        If i >= 100 And i <= 119 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.363323129985823
                        End If
                        If i >= 120 And i <= 139 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 5.061454830783555
                        End If
                        If i >= 140 And i <= 159 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            ' Four launch frames at 130° and speed 30 carry the shot about 77 left
                            ' and 92 in Py before it aims.
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 2.2689280275926285
                            End If
                            ' This test matches one value instead of a range, so the aim happens
                            ' once in each 301-frame Drt cycle. The Atan2 result then stands until
                            ' the cycle restarts.
                            If ch_Jiki1_1_Shot1_1_Drt(i) = 5 Then
                                ' On Drt = 5 the heading is computed once with Math.Atan2 toward
                                ' the fixed point x = WG + 270, y = -50, starting from where the
                                ' shot is now. Nothing changes Dr after that, so the shot flies
                                ' straight along that line and does not track the point. Example:
                                ' Px = WG + 100 and Py = 400 give Atan2(-450, 170) ≈ -1.21 rad
                                ' (about -69°), so the shot moves up and to the right. Atan2
                                ' returns values in -π..π instead of the 0..2π used by the fixed
                                ' angles, which makes no difference to Cos and Sin.
                                ch_Jiki1_1_Shot1_1_Dr(i) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(i), (WG + 270) - ch_Jiki1_1_Shot1_1_Px(i))
                            End If
                            ' Dr is not touched from frame 6 to frame 300, so the aimed heading
                            ' holds until Drt wraps at 301. The launch angle then comes back for
                            ' four frames and the shot aims again from its new position.
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        If i >= 160 And i <= 179 Then
                            ' This group has the same timing as the 140–159 group but launches at
                            ' 50°. From a shared start the two halves aim from points about 154
                            ' apart in x, both toward the same target, so their lines meet there.
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 0.8726646259971648
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) = 5 Then
                                ' Example: from Px = WG + 400 and Py = 300 the call is Atan2(-350,
                                ' -130) ≈ -1.93 rad (about -110°). Each later step is then about
                                ' (-10.4, -28.1).
                                ch_Jiki1_1_Shot1_1_Dr(i) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(i), (WG + 270) - ch_Jiki1_1_Shot1_1_Px(i))
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                    End If

                    ' At level 5, slots 100–139 launch at 130°/50° and aim on Drt = 5. Slots
                    ' 140–179 launch at 2.094 rad (120°) or 1.047 rad (60°), hold for eight
                    ' frames, and aim on Drt = 9. Mirrored pairs aim at the same point, so their
                    ' paths converge.
                    If ch_Jiki1_1_Shot1_1_No = 5 Then
                        ch_Jiki1_1_Shot1_1_Dx(i) = 30
                        ch_Jiki1_1_Shot1_1_Dy(i) = 30
                        ' Slots 0–99 take the same five fixed headings as ship 1 at level 5.
                        If i >= 0 And i <= 19 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.71238898038469
                        End If
                        If i >= 20 And i <= 39 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.60766922526503
                        End If
                        If i >= 40 And i <= 59 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.817108735504349
                        End If
                        If i >= 60 And i <= 79 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.50294947014537
                        End If
                        If i >= 80 And i <= 99 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.921828490624009
                        End If
                        If i >= 100 And i <= 119 Then
                            ' Slots 100–139 use level 4's timing: 130° or 50° for Drt 1 to 4, then
                            ' one aim on Drt 5.
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 2.2689280275926285
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) = 5 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(i), (WG + 270) - ch_Jiki1_1_Shot1_1_Px(i))
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        If i >= 120 And i <= 139 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 0.8726646259971648
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) = 5 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(i), (WG + 270) - ch_Jiki1_1_Shot1_1_Px(i))
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        If i >= 140 And i <= 159 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 8 Then
                                ' At 120°, cos is -0.5 and sin ≈ 0.866, so each of the eight
                                ' launch frames moves Px -15 and Py about +26. The shot aims from
                                ' about 120 left and 208 in Py past where the cycle began.
                                ch_Jiki1_1_Shot1_1_Dr(i) = 2.0943951023931953
                            End If
                            ' These shots aim on Drt 9 instead of 5, from points further out, so
                            ' their aimed lines differ from the 100–139 groups even from a shared
                            ' start.
                            If ch_Jiki1_1_Shot1_1_Drt(i) = 9 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(i), (WG + 270) - ch_Jiki1_1_Shot1_1_Px(i))
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        If i >= 160 And i <= 179 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 8 Then
                                ' At 60°, each launch frame moves Px +15 and Py about +26, the
                                ' mirror of 120°. Over eight frames that is about +120 and +208.
                                ch_Jiki1_1_Shot1_1_Dr(i) = 1.0471975511965976
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) = 9 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(i), (WG + 270) - ch_Jiki1_1_Shot1_1_Px(i))
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                    End If

                    ' At level 6 there are six aiming groups in left-right mirrored pairs:
                    ' 140°/40°, 130°/50° and 120°/60°. Each holds its launch angle for eight
                    ' frames and aims on Drt = 9.
                    If ch_Jiki1_1_Shot1_1_No = 6 Then
                        ch_Jiki1_1_Shot1_1_Dx(i) = 30
                        ch_Jiki1_1_Shot1_1_Dy(i) = 30
                        ' Three fixed groups remain: 270° and 264°/276°. The six curving groups
                        ' all use the eight-frame hold.
                        If i >= 0 And i <= 19 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.71238898038469
                        End If
                        If i >= 20 And i <= 39 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.60766922526503
                        End If
                        If i >= 40 And i <= 59 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.817108735504349
                        End If
                        If i >= 60 And i <= 79 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 8 Then
                                ' 140° held for eight frames at speed 30 moves the shot about 184
                                ' left and 154 in Py before the aim.
                                ch_Jiki1_1_Shot1_1_Dr(i) = 2.443460952792061
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) = 9 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(i), (WG + 270) - ch_Jiki1_1_Shot1_1_Px(i))
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        If i >= 80 And i <= 99 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 8 Then
                                ' At 40° the eight-frame offset is about +184 in Px and +154 in
                                ' Py, mirroring the 140° group.
                                ch_Jiki1_1_Shot1_1_Dr(i) = 0.6981317007977318
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) = 9 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(i), (WG + 270) - ch_Jiki1_1_Shot1_1_Px(i))
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        If i >= 100 And i <= 119 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 8 Then
                                ' At 130° the eight launch frames give about -154 in Px and +184
                                ' in Py, which is longer in Py than the 140° pair.
                                ch_Jiki1_1_Shot1_1_Dr(i) = 2.2689280275926285
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) = 9 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(i), (WG + 270) - ch_Jiki1_1_Shot1_1_Px(i))
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        If i >= 120 And i <= 139 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 8 Then
                                ' At 50° the eight-frame offset is about +154 in Px and +184 in
                                ' Py.
                                ch_Jiki1_1_Shot1_1_Dr(i) = 0.8726646259971648
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) = 9 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(i), (WG + 270) - ch_Jiki1_1_Shot1_1_Px(i))
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        If i >= 140 And i <= 159 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 8 Then
                                ' At 120° the eight-frame offset is about -120 in Px and +208 in
                                ' Py, the steepest launch in Py of this level.
                                ch_Jiki1_1_Shot1_1_Dr(i) = 2.0943951023931953
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) = 9 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(i), (WG + 270) - ch_Jiki1_1_Shot1_1_Px(i))
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        If i >= 160 And i <= 179 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 8 Then
                                ' At 60° the eight-frame offset is about +120 in Px and +208 in
                                ' Py.
                                ch_Jiki1_1_Shot1_1_Dr(i) = 1.0471975511965976
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) = 9 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(i), (WG + 270) - ch_Jiki1_1_Shot1_1_Px(i))
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                    End If
                    ' At level 7, only slots 0 to 19 fly straight. The
                    ' other eight groups launch in mirrored pairs at 150°/30°, 140°/40°, 130°/50°
                    ' and 120°/60°, hold for eight frames, and then aim.
                    If ch_Jiki1_1_Shot1_1_No = 7 Then
                        ch_Jiki1_1_Shot1_1_Dx(i) = 30
                        ch_Jiki1_1_Shot1_1_Dy(i) = 30
                        If i >= 0 And i <= 19 Then
                            ' Only this group flies a fixed heading at this level. The eight
                            ' groups below all launch, hold and aim.
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.71238898038469
                        End If
                        If i >= 20 And i <= 39 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 8 Then
                                ' At 150°, eight launch frames move the shot about 208 left and
                                ' 120 in Py, the widest sideways spread of ship 2's aiming groups.
                                ch_Jiki1_1_Shot1_1_Dr(i) = 2.6179938779914944
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) = 9 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(i), (WG + 270) - ch_Jiki1_1_Shot1_1_Px(i))
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        If i >= 40 And i <= 59 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 8 Then
                                ' At 30° the eight-frame offset is about +208 in Px and +120 in
                                ' Py.
                                ch_Jiki1_1_Shot1_1_Dr(i) = 0.5235987755982988
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) = 9 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(i), (WG + 270) - ch_Jiki1_1_Shot1_1_Px(i))
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        If i >= 60 And i <= 79 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 8 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 2.443460952792061
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) = 9 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(i), (WG + 270) - ch_Jiki1_1_Shot1_1_Px(i))
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        If i >= 80 And i <= 99 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 8 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 0.6981317007977318
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) = 9 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(i), (WG + 270) - ch_Jiki1_1_Shot1_1_Px(i))
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        If i >= 100 And i <= 119 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 8 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 2.2689280275926285
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) = 9 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(i), (WG + 270) - ch_Jiki1_1_Shot1_1_Px(i))
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        If i >= 120 And i <= 139 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 8 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 0.8726646259971648
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) = 9 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(i), (WG + 270) - ch_Jiki1_1_Shot1_1_Px(i))
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        If i >= 140 And i <= 159 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 8 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 2.0943951023931953
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) = 9 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(i), (WG + 270) - ch_Jiki1_1_Shot1_1_Px(i))
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        If i >= 160 And i <= 179 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 8 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 1.0471975511965976
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) = 9 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = Math.Atan2(-50 - ch_Jiki1_1_Shot1_1_Py(i), (WG + 270) - ch_Jiki1_1_Shot1_1_Px(i))
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                    End If
                End If


                ' Ship 3 moves at speed 21 and handles only level 1, with fifteen fixed
                ' directions. Slots 0–179 fan forward: 270°, 264°/276°, 225°/315°, 215°/325° and
                ' 235°/305°. From slot 180 up the angles lie between 0° and 180°, so sin is
                ' positive and Py grows: those shots fire backward around 90° (±15°, ±25°, ±35°).
                If m_Jiki_No = 3 Then
                    ' Dx and Dy are set before the level test, so ship 3's speed is 21 at every
                    ' level. Headings are assigned only inside the level 1 branch.
                    ch_Jiki1_1_Shot1_1_Dx(i) = 21
                    ch_Jiki1_1_Shot1_1_Dy(i) = 21
                    If ch_Jiki1_1_Shot1_1_No = 1 Then
                        If i >= 0 And i <= 19 Then
                            ' At speed 21 the straight group moves Py by -21 per frame, and the
                            ' 264°/276° pair moves about ∓2.2 in Px and -20.9 in Py.
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.71238898038469
                        End If
                        If i >= 20 And i <= 39 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.60766922526503
                        End If
                        If i >= 40 And i <= 59 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.817108735504349
                        End If
                        If i >= 60 And i <= 79 Then
                            ' At 225°, cos and sin are both about -0.707, so each step is about
                            ' (-14.8, -14.8), a true diagonal.
                            ch_Jiki1_1_Shot1_1_Dr(i) = 3.9269908169872414
                        End If
                        If i >= 80 And i <= 99 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 5.497787143782138
                        End If
                        If i >= 100 And i <= 119 Then
                            ' At 215°, cos ≈ -0.819 and sin ≈ -0.574, giving a step of about
                            ' (-17.2, -12.0). This is flatter than the 225° group.
                            ch_Jiki1_1_Shot1_1_Dr(i) = 3.752457891787808
                        End If
                        If i >= 120 And i <= 139 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 5.672320068981571
                        End If
                        If i >= 140 And i <= 159 Then
                            ' At 235°, the step is about (-12.0, -17.2), steeper than 225°. The x
                            ' and y parts are those of 215° swapped.
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.101523742186674
                        End If
                        If i >= 160 And i <= 179 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 5.323254218582705
                        End If
                        If i >= 180 And i <= 199 Then
                            ' At 65°, cos ≈ 0.423 and sin ≈ 0.906, so the step is about (+8.9,
                            ' +19.0). Py grows, the opposite y direction to the forward fan.
                            ch_Jiki1_1_Shot1_1_Dr(i) = 1.1344640137963142
                        End If
                        If i >= 200 And i <= 219 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 2.007128639793479
                        End If
                        If i >= 220 And i <= 239 Then
                            ' At 55°, the step is about (+12.0, +17.2).
                            ch_Jiki1_1_Shot1_1_Dr(i) = 0.9599310885968813
                        End If
                        If i >= 240 And i <= 259 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 2.1816615649929116
                        End If
                        If i >= 260 And i <= 279 Then
                            ' At 75°, the step is about (+5.4, +20.3), the group closest to
                            ' straight back.
                            ch_Jiki1_1_Shot1_1_Dr(i) = 1.3089969389957472
                        End If
                        ' This last range runs to ch_Jiki1_1_Shot1_1_MAX, so every slot from 280
                        ' upward shares 1.833 rad (105°).
                        If i >= 280 And i <= ch_Jiki1_1_Shot1_1_MAX Then
                            ' At 105°, the step is about (-5.4, +20.3), mirroring the 75° group
                            ' about 90°.
                            ch_Jiki1_1_Shot1_1_Dr(i) = 1.8325957145940461
                        End If
                    End If
                End If

                ' Ship 4 at level 1 moves at speed 20. It has three forward directions (270°,
                ' 264°, 276°), four backward ones (1.658 rad = 95°, 85°, 110°, 70°) and ship 1's
                ' curving pair on slots 140–179.
                If m_Jiki_No = 4 Then
                    ' As for ship 3, speed is set before the level test, so ship 4 moves at 20 at
                    ' every level.
                    ch_Jiki1_1_Shot1_1_Dx(i) = 20
                    ch_Jiki1_1_Shot1_1_Dy(i) = 20
                    If ch_Jiki1_1_Shot1_1_No = 1 Then
                        If i >= 0 And i <= 19 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.71238898038469
                        End If
                        If i >= 20 And i <= 39 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.60766922526503
                        End If
                        If i >= 40 And i <= 59 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 4.817108735504349
                        End If
                        If i >= 60 And i <= 79 Then
                            ' At 95°, cos ≈ -0.087 and sin ≈ 0.996, so the step is about (-1.7,
                            ' +19.9).
                            ch_Jiki1_1_Shot1_1_Dr(i) = 1.6580627893946132
                        End If
                        If i >= 80 And i <= 99 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 1.4835298641951802
                        End If
                        If i >= 100 And i <= 119 Then
                            ' At 110°, cos ≈ -0.342 and sin ≈ 0.940, so the step is about (-6.8,
                            ' +18.8). The 70° group below gives about (+6.8, +18.8).
                            ch_Jiki1_1_Shot1_1_Dr(i) = 1.9198621771937625
                        End If
                        If i >= 120 And i <= 139 Then
                            ch_Jiki1_1_Shot1_1_Dr(i) = 1.2217304763960306
                        End If
                        If i >= 140 And i <= 159 Then
                            ' At speed 20 the 130° launch step is about (-12.9, +15.3). The turn
                            ' rates match ship 1's level 4 curve, so the path has the same shape
                            ' at two-thirds the size.
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 2.2689280275926285
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 5 And ch_Jiki1_1_Shot1_1_Drt(i) <= 14 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) += 0.2617993877991494
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 15 And ch_Jiki1_1_Shot1_1_Drt(i) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) += 0.017453292519943295
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                        If i >= 160 And i <= 179 Then
                            ch_Jiki1_1_Shot1_1_Drt(i) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 1 And ch_Jiki1_1_Shot1_1_Drt(i) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) = 0.8726646259971648
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 5 And ch_Jiki1_1_Shot1_1_Drt(i) <= 14 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) -= 0.2617993877991494
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 15 And ch_Jiki1_1_Shot1_1_Drt(i) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(i) -= 0.017453292519943295
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(i) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(i) = 0
                            End If
                        End If
                    End If

                End If

                ' Dr is chosen above before this move, so a new angle takes effect in the same
                ' frame. Dx and Dy are set equal in every branch, so the shot travels Dx pixels
                ' per frame along Dr. Example: for ship 1 at 4.712 rad (270°), cos is about 0 and
                ' sin is -1, so Px stays put and Py drops by 30.
                ch_Jiki1_1_Shot1_1_Px(i) += ch_Jiki1_1_Shot1_1_Dx(i) * Math.Cos(ch_Jiki1_1_Shot1_1_Dr(i))
                ' Sin is applied to Py with no sign change. Headings between 0 and π increase Py
                ' and those between π and 2π decrease it, and every fan and curve above relies on
                ' this.
                ch_Jiki1_1_Shot1_1_Py(i) += ch_Jiki1_1_Shot1_1_Dy(i) * Math.Sin(ch_Jiki1_1_Shot1_1_Dr(i))

                ' The limits let a shot go 300 past either side in x (from -300 + WG to B640 + 300
                ' + WG). In y it may go up to 100 above 0, or 300 past B720, before being dropped.
                ' Leaving these limits frees the slot for reuse.
                If ch_Jiki1_1_Shot1_1_Px(i) <= -300 + WG Or ch_Jiki1_1_Shot1_1_Px(i) >= B640 + 300 + WG Or ch_Jiki1_1_Shot1_1_Py(i) <= -100 Or ch_Jiki1_1_Shot1_1_Py(i) >= B720 + 300 Then
                    ' The freed shot is parked at -5550 because the hit tests below still run for
                    ' this slot in this same iteration. Every test needs the shot's Py + 30 to
                    ' reach an enemy Py of at least 190, and -5520 never does, so a parked shot
                    ' can never match.
                    ch_Jiki1_1_Shot1_1_Px(i) = -5550
                    ch_Jiki1_1_Shot1_1_Py(i) = -5550
                    ' Example: a 270° shot at speed 30 starting from Py 200 reaches Py -100 on its
                    ' tenth move. The test uses <=, so it is freed on that frame.
                    ch_Jiki1_1_Shot1_1_Active(i) = 0
                End If

                ' Hit tests: the shot box is 30 × 30 at (Px, Py), and the enemy box is 30 wide and
                ' 60 tall at the enemy's (Px, Py). Touching edges count as a hit. For some enemy
                ' ranges the box is shifted right (+) or left (−) by ch_Back1_0_0_Obj00_Rt1_2, and
                ' which ranges shift depends on the background. An enemy can only be hit once its
                ' Py reaches the threshold in its test (190, 360 or 580).
                If m_Back_No = 2 Then
                    ' j indexes ch_Teki1_1_Px, ch_Teki1_1_Py, ch_Teki1_1_BonBon and the second
                    ' dimension of Stb. The loop runs to 64, so each of these must reach index 64.
                    Dim j As Integer
                    j = 0
                    ' The whole enemy list is scanned for every active shot, so the work per call
                    ' grows with the number of active shots times 65.
                    Do
                        ' The range tests are separate Ifs, so an index that falls in two ranges
                        ' is tested against both boxes and can be marked by either.
                        If j >= 0 And j <= 4 Or j >= 20 And j <= 24 Then
                            ' In VB, And binds tighter than Or, so the range test reads as (0–4)
                            ' Or (20–24). Example with ch_Back1_0_0_Obj00_Rt1_2 = 10: an enemy at
                            ' Px 200, Py 250 has its box at x 210–240 and y 250–310. A shot at
                            ' (185, 290) hits, since 215 ≥ 210, 185 ≤ 240, 320 ≥ 250 and 290 ≤
                            ' 310. A shot at (175, 290) misses, since 205 < 210.
                            If ch_Teki1_1_Py(j) >= 190 And ch_Jiki1_1_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Px(j) + ch_Back1_0_0_Obj00_Rt1_2 And ch_Jiki1_1_Shot1_1_Px(i) <= ch_Teki1_1_Px(j) + 30 + ch_Back1_0_0_Obj00_Rt1_2 And ch_Jiki1_1_Shot1_1_Py(i) + 30 >= ch_Teki1_1_Py(j) And ch_Jiki1_1_Shot1_1_Py(i) <= ch_Teki1_1_Py(j) + 60 Then
                                ' While m_Laser_On is nonzero the shot is still spent and the hit
                                ' is recorded in Stb, but BonBon is not set here.
                                If m_Laser_On = 0 Then
                                    ' BonBon is set to 1 here and never cleared in this method, so
                                    ' further hits on the same enemy leave it at 1.
                                    ch_Teki1_1_BonBon(j) = 1
                                End If
                                ' Clearing Active does not end the j loop, so later enemies are
                                ' still tested. One shot can therefore mark more than one
                                ' overlapping enemy in the same frame.
                                ch_Jiki1_1_Shot1_1_Active(i) = 0
                                ' Stb has one cell for each pair of shot slot and enemy. It is
                                ' set, not toggled, so it records that slot i has hit enemy j.
                                ' This method does not clear it.
                                ch_Jiki1_1_Shot1_1_Stb(i, j) = 1
                            End If
                        End If

                        ' Enemies 5–9 use the same right-shifted box as the first range, with the
                        ' same 190 threshold.
                        If j >= 5 And j <= 9 Then
                            If ch_Teki1_1_Py(j) >= 190 And ch_Jiki1_1_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Px(j) + ch_Back1_0_0_Obj00_Rt1_2 And ch_Jiki1_1_Shot1_1_Px(i) <= ch_Teki1_1_Px(j) + 30 + ch_Back1_0_0_Obj00_Rt1_2 And ch_Jiki1_1_Shot1_1_Py(i) + 30 >= ch_Teki1_1_Py(j) And ch_Jiki1_1_Shot1_1_Py(i) <= ch_Teki1_1_Py(j) + 60 Then
                                If m_Laser_On = 0 Then
                                    ch_Teki1_1_BonBon(j) = 1
                                End If
                                ch_Jiki1_1_Shot1_1_Active(i) = 0
                                ch_Jiki1_1_Shot1_1_Stb(i, j) = 1
                            End If
                        End If

                        ' These ranges subtract the offset, which moves the box left. With an
                        ' offset of 10, an enemy at Px 200 has its box at 190–220, so shot Px from
                        ' 160 to 220 overlaps it in x.
                        If j >= 10 And j <= 14 Or j >= 25 And j <= 29 Then
                            If ch_Teki1_1_Py(j) >= 190 And ch_Jiki1_1_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Px(j) - ch_Back1_0_0_Obj00_Rt1_2 And ch_Jiki1_1_Shot1_1_Px(i) <= ch_Teki1_1_Px(j) + 30 - ch_Back1_0_0_Obj00_Rt1_2 And ch_Jiki1_1_Shot1_1_Py(i) + 30 >= ch_Teki1_1_Py(j) And ch_Jiki1_1_Shot1_1_Py(i) <= ch_Teki1_1_Py(j) + 60 Then
                                If m_Laser_On = 0 Then
                                    ch_Teki1_1_BonBon(j) = 1
                                End If
                                ch_Jiki1_1_Shot1_1_Active(i) = 0
                                ch_Jiki1_1_Shot1_1_Stb(i, j) = 1
                            End If
                        End If

                        ' Enemies 15–19 use the same left-shifted box as 10–14 and 25–29.
                        If j >= 15 And j <= 19 Then
                            If ch_Teki1_1_Py(j) >= 190 And ch_Jiki1_1_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Px(j) - ch_Back1_0_0_Obj00_Rt1_2 And ch_Jiki1_1_Shot1_1_Px(i) <= ch_Teki1_1_Px(j) + 30 - ch_Back1_0_0_Obj00_Rt1_2 And ch_Jiki1_1_Shot1_1_Py(i) + 30 >= ch_Teki1_1_Py(j) And ch_Jiki1_1_Shot1_1_Py(i) <= ch_Teki1_1_Py(j) + 60 Then
                                If m_Laser_On = 0 Then
                                    ch_Teki1_1_BonBon(j) = 1
                                End If
                                ch_Jiki1_1_Shot1_1_Active(i) = 0
                                ch_Jiki1_1_Shot1_1_Stb(i, j) = 1
                            End If
                        End If

                        ' On every background, enemies 30–54 use the plain box with no offset and
                        ' become hittable from Py 190.
                        If j >= 30 And j <= 54 Then
                            ' With no offset, an enemy at Px 200 and Py 250 can be hit by shot Px
                            ' from 170 to 230 and shot Py from 220 to 310. That is 61 x positions
                            ' by 91 y positions.
                            If ch_Teki1_1_Py(j) >= 190 And ch_Jiki1_1_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Px(j) And ch_Jiki1_1_Shot1_1_Px(i) <= ch_Teki1_1_Px(j) + 30 And ch_Jiki1_1_Shot1_1_Py(i) + 30 >= ch_Teki1_1_Py(j) And ch_Jiki1_1_Shot1_1_Py(i) <= ch_Teki1_1_Py(j) + 60 Then
                                If m_Laser_On = 0 Then
                                    ch_Teki1_1_BonBon(j) = 1
                                End If
                                ch_Jiki1_1_Shot1_1_Active(i) = 0
                                ch_Jiki1_1_Shot1_1_Stb(i, j) = 1
                            End If
                        End If
                        ' The ranges in this branch are disjoint, so each j matches at most one
                        ' test, and the order of the Ifs does not change which box or threshold
                        ' applies.
                        If j = 55 Then
                            ' Enemy 55 is hittable only once its Py reaches 360.
                            If ch_Teki1_1_Py(j) >= 360 And ch_Jiki1_1_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Px(j) And ch_Jiki1_1_Shot1_1_Px(i) <= ch_Teki1_1_Px(j) + 30 And ch_Jiki1_1_Shot1_1_Py(i) + 30 >= ch_Teki1_1_Py(j) And ch_Jiki1_1_Shot1_1_Py(i) <= ch_Teki1_1_Py(j) + 60 Then
                                If m_Laser_On = 0 Then
                                    ch_Teki1_1_BonBon(j) = 1
                                End If
                                ch_Jiki1_1_Shot1_1_Active(i) = 0
                                ch_Jiki1_1_Shot1_1_Stb(i, j) = 1
                            End If
                        End If
                        ' The thresholds are compared with >=, so an enemy exactly at Py 580 can
                        ' already be hit on that frame.
                        If j = 56 Or j = 57 Then
                            ' Enemies 56 and 57 are hittable only once their Py reaches 580.
                            If ch_Teki1_1_Py(j) >= 580 And ch_Jiki1_1_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Px(j) And ch_Jiki1_1_Shot1_1_Px(i) <= ch_Teki1_1_Px(j) + 30 And ch_Jiki1_1_Shot1_1_Py(i) + 30 >= ch_Teki1_1_Py(j) And ch_Jiki1_1_Shot1_1_Py(i) <= ch_Teki1_1_Py(j) + 60 Then
                                If m_Laser_On = 0 Then
                                    ch_Teki1_1_BonBon(j) = 1
                                End If
                                ch_Jiki1_1_Shot1_1_Active(i) = 0
                                ch_Jiki1_1_Shot1_1_Stb(i, j) = 1
                            End If
                        End If
                        ' No range in this branch covers enemies 58 to 64 either, so the passes
                        ' for those j test nothing.
                        j += 1
                    Loop Until j > 64

                ElseIf m_Back_No = 4 Then
                    ' Background 4 splits the range differently from background 2. Enemies 0–9 are
                    ' unshifted, enemies from 10 up to 19 are shifted
                    ' right, and enemies 20–29 are shifted left.
                    Dim j As Integer
                    j = 0
                    Do

                        ' The boxes for enemies 0–9 are not shifted here, while background 2
                        ' shifts them right.
                        If j >= 0 And j <= 9 Then
                            If ch_Teki1_1_Py(j) >= 190 And ch_Jiki1_1_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Px(j) And ch_Jiki1_1_Shot1_1_Px(i) <= ch_Teki1_1_Px(j) + 30 And ch_Jiki1_1_Shot1_1_Py(i) + 30 >= ch_Teki1_1_Py(j) And ch_Jiki1_1_Shot1_1_Py(i) <= ch_Teki1_1_Py(j) + 60 Then
                                If m_Laser_On = 0 Then
                                    ch_Teki1_1_BonBon(j) = 1
                                End If
                                ch_Jiki1_1_Shot1_1_Active(i) = 0
                                ch_Jiki1_1_Shot1_1_Stb(i, j) = 1
                            End If
                        End If

                        ' The right-shifted box works as in background 2. With an offset of 10, an
                        ' enemy at Px 200 can be hit by shot Px from 180 to 240.
                        If j >= 10 And j <= 19 Then
                            If ch_Teki1_1_Py(j) >= 190 And ch_Jiki1_1_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Px(j) + ch_Back1_0_0_Obj00_Rt1_2 And ch_Jiki1_1_Shot1_1_Px(i) <= ch_Teki1_1_Px(j) + 30 + ch_Back1_0_0_Obj00_Rt1_2 And ch_Jiki1_1_Shot1_1_Py(i) + 30 >= ch_Teki1_1_Py(j) And ch_Jiki1_1_Shot1_1_Py(i) <= ch_Teki1_1_Py(j) + 60 Then
                                If m_Laser_On = 0 Then
                                    ch_Teki1_1_BonBon(j) = 1
                                End If
                                ch_Jiki1_1_Shot1_1_Active(i) = 0
                                ch_Jiki1_1_Shot1_1_Stb(i, j) = 1
                            End If
                        End If

                        ' With an offset of 10, an enemy at Px 200 can be hit by shot Px from 160
                        ' to 220.
                        If j >= 20 And j <= 29 Then
                            If ch_Teki1_1_Py(j) >= 190 And ch_Jiki1_1_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Px(j) - ch_Back1_0_0_Obj00_Rt1_2 And ch_Jiki1_1_Shot1_1_Px(i) <= ch_Teki1_1_Px(j) + 30 - ch_Back1_0_0_Obj00_Rt1_2 And ch_Jiki1_1_Shot1_1_Py(i) + 30 >= ch_Teki1_1_Py(j) And ch_Jiki1_1_Shot1_1_Py(i) <= ch_Teki1_1_Py(j) + 60 Then
                                If m_Laser_On = 0 Then
                                    ch_Teki1_1_BonBon(j) = 1
                                End If
                                ch_Jiki1_1_Shot1_1_Active(i) = 0
                                ch_Jiki1_1_Shot1_1_Stb(i, j) = 1
                            End If
                        End If

                        ' Enemies 30–54, 55 and 56–57 follow the same rules as on background 2, so
                        ' only enemies 0–29 differ between the two backgrounds.
                        If j >= 30 And j <= 54 Then
                            If ch_Teki1_1_Py(j) >= 190 And ch_Jiki1_1_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Px(j) And ch_Jiki1_1_Shot1_1_Px(i) <= ch_Teki1_1_Px(j) + 30 And ch_Jiki1_1_Shot1_1_Py(i) + 30 >= ch_Teki1_1_Py(j) And ch_Jiki1_1_Shot1_1_Py(i) <= ch_Teki1_1_Py(j) + 60 Then
                                If m_Laser_On = 0 Then
                                    ch_Teki1_1_BonBon(j) = 1
                                End If
                                ch_Jiki1_1_Shot1_1_Active(i) = 0
                                ch_Jiki1_1_Shot1_1_Stb(i, j) = 1
                            End If
                        End If

                        ' Enemy 55 uses the 360 threshold and the plain box, as on background 2.
                        If j = 55 Then
                            If ch_Teki1_1_Py(j) >= 360 And ch_Jiki1_1_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Px(j) And ch_Jiki1_1_Shot1_1_Px(i) <= ch_Teki1_1_Px(j) + 30 And ch_Jiki1_1_Shot1_1_Py(i) + 30 >= ch_Teki1_1_Py(j) And ch_Jiki1_1_Shot1_1_Py(i) <= ch_Teki1_1_Py(j) + 60 Then
                                If m_Laser_On = 0 Then
                                    ch_Teki1_1_BonBon(j) = 1
                                End If
                                ch_Jiki1_1_Shot1_1_Active(i) = 0
                                ch_Jiki1_1_Shot1_1_Stb(i, j) = 1
                            End If
                        End If

                        If j = 56 Or j = 57 Then
                            If ch_Teki1_1_Py(j) >= 580 And ch_Jiki1_1_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Px(j) And ch_Jiki1_1_Shot1_1_Px(i) <= ch_Teki1_1_Px(j) + 30 And ch_Jiki1_1_Shot1_1_Py(i) + 30 >= ch_Teki1_1_Py(j) And ch_Jiki1_1_Shot1_1_Py(i) <= ch_Teki1_1_Py(j) + 60 Then
                                If m_Laser_On = 0 Then
                                    ch_Teki1_1_BonBon(j) = 1
                                End If
                                ch_Jiki1_1_Shot1_1_Active(i) = 0
                                ch_Jiki1_1_Shot1_1_Stb(i, j) = 1
                            End If
                        End If
                        ' As in background 2, no range here goes past 57.
                        j += 1
                    Loop Until j > 64
                Else

                    ' Every background other than 2 and 4 uses no offsets. Enemies 38–40 and 56–57
                    ' become hittable from Py 580, enemy 55 from Py 360, and the rest from Py 190.
                    Dim j As Integer
                    j = 0
                    Do

                        ' Enemies 38–40 are left out of the 190 range here and tested below
                        ' against 580. On these backgrounds one of them between Py 190 and 579
                        ' cannot be hit, while on backgrounds 2 and 4 it can.
                        If j >= 0 And j <= 37 Or j >= 41 And j <= 54 Then
                            If ch_Teki1_1_Py(j) >= 190 And ch_Jiki1_1_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Px(j) And ch_Jiki1_1_Shot1_1_Px(i) <= ch_Teki1_1_Px(j) + 30 And ch_Jiki1_1_Shot1_1_Py(i) + 30 >= ch_Teki1_1_Py(j) And ch_Jiki1_1_Shot1_1_Py(i) <= ch_Teki1_1_Py(j) + 60 Then
                                If m_Laser_On = 0 Then
                                    ch_Teki1_1_BonBon(j) = 1
                                End If
                                ch_Jiki1_1_Shot1_1_Active(i) = 0
                                ch_Jiki1_1_Shot1_1_Stb(i, j) = 1
                            End If
                        End If
                        ' The box is the plain 30 × 60 one, so only the higher threshold separates
                        ' these enemies from the 190 group.
                        If j >= 38 And j <= 40 Then
                            If ch_Teki1_1_Py(j) >= 580 And ch_Jiki1_1_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Px(j) And ch_Jiki1_1_Shot1_1_Px(i) <= ch_Teki1_1_Px(j) + 30 And ch_Jiki1_1_Shot1_1_Py(i) + 30 >= ch_Teki1_1_Py(j) And ch_Jiki1_1_Shot1_1_Py(i) <= ch_Teki1_1_Py(j) + 60 Then
                                If m_Laser_On = 0 Then
                                    ch_Teki1_1_BonBon(j) = 1
                                End If
                                ch_Jiki1_1_Shot1_1_Active(i) = 0
                                ch_Jiki1_1_Shot1_1_Stb(i, j) = 1
                            End If
                        End If

                        ' This is the same test for enemy 55 as in the other two branches.
                        If j = 55 Then
                            If ch_Teki1_1_Py(j) >= 360 And ch_Jiki1_1_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Px(j) And ch_Jiki1_1_Shot1_1_Px(i) <= ch_Teki1_1_Px(j) + 30 And ch_Jiki1_1_Shot1_1_Py(i) + 30 >= ch_Teki1_1_Py(j) And ch_Jiki1_1_Shot1_1_Py(i) <= ch_Teki1_1_Py(j) + 60 Then
                                If m_Laser_On = 0 Then
                                    ch_Teki1_1_BonBon(j) = 1
                                End If
                                ch_Jiki1_1_Shot1_1_Active(i) = 0
                                ch_Jiki1_1_Shot1_1_Stb(i, j) = 1
                            End If
                        End If

                        ' This is the same test for enemies 56 and 57 as in the other two
                        ' branches, so they share the 580 threshold with 38–40 here.
                        If j = 56 Or j = 57 Then
                            If ch_Teki1_1_Py(j) >= 580 And ch_Jiki1_1_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Px(j) And ch_Jiki1_1_Shot1_1_Px(i) <= ch_Teki1_1_Px(j) + 30 And ch_Jiki1_1_Shot1_1_Py(i) + 30 >= ch_Teki1_1_Py(j) And ch_Jiki1_1_Shot1_1_Py(i) <= ch_Teki1_1_Py(j) + 60 Then
                                If m_Laser_On = 0 Then
                                    ch_Teki1_1_BonBon(j) = 1
                                End If
                                ch_Jiki1_1_Shot1_1_Active(i) = 0
                                ch_Jiki1_1_Shot1_1_Stb(i, j) = 1
                            End If
                        End If
                        ' j runs to 64, but no range in this branch goes past 57. Enemies 58 to 64
                        ' are therefore never tested against these shots here.
                        j += 1
                    Loop Until j > 64
                End If

            End If
            ' Do…Loop Until tests after the body, so slot 0 is always visited and the last slot
            ' handled is ch_Jiki1_1_Shot1_1_MAX. Every per-shot array must hold MAX + 1 entries.
            i += 1
        Loop Until i > ch_Jiki1_1_Shot1_1_MAX
    End Sub
#End Region

#End Region
End Class
