' Runs the per-call spawn, movement and hit logic for three shot patterns launched from Teki entry
' 55, and for the items and coins released by Teki entries, all held in parallel arrays on the
' form. Each shot pattern has a Set method that counts its own calls and spawns on fixed counts,
' and a Move method that advances active slots, frees slots past a screen margin and sets
' ch_Jiki1_1_BonBon to 1 when a shot overlaps the ship. Init methods park every slot and reset the
' counters. Items and coins spawn when a Teki entry's ch_Teki1_1_BonBon_Cnt hits a set value,
' fall, home on the ship and, once touched, run a 20-call pickup count before adding to the score.
Option Strict Off
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Each call adds 1 to the counter, and reaching 80 resets it to 0, so the next call makes it 1
    ''' and a cycle is 80 calls long. Within a cycle the even counts 2 through 14 call
    ''' PutTeki1_1_55_E_Val1_2_4 with slots 0 to 6, one slot per count, so seven shots go out two
    ''' calls apart and the rest of the cycle fires nothing.
    ''' </summary>
    Public Sub SetTeki1_1_55_E_Val1_2_4()
        ch_Teki1_1_55_E_Val1_2_4_cnt += 1
        If ch_Teki1_1_55_E_Val1_2_4_cnt = 2 Then
            PutTeki1_1_55_E_Val1_2_4(0)
        End If
        If ch_Teki1_1_55_E_Val1_2_4_cnt = 4 Then
            PutTeki1_1_55_E_Val1_2_4(1)
        End If
        If ch_Teki1_1_55_E_Val1_2_4_cnt = 6 Then
            PutTeki1_1_55_E_Val1_2_4(2)
        End If
        If ch_Teki1_1_55_E_Val1_2_4_cnt = 8 Then
            PutTeki1_1_55_E_Val1_2_4(3)
        End If
        If ch_Teki1_1_55_E_Val1_2_4_cnt = 10 Then
            PutTeki1_1_55_E_Val1_2_4(4)
        End If
        If ch_Teki1_1_55_E_Val1_2_4_cnt = 12 Then
            PutTeki1_1_55_E_Val1_2_4(5)
        End If
        If ch_Teki1_1_55_E_Val1_2_4_cnt = 14 Then
            PutTeki1_1_55_E_Val1_2_4(6)
        End If
        If ch_Teki1_1_55_E_Val1_2_4_cnt >= 80 Then ch_Teki1_1_55_E_Val1_2_4_cnt = 0
    End Sub
    ''' <summary>
    ''' The loop visits every slot up to ch_Teki1_1_55_E_Val1_2_4_MAX, active or not; only active
    ''' slots move, but the margin and hit tests run for all.
    ''' </summary>
    Public Sub MoveTeki1_1_55_E_Val1_2_4()
        Dim Kazu0 As Integer
        For Kazu0 = 0 To ch_Teki1_1_55_E_Val1_2_4_MAX
            If ch_Teki1_1_55_E_Val1_2_4_active(Kazu0) = 1 Then
                ' The heading is 200 degrees plus the slot's offset dr in radians. With dr = 0 and
                ' dx = dy = 10, the cosine term is about -9.40 and the sine term about -3.42, so
                ' CInt moves the shot 9 left and 3 up per call; CInt rounds halves to even, so
                ' very small steps become 0.
                ch_Teki1_1_55_E_Val1_2_4_x(Kazu0) += CInt(ch_Teki1_1_55_E_Val1_2_4_dx(Kazu0) * Math.Cos(200 * Math.PI / 180 + ch_Teki1_1_55_E_Val1_2_4_dr(Kazu0)))
                ch_Teki1_1_55_E_Val1_2_4_y(Kazu0) += CInt(ch_Teki1_1_55_E_Val1_2_4_dy(Kazu0) * Math.Sin(200 * Math.PI / 180 + ch_Teki1_1_55_E_Val1_2_4_dr(Kazu0)))
            End If
            ' The margin is 30 beyond the left and right edges and 60 beyond the top and bottom.
            ' Crossing it parks the slot and clears its speeds and active flag, which lets a later
            ' spawn reuse it.
            If ch_Teki1_1_55_E_Val1_2_4_x(Kazu0) <= -30 Or ch_Teki1_1_55_E_Val1_2_4_x(Kazu0) >= m_Screen_Width + 30 Or ch_Teki1_1_55_E_Val1_2_4_y(Kazu0) <= -60 Or ch_Teki1_1_55_E_Val1_2_4_y(Kazu0) >= m_Screen_Height + 60 Then
                ch_Teki1_1_55_E_Val1_2_4_x(Kazu0) = Er5550
                ch_Teki1_1_55_E_Val1_2_4_y(Kazu0) = Er5550
                ch_Teki1_1_55_E_Val1_2_4_dx(Kazu0) = 0
                ch_Teki1_1_55_E_Val1_2_4_dy(Kazu0) = 0
                ch_Teki1_1_55_E_Val1_2_4_active(Kazu0) = 0
            End If
            If ch_Teki1_1_55_E_Val1_2_4_x(Kazu0) > 0 Then
                ' A hit counts while the ship is active or not yet flagged; VB Or evaluates both
                ' sides.
                If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                    ' The shot's point (x+5, y+5) must fall inside the 50 by 100 box whose
                    ' top-left is (Px, Py), with both ends inclusive.
                    If ch_Teki1_1_55_E_Val1_2_4_x(Kazu0) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_55_E_Val1_2_4_x(Kazu0) + 5 <= ch_Jiki1_1_Px + 50 Then
                        If ch_Teki1_1_55_E_Val1_2_4_y(Kazu0) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_55_E_Val1_2_4_y(Kazu0) + 5 <= ch_Jiki1_1_Py + 100 Then
                            ch_Jiki1_1_BonBon = 1
                        End If
                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Clears rows 0 to MAX across all 37 direction columns, then zeroes the counter so the next
    ''' Set call starts its cycle at count 1.
    ''' </summary>
    Public Sub InitTeki1_1_55_Val36e_1_1_1()
        Dim Kazu0 As Integer
        Dim Kazu1 As Integer
        For Kazu0 = 0 To ch_Teki1_1_55_Val36e_1_1_1_MAX
            For Kazu1 = 0 To 36
                ch_Teki1_1_55_Val36e_1_1_1_x(Kazu0, Kazu1) = Er5550
                ch_Teki1_1_55_Val36e_1_1_1_y(Kazu0, Kazu1) = Er5550
                ch_Teki1_1_55_Val36e_1_1_1_dx(Kazu0, Kazu1) = 0
                ch_Teki1_1_55_Val36e_1_1_1_dy(Kazu0, Kazu1) = 0
                ch_Teki1_1_55_Val36e_1_1_1_active(Kazu0, Kazu1) = 0
            Next
        Next
        ch_Teki1_1_55_Val36e_1_1_1_cnt = 0
    End Sub
    ''' <summary>
    ''' Fills row Kazu0, direction Kazu1, only when that slot is free, so a shot still in flight is
    ''' not restarted. The start point is (Px(55) - 50, Py(55) + 10), because +10 - 10 - 50 nets to
    ''' -50, and both speeds are 14.
    ''' </summary>
    Public Sub PutTeki1_1_55_Val36e_1_1_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_55_Val36e_1_1_1_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_55_Val36e_1_1_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(55) + 10 - 10 - 50
            ch_Teki1_1_55_Val36e_1_1_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(55) + 10
            ch_Teki1_1_55_Val36e_1_1_1_dx(Kazu0, Kazu1) = 14
            ch_Teki1_1_55_Val36e_1_1_1_dy(Kazu0, Kazu1) = 14
            ch_Teki1_1_55_Val36e_1_1_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Each cycle spans 314 calls. At counts 2, 4, 6 and 8 it fills rows 0 to 3 with a full ring of
    ''' 37 shots, so the arrays need at least four rows. A row whose earlier shots are still active
    ''' keeps them, and only its free slots restart.
    ''' </summary>
    Public Sub SetTeki1_1_55_Val36e_1_1_1()
        Dim Kazu As Integer
        ch_Teki1_1_55_Val36e_1_1_1_cnt += 1
        If ch_Teki1_1_55_Val36e_1_1_1_cnt = 2 Then
            For Kazu = 0 To 36
                PutTeki1_1_55_Val36e_1_1_1(0, Kazu)
            Next
        End If
        If ch_Teki1_1_55_Val36e_1_1_1_cnt = 4 Then
            For Kazu = 0 To 36
                PutTeki1_1_55_Val36e_1_1_1(1, Kazu)
            Next
        End If
        If ch_Teki1_1_55_Val36e_1_1_1_cnt = 6 Then
            For Kazu = 0 To 36
                PutTeki1_1_55_Val36e_1_1_1(2, Kazu)
            Next
        End If
        If ch_Teki1_1_55_Val36e_1_1_1_cnt = 8 Then
            For Kazu = 0 To 36
                PutTeki1_1_55_Val36e_1_1_1(3, Kazu)
            Next
        End If
        If ch_Teki1_1_55_Val36e_1_1_1_cnt >= 314 Then ch_Teki1_1_55_Val36e_1_1_1_cnt = 0
    End Sub
    Public Sub MoveTeki1_1_55_Val36e_1_1_1()
        Dim Kazu0 As Integer
        Dim Kazu1 As Integer
        For Kazu0 = 0 To ch_Teki1_1_55_Val36e_1_1_1_MAX
            For Kazu1 = 0 To 36
                If ch_Teki1_1_55_Val36e_1_1_1_active(Kazu0, Kazu1) = 1 Then
                    ' Column Kazu1 fixes the heading at 10 * Kazu1 degrees, from 0 to 360. Because
                    ' x is decreased by the cosine term, the ring is mirrored left to right:
                    ' column 0 moves 14 left per call, column 18 moves 14 right, column 9 gets
                    ' CInt of a tiny cosine, 0, in x and 14 down in y, and column 27 moves 14 up.
                    ch_Teki1_1_55_Val36e_1_1_1_x(Kazu0, Kazu1) -= CInt(ch_Teki1_1_55_Val36e_1_1_1_dx(Kazu0, Kazu1) * Math.Cos(10 * Kazu1 * Math.PI / 180))
                    ch_Teki1_1_55_Val36e_1_1_1_y(Kazu0, Kazu1) += CInt(ch_Teki1_1_55_Val36e_1_1_1_dy(Kazu0, Kazu1) * Math.Sin(10 * Kazu1 * Math.PI / 180))
                End If
                ' The margin here is 1030 beyond each screen edge, so shots travel far off screen
                ' before their slot is freed. The parked x of -2550 fails the x > 0 test below, so
                ' a freed slot registers no hit.
                If ch_Teki1_1_55_Val36e_1_1_1_x(Kazu0, Kazu1) <= -30 - 1000 Or ch_Teki1_1_55_Val36e_1_1_1_x(Kazu0, Kazu1) >= m_Screen_Width + 30 + 1000 Or ch_Teki1_1_55_Val36e_1_1_1_y(Kazu0, Kazu1) <= -30 - 1000 Or ch_Teki1_1_55_Val36e_1_1_1_y(Kazu0, Kazu1) >= m_Screen_Height + 30 + 1000 Then
                    ch_Teki1_1_55_Val36e_1_1_1_x(Kazu0, Kazu1) = -2550
                    ch_Teki1_1_55_Val36e_1_1_1_y(Kazu0, Kazu1) = -3550
                    ch_Teki1_1_55_Val36e_1_1_1_dx(Kazu0, Kazu1) = 0
                    ch_Teki1_1_55_Val36e_1_1_1_dy(Kazu0, Kazu1) = 0
                    ch_Teki1_1_55_Val36e_1_1_1_active(Kazu0, Kazu1) = 0
                End If
                If ch_Teki1_1_55_Val36e_1_1_1_x(Kazu0, Kazu1) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' This test measures from the ship's top-left: x - Px must be 10 to 30 and
                        ' y - Py must be 10 to 90, inclusive. For example, a shot at (Px + 20, Py
                        ' + 50) hits, while one at (Px + 5, Py + 50) does not.
                        If 10 <= ch_Teki1_1_55_Val36e_1_1_1_x(Kazu0, Kazu1) - ch_Jiki1_1_Px And ch_Teki1_1_55_Val36e_1_1_1_x(Kazu0, Kazu1) - ch_Jiki1_1_Px <= 30 Then
                            If 10 <= ch_Teki1_1_55_Val36e_1_1_1_y(Kazu0, Kazu1) - ch_Jiki1_1_Py And ch_Teki1_1_55_Val36e_1_1_1_y(Kazu0, Kazu1) - ch_Jiki1_1_Py <= 90 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub
    Public Sub InitTeki1_1_55_Val36e_1_1_2()
        Dim Kazu0 As Integer
        Dim Kazu1 As Integer
        For Kazu0 = 0 To ch_Teki1_1_55_Val36e_1_1_2_MAX
            For Kazu1 = 0 To 36
                ch_Teki1_1_55_Val36e_1_1_2_x(Kazu0, Kazu1) = Er5550
                ch_Teki1_1_55_Val36e_1_1_2_y(Kazu0, Kazu1) = Er5550
                ch_Teki1_1_55_Val36e_1_1_2_dx(Kazu0, Kazu1) = 0
                ch_Teki1_1_55_Val36e_1_1_2_dy(Kazu0, Kazu1) = 0
                ch_Teki1_1_55_Val36e_1_1_2_active(Kazu0, Kazu1) = 0
            Next
        Next
        ch_Teki1_1_55_Val36e_1_1_2_cnt = 0
    End Sub
    ''' <summary>
    ''' Works like PutTeki1_1_55_Val36e_1_1_1, except this ring starts at Px(55) + 70, which is 120
    ''' to the right of the other ring's start, with the same y.
    ''' </summary>
    Public Sub PutTeki1_1_55_Val36e_1_1_2(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_55_Val36e_1_1_2_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_55_Val36e_1_1_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(55) + 10 + 60
            ch_Teki1_1_55_Val36e_1_1_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(55) + 10
            ch_Teki1_1_55_Val36e_1_1_2_dx(Kazu0, Kazu1) = 14
            ch_Teki1_1_55_Val36e_1_1_2_dy(Kazu0, Kazu1) = 14
            ch_Teki1_1_55_Val36e_1_1_2_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' It keeps its own counter, so its volleys coincide with the _1_1_1 ring only when both
    ''' counters were reset together and both Set methods are called the same number of times.
    ''' </summary>
    Public Sub SetTeki1_1_55_Val36e_1_1_2()
        Dim Kazu As Integer
        ch_Teki1_1_55_Val36e_1_1_2_cnt += 1
        If ch_Teki1_1_55_Val36e_1_1_2_cnt = 2 Then
            For Kazu = 0 To 36
                PutTeki1_1_55_Val36e_1_1_2(0, Kazu)
            Next
        End If
        If ch_Teki1_1_55_Val36e_1_1_2_cnt = 4 Then
            For Kazu = 0 To 36
                PutTeki1_1_55_Val36e_1_1_2(1, Kazu)
            Next
        End If
        If ch_Teki1_1_55_Val36e_1_1_2_cnt = 6 Then
            For Kazu = 0 To 36
                PutTeki1_1_55_Val36e_1_1_2(2, Kazu)
            Next
        End If
        If ch_Teki1_1_55_Val36e_1_1_2_cnt = 8 Then
            For Kazu = 0 To 36
                PutTeki1_1_55_Val36e_1_1_2(3, Kazu)
            Next
        End If
        If ch_Teki1_1_55_Val36e_1_1_2_cnt >= 314 Then ch_Teki1_1_55_Val36e_1_1_2_cnt = 0
    End Sub
    ''' <summary>
    ''' Applies the same motion, 1030 margin, parking and hit box as MoveTeki1_1_55_Val36e_1_1_1,
    ''' but to the _1_1_2 arrays.
    ''' </summary>
    Public Sub MoveTeki1_1_55_Val36e_1_1_2()
        Dim Kazu0 As Integer
        Dim Kazu1 As Integer
        For Kazu0 = 0 To ch_Teki1_1_55_Val36e_1_1_2_MAX
            For Kazu1 = 0 To 36
                If ch_Teki1_1_55_Val36e_1_1_2_active(Kazu0, Kazu1) = 1 Then
                    ch_Teki1_1_55_Val36e_1_1_2_x(Kazu0, Kazu1) -= CInt(ch_Teki1_1_55_Val36e_1_1_2_dx(Kazu0, Kazu1) * Math.Cos(10 * Kazu1 * Math.PI / 180))
                    ch_Teki1_1_55_Val36e_1_1_2_y(Kazu0, Kazu1) += CInt(ch_Teki1_1_55_Val36e_1_1_2_dy(Kazu0, Kazu1) * Math.Sin(10 * Kazu1 * Math.PI / 180))
                End If
                If ch_Teki1_1_55_Val36e_1_1_2_x(Kazu0, Kazu1) <= -30 - 1000 Or ch_Teki1_1_55_Val36e_1_1_2_x(Kazu0, Kazu1) >= m_Screen_Width + 30 + 1000 Or ch_Teki1_1_55_Val36e_1_1_2_y(Kazu0, Kazu1) <= -30 - 1000 Or ch_Teki1_1_55_Val36e_1_1_2_y(Kazu0, Kazu1) >= m_Screen_Height + 30 + 1000 Then
                    ch_Teki1_1_55_Val36e_1_1_2_x(Kazu0, Kazu1) = -2550
                    ch_Teki1_1_55_Val36e_1_1_2_y(Kazu0, Kazu1) = -3550
                    ch_Teki1_1_55_Val36e_1_1_2_dx(Kazu0, Kazu1) = 0
                    ch_Teki1_1_55_Val36e_1_1_2_dy(Kazu0, Kazu1) = 0
                    ch_Teki1_1_55_Val36e_1_1_2_active(Kazu0, Kazu1) = 0
                End If
                If ch_Teki1_1_55_Val36e_1_1_2_x(Kazu0, Kazu1) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If 10 <= ch_Teki1_1_55_Val36e_1_1_2_x(Kazu0, Kazu1) - ch_Jiki1_1_Px And ch_Teki1_1_55_Val36e_1_1_2_x(Kazu0, Kazu1) - ch_Jiki1_1_Px <= 30 Then
                            If 10 <= ch_Teki1_1_55_Val36e_1_1_2_y(Kazu0, Kazu1) - ch_Jiki1_1_Py And ch_Teki1_1_55_Val36e_1_1_2_y(Kazu0, Kazu1) - ch_Jiki1_1_Py <= 90 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Kazu0 and Kazu1 are not declared in this method or in the three below it, so these loops run
    ''' on counters declared outside the method and shared with any other code that uses them. The
    ''' grid has one row per Teki entry and ch_Item1_1_MAX + 1 slots per row.
    ''' </summary>
    Public Sub InitItem1_1()
        For Kazu0 = 0 To ch_Teki1_1_MAX
            For Kazu1 = 0 To ch_Item1_1_MAX
                ch_Item1_1_x(Kazu0, Kazu1) = Er5550
                ch_Item1_1_y(Kazu0, Kazu1) = 5550
                ch_Item1_1_dx(Kazu0, Kazu1) = 0
                ch_Item1_1_dy(Kazu0, Kazu1) = 0
                ch_Item1_1_cnt1_1(Kazu0, Kazu1) = 0
                ch_Item1_1_cn1_1(Kazu0, Kazu1) = 0
                ch_Item1_1_dr1_1(Kazu0, Kazu1) = 0
                ch_Item1_1_Active(Kazu0, Kazu1) = 0
                ch_Item1_1_Active2(Kazu0, Kazu1) = 0
            Next
        Next
    End Sub
    ''' <summary>
    ''' Each call spawns, moves, collects and frees items across every Teki row.
    ''' </summary>
    Public Sub MoveItem1_1()
        For Kazu0 = 0 To ch_Teki1_1_MAX
            For Kazu1 = 0 To ch_Item1_1_MAX
                ' While a row's ch_Teki1_1_BonBon_Cnt equals 18, every inactive slot in that row
                ' spawns at (Px - 1, Py + 7) in the same call, so all free slots of the row start
                ' together. If the count stays at 18 over several calls, slots freed in between
                ' spawn again.
                If (ch_Item1_1_Active(Kazu0, Kazu1) = 0) And ch_Teki1_1_BonBon_Cnt(Kazu0) = 18 Then
                    ch_Item1_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-1)
                    ch_Item1_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 7
                    ch_Item1_1_dx(Kazu0, Kazu1) = 0
                    ch_Item1_1_dy(Kazu0, Kazu1) = 5 + 1
                    ch_Item1_1_cnt1_1(Kazu0, Kazu1) = 0
                    ch_Item1_1_cn1_1(Kazu0, Kazu1) = 0
                    ch_Item1_1_dr1_1(Kazu0, Kazu1) = 0
                    ch_Item1_1_Active2(Kazu0, Kazu1) = 0
                    ch_Item1_1_Active(Kazu0, Kazu1) = 1
                End If
                If ch_Item1_1_Active(Kazu0, Kazu1) = 1 Then
                    ' Below m_Screen_Height - 400 the item homes on the ship. The angle points from the
                    ' ship's centre (Px+25, Py+50) to the item's centre (x+16, y+8). Speed -8
                    ' therefore moves the item toward the ship.
                    If ch_Item1_1_y(Kazu0, Kazu1) >= m_Screen_Height - 400 Then
                        ch_Item1_1_dx(Kazu0, Kazu1) = -5 - 1 - 1 - 1
                        ch_Item1_1_dy(Kazu0, Kazu1) = -5 - 1 - 1 - 1
                        ch_Item1_1_dr1_1(Kazu0, Kazu1) = Math.Atan2(ch_Item1_1_y(Kazu0, Kazu1) + 8 - (ch_Jiki1_1_Py + 50), ch_Item1_1_x(Kazu0, Kazu1) + 16 - (ch_Jiki1_1_Px + 25))
                        ch_Item1_1_x(Kazu0, Kazu1) = ch_Item1_1_x(Kazu0, Kazu1) + ch_Item1_1_dx(Kazu0, Kazu1) * Math.Cos(ch_Item1_1_dr1_1(Kazu0, Kazu1))
                        ch_Item1_1_y(Kazu0, Kazu1) = ch_Item1_1_y(Kazu0, Kazu1) + ch_Item1_1_dy(Kazu0, Kazu1) * Math.Sin(ch_Item1_1_dr1_1(Kazu0, Kazu1))
                    Else
                        ' Above the homing line the item falls straight down 6 per call with no
                        ' sideways drift.
                        ch_Item1_1_dx(Kazu0, Kazu1) = 0
                        ch_Item1_1_dy(Kazu0, Kazu1) = 1 + 2 + 3
                        ch_Item1_1_x(Kazu0, Kazu1) += ch_Item1_1_dx(Kazu0, Kazu1)
                        ch_Item1_1_y(Kazu0, Kazu1) += ch_Item1_1_dy(Kazu0, Kazu1)
                    End If
                End If
                ' Runs once the box test below has set Active2 to 1 on an earlier call. cnt1_1
                ' climbs by 1 per call. cn1_1 rises by 2 over counts 1 to 10, reaching 20, and
                ' then falls by 4 over counts 11 to 20, ending at -20.
                If ch_Item1_1_Active2(Kazu0, Kazu1) = 1 Then
                    ch_Item1_1_dx(Kazu0, Kazu1) = 0
                    ch_Item1_1_dy(Kazu0, Kazu1) = 0
                    If ch_Item1_1_cnt1_1(Kazu0, Kazu1) >= 0 And ch_Item1_1_cnt1_1(Kazu0, Kazu1) <= 20 Then ch_Item1_1_cnt1_1(Kazu0, Kazu1) += 1
                    If ch_Item1_1_cnt1_1(Kazu0, Kazu1) >= 1 And ch_Item1_1_cnt1_1(Kazu0, Kazu1) <= 10 Then ch_Item1_1_cn1_1(Kazu0, Kazu1) += 2
                    If ch_Item1_1_cnt1_1(Kazu0, Kazu1) >= 11 And ch_Item1_1_cnt1_1(Kazu0, Kazu1) <= 20 Then ch_Item1_1_cn1_1(Kazu0, Kazu1) -= 2 + 2
                    ' Count 20 comes on the 20th call of the sequence. cnt1_1 is then set to 21
                    ' and Active2 to 2, so this block stops running; the item tally and the score
                    ' (+24) are added once per pickup. Active stays 1.
                    If ch_Item1_1_cnt1_1(Kazu0, Kazu1) >= 20 Then
                        ch_Item1_1_cnt1_1(Kazu0, Kazu1) = 20 + 1
                        ch_Item1_1_x(Kazu0, Kazu1) = Er5550
                        ch_Item1_1_y(Kazu0, Kazu1) = 5550
                        ch_Item1_1_Active2(Kazu0, Kazu1) = 2
                        m_Itemusuu += 1
                        m_Score += 20 + 4
                    End If
                End If
                ' This test runs for every slot, active or not. It checks the item centre (x+16,
                ' y+8) against a box from Px to Px + 50 across and from Py - 20 to Py + 100 down,
                ' which reaches 20 above the ship's top edge.
                If ch_Item1_1_x(Kazu0, Kazu1) + 16 >= ch_Jiki1_1_Px And ch_Item1_1_x(Kazu0, Kazu1) + 16 <= ch_Jiki1_1_Px + 50 Then
                    If ch_Item1_1_y(Kazu0, Kazu1) + 8 >= ch_Jiki1_1_Py - 20 And ch_Item1_1_y(Kazu0, Kazu1) + 8 <= ch_Jiki1_1_Py + 100 Then
                        ch_Item1_1_Active2(Kazu0, Kazu1) = 1
                    End If
                End If
                ' Leaving past m_Screen_Height + 100 frees the slot.
                If ch_Item1_1_y(Kazu0, Kazu1) >= m_Screen_Height + 100 Then
                    ' Active2 and dr1_1 are not reset here; the spawn branch clears both before
                    ' the slot is reused.
                    ch_Item1_1_x(Kazu0, Kazu1) = Er5550
                    ch_Item1_1_y(Kazu0, Kazu1) = 5550
                    ch_Item1_1_dx(Kazu0, Kazu1) = 0
                    ch_Item1_1_dy(Kazu0, Kazu1) = 0
                    ch_Item1_1_cnt1_1(Kazu0, Kazu1) = 0
                    ch_Item1_1_cn1_1(Kazu0, Kazu1) = 0
                    ch_Item1_1_Active(Kazu0, Kazu1) = 0
                End If
            Next
        Next
    End Sub
    Public Sub InitCoinItem1_1()
        For Kazu0 = 0 To ch_Teki1_1_MAX
            For Kazu1 = 0 To ch_CoinItem1_1_MAX
                ch_CoinItem1_1_x(Kazu0, Kazu1) = Er5550
                ch_CoinItem1_1_y(Kazu0, Kazu1) = 5550
                ch_CoinItem1_1_dx(Kazu0, Kazu1) = 0
                ch_CoinItem1_1_dy(Kazu0, Kazu1) = 0
                ch_CoinItem1_1_cnt1_1(Kazu0, Kazu1) = 0
                ch_CoinItem1_1_cn1_1(Kazu0, Kazu1) = 0
                ch_CoinItem1_1_dr1_1(Kazu0, Kazu1) = 0
                ch_CoinItem1_1_Active(Kazu0, Kazu1) = 0
                ch_CoinItem1_1_Active2(Kazu0, Kazu1) = 0
            Next
        Next
    End Sub
    ''' <summary>
    ''' Follows the same flow as MoveItem1_1, but with coin offsets, random launch speeds and a
    ''' 12-point award.
    ''' </summary>
    Public Sub MoveCoinItem1_1()
        Dim ra As New Random
        For Kazu0 = 0 To ch_Teki1_1_MAX
            For Kazu1 = 0 To ch_CoinItem1_1_MAX
                ' The trigger count 3 * 4 + 6 + 2 equals 20, where items use 18.
                If (ch_CoinItem1_1_Active(Kazu0, Kazu1) = 0) And ch_Teki1_1_BonBon_Cnt(Kazu0) = 3 * 4 + 6 + 2 Then
                    ch_CoinItem1_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
                    ch_CoinItem1_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 8
                    ' Random.Next(n) returns 0 to n - 1. So dx is Next(4) - Next(4) + 1, ranging
                    ' from -2 to 4, and dy is Next(10) + Next(10) + 1, ranging from 1 to 19. Each
                    ' coin in a row draws its own values, so coins from one Teki entry spread
                    ' apart as they fall.
                    ch_CoinItem1_1_dx(Kazu0, Kazu1) = ra.Next(3 + 1) - ra.Next(3 + 1) + 1
                    ch_CoinItem1_1_dy(Kazu0, Kazu1) = ra.Next(5 + 5) + ra.Next(5 + 5) + 1
                    ch_CoinItem1_1_cnt1_1(Kazu0, Kazu1) = 0
                    ch_CoinItem1_1_cn1_1(Kazu0, Kazu1) = 0
                    ch_CoinItem1_1_dr1_1(Kazu0, Kazu1) = 0
                    ch_CoinItem1_1_Active2(Kazu0, Kazu1) = 0
                    ch_CoinItem1_1_Active(Kazu0, Kazu1) = 1
                End If
                If ch_CoinItem1_1_Active(Kazu0, Kazu1) = 1 Then
                    ' Once past m_Screen_Height - 400, coins home at speed 10. The coin centre (x+5,
                    ' y+7) is aimed at the ship centre (Px+25, Py+50).
                    If ch_CoinItem1_1_y(Kazu0, Kazu1) >= m_Screen_Height - 400 Then
                        ch_CoinItem1_1_dx(Kazu0, Kazu1) = -2 - 2 - 2 - 2 - 2
                        ch_CoinItem1_1_dy(Kazu0, Kazu1) = -2 - 2 - 2 - 2 - 2
                        ch_CoinItem1_1_dr1_1(Kazu0, Kazu1) = Math.Atan2(ch_CoinItem1_1_y(Kazu0, Kazu1) + 5 + 2 - (ch_Jiki1_1_Py + 50), ch_CoinItem1_1_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 25))
                        ch_CoinItem1_1_x(Kazu0, Kazu1) = ch_CoinItem1_1_x(Kazu0, Kazu1) + ch_CoinItem1_1_dx(Kazu0, Kazu1) * Math.Cos(ch_CoinItem1_1_dr1_1(Kazu0, Kazu1))
                        ch_CoinItem1_1_y(Kazu0, Kazu1) = ch_CoinItem1_1_y(Kazu0, Kazu1) + ch_CoinItem1_1_dy(Kazu0, Kazu1) * Math.Sin(ch_CoinItem1_1_dr1_1(Kazu0, Kazu1))
                    Else
                        ' Before the homing line a coin keeps its launch speeds, so it drifts
                        ' sideways as well as down.
                        ch_CoinItem1_1_x(Kazu0, Kazu1) += ch_CoinItem1_1_dx(Kazu0, Kazu1)
                        ch_CoinItem1_1_y(Kazu0, Kazu1) += ch_CoinItem1_1_dy(Kazu0, Kazu1)
                    End If
                End If
                If ch_CoinItem1_1_Active2(Kazu0, Kazu1) = 1 Then
                    ch_CoinItem1_1_dx(Kazu0, Kazu1) = 0
                    ch_CoinItem1_1_dy(Kazu0, Kazu1) = 0
                    If ch_CoinItem1_1_cnt1_1(Kazu0, Kazu1) >= 0 And ch_CoinItem1_1_cnt1_1(Kazu0, Kazu1) <= 20 Then ch_CoinItem1_1_cnt1_1(Kazu0, Kazu1) += 1
                    If ch_CoinItem1_1_cnt1_1(Kazu0, Kazu1) >= 1 And ch_CoinItem1_1_cnt1_1(Kazu0, Kazu1) <= 10 Then ch_CoinItem1_1_cn1_1(Kazu0, Kazu1) += 2
                    If ch_CoinItem1_1_cnt1_1(Kazu0, Kazu1) >= 11 And ch_CoinItem1_1_cnt1_1(Kazu0, Kazu1) <= 20 Then ch_CoinItem1_1_cn1_1(Kazu0, Kazu1) -= 2 + 2
                    ' Uses the same 20-call sequence as items; at the end the coin tally rises by
                    ' 1 and the score by 12.
                    If ch_CoinItem1_1_cnt1_1(Kazu0, Kazu1) >= 20 Then
                        ch_CoinItem1_1_cnt1_1(Kazu0, Kazu1) = 20 + 1
                        ch_CoinItem1_1_x(Kazu0, Kazu1) = Er5550
                        ch_CoinItem1_1_y(Kazu0, Kazu1) = 5550
                        ch_CoinItem1_1_Active2(Kazu0, Kazu1) = 2
                        m_CoinItemusuu += 1
                        m_Score += 12
                    End If
                End If
                ' The coin centre (x+5, y+7) is tested against the same box as items: Px to Px +
                ' 50 across and Py - 20 to Py + 100 down.
                If ch_CoinItem1_1_x(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Px And ch_CoinItem1_1_x(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Px + 50 Then
                    If ch_CoinItem1_1_y(Kazu0, Kazu1) + 5 + 2 >= ch_Jiki1_1_Py - 20 And ch_CoinItem1_1_y(Kazu0, Kazu1) + 5 + 2 <= ch_Jiki1_1_Py + 100 Then
                        ch_CoinItem1_1_Active2(Kazu0, Kazu1) = 1
                    End If
                End If
                ' As with items, Active2 and dr1_1 are cleared only by the next spawn.
                If ch_CoinItem1_1_y(Kazu0, Kazu1) >= m_Screen_Height + 100 Then
                    ch_CoinItem1_1_x(Kazu0, Kazu1) = Er5550
                    ch_CoinItem1_1_y(Kazu0, Kazu1) = 5550
                    ch_CoinItem1_1_dx(Kazu0, Kazu1) = 0
                    ch_CoinItem1_1_dy(Kazu0, Kazu1) = 0
                    ch_CoinItem1_1_cnt1_1(Kazu0, Kazu1) = 0
                    ch_CoinItem1_1_cn1_1(Kazu0, Kazu1) = 0
                    ch_CoinItem1_1_Active(Kazu0, Kazu1) = 0
                End If
            Next
        Next
    End Sub
End Class
