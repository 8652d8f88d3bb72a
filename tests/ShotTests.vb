''' <summary>The enemies' bullets: the volley schedule and the parking of bullets that leave the field.</summary>
Public Class ShotTests
    ''' <summary>
    ''' This enemy row is used for every bullet array of rank 2.
    ''' </summary>
    Private Const Enemy As Integer = 30

    <Fact>
    Public Sub VolleyFillsItsSlotsOnTheScheduleCounts()
        Dim f = NewGame()
        ' Twenty calls to the volley setter fill slots 0 and 1 for this enemy.
        For k As Integer = 1 To 20
            f.SetTeki1_1_M_Val1_1_0(Enemy)
        Next
        Assert.Equal(1, f.ch_Teki1_1_M_Val1_1_0_active(Enemy, 0))
        Assert.Equal(1, f.ch_Teki1_1_M_Val1_1_0_active(Enemy, 1))
        f.Close()
    End Sub

    <Fact>
    Public Sub BulletThatLeavesTheFieldIsParkedAndTheOthersFlyOn()
        Dim f = NewGame()
        ' The last argument is the final slot of each bullet family: 5, 12 or 6.
        Check(f.ch_Teki1_1_E_Val1_1_0_x, f.ch_Teki1_1_E_Val1_1_0_y, f.ch_Teki1_1_E_Val1_1_0_active, 5, AddressOf f.MoveTeki1_1_E_Val1_1_0)
        Check(f.ch_Teki1_1_E_Val1_1_1_x, f.ch_Teki1_1_E_Val1_1_1_y, f.ch_Teki1_1_E_Val1_1_1_active, 5, AddressOf f.MoveTeki1_1_E_Val1_1_1)
        Check(f.ch_Teki1_1_E_Val1_1_2_x, f.ch_Teki1_1_E_Val1_1_2_y, f.ch_Teki1_1_E_Val1_1_2_active, 5, AddressOf f.MoveTeki1_1_E_Val1_1_2)
        Check(f.ch_Teki1_1_E_Val1_1_3_x, f.ch_Teki1_1_E_Val1_1_3_y, f.ch_Teki1_1_E_Val1_1_3_active, 5, AddressOf f.MoveTeki1_1_E_Val1_1_3)
        Check(f.ch_Teki1_1_E_Val1_1_4_x, f.ch_Teki1_1_E_Val1_1_4_y, f.ch_Teki1_1_E_Val1_1_4_active, 5, AddressOf f.MoveTeki1_1_E_Val1_1_4)
        Check(f.ch_Teki1_1_55_C_Val1_1_0_x, f.ch_Teki1_1_55_C_Val1_1_0_y, f.ch_Teki1_1_55_C_Val1_1_0_active, 12, AddressOf f.MoveTeki1_1_55_C_Val1_1_0)
        Check(f.ch_Teki1_1_55_C_Val1_1_1_x, f.ch_Teki1_1_55_C_Val1_1_1_y, f.ch_Teki1_1_55_C_Val1_1_1_active, 12, AddressOf f.MoveTeki1_1_55_C_Val1_1_1)
        Check(f.ch_Teki1_1_55_C_Val1_1_2_x, f.ch_Teki1_1_55_C_Val1_1_2_y, f.ch_Teki1_1_55_C_Val1_1_2_active, 12, AddressOf f.MoveTeki1_1_55_C_Val1_1_2)
        Check(f.ch_Teki1_1_55_C_Val1_1_3_x, f.ch_Teki1_1_55_C_Val1_1_3_y, f.ch_Teki1_1_55_C_Val1_1_3_active, 12, AddressOf f.MoveTeki1_1_55_C_Val1_1_3)
        Check(f.ch_Teki1_1_55_C_Val1_1_4_x, f.ch_Teki1_1_55_C_Val1_1_4_y, f.ch_Teki1_1_55_C_Val1_1_4_active, 12, AddressOf f.MoveTeki1_1_55_C_Val1_1_4)
        Check(f.ch_Teki1_1_55_C_Val1_1_5_x, f.ch_Teki1_1_55_C_Val1_1_5_y, f.ch_Teki1_1_55_C_Val1_1_5_active, 12, AddressOf f.MoveTeki1_1_55_C_Val1_1_5)
        Check(f.ch_Teki1_1_55_C_Val1_1_6_x, f.ch_Teki1_1_55_C_Val1_1_6_y, f.ch_Teki1_1_55_C_Val1_1_6_active, 12, AddressOf f.MoveTeki1_1_55_C_Val1_1_6)
        Check(f.ch_Teki1_1_55_C_Val1_1_7_x, f.ch_Teki1_1_55_C_Val1_1_7_y, f.ch_Teki1_1_55_C_Val1_1_7_active, 12, AddressOf f.MoveTeki1_1_55_C_Val1_1_7)
        Check(f.ch_Teki1_1_55_C_Val1_1_8_x, f.ch_Teki1_1_55_C_Val1_1_8_y, f.ch_Teki1_1_55_C_Val1_1_8_active, 12, AddressOf f.MoveTeki1_1_55_C_Val1_1_8)
        Check(f.ch_Teki1_1_55_C_Val1_1_9_x, f.ch_Teki1_1_55_C_Val1_1_9_y, f.ch_Teki1_1_55_C_Val1_1_9_active, 12, AddressOf f.MoveTeki1_1_55_C_Val1_1_9)
        Check(f.ch_Teki1_1_55_E_Val1_2_4_x, f.ch_Teki1_1_55_E_Val1_2_4_y, f.ch_Teki1_1_55_E_Val1_2_4_active, 6, AddressOf f.MoveTeki1_1_55_E_Val1_2_4)
        f.Close()
    End Sub

    ''' <summary>
    ''' Slot 0 is far off the field, slot 1 is still and inside it, the last slot is parked; one
    ''' move must park slot 0 alone.
    ''' </summary>
    Private Shared Sub Check(ByVal x As Array, ByVal y As Array, ByVal active As Array, ByVal last As Integer, ByVal move As Action)
        ' Slot 0 sits at x = -1000, outside the field, so the move must park it. Slot 1 at (100,
        ' 100) must stay active, and the last slot begins parked.
        Place(x, y, active, 0, -1000, 100, 1)
        Place(x, y, active, 1, 100, 100, 1)
        Place(x, y, active, last, -5550, -5550, 0)
        move()
        Assert.Equal(0, Slot(active, 0))
        Assert.Equal(1, Slot(active, 1))
    End Sub

    Private Shared Sub Place(ByVal x As Array, ByVal y As Array, ByVal active As Array, ByVal slot As Integer, ByVal px As Integer, ByVal py As Integer, ByVal flag As Integer)
        Store(x, slot, px)
        Store(y, slot, py)
        Store(active, slot, flag)
    End Sub

    Private Shared Sub Store(ByVal a As Array, ByVal slot As Integer, ByVal value As Integer)
        ' Bullet arrays are either per enemy (rank 2, indexed by Enemy and then slot) or flat
        ' (rank 1); each case is handled here.
        If a.Rank = 2 Then a.SetValue(value, Enemy, slot) Else a.SetValue(value, slot)
    End Sub

    Private Shared Function Slot(ByVal a As Array, ByVal index As Integer) As Integer
        ' Reads a slot with the same rank rule that Store uses to write it.
        Return CInt(If(a.Rank = 2, a.GetValue(Enemy, index), a.GetValue(index)))
    End Function
End Class
