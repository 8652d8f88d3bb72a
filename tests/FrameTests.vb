''' <summary>
''' Renders stage frames from a game that is already running and checks single pixels against each
''' sprite's placeholder colour, which is read from pixel (0, 0) of the picture box holding that
''' sprite. Each test changes the form's public slot arrays or flags directly, advances the timer a
''' set number of ticks and then reads the result from the screen image or from private counters.
''' The ship's sprite is located at (Px + 25, Py + 50), and the same offset is rotated for the
''' turned layout.
''' </summary>
Public Class FrameTests
    <Fact>
    Public Sub StageFrameShowsTheShipAtItsPosition()
        Dim f = InStage()
        Assert.Equal(New Size(550, 720), Screen(f).Image.Size)
        Assert.Equal(SpriteColour(f, "picJiki1_1"), FramePixel(f, f.ch_Jiki1_1_Px + 25, f.ch_Jiki1_1_Py + 50))
        f.Close()
    End Sub

    <Fact>
    Public Sub HitEnemyExplodesDropsItemAndCoinsIsRemovedAndItsDropsScoreWhenCollected()
        Dim f = InStage()
        ' Enemy slot 40 is placed at (200, 300); the explosion pixel checked below at (203, 303)
        ' lies just inside that spot.
        f.PutTeki1_1p(40, 200, 300, 0, 0)
        f.ch_Teki1_1_BonBon(40) = 1
        Tick(f)
        Assert.Equal(SpriteColour(f, "picBakuhatu1_0"), FramePixel(f, 203, 303))
        ' After one tick plus 17 more, the item exists but no coin does; the coins only appear
        ' after two further ticks.
        Tick(f, 17)
        Assert.Equal(1, f.ch_Item1_1_Active(40, 0))
        Assert.Equal(0, f.ch_CoinItem1_1_Active(40, 0))
        Tick(f, 2)
        Assert.Equal(1, f.ch_CoinItem1_1_Active(40, 5))
        Assert.Equal(1, f.ch_Teki1_1_Active(40))
        Tick(f)
        Assert.Equal(0, f.ch_Teki1_1_Active(40))
        ' A removed enemy is parked at y = -6550, the same value the stage tests expect for the
        ' ship before it enters.
        Assert.Equal(-6550, f.ch_Teki1_1_Py(40))
        Assert.Equal(1, GetValue(f, "m_Gekituisuu"))

        Dim score As Integer = CInt(GetValue(f, "m_Score"))
        For k As Integer = 1 To 100
            If CInt(GetValue(f, "m_Itemusuu")) = 1 And CInt(GetValue(f, "m_CoinItemusuu")) = 6 Then Exit For
            Tick(f)
        Next
        Assert.Equal(1, GetValue(f, "m_Itemusuu"))
        Assert.Equal(6, GetValue(f, "m_CoinItemusuu"))
        ' Collecting the one item and all six coins adds 24 + 6 × 12 = 96 to the score taken once
        ' the enemy had gone.
        Assert.Equal(score + 24 + 6 * 12, GetValue(f, "m_Score"))
        Tick(f)
        Assert.Equal(8, GetValue(f, "m_Totalsuu"))
        f.Close()
    End Sub

    <Fact>
    Public Sub ShotDownBulletBurstsAndIsParked()
        Dim f = InStage()
        f.ch_Teki1_1_E_Val1_1_0_x(0, 0) = 100
        f.ch_Teki1_1_E_Val1_1_0_y(0, 0) = 300
        f.ch_Teki1_1_E_Val1_1_0_active(0, 0) = 1
        f.ch_Teki1_1_E_Val1_1_0_bonbon(0, 0) = 1
        Tick(f)
        Assert.Equal(SpriteColour(f, "picZsBon_h13"), FramePixel(f, 105, 305))
        Tick(f, 5)
        Assert.Equal(0, f.ch_Teki1_1_E_Val1_1_0_active(0, 0))
        Assert.Equal(0, f.ch_Teki1_1_E_Val1_1_0_bonbon(0, 0))
        ' When the burst ends, the bullet is parked at (-5550, -5550), the same parking point that
        ' ShotTests uses for an idle slot.
        Assert.Equal(New Point(-5550, -5550), New Point(f.ch_Teki1_1_E_Val1_1_0_x(0, 0), f.ch_Teki1_1_E_Val1_1_0_y(0, 0)))
        f.Close()
    End Sub

    <Fact>
    Public Sub HitShipShowsItsExplosionOnceAndClears()
        Dim f = InStage()
        f.ch_Jiki1_1_BonBon = 1
        Tick(f)
        Assert.Equal(SpriteColour(f, "picBakuhatu1_0"), FramePixel(f, f.ch_Jiki1_1_Px + 25, f.ch_Jiki1_1_Py + 50))
        Tick(f, 20)
        Assert.Equal(0, f.ch_Jiki1_1_BonBon)
        Assert.Equal(0, f.ch_Jiki1_1_BonBon_Cnt)
        f.Close()
    End Sub

    <Fact>
    Public Sub RotatedLayoutTurnsTheFrameClockwise()
        Dim f = InStage()
        For k As Integer = 1 To 3
            ' Three double-clicks reach the layout with the 720 × 550 screen, the third entry in
            ' DoubleClicksCycleTheLayouts.
            Raise(Screen(f), "OnDoubleClick", EventArgs.Empty)
        Next
        Tick(f)
        Assert.Equal(New Size(720, 550), Screen(f).Image.Size)
        ' The frame turns clockwise, so an unrotated point (x, y) appears at (719 - y, x). With
        ' the ship at (250, 440), its sample point (275, 490) moves to (229, 275).
        Assert.Equal(SpriteColour(f, "picJiki1_1"), FramePixel(f, 719 - (f.ch_Jiki1_1_Py + 50), f.ch_Jiki1_1_Px + 25))
        f.Close()
    End Sub
End Class
