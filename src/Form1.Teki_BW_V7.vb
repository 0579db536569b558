' Drives two mirrored streams of enemy craft, L and R. Each stream's position, speed, heading and
' timers sit in parallel 65-by-140 arrays indexed by a group and a slot. SetTeki advances a
' per-group counter, and on multiples of 5 PutTeki activates one slot in each of seven 20-slot
' bands at a spawn point offset from the group's ch_Teki1_1_Px/Py. Each tick the Move routine
' steers active craft through Move_Ptn_No1, steps them along their heading, parks and deactivates
' those that leave the field, and sets ch_Jiki1_1_BonBon on contact with the fighter. The Draw
' routine then paints each active craft of group 56 rotated to its heading, and Init returns every
' slot to the parked, inactive state.
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	
	'******************************************************************
	'機体の要素(Elements of aircraft)
	'******************************************************************
	
	
	'================================
	'一度に6,7個立て続けで出撃(L)
	'================================
	Private Sub MoveTeki1_1_BW_L_V7_Val0_0_0()
		
		' Walks every group and slot each tick and touches only active slots. Only group 56 under
		' background 1 has its heading steered; other active slots keep whatever heading they
		' already have.
		Dim ie0 As Integer
		Dim ie1 As Integer
		For ie0 = 0 To 64
			For ie1 = 0 To 139
				If ch_Teki1_1_BW_L_V7_Val0_0_0_active(ie0, ie1) = 1 Then
					'2016/2/5
					If m_Back_No = 1 Then
						'Br(青空)
						'2016/2/22
						If ie0 = 56 Then
							' Each band of 20 slots gets its own start angle (250, 242, 258, 234,
							' 266, 226, 274), so the seven craft fired together fan out. These are
							' the R stream's angles mirrored about 270 degrees (290 becomes 250),
							' and the negative turn rates mirror its positive ones.
							If ie1 >= 0 And ie1 <= 19 Then
								Move_Ptn_No1_Teki1_1_BW_L_V7_Val0_0_0(ie0, ie1, 250, -8, -0.6)
							End If
							If ie1 >= 20 And ie1 <= 39 Then
								Move_Ptn_No1_Teki1_1_BW_L_V7_Val0_0_0(ie0, ie1, 242, -8, -0.6)
							End If
							If ie1 >= 40 And ie1 <= 59 Then
								Move_Ptn_No1_Teki1_1_BW_L_V7_Val0_0_0(ie0, ie1, 258, -8, -0.6)
							End If
							If ie1 >= 60 And ie1 <= 79 Then
								Move_Ptn_No1_Teki1_1_BW_L_V7_Val0_0_0(ie0, ie1, 234, -8, -0.6)
							End If
							If ie1 >= 80 And ie1 <= 99 Then
								Move_Ptn_No1_Teki1_1_BW_L_V7_Val0_0_0(ie0, ie1, 266, -8, -0.6)
							End If
							If ie1 >= 100 And ie1 <= 119 Then
								Move_Ptn_No1_Teki1_1_BW_L_V7_Val0_0_0(ie0, ie1, 226, -8, -0.6)
							End If
							If ie1 >= 120 And ie1 <= 139 Then
								Move_Ptn_No1_Teki1_1_BW_L_V7_Val0_0_0(ie0, ie1, 274, -8, -0.6)
							End If
						End If
					End If
					'===============================================
					'移動
					ch_Teki1_1_BW_L_V7_Val0_0_0_x(ie0, ie1) = ch_Teki1_1_BW_L_V7_Val0_0_0_x(ie0, ie1) + ch_Teki1_1_BW_L_V7_Val0_0_0_dx(ie0, ie1) * Math.Cos(ch_Teki1_1_BW_L_V7_Val0_0_0_dr(ie0, ie1))
					' Together with the x step above, the craft moves by dx·cos(dr) and
					' dy·sin(dr); screen y grows downward, so headings between 180 and 360 degrees
					' move upward.
					ch_Teki1_1_BW_L_V7_Val0_0_0_y(ie0, ie1) = ch_Teki1_1_BW_L_V7_Val0_0_0_y(ie0, ie1) + ch_Teki1_1_BW_L_V7_Val0_0_0_dy(ie0, ie1) * Math.Sin(ch_Teki1_1_BW_L_V7_Val0_0_0_dr(ie0, ie1))
					' Margins of 130 horizontally and 60 vertically let a sprite leave the view
					' fully before it is parked far to the right, vertically centred, with zero
					' speed and active cleared so the slot reads as free again.
					If ch_Teki1_1_BW_L_V7_Val0_0_0_x(ie0, ie1) <= -130 Or ch_Teki1_1_BW_L_V7_Val0_0_0_x(ie0, ie1) >= B640 + WG * 2 + 130 Or ch_Teki1_1_BW_L_V7_Val0_0_0_y(ie0, ie1) <= -60 Or ch_Teki1_1_BW_L_V7_Val0_0_0_y(ie0, ie1) >= B720 + 60 Then
						ch_Teki1_1_BW_L_V7_Val0_0_0_x(ie0, ie1) = B640 + 2550
						ch_Teki1_1_BW_L_V7_Val0_0_0_y(ie0, ie1) = CDbl((B720 - 10)) / 2
						ch_Teki1_1_BW_L_V7_Val0_0_0_dx(ie0, ie1) = 0
						ch_Teki1_1_BW_L_V7_Val0_0_0_dy(ie0, ie1) = 0
						ch_Teki1_1_BW_L_V7_Val0_0_0_active(ie0, ie1) = 0
					End If
					'===============================================
					'当り判定
					If ch_Teki1_1_BW_L_V7_Val0_0_0_x(ie0, ie1) > 0 Then
						If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
							' The hit box spans x from Px+20 to Px+50 and y from Py+30 to Py+70
							' relative to ch_Jiki1_1_Px/Py, and it is tested against the craft's
							' centre point.
							If ch_Teki1_1_BW_L_V7_Val0_0_0_x(ie0, ie1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_BW_L_V7_Val0_0_0_x(ie0, ie1) <= ch_Jiki1_1_Px + 50 Then
								If ch_Teki1_1_BW_L_V7_Val0_0_0_y(ie0, ie1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_BW_L_V7_Val0_0_0_y(ie0, ie1) <= ch_Jiki1_1_Py + 70 Then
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
	''' Paints the active L craft of group 56 onto CanvasWork when background 1 is up; no other
	''' group is drawn here.
	''' </summary>
	Private Sub DrawTeki1_1_BW_L_V7_Val0_0_0(ByVal CanvasWork As Bitmap)
		
		Dim m As System.Drawing.Drawing2D.Matrix
		Dim g As Graphics
		Dim ie0 As Integer
		Dim ie1 As Integer
		
		If m_Back_No = 1 Then
			'Br(青空)
			'2016/2/22
			'========================
			'右に入ってくる敵
			For ie0 = 56 To 56
				'========================
				For ie1 = 0 To 139
					If ch_Teki1_1_BW_L_V7_Val0_0_0_active(ie0, ie1) = 1 Then
						m = New System.Drawing.Drawing2D.Matrix
						' Rotates about the craft's centre by its heading less 90 degrees, rounded
						' to whole degrees by CInt; a heading of 250 degrees turns the sprite by
						' 160.
						m.RotateAt(CInt(-90 + ch_Teki1_1_BW_L_V7_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_L_V7_Val0_0_0_x(ie0, ie1)), CInt(ch_Teki1_1_BW_L_V7_Val0_0_0_y(ie0, ie1))))
						' A new Graphics is made for each craft so that it carries only that
						' craft's rotation, and it is disposed right after drawing.
						g = Graphics.FromImage(CanvasWork)
						g.Transform = m
						m.Dispose()
						' Copies the 20×44 top-left region of the source image into a rectangle
						' shifted by half its size, so the sprite is centred on (x, y).
						g.DrawImage(PicSt1_Fbs1_6_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_L_V7_Val0_0_0_x(ie0, ie1) - 10), CInt(ch_Teki1_1_BW_L_V7_Val0_0_0_y(ie0, ie1) - 22)), New Size(20, 44)), New Rectangle(New Point(0, 0), New Size(20, 44)), System.Drawing.GraphicsUnit.Pixel)
						g.Dispose()
						
					End If
				Next 
			Next 
		End If
	End Sub

	''' <summary>
	''' Returns every R slot to the parked position with zero speed, heading and timers, marks it
	''' inactive, and zeroes each group's spawn counter.
	''' </summary>
	Private Sub InitTeki1_1_BW_R_V7_Val0_0_0()

        For Kazu0 As Integer = 0 To 64
            For Kazu1 As Integer = 0 To 139
                ch_Teki1_1_BW_R_V7_Val0_0_0_x(Kazu0, Kazu1) = B640 + 2550
                ch_Teki1_1_BW_R_V7_Val0_0_0_y(Kazu0, Kazu1) = CDbl((B720 - 10)) / 2
                ch_Teki1_1_BW_R_V7_Val0_0_0_dx(Kazu0, Kazu1) = 0
                ch_Teki1_1_BW_R_V7_Val0_0_0_dy(Kazu0, Kazu1) = 0
                ch_Teki1_1_BW_R_V7_Val0_0_0_dr(Kazu0, Kazu1) = 0
                ch_Teki1_1_BW_R_V7_Val0_0_0_drt(Kazu0, Kazu1) = 0
                ch_Teki1_1_BW_R_V7_Val0_0_0_acnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_BW_R_V7_Val0_0_0_stf(Kazu0, Kazu1) = 0
                ch_Teki1_1_BW_R_V7_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
                ch_Teki1_1_BW_R_V7_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
                ch_Teki1_1_BW_R_V7_Val0_0_0_active(Kazu0, Kazu1) = 0
            Next
            ch_Teki1_1_BW_R_V7_Val0_0_0_cnt(Kazu0) = 0
        Next
    End Sub
	
	''' <summary>
	''' Activates one R slot unless it is already in flight. Only group 56 under background 1 gets a
	''' fresh position, and any other slot starts from wherever it last was.
	''' </summary>
	Private Sub PutTeki1_1_BW_R_V7_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		
		If ch_Teki1_1_BW_R_V7_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
			'2016/2/5
			If m_Back_No = 1 Then
				If Kazu0 = 56 Then
					' The constant offsets sum to +184 in x (−30+45+79+90) and −250 in y
					' (−15−53−67−115), added to the group position and the scaled Rt1_2 and Rt1_3
					' terms.
					ch_Teki1_1_BW_R_V7_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 + 45 + 2.3 * ch_Teki1_1_Rt1_2(Kazu0) + 2.2 * ch_Teki1_1_Rt1_3(Kazu0) + 79 + 90
					ch_Teki1_1_BW_R_V7_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 - 53 - 67 - 115
				End If
			End If
			'===============================================
			'移動・描画
			ch_Teki1_1_BW_R_V7_Val0_0_0_dx(Kazu0, Kazu1) = 10
			' Equal dx and dy give a speed of 10 per tick whatever the heading.
			ch_Teki1_1_BW_R_V7_Val0_0_0_dy(Kazu0, Kazu1) = 10
			' 3π/2 radians is 270 degrees. Because drt starts at 0, the first Move_Ptn_No1 call
			' replaces this with the band's start angle.
			ch_Teki1_1_BW_R_V7_Val0_0_0_dr(Kazu0, Kazu1) = 4.71238898038469 '上方向
			ch_Teki1_1_BW_R_V7_Val0_0_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_BW_R_V7_Val0_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_BW_R_V7_Val0_0_0_stf(Kazu0, Kazu1) = 1
			ch_Teki1_1_BW_R_V7_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_BW_R_V7_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_BW_R_V7_Val0_0_0_active(Kazu0, Kazu1) = 1
		End If
	End Sub
	Private Sub SetPtn1Teki1_1_BW_R_V7_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		
		' Fires slot i when the counter equals 4·i; for example, i = 5 fires at count 20.
		If ch_Teki1_1_BW_R_V7_Val0_0_0_cnt(Kazu0) = i + 3 * i Then
			PutTeki1_1_BW_R_V7_Val0_0_0(Kazu0, i)
		End If
	End Sub
	''' <summary>
	''' Fires a volley of seven craft, slot i of each 20-slot band, when the counter reaches 5·i; i
	''' = 3 fires at count 15 and activates slots 3, 23, 43 … 123.
	''' </summary>
	Private Sub SetPtn5Teki1_1_BW_R_V7_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
		
		If ch_Teki1_1_BW_R_V7_Val0_0_0_cnt(Kazu0) = 5 * i Then
			PutTeki1_1_BW_R_V7_Val0_0_0(Kazu0, i)
			PutTeki1_1_BW_R_V7_Val0_0_0(Kazu0, 20 + i)
			PutTeki1_1_BW_R_V7_Val0_0_0(Kazu0, 40 + i)
			PutTeki1_1_BW_R_V7_Val0_0_0(Kazu0, 60 + i)
			PutTeki1_1_BW_R_V7_Val0_0_0(Kazu0, 80 + i)
			PutTeki1_1_BW_R_V7_Val0_0_0(Kazu0, 100 + i)
			PutTeki1_1_BW_R_V7_Val0_0_0(Kazu0, 120 + i)
		End If
	End Sub
	Private Sub SetTeki1_1_BW_R_V7_Val0_0_0(ByVal Kazu0 As Integer)
		
		Dim ie As Integer
		
		' The counter is raised before the patterns are checked and, in group 56, wraps to 0 once
		' it reaches 90, so the patterns see counts 1 to 90 and a full cycle takes 90 calls.
		' Counters of other groups only count up.
		ch_Teki1_1_BW_R_V7_Val0_0_0_cnt(Kazu0) = ch_Teki1_1_BW_R_V7_Val0_0_0_cnt(Kazu0) + 1
		'2016/2/5
		If m_Back_No = 1 Then
			'Br(青空)
			'2016/2/22
			If Kazu0 = 56 Then
				'==============================
				For ie = 0 To 19
					SetPtn5Teki1_1_BW_R_V7_Val0_0_0(Kazu0, ie)
				Next 
				'==============================
				If ch_Teki1_1_BW_R_V7_Val0_0_0_cnt(Kazu0) >= 90 Then ch_Teki1_1_BW_R_V7_Val0_0_0_cnt(Kazu0) = 0
			End If
		End If
	End Sub
	''' <summary>
	''' Steers one craft by its own tick counter drt. Ticks 1–3 set the heading to KakuDo0 degrees,
	''' ticks 4–23 add KakuDo1 degrees each, and ticks 24–400 add KakuDo2 degrees each. At 401 drt
	''' returns to 0, so the next call starts again from the absolute angle.
	''' </summary>
	Private Sub Move_Ptn_No1_Teki1_1_BW_R_V7_Val0_0_0(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal KakuDo0 As Integer, ByVal KakuDo1 As Double, ByVal KakuDo2 As Double)
		
		ch_Teki1_1_BW_R_V7_Val0_0_0_drt(ie0, ie1) = ch_Teki1_1_BW_R_V7_Val0_0_0_drt(ie0, ie1) + 1
		If ch_Teki1_1_BW_R_V7_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_BW_R_V7_Val0_0_0_drt(ie0, ie1) <= 3 Then
			ch_Teki1_1_BW_R_V7_Val0_0_0_dr(ie0, ie1) = KakuDo0 * Math.PI / 180 '*度、右が0度で、上は（-90度)で下が(90度)左が（-180度)や(180度)
		End If
		If ch_Teki1_1_BW_R_V7_Val0_0_0_drt(ie0, ie1) >= 4 And ch_Teki1_1_BW_R_V7_Val0_0_0_drt(ie0, ie1) <= 23 Then
			' With the R arguments 290, 8 and 0.6, the heading reaches 290 + 20·8 = 450 degrees
			' (pointing down) after tick 23, then turns a further 377·0.6 = 226.2 degrees by tick
			' 400.
			ch_Teki1_1_BW_R_V7_Val0_0_0_dr(ie0, ie1) = ch_Teki1_1_BW_R_V7_Val0_0_0_dr(ie0, ie1) + KakuDo1 * Math.PI / 180 '度
		End If
		If ch_Teki1_1_BW_R_V7_Val0_0_0_drt(ie0, ie1) >= 24 And ch_Teki1_1_BW_R_V7_Val0_0_0_drt(ie0, ie1) <= 400 Then
			ch_Teki1_1_BW_R_V7_Val0_0_0_dr(ie0, ie1) = ch_Teki1_1_BW_R_V7_Val0_0_0_dr(ie0, ie1) + KakuDo2 * Math.PI / 180 '度
		End If
		If ch_Teki1_1_BW_R_V7_Val0_0_0_drt(ie0, ie1) >= 401 Then
			ch_Teki1_1_BW_R_V7_Val0_0_0_drt(ie0, ie1) = 0
		End If
	End Sub
	
	Private Sub MoveTeki1_1_BW_R_V7_Val0_0_0()
		
		Dim ie0 As Integer
		Dim ie1 As Integer
		For ie0 = 0 To 64
			For ie1 = 0 To 139
				If ch_Teki1_1_BW_R_V7_Val0_0_0_active(ie0, ie1) = 1 Then
					'2016/2/5
					If m_Back_No = 1 Then
						'Br(青空)
						If ie0 = 56 Then
							' Band start angles spread about 290 degrees in steps of 8 (290, 298,
							' 282, 306, 274, 314, 266), so each volley fans out mostly upward. The
							' positive turn rates curve the craft clockwise on screen.
							If ie1 >= 0 And ie1 <= 19 Then
								Move_Ptn_No1_Teki1_1_BW_R_V7_Val0_0_0(ie0, ie1, 290, 8, 0.6)
							End If
							If ie1 >= 20 And ie1 <= 39 Then
								Move_Ptn_No1_Teki1_1_BW_R_V7_Val0_0_0(ie0, ie1, 298, 8, 0.6)
							End If
							If ie1 >= 40 And ie1 <= 59 Then
								Move_Ptn_No1_Teki1_1_BW_R_V7_Val0_0_0(ie0, ie1, 282, 8, 0.6)
							End If
							If ie1 >= 60 And ie1 <= 79 Then
								Move_Ptn_No1_Teki1_1_BW_R_V7_Val0_0_0(ie0, ie1, 306, 8, 0.6)
							End If
							If ie1 >= 80 And ie1 <= 99 Then
								Move_Ptn_No1_Teki1_1_BW_R_V7_Val0_0_0(ie0, ie1, 274, 8, 0.6)
							End If
							If ie1 >= 100 And ie1 <= 119 Then
								Move_Ptn_No1_Teki1_1_BW_R_V7_Val0_0_0(ie0, ie1, 314, 8, 0.6)
							End If
							If ie1 >= 120 And ie1 <= 139 Then
								Move_Ptn_No1_Teki1_1_BW_R_V7_Val0_0_0(ie0, ie1, 266, 8, 0.6)
							End If
						End If
					End If
					'===============================================
					'移動
					ch_Teki1_1_BW_R_V7_Val0_0_0_x(ie0, ie1) = ch_Teki1_1_BW_R_V7_Val0_0_0_x(ie0, ie1) + ch_Teki1_1_BW_R_V7_Val0_0_0_dx(ie0, ie1) * Math.Cos(ch_Teki1_1_BW_R_V7_Val0_0_0_dr(ie0, ie1))
					' At a heading of 290 degrees and speed 10, the craft moves about +3.4 in x
					' and −9.4 in y per tick.
					ch_Teki1_1_BW_R_V7_Val0_0_0_y(ie0, ie1) = ch_Teki1_1_BW_R_V7_Val0_0_0_y(ie0, ie1) + ch_Teki1_1_BW_R_V7_Val0_0_0_dy(ie0, ie1) * Math.Sin(ch_Teki1_1_BW_R_V7_Val0_0_0_dr(ie0, ie1))
					' Craft outside the same margins as the L stream are parked and deactivated,
					' which lets PutTeki reuse the slot.
					If ch_Teki1_1_BW_R_V7_Val0_0_0_x(ie0, ie1) <= -130 Or ch_Teki1_1_BW_R_V7_Val0_0_0_x(ie0, ie1) >= B640 + WG * 2 + 130 Or ch_Teki1_1_BW_R_V7_Val0_0_0_y(ie0, ie1) <= -60 Or ch_Teki1_1_BW_R_V7_Val0_0_0_y(ie0, ie1) >= B720 + 60 Then
						ch_Teki1_1_BW_R_V7_Val0_0_0_x(ie0, ie1) = B640 + 2550
						ch_Teki1_1_BW_R_V7_Val0_0_0_y(ie0, ie1) = CDbl((B720 - 10)) / 2
						ch_Teki1_1_BW_R_V7_Val0_0_0_dx(ie0, ie1) = 0
						ch_Teki1_1_BW_R_V7_Val0_0_0_dy(ie0, ie1) = 0
						ch_Teki1_1_BW_R_V7_Val0_0_0_active(ie0, ie1) = 0
					End If
					'===============================================
					'当り判定
					If ch_Teki1_1_BW_R_V7_Val0_0_0_x(ie0, ie1) > 0 Then
						' The hit is only recorded while the fighter is active and BonBon is still
						' 0, and it only ever sets BonBon to 1.
						If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
							If ch_Teki1_1_BW_R_V7_Val0_0_0_x(ie0, ie1) >= ch_Jiki1_1_Px + 20 And ch_Teki1_1_BW_R_V7_Val0_0_0_x(ie0, ie1) <= ch_Jiki1_1_Px + 50 Then
								If ch_Teki1_1_BW_R_V7_Val0_0_0_y(ie0, ie1) >= ch_Jiki1_1_Py + 30 And ch_Teki1_1_BW_R_V7_Val0_0_0_y(ie0, ie1) <= ch_Jiki1_1_Py + 70 Then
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
	''' Paints the active R craft of group 56 with the same sprite and rotation rule as the L
	''' stream, so only their headings tell the two streams apart.
	''' </summary>
	Private Sub DrawTeki1_1_BW_R_V7_Val0_0_0(ByVal CanvasWork As Bitmap)
		
		Dim m As System.Drawing.Drawing2D.Matrix
		Dim g As Graphics
		Dim ie0 As Integer
		Dim ie1 As Integer
		
		'Br(青空)
		'2016/2/22
		If m_Back_No = 1 Then
			'========================
			'右に入ってくる敵
			For ie0 = 56 To 56
				'========================
				For ie1 = 0 To 139
					If ch_Teki1_1_BW_R_V7_Val0_0_0_active(ie0, ie1) = 1 Then
						m = New System.Drawing.Drawing2D.Matrix
						' For a 290-degree start heading the sprite turns by 200 degrees.
						m.RotateAt(CInt(-90 + ch_Teki1_1_BW_R_V7_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_BW_R_V7_Val0_0_0_x(ie0, ie1)), CInt(ch_Teki1_1_BW_R_V7_Val0_0_0_y(ie0, ie1))))
						g = Graphics.FromImage(CanvasWork)
						g.Transform = m
						m.Dispose()
						g.DrawImage(PicSt1_Fbs1_6_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_BW_R_V7_Val0_0_0_x(ie0, ie1) - 10), CInt(ch_Teki1_1_BW_R_V7_Val0_0_0_y(ie0, ie1) - 22)), New Size(20, 44)), New Rectangle(New Point(0, 0), New Size(20, 44)), System.Drawing.GraphicsUnit.Pixel)
						g.Dispose()
					End If
				Next 
			Next 
		End If
	End Sub
	
End Class
