''' <summary>
''' Drives the context-menu items of a Form1 from Game.Start by clicking them with PerformClick,
''' then asserts the public fields, the timer interval, the border style or the open forms that each
''' click should change. Each test starts its own form and closes it in Finally, so a failed
''' assertion does not leave a form open for the next test. Items and Number let a loop cover each
''' menu-item entry of a drop-down, taking the expected value from the number at the end of the
''' entry's text. Pump lets the real timer run, where the other tests step frames with Game.Tick.
''' </summary>
Public Class MenuTests

    ''' <summary>
    ''' OfType skips separators and any other entry that is not a ToolStripMenuItem, so Number is
    ''' only called on menu-item text.
    ''' </summary>
    Private Shared Function Items(menu As ToolStripMenuItem) As IEnumerable(Of ToolStripMenuItem)
        Return menu.DropDownItems.OfType(Of ToolStripMenuItem)()
    End Function

    Private Shared Function Number(item As ToolStripMenuItem) As Integer
        ' Splits on spaces and hyphens and converts the last piece, so text ending in "-3" yields
        ' 3. CInt throws if that piece is not numeric, which fails the calling test.
        Return CInt(item.Text.Split(" "c, "-"c).Last())
    End Function

    ''' <summary>
    ''' Waits by wall-clock time rather than by frame count. Application.DoEvents processes pending
    ''' window messages on this thread, and the 5 ms sleep keeps the loop from spinning.
    ''' </summary>
    Private Shared Sub Pump(milliseconds As Integer)
        Dim sw = Diagnostics.Stopwatch.StartNew()
        Do While sw.ElapsedMilliseconds < milliseconds
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
    End Sub

    <Fact>
    Sub FileMenuStartsEachStageAndExitCloses()
        Dim f = Game.Start()
        Try
            ' Each tuple holds the item, the expected m_Back_No, the expected m_GameTime right
            ' after the click, and the expected m_Boss_Game_On. The boss entry keeps stage 1 and
            ' differs only in the flag. The all-stages entry resets the clock to -1200.
            Dim stages = {(f.Stage1ToolStripMenuItem, 1, 0, 0), (f.Stage2ToolStripMenuItem, 2, 0, 0),
                          (f.Stage3ToolStripMenuItem, 3, 0, 0), (f.StageEiroToolStripMenuItem, 4, 0, 0),
                          (f.StageBossToolStripMenuItem, 1, 0, 1), (f.StageAllToolStripMenuItem, 0, -1200, 0)}
            For Each s In stages
                ' Sets the boss flag to the opposite of the expected value before each click, so
                ' the assertion proves the click wrote it.
                f.m_Boss_Game_On = 1 - s.Item4
                ' Ticking first makes m_GameTime nonzero, so the reset asserted after the click is
                ' visible.
                Game.Tick(f, 3)
                s.Item1.PerformClick()
                Assert.Equal(s.Item2, f.m_Back_No)
                Assert.Equal(s.Item3, f.m_GameTime)
                Assert.Equal(s.Item4, f.m_Boss_Game_On)
                ' Exactly one File item may be ticked after each click.
                Assert.Equal(1, Items(f.FileToolStripMenuItem).Count(Function(i) i.Checked))
            Next

            ' Clicking the checked stage again unticks it and restarts nothing.
            Game.Tick(f, 3)
            f.StageAllToolStripMenuItem.PerformClick()
            ' -1200 plus the 3 ticks gives -1197, so the clock kept running instead of being
            ' reset.
            Assert.Equal(-1197, f.m_GameTime)

            f.ExitToolStripMenuItem.PerformClick()
            ' Checked inside Try; the Close in Finally then runs on an already disposed form.
            Assert.True(f.IsDisposed)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub TimerMenuSetsTheFrameInterval()
        Dim f = Game.Start()
        Try
            For Each item In Items(f.TimerToolStripMenuItem)
                item.PerformClick()
                ' The number in each item's text must become the Interval of the timer returned by
                ' Game.Timer1.
                Assert.Equal(Number(item), Game.Timer1(f).Interval)
                Assert.Equal(1, Items(f.TimerToolStripMenuItem).Count(Function(i) i.Checked))
            Next
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub JikiShotAndPlayerMenusSetShipFiringAndLives()
        Dim f = Game.Start()
        Try
            For Each item In Items(f.JikiToolStripMenuItem)
                item.PerformClick()
                Assert.Equal(Number(item), f.m_Jiki_No)
            Next
            f.ShotOnToolStripMenuItem.PerformClick()
            ' Game.Field reads the shot flag by name: it is 1 after Shot On and 0 after Shot Off.
            Assert.Equal(1, CInt(Game.Field(f, "ch_Jiki1_1_Shot1_1_Py_Ft")))
            f.ShotOffToolStripMenuItem.PerformClick()
            Assert.Equal(0, CInt(Game.Field(f, "ch_Jiki1_1_Shot1_1_Py_Ft")))
            ' Shot On and Shot Off act as a pair, so ticking Off unticks On.
            Assert.False(f.ShotOnToolStripMenuItem.Checked)
            For Each item In Items(f.PlayerToolStripMenuItem)
                item.PerformClick()
                Assert.Equal(Number(item), f.m_Jiki_Suu)
            Next
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub DisplayMenuSwitchesTheHudAndStopPausesTheFrames()
        Dim f = Game.Start()
        Try
            ' The items start unticked while their parts are shown: the first click ticks them.
            For Each item In {f.ScoreToolStripMenuItem, f.JikiSuuGageToolStripMenuItem, f.CircleLineGageToolStripMenuItem}
                item.PerformClick()
                ' Two clicks per item must leave each HUD flag at 0, as the asserts below require.
                item.PerformClick()
            Next
            Assert.Equal(0, f.m_Score_On)
            Assert.Equal(0, f.m_Jiki_Suu_Gage_On)
            Assert.Equal(0, f.m_Gage_On)
            ' A third click on the gauge item brings m_Gage_On back to 1, so the item toggles both
            ' ways.
            f.CircleLineGageToolStripMenuItem.PerformClick()
            Assert.Equal(1, f.m_Gage_On)

            ' Stop toggles. After the first click m_GameTime must not change through 300 ms of
            ' pumped messages, and after the second click it must advance.
            f.StopToolStripMenuItem.PerformClick()
            Dim t = f.m_GameTime
            Pump(300)
            Assert.Equal(t, f.m_GameTime)
            f.StopToolStripMenuItem.PerformClick()
            Pump(300)
            Assert.True(f.m_GameTime > t)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub KabegamiBackAndScreenMenusSetWhatTheDrawingReads()
        Dim f = Game.Start()
        Try
            f.KabegamiOffToolStripMenuItem.PerformClick()
            f.BackOffToolStripMenuItem.PerformClick()
            Assert.Equal(0, f.m_Kabegami00_On)
            Assert.Equal(0, f.m_Back_On)
            f.KabegamiOnToolStripMenuItem.PerformClick()
            f.BackOnToolStripMenuItem.PerformClick()
            Assert.Equal(1, f.m_Kabegami00_On)
            Assert.Equal(1, f.m_Back_On)
            ' On and Off are exclusive, so ticking Back On unticks Back Off.
            Assert.False(f.BackOffToolStripMenuItem.Checked)

            ' The wide screen lets the ship reach the left edge; the normal one holds it at WG.
            f.Stage1ToolStripMenuItem.PerformClick()
            Game.Tick(f, 300)
            f.WideScreenToolStripMenuItem.PerformClick()
            Assert.Equal(1, f.m_Screen_No)
            Game.KeyDown(f, Keys.Left)
            ' Holding Left for 90 ticks must bring the ship to x = 0 on the wide screen.
            Game.Tick(f, 90)
            Assert.Equal(0, CInt(Game.Field(f, "ch_Jiki1_1_Px")))
            f.NormalScreenToolStripMenuItem.PerformClick()
            Assert.Equal(0, f.m_Screen_No)
            Game.Tick(f)
            ' One tick after switching back, x is expected at 320.
            Assert.Equal(320, CInt(Game.Field(f, "ch_Jiki1_1_Px")))
        Finally
            f.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Has enemy n, placed above the ship, shot down: it explodes, scores and may drop an item
    ''' that falls onto the ship.
    ''' </summary>
    Private Shared Sub ShootDown(f As Form1, n As Integer)
        ' Places enemy n at the ship's x and 200 px above the ship's y.
        CType(Game.Field(f, "ch_Teki1_1_Px"), Integer())(n) = CInt(Game.Field(f, "ch_Jiki1_1_Px"))
        CType(Game.Field(f, "ch_Teki1_1_Py"), Integer())(n) = CInt(Game.Field(f, "ch_Jiki1_1_Py")) - 200
        CType(Game.Field(f, "ch_Teki1_1_Active"), Integer())(n) = 1
        ' The BonBon flag is written on the public array, while position and active go through
        ' Game.Field. The 70 ticks that follow are what the callers' score and item asserts wait
        ' on.
        f.ch_Teki1_1_BonBon(n) = 1
        Game.Tick(f, 70)
    End Sub

    <Fact>
    Sub OptionMenuSwitchesDebrisItemsSpeedUpAndInvincibility()
        Dim f = Game.Start()
        Try
            f.HahenenToolStripMenuItem.PerformClick()
            f.HahenenToolStripMenuItem.PerformClick()
            Assert.Equal(0, f.m_Teki_Bakuen_On)

            f.Stage1ToolStripMenuItem.PerformClick()
            Game.Tick(f, 300)

            ' Muteki: a hit takes no life; without it the same hit takes one.
            f.MutekiModeToolStripMenuItem.PerformClick()
            Assert.Equal(1, f.m_Muteki_Mode)
            ' Setting the ship's BonBon to 1 triggers a hit. With Muteki on, 30 ticks leave
            ' m_Jiki_Suu at 5.
            Game.SetField(f, "ch_Jiki1_1_BonBon", 1)
            Game.Tick(f, 30)
            Assert.Equal(5, f.m_Jiki_Suu)
            f.MutekiModeToolStripMenuItem.PerformClick()
            Game.Tick(f, 30)
            ' After Muteki is switched off, no new BonBon is set before these 30 ticks, yet one
            ' life is lost.
            Assert.Equal(4, f.m_Jiki_Suu)

            ' Fixes the game time before the kills so they happen at a known point.
            f.m_GameTime = 1000

            ' Item off: the kill scores but drops nothing.
            f.ItemToolStripMenuItem.PerformClick()
            f.ItemToolStripMenuItem.PerformClick()
            ShootDown(f, 0)
            ' With items off, enemy 0's kill scores 36 and m_Itemusuu stays 0.
            Assert.Equal(36, f.m_Score_p1)
            Assert.Equal(0, f.m_Itemusuu)

            ' Item on: the dropped item is picked up for 25 and speeds the ship up.
            f.ItemToolStripMenuItem.PerformClick()
            ShootDown(f, 1)
            ' The earlier 36, plus 38 for this kill and 25 for the pickup, gives 99.
            Assert.Equal(36 + 38 + 25, f.m_Score_p1)
            Assert.Equal(1, f.m_Itemusuu)
            Dim x = CInt(Game.Field(f, "ch_Jiki1_1_Px"))
            Game.KeyDown(f, Keys.Right)
            Game.Tick(f)
            Game.KeyUp(f, Keys.Right)
            ' One tick of Right moves the sped-up ship 9 px.
            Assert.Equal(x + 9, CInt(Game.Field(f, "ch_Jiki1_1_Px")))

            ' Speed Up off: a pickup takes the bonus away.
            f.SpeedUpToolStripMenuItem.PerformClick()
            f.SpeedUpToolStripMenuItem.PerformClick()
            ShootDown(f, 2)
            Assert.Equal(2, f.m_Itemusuu)
            ' With Speed Up off, the third pickup still counts in m_Itemusuu but leaves the speed
            ' bonus at 0.
            Assert.Equal(0, f.ch_Item1_1_Jiki1_1_Speed)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub TitleBarItemsSetTheBorder()
        Dim f = Game.Start()
        Try
            f.TitleBarOffToolStripMenuItem.PerformClick()
            Assert.Equal(FormBorderStyle.None, f.FormBorderStyle)
            f.TitleBarOnToolStripMenuItem.PerformClick()
            Assert.Equal(FormBorderStyle.Sizable, f.FormBorderStyle)
            Game.KeyDown(f, Keys.F10)
            ' F10 matches Title Bar Off and F9 matches Title Bar On.
            Assert.Equal(FormBorderStyle.None, f.FormBorderStyle)
            Game.KeyDown(f, Keys.F9)
            Assert.Equal(FormBorderStyle.Sizable, f.FormBorderStyle)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub VersionNoOpensTheVersionWindowAgainAfterItWasClosed()
        Dim f = Game.Start()
        Try
            ' Running twice makes the second click open a new Version1 after the first one was
            ' closed. Single fails if none, or more than one, is open.
            For i = 1 To 2
                f.VersionNoToolStripMenuItem.PerformClick()
                Dim v = Application.OpenForms.OfType(Of Version1)().Single()
                Assert.Equal("Version No", v.Text)
                ' The label must contain the version string of the assembly that holds Version1.
                Assert.Contains(GetType(Version1).Assembly.GetName().Version.ToString(), v.Label1.Text)
                v.Close()
            Next
        Finally
            f.Close()
        End Try
    End Sub
End Class
