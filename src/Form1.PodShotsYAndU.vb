' Moves player option shots that are kept in parallel two-dimensional arrays, indexed by row (0 to
' 5) and slot, with active, x, y, dx, dy, hcnt and hcn for each shot. Set methods raise a counter
' on each call and, at fixed counts, ask a Put method to spawn shots into one row. Move methods
' advance every active shot, park the row off-screen once its slot 0 leaves the play area, and
' mark overlapped enemies by setting ch_Teki1_1_BonBon. The burst Put methods take their start
' point from the single-shot arrays, so a burst appears wherever that row's shot 0 was last left.
' In this code a shot is cleared only by the bounds test, never by a hit.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Advances each active shot in rows 0 to 5, with one slot per row. With J fixed at 0 the angle
    ''' is 0 degrees, so cos is 1 and sin is 0: x grows by dx on each call and the directional step
    ''' adds nothing to y. For example, dx = 12 moves a shot 12 pixels right per call.
    ''' </summary>
    Sub MoveJiki1_1_Op1_1_Val1ntd_1_1_1()
        Dim I As Integer, J As Integer, ii As Integer
        For I = 0 To 5
            For J = 0 To 0
                If ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_active(I, J) = 1 Then

                    ' hcnt runs from 1 to 20 and is set back to 0 when it reaches 20, so the 16 to
                    ' 20 band still runs at 20 before the reset, and the next call starts again at
                    ' 1.
                    ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_hcnt(I, J) += 1
                    If ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_hcnt(I, J) >= 1 And ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_hcnt(I, J) <= 5 Then ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_hcn(I, J) -= 0
                    If ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_hcnt(I, J) >= 6 And ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_hcnt(I, J) <= 10 Then ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_hcn(I, J) += 0
                    If ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_hcnt(I, J) >= 11 And ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_hcnt(I, J) <= 15 Then ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_hcn(I, J) += 0
                    If ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_hcnt(I, J) >= 16 And ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_hcnt(I, J) <= 20 Then ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_hcn(I, J) -= 0
                    If ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_hcnt(I, J) >= 20 Then ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_hcnt(I, J) = 0

                    ' hcn is added to y before the directional step, so any value a spawner leaves
                    ' in hcn becomes a steady vertical drift.
                    ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_y(I, J) += ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_hcn(I, J)

                    ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_x(I, J) += CInt(ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_dx(I, J) * Math.Cos(0 + 4 * J * Math.PI / 180))
                    ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_y(I, J) += CInt(ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_dy(I, J) * Math.Sin(0 + 4 * J * Math.PI / 180))

                    ' Limits lie 1630 pixels past the left and top edges, 630 past ScreenWidth and
                    ' 1630 past ScreenHeight. With one slot per row, slot 0 is the shot itself.
                    If ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_x(I, 0) <= -1630 _
                    Or ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_x(I, 0) >= ScreenWidth + 30 + 600 _
                    Or ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_y(I, 0) <= -1630 _
                    Or ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_y(I, 0) >= ScreenHeight + 30 + 1600 Then

                        ' Parking moves the shot to (-2550, -3550) with zero speed and marks it
                        ' inactive, which frees the slot for a Put method; the Put methods reuse
                        ' only slots whose active is 0. The enemy scan below still runs on this
                        ' call, using the parked position.
                        ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_x(I, J) = -2550
                        ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_y(I, J) = -3550
                        ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_dx(I, J) = 0
                        ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_dy(I, J) = 0
                        ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_active(I, J) = 0
                    End If

                    ' Enemies beyond ScreenWidth - 200 are skipped, so shots cannot flag targets still
                    ' entering from the right.
                    For ii = 0 To ch_Teki1_1_MAX
                        If ch_Teki1_1_Px(ii) <= ScreenWidth - 200 Then
                            ' An enemy is tested if its active flag is 1 or its BonBon is still 0,
                            ' so an inactive enemy already marked with BonBon 1 is skipped.
                            If ch_Teki1_1_Active(ii) = 1 Or ch_Teki1_1_BonBon(ii) = 0 Then
                                ' Hit window: the shot must sit 10 to 30 pixels right of Px and 10
                                ' to 30 pixels below Py, both ends inclusive. For example, with Px
                                ' = 100 and Py = 50, a shot at (115, 70) gives offsets 15 and 20
                                ' and marks the enemy, while a shot at (135, 70) gives 35 and
                                ' misses.
                                If 10 <= ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_x(I, J) - ch_Teki1_1_Px(ii) And ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_x(I, J) - ch_Teki1_1_Px(ii) <= 30 Then 'Jiki Op5 自機
                                    If 10 <= ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_y(I, J) - ch_Teki1_1_Py(ii) And ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_y(I, J) - ch_Teki1_1_Py(ii) <= 30 Then 'Jiki Op5 自機
                                        ' Marking depends on the enemy index: 0 to 54 are marked
                                        ' at once, 55 only once m_GameTime is at least 1970, and
                                        ' 56 up to ch_Teki1_1_MAX at once. The shot keeps its
                                        ' state after a hit, so it can mark more enemies on later
                                        ' calls.
                                        If ii >= 0 And ii <= 54 Then 'nolmalkeep
                                            ch_Teki1_1_BonBon(ii) = 1
                                        End If
                                        If ii = 55 And m_GameTime >= 1970 Then 'BOSS
                                            ch_Teki1_1_BonBon(ii) = 1
                                        End If
                                        If ii >= 56 And ii <= ch_Teki1_1_MAX Then 'itemkeep
                                            ch_Teki1_1_BonBon(ii) = 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next ii '敵と重なった時の反応

                End If
            Next J
        Next I
    End Sub

    ''' <summary>
    ''' Fills every inactive slot from 0 to 36 of row Kazu0 in one call. A row that is fully free
    ''' therefore gets all 37 shots at once, while slots still in flight are left alone. Kazu0 must
    ''' be a row the arrays hold, and the Move loop visits only rows 0 to 5.
    ''' </summary>
    Sub PutJiki1_1_Op1_1_Val1ntd5w_1_1_0(ByVal Kazu0 As Integer)
        Dim I As Integer, J As Integer
        For I = 0 To 36
            If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_active(Kazu0, I) = 0 Then
                For J = 0 To 0
                    ' The start point is 24 pixels right of and 9 pixels below shot 0 of the same
                    ' row in the Val1ntd_1_1_0 arrays.
                    ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_x(Kazu0, I) = ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_x(Kazu0, J) + 24
                    ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_y(Kazu0, I) = ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_y(Kazu0, J) + 9
                Next J
                ' Speed 20 on both axes is scaled by each slot's angle in the Move method, which
                ' gives about 20 pixels of travel per call.
                ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_dx(Kazu0, I) = 20 'スクロールを打ち消す
                ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_dy(Kazu0, I) = 20 'スクロールを打ち消す
                ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_acnt(Kazu0, I) = 0 'フレームの中で配列要素を下から上へ変える
                ' hcnt and hcn restart at 0 so the vertical drift cycle in the Move method begins
                ' fresh for the reused slot.
                ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_hcnt(Kazu0, I) = 0
                ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_hcn(Kazu0, I) = 0
                ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_active(Kazu0, I) = 1
            End If
        Next I
    End Sub
    ''' <summary>
    ''' Each call raises the counter. Row 1 spawns at 14, row 2 at 28, row 3 at 42, row 4 at 56 and
    ''' row 5 at 70, so each row fires once in every 100 calls.
    ''' </summary>
    Sub SetJiki1_1_Op1_1_Val1ntd5w_1_1_0()
        ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_St += 1
        ' The counter is raised before this test, so row 0 fires at 100, on the call that wraps.
        If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_St = 100 Then
            PutJiki1_1_Op1_1_Val1ntd5w_1_1_0(0)
        End If
        If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_St = 2 * 7 Then
            PutJiki1_1_Op1_1_Val1ntd5w_1_1_0(1)
        End If
        If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_St = 4 * 7 Then
            PutJiki1_1_Op1_1_Val1ntd5w_1_1_0(2)
        End If
        If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_St = 6 * 7 Then
            PutJiki1_1_Op1_1_Val1ntd5w_1_1_0(3)
        End If
        If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_St = 8 * 7 Then
            PutJiki1_1_Op1_1_Val1ntd5w_1_1_0(4)
        End If
        If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_St = 10 * 7 Then
            PutJiki1_1_Op1_1_Val1ntd5w_1_1_0(5)
        End If
        ' The test uses >= rather than =, so a counter that is already above 100 goes back to 0 on
        ' its next call without spawning anything.
        If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_St >= 100 Then
            ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_St = 0
        End If
    End Sub
    ''' <summary>
    ''' Slot J of a row flies at -20 + 10 * J degrees, so the 37 slots step around the full circle
    ''' in 10 degree steps. Slots 0 and 36 share a direction, -20 and 340 degrees. With dx = dy =
    ''' 20, slot 0 moves CInt(20 * 0.940) = 19 right and CInt(20 * -0.342) = -7 in y on each call,
    ''' and slot 2, at 0 degrees, moves 20 right and 0 in y.
    ''' </summary>
    Sub MoveJiki1_1_Op1_1_Val1ntd5w_1_1_0() 'ワープ型
        Dim I As Integer, J As Integer, ii As Integer
        For I = 0 To 5
            For J = 0 To 36
                If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_active(I, J) = 1 Then

                    ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_hcnt(I, J) += 1
                    If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_hcnt(I, J) >= 1 And ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_hcnt(I, J) <= 5 Then ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_hcn(I, J) += 0
                    If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_hcnt(I, J) >= 6 And ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_hcnt(I, J) <= 10 Then ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_hcn(I, J) -= 0
                    If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_hcnt(I, J) >= 11 And ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_hcnt(I, J) <= 15 Then ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_hcn(I, J) -= 0
                    If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_hcnt(I, J) >= 16 And ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_hcnt(I, J) <= 20 Then ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_hcn(I, J) += 0
                    If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_hcnt(I, J) >= 20 Then ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_hcnt(I, J) = 0

                    ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_y(I, J) += ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_hcn(I, J)

                    ' CInt rounds each step to whole pixels, so slot speeds differ slightly from
                    ' 20. At 90 degrees (slot 11) the cosine term rounds to 0, and that slot moves
                    ' straight along y.
                    ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_x(I, J) += CInt(ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_dx(I, J) * Math.Cos(-20 * Math.PI / 180 + 10 * J * Math.PI / 180))
                    ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_y(I, J) += CInt(ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_dy(I, J) * Math.Sin(-20 * Math.PI / 180 + 10 * J * Math.PI / 180))

                    ' The test reads shot 0 of the row, so every shot in the row is parked on the
                    ' frame that shot 0 crosses a limit. The right limit here is 1600 past ScreenWidth +
                    ' 30, against 600 in the single-shot mover.
                    If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_x(I, 0) <= -1630 _
                    Or ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_x(I, 0) >= ScreenWidth + 30 + 1600 _
                    Or ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_y(I, 0) <= -1630 _
                    Or ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_y(I, 0) >= ScreenHeight + 30 + 1600 Then

                        ' Parked slots go back to the pool that PutJiki1_1_Op1_1_Val1ntd5w_1_1_0
                        ' refills. The enemy scan below still runs on this call, using the parked
                        ' coordinates.
                        ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_x(I, J) = -2550
                        ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_y(I, J) = -3550
                        ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_dx(I, J) = 0
                        ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_dy(I, J) = 0
                        ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_active(I, J) = 0
                    End If

                    ' The scan matches the single-shot mover: the same 10 to 30 pixel window past
                    ' Px and Py, with index 55 gated on m_GameTime. Because each of the 37 slots
                    ' checks every enemy, one full row costs 37 times (ch_Teki1_1_MAX + 1) tests
                    ' per call.
                    For ii = 0 To ch_Teki1_1_MAX
                        If ch_Teki1_1_Px(ii) <= ScreenWidth - 200 Then
                            If ch_Teki1_1_Active(ii) = 1 Or ch_Teki1_1_BonBon(ii) = 0 Then
                                If 10 <= ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_x(I, J) - ch_Teki1_1_Px(ii) And ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_x(I, J) - ch_Teki1_1_Px(ii) <= 30 Then 'Jiki Op5 自機
                                    If 10 <= ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_y(I, J) - ch_Teki1_1_Py(ii) And ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_y(I, J) - ch_Teki1_1_Py(ii) <= 30 Then 'Jiki Op5 自機
                                        If ii >= 0 And ii <= 54 Then 'nolmalkeep
                                            ch_Teki1_1_BonBon(ii) = 1
                                        End If
                                        If ii = 55 And m_GameTime >= 1970 Then 'BOSS
                                            ch_Teki1_1_BonBon(ii) = 1
                                        End If
                                        If ii >= 56 And ii <= ch_Teki1_1_MAX Then 'itemkeep
                                            ch_Teki1_1_BonBon(ii) = 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next ii '敵と重なった時の反応

                End If
            Next J
        Next I
    End Sub

    ''' <summary>
    ''' Uses the same fill rule as the _1_1_0 burst spawner, but the start point is shot 0 of row
    ''' Kazu0 in the Val1ntd_1_1_1 arrays, which MoveJiki1_1_Op1_1_Val1ntd_1_1_1 advances. If that
    ''' shot is parked at (-2550, -3550), the burst starts at (-2526, -3541), which is past the
    ''' -1630 limit, so the next Move call parks the whole row.
    ''' </summary>
    Sub PutJiki1_1_Op1_1_Val1ntd5w_1_1_1(ByVal Kazu0 As Integer)
        Dim I As Integer, J As Integer
        For I = 0 To 36
            If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_active(Kazu0, I) = 0 Then
                For J = 0 To 0
                    ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_x(Kazu0, I) = ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_x(Kazu0, J) + 24
                    ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_y(Kazu0, I) = ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_y(Kazu0, J) + 9
                Next J
                ' The burst speed of 20 on both axes is higher than the 12 given to the single
                ' shots in PutJiki1_1_Op1_1_Val1nt1d_1_1_0.
                ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_dx(Kazu0, I) = 20 'スクロールを打ち消す
                ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_dy(Kazu0, I) = 20 'スクロールを打ち消す
                ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_acnt(Kazu0, I) = 0 'フレームの中で配列要素を下から上へ変える
                ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_hcnt(Kazu0, I) = 0
                ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_hcn(Kazu0, I) = 0
                ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_active(Kazu0, I) = 1
            End If
        Next I
    End Sub
    ''' <summary>
    ''' Follows the same 100-call schedule as SetJiki1_1_Op1_1_Val1ntd5w_1_1_0, on its own counter:
    ''' rows 1 to 5 spawn at 14, 28, 42, 56 and 70, and row 0 spawns at 100 on the call that resets
    ''' the counter.
    ''' </summary>
    Sub SetJiki1_1_Op1_1_Val1ntd5w_1_1_1()
        ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_St += 1
        If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_St = 100 Then
            PutJiki1_1_Op1_1_Val1ntd5w_1_1_1(0)
        End If
        If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_St = 2 * 7 Then
            PutJiki1_1_Op1_1_Val1ntd5w_1_1_1(1)
        End If
        If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_St = 4 * 7 Then
            PutJiki1_1_Op1_1_Val1ntd5w_1_1_1(2)
        End If
        If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_St = 6 * 7 Then
            PutJiki1_1_Op1_1_Val1ntd5w_1_1_1(3)
        End If
        If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_St = 8 * 7 Then
            PutJiki1_1_Op1_1_Val1ntd5w_1_1_1(4)
        End If
        If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_St = 10 * 7 Then
            PutJiki1_1_Op1_1_Val1ntd5w_1_1_1(5)
        End If
        If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_St >= 100 Then
            ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_St = 0
        End If
    End Sub
    ''' <summary>
    ''' Uses the same fan motion, bounds and enemy scan as the _1_1_0 burst mover, on the _1_1_1
    ''' arrays. Slot 0 moves 19 right and 7 up per call, so a row lasts about one call per 19 pixels
    ''' of distance from its start x to ScreenWidth + 1630, unless slot 0 reaches -1630 in y first.
    ''' </summary>
    Sub MoveJiki1_1_Op1_1_Val1ntd5w_1_1_1() 'ワープ型
        Dim I As Integer, J As Integer, ii As Integer
        For I = 0 To 5
            For J = 0 To 36
                If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_active(I, J) = 1 Then

                    ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_hcnt(I, J) += 1
                    If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_hcnt(I, J) >= 1 And ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_hcnt(I, J) <= 5 Then ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_hcn(I, J) -= 0
                    If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_hcnt(I, J) >= 6 And ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_hcnt(I, J) <= 10 Then ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_hcn(I, J) += 0
                    If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_hcnt(I, J) >= 11 And ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_hcnt(I, J) <= 15 Then ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_hcn(I, J) += 0
                    If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_hcnt(I, J) >= 16 And ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_hcnt(I, J) <= 20 Then ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_hcn(I, J) -= 0
                    ' As in the other movers, hcnt cycles from 1 to 20 and the 16 to 20 band runs
                    ' once more at 20 before the reset.
                    If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_hcnt(I, J) >= 20 Then ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_hcnt(I, J) = 0

                    ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_y(I, J) += ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_hcn(I, J)

                    ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_x(I, J) += CInt(ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_dx(I, J) * Math.Cos(-20 * Math.PI / 180 + 10 * J * Math.PI / 180))
                    ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_y(I, J) += CInt(ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_dy(I, J) * Math.Sin(-20 * Math.PI / 180 + 10 * J * Math.PI / 180))

                    ' The whole row is parked on the call where slot 0 crosses a limit, even if
                    ' other slots, fanning in other directions, are still inside.
                    If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_x(I, 0) <= -1630 _
                    Or ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_x(I, 0) >= ScreenWidth + 30 + 1600 _
                    Or ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_y(I, 0) <= -1630 _
                    Or ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_y(I, 0) >= ScreenHeight + 30 + 1600 Then

                        ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_x(I, J) = -2550
                        ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_y(I, J) = -3550
                        ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_dx(I, J) = 0
                        ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_dy(I, J) = 0
                        ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_active(I, J) = 0
                    End If

                    For ii = 0 To ch_Teki1_1_MAX
                        If ch_Teki1_1_Px(ii) <= ScreenWidth - 200 Then
                            If ch_Teki1_1_Active(ii) = 1 Or ch_Teki1_1_BonBon(ii) = 0 Then
                                If 10 <= ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_x(I, J) - ch_Teki1_1_Px(ii) And ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_x(I, J) - ch_Teki1_1_Px(ii) <= 30 Then 'Jiki Op5 自機
                                    If 10 <= ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_y(I, J) - ch_Teki1_1_Py(ii) And ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_y(I, J) - ch_Teki1_1_Py(ii) <= 30 Then 'Jiki Op5 自機
                                        If ii >= 0 And ii <= 54 Then 'nolmalkeep
                                            ch_Teki1_1_BonBon(ii) = 1
                                        End If
                                        If ii = 55 And m_GameTime >= 1970 Then 'BOSS
                                            ch_Teki1_1_BonBon(ii) = 1
                                        End If
                                        If ii >= 56 And ii <= ch_Teki1_1_MAX Then 'itemkeep
                                            ch_Teki1_1_BonBon(ii) = 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next ii '敵と重なった時の反応

                End If
            Next J
        Next I
    End Sub

    ''' <summary>
    ''' Spawns one shot per row in slot 0, and only if that slot is inactive; otherwise the call
    ''' does nothing. The start point is 24 pixels right of and 9 pixels below option 0's Px and Py,
    ''' and the speed is 12 on both axes.
    ''' </summary>
    Sub PutJiki1_1_Op1_1_Val1nt1d_1_1_0(ByVal Kazu0 As Integer)
        Dim I As Integer
        For I = 0 To 0
            If ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_active(Kazu0, I) = 0 Then
                ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_x(Kazu0, I) = ch_Jiki1_1_Op1_1_Px(0) + 24
                ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_y(Kazu0, I) = ch_Jiki1_1_Op1_1_Py(0) + 9
                ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_dx(Kazu0, I) = 12
                ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_dy(Kazu0, I) = 12
                ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_acnt(Kazu0, I) = 0 'フレームの中で配列要素を下から上へ変える
                ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_hcnt(Kazu0, I) = 0
                ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_hcn(Kazu0, I) = 0
                ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_active(Kazu0, I) = 1
            End If
        Next I
    End Sub
    ''' <summary>
    ''' Runs on a 50-call cycle. Rows 1 to 5 spawn at 7, 14, 21, 28 and 35, and row 0 spawns at 50
    ''' on the call that resets the counter. A row whose slot is still in flight at its count gets
    ''' no new shot in that cycle, because the Put method skips active slots.
    ''' </summary>
    Sub SetJiki1_1_Op1_1_Val1nt1d_1_1_0()
        ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_St += 1
        If ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_St = 50 Then
            PutJiki1_1_Op1_1_Val1nt1d_1_1_0(0)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_St = 7 Then
            PutJiki1_1_Op1_1_Val1nt1d_1_1_0(1)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_St = 14 Then
            PutJiki1_1_Op1_1_Val1nt1d_1_1_0(2)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_St = 21 Then
            PutJiki1_1_Op1_1_Val1nt1d_1_1_0(3)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_St = 28 Then
            PutJiki1_1_Op1_1_Val1nt1d_1_1_0(4)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_St = 35 Then
            PutJiki1_1_Op1_1_Val1nt1d_1_1_0(5)
        End If
        ' Using >= sends a counter already above 50 back to 0 without a spawn, the same rule as in
        ' the 100-call setters.
        If ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_St >= 50 Then
            ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_St = 0
        End If
    End Sub

End Class
