' Runs the per-frame logic for one option weapon's ten vertical shots and for the lock-on markers,
' and puts the old laser arrays into an idle state. MoveJiki1_1_Op1_4Shot1_1 spawns shots through
' PutJiki1_1_Op1_4Shot1_1 on a counter schedule, moves each active shot, then tests it against
' several enemy groups, setting their bonbon flags or the shot's Stb flags. It reads and resets
' the schedule counter Py_St but never advances it. PutJiki1_1_Lock1_1 keeps one marker per enemy
' index on visible, unhit enemies and adds score while the lock lasts. All three methods work only
' through shared Form1 fields, never through return values.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '================================================================================
    '================================================================================
    Sub MoveJiki1_1_Op1_4Shot1_1()

        ' Firing only happens while Py_Ft holds 1000. A slot fires on the call where Py_St equals
        ' 3 times its index: 0 fires slot 0, 3 fires slot 1, and so on up to 27 for slot 9. Values
        ' between the multiples of 3 fire nothing.
        If ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 1000 Then 'ちくわちゃん前輪パターン・マキビシスックリちゃん

            ''ちくわちゃんの発射タイミングの間隔をカウント
            If ch_Jiki1_1_Op1_4_Shot1_1_Py_St = 0 Then PutJiki1_1_Op1_4Shot1_1(0)
            If ch_Jiki1_1_Op1_4_Shot1_1_Py_St = 3 Then PutJiki1_1_Op1_4Shot1_1(1)
            If ch_Jiki1_1_Op1_4_Shot1_1_Py_St = 6 Then PutJiki1_1_Op1_4Shot1_1(2)
            If ch_Jiki1_1_Op1_4_Shot1_1_Py_St = 9 Then PutJiki1_1_Op1_4Shot1_1(3)
            If ch_Jiki1_1_Op1_4_Shot1_1_Py_St = 12 Then PutJiki1_1_Op1_4Shot1_1(4)
            If ch_Jiki1_1_Op1_4_Shot1_1_Py_St = 15 Then PutJiki1_1_Op1_4Shot1_1(5)
            If ch_Jiki1_1_Op1_4_Shot1_1_Py_St = 18 Then PutJiki1_1_Op1_4Shot1_1(6)
            If ch_Jiki1_1_Op1_4_Shot1_1_Py_St = 21 Then PutJiki1_1_Op1_4Shot1_1(7)
            If ch_Jiki1_1_Op1_4_Shot1_1_Py_St = 24 Then PutJiki1_1_Op1_4Shot1_1(8)
            If ch_Jiki1_1_Op1_4_Shot1_1_Py_St = 27 Then PutJiki1_1_Op1_4Shot1_1(9)

            'カウントが規定値に達したら0に
            If ch_Jiki1_1_Op1_4_Shot1_1_Py_St >= 27 Then
                ' Slot 9 fires at 27 before this reset runs, and the reset comes after the checks,
                ' so slot 0 fires only on a later call that still sees 0. Any value above 27,
                ' which matches no slot, is also pulled back to 0.
                ch_Jiki1_1_Op1_4_Shot1_1_Py_St = 0
            End If

        End If

        ' Each of the ten shot slots is handled on its own. Slots with Active = 0 skip the
        ' movement step and every collision test.
        For i = 0 To 9

            If ch_Jiki1_1_Op1_4_Shot1_1_Active(i) <> 0 Then

                ' Modes 7 and 13 give an accelerating shot: Dy drops by 2 every frame, so a shot
                ' starting at Dy 0 moves 2, 4, then 6 pixels up, covering 12 pixels after three
                ' frames. Every other mode resets Dy to a flat -30 each frame.
                If ch_Jiki1_1_Op1_4_Shot1_1_No = 7 Or ch_Jiki1_1_Op1_4_Shot1_1_No = 13 Then
                    ch_Jiki1_1_Op1_4_Shot1_1_Dx(i) = 0
                    ch_Jiki1_1_Op1_4_Shot1_1_Dy(i) -= 2
                Else
                    ch_Jiki1_1_Op1_4_Shot1_1_Dx(i) = 0
                    ch_Jiki1_1_Op1_4_Shot1_1_Dy(i) = -30
                End If

                ' Dx is 0 in both branches above, so the shot moves only vertically.
                ch_Jiki1_1_Op1_4_Shot1_1_Px(i) += ch_Jiki1_1_Op1_4_Shot1_1_Dx(i)
                ch_Jiki1_1_Op1_4_Shot1_1_Py(i) += ch_Jiki1_1_Op1_4_Shot1_1_Dy(i)

                ' Once the shot's y passes -100 the slot is parked at Er5550 and freed for a later
                ' spawn. The collision loops below still run for this slot in the same pass, using
                ' the parked coordinates.
                If ch_Jiki1_1_Op1_4_Shot1_1_Py(i) <= -100 Then
                    ch_Jiki1_1_Op1_4_Shot1_1_Px(i) = Er5550
                    ch_Jiki1_1_Op1_4_Shot1_1_Py(i) = Er5550
                    ch_Jiki1_1_Op1_4_Shot1_1_Active(i) = 0
                End If


                ''緑土管ちゃん
                For j = 0 To ch_Teki1_1_MAX

                    ' This first test checks only enemy indices from 56 up, and only once their y
                    ' reaches 190. It compares a 30 by 30 shot against an enemy 30 wide and 60
                    ' tall. A hit sets BonBon but leaves the shot flying, unlike the test below.
                    If j >= 56 And j <= ch_Teki1_1_MAX Then
                        If ch_Teki1_1_Py(j) >= 190 Then  'スクロールしてたら
                            If ch_Jiki1_1_Op1_4_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Px(j) And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Px(i) <= ch_Teki1_1_Px(j) + 30 And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Py(i) + 30 >= ch_Teki1_1_Py(j) And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Py(i) <= ch_Teki1_1_Py(j) + 60 Then
                                ch_Teki1_1_BonBon(j) = 1
                            End If
                        End If
                    End If

                    '10 'ちくわちゃんブロキャ・本体ヒット当たり判定値
                    If j >= 0 And j <= ch_Teki1_1_MAX Then
                        ' This test covers every enemy index, including 56 and above, from y -120
                        ' downward. A hit frees the shot at once and records the pair in Stb(i,
                        ' j). Because the loop over j keeps going, one shot can mark several
                        ' overlapping enemies in the same pass. The remaining loops also keep
                        ' testing this shot for the rest of the pass after Active is cleared.
                        If ch_Teki1_1_Py(j) >= -120 Then  'スクロールしてたら
                            ' The shot's reach downward is only 10 here,
                            ' against the enemy's 40; the enemy's 30 by 30 width is unchanged.
                            If ch_Jiki1_1_Op1_4_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Px(j) And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Px(i) <= ch_Teki1_1_Px(j) + 30 And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Py(i) + 10 >= ch_Teki1_1_Py(j) And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Py(i) <= ch_Teki1_1_Py(j) + 40 Then
                                ch_Jiki1_1_Op1_4_Shot1_1_Active(i) = 0
                                ch_Jiki1_1_Op1_4_Shot1_1_Stb(i, j) = 1
                            End If
                        End If
                    End If

                Next j 'ch_Teki1_1_MAX

                ''マイクロちくわちゃん・通常モード
                For j = 0 To ch_Teki1_1_MAX
                    ' Five micro entries per enemy (k 0 to 4) are tested here, against six in the
                    ' ramming group below. A hit only sets that entry's bonbon flag, and the shot
                    ' keeps going.
                    For k = 0 To 4

                        ' The row counts once its y reaches m_Screen_Height - 500 = 220.
                        If ch_Teki1_1_M_Val1_1_0_y(j, k) >= m_Screen_Height - 500 Then  'スクロールしてたら
                            ' The left edge is widened by 10, so a micro enemy
                            ' is hit from 10 pixels further left than a plain 30 by 30 overlap.
                            If ch_Jiki1_1_Op1_4_Shot1_1_Px(i) + 30 >= ch_Teki1_1_M_Val1_1_0_x(j, k) - 10 And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Px(i) <= ch_Teki1_1_M_Val1_1_0_x(j, k) + 30 And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Py(i) + 30 >= ch_Teki1_1_M_Val1_1_0_y(j, k) And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Py(i) <= ch_Teki1_1_M_Val1_1_0_y(j, k) + 40 Then
                                ch_Teki1_1_M_Val1_1_0_bonbon(j, k) = 1
                            End If
                        End If

                    Next
                Next 'マイクロちくわちゃん・通常モード

                ''マイクロちくわちゃん・体当たり・突進
                For j = 0 To ch_Teki1_1_MAX
                    ' This uses the same widened box as the normal mode, over six entries (k 0 to
                    ' 5). Only the arrays it reads and flags differ.
                    For k = 0 To 5
                        If ch_Teki1_1_M_Val1_1_1_y(j, k) >= m_Screen_Height - 500 Then  'スクロールしてたら
                            If ch_Jiki1_1_Op1_4_Shot1_1_Px(i) + 30 >= ch_Teki1_1_M_Val1_1_1_x(j, k) - 10 And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Px(i) <= ch_Teki1_1_M_Val1_1_1_x(j, k) + 30 And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Py(i) + 30 >= ch_Teki1_1_M_Val1_1_1_y(j, k) And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Py(i) <= ch_Teki1_1_M_Val1_1_1_y(j, k) + 40 Then
                                ch_Teki1_1_M_Val1_1_1_bonbon(j, k) = 1
                            End If
                        End If
                    Next
                Next 'マイクロちくわちゃん・体当たり・突進

                ''エネミークルマちゃん
                For j = 0 To ch_Teki1_1_MAX
                    For k = 0 To 5
                        If ch_Teki1_1_E_Val1_1_0_y(j, k) >= m_Screen_Height - 500 Then  'スクロールしてたら
                            ' Unlike the boxes above, this is a point test. The enemy's point (x +
                            ' 5, y + 5) must fall inside the shot's square from Px to Px + 30 and
                            ' Py to Py + 30, edges included. For example, with Px 100 and x 120
                            ' the point 125 lies in 100 to 130 and counts, while x 130 gives 135
                            ' and misses.
                            If ch_Jiki1_1_Op1_4_Shot1_1_Px(i) + 30 >= ch_Teki1_1_E_Val1_1_0_x(j, k) + 5 And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Px(i) <= ch_Teki1_1_E_Val1_1_0_x(j, k) + 5 And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Py(i) + 30 >= ch_Teki1_1_E_Val1_1_0_y(j, k) + 5 And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Py(i) <= ch_Teki1_1_E_Val1_1_0_y(j, k) + 5 Then
                                ch_Teki1_1_E_Val1_1_0_bonbon(j, k) = 1
                            End If
                        End If
                    Next
                    ' The five car arrays, suffixes 0 to 4, each get the same point test over six
                    ' entries. Only the array that gets flagged changes.
                    For k = 0 To 5
                        If ch_Teki1_1_E_Val1_1_1_y(j, k) >= m_Screen_Height - 500 Then  'スクロールしてたら
                            If ch_Jiki1_1_Op1_4_Shot1_1_Px(i) + 30 >= ch_Teki1_1_E_Val1_1_1_x(j, k) + 5 And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Px(i) <= ch_Teki1_1_E_Val1_1_1_x(j, k) + 5 And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Py(i) + 30 >= ch_Teki1_1_E_Val1_1_1_y(j, k) + 5 And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Py(i) <= ch_Teki1_1_E_Val1_1_1_y(j, k) + 5 Then
                                ch_Teki1_1_E_Val1_1_1_bonbon(j, k) = 1
                            End If
                        End If
                    Next
                    For k = 0 To 5
                        If ch_Teki1_1_E_Val1_1_2_y(j, k) >= m_Screen_Height - 500 Then  'スクロールしてたら
                            If ch_Jiki1_1_Op1_4_Shot1_1_Px(i) + 30 >= ch_Teki1_1_E_Val1_1_2_x(j, k) + 5 And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Px(i) <= ch_Teki1_1_E_Val1_1_2_x(j, k) + 5 And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Py(i) + 30 >= ch_Teki1_1_E_Val1_1_2_y(j, k) + 5 And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Py(i) <= ch_Teki1_1_E_Val1_1_2_y(j, k) + 5 Then
                                ch_Teki1_1_E_Val1_1_2_bonbon(j, k) = 1
                            End If
                        End If
                    Next
                    For k = 0 To 5
                        If ch_Teki1_1_E_Val1_1_3_y(j, k) >= m_Screen_Height - 500 Then  'スクロールしてたら
                            If ch_Jiki1_1_Op1_4_Shot1_1_Px(i) + 30 >= ch_Teki1_1_E_Val1_1_3_x(j, k) + 5 And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Px(i) <= ch_Teki1_1_E_Val1_1_3_x(j, k) + 5 And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Py(i) + 30 >= ch_Teki1_1_E_Val1_1_3_y(j, k) + 5 And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Py(i) <= ch_Teki1_1_E_Val1_1_3_y(j, k) + 5 Then
                                ch_Teki1_1_E_Val1_1_3_bonbon(j, k) = 1
                            End If
                        End If
                    Next
                    For k = 0 To 5
                        If ch_Teki1_1_E_Val1_1_4_y(j, k) >= m_Screen_Height - 500 Then  'スクロールしてたら
                            If ch_Jiki1_1_Op1_4_Shot1_1_Px(i) + 30 >= ch_Teki1_1_E_Val1_1_4_x(j, k) + 5 And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Px(i) <= ch_Teki1_1_E_Val1_1_4_x(j, k) + 5 And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Py(i) + 30 >= ch_Teki1_1_E_Val1_1_4_y(j, k) + 5 And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Py(i) <= ch_Teki1_1_E_Val1_1_4_y(j, k) + 5 Then
                                ch_Teki1_1_E_Val1_1_4_bonbon(j, k) = 1
                            End If
                        End If
                    Next
                Next 'エネミークルマちゃん

                ''ボスの場所
                For j = 0 To ch_Teki1_1_MAX
                    ' Boss entries use the same point test over 37 entries (k 0 to 36). The _1
                    ' arrays are checked for every enemy index j.
                    For k = 0 To 36
                        If ch_Teki1_1_Val36_1_1_1_y(j, k) >= m_Screen_Height - 500 Then  'スクロールしてたら
                            If ch_Jiki1_1_Op1_4_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Val36_1_1_1_x(j, k) + 5 And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Px(i) <= ch_Teki1_1_Val36_1_1_1_x(j, k) + 5 And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Py(i) + 30 >= ch_Teki1_1_Val36_1_1_1_y(j, k) + 5 And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Py(i) <= ch_Teki1_1_Val36_1_1_1_y(j, k) + 5 Then
                                ch_Teki1_1_Val36_1_1_1_bonbon(j, k) = 1
                            End If
                        End If
                        ' The _2, _3 and _4 arrays of this group are checked only for enemy index
                        ' 55.
                        If j = 55 Then
                            If ch_Teki1_1_Val36_1_1_2_y(j, k) >= m_Screen_Height - 500 Then  'スクロールしてたら
                                If ch_Jiki1_1_Op1_4_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Val36_1_1_2_x(j, k) + 5 And _
                                   ch_Jiki1_1_Op1_4_Shot1_1_Px(i) <= ch_Teki1_1_Val36_1_1_2_x(j, k) + 5 And _
                                   ch_Jiki1_1_Op1_4_Shot1_1_Py(i) + 30 >= ch_Teki1_1_Val36_1_1_2_y(j, k) + 5 And _
                                   ch_Jiki1_1_Op1_4_Shot1_1_Py(i) <= ch_Teki1_1_Val36_1_1_2_y(j, k) + 5 Then
                                    ch_Teki1_1_Val36_1_1_2_bonbon(j, k) = 1
                                End If
                            End If
                            If ch_Teki1_1_Val36_1_1_3_y(j, k) >= m_Screen_Height - 500 Then  'スクロールしてたら
                                If ch_Jiki1_1_Op1_4_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Val36_1_1_3_x(j, k) + 5 And _
                                   ch_Jiki1_1_Op1_4_Shot1_1_Px(i) <= ch_Teki1_1_Val36_1_1_3_x(j, k) + 5 And _
                                   ch_Jiki1_1_Op1_4_Shot1_1_Py(i) + 30 >= ch_Teki1_1_Val36_1_1_3_y(j, k) + 5 And _
                                   ch_Jiki1_1_Op1_4_Shot1_1_Py(i) <= ch_Teki1_1_Val36_1_1_3_y(j, k) + 5 Then
                                    ch_Teki1_1_Val36_1_1_3_bonbon(j, k) = 1
                                End If
                            End If
                            If ch_Teki1_1_Val36_1_1_4_y(j, k) >= m_Screen_Height - 500 Then  'スクロールしてたら
                                If ch_Jiki1_1_Op1_4_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Val36_1_1_4_x(j, k) + 5 And _
                                   ch_Jiki1_1_Op1_4_Shot1_1_Px(i) <= ch_Teki1_1_Val36_1_1_4_x(j, k) + 5 And _
                                   ch_Jiki1_1_Op1_4_Shot1_1_Py(i) + 30 >= ch_Teki1_1_Val36_1_1_4_y(j, k) + 5 And _
                                   ch_Jiki1_1_Op1_4_Shot1_1_Py(i) <= ch_Teki1_1_Val36_1_1_4_y(j, k) + 5 Then
                                    ch_Teki1_1_Val36_1_1_4_bonbon(j, k) = 1
                                End If
                            End If
                        End If
                    Next
                    ' The second boss group repeats the same layout: _1 for every j, and _2 to _4
                    ' only when j is 55.
                    For k = 0 To 36
                        If ch_Teki1_1_Val36_1_2_1_y(j, k) >= m_Screen_Height - 500 Then  'スクロールしてたら
                            If ch_Jiki1_1_Op1_4_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Val36_1_2_1_x(j, k) + 5 And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Px(i) <= ch_Teki1_1_Val36_1_2_1_x(j, k) + 5 And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Py(i) + 30 >= ch_Teki1_1_Val36_1_2_1_y(j, k) + 5 And _
                               ch_Jiki1_1_Op1_4_Shot1_1_Py(i) <= ch_Teki1_1_Val36_1_2_1_y(j, k) + 5 Then
                                ch_Teki1_1_Val36_1_2_1_bonbon(j, k) = 1
                            End If
                        End If
                        If j = 55 Then
                            If ch_Teki1_1_Val36_1_2_2_y(j, k) >= m_Screen_Height - 500 Then  'スクロールしてたら
                                If ch_Jiki1_1_Op1_4_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Val36_1_2_2_x(j, k) + 5 And _
                                   ch_Jiki1_1_Op1_4_Shot1_1_Px(i) <= ch_Teki1_1_Val36_1_2_2_x(j, k) + 5 And _
                                   ch_Jiki1_1_Op1_4_Shot1_1_Py(i) + 30 >= ch_Teki1_1_Val36_1_2_2_y(j, k) + 5 And _
                                   ch_Jiki1_1_Op1_4_Shot1_1_Py(i) <= ch_Teki1_1_Val36_1_2_2_y(j, k) + 5 Then
                                    ch_Teki1_1_Val36_1_2_2_bonbon(j, k) = 1
                                End If
                            End If
                            If ch_Teki1_1_Val36_1_2_3_y(j, k) >= m_Screen_Height - 500 Then  'スクロールしてたら
                                If ch_Jiki1_1_Op1_4_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Val36_1_2_3_x(j, k) + 5 And _
                                   ch_Jiki1_1_Op1_4_Shot1_1_Px(i) <= ch_Teki1_1_Val36_1_2_3_x(j, k) + 5 And _
                                   ch_Jiki1_1_Op1_4_Shot1_1_Py(i) + 30 >= ch_Teki1_1_Val36_1_2_3_y(j, k) + 5 And _
                                   ch_Jiki1_1_Op1_4_Shot1_1_Py(i) <= ch_Teki1_1_Val36_1_2_3_y(j, k) + 5 Then
                                    ch_Teki1_1_Val36_1_2_3_bonbon(j, k) = 1
                                End If
                            End If
                            If ch_Teki1_1_Val36_1_2_4_y(j, k) >= m_Screen_Height - 500 Then  'スクロールしてたら
                                If ch_Jiki1_1_Op1_4_Shot1_1_Px(i) + 30 >= ch_Teki1_1_Val36_1_2_4_x(j, k) + 5 And _
                                   ch_Jiki1_1_Op1_4_Shot1_1_Px(i) <= ch_Teki1_1_Val36_1_2_4_x(j, k) + 5 And _
                                   ch_Jiki1_1_Op1_4_Shot1_1_Py(i) + 30 >= ch_Teki1_1_Val36_1_2_4_y(j, k) + 5 And _
                                   ch_Jiki1_1_Op1_4_Shot1_1_Py(i) <= ch_Teki1_1_Val36_1_2_4_y(j, k) + 5 Then
                                    ch_Teki1_1_Val36_1_2_4_bonbon(j, k) = 1
                                End If
                            End If
                        End If
                    Next
                Next 'ch_Teki1_1_MAX

            End If

        Next 'ch_Jiki1_1_Op1_4_Shot1_1_Active

    End Sub
    '================================================================================
    '================================================================================

    Sub PutJiki1_1_Lock1_1()

        'ロック・オン・マルチロックシューティング・ロックオンファランクス
        'Multi lock on shooting -!

        For i = 0 To ch_Teki1_1_MAX

            ''緑土管ちゃん・ロック・オン・マルチロックシューティング・ロックオンフ
            ''ァランクス 'Multi lock on shooting -!

            If (ch_Teki1_1_Px(i) + 15 >= 0 And ch_Teki1_1_Px(i) + 15 <= m_Screen_Width - 30 And ch_Teki1_1_Py(i) + 15 >= 62 And ch_Teki1_1_Py(i) + 15 <= m_Screen_Height - 72) And ch_Teki1_1_BonBon(i) = 0 Then 'スクロールしてたら
                ' An enemy counts as visible when its center (Px + 15, Py + 15) lies in x 0 to
                ' m_Screen_Width - 30 and y 62 to m_Screen_Height - 72. On the first visible frame
                ' without a lock, the marker is placed 10 pixels up and left of the enemy, and
                ' both counters restart from 0.
                If ch_Jiki1_1_Lock1_1_Active(i) = 0 And ch_Teki1_1_BonBon(i) = 0 Then
                    ch_Jiki1_1_Lock1_1_x(i) = ch_Teki1_1_Px(i) + -10.0
                    ch_Jiki1_1_Lock1_1_y(i) = ch_Teki1_1_Py(i) + -10.0
                    ch_Jiki1_1_Lock1_1_cnt(i) = 0
                    ch_Jiki1_1_Lock1_1_cn(i) = 0
                    ch_Jiki1_1_Lock1_1_Active(i) = 1
                End If
                ' On every locked frame, including the one that just activated, the marker follows
                ' the enemy so it stays 10 pixels up and left of it.
                If ch_Jiki1_1_Lock1_1_Active(i) = 1 And ch_Teki1_1_BonBon(i) = 0 Then
                    ch_Jiki1_1_Lock1_1_x(i) = ch_Teki1_1_Px(i) + -10.0
                    ch_Jiki1_1_Lock1_1_y(i) = ch_Teki1_1_Py(i) + -10.0
                End If

                ' cnt climbs by one per locked frame until it reaches 14. It then stays there,
                ' since 14 is outside 0 to 13.
                If ch_Jiki1_1_Lock1_1_cnt(i) >= 0 And ch_Jiki1_1_Lock1_1_cnt(i) <= 13 Then : ch_Jiki1_1_Lock1_1_cnt(i) += 1
                End If
                ' cn grows by 11 on each of the first 13 locked frames, ending at 13 × 11 = 143.
                ' It stops growing once cnt is 14.
                If ch_Jiki1_1_Lock1_1_cnt(i) >= 1 And ch_Jiki1_1_Lock1_1_cnt(i) <= 13 Then : ch_Jiki1_1_Lock1_1_cn(i) += 11
                End If

                ' Score starts on the 13th locked frame. On that frame cnt goes from 12 to 13, so
                ' this adds 2 + i and pins cnt to 14. From then on cnt stays at 14, so every
                ' further locked frame adds 2 + i again. Enemy index 5, for example, adds 7 per
                ' frame for as long as it stays locked.
                If ch_Jiki1_1_Lock1_1_cnt(i) >= 13 Then
                    m_Score += 2 + i : ch_Jiki1_1_Lock1_1_cnt(i) = 14
                End If
            Else
                ' An enemy that leaves the area, or has BonBon set, loses its marker: it is moved
                ' to Er5550 and 5550 and Active is cleared. If the enemy comes back into the area,
                ' it goes through the first-lock setup again with both counters at 0.
                ch_Jiki1_1_Lock1_1_x(i) = Er5550
                ch_Jiki1_1_Lock1_1_y(i) = 5550
                ch_Jiki1_1_Lock1_1_Active(i) = 0
            End If

        Next

    End Sub
    '================================================================================
    '================================================================================
    Sub InitJiki1_1_Ray1_1()

        'ジキビ・旧レーザー Initialization.

        For j = 0 To 95
            ' All 96 lasers (j 0 to 95) have their 21 segments (i 0 to 20) cleared. Each segment
            ' is placed at -2550, -3550, made inactive, and has every direction, rotation and
            ' motion value set to 0.
            For i = 0 To 20

                ' Both coordinates are negative, so an idle segment sits left of and above the
                ' 0-based area that the lock test treats as visible, not at the origin.
                sp_bl_1y_Ray2_ww1_x(j, i) = -2550
                sp_bl_1y_Ray2_ww1_y(j, i) = -3550

                sp_bl_1y_Ray2_ww1_active(j, i) = 0

                bl_Ray2_ww1_Dr(j, i) = 0
                bl_Ray2_ww1_Dr2(j, i) = 0

                bl_Ray2_ww1_D_Mt(j, i) = 0

                bl_Ray2_ww1_dx(j, i) = 0 : bl_Ray2_ww1_dy(j, i) = 0

                sp_bl_1y_Ray2_ww1_rot(j, i) = 0

                bl_Ray2_ww1_D_Mv(j, i) = 0

            Next

            ' The per-laser flags and origin point are reset after that laser's segments. The
            ' origin uses the same -2550, -3550 position as the segments.
            bl_Ray2_ww1_Set_Active(j) = 0 : bl_Ray2_ww1_St(j) = 0
            bl_Ray2_ww1_On(j) = 0

            ch_jiki1_Ray2_ww1_x(j) = -2550 : ch_jiki1_Ray2_ww1_y(j) = -3550
            bl_Ray2_ww1_Suugi100(j) = 0 : bl_Ray2_ww1_Suugi100_2(j) = 0

        Next j

    End Sub
    '================================================================================
    '================================================================================

End Class
