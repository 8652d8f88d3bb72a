Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '-----------------------------------
    '-----------------------------------

    '-----------------------------------
    '--------------------------------------------------------
    '--------------------------------------------------------

    'Windows フォーム デザイナーで必要です。

    ''' <summary>
    ''' Steps the shot pattern over a 15-click cycle: clicks 1 and 2 both give pattern 1, click n
    ''' from 3 to 14 gives pattern n - 1, and click 15 changes nothing and resets the count to 0, so
    ''' the next click is step 1 again.
    ''' </summary>
    Private Sub PicOnScreen1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicOnScreen1.Click

        ' Counting before the checks means a count of 0 never selects a pattern; it only marks the
        ' start of a cycle.
        Click_Shot_No += 1

        ' Each block tests the count on its own rather than through ElseIf. Still, at most one
        ' block runs per click, because Click_Shot_No holds a single value, and a count outside 1
        ' to 14 runs none of them.
        If Click_Shot_No = 1 Then
            ' Steps 1 through 14 all write 1 to Py_Ft, so only No differs from step to step. The
            ' value 1 is rewritten on every such click rather than set once.
            ch_Jiki1_1_Shot1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_No = 1

            ' Option units follow only for ship 2; for any other ship their fields keep whatever
            ' values they last had.
            If m_Jiki_No = 2 Then
                ' The four option units get exactly the main shot's No. With ship 2, all five shot
                ' numbers are therefore equal after every step from 1 to 14.
                ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_1_Shot1_1_No = 1
                ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_2_Shot1_1_No = 1
                ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_3_Shot1_1_No = 1
                ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_4_Shot1_1_No = 1
            End If
        End If
        '--------------------
        If Click_Shot_No = 2 Then
            ' Step 2 writes the same values as step 1. Unless the fields were changed elsewhere in
            ' between, the second click of a cycle leaves them as they were.
            ch_Jiki1_1_Shot1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_No = 1

            If m_Jiki_No = 2 Then
                ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_1_Shot1_1_No = 1
                ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_2_Shot1_1_No = 1
                ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_3_Shot1_1_No = 1
                ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_4_Shot1_1_No = 1
            End If
        End If
        '--------------------
        If Click_Shot_No = 3 Then
            ' From here No trails the click count by one. A 15-click cycle visits patterns 1 to
            ' 13, with pattern 1 twice, so 13 is the highest pattern this handler sets.
            ch_Jiki1_1_Shot1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_No = 2

            If m_Jiki_No = 2 Then
                ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_1_Shot1_1_No = 2
                ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_2_Shot1_1_No = 2
                ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_3_Shot1_1_No = 2
                ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_4_Shot1_1_No = 2
            End If
        End If
        '--------------------
        If Click_Shot_No = 4 Then
            ch_Jiki1_1_Shot1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_No = 3

            If m_Jiki_No = 2 Then
                ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_1_Shot1_1_No = 3
                ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_2_Shot1_1_No = 3
                ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_3_Shot1_1_No = 3
                ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_4_Shot1_1_No = 3
            End If
        End If
        '--------------------
        If Click_Shot_No = 5 Then
            ch_Jiki1_1_Shot1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_No = 4

            If m_Jiki_No = 2 Then
                ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_1_Shot1_1_No = 4
                ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_2_Shot1_1_No = 4
                ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_3_Shot1_1_No = 4
                ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_4_Shot1_1_No = 4
            End If
        End If
        '--------------------
        If Click_Shot_No = 6 Then
            ch_Jiki1_1_Shot1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_No = 5

            If m_Jiki_No = 2 Then
                ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_1_Shot1_1_No = 5
                ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_2_Shot1_1_No = 5
                ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_3_Shot1_1_No = 5
                ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_4_Shot1_1_No = 5
            End If
        End If
        '--------------------
        If Click_Shot_No = 7 Then
            ch_Jiki1_1_Shot1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_No = 6

            ' The option-unit blocks differ between steps only in No; their Py_Ft is also 1 in
            ' every step.
            If m_Jiki_No = 2 Then
                ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_1_Shot1_1_No = 6
                ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_2_Shot1_1_No = 6
                ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_3_Shot1_1_No = 6
                ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_4_Shot1_1_No = 6
            End If
        End If
        '--------------------
        If Click_Shot_No = 8 Then
            ch_Jiki1_1_Shot1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_No = 7

            If m_Jiki_No = 2 Then
                ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_1_Shot1_1_No = 7
                ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_2_Shot1_1_No = 7
                ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_3_Shot1_1_No = 7
                ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_4_Shot1_1_No = 7
            End If
        End If
        '--------------------
        If Click_Shot_No = 9 Then
            ch_Jiki1_1_Shot1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_No = 8

            If m_Jiki_No = 2 Then
                ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_1_Shot1_1_No = 8
                ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_2_Shot1_1_No = 8
                ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_3_Shot1_1_No = 8
                ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_4_Shot1_1_No = 8
            End If
        End If
        '--------------------
        If Click_Shot_No = 10 Then
            ' For example, the tenth click of a cycle lands here and selects pattern 9.
            ch_Jiki1_1_Shot1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_No = 9

            If m_Jiki_No = 2 Then
                ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_1_Shot1_1_No = 9
                ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_2_Shot1_1_No = 9
                ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_3_Shot1_1_No = 9
                ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_4_Shot1_1_No = 9
            End If
        End If
        '--------------------
        If Click_Shot_No = 11 Then
            ch_Jiki1_1_Shot1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_No = 10

            If m_Jiki_No = 2 Then
                ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_1_Shot1_1_No = 10
                ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_2_Shot1_1_No = 10
                ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_3_Shot1_1_No = 10
                ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_4_Shot1_1_No = 10
            End If
        End If
        '--------------------
        If Click_Shot_No = 12 Then
            ch_Jiki1_1_Shot1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_No = 11

            If m_Jiki_No = 2 Then
                ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_1_Shot1_1_No = 11
                ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_2_Shot1_1_No = 11
                ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_3_Shot1_1_No = 11
                ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_4_Shot1_1_No = 11
            End If
        End If
        '--------------------
        If Click_Shot_No = 13 Then
            ch_Jiki1_1_Shot1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_No = 12

            If m_Jiki_No = 2 Then
                ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_1_Shot1_1_No = 12
                ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_2_Shot1_1_No = 12
                ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_3_Shot1_1_No = 12
                ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_4_Shot1_1_No = 12
            End If
        End If
        '--------------------
        If Click_Shot_No = 14 Then
            ' Step 14 sets the last pattern. Count 15 only resets, so pattern 13 stays in place
            ' until the click after that sets pattern 1.
            ch_Jiki1_1_Shot1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_No = 13

            If m_Jiki_No = 2 Then
                ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_1_Shot1_1_No = 13
                ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_2_Shot1_1_No = 13
                ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_3_Shot1_1_No = 13
                ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_4_Shot1_1_No = 13
            End If
        End If
        '--------------------
        If Click_Shot_No >= 15 Then Click_Shot_No = 0
    End Sub
    ''' <summary>
    ''' Cycles the window and the picture box through a fixed series of layouts. Layout_No persists
    ''' between calls, so its current value decides which block the next double-click runs.
    ''' </summary>
    Private Sub PicOnScreen1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicOnScreen1.DoubleClick

        ' Counting before the checks means the first double-click after start lands on 1, so
        ' layout 0 is only reached after the reset to -1 at 5; from start the order is 1, 2, 3, 4,
        ' 5 (no change), 0, 1 and so on.
        Layout_No += 1

        ' Every layout block sizes the picture box from m_Screen_Width and m_Screen_Height. The
        ' picture is only moved, or in layout 2 given swapped dimensions, and never gets any other
        ' size.
        If Layout_No = 0 Then

            ' Layout 0 is the same windowed setup as layout 4.
            Me.Size = New Size(566, 740)
            ' Location expects a Point. New Size(x, y) is converted to one with width as X and
            ' height as Y, so (0, 0) is the top-left of the form's client area.
            PicOnScreen1.Location = New Size(0, 0)
            PicOnScreen1.Size = New Size(m_Screen_Width, m_Screen_Height)
        End If

        If Layout_No = 1 Then
            ' For the form, Location is a screen position, so (0, 0) puts the window in the
            ' screen's top-left corner. A 1366 by 768 window there would exactly fill a screen of
            ' that size.
            Me.Location = New Size(0, 0)
            Me.Size = New Size(WG1366, HG768)
            ' Centres the picture on the 1366 by 768 window: (1366 - 550) / 2 = 408 and (768 -
            ' 720) / 2 = 24.
            PicOnScreen1.Location = New Size(408, 24)
            ' Layout 1 keeps the picture at its own size and only centres it, leaving margins of
            ' 408 on the left and right and 24 on the top and bottom.
            PicOnScreen1.Size = New Size(m_Screen_Width, m_Screen_Height)
        End If
        '--------------------
        If Layout_No = 2 Then
            Me.Location = New Size(0, 0)
            Me.Size = New Size(WG1366, HG768)
            ' The rotated layout swaps width and height and centres the same way: (1366 - 720) / 2
            ' = 323 and (768 - 550) / 2 = 109.
            PicOnScreen1.Location = New Size(323, 109)
            ' Only this layout passes height before width, so here the box is 720 wide and 550
            ' tall.
            PicOnScreen1.Size = New Size(m_Screen_Height, m_Screen_Width)
        End If
        '---------------------
        If Layout_No = 3 Then
            ' Layout 3 repeats layout 1 exactly. It restores the unswapped box after layout 2
            ' without moving the window.
            Me.Location = New Size(0, 0)
            Me.Size = New Size(WG1366, HG768)
            PicOnScreen1.Location = New Size(408, 24)
            PicOnScreen1.Size = New Size(m_Screen_Width, m_Screen_Height)
        End If
        '---------------------
        If Layout_No = 4 Then

            ' The windowed layouts never set Location, so the window keeps the top-left spot the
            ' full-screen layouts gave it; 566 by 740 is the 550 by 720 picture plus 16 by 20 for
            ' the frame.
            Me.Size = New Size(566, 740)
            PicOnScreen1.Location = New Size(0, 0)
            PicOnScreen1.Size = New Size(m_Screen_Width, m_Screen_Height)
        End If
        '-----------------
        If Layout_No >= 5 Then Layout_No = -1
    End Sub

    '-----------------------------------------
    Private Sub Form1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        ' Four-click cycle: no border, border, no border, then a click that changes nothing and
        ' resets the count, so the border stays off across two clicks in a row.
        Border_No += 1

        ' This handler fires for clicks on the form itself. Clicks that land on PicOnScreen1 go to
        ' that control's handlers instead, so the border cycles only when the click falls on form
        ' area outside the picture.
        If Border_No = 1 Then
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        End If
        '-------------------
        If Border_No = 2 Then
            ' Sizable is the only style set here that shows a frame. With None the title bar is
            ' gone too, so the window cannot be dragged by it.
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        End If
        '------------------------
        If Border_No = 3 Then
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        End If
        '-------------------
        If Border_No >= 4 Then Border_No = 0
    End Sub
    '----------------------------------------------

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the components
        ' throws.
        Try
            ' AndAlso stops before components.Dispose() when components is Nothing. When disposing
            ' is False the whole branch is skipped, so owned components are released only when
            ' disposing is True.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call runs whether disposing is True or False, and only after the components
            ' branch has finished or thrown.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
