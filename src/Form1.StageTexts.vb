' Draws the timed text and image overlays of the game screen onto a caller-supplied bitmap, each
' gated by the shared frame counter m_GameTime and the stage index m_Back_No. Most overlays go
' through Draw_Text_2dCg1_1_1, which gives an image a 200-frame life starting one frame after a
' given offset: a spin-and-grow, a fixed hold, then a reverse spin-and-shrink, all centred on (320
' + WG, 360). The ranking screen for m_Back_No 4 also writes the chosen player's score into the
' shared m_Score field and lists derived values as staggered rows. Apart from that write, the
' methods only read form fields, so they can run in any order within a frame, with later calls
' painting over earlier ones.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "GDI+の宣言"

#End Region

#Region "変数の定義"
#End Region

#Region "コントロールの定義"
#End Region

#Region "Functionの定義"
    ''' <summary>
    ''' Draws the ranking screen for m_Back_No 4: a per-player layer image, a title, three columns
    ''' of twelve score rows, then a timed sequence of captions passed to Draw_Text_2dCg1_1_1.
    ''' </summary>
    Private Sub DrawScoreRanking1_1_1(ByVal CanvasWork As Bitmap)
        If m_Back_No <> 4 Then Exit Sub

        ' Frames outside 200..5800 draw nothing at all, so every caption below must start and end
        ' inside this range to be seen; the last one, at offset 5550, ends at frame 5750.
        If m_GameTime < 200 Then Exit Sub
        If m_GameTime > 5800 Then Exit Sub
        ' This Graphics is used only for the title and the score rows; the captions at the end
        ' open their own.
        Dim g_Base As Graphics = Graphics.FromImage(CanvasWork)

        ' m_Jiki_No selects the player, 1 to 4; any other value draws no layer image, no title,
        ' and leaves m_Score unchanged.
        If m_Jiki_No = 1 Then DisplayPtnLayerImage1_1_1(CanvasWork, PicLayerCg14_01.Image)
        If m_Jiki_No = 2 Then DisplayPtnLayerImage1_1_1(CanvasWork, PicLayerCg14_02.Image)
        If m_Jiki_No = 3 Then DisplayPtnLayerImage1_1_1(CanvasWork, PicLayerCg14_03.Image)
        If m_Jiki_No = 4 Then DisplayPtnLayerImage1_1_1(CanvasWork, PicLayerCg14_04.Image)

        ' m_Score is a shared field, so after this call it holds the selected player's score for
        ' any code that reads it later.
        If m_Jiki_No = 1 Then m_Score = m_Score_p1
        If m_Jiki_No = 2 Then m_Score = m_Score_p2
        If m_Jiki_No = 3 Then m_Score = m_Score_p3
        If m_Jiki_No = 4 Then m_Score = m_Score_p4

        ' Suu19 pulls every end frame earlier by 400 and Suu20 shifts every start and end frame;
        ' with 400 and 0 the title shows on frames 221 to 720.
        Dim Suu19 As Integer
        Suu19 = 400
        Dim Suu20 As Integer
        Suu20 = 0

        ' 文字列を表示するフォントを指定する
        Dim Font1 As Font = New Font("Geneva", 10, FontStyle.Bold)
        ' ブラシを指定する
        Dim Brashtext1 As SolidBrush = New SolidBrush(Color.Yellow)
        '座標を指定する
        Dim Startpoint1 As Point = New Point(10 + WG + 110 - 15, 60)
        ' Both bounds are inclusive; for example, frame 720 still draws the title and frame 721
        ' does not.
        If m_GameTime >= (221 + Suu20) And m_GameTime <= (1120 - Suu19 + Suu20) Then
            ' 文字列を描画する
            If m_Jiki_No = 1 Then g_Base.DrawString("1P SCORE RANKING", Font1, Brashtext1, Startpoint1)
            If m_Jiki_No = 2 Then g_Base.DrawString("2P SCORE RANKING", Font1, Brashtext1, Startpoint1)
            If m_Jiki_No = 3 Then g_Base.DrawString("3P SCORE RANKING", Font1, Brashtext1, Startpoint1)
            If m_Jiki_No = 4 Then g_Base.DrawString("4P SCORE RANKING", Font1, Brashtext1, Startpoint1)
        End If
        Brashtext1.Dispose()
        Font1.Dispose()


        ' 文字列を表示するフォントを指定する
        Dim Font2 As Font = New Font("Geneva", 8, FontStyle.Bold)
        Dim Font22 As Font = New Font("Geneva", 20, FontStyle.Bold)
        Font22.Dispose()
        ' 文字列を表示するブラシを作成する
        Dim Brashtext2 As SolidBrush = New SolidBrush(Color.Yellow)
        '座標を指定する
        Dim Startpoint2_01 As Point = New Point(10 + WG + 20 + 5, 60 + 50)
        Dim Startpoint2_02 As Point = New Point(10 + WG + 20 + 10, 60 + 100)
        Dim Startpoint2_03 As Point = New Point(10 + WG + 20 + 15, 60 + 150)
        Dim Startpoint2_04 As Point = New Point(10 + WG + 20 + 20, 60 + 200)
        Dim Startpoint2_05 As Point = New Point(10 + WG + 20 + 25, 60 + 250)
        Dim Startpoint2_06 As Point = New Point(10 + WG + 20 + 30, 60 + 300)
        Dim Startpoint2_07 As Point = New Point(10 + WG + 20 + 35, 60 + 350)
        Dim Startpoint2_08 As Point = New Point(10 + WG + 20 + 40, 60 + 400)
        Dim Startpoint2_09 As Point = New Point(10 + WG + 20 + 45, 60 + 450)
        Dim Startpoint2_10 As Point = New Point(10 + WG + 20 + 50, 60 + 500)
        Dim Startpoint2_11 As Point = New Point(10 + WG + 20 + 55, 60 + 550)
        Dim Startpoint2_12 As Point = New Point(10 + WG + 20 + 60, 60 + 600)

        ' The second and third columns repeat the first column's offsets shifted 150 and 300
        ' pixels right.
        Dim Startpoint2_13 As Point = New Point(10 + WG + 20 + 5 + 150, 60 + 50)
        Dim Startpoint2_14 As Point = New Point(10 + WG + 20 + 10 + 150, 60 + 100)
        Dim Startpoint2_15 As Point = New Point(10 + WG + 20 + 15 + 150, 60 + 150)
        Dim Startpoint2_16 As Point = New Point(10 + WG + 20 + 20 + 150, 60 + 200)
        Dim Startpoint2_17 As Point = New Point(10 + WG + 20 + 25 + 150, 60 + 250)
        Dim Startpoint2_18 As Point = New Point(10 + WG + 20 + 30 + 150, 60 + 300)
        Dim Startpoint2_19 As Point = New Point(10 + WG + 20 + 35 + 150, 60 + 350)
        Dim Startpoint2_20 As Point = New Point(10 + WG + 20 + 40 + 150, 60 + 400)
        Dim Startpoint2_21 As Point = New Point(10 + WG + 20 + 45 + 150, 60 + 450)
        Dim Startpoint2_22 As Point = New Point(10 + WG + 20 + 50 + 150, 60 + 500)
        Dim Startpoint2_23 As Point = New Point(10 + WG + 20 + 55 + 150, 60 + 550)
        Dim Startpoint2_24 As Point = New Point(10 + WG + 20 + 60 + 150, 60 + 600)

        Dim Startpoint2_25 As Point = New Point(10 + WG + 20 + 5 + 300, 60 + 50)
        Dim Startpoint2_26 As Point = New Point(10 + WG + 20 + 10 + 300, 60 + 100)
        Dim Startpoint2_27 As Point = New Point(10 + WG + 20 + 15 + 300, 60 + 150)
        Dim Startpoint2_28 As Point = New Point(10 + WG + 20 + 20 + 300, 60 + 200)
        Dim Startpoint2_29 As Point = New Point(10 + WG + 20 + 25 + 300, 60 + 250)
        Dim Startpoint2_30 As Point = New Point(10 + WG + 20 + 30 + 300, 60 + 300)
        Dim Startpoint2_31 As Point = New Point(10 + WG + 20 + 35 + 300, 60 + 350)
        Dim Startpoint2_32 As Point = New Point(10 + WG + 20 + 40 + 300, 60 + 400)
        Dim Startpoint2_33 As Point = New Point(10 + WG + 20 + 45 + 300, 60 + 450)
        Dim Startpoint2_34 As Point = New Point(10 + WG + 20 + 50 + 300, 60 + 500)
        Dim Startpoint2_35 As Point = New Point(10 + WG + 20 + 55 + 300, 60 + 550)
        Dim Startpoint2_36 As Point = New Point(10 + WG + 20 + 60 + 300, 60 + 600)

        ' Row k appears at frame 241 + 20(k - 1) and disappears after frame 710 - 10(k - 1), so
        ' rows build up top to bottom and then vanish bottom to top; row 1 shows on frames 241 to
        ' 710.
        If m_GameTime >= (241 + Suu20) And m_GameTime <= (1110 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_01 : " & Str(m_Score), Font2, Brashtext2, Startpoint2_01)
        ' Row k shows m_Score minus 322 times (k - 1); Str puts a leading space before
        ' non-negative numbers and a minus sign before negative ones, which appear whenever
        ' m_Score is below the subtracted amount.
        If m_GameTime >= (261 + Suu20) And m_GameTime <= (1100 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_02 : " & Str(m_Score - 322), Font2, Brashtext2, Startpoint2_02)
        If m_GameTime >= (281 + Suu20) And m_GameTime <= (1090 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_03 : " & Str(m_Score - 644), Font2, Brashtext2, Startpoint2_03)
        If m_GameTime >= (301 + Suu20) And m_GameTime <= (1080 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_04 : " & Str(m_Score - 966), Font2, Brashtext2, Startpoint2_04)
        If m_GameTime >= (321 + Suu20) And m_GameTime <= (1070 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_05 : " & Str(m_Score - 1288), Font2, Brashtext2, Startpoint2_05)
        If m_GameTime >= (341 + Suu20) And m_GameTime <= (1060 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_06 : " & Str(m_Score - 1610), Font2, Brashtext2, Startpoint2_06)
        If m_GameTime >= (361 + Suu20) And m_GameTime <= (1050 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_07 : " & Str(m_Score - 1932), Font2, Brashtext2, Startpoint2_07)
        If m_GameTime >= (381 + Suu20) And m_GameTime <= (1040 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_08 : " & Str(m_Score - 2254), Font2, Brashtext2, Startpoint2_08)
        If m_GameTime >= (401 + Suu20) And m_GameTime <= (1030 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_09 : " & Str(m_Score - 2576), Font2, Brashtext2, Startpoint2_09)
        If m_GameTime >= (421 + Suu20) And m_GameTime <= (1020 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_10 : " & Str(m_Score - 2898), Font2, Brashtext2, Startpoint2_10)
        If m_GameTime >= (441 + Suu20) And m_GameTime <= (1010 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_11 : " & Str(m_Score - 3220), Font2, Brashtext2, Startpoint2_11)
        ' The last row shows m_Score - 3542 on frames 461 to 600, the shortest window of the
        ' twelve.
        If m_GameTime >= (461 + Suu20) And m_GameTime <= (1000 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_12 : " & Str(m_Score - 3542), Font2, Brashtext2, Startpoint2_12)

        ' The second and third columns use exactly the same windows and values as the first; only
        ' their positions and labels differ.
        If m_GameTime >= (241 + Suu20) And m_GameTime <= (1110 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_13 : " & Str(m_Score), Font2, Brashtext2, Startpoint2_13)
        If m_GameTime >= (261 + Suu20) And m_GameTime <= (1100 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_14 : " & Str(m_Score - 322), Font2, Brashtext2, Startpoint2_14)
        If m_GameTime >= (281 + Suu20) And m_GameTime <= (1090 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_15 : " & Str(m_Score - 644), Font2, Brashtext2, Startpoint2_15)
        If m_GameTime >= (301 + Suu20) And m_GameTime <= (1080 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_16 : " & Str(m_Score - 966), Font2, Brashtext2, Startpoint2_16)
        If m_GameTime >= (321 + Suu20) And m_GameTime <= (1070 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_17 : " & Str(m_Score - 1288), Font2, Brashtext2, Startpoint2_17)
        If m_GameTime >= (341 + Suu20) And m_GameTime <= (1060 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_18 : " & Str(m_Score - 1610), Font2, Brashtext2, Startpoint2_18)
        If m_GameTime >= (361 + Suu20) And m_GameTime <= (1050 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_19 : " & Str(m_Score - 1932), Font2, Brashtext2, Startpoint2_19)
        If m_GameTime >= (381 + Suu20) And m_GameTime <= (1040 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_20 : " & Str(m_Score - 2254), Font2, Brashtext2, Startpoint2_20)
        If m_GameTime >= (401 + Suu20) And m_GameTime <= (1030 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_21 : " & Str(m_Score - 2576), Font2, Brashtext2, Startpoint2_21)
        If m_GameTime >= (421 + Suu20) And m_GameTime <= (1020 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_22 : " & Str(m_Score - 2898), Font2, Brashtext2, Startpoint2_22)
        If m_GameTime >= (441 + Suu20) And m_GameTime <= (1010 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_23 : " & Str(m_Score - 3220), Font2, Brashtext2, Startpoint2_23)
        If m_GameTime >= (461 + Suu20) And m_GameTime <= (1000 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_24 : " & Str(m_Score - 3542), Font2, Brashtext2, Startpoint2_24)

        If m_GameTime >= (241 + Suu20) And m_GameTime <= (1110 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_25 : " & Str(m_Score), Font2, Brashtext2, Startpoint2_25)
        If m_GameTime >= (261 + Suu20) And m_GameTime <= (1100 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_26 : " & Str(m_Score - 322), Font2, Brashtext2, Startpoint2_26)
        If m_GameTime >= (281 + Suu20) And m_GameTime <= (1090 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_27 : " & Str(m_Score - 644), Font2, Brashtext2, Startpoint2_27)
        If m_GameTime >= (301 + Suu20) And m_GameTime <= (1080 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_28 : " & Str(m_Score - 966), Font2, Brashtext2, Startpoint2_28)
        If m_GameTime >= (321 + Suu20) And m_GameTime <= (1070 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_29 : " & Str(m_Score - 1288), Font2, Brashtext2, Startpoint2_29)
        If m_GameTime >= (341 + Suu20) And m_GameTime <= (1060 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_30 : " & Str(m_Score - 1610), Font2, Brashtext2, Startpoint2_30)
        If m_GameTime >= (361 + Suu20) And m_GameTime <= (1050 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_31 : " & Str(m_Score - 1932), Font2, Brashtext2, Startpoint2_31)
        If m_GameTime >= (381 + Suu20) And m_GameTime <= (1040 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_32 : " & Str(m_Score - 2254), Font2, Brashtext2, Startpoint2_32)
        If m_GameTime >= (401 + Suu20) And m_GameTime <= (1030 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_33 : " & Str(m_Score - 2576), Font2, Brashtext2, Startpoint2_33)
        If m_GameTime >= (421 + Suu20) And m_GameTime <= (1020 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_34 : " & Str(m_Score - 2898), Font2, Brashtext2, Startpoint2_34)
        If m_GameTime >= (441 + Suu20) And m_GameTime <= (1010 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_35 : " & Str(m_Score - 3220), Font2, Brashtext2, Startpoint2_35)
        If m_GameTime >= (461 + Suu20) And m_GameTime <= (1000 - Suu19 + Suu20) Then g_Base.DrawString("SC_NO_36 : " & Str(m_Score - 3542), Font2, Brashtext2, Startpoint2_36)
        Brashtext2.Dispose()
        Font2.Dispose()

        ' Each caption runs from frame offset + 1 to offset + 200; for example, offset 300 gives
        ' frames 301 to 500, which overlap the score rows still on screen.
        Draw_Text_2dCg1_1_1(CanvasWork, PicText_EiroStage_1_1.Image, 300)
        Draw_Text_2dCg1_1_1(CanvasWork, PicText_CGOA_1_1.Image, 550)
        Draw_Text_2dCg1_1_1(CanvasWork, PicText_AllClear_1_1.Image, 900)
        Draw_Text_2dCg1_1_1(CanvasWork, PicText_GoodShooter_1_1.Image, 1200)
        Draw_Text_2dCg1_1_1(CanvasWork, PicText_ThankYou_1_1.Image, 1500)
        Draw_Text_2dCg1_1_1(CanvasWork, PicText_SRSG_1_1.Image, 1800)
        Draw_Text_2dCg1_1_1(CanvasWork, PicText_VulcanFighter_1_1.Image, 2100)
        Draw_Text_2dCg1_1_1(CanvasWork, PicText_EnemyRoll_1_1.Image, 2400)

        ' Offset 3400 gives frames 3401 to 3600, leaving a gap of frames 2601 to 3400 with no
        ' caption from this method.
        Draw_Text_2dCg1_1_1(CanvasWork, PicText_FinalEnemy_1_1.Image, 3400)

        Draw_Text_2dCg1_1_1(CanvasWork, PicText_EndEnemyRoll_1_1.Image, 5300)
        ' 550 + 5000 gives frames 5551 to 5750, the last caption before the 5800 cut-off.
        Draw_Text_2dCg1_1_1(CanvasWork, PicText_CGCA_1_1.Image, 550 + 5000)
        g_Base.Dispose()
    End Sub
    ''' <summary>
    ''' Shows the next-stage caption on frames 4821 to 5020 for stages 1 to 6 only.
    ''' </summary>
    Private Sub Display_NextStage1_1_1(ByVal CanvasWork As Bitmap)
        If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 5 Or m_Back_No = 6 Then Draw_Text_2dCg1_1_1(CanvasWork, PicText_NextStage_1_1.Image, 4820)
    End Sub
    ''' <summary>
    ''' Both lines draw the same caption at the same offset, so every stage from 1 to 6 gets it on
    ''' frames 4601 to 4800.
    ''' </summary>
    Private Sub Display_GameClear1_1_1(ByVal CanvasWork As Bitmap)
        If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 5 Or m_Back_No = 6 Then Draw_Text_2dCg1_1_1(CanvasWork, PicText_GameClear_1_1.Image, 4600)
        If m_Back_No = 3 Then Draw_Text_2dCg1_1_1(CanvasWork, PicText_GameClear_1_1.Image, 4600)
    End Sub
    ''' <summary>
    ''' The condition reduces to stages 1 to 5; the warning runs on frames 3021 to 3220.
    ''' </summary>
    Private Sub Display_GameWarning1_1_1(ByVal CanvasWork As Bitmap)
        If (m_Back_No >= 1 And m_Back_No <= 4) Or m_Back_No = 5 Then Draw_Text_2dCg1_1_1(CanvasWork, PicText_Warning_1_1.Image, 3020)
    End Sub
    ''' <summary>
    ''' Shows the stage number image for stages 1 to 5 as a grow, hold and shrink between frames 461
    ''' and 610, cutting one 240 by 80 band out of a sprite sheet.
    ''' </summary>
    Private Sub DisplayStageNo1_1_1(ByVal CanvasWork As Bitmap)
        If m_Back_No < 1 Or m_Back_No > 5 Then Exit Sub
        Dim g_Base As Graphics = Graphics.FromImage(CanvasWork)

        If m_GameTime >= 461 And m_GameTime <= 500 Then
            ' With t = m_GameTime - 461, the rectangle is 6t by 2t and centred on (320 + WG, 360);
            ' at t = 39 it is 234 by 78. The source band starts at y = 80(m_Back_No - 1), so stage
            ' 3 reads rows 160 to 239.
            g_Base.DrawImage(PicText_StageNo_1_1.Image, New Rectangle(New Point(320 + WG - 3 * (m_GameTime - 461), 360 - (m_GameTime - 461)), New Size(6 * (m_GameTime - 461), 2 * (m_GameTime - 461))), New Rectangle(New Point(0, 80 * (m_Back_No - 1)), New Size(240, 80)), GraphicsUnit.Pixel)
        End If
        If m_GameTime >= 501 And m_GameTime <= 570 Then
            ' This hold is centred on (B640/2 + WG, B720/2). It lines up with the grow and shrink
            ' phases only when B640 is 640 and B720 is 720.
            g_Base.DrawImage(PicText_StageNo_1_1.Image, New Rectangle(New Point((B640 - 240) / 2 + WG, (B720 - 80) / 2), New Size(240, 80)), New Rectangle(New Point(0, 80 * (m_Back_No - 1)), New Size(240, 80)), GraphicsUnit.Pixel)
        End If
        ' With t = m_GameTime - 571, the rectangle loses 6t in width and 2t in height while its
        ' top-left moves 3t right and t down, keeping the centre fixed; at t = 39 it is 6 by 2.
        If m_GameTime >= 571 And m_GameTime <= 610 Then
            g_Base.DrawImage(PicText_StageNo_1_1.Image, New Rectangle(New Point((B640 - 240) / 2 + WG + 3 * (m_GameTime - 571), (B720 - 80) / 2 + (m_GameTime - 571)), New Size(240 - 6 * (m_GameTime - 571), 80 - 2 * (m_GameTime - 571))), New Rectangle(New Point(0, 80 * (m_Back_No - 1)), New Size(240, 80)), GraphicsUnit.Pixel)
        End If
        g_Base.Dispose()
    End Sub
    ''' <summary>
    ''' The start caption runs on frames 221 to 420 for stages 1 to 5; outside those stages nothing
    ''' is drawn.
    ''' </summary>
    Private Sub DisplayGameStart1_1_1(ByVal CanvasWork As Bitmap)
        If m_Back_No < 1 Or m_Back_No > 5 Then Exit Sub
        Draw_Text_2dCg1_1_1(CanvasWork, PicText_GameStart_1_1.Image, 220)
    End Sub
    ''' <summary>
    ''' Gives ImageCg a 200-frame animation starting one frame after Suu200: it spins in over frames
    ''' Suu200 + 1 to + 36, holds at 240 by 80 until Suu200 + 163, then spins out until Suu200 +
    ''' 200; on any other frame it draws nothing.
    ''' </summary>
    Private Sub Draw_Text_2dCg1_1_1(ByVal CanvasWork As Bitmap, ByVal ImageCg As Image, ByVal Suu200 As Integer)
        Dim g_Base As Graphics = Graphics.FromImage(CanvasWork)
        Dim g As Graphics
        ' With t = m_GameTime - (1 + Suu200), t runs from 0 to 35, so the first frame draws at
        ' zero size and the last at 231 by 77, just short of the 240 by 80 hold size.
        If m_GameTime >= (1 + Suu200) And m_GameTime <= (36 + Suu200) Then
            Dim m As New Drawing2D.Matrix()
            ' The rotation grows by 10 degrees a frame around the hold's centre, reaching 350
            ' degrees at t = 35, so the image is nearly upright when the hold takes over.
            m.RotateAt(10 * ((m_GameTime) - (1 + Suu200)), New Point(320 + WG, 360))
            ' A separate Graphics carries the rotation, so g_Base keeps an untransformed state for
            ' the hold phase.
            g = Graphics.FromImage(CanvasWork)
            g.Transform = m
            m.Dispose()
            ' Width and height are 6.6t and 2.2t, and the top-left corner moves back by half of
            ' each, keeping the image centred on (320 + WG, 360) as it grows.
            g.DrawImage(ImageCg, CSng(320 + WG - 3.3 * ((m_GameTime) - (1 + Suu200))), CSng(360 - 1.1 * ((m_GameTime) - (1 + Suu200))), CSng(6.6 * ((m_GameTime) - (1 + Suu200))), CSng(2.2 * ((m_GameTime) - (1 + Suu200))))
            g.Dispose()
        End If

        ' The hold covers 127 frames at the rectangle (200 + WG, 320, 240, 80), whose centre is
        ' the same pivot used by the spin phases.
        If m_GameTime >= (37 + Suu200) And m_GameTime <= (163 + Suu200) Then

            '通常の描画
            g_Base.DrawImage(ImageCg, 200 + WG, 320, 240, 80)
        End If

        If m_GameTime >= (164 + Suu200) And m_GameTime <= (200 + Suu200) Then
            Dim m As New Drawing2D.Matrix()
            ' The exit spin runs the other way, reaching -360 degrees at t = 36 on frame Suu200 +
            ' 200.
            m.RotateAt(-10 * ((m_GameTime) - (164 + Suu200)), New Point(320 + WG, 360))
            g = Graphics.FromImage(CanvasWork)
            g.Transform = m
            m.Dispose()
            ' The size shrinks by 6.6 by 2.2 a frame while the corner moves inward by half of
            ' each; at t = 36 the image is 2.4 by 0.8, leaving almost nothing before it
            ' disappears.
            g.DrawImage(ImageCg, CSng(200 + WG + 3.3 * ((m_GameTime) - (164 + Suu200))), CSng(320 + 1.1 * ((m_GameTime) - (164 + Suu200))), CSng(240 - 6.6 * ((m_GameTime) - (164 + Suu200))), CSng(80 - 2.2 * ((m_GameTime) - (164 + Suu200))))
            g.Dispose()
        End If
        g_Base.Dispose()
    End Sub
    ''' <summary>
    ''' Same three-phase animation as Draw_Text_2dCg1_1_1, moved down by SuuY pixels, or up when
    ''' SuuY is negative.
    ''' </summary>
    Private Sub Draw_Text_2dCg1_1_2(ByVal CanvasWork As Bitmap, ByVal ImageCg As Image, ByVal SuuY As Integer, ByVal Suu200 As Integer)
        Dim g_Base As Graphics = Graphics.FromImage(CanvasWork)
        Dim g As Graphics
        If m_GameTime >= (1 + Suu200) And m_GameTime <= (36 + Suu200) Then
            Dim m As New Drawing2D.Matrix()

            ' SuuY is also added to the pivot, so the spin stays centred on the shifted image
            ' rather than on y = 360.
            m.RotateAt(10 * ((m_GameTime) - (1 + Suu200)), New Point(320 + WG, 360 + SuuY))
            g = Graphics.FromImage(CanvasWork)
            g.Transform = m
            m.Dispose()
            g.DrawImage(ImageCg, CSng(320 + WG - 3.3 * ((m_GameTime) - (1 + Suu200))), CSng(360 - 1.1 * ((m_GameTime) - (1 + Suu200)) + SuuY), CSng(6.6 * ((m_GameTime) - (1 + Suu200))), CSng(2.2 * ((m_GameTime) - (1 + Suu200))))
            g.Dispose()
        End If
        If m_GameTime >= (37 + Suu200) And m_GameTime <= (163 + Suu200) Then
            ' With SuuY = 0 this draws exactly what Draw_Text_2dCg1_1_1 draws on the same frame.
            g_Base.DrawImage(ImageCg, 200 + WG, 320 + SuuY, 240, 80)
        End If
        If m_GameTime >= (164 + Suu200) And m_GameTime <= (200 + Suu200) Then
            Dim m As New Drawing2D.Matrix()
            m.RotateAt(-10 * ((m_GameTime) - (164 + Suu200)), New Point(320 + WG, 360 + SuuY))
            g = Graphics.FromImage(CanvasWork)
            g.Transform = m
            m.Dispose()
            g.DrawImage(ImageCg, CSng(200 + WG + 3.3 * ((m_GameTime) - (164 + Suu200))), CSng(320 + 1.1 * ((m_GameTime) - (164 + Suu200)) + SuuY), CSng(240 - 6.6 * ((m_GameTime) - (164 + Suu200))), CSng(80 - 2.2 * ((m_GameTime) - (164 + Suu200))))
            g.Dispose()
        End If
        g_Base.Dispose()
    End Sub
#End Region
End Class
