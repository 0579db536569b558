' Draws the game's on-screen panels onto a shared Bitmap: per-player score columns, the
' remaining-ships count, a gauge panel with a dial and bars, and the ship-selection screen with
' its zoom in and out. Each method opens its own Graphics on the bitmap it is given, draws, and
' disposes it. Whether anything is drawn depends on form flags (m_Gage_On, m_Score_On,
' m_Jiki_Suu_Gage_On, m_Back_No) and on m_GameTime. DisplayJikiSelect1_1_1 draws only for -200 to
' 200, while the score, count and gauge drawers need 201 or more, so they never draw on the same
' tick. DisplayScore1_1_1 is the only method here that sets S_WG, the horizontal offset the gauge
' and count drawers read.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System

Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Draws the gauge panel in colour Cl1: a ringed dial whose needle follows
    ''' ch_Jiki1_1_BonBon_Cnt, a life bar and a game-time bar in the middle row, and shot and
    ''' BAKUHATU bars in a bottom row at B720 - 40. Only the dial and middle row move with DY1. The
    ''' bottom row is pinned to B720, and every element shifts right by S_WG.
    ''' </summary>
    Private Sub Display_Ptn_Gage1_1_1(ByVal CanvasWork As Bitmap, ByVal Cl1 As Color)
        Dim g_Base As Graphics = Graphics.FromImage(CanvasWork)
        Dim i As Integer
        Dim DY1 As Integer

        ' DY1 moves the dial and the middle row down 30 px plus m_Gage_Y, which F3/F4 set to 0 or
        ' 450. At 0 the dial centre is (70 + S_WG, 110), which matches the centres of both outer
        ' circles.
        DY1 = 30 + m_Gage_Y
        ' The 2 px pen draws both thin rings and the needle, so it is disposed only after the
        ' needle.
        Dim GPen1 As New Pen(Cl1, 2)
        '円
        g_Base.DrawEllipse(GPen1, 15 + S_WG, 25 + DY1, 110, 110)
        ' The inner 100 px ring is inset 5 px inside the 110 px ring, keeping the same centre (70
        ' + S_WG, 80 + DY1).
        g_Base.DrawEllipse(GPen1, 20 + S_WG, 30 + DY1, 100, 100)
        ' The 10 px pen draws a thick 80 px ring on that same centre.
        Dim GPen2 As New Pen(Cl1, 10)
        '円
        g_Base.DrawEllipse(GPen2, 30 + S_WG, 40 + DY1, 80, 80)
        GPen2.Dispose()
        '針
        g_Base.DrawLine(GPen1, 70 + S_WG, 80 + DY1, CInt(70 + S_WG + 50 * Math.Cos((270) * Math.PI / 180 + (3.6 * (ch_Jiki1_1_BonBon_Cnt) * Math.PI) / (180))), CInt(80 + DY1 + 50 * Math.Sin((270) * Math.PI / 180 + (3.6 * (ch_Jiki1_1_BonBon_Cnt) * Math.PI) / (180))))
        ' The needle just drawn is 50 px long from the dial centre at angle 270° + 3.6° ×
        ' ch_Jiki1_1_BonBon_Cnt. Count 0 points straight up and 25 points right, turning clockwise
        ' because screen y grows downward. Count 100 completes one full turn.
        GPen1.Dispose()

        ' "JIKI LIFE" sits 30 px above the life bar, starting at the bar's left end, x = 130 +
        ' S_WG.
        Dim BFont1 As New Font("Geneva", 12, FontStyle.Bold)
        Dim BBrush1 As New SolidBrush(Cl1)
        Dim BPoint1 As New Point(130 + S_WG, 50 + DY1)
        '文字
        g_Base.DrawString("JIKI LIFE", BFont1, BBrush1, BPoint1)
        BBrush1.Dispose()
        BFont1.Dispose()

        ' The orange track is 120 px long (x 130 to 250, plus S_WG) and 16 px thick. It is drawn
        ' before the coloured fill so the fill covers it.
        Dim GPen3 As New Pen(Color.DarkOrange, 16)
        '直線
        g_Base.DrawLine(GPen3, 130 + S_WG, 80 + DY1, 130 + S_WG + 120, 80 + DY1)
        GPen3.Dispose()

        Dim GPen4 As New Pen(Cl1, 16)
        ' For counts 0 to 100 the fill runs from the left end to 250 - 1.2 × count, so it shrinks
        ' as the count rises. At 50 it ends at 190, a 60 px bar; at 100 it has zero length.
        If ch_Jiki1_1_BonBon_Cnt >= 0 And ch_Jiki1_1_BonBon_Cnt <= 100 Then
            '直線
            g_Base.DrawLine(GPen4, 130 + S_WG, 80 + DY1, CInt(130 + S_WG + 120 - 1.2 * ch_Jiki1_1_BonBon_Cnt), 80 + DY1)
        End If
        ' For counts 101 to 200 the fill grows again from the left: 101 gives 0 px and 200 gives
        ' CInt(118.8) = 119 px. Any other count leaves only the orange track.
        If ch_Jiki1_1_BonBon_Cnt >= 101 And ch_Jiki1_1_BonBon_Cnt <= 200 Then
            '直線
            g_Base.DrawLine(GPen4, 130 + S_WG, 80 + DY1, CInt(130 + S_WG + 1.2 * (ch_Jiki1_1_BonBon_Cnt - 101)), 80 + DY1)
        End If
        GPen4.Dispose()


        ' "GAME TIME" heads a second column 200 px right of the life label.
        Dim BFont2 As New Font("Geneva", 12, FontStyle.Bold)
        Dim BBrush2 As New SolidBrush(Cl1)
        Dim BPoint2 As New Point(330 + S_WG, 50 + DY1)
        '文字
        g_Base.DrawString("GAME TIME", BFont2, BBrush2, BPoint2)
        BBrush2.Dispose()
        BFont2.Dispose()

        ' The blue track runs from 320 to 530 (plus S_WG), beginning 10 px left of where the fill
        ' starts.
        Dim GPen27 As New Pen(Color.Blue, 12)
        '直線
        g_Base.DrawLine(GPen27, 320 + S_WG, 80 + DY1, 330 + S_WG + 200, 80 + DY1)
        GPen27.Dispose()

        ' The fill is 4 px thick and 0.03 × m_GameTime long, with no clamp. Display_Gage1_1_1 only
        ' calls this at 201 or more, giving CInt(6.03) = 6 px at 201 and 60 px at 2000. The fill
        ' reaches the track's right end at about 6667.
        Dim GPen5 As New Pen(Cl1, 4)
        '直線
        g_Base.DrawLine(GPen5, 330 + S_WG, 80 + DY1, CInt(330 + S_WG + 0.03 * m_GameTime), 80 + DY1)
        GPen5.Dispose()

        ' A smaller 10 pt "PROCESS" caption sits 10 px below the game-time bar.
        Dim BFont3 As New Font("Geneva", 10, FontStyle.Bold)
        Dim BBrush3 As New SolidBrush(Cl1)
        Dim BPoint3 As New Point(330 + S_WG, 90 + DY1)
        '文字
        g_Base.DrawString("PROCESS", BFont3, BBrush3, BPoint3)
        BBrush3.Dispose()
        BFont3.Dispose()


        Dim BFont4 As New Font("Geneva", 10, FontStyle.Bold)
        Dim BBrush4 As New SolidBrush(Cl1)
        ' The bottom row's position comes from B720, not DY1, so m_Gage_Y does not move it.
        Dim BPoint4 As New Point(20 + S_WG, B720 - 70)

        ' Str reserves a leading space for non-negative numbers, so a count of 5 shows as "SHOT :
        ' 5" with two spaces.
        g_Base.DrawString("SHOT : " + Str(ch_Jiki1_1_Shot1_1_Py_St), BFont4, BBrush4, BPoint4)
        BBrush4.Dispose()
        BFont4.Dispose()

        Dim GPen6 As New Pen(Cl1, 16)
        '直線
        If ch_Jiki1_1_Shot1_1_Py_St >= 0 And ch_Jiki1_1_Shot1_1_Py_St <= 30 Then
            ' For shot counts 0 to 30 the bar grows 6 px per count, from 0 to 180 px.
            g_Base.DrawLine(GPen6, 20 + S_WG, B720 - 40, 20 + S_WG + 6 * ch_Jiki1_1_Shot1_1_Py_St, B720 - 40)
        End If
        '直線
        If ch_Jiki1_1_Shot1_1_Py_St >= 31 And ch_Jiki1_1_Shot1_1_Py_St <= 60 Then
            ' For 31 to 60 it shrinks from 180 px at 31 to 6 px at 60. Counts outside 0 to 60 draw
            ' no bar and no track.
            g_Base.DrawLine(GPen6, 20 + S_WG, B720 - 40, 20 + S_WG + 180 - 6 * (ch_Jiki1_1_Shot1_1_Py_St - 31), B720 - 40)
        End If
        GPen6.Dispose()


        Dim BFont5 As New Font("Geneva", 12, FontStyle.Bold)
        Dim BBrush5 As New SolidBrush(Cl1)
        ' The BAKUHATU column starts at x 420 + S_WG on the same two rows as SHOT.
        Dim BPoint5 As New Point(420 + S_WG, B720 - 70)

        Dim GPen7 As New Pen(Cl1, 16)

        ' Indices 0 to 64 are read, so ch_Teki1_1_BonBon_Cnt needs at least 65 elements. Every
        ' pass uses the same label point and the same bar line, so the label is redrawn in place
        ' and the longest in-range bar among the elements is what stays visible.
        For i = 0 To 64
            '文字
            g_Base.DrawString("BAKUHATU", BFont5, BBrush5, BPoint5)
            '直線
            If ch_Teki1_1_BonBon_Cnt(i) >= 0 And ch_Teki1_1_BonBon_Cnt(i) <= 10 Then
                ' For counts 0 to 10 the bar grows 18 px per count, reaching 180 px at 10.
                g_Base.DrawLine(GPen7, 420 + S_WG, B720 - 40, 420 + S_WG + 18 * ch_Teki1_1_BonBon_Cnt(i), B720 - 40)
            End If
            '直線
            If ch_Teki1_1_BonBon_Cnt(i) >= 11 And ch_Teki1_1_BonBon_Cnt(i) <= 20 Then
                ' For 11 to 20 it shrinks from 180 px at 11 to 18 px at 20. Other counts add
                ' nothing.
                g_Base.DrawLine(GPen7, 420 + S_WG, B720 - 40, 420 + S_WG + 180 - 18 * (ch_Teki1_1_BonBon_Cnt(i) - 11), B720 - 40)
            End If
        Next i
        GPen7.Dispose()
        BBrush5.Dispose()
        BFont5.Dispose()

        g_Base.Dispose()
    End Sub

    ''' <summary>
    ''' Draws the gauge only when m_Gage_On is 1 and the selection phase (m_GameTime up to 200) is
    ''' over. The colour follows m_Jiki_No, matching the 1P to 4P score colours; any value outside 1
    ''' to 4 draws nothing.
    ''' </summary>
    Private Sub Display_Gage1_1_1(ByVal CanvasWork As Bitmap)
        If (m_Gage_On = 1) Then
            If (m_GameTime >= 201) Then
                If (m_Jiki_No = 1) Then
                    Display_Ptn_Gage1_1_1(CanvasWork, Color.Yellow)
                End If
                If (m_Jiki_No = 2) Then
                    Display_Ptn_Gage1_1_1(CanvasWork, Color.OrangeRed)
                End If
                If (m_Jiki_No = 3) Then
                    Display_Ptn_Gage1_1_1(CanvasWork, Color.Cyan)
                End If
                If (m_Jiki_No = 4) Then
                    Display_Ptn_Gage1_1_1(CanvasWork, Color.LightBlue)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws the ship count as text, in the colour of m_Jiki_No, at (52 + S_WG, 41), the same point
    ''' where DisplayJikiSuu1_1_1 puts its label. An m_Jiki_No outside 1 to 4 draws nothing, though
    ''' the Graphics is still created and disposed.
    ''' </summary>
    Private Sub Display_Ptn_JikiSuu1_1_1(ByVal CanvasWork As Bitmap)
        Dim g_Base As Graphics = Graphics.FromImage(CanvasWork)
        If (m_Jiki_No = 1) Then
            Dim BFont4 As New Font("Geneva", 6, FontStyle.Bold)
            Dim BBrush4 As New SolidBrush(Color.Yellow)
            Dim BPoint4 As New Point(52 + S_WG, 41)

            ' Because of the leading space from Str, a count of 7 reads "JIKI SUU : ▲ *  7".
            g_Base.DrawString("JIKI SUU : ▲ * " + Str(m_Jiki_Suu), BFont4, BBrush4, BPoint4)
            BBrush4.Dispose()
            BFont4.Dispose()
        End If
        If (m_Jiki_No = 2) Then
            Dim BFont4 As New Font("Geneva", 6, FontStyle.Bold)
            Dim BBrush4 As New SolidBrush(Color.OrangeRed)
            Dim BPoint4 As New Point(52 + S_WG, 41)

            g_Base.DrawString("JIKI SUU : ▲ * " + Str(m_Jiki_Suu), BFont4, BBrush4, BPoint4)
            BBrush4.Dispose()
            BFont4.Dispose()
        End If
        If (m_Jiki_No = 3) Then
            Dim BFont4 As New Font("Geneva", 6, FontStyle.Bold)
            Dim BBrush4 As New SolidBrush(Color.Cyan)
            Dim BPoint4 As New Point(52 + S_WG, 41)

            g_Base.DrawString("JIKI SUU : ▲ * " + Str(m_Jiki_Suu), BFont4, BBrush4, BPoint4)
            BBrush4.Dispose()
            BFont4.Dispose()
        End If
        If (m_Jiki_No = 4) Then
            Dim BFont4 As New Font("Geneva", 6, FontStyle.Bold)
            Dim BBrush4 As New SolidBrush(Color.LightBlue)
            Dim BPoint4 As New Point(52 + S_WG, 41)

            g_Base.DrawString("JIKI SUU : ▲ * " + Str(m_Jiki_Suu), BFont4, BBrush4, BPoint4)
            BBrush4.Dispose()
            BFont4.Dispose()
        End If
        g_Base.Dispose()
    End Sub

    ''' <summary>
    ''' Shows the ship count below the score rows once m_Jiki_Suu_Gage_On is 1, m_Back_No is 1 to 6
    ''' and m_GameTime is 201 or more. Counts 7 to 200 go to the text form. Counts 1 to 6 draw that
    ''' many icons, and 0 to 6 also draw a plain label; other counts draw nothing.
    ''' </summary>
    Private Sub DisplayJikiSuu1_1_1(ByVal CanvasWork As Bitmap)
        Dim g_Base As Graphics = Graphics.FromImage(CanvasWork)
        If (m_Jiki_Suu_Gage_On = 1) Then
            If (m_Back_No >= 1 And m_Back_No <= 6) Then
                If (m_GameTime >= 201) Then
                    ' Display_Ptn_JikiSuu1_1_1 opens its own Graphics on the same bitmap while
                    ' g_Base here is still open.
                    If (Me.m_Jiki_Suu >= 7 And m_Jiki_Suu <= 200) Then
                        Display_Ptn_JikiSuu1_1_1(CanvasWork)
                    End If
                    ' Icon k (counting from 1) is drawn at x = 80 + 20k + S_WG: 16 px icons with 4
                    ' px gaps, starting at 100. The source tile is the 16 px column at 16 ×
                    ' (m_Jiki_No - 1) of PicJikiSuu1234, so player 3 takes x 32.
                    If (m_Jiki_Suu = 6) Then
                        g_Base.DrawImage(PicJikiSuu1234.Image, New Rectangle(New Point(100 + S_WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g_Base.DrawImage(PicJikiSuu1234.Image, New Rectangle(New Point(120 + S_WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g_Base.DrawImage(PicJikiSuu1234.Image, New Rectangle(New Point(140 + S_WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g_Base.DrawImage(PicJikiSuu1234.Image, New Rectangle(New Point(160 + S_WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g_Base.DrawImage(PicJikiSuu1234.Image, New Rectangle(New Point(180 + S_WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g_Base.DrawImage(PicJikiSuu1234.Image, New Rectangle(New Point(200 + S_WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    End If
                    If (m_Jiki_Suu = 5) Then
                        g_Base.DrawImage(PicJikiSuu1234.Image, New Rectangle(New Point(100 + S_WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g_Base.DrawImage(PicJikiSuu1234.Image, New Rectangle(New Point(120 + S_WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g_Base.DrawImage(PicJikiSuu1234.Image, New Rectangle(New Point(140 + S_WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g_Base.DrawImage(PicJikiSuu1234.Image, New Rectangle(New Point(160 + S_WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g_Base.DrawImage(PicJikiSuu1234.Image, New Rectangle(New Point(180 + S_WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    End If
                    If (m_Jiki_Suu = 4) Then
                        g_Base.DrawImage(PicJikiSuu1234.Image, New Rectangle(New Point(100 + S_WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g_Base.DrawImage(PicJikiSuu1234.Image, New Rectangle(New Point(120 + S_WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g_Base.DrawImage(PicJikiSuu1234.Image, New Rectangle(New Point(140 + S_WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g_Base.DrawImage(PicJikiSuu1234.Image, New Rectangle(New Point(160 + S_WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    End If
                    If (m_Jiki_Suu = 3) Then
                        g_Base.DrawImage(PicJikiSuu1234.Image, New Rectangle(New Point(100 + S_WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g_Base.DrawImage(PicJikiSuu1234.Image, New Rectangle(New Point(120 + S_WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g_Base.DrawImage(PicJikiSuu1234.Image, New Rectangle(New Point(140 + S_WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    End If
                    If (m_Jiki_Suu = 2) Then
                        g_Base.DrawImage(PicJikiSuu1234.Image, New Rectangle(New Point(100 + S_WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                        g_Base.DrawImage(PicJikiSuu1234.Image, New Rectangle(New Point(120 + S_WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    End If
                    If (m_Jiki_Suu = 1) Then
                        g_Base.DrawImage(PicJikiSuu1234.Image, New Rectangle(New Point(100 + S_WG, 41), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)), GraphicsUnit.Pixel)
                    End If
                    ' The "JIKI SUU : " label is drawn for counts 0 to 6, so at zero it shows with
                    ' no icons. The icons begin at x 100, to the right of the label at 52.
                    If (m_Jiki_No = 1) Then
                        Dim BFont4 As New Font("Geneva", 6, FontStyle.Bold)
                        Dim BBrush4 As New SolidBrush(Color.Yellow)
                        Dim BPoint4 As New Point(52 + S_WG, 41)
                        If (m_Jiki_Suu >= 0 And m_Jiki_Suu <= 6) Then
                            g_Base.DrawString("JIKI SUU : ", BFont4, BBrush4, BPoint4)
                        End If
                        BBrush4.Dispose()
                        BFont4.Dispose()
                    End If
                    If (m_Jiki_No = 2) Then
                        Dim BFont4 As New Font("Geneva", 6, FontStyle.Bold)
                        Dim BBrush4 As New SolidBrush(Color.OrangeRed)
                        Dim BPoint4 As New Point(52 + S_WG, 41)
                        If (m_Jiki_Suu >= 0 And m_Jiki_Suu <= 6) Then
                            g_Base.DrawString("JIKI SUU : ", BFont4, BBrush4, BPoint4)
                        End If
                        BBrush4.Dispose()
                        BFont4.Dispose()
                    End If
                    If (m_Jiki_No = 3) Then
                        Dim BFont4 As New Font("Geneva", 6, FontStyle.Bold)
                        Dim BBrush4 As New SolidBrush(Color.Cyan)
                        Dim BPoint4 As New Point(52 + S_WG, 41)
                        If (m_Jiki_Suu >= 0 And m_Jiki_Suu <= 6) Then
                            g_Base.DrawString("JIKI SUU : ", BFont4, BBrush4, BPoint4)
                        End If
                        BBrush4.Dispose()
                        BFont4.Dispose()
                    End If
                    If (m_Jiki_No = 4) Then
                        Dim BFont4 As New Font("Geneva", 6, FontStyle.Bold)
                        Dim BBrush4 As New SolidBrush(Color.LightBlue)
                        Dim BPoint4 As New Point(52 + S_WG, 41)
                        If (m_Jiki_Suu >= 0 And m_Jiki_Suu <= 6) Then
                            g_Base.DrawString("JIKI SUU : ", BFont4, BBrush4, BPoint4)
                        End If
                        BBrush4.Dispose()
                        BFont4.Dispose()
                    End If
                End If
            End If
        End If
        g_Base.Dispose()
    End Sub

    ''' <summary>
    ''' Sets S_WG from m_Screen_No, then draws four player columns of score and high score when
    ''' m_Score_On is 1, m_Back_No is 1 to 6 and m_GameTime is 201 or more.
    ''' </summary>
    Private Sub DisplayScore1_1_1(ByVal CanvasWork As Bitmap)
        Dim g_Base As Graphics = Graphics.FromImage(CanvasWork)

        ' Screen 0 shifts everything right by 320 and screen 1 uses no shift. Any other value
        ' leaves S_WG unchanged, and the gauge and count drawers use whatever value it holds.
        If (m_Screen_No = 0) Then
            S_WG = 320
        End If
        If (m_Screen_No = 1) Then
            S_WG = 0
        End If

        If (m_Score_On = 1) Then
            If (m_Back_No >= 1 And m_Back_No <= 6) Then
                If (m_GameTime >= 201) Then

                    ' Columns are 100 px apart at 52 + S_WG plus 0, 100, 200 and 300. The score is
                    ' on row y 13 and the high score on y 22. Each column's font serves both rows
                    ' and is disposed after the second.
                    Dim BFont1 As New Font("Geneva", 6, FontStyle.Bold)
                    Dim BBrush1 As New SolidBrush(Color.Yellow)
                    Dim BPoint1 As New Point(52 + S_WG, 13)

                    ' Str adds a leading space for non-negative values, so 1200 reads "1P SCORE :
                    ' 1200".
                    g_Base.DrawString("1P SCORE : " + Str(m_Score_p1), BFont1, BBrush1, BPoint1)
                    BBrush1.Dispose()

                    Dim BBrush7 As New SolidBrush(Color.Yellow)
                    Dim BPoint7 As New Point(52 + S_WG, 22)

                    g_Base.DrawString("1P HISCORE : " + Str(m_HiScore_p1), BFont1, BBrush7, BPoint7)
                    BBrush7.Dispose()
                    BFont1.Dispose()


                    ' The 2P column is offset 100 px, in OrangeRed.
                    Dim BFont2 As New Font("Geneva", 6, FontStyle.Bold)
                    Dim BBrush2 As New SolidBrush(Color.OrangeRed)
                    Dim BPoint2 As New Point(52 + S_WG + 100, 13)

                    g_Base.DrawString("2P SCORE : " + Str(m_Score_p2), BFont2, BBrush2, BPoint2)
                    BBrush2.Dispose()

                    Dim BBrush8 As New SolidBrush(Color.OrangeRed)
                    Dim BPoint8 As New Point(52 + S_WG + 100, 22)

                    g_Base.DrawString("2P HISCORE : " + Str(m_HiScore_p2), BFont2, BBrush8, BPoint8)
                    BBrush8.Dispose()
                    BFont2.Dispose()


                    ' The 3P column is offset 200 px, in Cyan.
                    Dim BFont3 As New Font("Geneva", 6, FontStyle.Bold)
                    Dim BBrush3 As New SolidBrush(Color.Cyan)
                    Dim BPoint3 As New Point(52 + S_WG + 200, 13)

                    g_Base.DrawString("3P SCORE : " + Str(m_Score_p3), BFont3, BBrush3, BPoint3)
                    BBrush3.Dispose()

                    Dim BBrush9 As New SolidBrush(Color.Cyan)
                    Dim BPoint9 As New Point(52 + S_WG + 200, 22)

                    g_Base.DrawString("3P HISCORE : " + Str(m_HiScore_p3), BFont3, BBrush9, BPoint9)
                    BBrush9.Dispose()
                    BFont3.Dispose()


                    ' The 4P column is offset 300 px, in LightBlue.
                    Dim BFont4 As New Font("Geneva", 6, FontStyle.Bold)
                    Dim BBrush4 As New SolidBrush(Color.LightBlue)
                    Dim BPoint4 As New Point(52 + S_WG + 300, 13)

                    g_Base.DrawString("4P SCORE : " + Str(m_Score_p4), BFont4, BBrush4, BPoint4)
                    BBrush4.Dispose()

                    Dim BBrush10 As New SolidBrush(Color.LightBlue)
                    Dim BPoint10 As New Point(52 + S_WG + 300, 22)

                    g_Base.DrawString("4P HISCORE : " + Str(m_HiScore_p4), BFont4, BBrush10, BPoint10)
                    BBrush10.Dispose()
                    BFont4.Dispose()


                End If
            End If
        End If

        g_Base.Dispose()
    End Sub

    ''' <summary>
    ''' Plays the ship-selection screen across m_GameTime -200 to 200. The background grows over
    ''' ticks 1 to 20, holds from 21 to 180 with a cursor for m_Jiki_No, then shrinks from 181 to
    ''' 200. Positions use WG, not S_WG.
    ''' </summary>
    Private Sub DisplayJikiSelect1_1_1(ByVal CanvasWork As Bitmap)
        Dim g_Base As Graphics = Graphics.FromImage(CanvasWork)
        ' Outside -200 to 200 nothing is drawn. Values of 0 or below reach only the
        ' Draw_Text_2dCg1_1_2 call.
        If (m_GameTime >= -200 And m_GameTime <= 200) Then
            If (m_GameTime >= 1 And m_GameTime <= 20) Then

                ' Growth phase: at tick 1 the image has zero size at (WG + 320, 360). At tick 20
                ' it is 608 × 684 at (WG + 16, 18). Left and top move back by half the size gain,
                ' so the centre stays at (WG + 320, 360).
                g_Base.DrawImage(PicJikiSelect00.Image, WG + 320 - 16 * (m_GameTime - 1), 360 - 18 * (m_GameTime - 1), 32 * (m_GameTime - 1), 36 * (m_GameTime - 1))

            End If
            ' From 21 to 180 the image is held at B640 x B720.
            If (m_GameTime >= 21 And m_GameTime <= 180) Then

                g_Base.DrawImage(PicJikiSelect00.Image, WG + 0 + 0, 0 + 0, B640 + 0, B720 + 0)

            End If
            ' Shrink phase. The left edge moves in 32 px and the top 18 px per tick, while the
            ' width loses 64 px and the height 36 px, so the centre stays at (WG + B640 / 2, B720
            ' / 2).
            If (m_GameTime >= 181 And m_GameTime <= 200) Then

                ' At tick 190 (offset 9) the image sits at (WG + 288, 162) with size B640 - 576 by
                ' B720 - 324.
                g_Base.DrawImage(PicJikiSelect00.Image, WG + 32 * (m_GameTime - 181), 18 * (m_GameTime - 181), B640 - 64 * (m_GameTime - 181), B720 - 36 * (m_GameTime - 181))

            End If
            ' The cursor is drawn after the background in the same 21 to 180 window, so it sits on
            ' top. Each m_Jiki_No has its own fixed 84 × 30 spot, and other values draw no cursor.
            If (m_GameTime >= 21 And m_GameTime <= 180) Then

                If (m_Jiki_No = 1) Then
                    g_Base.DrawImage(PicJikiSelect01.Image, WG + 142, 436, 84, 30)          'JIKI-Select
                End If
                If (m_Jiki_No = 2) Then
                    g_Base.DrawImage(PicJikiSelect01.Image, WG + 68, 476, 84, 30)          'JIKI-Select
                End If
                If (m_Jiki_No = 3) Then
                    g_Base.DrawImage(PicJikiSelect01.Image, WG + 484, 492, 84, 30)          'JIKI-Select
                End If
                If (m_Jiki_No = 4) Then
                    g_Base.DrawImage(PicJikiSelect01.Image, WG + 204, 640, 84, 30)          'JIKI-Select
                End If

            End If
            ' Called on every tick inside -200 to 200, including the zoom phases and non-positive
            ' ticks, with -260 and 1. It runs after this method's own drawing, so its output lies
            ' over the background and cursor.
            Draw_Text_2dCg1_1_2(CanvasWork, PicText_GoodLuck_1_1.Image, -260, 1)
        End If
        g_Base.Dispose()
    End Sub
End Class
