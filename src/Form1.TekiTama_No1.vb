' Each call runs the Teki1_1 pattern checks, but only while m_Back_No is 1. Patterns are handled
' one after another in a fixed order. For each pattern, fixed ranges of indices are walked, and
' that pattern's Set routine or routines are called for each index whose ch_Teki1_1 position lies
' inside the pattern's window, provided m_GameTime is between 500 and 5200 inclusive. The matching
' Move routine or routines are then called once. The Move calls sit outside the loops, so they run
' on every stage 1 call, even when the clock is outside the window or no index qualifies. State
' comes from m_GameTime, m_Back_No, the ch_Teki1_1_Px and ch_Teki1_1_Py arrays, B720, B640 and WG;
' all of them are read, and none is written here.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Takes no arguments and returns nothing. All input comes from state outside the method, and
    ''' every effect happens through the Set and Move routines it calls.
    ''' </summary>
    Private Sub Put_Teki1_1_Tama_No1()
        ' One counter serves every loop below. Each For statement resets it, so no value carries
        ' over from one pattern to the next.
        Dim xn As Integer
        ' For any other m_Back_No the whole body is skipped, including every Move call. Nothing at
        ' all happens for those stages.
        If m_Back_No = 1 Then
            ' The V1 Set is called for indices 28 to 30 here and for 56 in the next loop. No index
            ' reaches it twice in one pass.
            For xn = 28 To 30
                ' VB's And does not short-circuit, so Py(xn) is read even when the clock is
                ' outside 500 to 5200. Py must therefore always reach index 56, or this throws on
                ' any stage 1 call. Both bounds are inclusive. For example, with B720 at 720 an
                ' enemy fires while its y is 100 to 620.
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(xn) >= 100 And ch_Teki1_1_Py(xn) <= B720 - 100) Then
                    SetTeki1_1_C_V1_Val0_0_0(xn)
                End If
            Next
            ' A loop from 56 To 56 runs its body once, with xn at 56. This form is used for every
            ' single-enemy group below.
            For xn = 56 To 56
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(xn) >= 100 And ch_Teki1_1_Py(xn) <= B720 - 100) Then
                    SetTeki1_1_C_V1_Val0_0_0(xn)
                End If
            Next
            ' Move comes after both V1 Set loops. This means the calls made this pass are in place
            ' before Move runs.
            MoveTeki1_1_C_V1_Val0_0_0()

            ' V2 covers 28 to 37 and 41 to 43, skipping 38 to 40. Those three indices are used
            ' later by the Arm, Setuno and BW_Setuno groups.
            For xn = 28 To 37
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(xn) >= 100 And ch_Teki1_1_Py(xn) <= B720 - 100) Then
                    SetTeki1_1_C_V2_Val0_0_0(xn)
                End If
            Next
            For xn = 41 To 43
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(xn) >= 100 And ch_Teki1_1_Py(xn) <= B720 - 100) Then
                    SetTeki1_1_C_V2_Val0_0_0(xn)
                End If
            Next
            MoveTeki1_1_C_V2_Val0_0_0()

            ' V3 uses two windows. Indices 0 to 27 need y from 100, while 31 to 37 in the next
            ' loop accept y from -200. The ranges do not overlap, so each index gets at most one
            ' V3 Set per pass.
            For xn = 0 To 27
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(xn) >= 100 And ch_Teki1_1_Py(xn) <= B720 - 100) Then
                    SetTeki1_1_C_V3_Val0_0_0(xn)
                End If
            Next
            ' With B720 at 720, indices 31 to 37 pass for y from -200 to 620. This is a span of
            ' 820, compared with 520 for the other V3 indices.
            For xn = 31 To 37
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(xn) >= -200 And ch_Teki1_1_Py(xn) <= B720 - 100) Then
                    SetTeki1_1_C_V3_Val0_0_0(xn)
                End If
            Next
            MoveTeki1_1_C_V3_Val0_0_0()

            ' Each qualifying index gets the L Set and then the R Set under one test, so the two
            ' sides always start together. Both Moves follow after all three L/R loops.
            For xn = 0 To 15
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(xn) >= 100 And ch_Teki1_1_Py(xn) <= B720 - 100) Then
                    SetTeki1_1_C_L_V3_Val0_0_0(xn)
                    SetTeki1_1_C_R_V3_Val0_0_0(xn)
                End If
            Next
            For xn = 28 To 37
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(xn) >= 100 And ch_Teki1_1_Py(xn) <= B720 - 100) Then
                    SetTeki1_1_C_L_V3_Val0_0_0(xn)
                    SetTeki1_1_C_R_V3_Val0_0_0(xn)
                End If
            Next
            For xn = 56 To 56
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(xn) >= 100 And ch_Teki1_1_Py(xn) <= B720 - 100) Then
                    SetTeki1_1_C_L_V3_Val0_0_0(xn)
                    SetTeki1_1_C_R_V3_Val0_0_0(xn)
                End If
            Next
            ' L is moved before R, in the same order as the Set calls.
            MoveTeki1_1_C_L_V3_Val0_0_0()
            MoveTeki1_1_C_R_V3_Val0_0_0()

            ' Indices 11 to 15 and 31 to 37 already got the Val0 L/R pair above. Here they also
            ' get Val1, so on one pass such an index can reach both. Indices 41 to 43 reach only
            ' Val1.
            For xn = 11 To 15
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(xn) >= 100 And ch_Teki1_1_Py(xn) <= B720 - 100) Then
                    SetTeki1_1_C_L_V3_Val1_0_0(xn)
                    SetTeki1_1_C_R_V3_Val1_0_0(xn)
                End If
            Next
            For xn = 31 To 37
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(xn) >= 100 And ch_Teki1_1_Py(xn) <= B720 - 100) Then
                    SetTeki1_1_C_L_V3_Val1_0_0(xn)
                    SetTeki1_1_C_R_V3_Val1_0_0(xn)
                End If
            Next
            For xn = 41 To 43
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(xn) >= 100 And ch_Teki1_1_Py(xn) <= B720 - 100) Then
                    SetTeki1_1_C_L_V3_Val1_0_0(xn)
                    SetTeki1_1_C_R_V3_Val1_0_0(xn)
                End If
            Next
            MoveTeki1_1_C_L_V3_Val1_0_0()
            MoveTeki1_1_C_R_V3_Val1_0_0()

            ' V4, both plain and L/R, is reached only by enemy 56.
            For xn = 56 To 56
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(xn) >= 100 And ch_Teki1_1_Py(xn) <= B720 - 100) Then
                    SetTeki1_1_C_V4_Val0_0_0(xn)
                End If
            Next
            MoveTeki1_1_C_V4_Val0_0_0()

            For xn = 56 To 56
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(xn) >= 100 And ch_Teki1_1_Py(xn) <= B720 - 100) Then
                    SetTeki1_1_C_L_V4_Val0_0_0(xn)
                    SetTeki1_1_C_R_V4_Val0_0_0(xn)
                End If
            Next
            MoveTeki1_1_C_L_V4_Val0_0_0()
            MoveTeki1_1_C_R_V4_Val0_0_0()

            ' The L/R V5 pair is reached only by index 15.
            For xn = 15 To 15
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(xn) >= 100 And ch_Teki1_1_Py(xn) <= B720 - 100) Then
                    SetTeki1_1_C_L_V5_Val0_0_0(xn)
                    SetTeki1_1_C_R_V5_Val0_0_0(xn)
                End If
            Next
            MoveTeki1_1_C_L_V5_Val0_0_0()
            MoveTeki1_1_C_R_V5_Val0_0_0()

            ' The plain V5 Set takes 41 to 43, a different range from the L/R V5 pair above.
            For xn = 41 To 43
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(xn) >= 100 And ch_Teki1_1_Py(xn) <= B720 - 100) Then
                    SetTeki1_1_C_V5_Val0_0_0(xn)
                End If
            Next
            MoveTeki1_1_C_V5_Val0_0_0()

            ' Arm L/R is reached by 38 to 40 and by 56. It uses the same y band as the plain
            ' groups.
            For xn = 38 To 40
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(xn) >= 100 And ch_Teki1_1_Py(xn) <= B720 - 100) Then
                    SetTeki1_1_Arm_L_V5_Val0_0_0(xn)
                    SetTeki1_1_Arm_R_V5_Val0_0_0(xn)
                End If
            Next
            For xn = 56 To 56
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(xn) >= 100 And ch_Teki1_1_Py(xn) <= B720 - 100) Then
                    SetTeki1_1_Arm_L_V5_Val0_0_0(xn)
                    SetTeki1_1_Arm_R_V5_Val0_0_0(xn)
                End If
            Next
            MoveTeki1_1_Arm_L_V5_Val0_0_0()
            MoveTeki1_1_Arm_R_V5_Val0_0_0()

            ' Hou L/R is reached only by enemy 56.
            For xn = 56 To 56
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(xn) >= 100 And ch_Teki1_1_Py(xn) <= B720 - 100) Then
                    SetTeki1_1_Hou_L_V3_Val0_0_0(xn)
                    SetTeki1_1_Hou_R_V3_Val0_0_0(xn)
                End If
            Next
            MoveTeki1_1_Hou_L_V3_Val0_0_0()
            MoveTeki1_1_Hou_R_V3_Val0_0_0()

            For xn = 38 To 43
                ' This band adds an x test with WG on both ends and a y range that runs past B720
                ' by 100. Enemies near the bottom edge keep firing this pattern after they leave
                ' the 100 band used above.
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Px(xn) >= 10 + WG And ch_Teki1_1_Px(xn) <= B640 - 10 + WG And ch_Teki1_1_Py(xn) >= 150 And ch_Teki1_1_Py(xn) <= B720 + 100) Then
                    SetTeki1_1_YW_V2_Val0_0_0(xn)
                End If
            Next
            MoveTeki1_1_YW_V2_Val0_0_0()

            ' The V36 Set is reached by 8 to 15, 28 to 37, 41 to 43 and 56, with no overlap
            ' between ranges. This gives at most one call per index per pass.
            For xn = 8 To 15
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(xn) >= 100 And ch_Teki1_1_Py(xn) <= B720 - 100) Then
                    SetTeki1_1_V36_Val0_0_0(xn)
                End If
            Next
            For xn = 28 To 37
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(xn) >= 100 And ch_Teki1_1_Py(xn) <= B720 - 100) Then
                    SetTeki1_1_V36_Val0_0_0(xn)
                End If
            Next
            For xn = 41 To 43
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(xn) >= 100 And ch_Teki1_1_Py(xn) <= B720 - 100) Then
                    SetTeki1_1_V36_Val0_0_0(xn)
                End If
            Next
            For xn = 56 To 56
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Py(xn) >= 100 And ch_Teki1_1_Py(xn) <= B720 - 100) Then
                    SetTeki1_1_V36_Val0_0_0(xn)
                End If
            Next
            ' Two Move routines, Val0_0_0 and Val0_0_1, follow the single V36 Set routine. Both
            ' run on every stage 1 call.
            MoveTeki1_1_V36_Val0_0_0()
            MoveTeki1_1_V36_Val0_0_1()

            For xn = 0 To 37
                ' The x test keeps the enemy 10 in from each side, between 10 + WG and B640 - 10 +
                ' WG. The lower y bound of 80 lets these fire sooner than the groups that start at
                ' 100.
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Px(xn) >= 10 + WG And ch_Teki1_1_Px(xn) <= B640 - 10 + WG And ch_Teki1_1_Py(xn) >= 80 And ch_Teki1_1_Py(xn) <= B720 - 100) Then
                    SetTeki1_1_V18_108_En_C_Val0_0_0(xn)
                End If
            Next
            ' En_C also reaches 41 to 43 with the same x and y window. Indices 38 to 40 are left
            ' out.
            For xn = 41 To 43
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Px(xn) >= 10 + WG And ch_Teki1_1_Px(xn) <= B640 - 10 + WG And ch_Teki1_1_Py(xn) >= 80 And ch_Teki1_1_Py(xn) <= B720 - 100) Then
                    SetTeki1_1_V18_108_En_C_Val0_0_0(xn)
                End If
            Next
            MoveTeki1_1_V18_108_En_C_Val0_0_0()

            ' The En L/R pair covers 31 to 43 in one range, which includes 38 to 40, unlike En_C.
            For xn = 31 To 43
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Px(xn) >= 10 + WG And ch_Teki1_1_Px(xn) <= B640 - 10 + WG And ch_Teki1_1_Py(xn) >= 80 And ch_Teki1_1_Py(xn) <= B720 - 100) Then
                    SetTeki1_1_V18_108_En_L_Val0_0_0(xn)
                    SetTeki1_1_V18_108_En_R_Val0_0_0(xn)
                End If
            Next
            ' Enemy 56 gets the same x test, but its lower y bound is 120 instead of 80. With B720
            ' at 720 it passes for y from 120 to 620.
            For xn = 56 To 56
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Px(xn) >= 10 + WG And ch_Teki1_1_Px(xn) <= B640 - 10 + WG And ch_Teki1_1_Py(xn) >= 120 And ch_Teki1_1_Py(xn) <= B720 - 100) Then
                    SetTeki1_1_V18_108_En_L_Val0_0_0(xn)
                    SetTeki1_1_V18_108_En_R_Val0_0_0(xn)
                End If
            Next
            MoveTeki1_1_V18_108_En_L_Val0_0_0()
            MoveTeki1_1_V18_108_En_R_Val0_0_0()

            ' Val1 and Val2 of En L/R use the same window and range. They are still split into
            ' separate loops, so all Val1 Sets and Moves finish before any Val2 Set runs. Merging
            ' the loops would change that order.
            For xn = 38 To 40
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Px(xn) >= 10 + WG And ch_Teki1_1_Px(xn) <= B640 - 10 + WG And ch_Teki1_1_Py(xn) >= 80 And ch_Teki1_1_Py(xn) <= B720 - 100) Then
                    SetTeki1_1_V18_108_En_L_Val1_0_0(xn)
                    SetTeki1_1_V18_108_En_R_Val1_0_0(xn)
                End If
            Next
            MoveTeki1_1_V18_108_En_L_Val1_0_0()
            MoveTeki1_1_V18_108_En_R_Val1_0_0()

            For xn = 38 To 40
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Px(xn) >= 10 + WG And ch_Teki1_1_Px(xn) <= B640 - 10 + WG And ch_Teki1_1_Py(xn) >= 80 And ch_Teki1_1_Py(xn) <= B720 - 100) Then
                    SetTeki1_1_V18_108_En_L_Val2_0_0(xn)
                    SetTeki1_1_V18_108_En_R_Val2_0_0(xn)
                End If
            Next
            MoveTeki1_1_V18_108_En_L_Val2_0_0()
            MoveTeki1_1_V18_108_En_R_Val2_0_0()

            ' This group and the following 38 to 40 groups use the bottom-extended band. With B720
            ' at 720, WG at 20 and B640 at 640, an index passes for x from 30 to 650 and y from
            ' 150 to 820.
            For xn = 38 To 40
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Px(xn) >= 10 + WG And ch_Teki1_1_Px(xn) <= B640 - 10 + WG And ch_Teki1_1_Py(xn) >= 150 And ch_Teki1_1_Py(xn) <= B720 + 100) Then
                    SetTeki1_1_Setuno_L_V3_Val0_0_0(xn)
                    SetTeki1_1_Setuno_R_V3_Val0_0_0(xn)
                End If
            Next
            MoveTeki1_1_Setuno_L_V3_Val0_0_0()
            MoveTeki1_1_Setuno_R_V3_Val0_0_0()

            ' YW_BW is reached only by 38 to 40. It shares the window of the Setuno group just
            ' above.
            For xn = 38 To 40
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Px(xn) >= 10 + WG And ch_Teki1_1_Px(xn) <= B640 - 10 + WG And ch_Teki1_1_Py(xn) >= 150 And ch_Teki1_1_Py(xn) <= B720 + 100) Then
                    SetTeki1_1_YW_BW_V2_Val0_0_0(xn)
                End If
            Next
            MoveTeki1_1_YW_BW_V2_Val0_0_0()

            For xn = 38 To 40
                ' Three Set routines run in a row for each qualifying index, Val0, Val1 and then
                ' Val2. The three Moves follow in that same order.
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Px(xn) >= 10 + WG And ch_Teki1_1_Px(xn) <= B640 - 10 + WG And ch_Teki1_1_Py(xn) >= 150 And ch_Teki1_1_Py(xn) <= B720 + 100) Then
                    SetTeki1_1_BW_Setuno_V2_Val0_0_0(xn)
                    SetTeki1_1_BW_Setuno_V2_Val1_0_0(xn)
                    SetTeki1_1_BW_Setuno_V2_Val2_0_0(xn)
                End If
            Next
            MoveTeki1_1_BW_Setuno_V2_Val0_0_0()
            MoveTeki1_1_BW_Setuno_V2_Val1_0_0()
            MoveTeki1_1_BW_Setuno_V2_Val2_0_0()

            ' BW_V2 Val0 takes 8 to 15, 28 to 37 and 41 to 43. Val1 narrows to 28 to 37, and Val2
            ' narrows to 28 to 30. So one pass can give indices 28 to 30 all three, 31 to 37 two,
            ' and the rest one.
            For xn = 8 To 15
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Px(xn) >= 10 + WG And ch_Teki1_1_Px(xn) <= B640 - 10 + WG And ch_Teki1_1_Py(xn) >= 150 And ch_Teki1_1_Py(xn) <= B720 + 100) Then
                    SetTeki1_1_BW_V2_Val0_0_0(xn)
                End If
            Next
            For xn = 28 To 37
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Px(xn) >= 10 + WG And ch_Teki1_1_Px(xn) <= B640 - 10 + WG And ch_Teki1_1_Py(xn) >= 150 And ch_Teki1_1_Py(xn) <= B720 + 100) Then
                    SetTeki1_1_BW_V2_Val0_0_0(xn)
                End If
            Next
            For xn = 41 To 43
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Px(xn) >= 10 + WG And ch_Teki1_1_Px(xn) <= B640 - 10 + WG And ch_Teki1_1_Py(xn) >= 150 And ch_Teki1_1_Py(xn) <= B720 + 100) Then
                    SetTeki1_1_BW_V2_Val0_0_0(xn)
                End If
            Next
            MoveTeki1_1_BW_V2_Val0_0_0()

            ' The window is the same as for Val0. Only the range is narrower, so Val1 reaches a
            ' subset of the indices that Val0 reaches.
            For xn = 28 To 37
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Px(xn) >= 10 + WG And ch_Teki1_1_Px(xn) <= B640 - 10 + WG And ch_Teki1_1_Py(xn) >= 150 And ch_Teki1_1_Py(xn) <= B720 + 100) Then
                    SetTeki1_1_BW_V2_Val1_0_0(xn)
                End If
            Next
            MoveTeki1_1_BW_V2_Val1_0_0()

            ' The smallest BW_V2 range, only indices 28 to 30.
            For xn = 28 To 30
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Px(xn) >= 10 + WG And ch_Teki1_1_Px(xn) <= B640 - 10 + WG And ch_Teki1_1_Py(xn) >= 150 And ch_Teki1_1_Py(xn) <= B720 + 100) Then
                    SetTeki1_1_BW_V2_Val2_0_0(xn)
                End If
            Next
            MoveTeki1_1_BW_V2_Val2_0_0()

            For xn = 56 To 56
                ' Enemy 56's BW patterns only start at y 320, so they open later than the 150 used
                ' for the other BW groups. The top end still runs to B720 + 100.
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Px(xn) >= 10 + WG And ch_Teki1_1_Px(xn) <= B640 - 10 + WG And ch_Teki1_1_Py(xn) >= 320 And ch_Teki1_1_Py(xn) <= B720 + 100) Then
                    SetTeki1_1_BW_L_V3_Val0_0_0(xn)
                    SetTeki1_1_BW_R_V3_Val0_0_0(xn)
                End If
            Next
            MoveTeki1_1_BW_L_V3_Val0_0_0()
            MoveTeki1_1_BW_R_V3_Val0_0_0()

            ' This repeats the y 320 window used for BW V3 Val0. Enemy 56 therefore reaches V3
            ' Val1, V5 and V7 under exactly the same condition.
            For xn = 56 To 56
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Px(xn) >= 10 + WG And ch_Teki1_1_Px(xn) <= B640 - 10 + WG And ch_Teki1_1_Py(xn) >= 320 And ch_Teki1_1_Py(xn) <= B720 + 100) Then
                    SetTeki1_1_BW_L_V3_Val1_0_0(xn)
                    SetTeki1_1_BW_R_V3_Val1_0_0(xn)
                End If
            Next
            MoveTeki1_1_BW_L_V3_Val1_0_0()
            MoveTeki1_1_BW_R_V3_Val1_0_0()

            ' The BW V5 L/R pair for enemy 56 is tested separately with its own identical
            ' condition. Its Moves run before the V7 group starts.
            For xn = 56 To 56
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Px(xn) >= 10 + WG And ch_Teki1_1_Px(xn) <= B640 - 10 + WG And ch_Teki1_1_Py(xn) >= 320 And ch_Teki1_1_Py(xn) <= B720 + 100) Then
                    SetTeki1_1_BW_L_V5_Val0_0_0(xn)
                    SetTeki1_1_BW_R_V5_Val0_0_0(xn)
                End If
            Next
            MoveTeki1_1_BW_L_V5_Val0_0_0()
            MoveTeki1_1_BW_R_V5_Val0_0_0()

            ' This is the last pattern group. Its L and R Moves are the final calls before the
            ' stage 1 branch ends.
            For xn = 56 To 56
                If m_GameTime >= 500 And m_GameTime <= 5200 And (ch_Teki1_1_Px(xn) >= 10 + WG And ch_Teki1_1_Px(xn) <= B640 - 10 + WG And ch_Teki1_1_Py(xn) >= 320 And ch_Teki1_1_Py(xn) <= B720 + 100) Then
                    SetTeki1_1_BW_L_V7_Val0_0_0(xn)
                    SetTeki1_1_BW_R_V7_Val0_0_0(xn)
                End If
            Next
            MoveTeki1_1_BW_L_V7_Val0_0_0()
            MoveTeki1_1_BW_R_V7_Val0_0_0()

        End If
    End Sub
End Class
