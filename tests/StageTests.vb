''' <summary>
''' Follows the stage clock m_GameTime through the start of stage 1, the first wave, the move to
''' stage 2 and the return to the title. It also checks how the two background layers scroll and
''' wrap, and where the back layer sits relative to the ship. Tests jump ahead by setting m_GameTime
''' and the score through reflection.
''' </summary>
Public Class StageTests
    <Fact>
    Public Sub StageOneStartsAtTick200WithTheScoreResetAndTheWavesOnSchedule()
        Dim f = NewGame()
        ' At tick 200 the stage has not begun (m_Back_No is 0). Two ticks later it has started, a
        ' bullet that was still active has been cleared, the score has been reset and the ship is
        ' parked at -6550.
        TickTo(f, 200)
        Assert.Equal(0, GetValue(f, "m_Back_No"))
        f.ch_Teki1_1_55_E_Val1_1_0_active(3) = 1
        Tick(f, 2)
        Assert.Equal(0, f.ch_Teki1_1_55_E_Val1_1_0_active(3))
        Assert.Equal(1, GetValue(f, "m_Back_No"))
        Assert.Equal(0, GetValue(f, "m_Score"))
        Assert.Equal(-6550, f.ch_Jiki1_1_Py)

        TickTo(f, 369)
        Assert.Equal(0, f.ch_Teki1_1_Active(20))
        Tick(f)
        ' The wave for enemy slot 20 appears on tick 370, not before.
        Assert.Equal(1, f.ch_Teki1_1_Active(20))
        Assert.InRange(f.ch_Teki1_1_Px(20), 260, 264)
        Assert.InRange(f.ch_Teki1_1_Py(20), -210, -200)

        SetValue(f, "m_HiScore", 0)
        SetValue(f, "m_Score", 777)
        ' One tick raises the high score to match a higher current score.
        Tick(f)
        Assert.Equal(777, GetValue(f, "m_HiScore"))
        f.Close()
    End Sub

    <Fact>
    Public Sub StageOneWrapsIntoStageTwoAndStageTwoEndsOnTheTitle()
        Dim f = InStage()
        ' Tick 3999 wraps the clock to 0; stage 1 stays current until tick 201, when stage 2
        ' begins.
        SetValue(f, "m_GameTime", 3999)
        Tick(f)
        Assert.Equal(0, GetValue(f, "m_GameTime"))
        Assert.Equal(1, GetValue(f, "m_Back_No"))
        TickTo(f, 201)
        Assert.Equal(2, GetValue(f, "m_Back_No"))

        SetValue(f, "m_GameTime", 3999)
        ' The same wrap during stage 2 returns to the title screen.
        Tick(f, 2)
        Assert.Equal(0, GetValue(f, "m_Back_No"))
        Assert.Equal(SpriteColour(f, "picTitle01"), FramePixel(f, 10, 10))
        f.Close()
    End Sub

    <Fact>
    Public Sub BackgroundScrollsEachTickAndTilesAfterItWraps()
        Dim f = InStage()
        Dim near As Integer = f.ch_Back0_0_0_Py
        Dim far As Integer = f.ch_Backs0_0_0_Py
        Tick(f)
        ' The near layer scrolls 2 pixels per tick and the far layer 1, both modulo 720.
        Assert.Equal((near + 2) Mod 720, f.ch_Back0_0_0_Py)
        Assert.Equal((far + 1) Mod 720, f.ch_Backs0_0_0_Py)

        f.ch_Back0_0_0_Py = 719
        Tick(f)
        ' 719 + 2 = 721 wraps to 1.
        Assert.Equal(1, f.ch_Back0_0_0_Py)
        Tick(f)
        ' After the wrap the background tiles, so the sample pixel at the frame's top edge equals
        ' the one at y = 400.
        Assert.Equal(FramePixel(f, 500, 400), FramePixel(f, 500, 0))
        f.Close()
    End Sub

    <Fact>
    Public Sub BackLayerFollowsTheShip()
        Dim f = InStage()
        Press(f, Keys.Right)
        Tick(f, 3)
        Release(f, Keys.Right)
        Tick(f, 2)
        ' Three ticks at 8 give 274; the ticks after release do not move the ship.
        Assert.Equal(250 + 24, f.ch_Jiki1_1_Px)
        ' The back layer is drawn 10 pixels up and left of the ship.
        Assert.Equal(New Point(f.ch_Jiki1_1_Px - 10, f.ch_Jiki1_1_Py - 10), New Point(f.ch_Back0_1_Px, f.ch_Back0_1_Py))
        Assert.NotEqual(FramePixel(f, 100, 600), FramePixel(f, f.ch_Jiki1_1_Px - 3, f.ch_Jiki1_1_Py + 50))
        f.Close()
    End Sub
End Class
