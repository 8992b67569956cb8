' Spawns, moves and hit-tests bursts of shots that live in the form's ch_ arrays, with six slots
' per shot family. Each Set method adds one to its own St counter on every call and, at fixed
' counts, calls Put for one slot. Put copies an anchor position into every inactive element of
' that slot and marks the element active. Move steps every active 2d5w element along one of five
' angles, retires a slot once its first element leaves wide bounds, and sets ch_Teki1_1_BonBon for
' enemies it overlaps. Put reads the Val1nt2d positions directly, so they must be current when a
' 2d5w Set fires.
Imports System.Math
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '-Val1nt2dの定義-----------------------------------
    '-Val1nt2d5w-----------------------------------

    '-敵定数--------------------------
    ''' <summary>
    ''' Kazu0 selects the burst slot. Move walks slots 0 to 5, so the 2d5w arrays need at least 6 x
    ''' 17 x 5 elements. The matching Val1nt2d arrays need (Kazu0, 0) to exist.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_Val1nt2d5w_1_1_0(ByVal Kazu0 As Integer)
        '-1nt2d5w1st--------------
        For i0 As Integer = 0 To 16
            For i As Integer = 0 To 4
                ' Only inactive elements are restarted. Elements of this slot still in flight keep
                ' their position and counters, so a slot can hold a mix of old and new shots.
                If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_active(Kazu0, i0, i) = 0 Then
                    ' The loop runs once, with i2 = 0. All 17 x 5 elements start at the same
                    ' point, 24 right of and 9 below the anchor at (Kazu0, 0).
                    For i2 As Integer = 0 To 0
                        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_x(Kazu0, i0, i) = ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_x(Kazu0, i2) + 24
                        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_y(Kazu0, i0, i) = ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_y(Kazu0, i2) + 9
                    Next i2
                    ' 20 is the base step. Move multiplies it by the row number plus one and by
                    ' the cosine or sine of the element's angle, so this value alone does not fix
                    ' the real speed.
                    ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_dx(Kazu0, i0, i) = 20
                    ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_dy(Kazu0, i0, i) = 20
                    ' Clearing hcnt and hcn restarts the per-element vertical adjustment cycle in
                    ' Move, so a reused element does not carry over drift from its last flight.
                    ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_acnt(Kazu0, i0, i) = 0
                    ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_hcnt(Kazu0, i0, i) = 0
                    ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_hcn(Kazu0, i0, i) = 0
                    ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_active(Kazu0, i0, i) = 1
                End If
            Next i
        Next i0
    End Sub
    ''' <summary>
    ''' Fires the six slots on a 20-call cycle, assuming St starts at 0. Calls 1 to 5 fill slots 1
    ''' to 5, calls 6 to 19 fire nothing, and call 20 fills slot 0.
    ''' </summary>
    Public Sub SetJiki1_1_Op1_1_Val1nt2d5w_1_1_0()
        '-Val1nt2d5w1st-----------------
        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_St += 1
        ' Slot 0 is tested first, at St = 20, so it still fires before the reset below sets St
        ' back to 0.
        If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_St = 20 Then
            PutJiki1_1_Op1_1_Val1nt2d5w_1_1_0(0)
        End If

        If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_St = 1 Then
            PutJiki1_1_Op1_1_Val1nt2d5w_1_1_0(1)
        End If

        If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_St = 2 Then
            PutJiki1_1_Op1_1_Val1nt2d5w_1_1_0(2)
        End If

        If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_St = 3 Then
            PutJiki1_1_Op1_1_Val1nt2d5w_1_1_0(3)
        End If

        If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_St = 4 Then
            PutJiki1_1_Op1_1_Val1nt2d5w_1_1_0(4)
        End If

        If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_St = 5 Then
            PutJiki1_1_Op1_1_Val1nt2d5w_1_1_0(5)
        End If

        ' Resetting in the same call as slot 0 means the next call makes St 1 and fires slot 1 at
        ' once. Using >= also pulls back any St that was set above 20 elsewhere.
        If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_St >= 20 Then
            ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_St = 0
        End If
    End Sub
    ''' <summary>
    ''' Walks all 6 x 17 x 5 elements. For each active element it adds hcn to y, applies the angled
    ''' step, checks the slot's retire bounds, and then tests the element against every enemy. All
    ''' of this happens in one pass per call.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_Val1nt2d5w_1_1_0()
        '-Val1nt2d5w1st-------------------------
        For j0 As Integer = 0 To 5
            For j As Integer = 0 To 16
                For j2 As Integer = 0 To 4
                    If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_active(j0, j, j2) = 1 Then
                        ' hcnt runs 1 to 20 and then wraps. Each five-call window below adds its
                        ' own amount to hcn, and hcn is then added to y on every call.
                        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_hcnt(j0, j, j2) += 1
                        If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_hcnt(j0, j, j2) >= 1 And ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_hcnt(j0, j, j2) <= 5 Then
                            ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_hcn(j0, j, j2) += +0
                        End If
                        If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_hcnt(j0, j, j2) >= 6 And ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_hcnt(j0, j, j2) <= 10 Then
                            ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_hcn(j0, j, j2) += -0
                        End If
                        If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_hcnt(j0, j, j2) >= 11 And ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_hcnt(j0, j, j2) <= 15 Then
                            ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_hcn(j0, j, j2) += -0
                        End If
                        If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_hcnt(j0, j, j2) >= 16 And ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_hcnt(j0, j, j2) <= 20 Then
                            ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_hcn(j0, j, j2) += 0
                        End If
                        ' The 16 to 20 window above still fires at 20 before this reset. The next
                        ' call brings hcnt to 1, so the cycle is 20 calls long.
                        If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_hcnt(j0, j, j2) >= 20 Then
                            ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_hcnt(j0, j, j2) = 0
                        End If
                        ' hcn is added before the angled step, so it shifts y on top of the
                        ' direction set by j2.
                        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_y(j0, j, j2) += ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_hcn(j0, j, j2)
                        ' The angle is -0.349... rad plus 10 degrees per column. j2 = 0 to 4 gives
                        ' about -20, -10, 0, 10 and 20 degrees. Example: j = 16, j2 = 0 gives x +=
                        ' CInt(20 * 17 * 0.9397) = 319. For j = 0, j2 = 2 it gives x += 20.
                        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_x(j0, j, j2) += CInt(ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_dx(j0, j, j2) * (1 + j) * Cos(-0.3490658503988659 + 10 * j2 * PI / 180))
                        ' Uses the same angle as x. For j = 16, j2 = 0 this is y += CInt(340 *
                        ' -0.3420) = -116, and for j2 = 2 it is 0. CInt rounds half to even, so
                        ' each step is rounded separately.
                        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_y(j0, j, j2) += CInt(ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_dy(j0, j, j2) * (1 + j) * Sin(-0.3490658503988659 + 10 * j2 * PI / 180))
                        ' Only element (j0, 0, 0) is checked: row 0, the slowest, in the -20
                        ' degree column. The parked x of -2550 below is itself <= -1630, so once
                        ' that element is parked, every later active element of the slot is parked
                        ' in the same call. Faster rows therefore stay alive off screen until row
                        ' 0 leaves.
                        If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_x(j0, 0, 0) <= -1630 Or ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_x(j0, 0, 0) >= ScreenWidth + 30 + 1600 Or ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_y(j0, 0, 0) <= -1630 Or ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_y(j0, 0, 0) >= ScreenHeight + 30 + 1600 Then
                            ' Parking far outside the bounds, with dx and dy at 0, keeps the
                            ' retire test above true for this slot until Put refills it.
                            ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_x(j0, j, j2) = -2550
                            ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_y(j0, j, j2) = -3550
                            ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_dx(j0, j, j2) = 0
                            ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_dy(j0, j, j2) = 0
                            ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_active(j0, j, j2) = 0
                        End If
                        For i3 As Integer = 0 To ch_Teki1_1_MAX
                            ' Enemies are only tested once their Px is at most ScreenWidth - 200.
                            If ch_Teki1_1_Px(i3) <= ScreenWidth - 200 Then
                                ' Because of Or, an enemy is tested when it is active, and also
                                ' when it is inactive but its BonBon is still 0. Only enemies that
                                ' are inactive and already have BonBon set are skipped.
                                If ch_Teki1_1_Active(i3) = 1 Or ch_Teki1_1_BonBon(i3) = 0 Then
                                    ' A hit needs the shot's x to be 10 to 30 past Px, inclusive,
                                    ' and the same for y against Py. Example: Px = 100 hits for
                                    ' shot x 110 to 130 only.
                                    If 10 <= (ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_x(j0, j, j2) - ch_Teki1_1_Px(i3)) And (ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_x(j0, j, j2) - ch_Teki1_1_Px(i3)) <= 30 Then
                                        If 10 <= (ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_y(j0, j, j2) - ch_Teki1_1_Py(i3)) And (ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_y(j0, j, j2) - ch_Teki1_1_Py(i3)) <= 30 Then
                                            ' Indexes 0 to 54 and 56 to ch_Teki1_1_MAX are flagged
                                            ' on any hit. Index 55 is flagged only once m_GameTime
                                            ' reaches 1970. The shot stays active after a hit and
                                            ' goes on testing the remaining enemies.
                                            If i3 >= 0 And i3 <= 54 Then
                                                ch_Teki1_1_BonBon(i3) = 1
                                            End If
                                            If i3 = 55 And m_GameTime >= 1970 Then
                                                ch_Teki1_1_BonBon(i3) = 1
                                            End If
                                            If i3 >= 56 And i3 <= ch_Teki1_1_MAX Then
                                                ch_Teki1_1_BonBon(i3) = 1
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        Next i3
                    End If
                Next j2
            Next j
        Next j0
    End Sub
    '-Val1nt2d5w2-----------------------------------
    Public Sub PutJiki1_1_Op1_1_Val1nt2d5w_1_1_1(ByVal Kazu0 As Integer)
        For i0 As Integer = 0 To 16
            For i As Integer = 0 To 4
                ' Same spawn as the 1_1_0 family, but anchored on the Val1nt2d_1_1_1 arrays. The
                ' same slot and row bounds apply.
                If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_active(Kazu0, i0, i) = 0 Then
                    For i2 As Integer = 0 To 0
                        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_x(Kazu0, i0, i) = ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_x(Kazu0, i2) + 24
                        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_y(Kazu0, i0, i) = ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_y(Kazu0, i2) + 9
                    Next i2
                    ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_dx(Kazu0, i0, i) = 20
                    ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_dy(Kazu0, i0, i) = 20
                    ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_acnt(Kazu0, i0, i) = 0
                    ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_hcnt(Kazu0, i0, i) = 0
                    ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_hcn(Kazu0, i0, i) = 0
                    ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_active(Kazu0, i0, i) = 1
                End If
            Next i
        Next i0
    End Sub
    ''' <summary>
    ''' Follows the same 20-call cycle as SetJiki1_1_Op1_1_Val1nt2d5w_1_1_0: slots 1 to 5 on calls 1
    ''' to 5 and slot 0 on call 20. Its own St counter runs separately, so the two families stay in
    ''' step only if both are called equally often.
    ''' </summary>
    Public Sub SetJiki1_1_Op1_1_Val1nt2d5w_1_1_1()
        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_St += 1
        If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_St = 20 Then
            PutJiki1_1_Op1_1_Val1nt2d5w_1_1_1(0)
        End If

        If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_St = 1 Then
            PutJiki1_1_Op1_1_Val1nt2d5w_1_1_1(1)
        End If

        If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_St = 2 Then
            PutJiki1_1_Op1_1_Val1nt2d5w_1_1_1(2)
        End If

        If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_St = 3 Then
            PutJiki1_1_Op1_1_Val1nt2d5w_1_1_1(3)
        End If

        If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_St = 4 Then
            PutJiki1_1_Op1_1_Val1nt2d5w_1_1_1(4)
        End If

        If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_St = 5 Then
            PutJiki1_1_Op1_1_Val1nt2d5w_1_1_1(5)
        End If

        ' Resets after slot 0 fires, as in the 1_1_0 family, so the next call fires slot 1.
        If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_St >= 20 Then
            ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_St = 0
        End If
    End Sub
    ''' <summary>
    ''' Same motion, retire and hit logic as MoveJiki1_1_Op1_1_Val1nt2d5w_1_1_0, applied to the
    ''' 1_1_1 arrays. Only the hcn amounts added in each hcnt window differ.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_Val1nt2d5w_1_1_1()
        For j0 As Integer = 0 To 5
            For j As Integer = 0 To 16
                For j2 As Integer = 0 To 4
                    If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_active(j0, j, j2) = 1 Then
                        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_hcnt(j0, j, j2) += 1
                        If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_hcnt(j0, j, j2) >= 1 And ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_hcnt(j0, j, j2) <= 5 Then
                            ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_hcn(j0, j, j2) += -0
                        End If
                        If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_hcnt(j0, j, j2) >= 6 And ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_hcnt(j0, j, j2) <= 10 Then
                            ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_hcn(j0, j, j2) += 0
                        End If
                        If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_hcnt(j0, j, j2) >= 11 And ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_hcnt(j0, j, j2) <= 15 Then
                            ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_hcn(j0, j, j2) += 0
                        End If
                        If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_hcnt(j0, j, j2) >= 16 And ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_hcnt(j0, j, j2) <= 20 Then
                            ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_hcn(j0, j, j2) += -0
                        End If
                        If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_hcnt(j0, j, j2) >= 20 Then
                            ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_hcnt(j0, j, j2) = 0
                        End If
                        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_y(j0, j, j2) += ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_hcn(j0, j, j2)
                        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_x(j0, j, j2) += CInt(ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_dx(j0, j, j2) * (1 + j) * Cos(-0.3490658503988659 + 10 * j2 * PI / 180))
                        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_y(j0, j, j2) += CInt(ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_dy(j0, j, j2) * (1 + j) * Sin(-0.3490658503988659 + 10 * j2 * PI / 180))
                        ' Retirement is keyed on element (j0, 0, 0), as in the 1_1_0 family.
                        ' Parking at -2550 keeps the test true, so the whole slot retires in one
                        ' pass.
                        If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_x(j0, 0, 0) <= -1630 Or ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_x(j0, 0, 0) >= ScreenWidth + 30 + 1600 Or ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_y(j0, 0, 0) <= -1630 Or ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_y(j0, 0, 0) >= ScreenHeight + 30 + 1600 Then
                            ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_x(j0, j, j2) = -2550
                            ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_y(j0, j, j2) = -3550
                            ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_dx(j0, j, j2) = 0
                            ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_dy(j0, j, j2) = 0
                            ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_active(j0, j, j2) = 0
                        End If
                        For i3 As Integer = 0 To ch_Teki1_1_MAX
                            If ch_Teki1_1_Px(i3) <= ScreenWidth - 200 Then
                                If ch_Teki1_1_Active(i3) = 1 Or ch_Teki1_1_BonBon(i3) = 0 Then
                                    If 10 <= (ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_x(j0, j, j2) - ch_Teki1_1_Px(i3)) And (ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_x(j0, j, j2) - ch_Teki1_1_Px(i3)) <= 30 Then
                                        If 10 <= (ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_y(j0, j, j2) - ch_Teki1_1_Py(i3)) And (ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_y(j0, j, j2) - ch_Teki1_1_Py(i3)) <= 30 Then
                                            If i3 >= 0 And i3 <= 54 Then
                                                ch_Teki1_1_BonBon(i3) = 1
                                            End If
                                            If i3 = 55 And m_GameTime >= 1970 Then
                                                ch_Teki1_1_BonBon(i3) = 1
                                            End If
                                            If i3 >= 56 And i3 <= ch_Teki1_1_MAX Then
                                                ch_Teki1_1_BonBon(i3) = 1
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        Next i3
                    End If
                Next j2
            Next j
        Next j0
    End Sub
    ''' <summary>
    ''' Each slot has a single element, since i runs 0 to 0, so the arrays need only (Kazu0, 0). The
    ''' anchor is index 0 of ch_Jiki1_1_Op1_1_Px and Py rather than another shot array.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_Val1nt3d_1_1_0(ByVal Kazu0 As Integer)
        For i As Integer = 0 To 0
            ' As in the 2d5w Put methods, a slot whose element is still active is left as it is
            ' and the call does nothing.
            If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_active(Kazu0, i) = 0 Then
                ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_x(Kazu0, i) = ch_Jiki1_1_Op1_1_Px(0) + 24
                ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_y(Kazu0, i) = ch_Jiki1_1_Op1_1_Py(0) + 9
                ' The base step is 12, compared with 20 for the 2d5w families.
                ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_dx(Kazu0, i) = 12
                ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_dy(Kazu0, i) = 12
                ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_acnt(Kazu0, i) = 0
                ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_hcnt(Kazu0, i) = 0
                ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_hcn(Kazu0, i) = 0
                ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_active(Kazu0, i) = 1
            End If
        Next i
    End Sub
    ''' <summary>
    ''' Runs a 50-call cycle, assuming St starts at 0. Slots 1 to 5 fire at counts 7, 14, 21, 28 and
    ''' 35, nothing fires on calls 36 to 49, and slot 0 fires at 50.
    ''' </summary>
    Public Sub SetJiki1_1_Op1_1_Val1nt3d_1_1_0()
        ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_St += 1
        ' Slot 0 is checked before the reset at the end, so count 50 still fires it.
        If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_St = 50 Then
            PutJiki1_1_Op1_1_Val1nt3d_1_1_0(0)
        End If

        If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_St = 7 Then
            PutJiki1_1_Op1_1_Val1nt3d_1_1_0(1)
        End If

        If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_St = 14 Then
            PutJiki1_1_Op1_1_Val1nt3d_1_1_0(2)
        End If

        If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_St = 21 Then
            PutJiki1_1_Op1_1_Val1nt3d_1_1_0(3)
        End If

        If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_St = 28 Then
            PutJiki1_1_Op1_1_Val1nt3d_1_1_0(4)
        End If

        If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_St = 35 Then
            PutJiki1_1_Op1_1_Val1nt3d_1_1_0(5)
        End If

        ' After the reset, the next call makes St 1, so slot 1 next fires six calls later, at 7.
        If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_St >= 50 Then
            ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_St = 0
        End If
    End Sub
End Class
