' Fires and moves rings of enemy bullets with 37 slots per enemy, all held in Form1 arrays indexed
' by (enemy, slot). The Put methods place a bullet in a free slot at a fixed offset beside the
' enemy and mark it active. Each Set method advances a per-enemy counter and releases one slot on
' every second call. Each Move method steps every active bullet along an angle of 10 degrees times
' its slot index, using a rule picked by m_Back_No. It then parks and deactivates bullets that
' leave the screen, which frees the slot for Put again, and sets ch_Jiki1_1_BonBon to 1 when a
' bullet overlaps the player box.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	
	
	
	
	
	
	''' <summary>
	''' Runs one movement step for every slot of every enemy, so it is expected once per frame; the
	''' arrays must be sized at least (ch_Teki1_1_MAX, 36). The bounds and hit checks run even for
	''' inactive slots, so they depend on parked slots holding the off-screen values set below.
	''' </summary>
	Sub MoveTeki1_1Val36_1_1_3()
		Dim i As Integer
		Dim i2 As Integer
		For i2 = 0 To ch_Teki1_1_MAX
			For i = 0 To 36
                If ch_Teki1_1_Val36_1_1_3_active(i2, i) = 1 Then
                    ' Here CInt rounds the cosine and sine alone, so each axis moves by exactly
                    ' -dx, 0 or +dx. For slot 4 (40 degrees), cos 0.766 and sin 0.643 both round
                    ' to 1, so x drops by 16 and y rises by 16 in a diagonal step.
                    If m_Back_No = 1 Then
                        ch_Teki1_1_Val36_1_1_3_x(i2, i) = ch_Teki1_1_Val36_1_1_3_x(i2, i) - ch_Teki1_1_Val36_1_1_3_dx(i2, i) * CInt(Math.Cos(10 * i * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_3_y(i2, i) = ch_Teki1_1_Val36_1_1_3_y(i2, i) + ch_Teki1_1_Val36_1_1_3_dy(i2, i) * CInt(Math.Sin(10 * i * Math.PI / 180))
                    End If
                    ' Taken together these tests mean m_Back_No >= 2. The angle is turned by pi
                    ' and only the product is rounded, so speeds other than a whole step appear.
                    ' For slot 0, cos(pi) = -1 gives x += 16 and sin(pi) is near 0, so y stays
                    ' put.
                    If m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No >= 5 Then
                        ch_Teki1_1_Val36_1_1_3_x(i2, i) = ch_Teki1_1_Val36_1_1_3_x(i2, i) - CInt(ch_Teki1_1_Val36_1_1_3_dx(i2, i) * Math.Cos((Math.PI) + 10 * i * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_3_y(i2, i) = ch_Teki1_1_Val36_1_1_3_y(i2, i) + CInt(ch_Teki1_1_Val36_1_1_3_dy(i2, i) * Math.Sin((Math.PI) + 10 * i * Math.PI / 180))
                    End If
                    ' A value of 50 or more also passes the >= 2 test above, so both steps are
                    ' applied in the same call. For slot 0 this block adds CInt(16 * -0.5) = -8 (x
                    ' += 8) and CInt(16 * -0.866) = -14 (y -= 14), for a net move of x +24, y -14
                    ' per call.
                    If m_Back_No >= 50 Then
                        ch_Teki1_1_Val36_1_1_3_x(i2, i) = ch_Teki1_1_Val36_1_1_3_x(i2, i) - CInt(ch_Teki1_1_Val36_1_1_3_dx(i2, i) * Math.Cos((Math.PI * 2 / 3 * 2) + 10 * i * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_3_y(i2, i) = ch_Teki1_1_Val36_1_1_3_y(i2, i) + CInt(ch_Teki1_1_Val36_1_1_3_dy(i2, i) * Math.Sin((Math.PI * 2 / 3 * 2) + 10 * i * Math.PI / 180))
                    End If
                End If
                ' The bullet is cleared once it is 30 pixels past any edge of the 0..m_Screen_Width
                ' by 0..m_Screen_Height area. If m_Screen_Width or m_Screen_Height is still 0,
                ' nearly every bullet is cleared at once.
                If ch_Teki1_1_Val36_1_1_3_x(i2, i) <= -30 Or ch_Teki1_1_Val36_1_1_3_x(i2, i) >= m_Screen_Width + 30 Or ch_Teki1_1_Val36_1_1_3_y(i2, i) <= -30 Or ch_Teki1_1_Val36_1_1_3_y(i2, i) >= m_Screen_Height + 30 Then
                    ' The parked point is itself below -30, so a parked slot passes this test
                    ' again on each later call and is simply re-zeroed. Its negative x also keeps
                    ' it out of the hit test below.
                    ch_Teki1_1_Val36_1_1_3_x(i2, i) = -2550
                    ch_Teki1_1_Val36_1_1_3_y(i2, i) = -3550
                    ch_Teki1_1_Val36_1_1_3_dx(i2, i) = 0
                    ch_Teki1_1_Val36_1_1_3_dy(i2, i) = 0
                    ch_Teki1_1_Val36_1_1_3_active(i2, i) = 0
                End If
                ' Requiring x > 0 skips parked slots, along with any live bullet at x <= 0.
                If ch_Teki1_1_Val36_1_1_3_x(i2, i) > 0 Then
                    ' The test runs while the player is active, or while no hit has yet been
                    ' flagged.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' The hit box is the bullet offset 10 to 30 pixels right of and below the
                        ' player origin on both axes. For example, with ch_Jiki1_1_Px = 100, a
                        ' bullet at x = 120 gives 20 and passes, while one at x = 105 gives 5 and
                        ' fails.
                        If 10 <= ch_Teki1_1_Val36_1_1_3_x(i2, i) - ch_Jiki1_1_Px And ch_Teki1_1_Val36_1_1_3_x(i2, i) - ch_Jiki1_1_Px <= 30 Then
                            If 10 <= ch_Teki1_1_Val36_1_1_3_y(i2, i) - ch_Jiki1_1_Py And ch_Teki1_1_Val36_1_1_3_y(i2, i) - ch_Jiki1_1_Py <= 30 Then
                                ' This only ever sets the flag to 1; nothing in these methods
                                ' clears it.
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
			Next 
		Next 
	End Sub
	
	''' <summary>
	''' Fills slot Kazu1 of enemy Kazu0 only when it is free, so a bullet still in flight is never
	''' reset mid-path. Kazu1 must lie in 0..36 for the Move loop to reach it.
	''' </summary>
	Sub PutTeki1_1Val36_1_1_4(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		If ch_Teki1_1_Val36_1_1_4_active(Kazu0, Kazu1) = 0 Then
			' Spawns left of the enemy. For example, Px = 200 with Rt1_2 = 5 and Rt1_3 = 5 gives x
			' = 200 + 10 - 50 - 5 - 5 = 150, and y is always Py + 30.
			ch_Teki1_1_Val36_1_1_4_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 - 50 - ch_Teki1_1_Rt1_2(Kazu0) - ch_Teki1_1_Rt1_3(Kazu0)
			ch_Teki1_1_Val36_1_1_4_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 + 20
			' Speeds are set to 16 on both axes; the Move method turns these into a direction from
			' the slot index.
			ch_Teki1_1_Val36_1_1_4_dx(Kazu0, Kazu1) = 16
			ch_Teki1_1_Val36_1_1_4_dy(Kazu0, Kazu1) = 16
			ch_Teki1_1_Val36_1_1_4_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_Val36_1_1_4_active(Kazu0, Kazu1) = 1
		End If
	End Sub
	''' <summary>
	''' Increments the counter before testing it, so even counts 2 through 72 fire slots 1 through
	''' 36, one per two calls. That makes a 72-call cycle, and slots still active are skipped by
	''' Put.
	''' </summary>
	Sub SetTeki1_1Val36_1_1_4(ByVal Kazu0 As Integer)
        ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) += 1
        ' After the increment, the counter can equal 0 only if it held -1 on entry. The reset
        ' below sets it to 0, which becomes 1 on the next call, so slot 0 is fired only from a -1
        ' start.
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 0 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 0)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 2 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 1)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 4 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 2)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 6 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 3)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 8 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 4)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 10 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 5)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 12 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 6)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 14 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 7)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 16 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 8)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 18 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 9)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 20 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 10)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 22 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 11)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 24 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 12)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 26 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 13)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 28 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 14)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 30 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 15)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 32 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 16)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 34 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 17)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 36 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 18)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 38 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 19)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 40 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 20)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 42 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 21)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 44 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 22)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 46 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 23)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 48 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 24)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 50 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 25)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 52 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 26)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 54 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 27)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 56 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 28)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 58 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 29)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 60 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 30)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 62 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 31)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 64 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 32)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 66 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 33)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 68 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 34)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 70 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 35)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 72 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 36)
        End If
        ' The counter returns to 0 on the same call that fires slot 36, so the next cycle starts
        ' at count 1.
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) >= 72 Then
            ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 0
        End If
	End Sub
	
	''' <summary>
	''' Same per-frame pattern as the Val36_1_1_3 mover: one step per active slot, then the shared
	''' off-screen park and player hit test. The &gt;= 2 rule here uses a 3pi/2 turn and has no
	''' extra block for 50 and up.
	''' </summary>
	Sub MoveTeki1_1Val36_1_1_4()
		Dim i As Integer
		Dim i2 As Integer
		For i2 = 0 To ch_Teki1_1_MAX
			For i = 0 To 36
				If ch_Teki1_1_Val36_1_1_4_active(i2, i) = 1 Then 
					If m_Back_No = 1 Then
						' As in the 1_1_3 mover, the rounded cosine and sine make each axis move
						' by -dx, 0 or +dx. With m_Back_No = 0 or below, no rule applies and the
						' bullet stays still.
						ch_Teki1_1_Val36_1_1_4_x(i2, i) = ch_Teki1_1_Val36_1_1_4_x(i2, i) - ch_Teki1_1_Val36_1_1_4_dx(i2, i) * CInt(Math.Cos(10 * i * Math.PI / 180))
						ch_Teki1_1_Val36_1_1_4_y(i2, i) = ch_Teki1_1_Val36_1_1_4_y(i2, i) + ch_Teki1_1_Val36_1_1_4_dy(i2, i) * CInt(Math.Sin(10 * i * Math.PI / 180))
					End If
					If m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No >= 5 Then
						' For slot 0, cos(3pi/2) is near 0, so x is unchanged, and sin(3pi/2) =
						' -1, so y += -16. Each higher slot turns the direction by a further 10
						' degrees.
						ch_Teki1_1_Val36_1_1_4_x(i2, i) = ch_Teki1_1_Val36_1_1_4_x(i2, i) - CInt(ch_Teki1_1_Val36_1_1_4_dx(i2, i) * Math.Cos((Math.PI * 3 / 2) + 10 * i * Math.PI / 180))
						ch_Teki1_1_Val36_1_1_4_y(i2, i) = ch_Teki1_1_Val36_1_1_4_y(i2, i) + CInt(ch_Teki1_1_Val36_1_1_4_dy(i2, i) * Math.Sin((Math.PI * 3 / 2) + 10 * i * Math.PI / 180))
					End If
				End If 
				' Uses the same 30-pixel margin as the other movers. Parking at (-2550, -3550)
				' with zero speed and active = 0 lets PutTeki1_1Val36_1_1_4 reuse the slot.
				If ch_Teki1_1_Val36_1_1_4_x(i2, i) <= -30 Or ch_Teki1_1_Val36_1_1_4_x(i2, i) >= m_Screen_Width + 30 Or ch_Teki1_1_Val36_1_1_4_y(i2, i) <= -30 Or ch_Teki1_1_Val36_1_1_4_y(i2, i) >= m_Screen_Height + 30 Then 
					ch_Teki1_1_Val36_1_1_4_x(i2, i) = -2550
					ch_Teki1_1_Val36_1_1_4_y(i2, i) = -3550
					ch_Teki1_1_Val36_1_1_4_dx(i2, i) = 0
					ch_Teki1_1_Val36_1_1_4_dy(i2, i) = 0
					ch_Teki1_1_Val36_1_1_4_active(i2, i) = 0
				End If 
				' The same 10..30 pixel box against the player origin as in the other movers.
				If ch_Teki1_1_Val36_1_1_4_x(i2, i) > 0 Then 
					If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then 
						If 10 <= ch_Teki1_1_Val36_1_1_4_x(i2, i) - ch_Jiki1_1_Px And ch_Teki1_1_Val36_1_1_4_x(i2, i) - ch_Jiki1_1_Px <= 30 Then 
							If 10 <= ch_Teki1_1_Val36_1_1_4_y(i2, i) - ch_Jiki1_1_Py And ch_Teki1_1_Val36_1_1_4_y(i2, i) - ch_Jiki1_1_Py <= 30 Then 
								ch_Jiki1_1_BonBon = 1
                            End If
						End If
					End If
				End If
			Next 
		Next 
	End Sub
	
	''' <summary>
	''' Mirror of the 1_1_4 spawner on the right side of the enemy. It also zeroes bonbon and
	''' bonbon_cnt, so a reused slot does not keep values from its previous bullet.
	''' </summary>
	Sub PutTeki1_1Val36_1_2_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		If ch_Teki1_1_Val36_1_2_1_active(Kazu0, Kazu1) = 0 Then 
			' With Px = 200 and Rt1_2 = Rt1_3 = 5, x = 200 + 10 + 50 + 5 + 5 = 270, which is 120
			' pixels right of the matching 1_1_4 spawn.
			ch_Teki1_1_Val36_1_2_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 + 50 + ch_Teki1_1_Rt1_2(Kazu0) + ch_Teki1_1_Rt1_3(Kazu0)
			ch_Teki1_1_Val36_1_2_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 + 20
			ch_Teki1_1_Val36_1_2_1_dx(Kazu0, Kazu1) = 16
			ch_Teki1_1_Val36_1_2_1_dy(Kazu0, Kazu1) = 16
			ch_Teki1_1_Val36_1_2_1_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_Val36_1_2_1_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_Val36_1_2_1_bonbon_cnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_Val36_1_2_1_active(Kazu0, Kazu1) = 1
		End If
	End Sub
	''' <summary>
	''' Same 72-call cadence as SetTeki1_1Val36_1_1_4, one slot on each even count from 2 to 72.
	''' Slot 0 fires only if the counter enters at -1.
	''' </summary>
	Sub SetTeki1_1Val36_1_2_1(ByVal Kazu0 As Integer)
        ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) += 1
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 0 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 0)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 2 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 1)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 4 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 2)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 6 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 3)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 8 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 4)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 10 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 5)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 12 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 6)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 14 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 7)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 16 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 8)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 18 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 9)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 20 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 10)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 22 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 11)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 24 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 12)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 26 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 13)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 28 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 14)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 30 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 15)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 32 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 16)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 34 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 17)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 36 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 18)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 38 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 19)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 40 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 20)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 42 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 21)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 44 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 22)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 46 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 23)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 48 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 24)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 50 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 25)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 52 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 26)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 54 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 27)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 56 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 28)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 58 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 29)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 60 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 30)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 62 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 31)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 64 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 32)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 66 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 33)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 68 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 34)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 70 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 35)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 72 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 36)
        End If
        ' The reset to 0 means the next call sees 1 and fires nothing; firing resumes at count 2
        ' with slot 1.
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) >= 72 Then
            ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 0
        End If
    End Sub
	
	''' <summary>
	''' Unlike the two movers above, this one subtracts the sine term from y, and its rounded rule
	''' is chosen by m_Back_No = 0 while every value of 1 or more takes the smooth rule.
	''' </summary>
	Sub MoveTeki1_1Val36_1_2_1()
		Dim i As Integer
		Dim i2 As Integer
		For i2 = 0 To ch_Teki1_1_MAX
			For i = 0 To 36
                If ch_Teki1_1_Val36_1_2_1_active(i2, i) = 1 Then
                    ' The components are rounded to -1, 0 or 1 before scaling. For slot 9, the
                    ' angle is 3pi/2, sin = -1, and y -= -16 moves y up by 16.
                    If m_Back_No = 0 Then
                        ch_Teki1_1_Val36_1_2_1_x(i2, i) = ch_Teki1_1_Val36_1_2_1_x(i2, i) - ch_Teki1_1_Val36_1_2_1_dx(i2, i) * CInt(Math.Cos(Math.PI + 10 * i * Math.PI / 180))
                        ch_Teki1_1_Val36_1_2_1_y(i2, i) = ch_Teki1_1_Val36_1_2_1_y(i2, i) - ch_Teki1_1_Val36_1_2_1_dy(i2, i) * CInt(Math.Sin(Math.PI + 10 * i * Math.PI / 180))
                    End If
                    ' These tests amount to m_Back_No >= 1, so only negative values leave the
                    ' bullet still. For slot 4 (220 degrees), CInt(16 * -0.766) = -12 gives x +=
                    ' 12, and CInt(16 * -0.643) = -10 gives y += 10.
                    If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No >= 5 Then
                        ch_Teki1_1_Val36_1_2_1_x(i2, i) = ch_Teki1_1_Val36_1_2_1_x(i2, i) - CInt(ch_Teki1_1_Val36_1_2_1_dx(i2, i) * Math.Cos(Math.PI + 10 * i * Math.PI / 180))
                        ch_Teki1_1_Val36_1_2_1_y(i2, i) = ch_Teki1_1_Val36_1_2_1_y(i2, i) - CInt(ch_Teki1_1_Val36_1_2_1_dy(i2, i) * Math.Sin(Math.PI + 10 * i * Math.PI / 180))
                    End If
                End If
                ' The bonbon and bonbon_cnt fields are not touched when a slot is parked; only the
                ' spawner resets them.
                If ch_Teki1_1_Val36_1_2_1_x(i2, i) <= -30 Or ch_Teki1_1_Val36_1_2_1_x(i2, i) >= m_Screen_Width + 30 Or ch_Teki1_1_Val36_1_2_1_y(i2, i) <= -30 Or ch_Teki1_1_Val36_1_2_1_y(i2, i) >= m_Screen_Height + 30 Then
                    ch_Teki1_1_Val36_1_2_1_x(i2, i) = -2550
                    ch_Teki1_1_Val36_1_2_1_y(i2, i) = -3550
                    ch_Teki1_1_Val36_1_2_1_dx(i2, i) = 0
                    ch_Teki1_1_Val36_1_2_1_dy(i2, i) = 0
                    ch_Teki1_1_Val36_1_2_1_active(i2, i) = 0
                End If
                ' Parked slots have x = -2550, so they never reach the hit test.
                If ch_Teki1_1_Val36_1_2_1_x(i2, i) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If 10 <= ch_Teki1_1_Val36_1_2_1_x(i2, i) - ch_Jiki1_1_Px And ch_Teki1_1_Val36_1_2_1_x(i2, i) - ch_Jiki1_1_Px <= 30 Then
                            If 10 <= ch_Teki1_1_Val36_1_2_1_y(i2, i) - ch_Jiki1_1_Py And ch_Teki1_1_Val36_1_2_1_y(i2, i) - ch_Jiki1_1_Py <= 30 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
			Next 
		Next 
	End Sub
	
	
	''' <summary>
	''' Right-side spawner with the same offset and speed as PutTeki1_1Val36_1_2_1, but it sets no
	''' bonbon fields. It writes only when the slot's active flag is 0.
	''' </summary>
	Sub PutTeki1_1Val36_1_2_2(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		If ch_Teki1_1_Val36_1_2_2_active(Kazu0, Kazu1) = 0 Then 
			ch_Teki1_1_Val36_1_2_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 + 50 + ch_Teki1_1_Rt1_2(Kazu0) + ch_Teki1_1_Rt1_3(Kazu0)
			ch_Teki1_1_Val36_1_2_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 + 20
			ch_Teki1_1_Val36_1_2_2_dx(Kazu0, Kazu1) = 16
			ch_Teki1_1_Val36_1_2_2_dy(Kazu0, Kazu1) = 16
			ch_Teki1_1_Val36_1_2_2_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_Val36_1_2_2_active(Kazu0, Kazu1) = 1
		End If
	End Sub
End Class
