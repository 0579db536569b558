' Drives enemy fire on background 3 and resets the item tables. Put_Teki1_1_Tama_No3 works through
' a fixed sequence of bullet patterns. For each pattern it loops over chosen enemy indices and
' checks the shared clock m_GameTime and the enemy's entries in ch_Teki1_1_Px and ch_Teki1_1_Py.
' It calls the pattern's Set routine for each enemy that passes, then calls that pattern's Move
' routine once. InitItem1_1 separately puts every slot of the 65 by 9 item arrays into one
' starting state. Option Strict Off lets these comparisons and assignments use implicit
' conversions, whatever the element types of the arrays.
Option Strict Off
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Item1_1"

#End Region

#Region "Item1_1"
#End Region

    ''' <summary>
    ''' Takes no arguments and returns nothing. All of its input comes from m_Back_No, m_GameTime,
    ''' B720, B640, WG and the enemy position arrays. Every test uses the same clock range of 500 to
    ''' 5200 inclusive. Outside that range no Set call is made, but the Move calls still run while
    ''' m_Back_No is 3.
    ''' </summary>
    Private Sub Put_Teki1_1_Tama_No3()

        ' For any other value of m_Back_No the whole body is skipped, Move calls included. On
        ' other backgrounds nothing in this routine runs.
        If (m_Back_No = 3) Then
            ' Only enemies 41 to 44 are candidates for this first pattern. Enemy 45 is not tested
            ' here, even when it is inside the band.
            For I As Integer = 41 To 44
                ' VB's And does not short-circuit, so Py(I) is read even when the time check
                ' fails. The game time window is 500 to 5200 inclusive. With B720 = 720 the
                ' vertical band is 100 to 620.
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= B720 - 100) Then
                    ' Called once per qualifying enemy in each pass. If all four enemies are in
                    ' the band, this pass makes four Set calls before the single Move call below.
                    SetTeki1_1_C_V1_Val0_0_0(I)
                End If
            Next
            ' Move follows the Set loop in every pass, including passes where no enemy qualified.
            ' Every pattern in this routine keeps this Set-then-Move order.
            MoveTeki1_1_C_V1_Val0_0_0()

            ' This pattern is fed by two loops, enemies 41 to 44 and then enemy 56. Both loops
            ' call the same Set routine before the one Move call that follows them.
            For I1 As Integer = 41 To 44
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(I1) >= 100 And ch_Teki1_1_Py(I1) <= B720 - 100) Then
                    SetTeki1_1_C_V2_Val0_0_0(I1)
                End If
            Next
            ' A loop from 56 To 56 runs exactly once, with I2 = 56. The same form is used
            ' throughout for enemy 56 alone.
            For I2 As Integer = 56 To 56
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(I2) >= 100 And ch_Teki1_1_Py(I2) <= B720 - 100) Then
                    SetTeki1_1_C_V2_Val0_0_0(I2)
                End If
            Next
            MoveTeki1_1_C_V2_Val0_0_0()

            ' The band is the same as in the loops above, but the range now reaches 45, so enemy
            ' 45 gets this variant.
            For I1 As Integer = 41 To 45
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(I1) >= 100 And ch_Teki1_1_Py(I1) <= B720 - 100) Then
                    SetTeki1_1_C_V2_Val1_0_0(I1)
                End If
            Next
            MoveTeki1_1_C_V2_Val1_0_0()

            ' This band is narrower than the others. With B720 = 720 it is 160 to 560, and it is
            ' empty whenever B720 is below 320.
            For I As Integer = 0 To 35
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(I) >= 160 And ch_Teki1_1_Py(I) <= B720 - 160) Then
                    SetTeki1_1_C_V3_Val0_0_0(I)
                End If
            Next
            MoveTeki1_1_C_V3_Val0_0_0()

            ' Each L and R pair is set from one shared test. In a given pass an enemy starts both
            ' the left and right pattern, or neither.
            For I As Integer = 20 To 24
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= B720 - 100) Then
                    SetTeki1_1_C_L_V3_Val0_0_0(I)
                    SetTeki1_1_C_R_V3_Val0_0_0(I)
                End If
            Next
            ' Enemies 25 to 27 fall in neither this range nor 20 to 24, so they never get this
            ' pattern.
            For I1 As Integer = 28 To 35
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(I1) >= 100 And ch_Teki1_1_Py(I1) <= B720 - 100) Then
                    SetTeki1_1_C_L_V3_Val0_0_0(I1)
                    SetTeki1_1_C_R_V3_Val0_0_0(I1)
                End If
            Next
            For I2 As Integer = 41 To 45
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(I2) >= 100 And ch_Teki1_1_Py(I2) <= B720 - 100) Then
                    SetTeki1_1_C_L_V3_Val0_0_0(I2)
                    SetTeki1_1_C_R_V3_Val0_0_0(I2)
                End If
            Next
            For I3 As Integer = 56 To 56
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(I3) >= 100 And ch_Teki1_1_Py(I3) <= B720 - 100) Then
                    SetTeki1_1_C_L_V3_Val0_0_0(I3)
                    SetTeki1_1_C_R_V3_Val0_0_0(I3)
                End If
            Next
            ' The left Move runs before the right Move. Both run on every pass, whichever enemies
            ' qualified.
            MoveTeki1_1_C_L_V3_Val0_0_0()
            MoveTeki1_1_C_R_V3_Val0_0_0()

            For I As Integer = 44 To 45
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= B720 - 100) Then
                    SetTeki1_1_C_L_V3_Val1_0_0(I)
                    SetTeki1_1_C_R_V3_Val1_0_0(I)
                End If
            Next
            MoveTeki1_1_C_L_V3_Val1_0_0()
            MoveTeki1_1_C_R_V3_Val1_0_0()

            ' The arm pattern goes to enemies 36 to 40, 45 and 56. Enemies 41 to 44 are not
            ' included.
            For I As Integer = 36 To 40
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(I) >= 100 And ch_Teki1_1_Py(I) <= B720 - 100) Then
                    SetTeki1_1_Arm_L_V5_Val0_0_0(I)
                    SetTeki1_1_Arm_R_V5_Val0_0_0(I)
                End If
            Next
            For I1 As Integer = 45 To 45
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(I1) >= 100 And ch_Teki1_1_Py(I1) <= B720 - 100) Then
                    SetTeki1_1_Arm_L_V5_Val0_0_0(I1)
                    SetTeki1_1_Arm_R_V5_Val0_0_0(I1)
                End If
            Next
            For I2 As Integer = 56 To 56
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(I2) >= 100 And ch_Teki1_1_Py(I2) <= B720 - 100) Then
                    SetTeki1_1_Arm_L_V5_Val0_0_0(I2)
                    SetTeki1_1_Arm_R_V5_Val0_0_0(I2)
                End If
            Next
            MoveTeki1_1_Arm_L_V5_Val0_0_0()
            MoveTeki1_1_Arm_R_V5_Val0_0_0()

            ' For the YW pattern, the lower y bound depends on the group: 150 for enemies 28 to
            ' 40, 120 for 41 to 43 and 140 for 44 and 45. The x window and the upper bound are the
            ' same for all groups.
            For I As Integer = 28 To 35
                ' With WG = 0 and B640 = 640 the horizontal window is 10 to 630. The vertical band
                ' runs past B720 by 100, so enemies low on the screen still fire.
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 10 + WG And ch_Teki1_1_Px(I) <= B640 - 10 + WG And ch_Teki1_1_Py(I) >= 150 And ch_Teki1_1_Py(I) <= B720 + 100) Then
                    SetTeki1_1_YW_V2_Val0_0_0(I)
                End If
            Next
            For I2 As Integer = 36 To 40
                ' Both x bounds shift by WG, so the window always has width B640 - 20. For B640 =
                ' 640 and WG = 32 it would run from 42 to 662.
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(I2) >= 10 + WG And ch_Teki1_1_Px(I2) <= B640 - 10 + WG And ch_Teki1_1_Py(I2) >= 150 And ch_Teki1_1_Py(I2) <= B720 + 100) Then
                    SetTeki1_1_YW_V2_Val0_0_0(I2)
                End If
            Next
            For I3 As Integer = 41 To 43
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(I3) >= 10 + WG And ch_Teki1_1_Px(I3) <= B640 - 10 + WG And ch_Teki1_1_Py(I3) >= 120 And ch_Teki1_1_Py(I3) <= B720 + 100) Then
                    SetTeki1_1_YW_V2_Val0_0_0(I3)
                End If
            Next
            For I4 As Integer = 44 To 45
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(I4) >= 10 + WG And ch_Teki1_1_Px(I4) <= B640 - 10 + WG And ch_Teki1_1_Py(I4) >= 140 And ch_Teki1_1_Py(I4) <= B720 + 100) Then
                    SetTeki1_1_YW_V2_Val0_0_0(I4)
                End If
            Next
            MoveTeki1_1_YW_V2_Val0_0_0()

            ' Enemies 10 to 19 and 25 to 35 must be at y 160 or more, while 41 to 45 and 56
            ' qualify from y 120. All four groups share the upper bound B720 - 100.
            For I As Integer = 10 To 19
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(I) >= 160 And ch_Teki1_1_Py(I) <= B720 - 100) Then
                    SetTeki1_1_V36_Val0_0_0(I)
                End If
            Next
            For I1 As Integer = 25 To 35
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(I1) >= 160 And ch_Teki1_1_Py(I1) <= B720 - 100) Then
                    SetTeki1_1_V36_Val0_0_0(I1)
                End If
            Next
            For I2 As Integer = 41 To 45
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(I2) >= 120 And ch_Teki1_1_Py(I2) <= B720 - 100) Then
                    SetTeki1_1_V36_Val0_0_0(I2)
                End If
            Next
            For I3 As Integer = 56 To 56
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(I3) >= 120 And ch_Teki1_1_Py(I3) <= B720 - 100) Then
                    SetTeki1_1_V36_Val0_0_0(I3)
                End If
            Next
            MoveTeki1_1_V36_Val0_0_0()
            ' This pattern advances through two Move routines in a row. The second one has no
            ' matching Set call anywhere in this method.
            MoveTeki1_1_V36_Val0_0_1() ' add Ver1_1_4

            ' The two Hou patterns below go to enemy 56 alone, using the standard band of 100 to
            ' B720 - 100.
            For I3 As Integer = 56 To 56
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(I3) >= 100 And ch_Teki1_1_Py(I3) <= B720 - 100) Then
                    SetTeki1_1_Hou_L_V3_Val0_0_0(I3)
                    SetTeki1_1_Hou_R_V3_Val0_0_0(I3)
                End If
            Next
            MoveTeki1_1_Hou_L_V3_Val0_0_0()
            MoveTeki1_1_Hou_R_V3_Val0_0_0()

            For I1 As Integer = 56 To 56
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Py(I1) >= 100 And ch_Teki1_1_Py(I1) <= B720 - 100) Then
                    SetTeki1_1_Hou_L_V3_Val1_0_0(I1)
                    SetTeki1_1_Hou_R_V3_Val1_0_0(I1)
                End If
            Next
            MoveTeki1_1_Hou_L_V3_Val1_0_0()
            MoveTeki1_1_Hou_R_V3_Val1_0_0()

            For I As Integer = 0 To 35
                ' Both windows apply. With B720 = 720 and WG = 0 the enemy must be within x 10 to
                ' 630 and y 160 to 560.
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 10 + WG And ch_Teki1_1_Px(I) <= B640 - 10 + WG And ch_Teki1_1_Py(I) >= 160 And ch_Teki1_1_Py(I) <= B720 - 160) Then
                    SetTeki1_1_V18_108_En_C_Val0_0_0(I)
                End If
            Next
            ' These enemies use the same x window and upper bound as the loop above but start at y
            ' 120 instead of 160. With B720 = 720 that gives y 120 to 560.
            For I1 As Integer = 41 To 45
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(I1) >= 10 + WG And ch_Teki1_1_Px(I1) <= B640 - 10 + WG And ch_Teki1_1_Py(I1) >= 120 And ch_Teki1_1_Py(I1) <= B720 - 160) Then
                    SetTeki1_1_V18_108_En_C_Val0_0_0(I1)
                End If
            Next
            For I2 As Integer = 56 To 56
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(I2) >= 10 + WG And ch_Teki1_1_Px(I2) <= B640 - 10 + WG And ch_Teki1_1_Py(I2) >= 120 And ch_Teki1_1_Py(I2) <= B720 - 160) Then
                    SetTeki1_1_V18_108_En_C_Val0_0_0(I2)
                End If
            Next
            MoveTeki1_1_V18_108_En_C_Val0_0_0()

            ' The L and R variants allow y down to B720 - 100, lower than the C variant's B720 -
            ' 160. For B720 = 720 they fire from 120 to 620.
            For I As Integer = 36 To 40
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 10 + WG And ch_Teki1_1_Px(I) <= B640 - 10 + WG And ch_Teki1_1_Py(I) >= 120 And ch_Teki1_1_Py(I) <= B720 - 100) Then
                    SetTeki1_1_V18_108_En_L_Val0_0_0(I)
                    SetTeki1_1_V18_108_En_R_Val0_0_0(I)
                End If
            Next
            For I1 As Integer = 44 To 45
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(I1) >= 10 + WG And ch_Teki1_1_Px(I1) <= B640 - 10 + WG And ch_Teki1_1_Py(I1) >= 120 And ch_Teki1_1_Py(I1) <= B720 - 100) Then
                    SetTeki1_1_V18_108_En_L_Val0_0_0(I1)
                    SetTeki1_1_V18_108_En_R_Val0_0_0(I1)
                End If
            Next
            For I2 As Integer = 56 To 56
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(I2) >= 10 + WG And ch_Teki1_1_Px(I2) <= B640 - 10 + WG And ch_Teki1_1_Py(I2) >= 120 And ch_Teki1_1_Py(I2) <= B720 - 100) Then
                    SetTeki1_1_V18_108_En_L_Val0_0_0(I2)
                    SetTeki1_1_V18_108_En_R_Val0_0_0(I2)
                End If
            Next
            MoveTeki1_1_V18_108_En_L_Val0_0_0()
            MoveTeki1_1_V18_108_En_R_Val0_0_0()

            ' Enemies 36 to 40 face the same test, x 10 + WG to B640 - 10 + WG and y 150 to B720 +
            ' 100, here and in the three later blocks that use this range of indices.
            For I As Integer = 36 To 40
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 10 + WG And ch_Teki1_1_Px(I) <= B640 - 10 + WG And ch_Teki1_1_Py(I) >= 150 And ch_Teki1_1_Py(I) <= B720 + 100) Then
                    SetTeki1_1_YW_BW_V2_Val0_0_0(I)
                End If
            Next
            MoveTeki1_1_YW_BW_V2_Val0_0_0()

            For I As Integer = 36 To 40
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 10 + WG And ch_Teki1_1_Px(I) <= B640 - 10 + WG And ch_Teki1_1_Py(I) >= 150 And ch_Teki1_1_Py(I) <= B720 + 100) Then
                    SetTeki1_1_Setuno_L_V3_Val0_0_0(I)
                    SetTeki1_1_Setuno_R_V3_Val0_0_0(I)
                End If
            Next
            MoveTeki1_1_Setuno_L_V3_Val0_0_0()
            MoveTeki1_1_Setuno_R_V3_Val0_0_0()

            For I As Integer = 36 To 40
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 10 + WG And ch_Teki1_1_Px(I) <= B640 - 10 + WG And ch_Teki1_1_Py(I) >= 150 And ch_Teki1_1_Py(I) <= B720 + 100) Then
                    ' Left is set before right, matching the order of the Move calls after the
                    ' loop.
                    SetTeki1_1_Setuno_Hou_L_V3_Val0_0_0(I) ' add Ver1_1_4
                    SetTeki1_1_Setuno_Hou_R_V3_Val0_0_0(I)
                End If
            Next
            MoveTeki1_1_Setuno_Hou_L_V3_Val0_0_0()
            MoveTeki1_1_Setuno_Hou_R_V3_Val0_0_0()

            ' Enemy 56 gets variant 0 of this pattern. Enemies 36 to 40 get variant 1 in the next
            ' block, which has its own Move call.
            For I As Integer = 56 To 56
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 10 + WG And ch_Teki1_1_Px(I) <= B640 - 10 + WG And ch_Teki1_1_Py(I) >= 150 And ch_Teki1_1_Py(I) <= B720 + 100) Then
                    SetTeki1_1_BW_Setuno_V2_Val0_0_0(I)
                End If
            Next
            MoveTeki1_1_BW_Setuno_V2_Val0_0_0()

            For I As Integer = 36 To 40
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 10 + WG And ch_Teki1_1_Px(I) <= B640 - 10 + WG And ch_Teki1_1_Py(I) >= 150 And ch_Teki1_1_Py(I) <= B720 + 100) Then
                    SetTeki1_1_BW_Setuno_V2_Val1_0_0(I)
                End If
            Next
            MoveTeki1_1_BW_Setuno_V2_Val1_0_0()

            For I As Integer = 0 To 35
                ' With a lower bound of 180 and an upper bound of B720 - 220, this band is empty
                ' unless B720 is at least 400. For B720 = 720 it is 180 to 500.
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 10 + WG And ch_Teki1_1_Px(I) <= B640 - 10 + WG And ch_Teki1_1_Py(I) >= 180 And ch_Teki1_1_Py(I) <= B720 - 220) Then
                    SetTeki1_1_BW_V2_Val0_0_0(I)
                End If
            Next
            For I1 As Integer = 41 To 45
                ' Enemies 41 to 45 use a different band for the same pattern, from 140 down to
                ' B720 + 100.
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(I1) >= 10 + WG And ch_Teki1_1_Px(I1) <= B640 - 10 + WG And ch_Teki1_1_Py(I1) >= 140 And ch_Teki1_1_Py(I1) <= B720 + 100) Then
                    SetTeki1_1_BW_V2_Val0_0_0(I1)
                End If
            Next
            MoveTeki1_1_BW_V2_Val0_0_0()

            ' Variants 1 and 2 of this pattern go only to enemies 44 and 45. They use the same 140
            ' to B720 + 100 band as the 41 to 45 loop above.
            For I As Integer = 44 To 45
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 10 + WG And ch_Teki1_1_Px(I) <= B640 - 10 + WG And ch_Teki1_1_Py(I) >= 140 And ch_Teki1_1_Py(I) <= B720 + 100) Then
                    SetTeki1_1_BW_V2_Val1_0_0(I)
                End If
            Next
            MoveTeki1_1_BW_V2_Val1_0_0()

            For I As Integer = 44 To 45
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 10 + WG And ch_Teki1_1_Px(I) <= B640 - 10 + WG And ch_Teki1_1_Py(I) >= 140 And ch_Teki1_1_Py(I) <= B720 + 100) Then
                    SetTeki1_1_BW_V2_Val2_0_0(I)
                End If
            Next
            MoveTeki1_1_BW_V2_Val2_0_0()

            For I As Integer = 56 To 56
                ' Only enemy 56 fires here, and only once it is at y 320 or lower, down to B720 +
                ' 100.
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 10 + WG And ch_Teki1_1_Px(I) <= B640 - 10 + WG And ch_Teki1_1_Py(I) >= 320 And ch_Teki1_1_Py(I) <= B720 + 100) Then
                    SetTeki1_1_BW_L_V3_Val0_0_0(I)
                    SetTeki1_1_BW_R_V3_Val0_0_0(I)
                End If
            Next
            ' Enemy 56 has three BW blocks. They run in the order V3 variant 0, V3 variant 1, then
            ' V5, each with its own left and right Move pair.
            MoveTeki1_1_BW_L_V3_Val0_0_0()
            MoveTeki1_1_BW_R_V3_Val0_0_0()

            For I1 As Integer = 56 To 56
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(I1) >= 10 + WG And ch_Teki1_1_Px(I1) <= B640 - 10 + WG And ch_Teki1_1_Py(I1) >= 320 And ch_Teki1_1_Py(I1) <= B720 + 100) Then
                    SetTeki1_1_BW_L_V3_Val1_0_0(I1)
                    SetTeki1_1_BW_R_V3_Val1_0_0(I1)
                End If
            Next
            MoveTeki1_1_BW_L_V3_Val1_0_0()
            MoveTeki1_1_BW_R_V3_Val1_0_0()

            For I As Integer = 56 To 56
                If (m_GameTime >= 500 And m_GameTime <= 5200 And ch_Teki1_1_Px(I) >= 10 + WG And ch_Teki1_1_Px(I) <= B640 - 10 + WG And ch_Teki1_1_Py(I) >= 320 And ch_Teki1_1_Py(I) <= B720 + 100) Then
                    SetTeki1_1_BW_L_V5_Val0_0_0(I)
                    SetTeki1_1_BW_R_V5_Val0_0_0(I)
                End If
            Next
            MoveTeki1_1_BW_L_V5_Val0_0_0()
            MoveTeki1_1_BW_R_V5_Val0_0_0()
        End If

    End Sub
    ''' <summary>
    ''' Loops i from 0 to 64 and j from 0 to 8. Every item array therefore needs at least those
    ''' bounds, or an IndexOutOfRangeException is thrown.
    ''' </summary>
    Private Sub InitItem1_1()
        Dim i As Integer, j As Integer
        For i = 0 To 64
            For j = 0 To 8
                ' Each slot starts at x -5550 and y 5550 with zero dx and dy. These are the same
                ' values for all 585 slots (65 times 9).
                ch_Item1_1_x(i, j) = -5550
                ch_Item1_1_y(i, j) = 5550
                ch_Item1_1_dx(i, j) = 0
                ch_Item1_1_dy(i, j) = 0
                ' The four counters added here are zeroed in the same pass as the older fields, so
                ' each slot starts with all of its counters at 0.
                ch_Item1_1_cnt1_1(i, j) = 0 ' add Ver1_1_4
                ch_Item1_1_cn1_1(i, j) = 0 ' add Ver1_1_4
                ch_Item1_1_drt1_1(i, j) = 0 ' add Ver1_1_4
                ch_Item1_1_dr1_1(i, j) = 0 ' add Ver1_1_4
                ch_Item1_1_acnt(i, j) = 0
                ch_Item1_1_acn(i, j) = 0
                ' Both Active fields are set to 0 for every slot. Code that reads them after this
                ' call sees the same value everywhere.
                ch_Item1_1_Active(i, j) = 0
                ch_Item1_1_Active2(i, j) = 0 'add Ver1_1_4
            Next j
        Next i
        ' Set once, outside the loops, because it is a single value and not a per-slot array.
        ch_Item1_1_Jiki1_1_Speed = 0 ' add Ver1_1_4
    End Sub
End Class
