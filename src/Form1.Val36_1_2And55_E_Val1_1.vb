' Moves and spawns enemy bullets for a game drawn on a Form. Each bullet kind is kept in parallel
' per-slot arrays (position, speed, angle, active flag and more) that are shared across the
' partial class. One routine moves a ring of 37 slots per row outward at fixed 10-degree steps.
' The 55_E groups fire aimed shots from enemy 55 toward the player. For an aimed group, Init
' clears the arrays and counter, each Set call advances a counter that spawns slots 0 to 6, and
' Move advances active slots, parks those that leave the screen and sets ch_Jiki1_1_BonBon to 1 on
' contact. Groups _1, _2 and _3 differ from _0 only by a fixed angle that Move adds, which spreads
' them around the aimed line.
Option Strict Off
Option Explicit On

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Advances every active slot of the ring, parks slots that have left the screen and tests the
	''' rest against the player. Which movement formula applies depends on m_Back_No, and a value
	''' below 1 leaves active slots where they are.
	''' </summary>
	Sub MoveTeki1_1Val36_1_2_4()
		Dim i As Integer
		Dim j As Integer
		For i = 0 To ch_Teki1_1_MAX
			' j runs from 0 to 36 inclusive, so there are 37 slots and the second array dimension
			' must reach 36. Slots 0 and 36 share one direction, because 360 degrees is the same
			' angle as 0.
			For j = 0 To 36

				If ch_Teki1_1_Val36_1_2_4_active(i, j) = 1 Then
                    ' Here CInt rounds the cosine and sine themselves, so each axis steps by
                    ' exactly -dx, 0 or dx. For j = 9 (270 degrees) the cosine rounds to 0 and the
                    ' sine to -1, so x stays put and y grows by dy.
                    If m_Back_No = 1 Then
                        ' Slot j sits at 10 * j degrees. For j = 0 the angle is
                        ' PI, and cos(PI) = -1, so x grows by dx and the bullet moves right.
                        ch_Teki1_1_Val36_1_2_4_x(i, j) = ch_Teki1_1_Val36_1_2_4_x(i, j) - ch_Teki1_1_Val36_1_2_4_dx(i, j) * CInt(Math.Cos(Math.PI + 10 * j * Math.PI / 180))
                        ch_Teki1_1_Val36_1_2_4_y(i, j) = ch_Teki1_1_Val36_1_2_4_y(i, j) - ch_Teki1_1_Val36_1_2_4_dy(i, j) * CInt(Math.Sin(Math.PI + 10 * j * Math.PI / 180))
                    End If
                    ' Taken together the four tests mean any m_Back_No of 2 or more. Here CInt
                    ' rounds the whole product, so the step keeps its exact direction. Because
                    ' 5PI/2 is the same angle as PI/2, x becomes x + dx*sin(10j degrees) and y
                    ' becomes y - dy*cos(10j degrees). With dx = dy = 10, slot j = 0 moves 10 up
                    ' and j = 9 moves 10 right.
                    If m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No >= 5 Then
                        ch_Teki1_1_Val36_1_2_4_x(i, j) = ch_Teki1_1_Val36_1_2_4_x(i, j) - CInt(ch_Teki1_1_Val36_1_2_4_dx(i, j) * Math.Cos(Math.PI * (5 / 2) + 10 * j * Math.PI / 180))
                        ch_Teki1_1_Val36_1_2_4_y(i, j) = ch_Teki1_1_Val36_1_2_4_y(i, j) - CInt(ch_Teki1_1_Val36_1_2_4_dy(i, j) * Math.Sin(Math.PI * (5 / 2) + 10 * j * Math.PI / 180))
                    End If
                End If

                ' Runs for inactive slots too. Anything 30 or more units past the 0..m_Screen_Width by
                ' 0..m_Screen_Height area is parked.
                If ch_Teki1_1_Val36_1_2_4_x(i, j) <= -30 Or ch_Teki1_1_Val36_1_2_4_x(i, j) >= m_Screen_Width + 30 Or _
                   ch_Teki1_1_Val36_1_2_4_y(i, j) <= -30 Or ch_Teki1_1_Val36_1_2_4_y(i, j) >= m_Screen_Height + 30 Then
					' The parking values lie far outside the screen, and the negative x makes the
					' hit test below skip the slot. Zero speed and a cleared active flag stop it
					' from moving again.
					ch_Teki1_1_Val36_1_2_4_x(i, j) = -2550
					ch_Teki1_1_Val36_1_2_4_y(i, j) = -3550
					ch_Teki1_1_Val36_1_2_4_dx(i, j) = 0
					ch_Teki1_1_Val36_1_2_4_dy(i, j) = 0
					ch_Teki1_1_Val36_1_2_4_active(i, j) = 0
				End If

                ' A hit needs both the bullet's x and its y to be 10 to 30 units greater than the
                ' player's Px and Py, bounds included. For example, with Px = 100 a bullet hits
                ' for x from 110 to 130. The test runs only while the player is active or not
                ' already hit.
                If ch_Teki1_1_Val36_1_2_4_x(i, j) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If 10 <= ch_Teki1_1_Val36_1_2_4_x(i, j) - ch_Jiki1_1_Px And _
                            ch_Teki1_1_Val36_1_2_4_x(i, j) - ch_Jiki1_1_Px <= 30 Then
                            If 10 <= ch_Teki1_1_Val36_1_2_4_y(i, j) - ch_Jiki1_1_Py And _
                                ch_Teki1_1_Val36_1_2_4_y(i, j) - ch_Jiki1_1_Py <= 30 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If

            Next
		Next
	End Sub

	''' <summary>
	''' Returns every slot of group _0 to zero and inactive and restarts the spawn counter, so the
	''' next Set call counts from 1.
	''' </summary>
	Sub InitTeki1_1_55_E_Val1_1_0()
		Dim i As Integer

		For i = 0 To ch_Teki1_1_55_E_Val1_1_0_MAX

			ch_Teki1_1_55_E_Val1_1_0_x(i) = 0
			ch_Teki1_1_55_E_Val1_1_0_y(i) = 0
			ch_Teki1_1_55_E_Val1_1_0_dx(i) = 0
			ch_Teki1_1_55_E_Val1_1_0_dy(i) = 0
			ch_Teki1_1_55_E_Val1_1_0_dr(i) = 0
			ch_Teki1_1_55_E_Val1_1_0_drt(i) = 0
			ch_Teki1_1_55_E_Val1_1_0_acnt(i) = 0
            ch_Teki1_1_55_E_Val1_1_0_bonbon(i) = 0
            ch_Teki1_1_55_E_Val1_1_0_bonbon_cnt(i) = 0
			ch_Teki1_1_55_E_Val1_1_0_active(i) = 0

		Next

		ch_Teki1_1_55_E_Val1_1_0_cnt = 0

	End Sub

	''' <summary>
	''' Spawns one aimed bullet in slot Kazu1, or does nothing if that slot is still in flight. The
	''' bullet starts 80 units left of and 10 below enemy 55's position, with speed 14 + m_Back_No
	''' on each axis.
	''' </summary>
	Sub PutTeki1_1_55_E_Val1_1_0(ByVal Kazu1 As Integer)

		If (ch_Teki1_1_55_E_Val1_1_0_active(Kazu1) = 0) Then
			ch_Teki1_1_55_E_Val1_1_0_x(Kazu1) = ch_Teki1_1_Px(55) + 10 - 90
			ch_Teki1_1_55_E_Val1_1_0_y(Kazu1) = ch_Teki1_1_Py(55) + 10
			ch_Teki1_1_55_E_Val1_1_0_dx(Kazu1) = 14 + m_Back_No
			ch_Teki1_1_55_E_Val1_1_0_dy(Kazu1) = 14 + m_Back_No
			' dr is the angle from the player's center (Px + 25, Py + 50, the middle of the 50 by
			' 100 hit box used in Move) to the bullet's center (x + 5, y + 5). It is set only
			' here, so the shot flies toward where the player was at spawn, not toward where the
			' player moves later.
			ch_Teki1_1_55_E_Val1_1_0_dr(Kazu1) = Math.Atan2(ch_Teki1_1_55_E_Val1_1_0_y(Kazu1) + 5 - (ch_Jiki1_1_Py + 50), ch_Teki1_1_55_E_Val1_1_0_x(Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
			ch_Teki1_1_55_E_Val1_1_0_drt(Kazu1) = 0
			ch_Teki1_1_55_E_Val1_1_0_acnt(Kazu1) = 0
			ch_Teki1_1_55_E_Val1_1_0_active(Kazu1) = 1
		End If

	End Sub

	''' <summary>
	''' Each call advances the counter. On counts 2, 4 and so on up to 14 it spawns slots 0 to 6,
	''' one per even count, and on reaching 80 it wraps to 0, so a burst of seven repeats every 80
	''' calls. Put skips any slot still active from the previous burst, and the group's arrays must
	''' reach index 6.
	''' </summary>
	Sub SetTeki1_1_55_E_Val1_1_0()

		ch_Teki1_1_55_E_Val1_1_0_cnt += 1

		If ch_Teki1_1_55_E_Val1_1_0_cnt = 2 Then
			PutTeki1_1_55_E_Val1_1_0(0)
		End If
		If ch_Teki1_1_55_E_Val1_1_0_cnt = 4 Then
			PutTeki1_1_55_E_Val1_1_0(1)
		End If
		If ch_Teki1_1_55_E_Val1_1_0_cnt = 6 Then
			PutTeki1_1_55_E_Val1_1_0(2)
		End If
		If ch_Teki1_1_55_E_Val1_1_0_cnt = 8 Then
			PutTeki1_1_55_E_Val1_1_0(3)
		End If
		If ch_Teki1_1_55_E_Val1_1_0_cnt = 10 Then
			PutTeki1_1_55_E_Val1_1_0(4)
		End If
		If ch_Teki1_1_55_E_Val1_1_0_cnt = 12 Then
			PutTeki1_1_55_E_Val1_1_0(5)
		End If
		If ch_Teki1_1_55_E_Val1_1_0_cnt = 14 Then
			PutTeki1_1_55_E_Val1_1_0(6)
		End If

		If ch_Teki1_1_55_E_Val1_1_0_cnt >= 40 * 2 Then
			ch_Teki1_1_55_E_Val1_1_0_cnt = 0
		End If

	End Sub

	''' <summary>
	''' Moves active slots along their stored angle, parks those more than 30 units off the screen
	''' sideways or 60 units off it vertically at Er5550, and flags a hit when a bullet's center
	''' lies inside the player's box.
	''' </summary>
	Sub MoveTeki1_1_55_E_Val1_1_0()
		Dim i As Integer

		For i = 0 To ch_Teki1_1_55_E_Val1_1_0_MAX

			If ch_Teki1_1_55_E_Val1_1_0_active(i) = 1 Then
				' Adding PI reverses dr, so the bullet heads from its spawn point toward the
				' player. Example: a bullet at (100, 100), a player at Px = 200, Py = 300 and
				' speed 15 give dr = Atan2(-245, -120). The step per call is then CInt(15 * 120 /
				' 272.8) = 7 in x and CInt(15 * 245 / 272.8) = 13 in y.
				ch_Teki1_1_55_E_Val1_1_0_x(i) = ch_Teki1_1_55_E_Val1_1_0_x(i) + CInt(ch_Teki1_1_55_E_Val1_1_0_dx(i) * Math.Cos(Math.PI + ch_Teki1_1_55_E_Val1_1_0_dr(i)))
				ch_Teki1_1_55_E_Val1_1_0_y(i) = ch_Teki1_1_55_E_Val1_1_0_y(i) + CInt(ch_Teki1_1_55_E_Val1_1_0_dy(i) * Math.Sin(Math.PI + ch_Teki1_1_55_E_Val1_1_0_dr(i)))
			End If

			If ch_Teki1_1_55_E_Val1_1_0_x(i) <= -30 Or ch_Teki1_1_55_E_Val1_1_0_x(i) >= m_Screen_Width + 30 Or _
			   ch_Teki1_1_55_E_Val1_1_0_y(i) <= -60 Or ch_Teki1_1_55_E_Val1_1_0_y(i) >= m_Screen_Height + 60 Then
				ch_Teki1_1_55_E_Val1_1_0_x(i) = Er5550
				ch_Teki1_1_55_E_Val1_1_0_y(i) = Er5550
				ch_Teki1_1_55_E_Val1_1_0_dx(i) = 0
				ch_Teki1_1_55_E_Val1_1_0_dy(i) = 0
				ch_Teki1_1_55_E_Val1_1_0_active(i) = 0
			End If

			' The test uses the bullet's center (x + 5, y + 5) against the 50 by 100 box that
			' starts at (Px, Py), bounds included. Slots with x of 0 or less are not tested.
			If ch_Teki1_1_55_E_Val1_1_0_x(i) > 0 Then
				If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
					If ch_Teki1_1_55_E_Val1_1_0_x(i) + 5 >= ch_Jiki1_1_Px And _
					   ch_Teki1_1_55_E_Val1_1_0_x(i) + 5 <= ch_Jiki1_1_Px + 50 Then
						If ch_Teki1_1_55_E_Val1_1_0_y(i) + 5 >= ch_Jiki1_1_Py And _
						   ch_Teki1_1_55_E_Val1_1_0_y(i) + 5 <= ch_Jiki1_1_Py + 100 Then
							ch_Jiki1_1_BonBon = 1
						End If
					End If
				End If
			End If

		Next

	End Sub

	''' <summary>
	''' Does the same reset as group _0, for group _1's arrays and counter.
	''' </summary>
	Sub InitTeki1_1_55_E_Val1_1_1()
		Dim i As Integer

		For i = 0 To ch_Teki1_1_55_E_Val1_1_1_MAX

			ch_Teki1_1_55_E_Val1_1_1_x(i) = 0
			ch_Teki1_1_55_E_Val1_1_1_y(i) = 0
			ch_Teki1_1_55_E_Val1_1_1_dx(i) = 0
			ch_Teki1_1_55_E_Val1_1_1_dy(i) = 0
			ch_Teki1_1_55_E_Val1_1_1_dr(i) = 0
			ch_Teki1_1_55_E_Val1_1_1_drt(i) = 0
			ch_Teki1_1_55_E_Val1_1_1_acnt(i) = 0
            ch_Teki1_1_55_E_Val1_1_1_bonbon(i) = 0
            ch_Teki1_1_55_E_Val1_1_1_bonbon_cnt(i) = 0
			ch_Teki1_1_55_E_Val1_1_1_active(i) = 0

		Next

		ch_Teki1_1_55_E_Val1_1_1_cnt = 0

	End Sub

	''' <summary>
	''' Spawns exactly as group _0 does, with the same origin, speed and aim angle; only Move adds
	''' the spread.
	''' </summary>
	Sub PutTeki1_1_55_E_Val1_1_1(ByVal Kazu1 As Integer)

		If (ch_Teki1_1_55_E_Val1_1_1_active(Kazu1) = 0) Then
			ch_Teki1_1_55_E_Val1_1_1_x(Kazu1) = ch_Teki1_1_Px(55) + 10 - 90
			ch_Teki1_1_55_E_Val1_1_1_y(Kazu1) = ch_Teki1_1_Py(55) + 10
			ch_Teki1_1_55_E_Val1_1_1_dx(Kazu1) = 14 + m_Back_No
			ch_Teki1_1_55_E_Val1_1_1_dy(Kazu1) = 14 + m_Back_No
			ch_Teki1_1_55_E_Val1_1_1_dr(Kazu1) = Math.Atan2(ch_Teki1_1_55_E_Val1_1_1_y(Kazu1) + 5 - (ch_Jiki1_1_Py + 50), ch_Teki1_1_55_E_Val1_1_1_x(Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
			ch_Teki1_1_55_E_Val1_1_1_drt(Kazu1) = 0
			ch_Teki1_1_55_E_Val1_1_1_acnt(Kazu1) = 0
			ch_Teki1_1_55_E_Val1_1_1_active(Kazu1) = 1
		End If

	End Sub

	''' <summary>
	''' Runs the same seven-shot, 80-call cycle as group _0 but on group _1's own counter. The
	''' groups therefore fire together only when their counters start together and are called
	''' equally often.
	''' </summary>
	Sub SetTeki1_1_55_E_Val1_1_1()

		ch_Teki1_1_55_E_Val1_1_1_cnt += 1

		If ch_Teki1_1_55_E_Val1_1_1_cnt = 2 Then
			PutTeki1_1_55_E_Val1_1_1(0)
		End If
		If ch_Teki1_1_55_E_Val1_1_1_cnt = 4 Then
			PutTeki1_1_55_E_Val1_1_1(1)
		End If
		If ch_Teki1_1_55_E_Val1_1_1_cnt = 6 Then
			PutTeki1_1_55_E_Val1_1_1(2)
		End If
		If ch_Teki1_1_55_E_Val1_1_1_cnt = 8 Then
			PutTeki1_1_55_E_Val1_1_1(3)
		End If
		If ch_Teki1_1_55_E_Val1_1_1_cnt = 10 Then
			PutTeki1_1_55_E_Val1_1_1(4)
		End If
		If ch_Teki1_1_55_E_Val1_1_1_cnt = 12 Then
			PutTeki1_1_55_E_Val1_1_1(5)
		End If
		If ch_Teki1_1_55_E_Val1_1_1_cnt = 14 Then
			PutTeki1_1_55_E_Val1_1_1(6)
		End If

		If ch_Teki1_1_55_E_Val1_1_1_cnt >= 40 * 2 Then
			ch_Teki1_1_55_E_Val1_1_1_cnt = 0
		End If

	End Sub

	''' <summary>
	''' Flies PI/18 (10 degrees) to one side of the aimed line, and otherwise parks and hit-tests
	''' exactly as group _0 does.
	''' </summary>
	Sub MoveTeki1_1_55_E_Val1_1_1()
		Dim i As Integer

		For i = 0 To ch_Teki1_1_55_E_Val1_1_1_MAX

			If ch_Teki1_1_55_E_Val1_1_1_active(i) = 1 Then
				' With dr = 0 the direction is 170 degrees, where cos is about -0.985 and sin
				' about 0.174. At speed 15, x steps by CInt(-14.77) = -15 and y by CInt(2.60) = 3.
				ch_Teki1_1_55_E_Val1_1_1_x(i) = ch_Teki1_1_55_E_Val1_1_1_x(i) + CInt(ch_Teki1_1_55_E_Val1_1_1_dx(i) * Math.Cos(Math.PI - Math.PI / 18 + ch_Teki1_1_55_E_Val1_1_1_dr(i)))
				ch_Teki1_1_55_E_Val1_1_1_y(i) = ch_Teki1_1_55_E_Val1_1_1_y(i) + CInt(ch_Teki1_1_55_E_Val1_1_1_dy(i) * Math.Sin(Math.PI - Math.PI / 18 + ch_Teki1_1_55_E_Val1_1_1_dr(i)))
			End If

			If ch_Teki1_1_55_E_Val1_1_1_x(i) <= -30 Or ch_Teki1_1_55_E_Val1_1_1_x(i) >= m_Screen_Width + 30 Or _
			   ch_Teki1_1_55_E_Val1_1_1_y(i) <= -60 Or ch_Teki1_1_55_E_Val1_1_1_y(i) >= m_Screen_Height + 60 Then
				ch_Teki1_1_55_E_Val1_1_1_x(i) = Er5550
				ch_Teki1_1_55_E_Val1_1_1_y(i) = Er5550
				ch_Teki1_1_55_E_Val1_1_1_dx(i) = 0
				ch_Teki1_1_55_E_Val1_1_1_dy(i) = 0
				ch_Teki1_1_55_E_Val1_1_1_active(i) = 0
			End If

			If ch_Teki1_1_55_E_Val1_1_1_x(i) > 0 Then
				If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
					If ch_Teki1_1_55_E_Val1_1_1_x(i) + 5 >= ch_Jiki1_1_Px And _
					   ch_Teki1_1_55_E_Val1_1_1_x(i) + 5 <= ch_Jiki1_1_Px + 50 Then
						If ch_Teki1_1_55_E_Val1_1_1_y(i) + 5 >= ch_Jiki1_1_Py And _
						   ch_Teki1_1_55_E_Val1_1_1_y(i) + 5 <= ch_Jiki1_1_Py + 100 Then
							ch_Jiki1_1_BonBon = 1
						End If
					End If
				End If
			End If

		Next

	End Sub

	''' <summary>
	''' Does the same reset as group _0, for group _2's arrays and counter.
	''' </summary>
	Sub InitTeki1_1_55_E_Val1_1_2()
		Dim i As Integer

		For i = 0 To ch_Teki1_1_55_E_Val1_1_2_MAX

			ch_Teki1_1_55_E_Val1_1_2_x(i) = 0
			ch_Teki1_1_55_E_Val1_1_2_y(i) = 0
			ch_Teki1_1_55_E_Val1_1_2_dx(i) = 0
			ch_Teki1_1_55_E_Val1_1_2_dy(i) = 0
			ch_Teki1_1_55_E_Val1_1_2_dr(i) = 0
			ch_Teki1_1_55_E_Val1_1_2_drt(i) = 0
			ch_Teki1_1_55_E_Val1_1_2_acnt(i) = 0
            ch_Teki1_1_55_E_Val1_1_2_bonbon(i) = 0
            ch_Teki1_1_55_E_Val1_1_2_bonbon_cnt(i) = 0
			ch_Teki1_1_55_E_Val1_1_2_active(i) = 0

		Next

		ch_Teki1_1_55_E_Val1_1_2_cnt = 0

	End Sub

	''' <summary>
	''' Spawns exactly as group _0 does; the offset for this group is applied in Move.
	''' </summary>
	Sub PutTeki1_1_55_E_Val1_1_2(ByVal Kazu1 As Integer)

		If (ch_Teki1_1_55_E_Val1_1_2_active(Kazu1) = 0) Then
			ch_Teki1_1_55_E_Val1_1_2_x(Kazu1) = ch_Teki1_1_Px(55) + 10 - 90
			ch_Teki1_1_55_E_Val1_1_2_y(Kazu1) = ch_Teki1_1_Py(55) + 10
			ch_Teki1_1_55_E_Val1_1_2_dx(Kazu1) = 14 + m_Back_No
			ch_Teki1_1_55_E_Val1_1_2_dy(Kazu1) = 14 + m_Back_No
			ch_Teki1_1_55_E_Val1_1_2_dr(Kazu1) = Math.Atan2(ch_Teki1_1_55_E_Val1_1_2_y(Kazu1) + 5 - (ch_Jiki1_1_Py + 50), ch_Teki1_1_55_E_Val1_1_2_x(Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
			ch_Teki1_1_55_E_Val1_1_2_drt(Kazu1) = 0
			ch_Teki1_1_55_E_Val1_1_2_acnt(Kazu1) = 0
			ch_Teki1_1_55_E_Val1_1_2_active(Kazu1) = 1
		End If

	End Sub

	''' <summary>
	''' Runs the same 80-call cycle as the other groups, on group _2's own counter.
	''' </summary>
	Sub SetTeki1_1_55_E_Val1_1_2()

		ch_Teki1_1_55_E_Val1_1_2_cnt += 1

		If ch_Teki1_1_55_E_Val1_1_2_cnt = 2 Then
			PutTeki1_1_55_E_Val1_1_2(0)
		End If
		If ch_Teki1_1_55_E_Val1_1_2_cnt = 4 Then
			PutTeki1_1_55_E_Val1_1_2(1)
		End If
		If ch_Teki1_1_55_E_Val1_1_2_cnt = 6 Then
			PutTeki1_1_55_E_Val1_1_2(2)
		End If
		If ch_Teki1_1_55_E_Val1_1_2_cnt = 8 Then
			PutTeki1_1_55_E_Val1_1_2(3)
		End If
		If ch_Teki1_1_55_E_Val1_1_2_cnt = 10 Then
			PutTeki1_1_55_E_Val1_1_2(4)
		End If
		If ch_Teki1_1_55_E_Val1_1_2_cnt = 12 Then
			PutTeki1_1_55_E_Val1_1_2(5)
		End If
		If ch_Teki1_1_55_E_Val1_1_2_cnt = 14 Then
			PutTeki1_1_55_E_Val1_1_2(6)
		End If

		If ch_Teki1_1_55_E_Val1_1_2_cnt >= 40 * 2 Then
			ch_Teki1_1_55_E_Val1_1_2_cnt = 0
		End If

	End Sub

	''' <summary>
	''' Adds +PI/18, which mirrors group _1 on the other side of the aimed line.
	''' </summary>
	Sub MoveTeki1_1_55_E_Val1_1_2()
		Dim i As Integer

		For i = 0 To ch_Teki1_1_55_E_Val1_1_2_MAX

			If ch_Teki1_1_55_E_Val1_1_2_active(i) = 1 Then
				' With dr = 0 the direction is 190 degrees, so at speed 15 x steps by -15 and y by
				' CInt(-2.60) = -3.
				ch_Teki1_1_55_E_Val1_1_2_x(i) = ch_Teki1_1_55_E_Val1_1_2_x(i) + CInt(ch_Teki1_1_55_E_Val1_1_2_dx(i) * Math.Cos(Math.PI + Math.PI / 18 + ch_Teki1_1_55_E_Val1_1_2_dr(i)))
				ch_Teki1_1_55_E_Val1_1_2_y(i) = ch_Teki1_1_55_E_Val1_1_2_y(i) + CInt(ch_Teki1_1_55_E_Val1_1_2_dy(i) * Math.Sin(Math.PI + Math.PI / 18 + ch_Teki1_1_55_E_Val1_1_2_dr(i)))
			End If

			If ch_Teki1_1_55_E_Val1_1_2_x(i) <= -30 Or ch_Teki1_1_55_E_Val1_1_2_x(i) >= m_Screen_Width + 30 Or _
			   ch_Teki1_1_55_E_Val1_1_2_y(i) <= -60 Or ch_Teki1_1_55_E_Val1_1_2_y(i) >= m_Screen_Height + 60 Then
				ch_Teki1_1_55_E_Val1_1_2_x(i) = Er5550
				ch_Teki1_1_55_E_Val1_1_2_y(i) = Er5550
				ch_Teki1_1_55_E_Val1_1_2_dx(i) = 0
				ch_Teki1_1_55_E_Val1_1_2_dy(i) = 0
				ch_Teki1_1_55_E_Val1_1_2_active(i) = 0
			End If

			If ch_Teki1_1_55_E_Val1_1_2_x(i) > 0 Then
				If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
					If ch_Teki1_1_55_E_Val1_1_2_x(i) + 5 >= ch_Jiki1_1_Px And _
					   ch_Teki1_1_55_E_Val1_1_2_x(i) + 5 <= ch_Jiki1_1_Px + 50 Then
						If ch_Teki1_1_55_E_Val1_1_2_y(i) + 5 >= ch_Jiki1_1_Py And _
						   ch_Teki1_1_55_E_Val1_1_2_y(i) + 5 <= ch_Jiki1_1_Py + 100 Then
							ch_Jiki1_1_BonBon = 1
						End If
					End If
				End If
			End If

		Next

	End Sub

	''' <summary>
	''' Does the same reset as group _0, for group _3's arrays and counter.
	''' </summary>
	Sub InitTeki1_1_55_E_Val1_1_3()
		Dim i As Integer

		For i = 0 To ch_Teki1_1_55_E_Val1_1_3_MAX

			ch_Teki1_1_55_E_Val1_1_3_x(i) = 0
			ch_Teki1_1_55_E_Val1_1_3_y(i) = 0
			ch_Teki1_1_55_E_Val1_1_3_dx(i) = 0
			ch_Teki1_1_55_E_Val1_1_3_dy(i) = 0
			ch_Teki1_1_55_E_Val1_1_3_dr(i) = 0
			ch_Teki1_1_55_E_Val1_1_3_drt(i) = 0
			ch_Teki1_1_55_E_Val1_1_3_acnt(i) = 0
            ch_Teki1_1_55_E_Val1_1_3_bonbon(i) = 0
            ch_Teki1_1_55_E_Val1_1_3_bonbon_cnt(i) = 0
			ch_Teki1_1_55_E_Val1_1_3_active(i) = 0

		Next

		ch_Teki1_1_55_E_Val1_1_3_cnt = 0

	End Sub

	''' <summary>
	''' Spawns exactly as group _0 does; the offset for this group is applied in Move.
	''' </summary>
	Sub PutTeki1_1_55_E_Val1_1_3(ByVal Kazu1 As Integer)

		If (ch_Teki1_1_55_E_Val1_1_3_active(Kazu1) = 0) Then
			ch_Teki1_1_55_E_Val1_1_3_x(Kazu1) = ch_Teki1_1_Px(55) + 10 - 90
			ch_Teki1_1_55_E_Val1_1_3_y(Kazu1) = ch_Teki1_1_Py(55) + 10
			ch_Teki1_1_55_E_Val1_1_3_dx(Kazu1) = 14 + m_Back_No
			ch_Teki1_1_55_E_Val1_1_3_dy(Kazu1) = 14 + m_Back_No
			ch_Teki1_1_55_E_Val1_1_3_dr(Kazu1) = Math.Atan2(ch_Teki1_1_55_E_Val1_1_3_y(Kazu1) + 5 - (ch_Jiki1_1_Py + 50), ch_Teki1_1_55_E_Val1_1_3_x(Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
			ch_Teki1_1_55_E_Val1_1_3_drt(Kazu1) = 0
			ch_Teki1_1_55_E_Val1_1_3_acnt(Kazu1) = 0
			ch_Teki1_1_55_E_Val1_1_3_active(Kazu1) = 1
		End If

	End Sub

	''' <summary>
	''' Runs the same 80-call cycle as the other groups, on group _3's own counter.
	''' </summary>
	Sub SetTeki1_1_55_E_Val1_1_3()

		ch_Teki1_1_55_E_Val1_1_3_cnt += 1

		If ch_Teki1_1_55_E_Val1_1_3_cnt = 2 Then
			PutTeki1_1_55_E_Val1_1_3(0)
		End If
		If ch_Teki1_1_55_E_Val1_1_3_cnt = 4 Then
			PutTeki1_1_55_E_Val1_1_3(1)
		End If
		If ch_Teki1_1_55_E_Val1_1_3_cnt = 6 Then
			PutTeki1_1_55_E_Val1_1_3(2)
		End If
		If ch_Teki1_1_55_E_Val1_1_3_cnt = 8 Then
			PutTeki1_1_55_E_Val1_1_3(3)
		End If
		If ch_Teki1_1_55_E_Val1_1_3_cnt = 10 Then
			PutTeki1_1_55_E_Val1_1_3(4)
		End If
		If ch_Teki1_1_55_E_Val1_1_3_cnt = 12 Then
			PutTeki1_1_55_E_Val1_1_3(5)
		End If
		If ch_Teki1_1_55_E_Val1_1_3_cnt = 14 Then
			PutTeki1_1_55_E_Val1_1_3(6)
		End If

		If ch_Teki1_1_55_E_Val1_1_3_cnt >= 40 * 2 Then
			ch_Teki1_1_55_E_Val1_1_3_cnt = 0
		End If

	End Sub

	''' <summary>
	''' Subtracts PI/9 (20 degrees), twice group _1's offset and on the same side, which widens the
	''' spread.
	''' </summary>
	Sub MoveTeki1_1_55_E_Val1_1_3()
		Dim i As Integer

		For i = 0 To ch_Teki1_1_55_E_Val1_1_3_MAX

			If ch_Teki1_1_55_E_Val1_1_3_active(i) = 1 Then
				' With dr = 0 the direction is 160 degrees, where cos is about -0.940 and sin
				' about 0.342. At speed 15, x steps by CInt(-14.10) = -14 and y by CInt(5.13) = 5.
				ch_Teki1_1_55_E_Val1_1_3_x(i) = ch_Teki1_1_55_E_Val1_1_3_x(i) + CInt(ch_Teki1_1_55_E_Val1_1_3_dx(i) * Math.Cos(Math.PI - Math.PI / 9 + ch_Teki1_1_55_E_Val1_1_3_dr(i)))
				ch_Teki1_1_55_E_Val1_1_3_y(i) = ch_Teki1_1_55_E_Val1_1_3_y(i) + CInt(ch_Teki1_1_55_E_Val1_1_3_dy(i) * Math.Sin(Math.PI - Math.PI / 9 + ch_Teki1_1_55_E_Val1_1_3_dr(i)))
			End If

			If ch_Teki1_1_55_E_Val1_1_3_x(i) <= -30 Or ch_Teki1_1_55_E_Val1_1_3_x(i) >= m_Screen_Width + 30 Or _
			   ch_Teki1_1_55_E_Val1_1_3_y(i) <= -60 Or ch_Teki1_1_55_E_Val1_1_3_y(i) >= m_Screen_Height + 60 Then
				ch_Teki1_1_55_E_Val1_1_3_x(i) = Er5550
				ch_Teki1_1_55_E_Val1_1_3_y(i) = Er5550
				ch_Teki1_1_55_E_Val1_1_3_dx(i) = 0
				ch_Teki1_1_55_E_Val1_1_3_dy(i) = 0
				ch_Teki1_1_55_E_Val1_1_3_active(i) = 0
			End If

			If ch_Teki1_1_55_E_Val1_1_3_x(i) > 0 Then
				If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
					If ch_Teki1_1_55_E_Val1_1_3_x(i) + 5 >= ch_Jiki1_1_Px And _
					   ch_Teki1_1_55_E_Val1_1_3_x(i) + 5 <= ch_Jiki1_1_Px + 50 Then
						If ch_Teki1_1_55_E_Val1_1_3_y(i) + 5 >= ch_Jiki1_1_Py And _
						   ch_Teki1_1_55_E_Val1_1_3_y(i) + 5 <= ch_Jiki1_1_Py + 100 Then
							ch_Jiki1_1_BonBon = 1
						End If
					End If
				End If
			End If

		Next

	End Sub

	''' <summary>
	''' Does the same reset as group _0, for group _4's arrays and counter.
	''' </summary>
	Sub InitTeki1_1_55_E_Val1_1_4()
		Dim i As Integer

		For i = 0 To ch_Teki1_1_55_E_Val1_1_4_MAX

			ch_Teki1_1_55_E_Val1_1_4_x(i) = 0
			ch_Teki1_1_55_E_Val1_1_4_y(i) = 0
			ch_Teki1_1_55_E_Val1_1_4_dx(i) = 0
			ch_Teki1_1_55_E_Val1_1_4_dy(i) = 0
			ch_Teki1_1_55_E_Val1_1_4_dr(i) = 0
			ch_Teki1_1_55_E_Val1_1_4_drt(i) = 0
			ch_Teki1_1_55_E_Val1_1_4_acnt(i) = 0
            ch_Teki1_1_55_E_Val1_1_4_bonbon(i) = 0
            ch_Teki1_1_55_E_Val1_1_4_bonbon_cnt(i) = 0
			ch_Teki1_1_55_E_Val1_1_4_active(i) = 0

		Next

		ch_Teki1_1_55_E_Val1_1_4_cnt = 0

	End Sub

	''' <summary>
	''' Uses the same spawn as the other groups but writes group _4's arrays: it starts 80 units
	''' left of and 10 below enemy 55, moves at speed 14 + m_Back_No, aims at the player's center,
	''' and does nothing while the slot is still active.
	''' </summary>
	Sub PutTeki1_1_55_E_Val1_1_4(ByVal Kazu1 As Integer)

		If (ch_Teki1_1_55_E_Val1_1_4_active(Kazu1) = 0) Then
			ch_Teki1_1_55_E_Val1_1_4_x(Kazu1) = ch_Teki1_1_Px(55) + 10 - 90
			ch_Teki1_1_55_E_Val1_1_4_y(Kazu1) = ch_Teki1_1_Py(55) + 10
			ch_Teki1_1_55_E_Val1_1_4_dx(Kazu1) = 14 + m_Back_No
			ch_Teki1_1_55_E_Val1_1_4_dy(Kazu1) = 14 + m_Back_No
			ch_Teki1_1_55_E_Val1_1_4_dr(Kazu1) = Math.Atan2(ch_Teki1_1_55_E_Val1_1_4_y(Kazu1) + 5 - (ch_Jiki1_1_Py + 50), ch_Teki1_1_55_E_Val1_1_4_x(Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
			ch_Teki1_1_55_E_Val1_1_4_drt(Kazu1) = 0
			ch_Teki1_1_55_E_Val1_1_4_acnt(Kazu1) = 0
			ch_Teki1_1_55_E_Val1_1_4_active(Kazu1) = 1
		End If

	End Sub

End Class
