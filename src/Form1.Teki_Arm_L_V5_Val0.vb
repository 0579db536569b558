' Spawns, schedules and moves straight-flying objects kept in parallel 2-D arrays indexed by an
' owner index (Kazu0) and a slot number (0 to 99). A per-owner counter advanced by
' SetTeki1_1_Arm_L_V5_Val0_0_0 fires a five-object fan every fifth call through
' SetPtn5Teki1_1_Arm_L_V5_Val0_0_0. That fan calls PutTeki1_1_Arm_L_V5_Val0_0_0, which seeds a
' free slot's position and heading from the owner's Px, Py and Rt1 values for the current
' m_Back_No. MoveTeki1_1_Arm_L_V5_Val0_0_0 then steps every active slot along its heading, retires
' slots that leave the bounds, and sets ch_Jiki1_1_BonBon when one lands inside the ch_Jiki1_1
' box. Positions and angles are only set for the owner indices listed per m_Back_No, so the
' schedule lists and the spawn branches must stay in step.
Imports System.Math

Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Seeds slot Kazu1 of owner Kazu0 only if that slot is inactive, so a slot still in flight
	''' from the previous cycle is skipped rather than restarted. A Kazu1 outside 0 to 99, or an
	''' m_Back_No and Kazu0 pair with no branch, leaves x, y and dr at their old values, yet the
	''' slot is still activated below.
	''' </summary>
	Private Sub PutTeki1_1_Arm_L_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		
        If ch_Teki1_1_Arm_L_V5_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
			
			If m_Back_No = 1 Then
                If Kazu0 >= 38 And Kazu0 <= 40 Then
                    ' The start point is the owner origin shifted by fixed offsets and Rt1 terms,
                    ' then pushed 200 units out along the angle 90 - 0.9*Rt1_10 degrees. Example:
                    ' Rt1_10 = 0 gives 90 degrees, so cos is 0 and sin is 1; x gets no radial part
                    ' and y becomes Py + 14 + 200.
                    ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 45 - 0.6 * ch_Teki1_1_Rt1_2(Kazu0) - 2.5 * ch_Teki1_1_Rt1_3(Kazu0) - 1.8 * ch_Teki1_1_Rt1_4(Kazu0) - 49 + 45 + 200 * Math.Cos((90 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180)
                    ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 29 - 43 - 35 + 35 + 101 + 200 * Math.Sin((90 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180)
                    ' The five 20-slot bands add 0, +10, -10, +20 and -20 degrees to the base
                    ' heading, so one volley from SetPtn5 forms a fan around the base. With Rt1_10
                    ' = 10 the bands give 81, 91, 71, 101 and 61 degrees.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (100 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (80 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 60 And Kazu1 <= 79 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (110 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 80 And Kazu1 <= 99 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (70 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                End If
                If Kazu0 = 56 Then
                    ' Owner 56 at this m_Back_No starts from a fixed offset with no radial term,
                    ' but its heading still follows Rt1_10.
                    ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 60 - 75 - 2.3 * ch_Teki1_1_Rt1_2(Kazu0) - 2.2 * ch_Teki1_1_Rt1_3(Kazu0) - 2.9 * ch_Teki1_1_Rt1_4(Kazu0) + 50 + 25
                    ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 53 - 67 + 95 + 173 + 200
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (100 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (80 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 60 And Kazu1 <= 79 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (110 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 80 And Kazu1 <= 99 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (70 - 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                End If
			End If
			If m_Back_No = 2 Then
                If Kazu0 >= 41 And Kazu0 <= 48 Then
                    ' Same scheme with a 180-unit radius and a 1.3 factor on Rt1_10, so the start
                    ' point swings further for the same change in Rt1_10.
                    ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.4 * ch_Teki1_1_Rt1_2(Kazu0) - 3.1 * ch_Teki1_1_Rt1_3(Kazu0) - 2.3 * ch_Teki1_1_Rt1_4(Kazu0) - 26 - 32 + 30 + 180 * Math.Cos((90 - 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180)
                    ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 32 - 34 - 27 + 32 + 98 + 180 * Math.Sin((90 - 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (100 - 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (80 - 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 60 And Kazu1 <= 79 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (110 - 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 80 And Kazu1 <= 99 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (70 - 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                End If
                If Kazu0 = 56 Then
                    ' This origin also subtracts a Rt1_5 term, which no other branch uses.
                    ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 45 - 60 - ch_Teki1_1_Rt1_2(Kazu0) - 3 * ch_Teki1_1_Rt1_3(Kazu0) - 2 * ch_Teki1_1_Rt1_4(Kazu0) - 7.1 * ch_Teki1_1_Rt1_5(Kazu0) + 60 + 18
                    ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 23 - 44 + 14 - 57 + 200
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    ' Here the bands step down by 5 degrees from 90 to 70 instead of alternating
                    ' around the base, so the fan opens to one side only.
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (85 - 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (80 - 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 60 And Kazu1 <= 79 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (75 - 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 80 And Kazu1 <= 99 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (70 - 1.3 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                End If
			End If
            If m_Back_No = 3 Then
				
                If Kazu0 >= 36 And Kazu0 <= 40 Then
                    ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 17 - 32 - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) - 2.2 * ch_Teki1_1_Rt1_3(Kazu0) - 39 - 17 + 32 + 180 * Math.Cos((90 - 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180)
                    ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 45 + 20 + 95 + 180 * Math.Sin((90 - 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (90 - 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (100 - 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (80 - 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 60 And Kazu1 <= 79 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (110 - 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 80 And Kazu1 <= 99 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (70 - 1.1 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                End If
				
                ' Owner 45 adds 0.9*Rt1_10 instead of subtracting it, so its start point and fan
                ' turn the opposite way as Rt1_10 grows. Because 45 lies outside 36 to 40, only
                ' this branch applies to it.
                If Kazu0 = 45 Then
                    ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 30 - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 3.1 * ch_Teki1_1_Rt1_3(Kazu0) - 12 - 27 + 30 + 180 * Math.Cos((90 + 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180)
                    ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 14 - 37 + 44 + 66 + 180 * Math.Sin((90 + 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180)
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (100 + 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (80 + 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 60 And Kazu1 <= 79 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (110 + 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 80 And Kazu1 <= 99 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (70 + 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                End If
				
                ' Owner 56 has no radial term here but uses the same opposite-turning headings as
                ' owner 45.
                If Kazu0 = 56 Then
                    ch_Teki1_1_Arm_L_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 35 - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) - 3.3 * ch_Teki1_1_Rt1_3(Kazu0) - 60 - 25 + 60
                    ch_Teki1_1_Arm_L_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 19 - 30 - 26 + 133 + 80
                    If Kazu1 >= 0 And Kazu1 <= 19 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (90 + 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 20 And Kazu1 <= 39 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (100 + 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 40 And Kazu1 <= 59 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (80 + 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 60 And Kazu1 <= 79 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (110 + 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                    If Kazu1 >= 80 And Kazu1 <= 99 Then ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(Kazu0, Kazu1) = (70 + 0.9 * ch_Teki1_1_Rt1_10(Kazu0)) * PI / 180
                End If
            End If
			
            ' Every seeded slot moves 12 units per MoveTeki call along dr. The remaining per-slot
            ' counters and flags are cleared so nothing from an earlier flight carries over.
            ch_Teki1_1_Arm_L_V5_Val0_0_0_dx(Kazu0, Kazu1) = 12
            ch_Teki1_1_Arm_L_V5_Val0_0_0_dy(Kazu0, Kazu1) = 12
            ch_Teki1_1_Arm_L_V5_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Arm_L_V5_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Arm_L_V5_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_Arm_L_V5_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Arm_L_V5_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			
            ' Setting active last makes the slot visible to MoveTeki and blocks further seeding of
            ' it until it is retired.
            ch_Teki1_1_Arm_L_V5_Val0_0_0_active(Kazu0, Kazu1) = 1
			
		End If
		
	End Sub
	
	''' <summary>
	''' Seeds a single slot i when the owner's counter equals 4*i; for example, i = 5 matches
	''' counter 20.
	''' </summary>
	Private Sub SetPtn1Teki1_1_Arm_L_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		
        If ch_Teki1_1_Arm_L_V5_Val0_0_0_cnt(Kazu0) = i + 3 * i Then
            PutTeki1_1_Arm_L_V5_Val0_0_0(Kazu0, i)
        End If
		
	End Sub
	
	Private Sub SetPtn5Teki1_1_Arm_L_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		
        ' Fires when the counter equals 5*i and fills slot i in each of the five heading bands.
        ' For example, i = 3 matches counter 15 and fills slots 3, 23, 43, 63 and 83.
        If ch_Teki1_1_Arm_L_V5_Val0_0_0_cnt(Kazu0) = 5 * i Then
            PutTeki1_1_Arm_L_V5_Val0_0_0(Kazu0, i)
            PutTeki1_1_Arm_L_V5_Val0_0_0(Kazu0, 20 + i)
            PutTeki1_1_Arm_L_V5_Val0_0_0(Kazu0, 40 + i)
            PutTeki1_1_Arm_L_V5_Val0_0_0(Kazu0, 60 + i)
            PutTeki1_1_Arm_L_V5_Val0_0_0(Kazu0, 80 + i)
        End If
		
	End Sub
	
	''' <summary>
	''' Advances the owner's counter once per call, then offers every i from 0 to 19 to SetPtn5, so
	''' at most one volley fires per call.
	''' </summary>
	Private Sub SetTeki1_1_Arm_L_V5_Val0_0_0(ByVal Kazu0 As Integer)
		
        ' Incrementing before the checks means a counter starting at or reset to 0 is first
        ' checked as 1, so i = 0 never matches in that cycle and volleys fall on counts 5, 10 and
        ' so on up to 95.
        ch_Teki1_1_Arm_L_V5_Val0_0_0_cnt(Kazu0) += 1
		
        If m_Back_No = 1 Then
            ' These owner lists must match the branches in PutTeki for the same m_Back_No, or
            ' activated slots get no fresh position or heading.
            If (Kazu0 >= 38 And Kazu0 <= 40) Or Kazu0 = 56 Then
                Dim i As Short
                For i = 0 To 19
                    SetPtn5Teki1_1_Arm_L_V5_Val0_0_0(Kazu0, i)
                Next i
                ' The reset comes after the loop so the i = 19 volley at count 95 fires first,
                ' giving a 95-call cycle that reuses the same slots.
                If ch_Teki1_1_Arm_L_V5_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Arm_L_V5_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 2 Then
            If (Kazu0 >= 41 And Kazu0 <= 48) Or Kazu0 = 56 Then
                Dim i As Short
                For i = 0 To 19
                    SetPtn5Teki1_1_Arm_L_V5_Val0_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_Arm_L_V5_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Arm_L_V5_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
        If m_Back_No = 3 Then
            ' This m_Back_No also adds owner 45 to the firing list, matching its own branch in
            ' PutTeki.
            If (Kazu0 >= 36 And Kazu0 <= 40) Or Kazu0 = 45 Or Kazu0 = 56 Then
                Dim i As Short
                For i = 0 To 19
                    SetPtn5Teki1_1_Arm_L_V5_Val0_0_0(Kazu0, i)
                Next i
                If ch_Teki1_1_Arm_L_V5_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_Arm_L_V5_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
		
	End Sub
	
	''' <summary>
	''' Scans owners 0 to 64 and slots 0 to 99 on every call, so each array must be sized to at
	''' least those bounds.
	''' </summary>
	Private Sub MoveTeki1_1_Arm_L_V5_Val0_0_0()
		
		Dim i As Short
		Dim j As Short
		
		For i = 0 To 64
			For j = 0 To 99
				If ch_Teki1_1_Arm_L_V5_Val0_0_0_active(i, j) = 1 Then
					
                    ' The step is speed times the unit vector of dr in radians. With dx = dy = 12
                    ' and dr at 90 degrees, x is unchanged and y grows by 12.
                    ch_Teki1_1_Arm_L_V5_Val0_0_0_x(i, j) += ch_Teki1_1_Arm_L_V5_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(i, j))
                    ch_Teki1_1_Arm_L_V5_Val0_0_0_y(i, j) += ch_Teki1_1_Arm_L_V5_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(i, j))
					
                    ' The bounds allow a margin of 130 units past the left and right edges, where
                    ' the right edge is B640 plus two WG. They also allow 60 units above 0 and
                    ' below B720.
                    If ch_Teki1_1_Arm_L_V5_Val0_0_0_x(i, j) <= -130 Or ch_Teki1_1_Arm_L_V5_Val0_0_0_x(i, j) >= B640 + WG * 2 + 130 Or ch_Teki1_1_Arm_L_V5_Val0_0_0_y(i, j) <= -60 Or ch_Teki1_1_Arm_L_V5_Val0_0_0_y(i, j) >= B720 + 60 Then
                        ' Retired slots are parked at a fixed spot far to the right with zero
                        ' speed and marked inactive, so PutTeki can seed them again.
                        ch_Teki1_1_Arm_L_V5_Val0_0_0_x(i, j) = B640 + 2550
                        ch_Teki1_1_Arm_L_V5_Val0_0_0_y(i, j) = (B720 - 10) / 2
                        ch_Teki1_1_Arm_L_V5_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_Arm_L_V5_Val0_0_0_dy(i, j) = 0
                        ch_Teki1_1_Arm_L_V5_Val0_0_0_active(i, j) = 0
                    End If
					
                    If ch_Teki1_1_Arm_L_V5_Val0_0_0_x(i, j) > 0 Then
                        ' The box test runs only while ch_Jiki1_1 is active and BonBon is 0. The
                        ' first hit sets BonBon to 1, so later slots in the same pass cannot
                        ' trigger it again.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The box spans 30 units in x and 40 in y, offset from ch_Jiki1_1_Px
                            ' and Py. The slot's point must lie inside it, edges included.
                            If ch_Teki1_1_Arm_L_V5_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_Arm_L_V5_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 50 Then
                                If ch_Teki1_1_Arm_L_V5_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_Arm_L_V5_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 70 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
					
				End If
			Next j
		Next i
		
	End Sub
End Class
