' Places enemies for backgrounds 2, 3 and 4, and resets one group of per-row enemy tables. Each
' Put_GameNo method runs only when m_Back_No equals its own number. It compares m_GameTime with
' fixed tick values and, on an exact match, calls PutTeki1_1p with a slot index, an x built from
' (B640 - 30) / 2 plus WG and an offset, a y, and two further values. On some ticks a
' PutTeki1_1_*Damy* routine runs first, and the slots placed right after it get 0, 0 as their last
' two values. When m_Boss_Game_On is 1, each method moves m_GameTime from 203 to 3400, so most of
' its schedule is passed over. With Option Strict Off, implicit narrowing conversions such as
' Double to an integer field compile without casts.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Because of the m_Back_No guard, a caller can invoke every Put_GameNo method on every tick
	''' and only the matching one places anything. Every check is an exact equality on m_GameTime,
	''' so a placement happens only on a call made while the counter holds that value, and a counter
	''' that jumps past a value skips that placement.
	''' </summary>
	Private Sub Put_GameNo02()
		If m_Back_No = 2 Then
			' The x base is (B640 - 30) / 2 + WG, which is 305 + WG. The offsets that follow
			' are added inside the CInt, so they shift this same base.
			If m_GameTime = 600 Then PutTeki1_1p(0, CInt((B640 - 30) / 2 + WG), -300, 4, 4)
			' CInt rounds after the offset is added, and it rounds halves to even. With B640 = 641
			' and WG = 0, the centre 305.5 becomes 306, and 305.5 - 90 = 215.5 becomes 216.
			If m_GameTime = 650 Then PutTeki1_1p(1, CInt((B640 - 30) / 2 + WG - 90), -300, 4, 4)
			If m_GameTime = 700 Then PutTeki1_1p(2, CInt((B640 - 30) / 2 + WG + 90), -300, 4, 4)
			If m_GameTime = 750 Then PutTeki1_1p(3, CInt((B640 - 30) / 2 + WG), -300, 4, 4)
			If m_GameTime = 800 Then PutTeki1_1p(4, CInt((B640 - 30) / 2 + WG - 120), -300, 4, 4)
			If m_GameTime = 810 Then PutTeki1_1p(5, CInt((B640 - 30) / 2 + WG + 120), -300, 4, 4)
			If m_GameTime = 850 Then PutTeki1_1p(6, CInt((B640 - 30) / 2 + WG - 240), -300, 4, 4)
			If m_GameTime = 860 Then PutTeki1_1p(7, CInt((B640 - 30) / 2 + WG + 240), -300, 4, 4)
			
			If m_GameTime = 910 Then PutTeki1_1p(8, CInt((B640 - 30) / 2 + WG), -300, 4, 4)
			If m_GameTime = 950 Then PutTeki1_1p(9, CInt((B640 - 30) / 2 + WG - 220), -300, 4, 4)
			If m_GameTime = 960 Then PutTeki1_1p(10, CInt((B640 - 30) / 2 + WG + 220), -300, 4, 4)
			
			
			If m_GameTime = 1010 Then PutTeki1_1p(11, CInt((B640 - 30) / 2 + WG), -300, 4, 4)
			' Slots 12 and 13 share tick 1110, so both are placed on the same call, mirrored at
			' -230 and +230.
			If m_GameTime = 1110 Then PutTeki1_1p(12, CInt((B640 - 30) / 2 + WG - 230), -300, 4, 4)
			If m_GameTime = 1110 Then PutTeki1_1p(13, CInt((B640 - 30) / 2 + WG + 230), -300, 4, 4)
			
			
			If m_GameTime = 1210 Then PutTeki1_1p(14, CInt((B640 - 30) / 2 + WG), -300, 4, 4)
			
			
			' Slot 15 is the only placement in this schedule whose last two values are 3, 3
			' instead of 4, 4.
			If m_GameTime = 1350 Then PutTeki1_1p(15, CInt((B640 - 30) / 2 + WG), -300, 3, 3)
			
			
			' From here on, pairs share one tick and sit at -230 and +230; slots 16 to 21 use
			' three ticks 100 apart.
			If m_GameTime = 1500 Then
				PutTeki1_1p(16, CInt((B640 - 30) / 2 + WG - 230), -300, 4, 4)
				PutTeki1_1p(17, CInt((B640 - 30) / 2 + WG + 230), -300, 4, 4)
			End If
			
			If m_GameTime = 1600 Then
				PutTeki1_1p(18, CInt((B640 - 30) / 2 + WG - 230), -300, 4, 4)
				PutTeki1_1p(19, CInt((B640 - 30) / 2 + WG + 230), -300, 4, 4)
			End If
			
			If m_GameTime = 1700 Then
				PutTeki1_1p(20, CInt((B640 - 30) / 2 + WG - 230), -300, 4, 4)
				PutTeki1_1p(21, CInt((B640 - 30) / 2 + WG + 230), -300, 4, 4)
			End If
			
			
			' Only one of the two side groups runs, and only when m_Screen_No is 0 or 1; for any
			' other value, slots 31 to 36 are never placed. Both branches use the same slot
			' numbers and ticks and differ only in spread: 380 either side of the base here, 700
			' in the next branch. These use y = 300, while the centre placements use -300 or -400.
			If m_Screen_No = 0 Then
				If m_GameTime = 1800 Then PutTeki1_1p(31, CInt((B640 - 30) / 2 - 380 + WG), 300, 4, 4)
				If m_GameTime = 1850 Then PutTeki1_1p(32, CInt((B640 - 30) / 2 - 380 + WG), 300, 4, 4)
				If m_GameTime = 1900 Then PutTeki1_1p(33, CInt((B640 - 30) / 2 - 380 + WG), 300, 4, 4)
				
				
				If m_GameTime = 1800 Then PutTeki1_1p(34, CInt((B640 - 30) / 2 + 380 + WG), 300, 4, 4)
				If m_GameTime = 1850 Then PutTeki1_1p(35, CInt((B640 - 30) / 2 + 380 + WG), 300, 4, 4)
				If m_GameTime = 1900 Then PutTeki1_1p(36, CInt((B640 - 30) / 2 + 380 + WG), 300, 4, 4)
			End If
			
			
			' For m_Screen_No = 1 the same six slots are spread 700 either side of the base
			' instead of 380.
			If m_Screen_No = 1 Then
				If m_GameTime = 1800 Then PutTeki1_1p(31, CInt((B640 - 30) / 2 - 700 + WG), 300, 4, 4)
				If m_GameTime = 1850 Then PutTeki1_1p(32, CInt((B640 - 30) / 2 - 700 + WG), 300, 4, 4)
				If m_GameTime = 1900 Then PutTeki1_1p(33, CInt((B640 - 30) / 2 - 700 + WG), 300, 4, 4)
				
				
				If m_GameTime = 1800 Then PutTeki1_1p(34, CInt((B640 - 30) / 2 + 700 + WG), 300, 4, 4)
				If m_GameTime = 1850 Then PutTeki1_1p(35, CInt((B640 - 30) / 2 + 700 + WG), 300, 4, 4)
				If m_GameTime = 1900 Then PutTeki1_1p(36, CInt((B640 - 30) / 2 + 700 + WG), 300, 4, 4)
			End If
			
			
			' On tick 1900, slots 33 and 36 from the side groups above are placed first. Then
			' PutTeki1_1_Damy is called, and after it slots 28 to 30 are placed at the base x with
			' y = -400 and last values 0, 0.
			If m_GameTime = 1900 Then
				PutTeki1_1_Damy()
				PutTeki1_1p(28, CInt((B640 - 30) / 2 + WG), -400, 0, 0)
				PutTeki1_1p(29, CInt((B640 - 30) / 2 + WG), -400, 0, 0)
				PutTeki1_1p(30, CInt((B640 - 30) / 2 + WG), -400, 0, 0)
			End If
			
			' Slot 37 is placed on its own between the two groups that follow a Damy call.
			If m_GameTime = 1950 Then PutTeki1_1p(37, CInt((B640 - 30) / 2 + WG), -400, 4, 4)
			
			' Same pattern as tick 1900: PutTeki1_1_Damy0_1 runs first, then slots 38 to 40 get 0,
			' 0 as their last values.
			If m_GameTime = 2150 Then
				PutTeki1_1_Damy0_1()
				PutTeki1_1p(38, CInt((B640 - 30) / 2 + WG), -400, 0, 0)
				PutTeki1_1p(39, CInt((B640 - 30) / 2 + WG), -400, 0, 0)
				PutTeki1_1p(40, CInt((B640 - 30) / 2 + WG), -400, 0, 0)
			End If
			
			
			' Slots 22 to 27 repeat the -230/+230 pairs of ticks 1500 to 1700, exactly 1000 ticks
			' later.
			If m_GameTime = 2500 Then
				PutTeki1_1p(22, CInt((B640 - 30) / 2 + WG - 230), -300, 4, 4)
				PutTeki1_1p(23, CInt((B640 - 30) / 2 + WG + 230), -300, 4, 4)
			End If
			
			If m_GameTime = 2600 Then
				PutTeki1_1p(24, CInt((B640 - 30) / 2 + WG - 230), -300, 4, 4)
				PutTeki1_1p(25, CInt((B640 - 30) / 2 + WG + 230), -300, 4, 4)
			End If
			
			If m_GameTime = 2700 Then
				PutTeki1_1p(26, CInt((B640 - 30) / 2 + WG - 230), -300, 4, 4)
				PutTeki1_1p(27, CInt((B640 - 30) / 2 + WG + 230), -300, 4, 4)
			End If
			
			' Slot 41 is offset +100 from the base and uses y = -400 with 4, 4.
			If m_GameTime = 2800 Then PutTeki1_1p(41, CInt((B640 - 30) / 2 + WG + 100), -400, 4, 4)
			
			' Each Robo Damy call is followed by two 0, 0 slots: 42 and 43 here, then 44 and 45 at
			' tick 3300.
			If m_GameTime = 3000 Then
				PutTeki1_1_Robo_Damy0_0()
				PutTeki1_1p(42, CInt((B640 - 30) / 2 + WG), -400, 0, 0)
				PutTeki1_1p(43, CInt((B640 - 30) / 2 + WG), -400, 0, 0)
			End If
			
			If m_GameTime = 3300 Then
				PutTeki1_1_Robo_Damy1_0()
				PutTeki1_1p(44, CInt((B640 - 30) / 2 + WG), -400, 0, 0)
				PutTeki1_1p(45, CInt((B640 - 30) / 2 + WG), -400, 0, 0)
			End If
			
			' Slot 56 at tick 3460 is placed with the same arguments in all three methods, and it
			' is the first scheduled tick above 3400.
			If m_GameTime = 3460 Then PutTeki1_1p(56, CInt((B640 - 30) / 2 + WG + 30), -400, 2, 2)
			''ボスゲーム開始なら攻撃している時間を強制終了にする
			If m_Boss_Game_On = 1 Then
				' This check comes after every placement. On the call where m_GameTime is 203,
				' nothing has been placed (the earliest tick is 600) and the counter leaves
				' holding 3400. Ticks from 204 to 3400 then never match unless the counter returns
				' to them, so slot 56 at 3460 is the only placement here still reachable.
				If m_GameTime = 203 Then m_GameTime = 3400
			End If
		End If
	End Sub
	''' <summary>
	''' Slots 0 to 9 are placed in five mirrored pairs at -162 and +162, with left slot n paired
	''' with right slot n + 5, on ticks 600, 750, 2070, 2220 and 2370. The other slots are placed
	''' between and after those pairs.
	''' </summary>
	Private Sub Put_GameNo03()
		If m_Back_No = 3 Then
			If m_GameTime = 600 Then
				PutTeki1_1p(0, CInt((B640 - 30) / 2 + WG - 162), -300, 4, 4)
				PutTeki1_1p(5, CInt((B640 - 30) / 2 + WG + 162), -300, 4, 4)
			End If
			If m_GameTime = 750 Then
				PutTeki1_1p(1, CInt((B640 - 30) / 2 + WG - 162), -300, 4, 4)
				PutTeki1_1p(6, CInt((B640 - 30) / 2 + WG + 162), -300, 4, 4)
			End If
			
			If m_GameTime = 900 Then PutTeki1_1p(10, CInt((B640 - 30) / 2 + WG), -300, 4, 4)
			If m_GameTime = 950 Then PutTeki1_1p(11, CInt((B640 - 30) / 2 + WG - 200), -300, 4, 4)
			If m_GameTime = 950 Then PutTeki1_1p(12, CInt((B640 - 30) / 2 + WG + 200), -300, 4, 4)
			If m_GameTime = 1000 Then PutTeki1_1p(13, CInt((B640 - 30) / 2 + WG), -300, 4, 4)
			If m_GameTime = 1050 Then PutTeki1_1p(14, CInt((B640 - 30) / 2 + WG - 150), -300, 4, 4)
			' The offsets here nest around -150: slot 15 at -250, slot 14 at -150 and slot 16 at
			' -70. On the right they are mirrored by slot 18 at +70, slot 17 at +150 and slot 19
			' at +250.
			If m_GameTime = 1100 Then PutTeki1_1p(15, CInt((B640 - 30) / 2 + WG - 150 - 100), -300, 4, 4)
			If m_GameTime = 1100 Then PutTeki1_1p(16, CInt((B640 - 30) / 2 + WG - 150 + 80), -300, 4, 4)
			
			' Slot 17 is listed after the 1100 checks but is placed at 1050 together with slot 14;
			' the order of lines matters only between checks on the same tick.
			If m_GameTime = 1050 Then PutTeki1_1p(17, CInt((B640 - 30) / 2 + WG + 150), -300, 4, 4)
			If m_GameTime = 1100 Then PutTeki1_1p(18, CInt((B640 - 30) / 2 + WG + 150 - 80), -300, 4, 4)
			' Slot 19 pairs with slots 17 and 18 on the right-hand side.
			If m_GameTime = 1100 Then PutTeki1_1p(19, CInt((B640 - 30) / 2 + WG + 150 + 100), -300, 4, 4)
			
			If m_GameTime = 1200 Then PutTeki1_1p(20, CInt((B640 - 30) / 2 + WG), -300, 4, 4)
			If m_GameTime = 1250 Then PutTeki1_1p(21, CInt((B640 - 30) / 2 + WG - 240), -300, 4, 4)
			If m_GameTime = 1250 Then PutTeki1_1p(22, CInt((B640 - 30) / 2 + WG + 240), -300, 4, 4)
			If m_GameTime = 1300 Then PutTeki1_1p(23, CInt((B640 - 30) / 2 + WG - 160), -300, 4, 4)
			If m_GameTime = 1300 Then PutTeki1_1p(24, CInt((B640 - 30) / 2 + WG + 160), -300, 4, 4)
			
			
			' Slots 25 to 28 are placed singly at the centre, 70 ticks apart.
			If m_GameTime = 1370 Then PutTeki1_1p(25, CInt((B640 - 30) / 2 + WG), -300, 4, 4)
			If m_GameTime = 1440 Then PutTeki1_1p(26, CInt((B640 - 30) / 2 + WG), -300, 4, 4)
			If m_GameTime = 1510 Then PutTeki1_1p(27, CInt((B640 - 30) / 2 + WG), -300, 4, 4)
			If m_GameTime = 1580 Then PutTeki1_1p(28, CInt((B640 - 30) / 2 + WG), -300, 4, 4)
			
			If m_GameTime = 1650 Then PutTeki1_1p(29, CInt((B640 - 30) / 2 + WG - 150), -300, 4, 4)
			If m_GameTime = 1650 Then PutTeki1_1p(30, CInt((B640 - 30) / 2 + WG + 150), -300, 4, 4)
			If m_GameTime = 1720 Then PutTeki1_1p(31, CInt((B640 - 30) / 2 + WG), -300, 4, 4)
			
			
			If m_GameTime = 1820 Then PutTeki1_1p(32, CInt((B640 - 30) / 2 + WG - 120), -300, 4, 4)
			If m_GameTime = 1820 Then PutTeki1_1p(33, CInt((B640 - 30) / 2 + WG + 120), -300, 4, 4)
			
			If m_GameTime = 1920 Then PutTeki1_1p(34, CInt((B640 - 30) / 2 + WG - 150), -300, 4, 4)
			If m_GameTime = 1920 Then PutTeki1_1p(35, CInt((B640 - 30) / 2 + WG + 150), -300, 4, 4)
			
			If m_GameTime = 2070 Then
				PutTeki1_1p(2, CInt((B640 - 30) / 2 + WG - 162), -300, 4, 4)
				PutTeki1_1p(7, CInt((B640 - 30) / 2 + WG + 162), -300, 4, 4)
			End If
			
			If m_GameTime = 2220 Then
				PutTeki1_1p(3, CInt((B640 - 30) / 2 + WG - 162), -300, 4, 4)
				PutTeki1_1p(8, CInt((B640 - 30) / 2 + WG + 162), -300, 4, 4)
			End If
			
			If m_GameTime = 2370 Then
				PutTeki1_1p(4, CInt((B640 - 30) / 2 + WG - 162), -300, 4, 4)
				PutTeki1_1p(9, CInt((B640 - 30) / 2 + WG + 162), -300, 4, 4)
			End If
			
			
			If m_GameTime = 2570 Then PutTeki1_1p(36, CInt((B640 - 30) / 2 + WG), -300, 4, 4)
			' PutTeki1_1_Robo_Damy2_0 runs first, then four slots, 37 to 40, get 0, 0 as their
			' last values, one more than the groups in Put_GameNo02.
			If m_GameTime = 2770 Then
				PutTeki1_1_Robo_Damy2_0()
				PutTeki1_1p(37, CInt((B640 - 30) / 2 + WG), -400, 0, 0)
				PutTeki1_1p(38, CInt((B640 - 30) / 2 + WG), -400, 0, 0)
				PutTeki1_1p(39, CInt((B640 - 30) / 2 + WG), -400, 0, 0)
				PutTeki1_1p(40, CInt((B640 - 30) / 2 + WG), -400, 0, 0)
			End If
			
			
			If m_GameTime = 3100 Then PutTeki1_1p(41, CInt((B640 - 30) / 2 + WG), -300, 4, 4)
			If m_GameTime = 3150 Then PutTeki1_1p(42, CInt((B640 - 30) / 2 + WG - 160), -300, 4, 4)
			If m_GameTime = 3160 Then PutTeki1_1p(43, CInt((B640 - 30) / 2 + WG + 160), -300, 4, 4)
			
			If m_GameTime = 3320 Then PutTeki1_1p(44, CInt((B640 - 30) / 2 + WG + 90), -300, 4, 4)
			' Slot 45 at 3550 is listed above the 3460 check; each is matched on its own tick, so
			' the order has no effect.
			If m_GameTime = 3550 Then PutTeki1_1p(45, CInt((B640 - 30) / 2 + WG + 90), -300, 4, 4)
			
			If m_GameTime = 3460 Then PutTeki1_1p(56, CInt((B640 - 30) / 2 + WG + 30), -400, 2, 2)
			''ボスゲーム開始なら攻撃している時間を強制終了にする
			If m_Boss_Game_On = 1 Then
				' Here the jump from 203 to 3400 leaves slot 56 at 3460 and slot 45 at 3550
				' reachable, while slot 44 at 3320 and every earlier tick are passed over.
				If m_GameTime = 203 Then m_GameTime = 3400
			End If
		End If
	End Sub
	''' <summary>
	''' Slots 0 to 15 follow nearly the ticks and offsets of Put_GameNo02. The differences are slots
	''' 1 and 2 at 640 and 680, offsets of ±240 for slots 9, 10, 12 and 13, and slot 15 at tick
	''' 1320.
	''' </summary>
	Private Sub Put_GameNo04()
		If m_Back_No = 4 Then
			If m_GameTime = 600 Then PutTeki1_1p(0, CInt((B640 - 30) / 2 + WG), -300, 4, 4)
			
			If m_GameTime = 640 Then PutTeki1_1p(1, CInt((B640 - 30) / 2 + WG - 90), -300, 4, 4)
			If m_GameTime = 680 Then PutTeki1_1p(2, CInt((B640 - 30) / 2 + WG + 90), -300, 4, 4)
			
			
			If m_GameTime = 750 Then PutTeki1_1p(3, CInt((B640 - 30) / 2 + WG), -300, 4, 4)
			If m_GameTime = 800 Then PutTeki1_1p(4, CInt((B640 - 30) / 2 + WG - 120), -300, 4, 4)
			If m_GameTime = 810 Then PutTeki1_1p(5, CInt((B640 - 30) / 2 + WG + 120), -300, 4, 4)
			
			If m_GameTime = 850 Then PutTeki1_1p(6, CInt((B640 - 30) / 2 + WG - 240), -300, 4, 4)
			If m_GameTime = 860 Then PutTeki1_1p(7, CInt((B640 - 30) / 2 + WG + 240), -300, 4, 4)
			
			
			If m_GameTime = 910 Then PutTeki1_1p(8, CInt((B640 - 30) / 2 + WG), -300, 4, 4)
			If m_GameTime = 950 Then PutTeki1_1p(9, CInt((B640 - 30) / 2 + WG - 240), -300, 4, 4)
			If m_GameTime = 960 Then PutTeki1_1p(10, CInt((B640 - 30) / 2 + WG + 240), -300, 4, 4)
			
			
			If m_GameTime = 1010 Then PutTeki1_1p(11, CInt((B640 - 30) / 2 + WG), -300, 4, 4)
			If m_GameTime = 1110 Then PutTeki1_1p(12, CInt((B640 - 30) / 2 + WG - 240), -300, 4, 4)
			If m_GameTime = 1110 Then PutTeki1_1p(13, CInt((B640 - 30) / 2 + WG + 240), -300, 4, 4)
			
			
			If m_GameTime = 1210 Then PutTeki1_1p(14, CInt((B640 - 30) / 2 + WG), -300, 4, 4)
			
			
			' Slot 15 again takes 3, 3 as its last values, and its tick falls between the side
			' groups' ticks 1300 and 1350.
			If m_GameTime = 1320 Then PutTeki1_1p(15, CInt((B640 - 30) / 2 + WG), -300, 3, 3)
			
			' Here the side groups cover slots 16 to 27: left slots 16 to 18 and 22 to 24, right
			' slots 19 to 21 and 25 to 27. As before, they use 380 either side for m_Screen_No = 0
			' and 700 for m_Screen_No = 1, and neither group runs for any other value.
			If m_Screen_No = 0 Then
				If m_GameTime = 1300 Then PutTeki1_1p(16, CInt((B640 - 30) / 2 - 380 + WG), 300, 4, 4)
				If m_GameTime = 1350 Then PutTeki1_1p(17, CInt((B640 - 30) / 2 - 380 + WG), 300, 4, 4)
				If m_GameTime = 1400 Then PutTeki1_1p(18, CInt((B640 - 30) / 2 - 380 + WG), 300, 4, 4)
				
				
				' Slot 19 mirrors slot 16 on the opposite side.
				If m_GameTime = 1300 Then PutTeki1_1p(19, CInt((B640 - 30) / 2 + 380 + WG), 300, 4, 4)
				If m_GameTime = 1350 Then PutTeki1_1p(20, CInt((B640 - 30) / 2 + 380 + WG), 300, 4, 4)
				If m_GameTime = 1400 Then PutTeki1_1p(21, CInt((B640 - 30) / 2 + 380 + WG), 300, 4, 4)
				
				
				If m_GameTime = 1500 Then PutTeki1_1p(22, CInt((B640 - 30) / 2 - 380 + WG), 300, 4, 4)
				If m_GameTime = 1600 Then PutTeki1_1p(23, CInt((B640 - 30) / 2 - 380 + WG), 300, 4, 4)
				If m_GameTime = 1700 Then PutTeki1_1p(24, CInt((B640 - 30) / 2 - 380 + WG), 300, 4, 4)
				
				
				If m_GameTime = 1500 Then PutTeki1_1p(25, CInt((B640 - 30) / 2 + 380 + WG), 300, 4, 4)
				If m_GameTime = 1600 Then PutTeki1_1p(26, CInt((B640 - 30) / 2 + 380 + WG), 300, 4, 4)
				If m_GameTime = 1700 Then PutTeki1_1p(27, CInt((B640 - 30) / 2 + 380 + WG), 300, 4, 4)
			End If
			
			If m_Screen_No = 1 Then
				If m_GameTime = 1300 Then PutTeki1_1p(16, CInt((B640 - 30) / 2 - 700 + WG), 300, 4, 4)
				If m_GameTime = 1350 Then PutTeki1_1p(17, CInt((B640 - 30) / 2 - 700 + WG), 300, 4, 4)
				If m_GameTime = 1400 Then PutTeki1_1p(18, CInt((B640 - 30) / 2 - 700 + WG), 300, 4, 4)
				
				
				If m_GameTime = 1300 Then PutTeki1_1p(19, CInt((B640 - 30) / 2 + 700 + WG), 300, 4, 4)
				If m_GameTime = 1350 Then PutTeki1_1p(20, CInt((B640 - 30) / 2 + 700 + WG), 300, 4, 4)
				If m_GameTime = 1400 Then PutTeki1_1p(21, CInt((B640 - 30) / 2 + 700 + WG), 300, 4, 4)
				
				
				If m_GameTime = 1500 Then PutTeki1_1p(22, CInt((B640 - 30) / 2 - 700 + WG), 300, 4, 4)
				If m_GameTime = 1600 Then PutTeki1_1p(23, CInt((B640 - 30) / 2 - 700 + WG), 300, 4, 4)
				If m_GameTime = 1700 Then PutTeki1_1p(24, CInt((B640 - 30) / 2 - 700 + WG), 300, 4, 4)
				
				
				If m_GameTime = 1500 Then PutTeki1_1p(25, CInt((B640 - 30) / 2 + 700 + WG), 300, 4, 4)
				If m_GameTime = 1600 Then PutTeki1_1p(26, CInt((B640 - 30) / 2 + 700 + WG), 300, 4, 4)
				If m_GameTime = 1700 Then PutTeki1_1p(27, CInt((B640 - 30) / 2 + 700 + WG), 300, 4, 4)
			End If
			
			
			' Slots 28 to 37 are built around the base shifted by +100, with further offsets added
			' on top. Slot 28 shares tick 1600 with side slots 23 and 26. Slots 28 to 30 use y =
			' -300, and slots 31 to 37 use y = -400.
			If m_GameTime = 1600 Then PutTeki1_1p(28, CInt((B640 - 30) / 2 + 100 + WG), -300, 4, 4)
			
			If m_GameTime = 1750 Then PutTeki1_1p(29, CInt((B640 - 30) / 2 + 100 + WG - 220), -300, 4, 4)
			If m_GameTime = 1750 Then PutTeki1_1p(30, CInt((B640 - 30) / 2 + 100 + WG + 220), -300, 4, 4)
			
			
			If m_GameTime = 1950 Then PutTeki1_1p(31, CInt((B640 - 30) / 2 + 100 + WG), -400, 4, 4)
			If m_GameTime = 2150 Then PutTeki1_1p(32, CInt((B640 - 30) / 2 + 100 + WG - 160), -400, 4, 4)
			If m_GameTime = 2150 Then PutTeki1_1p(33, CInt((B640 - 30) / 2 + 100 + WG + 160), -400, 4, 4)
			
			
			If m_GameTime = 2350 Then PutTeki1_1p(34, CInt((B640 - 30) / 2 + 100 + WG), -400, 4, 4)
			If m_GameTime = 2550 Then PutTeki1_1p(35, CInt((B640 - 30) / 2 + 100 + WG - 200), -400, 4, 4)
			If m_GameTime = 2750 Then PutTeki1_1p(36, CInt((B640 - 30) / 2 + 100 + WG + 200), -400, 4, 4)
			
			
			If m_GameTime = 2950 Then PutTeki1_1p(37, CInt((B640 - 30) / 2 + 100 + WG), -400, 4, 4)
			
			' PutTeki1_1_Damy runs before slots 38 to 40 are placed with 0, 0, the same order as
			' tick 1900 in Put_GameNo02.
			If m_GameTime = 3200 Then
				PutTeki1_1_Damy()
				PutTeki1_1p(38, CInt((B640 - 30) / 2 + WG), -400, 0, 0)
				PutTeki1_1p(39, CInt((B640 - 30) / 2 + WG), -400, 0, 0)
				PutTeki1_1p(40, CInt((B640 - 30) / 2 + WG), -400, 0, 0)
			End If
			
			If m_GameTime = 3700 Then PutTeki1_1p(41, CInt((B640 - 30) / 2 + WG), -400, 4, 4)
			
			' Slots 42 and 43 form a mirrored pair at -220 and +220 on the same tick.
			If m_GameTime = 3800 Then
				PutTeki1_1p(42, CInt((B640 - 30) / 2 + WG - 220), -400, 4, 4)
				PutTeki1_1p(43, CInt((B640 - 30) / 2 + WG + 220), -400, 4, 4)
			End If
			
			If m_GameTime = 3460 Then PutTeki1_1p(56, CInt((B640 - 30) / 2 + WG + 30), -400, 2, 2)
			''ボスゲーム開始なら攻撃している時間を強制終了にする
			If m_Boss_Game_On = 1 Then
				' In this schedule, ticks 3460, 3700 and 3800 lie above 3400, so slots 56, 41, 42
				' and 43 remain reachable after the jump; slots 38 to 40 at 3200 do not.
				If m_GameTime = 203 Then m_GameTime = 3400
			End If
		End If
	End Sub
	
	
	''攻撃するタイミングカウンタ
	''生存

	''ボーナス/当たり判定
	''OBJ出現で生成されるボーナス保持変数

	''ワールドマップキャラクタ
	''' <summary>
	''' Resets rows 0 to 64 and columns 0 to ch_Teki1_1_C_V1_Val0_0_0_MAX. Every table must already
	''' be allocated with at least 65 rows and 20 columns, and the cnt table with 65 entries.
	''' Otherwise this throws.
	''' </summary>
	Private Sub InitTeki1_1_C_V1_Val0_0_0()
		''ワールドマップキャラクタ
		For i As Integer = 0 To 64
			' Each entry's x is set 2550 beyond B640. If ch_Teki1_1_C_V1_Val0_0_0_MAX is below 0,
			' this inner loop is skipped, but the row's cnt entry is still cleared after it.
			For ii As Integer = 0 To ch_Teki1_1_C_V1_Val0_0_0_MAX
				''キャラデータ
				ch_Teki1_1_C_V1_Val0_0_0_x(i, ii) = B640 + 2550
				' This is floating division stored as a Double, so the result can be fractional.
				' B720 = 720 gives 355.
				ch_Teki1_1_C_V1_Val0_0_0_y(i, ii) = (B720 - 10) / 2
				' Every remaining per-entry field, down to active, is set to 0, so no entry in
				' range keeps a value from an earlier run.
				ch_Teki1_1_C_V1_Val0_0_0_dx(i, ii) = 0
				ch_Teki1_1_C_V1_Val0_0_0_dy(i, ii) = 0
				ch_Teki1_1_C_V1_Val0_0_0_dr(i, ii) = 0
				ch_Teki1_1_C_V1_Val0_0_0_drt(i, ii) = 0
				ch_Teki1_1_C_V1_Val0_0_0_acnt(i, ii) = 0
				ch_Teki1_1_C_V1_Val0_0_0_stf(i, ii) = 0
				ch_Teki1_1_C_V1_Val0_0_0_bonbon(i, ii) = 0
				ch_Teki1_1_C_V1_Val0_0_0_bonbon_cnt(i, ii) = 0
				ch_Teki1_1_C_V1_Val0_0_0_active(i, ii) = 0
			Next 
			''ワールドマップキャラクタ
			ch_Teki1_1_C_V1_Val0_0_0_cnt(i) = 0
		Next i
	End Sub
End Class
