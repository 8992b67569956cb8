Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves every active shot in all 35 slots one frame along its fan angle, retires slots that
    ''' leave the area and marks enemies that are hit.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_Val5nt_1_1_0()
        ' m indexes the 35 slots and t the five shots of a slot. Every position, speed and flag
        ' array here is read as (m, t), so those arrays must allow m up to 34 and t up to 4.
        Dim m As Integer
        Dim t As Integer
        For m = 0 To 34
            For t = 0 To 4
                ' Inactive shots are skipped entirely, hit test included, so a parked shot can
                ' mark nothing until a launcher sets this flag back to 1.
                If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_active(m, t) = 1 Then
                    ' The five shots fan out at -8, -4, 0, 4 and 8 degrees. With dx = dy = 20,
                    ' CInt gives per-frame steps of (20, -3), (20, -1), (20, 0), (20, 1) and (20,
                    ' 3) for t = 0 to 4.
                    ch_Jiki1_1_Op1_1_Val5nt_1_1_0_x(m, t) = ch_Jiki1_1_Op1_1_Val5nt_1_1_0_x(m, t) + CInt(ch_Jiki1_1_Op1_1_Val5nt_1_1_0_dx(m, t) * Math.Cos(-8 * Math.PI / 180 + (4 * t * Math.PI / 180)))
                    ' dx scales the cosine for x and dy the sine for y. Every x step rounds to 20
                    ' (20 × cos 8° ≈ 19.8, 20 × cos 4° ≈ 19.95), so shots launched together stay
                    ' level on x and differ only in y. After 10 frames, shots 0 and 4 of a fresh
                    ' salvo are 60 apart on y.
                    ch_Jiki1_1_Op1_1_Val5nt_1_1_0_y(m, t) = ch_Jiki1_1_Op1_1_Val5nt_1_1_0_y(m, t) + CInt(ch_Jiki1_1_Op1_1_Val5nt_1_1_0_dy(m, t) * Math.Sin(-8 * Math.PI / 180 + (4 * t * Math.PI / 180)))
                    ' Removal depends on shot 4 of the slot, not on the shot being moved, so the
                    ' five shots of a slot are retired together. For t 0 to 3 this reads shot 4's
                    ' position from the previous frame. Once shot 4 is parked, every other active
                    ' shot in the slot is retired on its next move.
                    If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_x(m, 4) <= -1630 Or ch_Jiki1_1_Op1_1_Val5nt_1_1_0_x(m, 4) >= ScreenWidth + 30 + 1600 Or ch_Jiki1_1_Op1_1_Val5nt_1_1_0_y(m, 4) <= -1630 Or ch_Jiki1_1_Op1_1_Val5nt_1_1_0_y(m, 4) >= ScreenHeight + 30 + 1600 Then
                        ' Retired shots are parked at -2550, -3550, beyond the removal limits,
                        ' with zero speed, so they stay there until relaunched.
                        ch_Jiki1_1_Op1_1_Val5nt_1_1_0_x(m, t) = -2550
                        ch_Jiki1_1_Op1_1_Val5nt_1_1_0_y(m, t) = -3550
                        ch_Jiki1_1_Op1_1_Val5nt_1_1_0_dx(m, t) = 0
                        ch_Jiki1_1_Op1_1_Val5nt_1_1_0_dy(m, t) = 0
                        ' Clearing the flag is what lets a launcher reuse this shot. The hit loop
                        ' below still runs in this same frame, with the shot at its parked
                        ' position -2550, -3550.
                        ch_Jiki1_1_Op1_1_Val5nt_1_1_0_active(m, t) = 0
                    End If
                    ' n is declared inside the loop body, but the For statement sets it to 0
                    ' before each use, so no value carries over from one shot to the next.
                    Dim n As Integer
                    ' There is no exit on a hit. Every enemy index from 0 to ch_Teki1_1_MAX
                    ' inclusive is checked for each active shot, so two enemies whose points both
                    ' fall in the window are marked in the same frame. The enemy arrays need at
                    ' least ch_Teki1_1_MAX + 1 entries.
                    For n = 0 To ch_Teki1_1_MAX
                        ' Enemies whose x is greater than ScreenWidth - 200 cannot be hit by these
                        ' shots.
                        If ch_Teki1_1_Px(n) <= ScreenWidth - 200 Then
                            ' An enemy is tested while it is active or still unmarked. So an
                            ' inactive enemy with BonBon 0 can be hit, and an active one that is
                            ' already marked is simply marked again.
                            If ch_Teki1_1_Active(n) = 1 Or ch_Teki1_1_BonBon(n) = 0 Then
                                ' A hit needs the shot to be 10 to 30 greater than the enemy's
                                ' point on both x and y. The shot stays active after a hit, so one
                                ' shot can mark several enemies along its path.
                                If 10 <= ch_Jiki1_1_Op1_1_Val5nt_1_1_0_x(m, t) - ch_Teki1_1_Px(n) And ch_Jiki1_1_Op1_1_Val5nt_1_1_0_x(m, t) - ch_Teki1_1_Px(n) <= 30 Then
                                    ' For an enemy at (300, 200), the hit box is x 310 to 330 and
                                    ' y 210 to 230. Because every x step is 20 and the x window
                                    ' spans 21 values, a shot moving right always lands inside an
                                    ' enemy's x window on some frame as it passes.
                                    If 10 <= ch_Jiki1_1_Op1_1_Val5nt_1_1_0_y(m, t) - ch_Teki1_1_Py(n) And ch_Jiki1_1_Op1_1_Val5nt_1_1_0_y(m, t) - ch_Teki1_1_Py(n) <= 30 Then
                                        ' Indices 0 to 54 are marked with no further condition.
                                        ' Together with the two tests below, each index up to
                                        ' ch_Teki1_1_MAX falls in exactly one range, and 55 is the
                                        ' only gated one.
                                        If n >= 0 And n <= 54 Then
                                            ch_Teki1_1_BonBon(n) = 1
                                        End If
                                        ' Enemy 55 can only be marked once m_GameTime reaches
                                        ' 1970. Earlier hits on it have no effect.
                                        If n = 55 And m_GameTime >= 1970 Then
                                            ch_Teki1_1_BonBon(n) = 1
                                        End If
                                        ' Inside this loop n never exceeds ch_Teki1_1_MAX, so this
                                        ' test only admits indices from 56 upward. If
                                        ' ch_Teki1_1_MAX is below 56, it never passes.
                                        If n >= 56 And n <= ch_Teki1_1_MAX Then
                                            ch_Teki1_1_BonBon(n) = 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Kazu0 picks a slot and must be 0 to 34, the range the move loops cover. Only inactive shots
    ''' in the slot are relaunched. Shots still in flight keep their position and speed, so one slot
    ''' can hold shots of different ages.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_Val5nt_1_1_1(Kazu0 As Integer)
        ' Kazu0 is used unchecked as the first array index. A value outside the arrays' bounds
        ' throws IndexOutOfRangeException.
        Dim t As Integer
        For t = 0 To 4
            ' A slot whose five shots are all still active is left unchanged, so a call made while
            ' that salvo is in flight launches nothing.
            If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_active(Kazu0, t) = 0 Then
                ' The spawn point is helper 1's position offset by (24, 9).
                ch_Jiki1_1_Op1_1_Val5nt_1_1_1_x(Kazu0, t) = ch_Jiki1_1_Op1_1_Px(1) + 24
                ' All shots relaunched in one call start on the same point. They separate only
                ' through the fan angle applied by the move routine: per frame, y changes by -3,
                ' -1, 0, 1 and 3 for t = 0 to 4.
                ch_Jiki1_1_Op1_1_Val5nt_1_1_1_y(Kazu0, t) = ch_Jiki1_1_Op1_1_Py(1) + 9
                ' dx and dy are speeds along the fan angle, not per-axis steps. The move routine
                ' scales them by cos and sin of the shot's angle.
                ch_Jiki1_1_Op1_1_Val5nt_1_1_1_dx(Kazu0, t) = 20
                ch_Jiki1_1_Op1_1_Val5nt_1_1_1_dy(Kazu0, t) = 20
                ch_Jiki1_1_Op1_1_Val5nt_1_1_1_acnt(Kazu0, t) = 0
                ch_Jiki1_1_Op1_1_Val5nt_1_1_1_hcnt(Kazu0, t) = 0
                ch_Jiki1_1_Op1_1_Val5nt_1_1_1_hcn(Kazu0, t) = 0
                ' The flag is set last, after position and speed. The move routine touches a shot
                ' only once this flag is 1.
                ch_Jiki1_1_Op1_1_Val5nt_1_1_1_active(Kazu0, t) = 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Each call advances ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St by one and hands at most one slot to
    ''' PutJiki1_1_Op1_1_Val5nt_1_1_1, since the counter holds a single value per call.
    ''' MoveJiki1_1_Op1_1_Val5nt_1_1_1 then carries the launched shots.
    ''' </summary>
    Public Sub SetJiki1_1_Op1_1_Val5nt_1_1_1()
        ' The counter is advanced before it is tested. Over one cycle, slots 1–6 fire on counts
        ' 1–6, then slots 7–34 fire in bursts of seven at counts 10–16, 20–26, 30–36 and 40–46,
        ' with idle calls between bursts. Each slot maps to one count, so it is refired at most
        ' once per cycle.
        ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St + 1
        ' Count 50 is tested before the wrap at the end of this routine, so slot 0 fires on the
        ' last call of each cycle. If the wrap came before this test, a count of 50 would never be
        ' seen and slot 0 would never launch.
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 50 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(0)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 1 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(1)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 2 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(2)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 3 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(3)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 4 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(4)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 5 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(5)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 6 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(6)
        End If
        ' Counts 7, 8 and 9 match no test, so three idle calls come before slot 7. The same gap
        ' follows each burst, giving 35 launching counts and 15 idle ones (7–9, 17–19, 27–29,
        ' 37–39, 47–49) per 50 calls.
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 10 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(7)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 11 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(8)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 12 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(9)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 13 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(10)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 14 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(11)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 15 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(12)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 16 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(13)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 20 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(14)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 21 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(15)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 22 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(16)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 23 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(17)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 24 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(18)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 25 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(19)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 26 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(20)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 30 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(21)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 31 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(22)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 32 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(23)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 33 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(24)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 34 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(25)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 35 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(26)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 36 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(27)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 40 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(28)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 41 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(29)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 42 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(30)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 43 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(31)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 44 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(32)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 45 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(33)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 46 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_1(34)
        End If
        ' Wrapping here makes the cycle 50 calls long. The call after the wrap tests 1.
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St >= 50 Then
            ' Testing with >= also brings back a counter that starts above 50. From 60, the call
            ' raises it to 61, matches no slot and resets it to 0, so the next call launches slot
            ' 1.
            ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 0
        End If
    End Sub
    ''' <summary>
    ''' Same movement, removal and hit rules as MoveJiki1_1_Op1_1_Val5nt_1_1_0, applied to the shots
    ''' launched by PutJiki1_1_Op1_1_Val5nt_1_1_1.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_Val5nt_1_1_1()
        ' Only the _1_1_1 arrays are read and written, so these shots are kept apart from those of
        ' MoveJiki1_1_Op1_1_Val5nt_1_1_0. Both routines write hits into the same
        ' ch_Teki1_1_BonBon.
        Dim m As Integer
        Dim t As Integer
        For m = 0 To 34
            For t = 0 To 4
                ' Shots here start at helper 1's point plus (24, 9). After k frames, shot t of a
                ' fresh salvo is at that point plus (20k, k times its y step). For example, shot 0
                ' after 5 frames is 100 further on x and 15 less on y.
                If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_active(m, t) = 1 Then
                    ch_Jiki1_1_Op1_1_Val5nt_1_1_1_x(m, t) = ch_Jiki1_1_Op1_1_Val5nt_1_1_1_x(m, t) + CInt(ch_Jiki1_1_Op1_1_Val5nt_1_1_1_dx(m, t) * Math.Cos(-8 * Math.PI / 180 + (4 * t * Math.PI / 180)))
                    ch_Jiki1_1_Op1_1_Val5nt_1_1_1_y(m, t) = ch_Jiki1_1_Op1_1_Val5nt_1_1_1_y(m, t) + CInt(ch_Jiki1_1_Op1_1_Val5nt_1_1_1_dy(m, t) * Math.Sin(-8 * Math.PI / 180 + (4 * t * Math.PI / 180)))
                    ' As in the other move routines, removal depends on shot 4's position, so the
                    ' whole slot is retired together.
                    If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_x(m, 4) <= -1630 Or ch_Jiki1_1_Op1_1_Val5nt_1_1_1_x(m, 4) >= ScreenWidth + 30 + 1600 Or ch_Jiki1_1_Op1_1_Val5nt_1_1_1_y(m, 4) <= -1630 Or ch_Jiki1_1_Op1_1_Val5nt_1_1_1_y(m, 4) >= ScreenHeight + 30 + 1600 Then
                        ' Once all five shots of the slot have been retired, a later launcher call
                        ' for this slot relaunches the full salvo.
                        ch_Jiki1_1_Op1_1_Val5nt_1_1_1_x(m, t) = -2550
                        ch_Jiki1_1_Op1_1_Val5nt_1_1_1_y(m, t) = -3550
                        ch_Jiki1_1_Op1_1_Val5nt_1_1_1_dx(m, t) = 0
                        ch_Jiki1_1_Op1_1_Val5nt_1_1_1_dy(m, t) = 0
                        ch_Jiki1_1_Op1_1_Val5nt_1_1_1_active(m, t) = 0
                    End If
                    Dim n As Integer
                    ' The hit rules are written out separately in each of the four move routines,
                    ' so they stay alike only if all four are edited together.
                    For n = 0 To ch_Teki1_1_MAX
                        If ch_Teki1_1_Px(n) <= ScreenWidth - 200 Then
                            If ch_Teki1_1_Active(n) = 1 Or ch_Teki1_1_BonBon(n) = 0 Then
                                If 10 <= ch_Jiki1_1_Op1_1_Val5nt_1_1_1_x(m, t) - ch_Teki1_1_Px(n) And ch_Jiki1_1_Op1_1_Val5nt_1_1_1_x(m, t) - ch_Teki1_1_Px(n) <= 30 Then
                                    If 10 <= ch_Jiki1_1_Op1_1_Val5nt_1_1_1_y(m, t) - ch_Teki1_1_Py(n) And ch_Jiki1_1_Op1_1_Val5nt_1_1_1_y(m, t) - ch_Teki1_1_Py(n) <= 30 Then
                                        If n >= 0 And n <= 54 Then
                                            ch_Teki1_1_BonBon(n) = 1
                                        End If
                                        ' m_GameTime is read on each hit, so this routine can mark
                                        ' enemy 55 from the first frame on which m_GameTime
                                        ' reaches 1970, with no change to the shots themselves.
                                        If n = 55 And m_GameTime >= 1970 Then
                                            ch_Teki1_1_BonBon(n) = 1
                                        End If
                                        If n >= 56 And n <= ch_Teki1_1_MAX Then
                                            ch_Teki1_1_BonBon(n) = 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Launches wave shots for slot Kazu0 from helper 0's point at speed 20 along the fan. Only
    ''' inactive shots are relaunched. Kazu0 must be a valid first index, and only 0 to 34 is
    ''' reached by the move loop.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_Val5nth_1_1_0(Kazu0 As Integer)
        Dim t As Integer
        For t = 0 To 4
            ' Shots that are still active keep their wave phase. Only relaunched shots begin a new
            ' wave.
            If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_active(Kazu0, t) = 0 Then
                ' Same offsets as the other launcher, but taken from helper 0.
                ch_Jiki1_1_Op1_1_Val5nth_1_1_0_x(Kazu0, t) = ch_Jiki1_1_Op1_1_Px(0) + 24
                ch_Jiki1_1_Op1_1_Val5nth_1_1_0_y(Kazu0, t) = ch_Jiki1_1_Op1_1_Py(0) + 9
                ' dx and dy are both 20 because the move routine multiplies dx by the cosine and
                ' dy by the sine of the same angle. Unequal values would stretch the fan along one
                ' axis.
                ch_Jiki1_1_Op1_1_Val5nth_1_1_0_dx(Kazu0, t) = 20
                ch_Jiki1_1_Op1_1_Val5nth_1_1_0_dy(Kazu0, t) = 20
                ' Clearing hcnt and hcn restarts the wave from rest. Without this, a reused shot
                ' would pick up mid-cycle.
                ch_Jiki1_1_Op1_1_Val5nth_1_1_0_acnt(Kazu0, t) = 0
                ch_Jiki1_1_Op1_1_Val5nth_1_1_0_hcnt(Kazu0, t) = 0
                ch_Jiki1_1_Op1_1_Val5nth_1_1_0_hcn(Kazu0, t) = 0
                ' The flag is set last, so the move routine never sees a half-initialised shot as
                ' active.
                ch_Jiki1_1_Op1_1_Val5nth_1_1_0_active(Kazu0, t) = 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same 50-call schedule as SetJiki1_1_Op1_1_Val5nt_1_1_1, launching the wave shots from helper
    ''' 0.
    ''' </summary>
    Public Sub SetJiki1_1_Op1_1_Val5nth_1_1_0()
        ' This schedule keeps its own counter field, so its cycle runs independently of the other
        ' schedules. Launches line up across schedules only if their counters hold the same value.
        ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St + 1
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 50 Then
            ' Count 50 fires slot 0 before the wrap below, which gives slot 0 the last call of
            ' each cycle.
            PutJiki1_1_Op1_1_Val5nth_1_1_0(0)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 1 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(1)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 2 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(2)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 3 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(3)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 4 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(4)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 5 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(5)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 6 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(6)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 10 Then
            ' After slot 6 at count 6, counts 7 to 9 launch nothing, so slot 7 follows three idle
            ' calls.
            PutJiki1_1_Op1_1_Val5nth_1_1_0(7)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 11 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(8)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 12 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(9)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 13 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(10)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 14 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(11)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 15 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(12)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 16 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(13)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 20 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(14)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 21 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(15)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 22 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(16)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 23 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(17)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 24 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(18)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 25 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(19)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 26 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(20)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 30 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(21)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 31 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(22)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 32 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(23)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 33 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(24)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 34 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(25)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 35 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(26)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 36 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(27)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 40 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(28)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 41 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(29)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 42 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(30)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 43 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(31)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 44 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(32)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 45 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(33)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 46 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_0(34)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St >= 50 Then
            ' Resetting to 0 makes the next call's increment land on 1, which fires slot 1.
            ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 0
        End If
    End Sub
    ''' <summary>
    ''' Same as the straight movers, except each frame first adds the wave offset hcn to y and then
    ''' takes the fanned step.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_Val5nth_1_1_0()
        ' Unlike the straight movers, each shot carries its own wave phase in hcnt and hcn. Shots
        ' of one slot launched on different calls therefore swing out of step with each other.
        Dim m As Integer
        Dim t As Integer
        For m = 0 To 34
            For t = 0 To 4
                If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_active(m, t) = 1 Then
                    ' Advanced before the range tests, so the first frame after launch counts as
                    ' 1.
                    ch_Jiki1_1_Op1_1_Val5nth_1_1_0_hcnt(m, t) = ch_Jiki1_1_Op1_1_Val5nth_1_1_0_hcnt(m, t) + 1
                    ' hcnt runs from 1 to 20. hcn rises 7, 14 … 35 over frames 1–5, falls to 0 by
                    ' frame 10, drops to -35 by frame 15 and returns to 0 at frame 20. Added into
                    ' y, this shifts the shot up to +175 at frame 10 and back to 0 at frame 20, so
                    ' it never crosses to the negative side of the straight path.
                    If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_hcnt(m, t) >= 1 And ch_Jiki1_1_Op1_1_Val5nth_1_1_0_hcnt(m, t) <= 5 Then
                        ' A worked trace for shot 0 (y step -3): after frame 1, y has changed by 7
                        ' - 3 = 4. After frame 3, it has changed by (7 + 14 + 21) - 9 = 33.
                        ch_Jiki1_1_Op1_1_Val5nth_1_1_0_hcn(m, t) = ch_Jiki1_1_Op1_1_Val5nth_1_1_0_hcn(m, t) + 7
                    End If
                    ' The four ranges do not overlap, so exactly one of them applies for each hcnt
                    ' from 1 to 20.
                    If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_hcnt(m, t) >= 6 And ch_Jiki1_1_Op1_1_Val5nth_1_1_0_hcnt(m, t) <= 10 Then
                        ch_Jiki1_1_Op1_1_Val5nth_1_1_0_hcn(m, t) = ch_Jiki1_1_Op1_1_Val5nth_1_1_0_hcn(m, t) - 7
                    End If
                    If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_hcnt(m, t) >= 11 And ch_Jiki1_1_Op1_1_Val5nth_1_1_0_hcnt(m, t) <= 15 Then
                        ch_Jiki1_1_Op1_1_Val5nth_1_1_0_hcn(m, t) = ch_Jiki1_1_Op1_1_Val5nth_1_1_0_hcn(m, t) - 7
                    End If
                    If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_hcnt(m, t) >= 16 And ch_Jiki1_1_Op1_1_Val5nth_1_1_0_hcnt(m, t) <= 20 Then
                        ch_Jiki1_1_Op1_1_Val5nth_1_1_0_hcn(m, t) = ch_Jiki1_1_Op1_1_Val5nth_1_1_0_hcn(m, t) + 7
                    End If
                    ' The reset has to come after the frame-20 step. That +7 brings hcn back to 0,
                    ' so every 20-frame cycle starts from rest. Resetting earlier leaves hcn at -7
                    ' and the path drifts.
                    If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_hcnt(m, t) >= 20 Then
                        ' A count above 20 would also be caught here and returned to 0 without a
                        ' wave step. The increment and this reset keep hcnt from ever reaching
                        ' such a value.
                        ch_Jiki1_1_Op1_1_Val5nth_1_1_0_hcnt(m, t) = 0
                    End If
                    ' The wave offset goes in before the angled step, so the removal and hit tests
                    ' below see the shifted y.
                    ch_Jiki1_1_Op1_1_Val5nth_1_1_0_y(m, t) = ch_Jiki1_1_Op1_1_Val5nth_1_1_0_y(m, t) + ch_Jiki1_1_Op1_1_Val5nth_1_1_0_hcn(m, t)
                    ' x gets only the fanned step, because the wave acts on y alone. Each shot
                    ' still advances 20 per frame on x.
                    ch_Jiki1_1_Op1_1_Val5nth_1_1_0_x(m, t) = ch_Jiki1_1_Op1_1_Val5nth_1_1_0_x(m, t) + CInt(ch_Jiki1_1_Op1_1_Val5nth_1_1_0_dx(m, t) * Math.Cos(-8 * Math.PI / 180 + (4 * t * Math.PI / 180)))
                    ' Together with the wave, a single frame's y change can reach 35 + 3 = 38.
                    ' That is more than the 21 values of the hit test's y window, so a wave shot's
                    ' y can move past an enemy's window between two frames.
                    ch_Jiki1_1_Op1_1_Val5nth_1_1_0_y(m, t) = ch_Jiki1_1_Op1_1_Val5nth_1_1_0_y(m, t) + CInt(ch_Jiki1_1_Op1_1_Val5nth_1_1_0_dy(m, t) * Math.Sin(-8 * Math.PI / 180 + (4 * t * Math.PI / 180)))
                    ' Removal still depends on shot 4, whose y includes the wave offset.
                    If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_x(m, 4) <= -1630 Or ch_Jiki1_1_Op1_1_Val5nth_1_1_0_x(m, 4) >= ScreenWidth + 30 + 1600 Or ch_Jiki1_1_Op1_1_Val5nth_1_1_0_y(m, 4) <= -1630 Or ch_Jiki1_1_Op1_1_Val5nth_1_1_0_y(m, 4) >= ScreenHeight + 30 + 1600 Then
                        ' Parking leaves hcn and hcnt as they were. PutJiki1_1_Op1_1_Val5nth_1_1_0
                        ' clears them when the shot is relaunched.
                        ch_Jiki1_1_Op1_1_Val5nth_1_1_0_x(m, t) = -2550
                        ch_Jiki1_1_Op1_1_Val5nth_1_1_0_y(m, t) = -3550
                        ch_Jiki1_1_Op1_1_Val5nth_1_1_0_dx(m, t) = 0
                        ch_Jiki1_1_Op1_1_Val5nth_1_1_0_dy(m, t) = 0
                        ch_Jiki1_1_Op1_1_Val5nth_1_1_0_active(m, t) = 0
                    End If
                    Dim n As Integer
                    ' Hits are tested on the shifted y, so the wave widens the band a salvo can
                    ' mark. For example, shot 2, whose y step is 0, reaches y values up to 175
                    ' beyond its spawn level.
                    For n = 0 To ch_Teki1_1_MAX
                        If ch_Teki1_1_Px(n) <= ScreenWidth - 200 Then
                            If ch_Teki1_1_Active(n) = 1 Or ch_Teki1_1_BonBon(n) = 0 Then
                                If 10 <= ch_Jiki1_1_Op1_1_Val5nth_1_1_0_x(m, t) - ch_Teki1_1_Px(n) And ch_Jiki1_1_Op1_1_Val5nth_1_1_0_x(m, t) - ch_Teki1_1_Px(n) <= 30 Then
                                    If 10 <= ch_Jiki1_1_Op1_1_Val5nth_1_1_0_y(m, t) - ch_Teki1_1_Py(n) And ch_Jiki1_1_Op1_1_Val5nth_1_1_0_y(m, t) - ch_Teki1_1_Py(n) <= 30 Then
                                        If n >= 0 And n <= 54 Then
                                            ch_Teki1_1_BonBon(n) = 1
                                        End If
                                        If n = 55 And m_GameTime >= 1970 Then
                                            ch_Teki1_1_BonBon(n) = 1
                                        End If
                                        If n >= 56 And n <= ch_Teki1_1_MAX Then
                                            ch_Teki1_1_BonBon(n) = 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Same as PutJiki1_1_Op1_1_Val5nth_1_1_0, but from pod 1.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_Val5nth_1_1_1(Kazu0 As Integer)
        ' Kazu0 must be a valid first index, and only 0 to 34 is reached by the move loop. Only
        ' inactive shots of that slot are relaunched, as in the other launchers.
        Dim t As Integer
        For t = 0 To 4
            If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_active(Kazu0, t) = 0 Then
                ' Helper 1's point is also the spawn point of PutJiki1_1_Op1_1_Val5nt_1_1_1.
                ' Straight and wave shots launched on the same frame therefore start together and
                ' part only through the wave.
                ch_Jiki1_1_Op1_1_Val5nth_1_1_1_x(Kazu0, t) = ch_Jiki1_1_Op1_1_Px(1) + 24
                ch_Jiki1_1_Op1_1_Val5nth_1_1_1_y(Kazu0, t) = ch_Jiki1_1_Op1_1_Py(1) + 9
                ch_Jiki1_1_Op1_1_Val5nth_1_1_1_dx(Kazu0, t) = 20
                ch_Jiki1_1_Op1_1_Val5nth_1_1_1_dy(Kazu0, t) = 20
                ch_Jiki1_1_Op1_1_Val5nth_1_1_1_acnt(Kazu0, t) = 0
                ' Clearing hcnt and hcn matters here as it does for helper 0: the mirrored wave
                ' must start at rest to stay on its own side of the straight path.
                ch_Jiki1_1_Op1_1_Val5nth_1_1_1_hcnt(Kazu0, t) = 0
                ch_Jiki1_1_Op1_1_Val5nth_1_1_1_hcn(Kazu0, t) = 0
                ch_Jiki1_1_Op1_1_Val5nth_1_1_1_active(Kazu0, t) = 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same schedule as SetJiki1_1_Op1_1_Val5nth_1_1_0, for the shots of pod 1.
    ''' </summary>
    Public Sub SetJiki1_1_Op1_1_Val5nth_1_1_1()
        ' The counter follows the same rule as the other schedules: advance first, test counts 1
        ' to 50, then wrap at 50 or more.
        ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St + 1
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 50 Then
            ' Slot 0 fires only on count 50, the last call of each 50-call cycle.
            PutJiki1_1_Op1_1_Val5nth_1_1_1(0)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 1 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(1)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 2 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(2)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 3 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(3)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 4 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(4)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 5 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(5)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 6 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(6)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 10 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(7)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 11 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(8)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 12 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(9)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 13 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(10)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 14 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(11)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 15 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(12)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 16 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(13)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 20 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(14)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 21 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(15)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 22 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(16)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 23 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(17)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 24 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(18)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 25 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(19)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 26 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(20)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 30 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(21)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 31 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(22)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 32 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(23)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 33 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(24)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 34 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(25)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 35 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(26)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 36 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(27)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 40 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(28)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 41 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(29)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 42 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(30)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 43 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(31)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 44 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(32)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 45 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(33)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 46 Then
            PutJiki1_1_Op1_1_Val5nth_1_1_1(34)
        End If
        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St >= 50 Then
            ' From 0, the next call starts the cycle again at count 1.
            ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 0
        End If
    End Sub
    ''' <summary>
    ''' Mirror of MoveJiki1_1_Op1_1_Val5nth_1_1_0: the wave starts with -7 steps, so the shots of pod 1
    ''' swing the other way.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_Val5nth_1_1_1()
        ' Only the signs of the four wave steps differ from MoveJiki1_1_Op1_1_Val5nth_1_1_0.
        ' Movement order, removal and hit tests are the same.
        Dim m As Integer
        Dim t As Integer
        For m = 0 To 34
            For t = 0 To 4
                If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_active(m, t) = 1 Then
                    ch_Jiki1_1_Op1_1_Val5nth_1_1_1_hcnt(m, t) = ch_Jiki1_1_Op1_1_Val5nth_1_1_1_hcnt(m, t) + 1
                    ' hcn goes -7, -14 … -35 over frames 1–5, back to 0 by frame 10, up to 35 by
                    ' frame 15 and back to 0 at frame 20. The y offset therefore runs down to -175
                    ' at frame 10 and returns to 0 at frame 20 without turning positive.
                    If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_hcnt(m, t) >= 1 And ch_Jiki1_1_Op1_1_Val5nth_1_1_1_hcnt(m, t) <= 5 Then
                        ch_Jiki1_1_Op1_1_Val5nth_1_1_1_hcn(m, t) = ch_Jiki1_1_Op1_1_Val5nth_1_1_1_hcn(m, t) - 7
                    End If
                    If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_hcnt(m, t) >= 6 And ch_Jiki1_1_Op1_1_Val5nth_1_1_1_hcnt(m, t) <= 10 Then
                        ch_Jiki1_1_Op1_1_Val5nth_1_1_1_hcn(m, t) = ch_Jiki1_1_Op1_1_Val5nth_1_1_1_hcn(m, t) + 7
                    End If
                    If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_hcnt(m, t) >= 11 And ch_Jiki1_1_Op1_1_Val5nth_1_1_1_hcnt(m, t) <= 15 Then
                        ch_Jiki1_1_Op1_1_Val5nth_1_1_1_hcn(m, t) = ch_Jiki1_1_Op1_1_Val5nth_1_1_1_hcn(m, t) + 7
                    End If
                    If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_hcnt(m, t) >= 16 And ch_Jiki1_1_Op1_1_Val5nth_1_1_1_hcnt(m, t) <= 20 Then
                        ch_Jiki1_1_Op1_1_Val5nth_1_1_1_hcn(m, t) = ch_Jiki1_1_Op1_1_Val5nth_1_1_1_hcn(m, t) - 7
                    End If
                    ' The reset comes after the frame-20 step, which brings hcn from -7 back to 0.
                    ' The next frame restarts the swing from rest.
                    If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_hcnt(m, t) >= 20 Then
                        ch_Jiki1_1_Op1_1_Val5nth_1_1_1_hcnt(m, t) = 0
                    End If
                    ' The wave offset is added first, then the fanned step. For shot 4 (y step 3),
                    ' frame 1 changes y by -7 + 3 = -4.
                    ch_Jiki1_1_Op1_1_Val5nth_1_1_1_y(m, t) = ch_Jiki1_1_Op1_1_Val5nth_1_1_1_y(m, t) + ch_Jiki1_1_Op1_1_Val5nth_1_1_1_hcn(m, t)
                    ch_Jiki1_1_Op1_1_Val5nth_1_1_1_x(m, t) = ch_Jiki1_1_Op1_1_Val5nth_1_1_1_x(m, t) + CInt(ch_Jiki1_1_Op1_1_Val5nth_1_1_1_dx(m, t) * Math.Cos(-8 * Math.PI / 180 + (4 * t * Math.PI / 180)))
                    ch_Jiki1_1_Op1_1_Val5nth_1_1_1_y(m, t) = ch_Jiki1_1_Op1_1_Val5nth_1_1_1_y(m, t) + CInt(ch_Jiki1_1_Op1_1_Val5nth_1_1_1_dy(m, t) * Math.Sin(-8 * Math.PI / 180 + (4 * t * Math.PI / 180)))
                    ' Shot 4 decides removal for the whole slot. With the mirrored wave, its y
                    ' dips up to 175 below the straight path, and that dip counts toward the -1630
                    ' limit.
                    If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_x(m, 4) <= -1630 Or ch_Jiki1_1_Op1_1_Val5nth_1_1_1_x(m, 4) >= ScreenWidth + 30 + 1600 Or ch_Jiki1_1_Op1_1_Val5nth_1_1_1_y(m, 4) <= -1630 Or ch_Jiki1_1_Op1_1_Val5nth_1_1_1_y(m, 4) >= ScreenHeight + 30 + 1600 Then
                        ch_Jiki1_1_Op1_1_Val5nth_1_1_1_x(m, t) = -2550
                        ch_Jiki1_1_Op1_1_Val5nth_1_1_1_y(m, t) = -3550
                        ch_Jiki1_1_Op1_1_Val5nth_1_1_1_dx(m, t) = 0
                        ch_Jiki1_1_Op1_1_Val5nth_1_1_1_dy(m, t) = 0
                        ch_Jiki1_1_Op1_1_Val5nth_1_1_1_active(m, t) = 0
                    End If
                    Dim n As Integer
                    For n = 0 To ch_Teki1_1_MAX
                        ' The enemy x filter, hit window and enemy-55 gate match those of the
                        ' other three move routines.
                        If ch_Teki1_1_Px(n) <= ScreenWidth - 200 Then
                            If ch_Teki1_1_Active(n) = 1 Or ch_Teki1_1_BonBon(n) = 0 Then
                                If 10 <= ch_Jiki1_1_Op1_1_Val5nth_1_1_1_x(m, t) - ch_Teki1_1_Px(n) And ch_Jiki1_1_Op1_1_Val5nth_1_1_1_x(m, t) - ch_Teki1_1_Px(n) <= 30 Then
                                    If 10 <= ch_Jiki1_1_Op1_1_Val5nth_1_1_1_y(m, t) - ch_Teki1_1_Py(n) And ch_Jiki1_1_Op1_1_Val5nth_1_1_1_y(m, t) - ch_Teki1_1_Py(n) <= 30 Then
                                        If n >= 0 And n <= 54 Then
                                            ch_Teki1_1_BonBon(n) = 1
                                        End If
                                        If n = 55 And m_GameTime >= 1970 Then
                                            ch_Teki1_1_BonBon(n) = 1
                                        End If
                                        If n >= 56 And n <= ch_Teki1_1_MAX Then
                                            ch_Teki1_1_BonBon(n) = 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next
                End If
            Next
        Next
    End Sub
End Class
