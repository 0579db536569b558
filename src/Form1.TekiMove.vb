' Moves one enemy, chosen by ti1_1 as an index into the parallel ch_Teki1_1_* arrays, by one step
' per call, and does nothing unless that enemy's Active flag is 1. Per-enemy counters (such as
' Mrt1_1) and a heading in degrees (Mr1_1) carry over between calls and drive the curved paths.
' The value of m_Back_No selects which block maps index ranges to a path, and an index that the
' selected block does not name keeps its position. After the counter and movement updates come the
' bound test, which parks and deactivates an enemy that has left the area, and the overlap test
' against the ch_Jiki1_1 box, which sets both BonBon flags.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
    '敵の動き１０
	Private Sub MoveTeki1_1(ByVal ti1_1 As Integer)
		
        ' Only an enemy whose Active flag is 1 is processed. For any other value the call changes
        ' no counter, position, Active or BonBon value, so a parked enemy stays frozen until the
        ' flag is 1 again.
        If ch_Teki1_1_Active(ti1_1) = 1 Then
            If ch_Teki1_1_Py(ti1_1) >= 30 And ch_Teki1_1_Py(ti1_1) <= B720 + 600 Then
                ' BkfCt1_1 runs 1 to 20 and is reset on reaching 20, which makes a 20-frame cycle.
                ' Frames 1-10 add 1 to BkfCnt1_1 and frames 11-20 subtract 1. BkfCnt1_1 therefore
                ' rises 10 above its start value and falls back, with no drift. The counter only
                ' advances while Py is between 30 and B720 + 600, and outside that band both
                ' values hold. This method updates BkfCnt1_1 but never reads it for movement.
                If ch_Teki1_1_BkfCt1_1(ti1_1) >= 0 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 20 Then
                    ch_Teki1_1_BkfCt1_1(ti1_1) = ch_Teki1_1_BkfCt1_1(ti1_1) + 1
                End If

                If ch_Teki1_1_BkfCt1_1(ti1_1) >= 1 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 10 Then
                    ch_Teki1_1_BkfCnt1_1(ti1_1) = ch_Teki1_1_BkfCnt1_1(ti1_1) + 1
                End If

                If ch_Teki1_1_BkfCt1_1(ti1_1) >= 11 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 20 Then
                    ch_Teki1_1_BkfCnt1_1(ti1_1) = ch_Teki1_1_BkfCnt1_1(ti1_1) - 1
                End If

                If ch_Teki1_1_BkfCt1_1(ti1_1) >= 20 Then
                    ch_Teki1_1_BkfCt1_1(ti1_1) = 0
                End If
            End If

            ' The Sx/Sy swing runs only while D2_1D equals 100. Sxyt1_1 is read here but never
            ' changed, so the phase stays wherever it has been set. A phase of 0 changes nothing,
            ' and 40 or more is reset to 0 at the end of this block.
            If D2_1D = 100 Then
                ' While the phase is 1 to 10, each call adds 2 to Sx1_1 and Sy1_1. If the phase
                ' steps through 1 to 40 once, each value is +20 from its start at phase 10, back
                ' to its start at 20, -20 at 30 and back to its start at 40, so it swings 20
                ' either side with no drift.
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 1 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 10 Then
                    ch_Teki1_1_Sx1_1(ti1_1) = ch_Teki1_1_Sx1_1(ti1_1) + 2
                    ch_Teki1_1_Sy1_1(ti1_1) = ch_Teki1_1_Sy1_1(ti1_1) + 2
                    ' In every branch the *_2 pair moves by the negative of the *_1 pair, so Sx1_1
                    ' + Sx1_2 and Sy1_1 + Sy1_2 keep the same sum through the whole cycle.
                    ch_Teki1_1_Sx1_2(ti1_1) = ch_Teki1_1_Sx1_2(ti1_1) - 2
                    ch_Teki1_1_Sy1_2(ti1_1) = ch_Teki1_1_Sy1_2(ti1_1) - 2
                End If

                ' Phases 11-20 and 21-30 apply the same change, so together they form one 20-step
                ' fall of 40, from the peak at phase 10 to the trough at phase 30.
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 11 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 20 Then
                    ch_Teki1_1_Sx1_1(ti1_1) = ch_Teki1_1_Sx1_1(ti1_1) - 2
                    ch_Teki1_1_Sy1_1(ti1_1) = ch_Teki1_1_Sy1_1(ti1_1) - 2
                    ch_Teki1_1_Sx1_2(ti1_1) = ch_Teki1_1_Sx1_2(ti1_1) + 2
                    ch_Teki1_1_Sy1_2(ti1_1) = ch_Teki1_1_Sy1_2(ti1_1) + 2
                End If

                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 21 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 30 Then
                    ch_Teki1_1_Sx1_1(ti1_1) = ch_Teki1_1_Sx1_1(ti1_1) - 2
                    ch_Teki1_1_Sy1_1(ti1_1) = ch_Teki1_1_Sy1_1(ti1_1) - 2
                    ch_Teki1_1_Sx1_2(ti1_1) = ch_Teki1_1_Sx1_2(ti1_1) + 2
                    ch_Teki1_1_Sy1_2(ti1_1) = ch_Teki1_1_Sy1_2(ti1_1) + 2
                End If

                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 31 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 40 Then
                    ch_Teki1_1_Sx1_1(ti1_1) = ch_Teki1_1_Sx1_1(ti1_1) + 2
                    ch_Teki1_1_Sy1_1(ti1_1) = ch_Teki1_1_Sy1_1(ti1_1) + 2
                    ch_Teki1_1_Sx1_2(ti1_1) = ch_Teki1_1_Sx1_2(ti1_1) - 2
                    ch_Teki1_1_Sy1_2(ti1_1) = ch_Teki1_1_Sy1_2(ti1_1) - 2
                End If

                ' This reset comes after the phase-40 update has been applied, so phase 40 still
                ' gets its last +2/-2 before Sxyt1_1 returns to 0.
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 40 Then
                    ch_Teki1_1_Sxyt1_1(ti1_1) = 0
                End If
            End If

            ' The blocks for m_Back_No are separate If statements, but m_Back_No holds one value
            ' per call, so at most one of the blocks for 1 or 4, 2, 3, 4000, 400 and 5 runs. A
            ' value with no block of its own skips all movement and goes straight to the timed
            ' flag, removal and hit tests.
            If m_Back_No = 1 Or m_Back_No = 4 Then
                ' Within this block each index from 0 to 56 falls into exactly one of the range
                ' tests below. Indices 57 to 125 pass this check but match no range, so they
                ' neither move nor advance their counters here.
                If ti1_1 >= 0 And ti1_1 <= 125 Then
                    If m_Back_No >= 1 Then
                        ' VB gives And a higher precedence than Or, so this reads (0 to 2) or 55.
                        ' The same grouping applies to every range test in this method.
                        If ti1_1 >= 0 And ti1_1 <= 2 Or ti1_1 = 55 Then
                            ' The list includes 1 and 4, so inside this block the test always
                            ' passes.
                            If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 _
                                                       Or m_Back_No = 5 Or m_Back_No = 6 Or m_Back_No = 9 Then
                                ' Mrt1_1 counts up only while it is 0 to 120. A counter starting
                                ' in that range therefore reaches 121 and then stops, and the
                                ' reset at 241 below does not come into play.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
                                End If

                                ' Trace from Mrt1_1 = 0 and Mr1_1 = 0: the 1-30 and 31-60 branches
                                ' both add 3, so Mr1_1 reaches 180 after 60 calls, and the 61-120
                                ' branches take it back to 0 by call 120.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                                End If

                                ' Once Mrt1_1 holds at 121, this branch fires on every later call.
                                ' After the 120-call swing, Mr1_1 therefore grows by 3 per call
                                ' without limit, and the heading keeps turning.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                                End If

                                ' Both axes take their speed from Dy: x gets half of it and y gets
                                ' 1.54 times it. With Dy = 4 and Px = Py = 100, Mr1_1 = 0 gives Px
                                ' = 102 with Py unchanged. Mr1_1 = 90 leaves Px at 100, because
                                ' cos(PI/2) is about 6e-17, and gives Py = CInt(106.16) = 106.
                                ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dy(ti1_1) / 2 * Math.Cos(0 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                ' CInt rounds the whole sum to the nearest integer, with halves
                                ' going to the even neighbour, so fractional steps are lost on
                                ' each call. With Dy = 3 at Mr1_1 = 0 the x step is 1.5: Px 100
                                ' becomes 102, and Px 101 also becomes 102.
                                ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(0 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                            End If

                            If m_Back_No = 7 Or m_Back_No = 8 Then
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                                End If

                                ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dy(ti1_1) / 2 * Math.Cos(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                            End If
                        End If

                        ' This is a straight path. cos(PI/2) evaluates to about 6e-17 rather than
                        ' 0, which leaves Px unchanged after CInt for any ordinary Dx. sin(PI/2)
                        ' is exactly 1, so Py grows by Dy each call, and Dx has no visible effect
                        ' here.
                        If ti1_1 >= 3 And ti1_1 <= 15 Or ti1_1 >= 41 And ti1_1 <= 43 Then
                            ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1) * Math.Cos(Math.PI / 2))
                            ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 2))
                        End If

                        ' Indices 16-18, 22-24 and 39-40 follow a path that turns by 1 degree per
                        ' call, with Dx and Dy rebuilt from Mr1_1 each time.
                        If ti1_1 >= 16 And ti1_1 <= 18 Or ti1_1 >= 22 And ti1_1 <= 24 Or ti1_1 >= 39 And ti1_1 <= 40 Then
                            If m_Back_No >= 1 Then
                                ' Mrt1_1 climbs to 121 and then holds, because it counts up only
                                ' from 0 to 120 and the reset below needs 320. From then on the
                                ' 121-180 branch keeps adding 1, so together the three +1 branches
                                ' raise Mr1_1 by 1 on every call, and the heading turns steadily.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 1
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 1
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 1
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                                End If

                                If m_Back_No >= 1 Then
                                    ' Dx and Dy are overwritten on every call, replacing whatever
                                    ' speed they held. The heading is Mr1_1 - 60 degrees, with a
                                    ' radius of 3 on x and 4 on y. At Mr1_1 = 0, 3 * 0.5 = 1.5
                                    ' rounds to 2 and 4 * -0.866 = -3.46 rounds to -3, giving a
                                    ' step of (2, -3). At Mr1_1 = 60 the step is (3, 0).
                                    ch_Teki1_1_Dx(ti1_1) = CInt(3 * Math.Cos(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                    ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                End If

                                ' Dx and Dy are already whole numbers from CInt, so the position
                                ' moves by exactly that step with no further rounding.
                                ch_Teki1_1_Px(ti1_1) = ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1)
                                ch_Teki1_1_Py(ti1_1) = ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1)
                            End If
                        End If

                        ' Indices 19-21, 25-27 and 44-48 mirror the previous path. Here Mr1_1
                        ' falls by 1 per call and the base angle is 240 degrees instead of -60.
                        ' Since cos(240 - m) = -cos(m - 60) and sin(240 - m) = sin(m - 60), and
                        ' CInt rounds symmetrically, Dx comes out negated and Dy unchanged. From
                        ' equal starting values, this path is therefore the mirror in x of indices
                        ' 16-18.
                        If ti1_1 >= 19 And ti1_1 <= 21 Or ti1_1 >= 25 And ti1_1 <= 27 Or ti1_1 >= 44 And ti1_1 <= 48 Then
                            If m_Back_No >= 1 Then
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 1
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 1
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 1
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                                End If

                                If m_Back_No >= 1 Then
                                    ' At Mr1_1 = 0, 3 * cos(240) = -1.5 rounds to -2 and 4 *
                                    ' sin(240) = -3.46 rounds to -3, so the first step is (-2,
                                    ' -3), the mirror of (2, -3).
                                    ch_Teki1_1_Dx(ti1_1) = CInt(3 * Math.Cos(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * _
                                                                            Math.PI / 180))
                                    ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * _
                                                                            Math.PI / 180))
                                End If

                                ch_Teki1_1_Px(ti1_1) = ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1)
                                ch_Teki1_1_Py(ti1_1) = ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1)
                            End If
                        End If

                        ' Indices 49-51 turn by -1 per call with a base angle of 60 degrees. The
                        ' reset at 120 catches Mrt1_1 as soon as it reaches 120, so from 0 the
                        ' counter cycles 1 to 120 and the 121-180 branch is not reached. Both live
                        ' branches subtract 1, so Mr1_1 still falls by exactly 1 on every call.
                        If ti1_1 >= 49 And ti1_1 <= 51 Then
                            If m_Back_No >= 1 Then
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 1
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 1
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 1
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                                End If

                                If m_Back_No >= 1 Then
                                    ' At Mr1_1 = 0 the step is (CInt(1.5), CInt(3.46)) = (2, 3).
                                    ' At Mr1_1 = -60 the angle is 0 and the step is (3, 0).
                                    ch_Teki1_1_Dx(ti1_1) = CInt(3 * Math.Cos(Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                    ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                End If

                                ch_Teki1_1_Px(ti1_1) = ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1)
                                ch_Teki1_1_Py(ti1_1) = ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1)
                            End If
                        End If

                        ' Indices 52-54 are the mirror in x of 49-51. Mr1_1 rises by 1 per call
                        ' and the base angle is 120 degrees, since cos(120 + k) = -cos(60 - k) and
                        ' sin(120 + k) = sin(60 - k).
                        If ti1_1 >= 52 And ti1_1 <= 54 Then
                            If m_Back_No >= 1 Then
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 1
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 1
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 1
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                                End If

                                If m_Back_No >= 1 Then
                                    ' cos(120) = -0.5 gives -1.5, which CInt rounds to -2, and
                                    ' sin(120) gives 3.46, which rounds to 3. The first step from
                                    ' Mr1_1 = 0 is therefore (-2, 3).
                                    ch_Teki1_1_Dx(ti1_1) = CInt(3 * Math.Cos(2 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * _
                                                                            Math.PI / 180))
                                    ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(2 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * _
                                                                            Math.PI / 180))
                                End If

                                ch_Teki1_1_Px(ti1_1) = ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1)
                                ch_Teki1_1_Py(ti1_1) = ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1)
                            End If
                        End If

                        ' Indices 38 and 56 run a 361-call cycle. From Mrt1_1 = 0 and Mr1_1 = 0,
                        ' Mr1_1 goes to +90, 0, -90 and 0 over the first 120 calls and repeats
                        ' that over calls 121-240. Calls 241-360 then add 360. On call 361 the
                        ' counter reaches 361, gets no turn and is reset, so each cycle ends with
                        ' Mr1_1 360 higher, which is the same heading.
                        If ti1_1 = 38 Or ti1_1 = 56 Then
                            If m_Back_No >= 1 Then
                                ' The limit of 361 lets the counter step from 360 to 361, and the
                                ' reset below fires in that same call.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 361 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 150 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 151 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 181 And ch_Teki1_1_Mrt1_1(ti1_1) <= 210 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 211 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                                End If

                                ' 241-360 is one 120-call run of +3, a full 360-degree turn, which
                                ' makes the loop at the end of each cycle.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 And ch_Teki1_1_Mrt1_1(ti1_1) <= 360 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 361 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                                End If

                                ' Speed is Dy on both axes and the heading is 90 + Mr1_1 degrees.
                                ' At Mr1_1 = 0 the x term is about 0 and Py grows by Dy. At Mr1_1
                                ' = 90, cos 180 = -1 moves Px by -Dy, and Py barely changes.
                                ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                            End If
                        End If

                        ' The two ranges join into indices 28-37. The m_Back_No test begins with
                        ' >= 1, so inside this block it passes whatever the other listed values
                        ' are.
                        If ti1_1 >= 28 And ti1_1 <= 30 Or ti1_1 >= 31 And ti1_1 <= 37 Then
                            If m_Back_No >= 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 _
                            Or m_Back_No = 9 Then
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                                End If

                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                    ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                                End If

                                ' Mrt1_1 steps from 1 to 120 and is reset as it reaches 120, so
                                ' from 0 the cycle is exactly 120 calls with no pause. Mr1_1 is
                                ' +90 at call 30, back at its start at 60, -90 at 90 and back at
                                ' its start at 120.
                                If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                                End If

                                ' The movement matches indices 38 and 56: speed Dy on both axes at
                                ' heading 90 + Mr1_1. The enemy therefore weaves up to 90 degrees
                                ' either side of the +y direction.
                                ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                                ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                            End If
                        End If
                    End If
                End If
            End If

            ' For m_Back_No = 2, indices 30, 38-40 and 42-54 match no range and keep their
            ' position.
            If m_Back_No = 2 Then
                ' This is the same turning path as indices 0-2 and 55 in the block for 1 or 4: a
                ' 180-degree swing out and back over 120 calls, then a steady 3-degree turn per
                ' call once Mrt1_1 holds at 121. The inner list includes 2, so it passes.
                If ti1_1 >= 0 And ti1_1 <= 2 Or ti1_1 = 55 Then
                    If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 _
                                                       Or m_Back_No = 5 Or m_Back_No = 6 Or m_Back_No = 9 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If

                        ' With Dy = 4 at Mr1_1 = 180, Px moves by -2 and Py is unchanged, since
                        ' sin(PI) is about 1.2e-16 and rounds away.
                        ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dy(ti1_1) / 2 * Math.Cos(0 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(0 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                    End If
                End If

                ' The five ranges join into 3-29. Each of these indices moves straight by Dy along
                ' y, since cos(PI/2) adds nothing after rounding.
                If ti1_1 >= 3 And ti1_1 <= 10 Or ti1_1 >= 11 And ti1_1 <= 14 Or ti1_1 = 15 Or ti1_1 >= 16 And ti1_1 <= 25 Or ti1_1 >= 26 And ti1_1 <= 29 Then
                    ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1) * Math.Cos(Math.PI / 2))
                    ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 2))
                End If

                ' This is the same +1-per-call turn as indices 16-18 in the block for 1 or 4.
                ' Mrt1_1 holds at 121, Mr1_1 keeps rising by 1, and Dx and Dy are rebuilt at a
                ' base angle of -60.
                If ti1_1 >= 31 And ti1_1 <= 33 Then
                    If m_Back_No >= 1 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If

                        If m_Back_No >= 1 Then
                            ch_Teki1_1_Dx(ti1_1) = CInt(3 * Math.Cos(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                            ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        End If

                        ch_Teki1_1_Px(ti1_1) = ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) = ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1)
                    End If
                End If

                ' This is the mirror in x of indices 31-33: Mr1_1 falls by 1 per call at a base
                ' angle of 240, so from Mr1_1 = 0 the first step is (-2, -3), against (2, -3).
                If ti1_1 >= 34 And ti1_1 <= 36 Then
                    If m_Back_No >= 1 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If

                        If m_Back_No >= 1 Then
                            ch_Teki1_1_Dx(ti1_1) = CInt(3 * Math.Cos(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                            ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        End If

                        ch_Teki1_1_Px(ti1_1) = ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) = ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1)
                    End If
                End If

                ' Indices 37 and 41 swing 90 degrees either side over a 121-call cycle. The
                ' counter can reach 121, which no turning branch covers, and the reset then sets
                ' it to 0, so every 121st call leaves Mr1_1 unchanged.
                If ti1_1 = 37 Or ti1_1 = 41 Then
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 121 Then
                        ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
                    End If

                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                        ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                    End If

                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                        ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                    End If

                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                        ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                    End If

                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                        ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                    End If

                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 Then
                        ch_Teki1_1_Mrt1_1(ti1_1) = 0
                    End If

                    ' The heading is 90 + Mr1_1 at speed Dy. From Mr1_1 = 0, the heading in each
                    ' cycle runs from 90 to 180 and back, then to 0 and back.
                    ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                    ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                End If

                ' Index 56 repeats the 361-call cycle used for indices 38 and 56 in the block for
                ' 1 or 4.
                If ti1_1 = 56 Then
                    If m_Back_No >= 1 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 361 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 150 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 151 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 181 And ch_Teki1_1_Mrt1_1(ti1_1) <= 210 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 211 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 And ch_Teki1_1_Mrt1_1(ti1_1) <= 360 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 361 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If

                        ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                    End If
                End If
            End If

            ' For m_Back_No = 3, indices 37-40 and 46-55 match no range and keep their position.
            If m_Back_No = 3 Then
                ' The ranges join into 0-36. For these indices Py grows by Dy, and Px stays put
                ' after rounding.
                If ti1_1 >= 0 And ti1_1 <= 30 Or ti1_1 >= 31 And ti1_1 <= 35 Or ti1_1 = 36 Then
                    ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1) * Math.Cos(Math.PI / 2))
                    ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 2))
                End If

                ' Indices 41-45 use the same 121-call swing of 90 degrees either side as indices
                ' 37 and 41 under m_Back_No = 2.
                If ti1_1 >= 41 And ti1_1 <= 43 Or ti1_1 = 44 Or ti1_1 = 45 Then
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 121 Then
                        ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
                    End If

                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                        ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                    End If

                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                        ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                    End If

                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                        ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                    End If

                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                        ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                    End If

                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 Then
                        ch_Teki1_1_Mrt1_1(ti1_1) = 0
                    End If

                    ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                    ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                End If

                ' This is the same 361-call cycle as the other index-56 blocks. Nothing in this
                ' method resets Mrt1_1 or Mr1_1 when m_Back_No changes, so the cycle carries on
                ' from wherever it stood.
                If ti1_1 = 56 Then
                    If m_Back_No >= 1 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 361 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 150 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 151 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 181 And ch_Teki1_1_Mrt1_1(ti1_1) <= 210 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 211 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 And ch_Teki1_1_Mrt1_1(ti1_1) <= 360 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 361 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If

                        ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                    End If
                End If
            End If

            ' For m_Back_No = 4000, indices 0-3 get a swing gated by Py, and 4-15 and 28-56 move
            ' straight.
            If m_Back_No = 4000 Then
                ' Indices 0-3 swing the other way round: Mr1_1 is -90 at call 30, 0 at 60, +90 at
                ' 90 and 0 at 120. The counter then reaches 121 and is reset, and that call adds
                ' no turn.
                If ti1_1 >= 0 And ti1_1 <= 3 Then
                    ' The swing only advances while Py is between -460 and B720 + 160. Outside
                    ' that band, Mr1_1 keeps its last value and the enemy keeps moving on that
                    ' heading.
                    If ch_Teki1_1_Py(ti1_1) >= -460 And ch_Teki1_1_Py(ti1_1) <= B720 + 160 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 121 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                    End If

                    ' Unlike the Dy-only paths, x uses Dx and y uses Dy. With Dx = 2 and Dy = 3,
                    ' Mr1_1 = 0 leaves Px in place and raises Py by 3. Mr1_1 = -90 gives a heading
                    ' of 0, which raises Px by 2 and leaves Py in place.
                    ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1) * Math.Cos((90 + ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                    ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Sin((90 + ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                End If

                If ti1_1 = 16 Or ti1_1 = 17 Or ti1_1 >= 20 And ti1_1 <= 23 Then
                    If m_Back_No = 4 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If

                        ch_Teki1_1_Dx(ti1_1) = CInt(2 * Math.Cos(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Px(ti1_1) = ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) = ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1)
                    End If
                End If

                If ti1_1 = 18 Or ti1_1 = 19 Or ti1_1 >= 24 And _
                                ti1_1 <= 27 Then
                    If m_Back_No = 4 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If

                        ch_Teki1_1_Dx(ti1_1) = CInt(2 * Math.Cos(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Px(ti1_1) = ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) = ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1)
                    End If
                End If

                ' These indices move straight. Mr1_1 is forced to 90 before use, so any swing they
                ' carried is discarded on each call, while Mrt1_1 is left as it was.
                If ti1_1 >= 4 And ti1_1 <= 15 Or ti1_1 >= 28 And ti1_1 <= 56 Then
                    ch_Teki1_1_Mr1_1(ti1_1) = 90
                    ' A heading of 90 degrees gives a cosine of about 0 and a sine of about 1, so
                    ' the x term vanishes after rounding and Py grows by Dy, as on the other
                    ' straight paths.
                    ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1) * Math.Cos(ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                    ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Sin(ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                End If
            End If

            ' For m_Back_No = 400: 0-4 swing on the 121-call cycle, 5-9 and 20-55 move straight,
            ' 10-14 and 15-19 turn on a 320-call cycle, and 56 runs the 361-call cycle.
            If m_Back_No = 400 Then
                ' This is the same 90-degree swing as indices 37 and 41 under m_Back_No = 2, with
                ' speed Dy on both axes.
                If ti1_1 >= 0 And ti1_1 <= 4 Then
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 121 Then
                        ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
                    End If

                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                        ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                    End If

                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                        ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                    End If

                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                        ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                    End If

                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                        ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                    End If

                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 Then
                        ch_Teki1_1_Mrt1_1(ti1_1) = 0
                    End If

                    ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                    ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                End If

                ' The ranges join into 5-9 and 20-55, and each of these indices moves straight
                ' along y by Dy.
                If ti1_1 >= 5 And ti1_1 <= 9 Or ti1_1 >= 20 And ti1_1 <= 24 Or ti1_1 >= 25 _
                            And ti1_1 <= 27 Or ti1_1 >= 28 And ti1_1 <= 32 Or ti1_1 >= 33 And ti1_1 <= 41 _
                            Or ti1_1 >= 42 And ti1_1 <= 46 Or ti1_1 >= 47 And ti1_1 <= 55 Then
                    ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1) * Math.Cos(Math.PI / 2))
                    ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 2))
                End If

                ' Indices 10-14 count Mrt1_1 up to 320, where it is reset in the same call. Mr1_1
                ' rises by 1 on calls 1-180 and holds on calls 181-320, so each 320-call cycle
                ' adds 180 degrees: the enemy curves for 180 calls, then runs straight for 140.
                If ti1_1 >= 10 And ti1_1 <= 14 Then
                    If m_Back_No >= 1 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 320 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If

                        If m_Back_No >= 1 Then
                            ' Dx and Dy are rebuilt on every call, including while Mr1_1 holds.
                            ' After one full cycle from Mr1_1 = 0, Mr1_1 is 180 and the step is
                            ' (CInt(3 * cos 120), CInt(4 * sin 120)) = (-2, 3), against (2, -3) at
                            ' the start.
                            ch_Teki1_1_Dx(ti1_1) = CInt(3 * Math.Cos(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                            ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        End If

                        ch_Teki1_1_Px(ti1_1) = ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) = ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1)
                    End If
                End If

                ' Indices 15-19 run the same 320-call cycle with Mr1_1 falling by 1 and a base
                ' angle of 240, giving the mirror in x of 10-14.
                If ti1_1 >= 15 And ti1_1 <= 19 Then
                    If m_Back_No >= 1 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 320 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If

                        If m_Back_No >= 1 Then
                            ch_Teki1_1_Dx(ti1_1) = CInt(3 * Math.Cos(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                            ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        End If

                        ch_Teki1_1_Px(ti1_1) = ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) = ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1)
                    End If
                End If

                ' Index 56 again runs the 361-call cycle.
                If ti1_1 = 56 Then
                    If m_Back_No >= 1 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 361 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 150 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 151 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 181 And ch_Teki1_1_Mrt1_1(ti1_1) <= 210 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 211 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 And ch_Teki1_1_Mrt1_1(ti1_1) <= 360 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 361 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If

                        ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                    End If
                End If
            End If

            ' For m_Back_No = 5, indices 0-55 move straight and 56 runs the 361-call cycle. The
            ' other blocks here select indices of 1000 and above.
            If m_Back_No = 5 Then
                ' The four ranges join into 0-55.
                If ti1_1 >= 0 And ti1_1 <= 13 Or ti1_1 >= 14 And ti1_1 <= 17 Or ti1_1 >= 18 And ti1_1 <= 32 Or ti1_1 >= 33 And ti1_1 <= 55 Then
                    ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1) * Math.Cos(Math.PI / 2))
                    ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 2))
                End If

                ' This is the same Py-gated swing as indices 0-3 under m_Back_No = 4000. The
                ' counter and heading advance only while Py is between -460 and B720 + 160, but
                ' the move below runs on every call.
                If ti1_1 >= 1000 And ti1_1 <= 2000 Then
                    If ch_Teki1_1_Py(ti1_1) >= -460 And ch_Teki1_1_Py(ti1_1) <= B720 + 160 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 121 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                    End If

                    ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1) * Math.Cos((90 + ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                    ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Sin((90 + ch_Teki1_1_Mr1_1(ti1_1)) * Math.PI / 180))
                End If

                ' Index 2000 lies in both this range and the previous one, so it takes both
                ' updates in one call, on the same Mrt1_1, Mr1_1, Dx and Dy. Otherwise this is the
                ' +1-per-call turn at a base angle of -60, with Mrt1_1 holding at 121 once it gets
                ' there.
                If ti1_1 >= 2000 And ti1_1 <= 2200 Then
                    If m_Back_No = 5 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If

                        ch_Teki1_1_Dx(ti1_1) = CInt(3 * Math.Cos(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(-Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Px(ti1_1) = ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) = ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1)
                    End If
                End If

                ' This is the mirror in x of the 2000-2200 path: Mr1_1 falls by 1 per call at a
                ' base angle of 240.
                If ti1_1 >= 2300 And ti1_1 <= 2500 Then
                    If m_Back_No = 5 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If

                        ch_Teki1_1_Dx(ti1_1) = CInt(3 * Math.Cos(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(4 * Math.PI / 3 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Px(ti1_1) = ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) = ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1)
                    End If
                End If

                ' Index 56 runs the 361-call cycle here as well. That holds in every m_Back_No
                ' block except 4000, where 56 moves straight.
                If ti1_1 = 56 Then
                    If m_Back_No >= 1 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 361 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 150 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 151 And ch_Teki1_1_Mrt1_1(ti1_1) <= 180 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 181 And ch_Teki1_1_Mrt1_1(ti1_1) <= 210 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 211 And ch_Teki1_1_Mrt1_1(ti1_1) <= 240 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 241 And ch_Teki1_1_Mrt1_1(ti1_1) <= 360 Then
                            ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
                        End If

                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 361 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If

                        ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Cos(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                        ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI / 2 + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))
                    End If
                End If
            End If

            ' For m_Back_No 1 or 2, enemies are flagged at fixed values of m_GameTime: indices
            ' 0-48 at 4100 and 49-55 at 4200. The test is an exact match, so it fires only in a
            ' call made while m_GameTime holds that value, and only for an active enemy. Index 56
            ' is never flagged here.
            If m_Back_No = 1 Or m_Back_No = 2 Then
                If m_GameTime = 4100 Then
                    If ti1_1 >= 0 And ti1_1 <= 48 Then
                        ch_Teki1_1_BonBon(ti1_1) = 1
                    End If
                End If

                If m_GameTime = 4200 Then
                    If ti1_1 >= 49 And ti1_1 <= 55 Then
                        ch_Teki1_1_BonBon(ti1_1) = 1
                    End If
                End If
            End If

            ' The test runs after the move, so a step that crosses any bound removes the enemy in
            ' the same frame. Each bound is inclusive: Px <= WG - 730, Px >= WG + B640 + 700, Py
            ' <= -2600 or Py >= B720 + 600 removes it. Any Py above -2600 is kept, so an enemy
            ' placed far above the visible area survives while it descends.
            If ch_Teki1_1_Px(ti1_1) <= WG - 730 Or ch_Teki1_1_Px(ti1_1) >= WG + B640 + 700 Or _
                        ch_Teki1_1_Py(ti1_1) <= -2600 Or ch_Teki1_1_Py(ti1_1) >= B720 + 600 Then
                ' `/` is floating-point division, so an odd B640 leaves a .5 here. That value is
                ' converted when it is assigned.
                ch_Teki1_1_Px(ti1_1) = (B640 - 30) / 2
                ' The parked y position comes from Er6550. Together with Active = 0 below, this
                ' leaves the enemy unmoved and untested by later calls.
                ch_Teki1_1_Py(ti1_1) = Er6550
                ' Setting Active to 0 makes the check at the top skip this enemy from the next
                ' call on.
                ch_Teki1_1_Active(ti1_1) = 0

            End If

            ' A hit needs the enemy's Px and Py, each plus 15, to fall inside a box. The box runs
            ' from ch_Jiki1_1_Px to ch_Jiki1_1_Px + 50 and from ch_Jiki1_1_Py + 20 to
            ' ch_Jiki1_1_Py + 80, all bounds inclusive. With ch_Jiki1_1 at (100, 200) the box is x
            ' 100-150, y 220-280, and an enemy at (90, 210) gives the point (105, 225), a hit.
            ' This runs after the removal test without checking Active again, so an enemy parked
            ' in this call is tested at its parked position.
            If ch_Teki1_1_Px(ti1_1) + 15 <= ch_Jiki1_1_Px + 50 And ch_Teki1_1_Px(ti1_1) + 15 >= ch_Jiki1_1_Px And _
                ch_Teki1_1_Py(ti1_1) + 15 <= ch_Jiki1_1_Py + 80 And (ch_Teki1_1_Py(ti1_1) + 15) >= ch_Jiki1_1_Py + 20 Then
                ' Both flags are set to 1, and nothing in this method clears them. A hit changes
                ' neither the enemy's position nor its Active flag.
                ch_Teki1_1_BonBon(ti1_1) = 1
                ch_Jiki1_1_BonBon = 1
            End If
        End If
    End Sub
End Class
