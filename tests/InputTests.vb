''' <summary>
''' Feeds keys, clicks, double-clicks and mouse moves to a game already in stage 1, and checks the
''' ship, shot, lock, laser and layout state that results. Key presses act at once on flags and
''' speeds, while movement and drawing only follow on the next timer ticks. Several keys and clicks
''' cycle through numbered modes, so those tests assert the whole sequence in order. The ship starts
''' each test at (250, 440).
''' </summary>
Public Class InputTests
    <Fact>
    Public Sub ArrowMovesTheShipEightATickAndTiltsItReleaseStopsIt()
        Dim f = InStage()
        Press(f, Keys.Right)
        ' The tilt value becomes 4 as soon as the key is pressed, before any tick runs.
        Assert.Equal(4, f.ch_Jiki1_1_Sx1_1)
        Tick(f, 2)
        ' Two ticks at 8 pixels each move the ship from 250 to 266.
        Assert.Equal(250 + 16, f.ch_Jiki1_1_Px)
        Release(f, Keys.Right)
        Assert.Equal(0, f.ch_Jiki1_1_Sx1_1)
        Tick(f, 2)
        ' Once the key is released, further ticks leave the position unchanged.
        Assert.Equal(250 + 16, f.ch_Jiki1_1_Px)
        Press(f, Keys.Up)
        Tick(f)
        Assert.Equal(440 - 8, f.ch_Jiki1_1_Py)
        f.Close()
    End Sub

    <Fact>
    Public Sub MousePlacesTheShipUnderThePointer()
        Dim f = InStage()
        Raise(Screen(f), "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 200, 400, 0))
        ' The pointer at (200, 400) puts the ship at (175, 350), which is the pointer less the
        ' same (25, 50) offset the frame tests use for the ship's sample point.
        Assert.Equal(New Point(175, 350), New Point(f.ch_Jiki1_1_Px, f.ch_Jiki1_1_Py))
        f.Close()
    End Sub

    <Fact>
    Public Sub RotatedLayoutSwapsTheArrowAndMouseAxes()
        Dim f = InStage()
        For k As Integer = 1 To 3
            Raise(Screen(f), "OnDoubleClick", EventArgs.Empty)
        Next
        Press(f, Keys.Up)
        ' In the turned layout, Up drives the x axis: Dx becomes -8 and the other tilt value
        ' becomes 4.
        Assert.Equal(-8, f.ch_Jiki1_1_Dx)
        Assert.Equal(4, f.ch_Jiki1_1_Sx1_2)
        Press(f, Keys.Left)
        Assert.Equal(8, f.ch_Jiki1_1_Dy)
        Tick(f)
        ' A single tick applies both speeds, giving (242, 448).
        Assert.Equal(New Point(250 - 8, 440 + 8), New Point(f.ch_Jiki1_1_Px, f.ch_Jiki1_1_Py))
        Raise(Screen(f), "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 300, 200, 0))
        ' In the turned layout the pointer's axes are swapped: x = 200 - 25 = 175, and y = 550 -
        ' 300 - 50 + 165 = 365.
        Assert.Equal(New Point(175, -300 - 50 + 550 + 165), New Point(f.ch_Jiki1_1_Px, f.ch_Jiki1_1_Py))
        f.Close()
    End Sub

    <Fact>
    Public Sub FireKeysPickTheShotTypeAndFireWhileHeld()
        Dim f = InStage()
        Press(f, Keys.Space)
        ' Three ticks pass before the first shot slot becomes active.
        Tick(f, 3)
        Assert.Equal(1, f.ch_Jiki1_1_Shot1_1_Active(1))
        Dim shot As New Point(f.ch_Jiki1_1_Shot1_1_Px(1), f.ch_Jiki1_1_Shot1_1_Py(1))
        Tick(f)
        ' A shot climbs 30 pixels each tick.
        Assert.Equal(shot.Y - 30, f.ch_Jiki1_1_Shot1_1_Py(1))
        Assert.Equal(SpriteColour(f, "picJiki1_1Shot1_1"), FramePixel(f, shot.X + 15, shot.Y + 15))

        ' These twelve keys select shot numbers 2 to 13 in order, and none of them starts firing
        ' from the pods.
        Dim keyOrder() As Keys = {Keys.C, Keys.V, Keys.B, Keys.N, Keys.M, Keys.D, Keys.F, Keys.G, Keys.H, Keys.J, Keys.K, Keys.L}
        For k As Integer = 0 To keyOrder.Length - 1
            Press(f, keyOrder(k))
            Assert.Equal(k + 2, f.ch_Jiki1_1_Shot1_1_No)
            Assert.Equal(0, f.ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft)
        Next
        Release(f, Keys.L)
        ' Releasing the last key pressed clears the fire flag.
        Assert.Equal(0, f.ch_Jiki1_1_Shot1_1_Py_Ft)
        Tick(f, 30)
        ' After 30 ticks without firing, every shot has left the field and no slot is active.
        Assert.DoesNotContain(1, f.ch_Jiki1_1_Shot1_1_Active)
        f.Close()
    End Sub

    <Fact>
    Public Sub ShipTypeTwoAlsoFiresFromItsFourPods()
        Dim f = InStage()
        ' X switches to ship type two, so V fires from the ship and from its pods, with pod 4
        ' using shot number 3.
        Press(f, Keys.X)
        Press(f, Keys.V)
        Tick(f, 3)
        Assert.Equal(1, f.ch_Jiki1_1_Op1_1_Shot1_1_Active(1))
        Assert.Equal(1, f.ch_Jiki1_1_Op1_4_Shot1_1_Active(1))
        Assert.Equal(3, f.ch_Jiki1_1_Op1_4_Shot1_1_No)
        Release(f, Keys.V)
        Assert.Equal(0, f.ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft)
        ' After Z, Space leaves the pod fire flag at 0.
        Press(f, Keys.Z)
        Press(f, Keys.Space)
        Assert.Equal(0, f.ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft)
        f.Close()
    End Sub

    <Fact>
    Public Sub ClicksStepTheFifteenClickShotCycle()
        Dim f = InStage()
        ' The first two clicks both give shot number 1, and each click after that adds one, up to
        ' 13.
        Dim expected() As Integer = {1, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13}
        For Each shotNo As Integer In expected
            Raise(Screen(f), "OnClick", EventArgs.Empty)
            Assert.Equal(shotNo, f.ch_Jiki1_1_Shot1_1_No)
        Next
        ' The fifteenth click wraps Click_Shot_No back to 0 and turns firing on, so a shot appears
        ' three ticks later.
        Raise(Screen(f), "OnClick", EventArgs.Empty)
        Assert.Equal(0, f.Click_Shot_No)
        Assert.Equal(1, f.ch_Jiki1_1_Shot1_1_Py_Ft)
        Tick(f, 3)
        Assert.Equal(1, f.ch_Jiki1_1_Shot1_1_Active(1))
        f.Close()
    End Sub

    <Fact>
    Public Sub LockedEnemyScoresAndTheMarkerKeysChangeWhatIsDrawn()
        Dim f = InStage()
        f.PutTeki1_1p(40, 200, 300, 0, 0)
        ' The lock on enemy slot 40 is set by the thirteenth tick.
        Tick(f, 13)
        Assert.Equal(1, f.ch_Jiki1_1_Lock1_1_Active(40))
        Dim score As Integer = CInt(GetValue(f, "m_Score"))
        Tick(f)
        ' The next tick adds 2 + 40 = 42 to the score.
        Assert.Equal(score + 2 + 40, GetValue(f, "m_Score"))
        Assert.Equal(SpriteColour(f, "picLockMk1_1_Txt1_1"), FramePixel(f, 245, 295))
        Assert.Equal(SpriteColour(f, "picLockMk1_1_Txt1_2"), FramePixel(f, 245, 309))

        ' Y, U and T switch the marker text between its three pictures; R stops it being drawn at
        ' (245, 295), and E brings it back.
        Dim styles() As Keys = {Keys.Y, Keys.U, Keys.T}
        Dim boxes() As String = {"picLockMk1_2_Txt1_1", "picLockMk1_3_Txt1_1", "picLockMk1_1_Txt1_1"}
        For k As Integer = 0 To 2
            Press(f, styles(k))
            Tick(f)
            Assert.Equal(SpriteColour(f, boxes(k)), FramePixel(f, 245, 295))
        Next
        Press(f, Keys.R)
        Tick(f)
        Assert.NotEqual(SpriteColour(f, "picLockMk1_1_Txt1_1"), FramePixel(f, 245, 295))
        Press(f, Keys.E)
        Tick(f)
        Assert.Equal(SpriteColour(f, "picLockMk1_1_Txt1_1"), FramePixel(f, 245, 295))
        f.Close()
    End Sub

    <Fact>
    Public Sub LaserDestroysAnEnemyInReachAndTheLaserKeysChangeItsPicture()
        Dim f = InStage()
        f.PutTeki1_1p(40, 250, 150, 0, 0)
        Dim styles() As Keys = {Keys.I, Keys.O, Keys.P}
        Dim boxes() As String = {"picLmis0_1", "picLmis0_3", "picLmis0_5"}
        Dim checkedStyles As Integer = 0
        For k As Integer = 1 To 120
            If f.ch_Teki1_1_BonBon(40) = 1 Then Exit For
            Dim seg As Integer = -1
            For j As Integer = 0 To 19
                ' The scan keeps the last active laser segment whose y is below 200, so the point
                ' sampled lies clear of the ship's own sprite.
                If f.sp_bl_1y_Ray2_ww1_active(40, j) = 1 And f.sp_bl_1y_Ray2_ww1_y(40, j) > 200 Then seg = j
            Next
            If seg >= 0 And checkedStyles < 3 Then
                Press(f, styles(checkedStyles))
                ' The segment's position is read before the tick, since the tick is what draws it
                ' in the newly chosen style.
                Dim x As Integer = CInt(Math.Floor(f.sp_bl_1y_Ray2_ww1_x(40, seg)))
                Dim y As Integer = CInt(Math.Floor(f.sp_bl_1y_Ray2_ww1_y(40, seg)))
                Tick(f)
                Assert.Equal(SpriteColour(f, boxes(checkedStyles)), FramePixel(f, x, y))
                checkedStyles += 1
            Else
                Tick(f)
            End If
        Next
        Assert.Equal(3, checkedStyles)
        Assert.Equal(1, f.ch_Teki1_1_BonBon(40))
        ' Twenty-one ticks after the enemy is hit, it is removed and counted as a kill.
        Tick(f, 21)
        Assert.Equal(0, f.ch_Teki1_1_Active(40))
        Assert.Equal(1, GetValue(f, "m_Gekituisuu"))
        f.Close()
    End Sub

    <Fact>
    Public Sub QAndWSwitchTheEnemiesSizePulse()
        Dim f = InStage()
        ' R is pressed first, the key that stops the lock marker being drawn in the lock test.
        Press(f, Keys.R)
        f.PutTeki1_1p(40, 200, 300, 0, 0)
        Tick(f, 7)
        Assert.Equal(SpriteColour(f, "picTeki1_11"), FramePixel(f, 233, 297))
        Press(f, Keys.W)
        ' W freezes the pulse counter and changes the enemy's picture at (233, 297); Q makes the
        ' counter advance again by 1 on the next tick.
        Dim pulse As Integer = f.ch_Teki1_1_Sxyt1_1(40)
        Tick(f, 2)
        Assert.Equal(pulse, f.ch_Teki1_1_Sxyt1_1(40))
        Assert.NotEqual(SpriteColour(f, "picTeki1_11"), FramePixel(f, 233, 297))
        Press(f, Keys.Q)
        Tick(f)
        Assert.Equal(pulse + 1, f.ch_Teki1_1_Sxyt1_1(40))
        f.Close()
    End Sub

    <Fact>
    Public Sub SPausesAResumesAndEscapeCloses()
        Dim f = InStage()
        Dim timer = CType(GetValue(f, "Timer1"), Timer)
        ' S pauses by disabling the timer, A enables it again, and Escape closes the form, which
        ' leaves it disposed.
        Press(f, Keys.S)
        Assert.False(timer.Enabled)
        Press(f, Keys.A)
        Assert.True(timer.Enabled)
        Press(f, Keys.Escape)
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub DoubleClicksCycleTheLayouts()
        Dim f = NewGame()
        ' Six double-clicks run through the layouts. The screen is centred in the 1366 × 768
        ' window: (1366 - 550) / 2 = 408 and (768 - 720) / 2 = 24, or for the turned screen (1366
        ' - 720) / 2 = 323 and (768 - 550) / 2 = 109.
        Dim sizes() As Size = {New Size(566, 740), New Size(1366, 768), New Size(1366, 768), New Size(1366, 768), New Size(566, 740), New Size(566, 740)}
        Dim boxes() As Rectangle = {New Rectangle(0, 0, 550, 720), New Rectangle(408, 24, 550, 720), New Rectangle(323, 109, 720, 550), New Rectangle(408, 24, 550, 720), New Rectangle(0, 0, 550, 720), New Rectangle(0, 0, 550, 720)}
        For k As Integer = 0 To 5
            Raise(Screen(f), "OnDoubleClick", EventArgs.Empty)
            Assert.Equal(sizes(k), f.Size)
            Assert.Equal(boxes(k), Screen(f).Bounds)
        Next
        ' After the sixth double-click, Layout_No is -1.
        Assert.Equal(-1, f.Layout_No)
        f.Close()
    End Sub

    <Fact>
    Public Sub ClicksOnTheFormCycleTheBorder()
        Dim f = NewGame()
        ' Six clicks on the form step through this sequence of border styles.
        Dim styles() As FormBorderStyle = {FormBorderStyle.None, FormBorderStyle.Sizable, FormBorderStyle.None, FormBorderStyle.None, FormBorderStyle.None, FormBorderStyle.Sizable}
        For Each style As FormBorderStyle In styles
            Raise(f, "OnClick", EventArgs.Empty)
            Assert.Equal(style, f.FormBorderStyle)
        Next
        f.Close()
    End Sub
End Class
