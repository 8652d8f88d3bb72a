' Runs enemy bodies and aimed enemy shots for the form. Each family keeps parallel two-dimensional
' arrays indexed by enemy number and slot, and a slot's active value of 1 marks it in play. Init
' methods clear a family's arrays and its per-enemy counter. Put methods fill one inactive slot
' from the enemy's ch_Teki1_1_Px/ch_Teki1_1_Py position, and the shot Set methods step a per-enemy
' counter and call Put on chosen counts. Move methods advance active slots along cos/sin of a
' heading, park slots that leave a margin around m_Screen_Width by m_Screen_Height, and set
' ch_Jiki1_1_BonBon to 1 when a slot's point lands in the player's box. Shot headings come from
' Atan2 at Put time, so a placed shot flies straight toward where the player was when it was
' placed.
Option Explicit On 

Partial Public Class Form1
    Inherits Form

    ' *************************************************************************************************
    ' 関数名  Sub MoveTeki1_1_M_Val1_1_0
    ' 機能    テクテク敵１−最短１
    '         テクテク敵１−移動
    ' *************************************************************************************************
    Public Sub MoveTeki1_1_M_Val1_1_0()
        ' Each call moves every active slot of every enemy one step. It then runs the bounds check
        ' and the player hit test on all slots, active or not. The heading dr is picked from the
        ' step count drt: π/2 for steps 1 to 15, then 85° for steps 16 to 60.
        Dim cnt0 As Integer
        Dim cnt2 As Integer

        '==================================
        '　敵１の移動処理
        '==================================
        For cnt0 = 0 To ch_Teki1_1_MAX
            ' The outer index picks the enemy and the inner index the slot. Both bounds are
            ' inclusive, so every array needs MAX + 1 entries on each axis or the loop indexes
            ' past its end.
            For cnt2 = 0 To ch_Teki1_1_M_Val1_1_0_MAX
                ' 敵１の位置を動かす。
                If ch_Teki1_1_M_Val1_1_0_active(cnt0, cnt2) = 1 Then

                    ' drt counts steps since the slot became active. It is raised before the bands
                    ' below are read, so the first step after activation sees 1.
                    ch_Teki1_1_M_Val1_1_0_drt(cnt0, cnt2) += 1
                    '==============================================
                    ' テクテク敵１−１が回転する
                    '==============================================
                    ' [１]１秒１０コママデ 90度-> 右手
                    If ch_Teki1_1_M_Val1_1_0_drt(cnt0, cnt2) >= 1 And _
                       ch_Teki1_1_M_Val1_1_0_drt(cnt0, cnt2) <= 6 _
                    Then
                        ' Steps 1 to 6 and 7 to 15 both give π/2. Cos(π/2) is about 6e-17, so for
                        ' the first fifteen steps x practically stays put and y grows by the full
                        ' dy each step.
                        ch_Teki1_1_M_Val1_1_0_dr(cnt0, cnt2) = _
                                   Math.PI / 2
                    End If
                    ' [２]１秒１０コママデ 90度->
                    If ch_Teki1_1_M_Val1_1_0_drt(cnt0, cnt2) >= 7 And _
                             ch_Teki1_1_M_Val1_1_0_drt(cnt0, cnt2) <= 15 _
                    Then
                        ch_Teki1_1_M_Val1_1_0_dr(cnt0, cnt2) = _
                       Math.PI / 2
                    End If
                    ' [２]1.2秒１０コママデ 85度->
                    If ch_Teki1_1_M_Val1_1_0_drt(cnt0, cnt2) >= 16 And _
                             ch_Teki1_1_M_Val1_1_0_drt(cnt0, cnt2) <= 60 _
                    Then
                        ' From step 16 the heading tilts to 85°. Each step then adds dx·cos 85° ≈
                        ' 0.087·dx to x and dy·sin 85° ≈ 0.996·dy to y; with dx = dy = 12 that is
                        ' about 1.05 and 11.95.
                        ch_Teki1_1_M_Val1_1_0_dr(cnt0, cnt2) = _
                       Math.PI / 180 * 85
                    End If
                    ' Once drt reaches 60 it is held at 61. The next call raises it to 62, no band
                    ' matches, dr keeps its 85° value, and it drops back to 61. The counter never
                    ' climbs past 62, and the last heading is kept for good.
                    If Not (ch_Teki1_1_M_Val1_1_0_drt(cnt0, cnt2) < 60) Then
                        ch_Teki1_1_M_Val1_1_0_drt(cnt0, cnt2) = 61
                    End If


                    '　敵１を動かす
                    ch_Teki1_1_M_Val1_1_0_x(cnt0, cnt2) += _
                        ch_Teki1_1_M_Val1_1_0_dx(cnt0, cnt2) * _
                        Math.Cos(ch_Teki1_1_M_Val1_1_0_dr(cnt0, cnt2))

                    ' dx only scales the horizontal part and dy only the vertical part of the
                    ' step, so they act as per-axis factors rather than one speed.
                    ch_Teki1_1_M_Val1_1_0_y(cnt0, cnt2) += _
                        ch_Teki1_1_M_Val1_1_0_dy(cnt0, cnt2) * _
                        Math.Sin(ch_Teki1_1_M_Val1_1_0_dr(cnt0, cnt2))
                End If

                '==============================================
                ' 敵１が壁に当たった判定
                '==============================================
                If ch_Teki1_1_M_Val1_1_0_x(cnt0, cnt2) <= -(33 * 10) Or _
                   ch_Teki1_1_M_Val1_1_0_x(cnt0, cnt2) >= m_Screen_Width + (33 * 10) Or _
                   ch_Teki1_1_M_Val1_1_0_y(cnt0, cnt2) <= -(6 * 10) Or _
                   ch_Teki1_1_M_Val1_1_0_y(cnt0, cnt2) >= m_Screen_Height + (6 * 10) Then
                    ' 初期位置の設定
                    ch_Teki1_1_M_Val1_1_0_x( _
                        cnt0, cnt2) = (m_Screen_Width - 10) / 2
                    ' The bounds check runs for inactive slots too. The parked y is 2550 below
                    ' m_Screen_Height, far past the m_Screen_Height + 60 bound, so a parked slot is
                    ' caught again every frame. With dx and dy at 0 and active at 0 it stays out of
                    ' play.
                    ch_Teki1_1_M_Val1_1_0_y( _
                        cnt0, cnt2) = m_Screen_Height + (51 * 50)
                    ' 移動量の設定 
                    ch_Teki1_1_M_Val1_1_0_dx( _
                        cnt0, cnt2) = 1 * 0
                    ' The check that led here fires when x reaches -330 or m_Screen_Width + 330,
                    ' or y reaches -60 or m_Screen_Height + 60. The comparisons include equality,
                    ' so a slot resting exactly on a bound is parked too.
                    ch_Teki1_1_M_Val1_1_0_dy( _
                        cnt0, cnt2) = 1 * 0
                    ' シーケンスカウンターの設定
                    ch_Teki1_1_M_Val1_1_0_active( _
                        cnt0, cnt2) = 0
                End If

                ' **********************************************************************************
                ' 自機の攻撃があたり判定 Start
                ' **********************************************************************************
                If ch_Teki1_1_M_Val1_1_0_x(cnt0, cnt2) > 0 Then
                    ' 敵１が登場しているとき、ボンボンが壊れている時
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' 敵が自機の位置にある時
                        If ch_Teki1_1_M_Val1_1_0_x(cnt0, cnt2) + 5 >= ch_Jiki1_1_Px And _
                            ch_Teki1_1_M_Val1_1_0_x(cnt0, cnt2) + 5 <= ch_Jiki1_1_Px + (5 * 10) Then
                            ' The hit test takes the point (x + 5, y + 5) against a 50 by 50 box
                            ' whose corner is (ch_Jiki1_1_Px, ch_Jiki1_1_Py), ends included. For
                            ' example, Px = 200 and x = 195 give 200, just inside. A parked slot's
                            ' x is the screen middle, above 0 for any width over 10, so it passes
                            ' the x > 0 gate and is held off only by its y far below the screen.
                            If ch_Teki1_1_M_Val1_1_0_y(cnt0, cnt2) + 5 >= ch_Jiki1_1_Py And _
                               ch_Teki1_1_M_Val1_1_0_y(cnt0, cnt2) + 5 <= ch_Jiki1_1_Py + (5 * 10) Then
                                ' A hit only raises the flag; the slot stays active and keeps
                                ' moving. Nothing in these methods sets the flag back to 0.
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next cnt2
        Next cnt0
        ' **********************************************************************************
        ' 自機の攻撃があたり判定 End
        ' **********************************************************************************
    End Sub
    ' *************************************************************************************************
    ' 関数名  Sub InitTeki1_1_M_Val1_1_1
    ' 機能    テクテク敵１−最短１  ４隅表示
    '         全てのメンバー変数の値を初期化する
    ' *************************************************************************************************
    Public Sub InitTeki1_1_M_Val1_1_1()
        ' Resets every slot of every enemy to inactive, with zero motion and zero counters, and
        ' clears the per-enemy counter ch_Teki1_1_M_Val1_1_1_cnt.
        Dim cnt0 As Integer
        Dim cnt2 As Integer

        For cnt0 = 0 To ch_Teki1_1_MAX
            For cnt2 = 0 To ch_Teki1_1_M_Val1_1_1_MAX
                ' x starts at m_Screen_Width + 2550, past the m_Screen_Width + 330 bound, so the
                ' first Move call catches every slot in the bounds check and parks it.
                ch_Teki1_1_M_Val1_1_1_x(cnt0, cnt2) = (m_Screen_Width + (255 * 10))
                ' y starts at the vertical middle, for example (480 - 10) / 2 = 235 on a 480-high
                ' screen. That is inside the vertical bounds, so x alone triggers the first
                ' parking, which then moves y to m_Screen_Height + 2550 and x to the horizontal
                ' middle.
                ch_Teki1_1_M_Val1_1_1_y(cnt0, cnt2) = _
                    (m_Screen_Height - 10) / 2
                ch_Teki1_1_M_Val1_1_1_dx(cnt0, cnt2) = 0
                ch_Teki1_1_M_Val1_1_1_dy(cnt0, cnt2) = 0
                ch_Teki1_1_M_Val1_1_1_dr(cnt0, cnt2) = 0
                ch_Teki1_1_M_Val1_1_1_drt(cnt0, cnt2) = 0
                ch_Teki1_1_M_Val1_1_1_acnt(cnt0, cnt2) = 0
                ch_Teki1_1_M_Val1_1_1_bonbon(cnt0, cnt2) = 0
                ch_Teki1_1_M_Val1_1_1_bonbon_cnt(cnt0, cnt2) = 0
                ' With active at 0, PutTeki1_1_M_Val1_1_1 accepts every slot after Init.
                ch_Teki1_1_M_Val1_1_1_active(cnt0, cnt2) = 0
            Next cnt2
            ' 敵１ＭＡＸ
            ch_Teki1_1_M_Val1_1_1_cnt(cnt0) = 0
        Next cnt0
    End Sub
    ' *************************************************************************************************
    ' 関数名  Sub PutTeki1_1_M_Val1_1_1
    ' 機能    テクテク敵１−最短１ ４隅表示
    '         敵
    ' *************************************************************************************************
    Public Sub PutTeki1_1_M_Val1_1_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' 初期値をセットする
        If ch_Teki1_1_M_Val1_1_1_active(Kazu0, Kazu1) = 0 Then


            ' 敵１Sの位置をセットする
            If Kazu0 >= 0 And _
               Kazu0 <= 39 _
            Then
                ' Put fills slot Kazu1 of enemy Kazu0 only while that slot is inactive, so calling
                ' it on a live slot changes nothing. For enemies 0 to 39 the start x is
                ' ch_Teki1_1_Px plus 29 plus the two offsets ch_Teki1_1_Rt1_2 and
                ' ch_Teki1_1_Rt1_3. For example, Px = 100 with both offsets 0 gives 129.
                ch_Teki1_1_M_Val1_1_1_x(Kazu0, Kazu1) = _
                    ch_Teki1_1_Px(Kazu0) + (1 * 10) + (1 * 19) + _
                    ch_Teki1_1_Rt1_2(Kazu0) + _
                    ch_Teki1_1_Rt1_3(Kazu0)
                ' Every band uses the same start y: the enemy's ch_Teki1_1_Py plus 10.
                ch_Teki1_1_M_Val1_1_1_y(Kazu0, Kazu1) = _
                    ch_Teki1_1_Py(Kazu0) + (1 * 10)
            End If
            ' Enemies 40 to 49 get the same +29 but skip the two Rt1 offsets, so they start at Px
            ' + 29 whatever those arrays hold.
            If Kazu0 >= 40 And _
               Kazu0 <= 49 _
            Then
                ch_Teki1_1_M_Val1_1_1_x(Kazu0, Kazu1) = _
                    ch_Teki1_1_Px(Kazu0) + (1 * 10) + (1 * 19)
                ch_Teki1_1_M_Val1_1_1_y(Kazu0, Kazu1) = _
                    ch_Teki1_1_Py(Kazu0) + (1 * 10)
            End If
            ' Enemies 50 to 85 use the same formula as 0 to 39.
            If Kazu0 >= 50 And _
              Kazu0 <= 85 _
           Then
                ch_Teki1_1_M_Val1_1_1_x(Kazu0, Kazu1) = _
                    ch_Teki1_1_Px(Kazu0) + (1 * 10) + (1 * 19) + _
                    ch_Teki1_1_Rt1_2(Kazu0) + _
                    ch_Teki1_1_Rt1_3(Kazu0)
                ch_Teki1_1_M_Val1_1_1_y(Kazu0, Kazu1) = _
                    ch_Teki1_1_Py(Kazu0) + (1 * 10)
            End If
            ' From 86 up to ch_Teki1_1_MAX the start x is Px + 10 - 22 = Px - 12 plus the two Rt1
            ' offsets, 41 less than the 0 to 39 formula for the same inputs. If ch_Teki1_1_MAX is
            ' below 86 this band never matches. A Kazu0 outside 0 to MAX already fails at the
            ' active lookup before any band is reached.
            If Kazu0 >= 86 And _
              Kazu0 <= ch_Teki1_1_MAX _
           Then
                ch_Teki1_1_M_Val1_1_1_x(Kazu0, Kazu1) = _
                    ch_Teki1_1_Px(Kazu0) + (1 * 10) - (22) + _
                    ch_Teki1_1_Rt1_2(Kazu0) + _
                    ch_Teki1_1_Rt1_3(Kazu0)
                ch_Teki1_1_M_Val1_1_1_y(Kazu0, Kazu1) = _
                    ch_Teki1_1_Py(Kazu0) + (1 * 10)
            End If

            ' 敵１の移動量をセットする
            ch_Teki1_1_M_Val1_1_1_dx(Kazu0, Kazu1) = 1 * 0
            ' dx is 0, so Move never changes x for these slots. dy is 12 + (m_Back_No - 1): for
            ' example 12 for m_Back_No = 1 and 14 for 3. It is multiplied by sin(dr) on each step.
            ch_Teki1_1_M_Val1_1_1_dy(Kazu0, Kazu1) = 1 * (12 + _
                (m_Back_No - 1))
            ' 敵１の移動量をセットする
            ch_Teki1_1_M_Val1_1_1_dr(Kazu0, Kazu1) = Math.PI / 2
            ' dr = π/2 and drt = 0 agree with Move's first step, which raises drt to 1 and sets
            ' π/2 again.
            ch_Teki1_1_M_Val1_1_1_drt(Kazu0, Kazu1) = 0
            ' 攻撃を初期化する

            ' 敵の攻撃中を初期化する
            ch_Teki1_1_M_Val1_1_1_acnt(Kazu0, Kazu1) = 0
            ' 敵の攻撃パターンカウンタ
            ch_Teki1_1_M_Val1_1_1_cnt(Kazu0) = 0
            ' ボンボン（敵が接触したとき）
            ch_Teki1_1_M_Val1_1_1_bonbon(Kazu0, Kazu1) = 0
            ' The counter reset just above belongs to the enemy, not the slot, so placing any slot
            ' of an enemy restarts it for all of that enemy's slots.
            ch_Teki1_1_M_Val1_1_1_bonbon_cnt(Kazu0, Kazu1) = 0

            ' active is set only after every field is filled. From the next Move call the slot
            ' advances and takes part in the hit test.
            ch_Teki1_1_M_Val1_1_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ' *************************************************************************************************
    ' 関数名  Sub SetTeki1_1_M_Val1_1_1
    ' 機能    テクテク敵１−最短１ ４隅表示
    '         カウンターによるセッティング
    ' *************************************************************************************************
    Public Sub SetTeki1_1_M_Val1_1_1(ByVal Kazu0 As Integer)
        '===============================
        ' 画面上敵１を作成する
        '===============================
        '===============
        ' 上側
        '===============
        If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 10 Then
        End If
        If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = (1 * 20) Then
        End If

        '===============
        ' 左側
        '===============
        If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = (2 * 15) Then
        End If
        If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = (2 * 20) Then
        End If

        '===============
        ' 右側
        '===============
        If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = (5 * 10) Then
        End If

        '===============
        ' 終了＆上に戻る
        '===============
        If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) >= 500 + (1 * 80) + (1 * 200) Then
            ' Only this check changes state: once the per-enemy ch_Teki1_1_M_Val1_1_0_cnt reaches
            ' 500 + 80 + 200 = 780 it goes back to 0. The method never raises that counter itself
            ' and calls no Put method.
            ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 0
        End If

    End Sub
    ' *************************************************************************************************
    ' 関数名  Sub MoveTeki1_1_M_Val1_1_1
    ' 機能    テクテク敵１−最短１  ４隅表示
    '         テクテク敵１−移動
    ' *************************************************************************************************
    Public Sub MoveTeki1_1_M_Val1_1_1()
        ' Same stepping, parking and hit test as MoveTeki1_1_M_Val1_1_0, with the third heading
        ' band at 95° instead of 85°.
        Dim cnt0 As Integer
        Dim cnt2 As Integer

        '==================================
        '　敵１の移動処理
        '==================================
        For cnt0 = 0 To ch_Teki1_1_MAX
            For cnt2 = 0 To ch_Teki1_1_M_Val1_1_1_MAX
                ' 敵１の位置を動かす。
                If ch_Teki1_1_M_Val1_1_1_active(cnt0, cnt2) = 1 Then

                    ch_Teki1_1_M_Val1_1_1_drt(cnt0, cnt2) += 1
                    '==============================================
                    ' テクテク敵１−１が回転する
                    '==============================================
                    ' [１]１秒１０コママデ 90度-> 右手
                    If ch_Teki1_1_M_Val1_1_1_drt(cnt0, cnt2) >= 1 And _
                       ch_Teki1_1_M_Val1_1_1_drt(cnt0, cnt2) <= 6 _
                    Then
                        ' Because PutTeki1_1_M_Val1_1_1 sets dx to 0, only the y step matters
                        ' here. For steps 1 to 15, y grows by exactly dy times sin(π/2) = 1.
                        ch_Teki1_1_M_Val1_1_1_dr(cnt0, cnt2) = _
                              Math.PI / 2
                    End If
                    ' [２]１秒１０コママデ 90度->
                    If ch_Teki1_1_M_Val1_1_1_drt(cnt0, cnt2) >= 7 And _
                             ch_Teki1_1_M_Val1_1_1_drt(cnt0, cnt2) <= 15 _
                    Then
                        ch_Teki1_1_M_Val1_1_1_dr(cnt0, cnt2) = _
                       Math.PI / 2
                    End If
                    ' [２]1.2秒１０コママデ 95度->
                    If ch_Teki1_1_M_Val1_1_1_drt(cnt0, cnt2) >= 16 And _
                             ch_Teki1_1_M_Val1_1_1_drt(cnt0, cnt2) <= 60 _
                    Then
                        ' At 95°, sin is about 0.996, so with dy = 12 the y step eases from 12 to
                        ' about 11.95. Cos 95° is negative, but dx is 0, so x still does not move.
                        ch_Teki1_1_M_Val1_1_1_dr(cnt0, cnt2) = _
                       Math.PI / 180 * 95    ' * 反時計周り
                    End If
                    ' Same clamp as the other Move: drt settles at 61 and the 95° heading is kept.
                    If Not (ch_Teki1_1_M_Val1_1_1_drt(cnt0, cnt2) < 60) Then
                        ch_Teki1_1_M_Val1_1_1_drt(cnt0, cnt2) = 61
                    End If
                    '　敵１を動かす
                    ch_Teki1_1_M_Val1_1_1_x(cnt0, cnt2) += _
                        ch_Teki1_1_M_Val1_1_1_dx(cnt0, cnt2) * _
                        Math.Cos(ch_Teki1_1_M_Val1_1_1_dr(cnt0, cnt2))

                    ' A slot started at y = 10 on a 480-high screen moves about 12 per step and
                    ' reaches the bound at 540 after roughly 530 / 12 ≈ 45 steps, then is parked
                    ' below.
                    ch_Teki1_1_M_Val1_1_1_y(cnt0, cnt2) += _
                        ch_Teki1_1_M_Val1_1_1_dy(cnt0, cnt2) * _
                        Math.Sin(ch_Teki1_1_M_Val1_1_1_dr(cnt0, cnt2))
                End If

                '==============================================
                ' 敵１が壁に当たった判定
                '==============================================
                If ch_Teki1_1_M_Val1_1_1_x(cnt0, cnt2) <= -(33 * 10) Or _
                   ch_Teki1_1_M_Val1_1_1_x(cnt0, cnt2) >= m_Screen_Width + (33 * 10) Or _
                   ch_Teki1_1_M_Val1_1_1_y(cnt0, cnt2) <= -(6 * 10) Or _
                   ch_Teki1_1_M_Val1_1_1_y(cnt0, cnt2) >= m_Screen_Height + (6 * 10) Then
                    ' 初期位置の設定
                    ch_Teki1_1_M_Val1_1_1_x( _
                        cnt0, cnt2) = (m_Screen_Width - 10) / 2
                    ' The parked y of m_Screen_Height + 2550 is past the bound, so a parked slot
                    ' keeps being caught by the check each frame while it stays inactive and
                    ' motionless.
                    ch_Teki1_1_M_Val1_1_1_y( _
                        cnt0, cnt2) = m_Screen_Height + (51 * 50)
                    ' 移動量の設定 
                    ch_Teki1_1_M_Val1_1_1_dx( _
                        cnt0, cnt2) = 1 * 0
                    ' The parked x, (m_Screen_Width - 10) / 2, is above 0 for any width over 10.
                    ' Parked slots therefore still enter the hit test below and are rejected only
                    ' because their y sits far past the screen.
                    ch_Teki1_1_M_Val1_1_1_dy( _
                        cnt0, cnt2) = 1 * 0
                    ' シーケンスカウンターの設定
                    ch_Teki1_1_M_Val1_1_1_active( _
                        cnt0, cnt2) = 0
                End If

                ' **********************************************************************************
                ' 自機の攻撃があたり判定 Start
                ' **********************************************************************************
                If ch_Teki1_1_M_Val1_1_1_x(cnt0, cnt2) > 0 Then
                    ' 敵１が登場しているとき、ボンボンが壊れている時
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' 敵が自機の位置にある時
                        If ch_Teki1_1_M_Val1_1_1_x(cnt0, cnt2) + 5 >= ch_Jiki1_1_Px And _
                            ch_Teki1_1_M_Val1_1_1_x(cnt0, cnt2) + 5 <= ch_Jiki1_1_Px + (5 * 10) Then
                            ' Same 50 by 50 player box and +5 point offset as the body hit test in
                            ' MoveTeki1_1_M_Val1_1_0.
                            If ch_Teki1_1_M_Val1_1_1_y(cnt0, cnt2) + 5 >= ch_Jiki1_1_Py And _
                               ch_Teki1_1_M_Val1_1_1_y(cnt0, cnt2) + 5 <= ch_Jiki1_1_Py + (5 * 10) Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next cnt2
        Next cnt0
        ' **********************************************************************************
        ' 自機の攻撃があたり判定 End
        ' **********************************************************************************
    End Sub
    ' *************************************************************************************************
    ' 関数名  Sub InitTeki1_1_E_Val1_1_0
    ' 機能    テクテク敵１−最短１ 追跡弾道０　末尾１発銃
    '         全てのメンバー変数の値を初期化する
    ' *************************************************************************************************
    Public Sub InitTeki1_1_E_Val1_1_0()
        ' Clears every shot slot of every enemy to zero, x and y included, and resets the
        ' per-enemy shot counter. A cleared slot at (0, 0) is inside the bounds box, so Move
        ' leaves it there unparked, and the x > 0 gate keeps it out of the hit test.
        Dim cnt0 As Integer
        Dim cnt2 As Integer

        For cnt0 = 0 To ch_Teki1_1_MAX
            For cnt2 = 0 To ch_Teki1_1_E_Val1_1_0_MAX
                ch_Teki1_1_E_Val1_1_0_x(cnt0, cnt2) = 0
                ch_Teki1_1_E_Val1_1_0_y(cnt0, cnt2) = 0
                ch_Teki1_1_E_Val1_1_0_dx(cnt0, cnt2) = 0
                ch_Teki1_1_E_Val1_1_0_dy(cnt0, cnt2) = 0
                ch_Teki1_1_E_Val1_1_0_dr(cnt0, cnt2) = 0
                ch_Teki1_1_E_Val1_1_0_drt(cnt0, cnt2) = 0
                ch_Teki1_1_E_Val1_1_0_acnt(cnt0, cnt2) = 0
                ch_Teki1_1_E_Val1_1_0_bonbon(cnt0, cnt2) = 0
                ch_Teki1_1_E_Val1_1_0_bonbon_cnt(cnt0, cnt2) = 0
                ch_Teki1_1_E_Val1_1_0_active(cnt0, cnt2) = 0
            Next cnt2
            ' 敵１ＭＡＸ
            ch_Teki1_1_E_Val1_1_0_cnt(cnt0) = 0
        Next cnt0
    End Sub
    ' *************************************************************************************************
    ' 関数名  Sub PutTeki1_1_E_Val1_1_0
    ' 機能    テクテク敵１−最短 追跡弾道０　末尾１発銃
    '         敵の攻撃
    ' *************************************************************************************************
    Public Sub PutTeki1_1_E_Val1_1_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' 初期値をセットする
        If ch_Teki1_1_E_Val1_1_0_active(Kazu0, Kazu1) = 0 Then

            ' 敵の位置１をセットする
            ch_Teki1_1_E_Val1_1_0_x(Kazu0, Kazu1) = _
                ch_Teki1_1_Px(Kazu0) + (1 * 10)
            ' Shots start at the enemy's ch_Teki1_1_Px/ch_Teki1_1_Py plus 10 on each axis. They go
            ' only into an inactive slot, so a shot still flying in that slot makes the call do
            ' nothing.
            ch_Teki1_1_E_Val1_1_0_y(Kazu0, Kazu1) = _
                ch_Teki1_1_Py(Kazu0) + (1 * 10)
            ' 敵の移動量をセットする
            ch_Teki1_1_E_Val1_1_0_dx(Kazu0, Kazu1) = _
            14 + m_Back_No
            ' dx and dy are equal, 14 + m_Back_No (15 when m_Back_No is 1). Because Move
            ' multiplies them by cos and sin of one angle, the shot covers that distance along its
            ' heading each step.
            ch_Teki1_1_E_Val1_1_0_dy(Kazu0, Kazu1) = _
            14 + m_Back_No
            ' dr is the angle of the vector from the player aim point (ch_Jiki1_1_Px + 25,
            ' ch_Jiki1_1_Py + 50) to the shot point (x + 5, y + 5), which points away from the
            ' player; Move adds π to turn it round. Example: shot point (100, 100) and aim point
            ' (100, 300) give Atan2(-200, 0) = -π/2, and π + dr = π/2 sends the shot toward larger
            ' y. The heading is fixed here and never updated.
            ch_Teki1_1_E_Val1_1_0_dr(Kazu0, Kazu1) = Math.Atan2( _
                (ch_Teki1_1_E_Val1_1_0_y(Kazu0, Kazu1) + 5) - _
                (ch_Jiki1_1_Py + (1 * 50)), _
                (ch_Teki1_1_E_Val1_1_0_x(Kazu0, Kazu1) + 5) - _
                (ch_Jiki1_1_Px + (1 * 25)))
            ch_Teki1_1_E_Val1_1_0_drt(Kazu0, Kazu1) = 0
            ' 攻撃を初期化する
            ' 敵の攻撃中を初期化する
            ch_Teki1_1_E_Val1_1_0_acnt(Kazu0, Kazu1) = 0

            ' active goes to 1 only after position, speed and heading are all set.
            ch_Teki1_1_E_Val1_1_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ' *************************************************************************************************
    ' 関数名  Sub SetTeki1_1_E_Val1_1_0
    ' 機能    テクテク敵１−最短 追跡弾道０　末尾１発銃
    '         カウンターによるセッティング
    ' *************************************************************************************************
    Public Sub SetTeki1_1_E_Val1_1_0(ByVal Kazu0 As Integer)
        '===============================
        ' テクテク敵１の攻撃設定
        '===============================
        ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) += 1
        ' The counter rises by one before the checks, so the first call after a reset sees 1 and
        ' places shot slot 0, and calls 2 to 6 place slots 1 to 5. Each shot starts from the
        ' enemy's position at its own call and is aimed separately at the player's position at
        ' that moment.
        If ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 1 Then
            PutTeki1_1_E_Val1_1_0(Kazu0, 0)
        End If
        If ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 2 Then
            PutTeki1_1_E_Val1_1_0(Kazu0, 1)
        End If
        If ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 3 Then
            PutTeki1_1_E_Val1_1_0(Kazu0, 2)
        End If
        If ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 4 Then
            PutTeki1_1_E_Val1_1_0(Kazu0, 3)
        End If
        If ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 5 Then
            PutTeki1_1_E_Val1_1_0(Kazu0, 4)
        End If
        If ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 6 Then
            ' Slot indexes 0 to 5 are used, so ch_Teki1_1_E_Val1_1_0_MAX must be at least 5 or
            ' these Put calls index past the arrays.
            PutTeki1_1_E_Val1_1_0(Kazu0, 5)
        End If

        '===============================
        ' テクテク敵１の攻撃終了設定
        '===============================
        If ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) >= 80 Then
            ' Counts 7 to 79 place nothing. At 80 the counter returns to 0, so the pattern repeats
            ' every 80 calls with six shots at its start. A slot whose earlier shot is still
            ' active when its turn comes round is skipped by Put.
            ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 0
        End If
    End Sub
    ' *************************************************************************************************
    ' 関数名  Sub MoveTeki1_1_E_Val1_1_0
    ' 機能    テクテク敵１−最短 追跡弾道０　末尾１発銃
    '         テクテク敵１−移動
    ' *************************************************************************************************
    Public Sub MoveTeki1_1_E_Val1_1_0()
        '==================================
        ' テクテク敵１の移動処理
        '==================================
        Dim cnt0 As Integer
        ' Each call advances active shots one step along π + dr, parks any shot that leaves the
        ' bounds box, and hit-tests every slot whose x is above 0.
        Dim cnt2 As Integer
        For cnt0 = 0 To ch_Teki1_1_MAX
            For cnt2 = 0 To ch_Teki1_1_E_Val1_1_0_MAX
                ' ちいさい爆発をの位置を動かす。
                If ch_Teki1_1_E_Val1_1_0_active(cnt0, cnt2) = 1 Then

                    ' Cos(π + dr) = -cos(dr) and Sin(π + dr) = -sin(dr), so the step points from
                    ' the shot toward the aim point recorded by Put. For example, dr = -π/2 at
                    ' speed 15 gives x += 0 and y += 15.
                    ch_Teki1_1_E_Val1_1_0_x(cnt0, cnt2) += _
                        ch_Teki1_1_E_Val1_1_0_dx(cnt0, cnt2) * _
                        Math.Cos(Math.PI + _
                            ch_Teki1_1_E_Val1_1_0_dr(cnt0, cnt2))

                    ch_Teki1_1_E_Val1_1_0_y(cnt0, cnt2) += _
                        ch_Teki1_1_E_Val1_1_0_dy(cnt0, cnt2) * _
                        Math.Sin(Math.PI + _
                            ch_Teki1_1_E_Val1_1_0_dr(cnt0, cnt2))
                End If

                '==============================================
                ' ちいさな爆発が壁に当たった判定
                '==============================================
                If ch_Teki1_1_E_Val1_1_0_x(cnt0, cnt2) <= -(3 * 10) Or _
                   ch_Teki1_1_E_Val1_1_0_x(cnt0, cnt2) >= m_Screen_Width + _
                                                       (3 * 10) Or _
                   ch_Teki1_1_E_Val1_1_0_y(cnt0, cnt2) <= -(6 * 10) Or _
                   ch_Teki1_1_E_Val1_1_0_y(cnt0, cnt2) >= m_Screen_Height + _
                                                       (6 * 10) Then
                    ' セットされていたメンバー変数をクリアする
                    ch_Teki1_1_E_Val1_1_0_x(cnt0, cnt2) = -(555 * 10)
                    ' Parked shots sit at (-5550, -5550): outside the bounds, so the check matches
                    ' them again every call, and below 0 in x, so the hit test skips them. Shot
                    ' bounds are tighter on x than body bounds: 30 past each side instead of 330,
                    ' with 60 on y as before.
                    ch_Teki1_1_E_Val1_1_0_y(cnt0, cnt2) = -(555 * 10)
                    ' 移動量の設定 
                    ch_Teki1_1_E_Val1_1_0_dx(cnt0, cnt2) = 1 * 0
                    ch_Teki1_1_E_Val1_1_0_dy(cnt0, cnt2) = 1 * 0
                    ' シーケンスカウンターの設定
                    ch_Teki1_1_E_Val1_1_0_active(cnt0, cnt2) = 0
                End If

                ' **********************************************************************************
                ' 自機の攻撃があたり判定 Start
                ' **********************************************************************************
                If ch_Teki1_1_E_Val1_1_0_x(cnt0, cnt2) > 0 Then
                    ' 敵１が登場しているとき、ボンボンが壊れている時
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' 敵が自機の位置にある時
                        If ch_Teki1_1_E_Val1_1_0_x(cnt0, cnt2) + (1 * 5) >= ch_Jiki1_1_Px And _
                            ch_Teki1_1_E_Val1_1_0_x(cnt0, cnt2) + (1 * 5) <= ch_Jiki1_1_Px + (5 * 10) Then
                            ' Shots use a taller box than bodies: the point (x + 5, y + 5) must
                            ' lie within 50 across and 100 down from (ch_Jiki1_1_Px,
                            ' ch_Jiki1_1_Py). For example, Py = 300 accepts y + 5 from 300 to 400.
                            If ch_Teki1_1_E_Val1_1_0_y(cnt0, cnt2) + (1 * 5) >= ch_Jiki1_1_Py And _
                               ch_Teki1_1_E_Val1_1_0_y(cnt0, cnt2) + (1 * 5) <= ch_Jiki1_1_Py + (10 * 10) Then
                                ' A hit only raises ch_Jiki1_1_BonBon; the shot stays active and
                                ' keeps flying.
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
                ' **********************************************************************************
                ' 自機の攻撃があたり判定 End
                ' **********************************************************************************
            Next cnt2
        Next cnt0
    End Sub
    ' *************************************************************************************************
    ' 関数名  Sub InitTeki1_1_E_Val1_1_1
    ' 機能    テクテク敵１−最短 追跡弾道０　先頭・末尾１発銃
    '         全てのメンバー変数の値を初期化する
    ' *************************************************************************************************
    Public Sub InitTeki1_1_E_Val1_1_1()
        ' Same reset as InitTeki1_1_E_Val1_1_0, applied to this shot family's arrays and its
        ' per-enemy counter.
        Dim cnt0 As Integer
        Dim cnt2 As Integer

        For cnt0 = 0 To ch_Teki1_1_MAX
            For cnt2 = 0 To ch_Teki1_1_E_Val1_1_1_MAX
                ch_Teki1_1_E_Val1_1_1_x(cnt0, cnt2) = 0
                ch_Teki1_1_E_Val1_1_1_y(cnt0, cnt2) = 0
                ch_Teki1_1_E_Val1_1_1_dx(cnt0, cnt2) = 0
                ch_Teki1_1_E_Val1_1_1_dy(cnt0, cnt2) = 0
                ch_Teki1_1_E_Val1_1_1_dr(cnt0, cnt2) = 0
                ch_Teki1_1_E_Val1_1_1_drt(cnt0, cnt2) = 0
                ch_Teki1_1_E_Val1_1_1_acnt(cnt0, cnt2) = 0
                ch_Teki1_1_E_Val1_1_1_bonbon(cnt0, cnt2) = 0
                ch_Teki1_1_E_Val1_1_1_bonbon_cnt(cnt0, cnt2) = 0
                ch_Teki1_1_E_Val1_1_1_active(cnt0, cnt2) = 0
            Next cnt2
            ' 敵１ＭＡＸ
            ch_Teki1_1_E_Val1_1_1_cnt(cnt0) = 0
        Next cnt0
    End Sub
    ' *************************************************************************************************
    ' 関数名  Sub PutTeki1_1_E_Val1_1_1
    ' 機能    テクテク敵１−最短 追跡弾道０　先頭・末尾１発銃
    '         敵の攻撃
    ' *************************************************************************************************
    Public Sub PutTeki1_1_E_Val1_1_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' 初期値をセットする
        If ch_Teki1_1_E_Val1_1_1_active(Kazu0, Kazu1) = 0 Then

            ' 敵の位置１をセットする
            ch_Teki1_1_E_Val1_1_1_x(Kazu0, Kazu1) = _
                ch_Teki1_1_Px(Kazu0) + (1 * 10)
            ' Start point, speed and slot rule match PutTeki1_1_E_Val1_1_0. This family differs
            ' only in how its Move turns dr into a direction.
            ch_Teki1_1_E_Val1_1_1_y(Kazu0, Kazu1) = _
                ch_Teki1_1_Py(Kazu0) + (1 * 10)
            ' 敵の移動量をセットする
            ch_Teki1_1_E_Val1_1_1_dx(Kazu0, Kazu1) = _
                14 + m_Back_No
            ch_Teki1_1_E_Val1_1_1_dy(Kazu0, Kazu1) = _
                14 + m_Back_No
            ' Same away-from-player Atan2 as the other shot families. The 170° added in
            ' MoveTeki1_1_E_Val1_1_1, not this angle, produces the 10° skew.
            ch_Teki1_1_E_Val1_1_1_dr(Kazu0, Kazu1) = Math.Atan2( _
                (ch_Teki1_1_E_Val1_1_1_y(Kazu0, Kazu1) + 5) - _
                (ch_Jiki1_1_Py + (1 * 50)), _
                (ch_Teki1_1_E_Val1_1_1_x(Kazu0, Kazu1) + 5) - _
                (ch_Jiki1_1_Px + (1 * 25)))
            ch_Teki1_1_E_Val1_1_1_drt(Kazu0, Kazu1) = 0
            ' 攻撃を初期化する
            ' 敵の攻撃中を初期化する
            ch_Teki1_1_E_Val1_1_1_acnt(Kazu0, Kazu1) = 0

            ' Marked active only after every field is filled, as in the other Put methods.
            ch_Teki1_1_E_Val1_1_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ' *************************************************************************************************
    ' 関数名  Sub SetTeki1_1_E_Val1_1_1
    ' 機能    テクテク敵１−最短 追跡弾道０　先頭・末尾１発銃
    '         カウンターによるセッティング
    ' *************************************************************************************************
    Public Sub SetTeki1_1_E_Val1_1_1(ByVal Kazu0 As Integer)
        '===============================
        ' テクテク敵１の攻撃設定
        '===============================
        ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) += 1
        ' Same six-shot, 80-call cycle as SetTeki1_1_E_Val1_1_0, driven by this family's own
        ' per-enemy counter ch_Teki1_1_E_Val1_1_1_cnt.
        If ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) = 1 Then
            PutTeki1_1_E_Val1_1_1(Kazu0, 0)
        End If
        If ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) = 2 Then
            PutTeki1_1_E_Val1_1_1(Kazu0, 1)
        End If
        If ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) = 3 Then
            PutTeki1_1_E_Val1_1_1(Kazu0, 2)
        End If
        If ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) = 4 Then
            PutTeki1_1_E_Val1_1_1(Kazu0, 3)
        End If
        If ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) = 5 Then
            PutTeki1_1_E_Val1_1_1(Kazu0, 4)
        End If
        If ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) = 6 Then
            ' Slots 0 to 5 are used, so ch_Teki1_1_E_Val1_1_1_MAX must be at least 5.
            PutTeki1_1_E_Val1_1_1(Kazu0, 5)
        End If

        '===============================
        ' テクテク敵１の攻撃終了設定
        '===============================
        If ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) >= 80 Then
            ' Wraps at 80, giving a 74-call gap after the sixth shot before slot 0 is offered
            ' again.
            ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) = 0
        End If
    End Sub
    ' *************************************************************************************************
    ' 関数名  Sub MoveTeki1_1_E_Val1_1_1
    ' 機能    テクテク敵１−最短１  追跡弾道０　先頭・末尾１発銃
    '         テクテク敵１−移動
    ' *************************************************************************************************
    Public Sub MoveTeki1_1_E_Val1_1_1()

        '==================================
        ' テクテク敵１の移動処理
        '==================================
        Dim cnt0 As Integer
        ' Moves, parks and hit-tests this family like MoveTeki1_1_E_Val1_1_0, except that the
        ' travel angle is 170° + dr instead of 180° + dr.
        Dim cnt2 As Integer
        For cnt0 = 0 To ch_Teki1_1_MAX
            For cnt2 = 0 To ch_Teki1_1_E_Val1_1_1_MAX
                ' ちいさい爆発をの位置を動かす。
                If ch_Teki1_1_E_Val1_1_1_active(cnt0, cnt2) = 1 Then

                    ' The 170° base turns each shot 10° off the straight line to the player's old
                    ' position. Example: dr = -π/2 gives 80°, so at speed 15 x += 15·cos 80° ≈ 2.6
                    ' and y += 15·sin 80° ≈ 14.8, where a straight aim would give 0 and 15.
                    ch_Teki1_1_E_Val1_1_1_x(cnt0, cnt2) += _
                        ch_Teki1_1_E_Val1_1_1_dx(cnt0, cnt2) * _
                        Math.Cos(Math.PI / 180 * 170 + _
                            ch_Teki1_1_E_Val1_1_1_dr(cnt0, cnt2))

                    ch_Teki1_1_E_Val1_1_1_y(cnt0, cnt2) += _
                        ch_Teki1_1_E_Val1_1_1_dy(cnt0, cnt2) * _
                        Math.Sin(Math.PI / 180 * 170 + _
                            ch_Teki1_1_E_Val1_1_1_dr(cnt0, cnt2))
                End If

                '==============================================
                ' ちいさな爆発が壁に当たった判定
                '==============================================
                If ch_Teki1_1_E_Val1_1_1_x(cnt0, cnt2) <= -(3 * 10) Or _
                   ch_Teki1_1_E_Val1_1_1_x(cnt0, cnt2) >= m_Screen_Width + _
                                                       (3 * 10) Or _
                   ch_Teki1_1_E_Val1_1_1_y(cnt0, cnt2) <= -(6 * 10) Or _
                   ch_Teki1_1_E_Val1_1_1_y(cnt0, cnt2) >= m_Screen_Height + _
                                                       (6 * 10) Then
                    ' セットされていたメンバー変数をクリアする
                    ch_Teki1_1_E_Val1_1_1_x(cnt0, cnt2) = -(555 * 10)
                    ' Same parking point (-5550, -5550) and the same 30 and 60 margins as the
                    ' other shot Move.
                    ch_Teki1_1_E_Val1_1_1_y(cnt0, cnt2) = -(555 * 10)
                    ' 移動量の設定 
                    ch_Teki1_1_E_Val1_1_1_dx(cnt0, cnt2) = 1 * 0
                    ch_Teki1_1_E_Val1_1_1_dy(cnt0, cnt2) = 1 * 0
                    ' シーケンスカウンターの設定
                    ch_Teki1_1_E_Val1_1_1_active(cnt0, cnt2) = 0
                End If

                ' **********************************************************************************
                ' 自機の攻撃があたり判定 Start
                ' **********************************************************************************
                If ch_Teki1_1_E_Val1_1_1_x(cnt0, cnt2) > 0 Then
                    ' 敵１が登場しているとき、ボンボンが壊れている時
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' 敵が自機の位置にある時
                        If ch_Teki1_1_E_Val1_1_1_x(cnt0, cnt2) + (1 * 5) >= ch_Jiki1_1_Px And _
                            ch_Teki1_1_E_Val1_1_1_x(cnt0, cnt2) + (1 * 5) <= ch_Jiki1_1_Px + (5 * 10) Then
                            ' Same 50 by 100 player box and +5 point offset as the other shot hit
                            ' test.
                            If ch_Teki1_1_E_Val1_1_1_y(cnt0, cnt2) + (1 * 5) >= ch_Jiki1_1_Py And _
                               ch_Teki1_1_E_Val1_1_1_y(cnt0, cnt2) + (1 * 5) <= ch_Jiki1_1_Py + (10 * 10) Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
                ' **********************************************************************************
                ' 自機の攻撃があたり判定 End
                ' **********************************************************************************
            Next cnt2
        Next cnt0
    End Sub
    ' *************************************************************************************************
    ' 関数名  Sub InitTeki1_1_E_Val1_1_2
    ' 機能    テクテク敵１−最短 追跡弾道０　末尾計３発銃
    '         全てのメンバー変数の値を初期化する
    ' *************************************************************************************************
    Public Sub InitTeki1_1_E_Val1_1_2()
        ' Same reset as the other shot families, for this family's arrays and per-enemy counter.
        Dim cnt0 As Integer
        Dim cnt2 As Integer

        For cnt0 = 0 To ch_Teki1_1_MAX
            For cnt2 = 0 To ch_Teki1_1_E_Val1_1_2_MAX
                ch_Teki1_1_E_Val1_1_2_x(cnt0, cnt2) = 0
                ch_Teki1_1_E_Val1_1_2_y(cnt0, cnt2) = 0
                ch_Teki1_1_E_Val1_1_2_dx(cnt0, cnt2) = 0
                ch_Teki1_1_E_Val1_1_2_dy(cnt0, cnt2) = 0
                ch_Teki1_1_E_Val1_1_2_dr(cnt0, cnt2) = 0
                ch_Teki1_1_E_Val1_1_2_drt(cnt0, cnt2) = 0
                ch_Teki1_1_E_Val1_1_2_acnt(cnt0, cnt2) = 0
                ch_Teki1_1_E_Val1_1_2_bonbon(cnt0, cnt2) = 0
                ch_Teki1_1_E_Val1_1_2_bonbon_cnt(cnt0, cnt2) = 0
                ch_Teki1_1_E_Val1_1_2_active(cnt0, cnt2) = 0
            Next cnt2
            ' 敵１ＭＡＸ
            ch_Teki1_1_E_Val1_1_2_cnt(cnt0) = 0
        Next cnt0
    End Sub
    ' *************************************************************************************************
    ' 関数名  Sub PutTeki1_1_E_Val1_1_2
    ' 機能    テクテク敵１−最短 追跡弾道０　末尾計３発銃
    '         敵の攻撃
    ' *************************************************************************************************
    Public Sub PutTeki1_1_E_Val1_1_2(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        ' 初期値をセットする
        If ch_Teki1_1_E_Val1_1_2_active(Kazu0, Kazu1) = 0 Then

            ' 敵の位置１をセットする
            ch_Teki1_1_E_Val1_1_2_x(Kazu0, Kazu1) = _
                ch_Teki1_1_Px(Kazu0) + (1 * 10)
            ' Same start point, ten past the enemy's ch_Teki1_1_Px/ch_Teki1_1_Py on each axis, as
            ' the other shot Put methods.
            ch_Teki1_1_E_Val1_1_2_y(Kazu0, Kazu1) = _
                ch_Teki1_1_Py(Kazu0) + (1 * 10)
            ' 敵の移動量をセットする
            ch_Teki1_1_E_Val1_1_2_dx(Kazu0, Kazu1) = _
                14 + m_Back_No
            ' Equal speeds of 14 + m_Back_No on both axes, as in the other shot families.
            ch_Teki1_1_E_Val1_1_2_dy(Kazu0, Kazu1) = _
                14 + m_Back_No
            ' The inner parentheses are left out, but + and - have equal precedence and group left
            ' to right. The y term is still (y + 5) - (Py + 50), so the angle is the same
            ' away-from-player heading as the other Put methods.
            ch_Teki1_1_E_Val1_1_2_dr(Kazu0, Kazu1) = Math.Atan2( _
                ch_Teki1_1_E_Val1_1_2_y(Kazu0, Kazu1) + 5 - _
                (ch_Jiki1_1_Py + (1 * 50)), _
                ch_Teki1_1_E_Val1_1_2_x(Kazu0, Kazu1) + 5 - _
                (ch_Jiki1_1_Px + (1 * 25)))
            ch_Teki1_1_E_Val1_1_2_drt(Kazu0, Kazu1) = 0
            ' 攻撃を初期化する
            ' 敵の攻撃中を初期化する
            ch_Teki1_1_E_Val1_1_2_acnt(Kazu0, Kazu1) = 0
            ' The slot becomes active only after position, speed and heading are set, and stays
            ' untouched if it was already active.
            ch_Teki1_1_E_Val1_1_2_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ' *************************************************************************************************
    ' 関数名  Sub SetTeki1_1_E_Val1_1_2
    ' 機能    テクテク敵１−最短  追跡弾道０　末尾計３発銃
    '         カウンターによるセッティング
    ' *************************************************************************************************
    Public Sub SetTeki1_1_E_Val1_1_2(ByVal Kazu0 As Integer)
        '===============================
        ' テクテク敵１の攻撃設定
        '===============================
        ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) += 1
        ' The counter rises before the checks, so calls 1 to 6 after a reset place slots 0 to 5 in
        ' order. Each call places at most one shot.
        If ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) = 1 Then
            PutTeki1_1_E_Val1_1_2(Kazu0, 0)
        End If
        If ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) = 2 Then
            PutTeki1_1_E_Val1_1_2(Kazu0, 1)
        End If
        If ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) = 3 Then
            PutTeki1_1_E_Val1_1_2(Kazu0, 2)
        End If
        If ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) = 4 Then
            PutTeki1_1_E_Val1_1_2(Kazu0, 3)
        End If
        If ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) = 5 Then
            PutTeki1_1_E_Val1_1_2(Kazu0, 4)
        End If
        If ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) = 6 Then
            ' Slot 5 is the highest index used, so ch_Teki1_1_E_Val1_1_2_MAX must be at least 5.
            PutTeki1_1_E_Val1_1_2(Kazu0, 5)
        End If

        '===============================
        ' テクテク敵１の攻撃終了設定
        '===============================
        If ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) >= 80 Then
            ' Reaching 80 sends the counter back to 0, so the next call sees 1 again and the
            ' six-shot pattern restarts every 80 calls.
            ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) = 0
        End If
    End Sub
End Class
