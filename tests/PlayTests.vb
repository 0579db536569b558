''' <summary>
''' Plays Form1 through simulated input, using key events, mouse events raised by name, and frames
''' stepped with Game.Tick or Game.TickUntil. It checks movement, shooting, scoring, lives, game
''' over and restart, mouse steering, a stage 3 enemy's ring shots, and the ending's drawing. State
''' is read from public fields or by name through Game.Field. Some tests write positions or the game
''' time directly to set up a scene before ticking. Each test starts its own form, picks a stage
''' from the menu and closes the form in Finally.
''' </summary>
Public Class PlayTests

    Private Shared Function ActiveShots(f As Form1) As Integer
        ' Counts shot slots whose Active value is 1.
        Return f.ch_Jiki1_1_Shot1_1_Active.Count(Function(a) a = 1)
    End Function

    <Fact>
    Sub ArrowKeysMoveTheShipAndSpaceShootsEnemiesForScore()
        Dim f = Game.Start()
        Try
            f.Stage1ToolStripMenuItem.PerformClick()
            Game.Tick(f, 300)
            Dim x0 = CInt(Game.Field(f, "ch_Jiki1_1_Px"))
            Game.KeyDown(f, Keys.Right)
            Game.Tick(f, 5)
            Dim x1 = CInt(Game.Field(f, "ch_Jiki1_1_Px"))
            Assert.True(x1 > x0)
            Game.KeyUp(f, Keys.Right)
            Game.Tick(f, 5)
            ' Releasing Right stops the ship, so five more ticks leave x at x1.
            Assert.Equal(x1, CInt(Game.Field(f, "ch_Jiki1_1_Px")))

            Assert.Equal(0, ActiveShots(f))
            Game.KeyDown(f, Keys.Space)
            Game.Tick(f, 3)
            Assert.True(ActiveShots(f) > 0)
            ' Slot 0 is read across one tick; its y must decrease, so the shot moves upward.
            Dim y = f.ch_Jiki1_1_Shot1_1_Py(0)
            Game.Tick(f)
            Assert.True(f.ch_Jiki1_1_Shot1_1_Py(0) < y)

            ' The condition is asserted again afterwards, so a run that never scores fails there.
            Game.TickUntil(f, Function() f.m_Score_p1 > 0, 600)
            Assert.True(f.m_Score_p1 > 0)
            Assert.True(f.m_Gekituisuu > 0)
            ' Only player 1 is playing.
            Assert.Equal(0, f.m_Score_p2)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub LosingTheLastLifeRunsTheGameOverAndTheHiScoreStays()
        Dim f = Game.Start()
        Try
            f.Stage1ToolStripMenuItem.PerformClick()
            ' With one life and Space held, the game should end within 1200 ticks.
            f.JikiSuu1ToolStripMenuItem.PerformClick()
            Game.KeyDown(f, Keys.Space)
            Game.TickUntil(f, Function() f.m_Jiki_Suu = 0, 1200)
            Assert.Equal(0, f.m_Jiki_Suu)
            ' An Active value of 2 marks the game-over state, against 1 after the restart below.
            Assert.Equal(2, CInt(Game.Field(f, "ch_Jiki1_1_Active")))
            ' A shot standing on the ship during the game over does not hit it.
            f.ch_Teki1_1_V36_Val0_0_1_x(0, 0) = CInt(Game.Field(f, "ch_Jiki1_1_Px")) + 25
            ' The shot sits 25 px right of and 50 px below the ship's origin. With zero velocity
            ' it stays there, and the next tick must leave the ship's BonBon at 0.
            f.ch_Teki1_1_V36_Val0_0_1_y(0, 0) = CInt(Game.Field(f, "ch_Jiki1_1_Py")) + 50
            f.ch_Teki1_1_V36_Val0_0_1_dx(0, 0) = 0
            f.ch_Teki1_1_V36_Val0_0_1_dy(0, 0) = 0
            f.ch_Teki1_1_V36_Val0_0_1_active(0, 0) = 1
            Game.Tick(f)
            Assert.Equal(0, CInt(Game.Field(f, "ch_Jiki1_1_BonBon")))
            ' Cleared so the shot cannot hit the ship once play resumes.
            f.ch_Teki1_1_V36_Val0_0_1_active(0, 0) = 0
            ' After 184 ticks, the restart has given five lives and set Active back to 1.
            Game.Tick(f, 184)
            Assert.Equal(5, f.m_Jiki_Suu)
            Assert.Equal(1, CInt(Game.Field(f, "ch_Jiki1_1_Active")))
            Game.TickUntil(f, Function() f.m_Score_p1 > 0, 600)
            Dim best = f.m_HiScore_p1
            Assert.True(best > 0)
            ' The first score reached after the restart becomes the hi score exactly.
            Assert.Equal(f.m_Score_p1, best)

            f.Stage1ToolStripMenuItem.PerformClick()
            ' The first click unticks the already-checked stage without a restart, as the File
            ' menu test shows, and the second starts stage 1 again.
            f.Stage1ToolStripMenuItem.PerformClick()
            Game.KeyUp(f, Keys.Space)
            Game.Tick(f, 205)
            Assert.Equal(0, f.m_Score_p1)
            ' The score is back to 0 while the hi score keeps its value.
            Assert.Equal(best, f.m_HiScore_p1)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub MousePlaySteersTheShipAndAClickChangesIt()
        Dim f = Game.Start()
        Try
            f.Stage1ToolStripMenuItem.PerformClick()
            Game.Tick(f, 300)
            f.MousePlayOnToolStripMenuItem.PerformClick()
            Game.Raise(f, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 500, 400, 0))
            Dim x = CInt(Game.Field(f, "ch_Jiki1_1_Px"))
            ' The mouse x of 500, minus 15, is shifted by half the gap between 1280 and the form
            ' width. On a 1280 px wide form this gives 485.
            Assert.Equal(CInt(500 - 15 + (1280 - f.Width) / 2), x)

            f.MousePlayOffToolStripMenuItem.PerformClick()
            Assert.Equal(0, f.m_Mouse_On)
            Game.Raise(f, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 700, 400, 0))
            Game.Raise(f, "OnClick", EventArgs.Empty)
            ' With mouse play off, neither the move nor the click changes anything: x stays the
            ' same and m_Jiki_No stays 1.
            Assert.Equal(x, CInt(Game.Field(f, "ch_Jiki1_1_Px")))
            Assert.Equal(1, f.m_Jiki_No)

            f.MousePlayOnToolStripMenuItem.PerformClick()
            Game.Raise(f, "OnClick", EventArgs.Empty)
            Game.Raise(f, "OnClick", EventArgs.Empty)
            ' With mouse play back on, two clicks are expected to end at ship 2.
            Assert.Equal(2, f.m_Jiki_No)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub Stage3Enemy44FiresBothRings()
        Dim f = Game.Start()
        Try
            f.Stage3ToolStripMenuItem.PerformClick()
            Game.Tick(f, 300)
            f.m_GameTime = 500
            CType(Game.Field(f, "ch_Teki1_1_Px"), Integer())(44) = 600
            CType(Game.Field(f, "ch_Teki1_1_Py"), Integer())(44) = 300
            ' After game time 500 is set and enemy 44 is placed at (600, 300), 12 ticks should
            ' start slot 0 of both ring arrays for that enemy.
            Game.Tick(f, 12)
            Dim left = CType(Game.Field(f, "ch_Teki1_1_V18_108_En_L_Val0_0_0_active"), Integer(,))
            Dim right = CType(Game.Field(f, "ch_Teki1_1_V18_108_En_R_Val0_0_0_active"), Integer(,))
            Assert.Equal(1, right(44, 0))
            Assert.Equal(1, left(44, 0))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub TheEndingShipCloseUpEndsItsTurnNearlyUpright()
        Dim f = Game.Start()
        Try
            f.StageEiroToolStripMenuItem.PerformClick()
            Game.Tick(f, 3)
            Dim red As New Bitmap(640, 640)
            Using g = Graphics.FromImage(red)
                g.Clear(Color.Red)
            End Using
            ' A solid red 640x640 image in the close-up's slot makes the area it covers detectable
            ' in the drawn frame.
            f.PicCdCg01_CFR02.Image = red
            ' t = 90 of the first art slot: the 608 px close-up of ship 1 stands at 342 degrees,
            ' one frame before it is drawn upright at full size.
            f.m_GameTime = 1289
            Game.Tick(f)
            Dim pixel = Function(x As Integer) CType(f.BackgroundImage, Bitmap).GetPixel(x, 560).ToArgb()
            Assert.Equal(Color.Red.ToArgb(), pixel(940))
            ' Row 560 of BackgroundImage must be red at x 940 but not at x 340, which shows where
            ' the turned close-up landed.
            Assert.NotEqual(Color.Red.ToArgb(), pixel(340))
        Finally
            f.Close()
        End Try
    End Sub
End Class
