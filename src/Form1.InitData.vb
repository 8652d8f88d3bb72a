' Puts the form's game state back to fixed starting values through InitData1_1, which writes
' numbers into scalar fields and indexed arrays and calls further Init routines along the way. The
' steps run in a set order: backgrounds, the player and its four pods, the ten shot slots of each
' shooter, per-enemy lock and enemy arrays, the 37-entry groups per enemy, and then the screen
' overlays. Every loop uses inclusive VB bounds, so each array must reach index 9, ch_Teki1_1_MAX
' or 36 in the matching dimension. Option Strict Off lets the floating-point divisions below
' convert implicitly into their target fields.
Option Strict Off
Option Explicit On

Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Meant to be called before play starts or restarts, because it overwrites positions,
	''' velocities, counters and Active flags without checking their current values. The player and
	''' the four pods leave with Active = 1, while every shot, lock and enemy slot leaves with
	''' Active = 0.
	''' </summary>
	Public Sub InitData1_1()
		' The background entries below all start at the origin with zero motion, except
		' ch_Back0_1, which gets its own position further down.
		ch_Backs0_0_0_Px = 0
		ch_Backs0_0_0_Py = 0
		ch_Backs0_0_0_Dx = 0
		ch_Backs0_0_0_Dy = 0
		
		ch_Back0_0_0_Px = 0
		ch_Back0_0_0_Py = 0
		ch_Back0_0_0_Dx = 0
		ch_Back0_0_0_Dy = 0
		
		ch_Back0_0_1_Px = 0
		ch_Back0_0_1_Py = 0
		ch_Back0_0_1_Dx = 0
		ch_Back0_0_1_Dy = 0
		
		ch_Back0_0_2_Px = 0
		ch_Back0_0_2_Py = 0
		ch_Back0_0_2_Dx = 0
		ch_Back0_0_2_Dy = 0
		
		ch_Back0_0_3_Px = 0
		ch_Back0_0_3_Py = 0
		ch_Back0_0_3_Dx = 0
		ch_Back0_0_3_Dy = 0
		
		ch_Back0_0_4_Px = 0
		ch_Back0_0_4_Py = 0
		ch_Back0_0_4_Dx = 0
		ch_Back0_0_4_Dy = 0
		
		ch_Back0_0_5_Px = 0
		ch_Back0_0_5_Py = 0
		ch_Back0_0_5_Dx = 0
		ch_Back0_0_5_Dy = 0
		
		ch_Back0_0_6_Px = 0
		ch_Back0_0_6_Py = 0
		ch_Back0_0_6_Dx = 0
		ch_Back0_0_6_Dy = 0
		
		ch_Back0_0_7_Px = 0
		ch_Back0_0_7_Py = 0
		ch_Back0_0_7_Dx = 0
		ch_Back0_0_7_Dy = 0
		
		ch_Back0_0_8_Px = 0
		ch_Back0_0_8_Py = 0
		ch_Back0_0_8_Dx = 0
		ch_Back0_0_8_Dy = 0
		
		ch_Back0_0_9_Px = 0
		ch_Back0_0_9_Py = 0
		ch_Back0_0_9_Dx = 0
		ch_Back0_0_9_Dy = 0
		
		ch_Back0_0_10_Px = 0
		ch_Back0_0_10_Py = 0
		ch_Back0_0_10_Dx = 0
		ch_Back0_0_10_Dy = 0
		
		ch_Back0_1_0_Px = 0
		ch_Back0_1_0_Py = 0
		ch_Back0_1_0_Dx = 0
		ch_Back0_1_0_Dy = 0
		ch_Back0_1_0_Rt1_1 = 0
		ch_Back0_1_0_Rt1_2 = 0
		
		ch_Back0_2_0_Px = 0
		ch_Back0_2_0_Py = 0
		ch_Back0_2_0_Dx = 0
		ch_Back0_2_0_Dy = 0
		
		ch_Back0_4_0_Px = 0
		ch_Back0_4_0_Py = 0
		ch_Back0_4_0_Dx = 0
		ch_Back0_4_0_Dy = 0
		
		ch_Back0_5_0_Px = 0
		ch_Back0_5_0_Py = 0
		ch_Back0_5_0_Dx = 0
		ch_Back0_5_0_Dy = 0
		
		ch_Back0_6_0_Px = 0
		ch_Back0_6_0_Py = 0
		ch_Back0_6_0_Dx = 0
		ch_Back0_6_0_Dy = 0
		
		' ch_Back0_1 starts at x = Er5550, y = -6550, the same pair the player gets below, and not
		' at the origin like the other backgrounds.
		ch_Back0_1_Px = Er5550
		ch_Back0_1_Py = -6550
		ch_Back0_1_Dx = 0
		ch_Back0_1_Dy = 0
		ch_Back0_1_Sxyt1_1 = 0
		ch_Back0_1_Sx1_1 = 0
		ch_Back0_1_Sx1_2 = 0
		ch_Back0_1_Sy1_1 = 0
		ch_Back0_1_Sy1_2 = 0
		ch_Back0_1_Rt1_1 = 0
		ch_Back0_1_Rt1_2 = 0
		ch_Back0_1_Rt1_3 = 0
		ch_Back0_1_Rt1_4 = 0
		ch_Back0_1_Rt1_5 = 0
		ch_Back0_1_Rt1_6 = 0
		ch_Back0_1_Rt1_7 = 0
		ch_Back0_1_Rt1_8 = 0
		ch_Back0_1_Rt1_9 = 0
		ch_Back0_1_Rt1_10 = 0
		ch_Back0_1_Rt1_11 = 0
		ch_Back0_1_Rt1_12 = 0
		ch_Back0_1_Rt1_13 = 0
		ch_Back0_1_Rt1_14 = 0
		ch_Back0_1_Rt1_15 = 0
		
		ch_Back0_1_BkfCt1_1 = 0
		ch_Back0_1_BkfCnt1_1 = 0
		
		' The player shares its starting coordinates with ch_Back0_1.
		ch_Jiki1_1_Px = Er5550
		ch_Jiki1_1_Py = -6550
		ch_Jiki1_1_Dx = 0
		ch_Jiki1_1_Dy = 0
		
		ch_Jiki1_1_Sx1_1 = 0
		ch_Jiki1_1_Sx1_2 = 0
		
		ch_Jiki1_1_Sy1_1 = 0
		ch_Jiki1_1_Sy1_2 = 0
		
		ch_Jiki1_1_BkfCt1_1 = 0
		ch_Jiki1_1_BkfCnt1_1 = 0
		
		ch_Jiki1_1_BonBon = 0
		ch_Jiki1_1_BonBon_Cnt = 0
		ch_Jiki1_1_Active = 1 '2016-08-25
		
		' Called after the player's own fields are reset and before the pods are set up.
		Call InitJiki1_1_Bkf1_1()
		
		' Each pod starts centred for a 50-wide offset and 200 past the screen height. For
		' example, a width of 640 gives (640 - 50) / 2 = 295. In VB, / is floating-point division,
		' so an odd difference such as 639 - 50 = 589 gives 294.5, and that value is then
		' converted to the field's type.
		ch_Jiki1_1_Op1_1_Px = (m_Screen_Width - 50) / 2
		ch_Jiki1_1_Op1_1_Py = m_Screen_Height + 200
		ch_Jiki1_1_Op1_1_Dx = 0
		ch_Jiki1_1_Op1_1_Dy = 0
		
		ch_Jiki1_1_Op1_1_Sx1_1 = 0
		ch_Jiki1_1_Op1_1_Sx1_2 = 0
		
		ch_Jiki1_1_Op1_1_Sy1_1 = 0
		ch_Jiki1_1_Op1_1_Sy1_2 = 0
		
		ch_Jiki1_1_Op1_1_BkfCt1_1 = 0
		ch_Jiki1_1_Op1_1_BkfCnt1_1 = 0
		
		ch_Jiki1_1_Op1_1_BonBon = 0
		ch_Jiki1_1_Op1_1_BonBon_Cnt = 0
		ch_Jiki1_1_Op1_1_Active = 1
		
		' Same start position as the first pod, so all four pods overlap until other code moves
		' them.
		ch_Jiki1_1_Op1_2_Px = (m_Screen_Width - 50) / 2
		ch_Jiki1_1_Op1_2_Py = m_Screen_Height + 200
		ch_Jiki1_1_Op1_2_Dx = 0
		ch_Jiki1_1_Op1_2_Dy = 0
		
		ch_Jiki1_1_Op1_2_Sx1_1 = 0
		ch_Jiki1_1_Op1_2_Sx1_2 = 0
		
		ch_Jiki1_1_Op1_2_Sy1_1 = 0
		ch_Jiki1_1_Op1_2_Sy1_2 = 0
		
		ch_Jiki1_1_Op1_2_BkfCt1_1 = 0
		ch_Jiki1_1_Op1_2_BkfCnt1_1 = 0
		
		ch_Jiki1_1_Op1_2_BonBon = 0
		ch_Jiki1_1_Op1_2_BonBon_Cnt = 0
		ch_Jiki1_1_Op1_2_Active = 1
		
		ch_Jiki1_1_Op1_3_Px = (m_Screen_Width - 50) / 2
		ch_Jiki1_1_Op1_3_Py = m_Screen_Height + 200
		ch_Jiki1_1_Op1_3_Dx = 0
		ch_Jiki1_1_Op1_3_Dy = 0
		
		ch_Jiki1_1_Op1_3_Sx1_1 = 0
		ch_Jiki1_1_Op1_3_Sx1_2 = 0
		
		ch_Jiki1_1_Op1_3_Sy1_1 = 0
		ch_Jiki1_1_Op1_3_Sy1_2 = 0
		
		ch_Jiki1_1_Op1_3_BkfCt1_1 = 0
		ch_Jiki1_1_Op1_3_BkfCnt1_1 = 0
		
		ch_Jiki1_1_Op1_3_BonBon = 0
		ch_Jiki1_1_Op1_3_BonBon_Cnt = 0
		ch_Jiki1_1_Op1_3_Active = 1
		
		ch_Jiki1_1_Op1_4_Px = (m_Screen_Width - 50) / 2
		ch_Jiki1_1_Op1_4_Py = m_Screen_Height + 200
		ch_Jiki1_1_Op1_4_Dx = 0
		ch_Jiki1_1_Op1_4_Dy = 0
		
		ch_Jiki1_1_Op1_4_Sx1_1 = 0
		ch_Jiki1_1_Op1_4_Sx1_2 = 0
		
		ch_Jiki1_1_Op1_4_Sy1_1 = 0
		ch_Jiki1_1_Op1_4_Sy1_2 = 0
		
		ch_Jiki1_1_Op1_4_BkfCt1_1 = 0
		ch_Jiki1_1_Op1_4_BkfCnt1_1 = 0
		
		ch_Jiki1_1_Op1_4_BonBon = 0
		ch_Jiki1_1_Op1_4_BonBon_Cnt = 0
		ch_Jiki1_1_Op1_4_Active = 1
		
		Dim i As Integer
		Dim j As Integer
		' Ten shot slots (0 to 9) for the player and for each of the four pods. The shot arrays
		' need an upper bound of at least 9.
		For i = 0 To 9
			'Shot
			ch_Jiki1_1_Shot1_1_Px(i) = Er5550
			ch_Jiki1_1_Shot1_1_Py(i) = Er5550
			ch_Jiki1_1_Shot1_1_Dx(i) = 0
			ch_Jiki1_1_Shot1_1_Dy(i) = 0
			ch_Jiki1_1_Shot1_1_Active(i) = 0
			ch_Jiki1_1_Shot1_1_Acnt(i) = 0
			ch_Jiki1_1_Shot1_1_Stf(i) = 0
			' Stb is indexed by shot slot and by enemy index, so its second dimension must reach
			' ch_Teki1_1_MAX. This clears the per-enemy state that this shot slot holds.
			For j = 0 To ch_Teki1_1_MAX
				ch_Jiki1_1_Shot1_1_Stb(i, j) = 0
			Next 
			'Jiki1_1_Op1_1 Shot
			ch_Jiki1_1_Op1_1_Shot1_1_Px(i) = Er5550
			ch_Jiki1_1_Op1_1_Shot1_1_Py(i) = Er5550
			ch_Jiki1_1_Op1_1_Shot1_1_Dx(i) = 0
			ch_Jiki1_1_Op1_1_Shot1_1_Dy(i) = 0
			ch_Jiki1_1_Op1_1_Shot1_1_Active(i) = 0
			ch_Jiki1_1_Op1_1_Shot1_1_Acnt(i) = 0
			ch_Jiki1_1_Op1_1_Shot1_1_Stf(i) = 0
			For j = 0 To ch_Teki1_1_MAX
				ch_Jiki1_1_Op1_1_Shot1_1_Stb(i, j) = 0
			Next 
			'Jiki1_1_Op1_2 Shot
			ch_Jiki1_1_Op1_2_Shot1_1_Px(i) = Er5550
			ch_Jiki1_1_Op1_2_Shot1_1_Py(i) = Er5550
			ch_Jiki1_1_Op1_2_Shot1_1_Dx(i) = 0
			ch_Jiki1_1_Op1_2_Shot1_1_Dy(i) = 0
			ch_Jiki1_1_Op1_2_Shot1_1_Active(i) = 0
			ch_Jiki1_1_Op1_2_Shot1_1_Acnt(i) = 0
			ch_Jiki1_1_Op1_2_Shot1_1_Stf(i) = 0
			For j = 0 To ch_Teki1_1_MAX
				ch_Jiki1_1_Op1_2_Shot1_1_Stb(i, j) = 0
			Next 
			'Jiki1_1_Op1_3 Shot
			ch_Jiki1_1_Op1_3_Shot1_1_Px(i) = Er5550
			ch_Jiki1_1_Op1_3_Shot1_1_Py(i) = Er5550
			ch_Jiki1_1_Op1_3_Shot1_1_Dx(i) = 0
			ch_Jiki1_1_Op1_3_Shot1_1_Dy(i) = 0
			ch_Jiki1_1_Op1_3_Shot1_1_Active(i) = 0
			ch_Jiki1_1_Op1_3_Shot1_1_Acnt(i) = 0
			ch_Jiki1_1_Op1_3_Shot1_1_Stf(i) = 0
			For j = 0 To ch_Teki1_1_MAX
				ch_Jiki1_1_Op1_3_Shot1_1_Stb(i, j) = 0
			Next 
			'Jiki1_1_Op1_4 Shot
			ch_Jiki1_1_Op1_4_Shot1_1_Px(i) = Er5550
			ch_Jiki1_1_Op1_4_Shot1_1_Py(i) = Er5550
			ch_Jiki1_1_Op1_4_Shot1_1_Dx(i) = 0
			ch_Jiki1_1_Op1_4_Shot1_1_Dy(i) = 0
			ch_Jiki1_1_Op1_4_Shot1_1_Active(i) = 0
			ch_Jiki1_1_Op1_4_Shot1_1_Acnt(i) = 0
			ch_Jiki1_1_Op1_4_Shot1_1_Stf(i) = 0
			For j = 0 To ch_Teki1_1_MAX
				ch_Jiki1_1_Op1_4_Shot1_1_Stb(i, j) = 0
			Next 
		Next 
		' Py_Ft and Py_St are single values per shooter and not per slot, so they are reset once
		' here, outside the slot loop.
		ch_Jiki1_1_Shot1_1_Py_Ft = 0
		ch_Jiki1_1_Shot1_1_Py_St = 0
		'Jiki1_1_Op1_1_Shot1_1
		ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 0
		ch_Jiki1_1_Op1_1_Shot1_1_Py_St = 0
		'Jiki1_1_Op1_2_Shot1_1
		ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 0
		ch_Jiki1_1_Op1_2_Shot1_1_Py_St = 0
		'Jiki1_1_Op1_3_Shot1_1
		ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 0
		ch_Jiki1_1_Op1_3_Shot1_1_Py_St = 0
		'Jiki1_1_Op1_4_Shot1_1
		ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 0
		ch_Jiki1_1_Op1_4_Shot1_1_Py_St = 0
		
		' One lock entry per enemy index. x is set to Er5550 and y to a positive 5550, unlike the
		' negative y values used elsewhere in this method.
		For i = 0 To ch_Teki1_1_MAX
			ch_Jiki1_1_Lock1_1_x(i) = Er5550
			ch_Jiki1_1_Lock1_1_y(i) = 5550
			ch_Jiki1_1_Lock1_1_cnt(i) = 0
			ch_Jiki1_1_Lock1_1_cn(i) = 0
			ch_Jiki1_1_Lock1_1_Active(i) = 0
		Next 
		
		' Runs after the lock arrays are cleared and before the enemy arrays are reset.
		Call InitJiki1_1_Ray1_1()
		
		For i = 0 To ch_Teki1_1_MAX
			' This uses the same halving as the pods, with 30 in place of 50.
			ch_Teki1_1_Px(i) = (m_Screen_Width - 30) / 2
			' With a width of 640, each enemy's x is (640 - 30) / 2 = 305, and y is -2550. All
			' enemies share this spot with Active = 0.
			ch_Teki1_1_Py(i) = -2550
			
			ch_Teki1_1_Dx(i) = 0
			ch_Teki1_1_Dy(i) = 0
			
			ch_Teki1_1_BonBon(i) = 0
			ch_Teki1_1_BonBon_Cnt(i) = 0
			ch_Teki1_1_Active(i) = 0
			
			' Zeroes the enemy's rotation, direction and motion-step fields. The Drt1_1 and Dr1_1
			' pair is written twice with the same zero, so the second pair has no further effect.
			ch_Teki1_1_Mrt1_1(i) = 0
			ch_Teki1_1_Mr1_1(i) = 0
			ch_Teki1_1_Drt1_1(i) = 0
			ch_Teki1_1_Dr1_1(i) = 0
			ch_Teki1_1_Drt1_1(i) = 0
			ch_Teki1_1_Dr1_1(i) = 0
			ch_Teki1_1_Rt1_1(i) = 0
			ch_Teki1_1_Rot1_1(i) = 0
			ch_Teki1_1_Rt1_2(i) = 0
			ch_Teki1_1_Rot1_2(i) = 0
			ch_Teki1_1_Rt1_3(i) = 0
			ch_Teki1_1_Rot1_3(i) = 0
			ch_Teki1_1_Rt1_4(i) = 0
			ch_Teki1_1_Rt1_5(i) = 0
			ch_Teki1_1_Rt1_6(i) = 0
			ch_Teki1_1_Rt1_7(i) = 0
			ch_Teki1_1_Rt1_8(i) = 0
			
			' Sxyt, Sx and Sy are the same field family that was zeroed for the player and pods
			' above, here reset per enemy.
			ch_Teki1_1_Sxyt1_1(i) = 0
			ch_Teki1_1_Sx1_1(i) = 0
			ch_Teki1_1_Sx1_2(i) = 0
			
			ch_Teki1_1_Sy1_1(i) = 0
			ch_Teki1_1_Sy1_2(i) = 0
			ch_Teki1_1_BkfCt1_1(i) = 0
			ch_Teki1_1_BkfCnt1_1(i) = 0
		Next 
		
		' These M_Val and E_Val routines run before the Val36 loop below, and the 55-series
		' routines run after it. Anything that depends on this order should keep it.
		Call InitTeki1_1_M_Val1_1_0()
		Call InitTeki1_1_M_Val1_1_1()
		Call InitTeki1_1_E_Val1_1_0()
		Call InitTeki1_1_E_Val1_1_1()
		Call InitTeki1_1_E_Val1_1_2()
		Call InitTeki1_1_E_Val1_1_3()
		Call InitTeki1_1_E_Val1_1_4()
		' For each enemy, eight groups (1_1_1 to 1_1_4 and 1_2_1 to 1_2_4) of 37 entries each, j =
		' 0 to 36, are parked at (-2550, -3550) with no motion and Active = 0. The second
		' dimension must reach 36.
		For i = 0 To ch_Teki1_1_MAX
			For j = 0 To 36
				ch_Teki1_1_Val36_1_1_1_x(i, j) = -2550
				ch_Teki1_1_Val36_1_1_1_y(i, j) = -3550
				ch_Teki1_1_Val36_1_1_1_dx(i, j) = 0
				ch_Teki1_1_Val36_1_1_1_dy(i, j) = 0
				ch_Teki1_1_Val36_1_1_1_acnt(i, j) = 0
				ch_Teki1_1_Val36_1_1_1_bonbon(i, j) = 0
				ch_Teki1_1_Val36_1_1_1_bonbon_cnt(i, j) = 0
				ch_Teki1_1_Val36_1_1_1_active(i, j) = 0
				
				ch_Teki1_1_Val36_1_1_2_x(i, j) = -2550
				ch_Teki1_1_Val36_1_1_2_y(i, j) = -3550
				ch_Teki1_1_Val36_1_1_2_dx(i, j) = 0
				ch_Teki1_1_Val36_1_1_2_dy(i, j) = 0
				ch_Teki1_1_Val36_1_1_2_acnt(i, j) = 0
				ch_Teki1_1_Val36_1_1_2_bonbon(i, j) = 0
				ch_Teki1_1_Val36_1_1_2_bonbon_cnt(i, j) = 0
				ch_Teki1_1_Val36_1_1_2_active(i, j) = 0
				
				ch_Teki1_1_Val36_1_1_3_x(i, j) = -2550
				ch_Teki1_1_Val36_1_1_3_y(i, j) = -3550
				ch_Teki1_1_Val36_1_1_3_dx(i, j) = 0
				ch_Teki1_1_Val36_1_1_3_dy(i, j) = 0
				ch_Teki1_1_Val36_1_1_3_acnt(i, j) = 0
				ch_Teki1_1_Val36_1_1_3_bonbon(i, j) = 0
				ch_Teki1_1_Val36_1_1_3_bonbon_cnt(i, j) = 0
				ch_Teki1_1_Val36_1_1_3_active(i, j) = 0
				
				ch_Teki1_1_Val36_1_1_4_x(i, j) = -2550
				ch_Teki1_1_Val36_1_1_4_y(i, j) = -3550
				ch_Teki1_1_Val36_1_1_4_dx(i, j) = 0
				ch_Teki1_1_Val36_1_1_4_dy(i, j) = 0
				ch_Teki1_1_Val36_1_1_4_acnt(i, j) = 0
				ch_Teki1_1_Val36_1_1_4_bonbon(i, j) = 0
				ch_Teki1_1_Val36_1_1_4_bonbon_cnt(i, j) = 0
				ch_Teki1_1_Val36_1_1_4_active(i, j) = 0
				
				ch_Teki1_1_Val36_1_2_1_x(i, j) = -2550
				ch_Teki1_1_Val36_1_2_1_y(i, j) = -3550
				ch_Teki1_1_Val36_1_2_1_dx(i, j) = 0
				ch_Teki1_1_Val36_1_2_1_dy(i, j) = 0
				ch_Teki1_1_Val36_1_2_1_acnt(i, j) = 0
				ch_Teki1_1_Val36_1_2_1_bonbon(i, j) = 0
				ch_Teki1_1_Val36_1_2_1_bonbon_cnt(i, j) = 0
				ch_Teki1_1_Val36_1_2_1_active(i, j) = 0
				
				ch_Teki1_1_Val36_1_2_2_x(i, j) = -2550
				ch_Teki1_1_Val36_1_2_2_y(i, j) = -3550
				ch_Teki1_1_Val36_1_2_2_dx(i, j) = 0
				ch_Teki1_1_Val36_1_2_2_dy(i, j) = 0
				ch_Teki1_1_Val36_1_2_2_acnt(i, j) = 0
				ch_Teki1_1_Val36_1_2_2_bonbon(i, j) = 0
				ch_Teki1_1_Val36_1_2_2_bonbon_cnt(i, j) = 0
				ch_Teki1_1_Val36_1_2_2_active(i, j) = 0
				
				ch_Teki1_1_Val36_1_2_3_x(i, j) = -2550
				ch_Teki1_1_Val36_1_2_3_y(i, j) = -3550
				ch_Teki1_1_Val36_1_2_3_dx(i, j) = 0
				ch_Teki1_1_Val36_1_2_3_dy(i, j) = 0
				ch_Teki1_1_Val36_1_2_3_acnt(i, j) = 0
				ch_Teki1_1_Val36_1_2_3_bonbon(i, j) = 0
				ch_Teki1_1_Val36_1_2_3_bonbon_cnt(i, j) = 0
				ch_Teki1_1_Val36_1_2_3_active(i, j) = 0
				
				ch_Teki1_1_Val36_1_2_4_x(i, j) = -2550
				ch_Teki1_1_Val36_1_2_4_y(i, j) = -3550
				ch_Teki1_1_Val36_1_2_4_dx(i, j) = 0
				ch_Teki1_1_Val36_1_2_4_dy(i, j) = 0
				ch_Teki1_1_Val36_1_2_4_acnt(i, j) = 0
				ch_Teki1_1_Val36_1_2_4_bonbon(i, j) = 0
				ch_Teki1_1_Val36_1_2_4_bonbon_cnt(i, j) = 0
				ch_Teki1_1_Val36_1_2_4_active(i, j) = 0
				
			Next 
			' Each group's cnt is stored once per enemy, so it is cleared after the 37-entry loop
			' and not inside it.
			ch_Teki1_1_Val36_1_1_1_cnt(i) = 0
			ch_Teki1_1_Val36_1_1_2_cnt(i) = 0
			ch_Teki1_1_Val36_1_1_3_cnt(i) = 0
			ch_Teki1_1_Val36_1_1_4_cnt(i) = 0
			ch_Teki1_1_Val36_1_2_1_cnt(i) = 0
			ch_Teki1_1_Val36_1_2_2_cnt(i) = 0
			ch_Teki1_1_Val36_1_2_3_cnt(i) = 0
			ch_Teki1_1_Val36_1_2_4_cnt(i) = 0
		Next 
		
		' The remaining enemy-side setup, then items and coin items, is handed to these routines
		' in this fixed order.
		Call InitTeki1_1_55_E_Val1_1_0()
		Call InitTeki1_1_55_E_Val1_1_1()
		Call InitTeki1_1_55_E_Val1_1_2()
		Call InitTeki1_1_55_E_Val1_1_3()
		Call InitTeki1_1_55_E_Val1_1_4()
		Call InitTeki1_1_55_E_Val1_2_0()
		Call InitTeki1_1_55_E_Val1_2_1()
		Call InitTeki1_1_55_E_Val1_2_2()
		Call InitTeki1_1_55_E_Val1_2_3()
		Call InitTeki1_1_55_E_Val1_2_4()
		Call InitTeki1_1_55_C_Val1_1_0()
		Call InitTeki1_1_55_C_Val1_1_1()
		Call InitTeki1_1_55_C_Val1_1_2()
		Call InitTeki1_1_55_C_Val1_1_3()
		Call InitTeki1_1_55_C_Val1_1_4()
		Call InitTeki1_1_55_C_Val1_1_5()
		Call InitTeki1_1_55_C_Val1_1_6()
		Call InitTeki1_1_55_C_Val1_1_7()
		Call InitTeki1_1_55_C_Val1_1_8()
		Call InitTeki1_1_55_C_Val1_1_9()
		Call InitTeki1_1_55_Val36e_1_1_1()
		Call InitTeki1_1_55_Val36e_1_1_2()
		Call InitItem1_1()
		Call InitCoinItem1_1()
		
		' The five screen overlays start at (-2550, -3550) with zero motion, the same coordinates
		' used for the Val36 entries.
		ch_GameStart1_1_Px = -2550
		ch_GameStart1_1_Py = -3550
		ch_GameStart1_1_Dx = 0
		ch_GameStart1_1_Dy = 0
		ch_Warning1_1_Px = -2550
		ch_Warning1_1_Py = -3550
		ch_Warning1_1_Dx = 0
		ch_Warning1_1_Dy = 0
		ch_GameClear1_1_Px = -2550
		ch_GameClear1_1_Py = -3550
		ch_GameClear1_1_Dx = 0
		ch_GameClear1_1_Dy = 0
		ch_GameOver1_1_Px = -2550
		ch_GameOver1_1_Py = -3550
		ch_GameOver1_1_Dx = 0
		ch_GameOver1_1_Dy = 0
		ch_StaffRoll1_1_Px = -2550
		ch_StaffRoll1_1_Py = -3550
		ch_StaffRoll1_1_Dx = 0
		ch_StaffRoll1_1_Dy = 0
		
	End Sub
End Class
