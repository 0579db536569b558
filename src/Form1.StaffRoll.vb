' Draws a timed ending sequence onto a caller-supplied bitmap, one frame per call, driven by the
' shared frame counter m_GameTime. DisplayText_CdCg01 splits frames 1001 to 3000 into 200-frame
' windows and hands each CG window to DisplayCdCg1_1_1 with the window start as Suu200.
' DrawStaffRoll1_1_1 resets the scroll fields at frame 2099 and then has DrawPtnStaffRoll1_1_1
' paint the credits from frame 2100 to 3100, moving them up 4 px per call.
' DisplayPtnLayerImage1_1_1 slides a 360x800 layer in, holds it, then slides it out. m_Jiki_No
' selects the credit colour and the character image, and each method creates and disposes its own
' Graphics.
Option Strict Off
Option Explicit On

Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	'Å°ÉXÉ^ÉbÉtÉçÅ[Å°
	
	
	'----------------------------------
#Region " ÉAÉjÉÅÅ[ÉVÉáÉì 0 "
	'
	'   ÉAÉjÉÅÅ[ÉVÉáÉì 0 (EXEÉTÉCÉY:0 KB)
	'Å°ÉXÉ^ÉbÉtÉçÅ[Å°
	Private Sub DrawPtnStaffRoll1_1_1(ByVal CanvasWork As Bitmap, ByVal Cl_01 As Color)
		' Paints thirteen credit lines stacked 160 px apart, starting at ch_StaffRoll1_1_Py. Line
		' i is drawn at Py + 160*i, and each range test is just "160 <= Py + 160*i <= 320"
		' rewritten in terms of Py. As a result, a line jitters only while it sits in that 160 px
		' band of the canvas. The caller moves Py between calls, so this method never changes the
		' scroll fields.
		Dim g_Base As Graphics = Graphics.FromImage(CanvasWork)
		Dim MyFont11 As New Font("Geneva", 11, FontStyle.Bold)
		Dim MyFont12 As New Font("Geneva", 12, FontStyle.Bold)
		MyFont12.Dispose()
		Dim MyBrush As New SolidBrush(Cl_01)
		Dim MyPoint As Point
		'--
		If ch_StaffRoll1_1_Py >= 160 And ch_StaffRoll1_1_Py <= 320 Then
			' The offset is the difference of two Next(10) draws, so each axis moves between -9
			' and +9 px. A fresh offset is drawn on every frame, which makes the text shake. Both
			' bounds are inclusive, so at Py = 160 this line (y 160) and the next (y 320) both
			' jitter.
			MyPoint = New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + Rnd.Next(10) - Rnd.Next(10))
			g_Base.DrawString("STAFF ROLL", MyFont11, MyBrush, MyPoint)
		Else
			MyPoint = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py)
			g_Base.DrawString("STAFF ROLL", MyFont11, MyBrush, MyPoint)
		End If
		'--
		If ch_StaffRoll1_1_Py >= 0 And ch_StaffRoll1_1_Py <= 160 Then
			' Example: with Py = 100, this line lands at y 260, inside the band, so it shakes
			' while the title at y 100 stays still.
			MyPoint = New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 160 + Rnd.Next(10) - Rnd.Next(10))
			g_Base.DrawString("Programing   J. Sample", MyFont11, MyBrush, MyPoint)
		Else
			MyPoint = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 160)
			g_Base.DrawString("Programing   J. Sample", MyFont11, MyBrush, MyPoint)
		End If
		'--
		If ch_StaffRoll1_1_Py >= -160 And ch_StaffRoll1_1_Py <= 0 Then
			MyPoint = New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 320 + Rnd.Next(10) - Rnd.Next(10))
			g_Base.DrawString("CG   Jun Sample", MyFont11, MyBrush, MyPoint)
		Else
			MyPoint = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 320)
			g_Base.DrawString("CG   Jun Sample", MyFont11, MyBrush, MyPoint)
		End If
		'--
		If ch_StaffRoll1_1_Py >= -320 And ch_StaffRoll1_1_Py <= -160 Then
			MyPoint = New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 480 + Rnd.Next(10) - Rnd.Next(10))
			g_Base.DrawString("BGM  Kei Sample", MyFont11, MyBrush, MyPoint)
		Else
			MyPoint = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 480)
			g_Base.DrawString("BGM  Kei Sample", MyFont11, MyBrush, MyPoint)
		End If
		'--
		If ch_StaffRoll1_1_Py >= -480 And ch_StaffRoll1_1_Py <= -320 Then
			MyPoint = New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 640 + Rnd.Next(10) - Rnd.Next(10))
			g_Base.DrawString("Produce  Mio Sample", MyFont11, MyBrush, MyPoint)
		Else
			MyPoint = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 640)
			g_Base.DrawString("Produce  Mio Sample", MyFont11, MyBrush, MyPoint)
		End If
		'--
		If ch_StaffRoll1_1_Py >= -640 And ch_StaffRoll1_1_Py <= -480 Then
			MyPoint = New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 800 + Rnd.Next(10) - Rnd.Next(10))
			g_Base.DrawString("Text  Rin Sample", MyFont11, MyBrush, MyPoint)
		Else
			MyPoint = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 800)
			g_Base.DrawString("Text  Rin Sample", MyFont11, MyBrush, MyPoint)
		End If
		'--
		If ch_StaffRoll1_1_Py >= -800 And ch_StaffRoll1_1_Py <= -640 Then
			MyPoint = New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 960 + Rnd.Next(10) - Rnd.Next(10))
			g_Base.DrawString("Test Play   Sora Sample", MyFont11, MyBrush, MyPoint)
		Else
			MyPoint = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 960)
			g_Base.DrawString("Test Play   Sora Sample", MyFont11, MyBrush, MyPoint)
		End If
		'--
		If ch_StaffRoll1_1_Py >= -960 And ch_StaffRoll1_1_Py <= -800 Then
			MyPoint = New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 1120 + Rnd.Next(10) - Rnd.Next(10))
			g_Base.DrawString("Hp  EXAMPLE STUDIO HOME", MyFont11, MyBrush, MyPoint)
		Else
			MyPoint = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1120)
			g_Base.DrawString("Hp  EXAMPLE STUDIO HOME", MyFont11, MyBrush, MyPoint)
		End If
		'--
		If ch_StaffRoll1_1_Py >= -1120 And ch_StaffRoll1_1_Py <= -960 Then
			MyPoint = New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 1280 + Rnd.Next(10) - Rnd.Next(10))
			g_Base.DrawString("Hp  EXAMPLE STUDIO SHOOTER SITE", MyFont11, MyBrush, MyPoint)
		Else
			MyPoint = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1280)
			g_Base.DrawString("Hp  EXAMPLE STUDIO SHOOTER SITE", MyFont11, MyBrush, MyPoint)
		End If
		'--
		If ch_StaffRoll1_1_Py >= -1280 And ch_StaffRoll1_1_Py <= -1120 Then
			MyPoint = New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 1440 + Rnd.Next(10) - Rnd.Next(10))
			g_Base.DrawString("Hp  SAMPLE MUSIC PAGE", MyFont11, MyBrush, MyPoint)
		Else
			MyPoint = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1440)
			g_Base.DrawString("Hp  SAMPLE MUSIC PAGE", MyFont11, MyBrush, MyPoint)
		End If
		'--
		If ch_StaffRoll1_1_Py >= -1440 And ch_StaffRoll1_1_Py <= -1280 Then
			MyPoint = New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 1600 + Rnd.Next(10) - Rnd.Next(10))
			g_Base.DrawString("Blog  EXAMPLE STUDIO", MyFont11, MyBrush, MyPoint)
		Else
			MyPoint = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1600)
			g_Base.DrawString("Blog  EXAMPLE STUDIO", MyFont11, MyBrush, MyPoint)
		End If
		'--
		If ch_StaffRoll1_1_Py >= -1600 And ch_StaffRoll1_1_Py <= -1440 Then
			MyPoint = New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 1760 + Rnd.Next(10) - Rnd.Next(10))
			g_Base.DrawString("Ci-en  EXAMPLE STUDIO", MyFont11, MyBrush, MyPoint)
		Else
			MyPoint = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1760)
			g_Base.DrawString("Ci-en  EXAMPLE STUDIO", MyFont11, MyBrush, MyPoint)
		End If
		'--
		If ch_StaffRoll1_1_Py >= -1760 And ch_StaffRoll1_1_Py <= -1600 Then
			MyPoint = New Point(ch_StaffRoll1_1_Px + Rnd.Next(10) - Rnd.Next(10), ch_StaffRoll1_1_Py + 1920 + Rnd.Next(10) - Rnd.Next(10))
			g_Base.DrawString("(c)2026  EXAMPLE STUDIO", MyFont11, MyBrush, MyPoint)
		Else
			MyPoint = New Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1920)
			g_Base.DrawString("(c)2026  EXAMPLE STUDIO", MyFont11, MyBrush, MyPoint)
		End If
		MyBrush.Dispose()
		MyFont11.Dispose()
		g_Base.Dispose()
	End Sub
	'Å°CGÅ°
	Private Sub DisplayCdCg1_1_1(ByVal CanvasWork As Bitmap, ByVal ImageCg1 As Image, ByVal ImageCg2 As Image, ByVal Suu200 As Integer, ByVal M_St As Integer)
		' Works in local frames t = m_GameTime - Suu200, where t runs from 1 to 200. Layers are
		' painted back to front: ImageCg2 first, then the character image, then ImageCg1. ImageCg1
		' therefore covers ImageCg2 until it slides away, and the character then grows over
		' ImageCg2.
		Dim g_Base As Graphics = Graphics.FromImage(CanvasWork)
		'å„ÇÎÇ©ÇÁÇÃÇîÕÇﬂÇÈ------------------------------
		If m_GameTime >= 37 + Suu200 And m_GameTime <= 164 + Suu200 Then
			' ImageCg2 waits under ImageCg1 from t 37, so it is revealed as ImageCg1 slides off
			' from t 51.
			g_Base.DrawImage(ImageCg2, New Rectangle(WG + 50, 90, 540, 540))
		End If
		'--
		If m_GameTime >= 164 + Suu200 And m_GameTime <= 200 + Suu200 Then
			Dim gra As Graphics
			Dim matrix As New System.Drawing.Drawing2D.Matrix
			' With k = t - 164, the image turns 10 degrees per frame the other way and loses 15 px
			' of size per frame. Its corner moves 7.5 px per frame, so the centre stays at
			' (WG+320, 360). At t 200 the size reaches 540 - 15*36 = 0. At t 164 the static draw
			' above runs as well, at the same place and size.
			matrix.RotateAt(-10 * (m_GameTime - (164 + Suu200)), New Point(640, 360))
			' A second Graphics carries the rotation, so g_Base keeps the identity transform for
			' the unrotated draws.
			gra = Graphics.FromImage(CanvasWork)
			gra.Transform = matrix
			matrix.Dispose()
			gra.DrawImage(ImageCg2, CInt(WG + 50 + 7.5 * (m_GameTime - (164 + Suu200))), CInt(90 + 7.5 * (m_GameTime - (164 + Suu200))), 540 - 15 * (m_GameTime - (164 + Suu200)), 540 - 15 * (m_GameTime - (164 + Suu200)))
			gra.Dispose()
		End If
		'å„ÇÈÇ©ÇÁÇÃÇîÕÇﬂÇÈ------------------------------
		If m_Jiki_No = 1 Then
			' The character spins in at +18 degrees per frame and grows 32 px per frame around
			' (WG+320, 360). At t 90 it reaches 608 px, just short of the 640 px hold size used
			' from t 91. Rotation is about the fixed point (640, 360), which equals the image
			' centre only when WG is 320.
			If m_GameTime >= 71 + Suu200 And m_GameTime <= 90 + Suu200 Then
				Dim gra As Graphics
				Dim matrix As New System.Drawing.Drawing2D.Matrix
				matrix.RotateAt(+18 * (m_GameTime - (71 + Suu200)), New Point(640, 360))
				gra = Graphics.FromImage(CanvasWork)
				gra.Transform = matrix
				matrix.Dispose()
				gra.DrawImage(PicCdCg01_CFR02.Image, WG + 320 - 16 * (m_GameTime - (71 + Suu200)), 360 - 16 * (m_GameTime - (71 + Suu200)), 32 * (m_GameTime - (71 + Suu200)), 32 * (m_GameTime - (71 + Suu200)))
				gra.Dispose()
			End If
			If m_GameTime >= 91 + Suu200 And m_GameTime <= 180 + Suu200 Then
				g_Base.DrawImage(PicCdCg01_CFR02.Image, WG, 40, 640, 640)
			End If
			If m_GameTime >= 181 + Suu200 And m_GameTime <= 200 + Suu200 Then
				' The shrink mirrors the grow: at t 200, k = 19 and the image is 32 px wide. The
				' shrink is not rotated.
				g_Base.DrawImage(PicCdCg01_CFR02.Image, CInt(WG + 16 * (m_GameTime - (181 + Suu200))), CInt(40 + 16 * (m_GameTime - (181 + Suu200))), 640 - 32 * (m_GameTime - (181 + Suu200)), 640 - 32 * (m_GameTime - (181 + Suu200)))
			End If
		End If
		' Each m_Jiki_No from 1 to 4 has its own image, with identical timing. Any other value
		' draws no character.
		If m_Jiki_No = 2 Then
			If m_GameTime >= 71 + Suu200 And m_GameTime <= 90 + Suu200 Then
				Dim gra As Graphics
				Dim matrix As New System.Drawing.Drawing2D.Matrix
				matrix.RotateAt(+18 * (m_GameTime - (71 + Suu200)), New Point(640, 360))
				gra = Graphics.FromImage(CanvasWork)
				gra.Transform = matrix
				matrix.Dispose()
				gra.DrawImage(PicCdCg01_CFR03.Image, WG + 320 - 16 * (m_GameTime - (71 + Suu200)), 360 - 16 * (m_GameTime - (71 + Suu200)), 32 * (m_GameTime - (71 + Suu200)), 32 * (m_GameTime - (71 + Suu200)))
				gra.Dispose()
			End If
			If m_GameTime >= 91 + Suu200 And m_GameTime <= 180 + Suu200 Then
				g_Base.DrawImage(PicCdCg01_CFR03.Image, WG, 40, 640, 640)
			End If
			If m_GameTime >= 181 + Suu200 And m_GameTime <= 200 + Suu200 Then
				g_Base.DrawImage(PicCdCg01_CFR03.Image, CInt(WG + 16 * (m_GameTime - (181 + Suu200))), CInt(40 + 16 * (m_GameTime - (181 + Suu200))), 640 - 32 * (m_GameTime - (181 + Suu200)), 640 - 32 * (m_GameTime - (181 + Suu200)))
			End If
		End If
		If m_Jiki_No = 3 Then
			If m_GameTime >= 71 + Suu200 And m_GameTime <= 90 + Suu200 Then
				Dim gra As Graphics
				Dim matrix As New System.Drawing.Drawing2D.Matrix
				matrix.RotateAt(+18 * (m_GameTime - (71 + Suu200)), New Point(640, 360))
				gra = Graphics.FromImage(CanvasWork)
				gra.Transform = matrix
				matrix.Dispose()
				gra.DrawImage(PicCdCg01_CFR04.Image, WG + 320 - 16 * (m_GameTime - (71 + Suu200)), 360 - 16 * (m_GameTime - (71 + Suu200)), 32 * (m_GameTime - (71 + Suu200)), 32 * (m_GameTime - (71 + Suu200)))
				gra.Dispose()
			End If
			If m_GameTime >= 91 + Suu200 And m_GameTime <= 180 + Suu200 Then
				g_Base.DrawImage(PicCdCg01_CFR04.Image, WG, 40, 640, 640)
			End If
			If m_GameTime >= 181 + Suu200 And m_GameTime <= 200 + Suu200 Then
				g_Base.DrawImage(PicCdCg01_CFR04.Image, CInt(WG + 16 * (m_GameTime - (181 + Suu200))), CInt(40 + 16 * (m_GameTime - (181 + Suu200))), 640 - 32 * (m_GameTime - (181 + Suu200)), 640 - 32 * (m_GameTime - (181 + Suu200)))
			End If
		End If
		If m_Jiki_No = 4 Then
			If m_GameTime >= 71 + Suu200 And m_GameTime <= 90 + Suu200 Then
				Dim gra As Graphics
				Dim matrix As New System.Drawing.Drawing2D.Matrix
				matrix.RotateAt(+18 * (m_GameTime - (71 + Suu200)), New Point(640, 360))
				gra = Graphics.FromImage(CanvasWork)
				gra.Transform = matrix
				matrix.Dispose()
				gra.DrawImage(PicCdCg01_CFR05.Image, WG + 320 - 16 * (m_GameTime - (71 + Suu200)), 360 - 16 * (m_GameTime - (71 + Suu200)), 32 * (m_GameTime - (71 + Suu200)), 32 * (m_GameTime - (71 + Suu200)))
				gra.Dispose()
			End If
			If m_GameTime >= 91 + Suu200 And m_GameTime <= 180 + Suu200 Then
				g_Base.DrawImage(PicCdCg01_CFR05.Image, WG, 40, 640, 640)
			End If
			If m_GameTime >= 181 + Suu200 And m_GameTime <= 200 + Suu200 Then
				g_Base.DrawImage(PicCdCg01_CFR05.Image, CInt(WG + 16 * (m_GameTime - (181 + Suu200))), CInt(40 + 16 * (m_GameTime - (181 + Suu200))), 640 - 32 * (m_GameTime - (181 + Suu200)), 640 - 32 * (m_GameTime - (181 + Suu200)))
			End If
		End If
		' ImageCg1 zooms in from nothing, turning 10 degrees per frame and growing 15 px per
		' frame, centred on (640, 360) rather than on a WG-based point. At t 36 it is 525 px, just
		' under the 540 px static size.
		If m_GameTime >= 1 + Suu200 And m_GameTime <= 36 + Suu200 Then
			Dim gra As Graphics
			Dim matrix As New System.Drawing.Drawing2D.Matrix
			matrix.RotateAt(+10 * (m_GameTime - (1 + Suu200)), New Point(640, 360))
			gra = Graphics.FromImage(CanvasWork)
			gra.Transform = matrix
			matrix.Dispose()
			' CInt rounds half to even. For k = 1, 7.5 becomes 8, while for k = 3, 22.5 becomes
			' 22, so the corner can wobble by a pixel.
			gra.DrawImage(ImageCg1, CInt(640 - 7.5 * (m_GameTime - (1 + Suu200))), CInt(360 - 7.5 * (m_GameTime - (1 + Suu200))), 15 * (m_GameTime - (1 + Suu200)), 15 * (m_GameTime - (1 + Suu200)))
			gra.Dispose()
		End If
		If m_GameTime >= 37 + Suu200 And m_GameTime <= 50 + Suu200 Then
			g_Base.DrawImage(ImageCg1, New Rectangle(WG + 50, 90, 540, 540))
		End If
		If m_GameTime >= 51 + Suu200 And m_GameTime <= 70 + Suu200 Then
			' M_St picks the exit direction: 0 is left and 2 is right at 70 px per frame, 1 is up
			' and 3 is down at 50 px per frame. At t 70 the image is 19*70 = 1330 px or 19*50 =
			' 950 px from its rest position. Values outside 0 to 3 draw nothing in this phase.
			If M_St = 0 Then g_Base.DrawImage(ImageCg1, New Rectangle(WG + 50 - 70 * (m_GameTime - (51 + Suu200)), 90, 540, 540))
			If M_St = 1 Then g_Base.DrawImage(ImageCg1, New Rectangle(WG + 50, 90 - 50 * (m_GameTime - (51 + Suu200)), 540, 540))
			If M_St = 2 Then g_Base.DrawImage(ImageCg1, New Rectangle(WG + 50 + 70 * (m_GameTime - (51 + Suu200)), 90, 540, 540))
			If M_St = 3 Then g_Base.DrawImage(ImageCg1, New Rectangle(WG + 50, 90 + 50 * (m_GameTime - (51 + Suu200)), 540, 540))
		End If
		g_Base.Dispose()
	End Sub
	Private Sub DisplayText_CdCg01(ByVal CanvasWork As Bitmap)
		' Runs only when m_Back_No = 4. The windows do not overlap, so at most one CG or text draw
		' happens per frame.
		If m_Back_No = 4 Then
			If m_GameTime >= 1001 And m_GameTime <= 1200 Then
				'ÉeÉLÉXÉg[A
				Draw_Text_2dCg1_1_1(CanvasWork, PicText_CdCg00.Image, 1000)
			End If
			'--
			If m_GameTime >= 1201 And m_GameTime <= 1400 Then
				' Each window passes its own start frame as Suu200, so DisplayCdCg1_1_1 always
				' sees local frames 1 to 200. M_St cycles through 0, 1, 2, 3 so the exit direction
				' changes from one window to the next.
				DisplayCdCg1_1_1(CanvasWork, PicCdCg00.Image, PicCdCg03.Image, 1200, 0)
			End If
			If m_GameTime >= 1401 And m_GameTime <= 1600 Then
				DisplayCdCg1_1_1(CanvasWork, PicCdCg02.Image, PicCdCg01.Image, 1400, 1)
			End If
			If m_GameTime >= 1601 And m_GameTime <= 1800 Then
				DisplayCdCg1_1_1(CanvasWork, PicCdCg04.Image, PicCdCg07.Image, 1600, 2)
			End If
			If m_GameTime >= 1801 And m_GameTime <= 2000 Then
				DisplayCdCg1_1_1(CanvasWork, PicCdCg06.Image, PicCdCg05.Image, 1800, 3)
			End If
			If m_GameTime >= 2001 And m_GameTime <= 2200 Then
				DisplayCdCg1_1_1(CanvasWork, PicCdCg08.Image, PicCdCg11.Image, 2000, 0)
			End If
			If m_GameTime >= 2201 And m_GameTime <= 2400 Then
				DisplayCdCg1_1_1(CanvasWork, PicCdCg10.Image, PicCdCg09.Image, 2200, 1)
			End If
			If m_GameTime >= 2401 And m_GameTime <= 2600 Then
				DisplayCdCg1_1_1(CanvasWork, PicCdCg12.Image, PicCdCg15.Image, 2400, 2)
			End If
			If m_GameTime >= 2601 And m_GameTime <= 2800 Then
				DisplayCdCg1_1_1(CanvasWork, PicCdCg14.Image, PicCdCg13.Image, 2600, 3)
			End If
			'--
			'ÉeÉLÉXÉg[B
			If m_GameTime >= 2801 And m_GameTime <= 3000 Then
				' The closing text runs from frame 2801 to 3000, while the staff roll, drawn
				' separately, continues until frame 3100.
				Draw_Text_2dCg1_1_1(CanvasWork, PicText_EndCd00.Image, 2800)
			End If
		End If
	End Sub
	'Å°ÉXÉ^ÉbÉtÉçÅ[Å°
	Private Sub DrawStaffRoll1_1_1(ByVal CanvasWork As Bitmap)
		' Frame 2099 sets the scroll position one frame before drawing starts, so the first drawn
		' frame, 2100, uses the start values.
		If m_Back_No = 4 Then
			If m_GameTime = 2099 Then
				' With B640 = 640 this is 70 + WG.
				ch_StaffRoll1_1_Px = CInt(B640 / 2 - 250 + WG)
				' Py starts 100 px below B720. It rises 4 px per frame over 1001 frames, so the
				' last frame draws at Py = B720 - 3900, with the final line at B720 - 1980.
				ch_StaffRoll1_1_Py = B720 + 100
				ch_StaffRoll1_1_Dx = 0
				ch_StaffRoll1_1_Dy = 0
			End If
			'--
			If m_GameTime >= 2100 And m_GameTime <= 3100 Then
				' Colour follows m_Jiki_No. Other values draw nothing for the frame.
				If m_Jiki_No = 1 Then DrawPtnStaffRoll1_1_1(CanvasWork, Color.Yellow)
				If m_Jiki_No = 2 Then DrawPtnStaffRoll1_1_1(CanvasWork, Color.OrangeRed)
				If m_Jiki_No = 3 Then DrawPtnStaffRoll1_1_1(CanvasWork, Color.Cyan)
				If m_Jiki_No = 4 Then DrawPtnStaffRoll1_1_1(CanvasWork, Color.LightBlue)
				'--
				ch_StaffRoll1_1_Px += 0
				' The scroll moves 4 px up on every frame in the window, even when no colour
				' matched and nothing was drawn.
				ch_StaffRoll1_1_Py += -4
			End If
		End If
	End Sub
	
	Private Sub DisplayPtnLayerImage1_1_1(ByVal CanvasWork As Bitmap, ByVal Img As Image)
		' Not gated on m_Back_No, and runs whenever the caller invokes it. Outside frames 201 to
		' 1600 it draws nothing.
		Dim g_Base As Graphics = Graphics.FromImage(CanvasWork)
		If m_GameTime >= 201 And m_GameTime <= 400 Then
			Dim R1 As Integer, R2 As Integer, R3 As Integer, R4 As Integer
			' The layer enters 600 px right of its rest x and moves left 3 px per frame. At frame
			' 400 it is 600 - 3*199 = 3 px right of rest, and the hold from 401 puts it exactly at
			' rest. With B640 = 640, the rest x is WG + 340.
			R1 = CInt((B640 - 360) / 2 + WG + 200 + 600 - 3 * (m_GameTime - 201))
			' The 800 px height is centred on B720, then shifted 200 px down. CInt rounds half to
			' even when B720 is odd.
			R2 = CInt((B720 - 800) / 2 + 200)
			R3 = 360 : R4 = 800
			' The source rectangle and the destination are both 360x800 pixels, so only the
			' top-left 360x800 of Img is drawn, unscaled.
			g_Base.DrawImage(Img, New Rectangle(New Point(R1, R2), New System.Drawing.Size(R3, R4)), New Rectangle(0, 0, 360, 800), GraphicsUnit.Pixel)
		End If
		If m_GameTime >= 401 And m_GameTime <= 1200 Then
			Dim R1 As Integer, R2 As Integer, R3 As Integer, R4 As Integer
			R1 = CInt((B640 - 360) / 2 + WG + 200)
			R2 = CInt((B720 - 800) / 2 + 200)
			R3 = 360 : R4 = 800
			g_Base.DrawImage(Img, New Rectangle(New Point(R1, R2), New System.Drawing.Size(R3, R4)), New Rectangle(0, 0, 360, 800), GraphicsUnit.Pixel)
		End If
		If m_GameTime >= 1201 And m_GameTime <= 1600 Then
			Dim R1 As Integer, R2 As Integer, R3 As Integer, R4 As Integer
			' The layer continues left from its rest x at 3 px per frame. At frame 1600 it is
			' 3*399 = 1197 px left of rest.
			R1 = CInt((B640 - 360) / 2 + WG + 200 - 3 * (m_GameTime - 1201))
			R2 = CInt((B720 - 800) / 2 + 200)
			R3 = 360 : R4 = 800
			g_Base.DrawImage(Img, New Rectangle(New Point(R1, R2), New System.Drawing.Size(R3, R4)), New Rectangle(0, 0, 360, 800), GraphicsUnit.Pixel)
		End If
		g_Base.Dispose()
	End Sub
	
#End Region
End Class
