' Scrolls and draws the layered background of the game canvas and resets the state a stage start
' needs. InitData1_1 runs every init routine in a fixed order, beginning with InitBack0_0_0, which
' seeds the shared ch_Back0_0_0 position fields that MoveBack0_0_0 then advances once per call.
' The draw routines only read those fields together with m_Back_No, m_Back_On, m_Screen_No and
' m_GameTime. DisplayBack0_0_0 paints the centre area, DisplayBack_Wide_0_0 paints the side strips
' on screen 1, and DrawBack5_0_0_Obj00 overlays growing frames only for background 5. Both
' background layers offset by the same Py, so one move call shifts them together.
Partial Public Class Form1
	Inherits System.Windows.Forms.Form


#Region "定数 Const"

#End Region

#Region "キャンバス描画領域の定義"
	'描画領域


#End Region

#Region "汎用作業領域"

	'汎用作業領域
	'ゲーム制御用
#End Region

#Region "汎用作業領域"

	'ゲーム制御用

	'キャラクター作業領域

#End Region


#Region "画面デザイン構成"
#End Region


#Region "キャラクター初期化処理"
	''' <summary>
	''' Resets all stage state in one fixed sequence: the background scroll first, then the Jiki
	''' routines, then the Damy and Robo_Damy Teki routines, then the Teki parts grouped by name,
	''' and the item state last.
	''' </summary>
	Private Sub InitData1_1()

		InitBack0_0_0()

		InitJiki1_1()
		InitJiki1_1Shot1_1()
		InitJiki1_1_Stb1_1_Shot1_1()
		InitJiki1_1_Bakuhatuen1_1_0()

		InitTeki1_1_Damy()
		InitTeki1_1_Damy0_1()
		InitTeki1_1_Robo_Damy0_0()
		InitTeki1_1_Robo_Damy1_0()
		InitTeki1_1_Robo_Damy2_0()

		InitTeki1_1()
		InitTeki1_1_Bakuhatuen1_1_0()
		InitTeki1_1_C_V1_Val0_0_0()
		InitTeki1_1_C_V2_Val0_0_0()
		InitTeki1_1_C_V2_Val1_0_0()
		InitTeki1_1_C_L_V3_Val0_0_0()
		InitTeki1_1_C_L_V3_Val1_0_0()
		InitTeki1_1_C_L_V3_Val2_0_0()
		InitTeki1_1_C_R_V3_Val0_0_0()
		InitTeki1_1_C_R_V3_Val1_0_0()
		InitTeki1_1_C_R_V3_Val2_0_0()
		InitTeki1_1_C_V3_Val0_0_0()
		InitTeki1_1_C_L_V4_Val0_0_0()
		InitTeki1_1_C_L_V4_Val1_0_0()
		InitTeki1_1_C_R_V4_Val0_0_0()
		InitTeki1_1_C_R_V4_Val1_0_0()
		InitTeki1_1_C_V4_Val0_0_0()
		InitTeki1_1_C_L_V5_Val0_0_0()
		InitTeki1_1_C_R_V5_Val0_0_0()
		InitTeki1_1_C_V5_Val0_0_0()
		InitTeki1_1_Arm_L_V5_Val0_0_0()
		InitTeki1_1_Arm_L_V5_Val1_0_0()

		InitTeki1_1_Arm_R_V5_Val0_0_0()
		InitTeki1_1_Arm_R_V5_Val1_0_0()
		InitTeki1_1_Hou_L_V3_Val0_0_0()
		InitTeki1_1_Hou_L_V3_Val1_0_0()
		InitTeki1_1_Hou_R_V3_Val0_0_0()
		InitTeki1_1_Hou_R_V3_Val1_0_0()

		InitTeki1_1_YW_V2_Val0_0_0()

		InitTeki1_1_V36_Val0_0_0()
		InitTeki1_1_V36_Val0_0_1()

		InitTeki1_1_V18_108_En_C_Val0_0_0()
		InitTeki1_1_V18_108_En_L_Val0_0_0()
		InitTeki1_1_V18_108_En_L_Val1_0_0()
		InitTeki1_1_V18_108_En_L_Val2_0_0()
		InitTeki1_1_V18_108_En_R_Val0_0_0()
		InitTeki1_1_V18_108_En_R_Val1_0_0()
		InitTeki1_1_V18_108_En_R_Val2_0_0()

		InitTeki1_1_YW_BW_V2_Val0_0_0()
		InitTeki1_1_Setuno_L_V3_Val0_0_0()
		InitTeki1_1_Setuno_R_V3_Val0_0_0()
		InitTeki1_1_Setuno_Hou_L_V3_Val0_0_0()
		InitTeki1_1_Setuno_Hou_R_V3_Val0_0_0()

		' ** BW_Setuno_V2_Val
		InitTeki1_1_BW_Setuno_V2_Val0_0_0()
		InitTeki1_1_BW_Setuno_V2_Val1_0_0()
		InitTeki1_1_BW_Setuno_V2_Val2_0_0()
		InitTeki1_1_BW_Setuno_V2_Val3_0_0()

		' ** BW_V2_Val
		InitTeki1_1_BW_V2_Val0_0_0()
		InitTeki1_1_BW_V2_Val1_0_0()
		InitTeki1_1_BW_V2_Val2_0_0()

		' ** BW_L_V3_Val
		InitTeki1_1_BW_L_V3_Val0_0_0()
		InitTeki1_1_BW_L_V3_Val1_0_0()

		' ** BW_R_V3_Val
		InitTeki1_1_BW_R_V3_Val0_0_0()
		InitTeki1_1_BW_R_V3_Val1_0_0()

		' ** BW_L_V5_Val
		InitTeki1_1_BW_L_V5_Val0_0_0()

		' ** BW_R_V5_Val
		InitTeki1_1_BW_R_V5_Val0_0_0()

		' ** BW_L_V7_Val
		InitTeki1_1_BW_L_V7_Val0_0_0()

		' ** BW_R_V7_Val
		InitTeki1_1_BW_R_V7_Val0_0_0()

		InitItem1_1()

	End Sub

	''' <summary>
	''' Starts the scroll at the top, with x pinned at WG and y at 0, and a base step of 2 per tick.
	''' WG is the left edge of the centre area, the same x that the off branch of Ptn_DrawBack0_0_0
	''' fills from.
	''' </summary>
	Private Sub InitBack0_0_0()
		ch_Back0_0_0_Px = WG
		ch_Back0_0_0_Py = 0
		ch_Back0_0_0_Dx = WG
		ch_Back0_0_0_Dy = 2
	End Sub

	''' <summary>
	''' Advances the vertical scroll once per call, but only for background numbers 0 to 7. Any
	''' other number leaves the position unchanged.
	''' </summary>
	Private Sub MoveBack0_0_0()
		If m_Back_No >= 0 And m_Back_No <= 7 Then
			' Before game time -200 the position stays frozen.
			If m_GameTime < -200 Then
			ElseIf m_GameTime >= 2501 And m_GameTime <= 6000 Then

				' Background 5 holds the image still at the top, so Py never grows and the wrap
				' below never fires.
				If m_Back_No = 5 Then
					'ポーズ
					ch_Back0_0_0_Px = WG
					ch_Back0_0_0_Py = 0
				Else
					ch_Back0_0_0_Dx = WG
					' From time 2501 to 6000 the step grows by 0.02 per tick on top of the base of
					' 2 plus the speed level. For example, level 0 at time 3001 gives 2 + 0 + 0.02
					' × 500 = 12 per tick.
					ch_Back0_0_0_Dy = 2 + m_Back_Speed_Level + 0.02 * (m_GameTime - 2501)
					' Px is reloaded from Dx on every call, so x never drifts from WG.
					ch_Back0_0_0_Px = ch_Back0_0_0_Dx
					ch_Back0_0_0_Py += ch_Back0_0_0_Dy
				End If
				' The wrap restarts Py at 0 rather than carrying the remainder past B720.
				If ch_Back0_0_0_Py >= B720 Then ch_Back0_0_0_Py = 0
			Else
				If m_Back_No = 5 Then
					'ポーズ
					ch_Back0_0_0_Px = WG
					ch_Back0_0_0_Py = 0
				Else
					' Outside the accelerating window, including after 6000, the step falls back
					' to the constant 2 + speed level.
					ch_Back0_0_0_Dx = WG
					ch_Back0_0_0_Dy = 2 + m_Back_Speed_Level
					ch_Back0_0_0_Px = ch_Back0_0_0_Dx
					ch_Back0_0_0_Py += ch_Back0_0_0_Dy
				End If
				If ch_Back0_0_0_Py >= B720 Then ch_Back0_0_0_Py = 0
			End If
		End If
	End Sub

	''' <summary>
	''' Draws the 640×720 image at (Px, Py) and a second copy 720 higher. Each copy is split into
	''' four 320×360 quadrants, and each quadrant is copied at 1:1 scale. The two copies together
	''' span Py - 720 to Py + 720. For example, with Py = 300, rows 420..719 of the upper copy land
	''' at screen rows 0..299, and rows 0..419 of the lower copy land at 300..719.
	''' </summary>
	Private Sub Ptn_DrawBack0_0_0(CanvasWork As Bitmap, Img As Image)
		Dim g_Base As Graphics = Graphics.FromImage(CanvasWork)
