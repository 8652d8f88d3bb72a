' Runs the enemy bullet patterns aimed at the player: three volleys fired per enemy (E_Val1_1_2 to
' _4) and two streams fired by enemy 55 from points 110 pixels either side of it. Each pattern
' works the same way: Init zeroes its arrays and counter, repeated Set calls use a counter to pick
' the calls on which Put launches a shot into a slot, and Move advances every active shot, parks
' it once it leaves the field and flags a hit on the player. Put fixes a shot's speed and heading
' at launch from the shooter's and the player's positions, and Move only reads them. All state
' lives in Form1 arrays indexed by enemy and shot slot, while the player's position and the hit
' flag ch_Jiki1_1_BonBon are shared with the rest of the form.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Advances every active _2 shot for each enemy i and slot j by one step, then parks shots that
    ''' have left the field and tests the rest against the player's box. The bounds test and the hit
    ''' test run on every slot, active or not.
    ''' </summary>
    Public Sub MoveTeki1_1_E_Val1_1_2()
        Dim i As Integer
        Dim j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_E_Val1_1_2_MAX
                If ch_Teki1_1_E_Val1_1_2_active(i, j) = 1 Then
                    ' The heading is dr plus 190 degrees (PI*19/18). dr points from the player
                    ' toward the shot, so adding 180 degrees aims at the player and the extra 10
                    ' turns the shot off that line. CInt rounds each axis, so steps are whole
                    ' pixels.
                    ch_Teki1_1_E_Val1_1_2_x(i, j) = ch_Teki1_1_E_Val1_1_2_x(i, j) + CInt(ch_Teki1_1_E_Val1_1_2_dx(i, j) * System.Math.Cos(Math.PI * 19 / 18 + ch_Teki1_1_E_Val1_1_2_dr(i, j)))
                    ch_Teki1_1_E_Val1_1_2_y(i, j) = ch_Teki1_1_E_Val1_1_2_y(i, j) + CInt(ch_Teki1_1_E_Val1_1_2_dy(i, j) * System.Math.Sin(Math.PI * 19 / 18 + ch_Teki1_1_E_Val1_1_2_dr(i, j)))
                End If
                ' Each shot is parked once it is 30 pixels past either side or 60 past the top or
                ' bottom.
                If ch_Teki1_1_E_Val1_1_2_x(i, j) <= -30 Or ch_Teki1_1_E_Val1_1_2_x(i, j) >= CInt(m_Screen_Width) + 30 Or ch_Teki1_1_E_Val1_1_2_y(i, j) <= -60 Or ch_Teki1_1_E_Val1_1_2_y(i, j) >= CInt(m_Screen_Height) + 60 Then
                    ' Clearing dx, dy and active lets Put reuse this slot in a later volley. Put
                    ' ignores any slot whose active flag is still 1.
                    ch_Teki1_1_E_Val1_1_2_x(i, j) = Er5550
                    ch_Teki1_1_E_Val1_1_2_y(i, j) = Er5550
                    ch_Teki1_1_E_Val1_1_2_dx(i, j) = 0
                    ch_Teki1_1_E_Val1_1_2_dy(i, j) = 0
                    ch_Teki1_1_E_Val1_1_2_active(i, j) = 0
                End If
                ' Slots still at 0 from Init fail this test, so they never register a hit. Any
                ' shot whose x is 0 or less is likewise not tested.
                If ch_Teki1_1_E_Val1_1_2_x(i, j) > 0 Then
                    ' The hit test runs while the player is active or not yet flagged. Once BonBon
                    ' is 1 and Active is not 1, the test is skipped.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' A hit means the shot's point (x+5, y+5) lies inside the player's 50 by
                        ' 100 box from (Px, Py), edges included. With Px=200 and Py=300, a shot at
                        ' x=240, y=390 tests (245, 395) and hits; at x=250 it tests 255 and
                        ' misses.
                        If ch_Teki1_1_E_Val1_1_2_x(i, j) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_1_2_x(i, j) + 5 <= ch_Jiki1_1_Px + 50 Then
                            If ch_Teki1_1_E_Val1_1_2_y(i, j) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_1_2_y(i, j) + 5 <= ch_Jiki1_1_Py + 100 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next j
        Next i
    End Sub
    ''' <summary>
    ''' Zeroes every per-shot field of the _3 volley for all enemies and slots, plus each enemy's
    ''' fire counter. The next Set call for an enemy then counts 1 and launches slot 0.
    ''' </summary>
    Public Sub InitTeki1_1_E_Val1_1_3()
        Dim i As Integer
        Dim j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_E_Val1_1_3_MAX
                ch_Teki1_1_E_Val1_1_3_x(i, j) = 0
                ch_Teki1_1_E_Val1_1_3_y(i, j) = 0
                ch_Teki1_1_E_Val1_1_3_dx(i, j) = 0
                ch_Teki1_1_E_Val1_1_3_dy(i, j) = 0
                ch_Teki1_1_E_Val1_1_3_dr(i, j) = 0
                ch_Teki1_1_E_Val1_1_3_drt(i, j) = 0
                ch_Teki1_1_E_Val1_1_3_acnt(i, j) = 0
                ch_Teki1_1_E_Val1_1_3_bonbon(i, j) = 0
                ch_Teki1_1_E_Val1_1_3_bonbon_cnt(i, j) = 0
                ch_Teki1_1_E_Val1_1_3_active(i, j) = 0
            Next j
            ch_Teki1_1_E_Val1_1_3_cnt(i) = 0
        Next i
    End Sub
    ''' <summary>
    ''' Launches _3 shot Kazu1 of enemy Kazu0 only if that slot is inactive. If the slot is still
    ''' active, it keeps flying untouched and that shot of the volley is skipped.
    ''' </summary>
    Public Sub PutTeki1_1_E_Val1_1_3(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_E_Val1_1_3_active(Kazu0, Kazu1) = 0 Then
            ' The shot starts 10 pixels right of and below the enemy's Px, Py, so the centre used
            ' below sits 15 in from that corner.
            ch_Teki1_1_E_Val1_1_3_x(Kazu0, Kazu1) = CInt(ch_Teki1_1_Px(Kazu0) + 10)
            ch_Teki1_1_E_Val1_1_3_y(Kazu0, Kazu1) = CInt(ch_Teki1_1_Py(Kazu0) + 10)
            ' The speed per Move call is 14 plus m_Back_No on both axes, fixed at launch.
            ch_Teki1_1_E_Val1_1_3_dx(Kazu0, Kazu1) = 14 + m_Back_No
            ch_Teki1_1_E_Val1_1_3_dy(Kazu0, Kazu1) = 14 + m_Back_No
            ' dr is the angle of the vector from the player's centre (Px+25, Py+50) to the shot's
            ' centre, taken at launch. Example: a shot centre of (105, 105) with the player at
            ' Px=80, Py=200 gives Atan2(105-250, 105-105) = Atan2(-145, 0) = -PI/2.
            ch_Teki1_1_E_Val1_1_3_dr(Kazu0, Kazu1) = System.Math.Atan2(ch_Teki1_1_E_Val1_1_3_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 50), ch_Teki1_1_E_Val1_1_3_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
            ch_Teki1_1_E_Val1_1_3_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_E_Val1_1_3_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_E_Val1_1_3_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Counts calls for each enemy. Calls 1 to 6 launch slots 0 to 5, one per call, so the slot
    ''' dimension must reach index 5. Each launch aims at the player's position on that call.
    ''' </summary>
    Public Sub SetTeki1_1_E_Val1_1_3(ByVal Kazu0 As Integer)
        ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) = ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) + 1
        If ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) = 1 Then PutTeki1_1_E_Val1_1_3(Kazu0, 0)
        If ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) = 2 Then PutTeki1_1_E_Val1_1_3(Kazu0, 1)
        If ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) = 3 Then PutTeki1_1_E_Val1_1_3(Kazu0, 2)
        If ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) = 4 Then PutTeki1_1_E_Val1_1_3(Kazu0, 3)
        If ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) = 5 Then PutTeki1_1_E_Val1_1_3(Kazu0, 4)
        If ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) = 6 Then PutTeki1_1_E_Val1_1_3(Kazu0, 5)
        ' At 80 the counter returns to 0, so the next call counts 1 and a new six-shot volley
        ' starts every 80 calls.
        If ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) >= 80 Then ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) = 0
    End Sub
    ''' <summary>
    ''' Does the same per-call pass as the _2 volley, but with a 160-degree turn, which mirrors the
    ''' _4 volley.
    ''' </summary>
    Public Sub MoveTeki1_1_E_Val1_1_3()
        Dim i As Integer
        Dim j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_E_Val1_1_3_MAX
                If ch_Teki1_1_E_Val1_1_3_active(i, j) = 1 Then
                    ' Continuing the Put example, dr = -PI/2 gives 160 - 90 = 70 degrees. With
                    ' speed 14, x += CInt(14*0.342) = 5 and y += CInt(14*0.940) = 13, so the shot
                    ' moves toward larger y, where the player is, while drifting right. Move never
                    ' changes dr, so the shot keeps this heading.
                    ch_Teki1_1_E_Val1_1_3_x(i, j) = ch_Teki1_1_E_Val1_1_3_x(i, j) + CInt(ch_Teki1_1_E_Val1_1_3_dx(i, j) * System.Math.Cos(Math.PI / 180 * 160 + ch_Teki1_1_E_Val1_1_3_dr(i, j)))
                    ch_Teki1_1_E_Val1_1_3_y(i, j) = ch_Teki1_1_E_Val1_1_3_y(i, j) + CInt(ch_Teki1_1_E_Val1_1_3_dy(i, j) * System.Math.Sin(Math.PI / 180 * 160 + ch_Teki1_1_E_Val1_1_3_dr(i, j)))
                End If
                ' Each shot is cleared on its own once it leaves the field.
                If ch_Teki1_1_E_Val1_1_3_x(i, j) <= -30 Or ch_Teki1_1_E_Val1_1_3_x(i, j) >= CInt(m_Screen_Width) + 30 Or ch_Teki1_1_E_Val1_1_3_y(i, j) <= -60 Or ch_Teki1_1_E_Val1_1_3_y(i, j) >= CInt(m_Screen_Height) + 60 Then
                    ch_Teki1_1_E_Val1_1_3_x(i, j) = Er5550
                    ch_Teki1_1_E_Val1_1_3_y(i, j) = Er5550
                    ch_Teki1_1_E_Val1_1_3_dx(i, j) = 0
                    ch_Teki1_1_E_Val1_1_3_dy(i, j) = 0
                    ch_Teki1_1_E_Val1_1_3_active(i, j) = 0
                End If
                If ch_Teki1_1_E_Val1_1_3_x(i, j) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If ch_Teki1_1_E_Val1_1_3_x(i, j) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_1_3_x(i, j) + 5 <= ch_Jiki1_1_Px + 50 Then
                            If ch_Teki1_1_E_Val1_1_3_y(i, j) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_1_3_y(i, j) + 5 <= ch_Jiki1_1_Py + 100 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next j
        Next i
    End Sub
    ''' <summary>
    ''' Applies the same reset as for _3 to the _4 arrays and counters.
    ''' </summary>
    Public Sub InitTeki1_1_E_Val1_1_4()
        Dim i As Integer
        Dim j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_E_Val1_1_4_MAX
                ch_Teki1_1_E_Val1_1_4_x(i, j) = 0
                ch_Teki1_1_E_Val1_1_4_y(i, j) = 0
                ch_Teki1_1_E_Val1_1_4_dx(i, j) = 0
                ch_Teki1_1_E_Val1_1_4_dy(i, j) = 0
                ch_Teki1_1_E_Val1_1_4_dr(i, j) = 0
                ch_Teki1_1_E_Val1_1_4_drt(i, j) = 0
                ch_Teki1_1_E_Val1_1_4_acnt(i, j) = 0
                ch_Teki1_1_E_Val1_1_4_bonbon(i, j) = 0
                ch_Teki1_1_E_Val1_1_4_bonbon_cnt(i, j) = 0
                ch_Teki1_1_E_Val1_1_4_active(i, j) = 0
            Next j
            ch_Teki1_1_E_Val1_1_4_cnt(i) = 0
        Next i
    End Sub
    ''' <summary>
    ''' Identical to the _3 launch; the two volleys differ only in the turn that Move applies.
    ''' </summary>
    Public Sub PutTeki1_1_E_Val1_1_4(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_E_Val1_1_4_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_E_Val1_1_4_x(Kazu0, Kazu1) = CInt(ch_Teki1_1_Px(Kazu0) + 10)
            ch_Teki1_1_E_Val1_1_4_y(Kazu0, Kazu1) = CInt(ch_Teki1_1_Py(Kazu0) + 10)
            ch_Teki1_1_E_Val1_1_4_dx(Kazu0, Kazu1) = 14 + m_Back_No
            ch_Teki1_1_E_Val1_1_4_dy(Kazu0, Kazu1) = 14 + m_Back_No
            ch_Teki1_1_E_Val1_1_4_dr(Kazu0, Kazu1) = System.Math.Atan2(ch_Teki1_1_E_Val1_1_4_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 50), ch_Teki1_1_E_Val1_1_4_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
            ch_Teki1_1_E_Val1_1_4_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_E_Val1_1_4_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_E_Val1_1_4_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Uses the same six-shot, 80-call cycle as the _3 volley, on a separate counter.
    ''' </summary>
    Public Sub SetTeki1_1_E_Val1_1_4(ByVal Kazu0 As Integer)
        ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) = ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) + 1
        If ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) = 1 Then PutTeki1_1_E_Val1_1_4(Kazu0, 0)
        If ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) = 2 Then PutTeki1_1_E_Val1_1_4(Kazu0, 1)
        If ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) = 3 Then PutTeki1_1_E_Val1_1_4(Kazu0, 2)
        If ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) = 4 Then PutTeki1_1_E_Val1_1_4(Kazu0, 3)
        If ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) = 5 Then PutTeki1_1_E_Val1_1_4(Kazu0, 4)
        If ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) = 6 Then PutTeki1_1_E_Val1_1_4(Kazu0, 5)
        If ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) >= 80 Then ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) = 0
    End Sub
    Public Sub MoveTeki1_1_E_Val1_1_4()
        Dim i As Integer
        Dim j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_E_Val1_1_4_MAX
                If ch_Teki1_1_E_Val1_1_4_active(i, j) = 1 Then
                    ' A 200-degree turn mirrors the _3 volley. For dr = -PI/2 the heading is 110
                    ' degrees, so x += CInt(14*-0.342) = -5 and y += 13, drifting left by the same
                    ' amount.
                    ch_Teki1_1_E_Val1_1_4_x(i, j) = ch_Teki1_1_E_Val1_1_4_x(i, j) + CInt(ch_Teki1_1_E_Val1_1_4_dx(i, j) * System.Math.Cos(Math.PI / 180 * 200 + ch_Teki1_1_E_Val1_1_4_dr(i, j)))
                    ch_Teki1_1_E_Val1_1_4_y(i, j) = ch_Teki1_1_E_Val1_1_4_y(i, j) + CInt(ch_Teki1_1_E_Val1_1_4_dy(i, j) * System.Math.Sin(Math.PI / 180 * 200 + ch_Teki1_1_E_Val1_1_4_dr(i, j)))
                End If
                ' Each shot is cleared on its own once it leaves the field.
                If ch_Teki1_1_E_Val1_1_4_x(i, j) <= -30 Or ch_Teki1_1_E_Val1_1_4_x(i, j) >= CInt(m_Screen_Width) + 30 Or ch_Teki1_1_E_Val1_1_4_y(i, j) <= -60 Or ch_Teki1_1_E_Val1_1_4_y(i, j) >= CInt(m_Screen_Height) + 60 Then
                    ch_Teki1_1_E_Val1_1_4_x(i, j) = Er5550
                    ch_Teki1_1_E_Val1_1_4_y(i, j) = Er5550
                    ch_Teki1_1_E_Val1_1_4_dx(i, j) = 0
                    ch_Teki1_1_E_Val1_1_4_dy(i, j) = 0
                    ch_Teki1_1_E_Val1_1_4_active(i, j) = 0
                End If
                If ch_Teki1_1_E_Val1_1_4_x(i, j) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If ch_Teki1_1_E_Val1_1_4_x(i, j) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_1_4_x(i, j) + 5 <= ch_Jiki1_1_Px + 50 Then
                            If ch_Teki1_1_E_Val1_1_4_y(i, j) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_1_4_y(i, j) + 5 <= ch_Jiki1_1_Py + 100 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next j
        Next i
    End Sub
    ''' <summary>
    ''' Zeroes the left-hand stream's shots and its single counter. This pattern has one shooter, so
    ''' unlike the E volleys it has no enemy dimension.
    ''' </summary>
    Public Sub InitTeki1_1_55_C_Val1_1_0()
        Dim i As Integer
        For i = 0 To ch_Teki1_1_55_C_Val1_1_0_MAX
            ch_Teki1_1_55_C_Val1_1_0_x(i) = 0
            ch_Teki1_1_55_C_Val1_1_0_y(i) = 0
            ch_Teki1_1_55_C_Val1_1_0_dx(i) = 0
            ch_Teki1_1_55_C_Val1_1_0_dy(i) = 0
            ch_Teki1_1_55_C_Val1_1_0_dr(i) = 0
            ch_Teki1_1_55_C_Val1_1_0_drt(i) = 0
            ch_Teki1_1_55_C_Val1_1_0_dr2(i) = 0
            ch_Teki1_1_55_C_Val1_1_0_drt2(i) = 0
            ch_Teki1_1_55_C_Val1_1_0_acnt(i) = 0
            ch_Teki1_1_55_C_Val1_1_0_bonbon(i) = 0
            ch_Teki1_1_55_C_Val1_1_0_bonbon_cnt(i) = 0
            ch_Teki1_1_55_C_Val1_1_0_active(i) = 0
        Next i
        ch_Teki1_1_55_C_Val1_1_0_cnt = 0
    End Sub
    ''' <summary>
    ''' Launches left-stream shot Kazu1 from enemy 55 if that slot is free.
    ''' </summary>
    Public Sub PutTeki1_1_55_C_Val1_1_0(ByVal Kazu1 As Integer)
        If ch_Teki1_1_55_C_Val1_1_0_active(Kazu1) = 0 Then
            ' The stream starts 110 pixels left of the point the E volleys use; the right-hand
            ' stream uses +110.
            ch_Teki1_1_55_C_Val1_1_0_x(Kazu1) = CInt(ch_Teki1_1_Px(55) + 10 - 110)
            ch_Teki1_1_55_C_Val1_1_0_y(Kazu1) = CInt(ch_Teki1_1_Py(55) + 10)
            ' Faster than the E volleys: 20 plus m_Back_No per call.
            ch_Teki1_1_55_C_Val1_1_0_dx(Kazu1) = 20 + m_Back_No
            ch_Teki1_1_55_C_Val1_1_0_dy(Kazu1) = 20 + m_Back_No
            ' Uses the same launch-time aim as the E volleys, measured from this offset point, so
            ' each stream heads for the player's centre from its own side.
            ch_Teki1_1_55_C_Val1_1_0_dr(Kazu1) = System.Math.Atan2(ch_Teki1_1_55_C_Val1_1_0_y(Kazu1) + 5 - (ch_Jiki1_1_Py + 50), ch_Teki1_1_55_C_Val1_1_0_x(Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
            ch_Teki1_1_55_C_Val1_1_0_drt(Kazu1) = 0
            ch_Teki1_1_55_C_Val1_1_0_dr2(Kazu1) = 0
            ch_Teki1_1_55_C_Val1_1_0_drt2(Kazu1) = 0
            ch_Teki1_1_55_C_Val1_1_0_acnt(Kazu1) = 0
            ch_Teki1_1_55_C_Val1_1_0_active(Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Each call advances the shared counter. Slots 0 to 12 are filled, so the slot array must
    ''' reach index 12, and Put skips any slot still in flight when its count comes round.
    ''' </summary>
    Public Sub SetTeki1_1_55_C_Val1_1_0()
        ch_Teki1_1_55_C_Val1_1_0_cnt = ch_Teki1_1_55_C_Val1_1_0_cnt + 1
        ' Shots fire on every second call, at counts 2 to 26, and the cycle restarts at 580.
        ' Unlike the E volleys, Put does not reset this counter.
        If ch_Teki1_1_55_C_Val1_1_0_cnt = 2 Then PutTeki1_1_55_C_Val1_1_0(0)
        If ch_Teki1_1_55_C_Val1_1_0_cnt = 4 Then PutTeki1_1_55_C_Val1_1_0(1)
        If ch_Teki1_1_55_C_Val1_1_0_cnt = 6 Then PutTeki1_1_55_C_Val1_1_0(2)
        If ch_Teki1_1_55_C_Val1_1_0_cnt = 8 Then PutTeki1_1_55_C_Val1_1_0(3)
        If ch_Teki1_1_55_C_Val1_1_0_cnt = 10 Then PutTeki1_1_55_C_Val1_1_0(4)
        If ch_Teki1_1_55_C_Val1_1_0_cnt = 12 Then PutTeki1_1_55_C_Val1_1_0(5)
        If ch_Teki1_1_55_C_Val1_1_0_cnt = 14 Then PutTeki1_1_55_C_Val1_1_0(6)
        If ch_Teki1_1_55_C_Val1_1_0_cnt = 16 Then PutTeki1_1_55_C_Val1_1_0(7)
        If ch_Teki1_1_55_C_Val1_1_0_cnt = 18 Then PutTeki1_1_55_C_Val1_1_0(8)
        If ch_Teki1_1_55_C_Val1_1_0_cnt = 20 Then PutTeki1_1_55_C_Val1_1_0(9)
        If ch_Teki1_1_55_C_Val1_1_0_cnt = 22 Then PutTeki1_1_55_C_Val1_1_0(10)
        If ch_Teki1_1_55_C_Val1_1_0_cnt = 24 Then PutTeki1_1_55_C_Val1_1_0(11)
        If ch_Teki1_1_55_C_Val1_1_0_cnt = 26 Then PutTeki1_1_55_C_Val1_1_0(12)
        ' Resetting at 580 means a new 13-shot stream every 580 calls, counting 1 to 580
        ' inclusive.
        If ch_Teki1_1_55_C_Val1_1_0_cnt >= 580 Then ch_Teki1_1_55_C_Val1_1_0_cnt = 0
    End Sub
    ''' <summary>
    ''' Moves, parks and hit-tests the left-hand stream. The step logic matches the E volleys except
    ''' for the direct aim and the wider margin.
    ''' </summary>
    Public Sub MoveTeki1_1_55_C_Val1_1_0()
        Dim i As Integer
        For i = 0 To ch_Teki1_1_55_C_Val1_1_0_MAX
            If ch_Teki1_1_55_C_Val1_1_0_active(i) = 1 Then
                ' PI + dr is exactly the launch-time direction to the player, with no turn. With
                ' dr = -PI/2 and speed 20, each call adds 0 to x and 20 to y.
                ch_Teki1_1_55_C_Val1_1_0_x(i) = ch_Teki1_1_55_C_Val1_1_0_x(i) + CInt(ch_Teki1_1_55_C_Val1_1_0_dx(i) * System.Math.Cos(Math.PI + ch_Teki1_1_55_C_Val1_1_0_dr(i)))
                ch_Teki1_1_55_C_Val1_1_0_y(i) = ch_Teki1_1_55_C_Val1_1_0_y(i) + CInt(ch_Teki1_1_55_C_Val1_1_0_dy(i) * System.Math.Sin(Math.PI + ch_Teki1_1_55_C_Val1_1_0_dr(i)))
            End If
            ' Each shot of the stream is parked once it leaves the field. The margin here is 500
            ' pixels wider than for the E volleys.
            If ch_Teki1_1_55_C_Val1_1_0_x(i) <= -530 Or ch_Teki1_1_55_C_Val1_1_0_x(i) >= CInt(m_Screen_Width) + 30 + 500 Or ch_Teki1_1_55_C_Val1_1_0_y(i) <= -560 Or ch_Teki1_1_55_C_Val1_1_0_y(i) >= CInt(m_Screen_Height) + 60 + 500 Then
                ch_Teki1_1_55_C_Val1_1_0_x(i) = Er5550
                ch_Teki1_1_55_C_Val1_1_0_y(i) = Er5550
                ch_Teki1_1_55_C_Val1_1_0_dx(i) = 0
                ch_Teki1_1_55_C_Val1_1_0_dy(i) = 0
                ch_Teki1_1_55_C_Val1_1_0_active(i) = 0
            End If
            ' As in the E volleys, only shots with x above 0 are hit-tested, against the same 50
            ' by 100 player box.
            If ch_Teki1_1_55_C_Val1_1_0_x(i) > 0 Then
                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                    If ch_Teki1_1_55_C_Val1_1_0_x(i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_55_C_Val1_1_0_x(i) + 5 <= ch_Jiki1_1_Px + 50 Then
                        If ch_Teki1_1_55_C_Val1_1_0_y(i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_55_C_Val1_1_0_y(i) + 5 <= ch_Jiki1_1_Py + 100 Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If
        Next i
    End Sub
    ''' <summary>
    ''' Applies the same reset as the left stream to the right-hand stream's arrays and counter.
    ''' </summary>
    Public Sub InitTeki1_1_55_C_Val1_1_1()
        Dim i As Integer
        For i = 0 To ch_Teki1_1_55_C_Val1_1_1_MAX
            ch_Teki1_1_55_C_Val1_1_1_x(i) = 0
            ch_Teki1_1_55_C_Val1_1_1_y(i) = 0
            ch_Teki1_1_55_C_Val1_1_1_dx(i) = 0
            ch_Teki1_1_55_C_Val1_1_1_dy(i) = 0
            ch_Teki1_1_55_C_Val1_1_1_dr(i) = 0
            ch_Teki1_1_55_C_Val1_1_1_drt(i) = 0
            ch_Teki1_1_55_C_Val1_1_1_dr2(i) = 0
            ch_Teki1_1_55_C_Val1_1_1_drt2(i) = 0
            ch_Teki1_1_55_C_Val1_1_1_acnt(i) = 0
            ch_Teki1_1_55_C_Val1_1_1_bonbon(i) = 0
            ch_Teki1_1_55_C_Val1_1_1_bonbon_cnt(i) = 0
            ch_Teki1_1_55_C_Val1_1_1_active(i) = 0
        Next i
        ch_Teki1_1_55_C_Val1_1_1_cnt = 0
    End Sub
    ''' <summary>
    ''' Launches right-stream shot Kazu1 from enemy 55 when that slot is free.
    ''' </summary>
    Public Sub PutTeki1_1_55_C_Val1_1_1(ByVal Kazu1 As Integer)
        If ch_Teki1_1_55_C_Val1_1_1_active(Kazu1) = 0 Then
            ' Starts 110 pixels right of the base point, mirroring the left stream's -110.
            ch_Teki1_1_55_C_Val1_1_1_x(Kazu1) = CInt(ch_Teki1_1_Px(55) + 10 + 110)
            ch_Teki1_1_55_C_Val1_1_1_y(Kazu1) = CInt(ch_Teki1_1_Py(55) + 10)
            ch_Teki1_1_55_C_Val1_1_1_dx(Kazu1) = 20 + m_Back_No
            ch_Teki1_1_55_C_Val1_1_1_dy(Kazu1) = 20 + m_Back_No
            ch_Teki1_1_55_C_Val1_1_1_dr(Kazu1) = System.Math.Atan2(ch_Teki1_1_55_C_Val1_1_1_y(Kazu1) + 5 - (ch_Jiki1_1_Py + 50), ch_Teki1_1_55_C_Val1_1_1_x(Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
            ch_Teki1_1_55_C_Val1_1_1_drt(Kazu1) = 0
            ch_Teki1_1_55_C_Val1_1_1_dr2(Kazu1) = 0
            ch_Teki1_1_55_C_Val1_1_1_drt2(Kazu1) = 0
            ch_Teki1_1_55_C_Val1_1_1_acnt(Kazu1) = 0
            ch_Teki1_1_55_C_Val1_1_1_active(Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Same timing as SetTeki1_1_55_C_Val1_1_0.
    ''' </summary>
    Public Sub SetTeki1_1_55_C_Val1_1_1()
        ch_Teki1_1_55_C_Val1_1_1_cnt = ch_Teki1_1_55_C_Val1_1_1_cnt + 1
        If ch_Teki1_1_55_C_Val1_1_1_cnt = 2 Then PutTeki1_1_55_C_Val1_1_1(0)
        If ch_Teki1_1_55_C_Val1_1_1_cnt = 4 Then PutTeki1_1_55_C_Val1_1_1(1)
        If ch_Teki1_1_55_C_Val1_1_1_cnt = 6 Then PutTeki1_1_55_C_Val1_1_1(2)
        If ch_Teki1_1_55_C_Val1_1_1_cnt = 8 Then PutTeki1_1_55_C_Val1_1_1(3)
        If ch_Teki1_1_55_C_Val1_1_1_cnt = 10 Then PutTeki1_1_55_C_Val1_1_1(4)
        If ch_Teki1_1_55_C_Val1_1_1_cnt = 12 Then PutTeki1_1_55_C_Val1_1_1(5)
        If ch_Teki1_1_55_C_Val1_1_1_cnt = 14 Then PutTeki1_1_55_C_Val1_1_1(6)
        If ch_Teki1_1_55_C_Val1_1_1_cnt = 16 Then PutTeki1_1_55_C_Val1_1_1(7)
        If ch_Teki1_1_55_C_Val1_1_1_cnt = 18 Then PutTeki1_1_55_C_Val1_1_1(8)
        If ch_Teki1_1_55_C_Val1_1_1_cnt = 20 Then PutTeki1_1_55_C_Val1_1_1(9)
        If ch_Teki1_1_55_C_Val1_1_1_cnt = 22 Then PutTeki1_1_55_C_Val1_1_1(10)
        If ch_Teki1_1_55_C_Val1_1_1_cnt = 24 Then PutTeki1_1_55_C_Val1_1_1(11)
        If ch_Teki1_1_55_C_Val1_1_1_cnt = 26 Then PutTeki1_1_55_C_Val1_1_1(12)
        If ch_Teki1_1_55_C_Val1_1_1_cnt >= 580 Then ch_Teki1_1_55_C_Val1_1_1_cnt = 0
    End Sub
    ''' <summary>
    ''' Right-hand counterpart of MoveTeki1_1_55_C_Val1_1_0, with the same direct aim, margin and
    ''' hit box.
    ''' </summary>
    Public Sub MoveTeki1_1_55_C_Val1_1_1()
        Dim i As Integer
        For i = 0 To ch_Teki1_1_55_C_Val1_1_1_MAX
            If ch_Teki1_1_55_C_Val1_1_1_active(i) = 1 Then
                ' CInt rounds each axis step on its own, so over many calls the path can drift
                ' slightly from the exact line to the player's launch-time position.
                ch_Teki1_1_55_C_Val1_1_1_x(i) = ch_Teki1_1_55_C_Val1_1_1_x(i) + CInt(ch_Teki1_1_55_C_Val1_1_1_dx(i) * System.Math.Cos(Math.PI + ch_Teki1_1_55_C_Val1_1_1_dr(i)))
                ch_Teki1_1_55_C_Val1_1_1_y(i) = ch_Teki1_1_55_C_Val1_1_1_y(i) + CInt(ch_Teki1_1_55_C_Val1_1_1_dy(i) * System.Math.Sin(Math.PI + ch_Teki1_1_55_C_Val1_1_1_dr(i)))
            End If
            ' Parks each shot of the right-hand stream once it passes the widened margin.
            If ch_Teki1_1_55_C_Val1_1_1_x(i) <= -530 Or ch_Teki1_1_55_C_Val1_1_1_x(i) >= CInt(m_Screen_Width) + 30 + 500 Or ch_Teki1_1_55_C_Val1_1_1_y(i) <= -560 Or ch_Teki1_1_55_C_Val1_1_1_y(i) >= CInt(m_Screen_Height) + 60 + 500 Then
                ch_Teki1_1_55_C_Val1_1_1_x(i) = Er5550
                ch_Teki1_1_55_C_Val1_1_1_y(i) = Er5550
                ch_Teki1_1_55_C_Val1_1_1_dx(i) = 0
                ch_Teki1_1_55_C_Val1_1_1_dy(i) = 0
                ch_Teki1_1_55_C_Val1_1_1_active(i) = 0
            End If
            If ch_Teki1_1_55_C_Val1_1_1_x(i) > 0 Then
                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                    If ch_Teki1_1_55_C_Val1_1_1_x(i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_55_C_Val1_1_1_x(i) + 5 <= ch_Jiki1_1_Px + 50 Then
                        If ch_Teki1_1_55_C_Val1_1_1_y(i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_55_C_Val1_1_1_y(i) + 5 <= ch_Jiki1_1_Py + 100 Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If
        Next i
    End Sub
End Class
