' Fires rings of projectiles for each enemy and moves them, using two-dimensional arrays indexed
' by enemy number and slot 0 to 36, where slot m points 10 degrees further round than slot m-1. A
' Set method is called once per tick for an enemy; on every second call it asks the matching Put
' method to spawn the next slot. Put fills a slot only when it is inactive, giving it a start
' point next to the enemy and a speed. A Move method then steps every active slot along a
' direction chosen by m_Back_No, retires slots more than 30 pixels off screen, and raises
' ch_Jiki1_1_BonBon when a projectile overlaps the player.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Advances this enemy's counter and spawns one slot on each even count, so a full ring of
    ''' slots 1 to 36 takes 72 calls.
    ''' </summary>
    Public Sub SetTeki1_1Val36_1_2_2(ByVal Kazu0 As Integer)

        ' The counter is raised before any test, so the tests see the new value.
        ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) += 1
        ' Count 0 is reached here only if the counter held -1 before this call, because the reset
        ' below sets it to 0 and the next call lifts it to 1.
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 0 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 0)
        ' Each even count maps to slot count/2; for example count 14 spawns slot 7, and odd counts
        ' spawn nothing, which spaces the projectiles two calls apart.
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 2 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 1)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 4 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 2)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 6 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 3)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 8 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 4)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 10 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 5)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 12 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 6)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 14 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 7)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 16 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 8)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 18 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 9)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 20 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 10)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 22 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 11)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 24 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 12)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 26 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 13)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 28 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 14)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 30 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 15)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 32 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 16)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 34 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 17)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 36 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 18)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 38 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 19)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 40 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 20)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 42 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 21)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 44 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 22)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 46 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 23)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 48 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 24)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 50 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 25)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 52 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 26)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 54 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 27)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 56 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 28)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 58 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 29)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 60 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 30)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 62 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 31)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 64 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 32)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 66 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 33)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 68 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 34)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 70 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 35)
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 72 Then Call PutTeki1_1Val36_1_2_2(Kazu0, 36)


        ' After slot 36 is placed at count 72 the cycle restarts, so the next call makes the count
        ' 1 and the next spawn is slot 1 at count 2.
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) >= 72 Then
            ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 0
        End If

    End Sub
    ''' <summary>
    ''' Moves, retires and hit-tests every slot of every enemy for the Val36_1_2_2 arrays; it should
    ''' run once per tick after the Set calls.
    ''' </summary>
    Public Sub MoveTeki1_1Val36_1_2_2()
        Dim n As Integer
        Dim m As Integer


        ' Both bounds are inclusive, so the arrays need room for index ch_Teki1_1_MAX and slot 36.
        For n = 0 To ch_Teki1_1_MAX
            For m = 0 To 36
                If ch_Teki1_1_Val36_1_2_2_active(n, m) = 1 Then
                    ' Here Cos and Sin are rounded to whole numbers before multiplying, so each
                    ' step is 0 or plus or minus dx or dy; for slot 0 the angle is 180 degrees,
                    ' Cos rounds to -1 and Sin to 0, so x grows by dx and y stays put.
                    If m_Back_No = 0 Then
                        ch_Teki1_1_Val36_1_2_2_x(n, m) -= ch_Teki1_1_Val36_1_2_2_dx(n, m) * CInt(Math.Cos(Math.PI + 10 * m * Math.PI / 180)) 'ˆÚ“®ˆ—
                        ch_Teki1_1_Val36_1_2_2_y(n, m) -= ch_Teki1_1_Val36_1_2_2_dy(n, m) * CInt(Math.Sin(Math.PI + 10 * m * Math.PI / 180)) 'ˆÚ“®ˆ—
                    End If
                    ' For whole numbers this test equals m_Back_No >= 1; the product is rounded
                    ' after multiplying, so in-between speeds appear. With a speed of 16, slot 0
                    ' at 270 degrees leaves x unchanged and raises y by 16, while slot 3 at 300
                    ' degrees gives x minus 8 and y plus 14.
                    If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No >= 5 Then
                        ch_Teki1_1_Val36_1_2_2_x(n, m) -= CInt(ch_Teki1_1_Val36_1_2_2_dx(n, m) * Math.Cos(Math.PI * 1.5 + 10 * m * Math.PI / 180)) 'ˆÚ“®ˆ—
                        ch_Teki1_1_Val36_1_2_2_y(n, m) -= CInt(ch_Teki1_1_Val36_1_2_2_dy(n, m) * Math.Sin(Math.PI * 1.5 + 10 * m * Math.PI / 180)) 'ˆÚ“®ˆ—
                    End If
                    ' When m_Back_No is 50 or more the block above has already moved the slot, so
                    ' this 300-degree step is added on top; with a speed of 16, slot 0 ends the
                    ' tick with x minus 8 and y plus 30.
                    If m_Back_No >= 50 Then
                        ch_Teki1_1_Val36_1_2_2_x(n, m) -= CInt(ch_Teki1_1_Val36_1_2_2_dx(n, m) * Math.Cos(Math.PI / 3 * 5 + 10 * m * Math.PI / 180)) 'ˆÚ“®ˆ—
                        ch_Teki1_1_Val36_1_2_2_y(n, m) -= CInt(ch_Teki1_1_Val36_1_2_2_dy(n, m) * Math.Sin(Math.PI / 3 * 5 + 10 * m * Math.PI / 180)) 'ˆÚ“®ˆ—
                    End If
                End If

                ' Runs for inactive slots too; a slot whose x or y is 30 pixels or more past any
                ' screen edge is parked.
                If ch_Teki1_1_Val36_1_2_2_x(n, m) <= -30 Or ch_Teki1_1_Val36_1_2_2_x(n, m) >= m_Screen_Width + 30 Or ch_Teki1_1_Val36_1_2_2_y(n, m) <= -30 Or ch_Teki1_1_Val36_1_2_2_y(n, m) >= m_Screen_Height + 30 Then
                    ' The parked point lies beyond the margin, so each later tick parks it again,
                    ' and the x test below skips it.
                    ch_Teki1_1_Val36_1_2_2_x(n, m) = -2550
                    ch_Teki1_1_Val36_1_2_2_y(n, m) = -3550
                    ch_Teki1_1_Val36_1_2_2_dx(n, m) = 0
                    ch_Teki1_1_Val36_1_2_2_dy(n, m) = 0
                    ' Clearing the flag lets a Put method reuse this slot.
                    ch_Teki1_1_Val36_1_2_2_active(n, m) = 0
                End If


                ' Only positive x is tested, which excludes parked slots and slots that were never
                ' spawned and still sit at x 0.
                If ch_Teki1_1_Val36_1_2_2_x(n, m) > 0 Then
                    ' The test runs while the player is active or has not yet been flagged.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' A hit needs the projectile to sit 10 to 30 pixels right of and below the
                        ' player's point, both ends included; with the player at (100, 200), a
                        ' projectile at (115, 225) hits, while one at (105, 225) misses because 5
                        ' is under 10.
                        If 10 <= (ch_Teki1_1_Val36_1_2_2_x(n, m) - ch_Jiki1_1_Px) And (ch_Teki1_1_Val36_1_2_2_x(n, m) - ch_Jiki1_1_Px) <= 30 Then
                            If 10 <= (ch_Teki1_1_Val36_1_2_2_y(n, m) - ch_Jiki1_1_Py) And (ch_Teki1_1_Val36_1_2_2_y(n, m) - ch_Jiki1_1_Py) <= 30 Then
                                ' The flag is only set here; nothing in these methods clears it.
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If


            Next m
        Next n

    End Sub
    ''' <summary>
    ''' Spawns one Val36_1_2_3 projectile for enemy Kazu0 in slot Kazu1, but only if that slot is
    ''' free.
    ''' </summary>
    Public Sub PutTeki1_1Val36_1_2_3(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        ' An active slot is left as it is, so a Set call that lands on it spawns nothing for that
        ' round.
        If ch_Teki1_1_Val36_1_2_3_active(Kazu0, Kazu1) = 0 Then
            ' The start point is the enemy position moved 60 pixels right plus both Rt1 offsets,
            ' and 30 pixels down.
            ch_Teki1_1_Val36_1_2_3_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 + 50 + ch_Teki1_1_Rt1_2(Kazu0) + ch_Teki1_1_Rt1_3(Kazu0)
            ch_Teki1_1_Val36_1_2_3_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 + 20
            ' These are speed magnitudes only; Move picks the direction from the slot number and
            ' m_Back_No.
            ch_Teki1_1_Val36_1_2_3_dx(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_2_3_dy(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_2_3_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Val36_1_2_3_active(Kazu0, Kazu1) = 1
        End If

    End Sub
    ''' <summary>
    ''' Uses the same two-calls-per-slot schedule as the Val36_1_2_2 Set method, driving
    ''' PutTeki1_1Val36_1_2_3.
    ''' </summary>
    Public Sub SetTeki1_1Val36_1_2_3(ByVal Kazu0 As Integer)

        ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) += 1
        ' Reached only if the counter held -1 before the call, because the counter is raised
        ' first.
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 0 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 0)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 2 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 1)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 4 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 2)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 6 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 3)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 8 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 4)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 10 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 5)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 12 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 6)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 14 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 7)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 16 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 8)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 18 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 9)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 20 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 10)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 22 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 11)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 24 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 12)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 26 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 13)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 28 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 14)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 30 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 15)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 32 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 16)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 34 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 17)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 36 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 18)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 38 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 19)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 40 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 20)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 42 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 21)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 44 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 22)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 46 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 23)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 48 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 24)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 50 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 25)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 52 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 26)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 54 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 27)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 56 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 28)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 58 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 29)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 60 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 30)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 62 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 31)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 64 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 32)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 66 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 33)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 68 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 34)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 70 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 35)
        ' Count 72 places the last slot, 36, which points a full turn round from slot 0.
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 72 Then Call PutTeki1_1Val36_1_2_3(Kazu0, 36)


        ' Restarting at 0 makes the next call count 1, so the new round begins with slot 1 at
        ' count 2.
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) >= 72 Then
            ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 0
        End If

    End Sub
    ''' <summary>
    ''' Same retire and hit rules as the Val36_1_2_2 Move method, but with its own base angles; when
    ''' m_Back_No is 0 no branch matches, so active slots stay still yet can still hit.
    ''' </summary>
    Public Sub MoveTeki1_1Val36_1_2_3()
        Dim n As Integer
        Dim m As Integer


        For n = 0 To ch_Teki1_1_MAX
            For m = 0 To 36
                If ch_Teki1_1_Val36_1_2_3_active(n, m) = 1 Then
                    ' Only at m_Back_No 1 is the rounded-before-multiply form used, at a base of
                    ' 180 degrees, so slot 0 moves right by dx each tick.
                    If m_Back_No = 1 Then
                        ch_Teki1_1_Val36_1_2_3_x(n, m) -= ch_Teki1_1_Val36_1_2_3_dx(n, m) * CInt(Math.Cos(Math.PI + 10 * m * Math.PI / 180)) 'ˆÚ“®ˆ—
                        ch_Teki1_1_Val36_1_2_3_y(n, m) -= ch_Teki1_1_Val36_1_2_3_dy(n, m) * CInt(Math.Sin(Math.PI + 10 * m * Math.PI / 180)) 'ˆÚ“®ˆ—
                    End If
                    ' For whole numbers this equals m_Back_No >= 2, with a base of 360 degrees;
                    ' slot 0 gets Cos 1, so x falls by 16 each tick and y is unchanged.
                    If m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No >= 5 Then
                        ch_Teki1_1_Val36_1_2_3_x(n, m) -= CInt(ch_Teki1_1_Val36_1_2_3_dx(n, m) * Math.Cos(Math.PI * 2 + 10 * m * Math.PI / 180)) 'ˆÚ“®ˆ—
                        ch_Teki1_1_Val36_1_2_3_y(n, m) -= CInt(ch_Teki1_1_Val36_1_2_3_dy(n, m) * Math.Sin(Math.PI * 2 + 10 * m * Math.PI / 180)) 'ˆÚ“®ˆ—
                    End If
                    ' At 50 or more this adds a 420-degree step, the same as 60 degrees, on top of
                    ' the one above; slot 0 then moves x by minus 8 and y by minus 14 here, for a
                    ' total of minus 24 and minus 14 in one tick.
                    If m_Back_No >= 50 Then
                        ch_Teki1_1_Val36_1_2_3_x(n, m) -= CInt(ch_Teki1_1_Val36_1_2_3_dx(n, m) * Math.Cos(Math.PI / 3 * 7 + 10 * m * Math.PI / 180)) 'ˆÚ“®ˆ—
                        ch_Teki1_1_Val36_1_2_3_y(n, m) -= CInt(ch_Teki1_1_Val36_1_2_3_dy(n, m) * Math.Sin(Math.PI / 3 * 7 + 10 * m * Math.PI / 180)) 'ˆÚ“®ˆ—
                    End If
                End If

                ' Same 30-pixel margin and parking as in the Val36_1_2_2 Move method, applied to
                ' every slot whether active or not.
                If ch_Teki1_1_Val36_1_2_3_x(n, m) <= -30 Or ch_Teki1_1_Val36_1_2_3_x(n, m) >= m_Screen_Width + 30 Or ch_Teki1_1_Val36_1_2_3_y(n, m) <= -30 Or ch_Teki1_1_Val36_1_2_3_y(n, m) >= m_Screen_Height + 30 Then
                    ch_Teki1_1_Val36_1_2_3_x(n, m) = -2550
                    ch_Teki1_1_Val36_1_2_3_y(n, m) = -3550
                    ch_Teki1_1_Val36_1_2_3_dx(n, m) = 0
                    ch_Teki1_1_Val36_1_2_3_dy(n, m) = 0
                    ch_Teki1_1_Val36_1_2_3_active(n, m) = 0
                End If


                ' Same 10-to-30-pixel hit box against the player's point, skipped for parked and
                ' unspawned slots.
                If ch_Teki1_1_Val36_1_2_3_x(n, m) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If 10 <= (ch_Teki1_1_Val36_1_2_3_x(n, m) - ch_Jiki1_1_Px) And (ch_Teki1_1_Val36_1_2_3_x(n, m) - ch_Jiki1_1_Px) <= 30 Then
                            If 10 <= (ch_Teki1_1_Val36_1_2_3_y(n, m) - ch_Jiki1_1_Py) And (ch_Teki1_1_Val36_1_2_3_y(n, m) - ch_Jiki1_1_Py) <= 30 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If


            Next m
        Next n

    End Sub


    ''' <summary>
    ''' Spawns a Val36_1_2_4 projectile with the same start point and speed as the Val36_1_2_3 Put
    ''' method, writing only its own arrays.
    ''' </summary>
    Public Sub PutTeki1_1Val36_1_2_4(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        ' A slot that is still flying is not reset, so its spawn on this round is skipped.
        If ch_Teki1_1_Val36_1_2_4_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_Val36_1_2_4_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 + 50 + ch_Teki1_1_Rt1_2(Kazu0) + ch_Teki1_1_Rt1_3(Kazu0)
            ch_Teki1_1_Val36_1_2_4_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 + 20
            ch_Teki1_1_Val36_1_2_4_dx(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_2_4_dy(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_2_4_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Val36_1_2_4_active(Kazu0, Kazu1) = 1
        End If

    End Sub
    ''' <summary>
    ''' Drives PutTeki1_1Val36_1_2_4 on the same 72-call cycle, with one slot every second call.
    ''' </summary>
    Public Sub SetTeki1_1Val36_1_2_4(ByVal Kazu0 As Integer)

        ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) += 1
        ' As in the other Set methods, count 0 follows only a stored -1, since the increment comes
        ' first.
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 0 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 0)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 2 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 1)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 4 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 2)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 6 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 3)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 8 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 4)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 10 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 5)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 12 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 6)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 14 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 7)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 16 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 8)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 18 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 9)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 20 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 10)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 22 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 11)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 24 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 12)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 26 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 13)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 28 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 14)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 30 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 15)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 32 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 16)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 34 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 17)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 36 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 18)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 38 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 19)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 40 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 20)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 42 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 21)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 44 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 22)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 46 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 23)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 48 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 24)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 50 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 25)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 52 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 26)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 54 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 27)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 56 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 28)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 58 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 29)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 60 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 30)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 62 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 31)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 64 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 32)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 66 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 33)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 68 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 34)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 70 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 35)
        ' The last even count, 72, fills slot 36 and closes the ring.
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 72 Then Call PutTeki1_1Val36_1_2_4(Kazu0, 36)


        ' Using >= instead of = also pulls any counter already above 72 back to 0, so the next
        ' round starts at count 1.
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) >= 72 Then
            ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 0
        End If

    End Sub

End Class
