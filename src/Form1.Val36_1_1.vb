' Fires and moves ring-shaped volleys for each enemy. Each bullet is a slot k from 0 to 36 in
' arrays indexed by enemy and slot, which hold position, step size and an active flag. A Set
' routine is called repeatedly for one enemy, and on every second call it passes the next slot to
' its Put routine. Put seeds that slot at a point offset from the enemy, but only when the slot is
' free. A Move routine steps each active slot along 10 × k degrees, parks slots that leave the
' screen margin, and raises ch_Jiki1_1_BonBon when a slot overlaps the player. All state lives in
' shared Form1 fields, so Put must run before Move treats a slot as active.
Partial Public Class Form1

    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Advances enemy Kazu0's counter by one per call and requests slot count/2 whenever the new
    ''' count is even and between 2 and 72, so one pass over slots 1 to 36 takes 72 calls; e.g. a
    ''' count of 10 requests slot 5. The Put routine decides whether the slot actually launches, and
    ''' it ignores slots still in flight.
    ''' </summary>
    Public Sub SetTeki1_1Val36_1_1_1(ByVal Kazu0 As Integer)

        '[設定]
        ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) += 1
        ' The count can equal 0 here only if the counter held -1 before the increment; the reset
        ' below writes 0, so after a wrap the next call yields 1 and slot 0 is not requested.
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 0 Then PutTeki1_1Val36_1_1_1(Kazu0, 0)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 2 Then PutTeki1_1Val36_1_1_1(Kazu0, 1)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 4 Then PutTeki1_1Val36_1_1_1(Kazu0, 2)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 6 Then PutTeki1_1Val36_1_1_1(Kazu0, 3)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 8 Then PutTeki1_1Val36_1_1_1(Kazu0, 4)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 10 Then PutTeki1_1Val36_1_1_1(Kazu0, 5)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 12 Then PutTeki1_1Val36_1_1_1(Kazu0, 6)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 14 Then PutTeki1_1Val36_1_1_1(Kazu0, 7)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 16 Then PutTeki1_1Val36_1_1_1(Kazu0, 8)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 18 Then PutTeki1_1Val36_1_1_1(Kazu0, 9)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 20 Then PutTeki1_1Val36_1_1_1(Kazu0, 10)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 22 Then PutTeki1_1Val36_1_1_1(Kazu0, 11)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 24 Then PutTeki1_1Val36_1_1_1(Kazu0, 12)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 26 Then PutTeki1_1Val36_1_1_1(Kazu0, 13)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 28 Then PutTeki1_1Val36_1_1_1(Kazu0, 14)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 30 Then PutTeki1_1Val36_1_1_1(Kazu0, 15)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 32 Then PutTeki1_1Val36_1_1_1(Kazu0, 16)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 34 Then PutTeki1_1Val36_1_1_1(Kazu0, 17)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 36 Then PutTeki1_1Val36_1_1_1(Kazu0, 18)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 38 Then PutTeki1_1Val36_1_1_1(Kazu0, 19)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 40 Then PutTeki1_1Val36_1_1_1(Kazu0, 20)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 42 Then PutTeki1_1Val36_1_1_1(Kazu0, 21)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 44 Then PutTeki1_1Val36_1_1_1(Kazu0, 22)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 46 Then PutTeki1_1Val36_1_1_1(Kazu0, 23)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 48 Then PutTeki1_1Val36_1_1_1(Kazu0, 24)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 50 Then PutTeki1_1Val36_1_1_1(Kazu0, 25)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 52 Then PutTeki1_1Val36_1_1_1(Kazu0, 26)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 54 Then PutTeki1_1Val36_1_1_1(Kazu0, 27)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 56 Then PutTeki1_1Val36_1_1_1(Kazu0, 28)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 58 Then PutTeki1_1Val36_1_1_1(Kazu0, 29)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 60 Then PutTeki1_1Val36_1_1_1(Kazu0, 30)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 62 Then PutTeki1_1Val36_1_1_1(Kazu0, 31)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 64 Then PutTeki1_1Val36_1_1_1(Kazu0, 32)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 66 Then PutTeki1_1Val36_1_1_1(Kazu0, 33)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 68 Then PutTeki1_1Val36_1_1_1(Kazu0, 34)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 70 Then PutTeki1_1Val36_1_1_1(Kazu0, 35)
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 72 Then PutTeki1_1Val36_1_1_1(Kazu0, 36)
        ' Wraps after slot 36 is requested; the >= also pulls back any count already above 72,
        ' which the equality tests above would never match again.
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) >= 72 Then ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 0
    End Sub

    ''' <summary>
    ''' Updates every enemy's first volley set: moves active slots, retires out-of-bounds slots and
    ''' tests each slot against the player.
    ''' </summary>
    Public Sub MoveTeki1_1Val36_1_1_1()
        Dim i As Integer
        Dim k As Integer

        ' i runs through every enemy index up to and including ch_Teki1_1_MAX, so the slot arrays
        ' need that bound in their first dimension and 37 entries in the second.
        For i = 0 To ch_Teki1_1_MAX
            ' Slot k also fixes the heading at 10 × k degrees, so slots 0 to 36 cover a full turn,
            ' with slot 36 repeating slot 0's heading.
            For k = 0 To 36
                '[表示]
                If ch_Teki1_1_Val36_1_1_1_active(i, k) = 1 Then

                    ' In this mode the cosine and sine are rounded to -1, 0 or 1 before scaling,
                    ' so bullets move only along axes or 45-degree diagonals at full dx/dy; e.g. k
                    ' = 3 (30°) gives CInt(0.866) = 1 and CInt(0.5) = 0 under banker's rounding,
                    ' so x drops by dx and y stays put.
                    If m_Back_No = 0 Then
                        ' x is decreased by the cosine term, so slot 0 heads toward smaller x,
                        ' while y grows with the sine term.
                        ch_Teki1_1_Val36_1_1_1_x(i, k) = ch_Teki1_1_Val36_1_1_1_x(i, k) - ch_Teki1_1_Val36_1_1_1_dx(i, k) * CInt(Math.Cos(10 * k * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_1_y(i, k) = ch_Teki1_1_Val36_1_1_1_y(i, k) + ch_Teki1_1_Val36_1_1_1_dy(i, k) * CInt(Math.Sin(10 * k * Math.PI / 180))
                    End If
                    ' The chained tests amount to m_Back_No >= 1. Here the step is scaled first
                    ' and then rounded, which keeps the true angle; e.g. dx = dy = 16 and k = 3
                    ' move x by -14 and y by +8. A negative m_Back_No matches neither branch and
                    ' leaves the slot in place.
                    If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No >= 5 Then
                        ch_Teki1_1_Val36_1_1_1_x(i, k) = ch_Teki1_1_Val36_1_1_1_x(i, k) - CInt(ch_Teki1_1_Val36_1_1_1_dx(i, k) * Math.Cos(10 * k * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_1_y(i, k) = ch_Teki1_1_Val36_1_1_1_y(i, k) + CInt(ch_Teki1_1_Val36_1_1_1_dy(i, k) * Math.Sin(10 * k * Math.PI / 180))
                    End If

                End If
                '[判定]
                If ch_Teki1_1_Val36_1_1_1_x(i, k) <= -30 Or ch_Teki1_1_Val36_1_1_1_x(i, k) >= m_Screen_Width + 30 Or ch_Teki1_1_Val36_1_1_1_y(i, k) <= -30 Or ch_Teki1_1_Val36_1_1_1_y(i, k) >= m_Screen_Height + 30 Then
                    ' A position 30 or more units past any screen edge retires the slot: it is
                    ' parked far off-screen with zero speed and marked free, so the Put routine
                    ' can reuse it. The test also runs for inactive slots, and parked slots are
                    ' simply rewritten with the same values.
                    ch_Teki1_1_Val36_1_1_1_x(i, k) = -2550
                    ch_Teki1_1_Val36_1_1_1_y(i, k) = -3550
                    ch_Teki1_1_Val36_1_1_1_dx(i, k) = 0
                    ch_Teki1_1_Val36_1_1_1_dy(i, k) = 0
                    ch_Teki1_1_Val36_1_1_1_active(i, k) = 0
                End If
                '------------------------------[BonBon]-
                '自機に当たった
                If ch_Teki1_1_Val36_1_1_1_x(i, k) > 0 Then
                    ' Only slots with positive x are tested, which excludes slots parked at x =
                    ' -2550. A hit needs the bullet to sit 10 to 30 units past the player position
                    ' on both axes; e.g. a player at (100, 200) and a bullet at (115, 225) give
                    ' offsets 15 and 25, which sets the flag. The check is entered only if
                    ' ch_Jiki1_1_Active is 1 or the flag is still 0.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If 10 <= ch_Teki1_1_Val36_1_1_1_x(i, k) - ch_Jiki1_1_Px And ch_Teki1_1_Val36_1_1_1_x(i, k) - ch_Jiki1_1_Px <= 30 Then
                            If 10 <= ch_Teki1_1_Val36_1_1_1_y(i, k) - ch_Jiki1_1_Py And ch_Teki1_1_Val36_1_1_1_y(i, k) - ch_Jiki1_1_Py <= 30 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If

            Next
        Next
    End Sub


    ''' <summary>
    ''' Seeds slot Kazu1 of enemy Kazu0 for the second volley set only if that slot is free, so a
    ''' bullet still in flight is never pulled back. Every slot of a ring starts at the same point,
    ''' and only its angle in the Move routine spreads the slots apart.
    ''' </summary>
    Public Sub PutTeki1_1Val36_1_1_2(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        '[配置]
        '[2]弾移動[3]一定方向/スタート位置
        If ch_Teki1_1_Val36_1_1_2_active(Kazu0, Kazu1) = 0 Then
            ' Start x is the enemy's x minus 40 and minus both ch_Teki1_1_Rt1_2 and
            ' ch_Teki1_1_Rt1_3; e.g. Px 300 with both at 5 gives 250. Start y is the enemy's y
            ' plus 30.
            ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 - 50 - ch_Teki1_1_Rt1_2(Kazu0) - ch_Teki1_1_Rt1_3(Kazu0)
            ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 + 20
            ' Both step sizes are 16, which the Move routine multiplies by the heading's cosine
            ' and sine on each update.
            ch_Teki1_1_Val36_1_1_2_dx(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_1_2_dy(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_1_2_acnt(Kazu0, Kazu1) = 0
            ' Setting active makes the slot eligible for movement and blocks further Put calls on
            ' it until the Move routine retires it.
            ch_Teki1_1_Val36_1_1_2_active(Kazu0, Kazu1) = 1
        End If

    End Sub


    ''' <summary>
    ''' Uses the same schedule as the first set but with its own counter: slot count/2 is requested
    ''' on each even count from 2 to 72.
    ''' </summary>
    Public Sub SetTeki1_1Val36_1_1_2(ByVal Kazu0 As Integer)

        '[設定]
        ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) += 1
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 0 Then PutTeki1_1Val36_1_1_2(Kazu0, 0)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 2 Then PutTeki1_1Val36_1_1_2(Kazu0, 1)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 4 Then PutTeki1_1Val36_1_1_2(Kazu0, 2)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 6 Then PutTeki1_1Val36_1_1_2(Kazu0, 3)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 8 Then PutTeki1_1Val36_1_1_2(Kazu0, 4)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 10 Then PutTeki1_1Val36_1_1_2(Kazu0, 5)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 12 Then PutTeki1_1Val36_1_1_2(Kazu0, 6)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 14 Then PutTeki1_1Val36_1_1_2(Kazu0, 7)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 16 Then PutTeki1_1Val36_1_1_2(Kazu0, 8)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 18 Then PutTeki1_1Val36_1_1_2(Kazu0, 9)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 20 Then PutTeki1_1Val36_1_1_2(Kazu0, 10)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 22 Then PutTeki1_1Val36_1_1_2(Kazu0, 11)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 24 Then PutTeki1_1Val36_1_1_2(Kazu0, 12)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 26 Then PutTeki1_1Val36_1_1_2(Kazu0, 13)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 28 Then PutTeki1_1Val36_1_1_2(Kazu0, 14)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 30 Then PutTeki1_1Val36_1_1_2(Kazu0, 15)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 32 Then PutTeki1_1Val36_1_1_2(Kazu0, 16)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 34 Then PutTeki1_1Val36_1_1_2(Kazu0, 17)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 36 Then PutTeki1_1Val36_1_1_2(Kazu0, 18)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 38 Then PutTeki1_1Val36_1_1_2(Kazu0, 19)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 40 Then PutTeki1_1Val36_1_1_2(Kazu0, 20)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 42 Then PutTeki1_1Val36_1_1_2(Kazu0, 21)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 44 Then PutTeki1_1Val36_1_1_2(Kazu0, 22)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 46 Then PutTeki1_1Val36_1_1_2(Kazu0, 23)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 48 Then PutTeki1_1Val36_1_1_2(Kazu0, 24)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 50 Then PutTeki1_1Val36_1_1_2(Kazu0, 25)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 52 Then PutTeki1_1Val36_1_1_2(Kazu0, 26)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 54 Then PutTeki1_1Val36_1_1_2(Kazu0, 27)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 56 Then PutTeki1_1Val36_1_1_2(Kazu0, 28)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 58 Then PutTeki1_1Val36_1_1_2(Kazu0, 29)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 60 Then PutTeki1_1Val36_1_1_2(Kazu0, 30)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 62 Then PutTeki1_1Val36_1_1_2(Kazu0, 31)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 64 Then PutTeki1_1Val36_1_1_2(Kazu0, 32)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 66 Then PutTeki1_1Val36_1_1_2(Kazu0, 33)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 68 Then PutTeki1_1Val36_1_1_2(Kazu0, 34)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 70 Then PutTeki1_1Val36_1_1_2(Kazu0, 35)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 72 Then PutTeki1_1Val36_1_1_2(Kazu0, 36)
        ' Wraps the second set's counter once slot 36 has been requested.
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) >= 72 Then ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 0
    End Sub

    ''' <summary>
    ''' Updates the second volley set; here m_Back_No picks both the rounding style and a fixed turn
    ''' applied to the whole ring.
    ''' </summary>
    Public Sub MoveTeki1_1Val36_1_1_2()
        Dim i As Integer
        Dim k As Integer

        For i = 0 To ch_Teki1_1_MAX
            For k = 0 To 36
                '[表示]
                If ch_Teki1_1_Val36_1_1_2_active(i, k) = 1 Then

                    ' With m_Back_No = 1 the headings are rounded to -1, 0 or 1 before scaling, as
                    ' in the first set's m_Back_No = 0 mode. An m_Back_No of 0 or below matches no
                    ' branch, so active slots stay where they were placed.
                    If m_Back_No = 1 Then
                        ch_Teki1_1_Val36_1_1_2_x(i, k) = ch_Teki1_1_Val36_1_1_2_x(i, k) - ch_Teki1_1_Val36_1_1_2_dx(i, k) * CInt(Math.Cos(10 * k * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_2_y(i, k) = ch_Teki1_1_Val36_1_1_2_y(i, k) + ch_Teki1_1_Val36_1_1_2_dy(i, k) * CInt(Math.Sin(10 * k * Math.PI / 180))
                    End If
                    ' For m_Back_No >= 2 the ring is turned by 90 degrees, so slot 0 steps along
                    ' the sine axis: with steps of 16 it moves y by +16 and x by CInt(16 × cos
                    ' 90°) = 0.
                    If m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No >= 5 Then
                        ch_Teki1_1_Val36_1_1_2_x(i, k) = ch_Teki1_1_Val36_1_1_2_x(i, k) - CInt(ch_Teki1_1_Val36_1_1_2_dx(i, k) * Math.Cos(Math.PI / 2 + 10 * k * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_2_y(i, k) = ch_Teki1_1_Val36_1_1_2_y(i, k) + CInt(ch_Teki1_1_Val36_1_1_2_dy(i, k) * Math.Sin(Math.PI / 2 + 10 * k * Math.PI / 180))
                    End If
                    ' From 50 upward this block runs in addition to the 90-degree block, so each
                    ' update adds a second step turned by 120 degrees. For slot 0 with steps of 16
                    ' that step is x +8 and y +14, which gives x +8 and y +30 per update in total.
                    If 50 <= m_Back_No Then
                        ch_Teki1_1_Val36_1_1_2_x(i, k) = ch_Teki1_1_Val36_1_1_2_x(i, k) - CInt(ch_Teki1_1_Val36_1_1_2_dx(i, k) * Math.Cos(Math.PI * 2 / 3 + 10 * k * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_2_y(i, k) = ch_Teki1_1_Val36_1_1_2_y(i, k) + CInt(ch_Teki1_1_Val36_1_1_2_dy(i, k) * Math.Sin(Math.PI * 2 / 3 + 10 * k * Math.PI / 180))
                    End If

                End If
                '[判定]
                If ch_Teki1_1_Val36_1_1_2_x(i, k) <= -30 Or ch_Teki1_1_Val36_1_1_2_x(i, k) >= m_Screen_Width + 30 Or ch_Teki1_1_Val36_1_1_2_y(i, k) <= -30 Or ch_Teki1_1_Val36_1_1_2_y(i, k) >= m_Screen_Height + 30 Then
                    ' Same retirement as the first set: once a slot passes the 30-unit margin it
                    ' is parked, stopped and freed.
                    ch_Teki1_1_Val36_1_1_2_x(i, k) = -2550
                    ch_Teki1_1_Val36_1_1_2_y(i, k) = -3550
                    ch_Teki1_1_Val36_1_1_2_dx(i, k) = 0
                    ch_Teki1_1_Val36_1_1_2_dy(i, k) = 0
                    ch_Teki1_1_Val36_1_1_2_active(i, k) = 0
                End If
                '------------------------------[BonBon]-
                '自機に当たった
                If ch_Teki1_1_Val36_1_1_2_x(i, k) > 0 Then
                    ' Collision uses the same 10-to-30 offset window against the player as the
                    ' first set, and the x > 0 test skips parked slots.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If 10 <= ch_Teki1_1_Val36_1_1_2_x(i, k) - ch_Jiki1_1_Px And ch_Teki1_1_Val36_1_1_2_x(i, k) - ch_Jiki1_1_Px <= 30 Then
                            If 10 <= ch_Teki1_1_Val36_1_1_2_y(i, k) - ch_Jiki1_1_Py And ch_Teki1_1_Val36_1_1_2_y(i, k) - ch_Jiki1_1_Py <= 30 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If

            Next
        Next
    End Sub

    ''' <summary>
    ''' Seeds a third volley set with the same start point, step of 16 and free-slot guard as the
    ''' second set, but in its own arrays, so the sets never share slots.
    ''' </summary>
    Public Sub PutTeki1_1Val36_1_1_3(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        '[配置]
        '[2]弾移動[3]一定方向/スタート位置
        If ch_Teki1_1_Val36_1_1_3_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_Val36_1_1_3_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 - 50 - ch_Teki1_1_Rt1_2(Kazu0) - ch_Teki1_1_Rt1_3(Kazu0)
            ch_Teki1_1_Val36_1_1_3_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 + 20
            ch_Teki1_1_Val36_1_1_3_dx(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_1_3_dy(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_1_3_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Val36_1_1_3_active(Kazu0, Kazu1) = 1
        End If

    End Sub


    ''' <summary>
    ''' Drives the third set on its own counter, so its 72-call cycle runs separately from the other
    ''' sets' counters even for the same enemy.
    ''' </summary>
    Public Sub SetTeki1_1Val36_1_1_3(ByVal Kazu0 As Integer)

        '[設定]
        ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) += 1
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 0 Then PutTeki1_1Val36_1_1_3(Kazu0, 0)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 2 Then PutTeki1_1Val36_1_1_3(Kazu0, 1)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 4 Then PutTeki1_1Val36_1_1_3(Kazu0, 2)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 6 Then PutTeki1_1Val36_1_1_3(Kazu0, 3)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 8 Then PutTeki1_1Val36_1_1_3(Kazu0, 4)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 10 Then PutTeki1_1Val36_1_1_3(Kazu0, 5)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 12 Then PutTeki1_1Val36_1_1_3(Kazu0, 6)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 14 Then PutTeki1_1Val36_1_1_3(Kazu0, 7)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 16 Then PutTeki1_1Val36_1_1_3(Kazu0, 8)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 18 Then PutTeki1_1Val36_1_1_3(Kazu0, 9)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 20 Then PutTeki1_1Val36_1_1_3(Kazu0, 10)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 22 Then PutTeki1_1Val36_1_1_3(Kazu0, 11)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 24 Then PutTeki1_1Val36_1_1_3(Kazu0, 12)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 26 Then PutTeki1_1Val36_1_1_3(Kazu0, 13)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 28 Then PutTeki1_1Val36_1_1_3(Kazu0, 14)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 30 Then PutTeki1_1Val36_1_1_3(Kazu0, 15)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 32 Then PutTeki1_1Val36_1_1_3(Kazu0, 16)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 34 Then PutTeki1_1Val36_1_1_3(Kazu0, 17)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 36 Then PutTeki1_1Val36_1_1_3(Kazu0, 18)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 38 Then PutTeki1_1Val36_1_1_3(Kazu0, 19)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 40 Then PutTeki1_1Val36_1_1_3(Kazu0, 20)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 42 Then PutTeki1_1Val36_1_1_3(Kazu0, 21)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 44 Then PutTeki1_1Val36_1_1_3(Kazu0, 22)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 46 Then PutTeki1_1Val36_1_1_3(Kazu0, 23)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 48 Then PutTeki1_1Val36_1_1_3(Kazu0, 24)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 50 Then PutTeki1_1Val36_1_1_3(Kazu0, 25)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 52 Then PutTeki1_1Val36_1_1_3(Kazu0, 26)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 54 Then PutTeki1_1Val36_1_1_3(Kazu0, 27)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 56 Then PutTeki1_1Val36_1_1_3(Kazu0, 28)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 58 Then PutTeki1_1Val36_1_1_3(Kazu0, 29)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 60 Then PutTeki1_1Val36_1_1_3(Kazu0, 30)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 62 Then PutTeki1_1Val36_1_1_3(Kazu0, 31)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 64 Then PutTeki1_1Val36_1_1_3(Kazu0, 32)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 66 Then PutTeki1_1Val36_1_1_3(Kazu0, 33)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 68 Then PutTeki1_1Val36_1_1_3(Kazu0, 34)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 70 Then PutTeki1_1Val36_1_1_3(Kazu0, 35)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 72 Then PutTeki1_1Val36_1_1_3(Kazu0, 36)
        ' Wraps the third set's counter after slot 36, which restarts its cycle.
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) >= 72 Then ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 0
    End Sub

End Class
