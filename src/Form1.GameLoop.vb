' Advances the game by one frame on every Timer1 tick, inside the partial Form1 class. m_GameTime
' counts ticks within a 4000-tick cycle, and m_Back_No is the stage number that decides which
' enemy patterns may run; it is raised at tick 200 of each cycle. Each tick draws the screen and
' moves the background, player, shots and options. It then advances the counter, keeps the high
' score and places scheduled enemies. Next it starts and moves the enemy patterns whose conditions
' hold, and finally moves each listed enemy slot and the items. The pattern setters share the
' position arrays ch_Teki1_1_Px and ch_Teki1_1_Py, and their gates test an enemy's position to
' decide whether it may start a pattern.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
		' The loop counters hold nothing between steps; i6 and i7 are reused by several later
		' loops and by the single-slot blocks, each of which sets them before use.
		Dim i As Integer
		Dim j As Integer
		Dim ii As Integer
		Dim i1 As Integer
        Dim i2 As Integer
        Dim i3 As Integer
		Dim i4 As Integer
		Dim i5 As Integer
		Dim i6 As Integer
		Dim i7 As Integer
		
		' Raising m_Back_No before InitData1_1 means that call sees the new stage number. This
		' happens once per cycle, since m_GameTime passes 200 once before it wraps at 4000.
		If m_GameTime = 200 Then
			m_Back_No = m_Back_No + 1
			InitData1_1()
		End If
		' The running counters are cleared only as stage 1 begins, so they carry through later
		' stages and restart each time the stage cycle returns to 1; m_HiScore is not touched
		' here.
		If m_Back_No = 1 And m_GameTime = 201 Then
			m_Score = 0
			m_Gekituisuu = 0
			m_Itemusuu = 0
			m_CoinItemusuu = 0
			m_Totalsuu = 0
		End If
		' DisplayImage runs before any movement step, so whatever it reads is the state the
		' previous tick left behind.
		DisplayImage()
		MoveBack0_0_0()
		MoveJBack0_1()
		MoveJiki1_1()
		SetJiki1_1_Bkf1_1()
		MoveJiki1_1_Bkf1_1()
		' Player shots and the four option steps wait until tick 251, fifty ticks after the
		' stage-1 counters are cleared, while the lock and ray steps between them run on every
		' tick.
		If m_GameTime >= 251 Then
			MoveJiki1_1Shot1_1()
		End If
		PutJiki1_1_Lock1_1()
		MoveJiki1_1_Ray1_1()
		If m_GameTime >= 251 Then
			MoveJiki1_1_Op1_1()
			MoveJiki1_1_Op1_1Shot1_1()
			MoveJiki1_1_Op1_2()
			MoveJiki1_1_Op1_2Shot1_1()
			MoveJiki1_1_Op1_3()
			MoveJiki1_1_Op1_3Shot1_1()
			MoveJiki1_1_Op1_4()
			MoveJiki1_1_Op1_4Shot1_1()
		End If
		' The checks at 200, 201 and 251 read m_GameTime before this increase, while the wrap,
		' high-score and spawn checks read it after. A spawn written as tick 370 therefore fires
		' on the tick that began at 369, and the tick that wraps to 0 places nothing.
		m_GameTime = m_GameTime + 1
		' Version 0 cycles stages 1 and 2: each wraps the counter at 4000, and stage 2 also sets
		' m_Back_No to 0 so the raise at tick 200 restarts stage 1. The high score is compared
		' here, after the player steps but before the enemy steps, so a score change made later in
		' this tick is compared on the next one.
		If m_Version_No = 0 Then
			If m_Back_No = 1 Then
				If m_Score > m_HiScore Then
					m_HiScore = m_Score
				End If
				If m_GameTime >= 4000 Then
					m_GameTime = 0
				End If
			End If
			If m_Back_No = 2 Then
				If m_Score > m_HiScore Then
					m_HiScore = m_Score
				End If
				If m_GameTime >= 4000 Then
					m_GameTime = 0
					m_Back_No = 0
				End If
			End If
		End If
		' Version 1 runs stages 1 to 9 the same way and returns to 0 after stage 9. For any other
		' version, or a stage outside these ranges, nothing here wraps m_GameTime or updates
		' m_HiScore.
		If m_Version_No = 1 Then
			If m_Back_No >= 1 And m_Back_No <= 8 Then
				If m_Score > m_HiScore Then
					m_HiScore = m_Score
				End If
				If m_GameTime >= 4000 Then
					m_GameTime = 0
				End If
			End If
			If m_Back_No = 9 Then
				If m_Score > m_HiScore Then
					m_HiScore = m_Score
				End If
				If m_GameTime >= 4000 Then
					m_GameTime = 0
					m_Back_No = 0
				End If
			End If
		End If
		' Each entry tests m_GameTime for equality, so it fires once per 4000-tick cycle, and no
		' slot index is placed by more than one entry. A slot placed at y -210 fails the y >= 70
		' test of the M_Val loops below until its y has grown by 280.
		If m_GameTime = 370 Then
			' Spawn x positions are offsets from CInt((m_Screen_Width - 30) / 2) = 260.
			PutTeki1_1p(20, CInt((m_Screen_Width - 30) / 2), -210, 4, 4)
		End If
		If m_GameTime = 400 Then
			' CInt is applied after the offset is added and rounds halves to even. With a width of
			' 551, the centre 260.5 becomes 260, 170.5 becomes 170 and 350.5 becomes 350, so a
			' pair is then 90.5 and 89.5 from the true centre.
			PutTeki1_1p(21, CInt((m_Screen_Width - 30) / 2 - 90), -210, 4, 4)
		End If
		If m_GameTime = 410 Then
			PutTeki1_1p(22, CInt((m_Screen_Width - 30) / 2 + 90), -210, 4, 4)
		End If
		If m_GameTime = 430 Then
			PutTeki1_1p(9, CInt((m_Screen_Width - 30) / 2), -310, 4, 4)
		End If
		If m_GameTime = 500 Then
			' Slots 40 to 49 and 56 to 105 are placed with 0 and 4 as the last two arguments, the
			' other top-entry slots with 4 and 4, and the side-entry slots 34 to 39, 50 and 51
			' with 0 and 0.
			PutTeki1_1p(56, CInt((m_Screen_Width - 30) / 2 - 104), -210, 0, 4)
			PutTeki1_1p(57, CInt((m_Screen_Width - 30) / 2 + 104), -210, 0, 4)
		End If
		If m_GameTime = 550 Then
			PutTeki1_1p(58, CInt((m_Screen_Width - 30) / 2 - 104), -210, 0, 4)
			PutTeki1_1p(59, CInt((m_Screen_Width - 30) / 2 + 104), -210, 0, 4)
		End If
		If m_GameTime = 600 Then
			PutTeki1_1p(60, CInt((m_Screen_Width - 30) / 2 - 104), -210, 0, 4)
			PutTeki1_1p(61, CInt((m_Screen_Width - 30) / 2 + 104), -210, 0, 4)
			PutTeki1_1p(40, CInt((m_Screen_Width - 30) / 2 - 104), -210, 0, 4)
			PutTeki1_1p(41, CInt((m_Screen_Width - 30) / 2 + 104), -210, 0, 4)
		End If
		If m_GameTime = 650 Then
			PutTeki1_1p(62, CInt((m_Screen_Width - 30) / 2 - 104), -210, 0, 4)
			PutTeki1_1p(63, CInt((m_Screen_Width - 30) / 2 + 104), -210, 0, 4)
		End If
		If m_GameTime = 700 Then
			PutTeki1_1p(64, CInt((m_Screen_Width - 30) / 2 - 104), -210, 0, 4)
			PutTeki1_1p(65, CInt((m_Screen_Width - 30) / 2 + 104), -210, 0, 4)
			PutTeki1_1p(42, CInt((m_Screen_Width - 30) / 2 - 104), -210, 0, 4)
			PutTeki1_1p(43, CInt((m_Screen_Width - 30) / 2 + 104), -210, 0, 4)
		End If
		If m_GameTime = 740 Then
			PutTeki1_1p(6, CInt((m_Screen_Width - 30) / 2), -210, 4, 4)
		End If
		If m_GameTime = 770 Then
			PutTeki1_1p(7, CInt((m_Screen_Width - 30) / 2 - 90), -210, 4, 4)
		End If
		If m_GameTime = 800 Then
			PutTeki1_1p(8, CInt((m_Screen_Width - 30) / 2 + 90), -210, 4, 4)
		End If
		If m_GameTime = 840 Then
			PutTeki1_1p(0, CInt((m_Screen_Width - 30) / 2), -310, 4, 4)
		End If
		If m_GameTime = 880 Then
			PutTeki1_1p(1, CInt((m_Screen_Width - 30) / 2 - 70), -310, 4, 4)
		End If
		If m_GameTime = 890 Then
			PutTeki1_1p(2, CInt((m_Screen_Width - 30) / 2 + 70), -310, 4, 4)
		End If
		If m_GameTime = 930 Then
			PutTeki1_1p(3, CInt((m_Screen_Width - 30) / 2 - 130), -310, 4, 4)
		End If
		If m_GameTime = 940 Then
			PutTeki1_1p(4, CInt((m_Screen_Width - 30) / 2 + 130), -310, 4, 4)
		End If
		If m_GameTime = 1000 Then
			PutTeki1_1p(5, CInt((m_Screen_Width - 30) / 2), -310, 4, 4)
		End If
		If m_GameTime = 1050 Then
			PutTeki1_1p(12, CInt((m_Screen_Width - 30) / 2), -310, 4, 4)
		End If
		If m_GameTime = 1090 Then
			PutTeki1_1p(13, CInt((m_Screen_Width - 30) / 2 - 105), -310, 4, 4)
		End If
		If m_GameTime = 1100 Then
			PutTeki1_1p(14, CInt((m_Screen_Width - 30) / 2 + 105), -310, 4, 4)
		End If
		If m_GameTime = 1140 Then
			PutTeki1_1p(15, CInt((m_Screen_Width - 30) / 2), -310, 4, 4)
		End If
		If m_GameTime = 1180 Then
			PutTeki1_1p(16, CInt((m_Screen_Width - 30) / 2), -310, 4, 4)
		End If
		If m_GameTime = 1210 Then
			PutTeki1_1p(10, CInt((m_Screen_Width - 30) / 2 - 105), -310, 4, 4)
		End If
		If m_GameTime = 1220 Then
			PutTeki1_1p(11, CInt((m_Screen_Width - 30) / 2 + 105), -310, 4, 4)
		End If
		If m_GameTime = 1300 Then
			PutTeki1_1p(86, CInt((m_Screen_Width - 30) / 2 - 170), -210, 0, 4)
			PutTeki1_1p(87, CInt((m_Screen_Width - 30) / 2 - 80), -210, 0, 4)
			PutTeki1_1p(88, CInt((m_Screen_Width - 30) / 2 + 80), -210, 0, 4)
			PutTeki1_1p(89, CInt((m_Screen_Width - 30) / 2 + 170), -210, 0, 4)
		End If
		If m_GameTime = 1350 Then
			PutTeki1_1p(90, CInt((m_Screen_Width - 30) / 2 - 170), -210, 0, 4)
			PutTeki1_1p(91, CInt((m_Screen_Width - 30) / 2 - 80), -210, 0, 4)
			PutTeki1_1p(92, CInt((m_Screen_Width - 30) / 2 + 80), -210, 0, 4)
			PutTeki1_1p(93, CInt((m_Screen_Width - 30) / 2 + 170), -210, 0, 4)
		End If
		If m_GameTime = 1400 Then
			PutTeki1_1p(94, CInt((m_Screen_Width - 30) / 2 - 170), -210, 0, 4)
			PutTeki1_1p(95, CInt((m_Screen_Width - 30) / 2 - 80), -210, 0, 4)
			PutTeki1_1p(96, CInt((m_Screen_Width - 30) / 2 + 80), -210, 0, 4)
			PutTeki1_1p(97, CInt((m_Screen_Width - 30) / 2 + 170), -210, 0, 4)
		End If
		If m_GameTime = 1450 Then
			PutTeki1_1p(98, CInt((m_Screen_Width - 30) / 2 - 170), -210, 0, 4)
			PutTeki1_1p(99, CInt((m_Screen_Width - 30) / 2 - 80), -210, 0, 4)
			PutTeki1_1p(100, CInt((m_Screen_Width - 30) / 2 + 80), -210, 0, 4)
			PutTeki1_1p(101, CInt((m_Screen_Width - 30) / 2 + 170), -210, 0, 4)
		End If
		If m_GameTime = 1500 Then
			PutTeki1_1p(102, CInt((m_Screen_Width - 30) / 2 - 170), -210, 0, 4)
			PutTeki1_1p(103, CInt((m_Screen_Width - 30) / 2 - 80), -210, 0, 4)
			PutTeki1_1p(104, CInt((m_Screen_Width - 30) / 2 + 80), -210, 0, 4)
			PutTeki1_1p(105, CInt((m_Screen_Width - 30) / 2 + 170), -210, 0, 4)
		End If
		If m_GameTime = 1550 Then
			PutTeki1_1p(29, CInt((m_Screen_Width - 30) / 2), -210, 4, 4)
		End If
		If m_GameTime = 1590 Then
			PutTeki1_1p(30, CInt((m_Screen_Width - 30) / 2), -210, 4, 4)
		End If
		If m_GameTime = 1640 Then
			PutTeki1_1p(31, CInt((m_Screen_Width - 30) / 2 - 100 - 1), -310, 4, 4)
		End If
		If m_GameTime = 1650 Then
			PutTeki1_1p(32, CInt((m_Screen_Width - 30) / 2 + 100 + 1), -310, 4, 4)
		End If
		If m_GameTime = 1670 Then
			' An offset of 260 + 91 = 351 either side of centre puts x below 0 and above
			' m_Screen_Width - 30 for any width under 732, so the M_Val loops skip these slots
			' until they move inside that range.
			PutTeki1_1p(34, CInt((m_Screen_Width - 30) / 2 - 260 - 91), 410, 0, 0)
			PutTeki1_1p(37, CInt((m_Screen_Width - 30) / 2 + 260 + 91), 410, 0, 0)
		End If
		If m_GameTime = 1750 Then
			PutTeki1_1p(66, CInt((m_Screen_Width - 30) / 2), -210, 0, 4)
		End If
		If m_GameTime = 1800 Then
			PutTeki1_1p(67, CInt((m_Screen_Width - 30) / 2), -210, 0, 4)
		End If
		If m_GameTime = 1850 Then
			PutTeki1_1p(68, CInt((m_Screen_Width - 30) / 2), -210, 0, 4)
			PutTeki1_1p(44, CInt((m_Screen_Width - 30) / 2), -210, 0, 4)
		End If
		If m_GameTime = 1900 Then
			PutTeki1_1p(69, CInt((m_Screen_Width - 30) / 2), -210, 0, 4)
		End If
		If m_GameTime = 1950 Then
			PutTeki1_1p(70, CInt((m_Screen_Width - 30) / 2), -210, 0, 4)
			PutTeki1_1p(45, CInt((m_Screen_Width - 30) / 2), -210, 0, 4)
		End If
		If m_GameTime = 2100 Then
			PutTeki1_1p(35, CInt((m_Screen_Width - 30) / 2 - 260 - 91), 430, 0, 0)
			PutTeki1_1p(38, CInt((m_Screen_Width - 30) / 2 + 260 + 91), 430, 0, 0)
		End If
		If m_GameTime = 2110 Then
			PutTeki1_1p(36, CInt((m_Screen_Width - 30) / 2 - 260 - 91), 240, 0, 0)
			PutTeki1_1p(39, CInt((m_Screen_Width - 30) / 2 + 260 + 91), 240, 0, 0)
		End If
		If m_GameTime = 2210 Then
			PutTeki1_1p(33, CInt((m_Screen_Width - 30) / 2), -210, 4, 4)
		End If
		If m_GameTime = 2300 Then
			PutTeki1_1p(71, CInt((m_Screen_Width - 30) / 2 - 150), -210, 0, 4)
			PutTeki1_1p(72, CInt((m_Screen_Width - 30) / 2), -210, 0, 4)
			PutTeki1_1p(73, CInt((m_Screen_Width - 30) / 2 + 150), -210, 0, 4)
		End If
		If m_GameTime = 2350 Then
			PutTeki1_1p(74, CInt((m_Screen_Width - 30) / 2 - 150), -210, 0, 4)
			PutTeki1_1p(75, CInt((m_Screen_Width - 30) / 2), -210, 0, 4)
			PutTeki1_1p(76, CInt((m_Screen_Width - 30) / 2 + 150), -210, 0, 4)
		End If
		If m_GameTime = 2400 Then
			PutTeki1_1p(77, CInt((m_Screen_Width - 30) / 2 - 150), -210, 0, 4)
			PutTeki1_1p(78, CInt((m_Screen_Width - 30) / 2), -210, 0, 4)
			PutTeki1_1p(79, CInt((m_Screen_Width - 30) / 2 + 150), -210, 0, 4)
			PutTeki1_1p(46, CInt((m_Screen_Width - 30) / 2), -210, 0, 4)
		End If
		If m_GameTime = 2450 Then
			PutTeki1_1p(80, CInt((m_Screen_Width - 30) / 2 - 150), -210, 0, 4)
			PutTeki1_1p(81, CInt((m_Screen_Width - 30) / 2), -210, 0, 4)
			PutTeki1_1p(82, CInt((m_Screen_Width - 30) / 2 + 150), -210, 0, 4)
			PutTeki1_1p(47, CInt((m_Screen_Width - 30) / 2 - 150), -210, 0, 4)
			PutTeki1_1p(48, CInt((m_Screen_Width - 30) / 2 + 150), -210, 0, 4)
		End If
		If m_GameTime = 2500 Then
			PutTeki1_1p(83, CInt((m_Screen_Width - 30) / 2 - 150), -210, 0, 4)
			PutTeki1_1p(84, CInt((m_Screen_Width - 30) / 2), -210, 0, 4)
			PutTeki1_1p(85, CInt((m_Screen_Width - 30) / 2 + 150), -210, 0, 4)
			PutTeki1_1p(49, CInt((m_Screen_Width - 30) / 2), -210, 0, 4)
		End If
		If m_GameTime = 2600 Then
			PutTeki1_1p(52, CInt((m_Screen_Width - 30) / 2), -380, 4, 4)
		End If
		If m_GameTime = 2630 Then
			' Slots 50 and 51 enter at y 40, already inside the 0 to m_Screen_Height - 30 window
			' used for their Val36 patterns below, so only their x keeps them out of the M_Val
			' loops at first.
			PutTeki1_1p(50, CInt((m_Screen_Width - 30) / 2 - 260 - 91), 40, 0, 0)
			PutTeki1_1p(51, CInt((m_Screen_Width - 30) / 2 + 260 + 91), 40, 0, 0)
		End If
		If m_GameTime = 2750 Then
			PutTeki1_1p(53, CInt((m_Screen_Width - 30) / 2), -210, 4, 4)
		End If
		' Slot 55 starts at y -510, so its y must grow by 520 before the Val36e check (y >= 10),
		' by 540 before the E_Val window (y >= 30) and by 560 before the C_Val window (y >= 50)
		' opens.
		If m_GameTime = 2890 Then
			PutTeki1_1p(55, CInt((m_Screen_Width - 30) / 2), -510, 4, 4)
		End If
		' Enemies 0 to 49 qualify only between ticks 201 and 4000, with x from 0 to
		' m_Screen_Width - 30 and y of 70 or more. The inner counter is unused, so the setter is called five times
		' per qualifying enemy on each tick; changing the bound changes that count.
		For i = 0 To 49
			For j = 0 To 4
				If m_GameTime >= 201 And m_GameTime <= 4000 Then
					If ch_Teki1_1_Px(i) >= 0 And ch_Teki1_1_Px(i) <= m_Screen_Width - 30 Then
						If ch_Teki1_1_Py(i) >= 70 Then
							SetTeki1_1_M_Val1_1_0(i)
						End If
					End If
				End If
			Next 
		Next 
		For ii = 50 To 55
			For i1 = 0 To 4
				If m_GameTime >= 201 And m_GameTime <= 4000 Then
					If ch_Teki1_1_Px(ii) >= 0 And ch_Teki1_1_Px(ii) <= m_Screen_Width - 30 Then
						If ch_Teki1_1_Py(ii) >= 70 Then
							SetTeki1_1_M_Val1_1_0(ii)
						End If
					End If
				End If
			Next 
		Next 
		' The range includes ch_Teki1_1_MAX itself, so the last slot is tested as well.
		For i2 = 56 To ch_Teki1_1_MAX
			For i3 = 0 To 4
				If m_GameTime >= 201 And m_GameTime <= 4000 Then
					If ch_Teki1_1_Px(i2) >= 0 And ch_Teki1_1_Px(i2) <= m_Screen_Width - 30 Then
						If ch_Teki1_1_Py(i2) >= 70 Then
							SetTeki1_1_M_Val1_1_0(i2)
						End If
					End If
				End If
			Next 
		Next 
		' The _1 mover runs before the _1 setters, so a _1 pattern started on this tick first
		' moves on the next tick.
		MoveTeki1_1_M_Val1_1_1()
		For i4 = 0 To 49
			' The inner counter is unused here too; with 0 To 5 the setter is called six times per
			' qualifying enemy, not five.
			For i5 = 0 To 5
				If m_GameTime >= 201 And m_GameTime <= 4000 Then
					If ch_Teki1_1_Px(i4) >= 0 And ch_Teki1_1_Px(i4) <= m_Screen_Width - 30 Then
						If ch_Teki1_1_Py(i4) >= 70 Then
							SetTeki1_1_M_Val1_1_1(i4)
						End If
					End If
				End If
			Next 
		Next 
		For i6 = 50 To 55
			For i7 = 0 To 5
				If m_GameTime >= 201 And m_GameTime <= 4000 Then
					If ch_Teki1_1_Px(i6) >= 0 And ch_Teki1_1_Px(i6) <= m_Screen_Width - 30 Then
						If ch_Teki1_1_Py(i6) >= 70 Then
							SetTeki1_1_M_Val1_1_1(i6)
						End If
					End If
				End If
			Next 
		Next 
		For i6 = 56 To ch_Teki1_1_MAX
			For i7 = 0 To 5
				If m_GameTime >= 201 And m_GameTime <= 4000 Then
					If ch_Teki1_1_Px(i6) >= 0 And ch_Teki1_1_Px(i6) <= m_Screen_Width - 30 Then
						If ch_Teki1_1_Py(i6) >= 70 Then
							SetTeki1_1_M_Val1_1_1(i6)
						End If
					End If
				End If
			Next 
		Next 
		' Running the _0 mover only after its setters lets a _0 pattern started this tick move at
		' once, unlike the _1 patterns.
		MoveTeki1_1_M_Val1_1_0()
		' Which patterns an enemy may start depends on the stage: _0 only in stages 1 to 3, _1 and
		' _2 from stage 2, and _3 and _4 from stage 3. An enemy starts them only while its y is
		' between -60 and m_Screen_Height - 260.
		For i6 = 0 To ch_Teki1_1_MAX
			If ch_Teki1_1_Py(i6) >= -60 Then
				If ch_Teki1_1_Py(i6) <= m_Screen_Height - 260 Then
					If m_Back_No >= 1 And m_Back_No <= 3 Then
						SetTeki1_1_E_Val1_1_0(i6)
					End If
					If m_Back_No >= 2 Then
						SetTeki1_1_E_Val1_1_1(i6)
						SetTeki1_1_E_Val1_1_2(i6)
					End If
					If m_Back_No >= 3 Then
						SetTeki1_1_E_Val1_1_3(i6)
						SetTeki1_1_E_Val1_1_4(i6)
					End If
				End If
			End If
		Next 
		' The movers are gated by stage only, not by position, so a pattern keeps moving after its
		' enemy leaves the y window that let it start.
		If m_Back_No >= 1 And m_Back_No <= 3 Then
			MoveTeki1_1_E_Val1_1_0()
		End If
		If m_Back_No >= 2 Then
			MoveTeki1_1_E_Val1_1_1()
			MoveTeki1_1_E_Val1_1_2()
		End If
		If m_Back_No >= 3 Then
			MoveTeki1_1_E_Val1_1_3()
			MoveTeki1_1_E_Val1_1_4()
		End If
		' Slots 6 to 11 and 30 to 39 start the first pair of Val36 patterns in every stage from 1
		' upward.
		If m_Back_No >= 1 Then
			' Val36 patterns start only while the enemy's y is between 0 and m_Screen_Height - 30.
			For i6 = 6 To 11
				If ch_Teki1_1_Py(i6) >= 0 Then
					If ch_Teki1_1_Py(i6) <= m_Screen_Height - 30 Then
						SetTeki1_1Val36_1_1_1(i6)
						SetTeki1_1Val36_1_2_1(i6)
					End If
				End If
			Next 
		End If
		If m_Back_No >= 1 Then
			For i6 = 30 To 39
				If ch_Teki1_1_Py(i6) >= 0 Then
					If ch_Teki1_1_Py(i6) <= m_Screen_Height - 30 Then
						SetTeki1_1Val36_1_1_1(i6)
						SetTeki1_1Val36_1_2_1(i6)
					End If
				End If
			Next 
		End If
		' Slots 50 to 53 are handled one by one without a stage check, so their two Val36 patterns
		' can start even while m_Back_No is 0.
		i6 = 50
		If ch_Teki1_1_Py(i6) >= 0 Then
			If ch_Teki1_1_Py(i6) <= m_Screen_Height - 30 Then
				SetTeki1_1Val36_1_1_1(i6)
				SetTeki1_1Val36_1_2_1(i6)
			End If
		End If
		i6 = 51
		If ch_Teki1_1_Py(i6) >= 0 Then
			If ch_Teki1_1_Py(i6) <= m_Screen_Height - 30 Then
				SetTeki1_1Val36_1_1_1(i6)
				SetTeki1_1Val36_1_2_1(i6)
			End If
		End If
		i6 = 52
		If ch_Teki1_1_Py(i6) >= 0 Then
			If ch_Teki1_1_Py(i6) <= m_Screen_Height - 30 Then
				SetTeki1_1Val36_1_1_1(i6)
				SetTeki1_1Val36_1_2_1(i6)
			End If
		End If
		i6 = 53
		If ch_Teki1_1_Py(i6) >= 0 Then
			If ch_Teki1_1_Py(i6) <= m_Screen_Height - 30 Then
				SetTeki1_1Val36_1_1_1(i6)
				SetTeki1_1Val36_1_2_1(i6)
			End If
		End If
		' Slot 54 starts all eight Val36 patterns in any stage. Slot 55 starts two through stage 4
		' and all eight from stage 5, so version 0 only ever uses the two-pattern set for it.
		i6 = 54
		If ch_Teki1_1_Py(i6) >= 0 Then
			If ch_Teki1_1_Py(i6) <= m_Screen_Height - 30 Then
				SetTeki1_1Val36_1_1_1(i6)
				SetTeki1_1Val36_1_1_2(i6)
				SetTeki1_1Val36_1_1_3(i6)
				SetTeki1_1Val36_1_1_4(i6)
				SetTeki1_1Val36_1_2_1(i6)
				SetTeki1_1Val36_1_2_2(i6)
				SetTeki1_1Val36_1_2_3(i6)
				SetTeki1_1Val36_1_2_4(i6)
			End If
		End If
		i6 = 55
		If ch_Teki1_1_Py(i6) >= 0 Then
			If ch_Teki1_1_Py(i6) <= m_Screen_Height - 30 Then
				If m_Back_No >= 1 And m_Back_No <= 4 Then
					SetTeki1_1Val36_1_1_1(i6)
					SetTeki1_1Val36_1_2_1(i6)
				End If
				If m_Back_No >= 5 Then
					SetTeki1_1Val36_1_1_1(i6)
					SetTeki1_1Val36_1_1_2(i6)
					SetTeki1_1Val36_1_1_3(i6)
					SetTeki1_1Val36_1_1_4(i6)
					SetTeki1_1Val36_1_2_1(i6)
					SetTeki1_1Val36_1_2_2(i6)
					SetTeki1_1Val36_1_2_3(i6)
					SetTeki1_1Val36_1_2_4(i6)
				End If
			End If
		End If
		If m_Back_No >= 100 Then
			For i6 = 56 To 85
				If ch_Teki1_1_Py(i6) >= 0 Then
					If ch_Teki1_1_Py(i6) <= m_Screen_Height - 30 Then
						SetTeki1_1Val36_1_1_1(i6)
						SetTeki1_1Val36_1_2_1(i6)
					End If
				End If
			Next 
		End If
		' All eight Val36 movers run every tick regardless of stage or position, so patterns
		' already started go on after their enemy leaves the window.
		MoveTeki1_1Val36_1_1_1()
		MoveTeki1_1Val36_1_1_2()
		MoveTeki1_1Val36_1_1_3()
		MoveTeki1_1Val36_1_1_4()
		MoveTeki1_1Val36_1_2_1()
		MoveTeki1_1Val36_1_2_2()
		MoveTeki1_1Val36_1_2_3()
		MoveTeki1_1Val36_1_2_4()
		' Only odd stages run enemy 55's E_Val patterns. Inside this block the m_Back_No >= 1
		' checks always pass, so _0 to _2 start in every odd stage and _3 and _4 in stages 3, 5, 7
		' and 9, while y is between 30 and m_Screen_Height - 260.
		If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Or m_Back_No = 9 Then
			If ch_Teki1_1_Py(55) >= 30 Then
				If ch_Teki1_1_Py(55) <= m_Screen_Height - 260 Then
					If m_Back_No >= 1 Then
						SetTeki1_1_55_E_Val1_1_0()
					End If
					If m_Back_No >= 1 Then
						SetTeki1_1_55_E_Val1_1_1()
						SetTeki1_1_55_E_Val1_1_2()
					End If
					If m_Back_No >= 2 Then
						SetTeki1_1_55_E_Val1_1_3()
						SetTeki1_1_55_E_Val1_1_4()
					End If
				End If
			End If
			' These movers also run only in odd stages, so enemy 55's E_Val patterns are not moved
			' during an even stage.
			If m_Back_No >= 1 Then
				MoveTeki1_1_55_E_Val1_1_0()
			End If
			If m_Back_No >= 1 Then
				MoveTeki1_1_55_E_Val1_1_1()
				MoveTeki1_1_55_E_Val1_1_2()
			End If
			If m_Back_No >= 2 Then
				MoveTeki1_1_55_E_Val1_1_3()
				MoveTeki1_1_55_E_Val1_1_4()
			End If
			' The Val1_2 group uses the same window and stage rules, and is set up and moved after
			' the Val1_1 group has already moved on this tick.
			If ch_Teki1_1_Py(55) >= 30 Then
				If ch_Teki1_1_Py(55) <= m_Screen_Height - 260 Then
					If m_Back_No >= 1 Then
						SetTeki1_1_55_E_Val1_2_0()
					End If
					If m_Back_No >= 1 Then
						SetTeki1_1_55_E_Val1_2_1()
						SetTeki1_1_55_E_Val1_2_2()
					End If
					If m_Back_No >= 2 Then
						SetTeki1_1_55_E_Val1_2_3()
						SetTeki1_1_55_E_Val1_2_4()
					End If
				End If
			End If
			If m_Back_No >= 1 Then
				MoveTeki1_1_55_E_Val1_2_0()
			End If
			If m_Back_No >= 1 Then
				MoveTeki1_1_55_E_Val1_2_1()
				MoveTeki1_1_55_E_Val1_2_2()
			End If
			If m_Back_No >= 2 Then
				MoveTeki1_1_55_E_Val1_2_3()
				MoveTeki1_1_55_E_Val1_2_4()
			End If
		End If
		' One more pair of C_Val patterns is added every two stages: 0-1 from stage 1, 2-3 from 3,
		' 4-5 from 5, 6-7 from 7, and 8-9 from 9. They start only while enemy 55's y is between 50
		' and m_Screen_Height - 260.
		If ch_Teki1_1_Py(55) >= 50 Then
			If ch_Teki1_1_Py(55) <= m_Screen_Height - 260 Then
				If m_Back_No >= 1 Then
					SetTeki1_1_55_C_Val1_1_0()
					SetTeki1_1_55_C_Val1_1_1()
				End If
				If m_Back_No >= 3 Then
					SetTeki1_1_55_C_Val1_1_2()
					SetTeki1_1_55_C_Val1_1_3()
				End If
				If m_Back_No >= 5 Then
					SetTeki1_1_55_C_Val1_1_4()
					SetTeki1_1_55_C_Val1_1_5()
				End If
				If m_Back_No >= 7 Then
					SetTeki1_1_55_C_Val1_1_6()
					SetTeki1_1_55_C_Val1_1_7()
				End If
				If m_Back_No >= 9 Then
					SetTeki1_1_55_C_Val1_1_8()
					SetTeki1_1_55_C_Val1_1_9()
				End If
			End If
		End If
		' The C_Val movers follow the same stage pairs as the setters but ignore enemy 55's
		' position. Version 0 reaches only the 0-1 pair, and the 8-9 pair runs only in stage 9 of
		' version 1.
		If m_Back_No >= 1 Then
			MoveTeki1_1_55_C_Val1_1_0()
			MoveTeki1_1_55_C_Val1_1_1()
		End If
		If m_Back_No >= 3 Then
			MoveTeki1_1_55_C_Val1_1_2()
			MoveTeki1_1_55_C_Val1_1_3()
		End If
		If m_Back_No >= 5 Then
			MoveTeki1_1_55_C_Val1_1_4()
			MoveTeki1_1_55_C_Val1_1_5()
		End If
		If m_Back_No >= 7 Then
			MoveTeki1_1_55_C_Val1_1_6()
			MoveTeki1_1_55_C_Val1_1_7()
		End If
		If m_Back_No >= 9 Then
			MoveTeki1_1_55_C_Val1_1_8()
			MoveTeki1_1_55_C_Val1_1_9()
		End If
		' Even stages run the Val36e pair for enemy 55 instead of its E_Val patterns. They start
		' once its y reaches 10, with no upper bound, and their movers run every tick of those
		' stages; in version 0 this is stage 2.
		If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Or m_Back_No = 10 Then
			If ch_Teki1_1_Py(55) >= 10 Then
				SetTeki1_1_55_Val36e_1_1_1()
				SetTeki1_1_55_Val36e_1_1_2()
			End If
			MoveTeki1_1_55_Val36e_1_1_1()
			MoveTeki1_1_55_Val36e_1_1_2()
		End If
		' Each listed slot is moved once per tick, after all pattern steps. The list skips 18, 19,
		' 23 to 28 and 54, so any of those slots added to the schedule would be placed but not
		' moved here.
		MoveTeki1_1(0)
		MoveTeki1_1(1)
		MoveTeki1_1(2)
		MoveTeki1_1(3)
		MoveTeki1_1(4)
		MoveTeki1_1(5)
		MoveTeki1_1(6)
		MoveTeki1_1(7)
		MoveTeki1_1(8)
		MoveTeki1_1(9)
		MoveTeki1_1(10)
		MoveTeki1_1(11)
		MoveTeki1_1(12)
		MoveTeki1_1(13)
		MoveTeki1_1(14)
		MoveTeki1_1(15)
		MoveTeki1_1(16)
		MoveTeki1_1(17)
		MoveTeki1_1(20)
		MoveTeki1_1(21)
		MoveTeki1_1(22)
		MoveTeki1_1(29)
		MoveTeki1_1(30)
		MoveTeki1_1(31)
		MoveTeki1_1(32)
		MoveTeki1_1(33)
		MoveTeki1_1(34)
		MoveTeki1_1(35)
		MoveTeki1_1(36)
		MoveTeki1_1(37)
		MoveTeki1_1(38)
		MoveTeki1_1(39)
		MoveTeki1_1(40)
		MoveTeki1_1(41)
		MoveTeki1_1(42)
		MoveTeki1_1(43)
		MoveTeki1_1(44)
		MoveTeki1_1(45)
		MoveTeki1_1(46)
		MoveTeki1_1(47)
		MoveTeki1_1(48)
		MoveTeki1_1(49)
		MoveTeki1_1(50)
		MoveTeki1_1(51)
		MoveTeki1_1(52)
		MoveTeki1_1(53)
		MoveTeki1_1(55)
		MoveTeki1_1(56)
		MoveTeki1_1(57)
		MoveTeki1_1(58)
		MoveTeki1_1(59)
		MoveTeki1_1(60)
		MoveTeki1_1(61)
		MoveTeki1_1(62)
		MoveTeki1_1(63)
		MoveTeki1_1(64)
		MoveTeki1_1(65)
		MoveTeki1_1(66)
		MoveTeki1_1(67)
		MoveTeki1_1(68)
		MoveTeki1_1(69)
		MoveTeki1_1(70)
		MoveTeki1_1(71)
		MoveTeki1_1(72)
		MoveTeki1_1(73)
		MoveTeki1_1(74)
		MoveTeki1_1(75)
		MoveTeki1_1(76)
		MoveTeki1_1(77)
		MoveTeki1_1(78)
		MoveTeki1_1(79)
		MoveTeki1_1(80)
		MoveTeki1_1(81)
		MoveTeki1_1(82)
		MoveTeki1_1(83)
		MoveTeki1_1(84)
		MoveTeki1_1(85)
		MoveTeki1_1(86)
		MoveTeki1_1(87)
		MoveTeki1_1(88)
		MoveTeki1_1(89)
		MoveTeki1_1(90)
		MoveTeki1_1(91)
		MoveTeki1_1(92)
		MoveTeki1_1(93)
		MoveTeki1_1(94)
		MoveTeki1_1(95)
		MoveTeki1_1(96)
		MoveTeki1_1(97)
		MoveTeki1_1(98)
		MoveTeki1_1(99)
		MoveTeki1_1(100)
		MoveTeki1_1(101)
		MoveTeki1_1(102)
		MoveTeki1_1(103)
		MoveTeki1_1(104)
		MoveTeki1_1(105)
		MoveTeki1_1(106)
		MoveTeki1_1(107)
		MoveTeki1_1(108)
		MoveTeki1_1(109)
		MoveTeki1_1(110)
		MoveTeki1_1(111)
		MoveTeki1_1(112)
		MoveTeki1_1(113)
		MoveTeki1_1(114)
		MoveTeki1_1(115)
		MoveTeki1_1(116)
		MoveTeki1_1(117)
		MoveTeki1_1(118)
		MoveTeki1_1(119)
		MoveTeki1_1(120)
		MoveTeki1_1(121)
		MoveTeki1_1(122)
		MoveTeki1_1(123)
		MoveTeki1_1(124)
		MoveTeki1_1(ch_Teki1_1_MAX)
		' Items move last, after every listed enemy has moved on this tick.
		MoveCoinItem1_1()
		MoveItem1_1()
	End Sub
End Class
