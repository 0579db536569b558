' Runs the game's frame loop, its title and phase sequencing, and its keyboard and mouse input.
' Each Timer1 tick advances the clock m_GameTime, paints every layer into the shared CanvasWork
' bitmap, publishes it, then moves objects and lets GameLoop change phase. m_GameTime doubles as a
' phase clock: -1200..-1000 shows the title, -999..-600 the start and play prompts, -599..0 the
' select screen, 1..200 a window where arrows set m_Jiki_No, and from 201 play runs in the phase
' numbered by m_Back_No. All layers share one bitmap, so later calls in a tick cover earlier ones.
' The key and mouse handlers only set shared fields that later ticks read.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Draws only while m_GameTime is in -599..0: PicGameSelect0_0 for the first 300 ticks,
    ''' PicGameSelect0_1 for the last 300, plus the PicGameSelect0_2 marker at one of two fixed
    ''' spots chosen by m_Boss_Game_On, which Z and X change in this window. Any m_Boss_Game_On
    ''' other than 0 or 1 draws no marker.
    ''' </summary>
    Private Sub DisplayGameSelect1_1_1(ByVal CanvasWork As Bitmap)
        Dim g_Base As Graphics = Graphics.FromImage(CanvasWork)

        If m_GameTime >= -599 And m_GameTime <= 0 Then
            If m_GameTime >= -599 And m_GameTime <= -300 Then
                g_Base.DrawImage(PicGameSelect0_0.Image, WG, 0, B640, B720)
            End If
            If m_GameTime >= -299 And m_GameTime <= 0 Then
                g_Base.DrawImage(PicGameSelect0_1.Image, WG, 0, B640, B720)
            End If
            If m_Boss_Game_On = 0 Then
                g_Base.DrawImage(PicGameSelect0_2.Image, WG + 337, 573, 58, 46)
            End If
            If m_Boss_Game_On = 1 Then
                g_Base.DrawImage(PicGameSelect0_2.Image, WG + 408, 638, 58, 46)
            End If
        End If

        g_Base.Dispose()
    End Sub

    ''' <summary>
    ''' Two 100-tick frames of the play prompt, -799..-700 then -699..-600. Outside that window
    ''' nothing is drawn, but the Graphics is still created and disposed.
    ''' </summary>
    Private Sub DisplayPlay_Text00(ByVal CanvasWork As Bitmap)
        Dim g_Base As Graphics = Graphics.FromImage(CanvasWork)

        If m_GameTime >= -799 And m_GameTime <= -700 Then
            g_Base.DrawImage(PicPlay_Text_0_0.Image, WG, 0, B640, B720)
        End If
        If m_GameTime >= -699 And m_GameTime <= -600 Then
            g_Base.DrawImage(PicPlay_Text_0_1.Image, WG, 0, B640, B720)
        End If

        g_Base.Dispose()
    End Sub

    ''' <summary>
    ''' Same pattern one step earlier: -999..-900, then -899..-800.
    ''' </summary>
    Private Sub DisplayStart_Text00(ByVal CanvasWork As Bitmap)
        Dim g_Base As Graphics = Graphics.FromImage(CanvasWork)

        If m_GameTime >= -999 And m_GameTime <= -900 Then
            g_Base.DrawImage(PicStart_Text_0_0.Image, WG, 0, B640, B720)
        End If
        If m_GameTime >= -899 And m_GameTime <= -800 Then
            g_Base.DrawImage(PicStart_Text_0_1.Image, WG, 0, B640, B720)
        End If

        g_Base.Dispose()
    End Sub

    ''' <summary>
    ''' Title phase, -1200..-1000. The whole 1280x720 canvas is blacked out first, hiding the game
    ''' layers drawn earlier in the tick. Img00 then spins in for 37 ticks and is drawn still for
    ''' the rest.
    ''' </summary>
    Private Sub DisplayTitle1_2(ByVal CanvasWork As Bitmap, ByVal Img00 As Image)
        Dim g_Base As Graphics = Graphics.FromImage(CanvasWork)

        If m_GameTime >= -1200 And m_GameTime <= -1000 Then
            g_Base.FillRectangle(Brushes.Black, 0, 0, B1280, B720)
        End If
        If m_GameTime >= -1200 And m_GameTime <= -1164 Then
            Dim matrix1 As New Drawing2D.Matrix
            ' With t = m_GameTime + 1200 running 0..36, the angle is 10*t degrees about the canvas
            ' centre. The spin ends after exactly one full turn (360 degrees) at t = 36.
            matrix1.RotateAt(CSng(10 * (m_GameTime + 1200)), New Point(640, 360))
            ' A second Graphics carries the rotation, so g_Base keeps its plain transform for the
            ' later still draw. This Graphics and the matrix are disposed on every tick.
            With Graphics.FromImage(CanvasWork)
                .Transform = matrix1
                ' The target rectangle shrinks linearly. At t = 0 it is x 0, y -360, 1280 x 1440,
                ' twice the screen. At t = 36 it is x 319, y 0, about 643 x 720, close to the 640
                ' x 720 still frame drawn from -1163 on.
                .DrawImage(Img00, CInt(0 + 8.85 * (m_GameTime + 1200)), CInt(-360 + 10 * (m_GameTime + 1200)), CInt(B1280 - 17.7 * (m_GameTime + 1200)), B720 * 2 - 20 * (m_GameTime + 1200))
                .Dispose()
            End With
            matrix1.Dispose()
        End If
        If m_GameTime >= -1163 And m_GameTime <= -1000 Then
            g_Base.DrawImage(Img00, WG, 0, B640, B720)
        End If

        g_Base.Dispose()
    End Sub

    ''' <summary>
    ''' Copies only the left strip and the right strip (starting at WG + B640) from the wallpaper,
    ''' leaving the centre play strip as drawn. The source and target rectangles are the same, so
    ''' nothing is scaled.
    ''' </summary>
    Private Sub DisplayTitle00_Kabegami00(ByVal CanvasWork As Bitmap, ByVal Img00 As Image)
        Dim g_Base As Graphics = Graphics.FromImage(CanvasWork)

        g_Base.DrawImage(Img00, New Rectangle(New Point(0, 0), New Size(WG, B720)), New Rectangle(New Point(0, 0), New Size(WG, B720)), GraphicsUnit.Pixel)
        g_Base.DrawImage(Img00, New Rectangle(New Point(WG + B640, 0), New Size(WG, B720)), New Rectangle(New Point(WG + B640, 0), New Size(WG, B720)), GraphicsUnit.Pixel)

        g_Base.Dispose()
    End Sub

    ''' <summary>
    ''' Called after every other layer, so it covers whatever they left in the side areas. With
    ''' m_Screen_No 0 the sides always get either the wallpaper (m_Kabegami00_On = 1) or black
    ''' 320-pixel strips at x 0 and x 960. With m_Screen_No 1 the wallpaper appears only while
    ''' m_GameTime is -1200..200; after that the sides stay as the other layers drew them. Other
    ''' m_Screen_No values draw nothing.
    ''' </summary>
    Private Sub DisplayKabegami0_0(ByVal CanvasWork As Bitmap)
        Dim g_Base As Graphics = Graphics.FromImage(CanvasWork)

        If m_Screen_No = 0 Then
            If m_Kabegami00_On = 1 Then
                DisplayTitle00_Kabegami00(CanvasWork, PicKabegami00.Image)
            Else
                g_Base.FillRectangle(Brushes.Black, 0, 0, 320, B720)
                g_Base.FillRectangle(Brushes.Black, 960, 0, 320, B720)
            End If
        End If

        If m_Screen_No = 1 Then
            If m_GameTime >= -1200 And m_GameTime <= 200 Then
                DisplayTitle00_Kabegami00(CanvasWork, PicKabegami00.Image)
            End If
        End If

        g_Base.Dispose()
    End Sub

    ''' <summary>
    ''' Raises each player's high score to the current score whenever it is exceeded; here a high
    ''' score never goes down. GameLoop calls this every tick, so the high score tracks the score
    ''' live, and clearing the scores at the start of play changes nothing.
    ''' </summary>
    Private Sub DisplayHiscore_p1_p2_p3_p4()
        If m_Score_p1 > m_HiScore_p1 Then
            m_HiScore_p1 = m_Score_p1
        End If
        If m_Score_p2 > m_HiScore_p2 Then
            m_HiScore_p2 = m_Score_p2
        End If
        If m_Score_p3 > m_HiScore_p3 Then
            m_HiScore_p3 = m_Score_p3
        End If
        If m_Score_p4 > m_HiScore_p4 Then
            m_HiScore_p4 = m_Score_p4
        End If
    End Sub

    ''' <summary>
    ''' Phase sequencer, run once per tick after drawing and moving. m_Back_No picks the phase and
    ''' m_GameTime decides when it ends. Phase 0 ends at 200 and keeps the clock at 200, so the next
    ''' tick lands on 201, where play starts. Later phases end at 5050, or 5800 for the last, and
    ''' restart the clock at 1, which makes Timer1_Tick call InitData1_1 on the next tick. The last
    ''' phase goes back to the title at -1200.
    ''' </summary>
    Private Sub GameLoop()

        ' Version 0 runs phases 0, 1 and 2, then returns to the title; version 1 runs 0 through 4.
        ' For any other m_Version_No nothing here changes the phase, and the clock keeps counting.
        If m_Version_No = 0 Then

            If m_Back_No = 0 Then
                DisplayHiscore_p1_p2_p3_p4()
                If m_GameTime >= 200 Then
                    m_Back_No = 1
                    m_GameTime = 200
                End If
            End If

            ' These are separate Ifs, not ElseIf, so a phase that just advanced is tested again in
            ' the same call. Resetting the clock to 200 or 1 keeps it below the next threshold, so
            ' only one step happens per tick.
            If m_Back_No = 1 Then
                DisplayHiscore_p1_p2_p3_p4()
                If m_GameTime >= 5050 Then
                    m_Back_No += 1
                    m_GameTime = 1
                End If
            End If
            If m_Back_No = 2 Then
                DisplayHiscore_p1_p2_p3_p4()
                If m_GameTime >= 5050 Then
                    m_GameTime = -1200
                    m_Back_No = 0
                End If
            End If

        End If

        If m_Version_No = 1 Then

            If m_Back_No = 0 Then
                DisplayHiscore_p1_p2_p3_p4()
                If m_GameTime >= 200 Then
                    m_Back_No = 1
                    m_GameTime = 200
                End If
            End If

            If m_Back_No = 1 Then
                DisplayHiscore_p1_p2_p3_p4()
                If m_GameTime >= 5050 Then
                    m_Back_No += 1
                    m_GameTime = 1
                End If
            End If
            If m_Back_No = 2 Then
                DisplayHiscore_p1_p2_p3_p4()
                If m_GameTime >= 5050 Then
                    m_Back_No += 1
                    m_GameTime = 1
                End If
            End If
            If m_Back_No = 3 Then
                DisplayHiscore_p1_p2_p3_p4()
                If m_GameTime >= 5050 Then
                    m_Back_No += 1
                    m_GameTime = 1
                End If
            End If
            ' Phase 4 runs longer, to 5800, then restarts the title with phase 0.
            If m_Back_No = 4 Then
                DisplayHiscore_p1_p2_p3_p4()
                If m_GameTime >= 5800 Then
                    m_GameTime = -1200
                    m_Back_No = 0
                End If
            End If


            'WarningBossStage
            If m_Back_No = 4000 Then
                DisplayHiscore_p1_p2_p3_p4()
                If m_GameTime >= 5050 Then
                    m_Back_No += 1
                    m_GameTime = 1
                End If
            End If

            If m_Back_No = 5 Then
                DisplayHiscore_p1_p2_p3_p4()
                If m_GameTime >= 5050 Then
                    m_Back_No += 1
                    m_GameTime = 1
                End If
            End If

            ' Like phase 4, phase 6 ends at 5800 and returns to the title.
            If m_Back_No = 6 Then
                DisplayHiscore_p1_p2_p3_p4()
                If m_GameTime >= 5800 Then
                    m_GameTime = -1200
                    m_Back_No = 0
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Switches music on exact tick values, so it depends on m_GameTime passing each value once.
    ''' After the clock is set to -1200, the title loop starts two ticks later at -1198. That is
    ''' because Timer1_Tick increments the clock before this runs, and GameLoop's reset happens
    ''' after this method's check in the same tick. Each phase's track starts at 201, its first tick
    ''' of play.
    ''' </summary>
    Private Sub Play_Sound_Bgm_1_1_1()

        If m_GameTime = -1198 Then
            ' Stop ends the current loop before the next track starts. The relative path resolves
            ' against the working directory.
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/SoundBgm00.wav", AudioPlayMode.BackgroundLoop)
        End If
        If m_Back_No = 1 And m_GameTime = 201 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/SoundBgm01.wav", AudioPlayMode.BackgroundLoop)
        End If

        If m_Back_No = 2 And m_GameTime = 201 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/SoundBgm08.wav", AudioPlayMode.BackgroundLoop)
        End If

        If m_Back_No = 3 And m_GameTime = 201 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/SoundBgm03.wav", AudioPlayMode.BackgroundLoop)
        End If

        If m_Back_No = 4 And m_GameTime = 201 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/SoundBgm04.wav", AudioPlayMode.BackgroundLoop)
        End If

        If m_Back_No = 5 And m_GameTime = 201 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/SoundBgm05.wav", AudioPlayMode.BackgroundLoop)
        End If

        If m_Back_No = 6 And m_GameTime = 201 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/SoundBgm06.wav", AudioPlayMode.BackgroundLoop)
        End If

        If m_Back_No = 7 And m_GameTime = 201 Then
            My.Computer.Audio.Stop()
            My.Computer.Audio.Play("sound/SoundBgm07.wav", AudioPlayMode.BackgroundLoop)
        End If

    End Sub

    ''' <summary>
    ''' The same bitmap is assigned every tick; the new frame appears when Timer1_Tick calls
    ''' Me.Refresh.
    ''' </summary>
    Private Sub DisplayUpDate(ByVal CanvasWork As Bitmap)
        Me.BackgroundImage = CanvasWork
    End Sub

    ''' <summary>
    ''' One frame: advance the clock, paint all layers into CanvasWork back to front, publish it,
    ''' move objects and advance phases, then repaint. Because moves run after drawing, each frame
    ''' shows positions from the previous tick.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' Tested before the increment. When GameLoop resets the clock to 1, the next tick
        ' re-initialises and then moves on to 2. The hand-off from 0 reaches 1 one tick later and
        ' initialises then.
        If m_GameTime = 1 Then
            InitData1_1()
        End If
        m_GameTime += 1

        ' In phase 1, tick 201 is the first tick of a new run's play. The four player scores and
        ' four other counters are cleared here, on the same tick Play_Sound_Bgm_1_1_1 starts
        ' SoundBgm01.
        If m_Back_No = 1 And m_GameTime = 201 Then
            m_Score_p1 = 0
            m_Score_p2 = 0
            m_Score_p3 = 0
            m_Score_p4 = 0
            m_Gekituisuu = 0
            m_Itemusuu = 0
            m_CoinItemusuu = 0
            m_Totalsuu = 0
        End If

        ' Order matters: each call paints over the earlier ones, so the background comes first and
        ' the prompts, title and side areas come last.
        Call DisplayBack0_0_0(CanvasWork)
        Call DisplayBack_Wide_0_0(CanvasWork)
        Call DrawBack5_0_0_Obj00(CanvasWork)

        Call DisplayTeki_0_56_St1(CanvasWork)
        Call DisplayTeki_0_56_St2(CanvasWork)
        Call DisplayTeki_0_56_St3(CanvasWork)


        Call DisplayTeki1_1_Bakuhatuen1_1_0(CanvasWork)
        Call DrawItem1_1(CanvasWork)

        Call DrawTeki1_1_C_V1_Val0_0_0(CanvasWork)
        Call DrawTeki1_1_C_V2_Val0_0_0(CanvasWork)
        Call DrawTeki1_1_C_V2_Val1_0_0(CanvasWork)
        Call DrawTeki1_1_C_L_V3_Val0_0_0(CanvasWork)
        Call DrawTeki1_1_C_R_V3_Val0_0_0(CanvasWork)
        Call DrawTeki1_1_C_V3_Val0_0_0(CanvasWork)
        Call DrawTeki1_1_C_L_V3_Val1_0_0(CanvasWork)
        Call DrawTeki1_1_C_R_V3_Val1_0_0(CanvasWork)
        Call DrawTeki1_1_C_L_V3_Val2_0_0(CanvasWork)
        Call DrawTeki1_1_C_R_V3_Val2_0_0(CanvasWork)
        Call DrawTeki1_1_C_V4_Val0_0_0(CanvasWork)
        Call DrawTeki1_1_C_L_V4_Val0_0_0(CanvasWork)
        Call DrawTeki1_1_C_L_V4_Val1_0_0(CanvasWork)
        Call DrawTeki1_1_C_R_V4_Val0_0_0(CanvasWork)
        Call DrawTeki1_1_C_R_V4_Val1_0_0(CanvasWork)
        Call DrawTeki1_1_C_V5_Val0_0_0(CanvasWork)
        Call DrawTeki1_1_C_L_V5_Val0_0_0(CanvasWork)
        Call DrawTeki1_1_C_R_V5_Val0_0_0(CanvasWork)
        Call DrawTeki1_1_Arm_L_V5_Val0_0_0(CanvasWork)
        Call DrawTeki1_1_Arm_R_V5_Val0_0_0(CanvasWork)
        Call DrawTeki1_1_Arm_L_V5_Val1_0_0(CanvasWork)
        Call DrawTeki1_1_Arm_R_V5_Val1_0_0(CanvasWork)

        Call DrawTeki1_1_Hou_L_V3_Val1_0_0(CanvasWork)
        Call DrawTeki1_1_Hou_R_V3_Val1_0_0(CanvasWork)
        Call DrawTeki1_1_Hou_L_V3_Val0_0_0(CanvasWork)
        Call DrawTeki1_1_Hou_R_V3_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_YW_V2_Val0_0_0(CanvasWork)
        Call DrawTeki1_1_V36_Val0_0_0(CanvasWork)
        Call DrawTeki1_1_V36_Val0_0_1(CanvasWork)
        Call DrawTeki1_1_V18_108_En_C_Val0_0_0(CanvasWork)
        Call DrawTeki1_1_V18_108_En_L_Val0_0_0(CanvasWork)
        Call DrawTeki1_1_V18_108_En_L_Val1_0_0(CanvasWork)
        Call DrawTeki1_1_V18_108_En_L_Val2_0_0(CanvasWork)
        Call DrawTeki1_1_V18_108_En_R_Val0_0_0(CanvasWork)
        Call DrawTeki1_1_V18_108_En_R_Val1_0_0(CanvasWork)
        Call DrawTeki1_1_V18_108_En_R_Val2_0_0(CanvasWork)


        Call DrawTeki1_1_Setuno_L_V3_Val0_0_0(CanvasWork)
        Call DrawTeki1_1_Setuno_R_V3_Val0_0_0(CanvasWork)
        Call DrawTeki1_1_Setuno_Hou_L_V3_Val0_0_0(CanvasWork)
        Call DrawTeki1_1_Setuno_Hou_R_V3_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_YW_BW_V2_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_BW_Setuno_V2_Val3_0_0(CanvasWork)
        Call DrawTeki1_1_BW_Setuno_V2_Val2_0_0(CanvasWork)
        Call DrawTeki1_1_BW_Setuno_V2_Val1_0_0(CanvasWork)
        Call DrawTeki1_1_BW_Setuno_V2_Val0_0_0(CanvasWork)

        Call DrawTeki1_1_BW_V2_Val2_0_0(CanvasWork)
        Call DrawTeki1_1_BW_V2_Val1_0_0(CanvasWork)
        Call DrawTeki1_1_BW_V2_Val0_0_0(CanvasWork)
        Call DrawTeki1_1_BW_L_V3_Val1_0_0(CanvasWork)
        Call DrawTeki1_1_BW_L_V3_Val0_0_0(CanvasWork)
        Call DrawTeki1_1_BW_R_V3_Val1_0_0(CanvasWork)
        Call DrawTeki1_1_BW_R_V3_Val0_0_0(CanvasWork)
        Call DrawTeki1_1_BW_L_V5_Val0_0_0(CanvasWork)
        Call DrawTeki1_1_BW_R_V5_Val0_0_0(CanvasWork)
        Call DrawTeki1_1_BW_L_V7_Val0_0_0(CanvasWork)
        Call DrawTeki1_1_BW_R_V7_Val0_0_0(CanvasWork)

        Call DrawJiki1_1_Bakuhatuen1_1_0(CanvasWork)
        Call Display_Jiki1_1_Stb1_1_Shot1_1(CanvasWork)
        Call DisplayJiki1_1Shot1_1(CanvasWork)

        Call Display_Jiki1_1(CanvasWork)

        Call DisplayGameOver1_1_1(CanvasWork)


        Call DisplayText_CdCg01(CanvasWork)

        Call DrawStaffRoll1_1_1(CanvasWork)
        Call DrawScoreRanking1_1_1(CanvasWork)
        Call Display_NextStage1_1_1(CanvasWork)

        Call Display_GameClear1_1_1(CanvasWork)
        Call Display_GameWarning1_1_1(CanvasWork)
        Call DisplayStageNo1_1_1(CanvasWork)
        Call DisplayGameStart1_1_1(CanvasWork)
        Call Display_Gage1_1_1(CanvasWork)
        Call DisplayJikiSuu1_1_1(CanvasWork)
        Call DisplayScore1_1_1(CanvasWork)
        Call DisplayJikiSelect1_1_1(CanvasWork)
        ' Each title-phase overlay draws only inside its own m_GameTime window, so during play
        ' these calls draw nothing.
        Call DisplayGameSelect1_1_1(CanvasWork)
        Call DisplayPlay_Text00(CanvasWork)
        Call DisplayStart_Text00(CanvasWork)
        Call DisplayTitle1_2(CanvasWork, PicTitle00.Image)
        Call DisplayKabegami0_0(CanvasWork)
        Call DisplayUpDate(CanvasWork)

        ' Movement and spawning run after the frame is published. GameLoop may then change phase
        ' before the enemies move.
        Call MoveBack0_0_0()
        Call MoveJiki1_1()
        Call SetJiki1_1Shot1_1()
        Call MoveJiki1_1Shot1_1()
        Call MoveJiki1_1_Stb1_1_Shot1_1()
        Call MoveJiki1_1_Bakuhatuen1_1_0()
        Call Put_GameNo01()
        Call Put_GameNo02()
        Call Put_GameNo03()
        Call Put_GameNo04()
        Call GameLoop()

        ' MoveTeki1_1 is called for indices 0 through 45, then 56, in that order.
        Call MoveTeki1_1(0)
        Call MoveTeki1_1(1)
        Call MoveTeki1_1(2)
        Call MoveTeki1_1(3)
        Call MoveTeki1_1(4)
        Call MoveTeki1_1(5)
        Call MoveTeki1_1(6)
        Call MoveTeki1_1(7)
        Call MoveTeki1_1(8)
        Call MoveTeki1_1(9)
        Call MoveTeki1_1(10)
        Call MoveTeki1_1(11)
        Call MoveTeki1_1(12)
        Call MoveTeki1_1(13)
        Call MoveTeki1_1(14)
        Call MoveTeki1_1(15)
        Call MoveTeki1_1(16)
        Call MoveTeki1_1(17)
        Call MoveTeki1_1(18)
        Call MoveTeki1_1(19)
        Call MoveTeki1_1(20)
        Call MoveTeki1_1(21)
        Call MoveTeki1_1(22)
        Call MoveTeki1_1(23)
        Call MoveTeki1_1(24)
        Call MoveTeki1_1(25)
        Call MoveTeki1_1(26)
        Call MoveTeki1_1(27)
        Call MoveTeki1_1(28)
        Call MoveTeki1_1(29)
        Call MoveTeki1_1(30)
        Call MoveTeki1_1(31)
        Call MoveTeki1_1(32)
        Call MoveTeki1_1(33)
        Call MoveTeki1_1(34)
        Call MoveTeki1_1(35)
        Call MoveTeki1_1(36)
        Call MoveTeki1_1(37)
        Call MoveTeki1_1(38)
        Call MoveTeki1_1(39)
        Call MoveTeki1_1(40)
        Call MoveTeki1_1(41)
        Call MoveTeki1_1(42)
        Call MoveTeki1_1(43)
        Call MoveTeki1_1(44)
        Call MoveTeki1_1(45)
        Call MoveTeki1_1(56)

        Call MoveTeki1_1_Damy()
        Call MoveTeki1_1_Damy0_1()
        Call MoveTeki1_1_Robo_Damy0_0()
        Call MoveTeki1_1_Robo_Damy1_0()
        Call MoveTeki1_1_Robo_Damy2_0()

        Call MoveTeki1_1_Bakuhatuen1_1_0()
        Call Put_Teki1_1_Tama_No1()
        Call Put_Teki1_1_Tama_No2()
        Call Put_Teki1_1_Tama_No3()
        Call MoveItem1_1()
        Call Play_Sound_Bgm_1_1_1()

        ' Forces an immediate repaint so the BackgroundImage set above is shown on this tick.
        Me.Refresh()

    End Sub


    ''' <summary>
    ''' Key presses only set shared fields that the timer reads on later ticks. A held key repeats
    ''' KeyDown, which matters for the counters that grow on each press.
    ''' </summary>
    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode

            Case Keys.Up
                ' From 201 on, an arrow sets a velocity of 8 + ch_Item1_1_Jiki1_1_Speed +
                ' m_Jiki_Speed_Level, e.g. 8 + 2 + 1 = 11. When igs1_1 is 200 the arrows are
                ' rotated: Up and Down drive Dx, while Left and Right drive Dy, with Right
                ' negative.
                If m_GameTime >= 201 Then
                    If igs1_1 = 200 Then
                        ch_Jiki1_1_Dx = -(8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                        ' The _2 pair grows by 2 and 4 per press only while each value is in
                        ' 0..20. From 20 the last step still applies, so they stop at 22 and 24; a
                        ' negative value never grows. Left shares this pair, while Down and Right
                        ' use the _1 pair.
                        If ch_Jiki1_1_Sx1_2 >= 0 And ch_Jiki1_1_Sx1_2 <= 20 Then
                            ch_Jiki1_1_Sx1_2 += 2
                        End If
                        If ch_Jiki1_1_Sy1_2 >= 0 And ch_Jiki1_1_Sy1_2 <= 20 Then
                            ch_Jiki1_1_Sy1_2 += 4
                        End If

                    Else
                        ch_Jiki1_1_Dy = -(8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                    End If
                End If
                ' In the 101..200 window before play, the arrows choose m_Jiki_No: Left 1, Right
                ' 2, Up 3, Down 4.
                If m_GameTime >= 101 And m_GameTime <= 200 Then
                    m_Jiki_No = 3
                End If


            Case Keys.Down
                If m_GameTime >= 201 Then
                    If igs1_1 = 200 Then
                        ch_Jiki1_1_Dx = (8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                        If ch_Jiki1_1_Sx1_1 >= 0 And ch_Jiki1_1_Sx1_1 <= 20 Then
                            ch_Jiki1_1_Sx1_1 += 2
                        End If
                        If ch_Jiki1_1_Sy1_1 >= 0 And ch_Jiki1_1_Sy1_1 <= 20 Then
                            ch_Jiki1_1_Sy1_1 += 4
                        End If

                    Else
                        ch_Jiki1_1_Dy = (8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                    End If
                End If
                If m_GameTime >= 101 And m_GameTime <= 200 Then
                    m_Jiki_No = 4
                End If


            Case Keys.Left
                If m_GameTime >= 201 Then
                    If igs1_1 = 200 Then
                        ch_Jiki1_1_Dy = (8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                    Else
                        ch_Jiki1_1_Dx = -(8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                        If ch_Jiki1_1_Sx1_2 >= 0 And ch_Jiki1_1_Sx1_2 <= 20 Then
                            ch_Jiki1_1_Sx1_2 += 2
                        End If
                        If ch_Jiki1_1_Sy1_2 >= 0 And ch_Jiki1_1_Sy1_2 <= 20 Then
                            ch_Jiki1_1_Sy1_2 += 4
                        End If
                    End If
                End If
                If m_GameTime >= 101 And m_GameTime <= 200 Then
                    m_Jiki_No = 1
                End If


            Case Keys.Right
                If m_GameTime >= 201 Then
                    If igs1_1 = 200 Then
                        ch_Jiki1_1_Dy = -(8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                    Else
                        ch_Jiki1_1_Dx = (8 + ch_Item1_1_Jiki1_1_Speed + m_Jiki_Speed_Level)
                        If ch_Jiki1_1_Sx1_1 >= 0 And ch_Jiki1_1_Sx1_1 <= 20 Then
                            ch_Jiki1_1_Sx1_1 += 2
                        End If
                        If ch_Jiki1_1_Sy1_1 >= 0 And ch_Jiki1_1_Sy1_1 <= 20 Then
                            ch_Jiki1_1_Sy1_1 += 4
                        End If
                    End If
                End If
                If m_GameTime >= 101 And m_GameTime <= 200 Then
                    m_Jiki_No = 2
                End If

            ' Space sets both shot fields, but releasing Space clears only _Py_Ft.
            Case Keys.Space
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 1

            Case Keys.V
                m_Jiki_No = 4

            Case Keys.N
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
            Case Keys.M
                ch_Jiki1_1_Shot1_1_Py_Ft = 0

            ' During the select screen (-599..0), Z and X pick m_Boss_Game_On, which moves the
            ' marker drawn by DisplayGameSelect1_1_1. From 1 on they pick m_Jiki_No 1 or 2
            ' instead. O and P set m_Boss_Game_On at any time.
            Case Keys.Z
                If m_GameTime >= -599 And m_GameTime <= 0 Then
                    m_Boss_Game_On = 0
                End If
                If m_GameTime >= 1 Then
                    m_Jiki_No = 1
                End If
            Case Keys.X
                If m_GameTime >= -599 And m_GameTime <= 0 Then
                    m_Boss_Game_On = 1
                End If
                If m_GameTime >= 1 Then
                    m_Jiki_No = 2
                End If
            Case Keys.C
                m_Jiki_No = 3

            Case Keys.Q
                m_Screen_No = 0
            Case Keys.W
                m_Screen_No = 1


            ' S and A stop and restart Timer1. While it is stopped the clock does not advance and
            ' nothing moves or redraws, though keys still change fields.
            Case Keys.S
                If Timer1.Enabled Then
                    Timer1.Enabled = False
                End If
            Case Keys.A
                If Timer1.Enabled = False Then
                    Timer1.Enabled = True
                End If

            Case Keys.E
                m_Back_On = 0
            Case Keys.R
                m_Back_On = 1

            Case Keys.T
                m_Laser_On = 0
            Case Keys.Y
                m_Laser_On = 1


            Case Keys.U
                m_Muteki_Mode = 0
            Case Keys.I
                m_Muteki_Mode = 1

            Case Keys.O
                m_Boss_Game_On = 0
            Case Keys.P
                m_Boss_Game_On = 1


            Case Keys.F1
                m_Gage_On = 0
            Case Keys.F2
                m_Gage_On = 1

            Case Keys.F3
                m_Gage_Y = 0
            Case Keys.F4
                m_Gage_Y = 450

            Case Keys.F9
                Me.FormBorderStyle = FormBorderStyle.Sizable
            Case Keys.F10
                Me.FormBorderStyle = FormBorderStyle.None

            Case Keys.F11
                m_Kabegami00_On = 0
            Case Keys.F12
                m_Kabegami00_On = 1

            ' Restarts from the title: InitData1_1 runs at once and the clock jumps to -1200, so
            ' the title music starts two ticks later.
            Case Keys.Enter
                Call InitData1_1()
                m_Back_No = 0 : m_GameTime = -1200

            Case Keys.Escape
                Me.Close()

        End Select

    End Sub

    ''' <summary>
    ''' Releasing an arrow zeroes the axis that key drives under the current igs1_1 mode, stopping
    ''' motion on that axis. Releasing Space, V, B, D or F clears _Py_Ft; the remaining listed keys
    ''' do nothing.
    ''' </summary>
    Private Sub Form1_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp

        Select Case e.KeyCode

            Case Keys.Up
                If igs1_1 = 200 Then
                    ch_Jiki1_1_Dx = 0
                Else
                    ch_Jiki1_1_Dy = 0
                End If

            Case Keys.Down
                If igs1_1 = 200 Then
                    ch_Jiki1_1_Dx = 0
                Else
                    ch_Jiki1_1_Dy = 0
                End If

            Case Keys.Left
                If igs1_1 = 200 Then
                    ch_Jiki1_1_Dy = 0
                Else
                    ch_Jiki1_1_Dx = 0
                End If

            Case Keys.Right
                If igs1_1 = 200 Then
                    ch_Jiki1_1_Dy = 0
                Else
                    ch_Jiki1_1_Dx = 0
                End If

            Case Keys.Space
                ch_Jiki1_1_Shot1_1_Py_Ft = 0

            Case Keys.V
                ch_Jiki1_1_Shot1_1_Py_Ft = 0

            Case Keys.B
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
            Case Keys.D
                ch_Jiki1_1_Shot1_1_Py_Ft = 0

            Case Keys.F
                ch_Jiki1_1_Shot1_1_Py_Ft = 0

            Case Keys.PageUp

            Case Keys.PageDown

            Case Keys.End

            Case Keys.Home

            Case Keys.C

            Case Keys.E

        End Select

    End Sub

