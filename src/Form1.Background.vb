Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scrolls the two stage background layers down each tick, the far one (Backs) at half the
    ''' speed of the near one, and wraps each after one screen height so the screen-sized picture
    ''' tiles with no gap. The frame code draws each layer at Py and again at Py - m_Screen_Height.
    ''' </summary>
    Public Sub MoveBack0_0_0()
        ch_Back0_0_0_Dy = 2
        ch_Backs0_0_0_Dy = 1
        ch_Back0_0_0_Py += ch_Back0_0_0_Dy
        ch_Backs0_0_0_Py += ch_Backs0_0_0_Dy
        If ch_Back0_0_0_Py >= m_Screen_Height Then ch_Back0_0_0_Py -= m_Screen_Height
        If ch_Backs0_0_0_Py >= m_Screen_Height Then ch_Backs0_0_0_Py -= m_Screen_Height
    End Sub

    ''' <summary>
    ''' Keeps the layer behind the ship centred on it (the 70 x 120 layer 10 up and left of the
    ''' 50 x 100 ship) and runs its counters: the 20-tick BkfCt/BkfCnt cycle of MoveJiki1_1, which
    ''' picks picJBack0_1..3, and the 40-tick size pulse of MoveTeki1_1.
    ''' </summary>
    Public Sub MoveJBack0_1()
        If ch_Jiki1_1_Active = 1 Then
            ch_Back0_1_Px = ch_Jiki1_1_Px - 10
            ch_Back0_1_Py = ch_Jiki1_1_Py - 10

            If ch_Back0_1_BkfCt1_1 >= 0 And ch_Back0_1_BkfCt1_1 <= 20 Then ch_Back0_1_BkfCt1_1 += 1
            If ch_Back0_1_BkfCt1_1 >= 1 And ch_Back0_1_BkfCt1_1 <= 10 Then ch_Back0_1_BkfCnt1_1 += 1
            If ch_Back0_1_BkfCt1_1 >= 11 And ch_Back0_1_BkfCt1_1 <= 20 Then ch_Back0_1_BkfCnt1_1 -= 1
            If ch_Back0_1_BkfCt1_1 >= 20 Then ch_Back0_1_BkfCt1_1 = 0

            If ch_Back0_1_Sxyt1_1 >= 0 And ch_Back0_1_Sxyt1_1 <= 40 Then ch_Back0_1_Sxyt1_1 += 1
            ' Grows for ticks 1-10 and 31-40, shrinks for 11-30: 20 either side and back.
            Dim s As Integer = -2
            If ch_Back0_1_Sxyt1_1 <= 10 Or ch_Back0_1_Sxyt1_1 >= 31 Then s = 2
            ch_Back0_1_Sx1_1 += s
            ch_Back0_1_Sy1_1 += s
            ch_Back0_1_Sx1_2 -= s
            ch_Back0_1_Sy1_2 -= s
            If ch_Back0_1_Sxyt1_1 >= 40 Then ch_Back0_1_Sxyt1_1 = 0
        End If
    End Sub
End Class
