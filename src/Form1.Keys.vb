' Turns keyboard input into state for the player's craft, stored in Form1 fields. Key presses set
' movement deltas, shot selections and hold flags, and the paired KeyUp handler clears them, so
' each flag reads 1 only while its key is held. Z, X, Q, W, S and A have no release case, so their
' effects persist after release. S and A disable and enable Timer1. Neither handler moves or fires
' anything; both only write fields that the rest of the form reads.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form





    ''' <summary>
    ''' Runs once per key press and again on each auto-repeat while the key is held, so the bounded
    ''' counters under Up and Down climb step by step during a hold.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
    Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                ch_Jiki1_1_Dy = -16
                ' Sx1_2 grows only while it is between 0 and 10, so repeats from 0 give 4, 8 and
                ' 12, then it stops because 12 exceeds 10. A negative value is never incremented.
                If ch_Jiki1_1_Sx1_2 >= 0 And ch_Jiki1_1_Sx1_2 <= 10 Then
                    ch_Jiki1_1_Sx1_2 += 4
                End If
                ' Sy1_2 steps by 5 under the same kind of bound (0 to 16): 0, 5, 10, 15, 20, then
                ' it holds at 20.
                If ch_Jiki1_1_Sy1_2 >= 0 And ch_Jiki1_1_Sy1_2 <= 16 Then
                    ch_Jiki1_1_Sy1_2 += 5
                End If
                '---上
            Case Keys.Down
                ch_Jiki1_1_Dy = 16
                '---下
                If ch_Jiki1_1_Sx1_1 >= 0 And ch_Jiki1_1_Sx1_1 <= 10 Then
                    ch_Jiki1_1_Sx1_1 += 4
                End If
                If ch_Jiki1_1_Sy1_1 >= 0 And ch_Jiki1_1_Sy1_1 <= 16 Then
                    ch_Jiki1_1_Sy1_1 += 5
                End If
            Case Keys.Left
                ' Left and Right write the same horizontal delta, so if both are pressed the one
                ' pressed last decides the direction.
                ch_Jiki1_1_Dx = -16
                '---左
            Case Keys.Right
                ch_Jiki1_1_Dx = 16
                '---右
            Case Keys.Z
                ' The craft number stays as chosen, because KeyUp has no case for Z or X.
                m_Jiki_No = 1
                '---機体No.1
            Case Keys.X
                m_Jiki_No = 2
                '---機体No.2
            Case Keys.Q
                ' D2_1D is a plain 1/0 switch. Like Z and X, it keeps its value after the key is
                ' released.
                D2_1D = 1
                '---2Dモード
            Case Keys.W
                D2_1D = 0
                '---3Dモード
            Case Keys.Space
                ' Space, C, V, B, N and M each select shot type 1 to 6 for the main craft and for
                ' both Op units at once, and raise the matching Py_Ft flags. KeyUp lowers only the
                ' flags, so the last chosen number stays in the _No fields.
                ch_Jiki1_1_Shot1_1_No = 1
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_0_Shot1_1_No = 1
                ch_Jiki1_1_Op1_0_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_OP1_1_Shot1_1_No = 1
                ch_Jiki1_1_OP1_1_Shot1_1_Py_Ft = 1
            Case Keys.C
                ch_Jiki1_1_Shot1_1_No = 2
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_0_Shot1_1_No = 2
                ch_Jiki1_1_Op1_0_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_OP1_1_Shot1_1_No = 2
                ch_Jiki1_1_OP1_1_Shot1_1_Py_Ft = 1
            Case Keys.V
                ch_Jiki1_1_Shot1_1_No = 3
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_0_Shot1_1_No = 3
                ch_Jiki1_1_Op1_0_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_OP1_1_Shot1_1_No = 3
                ch_Jiki1_1_OP1_1_Shot1_1_Py_Ft = 1
            Case Keys.B
                ch_Jiki1_1_Shot1_1_No = 4
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_0_Shot1_1_No = 4
                ch_Jiki1_1_Op1_0_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_OP1_1_Shot1_1_No = 4
                ch_Jiki1_1_OP1_1_Shot1_1_Py_Ft = 1
            Case Keys.N
                ch_Jiki1_1_Shot1_1_No = 5
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_0_Shot1_1_No = 5
                ch_Jiki1_1_Op1_0_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_OP1_1_Shot1_1_No = 5
                ch_Jiki1_1_OP1_1_Shot1_1_Py_Ft = 1
            Case Keys.M
                ch_Jiki1_1_Shot1_1_No = 6
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Op1_0_Shot1_1_No = 6
                ch_Jiki1_1_Op1_0_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_OP1_1_Shot1_1_No = 6
                ch_Jiki1_1_OP1_1_Shot1_1_Py_Ft = 1
            Case Keys.D
                ' D through P raise one or more _Ft flags, and the matching KeyUp case lowers the
                ' same ones, which makes each key a hold switch.
                ch_Jiki1_1_Val9n_1_1_Ft = 1
            Case Keys.F
                ch_Jiki1_1_Val36e_1_1_Ft = 1
            Case Keys.G
                ch_Jiki1_1_J_Laser1_1_Ft = 1
            Case Keys.H
                ch_Jiki1_1_Op1_1_0_J_Laser1_1_Ft = 1
                ch_Jiki1_1_Op1_1_1_J_Laser1_1_Ft = 1
            Case Keys.J
                ' J raises the union of what G and H raise: the main laser flag plus both Op laser
                ' flags.
                ch_Jiki1_1_J_Laser1_1_Ft = 1
                ch_Jiki1_1_Op1_1_0_J_Laser1_1_Ft = 1
                ch_Jiki1_1_Op1_1_1_J_Laser1_1_Ft = 1
            Case Keys.K
                ch_Jiki1_1_Op1_1_Val5n_1_1_0_Ft = 1
                ch_Jiki1_1_Op1_1_Val5n_1_1_1_Ft = 1
            Case Keys.L
                ch_Jiki1_1_Op1_1_Val5nh_1_1_0_Ft = 1
                ch_Jiki1_1_Op1_1_Val5nh_1_1_1_Ft = 1
            Case Keys.E
                ch_Jiki1_1_Op1_1_Val5nt_1_1_0_Ft = 1
                ch_Jiki1_1_Op1_1_Val5nt_1_1_1_Ft = 1
            Case Keys.R
                ch_Jiki1_1_Op1_1_Val5nth_1_1_0_Ft = 1
                ch_Jiki1_1_Op1_1_Val5nth_1_1_1_Ft = 1
            Case Keys.T
                ' T raises four numbered flags. Y, U, I, O and P each raise a pair of flags plus
                ' the matching pair of 5w flags.
                ch_Jiki1_1_Op1_1_Val1nt_1_1_0_Ft = 1
                ch_Jiki1_1_Op1_1_Val1nt_1_1_1_Ft = 1
                ch_Jiki1_1_Op1_1_Val1nt_1_1_2_Ft = 1
                ch_Jiki1_1_Op1_1_Val1nt_1_1_3_Ft = 1
            Case Keys.Y
                ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_Ft = 1
                ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_Ft = 1
                ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_Ft = 1
                ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_Ft = 1
            Case Keys.U
                ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_Ft = 1
                ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_Ft = 1
                ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_Ft = 1
                ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_Ft = 1
            Case Keys.I
                ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_Ft = 1
                ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_Ft = 1
                ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_Ft = 1
                ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_Ft = 1
            Case Keys.O
                ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_Ft = 1
                ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_Ft = 1
                ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_Ft = 1
                ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_Ft = 1
            Case Keys.P
                ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_Ft = 1
                ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_Ft = 1
                ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_Ft = 1
                ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_Ft = 1
            Case Keys.S
                ' The If guards make repeated presses no-ops. Because there is no KeyUp case, S or
                ' A acts once per press and the timer state remains until the other key is
                ' pressed.
                If Timer1.Enabled = True Then
                    Timer1.Enabled = False
                End If
            Case Keys.A
                If Timer1.Enabled = False Then
                    Timer1.Enabled = True
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Undoes the press state key by key. Only the keys with transient meaning appear here.
    ''' </summary>
    Private Sub Form1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
    Me.KeyUp
        Select Case e.KeyCode
            Case Keys.Up
                ' Dy drops to 0 on release even when Down is still held, so the craft stops
                ' vertically until another Down KeyDown arrives.
                ch_Jiki1_1_Dy = 0
                ' Assigning -1 and then clamping anything at or below 0 always leaves Sx1_2 at 0.
                ' Each release therefore restarts the 4-step climb from 0.
                ch_Jiki1_1_Sx1_2 = -1
                If ch_Jiki1_1_Sx1_2 <= 0 Then
                    ch_Jiki1_1_Sx1_2 = 0
                End If
                ' The same assign-and-clamp leaves Sy1_2 at 0, ready for the next climb of 5, 10,
                ' 15, 20.
                ch_Jiki1_1_Sy1_2 = -1
                If ch_Jiki1_1_Sy1_2 <= 0 Then
                    ch_Jiki1_1_Sy1_2 = 0
                End If
                '---上
            Case Keys.Down
                ch_Jiki1_1_Dy = 0
                '---下
                ch_Jiki1_1_Sx1_1 = -1
                ' Down's release resets the _1 counters exactly as Up's release resets the _2
                ' counters.
                If ch_Jiki1_1_Sx1_1 <= 0 Then
                    ch_Jiki1_1_Sx1_1 = 0
                End If
                ch_Jiki1_1_Sy1_1 = -1
                If ch_Jiki1_1_Sy1_1 <= 0 Then
                    ch_Jiki1_1_Sy1_1 = 0
                End If
            Case Keys.Left
                ' Releasing either horizontal key zeroes Dx, even if the opposite key is still
                ' held.
                ch_Jiki1_1_Dx = 0
                '---左
            Case Keys.Right
                ch_Jiki1_1_Dx = 0
                '---右
            Case Keys.Space
                ' Only the Py_Ft flags are lowered here, so the shot type chosen on press survives
                ' for the next read.
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
                ch_Jiki1_1_Op1_0_Shot1_1_Py_Ft = 0
                ch_Jiki1_1_OP1_1_Shot1_1_Py_Ft = 0
            Case Keys.C
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
                ch_Jiki1_1_Op1_0_Shot1_1_Py_Ft = 0
                ch_Jiki1_1_OP1_1_Shot1_1_Py_Ft = 0
            Case Keys.V
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
                ch_Jiki1_1_Op1_0_Shot1_1_Py_Ft = 0
                ch_Jiki1_1_OP1_1_Shot1_1_Py_Ft = 0
            Case Keys.B
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
                ch_Jiki1_1_Op1_0_Shot1_1_Py_Ft = 0
                ch_Jiki1_1_OP1_1_Shot1_1_Py_Ft = 0
            Case Keys.N
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
                ch_Jiki1_1_Op1_0_Shot1_1_Py_Ft = 0
                ch_Jiki1_1_OP1_1_Shot1_1_Py_Ft = 0
            Case Keys.M
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
                ch_Jiki1_1_Op1_0_Shot1_1_Py_Ft = 0
                ch_Jiki1_1_OP1_1_Shot1_1_Py_Ft = 0
            Case Keys.D
                ' Each release from D to P lowers exactly the flags its press raised.
                ch_Jiki1_1_Val9n_1_1_Ft = 0
            Case Keys.F
                ch_Jiki1_1_Val36e_1_1_Ft = 0
            Case Keys.G
                ch_Jiki1_1_J_Laser1_1_Ft = 0
            Case Keys.H
                ch_Jiki1_1_Op1_1_0_J_Laser1_1_Ft = 0
                ch_Jiki1_1_Op1_1_1_J_Laser1_1_Ft = 0
            Case Keys.J
                ' Releasing J also clears the flags that G and H set, even if either of those keys
                ' is still down.
                ch_Jiki1_1_J_Laser1_1_Ft = 0
                ch_Jiki1_1_Op1_1_0_J_Laser1_1_Ft = 0
                ch_Jiki1_1_Op1_1_1_J_Laser1_1_Ft = 0
            Case Keys.K
                ch_Jiki1_1_Op1_1_Val5n_1_1_0_Ft = 0
                ch_Jiki1_1_Op1_1_Val5n_1_1_1_Ft = 0
            Case Keys.L
                ch_Jiki1_1_Op1_1_Val5nh_1_1_0_Ft = 0
                ch_Jiki1_1_Op1_1_Val5nh_1_1_1_Ft = 0
            Case Keys.E
                ch_Jiki1_1_Op1_1_Val5nt_1_1_0_Ft = 0
                ch_Jiki1_1_Op1_1_Val5nt_1_1_1_Ft = 0
            Case Keys.R
                ch_Jiki1_1_Op1_1_Val5nth_1_1_0_Ft = 0
                ch_Jiki1_1_Op1_1_Val5nth_1_1_1_Ft = 0
            Case Keys.T
                ' T's release clears all four numbered flags together, matching its press.
                ch_Jiki1_1_Op1_1_Val1nt_1_1_0_Ft = 0
                ch_Jiki1_1_Op1_1_Val1nt_1_1_1_Ft = 0
                ch_Jiki1_1_Op1_1_Val1nt_1_1_2_Ft = 0
                ch_Jiki1_1_Op1_1_Val1nt_1_1_3_Ft = 0
            Case Keys.Y
                ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_Ft = 0
                ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_Ft = 0
                ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_Ft = 0
                ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_Ft = 0
            Case Keys.U
                ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_Ft = 0
                ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_Ft = 0
                ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_Ft = 0
                ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_Ft = 0
            Case Keys.I
                ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_Ft = 0
                ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_Ft = 0
                ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_Ft = 0
                ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_Ft = 0
            Case Keys.O
                ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_Ft = 0
                ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_Ft = 0
                ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_Ft = 0
                ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_Ft = 0
            Case Keys.P
                ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_Ft = 0
                ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_Ft = 0
                ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_Ft = 0
                ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_Ft = 0

        End Select
    End Sub
End Class