#Region "関数（マウス操作に関する情報を保持している）、マウスのスピードを反映させないサンプル"
    ''' <summary>
    ''' Mouse steering works only when m_Mouse_On is 1 and during play. The window is m_GameTime
    ''' 291..4400 in phase 3 and 291..4700 in phases 1, 2, 4, 5 and 6. Position is set directly from
    ''' the cursor, not through the Dx and Dy velocities.
    ''' </summary>
    Private Sub Form1_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove

        If m_Mouse_On = 1 Then
            If (m_Back_No = 3 And (m_GameTime >= 291 And m_GameTime <= 4400)) Or ((m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 5 Or m_Back_No = 6) And (m_GameTime >= 291 And m_GameTime <= 4700)) Then
                ' Corrects for the form being larger or smaller than 1280 wide. With Width 1296,
                ' (1280 - 1296) / 2 = -8, so Px = e.X - 23.
                ch_Jiki1_1_Px = CInt(e.X - 15 + (1280 - Me.Width) / 2)
                ' Each step of igs1_1 above 1 moves the result up by 20. For example, Height 759,
                ' igs1_1 1 and e.Y 400 give 400 - 70 - 19.5 = 310.5, which CInt rounds to even,
                ' 310.
                ch_Jiki1_1_Py = CInt(e.Y - 70 + (720 - Me.Height) / 2 - 20 * (igs1_1 - 1))
            End If
        End If

    End Sub
#End Region

End Class
