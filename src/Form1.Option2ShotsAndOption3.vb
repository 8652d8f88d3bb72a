' Runs per-tick logic for the player's option shots and for a circling option.
' MoveJiki1_1_Op1_2Shot1_1 places up to ten shots from a step counter and moves each active one.
' It retires shots that reach Py -100 and tests each shot against enemies and several enemy bullet
' arrays. A hit only raises flags (BonBon, Stb, bonbon) and does not remove the enemy.
' MoveJiki1_1_Op1_3 derives the option's position from m_GameTime and the player position, moving
' through follow, slide, hold and circle phases. PutJiki1_1_Op1_3Shot1_1 arms one shot slot at the
' option's current position, so it uses whatever MoveJiki1_1_Op1_3 last wrote.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each call advances every active shot by one step, so one call is one frame of movement and
    ''' collision for all ten slots.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_2Shot1_1()
        ' Spawning runs only while the Py_Ft gate is exactly 1000; the movement and hit tests
        ' below run whatever its value.
        If ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 1000 Then
            ' Only multiples of 3 from 0 to 27 map to a slot, with slot = St / 3; for example, St
            ' 12 places slot 4, and any other value spawns nothing.
            If ch_Jiki1_1_Op1_2_Shot1_1_Py_St = 0 Then Call PutJiki1_1_Op1_2Shot1_1(0)
            If ch_Jiki1_1_Op1_2_Shot1_1_Py_St = 3 Then Call PutJiki1_1_Op1_2Shot1_1(1)
            If ch_Jiki1_1_Op1_2_Shot1_1_Py_St = 6 Then Call PutJiki1_1_Op1_2Shot1_1(2)
            If ch_Jiki1_1_Op1_2_Shot1_1_Py_St = 9 Then Call PutJiki1_1_Op1_2Shot1_1(3)
            If ch_Jiki1_1_Op1_2_Shot1_1_Py_St = 12 Then Call PutJiki1_1_Op1_2Shot1_1(4)
            If ch_Jiki1_1_Op1_2_Shot1_1_Py_St = 15 Then Call PutJiki1_1_Op1_2Shot1_1(5)
            If ch_Jiki1_1_Op1_2_Shot1_1_Py_St = 18 Then Call PutJiki1_1_Op1_2Shot1_1(6)
            If ch_Jiki1_1_Op1_2_Shot1_1_Py_St = 21 Then Call PutJiki1_1_Op1_2Shot1_1(7)
            If ch_Jiki1_1_Op1_2_Shot1_1_Py_St = 24 Then Call PutJiki1_1_Op1_2Shot1_1(8)
            If ch_Jiki1_1_Op1_2_Shot1_1_Py_St = 27 Then Call PutJiki1_1_Op1_2Shot1_1(9)
            ' Reaching 27 spawns slot 9 and clears the counter in the same call, so 27 never
            ' survives a call; a value above 27 is also cleared, without spawning.
            If ch_Jiki1_1_Op1_2_Shot1_1_Py_St >= 27 Then ch_Jiki1_1_Op1_2_Shot1_1_Py_St = 0
        End If
        ' Declared at method level so that both 37-slot ring loops below reuse it; each For
        ' restarts it at 0.
        Dim m_i36 As Integer
        For i_Op1_2_Shot1_1 As Integer = 0 To 9
            If ch_Jiki1_1_Op1_2_Shot1_1_Active(i_Op1_2_Shot1_1) <> 0 Then
                ' Dy is kept between calls. For numbers 7 and 13 it drops by 2 each call, so the
                ' shot speeds up: from Dy -4 the next steps are -6 and then -8.
                If ch_Jiki1_1_Op1_2_Shot1_1_No = 7 Or ch_Jiki1_1_Op1_2_Shot1_1_No = 13 Then
                    ch_Jiki1_1_Op1_2_Shot1_1_Dx(i_Op1_2_Shot1_1) = 0
                    ch_Jiki1_1_Op1_2_Shot1_1_Dy(i_Op1_2_Shot1_1) += -2
                Else
                    ch_Jiki1_1_Op1_2_Shot1_1_Dx(i_Op1_2_Shot1_1) = 0
                    ' Every other shot number moves at a fixed 30 per call toward smaller Py. Dx
                    ' is zeroed in both branches, so shots never drift sideways.
                    ch_Jiki1_1_Op1_2_Shot1_1_Dy(i_Op1_2_Shot1_1) = -30
                End If

                ' The shot moves before the off-screen and hit tests, so every test uses this
                ' frame's position.
                ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) += ch_Jiki1_1_Op1_2_Shot1_1_Dx(i_Op1_2_Shot1_1)
                ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) += ch_Jiki1_1_Op1_2_Shot1_1_Dy(i_Op1_2_Shot1_1)
                ' Trace at -30 per call: a shot at Py 60 goes to 30, 0, -30, -60, -90 and then
                ' -120, so it is retired on the sixth call.
                If ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) <= -100 Then
                    ' The slot is parked at Er5550 and deactivated, but the hit loops below still
                    ' run for it in this same call, now using the parked coordinates.
                    ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) = Er5550
                    ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) = Er5550
                    ch_Jiki1_1_Op1_2_Shot1_1_Active(i_Op1_2_Shot1_1) = 0
                End If
                ' Each enemy from 0 to ch_Teki1_1_MAX is tested twice: first a proximity box for
                ' indices 56 and up, then the hit box for every index.
                For i_Teki1_1 As Integer = 0 To ch_Teki1_1_MAX
                    If i_Teki1_1 >= 56 And i_Teki1_1 <= ch_Teki1_1_MAX Then
                        ' For an enemy at Px 200, Py 300 (Py at least 190), a shot with Px 170 to
                        ' 230 and Py 270 to 360 falls in this box.
                        If ch_Teki1_1_Py(i_Teki1_1) >= 190 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_Px(i_Teki1_1) And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) <= ch_Teki1_1_Px(i_Teki1_1) + 30 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_Py(i_Teki1_1) And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) <= ch_Teki1_1_Py(i_Teki1_1) + 60 Then
                            ' The proximity match only flags the enemy; the shot stays active and
                            ' keeps moving.
                            ch_Teki1_1_BonBon(i_Teki1_1) = 1
                        End If
                    End If
                    ' This condition is always true inside the loop. 10 serves as the
                    ' shot height: an enemy at Py 200 is hit by a shot with Py 190 to 240.
                    ' Horizontally the shot Px must be within 30 of the enemy Px on either side.
                    If i_Teki1_1 >= 0 And i_Teki1_1 <= ch_Teki1_1_MAX Then
                        If ch_Teki1_1_Py(i_Teki1_1) >= -120 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_Px(i_Teki1_1) And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) <= ch_Teki1_1_Px(i_Teki1_1) + 30 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) + 10 >= ch_Teki1_1_Py(i_Teki1_1) And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) <= ch_Teki1_1_Py(i_Teki1_1) + 40 Then
                            ' A hit clears Active but does not move the shot. The enemy loop keeps
                            ' going, so one shot can set Stb for several enemies in the same call.
                            ch_Jiki1_1_Op1_2_Shot1_1_Active(i_Op1_2_Shot1_1) = 0
                            ' Stb is indexed by shot slot and enemy, so it records which enemy
                            ' each slot struck. It is only ever set to 1 here, never cleared.
                            ch_Jiki1_1_Op1_2_Shot1_1_Stb(i_Op1_2_Shot1_1, i_Teki1_1) = 1
                        End If
                    End If
                Next i_Teki1_1
                ' The bullet groups use index 0 to ch_Teki1_1_MAX for the owning enemy and a small
                ' inner index for the bullet slot; this group has five slots, 0 to 4.
                For i_Teki1_1_M_Val1_1_0_x As Integer = 0 To ch_Teki1_1_MAX
                    For i_Teki1_1_M_Val1_1_0 As Integer = 0 To 4
                        ' Bullets above row m_Screen_Height - 500 are skipped. Subtracting 10 from
                        ' the bullet x widens the box on the right: with shot Px 100, a bullet x
                        ' from 70 to 140 counts, and y from shot Py - 40 to Py + 30.
                        If ch_Teki1_1_M_Val1_1_0_y(i_Teki1_1_M_Val1_1_0_x, i_Teki1_1_M_Val1_1_0) >= m_Screen_Height - 500 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_M_Val1_1_0_x(i_Teki1_1_M_Val1_1_0_x, i_Teki1_1_M_Val1_1_0) - 10 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) <= ch_Teki1_1_M_Val1_1_0_x(i_Teki1_1_M_Val1_1_0_x, i_Teki1_1_M_Val1_1_0) + 30 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_M_Val1_1_0_y(i_Teki1_1_M_Val1_1_0_x, i_Teki1_1_M_Val1_1_0) And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) <= ch_Teki1_1_M_Val1_1_0_y(i_Teki1_1_M_Val1_1_0_x, i_Teki1_1_M_Val1_1_0) + 40 Then
                            ' Bullet hits only mark the bullet's bonbon flag; the shot is neither
                            ' deactivated nor moved.
                            ch_Teki1_1_M_Val1_1_0_bonbon(i_Teki1_1_M_Val1_1_0_x, i_Teki1_1_M_Val1_1_0) = 1
                        End If
                    Next i_Teki1_1_M_Val1_1_0
                Next i_Teki1_1_M_Val1_1_0_x
                ' This group has six bullet slots per enemy (0 to 5) and uses the same box as the
                ' five-slot group above.
                For i_Teki1_1_M_Val1_1_1_x As Integer = 0 To ch_Teki1_1_MAX
                    For i_Teki1_1_M_Val1_1_1 As Integer = 0 To 5
                        If ch_Teki1_1_M_Val1_1_1_y(i_Teki1_1_M_Val1_1_1_x, i_Teki1_1_M_Val1_1_1) >= m_Screen_Height - 500 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_M_Val1_1_1_x(i_Teki1_1_M_Val1_1_1_x, i_Teki1_1_M_Val1_1_1) - 10 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) <= ch_Teki1_1_M_Val1_1_1_x(i_Teki1_1_M_Val1_1_1_x, i_Teki1_1_M_Val1_1_1) + 30 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_M_Val1_1_1_y(i_Teki1_1_M_Val1_1_1_x, i_Teki1_1_M_Val1_1_1) And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) <= ch_Teki1_1_M_Val1_1_1_y(i_Teki1_1_M_Val1_1_1_x, i_Teki1_1_M_Val1_1_1) + 40 Then
                            ch_Teki1_1_M_Val1_1_1_bonbon(i_Teki1_1_M_Val1_1_1_x, i_Teki1_1_M_Val1_1_1) = 1
                        End If
                    Next i_Teki1_1_M_Val1_1_1
                Next i_Teki1_1_M_Val1_1_1_x
                ' The E_Val groups use a narrower box than the M_Val groups because of the +5 on
                ' both bounds.
                For i_Teki1_1_E_Val1_1_0_x As Integer = 0 To ch_Teki1_1_MAX
                    For i_Teki1_1_E_Val1_1_0 As Integer = 0 To 5
                        ' For a shot at Px 100, Py 100, a bullet with x from 95 to 125 and y from
                        ' 95 to 125 counts; that window is 30 wide where the M_Val window is 70.
                        If ch_Teki1_1_E_Val1_1_0_y(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_0) >= m_Screen_Height - 500 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_E_Val1_1_0_x(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_0) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) <= ch_Teki1_1_E_Val1_1_0_x(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_0) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_E_Val1_1_0_y(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_0) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) <= ch_Teki1_1_E_Val1_1_0_y(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_0) + 5 Then
                            ch_Teki1_1_E_Val1_1_0_bonbon(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_0) = 1
                        End If
                    Next i_Teki1_1_E_Val1_1_0
                    ' The arrays for groups 1 to 4 are also indexed by the outer E_Val1_1_0_x
                    ' variable, so these loops share one pass over the enemies and each scans its
                    ' own six slots.
                    For i_Teki1_1_E_Val1_1_1 As Integer = 0 To 5
                        If ch_Teki1_1_E_Val1_1_1_y(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_1) >= m_Screen_Height - 500 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_E_Val1_1_1_x(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_1) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) <= ch_Teki1_1_E_Val1_1_1_x(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_1) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_E_Val1_1_1_y(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_1) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) <= ch_Teki1_1_E_Val1_1_1_y(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_1) + 5 Then
                            ch_Teki1_1_E_Val1_1_1_bonbon(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_1) = 1
                        End If
                    Next i_Teki1_1_E_Val1_1_1
                    ' Group 2 uses the same narrow +5 window as groups 0 and 1.
                    For i_Teki1_1_E_Val1_1_2 As Integer = 0 To 5
                        If ch_Teki1_1_E_Val1_1_2_y(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_2) >= m_Screen_Height - 500 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_E_Val1_1_2_x(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_2) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) <= ch_Teki1_1_E_Val1_1_2_x(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_2) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_E_Val1_1_2_y(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_2) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) <= ch_Teki1_1_E_Val1_1_2_y(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_2) + 5 Then
                            ch_Teki1_1_E_Val1_1_2_bonbon(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_2) = 1
                        End If
                    Next i_Teki1_1_E_Val1_1_2
                    ' Group 3 uses the same window, and like the other E_Val checks it only sets a
                    ' flag.
                    For i_Teki1_1_E_Val1_1_3 As Integer = 0 To 5
                        If ch_Teki1_1_E_Val1_1_3_y(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_3) >= m_Screen_Height - 500 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_E_Val1_1_3_x(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_3) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) <= ch_Teki1_1_E_Val1_1_3_x(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_3) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_E_Val1_1_3_y(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_3) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) <= ch_Teki1_1_E_Val1_1_3_y(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_3) + 5 Then
                            ch_Teki1_1_E_Val1_1_3_bonbon(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_3) = 1
                        End If
                    Next i_Teki1_1_E_Val1_1_3
                    ' Group 4 is the last E_Val group; its six slots are checked like the rest.
                    For i_Teki1_1_E_Val1_1_4 As Integer = 0 To 5
                        If ch_Teki1_1_E_Val1_1_4_y(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_4) >= m_Screen_Height - 500 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_E_Val1_1_4_x(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_4) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) <= ch_Teki1_1_E_Val1_1_4_x(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_4) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_E_Val1_1_4_y(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_4) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) <= ch_Teki1_1_E_Val1_1_4_y(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_4) + 5 Then
                            ch_Teki1_1_E_Val1_1_4_bonbon(i_Teki1_1_E_Val1_1_0_x, i_Teki1_1_E_Val1_1_4) = 1
                        End If
                    Next i_Teki1_1_E_Val1_1_4
                Next i_Teki1_1_E_Val1_1_0_x
                ' Each Val36 ring array holds 37 slots (0 to 36) per enemy, and each slot is
                ' tested with the same narrow +5 window as the E_Val bullets.
                For i_Teki1_1_Val36_1_1_1_x As Integer = 0 To ch_Teki1_1_MAX
                    For m_i36 = 0 To 36
                        If ch_Teki1_1_Val36_1_1_1_y(i_Teki1_1_Val36_1_1_1_x, m_i36) >= m_Screen_Height - 500 And _
                                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_1_1_x(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 And _
                                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) <= ch_Teki1_1_Val36_1_1_1_x(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 And _
                                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_1_1_y(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 And _
                                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) <= ch_Teki1_1_Val36_1_1_1_y(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 Then
                            ch_Teki1_1_Val36_1_1_1_bonbon(i_Teki1_1_Val36_1_1_1_x, m_i36) = 1
                        End If
                        ' Only enemy index 55 has its _2, _3 and _4 ring arrays tested; every
                        ' other index checks ring _1 alone.
                        If i_Teki1_1_Val36_1_1_1_x = 55 Then
                            If ch_Teki1_1_Val36_1_1_2_y(i_Teki1_1_Val36_1_1_1_x, m_i36) >= m_Screen_Height - 500 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_1_2_x(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) <= ch_Teki1_1_Val36_1_1_2_x(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_1_2_y(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) <= ch_Teki1_1_Val36_1_1_2_y(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 Then
                                ch_Teki1_1_Val36_1_1_2_bonbon(i_Teki1_1_Val36_1_1_1_x, m_i36) = 1
                            End If
                            If ch_Teki1_1_Val36_1_1_3_y(i_Teki1_1_Val36_1_1_1_x, m_i36) >= m_Screen_Height - 500 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_1_3_x(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) <= ch_Teki1_1_Val36_1_1_3_x(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_1_3_y(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) <= ch_Teki1_1_Val36_1_1_3_y(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 Then
                                ch_Teki1_1_Val36_1_1_3_bonbon(i_Teki1_1_Val36_1_1_1_x, m_i36) = 1
                            End If
                            If ch_Teki1_1_Val36_1_1_4_y(i_Teki1_1_Val36_1_1_1_x, m_i36) >= m_Screen_Height - 500 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_1_4_x(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) <= ch_Teki1_1_Val36_1_1_4_x(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_1_4_y(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) <= ch_Teki1_1_Val36_1_1_4_y(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 Then
                                ch_Teki1_1_Val36_1_1_4_bonbon(i_Teki1_1_Val36_1_1_1_x, m_i36) = 1
                            End If
                        End If
                    Next
                    ' The second ring family, Val36_1_2_*, is indexed by the same outer enemy
                    ' variable and uses the identical window.
                    For m_i36 = 0 To 36
                        If ch_Teki1_1_Val36_1_2_1_y(i_Teki1_1_Val36_1_1_1_x, m_i36) >= m_Screen_Height - 500 And _
                                           ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_2_1_x(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 And _
                                           ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) <= ch_Teki1_1_Val36_1_2_1_x(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 And _
                                           ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_2_1_y(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 And _
                                           ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) <= ch_Teki1_1_Val36_1_2_1_y(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 Then
                            ch_Teki1_1_Val36_1_2_1_bonbon(i_Teki1_1_Val36_1_1_1_x, m_i36) = 1
                        End If
                        ' As in the first family, the extra rings _2 to _4 are tested only for
                        ' enemy 55.
                        If i_Teki1_1_Val36_1_1_1_x = 55 Then
                            If ch_Teki1_1_Val36_1_2_2_y(i_Teki1_1_Val36_1_1_1_x, m_i36) >= m_Screen_Height - 500 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_2_2_x(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) <= ch_Teki1_1_Val36_1_2_2_x(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_2_2_y(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) <= ch_Teki1_1_Val36_1_2_2_y(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 Then
                                ch_Teki1_1_Val36_1_2_2_bonbon(i_Teki1_1_Val36_1_1_1_x, m_i36) = 1
                            End If
                            If ch_Teki1_1_Val36_1_2_3_y(i_Teki1_1_Val36_1_1_1_x, m_i36) >= m_Screen_Height - 500 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_2_3_x(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) <= ch_Teki1_1_Val36_1_2_3_x(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_2_3_y(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) <= ch_Teki1_1_Val36_1_2_3_y(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 Then
                                ch_Teki1_1_Val36_1_2_3_bonbon(i_Teki1_1_Val36_1_1_1_x, m_i36) = 1
                            End If
                            If ch_Teki1_1_Val36_1_2_4_y(i_Teki1_1_Val36_1_1_1_x, m_i36) >= m_Screen_Height - 500 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_2_4_x(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Px(i_Op1_2_Shot1_1) <= ch_Teki1_1_Val36_1_2_4_x(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_2_4_y(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 And _
                            ch_Jiki1_1_Op1_2_Shot1_1_Py(i_Op1_2_Shot1_1) <= ch_Teki1_1_Val36_1_2_4_y(i_Teki1_1_Val36_1_1_1_x, m_i36) + 5 Then
                                ch_Teki1_1_Val36_1_2_4_bonbon(i_Teki1_1_Val36_1_1_1_x, m_i36) = 1
                            End If
                        End If
                    Next
                Next i_Teki1_1_Val36_1_1_1_x
            End If
        Next i_Op1_2_Shot1_1
    End Sub
    ''' <summary>
    ''' Writes the option's position from m_GameTime, offset from the player's position. Before time
    ''' 251 nothing is written, and in every phase the position changes only while Active is 1.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_3()
        ' Follow phase: the option sits at a fixed offset of (+10, +25) from the player.
        If m_GameTime >= 251 And m_GameTime <= 300 Then
            If ch_Jiki1_1_Op1_3_Active = 1 Then
                ch_Jiki1_1_Op1_3_Px = ch_Jiki1_1_Px + 10
                ch_Jiki1_1_Op1_3_Py = ch_Jiki1_1_Py + 25
            End If
        End If
        ' Slide phase, 35 ticks long, from time 301 to 335.
        If m_GameTime >= 301 And m_GameTime <= 335 Then
            If ch_Jiki1_1_Op1_3_Active = 1 Then
                ' Px moves left 4 per tick, from player Px - 3 at time 301 to player Px - 139 at
                ' time 335.
                ch_Jiki1_1_Op1_3_Px = ch_Jiki1_1_Px + 10 - 13 - 4 * (m_GameTime - 301)
                ch_Jiki1_1_Op1_3_Py = ch_Jiki1_1_Py + 25
            End If
        End If
        If m_GameTime >= 336 And m_GameTime <= 390 Then
            If ch_Jiki1_1_Op1_3_Active = 1 Then
                ' Held at player Px - 143, one more 4-pixel step past the slide's last value of
                ' -139, so the switch between phases shows no jump.
                ch_Jiki1_1_Op1_3_Px = ch_Jiki1_1_Px + 10 - 13 - 140
                ch_Jiki1_1_Op1_3_Py = ch_Jiki1_1_Py + 25
            End If
        End If
        ' This phase has no upper bound and runs every tick from 391 onward.
        If m_GameTime >= 391 Then
            If ch_Jiki1_1_Op1_3_Active = 1 Then
                ' Dx and Dy serve as the circle's radii and are rewritten to 20 each tick, so any
                ' other value set between calls is overwritten.
                ch_Jiki1_1_Op1_3_Dx = 20
                ch_Jiki1_1_Op1_3_Dy = 20
                ' The centre is at player Px - 127; the angle starts at 180 degrees and grows 4
                ' degrees per tick, one full turn every 90 ticks. At time 391 the cosine is -1, so
                ' Px = player Px - 147, 4 left of the held -143. Int floors the result.
                ch_Jiki1_1_Op1_3_Px = Int(ch_Jiki1_1_Px + 13 - 140 + ch_Jiki1_1_Op1_3_Dx * Math.Cos((180 * Math.PI / 180) + (4 * (m_GameTime - 391)) * Math.PI / 180))
                ' At time 391 the sine term is about zero, so Py starts at player Py + 25. At time
                ' 413 the angle is 268 degrees, the sine is about -0.9994, the offset -19.99
                ' floors to -20, and Py becomes player Py + 5.
                ch_Jiki1_1_Op1_3_Py = Int(ch_Jiki1_1_Py + 25 + ch_Jiki1_1_Op1_3_Dy * Math.Sin((180 * Math.PI / 180) + (4 * (m_GameTime - 391)) * Math.PI / 180))
                ' The pulse counter Ct advances only while it holds 0 to 20; a negative Ct is
                ' never changed, so the pulse stays idle.
                If ch_Jiki1_1_Op1_3_BkfCt1_1 >= 0 And ch_Jiki1_1_Op1_3_BkfCt1_1 <= 20 Then
                    ch_Jiki1_1_Op1_3_BkfCt1_1 += 1
                End If
                ' Over Ct 1 to 10, Cnt rises by 10, and over Ct 11 to 20 it falls by 10, so each
                ' 20-tick cycle returns Cnt to its starting value.
                If ch_Jiki1_1_Op1_3_BkfCt1_1 >= 1 And ch_Jiki1_1_Op1_3_BkfCt1_1 <= 10 Then ch_Jiki1_1_Op1_3_BkfCnt1_1 += 1
                If ch_Jiki1_1_Op1_3_BkfCt1_1 >= 11 And ch_Jiki1_1_Op1_3_BkfCt1_1 <= 20 Then ch_Jiki1_1_Op1_3_BkfCnt1_1 -= 1
                ' At 20 the counter is reset to 0 after that tick's decrement, so the next tick
                ' begins a new cycle at Ct 1. A value above 20 is also reset here.
                If ch_Jiki1_1_Op1_3_BkfCt1_1 >= 20 Then ch_Jiki1_1_Op1_3_BkfCt1_1 = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' m_Suu is the shot slot to reuse; a value outside the arrays' bounds raises
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_3Shot1_1(ByVal m_Suu As Integer)
        ' The shot starts 3 left of and 15 above (smaller Py than) the option's current
        ' coordinates.
        ch_Jiki1_1_Op1_3_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_3_Px + -3
        ch_Jiki1_1_Op1_3_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_3_Py - 15
        ' Stf is set to 1 and Acnt to 0 so that a reused slot starts with fresh state instead of
        ' its previous shot's values.
        ch_Jiki1_1_Op1_3_Shot1_1_Stf(m_Suu) = 1
        ch_Jiki1_1_Op1_3_Shot1_1_Acnt(m_Suu) = 0
        ' Active is set last, after the position and state fields are filled in.
        ch_Jiki1_1_Op1_3_Shot1_1_Active(m_Suu) = 1
    End Sub
End Class