#Disable Warning BC42016 ' 暗黙的な型変換です。'Integer' から 'Single' への変換です。
		If m_Back_On = 1 Then
			g_Base.DrawImage(
			Img,
			New Rectangle(New Point(ch_Back0_0_0_Px, ch_Back0_0_0_Py - 720), New Size(320, 360)),
			New Rectangle(New Point(0, 0), New Size(320, 360)), GraphicsUnit.Pixel)
			g_Base.DrawImage(
			Img,
			New Rectangle(New Point(ch_Back0_0_0_Px + 320, ch_Back0_0_0_Py - 720), New Size(320, 360)),
			New Rectangle(New Point(320, 0), New Size(320, 360)), GraphicsUnit.Pixel)
			g_Base.DrawImage(
			Img,
			New Rectangle(New Point(ch_Back0_0_0_Px, ch_Back0_0_0_Py - 360), New Size(320, 360)),
			New Rectangle(New Point(0, 360), New Size(320, 360)), GraphicsUnit.Pixel)
			g_Base.DrawImage(
			Img,
			New Rectangle(New Point(ch_Back0_0_0_Px + 320, ch_Back0_0_0_Py - 360), New Size(320, 360)),
			New Rectangle(New Point(320, 360), New Size(320, 360)), GraphicsUnit.Pixel)

			g_Base.DrawImage(
			Img,
			New Rectangle(New Point(ch_Back0_0_0_Px, ch_Back0_0_0_Py), New Size(320, 360)),
			New Rectangle(New Point(0, 0), New Size(320, 360)), GraphicsUnit.Pixel)
			g_Base.DrawImage(
			Img,
			New Rectangle(New Point(ch_Back0_0_0_Px + 320, ch_Back0_0_0_Py), New Size(320, 360)),
			New Rectangle(New Point(320, 0), New Size(320, 360)), GraphicsUnit.Pixel)
			g_Base.DrawImage(
			Img,
			New Rectangle(New Point(ch_Back0_0_0_Px, ch_Back0_0_0_Py + 360), New Size(320, 360)),
			New Rectangle(New Point(0, 360), New Size(320, 360)), GraphicsUnit.Pixel)
			g_Base.DrawImage(
			Img,
			New Rectangle(New Point(ch_Back0_0_0_Px + 320, ch_Back0_0_0_Py + 360), New Size(320, 360)),
			New Rectangle(New Point(320, 360), New Size(320, 360)), GraphicsUnit.Pixel)
