''' <summary>
''' Drives Form1 through the Game helpers: key presses go to the form's OnKeyDown, frames go to
''' Timer1_Tick, and the checks read fields, the timer or background pixels. Each test starts a
''' fresh form and closes it in Finally.
''' </summary>
Public Class KeyTests

    <Fact>
    Sub SettingKeysSwitchTheirFlagsEnterReturnsToTheTitleAndEscCloses()
        Dim f = Game.Start()
        Try
            ' Each tuple holds the key that should clear the named field, the key that should set
            ' it to 1, and the field name.
            Dim pairs = {(Keys.Q, Keys.W, "m_Screen_No"), (Keys.E, Keys.R, "m_Back_On"), (Keys.T, Keys.Y, "m_Laser_On"),
                         (Keys.U, Keys.I, "m_Muteki_Mode"), (Keys.O, Keys.P, "m_Boss_Game_On"),
                         (Keys.F1, Keys.F2, "m_Gage_On"), (Keys.F11, Keys.F12, "m_Kabegami00_On")}
            For Each p In pairs
                Game.KeyDown(f, p.Item2)
                Assert.Equal(1, CInt(Game.Field(f, p.Item3)))
                Game.KeyDown(f, p.Item1)
                Assert.Equal(0, CInt(Game.Field(f, p.Item3)))
            Next
            ' S must stop Timer1 and A must restart it.
            Game.KeyDown(f, Keys.S)
            Assert.False(Game.Timer1(f).Enabled)
            Game.KeyDown(f, Keys.A)
            Assert.True(Game.Timer1(f).Enabled)

            ' Stage 2 starts and runs ten frames, then Enter must reset m_Back_No to 0 and
            ' m_GameTime to -1200.
            f.Stage2ToolStripMenuItem.PerformClick()
            Game.Tick(f, 10)
            Game.KeyDown(f, Keys.Enter)
            Assert.Equal(0, f.m_Back_No)
            Assert.Equal(-1200, f.m_GameTime)

            ' Escape must dispose the form.
            Game.KeyDown(f, Keys.Escape)
            Assert.True(f.IsDisposed)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub SelectKeysPickTheModeThenTheShipAndNMLatchFiring()
        Dim f = Game.Start()
        Try
            ' With m_GameTime at -300, X must set m_Boss_Game_On to 1, and Z must clear it and
            ' choose ship 1.
            f.m_GameTime = -300
            Game.KeyDown(f, Keys.X)
            Assert.Equal(1, f.m_Boss_Game_On)
            Game.KeyDown(f, Keys.Z)
            Assert.Equal(0, f.m_Boss_Game_On)
            Assert.Equal(1, f.m_Jiki_No)

            ' At m_GameTime 150, each arrow key and X, C, V and Z select one ship number from 1 to
            ' 4.
            f.m_GameTime = 150
            For Each k In {(Keys.Right, 2), (Keys.Up, 3), (Keys.Down, 4), (Keys.Left, 1),
                           (Keys.X, 2), (Keys.C, 3), (Keys.V, 4), (Keys.Z, 1)}
                Game.KeyDown(f, k.Item1)
                Assert.Equal(k.Item2, f.m_Jiki_No)
            Next

            ' N must set this private field to 1 and M must reset it to 0.
            Game.KeyDown(f, Keys.N)
            Assert.Equal(1, CInt(Game.Field(f, "ch_Jiki1_1_Shot1_1_Py_Ft")))
            Game.KeyDown(f, Keys.M)
            Assert.Equal(0, CInt(Game.Field(f, "ch_Jiki1_1_Shot1_1_Py_Ft")))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub F4DrawsTheCircleGaugeLower()
        Dim f = Game.Start()
        Try
            f.Stage1ToolStripMenuItem.PerformClick()
            ' Checks every five frames, up to 400, until m_GameTime reaches 201.
            Game.TickUntil(f, Function() f.m_GameTime >= 201, 400)
            Game.KeyDown(f, Keys.F2)
            Game.Tick(f)
            ' Reads the background pixel at x 70 + S_WG, y 505 (25 + 30 + 450), one frame after
            ' each key.
            Dim ringTop = Function() CType(f.BackgroundImage, Bitmap).GetPixel(70 + f.S_WG, 25 + 30 + 450).ToArgb()
            Assert.NotEqual(Color.Yellow.ToArgb(), ringTop())
            Game.KeyDown(f, Keys.F4)
            Game.Tick(f)
            Assert.Equal(Color.Yellow.ToArgb(), ringTop())
        Finally
            f.Close()
        End Try
    End Sub
End Class
