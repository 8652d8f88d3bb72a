' Fires a fan of bullets from a spawn point 100 right and 10 down from index 55 of ch_Teki1_1_Px
' and ch_Teki1_1_Py, and marks ch_Jiki1_1_BonBon when one overlaps the ch_Jiki1_1 box. Each set
' keeps its own parallel arrays and counter on the form and has Init, Put, Set and Move methods
' that work only on that state. Init should run before the first Set. Set and Move are then called
' once per step: Set counts steps and calls Put for slots 0 to 6, and Put records a spawn
' position, a speed and an angle taken from the ch_Jiki1_1 position at that moment. Move steps
' each bullet along that angle plus a fixed per-set turn of 160, 170, 180, 190 or 200 degrees, so
' the sets spread into a fan around the aimed line, and then retires bullets that leave the
' screen.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Called once per step. A counter drives one volley every 80 calls, putting out slots 0 to 6
    ''' at counts 2, 4, 6, 8, 10, 12 and 14.
    ''' </summary>
    Sub SetTeki1_1_55_E_Val1_1_4()

        ch_Teki1_1_55_E_Val1_1_4_cnt = ch_Teki1_1_55_E_Val1_1_4_cnt + 1
        ' Put does nothing for a slot whose bullet from the previous volley is still flying, so a
        ' volley can come out with fewer than seven bullets.
        If ch_Teki1_1_55_E_Val1_1_4_cnt = 2 Then PutTeki1_1_55_E_Val1_1_4(0)
        If ch_Teki1_1_55_E_Val1_1_4_cnt = 4 Then PutTeki1_1_55_E_Val1_1_4(1)
        If ch_Teki1_1_55_E_Val1_1_4_cnt = 6 Then PutTeki1_1_55_E_Val1_1_4(2)
        If ch_Teki1_1_55_E_Val1_1_4_cnt = 8 Then PutTeki1_1_55_E_Val1_1_4(3)
        If ch_Teki1_1_55_E_Val1_1_4_cnt = 10 Then PutTeki1_1_55_E_Val1_1_4(4)
        If ch_Teki1_1_55_E_Val1_1_4_cnt = 12 Then PutTeki1_1_55_E_Val1_1_4(5)
        If ch_Teki1_1_55_E_Val1_1_4_cnt = 14 Then PutTeki1_1_55_E_Val1_1_4(6)
        ' Because the test is >= rather than =, the counter also resets if it starts above 80.
        ' After a reset the next call gives 1, so the first bullet of each cycle comes on the
        ' second call.
        If ch_Teki1_1_55_E_Val1_1_4_cnt >= 80 Then
            ch_Teki1_1_55_E_Val1_1_4_cnt = 0
        End If

    End Sub
    ''' <summary>
    ''' Moves every active slot by its stored speed along dr plus a 200 degree turn, then retires
    ''' slots that are out of range and tests the rest against the ch_Jiki1_1 box. Put must already
    ''' have set dr, dx and dy.
    ''' </summary>
    Sub MoveTeki1_1_55_E_Val1_1_4()
        Dim j%
        For j = 0 To ch_Teki1_1_55_E_Val1_1_4_MAX
            If ch_Teki1_1_55_E_Val1_1_4_active(j) = 1 Then
                ' dr points from the target to the spawn, so adding 180 degrees aims straight back
                ' at the target. 200 degrees turns this set 20 degrees off that line. With the Put
                ' example below, dr is about -93.4, which gives 106.6 degrees: the x step is
                ' CInt(14 × -0.286) = -4 and the y step is CInt(13.42) = 13.
                ch_Teki1_1_55_E_Val1_1_4_x(j) += CInt(ch_Teki1_1_55_E_Val1_1_4_dx(j) * Math.Cos(Math.PI / 180 * 200 + ch_Teki1_1_55_E_Val1_1_4_dr(j)))
                ch_Teki1_1_55_E_Val1_1_4_y(j) += CInt(ch_Teki1_1_55_E_Val1_1_4_dy(j) * Math.Sin(Math.PI / 180 * 200 + ch_Teki1_1_55_E_Val1_1_4_dr(j)))
            End If

            ' This runs for inactive slots too. A bullet is retired once it is 30 past 0 or
            ' m_Screen_Width horizontally, or 60 past 0 or m_Screen_Height vertically.
            If ch_Teki1_1_55_E_Val1_1_4_x(j) <= -30 Or ch_Teki1_1_55_E_Val1_1_4_x(j) >= m_Screen_Width + 30 Or ch_Teki1_1_55_E_Val1_1_4_y(j) <= -60 Or ch_Teki1_1_55_E_Val1_1_4_y(j) >= m_Screen_Height + 60 Then
                ' Er5550 parks a retired slot. Its coordinates stay there until Put reuses the
                ' slot.
                ch_Teki1_1_55_E_Val1_1_4_x(j) = Er5550
                ch_Teki1_1_55_E_Val1_1_4_y(j) = Er5550
                ch_Teki1_1_55_E_Val1_1_4_dx(j) = 0
                ch_Teki1_1_55_E_Val1_1_4_dy(j) = 0
                ch_Teki1_1_55_E_Val1_1_4_active(j) = 0
            End If

            ' Init sets x to 0, so this test keeps unused slots from being hit-tested as if they
            ' sat at (0, 0).
            If ch_Teki1_1_55_E_Val1_1_4_x(j) > 0 Then
                ' The test runs while ch_Jiki1_1_Active is 1 or ch_Jiki1_1_BonBon is still 0. Once
                ' BonBon is 1 and Active is not 1, further overlaps change nothing.
                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                    ' The bullet counts as the single point (x+5, y+5), checked against a 50 by
                    ' 100 box whose corner is (ch_Jiki1_1_Px, ch_Jiki1_1_Py). For example, Px 100
                    ' and x 96 give 101, which lies inside 100 to 150.
                    If ch_Teki1_1_55_E_Val1_1_4_x(j) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_55_E_Val1_1_4_x(j) + 5 <= ch_Jiki1_1_Px + 50 Then
                        If ch_Teki1_1_55_E_Val1_1_4_y(j) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_55_E_Val1_1_4_y(j) + 5 <= ch_Jiki1_1_Py + 100 Then
                            ' Only the flag is set here. The bullet stays active and keeps moving,
                            ' so it can set the flag again on later steps.
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If

        Next j
    End Sub
    ''' <summary>
    ''' Returns every slot of this set to zero and inactive and clears its volley counter. The next
    ''' SetTeki1_1_55_E_Val1_2_0 call then counts 1, and slot 0 is placed on the call after that.
    ''' </summary>
    Sub InitTeki1_1_55_E_Val1_2_0()
        Dim j%
        For j = 0 To ch_Teki1_1_55_E_Val1_2_0_MAX
            ch_Teki1_1_55_E_Val1_2_0_x(j) = 0
            ch_Teki1_1_55_E_Val1_2_0_y(j) = 0
            ch_Teki1_1_55_E_Val1_2_0_dx(j) = 0
            ch_Teki1_1_55_E_Val1_2_0_dy(j) = 0
            ch_Teki1_1_55_E_Val1_2_0_dr(j) = 0
            ch_Teki1_1_55_E_Val1_2_0_drt(j) = 0
            ch_Teki1_1_55_E_Val1_2_0_acnt(j) = 0
            ch_Teki1_1_55_E_Val1_2_0_bonbon(j) = 0
            ch_Teki1_1_55_E_Val1_2_0_bonbon_cnt(j) = 0
            ch_Teki1_1_55_E_Val1_2_0_active(j) = 0
        Next j
        ch_Teki1_1_55_E_Val1_2_0_cnt = 0
    End Sub
    '自機を狙う弾
    Sub PutTeki1_1_55_E_Val1_2_0(ByVal Kazu1%)

        ' A slot still in flight is left alone, and Set's call for it is lost until the next
        ' 80-call cycle.
        If ch_Teki1_1_55_E_Val1_2_0_active(Kazu1) = 0 Then
            ' All five Put methods use this same offset from index 55, so every set starts from
            ' one shared point.
            ch_Teki1_1_55_E_Val1_2_0_x(Kazu1) = CInt(ch_Teki1_1_Px(55) + 10 + 90)
            ch_Teki1_1_55_E_Val1_2_0_y(Kazu1) = CInt(ch_Teki1_1_Py(55) + 10)
            ' The step length is 14 plus m_Back_No on each axis. With m_Back_No 0, a bullet moves
            ' at most 14 units per step.
            ch_Teki1_1_55_E_Val1_2_0_dx(Kazu1) = 2 * 7 + m_Back_No
            ch_Teki1_1_55_E_Val1_2_0_dy(Kazu1) = 2 * 7 + m_Back_No

            ' Gives the angle from the target centre (Px+25, Py+50) to the bullet centre (x+5,
            ' y+5). It is taken once at spawn, so the aim does not follow later target moves.
            ' Example: a spawn at (100, 10) with Px 100 and Py 300 gives Atan2(15-350, 105-125) =
            ' Atan2(-335, -20), about -93.4 degrees.
            ch_Teki1_1_55_E_Val1_2_0_dr(Kazu1) = Math.Atan2(ch_Teki1_1_55_E_Val1_2_0_y(Kazu1) + 5 - (ch_Jiki1_1_Py + 50), ch_Teki1_1_55_E_Val1_2_0_x(Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
            ch_Teki1_1_55_E_Val1_2_0_drt(Kazu1) = 0
            ch_Teki1_1_55_E_Val1_2_0_acnt(Kazu1) = 0
            ' The slot is marked active only after its position, speed and angle are stored, and
            ' the flag is what lets Move step it and blocks Put from overwriting it.
            ch_Teki1_1_55_E_Val1_2_0_active(Kazu1) = 1

        End If

    End Sub

    ''' <summary>
    ''' Same 80-call timing as SetTeki1_1_55_E_Val1_1_4. All sets fire on the same counts when their counters start together.
    ''' </summary>
    Sub SetTeki1_1_55_E_Val1_2_0()
        ch_Teki1_1_55_E_Val1_2_0_cnt = ch_Teki1_1_55_E_Val1_2_0_cnt + 1
        If ch_Teki1_1_55_E_Val1_2_0_cnt = 2 Then PutTeki1_1_55_E_Val1_2_0(0)
        If ch_Teki1_1_55_E_Val1_2_0_cnt = 4 Then PutTeki1_1_55_E_Val1_2_0(1)
        If ch_Teki1_1_55_E_Val1_2_0_cnt = 6 Then PutTeki1_1_55_E_Val1_2_0(2)
        If ch_Teki1_1_55_E_Val1_2_0_cnt = 8 Then PutTeki1_1_55_E_Val1_2_0(3)
        If ch_Teki1_1_55_E_Val1_2_0_cnt = 10 Then PutTeki1_1_55_E_Val1_2_0(4)
        If ch_Teki1_1_55_E_Val1_2_0_cnt = 12 Then PutTeki1_1_55_E_Val1_2_0(5)
        ' Put indexes the arrays directly by slot number, so this set's arrays need an upper bound
        ' of at least 6 to take slot 6.
        If ch_Teki1_1_55_E_Val1_2_0_cnt = 14 Then PutTeki1_1_55_E_Val1_2_0(6)
        If ch_Teki1_1_55_E_Val1_2_0_cnt >= 80 Then
            ch_Teki1_1_55_E_Val1_2_0_cnt = 0
        End If
    End Sub
    ''' <summary>
    ''' Follows the same steps as MoveTeki1_1_55_E_Val1_1_4, but its 180 degree turn sends each
    ''' bullet straight at the target centre as it stood at spawn.
    ''' </summary>
    Sub MoveTeki1_1_55_E_Val1_2_0()
        Dim j%
        For j = 0 To ch_Teki1_1_55_E_Val1_2_0_MAX
            If ch_Teki1_1_55_E_Val1_2_0_active(j) = 1 Then
                ' Continuing the Put example, -93.4 + 180 = 86.6 degrees, so cos is about 0.06 and
                ' sin about 0.998. With speed 14, x moves CInt(0.83) = 1 and y moves CInt(13.97) =
                ' 14 each step.
                ch_Teki1_1_55_E_Val1_2_0_x(j) += CInt(ch_Teki1_1_55_E_Val1_2_0_dx(j) * Math.Cos(Math.PI / 180 * 180 + ch_Teki1_1_55_E_Val1_2_0_dr(j)))
                ' CInt rounds each step to a whole number, so an axis component below 0.5 produces
                ' no movement on that axis.
                ch_Teki1_1_55_E_Val1_2_0_y(j) += CInt(ch_Teki1_1_55_E_Val1_2_0_dy(j) * Math.Sin(Math.PI / 180 * 180 + ch_Teki1_1_55_E_Val1_2_0_dr(j)))
            End If

            ' This test covers every slot, active or not, with a margin of 30 sideways and 60
            ' above or below the screen.
            If ch_Teki1_1_55_E_Val1_2_0_x(j) <= -30 Or ch_Teki1_1_55_E_Val1_2_0_x(j) >= m_Screen_Width + 30 Or ch_Teki1_1_55_E_Val1_2_0_y(j) <= -60 Or ch_Teki1_1_55_E_Val1_2_0_y(j) >= m_Screen_Height + 60 Then
                ch_Teki1_1_55_E_Val1_2_0_x(j) = Er5550
                ch_Teki1_1_55_E_Val1_2_0_y(j) = Er5550
                ch_Teki1_1_55_E_Val1_2_0_dx(j) = 0
                ch_Teki1_1_55_E_Val1_2_0_dy(j) = 0
                ch_Teki1_1_55_E_Val1_2_0_active(j) = 0
            End If

            If ch_Teki1_1_55_E_Val1_2_0_x(j) > 0 Then
                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                    ' Uses the same point-in-box test as the 1_4 set: (x+5, y+5) against a 50 by
                    ' 100 box.
                    If ch_Teki1_1_55_E_Val1_2_0_x(j) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_55_E_Val1_2_0_x(j) + 5 <= ch_Jiki1_1_Px + 50 Then
                        If ch_Teki1_1_55_E_Val1_2_0_y(j) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_55_E_Val1_2_0_y(j) + 5 <= ch_Jiki1_1_Py + 100 Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If

        Next j
    End Sub
    ''' <summary>
    ''' Performs the same reset as the 2_0 set, but on this set's own arrays and counter, which no
    ''' other set touches.
    ''' </summary>
    Sub InitTeki1_1_55_E_Val1_2_1()
        Dim j%
        For j = 0 To ch_Teki1_1_55_E_Val1_2_1_MAX
            ch_Teki1_1_55_E_Val1_2_1_x(j) = 0
            ch_Teki1_1_55_E_Val1_2_1_y(j) = 0
            ch_Teki1_1_55_E_Val1_2_1_dx(j) = 0
            ch_Teki1_1_55_E_Val1_2_1_dy(j) = 0
            ch_Teki1_1_55_E_Val1_2_1_dr(j) = 0
            ch_Teki1_1_55_E_Val1_2_1_drt(j) = 0
            ch_Teki1_1_55_E_Val1_2_1_acnt(j) = 0
            ch_Teki1_1_55_E_Val1_2_1_bonbon(j) = 0
            ch_Teki1_1_55_E_Val1_2_1_bonbon_cnt(j) = 0
            ch_Teki1_1_55_E_Val1_2_1_active(j) = 0
        Next j
        ch_Teki1_1_55_E_Val1_2_1_cnt = 0
    End Sub
    '自機を狙う弾
    Sub PutTeki1_1_55_E_Val1_2_1(ByVal Kazu1%)

        If ch_Teki1_1_55_E_Val1_2_1_active(Kazu1) = 0 Then
            ch_Teki1_1_55_E_Val1_2_1_x(Kazu1) = CInt(ch_Teki1_1_Px(55) + 10 + 90)
            ch_Teki1_1_55_E_Val1_2_1_y(Kazu1) = CInt(ch_Teki1_1_Py(55) + 10)
            ch_Teki1_1_55_E_Val1_2_1_dx(Kazu1) = 2 * 7 + m_Back_No
            ch_Teki1_1_55_E_Val1_2_1_dy(Kazu1) = 2 * 7 + m_Back_No

            ' Uses the same aim formula as the 2_0 set. The per-set turn is added later in Move,
            ' not stored in dr.
            ch_Teki1_1_55_E_Val1_2_1_dr(Kazu1) = Math.Atan2(ch_Teki1_1_55_E_Val1_2_1_y(Kazu1) + 5 - (ch_Jiki1_1_Py + 50), ch_Teki1_1_55_E_Val1_2_1_x(Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
            ch_Teki1_1_55_E_Val1_2_1_drt(Kazu1) = 0
            ch_Teki1_1_55_E_Val1_2_1_acnt(Kazu1) = 0
            ch_Teki1_1_55_E_Val1_2_1_active(Kazu1) = 1

        End If

    End Sub

    ''' <summary>
    ''' Follows the shared schedule: slots 0 to 6 on counts 2 to 14, then a pause until the counter
    ''' reaches 80 and resets.
    ''' </summary>
    Sub SetTeki1_1_55_E_Val1_2_1()
        ch_Teki1_1_55_E_Val1_2_1_cnt = ch_Teki1_1_55_E_Val1_2_1_cnt + 1
        If ch_Teki1_1_55_E_Val1_2_1_cnt = 2 Then PutTeki1_1_55_E_Val1_2_1(0)
        If ch_Teki1_1_55_E_Val1_2_1_cnt = 4 Then PutTeki1_1_55_E_Val1_2_1(1)
        If ch_Teki1_1_55_E_Val1_2_1_cnt = 6 Then PutTeki1_1_55_E_Val1_2_1(2)
        If ch_Teki1_1_55_E_Val1_2_1_cnt = 8 Then PutTeki1_1_55_E_Val1_2_1(3)
        If ch_Teki1_1_55_E_Val1_2_1_cnt = 10 Then PutTeki1_1_55_E_Val1_2_1(4)
        If ch_Teki1_1_55_E_Val1_2_1_cnt = 12 Then PutTeki1_1_55_E_Val1_2_1(5)
        If ch_Teki1_1_55_E_Val1_2_1_cnt = 14 Then PutTeki1_1_55_E_Val1_2_1(6)
        If ch_Teki1_1_55_E_Val1_2_1_cnt >= 80 Then
            ch_Teki1_1_55_E_Val1_2_1_cnt = 0
        End If
    End Sub
    ''' <summary>
    ''' The 170 degree turn puts this set 10 degrees below the aimed angle.
    ''' </summary>
    Sub MoveTeki1_1_55_E_Val1_2_1()
        Dim j%
        For j = 0 To ch_Teki1_1_55_E_Val1_2_1_MAX
            If ch_Teki1_1_55_E_Val1_2_1_active(j) = 1 Then
                ' With the Put example's dr, the heading is 76.6 degrees: the x step is CInt(14 ×
                ' 0.232) = CInt(3.24) = 3 and the y step is CInt(13.62) = 14.
                ch_Teki1_1_55_E_Val1_2_1_x(j) += CInt(ch_Teki1_1_55_E_Val1_2_1_dx(j) * Math.Cos(Math.PI / 180 * 170 + ch_Teki1_1_55_E_Val1_2_1_dr(j)))
                ch_Teki1_1_55_E_Val1_2_1_y(j) += CInt(ch_Teki1_1_55_E_Val1_2_1_dy(j) * Math.Sin(Math.PI / 180 * 170 + ch_Teki1_1_55_E_Val1_2_1_dr(j)))
            End If

            If ch_Teki1_1_55_E_Val1_2_1_x(j) <= -30 Or ch_Teki1_1_55_E_Val1_2_1_x(j) >= m_Screen_Width + 30 Or ch_Teki1_1_55_E_Val1_2_1_y(j) <= -60 Or ch_Teki1_1_55_E_Val1_2_1_y(j) >= m_Screen_Height + 60 Then
                ch_Teki1_1_55_E_Val1_2_1_x(j) = Er5550
                ch_Teki1_1_55_E_Val1_2_1_y(j) = Er5550
                ch_Teki1_1_55_E_Val1_2_1_dx(j) = 0
                ch_Teki1_1_55_E_Val1_2_1_dy(j) = 0
                ch_Teki1_1_55_E_Val1_2_1_active(j) = 0
            End If

            If ch_Teki1_1_55_E_Val1_2_1_x(j) > 0 Then
                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                    If ch_Teki1_1_55_E_Val1_2_1_x(j) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_55_E_Val1_2_1_x(j) + 5 <= ch_Jiki1_1_Px + 50 Then
                        If ch_Teki1_1_55_E_Val1_2_1_y(j) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_55_E_Val1_2_1_y(j) + 5 <= ch_Jiki1_1_Py + 100 Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If

        Next j
    End Sub
    ''' <summary>
    ''' Clears the 2_2 set's slots and counter in the same way as the other Init methods.
    ''' </summary>
    Sub InitTeki1_1_55_E_Val1_2_2()
        Dim j%
        For j = 0 To ch_Teki1_1_55_E_Val1_2_2_MAX
            ch_Teki1_1_55_E_Val1_2_2_x(j) = 0
            ch_Teki1_1_55_E_Val1_2_2_y(j) = 0
            ch_Teki1_1_55_E_Val1_2_2_dx(j) = 0
            ch_Teki1_1_55_E_Val1_2_2_dy(j) = 0
            ch_Teki1_1_55_E_Val1_2_2_dr(j) = 0
            ch_Teki1_1_55_E_Val1_2_2_drt(j) = 0
            ch_Teki1_1_55_E_Val1_2_2_acnt(j) = 0
            ch_Teki1_1_55_E_Val1_2_2_bonbon(j) = 0
            ch_Teki1_1_55_E_Val1_2_2_bonbon_cnt(j) = 0
            ch_Teki1_1_55_E_Val1_2_2_active(j) = 0
        Next j
        ch_Teki1_1_55_E_Val1_2_2_cnt = 0
    End Sub
    '自機を狙う弾
    Sub PutTeki1_1_55_E_Val1_2_2(ByVal Kazu1%)

        If ch_Teki1_1_55_E_Val1_2_2_active(Kazu1) = 0 Then
            ch_Teki1_1_55_E_Val1_2_2_x(Kazu1) = CInt(ch_Teki1_1_Px(55) + 10 + 90)
            ch_Teki1_1_55_E_Val1_2_2_y(Kazu1) = CInt(ch_Teki1_1_Py(55) + 10)
            ch_Teki1_1_55_E_Val1_2_2_dx(Kazu1) = 2 * 7 + m_Back_No
            ch_Teki1_1_55_E_Val1_2_2_dy(Kazu1) = 2 * 7 + m_Back_No

            ch_Teki1_1_55_E_Val1_2_2_dr(Kazu1) = Math.Atan2(ch_Teki1_1_55_E_Val1_2_2_y(Kazu1) + 5 - (ch_Jiki1_1_Py + 50), ch_Teki1_1_55_E_Val1_2_2_x(Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
            ch_Teki1_1_55_E_Val1_2_2_drt(Kazu1) = 0
            ch_Teki1_1_55_E_Val1_2_2_acnt(Kazu1) = 0
            ch_Teki1_1_55_E_Val1_2_2_active(Kazu1) = 1

        End If

    End Sub

    Sub SetTeki1_1_55_E_Val1_2_2()
        ch_Teki1_1_55_E_Val1_2_2_cnt = ch_Teki1_1_55_E_Val1_2_2_cnt + 1
        If ch_Teki1_1_55_E_Val1_2_2_cnt = 2 Then PutTeki1_1_55_E_Val1_2_2(0)
        If ch_Teki1_1_55_E_Val1_2_2_cnt = 4 Then PutTeki1_1_55_E_Val1_2_2(1)
        If ch_Teki1_1_55_E_Val1_2_2_cnt = 6 Then PutTeki1_1_55_E_Val1_2_2(2)
        If ch_Teki1_1_55_E_Val1_2_2_cnt = 8 Then PutTeki1_1_55_E_Val1_2_2(3)
        If ch_Teki1_1_55_E_Val1_2_2_cnt = 10 Then PutTeki1_1_55_E_Val1_2_2(4)
        If ch_Teki1_1_55_E_Val1_2_2_cnt = 12 Then PutTeki1_1_55_E_Val1_2_2(5)
        If ch_Teki1_1_55_E_Val1_2_2_cnt = 14 Then PutTeki1_1_55_E_Val1_2_2(6)
        If ch_Teki1_1_55_E_Val1_2_2_cnt >= 80 Then
            ch_Teki1_1_55_E_Val1_2_2_cnt = 0
        End If
    End Sub
    ''' <summary>
    ''' The 190 degree turn is 10 above the aimed angle, mirroring the 170 set about the aimed line.
    ''' </summary>
    Sub MoveTeki1_1_55_E_Val1_2_2()
        Dim j%
        For j = 0 To ch_Teki1_1_55_E_Val1_2_2_MAX
            If ch_Teki1_1_55_E_Val1_2_2_active(j) = 1 Then
                ' With the Put example's dr, the heading is 96.6 degrees: the x step is CInt(14 ×
                ' -0.115) = CInt(-1.61) = -2 and the y step is CInt(13.91) = 14.
                ch_Teki1_1_55_E_Val1_2_2_x(j) += CInt(ch_Teki1_1_55_E_Val1_2_2_dx(j) * Math.Cos(Math.PI / 180 * 190 + ch_Teki1_1_55_E_Val1_2_2_dr(j)))
                ch_Teki1_1_55_E_Val1_2_2_y(j) += CInt(ch_Teki1_1_55_E_Val1_2_2_dy(j) * Math.Sin(Math.PI / 180 * 190 + ch_Teki1_1_55_E_Val1_2_2_dr(j)))
            End If

            If ch_Teki1_1_55_E_Val1_2_2_x(j) <= -30 Or ch_Teki1_1_55_E_Val1_2_2_x(j) >= m_Screen_Width + 30 Or ch_Teki1_1_55_E_Val1_2_2_y(j) <= -60 Or ch_Teki1_1_55_E_Val1_2_2_y(j) >= m_Screen_Height + 60 Then
                ch_Teki1_1_55_E_Val1_2_2_x(j) = Er5550
                ch_Teki1_1_55_E_Val1_2_2_y(j) = Er5550
                ch_Teki1_1_55_E_Val1_2_2_dx(j) = 0
                ch_Teki1_1_55_E_Val1_2_2_dy(j) = 0
                ch_Teki1_1_55_E_Val1_2_2_active(j) = 0
            End If

            If ch_Teki1_1_55_E_Val1_2_2_x(j) > 0 Then
                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                    If ch_Teki1_1_55_E_Val1_2_2_x(j) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_55_E_Val1_2_2_x(j) + 5 <= ch_Jiki1_1_Px + 50 Then
                        If ch_Teki1_1_55_E_Val1_2_2_y(j) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_55_E_Val1_2_2_y(j) + 5 <= ch_Jiki1_1_Py + 100 Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If

        Next j
    End Sub
    ''' <summary>
    ''' Clears the 2_3 set's slots and counter in the same way as the other Init methods.
    ''' </summary>
    Sub InitTeki1_1_55_E_Val1_2_3()
        Dim j%
        For j = 0 To ch_Teki1_1_55_E_Val1_2_3_MAX
            ch_Teki1_1_55_E_Val1_2_3_x(j) = 0
            ch_Teki1_1_55_E_Val1_2_3_y(j) = 0
            ch_Teki1_1_55_E_Val1_2_3_dx(j) = 0
            ch_Teki1_1_55_E_Val1_2_3_dy(j) = 0
            ch_Teki1_1_55_E_Val1_2_3_dr(j) = 0
            ch_Teki1_1_55_E_Val1_2_3_drt(j) = 0
            ch_Teki1_1_55_E_Val1_2_3_acnt(j) = 0
            ch_Teki1_1_55_E_Val1_2_3_bonbon(j) = 0
            ch_Teki1_1_55_E_Val1_2_3_bonbon_cnt(j) = 0
            ch_Teki1_1_55_E_Val1_2_3_active(j) = 0
        Next j
        ch_Teki1_1_55_E_Val1_2_3_cnt = 0
    End Sub
    '自機を狙う弾
    Sub PutTeki1_1_55_E_Val1_2_3(ByVal Kazu1%)

        If ch_Teki1_1_55_E_Val1_2_3_active(Kazu1) = 0 Then
            ch_Teki1_1_55_E_Val1_2_3_x(Kazu1) = CInt(ch_Teki1_1_Px(55) + 10 + 90)
            ch_Teki1_1_55_E_Val1_2_3_y(Kazu1) = CInt(ch_Teki1_1_Py(55) + 10)
            ch_Teki1_1_55_E_Val1_2_3_dx(Kazu1) = 2 * 7 + m_Back_No
            ch_Teki1_1_55_E_Val1_2_3_dy(Kazu1) = 2 * 7 + m_Back_No

            ch_Teki1_1_55_E_Val1_2_3_dr(Kazu1) = Math.Atan2(ch_Teki1_1_55_E_Val1_2_3_y(Kazu1) + 5 - (ch_Jiki1_1_Py + 50), ch_Teki1_1_55_E_Val1_2_3_x(Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
            ch_Teki1_1_55_E_Val1_2_3_drt(Kazu1) = 0
            ch_Teki1_1_55_E_Val1_2_3_acnt(Kazu1) = 0
            ch_Teki1_1_55_E_Val1_2_3_active(Kazu1) = 1

        End If

    End Sub

    ''' <summary>
    ''' The counter is independent of the other sets, so this set keeps the same volley timing as
    ''' the others only if all of them were initialised together.
    ''' </summary>
    Sub SetTeki1_1_55_E_Val1_2_3()
        ch_Teki1_1_55_E_Val1_2_3_cnt = ch_Teki1_1_55_E_Val1_2_3_cnt + 1
        If ch_Teki1_1_55_E_Val1_2_3_cnt = 2 Then PutTeki1_1_55_E_Val1_2_3(0)
        If ch_Teki1_1_55_E_Val1_2_3_cnt = 4 Then PutTeki1_1_55_E_Val1_2_3(1)
        If ch_Teki1_1_55_E_Val1_2_3_cnt = 6 Then PutTeki1_1_55_E_Val1_2_3(2)
        If ch_Teki1_1_55_E_Val1_2_3_cnt = 8 Then PutTeki1_1_55_E_Val1_2_3(3)
        If ch_Teki1_1_55_E_Val1_2_3_cnt = 10 Then PutTeki1_1_55_E_Val1_2_3(4)
        If ch_Teki1_1_55_E_Val1_2_3_cnt = 12 Then PutTeki1_1_55_E_Val1_2_3(5)
        If ch_Teki1_1_55_E_Val1_2_3_cnt = 14 Then PutTeki1_1_55_E_Val1_2_3(6)
        If ch_Teki1_1_55_E_Val1_2_3_cnt >= 80 Then
            ch_Teki1_1_55_E_Val1_2_3_cnt = 0
        End If
    End Sub
    ''' <summary>
    ''' The 160 degree turn is 20 below the aimed angle, the opposite edge of the fan from the 1_4
    ''' set's 200.
    ''' </summary>
    Sub MoveTeki1_1_55_E_Val1_2_3()
        Dim j%
        For j = 0 To ch_Teki1_1_55_E_Val1_2_3_MAX
            If ch_Teki1_1_55_E_Val1_2_3_active(j) = 1 Then
                ' With the Put example's dr, the heading is 66.6 degrees: the x step is CInt(14 ×
                ' 0.397) = CInt(5.56) = 6 and the y step is CInt(12.85) = 13.
                ch_Teki1_1_55_E_Val1_2_3_x(j) += CInt(ch_Teki1_1_55_E_Val1_2_3_dx(j) * Math.Cos(Math.PI / 180 * 160 + ch_Teki1_1_55_E_Val1_2_3_dr(j)))
                ch_Teki1_1_55_E_Val1_2_3_y(j) += CInt(ch_Teki1_1_55_E_Val1_2_3_dy(j) * Math.Sin(Math.PI / 180 * 160 + ch_Teki1_1_55_E_Val1_2_3_dr(j)))
            End If

            If ch_Teki1_1_55_E_Val1_2_3_x(j) <= -30 Or ch_Teki1_1_55_E_Val1_2_3_x(j) >= m_Screen_Width + 30 Or ch_Teki1_1_55_E_Val1_2_3_y(j) <= -60 Or ch_Teki1_1_55_E_Val1_2_3_y(j) >= m_Screen_Height + 60 Then
                ch_Teki1_1_55_E_Val1_2_3_x(j) = Er5550
                ch_Teki1_1_55_E_Val1_2_3_y(j) = Er5550
                ch_Teki1_1_55_E_Val1_2_3_dx(j) = 0
                ch_Teki1_1_55_E_Val1_2_3_dy(j) = 0
                ch_Teki1_1_55_E_Val1_2_3_active(j) = 0
            End If

            If ch_Teki1_1_55_E_Val1_2_3_x(j) > 0 Then
                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                    If ch_Teki1_1_55_E_Val1_2_3_x(j) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_55_E_Val1_2_3_x(j) + 5 <= ch_Jiki1_1_Px + 50 Then
                        If ch_Teki1_1_55_E_Val1_2_3_y(j) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_55_E_Val1_2_3_y(j) + 5 <= ch_Jiki1_1_Py + 100 Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If

        Next j
    End Sub
    ''' <summary>
    ''' Resets the 2_4 set's arrays and counter, which are laid out like those of the other sets.
    ''' </summary>
    Sub InitTeki1_1_55_E_Val1_2_4()
        Dim j%
        For j = 0 To ch_Teki1_1_55_E_Val1_2_4_MAX
            ch_Teki1_1_55_E_Val1_2_4_x(j) = 0
            ch_Teki1_1_55_E_Val1_2_4_y(j) = 0
            ch_Teki1_1_55_E_Val1_2_4_dx(j) = 0
            ch_Teki1_1_55_E_Val1_2_4_dy(j) = 0
            ch_Teki1_1_55_E_Val1_2_4_dr(j) = 0
            ch_Teki1_1_55_E_Val1_2_4_drt(j) = 0
            ch_Teki1_1_55_E_Val1_2_4_acnt(j) = 0
            ch_Teki1_1_55_E_Val1_2_4_bonbon(j) = 0
            ch_Teki1_1_55_E_Val1_2_4_bonbon_cnt(j) = 0
            ch_Teki1_1_55_E_Val1_2_4_active(j) = 0
        Next j
        ch_Teki1_1_55_E_Val1_2_4_cnt = 0
    End Sub
    '自機を狙う弾
    Sub PutTeki1_1_55_E_Val1_2_4(ByVal Kazu1%)

        ' Uses the same spawn point, speed and aim formula as the other Put methods, and also
        ' skips a slot that is still active.
        If ch_Teki1_1_55_E_Val1_2_4_active(Kazu1) = 0 Then
            ch_Teki1_1_55_E_Val1_2_4_x(Kazu1) = CInt(ch_Teki1_1_Px(55) + 10 + 90)
            ch_Teki1_1_55_E_Val1_2_4_y(Kazu1) = CInt(ch_Teki1_1_Py(55) + 10)
            ch_Teki1_1_55_E_Val1_2_4_dx(Kazu1) = 2 * 7 + m_Back_No
            ch_Teki1_1_55_E_Val1_2_4_dy(Kazu1) = 2 * 7 + m_Back_No

            ' As in the other sets, dr is measured from the target centre to the spawn point, so a
            ' 180 degree turn is needed to head toward the target.
            ch_Teki1_1_55_E_Val1_2_4_dr(Kazu1) = Math.Atan2(ch_Teki1_1_55_E_Val1_2_4_y(Kazu1) + 5 - (ch_Jiki1_1_Py + 50), ch_Teki1_1_55_E_Val1_2_4_x(Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
            ch_Teki1_1_55_E_Val1_2_4_drt(Kazu1) = 0
            ch_Teki1_1_55_E_Val1_2_4_acnt(Kazu1) = 0
            ch_Teki1_1_55_E_Val1_2_4_active(Kazu1) = 1

        End If

    End Sub

End Class
