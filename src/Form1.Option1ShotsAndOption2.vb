' Fires and moves the shots of the player's options and positions the second option, all through
' fields of Form1. MoveJiki1_1_Op1_1Shot1_1 counts calls while the fire flag is set and, every
' third count, fills one of ten slots in four option shot arrays through Put routines such as
' PutJiki1_1_Op1_2Shot1_1. It then moves each active Op1_1 shot upward and tests it against
' enemies and several families of enemy bullets, setting 1 in their flag arrays; the code here
' never clears those flags. MoveJiki1_1_Op1_2 sets the second option's position from m_GameTime,
' and the Put routine reads that position. So running the option update before the shot update in
' a tick makes new shots start from the option's current spot rather than the previous one.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'ゲーム時間

    '背景用

    '自機位置1_1

    '自機弾1_1_1

    '敵との衝突判定フラグ

    'コダワリ

    '自機オプション位置1_2

    '自機オプション状態1_2

    '自機オプション弾1_1_2

    '敵機位置1_1

    '敵機1_1

    '円運動用1_1_0
    '円運動用1_1_1

    'ばら撒き弾用1_1_0
    'ばら撒き弾用1_1_1
    'ばら撒き弾用1_1_2
    'ばら撒き弾用1_1_3
    'ばら撒き弾用1_1_4

    'ばら撒き36方向（可変）1_1_1用1_1_1
    'ばら撒き36方向（可変）1_1_1用1_1_2
    'ばら撒き36方向（可変）1_1_1用1_1_3
    'ばら撒き36方向（可変）1_1_1用1_1_4

    'ばら撒き36方向（可変）1_2用1_1_1
    'ばら撒き36方向（可変）1_2用1_1_2
    'ばら撒き36方向（可変）1_2用1_1_3
    'ばら撒き36方向（可変）1_2用1_1_4

    Public Sub MoveJiki1_1_Op1_1Shot1_1()

        ' Spawning happens only while the fire flag equals 1. The counter is incremented before
        ' the checks, so after the reset at 27 the next call reads 1. In steady firing a volley
        ' goes out at counts 3, 6 … 27 into slots 1 to 9, one volley every three calls and nine
        ' per 27 calls. Slot 0 is filled only when a call starts with the counter at -1.
        If (ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 1) Then
            ch_Jiki1_1_Op1_1_Shot1_1_Py_St += 1
            ' Each volley passes the same slot index to all four option shot arrays, so the four
            ' options fire in step.
            If (ch_Jiki1_1_Op1_1_Shot1_1_Py_St = 0) Then
                PutJiki1_1_Op1_1Shot1_1(0)
                PutJiki1_1_Op1_2Shot1_1(0)
                PutJiki1_1_Op1_3Shot1_1(0)
                PutJiki1_1_Op1_4Shot1_1(0)
            End If
            If (ch_Jiki1_1_Op1_1_Shot1_1_Py_St = 3) Then
                PutJiki1_1_Op1_1Shot1_1(1)
                PutJiki1_1_Op1_2Shot1_1(1)
                PutJiki1_1_Op1_3Shot1_1(1)
                PutJiki1_1_Op1_4Shot1_1(1)
            End If
            If (ch_Jiki1_1_Op1_1_Shot1_1_Py_St = 6) Then
                PutJiki1_1_Op1_1Shot1_1(2)
                PutJiki1_1_Op1_2Shot1_1(2)
                PutJiki1_1_Op1_3Shot1_1(2)
                PutJiki1_1_Op1_4Shot1_1(2)
            End If
            If (ch_Jiki1_1_Op1_1_Shot1_1_Py_St = 9) Then
                PutJiki1_1_Op1_1Shot1_1(3)
                PutJiki1_1_Op1_2Shot1_1(3)
                PutJiki1_1_Op1_3Shot1_1(3)
                PutJiki1_1_Op1_4Shot1_1(3)
            End If
            If (ch_Jiki1_1_Op1_1_Shot1_1_Py_St = 12) Then
                PutJiki1_1_Op1_1Shot1_1(4)
                PutJiki1_1_Op1_2Shot1_1(4)
                PutJiki1_1_Op1_3Shot1_1(4)
                PutJiki1_1_Op1_4Shot1_1(4)
            End If
            If (ch_Jiki1_1_Op1_1_Shot1_1_Py_St = 15) Then
                PutJiki1_1_Op1_1Shot1_1(5)
                PutJiki1_1_Op1_2Shot1_1(5)
                PutJiki1_1_Op1_3Shot1_1(5)
                PutJiki1_1_Op1_4Shot1_1(5)
            End If
            If (ch_Jiki1_1_Op1_1_Shot1_1_Py_St = 18) Then
                PutJiki1_1_Op1_1Shot1_1(6)
                PutJiki1_1_Op1_2Shot1_1(6)
                PutJiki1_1_Op1_3Shot1_1(6)
                PutJiki1_1_Op1_4Shot1_1(6)
            End If
            If (ch_Jiki1_1_Op1_1_Shot1_1_Py_St = 21) Then
                PutJiki1_1_Op1_1Shot1_1(7)
                PutJiki1_1_Op1_2Shot1_1(7)
                PutJiki1_1_Op1_3Shot1_1(7)
                PutJiki1_1_Op1_4Shot1_1(7)
            End If
            If (ch_Jiki1_1_Op1_1_Shot1_1_Py_St = 24) Then
                PutJiki1_1_Op1_1Shot1_1(8)
                PutJiki1_1_Op1_2Shot1_1(8)
                PutJiki1_1_Op1_3Shot1_1(8)
                PutJiki1_1_Op1_4Shot1_1(8)
            End If
            If (ch_Jiki1_1_Op1_1_Shot1_1_Py_St = 27) Then
                PutJiki1_1_Op1_1Shot1_1(9)
                PutJiki1_1_Op1_2Shot1_1(9)
                PutJiki1_1_Op1_3Shot1_1(9)
                PutJiki1_1_Op1_4Shot1_1(9)
                '自機弾1_1_1
            End If
            ' Using >= also pulls a counter that is already above 27 back to 0, so it cannot run
            ' past the spawn counts. For example, 30 becomes 31 and is then reset.
            If (ch_Jiki1_1_Op1_1_Shot1_1_Py_St >= 27) Then
                ch_Jiki1_1_Op1_1_Shot1_1_Py_St = 0
            End If
        End If

        Dim lp1 As Integer

        ' Only the ten Op1_1 shot slots, 0 to 9, are moved and tested here. The shots placed into
        ' the Op1_2 to Op1_4 arrays are not touched by this loop.
        For lp1 = 0 To 9
            If (ch_Jiki1_1_Op1_1_Shot1_1_Active(lp1) <> 0) Then

                Dim lp2_1 As Integer
                Dim lp2_2 As Integer
                Dim lp2_3 As Integer
                Dim lp2_4 As Integer
                Dim lp2_7 As Integer
                Dim lp3 As Integer
                Dim lp4 As Integer

                ' Shot types 7 and 13 accelerate: Dy keeps its value between calls and drops by 2
                ' each time. From a Dy of 0 the shot moves 2, 4, 6 … pixels up and has risen
                ' n(n+1) after n calls. Every other type is reset to a steady 30 pixels up per
                ' call. The type is one value for all ten slots, so changing it switches every
                ' shot in flight, and Dx is zeroed either way, so the shots move only vertically.
                If (ch_Jiki1_1_Op1_1_Shot1_1_No = 7 Or ch_Jiki1_1_Op1_1_Shot1_1_No = 13) Then
                    ch_Jiki1_1_Op1_1_Shot1_1_Dx(lp1) = 0
                    ch_Jiki1_1_Op1_1_Shot1_1_Dy(lp1) -= 2
                Else
                    ch_Jiki1_1_Op1_1_Shot1_1_Dx(lp1) = 0
                    ch_Jiki1_1_Op1_1_Shot1_1_Dy(lp1) = -30
                End If
                ' Position advances by the velocity set just above, so a new Dy takes effect in
                ' the same call.
                ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) += ch_Jiki1_1_Op1_1_Shot1_1_Dx(lp1)
                ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) += ch_Jiki1_1_Op1_1_Shot1_1_Dy(lp1)

                ' Once the shot's y is -100 or less, the slot is freed: Active is cleared so later
                ' calls skip it, and both coordinates are set to Er5550. A steady shot starting at
                ' y 500 needs 20 calls of -30 to get there.
                If (ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) <= -100) Then
                    ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) = Er5550
                    ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) = Er5550
                    ch_Jiki1_1_Op1_1_Shot1_1_Active(lp1) = 0
                End If
                ' Each enemy index is tested twice: the first block only flags the enemy, and the
                ' second also consumes the shot.
                For lp2_1 = 0 To ch_Teki1_1_MAX
                    ' Only enemies 56 up to ch_Teki1_1_MAX that have reached y 190 take part here.
                    ' The box is 30 wide, and the shot's y may run from 30 above to 60 below the
                    ' enemy's y. For an enemy at (100, 200), a shot with x from 70 to 130 and y
                    ' from 170 to 260 sets its BonBon flag. The shot stays active after this test.
                    If (lp2_1 >= 56) And (lp2_1 <= ch_Teki1_1_MAX) Then
                        If (ch_Teki1_1_Py(lp2_1) >= 190) And _
                        ((ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) + 30) >= ch_Teki1_1_Px(lp2_1)) And _
                        (ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) <= (ch_Teki1_1_Px(lp2_1) + 30)) And _
                        ((ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) + 30) >= ch_Teki1_1_Py(lp2_1)) And _
                        (ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) <= (ch_Teki1_1_Py(lp2_1) + 60)) Then
                            '使える属性
                            ch_Teki1_1_BonBon(lp2_1) = 1
                            '敵にHitしているかチェック
                        End If
                    End If
                    If (lp2_1 >= 0) And (lp2_1 <= ch_Teki1_1_MAX) Then
                        ' Any enemy whose y has reached -120 consumes the shot and records the
                        ' pair in Stb. The loop keeps going after that, so one shot can mark
                        ' several enemies in the same tick. The shot's height here is
                        ' 10.
                        If (ch_Teki1_1_Py(lp2_1) >= -120) And _
                        ((ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) + 30) >= ch_Teki1_1_Px(lp2_1)) And _
                        (ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) <= (ch_Teki1_1_Px(lp2_1) + 30)) And _
                        ((ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) + 10) >= ch_Teki1_1_Py(lp2_1)) And _
                        (ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) <= (ch_Teki1_1_Py(lp2_1) + 40)) Then
                            '使える属性
                            ch_Jiki1_1_Op1_1_Shot1_1_Active(lp1) = 0
                            ' Stb is indexed by shot slot and enemy index, so its second bound
                            ' must reach ch_Teki1_1_MAX. The pair stays set after the slot is
                            ' freed, since this method never clears it.
                            ch_Jiki1_1_Op1_1_Shot1_1_Stb(lp1, lp2_1) = 1
                            '敵にHitしているかチェック
                        End If
                    End If
                Next
                ' The bullet tests from here on only set the bullet's bonbon flag and never clear
                ' Active. A shot therefore keeps flying through enemy bullets, and only the enemy
                ' test above consumes it.
                For lp2_2 = 0 To ch_Teki1_1_MAX
                    For lp3 = 0 To 4
                        ' A target counts only once its y reaches m_Screen_Height - 500.
                        ' Horizontally the target spans x - 10 to x + 30. Columns run 0..4 here and
                        ' 0..5 for M_Val1_1_1, so the arrays must be at least that wide.
                        If (ch_Teki1_1_M_Val1_1_0_y(lp2_2, lp3) >= (m_Screen_Height - 500)) And _
                        ((ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) + 30) >= (ch_Teki1_1_M_Val1_1_0_x(lp2_2, lp3) - 10)) And _
                        (ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) <= (ch_Teki1_1_M_Val1_1_0_x(lp2_2, lp3) + 30)) And _
                        ((ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) + 30) >= ch_Teki1_1_M_Val1_1_0_y(lp2_2, lp3)) And _
                        (ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) <= (ch_Teki1_1_M_Val1_1_0_y(lp2_2, lp3) + 40)) Then
                            '使える属性
                            ch_Teki1_1_M_Val1_1_0_bonbon(lp2_2, lp3) = 1
                            '敵にHitしているかチェック
                        End If
                    Next
                Next
                For lp2_3 = 0 To ch_Teki1_1_MAX
                    For lp3 = 0 To 5
                        ' Same box as the five-column test, here over the six columns of
                        ' M_Val1_1_1. For a bullet at (200, 400), any shot with x from 160 to 230
                        ' and y from 370 to 440 overlaps it, provided the bullet's y has reached
                        ' m_Screen_Height - 500.
                        If (ch_Teki1_1_M_Val1_1_1_y(lp2_3, lp3) >= (m_Screen_Height - 500)) And _
                        ((ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) + 30) >= (ch_Teki1_1_M_Val1_1_1_x(lp2_3, lp3) - 10)) And _
                        (ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) <= (ch_Teki1_1_M_Val1_1_1_x(lp2_3, lp3) + 30)) And _
                        ((ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) + 30) >= ch_Teki1_1_M_Val1_1_1_y(lp2_3, lp3)) And _
                        (ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) <= (ch_Teki1_1_M_Val1_1_1_y(lp2_3, lp3) + 40)) Then
                            '使える属性
                            ch_Teki1_1_M_Val1_1_1_bonbon(lp2_3, lp3) = 1
                            '敵にHitしているかチェック
                        End If
                    Next
                Next
                ' Five E_Val arrays, each with columns 0 to 5 per enemy row, are tested inside one
                ' shared row loop.
                For lp2_4 = 0 To ch_Teki1_1_MAX
                    For lp3 = 0 To 5
                        ' These bullets are treated as a single point at (x + 5, y + 5), and the
                        ' test holds when that point lies inside the shot's 30 by 30 square. For a
                        ' bullet at (100, 300) the point is (105, 305), so a shot with x from 75
                        ' to 105 and y from 275 to 305 counts.
                        If (ch_Teki1_1_E_Val1_1_0_y(lp2_4, lp3) >= (m_Screen_Height - 500)) And _
                        ((ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) + 30) >= (ch_Teki1_1_E_Val1_1_0_x(lp2_4, lp3) + 5)) And _
                        (ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) <= (ch_Teki1_1_E_Val1_1_0_x(lp2_4, lp3) + 5)) And _
                        ((ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) + 30) >= (ch_Teki1_1_E_Val1_1_0_y(lp2_4, lp3) + 5)) And _
                        (ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) <= (ch_Teki1_1_E_Val1_1_0_y(lp2_4, lp3) + 5)) Then
                            '使える属性
                            ch_Teki1_1_E_Val1_1_0_bonbon(lp2_4, lp3) = 1
                            '敵にHitしているかチェック
                        End If
                    Next
                    For lp3 = 0 To 5
                        If (ch_Teki1_1_E_Val1_1_1_y(lp2_4, lp3) >= (m_Screen_Height - 500)) And _
                        ((ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) + 30) >= (ch_Teki1_1_E_Val1_1_1_x(lp2_4, lp3) + 5)) And _
                        (ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) <= (ch_Teki1_1_E_Val1_1_1_x(lp2_4, lp3) + 5)) And _
                        ((ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) + 30) >= (ch_Teki1_1_E_Val1_1_1_y(lp2_4, lp3) + 5)) And _
                        (ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) <= (ch_Teki1_1_E_Val1_1_1_y(lp2_4, lp3) + 5)) Then
                            '使える属性
                            ch_Teki1_1_E_Val1_1_1_bonbon(lp2_4, lp3) = 1
                            '敵にHitしているかチェック
                        End If
                    Next
                    For lp3 = 0 To 5
                        If (ch_Teki1_1_E_Val1_1_2_y(lp2_4, lp3) >= (m_Screen_Height - 500)) And _
                        ((ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) + 30) >= (ch_Teki1_1_E_Val1_1_2_x(lp2_4, lp3) + 5)) And _
                        (ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) <= (ch_Teki1_1_E_Val1_1_2_x(lp2_4, lp3) + 5)) And _
                        ((ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) + 30) >= (ch_Teki1_1_E_Val1_1_2_y(lp2_4, lp3) + 5)) And _
                        (ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) <= (ch_Teki1_1_E_Val1_1_2_y(lp2_4, lp3) + 5)) Then
                            '使える属性
                            ch_Teki1_1_E_Val1_1_2_bonbon(lp2_4, lp3) = 1
                            '敵にHitしているかチェック
                        End If
                    Next
                    For lp3 = 0 To 5
                        If (ch_Teki1_1_E_Val1_1_3_y(lp2_4, lp3) >= (m_Screen_Height - 500)) And _
                        ((ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) + 30) >= (ch_Teki1_1_E_Val1_1_3_x(lp2_4, lp3) + 5)) And _
                        (ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) <= (ch_Teki1_1_E_Val1_1_3_x(lp2_4, lp3) + 5)) And _
                        ((ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) + 30) >= (ch_Teki1_1_E_Val1_1_3_y(lp2_4, lp3) + 5)) And _
                        (ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) <= (ch_Teki1_1_E_Val1_1_3_y(lp2_4, lp3) + 5)) Then
                            '使える属性
                            ch_Teki1_1_E_Val1_1_3_bonbon(lp2_4, lp3) = 1
                            '敵にHitしているかチェック
                        End If
                    Next
                    For lp3 = 0 To 5
                        If (ch_Teki1_1_E_Val1_1_4_y(lp2_4, lp3) >= (m_Screen_Height - 500)) And _
                        ((ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) + 30) >= (ch_Teki1_1_E_Val1_1_4_x(lp2_4, lp3) + 5)) And _
                        (ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) <= (ch_Teki1_1_E_Val1_1_4_x(lp2_4, lp3) + 5)) And _
                        ((ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) + 30) >= (ch_Teki1_1_E_Val1_1_4_y(lp2_4, lp3) + 5)) And _
                        (ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) <= (ch_Teki1_1_E_Val1_1_4_y(lp2_4, lp3) + 5)) Then
                            '使える属性
                            ch_Teki1_1_E_Val1_1_4_bonbon(lp2_4, lp3) = 1
                            '敵にHitしているかチェック
                        End If
                    Next
                Next
                ' Two rows of 37 entries, indices 0 to 36, are tested per enemy with the same
                ' point test as the E_Val bullets. The second bound of every Val36 array must
                ' therefore reach 36.
                For lp2_7 = 0 To ch_Teki1_1_MAX
                    For lp4 = 0 To 36
                        If (ch_Teki1_1_Val36_1_1_1_y(lp2_7, lp4) >= (m_Screen_Height - 500)) And _
                        ((ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) + 30) >= (ch_Teki1_1_Val36_1_1_1_x(lp2_7, lp4) + 5)) And _
                        (ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) <= (ch_Teki1_1_Val36_1_1_1_x(lp2_7, lp4) + 5)) And _
                        ((ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) + 30) >= (ch_Teki1_1_Val36_1_1_1_y(lp2_7, lp4) + 5)) And _
                        (ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) <= (ch_Teki1_1_Val36_1_1_1_y(lp2_7, lp4) + 5)) Then
                            '使える属性
                            ch_Teki1_1_Val36_1_1_1_bonbon(lp2_7, lp4) = 1
                            '敵にHitしているかチェック
                        End If
                        ' Arrays _2 to _4 of this family are tested only for row 55, while _1 is
                        ' tested for every row. Row 55 is reached only when ch_Teki1_1_MAX is at
                        ' least 55.
                        If (lp2_7 = 55) Then
                            If (ch_Teki1_1_Val36_1_1_2_y(lp2_7, lp4) >= (m_Screen_Height - 500)) And _
                            ((ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) + 30) >= (ch_Teki1_1_Val36_1_1_2_x(lp2_7, lp4) + 5)) And _
                            (ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) <= (ch_Teki1_1_Val36_1_1_2_x(lp2_7, lp4) + 5)) And _
                            ((ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) + 30) >= (ch_Teki1_1_Val36_1_1_2_y(lp2_7, lp4) + 5)) And _
                            (ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) <= (ch_Teki1_1_Val36_1_1_2_y(lp2_7, lp4) + 5)) Then
                                '使える属性
                                ch_Teki1_1_Val36_1_1_2_bonbon(lp2_7, lp4) = 1
                                '敵にHitしているかチェック
                            End If
                            If (ch_Teki1_1_Val36_1_1_3_y(lp2_7, lp4) >= (m_Screen_Height - 500)) And _
                            ((ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) + 30) >= (ch_Teki1_1_Val36_1_1_3_x(lp2_7, lp4) + 5)) And _
                            (ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) <= (ch_Teki1_1_Val36_1_1_3_x(lp2_7, lp4) + 5)) And _
                            ((ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) + 30) >= (ch_Teki1_1_Val36_1_1_3_y(lp2_7, lp4) + 5)) And _
                            (ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) <= (ch_Teki1_1_Val36_1_1_3_y(lp2_7, lp4) + 5)) Then
                                '使える属性
                                ch_Teki1_1_Val36_1_1_3_bonbon(lp2_7, lp4) = 1
                                '敵にHitしているかチェック
                            End If
                            If (ch_Teki1_1_Val36_1_1_4_y(lp2_7, lp4) >= (m_Screen_Height - 500)) And _
                            ((ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) + 30) >= (ch_Teki1_1_Val36_1_1_4_x(lp2_7, lp4) + 5)) And _
                            (ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) <= (ch_Teki1_1_Val36_1_1_4_x(lp2_7, lp4) + 5)) And _
                            ((ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) + 30) >= (ch_Teki1_1_Val36_1_1_4_y(lp2_7, lp4) + 5)) And _
                            (ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) <= (ch_Teki1_1_Val36_1_1_4_y(lp2_7, lp4) + 5)) Then
                                '使える属性
                                ch_Teki1_1_Val36_1_1_4_bonbon(lp2_7, lp4) = 1
                                '敵にHitしているかチェック
                            End If
                        End If
                    Next
                    For lp4 = 0 To 36
                        If (ch_Teki1_1_Val36_1_2_1_y(lp2_7, lp4) >= (m_Screen_Height - 500)) And _
                        ((ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) + 30) >= (ch_Teki1_1_Val36_1_2_1_x(lp2_7, lp4) + 5)) And _
                        (ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) <= (ch_Teki1_1_Val36_1_2_1_x(lp2_7, lp4) + 5)) And _
                        ((ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) + 30) >= (ch_Teki1_1_Val36_1_2_1_y(lp2_7, lp4) + 5)) And _
                        (ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) <= (ch_Teki1_1_Val36_1_2_1_y(lp2_7, lp4) + 5)) Then
                            '使える属性
                            ch_Teki1_1_Val36_1_2_1_bonbon(lp2_7, lp4) = 1
                            '敵にHitしているかチェック
                        End If
                        ' The same row-55 rule applies to the 1_2 family: _1 is tested for every
                        ' row, and _2 to _4 only for row 55.
                        If (lp2_7 = 55) Then
                            If (ch_Teki1_1_Val36_1_2_2_y(lp2_7, lp4) >= (m_Screen_Height - 500)) And _
                            ((ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) + 30) >= (ch_Teki1_1_Val36_1_2_2_x(lp2_7, lp4) + 5)) And _
                            (ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) <= (ch_Teki1_1_Val36_1_2_2_x(lp2_7, lp4) + 5)) And _
                            ((ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) + 30) >= (ch_Teki1_1_Val36_1_2_2_y(lp2_7, lp4) + 5)) And _
                            (ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) <= (ch_Teki1_1_Val36_1_2_2_y(lp2_7, lp4) + 5)) Then
                                '使える属性
                                ch_Teki1_1_Val36_1_2_2_bonbon(lp2_7, lp4) = 1
                                '敵にHitしているかチェック
                            End If
                            If (ch_Teki1_1_Val36_1_2_3_y(lp2_7, lp4) >= (m_Screen_Height - 500)) And _
                            ((ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) + 30) >= (ch_Teki1_1_Val36_1_2_3_x(lp2_7, lp4) + 5)) And _
                            (ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) <= (ch_Teki1_1_Val36_1_2_3_x(lp2_7, lp4) + 5)) And _
                            ((ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) + 30) >= (ch_Teki1_1_Val36_1_2_3_y(lp2_7, lp4) + 5)) And _
                            (ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) <= (ch_Teki1_1_Val36_1_2_3_y(lp2_7, lp4) + 5)) Then
                                '使える属性
                                ch_Teki1_1_Val36_1_2_3_bonbon(lp2_7, lp4) = 1
                                '敵にHitしているかチェック
                            End If
                            If (ch_Teki1_1_Val36_1_2_4_y(lp2_7, lp4) >= (m_Screen_Height - 500)) And _
                            ((ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) + 30) >= (ch_Teki1_1_Val36_1_2_4_x(lp2_7, lp4) + 5)) And _
                            (ch_Jiki1_1_Op1_1_Shot1_1_Px(lp1) <= (ch_Teki1_1_Val36_1_2_4_x(lp2_7, lp4) + 5)) And _
                            ((ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) + 30) >= (ch_Teki1_1_Val36_1_2_4_y(lp2_7, lp4) + 5)) And _
                            (ch_Jiki1_1_Op1_1_Shot1_1_Py(lp1) <= (ch_Teki1_1_Val36_1_2_4_y(lp2_7, lp4) + 5)) Then
                                '使える属性
                                ch_Teki1_1_Val36_1_2_4_bonbon(lp2_7, lp4) = 1
                                '敵にHitしているかチェック
                            End If
                        End If
                    Next
                Next

            End If
        Next

    End Sub

    ''' <summary>
    ''' Places option 1_2 relative to the player by m_GameTime, but only while its Active equals 1.
    ''' Before time 251, or while the option is inactive, its position is left as it was.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_2()

        ' From 251 to 300 the option holds a fixed offset of 10 right and 20 down from the player.
        If (m_GameTime >= 251) And (m_GameTime <= 300) Then '無形

            If (ch_Jiki1_1_Op1_2_Active = 1) Then

                ch_Jiki1_1_Op1_2_Px = ch_Jiki1_1_Px + 10
                ch_Jiki1_1_Op1_2_Py = ch_Jiki1_1_Py + 20

            End If

        End If

        If (m_GameTime >= 301) And (m_GameTime <= 340) Then

            If (ch_Jiki1_1_Op1_2_Active = 1) Then

                ' From 301 to 340 it slides right 2 pixels per tick. At 301 the x offset is 23,
                ' and at 340 it is 23 + 78 = 101.
                ch_Jiki1_1_Op1_2_Px = ch_Jiki1_1_Px + 10 + 13 + 2 * (m_GameTime - 301)
                ch_Jiki1_1_Op1_2_Py = ch_Jiki1_1_Py + 20

            End If

        End If

        If (m_GameTime >= 341) And (m_GameTime <= 390) Then

            If (ch_Jiki1_1_Op1_2_Active = 1) Then

                ' From 341 to 390 it holds at an x offset of 103 and a y offset of 25, so it steps
                ' 2 pixels right and 5 down when this phase begins.
                ch_Jiki1_1_Op1_2_Px = ch_Jiki1_1_Px + 10 + 13 + 80
                ch_Jiki1_1_Op1_2_Py = ch_Jiki1_1_Py + 25

            End If

        End If

        If (m_GameTime >= 391) Then

            If (ch_Jiki1_1_Op1_2_Active = 1) Then

                ' Dx and Dy are reset to 80 on every call in this phase, so they act as a fixed
                ' orbit radius, and any value written to them elsewhere is replaced here.
                ch_Jiki1_1_Op1_2_Dx = 80
                ch_Jiki1_1_Op1_2_Dy = 80

                ' From 391 on, the option circles the point 13 right and 25 below the player at
                ' radius 80. The angle grows 4 degrees per tick, closing a circle every 90 ticks.
                ' At 391 the angle is 0 and the offset is (93, 25), a jump from the 103 held just
                ' before. At 436 the angle is 180 degrees and the offset is (-67, 25). Math.Floor
                ' before CInt rounds down, so a value of -66.5 gives -67.
                ch_Jiki1_1_Op1_2_Px = CInt(Math.Floor(ch_Jiki1_1_Px + 13 + ch_Jiki1_1_Op1_2_Dx * Math.Cos(((0 + 4 * (m_GameTime - 391)) * Math.PI / 180)))) '自機座標1_2
                ch_Jiki1_1_Op1_2_Py = CInt(Math.Floor(ch_Jiki1_1_Py + 25 + ch_Jiki1_1_Op1_2_Dy * Math.Sin(((0 + 4 * (m_GameTime - 391)) * Math.PI / 180)))) '自機座標1_2

                ' BkfCt steps through 1..20 and resets to 0 on the tick it reaches 20, so one
                ' cycle is 20 ticks. BkfCnt rises by 1 on counts 1..10 and falls by 1 on counts
                ' 11..20, so it swings by 10 and ends each cycle where it began. A BkfCt outside 0..20 is never
                ' stepped.
                If (ch_Jiki1_1_Op1_2_BkfCt1_1 >= 0) And (ch_Jiki1_1_Op1_2_BkfCt1_1 <= 20) Then
                    ch_Jiki1_1_Op1_2_BkfCt1_1 += 1
                End If
                If (ch_Jiki1_1_Op1_2_BkfCt1_1 >= 1) And (ch_Jiki1_1_Op1_2_BkfCt1_1 <= 10) Then
                    ch_Jiki1_1_Op1_2_BkfCnt1_1 += 1
                End If
                If (ch_Jiki1_1_Op1_2_BkfCt1_1 >= 11) And (ch_Jiki1_1_Op1_2_BkfCt1_1 <= 20) Then
                    ch_Jiki1_1_Op1_2_BkfCnt1_1 -= 1
                End If
                If ch_Jiki1_1_Op1_2_BkfCt1_1 >= 20 Then
                    ch_Jiki1_1_Op1_2_BkfCt1_1 = 0
                End If

            End If
        End If

    End Sub
    ''' <summary>
    ''' Fills slot m_Suu of the option 1_2 shot arrays from the option's current position, 3 left
    ''' and 15 up from it. The index must lie within those arrays' bounds; the mover above passes 0
    ''' to 9. Every field is written without checking Active, so a shot still in flight in that slot
    ''' is replaced.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_2Shot1_1(ByVal m_Suu As Integer)
        ch_Jiki1_1_Op1_2_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_2_Px - 3
        '発射位置1_1X
        ch_Jiki1_1_Op1_2_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_2_Py - 15
        '発射位置1_1Y
        ch_Jiki1_1_Op1_2_Shot1_1_Dx(m_Suu) = 0
        '速度初期化
        ch_Jiki1_1_Op1_2_Shot1_1_Dy(m_Suu) = 0
        '速度初期化
        ch_Jiki1_1_Op1_2_Shot1_1_Stf(m_Suu) = 1
        ' Acnt and both velocities restart at 0 for each new shot, so nothing from the slot's
        ' previous shot carries over into them.
        ch_Jiki1_1_Op1_2_Shot1_1_Acnt(m_Suu) = 0
        ch_Jiki1_1_Op1_2_Shot1_1_Active(m_Suu) = 1
    End Sub
    'Short Sub 自機オプション1_2_弾1_1

End Class