#Enable Warning BC42016 ' 暗黙的な型変換です。'Integer' から 'Single' への変換です。
		Else
			' When off, only the rectangle at x = WG, B640 wide and B720 tall, is blacked. The
			' side areas are handled in DisplayBack_Wide_0_0.
			g_Base.FillRectangle(Brushes.Black, WG, 0, B640, B720)
		End If
		g_Base.Dispose()
	End Sub

	''' <summary>
	''' Maps the background number to an image: 0 and 1 share PicBack0_0_0, and 2 to 7 use
	''' PicBack1_0_0 to PicBack6_0_0, one lower than the number. Numbers outside 0..7 draw nothing
	''' and leave the canvas as it was.
	''' </summary>
	Private Sub DisplayBack0_0_0(CanvasWork As Bitmap)
		If m_Back_No = 0 Or m_Back_No = 1 Then
			Ptn_DrawBack0_0_0(CanvasWork, PicBack0_0_0.Image)
		End If

		If m_Back_No = 2 Then
			Ptn_DrawBack0_0_0(CanvasWork, PicBack1_0_0.Image)
		End If

		If m_Back_No = 3 Then
			Ptn_DrawBack0_0_0(CanvasWork, PicBack2_0_0.Image)
		End If

		If m_Back_No = 4 Then
			Ptn_DrawBack0_0_0(CanvasWork, PicBack3_0_0.Image)
		End If

		If m_Back_No = 5 Then
			Ptn_DrawBack0_0_0(CanvasWork, PicBack4_0_0.Image)
		End If

		If m_Back_No = 6 Then
			Ptn_DrawBack0_0_0(CanvasWork, PicBack5_0_0.Image)
		End If

		If m_Back_No = 7 Then
			Ptn_DrawBack0_0_0(CanvasWork, PicBack6_0_0.Image)
		End If

	End Sub

	''' <summary>
	''' While game time is within [Suu501, Suu900], draws the whole 640×720 PicBack4_0_0_Frm00
	''' frame, growing from zero size around a fixed centre. With t = game time - Suu501, screen 0
	''' centres on (WG + 320, 360) with size 3.2t × 3.6t. The frame reaches its native 640×720 at t
	''' = 200, and about 1277×1436 at the window's last tick, t = 399.
	''' </summary>
	Private Sub Ptn_DrawBack5_0_0_Obj00(CanvasWork As Bitmap, Suu501 As Integer, Suu900 As Integer)
		If m_Screen_No = 0 Then
			If m_GameTime >= Suu501 And m_GameTime <= Suu900 Then
#Disable Warning BC42016 ' 暗黙的な型変換です。'Double' から 'Integer' への変換です。
#Disable Warning BC42016 ' 暗黙的な型変換です。'Double' から 'Single' への変換です。
				Using g As Graphics = Graphics.FromImage(CanvasWork)
				' Position and size are computed as Doubles and converted to integers on their way
				' into Point and Size.
				g.DrawImage(PicBack4_0_0_Frm00.Image,
					New Rectangle(New Point(WG + 320 - 1.6 * (m_GameTime - Suu501),
					360 - 1.8 * (m_GameTime - Suu501)),
					New Size(3.2 * (m_GameTime - Suu501),
					3.6 * (m_GameTime - Suu501))),
					New Rectangle(New Point(0, 0), New Size(640, 720)),
					GraphicsUnit.Pixel)
				End Using
#Enable Warning BC42016 ' 暗黙的な型変換です。'Double' から 'Single' への変換です。
#Enable Warning BC42016 ' 暗黙的な型変換です。'Double' から 'Integer' への変換です。

			End If
		End If
		' Screen 1 ignores WG and centres on (640, 360). It grows 1.6 times faster, at 5.12t ×
		' 5.76t, so it reaches 640×720 at t = 125 and keeps the same 640:720 aspect.
		If m_Screen_No = 1 Then
			If m_GameTime >= Suu501 And m_GameTime <= Suu900 Then
				Using g As Graphics = Graphics.FromImage(CanvasWork)
				g.DrawImage(PicBack4_0_0_Frm00.Image,
					New Rectangle(New Point(640 - 2.5600000000000005 * (m_GameTime - Suu501),
					360 - 2.8800000000000003 * (m_GameTime - Suu501)),
					New Size(5.120000000000001 * (m_GameTime - Suu501),
					5.760000000000001 * (m_GameTime - Suu501))),
					New Rectangle(New Point(0, 0), New Size(640, 720)),
					GraphicsUnit.Pixel)
				End Using
			End If
		End If
	End Sub
	''' <summary>
	''' Staggers 49 copies of the growing frame, one starting every 100 ticks from 1 to 4901, each
	''' lasting 400 ticks. For example, at time 450 the windows starting at 101, 201, 301 and 401
	''' are active. Calls run from the earliest start to the latest, so the older, larger frames are
	''' drawn first and the newest, smallest frame ends up on top. Nothing is drawn after time 5300.
	''' </summary>
	Private Sub DrawBack5_0_0_Obj00(CanvasWork As Bitmap)
		If m_Back_No = 5 Then
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 1, 400)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 101, 500)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 201, 600)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 301, 700)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 401, 800)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 501, 900)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 601, 1000)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 701, 1100)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 801, 1200)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 901, 1300)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 1001, 1400)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 1101, 1500)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 1201, 1600)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 1301, 1700)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 1401, 1800)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 1501, 1900)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 1601, 2000)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 1701, 2100)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 1801, 2200)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 1901, 2300)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 2001, 2400)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 2101, 2500)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 2201, 2600)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 2301, 2700)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 2401, 2800)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 2501, 2900)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 2601, 3000)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 2701, 3100)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 2801, 3200)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 2901, 3300)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 3001, 3400)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 3101, 3500)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 3201, 3600)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 3301, 3700)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 3401, 3800)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 3501, 3900)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 3601, 4000)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 3701, 4100)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 3801, 4200)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 3901, 4300)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 4001, 4400)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 4101, 4500)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 4201, 4600)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 4301, 4700)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 4401, 4800)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 4501, 4900)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 4601, 5000)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 4701, 5100)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 4801, 5200)
			Ptn_DrawBack5_0_0_Obj00(CanvasWork, 4901, 5300)
		End If
	End Sub


	Private Sub Display_Ptn_Back_Wide_0_0(CanvasWork As Bitmap, Img00 As Image)
#Disable Warning BC42016 ' 暗黙的な型変換です。'Integer' から 'Single' への変換です。
		' Left strip (x 0..WG) and right strip (from WG + B640) are each drawn at Py - B720 and at
		' Py. This repeats them every B720, which matches the wrap in MoveBack0_0_0. Only Py is
		' used, and the source x ranges equal the target ones.
		Using g As Graphics = Graphics.FromImage(CanvasWork)
		g.DrawImage(
		Img00,
		New Rectangle(New Point(0, ch_Back0_0_0_Py - B720), New Size(WG, B720)),
		New Rectangle(New Point(0, 0), New Size(WG, B720)), GraphicsUnit.Pixel)

		g.DrawImage(
		Img00,
		New Rectangle(New Point(WG + B640, ch_Back0_0_0_Py - B720), New Size(WG, B720)),
		New Rectangle(New Point(WG + B640, 0), New Size(WG, B720)), GraphicsUnit.Pixel)

		g.DrawImage(
		Img00,
		New Rectangle(New Point(0, ch_Back0_0_0_Py), New Size(WG, B720)),
		New Rectangle(New Point(0, 0), New Size(WG, B720)), GraphicsUnit.Pixel)

		g.DrawImage(
		Img00,
		New Rectangle(New Point(WG + B640, ch_Back0_0_0_Py), New Size(WG, B720)),
		New Rectangle(New Point(WG + B640, 0), New Size(WG, B720)), GraphicsUnit.Pixel)
		End Using
#Enable Warning BC42016 ' 暗黙的な型変換です。'Integer' から 'Single' への変換です。
	End Sub
	''' <summary>
	''' 背景処理（左、右）
	''' </summary>
	Private Sub DisplayBack_Wide_0_0(CanvasWork As Bitmap)
		Dim g_Base As Graphics = Graphics.FromImage(CanvasWork)
		' Acts only on screen 1. On any other screen the call just creates and disposes g_Base.
		If m_Screen_No = 1 Then
			If m_Back_On = 1 Then
				' Background number 0 has no side image here, unlike DisplayBack0_0_0, where 0
				' shares the image of 1. Numbers 1 to 7 map to PicBack_Wide_0_0_0 through
				' PicBack_Wide_6_0_0.
				If m_Back_No = 1 Then
					Display_Ptn_Back_Wide_0_0(CanvasWork, PicBack_Wide_0_0_0.Image)
				End If
				If m_Back_No = 2 Then
					Display_Ptn_Back_Wide_0_0(CanvasWork, PicBack_Wide_1_0_0.Image)
				End If
				If m_Back_No = 3 Then
					Display_Ptn_Back_Wide_0_0(CanvasWork, PicBack_Wide_2_0_0.Image)
				End If
				If m_Back_No = 4 Then
					Display_Ptn_Back_Wide_0_0(CanvasWork, PicBack_Wide_3_0_0.Image)
				End If
				If m_Back_No = 5 Then
					Display_Ptn_Back_Wide_0_0(CanvasWork, PicBack_Wide_4_0_0.Image)
				End If
				If m_Back_No = 6 Then
					Display_Ptn_Back_Wide_0_0(CanvasWork, PicBack_Wide_5_0_0.Image)
				End If
				If m_Back_No = 7 Then
					Display_Ptn_Back_Wide_0_0(CanvasWork, PicBack_Wide_6_0_0.Image)
				End If
			Else
				' Fixed columns x 0..320 and 960..1280 are blacked, not WG or B640.
				g_Base.FillRectangle(Brushes.Black, 0, 0, 320, B720)
				g_Base.FillRectangle(Brushes.Black, 960, 0, 320, B720)
			End If
		End If

		g_Base.Dispose()
	End Sub

	''' <summary>
	''' Places the Jiki position far outside the drawn area at (-5550, -6550) with zero velocity,
	''' clears all its counters, and sets Active to 1. It therefore starts flagged active while
	''' lying well off the canvas.
	''' </summary>
	Private Sub InitJiki1_1()
		ch_Jiki1_1_Px = -5550
		ch_Jiki1_1_Py = -6550
		ch_Jiki1_1_Dx = 0
		ch_Jiki1_1_Dy = 0

		ch_Jiki1_1_Sx1_1 = 0
		ch_Jiki1_1_Sx1_2 = 0
		ch_Jiki1_1_Sy1_1 = 0
		ch_Jiki1_1_Sy1_2 = 0

		ch_Jiki1_1_Acnt = 0
		ch_Jiki1_1_Acn = 0
		ch_Jiki1_1_BkfCt1_1 = 0
		ch_Jiki1_1_BkfCnt1_1 = 0
		ch_Jiki1_1_BonBon = 0
		ch_Jiki1_1_BonBon_Cnt = 0
		ch_Jiki1_1_Active = 1

	End Sub


#End Region
End Class
