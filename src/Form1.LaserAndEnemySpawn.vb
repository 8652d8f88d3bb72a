' Runs a homing laser and places enemies, all through Form1 fields shared with the rest of the
' partial class. Each call to MoveJiki1_1_Ray1_1 advances every laser by one step. For each of 96
' slots, it launches a laser from the player toward the enemy with the same index and feeds one
' new segment per call into a 20-segment trail. It then steers each segment and retires segments,
' and whole lasers, on a hit or far off screen. PutTeki1_1 and PutTeki1_1p fill an idle enemy slot
' with a position, a velocity and zeroed counters, then mark it active; this also clears the hit
' flag that the laser sets.
Partial Public Class Form1
#Region "定数定義"

    Inherits System.Windows.Forms.Form


#End Region

#Region "変数宣言"



#End Region
#Region "Draw"


    ' *--------------------------------------------------------------------------------------
    ' *   関　数　名：MoveJiki1_1_Ray1_1
    ' *　　機能概要：homing laser
    ' *   戻り　値　：なし
    ' *   引き　数　：なし
    ' *--------------------------------------------------------------------------------------
    Public Sub MoveJiki1_1_Ray1_1()


        ' While m_Laser_On is anything but 1, nothing moves, and all segment positions and
        ' counters are kept until it returns to 1.
        If (m_Laser_On = 1) Then

            ' Launch pass: slot i only ever chases enemy i, and it starts only when the slot is
            ' idle (Set_Active 0) and that enemy's y has reached -25 or more.
            For i As Integer = 0 To 95

                If ((ch_Teki1_1_Py(i) >= -25) And (bl_Ray2_ww1_Set_Active(i) = 0)) Then
                    ' Even slots 0 to 54 fire from 10 px right of the player's x, and odd slots 1
                    ' to 55 fire from 38 px right of it, both 90 px below its y. Slots 56 to 95
                    ' match neither list and keep whatever origin they already held.
                    If ((i = 0) Or (i = 2) Or (i = 4) Or (i = 6) Or (i = 8) Or (i = 10) Or (i = 12) Or (i = 14) Or (i = 16) Or (i = 18) Or (i = 20) Or (i = 22) Or (i = 24) Or (i = 26) Or (i = 28) Or (i = 30) Or (i = 32) Or (i = 34) Or (i = 36) Or (i = 38) Or (i = 40) Or (i = 42) Or (i = 44) Or (i = 46) Or (i = 48) Or (i = 50) Or (i = 52) Or (i = 54)) Then

                        ch_jiki1_Ray2_ww1_x(i) = ch_Jiki1_1_Px + 10
                        ch_jiki1_Ray2_ww1_y(i) = ch_Jiki1_1_Py + 90

                    End If

                    If ((i = 1) Or (i = 3) Or (i = 5) Or (i = 7) Or (i = 9) Or (i = 11) Or (i = 13) Or (i = 15) Or (i = 17) Or (i = 19) Or (i = 21) Or (i = 23) Or (i = 25) Or (i = 27) Or (i = 29) Or (i = 31) Or (i = 33) Or (i = 35) Or (i = 37) Or (i = 39) Or (i = 41) Or (i = 43) Or (i = 45) Or (i = 47) Or (i = 49) Or (i = 51) Or (i = 53) Or (i = 55)) Then

                        ch_jiki1_Ray2_ww1_x(i) = ch_Jiki1_1_Px + 38
                        ch_jiki1_Ray2_ww1_y(i) = ch_Jiki1_1_Py + 90


                    End If

                    ' St is a per-slot frame counter that starts negative as a launch delay. With
                    ' -15 and one increment in the spawn pass below on this same call, St reaches
                    ' 0 on the 15th call; slots 51-52 wait 25 calls and 53-55 wait 45.
                    If ((i >= 51) And (i <= 52)) Then

                        bl_Ray2_ww1_St(i) = -25

                    ElseIf ((i >= 53) And (i <= 55)) Then

                        bl_Ray2_ww1_St(i) = -45
                    Else

                        bl_Ray2_ww1_St(i) = -15

                    End If

                    bl_Ray2_ww1_Set_Active(i) = 1

                End If

            Next

            ' Spawn pass: only slots with Set_Active 1 advance, by one per call.
            For i As Integer = 0 To 95

                If (bl_Ray2_ww1_Set_Active(i) = 1) Then

                    bl_Ray2_ww1_St(i) = bl_Ray2_ww1_St(i) + 1

                    ' At St 0 the origin is read again from the player, so the laser leaves from
                    ' where the player is after the delay, and all 20 segments are parked one
                    ' pixel past it.
                    If (bl_Ray2_ww1_St(i) = 0) Then

                        If ((i = 0) Or (i = 2) Or (i = 4) Or (i = 6) Or (i = 8) Or (i = 10) Or (i = 12) Or (i = 14) Or (i = 16) Or (i = 18) Or (i = 20) Or (i = 22) Or (i = 24) Or (i = 26) Or (i = 28) Or (i = 30) Or (i = 32) Or (i = 34) Or (i = 36) Or (i = 38) Or (i = 40) Or (i = 42) Or (i = 44) Or (i = 46) Or (i = 48) Or (i = 50) Or (i = 52) Or (i = 54)) Then

                            ch_jiki1_Ray2_ww1_x(i) = ch_Jiki1_1_Px + 10
                            ch_jiki1_Ray2_ww1_y(i) = ch_Jiki1_1_Py + 90

                        End If

                        If ((i = 1) Or (i = 3) Or (i = 5) Or (i = 7) Or (i = 9) Or (i = 11) Or (i = 13) Or (i = 15) Or (i = 17) Or (i = 19) Or (i = 21) Or (i = 23) Or (i = 25) Or (i = 27) Or (i = 29) Or (i = 31) Or (i = 33) Or (i = 35) Or (i = 37) Or (i = 39) Or (i = 41) Or (i = 43) Or (i = 45) Or (i = 47) Or (i = 49) Or (i = 51) Or (i = 53) Or (i = 55)) Then

                            ch_jiki1_Ray2_ww1_x(i) = ch_Jiki1_1_Px + 38
                            ch_jiki1_Ray2_ww1_y(i) = ch_Jiki1_1_Py + 90
                        End If

                        For i2 As Integer = 0 To 19

                            sp_bl_1y_Ray2_ww1_x(i, i2) = ch_jiki1_Ray2_ww1_x(i) + 1
                            sp_bl_1y_Ray2_ww1_y(i, i2) = ch_jiki1_Ray2_ww1_y(i) + 1

                        Next

                    End If

                    ' While St is 0 to 20, segment number St is started on this call, so segment k
                    ' appears k calls after the first and the segments trail each other along one
                    ' path.
                    If ((bl_Ray2_ww1_St(i) >= 0) And (bl_Ray2_ww1_St(i) <= 20)) Then

                        sp_bl_1y_Ray2_ww1_x(i, bl_Ray2_ww1_St(i)) = ch_jiki1_Ray2_ww1_x(i) + 1
                        sp_bl_1y_Ray2_ww1_y(i, bl_Ray2_ww1_St(i)) = ch_jiki1_Ray2_ww1_y(i) + 1

                        ' Dr is a turning offset added to the aim angle Dr2, and starting it at PI
                        ' points the segment straight away from the enemy. Dr2 aims at the enemy's
                        ' centre, 15 px into its 30 px box.
                        bl_Ray2_ww1_Dr(i, bl_Ray2_ww1_St(i)) = System.Math.PI
                        bl_Ray2_ww1_Dr2(i, bl_Ray2_ww1_St(i)) = System.Math.Atan2((ch_Teki1_1_Py(i) + 15) - (sp_bl_1y_Ray2_ww1_y(i, bl_Ray2_ww1_St(i)) + 1), (ch_Teki1_1_Px(i) + 15) - (sp_bl_1y_Ray2_ww1_x(i, bl_Ray2_ww1_St(i)) + 1))
                        ' D_Mt is the heading in degrees, used as the sprite rotation; with the
                        ' enemy directly to the right, Dr2 is 0 and the result is 180.
                        bl_Ray2_ww1_D_Mt(i, bl_Ray2_ww1_St(i)) = (bl_Ray2_ww1_Dr(i, bl_Ray2_ww1_St(i)) + bl_Ray2_ww1_Dr2(i, bl_Ray2_ww1_St(i))) * (180 / System.Math.PI)

                        sp_bl_1y_Ray2_ww1_rot(i, bl_Ray2_ww1_St(i)) = bl_Ray2_ww1_D_Mt(i, bl_Ray2_ww1_St(i))

                        ' Velocity starts at zero, but the update pass below moves the new segment
                        ' on this same call because it is already marked active.
                        bl_Ray2_ww1_dx(i, bl_Ray2_ww1_St(i)) = 0
                        bl_Ray2_ww1_dy(i, bl_Ray2_ww1_St(i)) = 0
                        bl_Ray2_ww1_D_Mv(i, bl_Ray2_ww1_St(i)) = 0

                        sp_bl_1y_Ray2_ww1_active(i, bl_Ray2_ww1_St(i)) = 1
                    End If

                End If

            Next


            For i As Integer = 0 To 95

                For i2 As Integer = 0 To 19

                    If (sp_bl_1y_Ray2_ww1_active(i, i2) = 1) Then

                        ' St minus i2 is the segment's age, so this branch covers its first 21
                        ' calls. Odd slots step Dr down and even slots step it up, so paired slots
                        ' curve out to opposite sides. Slots above 55 match neither list and keep
                        ' Dr at PI, flying away from the enemy during this phase.
                        If ((bl_Ray2_ww1_St(i) >= (0 + i2)) And (bl_Ray2_ww1_St(i) <= (20 + i2))) Then

                            If ((i = 1) Or (i = 3) Or (i = 5) Or (i = 7) Or (i = 9) Or (i = 11) Or (i = 13) Or (i = 15) Or (i = 17) Or (i = 19) Or (i = 21) Or (i = 23) Or (i = 25) Or (i = 27) Or (i = 29) Or (i = 31) Or (i = 33) Or (i = 35) Or (i = 37) Or (i = 39) Or (i = 41) Or (i = 43) Or (i = 45) Or (i = 47) Or (i = 49) Or (i = 51) Or (i = 53) Or (i = 55)) Then
                                bl_Ray2_ww1_Dr(i, i2) = bl_Ray2_ww1_Dr(i, i2) + (-1.4959965017094254 / 10)
                            End If
                            If ((i = 0) Or (i = 2) Or (i = 4) Or (i = 6) Or (i = 8) Or (i = 10) Or (i = 12) Or (i = 14) Or (i = 16) Or (i = 18) Or (i = 20) Or (i = 22) Or (i = 24) Or (i = 26) Or (i = 28) Or (i = 30) Or (i = 32) Or (i = 34) Or (i = 36) Or (i = 38) Or (i = 40) Or (i = 42) Or (i = 44) Or (i = 46) Or (i = 48) Or (i = 50) Or (i = 52) Or (i = 54)) Then
                                bl_Ray2_ww1_Dr(i, i2) = bl_Ray2_ww1_Dr(i, i2) + (1.4959965017094254 / 10)
                            End If


                            ' Dr2 is re-aimed at the enemy every call, so the curve bends around a
                            ' target that may be moving.
                            bl_Ray2_ww1_Dr2(i, i2) = System.Math.Atan2((ch_Teki1_1_Py(i) + 15) - (sp_bl_1y_Ray2_ww1_y(i, i2) + 1), (ch_Teki1_1_Px(i) + 15) - (sp_bl_1y_Ray2_ww1_x(i, i2) + 1))
                            bl_Ray2_ww1_D_Mt(i, i2) = (bl_Ray2_ww1_Dr(i, i2) + bl_Ray2_ww1_Dr2(i, i2)) * (180 / System.Math.PI)

                            sp_bl_1y_Ray2_ww1_rot(i, i2) = bl_Ray2_ww1_D_Mt(i, i2)

                            ' Speed here is 9 along x and 14 along y, scaled by cos and sin, which
                            ' stretches the path vertically; heading straight down (angle PI/2)
                            ' moves 14 px per call.
                            bl_Ray2_ww1_dx(i, i2) = 3 * 3 * Math.Cos(bl_Ray2_ww1_Dr(i, i2) + bl_Ray2_ww1_Dr2(i, i2))
                            bl_Ray2_ww1_dy(i, i2) = 7 * 2 * Math.Sin(bl_Ray2_ww1_Dr(i, i2) + bl_Ray2_ww1_Dr2(i, i2))

                            sp_bl_1y_Ray2_ww1_x(i, i2) = sp_bl_1y_Ray2_ww1_x(i, i2) + bl_Ray2_ww1_dx(i, i2)
                            sp_bl_1y_Ray2_ww1_y(i, i2) = sp_bl_1y_Ray2_ww1_y(i, i2) + bl_Ray2_ww1_dy(i, i2)

                        End If

                        ' From age 21 on, Dr is frozen at wherever the turning left it, and the
                        ' heading is the direct line to the enemy plus that fixed offset, at 30 px
                        ' per axis.
                        If ((bl_Ray2_ww1_St(i) >= (21 + i2))) Then

                            bl_Ray2_ww1_Dr2(i, i2) = System.Math.Atan2((ch_Teki1_1_Py(i) + 15) - (sp_bl_1y_Ray2_ww1_y(i, i2) + 1), (ch_Teki1_1_Px(i) + 15) - (sp_bl_1y_Ray2_ww1_x(i, i2) + 1))
                            bl_Ray2_ww1_D_Mt(i, i2) = (bl_Ray2_ww1_Dr(i, i2) + bl_Ray2_ww1_Dr2(i, i2)) * (180 / System.Math.PI)

                            sp_bl_1y_Ray2_ww1_rot(i, i2) = bl_Ray2_ww1_D_Mt(i, i2)

                            bl_Ray2_ww1_dx(i, i2) = 10 * 3 * Math.Cos(bl_Ray2_ww1_Dr(i, i2) + bl_Ray2_ww1_Dr2(i, i2))
                            bl_Ray2_ww1_dy(i, i2) = 10 * 3 * Math.Sin(bl_Ray2_ww1_Dr(i, i2) + bl_Ray2_ww1_Dr2(i, i2))

                            sp_bl_1y_Ray2_ww1_x(i, i2) = sp_bl_1y_Ray2_ww1_x(i, i2) + bl_Ray2_ww1_dx(i, i2)
                            sp_bl_1y_Ray2_ww1_y(i, i2) = sp_bl_1y_Ray2_ww1_y(i, i2) + bl_Ray2_ww1_dy(i, i2)

                        End If

                        'hit

                        If ((sp_bl_1y_Ray2_ww1_x(i, i2) > ch_Teki1_1_Px(i)) And (sp_bl_1y_Ray2_ww1_x(i, i2) < ch_Teki1_1_Px(i) + 30) And (sp_bl_1y_Ray2_ww1_y(i, i2) > ch_Teki1_1_Py(i)) And (sp_bl_1y_Ray2_ww1_y(i, i2) < ch_Teki1_1_Py(i) + 30)) Then

                            ' A segment strictly inside the enemy's 30 by 30 box marks the enemy
                            ' as hit, is then skipped by this pass (active 10 is not 1), and is
                            ' parked back on the origin.
                            ch_Teki1_1_BonBon(i) = 1

                            sp_bl_1y_Ray2_ww1_active(i, i2) = 10

                            sp_bl_1y_Ray2_ww1_x(i, i2) = ch_jiki1_Ray2_ww1_x(i) + 1
                            sp_bl_1y_Ray2_ww1_y(i, i2) = ch_jiki1_Ray2_ww1_y(i) + 1

                            ' The whole laser is retired only when segment 19, the last in the
                            ' trail, is also inside the box. When i2 is 19, the position was just
                            ' reset above, so the origin is what gets tested.
                            If ((sp_bl_1y_Ray2_ww1_x(i, 19) > ch_Teki1_1_Px(i)) And (sp_bl_1y_Ray2_ww1_x(i, 19) < ch_Teki1_1_Px(i) + 30) And (sp_bl_1y_Ray2_ww1_y(i, 19) > ch_Teki1_1_Py(i)) And (sp_bl_1y_Ray2_ww1_y(i, 19) < ch_Teki1_1_Py(i) + 30)) Then

                                ' Set_Active 10 blocks both the launch pass (which needs 0) and
                                ' the spawn pass (which needs 1). Nothing in this method sets it
                                ' back to 0.
                                bl_Ray2_ww1_Set_Active(i) = 10
                                bl_Ray2_ww1_St(i) = -1

                                If (i >= 0) Then
                                    ' The stored origin becomes the player's raw position, without
                                    ' the 10 or 38 and 90 px offsets.
                                    ch_jiki1_Ray2_ww1_x(i) = ch_Jiki1_1_Px
                                    ch_jiki1_Ray2_ww1_y(i) = ch_Jiki1_1_Py
                                End If

                                sp_bl_1y_Ray2_ww1_x(i, i2) = ch_jiki1_Ray2_ww1_x(i) + 1
                                sp_bl_1y_Ray2_ww1_y(i, i2) = ch_jiki1_Ray2_ww1_y(i) + 1

                            End If

                        End If

                        ' Segments are dropped when they go 800 px past any edge of the m_Screen_Width
                        ' by m_Screen_Height area.
                        If ((sp_bl_1y_Ray2_ww1_x(i, i2) > m_Screen_Width + 800) Or (sp_bl_1y_Ray2_ww1_x(i, i2) < -800) Or (sp_bl_1y_Ray2_ww1_y(i, i2) > m_Screen_Height + 800) Or (sp_bl_1y_Ray2_ww1_y(i, i2) < -800)) Then

                            ' Out-of-range segments are parked on the origin like hit ones, and
                            ' their rotation is also cleared.
                            sp_bl_1y_Ray2_ww1_active(i, i2) = 10

                            sp_bl_1y_Ray2_ww1_x(i, i2) = ch_jiki1_Ray2_ww1_x(i) + 1
                            sp_bl_1y_Ray2_ww1_y(i, i2) = ch_jiki1_Ray2_ww1_y(i) + 1

                            sp_bl_1y_Ray2_ww1_rot(i, i2) = 0

                            ' Uses the same retirement rule as a hit, keyed to segment 19 being
                            ' out of range. When i2 is 19, its position was just reset, so the
                            ' origin is what gets tested.
                            If ((sp_bl_1y_Ray2_ww1_x(i, 19) > m_Screen_Width + 800) Or (sp_bl_1y_Ray2_ww1_x(i, 19) < -800) Or (sp_bl_1y_Ray2_ww1_y(i, 19) > m_Screen_Height + 800) Or (sp_bl_1y_Ray2_ww1_y(i, 19) < -800)) Then

                                bl_Ray2_ww1_Set_Active(i) = 10
                                bl_Ray2_ww1_St(i) = -1

                                If (i >= 0) Then
                                    ch_jiki1_Ray2_ww1_x(i) = ch_Jiki1_1_Px
                                    ch_jiki1_Ray2_ww1_y(i) = ch_Jiki1_1_Py
                                End If

                                sp_bl_1y_Ray2_ww1_x(i, i2) = ch_jiki1_Ray2_ww1_x(i) + 1
                                sp_bl_1y_Ray2_ww1_y(i, i2) = ch_jiki1_Ray2_ww1_y(i) + 1

                                ' Column 20, which the spawn pass writes when St reaches 20 but
                                ' this pass never visits, also has its rotation cleared.
                                sp_bl_1y_Ray2_ww1_rot(i, 20) = 0

                            End If

                        End If

                    End If

                Next

            Next

        End If

    End Sub


    ''' <summary>
    ''' Places enemy ti1_1 at a random x above the screen with velocity ADD_DX, ADD_DY. For a slot
    ''' that is already active, the call changes nothing.
    ''' </summary>
    Public Sub PutTeki1_1(ByVal ti1_1 As Integer, ByVal ADD_DX As Integer, ByVal ADD_DY As Integer)

        ' Static keeps one Random across calls on this form instead of creating a new one for each
        ' spawn.
        Static r1 As System.Random = New System.Random()

        If ch_Teki1_1_Active(ti1_1) = 0 Then

            ' Random.Next needs m_Screen_Width - 30 to be at least 0. The result stays below
            ' m_Screen_Width - 30, which keeps the 30-pixel enemy inside the width.
            ch_Teki1_1_Px(ti1_1) = r1.Next(m_Screen_Width - 30)
            ' Starting at y -500 holds the laser back, because the launch pass waits until this
            ' enemy's y reaches -25.
            ch_Teki1_1_Py(ti1_1) = -500

            ch_Teki1_1_Dx(ti1_1) = ADD_DX
            ch_Teki1_1_Dy(ti1_1) = ADD_DY

            ' Every per-enemy counter and the hit flag BonBon are zeroed, so a reused slot does
            ' not inherit a hit or a timer from its previous enemy.
            ch_Teki1_1_Mrt1_1(ti1_1) = 0
            ch_Teki1_1_Mr1_1(ti1_1) = 0
            ch_Teki1_1_Drt1_1(ti1_1) = 0
            ch_Teki1_1_Dr1_1(ti1_1) = 0
            ch_Teki1_1_Rt1_1(ti1_1) = 0
            ch_Teki1_1_Rot1_1(ti1_1) = 0
            ch_Teki1_1_Rt1_2(ti1_1) = 0
            ch_Teki1_1_Rot1_2(ti1_1) = 0
            ch_Teki1_1_Rt1_3(ti1_1) = 0
            ch_Teki1_1_Rot1_3(ti1_1) = 0
            ch_Teki1_1_Rt1_4(ti1_1) = 0
            ch_Teki1_1_Rt1_5(ti1_1) = 0
            ch_Teki1_1_Rt1_6(ti1_1) = 0
            ch_Teki1_1_Rt1_7(ti1_1) = 0
            ch_Teki1_1_Rt1_8(ti1_1) = 0
            ch_Teki1_1_Sxyt1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_2(ti1_1) = 0
            ch_Teki1_1_Sy1_1(ti1_1) = 0
            ch_Teki1_1_Sy1_2(ti1_1) = 0
            ch_Teki1_1_BkfCt1_1(ti1_1) = 0
            ch_Teki1_1_BkfCnt1_1(ti1_1) = 0
            ch_Teki1_1_BonBon(ti1_1) = 0
            ch_Teki1_1_BonBon_Cnt(ti1_1) = 0

            ' Active is set only after every field is filled.
            ch_Teki1_1_Active(ti1_1) = 1


        End If

    End Sub
    ''' <summary>
    ''' Works like PutTeki1_1, but the caller chooses the start position. An enemy placed at y -25
    ''' or more becomes a laser target on the next call to MoveJiki1_1_Ray1_1.
    ''' </summary>
    Public Sub PutTeki1_1p(ByVal ti1_1 As Integer, ByVal PUT_PX As Integer, ByVal PUT_PY As Integer, ByVal ADD_DX As Integer, ByVal ADD_DY As Integer)

        ' An active slot is left untouched, so a live enemy is never moved or reset here.
        If ch_Teki1_1_Active(ti1_1) = 0 Then

            ch_Teki1_1_Px(ti1_1) = PUT_PX
            ch_Teki1_1_Py(ti1_1) = PUT_PY

            ch_Teki1_1_Dx(ti1_1) = ADD_DX
            ch_Teki1_1_Dy(ti1_1) = ADD_DY

            ch_Teki1_1_Mrt1_1(ti1_1) = 0
            ch_Teki1_1_Mr1_1(ti1_1) = 0
            ch_Teki1_1_Drt1_1(ti1_1) = 0
            ch_Teki1_1_Dr1_1(ti1_1) = 0
            ch_Teki1_1_Rt1_1(ti1_1) = 0
            ch_Teki1_1_Rot1_1(ti1_1) = 0
            ch_Teki1_1_Rt1_2(ti1_1) = 0
            ch_Teki1_1_Rot1_2(ti1_1) = 0
            ch_Teki1_1_Rt1_3(ti1_1) = 0
            ch_Teki1_1_Rot1_3(ti1_1) = 0
            ch_Teki1_1_Rt1_4(ti1_1) = 0
            ch_Teki1_1_Rt1_5(ti1_1) = 0
            ch_Teki1_1_Rt1_6(ti1_1) = 0
            ch_Teki1_1_Rt1_7(ti1_1) = 0
            ch_Teki1_1_Rt1_8(ti1_1) = 0
            ch_Teki1_1_Sxyt1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_2(ti1_1) = 0
            ch_Teki1_1_Sy1_1(ti1_1) = 0
            ch_Teki1_1_Sy1_2(ti1_1) = 0
            ch_Teki1_1_BkfCt1_1(ti1_1) = 0
            ch_Teki1_1_BkfCnt1_1(ti1_1) = 0
            ch_Teki1_1_BonBon(ti1_1) = 0
            ch_Teki1_1_BonBon_Cnt(ti1_1) = 0

            ch_Teki1_1_Active(ti1_1) = 1

        End If


    End Sub

#End Region
End Class
