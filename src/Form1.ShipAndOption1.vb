' Runs one frame of the player's ship, its back-fire flames, its main shots and one option, all
' through shared Form1 fields keyed on m_GameTime and m_Back_No. MoveJiki1_1 sets the ship's
' entry, velocity, screen clamp and exit, and the other routines read ch_Jiki1_1_Px and
' ch_Jiki1_1_Py, so each of them uses whatever ship position is stored when it is called.
' InitJiki1_1_Bkf1_1 parks every flame slot. SetJiki1_1_Bkf1_1 then refills a slot through
' PutJiki1_1_Bkf1_1 every third call, and MoveJiki1_1_Bkf1_1 drops the flames and parks them again
' once they are far enough below the ship. MoveJiki1_1Shot1_1 spawns shots through
' PutJiki1_1Shot1_1, moves them and tests them against several enemy arrays, marking hits by
' setting flags instead of removing targets. MoveJiki1_1_Op1_1 attaches the option to the ship,
' slides it out to one side and then swings it on a circle around the ship.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region "MyRegion"
    '------------------------------------------------------------------------------------------
    '自機   01 start   -------------------------------------------------------------------------
    Public Sub MoveJiki1_1()

        ' Everything below, including the back-fire pulse counter, runs only while the active flag
        ' is exactly 1.
        If ch_Jiki1_1_Active = 1 Then

            ' Odd m_Back_No values use the fixed start point. Every other value, including 0 or
            ' anything above 10, takes the fly-in path in the Else branch. Example: with
            ' m_Screen_Width = 800 the start Px is (800 - 50) / 2 = 375.
            If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or _
               m_Back_No = 7 Or m_Back_No = 9 Then
                ' During frames 251..290 the position is rewritten every frame.
                ' (m_Screen_Width - 50) / 2 leaves equal space on both sides of a 50-wide ship.
                If m_GameTime >= 251 And m_GameTime <= 290 Then
                    '開始時の移動の設定
                    ch_Jiki1_1_Px = (m_Screen_Width - 50) / 2
                    ch_Jiki1_1_Py = m_Screen_Height - 280
                End If
            Else
                ' The ship starts 200 below m_Screen_Height. At 15 per frame for frames 201..220 it
                ' rises 300, to m_Screen_Height - 100. The clamp from frame 221 then pulls it up to
                ' m_Screen_Height - 120.
                If m_GameTime = 200 Then
                    ch_Jiki1_1_Px = (m_Screen_Width - 50) / 2
                    ch_Jiki1_1_Py = m_Screen_Height + (200)
                End If
                If m_GameTime >= 201 And m_GameTime <= 220 Then
                    'ショットをうちながら細かく移動
                    ch_Jiki1_1_Dy = -15
                End If
                ' Dy stays 0 from frame 221 on. This method sets it again only in frames
                ' 3901..4000, so before then only Dx moves the ship vertically or horizontally.
                If m_GameTime = 221 Then
                    ch_Jiki1_1_Dy = 0
                End If
            End If
            ' The exit climb applies on every stage. Over 100 frames at -15 the ship rises 1500,
            ' and the clamp below stops at frame 3900, so nothing holds it on screen during the
            ' climb.
            If (m_GameTime >= 3901 And m_GameTime <= 4000) Then
                ch_Jiki1_1_Dy = -15
            End If

            ' Stage 1 adds no velocity before frame 291. On every other stage velocity is added
            ' each frame, so on odd stages during frames 251..290 the stored position is the fixed
            ' start point plus one frame of Dx and Dy.
            If m_Back_No = 1 Then
                If m_GameTime >= 291 Then
                    ch_Jiki1_1_Px += ch_Jiki1_1_Dx
                    ch_Jiki1_1_Py += ch_Jiki1_1_Dy
                End If
            Else
                ch_Jiki1_1_Px += ch_Jiki1_1_Dx
                ch_Jiki1_1_Py += ch_Jiki1_1_Dy
            End If

            ' The clamp is only applied from frame 221 to 3900, so entry and exit can go beyond it.
            ' Px stays within 60 .. m_Screen_Width - 110 and Py within 260 .. m_Screen_Height - 120.
            ' The right limit keeps a 60 margin beside a 50-wide ship.
            If m_GameTime >= 221 And m_GameTime <= 3900 Then
                ' Example with an 800 x 600 screen: Px stays in 60..690 and Py in 260..480.
                ' PutJiki1_1_Bkf1_1 tests these same two x limits to detect the ship pressed
                ' against a side.
                If ch_Jiki1_1_Px <= 60 Then ch_Jiki1_1_Px = 60
                If ch_Jiki1_1_Px >= m_Screen_Width - 50 - 60 Then ch_Jiki1_1_Px = m_Screen_Width - 50 - 60
                If ch_Jiki1_1_Py <= 260 Then ch_Jiki1_1_Py = 260
                If ch_Jiki1_1_Py >= m_Screen_Height - 120 Then ch_Jiki1_1_Py = m_Screen_Height - 120
            End If

            '自機のバックファイヤーの移動指示と発射
            If ch_Jiki1_1_BkfCt1_1 >= 0 And ch_Jiki1_1_BkfCt1_1 <= 20 Then
                ch_Jiki1_1_BkfCt1_1 += 1
            End If
            ' Over one 20-frame cycle Ct takes each value 1..20 once. BkfCnt rises once per frame
            ' for Ct 1..10 and falls for Ct 11..20, so it nets zero each cycle.
            If ch_Jiki1_1_BkfCt1_1 >= 1 And ch_Jiki1_1_BkfCt1_1 <= 10 Then
                ch_Jiki1_1_BkfCnt1_1 += 1
            End If
            If ch_Jiki1_1_BkfCt1_1 >= 11 And ch_Jiki1_1_BkfCt1_1 <= 20 Then
                ch_Jiki1_1_BkfCnt1_1 += -1
            End If
            ' Resetting to 0 right after the increment reaches 20 makes the next frame's Ct equal
            ' 1, so the cycle repeats every 20 frames.
            If ch_Jiki1_1_BkfCt1_1 >= 20 Then ch_Jiki1_1_BkfCt1_1 = 0


        End If


    End Sub

    '------------------------------------------------------------------------------------------
    '自機    01Bkf1_1 start   -------------------------------------------------------------------------
    '自機   01 のバックファイヤー　１ の開始時の要素の初期化
    Public Sub InitJiki1_1_Bkf1_1()
        Dim Kazu As Integer
        ' The loop runs 0 To ch_Jiki1_1_Bkf1_1_MAX inclusive, so each flame array needs MAX + 1
        ' elements.
        For Kazu = 0 To ch_Jiki1_1_Bkf1_1_MAX
            '要素の初期化
            ch_Jiki1_1_Bkf1_1_Px(Kazu) = -2550
            ch_Jiki1_1_Bkf1_1_Py(Kazu) = -3550
            ch_Jiki1_1_Bkf1_1_Dx(Kazu) = 0
            ch_Jiki1_1_Bkf1_1_Dy(Kazu) = 0
            ch_Jiki1_1_Bkf1_1_Active(Kazu) = 0
        Next
        ' St, Lt and Rt are cleared so the spawn cadence and both edge-bonus tallies start from
        ' zero.
        ch_Jiki1_1_Bkf1_1_St = 0
        ch_Jiki1_1_Bkf1_1_Lt = 0
        ch_Jiki1_1_Bkf1_1_Rt = 0
    End Sub

    'バックファイヤーを表示　　 Kazuは要素の番号
    Public Sub PutJiki1_1_Bkf1_1(ByVal Kazu As Integer)
        ' Uses the same left limit (60) as the clamp in MoveJiki1_1, so this is true while the
        ' ship is held against the left side. The flame is placed at Px - 3, Py + 42.
        If ch_Jiki1_1_Px <= 60 Then
            '左側
            ch_Jiki1_1_Bkf1_1_Px(Kazu) = ch_Jiki1_1_Px + 17 - 20
            ch_Jiki1_1_Bkf1_1_Py(Kazu) = ch_Jiki1_1_Py + 42
            ch_Jiki1_1_Bkf1_1_Lt += 1
            '60発表示すると　ボーナス+１　する
            If ch_Jiki1_1_Bkf1_1_Lt >= 60 Then
                ch_Jiki1_1_BonBon = 1
                ch_Jiki1_1_Bkf1_1_Lt = 0
            End If
        Else
            ' Any placement away from the left side clears the tally, so the 60 placements must be
            ' consecutive.
            ch_Jiki1_1_Bkf1_1_Lt = 0
        End If
        ' Example: with m_Screen_Width = 800 this is true for Px >= 690, and the flame appears at
        ' 690 + 37 = 727. On a screen narrow enough for both tests to pass, this right-side
        ' position overwrites the left-side one.
        If ch_Jiki1_1_Px >= m_Screen_Width - 50 - 60 Then
            '右側
            ch_Jiki1_1_Bkf1_1_Px(Kazu) = ch_Jiki1_1_Px + 17 + 20
            ch_Jiki1_1_Bkf1_1_Py(Kazu) = ch_Jiki1_1_Py + 42
            ch_Jiki1_1_Bkf1_1_Rt += 1
            '60発表示すると　ボーナス+１　する
            If ch_Jiki1_1_Bkf1_1_Rt >= 60 Then
                ch_Jiki1_1_BonBon = 1
                ch_Jiki1_1_Bkf1_1_Rt = 0
            End If
        Else
            ch_Jiki1_1_Bkf1_1_Rt = 0
        End If
        ' A flame falls straight down at 10 pixels per frame.
        ch_Jiki1_1_Bkf1_1_Dx(Kazu) = 0
        ch_Jiki1_1_Bkf1_1_Dy(Kazu) = 10
        ' When the ship is at neither side, Px and Py of the slot are not written here. Only its
        ' velocity and active flag change, so the flame starts from wherever the slot last was.
        ch_Jiki1_1_Bkf1_1_Active(Kazu) = 1
    End Sub

    ''' <summary>
    ''' The start frames match MoveJiki1_1: 251 for odd stages and 201 for even ones. An m_Back_No
    ''' outside 1..10 never spawns flames.
    ''' </summary>
    Public Sub SetJiki1_1_Bkf1_1()
        '自機が現れたら
        If ((m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9) _
            And m_GameTime >= 251) _
             Or ((m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Or m_Back_No = 10) _
             And m_GameTime >= 201) Then

            ' St is incremented before the tests, so after a reset the values seen are 1..30. A
            ' slot is refilled at 3, 6, ..., 27 and 30, which starts one flame every third call.
            ch_Jiki1_1_Bkf1_1_St += 1

            If ch_Jiki1_1_Bkf1_1_St = 0 Then PutJiki1_1_Bkf1_1(0)
            If ch_Jiki1_1_Bkf1_1_St = 3 Then PutJiki1_1_Bkf1_1(1)
            If ch_Jiki1_1_Bkf1_1_St = 6 Then PutJiki1_1_Bkf1_1(2)
            If ch_Jiki1_1_Bkf1_1_St = 9 Then PutJiki1_1_Bkf1_1(3)
            If ch_Jiki1_1_Bkf1_1_St = 12 Then PutJiki1_1_Bkf1_1(4)
            If ch_Jiki1_1_Bkf1_1_St = 15 Then PutJiki1_1_Bkf1_1(5)
            If ch_Jiki1_1_Bkf1_1_St = 18 Then PutJiki1_1_Bkf1_1(6)
            If ch_Jiki1_1_Bkf1_1_St = 21 Then PutJiki1_1_Bkf1_1(7)
            If ch_Jiki1_1_Bkf1_1_St = 24 Then PutJiki1_1_Bkf1_1(8)
            If ch_Jiki1_1_Bkf1_1_St = 27 Then PutJiki1_1_Bkf1_1(9)
            If ch_Jiki1_1_Bkf1_1_St = 30 Then PutJiki1_1_Bkf1_1(ch_Jiki1_1_Bkf1_1_MAX)

            ' Resetting at 30 gives a 30-call cycle that reuses the same slots, so each slot is
            ' overwritten whether or not its previous flame has expired.
            If ch_Jiki1_1_Bkf1_1_St >= 30 Then ch_Jiki1_1_Bkf1_1_St = 0

        End If

    End Sub

    Public Sub MoveJiki1_1_Bkf1_1()
        Dim Kazu As Integer

        ' Movement runs only for active slots. The expiry test below runs for every slot.
        For Kazu = 0 To ch_Jiki1_1_Bkf1_1_MAX

            If ch_Jiki1_1_Bkf1_1_Active(Kazu) = 1 Then
                ch_Jiki1_1_Bkf1_1_Px(Kazu) += ch_Jiki1_1_Bkf1_1_Dx(Kazu)
                ch_Jiki1_1_Bkf1_1_Py(Kazu) += ch_Jiki1_1_Bkf1_1_Dy(Kazu)
            End If

            ' Expiry is measured from the ship's current Py. Example: with the ship still, a flame
            ' placed at Py + 42 and falling 10 per frame reaches Py + 262 after 22 moves and is
            ' parked. If the ship climbs, the flame expires sooner.
            If ch_Jiki1_1_Bkf1_1_Py(Kazu) >= ch_Jiki1_1_Py + 260 Then
                ch_Jiki1_1_Bkf1_1_Px(Kazu) = -2550
                ch_Jiki1_1_Bkf1_1_Py(Kazu) = -3550
                ch_Jiki1_1_Bkf1_1_Dx(Kazu) = 0
                ch_Jiki1_1_Bkf1_1_Dy(Kazu) = 0
                ch_Jiki1_1_Bkf1_1_Active(Kazu) = 0
            End If
        Next
    End Sub

    Public Sub PutJiki1_1Shot1_1(ByVal m_Suu As Integer)

        ' A new shot starts 10 right of the ship's x and 30 above its y.
        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 10
        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 30
        ch_Jiki1_1_Shot1_1_Dx(m_Suu) = 0
        ' Velocity starts at zero because MoveJiki1_1Shot1_1 assigns it before every move. For the
        ' accelerating shot types this zero is the starting speed.
        ch_Jiki1_1_Shot1_1_Dy(m_Suu) = 0
        ch_Jiki1_1_Shot1_1_Stf(m_Suu) = 1   '在庫チェック    0:表示していない  0<>:表示する
        ' Reusing a slot clears its animation count, so a recycled shot restarts its animation.
        ch_Jiki1_1_Shot1_1_Acnt(m_Suu) = 0  'アニメカウンタ
        ch_Jiki1_1_Shot1_1_Active(m_Suu) = 1 '表示フラッグ   0:表示しない　1:表示する

    End Sub

    Public Sub MoveJiki1_1Shot1_1()

        ' Shots are only spawned while this flag is 1. Shots already flying keep moving and
        ' colliding either way.
        If ch_Jiki1_1_Shot1_1_Py_Ft = 1 Then
            'ショットの出る間隔は
            ch_Jiki1_1_Shot1_1_Py_St += 1
            ' Py_St is incremented before these tests and reset after 27, so a shot is spawned
            ' every third frame while the flag is on.
            If ch_Jiki1_1_Shot1_1_Py_St = 0 Then PutJiki1_1Shot1_1(0)
            If ch_Jiki1_1_Shot1_1_Py_St = 3 Then PutJiki1_1Shot1_1(1)
            If ch_Jiki1_1_Shot1_1_Py_St = 6 Then PutJiki1_1Shot1_1(2)
            If ch_Jiki1_1_Shot1_1_Py_St = 9 Then PutJiki1_1Shot1_1(3)
            If ch_Jiki1_1_Shot1_1_Py_St = 12 Then PutJiki1_1Shot1_1(4)
            If ch_Jiki1_1_Shot1_1_Py_St = 15 Then PutJiki1_1Shot1_1(5)
            If ch_Jiki1_1_Shot1_1_Py_St = 18 Then PutJiki1_1Shot1_1(6)
            If ch_Jiki1_1_Shot1_1_Py_St = 21 Then PutJiki1_1Shot1_1(7)
            If ch_Jiki1_1_Shot1_1_Py_St = 24 Then PutJiki1_1Shot1_1(8)
            If ch_Jiki1_1_Shot1_1_Py_St = 27 Then PutJiki1_1Shot1_1(9)
            If ch_Jiki1_1_Shot1_1_Py_St >= 27 Then ch_Jiki1_1_Shot1_1_Py_St = 0
        End If

        Dim aaa As Integer
        ' Ten shot slots (0..9) are always scanned, regardless of any MAX constant.
        For aaa = 0 To 9
            If ch_Jiki1_1_Shot1_1_Active(aaa) <> 0 Then
                ' Shot types 7 and 13 accelerate: after n frames Dy = -2n and the shot has risen
                ' n(n+1). Example: from Py 570 it needs 26 frames (26 x 27 = 702) to pass -100. A
                ' normal shot at 30 per frame needs 23 frames.
                If ch_Jiki1_1_Shot1_1_No = 7 Or ch_Jiki1_1_Shot1_1_No = 13 Then
                    ch_Jiki1_1_Shot1_1_Dx(aaa) = 0
                    ch_Jiki1_1_Shot1_1_Dy(aaa) += -2
                Else
                    ch_Jiki1_1_Shot1_1_Dx(aaa) = 0
                    ch_Jiki1_1_Shot1_1_Dy(aaa) = -30
                End If

                ch_Jiki1_1_Shot1_1_Px(aaa) += ch_Jiki1_1_Shot1_1_Dx(aaa)
                ch_Jiki1_1_Shot1_1_Py(aaa) += ch_Jiki1_1_Shot1_1_Dy(aaa)

                ' A shot parked here in this frame still goes through every hit test below, using
                ' the parked coordinates.
                If ch_Jiki1_1_Shot1_1_Py(aaa) <= -100 Then
                    ch_Jiki1_1_Shot1_1_Px(aaa) = Er5550
                    ch_Jiki1_1_Shot1_1_Py(aaa) = Er5550
                    ch_Jiki1_1_Shot1_1_Active(aaa) = 0

                End If
            Dim bbb As Integer
            For bbb = 0 To ch_Teki1_1_MAX
                ' Targets at index 56 or higher, once their y is at least 190, are tested with a
                ' box 30 wide and 60 tall against the shot's 30 x 30 box. A hit only sets the
                ' target's bonbon flag and leaves the shot active.
                If bbb >= 56 And bbb <= ch_Teki1_1_MAX Then
                    If ch_Teki1_1_Py(bbb) >= 190 Then
                        If ch_Jiki1_1_Shot1_1_Px(aaa) + 30 >= ch_Teki1_1_Px(bbb) Then
                            If ch_Jiki1_1_Shot1_1_Px(aaa) <= ch_Teki1_1_Px(bbb) + 30 Then
                                If ch_Jiki1_1_Shot1_1_Py(aaa) + 30 >= ch_Teki1_1_Py(bbb) Then
                                    If ch_Jiki1_1_Shot1_1_Py(aaa) <= ch_Teki1_1_Py(bbb) + 60 Then
                                        '当たった場合の処理
                                        ch_Teki1_1_BonBon(bbb) = 1
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
                ' Every target is tested with a shallower box: shot y range Py..Py+10 against
                ' target Py..Py+40. A hit deactivates the shot and records the shot-target pair in
                ' Stb. The loop keeps going, so one shot can be recorded against several targets
                ' in the same frame.
                If bbb >= 0 And bbb <= ch_Teki1_1_MAX Then
                    If ch_Teki1_1_Py(bbb) >= -120 Then
                        If ch_Jiki1_1_Shot1_1_Px(aaa) + 30 >= ch_Teki1_1_Px(bbb) Then
                            If ch_Jiki1_1_Shot1_1_Px(aaa) <= ch_Teki1_1_Px(bbb) + 30 Then
                                If ch_Jiki1_1_Shot1_1_Py(aaa) + 10 >= ch_Teki1_1_Py(bbb) Then
                                    If ch_Jiki1_1_Shot1_1_Py(aaa) <= ch_Teki1_1_Py(bbb) + 40 Then
                                        '当たった場合の処理
                                        ch_Jiki1_1_Shot1_1_Active(aaa) = 0

                                        ch_Jiki1_1_Shot1_1_Stb(aaa, bbb) = 1
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Next

            Dim aa1 As Integer
            Dim bb1 As Integer
            For aa1 = 0 To ch_Teki1_1_MAX
                For bb1 = 0 To 4
                    ' Targets are only tested once their y reaches m_Screen_Height - 500. x may reach
                    ' 10 further left than in the other tests. A hit sets the target's
                    ' bonbon flag but leaves the shot flying.
                    If ch_Teki1_1_M_Val1_1_0_y(aa1, bb1) >= m_Screen_Height - 500 Then
                        If ch_Jiki1_1_Shot1_1_Px(aaa) + 30 >= ch_Teki1_1_M_Val1_1_0_x(aa1, bb1) - 10 Then
                            If ch_Jiki1_1_Shot1_1_Px(aaa) <= ch_Teki1_1_M_Val1_1_0_x(aa1, bb1) + 30 Then
                                If ch_Jiki1_1_Shot1_1_Py(aaa) + 30 >= ch_Teki1_1_M_Val1_1_0_y(aa1, bb1) Then
                                    If ch_Jiki1_1_Shot1_1_Py(aaa) <= ch_Teki1_1_M_Val1_1_0_y(aa1, bb1) + 40 Then
                                        '当たった場合の処理

                                        ch_Teki1_1_M_Val1_1_0_bonbon(aa1, bb1) = 1
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next bb1
            Next aa1


            Dim aa2 As Integer
            Dim bb2 As Integer
            ' Repeats the previous box test on the second M_Val set, which has six columns (0..5).
            ' A hit again leaves the shot flying.
            For aa2 = 0 To ch_Teki1_1_MAX
                For bb2 = 0 To 5
                    If ch_Teki1_1_M_Val1_1_1_y(aa2, bb2) >= m_Screen_Height - 500 Then
                        If ch_Jiki1_1_Shot1_1_Px(aaa) + 30 >= ch_Teki1_1_M_Val1_1_1_x(aa2, bb2) - 10 Then
                            If ch_Jiki1_1_Shot1_1_Px(aaa) <= ch_Teki1_1_M_Val1_1_1_x(aa2, bb2) + 30 Then
                                If ch_Jiki1_1_Shot1_1_Py(aaa) + 30 >= ch_Teki1_1_M_Val1_1_1_y(aa2, bb2) Then
                                    If ch_Jiki1_1_Shot1_1_Py(aaa) <= ch_Teki1_1_M_Val1_1_1_y(aa2, bb2) + 40 Then
                                        '当たった場合の処理
                                        ch_Teki1_1_M_Val1_1_1_bonbon(aa2, bb2) = 1
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next bb2
            Next aa2

            Dim aa3 As Integer
            Dim bb3 As Integer
            For aa3 = 0 To ch_Teki1_1_MAX
                For bb3 = 0 To 5
                    ' For these five E_Val sets, the point (x + 5, y + 5) must fall inside the
                    ' shot's 30 x 30 box Px..Px+30, Py..Py+30. Each hit only sets that entry's
                    ' bonbon flag.
                    If ch_Teki1_1_E_Val1_1_0_y(aa3, bb3) >= m_Screen_Height - 500 Then
                        If ch_Jiki1_1_Shot1_1_Px(aaa) + 30 >= ch_Teki1_1_E_Val1_1_0_x(aa3, bb3) + 5 Then
                            If ch_Jiki1_1_Shot1_1_Px(aaa) <= ch_Teki1_1_E_Val1_1_0_x(aa3, bb3) + 5 Then
                                If ch_Jiki1_1_Shot1_1_Py(aaa) + 30 >= ch_Teki1_1_E_Val1_1_0_y(aa3, bb3) + 5 Then
                                    If ch_Jiki1_1_Shot1_1_Py(aaa) <= ch_Teki1_1_E_Val1_1_0_y(aa3, bb3) + 5 Then
                                        '当たった場合の処理
                                        ch_Teki1_1_E_Val1_1_0_bonbon(aa3, bb3) = 1
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next bb3
                For bb3 = 0 To 5
                    If ch_Teki1_1_E_Val1_1_1_y(aa3, bb3) >= m_Screen_Height - 500 Then
                        If ch_Jiki1_1_Shot1_1_Px(aaa) + 30 >= ch_Teki1_1_E_Val1_1_1_x(aa3, bb3) + 5 Then
                            If ch_Jiki1_1_Shot1_1_Px(aaa) <= ch_Teki1_1_E_Val1_1_1_x(aa3, bb3) + 5 Then
                                If ch_Jiki1_1_Shot1_1_Py(aaa) + 30 >= ch_Teki1_1_E_Val1_1_1_y(aa3, bb3) + 5 Then
                                    If ch_Jiki1_1_Shot1_1_Py(aaa) <= ch_Teki1_1_E_Val1_1_1_y(aa3, bb3) + 5 Then
                                        '当たった場合の処理
                                        ch_Teki1_1_E_Val1_1_1_bonbon(aa3, bb3) = 1
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next bb3
                For bb3 = 0 To 5
                    If ch_Teki1_1_E_Val1_1_2_y(aa3, bb3) >= m_Screen_Height - 500 Then
                        If ch_Jiki1_1_Shot1_1_Px(aaa) + 30 >= ch_Teki1_1_E_Val1_1_2_x(aa3, bb3) + 5 Then
                            If ch_Jiki1_1_Shot1_1_Px(aaa) <= ch_Teki1_1_E_Val1_1_2_x(aa3, bb3) + 5 Then
                                If ch_Jiki1_1_Shot1_1_Py(aaa) + 30 >= ch_Teki1_1_E_Val1_1_2_y(aa3, bb3) + 5 Then
                                    If ch_Jiki1_1_Shot1_1_Py(aaa) <= ch_Teki1_1_E_Val1_1_2_y(aa3, bb3) + 5 Then
                                        '当たった場合の処理
                                        ch_Teki1_1_E_Val1_1_2_bonbon(aa3, bb3) = 1
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next bb3
                For bb3 = 0 To 5
                    If ch_Teki1_1_E_Val1_1_3_y(aa3, bb3) >= m_Screen_Height - 500 Then
                        If ch_Jiki1_1_Shot1_1_Px(aaa) + 30 >= ch_Teki1_1_E_Val1_1_3_x(aa3, bb3) + 5 Then
                            If ch_Jiki1_1_Shot1_1_Px(aaa) <= ch_Teki1_1_E_Val1_1_3_x(aa3, bb3) + 5 Then
                                If ch_Jiki1_1_Shot1_1_Py(aaa) + 30 >= ch_Teki1_1_E_Val1_1_3_y(aa3, bb3) + 5 Then
                                    If ch_Jiki1_1_Shot1_1_Py(aaa) <= ch_Teki1_1_E_Val1_1_3_y(aa3, bb3) + 5 Then
                                        '当たった場合の処理
                                        ch_Teki1_1_E_Val1_1_3_bonbon(aa3, bb3) = 1
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next bb3
                For bb3 = 0 To 5
                    If ch_Teki1_1_E_Val1_1_4_y(aa3, bb3) >= m_Screen_Height - 500 Then
                        If ch_Jiki1_1_Shot1_1_Px(aaa) + 30 >= ch_Teki1_1_E_Val1_1_4_x(aa3, bb3) + 5 Then
                            If ch_Jiki1_1_Shot1_1_Px(aaa) <= ch_Teki1_1_E_Val1_1_4_x(aa3, bb3) + 5 Then
                                If ch_Jiki1_1_Shot1_1_Py(aaa) + 30 >= ch_Teki1_1_E_Val1_1_4_y(aa3, bb3) + 5 Then
                                    If ch_Jiki1_1_Shot1_1_Py(aaa) <= ch_Teki1_1_E_Val1_1_4_y(aa3, bb3) + 5 Then
                                        '当たった場合の処理
                                        ch_Teki1_1_E_Val1_1_4_bonbon(aa3, bb3) = 1
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next bb3
            Next aa3

            Dim aa5 As Integer
            Dim bb5 As Integer
            ' Each Val36 set has 37 columns (0..36) and uses the same point-in-box test as the
            ' E_Val sets.
            For aa5 = 0 To ch_Teki1_1_MAX
                For bb5 = 0 To 36
                    If ch_Teki1_1_Val36_1_1_1_y(aa5, bb5) >= m_Screen_Height - 500 Then
                        If ch_Jiki1_1_Shot1_1_Px(aaa) + 30 >= ch_Teki1_1_Val36_1_1_1_x(aa5, bb5) + 5 Then
                            If ch_Jiki1_1_Shot1_1_Px(aaa) <= ch_Teki1_1_Val36_1_1_1_x(aa5, bb5) + 5 Then
                                If ch_Jiki1_1_Shot1_1_Py(aaa) + 30 >= ch_Teki1_1_Val36_1_1_1_y(aa5, bb5) + 5 Then
                                    If ch_Jiki1_1_Shot1_1_Py(aaa) <= ch_Teki1_1_Val36_1_1_1_y(aa5, bb5) + 5 Then
                                        '当たった場合の処理
                                        ch_Teki1_1_Val36_1_1_1_bonbon(aa5, bb5) = 1
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' Sub-arrays 2 to 4 are tested only for row 55. For every other row only
                    ' sub-array 1 is tested.
                    If aa5 = 55 Then
                        If ch_Teki1_1_Val36_1_1_2_y(aa5, bb5) >= m_Screen_Height - 500 Then
                            If ch_Jiki1_1_Shot1_1_Px(aaa) + 30 >= ch_Teki1_1_Val36_1_1_2_x(aa5, bb5) + 5 Then
                                If ch_Jiki1_1_Shot1_1_Px(aaa) <= ch_Teki1_1_Val36_1_1_2_x(aa5, bb5) + 5 Then
                                    If ch_Jiki1_1_Shot1_1_Py(aaa) + 30 >= ch_Teki1_1_Val36_1_1_2_y(aa5, bb5) + 5 Then
                                        If ch_Jiki1_1_Shot1_1_Py(aaa) <= ch_Teki1_1_Val36_1_1_2_y(aa5, bb5) + 5 Then
                                            '当たった場合の処理
                                            ch_Teki1_1_Val36_1_1_2_bonbon(aa5, bb5) = 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                        If ch_Teki1_1_Val36_1_1_3_y(aa5, bb5) >= m_Screen_Height - 500 Then
                            If ch_Jiki1_1_Shot1_1_Px(aaa) + 30 >= ch_Teki1_1_Val36_1_1_3_x(aa5, bb5) + 5 Then
                                If ch_Jiki1_1_Shot1_1_Px(aaa) <= ch_Teki1_1_Val36_1_1_3_x(aa5, bb5) + 5 Then
                                    If ch_Jiki1_1_Shot1_1_Py(aaa) + 30 >= ch_Teki1_1_Val36_1_1_3_y(aa5, bb5) + 5 Then
                                        If ch_Jiki1_1_Shot1_1_Py(aaa) <= ch_Teki1_1_Val36_1_1_3_y(aa5, bb5) + 5 Then
                                            '当たった場合の処理
                                            ch_Teki1_1_Val36_1_1_3_bonbon(aa5, bb5) = 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                        If ch_Teki1_1_Val36_1_1_4_y(aa5, bb5) >= m_Screen_Height - 500 Then
                            If ch_Jiki1_1_Shot1_1_Px(aaa) + 30 >= ch_Teki1_1_Val36_1_1_4_x(aa5, bb5) + 5 Then
                                If ch_Jiki1_1_Shot1_1_Px(aaa) <= ch_Teki1_1_Val36_1_1_4_x(aa5, bb5) + 5 Then
                                    If ch_Jiki1_1_Shot1_1_Py(aaa) + 30 >= ch_Teki1_1_Val36_1_1_4_y(aa5, bb5) + 5 Then
                                        If ch_Jiki1_1_Shot1_1_Py(aaa) <= ch_Teki1_1_Val36_1_1_4_y(aa5, bb5) + 5 Then
                                            '当たった場合の処理
                                            ch_Teki1_1_Val36_1_1_4_bonbon(aa5, bb5) = 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next bb5
                ' Tests the second Val36 family the same way: sub-array 1 for all rows, and
                ' sub-arrays 2 to 4 for row 55 only.
                For bb5 = 0 To 36
                    If ch_Teki1_1_Val36_1_2_1_y(aa5, bb5) >= m_Screen_Height - 500 Then
                        If ch_Jiki1_1_Shot1_1_Px(aaa) + 30 >= ch_Teki1_1_Val36_1_2_1_x(aa5, bb5) + 5 Then
                            If ch_Jiki1_1_Shot1_1_Px(aaa) <= ch_Teki1_1_Val36_1_2_1_x(aa5, bb5) + 5 Then
                                If ch_Jiki1_1_Shot1_1_Py(aaa) + 30 >= ch_Teki1_1_Val36_1_2_1_y(aa5, bb5) + 5 Then
                                    If ch_Jiki1_1_Shot1_1_Py(aaa) <= ch_Teki1_1_Val36_1_2_1_y(aa5, bb5) + 5 Then
                                        '当たった場合の処理
                                        ch_Teki1_1_Val36_1_2_1_bonbon(aa5, bb5) = 1
                                    End If
                                End If
                            End If
                        End If
                    End If
                    If aa5 = 55 Then
                        If ch_Teki1_1_Val36_1_2_2_y(aa5, bb5) >= m_Screen_Height - 500 Then
                            If ch_Jiki1_1_Shot1_1_Px(aaa) + 30 >= ch_Teki1_1_Val36_1_2_2_x(aa5, bb5) + 5 Then
                                If ch_Jiki1_1_Shot1_1_Px(aaa) <= ch_Teki1_1_Val36_1_2_2_x(aa5, bb5) + 5 Then
                                    If ch_Jiki1_1_Shot1_1_Py(aaa) + 30 >= ch_Teki1_1_Val36_1_2_2_y(aa5, bb5) + 5 Then
                                        If ch_Jiki1_1_Shot1_1_Py(aaa) <= ch_Teki1_1_Val36_1_2_2_y(aa5, bb5) + 5 Then
                                            '当たった場合の処理
                                            ch_Teki1_1_Val36_1_2_2_bonbon(aa5, bb5) = 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                        If ch_Teki1_1_Val36_1_2_3_y(aa5, bb5) >= m_Screen_Height - 500 Then
                            If ch_Jiki1_1_Shot1_1_Px(aaa) + 30 >= ch_Teki1_1_Val36_1_2_3_x(aa5, bb5) + 5 Then
                                If ch_Jiki1_1_Shot1_1_Px(aaa) <= ch_Teki1_1_Val36_1_2_3_x(aa5, bb5) + 5 Then
                                    If ch_Jiki1_1_Shot1_1_Py(aaa) + 30 >= ch_Teki1_1_Val36_1_2_3_y(aa5, bb5) + 5 Then
                                        If ch_Jiki1_1_Shot1_1_Py(aaa) <= ch_Teki1_1_Val36_1_2_3_y(aa5, bb5) + 5 Then
                                            '当たった場合の処理
                                            ch_Teki1_1_Val36_1_2_3_bonbon(aa5, bb5) = 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                        If ch_Teki1_1_Val36_1_2_4_y(aa5, bb5) >= m_Screen_Height - 500 Then
                            If ch_Jiki1_1_Shot1_1_Px(aaa) + 30 >= ch_Teki1_1_Val36_1_2_4_x(aa5, bb5) + 5 Then
                                If ch_Jiki1_1_Shot1_1_Px(aaa) <= ch_Teki1_1_Val36_1_2_4_x(aa5, bb5) + 5 Then
                                    If ch_Jiki1_1_Shot1_1_Py(aaa) + 30 >= ch_Teki1_1_Val36_1_2_4_y(aa5, bb5) + 5 Then
                                        If ch_Jiki1_1_Shot1_1_Py(aaa) <= ch_Teki1_1_Val36_1_2_4_y(aa5, bb5) + 5 Then
                                            '当たった場合の処理
                                            ch_Teki1_1_Val36_1_2_4_bonbon(aa5, bb5) = 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next bb5
            Next aa5
            End If

        Next
    End Sub


    '------------------------------------------------------------------------------------------
    '自機   01Op1_1 start   ------------------------------------------------------------------

    Public Sub MoveJiki1_1_Op1_1()
        ' The option goes through four phases set by m_GameTime: it rides at ship + (10, 20),
        ' slides left, holds, then orbits. Before frame 251 this method leaves it untouched.
        If m_GameTime >= 251 And m_GameTime <= 300 Then
            If ch_Jiki1_1_Op1_1_Active = 1 Then
                ch_Jiki1_1_Op1_1_Px = ch_Jiki1_1_Px + 10
                ch_Jiki1_1_Op1_1_Py = ch_Jiki1_1_Py + 20
            End If
        End If
        If m_GameTime >= 301 And m_GameTime <= 340 Then
            If ch_Jiki1_1_Op1_1_Active = 1 Then
                ' The offset starts at 10 - 13 = -3 at frame 301 and moves 2 further left each
                ' frame, reaching -3 - 78 = -81 at frame 340.
                ch_Jiki1_1_Op1_1_Px = ch_Jiki1_1_Px + 10 - 13 - 2 * (m_GameTime - 301)
                ch_Jiki1_1_Op1_1_Py = ch_Jiki1_1_Py + 20
            End If
        End If
        If m_GameTime >= 341 And m_GameTime <= 390 Then
            If ch_Jiki1_1_Op1_1_Active = 1 Then
                ' The option is held at x offset 10 - 13 - 80 = -83 and moves 5 lower, to y offset
                ' 25.
                ch_Jiki1_1_Op1_1_Px = ch_Jiki1_1_Px + 10 - 13 - 80
                ch_Jiki1_1_Op1_1_Py = ch_Jiki1_1_Py + 25
            End If
        End If

        If m_GameTime >= 391 Then
            If ch_Jiki1_1_Op1_1_Active = 1 Then

                ' Dx and Dy are reused here as the orbit's x and y radius of 80, not as per-frame
                ' velocities.
                ch_Jiki1_1_Op1_1_Dx = 80
                ch_Jiki1_1_Op1_1_Dy = 80

                ' The angle starts at pi and grows 4 degrees per frame, so one lap takes 90
                ' frames. At frame 391, cos(pi) = -1, which puts the option at Px + 13 - 80 = Px -
                ' 67 and Py + 25. After a quarter lap sin = -1, so it sits 80 above the centre.
                ' Math.Floor rounds both coordinates down.
                ch_Jiki1_1_Op1_1_Px = Math.Floor((ch_Jiki1_1_Px + 13) + ch_Jiki1_1_Op1_1_Dx * Math.Cos(Math.PI + (4 * (m_GameTime - 391) * Math.PI / 180.0)))
                ch_Jiki1_1_Op1_1_Py = Math.Floor((ch_Jiki1_1_Py + 25) + ch_Jiki1_1_Op1_1_Dy * Math.Sin(Math.PI + (4 * (m_GameTime - 391) * Math.PI / 180.0)))

                ' Uses the same 20-frame rise-and-fall counter as the ship, but it only advances
                ' while the option is orbiting.
                If ch_Jiki1_1_Op1_1_BkfCt1_1 >= 0 And ch_Jiki1_1_Op1_1_BkfCt1_1 <= 20 Then
                    ch_Jiki1_1_Op1_1_BkfCt1_1 += 1
                End If
                If ch_Jiki1_1_Op1_1_BkfCt1_1 >= 1 And ch_Jiki1_1_Op1_1_BkfCt1_1 <= 10 Then
                    ch_Jiki1_1_Op1_1_BkfCnt1_1 += 1
                End If
                If ch_Jiki1_1_Op1_1_BkfCt1_1 >= 11 And ch_Jiki1_1_Op1_1_BkfCt1_1 <= 20 Then
                    ch_Jiki1_1_Op1_1_BkfCnt1_1 += -1
                End If
                If ch_Jiki1_1_Op1_1_BkfCt1_1 >= 20 Then ch_Jiki1_1_Op1_1_BkfCt1_1 = 0

            End If
        End If
    End Sub

    '自機のオプション1 の １発目のショット   &_ _&
    Public Sub PutJiki1_1_Op1_1Shot1_1(ByVal m_Suu As Integer)
        ' An option shot starts 3 left of the option and 15 above it, with zero velocity. Its
        ' active and stock flags are set, and its animation count is cleared.
        ch_Jiki1_1_Op1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_1_Px + (-3)
        ch_Jiki1_1_Op1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_1_Py - 15
        ch_Jiki1_1_Op1_1_Shot1_1_Dx(m_Suu) = 0
        ch_Jiki1_1_Op1_1_Shot1_1_Dy(m_Suu) = 0
        ch_Jiki1_1_Op1_1_Shot1_1_Stf(m_Suu) = 1   '在庫チェック    0:表示していない  0<>:表示する
        ch_Jiki1_1_Op1_1_Shot1_1_Acnt(m_Suu) = 0  'アニメカウンタ
        ch_Jiki1_1_Op1_1_Shot1_1_Active(m_Suu) = 1 '表示フラッグ   0:表示しない　1:表示する
    End Sub

#End Region
End Class
