' Launches and tracks objects that fly from the point stored in entry 55 of ch_Teki1_1_Px and
' ch_Teki1_1_Py, in groups numbered 1_2 to 1_5, plus a reset for a sixth group, 1_6. Each group
' keeps its state in its own parallel arrays and its own step counter. Init clears the arrays and
' the counter. Set is called once per step and tells Put when to fill the next slot. Put places a
' slot beside the source and fixes its aim at the Jiki1_1 reference point. Move advances the
' active slots, frees any slot that has left the bounds, and sets ch_Jiki1_1_BonBon when an
' object's test point falls inside the Jiki1_1 box.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
    '-----------------------
    ' Initalize
    '-----------------------
	Public Sub InitTeki1_1_55_C_Val1_1_2()
		
		' Puts every slot from 0 to ch_Teki1_1_55_C_Val1_1_2_MAX at position zero and marks it
		' inactive, so Put will accept each index again.
		Dim i As Integer
		
		For i = 0 To ch_Teki1_1_55_C_Val1_1_2_MAX
			ch_Teki1_1_55_C_Val1_1_2_x(i) = 0
			ch_Teki1_1_55_C_Val1_1_2_y(i) = 0 
            ch_Teki1_1_55_C_Val1_1_2_dx(i) = 0
            ch_Teki1_1_55_C_Val1_1_2_dy(i) = 0
			ch_Teki1_1_55_C_Val1_1_2_dr(i) = 0
			ch_Teki1_1_55_C_Val1_1_2_drt(i) = 0
			ch_Teki1_1_55_C_Val1_1_2_dr2(i) = 0
			ch_Teki1_1_55_C_Val1_1_2_drt2(i) = 0
			ch_Teki1_1_55_C_Val1_1_2_acnt(i) = 0
			ch_Teki1_1_55_C_Val1_1_2_bonbon(i) = 0
			ch_Teki1_1_55_C_Val1_1_2_bonbon_cnt(i) = 0
			ch_Teki1_1_55_C_Val1_1_2_active(i) = 0
		Next 
		
		' Because the counter is reset here, the next Set call counts from 1, and slot 0 is placed
		' on the second Set call after Init.
		ch_Teki1_1_55_C_Val1_1_2_cnt = 0
		
	End Sub
	
    '-----------------------
    ' Put
    '-----------------------
	Public Sub PutTeki1_1_55_C_Val1_1_2(ByVal Kazu1 As Integer)
		
		' A slot that is still active is left alone, so a repeated Put for the same index does not
		' restart its path.
		If ch_Teki1_1_55_C_Val1_1_2_active(Kazu1) = 0 Then
			
			' The spawn point is the source entry shifted by 10 on both axes and then 150 to the
			' left. The other groups use +150, -185 and +185, which gives four launch points side
			' by side.
			ch_Teki1_1_55_C_Val1_1_2_x(Kazu1) = ch_Teki1_1_Px(55) + 10 - 150
			ch_Teki1_1_55_C_Val1_1_2_y(Kazu1) = ch_Teki1_1_Py(55) + 10
            ' Speed rises with m_Back_No. With m_Back_No = 0 each Move call advances 20 units, and
            ' with 3 it advances 23. Because dx and dy are equal, scaling does not bend the
            ' direction.
            ch_Teki1_1_55_C_Val1_1_2_dx(Kazu1) = 20 + m_Back_No
            ch_Teki1_1_55_C_Val1_1_2_dy(Kazu1) = 20 + m_Back_No
            ' The angle is computed once, at spawn, and points from the Jiki1_1 point (Px + 25, Py
            ' + 50) to the object point (x + 5, y + 5). For example, object point (105, 5) and
            ' Jiki1_1 point (25, 50) give Atan2(-45, 80). Move reverses this angle, so the unit
            ' step is about (-0.87, +0.49), and at speed 20 each Move call changes x by -17.4 and
            ' y by +9.8. The angle is never recomputed.
            ch_Teki1_1_55_C_Val1_1_2_dr(Kazu1) = System.Math.Atan2(ch_Teki1_1_55_C_Val1_1_2_y(Kazu1) + 5 - (ch_Jiki1_1_Py + 50), ch_Teki1_1_55_C_Val1_1_2_x(Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
            ch_Teki1_1_55_C_Val1_1_2_drt(Kazu1) = 0
			ch_Teki1_1_55_C_Val1_1_2_dr2(Kazu1) = 0
			ch_Teki1_1_55_C_Val1_1_2_drt2(Kazu1) = 0
			ch_Teki1_1_55_C_Val1_1_2_acnt(Kazu1) = 0
			' Setting the flag to 1 is what lets Move advance this slot, and it blocks further Put
			' calls for the index until the slot leaves the bounds.
			ch_Teki1_1_55_C_Val1_1_2_active(Kazu1) = 1
			
		End If
		
	End Sub
	
    '-----------------------
    ' Set
    '-----------------------
	Public Sub SetTeki1_1_55_C_Val1_1_2()
		
		' Each call adds 1 to the counter. The even counts from 2 to 26 place slots 0 to 12, one
		' slot every second call, thirteen slots in all, so the arrays must reach at least index
		' 12.
		ch_Teki1_1_55_C_Val1_1_2_cnt = ch_Teki1_1_55_C_Val1_1_2_cnt + 1
		
		If ch_Teki1_1_55_C_Val1_1_2_cnt = 2 Then
			Call PutTeki1_1_55_C_Val1_1_2(0)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_2_cnt = 4 Then
			Call PutTeki1_1_55_C_Val1_1_2(1)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_2_cnt = 6 Then
			Call PutTeki1_1_55_C_Val1_1_2(2)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_2_cnt = 8 Then
			Call PutTeki1_1_55_C_Val1_1_2(3)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_2_cnt = 10 Then
			Call PutTeki1_1_55_C_Val1_1_2(4)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_2_cnt = 12 Then
			Call PutTeki1_1_55_C_Val1_1_2(5)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_2_cnt = 14 Then
			Call PutTeki1_1_55_C_Val1_1_2(6)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_2_cnt = 16 Then
			Call PutTeki1_1_55_C_Val1_1_2(7)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_2_cnt = 18 Then
			Call PutTeki1_1_55_C_Val1_1_2(8)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_2_cnt = 20 Then
			Call PutTeki1_1_55_C_Val1_1_2(9)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_2_cnt = 22 Then
			Call PutTeki1_1_55_C_Val1_1_2(10)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_2_cnt = 24 Then
			Call PutTeki1_1_55_C_Val1_1_2(11)
		End If
		
		' Slot 12, placed at count 26, is the last one. Counts 27 to 579 place nothing, which
		' leaves a pause before the pattern repeats.
		If ch_Teki1_1_55_C_Val1_1_2_cnt = 26 Then
			Call PutTeki1_1_55_C_Val1_1_2(12)
		End If
		
		' At 580 (29 * 20) the counter wraps to 0, so the burst repeats every 580 calls. If a slot
		' from the previous burst is still active when its count comes round, Put skips it.
		If ch_Teki1_1_55_C_Val1_1_2_cnt >= 29 * 20 Then
			ch_Teki1_1_55_C_Val1_1_2_cnt = 0
		End If
		
	End Sub
	
    '-----------------------
    ' Move
    '-----------------------
	Public Sub MoveTeki1_1_55_C_Val1_1_2()
		
		Dim i As Integer
		
        ' Every index is visited. Only active slots move, but the bounds check and the hit test
        ' run for every slot, whether it is active or not.
        For i = 0 To ch_Teki1_1_55_C_Val1_1_2_MAX

            If ch_Teki1_1_55_C_Val1_1_2_active(i) = 1 Then

                ' Adding PI reverses the stored angle, which pointed from the Jiki1_1 point toward
                ' the object. The object therefore travels toward the point it was aimed at during
                ' Put and keeps going past it.
                ch_Teki1_1_55_C_Val1_1_2_x(i) = ch_Teki1_1_55_C_Val1_1_2_x(i) + ch_Teki1_1_55_C_Val1_1_2_dx(i) * System.Math.Cos(System.Math.PI + ch_Teki1_1_55_C_Val1_1_2_dr(i))
                ch_Teki1_1_55_C_Val1_1_2_y(i) = ch_Teki1_1_55_C_Val1_1_2_y(i) + ch_Teki1_1_55_C_Val1_1_2_dy(i) * System.Math.Sin(System.Math.PI + ch_Teki1_1_55_C_Val1_1_2_dr(i))

            End If

            ' The bounds are the screen plus a wide margin: x must stay strictly between -530 and
            ' m_Screen_Width + 530, and y strictly between -560 and m_Screen_Height + 560. Slots
            ' left at 0 by Init lie inside these bounds.
            If ch_Teki1_1_55_C_Val1_1_2_x(i) <= -530 Or ch_Teki1_1_55_C_Val1_1_2_x(i) >= m_Screen_Width + 30 + 500 Or ch_Teki1_1_55_C_Val1_1_2_y(i) <= -560 Or ch_Teki1_1_55_C_Val1_1_2_y(i) >= m_Screen_Height + 60 + 500 Then
                ' A slot that leaves the bounds is parked at Er5550 with zero speed and marked
                ' inactive, so the next Put for its index can reuse it.
                ch_Teki1_1_55_C_Val1_1_2_x(i) = Er5550
                ch_Teki1_1_55_C_Val1_1_2_y(i) = Er5550
                ch_Teki1_1_55_C_Val1_1_2_dx(i) = 0
                ch_Teki1_1_55_C_Val1_1_2_dy(i) = 0
                ch_Teki1_1_55_C_Val1_1_2_active(i) = 0
            End If

            ' The x > 0 guard keeps slots that Init left at zero out of the hit test. It also
            ' means an object with x at zero or below never registers a hit.
            If ch_Teki1_1_55_C_Val1_1_2_x(i) > 0 Then
                ' The test runs when ch_Jiki1_1_Active is 1 or ch_Jiki1_1_BonBon is still 0. VB's
                ' Or evaluates both sides, which is harmless here because both are plain reads.
                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                    ' Only the point (x + 5, y + 5) is tested, against a 50 by 100 box whose
                    ' corner is (ch_Jiki1_1_Px, ch_Jiki1_1_Py), and points on the edges count as
                    ' inside. For example, with the corner at (200, 300), the point (250, 400)
                    ' hits and (251, 400) misses.
                    If ch_Teki1_1_55_C_Val1_1_2_x(i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_55_C_Val1_1_2_x(i) + 5 <= ch_Jiki1_1_Px + 50 Then
                        If ch_Teki1_1_55_C_Val1_1_2_y(i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_55_C_Val1_1_2_y(i) + 5 <= ch_Jiki1_1_Py + 100 Then
                            ' A hit only sets the flag to 1. The object stays active and keeps
                            ' moving, and later slots in the same loop can set the flag again.
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If

        Next
		
	End Sub
    '-----------------------
    ' Initalize
    '-----------------------
	Public Sub InitTeki1_1_55_C_Val1_1_3()
		
		' Gives the 1_3 arrays and counter the same zero state as the first group.
		Dim i As Integer
		
		For i = 0 To ch_Teki1_1_55_C_Val1_1_3_MAX
			ch_Teki1_1_55_C_Val1_1_3_x(i) = 0
			ch_Teki1_1_55_C_Val1_1_3_y(i) = 0
        ch_Teki1_1_55_C_Val1_1_3_dx(i) = 0
        ch_Teki1_1_55_C_Val1_1_3_dy(i) = 0
			ch_Teki1_1_55_C_Val1_1_3_dr(i) = 0
			ch_Teki1_1_55_C_Val1_1_3_drt(i) = 0
			ch_Teki1_1_55_C_Val1_1_3_dr2(i) = 0
			ch_Teki1_1_55_C_Val1_1_3_drt2(i) = 0
			ch_Teki1_1_55_C_Val1_1_3_acnt(i) = 0
			ch_Teki1_1_55_C_Val1_1_3_bonbon(i) = 0
			ch_Teki1_1_55_C_Val1_1_3_bonbon_cnt(i) = 0
			ch_Teki1_1_55_C_Val1_1_3_active(i) = 0
		Next 
		
		ch_Teki1_1_55_C_Val1_1_3_cnt = 0
		
	End Sub
	
    '-----------------------
    ' Put
    '-----------------------
	Public Sub PutTeki1_1_55_C_Val1_1_3(ByVal Kazu1 As Integer)
		
		If ch_Teki1_1_55_C_Val1_1_3_active(Kazu1) = 0 Then
			
			' This group starts 150 to the right of the source, mirroring the first group's -150,
			' and uses the same speed rule.
			ch_Teki1_1_55_C_Val1_1_3_x(Kazu1) = ch_Teki1_1_Px(55) + 10 + 150
			ch_Teki1_1_55_C_Val1_1_3_y(Kazu1) = ch_Teki1_1_Py(55) + 10
        ch_Teki1_1_55_C_Val1_1_3_dx(Kazu1) = 20 + m_Back_No
        ch_Teki1_1_55_C_Val1_1_3_dy(Kazu1) = 20 + m_Back_No
            ' Each group aims from its own spawn point, so groups on opposite sides of the source
            ' converge on the same Jiki1_1 point from different angles.
            ch_Teki1_1_55_C_Val1_1_3_dr(Kazu1) = System.Math.Atan2(ch_Teki1_1_55_C_Val1_1_3_y(Kazu1) + 5 - (ch_Jiki1_1_Py + 50), ch_Teki1_1_55_C_Val1_1_3_x(Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
            ch_Teki1_1_55_C_Val1_1_3_drt(Kazu1) = 0
			ch_Teki1_1_55_C_Val1_1_3_dr2(Kazu1) = 0
			ch_Teki1_1_55_C_Val1_1_3_drt2(Kazu1) = 0
			ch_Teki1_1_55_C_Val1_1_3_acnt(Kazu1) = 0
			ch_Teki1_1_55_C_Val1_1_3_active(Kazu1) = 1
			
		End If
		
	End Sub
	
    '-----------------------
    ' Set
    '-----------------------
	Public Sub SetTeki1_1_55_C_Val1_1_3()
		
		' This group keeps its own counter, so its timing matches the first group only if both Set
		' methods are called equally often after the same Init.
		ch_Teki1_1_55_C_Val1_1_3_cnt = ch_Teki1_1_55_C_Val1_1_3_cnt + 1
		
		If ch_Teki1_1_55_C_Val1_1_3_cnt = 2 Then
			Call PutTeki1_1_55_C_Val1_1_3(0)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_3_cnt = 4 Then
			Call PutTeki1_1_55_C_Val1_1_3(1)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_3_cnt = 6 Then
			Call PutTeki1_1_55_C_Val1_1_3(2)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_3_cnt = 8 Then
			Call PutTeki1_1_55_C_Val1_1_3(3)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_3_cnt = 10 Then
			Call PutTeki1_1_55_C_Val1_1_3(4)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_3_cnt = 12 Then
			Call PutTeki1_1_55_C_Val1_1_3(5)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_3_cnt = 14 Then
			Call PutTeki1_1_55_C_Val1_1_3(6)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_3_cnt = 16 Then
			Call PutTeki1_1_55_C_Val1_1_3(7)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_3_cnt = 18 Then
			Call PutTeki1_1_55_C_Val1_1_3(8)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_3_cnt = 20 Then
			Call PutTeki1_1_55_C_Val1_1_3(9)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_3_cnt = 22 Then
			Call PutTeki1_1_55_C_Val1_1_3(10)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_3_cnt = 24 Then
			Call PutTeki1_1_55_C_Val1_1_3(11)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_3_cnt = 26 Then
			Call PutTeki1_1_55_C_Val1_1_3(12)
		End If
		
		' The wrap at 580 calls matches the first group, so groups initialised together repeat
		' their bursts together.
		If ch_Teki1_1_55_C_Val1_1_3_cnt >= 29 * 20 Then
			ch_Teki1_1_55_C_Val1_1_3_cnt = 0
		End If
		
	End Sub
	
    '-----------------------
    ' Move
    '-----------------------
	Public Sub MoveTeki1_1_55_C_Val1_1_3()
		
		Dim i As Integer
		
        For i = 0 To ch_Teki1_1_55_C_Val1_1_3_MAX

            If ch_Teki1_1_55_C_Val1_1_3_active(i) = 1 Then

                ' The stepping is a separate copy of the first group's code, so a change to the
                ' speed or direction rules has to be repeated in each group's Move.
                ch_Teki1_1_55_C_Val1_1_3_x(i) = ch_Teki1_1_55_C_Val1_1_3_x(i) + ch_Teki1_1_55_C_Val1_1_3_dx(i) * System.Math.Cos(System.Math.PI + ch_Teki1_1_55_C_Val1_1_3_dr(i))
                ch_Teki1_1_55_C_Val1_1_3_y(i) = ch_Teki1_1_55_C_Val1_1_3_y(i) + ch_Teki1_1_55_C_Val1_1_3_dy(i) * System.Math.Sin(System.Math.PI + ch_Teki1_1_55_C_Val1_1_3_dr(i))

            End If

            If ch_Teki1_1_55_C_Val1_1_3_x(i) <= -530 Or ch_Teki1_1_55_C_Val1_1_3_x(i) >= m_Screen_Width + 30 + 500 Or ch_Teki1_1_55_C_Val1_1_3_y(i) <= -560 Or ch_Teki1_1_55_C_Val1_1_3_y(i) >= m_Screen_Height + 60 + 500 Then
                ch_Teki1_1_55_C_Val1_1_3_x(i) = Er5550
                ch_Teki1_1_55_C_Val1_1_3_y(i) = Er5550
                ch_Teki1_1_55_C_Val1_1_3_dx(i) = 0
                ch_Teki1_1_55_C_Val1_1_3_dy(i) = 0
                ch_Teki1_1_55_C_Val1_1_3_active(i) = 0
            End If

            If ch_Teki1_1_55_C_Val1_1_3_x(i) > 0 Then
                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                    If ch_Teki1_1_55_C_Val1_1_3_x(i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_55_C_Val1_1_3_x(i) + 5 <= ch_Jiki1_1_Px + 50 Then
                        If ch_Teki1_1_55_C_Val1_1_3_y(i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_55_C_Val1_1_3_y(i) + 5 <= ch_Jiki1_1_Py + 100 Then
                            ' A hit from this group sets the same shared flag as every other
                            ' group, so the caller cannot tell which group caused it.
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If

        Next
		
	End Sub
    '-----------------------
    ' Initalize
    '-----------------------
	Public Sub InitTeki1_1_55_C_Val1_1_4()
		
		' Gives the 1_4 arrays and counter the same zero state.
		Dim i As Integer
		
		For i = 0 To ch_Teki1_1_55_C_Val1_1_4_MAX
			ch_Teki1_1_55_C_Val1_1_4_x(i) = 0
			ch_Teki1_1_55_C_Val1_1_4_y(i) = 0
        ch_Teki1_1_55_C_Val1_1_4_dx(i) = 0
        ch_Teki1_1_55_C_Val1_1_4_dy(i) = 0
			ch_Teki1_1_55_C_Val1_1_4_dr(i) = 0
			ch_Teki1_1_55_C_Val1_1_4_drt(i) = 0
			ch_Teki1_1_55_C_Val1_1_4_dr2(i) = 0
			ch_Teki1_1_55_C_Val1_1_4_drt2(i) = 0
			ch_Teki1_1_55_C_Val1_1_4_acnt(i) = 0
			ch_Teki1_1_55_C_Val1_1_4_bonbon(i) = 0
			ch_Teki1_1_55_C_Val1_1_4_bonbon_cnt(i) = 0
			ch_Teki1_1_55_C_Val1_1_4_active(i) = 0
		Next 
		
		ch_Teki1_1_55_C_Val1_1_4_cnt = 0
		
	End Sub
	
    '-----------------------
    ' Put
    '-----------------------
	Public Sub PutTeki1_1_55_C_Val1_1_4(ByVal Kazu1 As Integer)
		
		If ch_Teki1_1_55_C_Val1_1_4_active(Kazu1) = 0 Then
			
			' This is the outer left launch point. For example, with a source x of 400 the spawn x
			' is 400 + 10 - 185 = 225.
			ch_Teki1_1_55_C_Val1_1_4_x(Kazu1) = ch_Teki1_1_Px(55) + 10 - 185
			ch_Teki1_1_55_C_Val1_1_4_y(Kazu1) = ch_Teki1_1_Py(55) + 10
        ch_Teki1_1_55_C_Val1_1_4_dx(Kazu1) = 20 + m_Back_No
        ch_Teki1_1_55_C_Val1_1_4_dy(Kazu1) = 20 + m_Back_No
            ' The aim uses the same Jiki1_1 point as the inner groups, so this wider spawn gives a
            ' steeper convergence angle toward it.
            ch_Teki1_1_55_C_Val1_1_4_dr(Kazu1) = System.Math.Atan2(ch_Teki1_1_55_C_Val1_1_4_y(Kazu1) + 5 - (ch_Jiki1_1_Py + 50), ch_Teki1_1_55_C_Val1_1_4_x(Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
            ch_Teki1_1_55_C_Val1_1_4_drt(Kazu1) = 0
			ch_Teki1_1_55_C_Val1_1_4_dr2(Kazu1) = 0
			ch_Teki1_1_55_C_Val1_1_4_drt2(Kazu1) = 0
			ch_Teki1_1_55_C_Val1_1_4_acnt(Kazu1) = 0
			ch_Teki1_1_55_C_Val1_1_4_active(Kazu1) = 1
			
		End If
		
	End Sub
	
    '-----------------------
    ' Set
    '-----------------------
	Public Sub SetTeki1_1_55_C_Val1_1_4()
		
		ch_Teki1_1_55_C_Val1_1_4_cnt = ch_Teki1_1_55_C_Val1_1_4_cnt + 1
		
		If ch_Teki1_1_55_C_Val1_1_4_cnt = 2 Then
			Call PutTeki1_1_55_C_Val1_1_4(0)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_4_cnt = 4 Then
			Call PutTeki1_1_55_C_Val1_1_4(1)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_4_cnt = 6 Then
			Call PutTeki1_1_55_C_Val1_1_4(2)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_4_cnt = 8 Then
			Call PutTeki1_1_55_C_Val1_1_4(3)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_4_cnt = 10 Then
			Call PutTeki1_1_55_C_Val1_1_4(4)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_4_cnt = 12 Then
			Call PutTeki1_1_55_C_Val1_1_4(5)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_4_cnt = 14 Then
			Call PutTeki1_1_55_C_Val1_1_4(6)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_4_cnt = 16 Then
			Call PutTeki1_1_55_C_Val1_1_4(7)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_4_cnt = 18 Then
			Call PutTeki1_1_55_C_Val1_1_4(8)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_4_cnt = 20 Then
			Call PutTeki1_1_55_C_Val1_1_4(9)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_4_cnt = 22 Then
			Call PutTeki1_1_55_C_Val1_1_4(10)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_4_cnt = 24 Then
			Call PutTeki1_1_55_C_Val1_1_4(11)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_4_cnt = 26 Then
			Call PutTeki1_1_55_C_Val1_1_4(12)
		End If
		
		' After the wrap, count 2 comes round again and slot 0 is offered to Put once more.
		If ch_Teki1_1_55_C_Val1_1_4_cnt >= 29 * 20 Then
			ch_Teki1_1_55_C_Val1_1_4_cnt = 0
		End If
		
	End Sub
	
    '-----------------------
    ' Move
    '-----------------------
	Public Sub MoveTeki1_1_55_C_Val1_1_4()
		
		Dim i As Integer
		
        For i = 0 To ch_Teki1_1_55_C_Val1_1_4_MAX

            If ch_Teki1_1_55_C_Val1_1_4_active(i) = 1 Then

                ch_Teki1_1_55_C_Val1_1_4_x(i) = ch_Teki1_1_55_C_Val1_1_4_x(i) + ch_Teki1_1_55_C_Val1_1_4_dx(i) * System.Math.Cos(System.Math.PI + ch_Teki1_1_55_C_Val1_1_4_dr(i))
                ch_Teki1_1_55_C_Val1_1_4_y(i) = ch_Teki1_1_55_C_Val1_1_4_y(i) + ch_Teki1_1_55_C_Val1_1_4_dy(i) * System.Math.Sin(System.Math.PI + ch_Teki1_1_55_C_Val1_1_4_dr(i))

            End If

            ' The bounds and the parking rule are the same as in the other groups, so the margins
            ' have to change in every copy together.
            If ch_Teki1_1_55_C_Val1_1_4_x(i) <= -530 Or ch_Teki1_1_55_C_Val1_1_4_x(i) >= m_Screen_Width + 30 + 500 Or ch_Teki1_1_55_C_Val1_1_4_y(i) <= -560 Or ch_Teki1_1_55_C_Val1_1_4_y(i) >= m_Screen_Height + 60 + 500 Then
                ch_Teki1_1_55_C_Val1_1_4_x(i) = Er5550
                ch_Teki1_1_55_C_Val1_1_4_y(i) = Er5550
                ch_Teki1_1_55_C_Val1_1_4_dx(i) = 0
                ch_Teki1_1_55_C_Val1_1_4_dy(i) = 0
                ch_Teki1_1_55_C_Val1_1_4_active(i) = 0
            End If

            ' As in the other groups, the hit test sees slots that are inactive, and only the x >
            ' 0 guard filters them out.
            If ch_Teki1_1_55_C_Val1_1_4_x(i) > 0 Then
                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                    If ch_Teki1_1_55_C_Val1_1_4_x(i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_55_C_Val1_1_4_x(i) + 5 <= ch_Jiki1_1_Px + 50 Then
                        If ch_Teki1_1_55_C_Val1_1_4_y(i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_55_C_Val1_1_4_y(i) + 5 <= ch_Jiki1_1_Py + 100 Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If

        Next
		
	End Sub
    '-----------------------
    ' Initalize
    '-----------------------
	Public Sub InitTeki1_1_55_C_Val1_1_5()
		
		' Gives the 1_5 arrays and counter the same zero state.
		Dim i As Integer
		
		For i = 0 To ch_Teki1_1_55_C_Val1_1_5_MAX
			ch_Teki1_1_55_C_Val1_1_5_x(i) = 0
			ch_Teki1_1_55_C_Val1_1_5_y(i) = 0
        ch_Teki1_1_55_C_Val1_1_5_dx(i) = 0
        ch_Teki1_1_55_C_Val1_1_5_dy(i) = 0
			ch_Teki1_1_55_C_Val1_1_5_dr(i) = 0
			ch_Teki1_1_55_C_Val1_1_5_drt(i) = 0
			ch_Teki1_1_55_C_Val1_1_5_dr2(i) = 0
			ch_Teki1_1_55_C_Val1_1_5_drt2(i) = 0
			ch_Teki1_1_55_C_Val1_1_5_acnt(i) = 0
			ch_Teki1_1_55_C_Val1_1_5_bonbon(i) = 0
			ch_Teki1_1_55_C_Val1_1_5_bonbon_cnt(i) = 0
			ch_Teki1_1_55_C_Val1_1_5_active(i) = 0
		Next 
		
		ch_Teki1_1_55_C_Val1_1_5_cnt = 0
		
	End Sub
	
    '-----------------------
    ' Put
    '-----------------------
	Public Sub PutTeki1_1_55_C_Val1_1_5(ByVal Kazu1 As Integer)
		
		If ch_Teki1_1_55_C_Val1_1_5_active(Kazu1) = 0 Then
			
			' This is the outer right launch point, mirroring the fourth group's -185. For
			' example, a source x of 400 gives a spawn x of 595.
			ch_Teki1_1_55_C_Val1_1_5_x(Kazu1) = ch_Teki1_1_Px(55) + 10 + 185
			ch_Teki1_1_55_C_Val1_1_5_y(Kazu1) = ch_Teki1_1_Py(55) + 10
        ch_Teki1_1_55_C_Val1_1_5_dx(Kazu1) = 20 + m_Back_No
        ch_Teki1_1_55_C_Val1_1_5_dy(Kazu1) = 20 + m_Back_No
            ch_Teki1_1_55_C_Val1_1_5_dr(Kazu1) = System.Math.Atan2(ch_Teki1_1_55_C_Val1_1_5_y(Kazu1) + 5 - (ch_Jiki1_1_Py + 50), ch_Teki1_1_55_C_Val1_1_5_x(Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
            ch_Teki1_1_55_C_Val1_1_5_drt(Kazu1) = 0
			ch_Teki1_1_55_C_Val1_1_5_dr2(Kazu1) = 0
			ch_Teki1_1_55_C_Val1_1_5_drt2(Kazu1) = 0
			ch_Teki1_1_55_C_Val1_1_5_acnt(Kazu1) = 0
			ch_Teki1_1_55_C_Val1_1_5_active(Kazu1) = 1
			
		End If
		
	End Sub
	
    '-----------------------
    ' Set
    '-----------------------
	Public Sub SetTeki1_1_55_C_Val1_1_5()
		
		ch_Teki1_1_55_C_Val1_1_5_cnt = ch_Teki1_1_55_C_Val1_1_5_cnt + 1
		
		' Placement timing is the same as in the other groups: count 2 places slot 0 and count 26
		' places slot 12.
		If ch_Teki1_1_55_C_Val1_1_5_cnt = 2 Then
			Call PutTeki1_1_55_C_Val1_1_5(0)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_5_cnt = 4 Then
			Call PutTeki1_1_55_C_Val1_1_5(1)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_5_cnt = 6 Then
			Call PutTeki1_1_55_C_Val1_1_5(2)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_5_cnt = 8 Then
			Call PutTeki1_1_55_C_Val1_1_5(3)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_5_cnt = 10 Then
			Call PutTeki1_1_55_C_Val1_1_5(4)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_5_cnt = 12 Then
			Call PutTeki1_1_55_C_Val1_1_5(5)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_5_cnt = 14 Then
			Call PutTeki1_1_55_C_Val1_1_5(6)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_5_cnt = 16 Then
			Call PutTeki1_1_55_C_Val1_1_5(7)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_5_cnt = 18 Then
			Call PutTeki1_1_55_C_Val1_1_5(8)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_5_cnt = 20 Then
			Call PutTeki1_1_55_C_Val1_1_5(9)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_5_cnt = 22 Then
			Call PutTeki1_1_55_C_Val1_1_5(10)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_5_cnt = 24 Then
			Call PutTeki1_1_55_C_Val1_1_5(11)
		End If
		
		If ch_Teki1_1_55_C_Val1_1_5_cnt = 26 Then
			Call PutTeki1_1_55_C_Val1_1_5(12)
		End If
		
		' The counter wraps at 580, like the other groups.
		If ch_Teki1_1_55_C_Val1_1_5_cnt >= 29 * 20 Then
			ch_Teki1_1_55_C_Val1_1_5_cnt = 0
		End If
		
	End Sub
	
    '-----------------------
    ' Move
    '-----------------------
	Public Sub MoveTeki1_1_55_C_Val1_1_5()
		
		Dim i As Integer
		
        For i = 0 To ch_Teki1_1_55_C_Val1_1_5_MAX

            If ch_Teki1_1_55_C_Val1_1_5_active(i) = 1 Then

                ch_Teki1_1_55_C_Val1_1_5_x(i) = ch_Teki1_1_55_C_Val1_1_5_x(i) + ch_Teki1_1_55_C_Val1_1_5_dx(i) * System.Math.Cos(System.Math.PI + ch_Teki1_1_55_C_Val1_1_5_dr(i))
                ch_Teki1_1_55_C_Val1_1_5_y(i) = ch_Teki1_1_55_C_Val1_1_5_y(i) + ch_Teki1_1_55_C_Val1_1_5_dy(i) * System.Math.Sin(System.Math.PI + ch_Teki1_1_55_C_Val1_1_5_dr(i))

            End If

            ' The bounds check runs after the step, so a slot that crosses a limit on this call is
            ' freed in the same call.
            If ch_Teki1_1_55_C_Val1_1_5_x(i) <= -530 Or ch_Teki1_1_55_C_Val1_1_5_x(i) >= m_Screen_Width + 30 + 500 Or ch_Teki1_1_55_C_Val1_1_5_y(i) <= -560 Or ch_Teki1_1_55_C_Val1_1_5_y(i) >= m_Screen_Height + 60 + 500 Then
                ch_Teki1_1_55_C_Val1_1_5_x(i) = Er5550
                ch_Teki1_1_55_C_Val1_1_5_y(i) = Er5550
                ch_Teki1_1_55_C_Val1_1_5_dx(i) = 0
                ch_Teki1_1_55_C_Val1_1_5_dy(i) = 0
                ch_Teki1_1_55_C_Val1_1_5_active(i) = 0
            End If

            ' Because the step and the bounds check come first, a slot freed above is tested at
            ' its parked position, not where it left the bounds.
            If ch_Teki1_1_55_C_Val1_1_5_x(i) > 0 Then
                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                    If ch_Teki1_1_55_C_Val1_1_5_x(i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_55_C_Val1_1_5_x(i) + 5 <= ch_Jiki1_1_Px + 50 Then
                        If ch_Teki1_1_55_C_Val1_1_5_y(i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_55_C_Val1_1_5_y(i) + 5 <= ch_Jiki1_1_Py + 100 Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If

        Next
		
	End Sub
    '-----------------------
    ' Initalize
    '-----------------------
	Public Sub InitTeki1_1_55_C_Val1_1_6()
		
		' Gives the sixth group's arrays the same zero state as the other groups, from 0 to
		' ch_Teki1_1_55_C_Val1_1_6_MAX.
		Dim i As Integer
		
		For i = 0 To ch_Teki1_1_55_C_Val1_1_6_MAX
			ch_Teki1_1_55_C_Val1_1_6_x(i) = 0
			ch_Teki1_1_55_C_Val1_1_6_y(i) = 0
        ch_Teki1_1_55_C_Val1_1_6_dx(i) = 0
        ch_Teki1_1_55_C_Val1_1_6_dy(i) = 0
			ch_Teki1_1_55_C_Val1_1_6_dr(i) = 0
			ch_Teki1_1_55_C_Val1_1_6_drt(i) = 0
			ch_Teki1_1_55_C_Val1_1_6_dr2(i) = 0
			ch_Teki1_1_55_C_Val1_1_6_drt2(i) = 0
			ch_Teki1_1_55_C_Val1_1_6_acnt(i) = 0
			ch_Teki1_1_55_C_Val1_1_6_bonbon(i) = 0
			ch_Teki1_1_55_C_Val1_1_6_bonbon_cnt(i) = 0
			ch_Teki1_1_55_C_Val1_1_6_active(i) = 0
		Next 
		
		' Clearing this counter restarts the sixth group's step count from 1.
		ch_Teki1_1_55_C_Val1_1_6_cnt = 0
		
	End Sub
	
End Class
