' Spawns, steers, moves, hit-tests and draws pooled moving objects kept in Form1's two-dimensional
' arrays, indexed by a group number and a slot, for two object sets (V2_Val2 and L_V3_Val0). A
' per-tick Set call bumps the group's counter, and its SetPtn helper calls Put when the counter
' reaches a slot's scheduled value. Put fills an inactive slot with a start position taken from
' the group's Px, Py and Rt1_ values and marks it active. MoveTeki then turns each active slot
' through Move_Ptn_No1's tick-driven heading schedule, steps it along that heading, retires it
' once it leaves the canvas margins, and raises the ship's bomb flag on overlap. DrawTeki renders
' active slots rotated to their heading. m_Back_No selects the groups, start formulas, turn
' parameters and sprites, and the group lists in Set, Put, Move and Draw match for each of its
' values.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Imaging

Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	'--------------------------------------------------------------------
	'        ＜背景１⑧＞地上物配置
	'--------------------------------------------------------------------
	Private Sub PutTeki1_1_BW_V2_Val2_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		
		' Only an inactive slot is filled, so repeated calls on a live slot do nothing and a slot
		' comes back only after MoveTeki retires it. Slots 0-19 form one side and slots 20-39 form
		' the mirrored other side of each pair.
		If ch_Teki1_1_BW_V2_Val2_0_0_active(Kazu0, Kazu1) = 0 Then
			
			If m_Back_No = 1 Then
				
				' For groups 28 to 30 with every Rt1_ term at 0, the left start is x = Px - 45 and
				' y = Py - 78 + 70 + 24 = Py + 16.
				If Kazu0 >= 28 And Kazu0 <= 30 Then
					
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						
						'座標
						ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (15 + 30) - (0.9 * ch_Teki1_1_Rt1_2(Kazu0)) - (2.5 * ch_Teki1_1_Rt1_3(Kazu0))
						ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (15 + 25 + 38) + 70 - (7 * ch_Teki1_1_Rt1_3(Kazu0)) + 24
						
					End If
					
					' Each Rt1_ coefficient has the opposite sign from the left-side formula, so
					' the pair spreads apart evenly as those values grow. With zero Rt1_ terms, x
					' = Px + 15 + 60 = Px + 75, and y equals the left y.
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						
						'座標
						
						ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (15 - 30) + (0.9 * ch_Teki1_1_Rt1_2(Kazu0)) + (2.5 * ch_Teki1_1_Rt1_3(Kazu0)) + 60
						ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (15 + 25 + 38) + 70 - (7 * ch_Teki1_1_Rt1_3(Kazu0)) + 24
						
					End If
					
				End If
				
			End If
			
			
			If m_Back_No = 2 Then
				
				If Kazu0 = 15 Then
					
					' Group 15 with zero Rt1_ terms: left x = Px - 145 - 38 + 92 = Px - 91, and y
					' = Py - 93 + 68 = Py - 25.
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						
						'座標
						ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (65 + 80) - (0.4 * ch_Teki1_1_Rt1_2(Kazu0)) - (3.3 * ch_Teki1_1_Rt1_3(Kazu0)) - (4.6 * ch_Teki1_1_Rt1_4(Kazu0)) - 38 + 92
						ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (15 + 31 + 47) + 29 + 39
						
					End If
					
					' Mirror of the left side for group 15: with zero Rt1_ terms, x = Px + 15 + 38
					' + 68 = Px + 121, at the same y.
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						
						'座標
						
						ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (65 - 80) + (0.4 * ch_Teki1_1_Rt1_2(Kazu0)) + (3.3 * ch_Teki1_1_Rt1_3(Kazu0)) + (4.6 * ch_Teki1_1_Rt1_4(Kazu0)) + 38 + 68
						ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (15 + 31 + 47) + 29 + 39
						
					End If
					
				End If
				
				' For groups 37 to 40 with zero Rt1_ terms, left x = Px - 65, right x = Px + 15 +
				' 80 = Px + 95, and both use y = Py - 153 + 115 = Py - 38.
				If Kazu0 >= 37 And Kazu0 <= 40 Then
					
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						
						'座標
						ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (25 + 40) - (1.5 * ch_Teki1_1_Rt1_2(Kazu0)) - (5.7 * ch_Teki1_1_Rt1_3(Kazu0))
						ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (15 + 55 + 83) + 63 + 52
						
					End If
					
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						
						'座標
						ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (25 - 40) + (1.5 * ch_Teki1_1_Rt1_2(Kazu0)) + (5.7 * ch_Teki1_1_Rt1_3(Kazu0)) + 80
						ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (15 + 55 + 83) + 63 + 52
						
					End If
					
				End If
				
			End If
			
			
			If m_Back_No = 3 Then
				
				' For groups 44 and 45 with zero Rt1_ terms, left x = Px - 165 + 90 - 48 = Px -
				' 123, right x = Px + 15 + 90 + 48 = Px + 153, and y = Py - 126 + 55 = Py - 71.
				If Kazu0 = 44 Or Kazu0 = 45 Then
					
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						
						'座標
						ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (75 + 90) - (0.8 * ch_Teki1_1_Rt1_2(Kazu0)) - (3.1 * ch_Teki1_1_Rt1_3(Kazu0)) - (3.2 * ch_Teki1_1_Rt1_4(Kazu0)) - (4.9 * ch_Teki1_1_Rt1_5(Kazu0)) + 90 - 48
						ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (15 + 14 + 37 + 60) + 51 + 4
						
					End If
					
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						
						'座標
						
						ch_Teki1_1_BW_V2_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (75 - 90) + (0.8 * ch_Teki1_1_Rt1_2(Kazu0)) + (3.1 * ch_Teki1_1_Rt1_3(Kazu0)) + (3.2 * ch_Teki1_1_Rt1_4(Kazu0)) + (4.9 * ch_Teki1_1_Rt1_5(Kazu0)) + 90 + 48
						ch_Teki1_1_BW_V2_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (15 + 14 + 37 + 60) + 51 + 4
						
					End If
					
				End If
				
			End If
			
			' dx and dy are equal, so MoveTeki's step is 14 px along the heading dr, whatever that
			' heading is.
			If Kazu1 >= 0 And Kazu1 <= 39 Then
				
				'速度
				ch_Teki1_1_BW_V2_Val2_0_0_dx(Kazu0, Kazu1) = 14
				ch_Teki1_1_BW_V2_Val2_0_0_dy(Kazu0, Kazu1) = 14
				
			End If
			
			' Move_Ptn_No1 overwrites this with KakuDo0 on the first move tick, so 270° holds only
			' until then, for example for a draw before the first move.
			If Kazu1 >= 0 And Kazu1 <= 39 Then
				
				'角度
				ch_Teki1_1_BW_V2_Val2_0_0_dr(Kazu0, Kazu1) = (270 * Math.PI / 180)
				
			End If
			
			' Setting drt to 0 makes Move_Ptn_No1's first increment land on tick 1, so each
			' respawn replays the turn schedule from its start.
			ch_Teki1_1_BW_V2_Val2_0_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_BW_V2_Val2_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_BW_V2_Val2_0_0_stf(Kazu0, Kazu1) = 1
			ch_Teki1_1_BW_V2_Val2_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_BW_V2_Val2_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			
			'要素
			ch_Teki1_1_BW_V2_Val2_0_0_active(Kazu0, Kazu1) = 1
			
		End If
		
	End Sub
	
	
	''' <summary>
	''' Fires when the group counter equals 4*i and spawns slot i together with its mirror slot
	''' 20+i; for example, i = 3 fires at counter 12. Because the values 4*i are all distinct, at
	''' most one pair matches per call.
	''' </summary>
	Private Sub SetPtn4Teki1_1_BW_V2_Val2_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		
		If ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) = (4 * i) Then
			
			'-----------------------------------------------------
			PutTeki1_1_BW_V2_Val2_0_0(Kazu0, i)
			PutTeki1_1_BW_V2_Val2_0_0(Kazu0, 20 + i)
			'-----------------------------------------------------
			
		End If
		
	End Sub
	
	''' <summary>
	''' Same as SetPtn4 but with a spacing of 5: pair i fires at counter 5*i.
	''' </summary>
	Private Sub SetPtn5Teki1_1_BW_V2_Val2_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		
		If ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) = (5 * i) Then
			
			'-----------------------------------------------------
			PutTeki1_1_BW_V2_Val2_0_0(Kazu0, i)
			PutTeki1_1_BW_V2_Val2_0_0(Kazu0, 20 + i)
			'-----------------------------------------------------
			
		End If
		
	End Sub
	
	'--------------------------------------------------------------------
	'        ＜背景１⑧＞地上物要素設定
	'--------------------------------------------------------------------
	
	Private Sub SetTeki1_1_BW_V2_Val2_0_0(ByVal Kazu0 As Integer)
		
		' The counter is incremented before the checks, so the values the loops see run from 1 to
		' 76. Pair 19 fires at 4*19 = 76 just before the reset, and the next call takes the
		' counter from 0 to 1. This gives one pair every 4 calls.
		ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) += 1
		
		If m_Back_No = 1 Then
			
			If Kazu0 >= 28 And Kazu0 <= 30 Then
				
				' Every i is tested on each call, and only the one whose 4*i equals the current
				' counter spawns.
				For i = 0 To 19
					'-----------------------------------------------------
					SetPtn4Teki1_1_BW_V2_Val2_0_0(Kazu0, i)
					'-----------------------------------------------------
				Next 
				'-----------------------------------------------------
				If (ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) >= 76) Then ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) = 0
				'-----------------------------------------------------
			End If
			
		End If
		
		
		If m_Back_No = 2 Then
			
			' Group 15 and groups 37 to 40 each keep their own counter, so each group runs its own
			' 76-call cycle.
			If Kazu0 = 15 Or (Kazu0 >= 37 And Kazu0 <= 40) Then
				
				
				For i = 0 To 19
					
					SetPtn4Teki1_1_BW_V2_Val2_0_0(Kazu0, i)
					
				Next 
				
				If (ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) >= 76) Then ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) = 0
			End If
			
		End If
		
		
		If m_Back_No = 3 Then
			
			' Groups 44 and 45 use the same 4-call spacing and the same 76-call cycle.
			If Kazu0 = 44 Or Kazu0 = 45 Then
				
				For i = 0 To 19
					
					SetPtn4Teki1_1_BW_V2_Val2_0_0(Kazu0, i)
					
				Next 
				
				
				If (ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) >= 76) Then ch_Teki1_1_BW_V2_Val2_0_0_cnt(Kazu0) = 0
			End If
			
		End If
		
	End Sub
	
	'--------------------------------------------------------------------
	'        ＜背景１⑧＞共有動き設定
	'--------------------------------------------------------------------
	
	Private Sub Move_Ptn_No1_Teki1_1_BW_V2_Val2_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)
		
		
		'角度
		ch_Teki1_1_BW_V2_Val2_0_0_drt(ie0, ie1) += 1
		
		
		' drt is incremented first, so a fresh slot starts at tick 1. Ticks 1 to 3 pin the heading
		' to KakuDo0 degrees, ticks 4 to 23 turn it by KakuDo1 each (20 ticks), and ticks 24 to
		' 400 turn it by KakuDo2 each (377 ticks).
		If ch_Teki1_1_BW_V2_Val2_0_0_drt(ie0, ie1) >= (1) And ch_Teki1_1_BW_V2_Val2_0_0_drt(ie0, ie1) <= (3) Then
			
			ch_Teki1_1_BW_V2_Val2_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180
			
		End If
		
		If ch_Teki1_1_BW_V2_Val2_0_0_drt(ie0, ie1) >= (4) And ch_Teki1_1_BW_V2_Val2_0_0_drt(ie0, ie1) <= (23) Then
			
			' For example, with KakuDo0 = 220 and KakuDo1 = -6.5, the heading after tick 23 is 220
			' - 20*6.5 = 90°.
			ch_Teki1_1_BW_V2_Val2_0_0_dr(ie0, ie1) += KakuDo1 * Math.PI / 180
			
		End If
		
		If ch_Teki1_1_BW_V2_Val2_0_0_drt(ie0, ie1) >= (24) And ch_Teki1_1_BW_V2_Val2_0_0_drt(ie0, ie1) <= (400) Then
			
			' dr is never wrapped into 0-360. It keeps accumulating, which Cos and Sin accept; for
			' example, 377 ticks of -0.9 add -339.3°.
			ch_Teki1_1_BW_V2_Val2_0_0_dr(ie0, ie1) += KakuDo2 * Math.PI / 180
			
		End If
		
		' Tick 401 changes no angle and resets drt to 0, so the next call is tick 1 again and the
		' heading snaps back to KakuDo0.
		If ch_Teki1_1_BW_V2_Val2_0_0_drt(ie0, ie1) >= (401) Then
			
			ch_Teki1_1_BW_V2_Val2_0_0_drt(ie0, ie1) = 0
			
		End If
		
		
	End Sub
	
	'--------------------------------------------------------------------
	'        ＜背景１⑧＞地上物動き設定
	'--------------------------------------------------------------------
	
	Private Sub MoveTeki1_1_BW_V2_Val2_0_0()
		
		Dim ie0 As Integer
		Dim ie1 As Integer
		
		' Scans all 65 groups and 40 slots on each call; the m_Back_No checks below choose the
		' turn pattern.
		For ie0 = 0 To 64
			
			
			For ie1 = 0 To 39
				
				If ch_Teki1_1_BW_V2_Val2_0_0_active(ie0, ie1) = 1 Then
					
					If m_Back_No = 1 Then
						
						' Group 28 mirrors its sides. Left goes 220 - 130 = 90° and right goes 320
						' + 130 = 450°, which is 90°, so both head the same way at tick 23 and
						' then curve opposite ways at ±0.9° per tick.
						If ie0 = 28 Then
							
							If ie1 >= 0 And ie1 <= 19 Then
								
								Call Move_Ptn_No1_Teki1_1_BW_V2_Val2_0_0(ie0, ie1, 220, -6.5, -0.9)
								
							End If
							
							If ie1 >= 20 And ie1 <= 39 Then
								
								Call Move_Ptn_No1_Teki1_1_BW_V2_Val2_0_0(ie0, ie1, 320, 6.5, 0.9)
								
							End If
							
						End If
						
						
						
						' Group 29 does not mirror. Both sides reach 220 + 130 = 350° at tick 23,
						' then keep turning the same direction, at 1.6° and 0.9° per tick.
						If ie0 = 29 Then
							
							If ie1 >= 0 And ie1 <= 19 Then
								
								Call Move_Ptn_No1_Teki1_1_BW_V2_Val2_0_0(ie0, ie1, 220, 6.5, 1.6)
								
							End If
							
							If ie1 >= 20 And ie1 <= 39 Then
								
								Call Move_Ptn_No1_Teki1_1_BW_V2_Val2_0_0(ie0, ie1, 220, 6.5, 0.9)
								
							End If
							
						End If
						
						
						' In group 30, both sides reach 220 - 130 = 90° at tick 23, then turn the
						' same direction at -0.9° (left) and -1.6° (right) per tick.
						If ie0 = 30 Then
							
							If ie1 >= 0 And ie1 <= 19 Then
								
								Call Move_Ptn_No1_Teki1_1_BW_V2_Val2_0_0(ie0, ie1, 220, -6.5, -0.9)
								
							End If
							
							If ie1 >= 20 And ie1 <= 39 Then
								
								Call Move_Ptn_No1_Teki1_1_BW_V2_Val2_0_0(ie0, ie1, 220, -6.5, -1.6)
								
							End If
							
						End If
						
					End If
					
					
					If m_Back_No = 2 Then
						
						' Left goes 250 - 8*20 = 90° and right goes 290 + 160 = 450°, which is
						' 90°. The sides meet the same heading at tick 23 and then curve apart at
						' ±0.9° per tick.
						If ie0 = 15 Or (ie0 >= 37 And ie0 <= 40) Then
							
							
							If ie1 >= 0 And ie1 <= 19 Then
								
								Call Move_Ptn_No1_Teki1_1_BW_V2_Val2_0_0(ie0, ie1, 250, -8, -0.9)
								
							End If
							
							If ie1 >= 20 And ie1 <= 39 Then
								
								Call Move_Ptn_No1_Teki1_1_BW_V2_Val2_0_0(ie0, ie1, 290, 8, 0.9)
								
							End If
							
						End If
						
					End If
					
					
					If m_Back_No = 3 Then
						
						' Uses the same turn parameters as m_Back_No 2, so the paths differ only
						' by their start points in Put.
						If ie0 = 44 Or ie0 = 45 Then
							
							
							If ie1 >= 0 And ie1 <= 19 Then
								
								Call Move_Ptn_No1_Teki1_1_BW_V2_Val2_0_0(ie0, ie1, 250, -8, -0.9)
								
							End If
							
							If ie1 >= 20 And ie1 <= 39 Then
								
								Call Move_Ptn_No1_Teki1_1_BW_V2_Val2_0_0(ie0, ie1, 290, 8, 0.9)
								
							End If
							
						End If
						
					End If
					
					' The position moves by speed times cos and sin of dr. Canvas y grows
					' downward, so dr = 90° gives x unchanged and y + 14, and 270° moves up the
					' canvas.
					ch_Teki1_1_BW_V2_Val2_0_0_x(ie0, ie1) += ch_Teki1_1_BW_V2_Val2_0_0_dx(ie0, ie1) * Math.Cos(ch_Teki1_1_BW_V2_Val2_0_0_dr(ie0, ie1))
					ch_Teki1_1_BW_V2_Val2_0_0_y(ie0, ie1) += ch_Teki1_1_BW_V2_Val2_0_0_dy(ie0, ie1) * Math.Sin(ch_Teki1_1_BW_V2_Val2_0_0_dr(ie0, ie1))
					
					' The margins are 330 px left and right beyond a canvas width of B640 + 2*WG,
					' and 60 px above and below B720. A retired slot is parked far to the right
					' with zero speed and marked inactive, so Put can fill it again.
					If ch_Teki1_1_BW_V2_Val2_0_0_x(ie0, ie1) <= (-330) Or ch_Teki1_1_BW_V2_Val2_0_0_x(ie0, ie1) >= (B640 + (WG * 2) + 330) Or ch_Teki1_1_BW_V2_Val2_0_0_y(ie0, ie1) <= (-60) Or ch_Teki1_1_BW_V2_Val2_0_0_y(ie0, ie1) >= (B720 + 60) Then
						
						ch_Teki1_1_BW_V2_Val2_0_0_x(ie0, ie1) = (B640 + 2550)
						ch_Teki1_1_BW_V2_Val2_0_0_y(ie0, ie1) = (B720 - 10) / 2
						'速度
						ch_Teki1_1_BW_V2_Val2_0_0_dx(ie0, ie1) = 0
						ch_Teki1_1_BW_V2_Val2_0_0_dy(ie0, ie1) = 0
						
						'要素
						ch_Teki1_1_BW_V2_Val2_0_0_active(ie0, ie1) = 0
						
					End If
					
					'#############################
					'##爆弾消え処理
					'#############################
					
					If ch_Teki1_1_BW_V2_Val2_0_0_x(ie0, ie1) > 0 Then
						
						' The hit test runs only while the ship is active and not already bombed. A hit
						' only sets the bomb flag; the shot stays active and keeps moving.
						If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
							
							' The hit box is inclusive, 30 px wide (Px+20 to Px+50) and 40 px tall
							' (Py+30 to Py+70), measured against the object's center point.
							If ch_Teki1_1_BW_V2_Val2_0_0_x(ie0, ie1) >= (ch_Jiki1_1_Px + 20) And ch_Teki1_1_BW_V2_Val2_0_0_x(ie0, ie1) <= (ch_Jiki1_1_Px + 50) Then
								
								If ch_Teki1_1_BW_V2_Val2_0_0_y(ie0, ie1) >= (ch_Jiki1_1_Py + 30) And ch_Teki1_1_BW_V2_Val2_0_0_y(ie0, ie1) <= (ch_Jiki1_1_Py + 70) Then
									
									ch_Jiki1_1_BonBon = 1
									
								End If
								
							End If
							
						End If
						
					End If
					
				End If
				
			Next 
			
		Next 
		
	End Sub
	
	'--------------------------------------------------------------------
	'        ＜背景１⑧＞地上物描画
	'--------------------------------------------------------------------
	
	Private Sub DrawTeki1_1_BW_V2_Val2_0_0(ByVal CanvasWork As System.Drawing.Bitmap)
		
		' Draws only the groups for the current m_Back_No. Each sprite gets its own Graphics on
		' CanvasWork with a rotation about the object's position, and that Graphics is disposed
		' after the draw.
		Dim ie0 As Integer
		Dim ie1 As Integer
		Dim g As Graphics
		
		'-----------------------------------------------------
		If m_Back_No = 1 Then
			
			'背景①-１-２
			
			For ie0 = 28 To 30
				
				
				For ie1 = 0 To 39
					
					If ch_Teki1_1_BW_V2_Val2_0_0_active(ie0, ie1) = 1 Then
						
						Dim mat1 As New System.Drawing.Drawing2D.Matrix()
						
						' Rotation in degrees is dr converted to degrees minus 90, and CInt rounds
						' it to a whole degree. A heading of 90° (moving down) draws unrotated,
						' and the spawn heading of 270° draws turned 180°. The pivot is the
						' object's position, so the sprite turns in place.
						mat1.RotateAt(CInt(-90 + (ch_Teki1_1_BW_V2_Val2_0_0_dr(ie0, ie1) * 180 / (Math.PI))), New Point(ch_Teki1_1_BW_V2_Val2_0_0_x(ie0, ie1), ch_Teki1_1_BW_V2_Val2_0_0_y(ie0, ie1)))
						g = Graphics.FromImage(CanvasWork)
						g.Transform = mat1
						mat1.Dispose()
						
						
						If ie0 >= 28 And ie0 <= 30 Then
							
							
							' The destination rectangle is centered on (x, y) by offsetting half
							' the 18x42 size (-9, -21). The source is the same size from the
							' image's top-left, so the sprite is drawn 1:1 in pixels.
							g.DrawImage(PicSt1_Sfs0_2_Val04.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val2_0_0_x(ie0, ie1) - 9, ch_Teki1_1_BW_V2_Val2_0_0_y(ie0, ie1) - 21), New System.Drawing.Size(18, 42)), New System.Drawing.Rectangle(New Point(0, 0), New System.Drawing.Size(18, 42)), GraphicsUnit.Pixel)
							
						End If
						g.Dispose()
						
					End If
					
				Next 
				
			Next 
			
		End If
		'-----------------------------------------------------
		
		'-----------------------------------------------------
		If m_Back_No = 2 Then
			
			'背景②-０-１
			
			For ie0 = 15 To 15
				
				
				For ie1 = 0 To 39
					
					If ch_Teki1_1_BW_V2_Val2_0_0_active(ie0, ie1) = 1 Then
						
						Dim mat1 As New System.Drawing.Drawing2D.Matrix()
						
						mat1.RotateAt(CInt(-90 + (ch_Teki1_1_BW_V2_Val2_0_0_dr(ie0, ie1) * 180 / (Math.PI))), New Point(ch_Teki1_1_BW_V2_Val2_0_0_x(ie0, ie1), ch_Teki1_1_BW_V2_Val2_0_0_y(ie0, ie1)))
						g = Graphics.FromImage(CanvasWork)
						g.Transform = mat1
						mat1.Dispose()
						
						
						If ie0 = 15 Then
							
							' Group 15 uses a 22x46 sprite, centered by offsets (-11, -23).
							g.DrawImage(PicSt2_Sfs0_4_Val02.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val2_0_0_x(ie0, ie1) - 11, ch_Teki1_1_BW_V2_Val2_0_0_y(ie0, ie1) - 23), New System.Drawing.Size(22, 46)), New System.Drawing.Rectangle(New Point(0, 0), New System.Drawing.Size(22, 46)), GraphicsUnit.Pixel)
							
						End If
						g.Dispose()
						
					End If
					
				Next 
				
			Next 
			
			
			'背景②-５-０
			
			For ie0 = 37 To 40
				
				
				For ie1 = 0 To 39
					
					If ch_Teki1_1_BW_V2_Val2_0_0_active(ie0, ie1) = 1 Then
						
						Dim mat1 As New System.Drawing.Drawing2D.Matrix()
						
						mat1.RotateAt(CInt(-90 + (ch_Teki1_1_BW_V2_Val2_0_0_dr(ie0, ie1) * 180 / (Math.PI))), New Point(ch_Teki1_1_BW_V2_Val2_0_0_x(ie0, ie1), ch_Teki1_1_BW_V2_Val2_0_0_y(ie0, ie1)))
						g = Graphics.FromImage(CanvasWork)
						g.Transform = mat1
						mat1.Dispose()
						
						
						If ie0 >= 37 And ie0 <= 40 Then
							
							' Groups 37 to 40 use a 22x50 sprite, centered by offsets (-11, -25).
							g.DrawImage(PicSt2_Sfs1_5_Val04.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val2_0_0_x(ie0, ie1) - 11, ch_Teki1_1_BW_V2_Val2_0_0_y(ie0, ie1) - 25), New System.Drawing.Size(22, 50)), New System.Drawing.Rectangle(New Point(0, 0), New System.Drawing.Size(22, 50)), GraphicsUnit.Pixel)
							
						End If
						g.Dispose()
						
					End If
					
				Next 
				
			Next 
			
		End If
		'-----------------------------------------------------
		
		'-----------------------------------------------------
		If m_Back_No = 3 Then
			
			'背景③-６-０
			
			For ie0 = 44 To 45
				
				
				For ie1 = 0 To 39
					
					If ch_Teki1_1_BW_V2_Val2_0_0_active(ie0, ie1) = 1 Then
						
						Dim mat1 As New System.Drawing.Drawing2D.Matrix()
						
						mat1.RotateAt(CInt(-90 + (ch_Teki1_1_BW_V2_Val2_0_0_dr(ie0, ie1) * 180 / (Math.PI))), New Point(ch_Teki1_1_BW_V2_Val2_0_0_x(ie0, ie1), ch_Teki1_1_BW_V2_Val2_0_0_y(ie0, ie1)))
						g = Graphics.FromImage(CanvasWork)
						g.Transform = mat1
						mat1.Dispose()
						
						
						If ie0 = 44 Or ie0 = 45 Then
							
							' Groups 44 and 45 use a 22x42 sprite, centered by offsets (-11, -21).
							g.DrawImage(PicSt3_Sfs1_6_Val00.Image, New System.Drawing.Rectangle(New Point(ch_Teki1_1_BW_V2_Val2_0_0_x(ie0, ie1) - 11, ch_Teki1_1_BW_V2_Val2_0_0_y(ie0, ie1) - 21), New System.Drawing.Size(22, 42)), New System.Drawing.Rectangle(New Point(0, 0), New System.Drawing.Size(22, 42)), GraphicsUnit.Pixel)
							
						End If
						g.Dispose()
						
					End If
					
				Next 
				
			Next 
			
		End If
		'-----------------------------------------------------
	End Sub
	'--------------------------------------------------------------------
	'        ＜背景１⑧＞地上物設定
	'--------------------------------------------------------------------
	
	Private Sub InitTeki1_1_BW_L_V3_Val0_0_0()
		
		Dim ie0 As Integer
		Dim ie1 As Integer
		
		
		' Resets 65 groups of 60 slots each. Slots 40 to 59 are reached only through SetPtn5's
		' 40+i. Every slot is parked at the same off-canvas point that MoveTeki uses on retire.
		For ie0 = 0 To 64
			
			' Speeds, heading, tick counters and flags are zeroed and the slot is made inactive,
			' so the first Put on any slot succeeds.
			For ie1 = 0 To 59
				
				'座標
				ch_Teki1_1_BW_L_V3_Val0_0_0_x(ie0, ie1) = (B640 + 2550)
				ch_Teki1_1_BW_L_V3_Val0_0_0_y(ie0, ie1) = (B720 - 10) / 2
				'速度
				ch_Teki1_1_BW_L_V3_Val0_0_0_dx(ie0, ie1) = 0
				ch_Teki1_1_BW_L_V3_Val0_0_0_dy(ie0, ie1) = 0
				'角度
				ch_Teki1_1_BW_L_V3_Val0_0_0_dr(ie0, ie1) = 0
				ch_Teki1_1_BW_L_V3_Val0_0_0_drt(ie0, ie1) = 0
				ch_Teki1_1_BW_L_V3_Val0_0_0_acnt(ie0, ie1) = 0
				ch_Teki1_1_BW_L_V3_Val0_0_0_stf(ie0, ie1) = 0
				ch_Teki1_1_BW_L_V3_Val0_0_0_bonbon(ie0, ie1) = 0
				ch_Teki1_1_BW_L_V3_Val0_0_0_bonbon_cnt(ie0, ie1) = 0
				'要素
				ch_Teki1_1_BW_L_V3_Val0_0_0_active(ie0, ie1) = 0
				
			Next 
			'制御
			ch_Teki1_1_BW_L_V3_Val0_0_0_cnt(ie0) = 0
		Next 
		
	End Sub
	
	'--------------------------------------------------------------------
	'        ＜背景１⑧＞地上物配置
	'--------------------------------------------------------------------
	Private Sub PutTeki1_1_BW_L_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		
		' Unlike the other set, slots here have no left and right split, and every slot of group
		' 56 starts from the same formula. With m_Back_No 1 and zero Rt1_ terms, x = Px - 135 + 34
		' = Px - 101 and y = Py - 135 + 95 = Py - 40.
		If ch_Teki1_1_BW_L_V3_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
			
			
			If m_Back_No = 1 Then
				
				If Kazu0 = 56 Then
					
					'座標
					ch_Teki1_1_BW_L_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (60 + 75) - (2.3 * ch_Teki1_1_Rt1_2(Kazu0)) - (2.2 * ch_Teki1_1_Rt1_3(Kazu0)) - (2.9 * ch_Teki1_1_Rt1_4(Kazu0)) + 34
					ch_Teki1_1_BW_L_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (15 + 53 + 67) + 95
					
				End If
				
			End If
			
			
			If m_Back_No = 3 Then
				
				If Kazu0 = 56 Then
					
					'座標
					ch_Teki1_1_BW_L_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - (75 + 90) - (1.2 * ch_Teki1_1_Rt1_2(Kazu0)) - (3.3 * ch_Teki1_1_Rt1_3(Kazu0)) - 60 - 10 + 90
					' Stage 3 launch point: y = Py - 117. With Rt1_ terms at 0, x = Px - 145.
					ch_Teki1_1_BW_L_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - (15 + 19 + 30 + 26 + 27)
					
				End If
				
			End If
			
			
			'速度
			ch_Teki1_1_BW_L_V3_Val0_0_0_dx(Kazu0, Kazu1) = 10
			' Speed is 10 here, compared with 14 in the V2_Val2 set.
			ch_Teki1_1_BW_L_V3_Val0_0_0_dy(Kazu0, Kazu1) = 10
			
			'角度
			ch_Teki1_1_BW_L_V3_Val0_0_0_dr(Kazu0, Kazu1) = (270 * Math.PI / 180)
			' drt starts at 0 so that this set's Move_Ptn_No1 also begins its schedule at tick 1.
			ch_Teki1_1_BW_L_V3_Val0_0_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_BW_L_V3_Val0_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_BW_L_V3_Val0_0_0_stf(Kazu0, Kazu1) = 1
			ch_Teki1_1_BW_L_V3_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_BW_L_V3_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			
			'要素
			ch_Teki1_1_BW_L_V3_Val0_0_0_active(Kazu0, Kazu1) = 1
			
		End If
		
	End Sub
	
	'--------------------------------------------------------------------
	'        ＜背景１⑧＞地上物要素設定
	'--------------------------------------------------------------------
	
	Private Sub SetPtn1Teki1_1_BW_L_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		
		' i + 3*i equals 4*i, so this has the same timing as SetPtn4 but spawns a single slot; for
		' example, i = 5 fires at counter 20.
		If ch_Teki1_1_BW_L_V3_Val0_0_0_cnt(Kazu0) = (i + (3 * i)) Then
			
			'-----------------------------------------------------
			PutTeki1_1_BW_L_V3_Val0_0_0(Kazu0, i)
			'-----------------------------------------------------
			
		End If
	End Sub
	
	
	Private Sub SetPtn5Teki1_1_BW_L_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		
		' Spawns three slots per match: i, 20+i and 40+i. This is why the slot dimension runs to
		' 59 in InitTeki1_1_BW_L_V3_Val0_0_0.
		If ch_Teki1_1_BW_L_V3_Val0_0_0_cnt(Kazu0) = (5 * i) Then
			
			'-----------------------------------------------------
			PutTeki1_1_BW_L_V3_Val0_0_0(Kazu0, i)
			PutTeki1_1_BW_L_V3_Val0_0_0(Kazu0, 20 + i)
			PutTeki1_1_BW_L_V3_Val0_0_0(Kazu0, 40 + i)
			'-----------------------------------------------------
			
		End If
	End Sub
	
	Private Sub SetTeki1_1_BW_L_V3_Val0_0_0(ByVal Kazu0 As Integer)
		
		' After the increment the counter runs from 1 to 90. The match 5*i fires for i = 1 to 18,
		' the last at 90 just before the reset, so a triple spawns every 5 calls.
		ch_Teki1_1_BW_L_V3_Val0_0_0_cnt(Kazu0) += 1
		
		If m_Back_No = 1 Then
			
			If Kazu0 = 56 Then
				
				For i = 0 To 19
					'-----------------------------------------------------
					SetPtn5Teki1_1_BW_L_V3_Val0_0_0(Kazu0, i)
					'-----------------------------------------------------
				Next 
				'-----------------------------------------------------
				If (ch_Teki1_1_BW_L_V3_Val0_0_0_cnt(Kazu0) >= 90) Then ch_Teki1_1_BW_L_V3_Val0_0_0_cnt(Kazu0) = 0
				'-----------------------------------------------------
			End If
			
		End If
		
		If m_Back_No = 3 Then
			
			If Kazu0 = 56 Then
				
				' m_Back_No 3 uses the same group 56 and the same 90-call schedule as m_Back_No 1.
				For i = 0 To 19
					'-----------------------------------------------------
					SetPtn5Teki1_1_BW_L_V3_Val0_0_0(Kazu0, i)
					'-----------------------------------------------------
				Next 
				'-----------------------------------------------------
				If (ch_Teki1_1_BW_L_V3_Val0_0_0_cnt(Kazu0) >= 90) Then ch_Teki1_1_BW_L_V3_Val0_0_0_cnt(Kazu0) = 0
				'-----------------------------------------------------
			End If
			
		End If
		
	End Sub
	
	'--------------------------------------------------------------------
	'        ＜背景１⑧＞共有動き設定
	'--------------------------------------------------------------------
	
	Private Sub Move_Ptn_No1_Teki1_1_BW_L_V3_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)
		
		'角度
		ch_Teki1_1_BW_L_V3_Val0_0_0_drt(ie0, ie1) += 1
		
		
		' Uses the same tick schedule as the V2_Val2 version (ticks 1-3, 4-23, 24-400, reset at
		' 401) on this set's arrays. For example, KakuDo0 = 250 with KakuDo1 = 8 gives 250 + 160 =
		' 410°, which is 50°, at tick 23.
		If ch_Teki1_1_BW_L_V3_Val0_0_0_drt(ie0, ie1) >= (1) And ch_Teki1_1_BW_L_V3_Val0_0_0_drt(ie0, ie1) <= (3) Then
			
			ch_Teki1_1_BW_L_V3_Val0_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180
			
		End If
		
		If ch_Teki1_1_BW_L_V3_Val0_0_0_drt(ie0, ie1) >= (4) And ch_Teki1_1_BW_L_V3_Val0_0_0_drt(ie0, ie1) <= (23) Then
			
			ch_Teki1_1_BW_L_V3_Val0_0_0_dr(ie0, ie1) += KakuDo1 * Math.PI / 180
			
		End If
		
		If ch_Teki1_1_BW_L_V3_Val0_0_0_drt(ie0, ie1) >= (24) And ch_Teki1_1_BW_L_V3_Val0_0_0_drt(ie0, ie1) <= (400) Then
			
			ch_Teki1_1_BW_L_V3_Val0_0_0_dr(ie0, ie1) += KakuDo2 * Math.PI / 180
			
		End If
		
		' At tick 401 the schedule restarts: the next call pins the heading back to KakuDo0 for
		' three ticks.
		If ch_Teki1_1_BW_L_V3_Val0_0_0_drt(ie0, ie1) >= (401) Then
			
			ch_Teki1_1_BW_L_V3_Val0_0_0_drt(ie0, ie1) = 0
			
		End If
		
	End Sub
	
	
End Class
