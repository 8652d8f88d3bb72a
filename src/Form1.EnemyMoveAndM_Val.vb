' Advances one enemy in the ch_Teki1_1 arrays by one frame, and manages the shot slots each enemy
' fires from. MoveTeki1_1 runs the pulse counters for active enemies. It then moves the enemy
' along a path chosen by its index and m_Back_No, and parks and deactivates it once it leaves the
' widened screen bounds. InitTeki1_1_M_Val1_1_0 parks every shot slot and zeroes each enemy's
' volley count. SetTeki1_1_M_Val1_1_0 raises that count once per call and, at fixed counts, hands
' a slot to PutTeki1_1_M_Val1_1_0, which places the shot beside the enemy's current Px and Py. All
' state is shared through Form1 arrays indexed by enemy number, so running MoveTeki1_1 before the
' Put call in a frame starts shots from the updated position.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Takes one frame step for enemy ti1_1. Only the pulse counters depend on ch_Teki1_1_Active;
	''' the path step and the bounds check below run for any index passed in.
	''' </summary>
	Public Sub MoveTeki1_1(ByVal ti1_1 As Integer)
		If ch_Teki1_1_Active(ti1_1) = 1 Then
			' Pulse timer runs from 1 to 20 and is reset at 20. BkfCnt1_1 rises for 10 frames and
			' falls for 10, so it nets zero each cycle.
			If (ch_Teki1_1_BkfCt1_1(ti1_1) >= 0) And (ch_Teki1_1_BkfCt1_1(ti1_1) <= 20) Then
				ch_Teki1_1_BkfCt1_1(ti1_1) = ch_Teki1_1_BkfCt1_1(ti1_1) + 1
			End If
			If (ch_Teki1_1_BkfCt1_1(ti1_1) >= 1) And (ch_Teki1_1_BkfCt1_1(ti1_1) <= 10) Then
				ch_Teki1_1_BkfCnt1_1(ti1_1) = ch_Teki1_1_BkfCnt1_1(ti1_1) + 1
			End If
			If (ch_Teki1_1_BkfCt1_1(ti1_1) >= 11) And (ch_Teki1_1_BkfCt1_1(ti1_1) <= 20) Then
				ch_Teki1_1_BkfCnt1_1(ti1_1) = ch_Teki1_1_BkfCnt1_1(ti1_1) - 1
			End If
			If ch_Teki1_1_BkfCt1_1(ti1_1) >= 20 Then
				ch_Teki1_1_BkfCt1_1(ti1_1) = 0
			End If
			' Sxyt1_1 runs a 40-frame cycle. Sx1_1 and Sy1_1 grow by 2 in frames 1 to 10, shrink
			' by 2 in frames 11 to 30 and grow again in frames 31 to 40. They swing to start+20 at
			' frame 10, to start-20 at frame 30 and back to start, while Sx1_2 and Sy1_2 move by
			' the opposite amounts.
			If Pulse_On = 1 Then
				If (ch_Teki1_1_Sxyt1_1(ti1_1) >= 0) And (ch_Teki1_1_Sxyt1_1(ti1_1) <= 40) Then
					ch_Teki1_1_Sxyt1_1(ti1_1) = ch_Teki1_1_Sxyt1_1(ti1_1) + 1
				End If
				If (ch_Teki1_1_Sxyt1_1(ti1_1) >= 1) And (ch_Teki1_1_Sxyt1_1(ti1_1) <= 10) Then
					ch_Teki1_1_Sx1_1(ti1_1) = ch_Teki1_1_Sx1_1(ti1_1) + 2
					ch_Teki1_1_Sy1_1(ti1_1) = ch_Teki1_1_Sy1_1(ti1_1) + 2
					ch_Teki1_1_Sx1_2(ti1_1) = ch_Teki1_1_Sx1_2(ti1_1) - 2
					ch_Teki1_1_Sy1_2(ti1_1) = ch_Teki1_1_Sy1_2(ti1_1) - 2
				End If
				If (ch_Teki1_1_Sxyt1_1(ti1_1) >= 11) And (ch_Teki1_1_Sxyt1_1(ti1_1) <= 20) Then
					ch_Teki1_1_Sx1_1(ti1_1) = ch_Teki1_1_Sx1_1(ti1_1) - 2
					ch_Teki1_1_Sy1_1(ti1_1) = ch_Teki1_1_Sy1_1(ti1_1) - 2
					ch_Teki1_1_Sx1_2(ti1_1) = ch_Teki1_1_Sx1_2(ti1_1) + 2
					ch_Teki1_1_Sy1_2(ti1_1) = ch_Teki1_1_Sy1_2(ti1_1) + 2
				End If
				If (ch_Teki1_1_Sxyt1_1(ti1_1) >= 21) And (ch_Teki1_1_Sxyt1_1(ti1_1) <= 30) Then
					ch_Teki1_1_Sx1_1(ti1_1) = ch_Teki1_1_Sx1_1(ti1_1) - 2
					ch_Teki1_1_Sy1_1(ti1_1) = ch_Teki1_1_Sy1_1(ti1_1) - 2
					ch_Teki1_1_Sx1_2(ti1_1) = ch_Teki1_1_Sx1_2(ti1_1) + 2
					ch_Teki1_1_Sy1_2(ti1_1) = ch_Teki1_1_Sy1_2(ti1_1) + 2
				End If
				If (ch_Teki1_1_Sxyt1_1(ti1_1) >= 31) And (ch_Teki1_1_Sxyt1_1(ti1_1) <= 40) Then
					ch_Teki1_1_Sx1_1(ti1_1) = ch_Teki1_1_Sx1_1(ti1_1) + 2
					ch_Teki1_1_Sy1_1(ti1_1) = ch_Teki1_1_Sy1_1(ti1_1) + 2
					ch_Teki1_1_Sx1_2(ti1_1) = ch_Teki1_1_Sx1_2(ti1_1) - 2
					ch_Teki1_1_Sy1_2(ti1_1) = ch_Teki1_1_Sy1_2(ti1_1) - 2
				End If
				' The reset comes after the band checks, so frame 40 still gets its +2 and the
				' next call counts 1 again.
				If ch_Teki1_1_Sxyt1_1(ti1_1) >= 40 Then
					ch_Teki1_1_Sxyt1_1(ti1_1) = 0
				End If
			End If 'ì\Ç∆ìÊ_ù_1

		End If
		' Indices above 85 step in a straight line by Dx and Dy every frame, whatever m_Back_No
		' is.
		If (ti1_1 >= 86) And (ti1_1 <= ch_Teki1_1_MAX) Then
			'âEè„äp		
			ch_Teki1_1_Px(ti1_1) = ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1)
			ch_Teki1_1_Py(ti1_1) = ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1)

		End If

		' Each index from 0 to 85 lands in exactly one path branch below: 0 to 33 and 52 to 55
		' swing, 34 to 39, 50 and 51 turn once, and 40 to 49 and 56 to 85 drift straight. With
		' m_Back_No below 1, none of them moves.
		If (ti1_1 >= 0) And (ti1_1 <= 85) Then
			If m_Back_No >= 1 Then
				If ((ti1_1 >= 0) And (ti1_1 <= 32)) Or (ti1_1 = 33) Or ((ti1_1 >= 52) And (ti1_1 <= 55)) Then
					' Over a 120-frame cycle, Mr1_1 rises by 3 a frame to start+180 at frame 60
					' and falls back by frame 120. Dx is not read here, and Dy sets the speed: the
					' x step is Dy/2 and the y step is Dy*1.54. For example, Dy = 4 with Mr1_1 = 0
					' steps +2 in x and 0 in y, and Mr1_1 = 90 steps 0 in x and 6.16 in y, which
					' CInt rounds.
					If (m_Back_No = 1) Or (m_Back_No = 3) Or (m_Back_No = 5) Or (m_Back_No = 7) Or (m_Back_No = 9) Then
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 0) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 120) Then
							ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
						End If
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 1) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 30) Then
							ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
						End If
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 31) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 60) Then
							ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
						End If
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 61) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 90) Then
							ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
						End If
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 91) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 120) Then
							ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
						End If
						If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
							ch_Teki1_1_Mrt1_1(ti1_1) = 0
						End If
						' CInt rounds the new position every frame, so an x step under 0.5 is
						' lost; Dy = 1 at Mr1_1 = 80 gives about 0.087, and Px stays put.
						ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + (ch_Teki1_1_Dy(ti1_1) / 2 * Math.Cos(0 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))))
						ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + (ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(0 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))))

					End If
					' With Mr1_1 starting at 0, even m_Back_No mirrors the odd path left to right.
					' Mr1_1 swings to -180 instead, and adding π to the negated angle gives
					' cos(π−θ) = −cos θ and sin(π−θ) = sin θ, so x steps flip sign while y steps
					' match. An m_Back_No of 10 or more is in neither list, so these indices stand
					' still.
					If (m_Back_No = 2) Or (m_Back_No = 4) Or (m_Back_No = 6) Or (m_Back_No = 8) Then
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 0) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 120) Then
							ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
						End If
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 1) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 30) Then
							ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
						End If
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 31) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 60) Then
							ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 3
						End If
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 61) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 90) Then
							ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
						End If
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 91) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 120) Then
							ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 3
						End If
						If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
							ch_Teki1_1_Mrt1_1(ti1_1) = 0
						End If
						ch_Teki1_1_Px(ti1_1) = CInt(ch_Teki1_1_Px(ti1_1) + (ch_Teki1_1_Dy(ti1_1) / 2 * Math.Cos(Math.PI + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))))
						ch_Teki1_1_Py(ti1_1) = CInt(ch_Teki1_1_Py(ti1_1) + (ch_Teki1_1_Dy(ti1_1) * 1.54 * Math.Sin(Math.PI + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180))))

					End If

				End If
				' Indices 34 to 36 turn once. Mr1_1 changes by -2 a frame in frames 1 to 60, by -4
				' in 61 to 90 and by -1 in 91 to 120, 270 degrees in all. The count then rests at
				' 121, since it only rises while at most 120, and the heading holds.
				If ti1_1 = 34 Or ti1_1 = 35 Or ti1_1 = 36 Then
					If m_Back_No >= 1 Then
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 0) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 120) Then
							ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
						End If
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 1) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 30) Then
							ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 2
						End If
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 31) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 60) Then
							ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 2
						End If
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 61) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 90) Then
							ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 4
							ch_Teki1_1_Dy(ti1_1) = ch_Teki1_1_Dy(ti1_1) - 1
						End If
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 91) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 120) Then
							ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 1
							ch_Teki1_1_Dy(ti1_1) = ch_Teki1_1_Dy(ti1_1) - 1
						End If

						If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
							ch_Teki1_1_Mrt1_1(ti1_1) = 0
						End If

						' Dx and Dy are rebuilt from the angle every frame, with x speed 9 and y
						' speed 4. From Mr1_1 = 0 the enemy heads right (Dx 9, Dy 0). At frame 45
						' (Mr1_1 = -90) it heads toward negative y (Dx 0, Dy -4), and at -270 it
						' ends heading toward positive y (Dx 0, Dy 4).
						ch_Teki1_1_Dx(ti1_1) = CInt(9 * Math.Cos(0 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)))
						ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(0 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)))
						ch_Teki1_1_Px(ti1_1) = ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1)
						ch_Teki1_1_Py(ti1_1) = ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1)
					End If

				End If
				' Indices 37 to 39 run the same once-only turn with Mr1_1 rising instead (+2, +4,
				' +1, so +270 in all). The π offset negates both parts, giving Dx = -9cos and Dy =
				' -4sin; Mr1_1 = 90 gives Dx 0 and Dy -4, the left-right mirror of 34 to 36.
				If ti1_1 = 37 Or ti1_1 = 38 Or ti1_1 = 39 Then
					If m_Back_No >= 1 Then
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 0) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 120) Then
							ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
						End If
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 1) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 30) Then
							ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 2
						End If
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 31) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 60) Then
							ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 2
						End If
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 61) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 90) Then
							ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 4
							ch_Teki1_1_Dy(ti1_1) = ch_Teki1_1_Dy(ti1_1) - 1
						End If
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 91) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 120) Then
							ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 1
							ch_Teki1_1_Dy(ti1_1) = ch_Teki1_1_Dy(ti1_1) - 1
						End If

						If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
							ch_Teki1_1_Mrt1_1(ti1_1) = 0
						End If

						ch_Teki1_1_Dx(ti1_1) = CInt(9 * Math.Cos(Math.PI + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)))
						ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(Math.PI + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)))
						ch_Teki1_1_Px(ti1_1) = ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1)
						ch_Teki1_1_Py(ti1_1) = ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1)
					End If
				End If

				' Index 50 turns like 37 to 39, by +270 in all, but without the π offset and with
				' x speed 8. At Mr1_1 = 90 it heads toward positive y (Dy 4), the top-bottom
				' mirror of 34 to 36.
				If ti1_1 = 50 Then
					If m_Back_No >= 1 Then
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 0) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 120) Then
							ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
						End If
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 1) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 30) Then
							ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 2
						End If
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 31) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 60) Then
							ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 2
						End If
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 61) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 90) Then
							ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 4
							ch_Teki1_1_Dy(ti1_1) = ch_Teki1_1_Dy(ti1_1) + 1
						End If
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 91) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 120) Then
							ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 1
							ch_Teki1_1_Dy(ti1_1) = ch_Teki1_1_Dy(ti1_1) + 1
						End If

						If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
							ch_Teki1_1_Mrt1_1(ti1_1) = 0
						End If

						ch_Teki1_1_Dx(ti1_1) = CInt(8 * Math.Cos(0 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)))
						ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(0 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)))
						ch_Teki1_1_Px(ti1_1) = ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1)
						ch_Teki1_1_Py(ti1_1) = ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1)
					End If
				End If

				' Index 51 turns by -270 with the π offset. For Mr1_1 = -t, this gives Dx = -8cos
				' t and Dy = 4sin t, the left-right mirror of index 50.
				If ti1_1 = 51 Then
					If m_Back_No >= 1 Then
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 0) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 120) Then
							ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
						End If
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 1) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 30) Then
							ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 2
						End If
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 31) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 60) Then
							ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 2
						End If
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 61) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 90) Then
							ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 4
							ch_Teki1_1_Dy(ti1_1) = ch_Teki1_1_Dy(ti1_1) + 1
						End If
						If (ch_Teki1_1_Mrt1_1(ti1_1) >= 91) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 120) Then
							ch_Teki1_1_Mr1_1(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) - 1
							ch_Teki1_1_Dy(ti1_1) = ch_Teki1_1_Dy(ti1_1) + 1
						End If

						If ch_Teki1_1_Mrt1_1(ti1_1) >= 320 Then
							ch_Teki1_1_Mrt1_1(ti1_1) = 0
						End If

						ch_Teki1_1_Dx(ti1_1) = CInt(8 * Math.Cos(Math.PI + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)))
						ch_Teki1_1_Dy(ti1_1) = CInt(4 * Math.Sin(Math.PI + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)))
						ch_Teki1_1_Px(ti1_1) = ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1)
						ch_Teki1_1_Py(ti1_1) = ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1)
					End If
				End If

				' And binds tighter than Or, so this reads as 40 to 49 or 56 to 85. These enemies
				' only step by the Dx and Dy they already hold.
				If (ti1_1 >= 40) And (ti1_1 <= 49) Or (ti1_1 >= 56) And (ti1_1 <= 85) Then
					ch_Teki1_1_Px(ti1_1) = ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_Dx(ti1_1)
					ch_Teki1_1_Py(ti1_1) = ch_Teki1_1_Py(ti1_1) + ch_Teki1_1_Dy(ti1_1)

					' Mr1_1 follows a 340-frame schedule: 0, then 6 in frames 61 to 90, 0 in 91 to
					' 210, -6 in 211 to 240, and 0 to the end of the cycle.
					If (ch_Teki1_1_Mrt1_1(ti1_1) >= 0) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 340) Then
						ch_Teki1_1_Mrt1_1(ti1_1) = ch_Teki1_1_Mrt1_1(ti1_1) + 1
					End If

					If (ch_Teki1_1_Mrt1_1(ti1_1) >= 1) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 60) Then
						ch_Teki1_1_Mr1_1(ti1_1) = 0
					End If
					If (ch_Teki1_1_Mrt1_1(ti1_1) >= 61) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 90) Then
						ch_Teki1_1_Mr1_1(ti1_1) = 6
					End If
					If (ch_Teki1_1_Mrt1_1(ti1_1) >= 91) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 210) Then
						ch_Teki1_1_Mr1_1(ti1_1) = 0
					End If
					If (ch_Teki1_1_Mrt1_1(ti1_1) >= 211) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 240) Then
						ch_Teki1_1_Mr1_1(ti1_1) = -6
					End If
					If (ch_Teki1_1_Mrt1_1(ti1_1) >= 241) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 340) Then
						ch_Teki1_1_Mr1_1(ti1_1) = 0
					End If
					If ch_Teki1_1_Mrt1_1(ti1_1) >= 340 Then
						ch_Teki1_1_Mrt1_1(ti1_1) = 0
					End If
				End If
			End If
		End If

		' The off-screen limit reaches much farther above (-1500) than to the left (-600) or past
		' m_Screen_Width and m_Screen_Height (+570). A parked enemy goes to
		' x = (m_Screen_Width - 30) / 2 = 260 and to y = Er6550, and is deactivated.
		If ch_Teki1_1_Px(ti1_1) <= -600 Or ch_Teki1_1_Px(ti1_1) >= m_Screen_Width + 570 Or ch_Teki1_1_Py(ti1_1) <= -1500 Or ch_Teki1_1_Py(ti1_1) >= m_Screen_Height + 570 Then
			' CInt rounds halves to even, so an odd width such as 551 gives 260.5 and parks at
			' 260.
			ch_Teki1_1_Px(ti1_1) = CInt((m_Screen_Width - 30) / 2)
			ch_Teki1_1_Py(ti1_1) = Er6550
			ch_Teki1_1_Active(ti1_1) = 0
		End If
	End Sub
	''' <summary>
	''' Parks all 5 shot slots of every enemy from 0 to ch_Teki1_1_MAX inclusive, so the M_Val
	''' arrays need bounds of (ch_Teki1_1_MAX, 4). Parked x is 2550 past m_Screen_Width. Parked y is
	''' (m_Screen_Height - 10) / 2.
	''' </summary>
	Public Sub InitTeki1_1_M_Val1_1_0()
		Dim Kazu0 As Integer
		Dim Kazu1 As Integer

		' The outer loop walks enemies and the inner loop walks each enemy's slots up to
		' ch_Teki1_1_M_Val1_1_0_MAX.
		For Kazu0 = 0 To ch_Teki1_1_MAX
			For Kazu1 = 0 To ch_Teki1_1_M_Val1_1_0_MAX
				ch_Teki1_1_M_Val1_1_0_x(Kazu0, Kazu1) = m_Screen_Width + 2550
				' The halved height is a Double that CInt rounds half to even; a height of 405
				' gives 197.5, which becomes 198.
				ch_Teki1_1_M_Val1_1_0_y(Kazu0, Kazu1) = CInt((m_Screen_Height - 10) / 2)
				ch_Teki1_1_M_Val1_1_0_dx(Kazu0, Kazu1) = 0
				ch_Teki1_1_M_Val1_1_0_dy(Kazu0, Kazu1) = 0
				ch_Teki1_1_M_Val1_1_0_dr(Kazu0, Kazu1) = 0
				ch_Teki1_1_M_Val1_1_0_drt(Kazu0, Kazu1) = 0
				ch_Teki1_1_M_Val1_1_0_acnt(Kazu0, Kazu1) = 0
				ch_Teki1_1_M_Val1_1_0_bonbon(Kazu0, Kazu1) = 0
				ch_Teki1_1_M_Val1_1_0_bonbon_cnt(Kazu0, Kazu1) = 0
				' A zero active flag is what lets PutTeki1_1_M_Val1_1_0 place a shot in this slot
				' later.
				ch_Teki1_1_M_Val1_1_0_active(Kazu0, Kazu1) = 0
			Next Kazu1
			' Zeroing the volley count restarts the SetTeki1_1_M_Val1_1_0 schedule, so the first
			' shot comes on its tenth call.
			ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 0
		Next Kazu0
	End Sub
	''' <summary>
	''' Launches shot slot Kazu1 of enemy Kazu0 from the enemy's current position. A slot that is
	''' still active is left untouched, so a volley step that lands on a busy slot does nothing.
	''' </summary>
	Public Sub PutTeki1_1_M_Val1_1_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		If ch_Teki1_1_M_Val1_1_0_active(Kazu0, Kazu1) = 0 Then
			' The x offset depends on the index band, and y is always Py + 10. For example, Px
			' 100, Rt1_2 4 and Rt1_3 0 give x 87 for index 10, x 91 for index 45 (no Rt terms) and
			' x 131 for index 90.
			If (Kazu0 >= 0) And (Kazu0 <= 39) Then
				ch_Teki1_1_M_Val1_1_0_x(Kazu0, Kazu1) = CInt(ch_Teki1_1_Px(Kazu0) + 10 - 19 - ch_Teki1_1_Rt1_2(Kazu0) - ch_Teki1_1_Rt1_3(Kazu0))
				ch_Teki1_1_M_Val1_1_0_y(Kazu0, Kazu1) = CInt(ch_Teki1_1_Py(Kazu0) + 10)
			End If
			If (Kazu0 >= 40) And (Kazu0 <= 49) Then
				ch_Teki1_1_M_Val1_1_0_x(Kazu0, Kazu1) = CInt(ch_Teki1_1_Px(Kazu0) + 10 - 19)
				ch_Teki1_1_M_Val1_1_0_y(Kazu0, Kazu1) = CInt(ch_Teki1_1_Py(Kazu0) + 10)
			End If
			If (Kazu0 >= 50) And (Kazu0 <= 85) Then
				ch_Teki1_1_M_Val1_1_0_x(Kazu0, Kazu1) = CInt(ch_Teki1_1_Px(Kazu0) + 10 - 19 - ch_Teki1_1_Rt1_2(Kazu0) - ch_Teki1_1_Rt1_3(Kazu0))
				ch_Teki1_1_M_Val1_1_0_y(Kazu0, Kazu1) = CInt(ch_Teki1_1_Py(Kazu0) + 10)
			End If
			If (Kazu0 >= 86) And (Kazu0 <= ch_Teki1_1_MAX) Then
				'âE
				ch_Teki1_1_M_Val1_1_0_x(Kazu0, Kazu1) = CInt(ch_Teki1_1_Px(Kazu0) + 10 + 25 - ch_Teki1_1_Rt1_2(Kazu0) - ch_Teki1_1_Rt1_3(Kazu0))
				ch_Teki1_1_M_Val1_1_0_y(Kazu0, Kazu1) = CInt(ch_Teki1_1_Py(Kazu0) + 10)
			End If
			ch_Teki1_1_M_Val1_1_0_dx(Kazu0, Kazu1) = 0
			' Shot speed rises with the stage number: 12 at m_Back_No 1, 16 at 5 and 11 at 0.
			' Sideways speed, timers and counters all start at zero.
			ch_Teki1_1_M_Val1_1_0_dy(Kazu0, Kazu1) = 12 + (m_Back_No - 1)
			ch_Teki1_1_M_Val1_1_0_dr(Kazu0, Kazu1) = Math.PI / 2
			ch_Teki1_1_M_Val1_1_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_M_Val1_1_0_acnt(Kazu0, Kazu1) = 0

			ch_Teki1_1_M_Val1_1_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_M_Val1_1_0_bonbon_cnt(Kazu0, Kazu1) = 0

			' Setting active last marks the slot busy, so later Put calls for it do nothing until
			' active is 0 again.
			ch_Teki1_1_M_Val1_1_0_active(Kazu0, Kazu1) = 1

		End If

	End Sub
	''' <summary>
	''' Volley schedule: counts of 10, 20, 30, 40 and 50 fill slots 0 to 4
	''' through both Put routines, and the count wraps at 780.
	''' </summary>
	Public Sub SetTeki1_1_M_Val1_1_0(ByVal Kazu0 As Integer)
		' The count is raised before the checks, so the first call after a reset sees 1 and the
		' first volley comes on the tenth call.
		ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) + 1
		If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 10 Then
			Call PutTeki1_1_M_Val1_1_0(Kazu0, 0)
			Call PutTeki1_1_M_Val1_1_1(Kazu0, 0)
		End If
		If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 20 Then
			Call PutTeki1_1_M_Val1_1_0(Kazu0, 1)
			Call PutTeki1_1_M_Val1_1_1(Kazu0, 1)
		End If
		If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 30 Then
			Call PutTeki1_1_M_Val1_1_0(Kazu0, 2)
			Call PutTeki1_1_M_Val1_1_1(Kazu0, 2)
		End If
		If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 40 Then
			Call PutTeki1_1_M_Val1_1_0(Kazu0, 3)
			Call PutTeki1_1_M_Val1_1_1(Kazu0, 3)
		End If
		If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 50 Then
			Call PutTeki1_1_M_Val1_1_0(Kazu0, 4)
			Call PutTeki1_1_M_Val1_1_1(Kazu0, 4)
		End If

		' The reset follows the checks, so one cycle spans calls 1 to 780: five volleys in calls
		' 10 to 50, then 730 quiet calls. Shots still active from the previous cycle keep their
		' slots, because Put skips busy ones.
		If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) >= 780 Then
			ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 0
		End If
	End Sub
End Class
