<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    <Fact>
    Public Sub StartLoadsEverySpriteOpensTheWindowAndShowsTheTitle()
        ' NewGame alone leaves the game on the title screen, with no stage ticks run.
        Dim f = NewGame()
        For Each c As Control In f.Controls
            ' Every control other than the screen is treated as a picture box that must hold a
            ' loaded image.
            If c IsNot Screen(f) Then Assert.NotNull(CType(c, PictureBox).Image)
        Next
        ' The 566 × 740 window is sized to hold the 550 × 720 screen.
        Assert.Equal(New Size(566, 740), f.Size)
        Assert.Equal(New Size(550, 720), Screen(f).Size)
        Assert.True(CType(GetValue(f, "Timer1"), Timer).Enabled)

        Tick(f)
        Assert.Equal(New Size(550, 720), Screen(f).Image.Size)
        ' The first tick draws the title screen together with the ship-select sprite.
        Assert.Equal(SpriteColour(f, "picTitle01"), FramePixel(f, 10, 10))
        Assert.Equal(SpriteColour(f, "picJikiSelect1_1"), FramePixel(f, 275, 520))
        f.Close()
    End Sub
End Class
