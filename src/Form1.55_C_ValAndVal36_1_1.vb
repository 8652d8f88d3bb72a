' Runs four groups of aimed shots that start near enemy 55, plus a placement routine for a
' two-dimensional shot table indexed by enemy and slot. Each group keeps parallel per-slot arrays
' on Form1, and its methods follow the same pattern: Init clears the arrays and counter, Set
' advances a counter and calls Put at fixed ticks, Put fills one free slot, and Move advances live
' slots, retires far-off ones and tests the player's box. Put reads the player position only once,
' so each shot keeps a fixed heading. A hit is reported only by setting ch_Jiki1_1_BonBon to 1.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills one slot of group _6 only when it is free, so a call on a live slot does nothing and
    ''' that shot is skipped. Kazu1 must be a valid index into every _6 array.
    ''' </summary>
    Public Sub PutTeki1_1_55_C_Val1_1_6(ByVal Kazu1 As Integer)

        If ch_Teki1_1_55_C_Val1_1_6_active(Kazu1) = 0 Then
            ' The shot starts 210 left of enemy 55's x (+10 −220) and 10 below its y. Groups _7,
            ' _8 and _9 use +220, −255 and +255, so the four groups form two mirrored pairs.
            ch_Teki1_1_55_C_Val1_1_6_x(Kazu1) = ch_Teki1_1_Px(55) + 10 - 220
            ch_Teki1_1_55_C_Val1_1_6_y(Kazu1) = ch_Teki1_1_Py(55) + 10
            ' The same speed is stored on both axes, and Move scales each by the cosine or sine of
            ' the heading. For example, m_Back_No = 2 gives 22 per Move call along the aim line.
            ch_Teki1_1_55_C_Val1_1_6_dx(Kazu1) = 20 + m_Back_No
            ch_Teki1_1_55_C_Val1_1_6_dy(Kazu1) = 20 + m_Back_No
            ' Atan2 gives the angle of the vector from the player's box centre (Px+25, Py+50) to
            ' the shot's centre (x+5, y+5). Move adds PI to reverse this, so the shot flies toward
            ' where the player was at spawn. For example, shot centre (305,105) and player centre
            ' (300,505) give atan2(−400, 5) ≈ −1.558 rad.
            ch_Teki1_1_55_C_Val1_1_6_dr(Kazu1) = Math.Atan2((ch_Teki1_1_55_C_Val1_1_6_y(Kazu1) + 5) - (ch_Jiki1_1_Py + 50), (ch_Teki1_1_55_C_Val1_1_6_x(Kazu1) + 5) - (ch_Jiki1_1_Px + 25))
            ch_Teki1_1_55_C_Val1_1_6_drt(Kazu1) = 0
            ch_Teki1_1_55_C_Val1_1_6_dr2(Kazu1) = 0
            ch_Teki1_1_55_C_Val1_1_6_drt2(Kazu1) = 0
            ch_Teki1_1_55_C_Val1_1_6_acnt(Kazu1) = 0
            ' The slot is marked live only after all of its fields are set, so Move never advances
            ' a half-filled slot.
            ch_Teki1_1_55_C_Val1_1_6_active(Kazu1) = 1
        End If

    End Sub

    ''' <summary>
    ''' Called once per tick. It spawns slots 0 to 12 on even counts 2 to 26, which is thirteen
    ''' shots over 25 ticks. After that it stays idle until the counter reaches 580.
    ''' </summary>
    Public Sub SetTeki1_1_55_C_Val1_1_6()

        ch_Teki1_1_55_C_Val1_1_6_cnt += 1
        ' Each count matches exactly one Put call, so every slot index gets at most one spawn
        ' attempt per cycle.
        If ch_Teki1_1_55_C_Val1_1_6_cnt = 2 Then PutTeki1_1_55_C_Val1_1_6(0)
        If ch_Teki1_1_55_C_Val1_1_6_cnt = 4 Then PutTeki1_1_55_C_Val1_1_6(1)
        If ch_Teki1_1_55_C_Val1_1_6_cnt = 6 Then PutTeki1_1_55_C_Val1_1_6(2)
        If ch_Teki1_1_55_C_Val1_1_6_cnt = 8 Then PutTeki1_1_55_C_Val1_1_6(3)
        If ch_Teki1_1_55_C_Val1_1_6_cnt = 10 Then PutTeki1_1_55_C_Val1_1_6(4)
        If ch_Teki1_1_55_C_Val1_1_6_cnt = 12 Then PutTeki1_1_55_C_Val1_1_6(5)
        If ch_Teki1_1_55_C_Val1_1_6_cnt = 14 Then PutTeki1_1_55_C_Val1_1_6(6)
        If ch_Teki1_1_55_C_Val1_1_6_cnt = 16 Then PutTeki1_1_55_C_Val1_1_6(7)
        If ch_Teki1_1_55_C_Val1_1_6_cnt = 18 Then PutTeki1_1_55_C_Val1_1_6(8)
        If ch_Teki1_1_55_C_Val1_1_6_cnt = 20 Then PutTeki1_1_55_C_Val1_1_6(9)
        If ch_Teki1_1_55_C_Val1_1_6_cnt = 22 Then PutTeki1_1_55_C_Val1_1_6(10)
        If ch_Teki1_1_55_C_Val1_1_6_cnt = 24 Then PutTeki1_1_55_C_Val1_1_6(11)
        If ch_Teki1_1_55_C_Val1_1_6_cnt = 26 Then PutTeki1_1_55_C_Val1_1_6(12)
        ' At 580 the counter resets to 0, and the next call raises it to 1. Slot 0 then fires
        ' again at 2, so the cycle is 580 calls long.
        If ch_Teki1_1_55_C_Val1_1_6_cnt >= 580 Then ch_Teki1_1_55_C_Val1_1_6_cnt = 0

    End Sub


    ''' <summary>
    ''' Steps every _6 slot from 0 to the _6 MAX. It moves live ones, retires any beyond the wide
    ''' bounds, and tests each against the player's box.
    ''' </summary>
    Public Sub MoveTeki1_1_55_C_Val1_1_6()

        For i As Integer = 0 To ch_Teki1_1_55_C_Val1_1_6_MAX

            ' Only live slots move. The retire and hit tests below run for every slot whatever its
            ' flag.
            If ch_Teki1_1_55_C_Val1_1_6_active(i) = 1 Then
                ' Math.Cos(PI + dr) equals −cos(dr). In the example heading, that gives x +=
                ' CInt(20 × −0.0125) = CInt(−0.25) = 0 and y += CInt(19.998) = 20. CInt rounds to
                ' the nearest integer, so an axis component below 0.5 in size is lost each step.
                ch_Teki1_1_55_C_Val1_1_6_x(i) += CInt(ch_Teki1_1_55_C_Val1_1_6_dx(i) * Math.Cos(Math.PI + ch_Teki1_1_55_C_Val1_1_6_dr(i)))
                ch_Teki1_1_55_C_Val1_1_6_y(i) += CInt(ch_Teki1_1_55_C_Val1_1_6_dy(i) * Math.Sin(Math.PI + ch_Teki1_1_55_C_Val1_1_6_dr(i)))
            End If

            ' Each slot is reset once it is beyond 500 past the field edges.
            If ch_Teki1_1_55_C_Val1_1_6_x(i) <= -530 Or ch_Teki1_1_55_C_Val1_1_6_x(i) >= m_Screen_Width + 30 + 500 Or ch_Teki1_1_55_C_Val1_1_6_y(i) <= -560 Or ch_Teki1_1_55_C_Val1_1_6_y(i) >= m_Screen_Height + 60 + 500 Then
                ' Retiring moves the slot to Er5550 on both axes, zeroes its speed and clears its
                ' flag. Put can then reuse the slot on a later cycle.
                ch_Teki1_1_55_C_Val1_1_6_x(i) = Er5550
                ch_Teki1_1_55_C_Val1_1_6_y(i) = Er5550
                ch_Teki1_1_55_C_Val1_1_6_dx(i) = 0
                ch_Teki1_1_55_C_Val1_1_6_dy(i) = 0
                ch_Teki1_1_55_C_Val1_1_6_active(i) = 0
            End If


            ' The hit test is gated only on x > 0 and not on the live flag. Slots cleared by Init
            ' stay at x = 0 and so never score.
            If ch_Teki1_1_55_C_Val1_1_6_x(i) > 0 Then

                ' The hit test runs while the player is active or while ch_Jiki1_1_BonBon is still
                ' 0.
                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then

                    ' Only the shot's centre point (x+5, y+5) is tested, with inclusive bounds
                    ' against a 50-wide player box.
                    If (ch_Teki1_1_55_C_Val1_1_6_x(i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_55_C_Val1_1_6_x(i) + 5 <= ch_Jiki1_1_Px + 50) Then

                        ' The vertical span is 100 high. With the player at (200,400), a shot at
                        ' (230,480) tests (235,485), which lies inside the box and sets the flag.
                        If (ch_Teki1_1_55_C_Val1_1_6_y(i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_55_C_Val1_1_6_y(i) + 5 <= ch_Jiki1_1_Py + 100) Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If

                End If

            End If


        Next

    End Sub

    ''' <summary>
    ''' Returns every _7 slot to zero and clears its flag, then restarts the spawn counter. After
    ''' this, Set fires slot 0 on its second call.
    ''' </summary>
    Public Sub InitTeki1_1_55_C_Val1_1_7()

        For i As Integer = 0 To ch_Teki1_1_55_C_Val1_1_7_MAX

            ch_Teki1_1_55_C_Val1_1_7_x(i) = 0
            ch_Teki1_1_55_C_Val1_1_7_y(i) = 0
            ch_Teki1_1_55_C_Val1_1_7_dx(i) = 0
            ch_Teki1_1_55_C_Val1_1_7_dy(i) = 0
            ch_Teki1_1_55_C_Val1_1_7_dr(i) = 0
            ch_Teki1_1_55_C_Val1_1_7_drt(i) = 0
            ch_Teki1_1_55_C_Val1_1_7_dr2(i) = 0
            ch_Teki1_1_55_C_Val1_1_7_drt2(i) = 0
            ch_Teki1_1_55_C_Val1_1_7_acnt(i) = 0

            ' The bonbon fields are zeroed here, but none of the _7 methods shown read or set
            ' them.
            ch_Teki1_1_55_C_Val1_1_7_bonbon(i) = 0
            ch_Teki1_1_55_C_Val1_1_7_bonbon_cnt(i) = 0

            ch_Teki1_1_55_C_Val1_1_7_active(i) = 0

        Next

        ' Zeroing the counter restarts the 580-call spawn cycle from its beginning.
        ch_Teki1_1_55_C_Val1_1_7_cnt = 0

    End Sub

    ''' <summary>
    ''' Same as the _6 placement except for the horizontal offset. It writes only when the slot is
    ''' free.
    ''' </summary>
    Public Sub PutTeki1_1_55_C_Val1_1_7(ByVal Kazu1 As Integer)

        If ch_Teki1_1_55_C_Val1_1_7_active(Kazu1) = 0 Then
            ' Starts 230 right of enemy 55's x (+10 +220), mirroring _6 across the enemy.
            ch_Teki1_1_55_C_Val1_1_7_x(Kazu1) = ch_Teki1_1_Px(55) + 10 + 220
            ch_Teki1_1_55_C_Val1_1_7_y(Kazu1) = ch_Teki1_1_Py(55) + 10
            ch_Teki1_1_55_C_Val1_1_7_dx(Kazu1) = 20 + m_Back_No
            ch_Teki1_1_55_C_Val1_1_7_dy(Kazu1) = 20 + m_Back_No
            ' The heading points from the player's centre to the shot. It is fixed here, so the
            ' shot does not follow the player after spawning.
            ch_Teki1_1_55_C_Val1_1_7_dr(Kazu1) = Math.Atan2((ch_Teki1_1_55_C_Val1_1_7_y(Kazu1) + 5) - (ch_Jiki1_1_Py + 50), (ch_Teki1_1_55_C_Val1_1_7_x(Kazu1) + 5) - (ch_Jiki1_1_Px + 25))
            ch_Teki1_1_55_C_Val1_1_7_drt(Kazu1) = 0
            ch_Teki1_1_55_C_Val1_1_7_dr2(Kazu1) = 0
            ch_Teki1_1_55_C_Val1_1_7_drt2(Kazu1) = 0
            ch_Teki1_1_55_C_Val1_1_7_acnt(Kazu1) = 0
            ch_Teki1_1_55_C_Val1_1_7_active(Kazu1) = 1
        End If

    End Sub

    ''' <summary>
    ''' Same schedule as _6: thirteen spawns on even ticks 2 to 26, then a reset at 580.
    ''' </summary>
    Public Sub SetTeki1_1_55_C_Val1_1_7()

        ch_Teki1_1_55_C_Val1_1_7_cnt += 1
        If ch_Teki1_1_55_C_Val1_1_7_cnt = 2 Then PutTeki1_1_55_C_Val1_1_7(0)
        If ch_Teki1_1_55_C_Val1_1_7_cnt = 4 Then PutTeki1_1_55_C_Val1_1_7(1)
        If ch_Teki1_1_55_C_Val1_1_7_cnt = 6 Then PutTeki1_1_55_C_Val1_1_7(2)
        If ch_Teki1_1_55_C_Val1_1_7_cnt = 8 Then PutTeki1_1_55_C_Val1_1_7(3)
        If ch_Teki1_1_55_C_Val1_1_7_cnt = 10 Then PutTeki1_1_55_C_Val1_1_7(4)
        If ch_Teki1_1_55_C_Val1_1_7_cnt = 12 Then PutTeki1_1_55_C_Val1_1_7(5)
        If ch_Teki1_1_55_C_Val1_1_7_cnt = 14 Then PutTeki1_1_55_C_Val1_1_7(6)
        If ch_Teki1_1_55_C_Val1_1_7_cnt = 16 Then PutTeki1_1_55_C_Val1_1_7(7)
        If ch_Teki1_1_55_C_Val1_1_7_cnt = 18 Then PutTeki1_1_55_C_Val1_1_7(8)
        If ch_Teki1_1_55_C_Val1_1_7_cnt = 20 Then PutTeki1_1_55_C_Val1_1_7(9)
        If ch_Teki1_1_55_C_Val1_1_7_cnt = 22 Then PutTeki1_1_55_C_Val1_1_7(10)
        If ch_Teki1_1_55_C_Val1_1_7_cnt = 24 Then PutTeki1_1_55_C_Val1_1_7(11)
        If ch_Teki1_1_55_C_Val1_1_7_cnt = 26 Then PutTeki1_1_55_C_Val1_1_7(12)
        If ch_Teki1_1_55_C_Val1_1_7_cnt >= 580 Then ch_Teki1_1_55_C_Val1_1_7_cnt = 0

    End Sub


    ''' <summary>
    ''' This matches the _6 move step and uses the same clear rule for each slot and the same hit
    ''' box.
    ''' </summary>
    Public Sub MoveTeki1_1_55_C_Val1_1_7()

        ' The loop bound is the _7 MAX, while Set indexes slots up to 12. The _7 arrays therefore
        ' need at least thirteen entries.
        For i As Integer = 0 To ch_Teki1_1_55_C_Val1_1_7_MAX

            If ch_Teki1_1_55_C_Val1_1_7_active(i) = 1 Then
            ch_Teki1_1_55_C_Val1_1_7_x(i) += CInt(ch_Teki1_1_55_C_Val1_1_7_dx(i) * Math.Cos(Math.PI + ch_Teki1_1_55_C_Val1_1_7_dr(i)))
            ch_Teki1_1_55_C_Val1_1_7_y(i) += CInt(ch_Teki1_1_55_C_Val1_1_7_dy(i) * Math.Sin(Math.PI + ch_Teki1_1_55_C_Val1_1_7_dr(i)))
            End If

            ' Horizontal bounds are −530 and m_Screen_Width + 530. Vertical bounds are −560 and
            ' m_Screen_Height + 560.
            If ch_Teki1_1_55_C_Val1_1_7_x(i) <= -530 Or ch_Teki1_1_55_C_Val1_1_7_x(i) >= m_Screen_Width + 30 + 500 Or ch_Teki1_1_55_C_Val1_1_7_y(i) <= -560 Or ch_Teki1_1_55_C_Val1_1_7_y(i) >= m_Screen_Height + 60 + 500 Then
                ch_Teki1_1_55_C_Val1_1_7_x(i) = Er5550
                ch_Teki1_1_55_C_Val1_1_7_y(i) = Er5550
                ch_Teki1_1_55_C_Val1_1_7_dx(i) = 0
                ch_Teki1_1_55_C_Val1_1_7_dy(i) = 0
                ch_Teki1_1_55_C_Val1_1_7_active(i) = 0
            End If


            ' Retired slots sit at Er5550, so whether they pass this gate depends only on that
            ' value.
            If ch_Teki1_1_55_C_Val1_1_7_x(i) > 0 Then

                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then

                    If (ch_Teki1_1_55_C_Val1_1_7_x(i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_55_C_Val1_1_7_x(i) + 5 <= ch_Jiki1_1_Px + 50) Then

                        If (ch_Teki1_1_55_C_Val1_1_7_y(i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_55_C_Val1_1_7_y(i) + 5 <= ch_Jiki1_1_Py + 100) Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If

                End If

            End If

        Next

    End Sub

    ''' <summary>
    ''' Clears every _8 slot and its counter, in the same order as the _7 Init.
    ''' </summary>
    Public Sub InitTeki1_1_55_C_Val1_1_8()

        For i As Integer = 0 To ch_Teki1_1_55_C_Val1_1_8_MAX

            ch_Teki1_1_55_C_Val1_1_8_x(i) = 0
            ch_Teki1_1_55_C_Val1_1_8_y(i) = 0
            ch_Teki1_1_55_C_Val1_1_8_dx(i) = 0
            ch_Teki1_1_55_C_Val1_1_8_dy(i) = 0
            ch_Teki1_1_55_C_Val1_1_8_dr(i) = 0
            ch_Teki1_1_55_C_Val1_1_8_drt(i) = 0
            ch_Teki1_1_55_C_Val1_1_8_dr2(i) = 0
            ch_Teki1_1_55_C_Val1_1_8_drt2(i) = 0
            ch_Teki1_1_55_C_Val1_1_8_acnt(i) = 0

            ch_Teki1_1_55_C_Val1_1_8_bonbon(i) = 0
            ch_Teki1_1_55_C_Val1_1_8_bonbon_cnt(i) = 0

            ch_Teki1_1_55_C_Val1_1_8_active(i) = 0

        Next

        ch_Teki1_1_55_C_Val1_1_8_cnt = 0

    End Sub

    ''' <summary>
    ''' Places one _8 shot when its slot is free. Its speed and aim are worked out in the same way
    ''' as for _6.
    ''' </summary>
    Public Sub PutTeki1_1_55_C_Val1_1_8(ByVal Kazu1 As Integer)

        If ch_Teki1_1_55_C_Val1_1_8_active(Kazu1) = 0 Then
            ' Starts 245 left of enemy 55's x (+10 −255), 35 further out than the _6 shots.
            ch_Teki1_1_55_C_Val1_1_8_x(Kazu1) = ch_Teki1_1_Px(55) + 10 - 255
            ch_Teki1_1_55_C_Val1_1_8_y(Kazu1) = ch_Teki1_1_Py(55) + 10
            ch_Teki1_1_55_C_Val1_1_8_dx(Kazu1) = 20 + m_Back_No
            ch_Teki1_1_55_C_Val1_1_8_dy(Kazu1) = 20 + m_Back_No
            ch_Teki1_1_55_C_Val1_1_8_dr(Kazu1) = Math.Atan2((ch_Teki1_1_55_C_Val1_1_8_y(Kazu1) + 5) - (ch_Jiki1_1_Py + 50), (ch_Teki1_1_55_C_Val1_1_8_x(Kazu1) + 5) - (ch_Jiki1_1_Px + 25))
            ch_Teki1_1_55_C_Val1_1_8_drt(Kazu1) = 0
            ch_Teki1_1_55_C_Val1_1_8_dr2(Kazu1) = 0
            ch_Teki1_1_55_C_Val1_1_8_drt2(Kazu1) = 0
            ch_Teki1_1_55_C_Val1_1_8_acnt(Kazu1) = 0
            ch_Teki1_1_55_C_Val1_1_8_active(Kazu1) = 1
        End If

    End Sub

    ''' <summary>
    ''' Same thirteen-shot schedule as the other groups. If all counters start together, all four
    ''' groups fire on the same ticks.
    ''' </summary>
    Public Sub SetTeki1_1_55_C_Val1_1_8()

        ch_Teki1_1_55_C_Val1_1_8_cnt += 1
        If ch_Teki1_1_55_C_Val1_1_8_cnt = 2 Then PutTeki1_1_55_C_Val1_1_8(0)
        If ch_Teki1_1_55_C_Val1_1_8_cnt = 4 Then PutTeki1_1_55_C_Val1_1_8(1)
        If ch_Teki1_1_55_C_Val1_1_8_cnt = 6 Then PutTeki1_1_55_C_Val1_1_8(2)
        If ch_Teki1_1_55_C_Val1_1_8_cnt = 8 Then PutTeki1_1_55_C_Val1_1_8(3)
        If ch_Teki1_1_55_C_Val1_1_8_cnt = 10 Then PutTeki1_1_55_C_Val1_1_8(4)
        If ch_Teki1_1_55_C_Val1_1_8_cnt = 12 Then PutTeki1_1_55_C_Val1_1_8(5)
        If ch_Teki1_1_55_C_Val1_1_8_cnt = 14 Then PutTeki1_1_55_C_Val1_1_8(6)
        If ch_Teki1_1_55_C_Val1_1_8_cnt = 16 Then PutTeki1_1_55_C_Val1_1_8(7)
        If ch_Teki1_1_55_C_Val1_1_8_cnt = 18 Then PutTeki1_1_55_C_Val1_1_8(8)
        If ch_Teki1_1_55_C_Val1_1_8_cnt = 20 Then PutTeki1_1_55_C_Val1_1_8(9)
        If ch_Teki1_1_55_C_Val1_1_8_cnt = 22 Then PutTeki1_1_55_C_Val1_1_8(10)
        If ch_Teki1_1_55_C_Val1_1_8_cnt = 24 Then PutTeki1_1_55_C_Val1_1_8(11)
        If ch_Teki1_1_55_C_Val1_1_8_cnt = 26 Then PutTeki1_1_55_C_Val1_1_8(12)
        If ch_Teki1_1_55_C_Val1_1_8_cnt >= 580 Then ch_Teki1_1_55_C_Val1_1_8_cnt = 0

    End Sub


    ''' <summary>
    ''' Uses the same advance, retire and hit steps as _6, applied to the _8 arrays.
    ''' </summary>
    Public Sub MoveTeki1_1_55_C_Val1_1_8()

        For i As Integer = 0 To ch_Teki1_1_55_C_Val1_1_8_MAX

            If ch_Teki1_1_55_C_Val1_1_8_active(i) = 1 Then
            ch_Teki1_1_55_C_Val1_1_8_x(i) += CInt(ch_Teki1_1_55_C_Val1_1_8_dx(i) * Math.Cos(Math.PI + ch_Teki1_1_55_C_Val1_1_8_dr(i)))
            ch_Teki1_1_55_C_Val1_1_8_y(i) += CInt(ch_Teki1_1_55_C_Val1_1_8_dy(i) * Math.Sin(Math.PI + ch_Teki1_1_55_C_Val1_1_8_dr(i)))
            End If

            If ch_Teki1_1_55_C_Val1_1_8_x(i) <= -530 Or ch_Teki1_1_55_C_Val1_1_8_x(i) >= m_Screen_Width + 30 + 500 Or ch_Teki1_1_55_C_Val1_1_8_y(i) <= -560 Or ch_Teki1_1_55_C_Val1_1_8_y(i) >= m_Screen_Height + 60 + 500 Then
                ch_Teki1_1_55_C_Val1_1_8_x(i) = Er5550
                ch_Teki1_1_55_C_Val1_1_8_y(i) = Er5550
                ch_Teki1_1_55_C_Val1_1_8_dx(i) = 0
                ch_Teki1_1_55_C_Val1_1_8_dy(i) = 0
                ch_Teki1_1_55_C_Val1_1_8_active(i) = 0
            End If


            If ch_Teki1_1_55_C_Val1_1_8_x(i) > 0 Then

                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then

                    If (ch_Teki1_1_55_C_Val1_1_8_x(i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_55_C_Val1_1_8_x(i) + 5 <= ch_Jiki1_1_Px + 50) Then

                        If (ch_Teki1_1_55_C_Val1_1_8_y(i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_55_C_Val1_1_8_y(i) + 5 <= ch_Jiki1_1_Py + 100) Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If

                End If

            End If

        Next

    End Sub

    ''' <summary>
    ''' Clears every _9 slot and resets its spawn counter.
    ''' </summary>
    Public Sub InitTeki1_1_55_C_Val1_1_9()

        For i As Integer = 0 To ch_Teki1_1_55_C_Val1_1_9_MAX

            ch_Teki1_1_55_C_Val1_1_9_x(i) = 0
            ch_Teki1_1_55_C_Val1_1_9_y(i) = 0
            ch_Teki1_1_55_C_Val1_1_9_dx(i) = 0
            ch_Teki1_1_55_C_Val1_1_9_dy(i) = 0
            ch_Teki1_1_55_C_Val1_1_9_dr(i) = 0
            ch_Teki1_1_55_C_Val1_1_9_drt(i) = 0
            ch_Teki1_1_55_C_Val1_1_9_dr2(i) = 0
            ch_Teki1_1_55_C_Val1_1_9_drt2(i) = 0
            ch_Teki1_1_55_C_Val1_1_9_acnt(i) = 0

            ch_Teki1_1_55_C_Val1_1_9_bonbon(i) = 0
            ch_Teki1_1_55_C_Val1_1_9_bonbon_cnt(i) = 0

            ch_Teki1_1_55_C_Val1_1_9_active(i) = 0

        Next

        ch_Teki1_1_55_C_Val1_1_9_cnt = 0

    End Sub

    ''' <summary>
    ''' Fills one _9 slot only when its flag is 0. A live slot keeps its current shot.
    ''' </summary>
    Public Sub PutTeki1_1_55_C_Val1_1_9(ByVal Kazu1 As Integer)
        If ch_Teki1_1_55_C_Val1_1_9_active(Kazu1) = 0 Then
            ' Starts 265 right of enemy 55's x (+10 +255), mirroring _8.
            ch_Teki1_1_55_C_Val1_1_9_x(Kazu1) = ch_Teki1_1_Px(55) + 10 + 255
            ch_Teki1_1_55_C_Val1_1_9_y(Kazu1) = ch_Teki1_1_Py(55) + 10
            ch_Teki1_1_55_C_Val1_1_9_dx(Kazu1) = 20 + m_Back_No
            ch_Teki1_1_55_C_Val1_1_9_dy(Kazu1) = 20 + m_Back_No
            ch_Teki1_1_55_C_Val1_1_9_dr(Kazu1) = Math.Atan2((ch_Teki1_1_55_C_Val1_1_9_y(Kazu1) + 5) - (ch_Jiki1_1_Py + 50), (ch_Teki1_1_55_C_Val1_1_9_x(Kazu1) + 5) - (ch_Jiki1_1_Px + 25))
            ch_Teki1_1_55_C_Val1_1_9_drt(Kazu1) = 0
            ch_Teki1_1_55_C_Val1_1_9_dr2(Kazu1) = 0
            ch_Teki1_1_55_C_Val1_1_9_drt2(Kazu1) = 0
            ch_Teki1_1_55_C_Val1_1_9_acnt(Kazu1) = 0
            ch_Teki1_1_55_C_Val1_1_9_active(Kazu1) = 1
        End If

    End Sub


    ''' <summary>
    ''' Spawns _9 slots 0 to 12 on even ticks up to 26, then resets at 580.
    ''' </summary>
    Public Sub SetTeki1_1_55_C_Val1_1_9()

        ch_Teki1_1_55_C_Val1_1_9_cnt += 1
        If ch_Teki1_1_55_C_Val1_1_9_cnt = 2 Then PutTeki1_1_55_C_Val1_1_9(0)
        If ch_Teki1_1_55_C_Val1_1_9_cnt = 4 Then PutTeki1_1_55_C_Val1_1_9(1)
        If ch_Teki1_1_55_C_Val1_1_9_cnt = 6 Then PutTeki1_1_55_C_Val1_1_9(2)
        If ch_Teki1_1_55_C_Val1_1_9_cnt = 8 Then PutTeki1_1_55_C_Val1_1_9(3)
        If ch_Teki1_1_55_C_Val1_1_9_cnt = 10 Then PutTeki1_1_55_C_Val1_1_9(4)
        If ch_Teki1_1_55_C_Val1_1_9_cnt = 12 Then PutTeki1_1_55_C_Val1_1_9(5)
        If ch_Teki1_1_55_C_Val1_1_9_cnt = 14 Then PutTeki1_1_55_C_Val1_1_9(6)
        If ch_Teki1_1_55_C_Val1_1_9_cnt = 16 Then PutTeki1_1_55_C_Val1_1_9(7)
        If ch_Teki1_1_55_C_Val1_1_9_cnt = 18 Then PutTeki1_1_55_C_Val1_1_9(8)
        If ch_Teki1_1_55_C_Val1_1_9_cnt = 20 Then PutTeki1_1_55_C_Val1_1_9(9)
        If ch_Teki1_1_55_C_Val1_1_9_cnt = 22 Then PutTeki1_1_55_C_Val1_1_9(10)
        If ch_Teki1_1_55_C_Val1_1_9_cnt = 24 Then PutTeki1_1_55_C_Val1_1_9(11)
        If ch_Teki1_1_55_C_Val1_1_9_cnt = 26 Then PutTeki1_1_55_C_Val1_1_9(12)
        If ch_Teki1_1_55_C_Val1_1_9_cnt >= 580 Then ch_Teki1_1_55_C_Val1_1_9_cnt = 0

    End Sub


    ''' <summary>
    ''' Advances, retires and hit-tests the _9 shots in the same way as the other three groups.
    ''' </summary>
    Public Sub MoveTeki1_1_55_C_Val1_1_9()

        For i As Integer = 0 To ch_Teki1_1_55_C_Val1_1_9_MAX

            If ch_Teki1_1_55_C_Val1_1_9_active(i) = 1 Then

            ch_Teki1_1_55_C_Val1_1_9_x(i) += CInt(ch_Teki1_1_55_C_Val1_1_9_dx(i) * Math.Cos(Math.PI + ch_Teki1_1_55_C_Val1_1_9_dr(i)))
            ch_Teki1_1_55_C_Val1_1_9_y(i) += CInt(ch_Teki1_1_55_C_Val1_1_9_dy(i) * Math.Sin(Math.PI + ch_Teki1_1_55_C_Val1_1_9_dr(i)))
            End If

            If ch_Teki1_1_55_C_Val1_1_9_x(i) <= -530 Or ch_Teki1_1_55_C_Val1_1_9_x(i) >= m_Screen_Width + 30 + 500 Or ch_Teki1_1_55_C_Val1_1_9_y(i) <= -560 Or ch_Teki1_1_55_C_Val1_1_9_y(i) >= m_Screen_Height + 60 + 500 Then
                ch_Teki1_1_55_C_Val1_1_9_x(i) = Er5550
                ch_Teki1_1_55_C_Val1_1_9_y(i) = Er5550
                ch_Teki1_1_55_C_Val1_1_9_dx(i) = 0
                ch_Teki1_1_55_C_Val1_1_9_dy(i) = 0
                ch_Teki1_1_55_C_Val1_1_9_active(i) = 0
            End If


            ' The hit test reads ch_Jiki1_1_Px and ch_Jiki1_1_Py as they are at this moment. Only
            ' the heading uses the spawn-time position.
            If ch_Teki1_1_55_C_Val1_1_9_x(i) > 0 Then

                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then

                    If (ch_Teki1_1_55_C_Val1_1_9_x(i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_55_C_Val1_1_9_x(i) + 5 <= ch_Jiki1_1_Px + 50) Then

                        If (ch_Teki1_1_55_C_Val1_1_9_y(i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_55_C_Val1_1_9_y(i) + 5 <= ch_Jiki1_1_Py + 100) Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If

                End If

            End If

        Next

    End Sub

    ''' <summary>
    ''' Places a shot in a two-dimensional table whose first index is the enemy (Kazu0) and whose
    ''' second is the slot (Kazu1). It writes only when that pair is free.
    ''' </summary>
    Public Sub PutTeki1_1Val36_1_1_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        If ch_Teki1_1_Val36_1_1_1_active(Kazu0, Kazu1) = 0 Then
            ' Horizontal start is the enemy's x + 10 − 50, minus both per-enemy Rt1_2 and Rt1_3
            ' values. For example, x = 300 with those values at 20 and 10 gives 230.
            ch_Teki1_1_Val36_1_1_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 - 50 - ch_Teki1_1_Rt1_2(Kazu0) - ch_Teki1_1_Rt1_3(Kazu0)
            ch_Teki1_1_Val36_1_1_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 + 20
            ' A fixed speed of 16 on both axes. Unlike the groups above, it does not depend on
            ' m_Back_No, and no heading is set here.
            ch_Teki1_1_Val36_1_1_1_dx(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_1_1_dy(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_1_1_acnt(Kazu0, Kazu1) = 0
            ' Both bonbon fields are cleared so that no value left from an earlier shot in this
            ' pair carries over.
            ch_Teki1_1_Val36_1_1_1_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Val36_1_1_1_bonbon_cnt(Kazu0, Kazu1) = 0
            ' The pair is marked live last, after its position, speed and counters are set.
            ch_Teki1_1_Val36_1_1_1_active(Kazu0, Kazu1) = 1
        End If


    End Sub

End Class
