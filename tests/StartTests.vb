''' <summary>
''' Checks Form1 right after Game.Start and through the title. The context menu must be attached and
''' Timer1 running, and m_Back_No and the scores stay 0 through the title. From game time 150,
''' m_Back_No is still 0 after 40 ticks and becomes stage 1 within 20 more.
''' </summary>
Public Class StartTests

    <Fact>
    Sub TheFormLoadsAndTheTitleLeadsIntoStage1()
        Dim f = Game.Start()
        Try
            Assert.Same(f.ContextMenuStrip1, f.ContextMenuStrip)
            Assert.True(Game.Timer1(f).Enabled)
            Assert.Equal(0, f.m_Back_No)
            f.m_GameTime = 150
            Game.Tick(f, 40)
            Assert.Equal(0, f.m_Back_No)
            Game.Tick(f, 20)
            Assert.Equal(1, f.m_Back_No)
            Assert.True(f.m_GameTime > 200)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub TheTitleLeavesTheScoresAtZero()
        Dim f = Game.Start()
        Try
            Game.Tick(f, 300)
            Assert.Equal(0, f.m_Back_No)
            Assert.Equal(0, f.m_Score_p1)
            Assert.Equal(0, f.m_HiScore_p1)
        Finally
            f.Close()
        End Try
    End Sub
End Class
