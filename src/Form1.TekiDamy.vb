' Moves invisible anchor points down the playfield, pins groups of enemy 1-1 parts to circles
' around them, and resets or spawns the parts themselves. Each anchor has an Init that parks it
' inactive at (-5000, 5000), a Put that drops it at the top middle of the field, and a Move that
' advances it and rewrites its parts' positions on every call. Put and Move act only on their own
' stage, and Put acts only while the anchor is inactive, so Put must run before Move does
' anything. Parts live in the shared ch_Teki1_1_* arrays, indexed by slot. InitTeki1_1 clears
' slots 0 to 64, InitTeki1_1p clears one slot, and PutTeki1_1p activates one slot. An anchor
' carries only slots whose Active flag is 1, so a part must be spawned with PutTeki1_1p before any
' anchor places it.
Imports System
Imports System.Media

Partial Public Class Form1
    Inherits Form

#Region "「キャラクター作成」"

    '////////////////////////////////////////////////////////////////////////////////////////////////////////////////
    '  キャラクター作成
    '////////////////////////////////////////////////////////////////////////////////////////////////////////////////

    '敵ー１－１
    ''' <summary>
    ''' Moves the invisible anchor and carries parts 38 to 40 on stages 1 and 4, and parts 28 to 30
    ''' on stage 2. Within one stage, no two anchors may drive the same slot, or the later Move call
    ''' overwrites the earlier one.
    ''' </summary>
    Private Sub MoveTeki1_1_Damy()
        ' The stage check comes before the Active check. If m_Back_No changes while the anchor is
        ' active, the anchor stays active but frozen: it neither moves nor gets freed until the
        ' stage matches again.
        If m_Back_No = 1 Or m_Back_No = 4 Then
            If ch_Teki1_1_Damy_Active = 1 Then
                ' Cos of 90 degrees in double precision is a tiny non-zero value, so Px changes
                ' only by a negligible residue and the motion is straight down. Sin of 90 degrees
                ' is 1, so Py grows by exactly Dy on each call.
                ch_Teki1_1_Damy_Px += ch_Teki1_1_Damy_Dx * Math.Cos(90 * Math.PI / 180)
                ch_Teki1_1_Damy_Py += ch_Teki1_1_Damy_Dy * Math.Sin(90 * Math.PI / 180)


                ' Each part's position is set outright from the anchor's position, not stepped by
                ' its own Dx/Dy. The parts sit on a circle of radius 310 whose angle grows by 2
                ' degrees per unit of m_GameTime, so one turn takes 180 units. Example: at
                ' m_GameTime = 45 the angle is 90 degrees, so slot 38 lands at (Px, Py + 310).
                If ch_Teki1_1_Active(38) = 1 Then
                    ch_Teki1_1_Px(38) = ch_Teki1_1_Damy_Px + 310 * Math.Cos(2 * m_GameTime * Math.PI / 180)
                    ch_Teki1_1_Py(38) = ch_Teki1_1_Damy_Py + 310 * Math.Sin(2 * m_GameTime * Math.PI / 180)
                End If

                ' Offsets of 120 and 240 degrees from slot 38 spread the three parts evenly around
                ' the circle. At m_GameTime = 0 slot 39 sits at 120 degrees, about (Px - 155, Py +
                ' 268).
                If ch_Teki1_1_Active(39) = 1 Then
                    ch_Teki1_1_Px(39) = ch_Teki1_1_Damy_Px + 310 * Math.Cos((120 + 2 * m_GameTime) * Math.PI / 180)
                    ch_Teki1_1_Py(39) = ch_Teki1_1_Damy_Py + 310 * Math.Sin((120 + 2 * m_GameTime) * Math.PI / 180)
                End If

                If ch_Teki1_1_Active(40) = 1 Then
                    ch_Teki1_1_Px(40) = ch_Teki1_1_Damy_Px + 310 * Math.Cos((240 + 2 * m_GameTime) * Math.PI / 180)
                    ch_Teki1_1_Py(40) = ch_Teki1_1_Damy_Py + 310 * Math.Sin((240 + 2 * m_GameTime) * Math.PI / 180)
                End If

                ' The anchor is freed once it leaves a box running from 100 left of WG to 70 past
                ' the right edge, and from -800 to 800 beyond B720. Parking it at (-5000, 5000)
                ' with Active 0 stops all later movement. The parts are left where they were last
                ' placed and are not deactivated here.
                If ch_Teki1_1_Damy_Px <= WG - 100 Or ch_Teki1_1_Damy_Px >= WG + B640 + 70 Or _
                    ch_Teki1_1_Damy_Py <= -800 Or ch_Teki1_1_Damy_Py >= B720 + 800 Then
                    ch_Teki1_1_Damy_Px = -5000
                    ch_Teki1_1_Damy_Py = 5000
                    ch_Teki1_1_Damy_Active = 0
                End If
            End If
        End If

        ' Same motion, orbit and bounds as the stage 1 and 4 branch, but on stage 2 it drives
        ' slots 28 to 30 instead.
        If m_Back_No = 2 Then
            If ch_Teki1_1_Damy_Active = 1 Then
                ch_Teki1_1_Damy_Px += ch_Teki1_1_Damy_Dx * Math.Cos(90 * Math.PI / 180)
                ch_Teki1_1_Damy_Py += ch_Teki1_1_Damy_Dy * Math.Sin(90 * Math.PI / 180)

                If ch_Teki1_1_Active(28) = 1 Then
                    ch_Teki1_1_Px(28) = ch_Teki1_1_Damy_Px + 310 * Math.Cos(2 * m_GameTime * Math.PI / 180)
                    ch_Teki1_1_Py(28) = ch_Teki1_1_Damy_Py + 310 * Math.Sin(2 * m_GameTime * Math.PI / 180)
                End If

                If ch_Teki1_1_Active(29) = 1 Then
                    ch_Teki1_1_Px(29) = ch_Teki1_1_Damy_Px + 310 * Math.Cos((120 + 2 * m_GameTime) * Math.PI / 180)
                    ch_Teki1_1_Py(29) = ch_Teki1_1_Damy_Py + 310 * Math.Sin((120 + 2 * m_GameTime) * Math.PI / 180)
                End If

                If ch_Teki1_1_Active(30) = 1 Then
                    ch_Teki1_1_Px(30) = ch_Teki1_1_Damy_Px + 310 * Math.Cos((240 + 2 * m_GameTime) * Math.PI / 180)
                    ch_Teki1_1_Py(30) = ch_Teki1_1_Damy_Py + 310 * Math.Sin((240 + 2 * m_GameTime) * Math.PI / 180)
                End If

                If ch_Teki1_1_Damy_Px <= WG - 100 Or ch_Teki1_1_Damy_Px >= WG + B640 + 70 Or _
                    ch_Teki1_1_Damy_Py <= -800 Or ch_Teki1_1_Damy_Py >= B720 + 800 Then
                    ch_Teki1_1_Damy_Px = -5000
                    ch_Teki1_1_Damy_Py = 5000
                    ch_Teki1_1_Damy_Active = 0
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Parks the anchor off-field and inactive. The zero velocity means nothing moves until
    ''' PutTeki1_1p sets Dx and Dy.
    ''' </summary>
    Private Sub InitTeki1_1_Damy0_1()
        ch_Teki1_1_Damy0_1_Px = -5000
        ch_Teki1_1_Damy0_1_Py = 5000
        ch_Teki1_1_Damy0_1_Dx = 0
        ch_Teki1_1_Damy0_1_Dy = 0
        ch_Teki1_1_Damy0_1_Active = 0
    End Sub

    Private Sub PutTeki1_1_Damy0_1()
        If m_Back_No = 2 Then
            If ch_Teki1_1_Damy0_1_Active = 0 Then
                ' B640 / 2 + WG is the horizontal middle of the field. For any B640 of 0 or more
                ' it lies inside the horizontal free bounds, and -600 lies below the -800 top
                ' bound, so the anchor is not freed on its first Move.
                ch_Teki1_1_Damy0_1_Px = B640 / 2 + WG
                ' Starting at -600 with Dy = 2, the anchor lasts (B720 + 1400) / 2 calls before
                ' the lower bound frees it.
                ch_Teki1_1_Damy0_1_Py = -600
                ' Dx has no visible effect, because Move multiplies it by cos 90 degrees. Only Dy
                ' = 2 drives the descent, so after 100 calls Py has gone from -600 to -400.
                ch_Teki1_1_Damy0_1_Dx = 2
                ch_Teki1_1_Damy0_1_Dy = 2
                ch_Teki1_1_Damy0_1_Active = 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs only on stage 2, where it drives slots 38 to 40, the same slots and orbit that
    ''' MoveTeki1_1_Damy uses on stages 1 and 4.
    ''' </summary>
    Private Sub MoveTeki1_1_Damy0_1()
        If m_Back_No = 2 Then
            If ch_Teki1_1_Damy0_1_Active = 1 Then
                ch_Teki1_1_Damy0_1_Px += ch_Teki1_1_Damy0_1_Dx * Math.Cos(90 * Math.PI / 180)
                ch_Teki1_1_Damy0_1_Py += ch_Teki1_1_Damy0_1_Dy * Math.Sin(90 * Math.PI / 180)


                If ch_Teki1_1_Active(38) = 1 Then
                    ch_Teki1_1_Px(38) = ch_Teki1_1_Damy0_1_Px + 310 * Math.Cos(2 * m_GameTime * Math.PI / 180)
                    ch_Teki1_1_Py(38) = ch_Teki1_1_Damy0_1_Py + 310 * Math.Sin(2 * m_GameTime * Math.PI / 180)
                End If

                If ch_Teki1_1_Active(39) = 1 Then
                    ch_Teki1_1_Px(39) = ch_Teki1_1_Damy0_1_Px + 310 * Math.Cos((120 + 2 * m_GameTime) * Math.PI / 180)
                    ch_Teki1_1_Py(39) = ch_Teki1_1_Damy0_1_Py + 310 * Math.Sin((120 + 2 * m_GameTime) * Math.PI / 180)
                End If

                If ch_Teki1_1_Active(40) = 1 Then
                    ch_Teki1_1_Px(40) = ch_Teki1_1_Damy0_1_Px + 310 * Math.Cos((240 + 2 * m_GameTime) * Math.PI / 180)
                    ch_Teki1_1_Py(40) = ch_Teki1_1_Damy0_1_Py + 310 * Math.Sin((240 + 2 * m_GameTime) * Math.PI / 180)
                End If

                ' The free bounds are the same as the other anchors', so with equal start and
                ' speed every anchor here lives for the same number of calls.
                If ch_Teki1_1_Damy0_1_Px <= WG - 100 Or ch_Teki1_1_Damy0_1_Px >= WG + B640 + 70 Or _
                    ch_Teki1_1_Damy0_1_Py <= -800 Or ch_Teki1_1_Damy0_1_Py >= B720 + 800 Then
                    ch_Teki1_1_Damy0_1_Px = -5000
                    ch_Teki1_1_Damy0_1_Py = 5000
                    ch_Teki1_1_Damy0_1_Active = 0
                End If
            End If
        End If
    End Sub


    Private Sub InitTeki1_1_Robo_Damy0_0()
        ch_Teki1_1_Robo_Damy0_0_Px = -5000
        ch_Teki1_1_Robo_Damy0_0_Py = 5000
        ch_Teki1_1_Robo_Damy0_0_Dx = 0
        ch_Teki1_1_Robo_Damy0_0_Dy = 0
        ch_Teki1_1_Robo_Damy0_0_Active = 0
    End Sub

    ''' <summary>
    ''' The spawn point and speed match PutTeki1_1_Damy0_1 and PutTeki1_1_Robo_Damy1_0. Anchors put
    ''' on the same call therefore move in lockstep and stay at the same point.
    ''' </summary>
    Private Sub PutTeki1_1_Robo_Damy0_0()
        If m_Back_No = 2 Then
            If ch_Teki1_1_Robo_Damy0_0_Active = 0 Then
                ch_Teki1_1_Robo_Damy0_0_Px = B640 / 2 + WG
                ch_Teki1_1_Robo_Damy0_0_Py = -600
                ch_Teki1_1_Robo_Damy0_0_Dx = 2
                ch_Teki1_1_Robo_Damy0_0_Dy = 2
                ch_Teki1_1_Robo_Damy0_0_Active = 1
            End If
        End If
    End Sub

    Private Sub MoveTeki1_1_Robo_Damy0_0()
        If m_Back_No = 2 Then
            If ch_Teki1_1_Robo_Damy0_0_Active = 1 Then
                ch_Teki1_1_Robo_Damy0_0_Px += ch_Teki1_1_Robo_Damy0_0_Dx * Math.Cos(90 * Math.PI / 180)
                ch_Teki1_1_Robo_Damy0_0_Py += ch_Teki1_1_Robo_Damy0_0_Dy * Math.Sin(90 * Math.PI / 180)


                ' Only two parts orbit this anchor, 180 degrees apart, so they stay on opposite
                ' sides of it. Example: at m_GameTime = 0, slot 42 is at (Px + 310, Py) and slot
                ' 43 at (Px - 310, Py).
                If ch_Teki1_1_Active(42) = 1 Then
                    ch_Teki1_1_Px(42) = ch_Teki1_1_Robo_Damy0_0_Px + 310 * Math.Cos(2 * m_GameTime * Math.PI / 180)
                    ch_Teki1_1_Py(42) = ch_Teki1_1_Robo_Damy0_0_Py + 310 * Math.Sin(2 * m_GameTime * Math.PI / 180)
                End If

                If ch_Teki1_1_Active(43) = 1 Then
                    ch_Teki1_1_Px(43) = ch_Teki1_1_Robo_Damy0_0_Px + 310 * Math.Cos((180 + 2 * m_GameTime) * Math.PI / 180)
                    ch_Teki1_1_Py(43) = ch_Teki1_1_Robo_Damy0_0_Py + 310 * Math.Sin((180 + 2 * m_GameTime) * Math.PI / 180)
                End If


                If ch_Teki1_1_Robo_Damy0_0_Px <= WG - 100 Or ch_Teki1_1_Robo_Damy0_0_Px >= WG + B640 + 70 Or _
                    ch_Teki1_1_Robo_Damy0_0_Py <= -800 Or ch_Teki1_1_Robo_Damy0_0_Py >= B720 + 800 Then
                    ch_Teki1_1_Robo_Damy0_0_Px = -5000
                    ch_Teki1_1_Robo_Damy0_0_Py = 5000
                    ch_Teki1_1_Robo_Damy0_0_Active = 0
                End If
            End If
        End If
    End Sub


    Private Sub InitTeki1_1_Robo_Damy1_0()
        ch_Teki1_1_Robo_Damy1_0_Px = -5000
        ch_Teki1_1_Robo_Damy1_0_Py = 5000
        ch_Teki1_1_Robo_Damy1_0_Dx = 0
        ch_Teki1_1_Robo_Damy1_0_Dy = 0
        ch_Teki1_1_Robo_Damy1_0_Active = 0
    End Sub

    Private Sub PutTeki1_1_Robo_Damy1_0()
        If m_Back_No = 2 Then
            If ch_Teki1_1_Robo_Damy1_0_Active = 0 Then
                ch_Teki1_1_Robo_Damy1_0_Px = B640 / 2 + WG
                ch_Teki1_1_Robo_Damy1_0_Py = -600
                ch_Teki1_1_Robo_Damy1_0_Dx = 2
                ch_Teki1_1_Robo_Damy1_0_Dy = 2
                ch_Teki1_1_Robo_Damy1_0_Active = 1
            End If
        End If
    End Sub

    Private Sub MoveTeki1_1_Robo_Damy1_0()
        If m_Back_No = 2 Then
            If ch_Teki1_1_Robo_Damy1_0_Active = 1 Then
                ch_Teki1_1_Robo_Damy1_0_Px += ch_Teki1_1_Robo_Damy1_0_Dx * Math.Cos(90 * Math.PI / 180)
                ch_Teki1_1_Robo_Damy1_0_Py += ch_Teki1_1_Robo_Damy1_0_Dy * Math.Sin(90 * Math.PI / 180)

                ' The angle here is -2 times m_GameTime, so these parts turn the opposite way from
                ' slots 42 and 43. If this anchor and the Robo_Damy0_0 anchor were put on the same
                ' call, slot 44 mirrors slot 42, and slot 45 mirrors slot 43, across the
                ' horizontal line through the shared anchor.
                If ch_Teki1_1_Active(44) = 1 Then
                    ch_Teki1_1_Px(44) = ch_Teki1_1_Robo_Damy1_0_Px + 310 * Math.Cos(-2 * m_GameTime * Math.PI / 180)
                    ch_Teki1_1_Py(44) = ch_Teki1_1_Robo_Damy1_0_Py + 310 * Math.Sin(-2 * m_GameTime * Math.PI / 180)
                End If

                If ch_Teki1_1_Active(45) = 1 Then
                    ch_Teki1_1_Px(45) = ch_Teki1_1_Robo_Damy1_0_Px + 310 * Math.Cos((180 - 2 * m_GameTime) * Math.PI / 180)
                    ch_Teki1_1_Py(45) = ch_Teki1_1_Robo_Damy1_0_Py + 310 * Math.Sin((180 - 2 * m_GameTime) * Math.PI / 180)
                End If

                If ch_Teki1_1_Robo_Damy1_0_Px <= WG - 100 Or ch_Teki1_1_Robo_Damy1_0_Px >= WG + B640 + 70 Or _
                    ch_Teki1_1_Robo_Damy1_0_Py <= -800 Or ch_Teki1_1_Robo_Damy1_0_Py >= B720 + 800 Then
                    ch_Teki1_1_Robo_Damy1_0_Px = -5000
                    ch_Teki1_1_Robo_Damy1_0_Py = 5000
                    ch_Teki1_1_Robo_Damy1_0_Active = 0
                End If
            End If
        End If
    End Sub


    Private Sub InitTeki1_1_Robo_Damy2_0()
        ch_Teki1_1_Robo_Damy2_0_Px = -5000
        ch_Teki1_1_Robo_Damy2_0_Py = 5000
        ch_Teki1_1_Robo_Damy2_0_Dx = 0
        ch_Teki1_1_Robo_Damy2_0_Dy = 0
        ch_Teki1_1_Robo_Damy2_0_Active = 0
    End Sub

    Private Sub PutTeki1_1_Robo_Damy2_0()
        ' Spawns only on stage 3. MoveTeki1_1_Robo_Damy2_0 also acts only on stage 3.
        If m_Back_No = 3 Then
            If ch_Teki1_1_Robo_Damy2_0_Active = 0 Then
                ch_Teki1_1_Robo_Damy2_0_Px = B640 / 2 + WG
                ch_Teki1_1_Robo_Damy2_0_Py = -600
                ch_Teki1_1_Robo_Damy2_0_Dx = 2
                ch_Teki1_1_Robo_Damy2_0_Dy = 2
                ch_Teki1_1_Robo_Damy2_0_Active = 1
            End If
        End If
    End Sub

    Private Sub MoveTeki1_1_Robo_Damy2_0()
        If m_Back_No = 3 Then
            If ch_Teki1_1_Robo_Damy2_0_Active = 1 Then
                ch_Teki1_1_Robo_Damy2_0_Px += ch_Teki1_1_Robo_Damy2_0_Dx * Math.Cos(90 * Math.PI / 180)
                ch_Teki1_1_Robo_Damy2_0_Py += ch_Teki1_1_Robo_Damy2_0_Dy * Math.Sin(90 * Math.PI / 180)

                ' Four parts sit on a wider circle of radius 330, spaced 90 degrees apart, and
                ' turn in the negative direction. Example: at m_GameTime = 45 the angle for slot
                ' 37 is -90 degrees, giving (Px, Py - 330), while slot 38 is at 0 degrees, giving
                ' (Px + 330, Py).
                If ch_Teki1_1_Active(37) = 1 Then
                    ch_Teki1_1_Px(37) = ch_Teki1_1_Robo_Damy2_0_Px + 330 * Math.Cos(-2 * m_GameTime * Math.PI / 180)
                    ch_Teki1_1_Py(37) = ch_Teki1_1_Robo_Damy2_0_Py + 330 * Math.Sin(-2 * m_GameTime * Math.PI / 180)
                End If

                If ch_Teki1_1_Active(38) = 1 Then
                    ch_Teki1_1_Px(38) = ch_Teki1_1_Robo_Damy2_0_Px + 330 * Math.Cos((90 - 2 * m_GameTime) * Math.PI / 180)
                    ch_Teki1_1_Py(38) = ch_Teki1_1_Robo_Damy2_0_Py + 330 * Math.Sin((90 - 2 * m_GameTime) * Math.PI / 180)
                End If

                If ch_Teki1_1_Active(39) = 1 Then
                    ch_Teki1_1_Px(39) = ch_Teki1_1_Robo_Damy2_0_Px + 330 * Math.Cos((180 - 2 * m_GameTime) * Math.PI / 180)
                    ch_Teki1_1_Py(39) = ch_Teki1_1_Robo_Damy2_0_Py + 330 * Math.Sin((180 - 2 * m_GameTime) * Math.PI / 180)
                End If

                If ch_Teki1_1_Active(40) = 1 Then
                    ch_Teki1_1_Px(40) = ch_Teki1_1_Robo_Damy2_0_Px + 330 * Math.Cos((270 - 2 * m_GameTime) * Math.PI / 180)
                    ch_Teki1_1_Py(40) = ch_Teki1_1_Robo_Damy2_0_Py + 330 * Math.Sin((270 - 2 * m_GameTime) * Math.PI / 180)
                End If

                If ch_Teki1_1_Robo_Damy2_0_Px <= WG - 100 Or ch_Teki1_1_Robo_Damy2_0_Px >= WG + B640 + 70 Or _
                    ch_Teki1_1_Robo_Damy2_0_Py <= -800 Or ch_Teki1_1_Robo_Damy2_0_Py >= B720 + 800 Then
                    ch_Teki1_1_Robo_Damy2_0_Px = -5000
                    ch_Teki1_1_Robo_Damy2_0_Py = 5000
                    ch_Teki1_1_Robo_Damy2_0_Active = 0
                End If
            End If
        End If
    End Sub



    ''' <summary>
    ''' Clears all 65 slots, 0 to 64, so each ch_Teki1_1_* array must hold at least 65 entries or
    ''' the loop throws IndexOutOfRangeException. Acnt1_1 and Acn1_1 are not reset here; PutTeki1_1p
    ''' zeroes them when a slot is spawned.
    ''' </summary>
    Private Sub InitTeki1_1()

        Dim i As Integer

        '敵キャラクター１－１の初期化
        For i = 0 To 64
            ' Parks the slot off-field. With B640 = 640 and WG = 0, x is (640 - 30) / 2 = 305. A y
            ' of -8550 is far beyond the -800 bound the anchors use, and Active 0 keeps every
            ' anchor from moving the slot.
            ch_Teki1_1_Px(i) = (B640 - 30) / 2 + WG
            ch_Teki1_1_Py(i) = -8550
            ch_Teki1_1_Dx(i) = 0
            ch_Teki1_1_Dy(i) = 0
            ' BonBon and BonBon_Cnt are cleared together with Active, so a reused slot starts with
            ' no leftover value from an earlier life.
            ch_Teki1_1_BonBon(i) = 0
            ch_Teki1_1_BonBon_Cnt(i) = 0
            ch_Teki1_1_Active(i) = 0

            ch_Teki1_1_Mrt1_1(i) = 0
            ch_Teki1_1_Mr1_1(i) = 0
            ch_Teki1_1_Mrt1_2(i) = 0
            ch_Teki1_1_Mr1_2(i) = 0
            ch_Teki1_1_Mrt1_3(i) = 0
            ch_Teki1_1_Mr1_3(i) = 0

            ch_Teki1_1_Drt1_1(i) = 0
            ch_Teki1_1_Dr1_1(i) = 0

            '敵キャラクター１－１パーツ作成

            'パーツ作成－ループ１
            ch_Teki1_1_Drt1_1(i) = 0
            ch_Teki1_1_Dr1_1(i) = 0

            'パーツ作成－ループ２
            ch_Teki1_1_Rt1_1(i) = 0
            ch_Teki1_1_Rot1_1(i) = 0

            'パーツ作成－ループ３
            ch_Teki1_1_Rt1_2(i) = 0
            ch_Teki1_1_Rot1_2(i) = 0

            'パーツ作成－ループ４
            ch_Teki1_1_Rt1_3(i) = 0
            ch_Teki1_1_Rot1_3(i) = 0

            'パーツ作成－ループ５～
            ch_Teki1_1_Rt1_4(i) = 0
            ch_Teki1_1_Rt1_5(i) = 0
            ch_Teki1_1_Rt1_6(i) = 0
            ch_Teki1_1_Rt1_7(i) = 0
            ch_Teki1_1_Rt1_8(i) = 0
            ch_Teki1_1_Rt1_9(i) = 0
            ch_Teki1_1_Rt1_10(i) = 0

            ch_Teki1_1_Sxyt1_1(i) = 0
            ch_Teki1_1_Sx1_1(i) = 0
            ch_Teki1_1_Sx1_2(i) = 0
            ch_Teki1_1_Sy1_1(i) = 0
            ch_Teki1_1_Sy1_2(i) = 0


            ch_Teki1_1_BkfCt1_1(i) = 0
            ch_Teki1_1_BkfCnt1_1(i) = 0

        Next

    End Sub

    ''' <summary>
    ''' Resets one slot to the same parked, inactive state as one pass of the InitTeki1_1 loop.
    ''' ti1_1 must be a valid index into the shared arrays. Acnt1_1 and Acn1_1 are left unchanged.
    ''' </summary>
    Private Sub InitTeki1_1p(ByVal ti1_1 As Integer)

        ch_Teki1_1_Px(ti1_1) = (B640 - 30) / 2 + WG
        ch_Teki1_1_Py(ti1_1) = -8550
        ch_Teki1_1_Dx(ti1_1) = 0
        ch_Teki1_1_Dy(ti1_1) = 0
        ch_Teki1_1_BonBon(ti1_1) = 0
        ch_Teki1_1_BonBon_Cnt(ti1_1) = 0
        ch_Teki1_1_Active(ti1_1) = 0

        '敵キャラクター１－１パーツ作成

        'パーツ作成－ループ１
        ch_Teki1_1_Mrt1_1(ti1_1) = 0
        ch_Teki1_1_Mr1_1(ti1_1) = 0

        'パーツ作成－ループ２
        ch_Teki1_1_Mrt1_2(ti1_1) = 0
        ch_Teki1_1_Mr1_2(ti1_1) = 0

        'パーツ作成－ループ３
        ch_Teki1_1_Mrt1_3(ti1_1) = 0
        ch_Teki1_1_Mr1_3(ti1_1) = 0


        'パーツ作成－ループ４
        ch_Teki1_1_Drt1_1(ti1_1) = 0
        ch_Teki1_1_Dr1_1(ti1_1) = 0

        '再設定
        'パーツ作成－ループ１
        ch_Teki1_1_Drt1_1(ti1_1) = 0
        ch_Teki1_1_Dr1_1(ti1_1) = 0

        'パーツ作成－ループ２
        ch_Teki1_1_Rt1_1(ti1_1) = 0
        ch_Teki1_1_Rot1_1(ti1_1) = 0

        'パーツ作成－ループ３
        ch_Teki1_1_Rt1_2(ti1_1) = 0
        ch_Teki1_1_Rot1_2(ti1_1) = 0

        'パーツ作成－ループ４
        ch_Teki1_1_Rt1_3(ti1_1) = 0
        ch_Teki1_1_Rot1_3(ti1_1) = 0


        '======================================================

        'パーツ作成－ループ５～
        ch_Teki1_1_Rt1_4(ti1_1) = 0
        ch_Teki1_1_Rt1_5(ti1_1) = 0
        ch_Teki1_1_Rt1_6(ti1_1) = 0
        ch_Teki1_1_Rt1_7(ti1_1) = 0
        ch_Teki1_1_Rt1_8(ti1_1) = 0
        ch_Teki1_1_Rt1_9(ti1_1) = 0
        ch_Teki1_1_Rt1_10(ti1_1) = 0

        ch_Teki1_1_Sxyt1_1(ti1_1) = 0
        ch_Teki1_1_Sx1_1(ti1_1) = 0
        ch_Teki1_1_Sx1_2(ti1_1) = 0
        ch_Teki1_1_Sy1_1(ti1_1) = 0
        ch_Teki1_1_Sy1_2(ti1_1) = 0


        ch_Teki1_1_BkfCt1_1(ti1_1) = 0
        ch_Teki1_1_BkfCnt1_1(ti1_1) = 0

    End Sub

    ''' <summary>
    ''' Spawns a part into slot ti1_1 at (PUT_PX, PUT_PY) with velocity (ADD_DX, ADD_DY). Unlike the
    ''' anchor Put methods, it checks no stage. All coordinates arrive as Integer, so callers must
    ''' round fractional positions before passing them.
    ''' </summary>
    Private Sub PutTeki1_1p(ByVal ti1_1 As Integer, ByVal PUT_PX As Integer, ByVal PUT_PY As Integer, ByVal ADD_DX As Integer, ByVal ADD_DY As Integer)

        ' A slot that is already active is left untouched, and the caller gets no signal. Calling
        ' it twice on one slot does not restart the part.
        If ch_Teki1_1_Active(ti1_1) = 0 Then

            ' If an active anchor owns this slot on the current stage, its next Move overwrites
            ' this position with a point on its circle, so PUT_PX and PUT_PY matter only for slots
            ' that no anchor drives.
            ch_Teki1_1_Px(ti1_1) = PUT_PX
            ch_Teki1_1_Py(ti1_1) = PUT_PY
            ch_Teki1_1_Dx(ti1_1) = ADD_DX
            ch_Teki1_1_Dy(ti1_1) = ADD_DY

            ch_Teki1_1_Mrt1_1(ti1_1) = 0
            ch_Teki1_1_Mr1_1(ti1_1) = 0
            ch_Teki1_1_Mrt1_2(ti1_1) = 0
            ch_Teki1_1_Mr1_2(ti1_1) = 0
            ch_Teki1_1_Mrt1_3(ti1_1) = 0
            ch_Teki1_1_Mr1_3(ti1_1) = 0

            '敵キャラクター１－１パーツ作成

            'パーツ作成－ループ１
            ch_Teki1_1_Drt1_1(ti1_1) = 0
            ch_Teki1_1_Dr1_1(ti1_1) = 0

            'パーツ作成－ループ２
            ch_Teki1_1_Rt1_1(ti1_1) = 0
            ch_Teki1_1_Rot1_1(ti1_1) = 0

            'パーツ作成－ループ３
            ch_Teki1_1_Rt1_2(ti1_1) = 0
            ch_Teki1_1_Rot1_2(ti1_1) = 0

            'パーツ作成－ループ４
            ch_Teki1_1_Rt1_3(ti1_1) = 0
            ch_Teki1_1_Rot1_3(ti1_1) = 0


            'パーツ作成－ループ５～
            ch_Teki1_1_Rt1_4(ti1_1) = 0
            ch_Teki1_1_Rt1_5(ti1_1) = 0
            ch_Teki1_1_Rt1_6(ti1_1) = 0
            ch_Teki1_1_Rt1_7(ti1_1) = 0
            ch_Teki1_1_Rt1_8(ti1_1) = 0
            ch_Teki1_1_Rt1_9(ti1_1) = 0
            ch_Teki1_1_Rt1_10(ti1_1) = 0

            ch_Teki1_1_Sxyt1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_2(ti1_1) = 0
            ch_Teki1_1_Sy1_1(ti1_1) = 0
            ch_Teki1_1_Sy1_2(ti1_1) = 0


            ch_Teki1_1_BkfCt1_1(ti1_1) = 0
            ch_Teki1_1_BkfCnt1_1(ti1_1) = 0

            ' Acnt1_1 and Acn1_1 are zeroed only here, not in either Init method. A spawn is
            ' therefore the only place where these counters start over.
            ch_Teki1_1_Acnt1_1(ti1_1) = 0
            ch_Teki1_1_Acn1_1(ti1_1) = 0

            ch_Teki1_1_BonBon(ti1_1) = 0
            ch_Teki1_1_BonBon_Cnt(ti1_1) = 0

            ' Active is set last, after every counter and position for the slot has been written,
            ' so the part becomes visible to the anchors' Move methods with fresh state.
            ch_Teki1_1_Active(ti1_1) = 1

        End If


    End Sub
    '////////////////////////////////////////////////////////////////////////////////////////////////////////////////
#End Region

End Class
