Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Dirctional Controls"

    ''' <summary>
    ''' Keys set state that the game reads elsewhere; this handler draws nothing. Held keys
    ''' auto-repeat KeyDown, so the tilt counters below keep growing until their caps.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Only e.KeyCode is tested, so modifier keys are ignored: Shift+C or Ctrl+C still reaches
        ' the Keys.C branch. A key with no Case here does nothing, and e.Handled is never set.
        Select Case e.KeyCode
            Case Keys.Up
                ' When Layout_No is 2 the axes are swapped: Up/Down drive Dx and the Sx/Sy tilt, and
                ' Left/Right drive Dy with no tilt. This matches the rotated mouse mapping in
                ' PicOnScreen1_MouseMove.
                If Layout_No = 2 Then
                    ' The step is assigned, not added, so repeats keep it at exactly -8. Up in
                    ' this layout grows the same Sx1_2 and Sy1_2 pair that Left grows in the
                    ' normal layout.
                    ch_Jiki1_1_Dx = -8
                    ' Growth stops once the value passes the cap, not at it. From 0, Sx goes 4, 8,
                    ' 12 and stops at 12 (12 > 10); Sy goes 5, 10, 15, 20 and stops at 20 (20 >
                    ' 16). A negative value never grows.
                    If ch_Jiki1_1_Sx1_2 >= 0 And ch_Jiki1_1_Sx1_2 <= 10 Then ch_Jiki1_1_Sx1_2 += 4
                    If ch_Jiki1_1_Sy1_2 >= 0 And ch_Jiki1_1_Sy1_2 <= 16 Then ch_Jiki1_1_Sy1_2 += 5
                Else
                    ' In the normal layout the vertical keys change only Dy and leave the tilt
                    ' counters alone, so only horizontal movement tilts the ship.
                    ch_Jiki1_1_Dy = -8
                End If
            Case Keys.Down
                If Layout_No = 2 Then
                    ' Down here mirrors Right in the normal layout: a step of +8 on Dx and growth
                    ' of the Sx1_1 and Sy1_1 pair, with the same caps as above.
                    ch_Jiki1_1_Dx = 8
                    If ch_Jiki1_1_Sx1_1 >= 0 And ch_Jiki1_1_Sx1_1 <= 10 Then ch_Jiki1_1_Sx1_1 += 4
                    If ch_Jiki1_1_Sy1_1 >= 0 And ch_Jiki1_1_Sy1_1 <= 16 Then ch_Jiki1_1_Sy1_1 += 5
                Else
                    ' Up gives -8 and Down gives +8 on Dy, so in the normal layout a smaller Py is
                    ' higher on screen.
                    ch_Jiki1_1_Dy = 8
                End If
            Case Keys.Left
                If Layout_No = 2 Then
                    ' Left gives +8 and Right gives -8 on Dy here. This sign flip matches the
                    ' mouse mapping, where moving the cursor right lowers Py.
                    ch_Jiki1_1_Dy = 8
                Else
                    ' Left and Right each grow their own tilt pair, _2 for Left and _1 for Right,
                    ' so the two sides count separately.
                    ch_Jiki1_1_Dx = -8
                    If ch_Jiki1_1_Sx1_2 >= 0 And ch_Jiki1_1_Sx1_2 <= 10 Then ch_Jiki1_1_Sx1_2 += 4
                    If ch_Jiki1_1_Sy1_2 >= 0 And ch_Jiki1_1_Sy1_2 <= 16 Then ch_Jiki1_1_Sy1_2 += 5
                End If
            Case Keys.Right
                If Layout_No = 2 Then
                    ch_Jiki1_1_Dy = -8
                Else
                    ' Dx is overwritten on every repeat, so with Left and Right both held, Dx
                    ' takes the sign of whichever key repeated last.
                    ch_Jiki1_1_Dx = 8
                    If ch_Jiki1_1_Sx1_1 >= 0 And ch_Jiki1_1_Sx1_1 <= 10 Then ch_Jiki1_1_Sx1_1 += 4
                    If ch_Jiki1_1_Sy1_1 >= 0 And ch_Jiki1_1_Sy1_1 <= 16 Then ch_Jiki1_1_Sy1_1 += 5
                End If
            Case Keys.Space
                ' Each shot key raises the fire flag and picks a shot number. With several keys
                ' held, the last one pressed sets the number.
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ' Shot numbers are 1 for Space, then 2 to 13 for C, V, B, N, M, D, F, G, H, J, K
                ' and L. The number stays set after release; Form1_KeyUp clears only the fire
                ' flag.
                ch_Jiki1_1_Shot1_1_No = 1
                ' Option pods copy the ship's shot only for ship type 2. Under type 1 their values
                ' are left as they were.
                If m_Jiki_No = 2 Then
                    ' All four pods get the same flag and number as the ship, so under type 2
                    ' every shooter fires the same shot number.
                    ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 1
                    ch_Jiki1_1_Op1_1_Shot1_1_No = 1
                    ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 1
                    ch_Jiki1_1_Op1_2_Shot1_1_No = 1
                    ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 1
                    ch_Jiki1_1_Op1_3_Shot1_1_No = 1
                    ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 1
                    ch_Jiki1_1_Op1_4_Shot1_1_No = 1
                End If
            ' Each letter branch below repeats the Space branch with its own shot number. A new
            ' shot key must set the ship's and all four pods' values, and it needs a matching
            ' release case in Form1_KeyUp.
            Case Keys.C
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
            Case Keys.V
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
            Case Keys.B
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
            Case Keys.N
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
            Case Keys.M
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 6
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
            Case Keys.D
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
            Case Keys.F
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
            Case Keys.G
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
            Case Keys.H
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
            Case Keys.J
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
            Case Keys.K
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
            Case Keys.L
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
            Case Keys.Z
                ' Z and X latch ship type 1 or 2 and have no release action. Only type 2 feeds the
                ' four option pods.
                m_Jiki_No = 1
            ' m_Jiki_No is read again when a fire key is released, so its value at release decides
            ' whether the pods' flags are cleared.
            Case Keys.X
                m_Jiki_No = 2
            Case Keys.Q
                ' Q and W latch Pulse_On to 1 or 0.
                Pulse_On = 1
            ' This handler only stores Pulse_On and never reads it.
            Case Keys.W
                Pulse_On = 0
            Case Keys.E
                ' E and R switch lock-on between 1 and 0. T, Y and U pick lock-on mode 1 to 3.
                m_Lock_On = 1
            ' Lock-on on/off and the lock-on mode are separate values. Choosing a mode with T, Y
            ' or U does not turn lock-on on.
            Case Keys.R
                m_Lock_On = 0
            Case Keys.T
                m_Lock_On_No = 1
            Case Keys.Y
                m_Lock_On_No = 2
            Case Keys.U
                m_Lock_On_No = 3
            Case Keys.I
                ' I, O and P pick laser mode 1 to 3.
                m_Laser_On_No = 1
            ' The laser mode is only stored. No key here clears it, and a pause does not reset it.
            Case Keys.O
                m_Laser_On_No = 2
            Case Keys.P
                m_Laser_On_No = 3
            Case Keys.S
                ' S pauses by stopping Timer1 and A resumes it. Key input is still taken while
                ' paused, so state can change during the pause.
                If Timer1.Enabled = True Then
                    ' Enabled is tested first, so pressing S again while paused changes nothing,
                    ' and pressing A while running changes nothing.
                    Timer1.Enabled = False
                End If
            Case Keys.A
                If Timer1.Enabled = False Then
                    ' Re-enabling the timer resumes from the stored state with nothing reset. Any
                    ' step or fire flag set by keys during the pause is already in place when
                    ' ticks restart.
                    Timer1.Enabled = True
                End If
            Case Keys.Escape
                ' Escape closes the form and ends this game session.
                Me.Close()
            ' The keys from here down are matched so they do nothing. The range covers codes 58 to
            ' 64.
            Case Keys.PageUp
            ' PageUp, PageDown, End and Home are listed only so that they land in an empty branch.
            Case Keys.PageDown
            Case Keys.End
            Case Keys.Home

                'Special Keys
            Case Keys.Select
            Case Keys.Print
            Case Keys.Execute
            Case Keys.Snapshot
            Case Keys.Insert
            Case Keys.Delete
            Case Keys.Help
            ' D0 to D9 are the top-row digit keys, codes 48 to 57. Numeric keypad digits have
            ' other key codes and are not matched.
            Case Keys.D0
            Case Keys.D1
            Case Keys.D2
            Case Keys.D3
            Case Keys.D4
            Case Keys.D5
            Case Keys.D6
            Case Keys.D7
            Case Keys.D8
            Case Keys.D9
            ' Codes 58 to 64 lie between D9 (57) and A (65) and have no named Keys member, so
            ' CType is needed to write the range.
            Case CType(58, Keys) To CType(64, Keys)
        End Select
    End Sub

    ''' <summary>
    ''' A release undoes what KeyDown set. A movement key zeroes its step and its tilt pair, a shot
    ''' key clears the fire flag, and the other keys do nothing.
    ''' </summary>
    Private Sub Form1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' The same Layout_No test used in KeyDown decides which axis each arrow release clears.
        ' Keys with no Case here, such as Z, X, W, Y, A and Escape, fall through with no effect.
        Select Case e.KeyCode
            Case Keys.Up
                If Layout_No = 2 Then
                    ' Releasing one direction zeroes the step even if the opposite key is still
                    ' held. Movement resumes only when that key auto-repeats.
                    ch_Jiki1_1_Dx = 0
                    ' The net effect is always 0. Releasing a direction key resets that side's
                    ' tilt at once instead of winding it down.
                    ch_Jiki1_1_Sx1_2 = -1 : If ch_Jiki1_1_Sx1_2 <= 0 Then ch_Jiki1_1_Sx1_2 = 0
                    ' The layout is checked again at release. If Layout_No changes while an arrow
                    ' is held, this clears the other axis, and the axis set on press keeps its
                    ' step of 8.
                    ch_Jiki1_1_Sy1_2 = -1 : If ch_Jiki1_1_Sy1_2 <= 0 Then ch_Jiki1_1_Sy1_2 = 0
                Else
                    ' Only Dy is cleared because the normal-layout Up press set nothing else.
                    ch_Jiki1_1_Dy = 0
                End If
            Case Keys.Down
                If Layout_No = 2 Then
                    ch_Jiki1_1_Dx = 0
                    ' Down clears the _1 pair, the same pair its press grew, so each side's tilt
                    ' resets on its own.
                    ch_Jiki1_1_Sx1_1 = -1 : If ch_Jiki1_1_Sx1_1 <= 0 Then ch_Jiki1_1_Sx1_1 = 0
                    ch_Jiki1_1_Sy1_1 = -1 : If ch_Jiki1_1_Sy1_1 <= 0 Then ch_Jiki1_1_Sy1_1 = 0
                Else
                    ch_Jiki1_1_Dy = 0
                End If
            Case Keys.Left
                If Layout_No = 2 Then
                    ' No tilt reset is needed here, since the rotated Left and Right presses never
                    ' change the tilt counters.
                    ch_Jiki1_1_Dy = 0
                Else
                    ' Dx is zeroed even if Right is still held. Right moves the ship again only on
                    ' its next auto-repeat KeyDown.
                    ch_Jiki1_1_Dx = 0
                    ch_Jiki1_1_Sx1_2 = -1 : If ch_Jiki1_1_Sx1_2 <= 0 Then ch_Jiki1_1_Sx1_2 = 0
                    ch_Jiki1_1_Sy1_2 = -1 : If ch_Jiki1_1_Sy1_2 <= 0 Then ch_Jiki1_1_Sy1_2 = 0
                End If
            Case Keys.Right
                If Layout_No = 2 Then
                    ch_Jiki1_1_Dy = 0
                Else
                    ch_Jiki1_1_Dx = 0
                    ch_Jiki1_1_Sx1_1 = -1 : If ch_Jiki1_1_Sx1_1 <= 0 Then ch_Jiki1_1_Sx1_1 = 0
                    ch_Jiki1_1_Sy1_1 = -1 : If ch_Jiki1_1_Sy1_1 <= 0 Then ch_Jiki1_1_Sy1_1 = 0
                End If
            Case Keys.Space
                ' Releasing any shot key clears the fire flag, whatever shot number is current.
                ' Press C, then V, then release C, and firing stops while V is still down.
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
                ' Pod flags are cleared only if the ship type is 2 at release. Pressing Z while a
                ' fire key is held leaves the pod flags at 1.
                If m_Jiki_No = 2 Then
                    ' All four pod flags are cleared together, matching the four that were set on
                    ' press.
                    ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 0
                End If
            ' Each shot key below is released the same way as Space. The shot number is not
            ' checked, so releasing any of them stops all fire.
            Case Keys.C
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
                If m_Jiki_No = 2 Then
                    ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 0
                End If
            Case Keys.V
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
                If m_Jiki_No = 2 Then
                    ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 0
                End If
            Case Keys.B
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
                If m_Jiki_No = 2 Then
                    ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 0
                End If
            Case Keys.N
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
                If m_Jiki_No = 2 Then
                    ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 0
                End If
            Case Keys.M
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
                If m_Jiki_No = 2 Then
                    ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 0
                End If
            Case Keys.D
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
                If m_Jiki_No = 2 Then
                    ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 0
                End If
            Case Keys.F
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
                If m_Jiki_No = 2 Then
                    ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 0
                End If
            Case Keys.G
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
                If m_Jiki_No = 2 Then
                    ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 0
                End If
            Case Keys.H
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
                If m_Jiki_No = 2 Then
                    ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 0
                End If
            Case Keys.J
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
                If m_Jiki_No = 2 Then
                    ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 0
                End If
            Case Keys.K
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
                If m_Jiki_No = 2 Then
                    ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 0
                End If
            Case Keys.L
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
                If m_Jiki_No = 2 Then
                    ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft = 0
                    ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft = 0
                End If
            ' These keys act only on press, so their release is ignored.
            Case Keys.PageUp
            ' Releases of these press-only toggles and mode keys are matched only to end in an
            ' empty branch.
            Case Keys.PageDown
            Case Keys.End
            Case Keys.Home
            Case Keys.E
            Case Keys.I
            Case Keys.O
            Case Keys.P
            Case Keys.Q
            Case Keys.R
            Case Keys.S
            Case Keys.T
            Case Keys.U
        End Select
    End Sub
    ''' <summary>
    ''' Mouse movement over PicOnScreen1 writes Px and Py directly rather than Dx and Dy. It moves
    ''' the ship to the cursor in one step and does not touch the arrow-key steps.
    ''' </summary>
    Private Sub PicOnScreen1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicOnScreen1.MouseMove
        ' Layout 2 swaps the axes here, matching the arrow-key swap in Form1_KeyDown.
        If Layout_No = 2 Then
            ' Screen Y feeds Px with a 25-pixel offset, so e.Y 300 gives Px 275. The picture box
            ' size plays no part on this axis.
            ch_Jiki1_1_Px = e.Y - 25
            ' Rotated view: screen Y drives Px and screen X drives Py inverted. With Height 720
            ' and e.X 0, Py = -50 + 720 + 165 = 835. Each pixel right lowers Py by one.
            ch_Jiki1_1_Py = -e.X - 50 + Me.PicOnScreen1.Height + 165
        Else
            ' Offsets centre the picture box within a 550 by 720 field, with the cursor 25 and 50
            ' pixels from the sprite origin. With Width 500 and e.X 100, Px = 100 - 25 + 25 = 100.
            ch_Jiki1_1_Px = e.X - 25 + (m_Screen_Width - Me.PicOnScreen1.Width) / 2
            ' With m_Screen_Height 720 and a box 720 high, the centring term is 0, so e.Y 400
            ' gives Py 350. The / operator gives a Double, which Option Strict Off converts
            ' implicitly to the field's type.
            ch_Jiki1_1_Py = e.Y - 50 + (m_Screen_Height - Me.PicOnScreen1.Height) / 2
        End If
    End Sub
#End Region

End Class
