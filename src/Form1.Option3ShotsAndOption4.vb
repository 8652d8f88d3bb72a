' Runs the per-frame work for two player options. The first method spawns up to ten shots from the
' third option, moves them, and tests each live shot against enemies and several families of enemy
' bullets, setting flags (BonBon, bonbon, Stb) in shared arrays. The second places the fourth
' option relative to the player in fixed phases keyed on m_GameTime, ending in a circle. The third
' arms one shot slot at the fourth option's position. Spawning needs Py_Ft to be 1000 and Py_St to
' land on a multiple of 3. The collision code only sets flags: nothing here clears them or removes
' the flagged objects.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form







    ''' <summary>
    ''' Handles all ten shot slots in one call: optional spawn, movement, off-screen removal, then
    ''' collision marking. The shot box is 30 wide and 30 tall from (Px, Py), except in the stop
    ''' test, which uses a height of 10.
    ''' </summary>
    Sub MoveJiki1_1_Op1_3Shot1_1()

        ' Spawning depends on Py_St, which this method reads and may reset to 0 but never
        ' advances, so how often shots appear depends on whoever steps it.
        If ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 1000 Then

            ' Each multiple of 3 from 0 to 27 selects slot Py_St / 3, so each slot is refilled at
            ' most once per cycle. For example, Py_St = 12 calls PutJiki1_1_Op1_3Shot1_1(4).
            ' Values between the multiples spawn nothing.
            If ch_Jiki1_1_Op1_3_Shot1_1_Py_St = 0 Then

                PutJiki1_1_Op1_3Shot1_1(0)

            End If

            If ch_Jiki1_1_Op1_3_Shot1_1_Py_St = 3 Then

                PutJiki1_1_Op1_3Shot1_1(1)

            End If
            If ch_Jiki1_1_Op1_3_Shot1_1_Py_St = 6 Then

                PutJiki1_1_Op1_3Shot1_1(2)

            End If
            If ch_Jiki1_1_Op1_3_Shot1_1_Py_St = 9 Then

                PutJiki1_1_Op1_3Shot1_1(3)

            End If
            If ch_Jiki1_1_Op1_3_Shot1_1_Py_St = 12 Then

                PutJiki1_1_Op1_3Shot1_1(4)

            End If
            If ch_Jiki1_1_Op1_3_Shot1_1_Py_St = 15 Then

                PutJiki1_1_Op1_3Shot1_1(5)

            End If
            If ch_Jiki1_1_Op1_3_Shot1_1_Py_St = 18 Then

                PutJiki1_1_Op1_3Shot1_1(6)

            End If
            If ch_Jiki1_1_Op1_3_Shot1_1_Py_St = 21 Then

                PutJiki1_1_Op1_3Shot1_1(7)

            End If
            If ch_Jiki1_1_Op1_3_Shot1_1_Py_St = 24 Then

                PutJiki1_1_Op1_3Shot1_1(8)

            End If
            If ch_Jiki1_1_Op1_3_Shot1_1_Py_St = 27 Then

                PutJiki1_1_Op1_3Shot1_1(9)

            End If
            ' The wrap comes after the slot-9 test, so a counter of exactly 27 still fires slot 9
            ' before it is reset to 0. A larger value fires nothing and is only reset.
            If ch_Jiki1_1_Op1_3_Shot1_1_Py_St >= 27 Then

                ch_Jiki1_1_Op1_3_Shot1_1_Py_St = 0

            End If

        End If

        Dim i_Shot1_1 As Integer

        ' Covers slots 0 to 9. The bound of 10 has to agree with the shot array sizes and with the
        ' ten spawn indices above.
        For i_Shot1_1 = 0 To 10 - 1
            ' An inactive slot jumps to the label at the loop's end, skipping movement and every
            ' collision test.
            If ch_Jiki1_1_Op1_3_Shot1_1_Active(i_Shot1_1) = 0 Then GoTo J1_3_Shot1_1

            ' Dx is forced to 0 in both branches, so shots move only vertically. Shot numbers 7
            ' and 13 accelerate: Dy drops by 2 each frame from whatever value it held, so starting
            ' from Dy = 0 the shot moves up 2, 4 and 6 pixels over three frames (12 in total). Any
            ' other number overwrites Dy with a fixed -30.
            If ch_Jiki1_1_Op1_3_Shot1_1_No = 7 Or ch_Jiki1_1_Op1_3_Shot1_1_No = 13 Then
                ch_Jiki1_1_Op1_3_Shot1_1_Dx(i_Shot1_1) = 0
                ch_Jiki1_1_Op1_3_Shot1_1_Dy(i_Shot1_1) -= 2

            Else
                ch_Jiki1_1_Op1_3_Shot1_1_Dx(i_Shot1_1) = 0
                ch_Jiki1_1_Op1_3_Shot1_1_Dy(i_Shot1_1) = -30


            End If
            ' Movement comes before the off-screen check, so a shot is removed on the same frame
            ' it crosses -100.
            ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) += ch_Jiki1_1_Op1_3_Shot1_1_Dx(i_Shot1_1)
            ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) += ch_Jiki1_1_Op1_3_Shot1_1_Dy(i_Shot1_1)

            ' A shot at y = -100 or above is parked at Er5550 and deactivated. The enemy and
            ' bullet tests below still run for it this frame, using the parked coordinates.
            If ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) <= -100 Then
                ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) = Er5550
                ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) = Er5550
                ch_Jiki1_1_Op1_3_Shot1_1_Active(i_Shot1_1) = 0
            End If

            Dim i_Teki1_1 As Integer

            ' The enemy index runs from 0 to ch_Teki1_1_MAX inclusive, so every enemy-indexed
            ' array needs MAX + 1 entries.
            For i_Teki1_1 = 0 To ch_Teki1_1_MAX
                ' Enemies from index 56 upward get an extra, taller test. It counts only when the
                ' enemy is at y 190 or more, and the shot's y may lie from 30 above to 60 below
                ' the enemy's. It sets BonBon without stopping the shot, and the same enemy still
                ' goes through the stop test below.
                If i_Teki1_1 >= 56 And i_Teki1_1 <= ch_Teki1_1_MAX Then
                    If ch_Teki1_1_Py(i_Teki1_1) >= 190 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) + 30 >= ch_Teki1_1_Px(i_Teki1_1) And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) <= ch_Teki1_1_Px(i_Teki1_1) + 30 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) + 30 >= ch_Teki1_1_Py(i_Teki1_1) And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) <= ch_Teki1_1_Py(i_Teki1_1) + 60 Then
                        ch_Teki1_1_BonBon(i_Teki1_1) = 1

                    End If
                End If

                If i_Teki1_1 >= 0 And i_Teki1_1 <= ch_Teki1_1_MAX Then

                    ' Any enemy at or below y = -120 stops the shot and records the pair in Stb.
                    ' The loop does not exit once the shot is cleared, so one shot can mark every
                    ' enemy it overlaps this frame, and the bullet tests below still run for it.
                    ' The shot's height here is 10, not 30.
                    If ch_Teki1_1_Py(i_Teki1_1) >= -120 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) + 30 >= ch_Teki1_1_Px(i_Teki1_1) And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) <= ch_Teki1_1_Px(i_Teki1_1) + 30 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) + 10 >= ch_Teki1_1_Py(i_Teki1_1) And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) <= ch_Teki1_1_Py(i_Teki1_1) + 40 Then
                        ch_Jiki1_1_Op1_3_Shot1_1_Active(i_Shot1_1) = 0
                        ch_Jiki1_1_Op1_3_Shot1_1_Stb(i_Shot1_1, i_Teki1_1) = 1

                    End If
                End If
            Next

            ' The bullet families are checked against the shot's position after the enemy pass. A
            ' shot deactivated there can still flag bullets in the same frame.
            Dim i_Teki1_1_M_Val1_1_0_Queue1       As Integer
            Dim i_Teki1_1_M_Val1_1_0_1_Queue1_No  As Integer

            For i_Teki1_1_M_Val1_1_0_Queue1 = 0 To ch_Teki1_1_MAX
                ' The second index runs from 0 to 4, which is five bullets per enemy slot in this
                ' family.
                For i_Teki1_1_M_Val1_1_0_1_Queue1_No = 0 To 5 - 1
                    ' Bullets above y = m_Screen_Height - 500 are skipped. The x window reaches
                    ' 10 pixels further to the left: a shot at Px = 100 matches
                    ' bullet x from 70 to 140. Setting bonbon does not stop the shot, so it passes
                    ' through and marks every bullet it touches.
                    If ch_Teki1_1_M_Val1_1_0_y(i_Teki1_1_M_Val1_1_0_Queue1, i_Teki1_1_M_Val1_1_0_1_Queue1_No) >= m_Screen_Height - 500 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) + 30 >= ch_Teki1_1_M_Val1_1_0_x(i_Teki1_1_M_Val1_1_0_Queue1, i_Teki1_1_M_Val1_1_0_1_Queue1_No) - 10 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) <= ch_Teki1_1_M_Val1_1_0_x(i_Teki1_1_M_Val1_1_0_Queue1, i_Teki1_1_M_Val1_1_0_1_Queue1_No) + 30 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) + 30 >= ch_Teki1_1_M_Val1_1_0_y(i_Teki1_1_M_Val1_1_0_Queue1, i_Teki1_1_M_Val1_1_0_1_Queue1_No) And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) <= ch_Teki1_1_M_Val1_1_0_y(i_Teki1_1_M_Val1_1_0_Queue1, i_Teki1_1_M_Val1_1_0_1_Queue1_No) + 40 Then
                        ch_Teki1_1_M_Val1_1_0_bonbon(i_Teki1_1_M_Val1_1_0_Queue1, i_Teki1_1_M_Val1_1_0_1_Queue1_No) = 1
                    End If
                Next i_Teki1_1_M_Val1_1_0_1_Queue1_No
            Next i_Teki1_1_M_Val1_1_0_Queue1

            ' Uses the same widened box as the previous family, but with six bullets per enemy
            ' slot.
            Dim i_Teki1_1_M_Val1_1_1_Queue1       As Integer
            Dim i_Teki1_1_M_Val1_1_1_1_Queue1_No  As Integer

            For i_Teki1_1_M_Val1_1_1_Queue1 = 0 To ch_Teki1_1_MAX
                For i_Teki1_1_M_Val1_1_1_1_Queue1_No = 0 To 6 - 1
                    If ch_Teki1_1_M_Val1_1_1_y(i_Teki1_1_M_Val1_1_1_Queue1, i_Teki1_1_M_Val1_1_1_1_Queue1_No) >= m_Screen_Height - 500 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) + 30 >= ch_Teki1_1_M_Val1_1_1_x(i_Teki1_1_M_Val1_1_1_Queue1, i_Teki1_1_M_Val1_1_1_1_Queue1_No) - 10 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) <= ch_Teki1_1_M_Val1_1_1_x(i_Teki1_1_M_Val1_1_1_Queue1, i_Teki1_1_M_Val1_1_1_1_Queue1_No) + 30 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) + 30 >= ch_Teki1_1_M_Val1_1_1_y(i_Teki1_1_M_Val1_1_1_Queue1, i_Teki1_1_M_Val1_1_1_1_Queue1_No) And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) <= ch_Teki1_1_M_Val1_1_1_y(i_Teki1_1_M_Val1_1_1_Queue1, i_Teki1_1_M_Val1_1_1_1_Queue1_No) + 40 Then
                        ch_Teki1_1_M_Val1_1_1_bonbon(i_Teki1_1_M_Val1_1_1_Queue1, i_Teki1_1_M_Val1_1_1_1_Queue1_No) = 1
                    End If
                Next i_Teki1_1_M_Val1_1_1_1_Queue1_No
            Next i_Teki1_1_M_Val1_1_1_Queue1


            ' E_Val1_1_0 through E_Val1_1_4 share one outer enemy loop, and each holds six bullets
            ' per enemy. Their test is a point check, not a box overlap: the point (x + 5, y + 5)
            ' must lie inside the shot's 30 by 30 square. For example, a bullet at x = 100 matches
            ' shots with Px from 75 to 105, and a bullet at y = 200 matches Py from 175 to 205.
            Dim i_Teki1_1_E_Val1_1_Queue1       As Integer
            Dim i_Teki1_1_E_Val1_1_1_Queue1_No  As Integer
            For i_Teki1_1_E_Val1_1_Queue1 = 0 To ch_Teki1_1_MAX


                For i_Teki1_1_E_Val1_1_1_Queue1_No = 0 To 6 - 1
                    If ch_Teki1_1_E_Val1_1_0_y(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) >= m_Screen_Height - 500 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) + 30 >= ch_Teki1_1_E_Val1_1_0_x(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) <= ch_Teki1_1_E_Val1_1_0_x(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) + 30 >= ch_Teki1_1_E_Val1_1_0_y(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) <= ch_Teki1_1_E_Val1_1_0_y(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) + 5 Then
                        ch_Teki1_1_E_Val1_1_0_bonbon(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) = 1
                    End If
                Next i_Teki1_1_E_Val1_1_1_Queue1_No

                ' Same point test, applied to the _1 set.
                For i_Teki1_1_E_Val1_1_1_Queue1_No = 0 To 6 - 1
                    If ch_Teki1_1_E_Val1_1_1_y(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) >= m_Screen_Height - 500 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) + 30 >= ch_Teki1_1_E_Val1_1_1_x(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) <= ch_Teki1_1_E_Val1_1_1_x(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) + 30 >= ch_Teki1_1_E_Val1_1_1_y(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) <= ch_Teki1_1_E_Val1_1_1_y(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) + 5 Then
                        ch_Teki1_1_E_Val1_1_1_bonbon(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) = 1
                    End If
                Next i_Teki1_1_E_Val1_1_1_Queue1_No

                For i_Teki1_1_E_Val1_1_1_Queue1_No = 0 To 6 - 1
                    If ch_Teki1_1_E_Val1_1_2_y(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) >= m_Screen_Height - 500 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) + 30 >= ch_Teki1_1_E_Val1_1_2_x(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) <= ch_Teki1_1_E_Val1_1_2_x(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) + 30 >= ch_Teki1_1_E_Val1_1_2_y(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) <= ch_Teki1_1_E_Val1_1_2_y(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) + 5 Then
                        ch_Teki1_1_E_Val1_1_2_bonbon(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) = 1
                    End If
                Next i_Teki1_1_E_Val1_1_1_Queue1_No

                For i_Teki1_1_E_Val1_1_1_Queue1_No = 0 To 6 - 1
                    If ch_Teki1_1_E_Val1_1_3_y(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) >= m_Screen_Height - 500 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) + 30 >= ch_Teki1_1_E_Val1_1_3_x(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) <= ch_Teki1_1_E_Val1_1_3_x(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) + 30 >= ch_Teki1_1_E_Val1_1_3_y(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) <= ch_Teki1_1_E_Val1_1_3_y(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) + 5 Then
                        ch_Teki1_1_E_Val1_1_3_bonbon(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) = 1
                    End If
                Next i_Teki1_1_E_Val1_1_1_Queue1_No

                ' This is the last of the five E_Val sets. Each set repeats the point test with
                ' its own coordinate and flag arrays, so a new set needs its own block here.
                For i_Teki1_1_E_Val1_1_1_Queue1_No = 0 To 6 - 1
                    If ch_Teki1_1_E_Val1_1_4_y(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) >= m_Screen_Height - 500 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) + 30 >= ch_Teki1_1_E_Val1_1_4_x(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) <= ch_Teki1_1_E_Val1_1_4_x(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) + 30 >= ch_Teki1_1_E_Val1_1_4_y(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) <= ch_Teki1_1_E_Val1_1_4_y(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) + 5 Then
                        ch_Teki1_1_E_Val1_1_4_bonbon(i_Teki1_1_E_Val1_1_Queue1, i_Teki1_1_E_Val1_1_1_Queue1_No) = 1
                    End If
                Next i_Teki1_1_E_Val1_1_1_Queue1_No

            Next i_Teki1_1_E_Val1_1_Queue1



            ' The Val36 groups hold 37 bullets per enemy (indices 0 to 36) and use the same (x +
            ' 5, y + 5) point test as the E_Val sets. Only the y cutoff at m_Screen_Height - 500
            ' filters which bullets are tested.
            Dim i_Teki1_1_Val36_Queue1 As Integer
            Dim i_Teki1_1_Val36_1_Queue1_No As Integer

            For i_Teki1_1_Val36_Queue1 = 0 To ch_Teki1_1_MAX
                ' The _1_1_1 set is tested for every enemy slot.
                For i_Teki1_1_Val36_1_Queue1_No = 0 To 37 - 1
                    If ch_Teki1_1_Val36_1_1_1_y(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) >= m_Screen_Height - 500 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_1_1_x(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) <= ch_Teki1_1_Val36_1_1_1_x(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_1_1_y(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) <= ch_Teki1_1_Val36_1_1_1_y(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 Then
                        ch_Teki1_1_Val36_1_1_1_bonbon(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) = 1
                    End If

                    ' The _2, _3 and _4 sets of this group are tested only for enemy slot 55. For
                    ' every other slot, only the _1 set is checked, even if the other arrays hold
                    ' values.
                    If i_Teki1_1_Val36_Queue1 = 55 Then

                        If ch_Teki1_1_Val36_1_1_2_y(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) >= m_Screen_Height - 500 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_1_2_x(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) <= ch_Teki1_1_Val36_1_1_2_x(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_1_2_y(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) <= ch_Teki1_1_Val36_1_1_2_y(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 Then
                            ch_Teki1_1_Val36_1_1_2_bonbon(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) = 1
                        End If

                        If ch_Teki1_1_Val36_1_1_3_y(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) >= m_Screen_Height - 500 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_1_3_x(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) <= ch_Teki1_1_Val36_1_1_3_x(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_1_3_y(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) <= ch_Teki1_1_Val36_1_1_3_y(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 Then
                            ch_Teki1_1_Val36_1_1_3_bonbon(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) = 1
                        End If

                        If ch_Teki1_1_Val36_1_1_4_y(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) >= m_Screen_Height - 500 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_1_4_x(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) <= ch_Teki1_1_Val36_1_1_4_x(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_1_4_y(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) <= ch_Teki1_1_Val36_1_1_4_y(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 Then
                            ch_Teki1_1_Val36_1_1_4_bonbon(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) = 1
                        End If

                    End If

                Next i_Teki1_1_Val36_1_Queue1_No


                ' The second group has the same layout: _2_1 is tested for every enemy, and _2_2
                ' to _2_4 only for slot 55.
                For i_Teki1_1_Val36_1_Queue1_No = 0 To 37 - 1
                    If ch_Teki1_1_Val36_1_2_1_y(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) >= m_Screen_Height - 500 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_2_1_x(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) <= ch_Teki1_1_Val36_1_2_1_x(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_2_1_y(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) <= ch_Teki1_1_Val36_1_2_1_y(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 Then
                        ch_Teki1_1_Val36_1_2_1_bonbon(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) = 1
                    End If

                    If i_Teki1_1_Val36_Queue1 = 55 Then


                        If ch_Teki1_1_Val36_1_2_2_y(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) >= m_Screen_Height - 500 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_2_2_x(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) <= ch_Teki1_1_Val36_1_2_2_x(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_2_2_y(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) <= ch_Teki1_1_Val36_1_2_2_y(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 Then
                            ch_Teki1_1_Val36_1_2_2_bonbon(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) = 1
                        End If

                        If ch_Teki1_1_Val36_1_2_3_y(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) >= m_Screen_Height - 500 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_2_3_x(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) <= ch_Teki1_1_Val36_1_2_3_x(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_2_3_y(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) <= ch_Teki1_1_Val36_1_2_3_y(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 Then
                            ch_Teki1_1_Val36_1_2_3_bonbon(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) = 1
                        End If

                        If ch_Teki1_1_Val36_1_2_4_y(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) >= m_Screen_Height - 500 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_2_4_x(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Px(i_Shot1_1) <= ch_Teki1_1_Val36_1_2_4_x(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) + 30 >= ch_Teki1_1_Val36_1_2_4_y(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 And ch_Jiki1_1_Op1_3_Shot1_1_Py(i_Shot1_1) <= ch_Teki1_1_Val36_1_2_4_y(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) + 5 Then
                            ch_Teki1_1_Val36_1_2_4_bonbon(i_Teki1_1_Val36_Queue1, i_Teki1_1_Val36_1_Queue1_No) = 1
                        End If

                    End If

                Next i_Teki1_1_Val36_1_Queue1_No

            Next i_Teki1_1_Val36_Queue1


' Target of the GoTo for inactive shots. It sits just before Next, so the loop still moves on to
' the next slot.
J1_3_Shot1_1:
        Next i_Shot1_1

    End Sub

    ''' <summary>
    ''' Places the fourth option relative to the player according to m_GameTime, but only while its
    ''' Active flag is 1. Before tick 251 this method changes nothing, and while inactive the option
    ''' keeps its last position.
    ''' </summary>
    Sub MoveJiki1_1_Op1_4()
        If (m_GameTime >= 251 And m_GameTime <= 300) Then
            If ch_Jiki1_1_Op1_4_Active = 1 Then
                ch_Jiki1_1_Op1_4_Px = ch_Jiki1_1_Px + 10
                ch_Jiki1_1_Op1_4_Py = ch_Jiki1_1_Py + 25
            End If
        End If
        ' Slides right 4 pixels per tick, from an x offset of 23 at tick 301 to 23 + 4 * 34 = 159
        ' at tick 335. The y offset stays 25 in every phase before tick 391.
        If (m_GameTime >= 301 And m_GameTime <= 335) Then
            If ch_Jiki1_1_Op1_4_Active = 1 Then
                ch_Jiki1_1_Op1_4_Px = ch_Jiki1_1_Px + 10 + 13 + 4 * (m_GameTime - 301)
                ch_Jiki1_1_Op1_4_Py = ch_Jiki1_1_Py + 25
            End If
        End If
        ' Holds at an x offset of 163, which is 4 pixels past the last slide position, so the
        ' option steps slightly at tick 336.
        If (m_GameTime >= 336 And m_GameTime <= 390) Then
            If ch_Jiki1_1_Op1_4_Active = 1 Then
                ch_Jiki1_1_Op1_4_Px = ch_Jiki1_1_Px + 10 + 13 + 140
                ch_Jiki1_1_Op1_4_Py = ch_Jiki1_1_Py + 25
            End If
        End If

        ' From tick 391 the option circles with radius 20 (Dx and Dy, set again every tick) around
        ' (player Px + 153, player Py + 25). The angle changes by -4 degrees per tick, so one turn
        ' takes 90 ticks. At tick 391 the offset is (173, 25), 10 pixels right of the hold
        ' position. At tick 436 (-180 degrees) it is (133, 25). The sine of a small negative angle
        ' is negative, so Py decreases first. Int rounds down, so negative fractional offsets land
        ' one pixel lower.
        If (m_GameTime >= 391) Then
            If ch_Jiki1_1_Op1_4_Active = 1 Then
                ch_Jiki1_1_Op1_4_Dx = 20
                ch_Jiki1_1_Op1_4_Dy = 20
                ch_Jiki1_1_Op1_4_Px = Int(ch_Jiki1_1_Px + 13 + 140 + ch_Jiki1_1_Op1_4_Dx * Math.Cos(-4 * (m_GameTime - 391) * Math.PI / 180))
                ch_Jiki1_1_Op1_4_Py = Int(ch_Jiki1_1_Py + 25 + ch_Jiki1_1_Op1_4_Dy * Math.Sin(-4 * (m_GameTime - 391) * Math.PI / 180))

                ' The phase counter advances only while it is between 0 and 20, and on reaching 20
                ' it is reset at the end of the same tick. A value above 20 is reset without
                ' changing BkfCnt1_1. A negative value is left unchanged by this method.
                If ch_Jiki1_1_Op1_4_BkfCt1_1 >= 0 And ch_Jiki1_1_Op1_4_BkfCt1_1 <= 20 Then ch_Jiki1_1_Op1_4_BkfCt1_1 += 1
                If ch_Jiki1_1_Op1_4_BkfCt1_1 >= 1 And ch_Jiki1_1_Op1_4_BkfCt1_1 <= 10 Then ch_Jiki1_1_Op1_4_BkfCnt1_1 += 1
                ' Ticks 1 to 10
                ' add one and ticks 11 to 20 subtract one, so BkfCnt1_1 climbs by 10 and returns
                ' to its start every 20 ticks.
                If ch_Jiki1_1_Op1_4_BkfCt1_1 >= 11 And ch_Jiki1_1_Op1_4_BkfCt1_1 <= 20 Then ch_Jiki1_1_Op1_4_BkfCnt1_1 -= 1
                If ch_Jiki1_1_Op1_4_BkfCt1_1 >= 20 Then ch_Jiki1_1_Op1_4_BkfCt1_1 = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Arms slot m_Suu at the fourth option's current position, 3 pixels left and 15 pixels up,
    ''' with zero velocity, Stf set and Acnt cleared. m_Suu must be a valid index into every Op1_4
    ''' shot array. Active is written last, after all the other fields.
    ''' </summary>
    Sub PutJiki1_1_Op1_4Shot1_1(ByVal m_Suu As Integer)
        ch_Jiki1_1_Op1_4_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_4_Px + -3
        ch_Jiki1_1_Op1_4_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_4_Py - 15
        ch_Jiki1_1_Op1_4_Shot1_1_Dx(m_Suu) = 0
        ch_Jiki1_1_Op1_4_Shot1_1_Dy(m_Suu) = 0

        ch_Jiki1_1_Op1_4_Shot1_1_Stf(m_Suu) = 1
        ch_Jiki1_1_Op1_4_Shot1_1_Acnt(m_Suu) = 0
        ch_Jiki1_1_Op1_4_Shot1_1_Active(m_Suu) = 1
    End Sub

End Class
