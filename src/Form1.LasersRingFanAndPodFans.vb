Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '#########################################################

    Public Sub InitJiki1_1_J_Laser1_1()
        ' The parked position sits far outside the -800 and -200 margins of the bounds test.
        ch_Jiki1_1_J_Laser1_1_Px = -5550
        ch_Jiki1_1_J_Laser1_1_Py = -5550
        ch_Jiki1_1_J_Laser1_1_Dx = 0
        ch_Jiki1_1_J_Laser1_1_Dy = 0
        ' Active 0 is the state that PutJiki1_1_J_Laser1_1 waits for. It also makes
        ' MoveJiki1_1_J_Laser1_1 skip the laser entirely, so a parked laser is neither moved nor
        ' hit-tested.
        ch_Jiki1_1_J_Laser1_1_Active = 0
        ch_Jiki1_1_J_Laser1_1_acnt = 0
        ch_Jiki1_1_J_Laser1_1_acnt2 = 0
        ch_Jiki1_1_J_Laser1_1_cnt = 0
        ' Ft is the only field SetJiki1_1_J_Laser1_1 reads, and neither Put nor Move sets it back
        ' to 1. After this reset the laser stays parked until Ft is raised from outside these
        ' methods.
        ch_Jiki1_1_J_Laser1_1_Ft = 0
    End Sub
    ''' <summary>
    ''' Launches only from Active 0, so calling it while the laser is live changes nothing and acnt
    ''' is not reset mid-flight. A relaunch needs Init or a hit to clear Active first.
    ''' </summary>
    Public Sub PutJiki1_1_J_Laser1_1()

        If (ch_Jiki1_1_J_Laser1_1_Active = 0) Then
            ' Keep this offset equal to the one in MoveJiki1_1_J_Laser1_1, or the laser jumps on
            ' its first move.
            ch_Jiki1_1_J_Laser1_1_Px = ch_Jiki1_1_Px + 120
            ch_Jiki1_1_J_Laser1_1_Py = ch_Jiki1_1_Py + 0
            ch_Jiki1_1_J_Laser1_1_Dx = 0
            ch_Jiki1_1_J_Laser1_1_Dy = 0
            ' With acnt at 0 the hit span Px+1 to Px+acnt is empty. A freshly launched laser
            ' therefore marks no enemy until acnt reaches at least 1, and none of these laser
            ' methods raise it.
            ch_Jiki1_1_J_Laser1_1_acnt = 0
            ch_Jiki1_1_J_Laser1_1_acnt2 = 0
            ch_Jiki1_1_J_Laser1_1_cnt = 0
            ' From here MoveJiki1_1_J_Laser1_1 processes the laser on every call until a hit or
            ' the bounds test clears Active again.
            ch_Jiki1_1_J_Laser1_1_Active = 1
        End If

    End Sub
    ''' <summary>
    ''' Combined with the Active guard in Put, holding Ft at 1 keeps a single laser alive. It is
    ''' relaunched on the first call after a hit, with no pause between shots.
    ''' </summary>
    Public Sub SetJiki1_1_J_Laser1_1()
        If (ch_Jiki1_1_J_Laser1_1_Ft = 1) Then
            Call PutJiki1_1_J_Laser1_1()
        End If
    End Sub
    ''' <summary>
    ''' Each call does three things in order. It re-pins the laser to the ship, parks it through
    ''' InitJiki1_1_J_Laser1_1 if that position is outside the margins, then tests enemies 0 to
    ''' ch_Teki1_1_MAX against its span. Calling it with Active 0 does nothing.
    ''' </summary>
    Public Sub MoveJiki1_1_J_Laser1_1()
        If (ch_Jiki1_1_J_Laser1_1_Active = 1) Then
            ' The laser is re-pinned to the ship every call rather than moved by Dx/Dy. This
            ' offset must match the one in PutJiki1_1_J_Laser1_1.
            ch_Jiki1_1_J_Laser1_1_Px = ch_Jiki1_1_Px + 120
            ch_Jiki1_1_J_Laser1_1_Py = ch_Jiki1_1_Py + 0


            ' Because the laser follows the ship, this fires only when the ship position does.
            ' With a ScreenWidth of 640, a ship Px of 1320 puts the laser at 1440 and parks it.
            ' VB's Or evaluates all four comparisons, which here only read fields.
            If (ch_Jiki1_1_J_Laser1_1_Px <= -800 Or ch_Jiki1_1_J_Laser1_1_Px >= ScreenWidth + 800 Or ch_Jiki1_1_J_Laser1_1_Py <= -200 Or ch_Jiki1_1_J_Laser1_1_Py >= ScreenHeight + 200) Then
                ' Init also clears Ft, so a laser that leaves the bounds stops relaunching until
                ' Ft is set to 1 again.
                Call InitJiki1_1_J_Laser1_1()
            End If

            ' Once a hit sets acnt to 0 the span is empty for the rest of the loop, so at most one
            ' enemy, the lowest index in range, is hit per call. After a park by Init in this
            ' call, Px is -5550 and acnt is 0, so nothing can match.
            For i As Integer = 0 To ch_Teki1_1_MAX

                ' The laser hits when the enemy's point (Px+15, Py+15) lies between laser Px+1 and
                ' Px+acnt horizontally and within 20 vertically. For example, laser Px 300 with
                ' acnt 500 covers enemy points 301 to 800.
                If (ch_Jiki1_1_J_Laser1_1_Px + ch_Jiki1_1_J_Laser1_1_acnt >= ch_Teki1_1_Px(i) + 15 And ch_Jiki1_1_J_Laser1_1_Px + 1 <= ch_Teki1_1_Px(i) + 15 And ch_Jiki1_1_J_Laser1_1_Py + 20 >= ch_Teki1_1_Py(i) + 15 And ch_Jiki1_1_J_Laser1_1_Py - 20 <= ch_Teki1_1_Py(i) + 15) Then
                    ' Together the three index tests mark every index from 0 to ch_Teki1_1_MAX,
                    ' except index 55 before m_GameTime reaches 1970.
                    If (i >= 0 And i <= 54) Then
                        ch_Teki1_1_BonBon(i) = 1
                    End If
                    ' Enemy 55 is marked only once m_GameTime has reached 1970. Earlier hits still
                    ' consume the laser but leave it unmarked.
                    If (i = 55 And m_GameTime >= 1970) Then
                        ch_Teki1_1_BonBon(i) = 1
                    End If
                    If (i >= 56 And i <= ch_Teki1_1_MAX) Then
                        ch_Teki1_1_BonBon(i) = 1
                    End If

                    ' The loop keeps running after a hit, so one laser can mark several enemies in
                    ' the same call. The cleared Active only takes effect from the next call.
                    ch_Jiki1_1_J_Laser1_1_acnt = 0
                    ' A hit leaves Ft untouched, so SetJiki1_1_J_Laser1_1 relaunches the laser on
                    ' its next call while Ft is 1.
                    ch_Jiki1_1_J_Laser1_1_Active = 0

                End If
            Next i
        End If
    End Sub
    ''' <summary>
    ''' Same parked values as InitJiki1_1_J_Laser1_1, for the laser that follows pod 0. Ft is
    ''' cleared as well, so SetJiki1_1_Op1_1_0_J_Laser1_1 stops relaunching until Ft is set to 1
    ''' again.
    ''' </summary>
    Public Sub InitJiki1_1_Op1_1_0_J_Laser1_1()
        ch_Jiki1_1_Op1_1_0_J_Laser1_1_Px = -5550
        ch_Jiki1_1_Op1_1_0_J_Laser1_1_Py = -5550
        ch_Jiki1_1_Op1_1_0_J_Laser1_1_Dx = 0
        ch_Jiki1_1_Op1_1_0_J_Laser1_1_Dy = 0
        ch_Jiki1_1_Op1_1_0_J_Laser1_1_Active = 0
        ch_Jiki1_1_Op1_1_0_J_Laser1_1_acnt = 0
        ch_Jiki1_1_Op1_1_0_J_Laser1_1_acnt2 = 0
        ch_Jiki1_1_Op1_1_0_J_Laser1_1_cnt = 0
        ch_Jiki1_1_Op1_1_0_J_Laser1_1_Ft = 0
    End Sub
    ''' <summary>
    ''' Launches only from Active 0 and pins the laser to entry 0 of the pod position arrays, 80 to
    ''' the right rather than the ship's 120, so those arrays need an index 0.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_0_J_Laser1_1()

        If (ch_Jiki1_1_Op1_1_0_J_Laser1_1_Active = 0) Then
            ' Keep this offset equal to the one in MoveJiki1_1_Op1_1_0_J_Laser1_1.
            ch_Jiki1_1_Op1_1_0_J_Laser1_1_Px = ch_Jiki1_1_Op1_1_Px(0) + 80
            ch_Jiki1_1_Op1_1_0_J_Laser1_1_Py = ch_Jiki1_1_Op1_1_Py(0) + 0
            ch_Jiki1_1_Op1_1_0_J_Laser1_1_Dx = 0
            ch_Jiki1_1_Op1_1_0_J_Laser1_1_Dy = 0
            ' As with the ship's laser, acnt 0 leaves the hit span empty until something raises
            ' it.
            ch_Jiki1_1_Op1_1_0_J_Laser1_1_acnt = 0
            ch_Jiki1_1_Op1_1_0_J_Laser1_1_acnt2 = 0
            ch_Jiki1_1_Op1_1_0_J_Laser1_1_cnt = 0
            ch_Jiki1_1_Op1_1_0_J_Laser1_1_Active = 1
        End If

    End Sub
    ''' <summary>
    ''' Relaunches from pod 0 whenever the laser is idle and Ft is 1. Put's Active guard gives extra
    ''' calls during a flight no effect.
    ''' </summary>
    Public Sub SetJiki1_1_Op1_1_0_J_Laser1_1()
        If (ch_Jiki1_1_Op1_1_0_J_Laser1_1_Ft = 1) Then
            Call PutJiki1_1_Op1_1_0_J_Laser1_1()
        End If
    End Sub
    ''' <summary>
    ''' Same order as MoveJiki1_1_J_Laser1_1: re-pin to pod 0, bounds test, then the enemy scan. The
    ''' position is read from pod 0 on every call, so the beam takes the pod's latest position
    ''' before any test runs.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_0_J_Laser1_1()
        If (ch_Jiki1_1_Op1_1_0_J_Laser1_1_Active = 1) Then
            ch_Jiki1_1_Op1_1_0_J_Laser1_1_Px = ch_Jiki1_1_Op1_1_Px(0) + 80
            ch_Jiki1_1_Op1_1_0_J_Laser1_1_Py = ch_Jiki1_1_Op1_1_Py(0) + 0


            ' The margins are the same as for the ship laser. A pod 0 Py of -200 puts the laser at
            ' -200 and parks it, as does a pod Px of ScreenWidth + 720, since 720 + 80 reaches the
            ' 800 margin.
            If (ch_Jiki1_1_Op1_1_0_J_Laser1_1_Px <= -800 Or ch_Jiki1_1_Op1_1_0_J_Laser1_1_Px >= ScreenWidth + 800 Or ch_Jiki1_1_Op1_1_0_J_Laser1_1_Py <= -200 Or ch_Jiki1_1_Op1_1_0_J_Laser1_1_Py >= ScreenHeight + 200) Then
                Call InitJiki1_1_Op1_1_0_J_Laser1_1()
            End If

            ' A hit zeroes acnt, which empties the span for the remaining indices, so this scan
            ' also hits at most one enemy per call.
            For i As Integer = 0 To ch_Teki1_1_MAX

                ' For example, laser Py 240 accepts enemies whose Py+15 lies in 220 to 260, that
                ' is, enemy Py 205 to 245. The horizontal test needs acnt of at least 1 to pass.
                If (ch_Jiki1_1_Op1_1_0_J_Laser1_1_Px + ch_Jiki1_1_Op1_1_0_J_Laser1_1_acnt >= ch_Teki1_1_Px(i) + 15 And ch_Jiki1_1_Op1_1_0_J_Laser1_1_Px + 1 <= ch_Teki1_1_Px(i) + 15 And ch_Jiki1_1_Op1_1_0_J_Laser1_1_Py + 20 >= ch_Teki1_1_Py(i) + 15 And ch_Jiki1_1_Op1_1_0_J_Laser1_1_Py - 20 <= ch_Teki1_1_Py(i) + 15) Then
                    ' The three tests mark every index except 55 before m_GameTime reaches 1970. A
                    ' hit on 55 before then still spends the laser.
                    If (i >= 0 And i <= 54) Then
                        ch_Teki1_1_BonBon(i) = 1
                    End If
                    If (i = 55 And m_GameTime >= 1970) Then
                        ch_Teki1_1_BonBon(i) = 1
                    End If
                    If (i >= 56 And i <= ch_Teki1_1_MAX) Then
                        ch_Teki1_1_BonBon(i) = 1
                    End If

                    ch_Jiki1_1_Op1_1_0_J_Laser1_1_acnt = 0
                    ' Ft is left as it was, so SetJiki1_1_Op1_1_0_J_Laser1_1 relaunches from pod 0
                    ' on its next call while Ft is 1.
                    ch_Jiki1_1_Op1_1_0_J_Laser1_1_Active = 0

                End If
            Next i
        End If
    End Sub
    ''' <summary>
    ''' Parks the laser that follows pod 1 and clears its Ft, mirroring
    ''' InitJiki1_1_Op1_1_0_J_Laser1_1 field for field.
    ''' </summary>
    Public Sub InitJiki1_1_Op1_1_1_J_Laser1_1()
        ch_Jiki1_1_Op1_1_1_J_Laser1_1_Px = -5550
        ch_Jiki1_1_Op1_1_1_J_Laser1_1_Py = -5550
        ch_Jiki1_1_Op1_1_1_J_Laser1_1_Dx = 0
        ch_Jiki1_1_Op1_1_1_J_Laser1_1_Dy = 0
        ch_Jiki1_1_Op1_1_1_J_Laser1_1_Active = 0
        ch_Jiki1_1_Op1_1_1_J_Laser1_1_acnt = 0
        ch_Jiki1_1_Op1_1_1_J_Laser1_1_acnt2 = 0
        ch_Jiki1_1_Op1_1_1_J_Laser1_1_cnt = 0
        ch_Jiki1_1_Op1_1_1_J_Laser1_1_Ft = 0
    End Sub
    ''' <summary>
    ''' Launches only from Active 0, pinned to entry 1 of the pod position arrays at +80, so those
    ''' arrays need at least two entries.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_1_J_Laser1_1()

        If (ch_Jiki1_1_Op1_1_1_J_Laser1_1_Active = 0) Then
            ' Move re-pins with the same +80, so when pod 1 has not moved, the first moved
            ' position equals this launch position.
            ch_Jiki1_1_Op1_1_1_J_Laser1_1_Px = ch_Jiki1_1_Op1_1_Px(1) + 80
            ch_Jiki1_1_Op1_1_1_J_Laser1_1_Py = ch_Jiki1_1_Op1_1_Py(1) + 0
            ch_Jiki1_1_Op1_1_1_J_Laser1_1_Dx = 0
            ch_Jiki1_1_Op1_1_1_J_Laser1_1_Dy = 0
            ch_Jiki1_1_Op1_1_1_J_Laser1_1_acnt = 0
            ch_Jiki1_1_Op1_1_1_J_Laser1_1_acnt2 = 0
            ch_Jiki1_1_Op1_1_1_J_Laser1_1_cnt = 0
            ch_Jiki1_1_Op1_1_1_J_Laser1_1_Active = 1
        End If

    End Sub
    ''' <summary>
    ''' Only Ft gates the relaunch, and Put ignores the call while the laser is live.
    ''' </summary>
    Public Sub SetJiki1_1_Op1_1_1_J_Laser1_1()
        If (ch_Jiki1_1_Op1_1_1_J_Laser1_1_Ft = 1) Then
            Call PutJiki1_1_Op1_1_1_J_Laser1_1()
        End If
    End Sub
    ''' <summary>
    ''' Same steps as the pod 0 laser, reading pod 1's position. The pod lasers write the same
    ''' ch_Teki1_1_BonBon array, so within one frame each can mark a different enemy.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_1_J_Laser1_1()
        If (ch_Jiki1_1_Op1_1_1_J_Laser1_1_Active = 1) Then
            ch_Jiki1_1_Op1_1_1_J_Laser1_1_Px = ch_Jiki1_1_Op1_1_Px(1) + 80
            ch_Jiki1_1_Op1_1_1_J_Laser1_1_Py = ch_Jiki1_1_Op1_1_Py(1) + 0


            ' Parks through InitJiki1_1_Op1_1_1_J_Laser1_1, which also clears Ft. Leaving the
            ' bounds therefore ends relaunching, while a hit does not.
            If (ch_Jiki1_1_Op1_1_1_J_Laser1_1_Px <= -800 Or ch_Jiki1_1_Op1_1_1_J_Laser1_1_Px >= ScreenWidth + 800 Or ch_Jiki1_1_Op1_1_1_J_Laser1_1_Py <= -200 Or ch_Jiki1_1_Op1_1_1_J_Laser1_1_Py >= ScreenHeight + 200) Then
                Call InitJiki1_1_Op1_1_1_J_Laser1_1()
            End If

            For i As Integer = 0 To ch_Teki1_1_MAX

                ' The enemy point (Px+15, Py+15) must lie from Px+1 to Px+acnt across and within
                ' 20 of the laser's Py vertically, the same box the other two lasers use.
                If (ch_Jiki1_1_Op1_1_1_J_Laser1_1_Px + ch_Jiki1_1_Op1_1_1_J_Laser1_1_acnt >= ch_Teki1_1_Px(i) + 15 And ch_Jiki1_1_Op1_1_1_J_Laser1_1_Px + 1 <= ch_Teki1_1_Px(i) + 15 And ch_Jiki1_1_Op1_1_1_J_Laser1_1_Py + 20 >= ch_Teki1_1_Py(i) + 15 And ch_Jiki1_1_Op1_1_1_J_Laser1_1_Py - 20 <= ch_Teki1_1_Py(i) + 15) Then
                    If (i >= 0 And i <= 54) Then
                        ch_Teki1_1_BonBon(i) = 1
                    End If
                    If (i = 55 And m_GameTime >= 1970) Then
                        ch_Teki1_1_BonBon(i) = 1
                    End If
                    If (i >= 56 And i <= ch_Teki1_1_MAX) Then
                        ch_Teki1_1_BonBon(i) = 1
                    End If

                    ' With acnt at 0, no later index in this loop can match, so at most one enemy
                    ' is hit per call.
                    ch_Jiki1_1_Op1_1_1_J_Laser1_1_acnt = 0
                    ' Active 0 stops Move from the next call on. Ft stays, so
                    ' SetJiki1_1_Op1_1_1_J_Laser1_1 can relaunch at once.
                    ch_Jiki1_1_Op1_1_1_J_Laser1_1_Active = 0

                End If
            Next i
        End If
    End Sub
    ''' <summary>
    ''' Launches ring row Kazu0: every idle pellet of the row starts at the ship point with speed
    ''' 20, which MoveJiki1_1Val36e_1_1 turns into a heading from the pellet's index. Only Kazu0
    ''' from 0 to 6 is ever moved, since Move's row loop stops at 6.
    ''' </summary>
    Public Sub PutJiki1_1Val36e_1_1(Kazu0 As Integer)
        ' Only idle slots are refilled, so a row still in flight keeps its pellets and just gains
        ' any parked ones. The second dimension of the Val36e arrays must hold at least 37
        ' entries.
        For i As Integer = 0 To 36
            If (ch_Jiki1_1_Val36e_1_1_active(Kazu0, i) = 0) Then
                ' All 37 pellets start at the same point, ship +44,+9, and spread apart only
                ' through their different headings.
                ch_Jiki1_1_Val36e_1_1_x(Kazu0, i) = ch_Jiki1_1_Px + 44
                ch_Jiki1_1_Val36e_1_1_y(Kazu0, i) = ch_Jiki1_1_Py + 9
                ' dx and dy act as a speed that Move scales by the cosine and sine of the heading.
                ' Parking sets them to 0.
                ch_Jiki1_1_Val36e_1_1_dx(Kazu0, i) = 20
                ch_Jiki1_1_Val36e_1_1_dy(Kazu0, i) = 20
                ' acnt is cleared for the new launch, though MoveJiki1_1Val36e_1_1 does not read
                ' it.
                ch_Jiki1_1_Val36e_1_1_acnt(Kazu0, i) = 0
                ' Active 1 is what Move's loop looks for, and it also keeps a later Put from
                ' resetting this pellet while it flies.
                ch_Jiki1_1_Val36e_1_1_active(Kazu0, i) = 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Each call advances St by one and launches a ring row on the matching count. A St already
    ''' above 50 is reset on its first call without launching row 0, and a negative St delays the
    ''' first launch by that many calls.
    ''' </summary>
    Public Sub SetJiki1_1Val36e_1_1()
        ' St is incremented before the checks. A counter reset to 0 reaches 1 on the next call, so
        ' the cycle repeats every 50 calls with rings 1 to 6 launched on calls 1 to 6.
        ch_Jiki1_1_Val36e_1_1_St = ch_Jiki1_1_Val36e_1_1_St + 1
        ' Ring 0 is launched at 50, on the call that resets St.
        If (ch_Jiki1_1_Val36e_1_1_St = 50) Then
            ' Each row is offered one launch per 50-call cycle. If every pellet of the row is
            ' still in flight from the previous cycle, Put finds nothing idle and adds nothing.
            Call PutJiki1_1Val36e_1_1(0)
        End If
        If (ch_Jiki1_1_Val36e_1_1_St = 1) Then
            Call PutJiki1_1Val36e_1_1(1)
        End If
        If (ch_Jiki1_1_Val36e_1_1_St = 2) Then
            Call PutJiki1_1Val36e_1_1(2)
        End If
        If (ch_Jiki1_1_Val36e_1_1_St = 3) Then
            Call PutJiki1_1Val36e_1_1(3)
        End If
        If (ch_Jiki1_1_Val36e_1_1_St = 4) Then
            Call PutJiki1_1Val36e_1_1(4)
        End If
        If (ch_Jiki1_1_Val36e_1_1_St = 5) Then
            Call PutJiki1_1Val36e_1_1(5)
        End If
        If (ch_Jiki1_1_Val36e_1_1_St = 6) Then
            Call PutJiki1_1Val36e_1_1(6)
        End If

        ' Values 7 to 49 launch nothing and act as the pause between volleys.
        If (ch_Jiki1_1_Val36e_1_1_St >= 50) Then
            ' The reset shares the call that launched row 0, so the next call sees St 1 and
            ' launches row 1.
            ch_Jiki1_1_Val36e_1_1_St = 0
        End If
    End Sub
    ''' <summary>
    ''' For each active pellet of rows 0 to 6, in index order, it steps the pellet along its
    ''' heading, parks it if pellet 36 of the row is out of range, then scans every enemy for an
    ''' overlap. A full set of rings costs 259 times (ch_Teki1_1_MAX+1) enemy checks per call.
    ''' </summary>
    Public Sub MoveJiki1_1Val36e_1_1()
        'ここから
        For i As Integer = 0 To 6
            For k As Integer = 0 To 36
                If (ch_Jiki1_1_Val36e_1_1_active(i, k) = 1) Then
                    ' Pellet k travels at 10*k degrees, but x subtracts the cosine, so k=0 moves
                    ' left by 20 per call and k=9 moves straight down (cos rounds to 0 and sin
                    ' gives +20). k=0 and k=36 share a heading.
                    ch_Jiki1_1_Val36e_1_1_x(i, k) = ch_Jiki1_1_Val36e_1_1_x(i, k) - CInt(ch_Jiki1_1_Val36e_1_1_dx(i, k) * Math.Cos((10 * k) * Math.PI / 180))
                    ' CInt rounds to the nearest whole number, ties to even, so small components
                    ' survive. For example, k=1 steps x by -20 (19.70 rounds to 20) and y by +3
                    ' (3.47 rounds to 3), and k=18 moves right by 20.
                    ch_Jiki1_1_Val36e_1_1_y(i, k) = ch_Jiki1_1_Val36e_1_1_y(i, k) + CInt(ch_Jiki1_1_Val36e_1_1_dy(i, k) * Math.Sin((10 * k) * Math.PI / 180))


                    ' The bounds test looks only at pellet 36 of row i, so the whole row retires
                    ' together. Once pellet 36 is parked, its x of -2550 still passes the test, so
                    ' every other active pellet in the row is parked the next time it is visited.
                    If (ch_Jiki1_1_Val36e_1_1_x(i, 36) <= -1630 Or ch_Jiki1_1_Val36e_1_1_x(i, 36) >= ScreenWidth + 30 + 1600 Or ch_Jiki1_1_Val36e_1_1_y(i, 36) <= -1630 Or ch_Jiki1_1_Val36e_1_1_y(i, 36) >= ScreenHeight + 30 + 1600) Then
                        ' Pellet 36 comes last in its row, so in the call where it crosses,
                        ' pellets 0 to 35 have already moved and been scanned, and each is parked
                        ' on the following call.
                        ch_Jiki1_1_Val36e_1_1_x(i, k) = -2550
                        ch_Jiki1_1_Val36e_1_1_y(i, k) = -3550
                        ch_Jiki1_1_Val36e_1_1_dx(i, k) = 0
                        ch_Jiki1_1_Val36e_1_1_dy(i, k) = 0
                        ' PutJiki1_1Val36e_1_1 checks only this flag, so clearing it is what frees
                        ' the slot for the row's next launch.
                        ch_Jiki1_1_Val36e_1_1_active(i, k) = 0
                    End If
                    ' A pellet parked just above still goes through this scan at -2550,-3550 in
                    ' the same call.
                    For j As Integer = 0 To ch_Teki1_1_MAX
                        ' Enemies with Px beyond ScreenWidth - 200 are skipped, so spread pellets cannot
                        ' mark them.
                        If (ch_Teki1_1_Px(j) <= ScreenWidth - 200) Then
                            ' The test passes for an enemy that is still active or not yet marked.
                            ' A marked enemy whose Active is still 1 can be marked again.
                            If (ch_Teki1_1_Active(j) = 1 Or ch_Teki1_1_BonBon(j) = 0) Then
                                ' The hit box is the pellet lying 10 to 30 past the enemy's Px and
                                ' Py on both axes. A pellet is not deactivated on a hit, so it
                                ' keeps flying and can mark further enemies.
                                If (10 <= ch_Jiki1_1_Val36e_1_1_x(i, k) - ch_Teki1_1_Px(j) And ch_Jiki1_1_Val36e_1_1_x(i, k) - ch_Teki1_1_Px(j) <= 30) Then
                                    ' For example, an enemy at Px 400, Py 300 is hit by a pellet
                                    ' at x 410 to 430 and y 310 to 330. A pellet at x 405 falls
                                    ' short of the minimum of 10 and misses.
                                    If (10 <= ch_Jiki1_1_Val36e_1_1_y(i, k) - ch_Teki1_1_Py(j) And ch_Jiki1_1_Val36e_1_1_y(i, k) - ch_Teki1_1_Py(j) <= 30) Then
                                        ' As with the lasers, every index is marked except 55
                                        ' before m_GameTime reaches 1970, and the pellet keeps
                                        ' flying either way.
                                        If (j >= 0 And j <= 54) Then
                                            ch_Teki1_1_BonBon(j) = 1
                                        End If
                                        If (j = 55 And m_GameTime >= 1970) Then
                                            ch_Teki1_1_BonBon(j) = 1
                                        End If
                                        If (j >= 56 And j <= ch_Teki1_1_MAX) Then
                                            ch_Teki1_1_BonBon(j) = 1
                                        End If

                                    End If
                                End If
                            End If
                        End If

                    Next j
                End If
            Next k
        Next i

    End Sub
    ''' <summary>
    ''' Launches fan row Kazu0 from the same ship point as the ring, +44,+9. Only idle pellets are
    ''' refilled, so a row that is fully in flight is left unchanged.
    ''' </summary>
    Public Sub PutJiki1_1Val9n_1_1(Kazu0 As Integer)
        ' The second dimension of the Val9n arrays must hold at least 10 entries, and the first
        ' must hold at least 35 rows.
        For i As Integer = 0 To 9
            If (ch_Jiki1_1_Val9n_1_1_active(Kazu0, i) = 0) Then
                ch_Jiki1_1_Val9n_1_1_x(Kazu0, i) = ch_Jiki1_1_Px + 44
                ch_Jiki1_1_Val9n_1_1_y(Kazu0, i) = ch_Jiki1_1_Py + 9
                ' Speed 20 on both axes, which MoveJiki1_1Val9n_1_1 scales by the cosine and sine
                ' of each pellet's angle.
                ch_Jiki1_1_Val9n_1_1_dx(Kazu0, i) = 20
                ch_Jiki1_1_Val9n_1_1_dy(Kazu0, i) = 20
                ch_Jiki1_1_Val9n_1_1_acnt(Kazu0, i) = 0
                ' Setting active marks the slot live, and a later Put on the same row skips it
                ' until Move parks it.
                ch_Jiki1_1_Val9n_1_1_active(Kazu0, i) = 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Each call advances St by one and launches one fan row on each listed count, resetting St to
    ''' 0 once it reaches 50. A St already above 50 is reset on its first call with no launch.
    ''' </summary>
    Public Sub SetJiki1_1Val9n_1_1()
        ' Rows are launched in groups of seven on St 1-6, 10-16, 20-26, 30-36 and 40-46, with
        ' three idle calls between groups. Rows 1 to 34 match the range of MoveJiki1_1Val9n_1_1.
        ch_Jiki1_1_Val9n_1_1_St = ch_Jiki1_1_Val9n_1_1_St + 1
        If (ch_Jiki1_1_Val9n_1_1_St = 50) Then
            ' Row 0 is launched at St 50, four calls after row 34 at St 46, so one 50-call cycle
            ' offers each of the 35 rows a single launch.
            Call PutJiki1_1Val9n_1_1(0)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 1) Then
            Call PutJiki1_1Val9n_1_1(1)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 2) Then
            Call PutJiki1_1Val9n_1_1(2)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 3) Then
            Call PutJiki1_1Val9n_1_1(3)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 4) Then
            Call PutJiki1_1Val9n_1_1(4)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 5) Then
            Call PutJiki1_1Val9n_1_1(5)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 6) Then
            Call PutJiki1_1Val9n_1_1(6)
        End If
        ' From here the row index trails St. For example, St 10 launches row 7 and St 46 launches
        ' row 34.
        If (ch_Jiki1_1_Val9n_1_1_St = 10) Then
            Call PutJiki1_1Val9n_1_1(7)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 11) Then
            Call PutJiki1_1Val9n_1_1(8)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 12) Then
            Call PutJiki1_1Val9n_1_1(9)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 13) Then
            Call PutJiki1_1Val9n_1_1(10)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 14) Then
            Call PutJiki1_1Val9n_1_1(11)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 15) Then
            Call PutJiki1_1Val9n_1_1(12)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 16) Then
            Call PutJiki1_1Val9n_1_1(13)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 20) Then
            Call PutJiki1_1Val9n_1_1(14)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 21) Then
            Call PutJiki1_1Val9n_1_1(15)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 22) Then
            Call PutJiki1_1Val9n_1_1(16)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 23) Then
            Call PutJiki1_1Val9n_1_1(17)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 24) Then
            Call PutJiki1_1Val9n_1_1(18)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 25) Then
            Call PutJiki1_1Val9n_1_1(19)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 26) Then
            Call PutJiki1_1Val9n_1_1(20)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 30) Then
            Call PutJiki1_1Val9n_1_1(21)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 31) Then
            Call PutJiki1_1Val9n_1_1(22)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 32) Then
            Call PutJiki1_1Val9n_1_1(23)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 33) Then
            Call PutJiki1_1Val9n_1_1(24)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 34) Then
            Call PutJiki1_1Val9n_1_1(25)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 35) Then
            Call PutJiki1_1Val9n_1_1(26)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 36) Then
            Call PutJiki1_1Val9n_1_1(27)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 40) Then
            Call PutJiki1_1Val9n_1_1(28)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 41) Then
            Call PutJiki1_1Val9n_1_1(29)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 42) Then
            Call PutJiki1_1Val9n_1_1(30)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 43) Then
            Call PutJiki1_1Val9n_1_1(31)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 44) Then
            Call PutJiki1_1Val9n_1_1(32)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 45) Then
            Call PutJiki1_1Val9n_1_1(33)
        End If
        If (ch_Jiki1_1_Val9n_1_1_St = 46) Then
            Call PutJiki1_1Val9n_1_1(34)
        End If


        If (ch_Jiki1_1_Val9n_1_1_St >= 50) Then
            ' Resetting on the call that launched row 0 makes the next call St 1, so rows 0 to 6
            ' come out on seven consecutive calls.
            ch_Jiki1_1_Val9n_1_1_St = 0
        End If
    End Sub
    ''' <summary>
    ''' Visits rows 0 to 34 and pellets 0 to 9 of each. For each active pellet it steps the pellet
    ''' along its angle, parks it if pellet 4 of its row is out of range, then scans the enemies,
    ''' for up to 350 times (ch_Teki1_1_MAX+1) enemy checks per call.
    ''' </summary>
    Public Sub MoveJiki1_1Val9n_1_1()
        'ここから
        For i As Integer = 0 To 34
            For k As Integer = 0 To 9
                If (ch_Jiki1_1_Val9n_1_1_active(i, k) = 1) Then
                    ' Pellets 0 to 9 step 10 degrees from the fixed starting angle, so the fan
                    ' spans 90 degrees. Unlike the ring, x adds the cosine here.
                    ch_Jiki1_1_Val9n_1_1_x(i, k) = ch_Jiki1_1_Val9n_1_1_x(i, k) + CInt(ch_Jiki1_1_Val9n_1_1_dx(i, k) * Math.Cos((-0.715584993317675) + (10 * k * Math.PI / 180)))
                    ' x and y are rounded separately by CInt, so each step is close to 20 long but
                    ' not exact, and its direction snaps to whole units.
                    ch_Jiki1_1_Val9n_1_1_y(i, k) = ch_Jiki1_1_Val9n_1_1_y(i, k) + CInt(ch_Jiki1_1_Val9n_1_1_dy(i, k) * Math.Sin((-0.715584993317675) + (10 * k * Math.PI / 180)))


                    ' Retiring the row hinges on pellet 4 alone. Once it is parked, its x of -2550
                    ' keeps the test true and the rest of the row follows.
                    If (ch_Jiki1_1_Val9n_1_1_x(i, 4) <= -1630 Or ch_Jiki1_1_Val9n_1_1_x(i, 4) >= ScreenWidth + 30 + 1600 Or ch_Jiki1_1_Val9n_1_1_y(i, 4) <= -1630 Or ch_Jiki1_1_Val9n_1_1_y(i, 4) >= ScreenHeight + 30 + 1600) Then
                        ' Pellet 4 sits mid-row. In the call where it crosses, pellets 5 to 9 come
                        ' after it and are parked in that same call, while pellets 0 to 3 have
                        ' already moved and are parked on the next call.
                        ch_Jiki1_1_Val9n_1_1_x(i, k) = -2550
                        ch_Jiki1_1_Val9n_1_1_y(i, k) = -3550
                        ch_Jiki1_1_Val9n_1_1_dx(i, k) = 0
                        ch_Jiki1_1_Val9n_1_1_dy(i, k) = 0
                        ' Until pellet 4 crosses, the outer pellets stay active however far they
                        ' have gone, because none is tested on its own position.
                        ch_Jiki1_1_Val9n_1_1_active(i, k) = 0
                    End If
                    For j As Integer = 0 To ch_Teki1_1_MAX
                        ' Same enemy filter as the ring, so an enemy at Px ScreenWidth - 199 or
                        ' further right is never tested by this fan.
                        If (ch_Teki1_1_Px(j) <= ScreenWidth - 200) Then
                            If (ch_Teki1_1_Active(j) = 1 Or ch_Teki1_1_BonBon(j) = 0) Then
                                If (10 <= ch_Jiki1_1_Val9n_1_1_x(i, k) - ch_Teki1_1_Px(j) And ch_Jiki1_1_Val9n_1_1_x(i, k) - ch_Teki1_1_Px(j) <= 30) Then
                                    ' The box is the ring's: the pellet must lie 10 to 30 beyond
                                    ' the enemy's Px and Py. With an enemy at 0,0, a pellet at
                                    ' 20,20 hits and one at 20,35 misses.
                                    If (10 <= ch_Jiki1_1_Val9n_1_1_y(i, k) - ch_Teki1_1_Py(j) And ch_Jiki1_1_Val9n_1_1_y(i, k) - ch_Teki1_1_Py(j) <= 30) Then
                                        ' Every index is marked except 55 before m_GameTime
                                        ' reaches 1970, and the pellet is not stopped by the hit.
                                        If (j >= 0 And j <= 54) Then
                                            ch_Teki1_1_BonBon(j) = 1
                                        End If
                                        If (j = 55 And m_GameTime >= 1970) Then
                                            ch_Teki1_1_BonBon(j) = 1
                                        End If
                                        If (j >= 56 And j <= ch_Teki1_1_MAX) Then
                                            ch_Teki1_1_BonBon(j) = 1
                                        End If

                                    End If
                                End If
                            End If
                        End If

                    Next j
                End If
            Next k
        Next i

    End Sub
    ''' <summary>
    ''' Launches six-shot slot Kazu0 from pod 0, refilling only idle shots. The arrays need a second
    ''' dimension of at least six, and Kazu0 up to 34 needs a first dimension of 35.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_Val5n_1_1_0(Kazu0 As Integer)
        ' The pod fan starts from pod 0 at +24,+9, while the ship's spreads start at +44,+9.
        For i As Integer = 0 To 5
            If (ch_Jiki1_1_Op1_1_Val5n_1_1_0_active(Kazu0, i) = 0) Then
                ch_Jiki1_1_Op1_1_Val5n_1_1_0_x(Kazu0, i) = ch_Jiki1_1_Op1_1_Px(0) + 24
                ch_Jiki1_1_Op1_1_Val5n_1_1_0_y(Kazu0, i) = ch_Jiki1_1_Op1_1_Py(0) + 9
                ' Speed 20 on both axes, which MoveJiki1_1_Op1_1_Val5n_1_1_0 scales by the cosine
                ' and sine of the shot's angle.
                ch_Jiki1_1_Op1_1_Val5n_1_1_0_dx(Kazu0, i) = 20
                ch_Jiki1_1_Op1_1_Val5n_1_1_0_dy(Kazu0, i) = 20
                ch_Jiki1_1_Op1_1_Val5n_1_1_0_acnt(Kazu0, i) = 0
                ch_Jiki1_1_Op1_1_Val5n_1_1_0_active(Kazu0, i) = 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same 50-call schedule as SetJiki1_1_Op1_1_Val5nt_1_1_1, launching the six-shot fan of
    ''' PutJiki1_1_Op1_1_Val5n_1_1_0 from pod 0.
    ''' </summary>
    Public Sub SetJiki1_1_Op1_1_Val5n_1_1_0()
        ' The count-to-slot table is the one SetJiki1_1Val9n_1_1 uses: counts 1 to 6 give slots 1
        ' to 6, counts 10 to 46 give slots 7 to 34 in groups, and count 50 gives slot 0.
        ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = ch_Jiki1_1_Op1_1_Val5n_1_1_0_St + 1
        ' Slot 0 launches on the call that reaches 50, which is also the call whose end resets St.
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 50 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(0)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 1 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(1)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 2 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(2)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 3 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(3)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 4 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(4)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 5 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(5)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 6 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(6)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 10 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(7)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 11 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(8)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 12 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(9)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 13 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(10)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 14 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(11)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 15 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(12)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 16 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(13)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 20 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(14)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 21 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(15)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 22 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(16)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 23 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(17)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 24 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(18)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 25 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(19)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 26 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(20)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 30 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(21)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 31 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(22)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 32 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(23)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 33 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(24)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 34 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(25)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 35 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(26)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 36 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(27)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 40 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(28)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 41 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(29)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 42 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(30)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 43 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(31)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 44 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(32)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 45 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(33)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 46 Then
            PutJiki1_1_Op1_1_Val5n_1_1_0(34)
        End If
        ' Because the reset comes after the launch checks, the next call sees St 1 and launches
        ' slot 1.
        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_St >= 50 Then
            ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 0
        End If
    End Sub
    ''' <summary>
    ''' Moves the six shots of every slot along a fan of -10, -6, -2, 2, 6 and 10 degrees, retires the
    ''' slot together once shot 5 leaves the area, and marks enemies that are hit.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_Val5n_1_1_0()
        Dim m As Integer
        Dim t As Integer
        ' m runs over the 35 slots and t over the six shots, so every slot that
        ' SetJiki1_1_Op1_1_Val5n_1_1_0 can launch, 0 to 34, is moved here.
        For m = 0 To 34
            For t = 0 To 5
                If ch_Jiki1_1_Op1_1_Val5n_1_1_0_active(m, t) = 1 Then
                    ' Shot t flies at -10 + 4t degrees. After CInt, every shot steps x by 20, and
                    ' the y steps are -3, -2, -1, 1, 2 and 3 for t = 0 to 5, since 20 × sin 10° is
                    ' 3.47 and 20 × sin 2° is 0.70.
                    ch_Jiki1_1_Op1_1_Val5n_1_1_0_x(m, t) = ch_Jiki1_1_Op1_1_Val5n_1_1_0_x(m, t) + CInt(ch_Jiki1_1_Op1_1_Val5n_1_1_0_dx(m, t) * Math.Cos(-10 * Math.PI / 180 + (4 * t * Math.PI / 180)))
                    ch_Jiki1_1_Op1_1_Val5n_1_1_0_y(m, t) = ch_Jiki1_1_Op1_1_Val5n_1_1_0_y(m, t) + CInt(ch_Jiki1_1_Op1_1_Val5n_1_1_0_dy(m, t) * Math.Sin(-10 * Math.PI / 180 + (4 * t * Math.PI / 180)))
                    ' Shot 5 gains 20 in x per call. With a ScreenWidth of 640 and a pod Px of
                    ' 100, it starts at 124 and passes 2270 on the 108th call. Its y grows by 3
                    ' per call and can reach the bottom limit first.
                    If ch_Jiki1_1_Op1_1_Val5n_1_1_0_x(m, 5) <= -1630 Or ch_Jiki1_1_Op1_1_Val5n_1_1_0_x(m, 5) >= ScreenWidth + 30 + 1600 Or ch_Jiki1_1_Op1_1_Val5n_1_1_0_y(m, 5) <= -1630 Or ch_Jiki1_1_Op1_1_Val5n_1_1_0_y(m, 5) >= ScreenHeight + 30 + 1600 Then
                        ' Shot 5 is last in the slot, so the shots before it are parked on the
                        ' next call, not in this one.
                        ch_Jiki1_1_Op1_1_Val5n_1_1_0_x(m, t) = -2550
                        ch_Jiki1_1_Op1_1_Val5n_1_1_0_y(m, t) = -3550
                        ch_Jiki1_1_Op1_1_Val5n_1_1_0_dx(m, t) = 0
                        ch_Jiki1_1_Op1_1_Val5n_1_1_0_dy(m, t) = 0
                        ch_Jiki1_1_Op1_1_Val5n_1_1_0_active(m, t) = 0
                    End If
                    ' n is declared inside the shot loop, but For sets it to 0 each time, so no
                    ' count carries over between shots.
                    Dim n As Integer
                    For n = 0 To ch_Teki1_1_MAX
                        If ch_Teki1_1_Px(n) <= ScreenWidth - 200 Then
                            If ch_Teki1_1_Active(n) = 1 Or ch_Teki1_1_BonBon(n) = 0 Then
                                ' The hit box is the same as for the ship's spreads: the shot must
                                ' lie 10 to 30 beyond the enemy's Px and Py, and it keeps flying
                                ' after a hit.
                                If 10 <= ch_Jiki1_1_Op1_1_Val5n_1_1_0_x(m, t) - ch_Teki1_1_Px(n) And ch_Jiki1_1_Op1_1_Val5n_1_1_0_x(m, t) - ch_Teki1_1_Px(n) <= 30 Then
                                    If 10 <= ch_Jiki1_1_Op1_1_Val5n_1_1_0_y(m, t) - ch_Teki1_1_Py(n) And ch_Jiki1_1_Op1_1_Val5n_1_1_0_y(m, t) - ch_Teki1_1_Py(n) <= 30 Then
                                        ' Marks every index from 0 to ch_Teki1_1_MAX, except 55
                                        ' before m_GameTime reaches 1970.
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
    ''' Same as PutJiki1_1_Op1_1_Val5n_1_1_0, but from pod 1.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_Val5n_1_1_1(Kazu0 As Integer)
        ' Same six-shot refill as pod 0's, but reading entry 1 of the pod position arrays, so
        ' those need at least two entries.
        For i As Integer = 0 To 5
            If (ch_Jiki1_1_Op1_1_Val5n_1_1_1_active(Kazu0, i) = 0) Then
                ch_Jiki1_1_Op1_1_Val5n_1_1_1_x(Kazu0, i) = ch_Jiki1_1_Op1_1_Px(1) + 24
                ch_Jiki1_1_Op1_1_Val5n_1_1_1_y(Kazu0, i) = ch_Jiki1_1_Op1_1_Py(1) + 9
                ch_Jiki1_1_Op1_1_Val5n_1_1_1_dx(Kazu0, i) = 20
                ch_Jiki1_1_Op1_1_Val5n_1_1_1_dy(Kazu0, i) = 20
                ch_Jiki1_1_Op1_1_Val5n_1_1_1_acnt(Kazu0, i) = 0
                ch_Jiki1_1_Op1_1_Val5n_1_1_1_active(Kazu0, i) = 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same schedule as SetJiki1_1_Op1_1_Val5n_1_1_0, for the shots of pod 1.
    ''' </summary>
    Public Sub SetJiki1_1_Op1_1_Val5n_1_1_1()
        ' This St is pod 1's own counter, separate from pod 0's. The two pods launch in step only
        ' if their counters start equal and both Set methods are called equally often.
        ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = ch_Jiki1_1_Op1_1_Val5n_1_1_1_St + 1
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 50 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(0)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 1 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(1)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 2 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(2)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 3 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(3)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 4 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(4)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 5 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(5)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 6 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(6)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 10 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(7)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 11 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(8)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 12 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(9)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 13 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(10)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 14 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(11)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 15 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(12)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 16 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(13)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 20 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(14)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 21 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(15)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 22 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(16)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 23 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(17)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 24 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(18)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 25 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(19)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 26 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(20)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 30 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(21)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 31 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(22)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 32 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(23)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 33 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(24)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 34 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(25)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 35 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(26)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 36 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(27)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 40 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(28)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 41 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(29)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 42 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(30)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 43 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(31)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 44 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(32)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 45 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(33)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 46 Then
            PutJiki1_1_Op1_1_Val5n_1_1_1(34)
        End If
        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_St >= 50 Then
            ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 0
        End If
    End Sub
    ''' <summary>
    ''' Same movement, removal and hit rules as MoveJiki1_1_Op1_1_Val5n_1_1_0.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_Val5n_1_1_1()
        Dim m As Integer
        Dim t As Integer
        ' Loop bounds, angles and the bounds test match pod 0's fan, so pod 1's shots take the
        ' same x step of 20 and y steps of -3 to 3 from pod 1's point.
        For m = 0 To 34
            For t = 0 To 5
                If ch_Jiki1_1_Op1_1_Val5n_1_1_1_active(m, t) = 1 Then
                    ch_Jiki1_1_Op1_1_Val5n_1_1_1_x(m, t) = ch_Jiki1_1_Op1_1_Val5n_1_1_1_x(m, t) + CInt(ch_Jiki1_1_Op1_1_Val5n_1_1_1_dx(m, t) * Math.Cos(-10 * Math.PI / 180 + (4 * t * Math.PI / 180)))
                    ch_Jiki1_1_Op1_1_Val5n_1_1_1_y(m, t) = ch_Jiki1_1_Op1_1_Val5n_1_1_1_y(m, t) + CInt(ch_Jiki1_1_Op1_1_Val5n_1_1_1_dy(m, t) * Math.Sin(-10 * Math.PI / 180 + (4 * t * Math.PI / 180)))
                    ' As for pod 0, shot 5 alone decides when the whole slot retires.
                    If ch_Jiki1_1_Op1_1_Val5n_1_1_1_x(m, 5) <= -1630 Or ch_Jiki1_1_Op1_1_Val5n_1_1_1_x(m, 5) >= ScreenWidth + 30 + 1600 Or ch_Jiki1_1_Op1_1_Val5n_1_1_1_y(m, 5) <= -1630 Or ch_Jiki1_1_Op1_1_Val5n_1_1_1_y(m, 5) >= ScreenHeight + 30 + 1600 Then
                        ch_Jiki1_1_Op1_1_Val5n_1_1_1_x(m, t) = -2550
                        ch_Jiki1_1_Op1_1_Val5n_1_1_1_y(m, t) = -3550
                        ch_Jiki1_1_Op1_1_Val5n_1_1_1_dx(m, t) = 0
                        ch_Jiki1_1_Op1_1_Val5n_1_1_1_dy(m, t) = 0
                        ch_Jiki1_1_Op1_1_Val5n_1_1_1_active(m, t) = 0
                    End If
                    Dim n As Integer
                    For n = 0 To ch_Teki1_1_MAX
                        If ch_Teki1_1_Px(n) <= ScreenWidth - 200 Then
                            If ch_Teki1_1_Active(n) = 1 Or ch_Teki1_1_BonBon(n) = 0 Then
                                ' Same 10-to-30 box past the enemy's Px and Py. A hit marks the
                                ' enemy but leaves the shot active.
                                If 10 <= ch_Jiki1_1_Op1_1_Val5n_1_1_1_x(m, t) - ch_Teki1_1_Px(n) And ch_Jiki1_1_Op1_1_Val5n_1_1_1_x(m, t) - ch_Teki1_1_Px(n) <= 30 Then
                                    If 10 <= ch_Jiki1_1_Op1_1_Val5n_1_1_1_y(m, t) - ch_Teki1_1_Py(n) And ch_Jiki1_1_Op1_1_Val5n_1_1_1_y(m, t) - ch_Teki1_1_Py(n) <= 30 Then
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
    ''' Launches the inactive shots of six-shot slot Kazu0 from pod 0, with the wave counters cleared.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_Val5nh_1_1_0(Kazu0 As Integer)
        ' t indexes the six shots, and the same index picks the shot's angle in
        ' MoveJiki1_1_Op1_1_Val5nh_1_1_0.
        Dim t As Integer
        For t = 0 To 5
            If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_active(Kazu0, t) = 0 Then
                ch_Jiki1_1_Op1_1_Val5nh_1_1_0_x(Kazu0, t) = ch_Jiki1_1_Op1_1_Px(0) + 24
                ch_Jiki1_1_Op1_1_Val5nh_1_1_0_y(Kazu0, t) = ch_Jiki1_1_Op1_1_Py(0) + 9
                ch_Jiki1_1_Op1_1_Val5nh_1_1_0_dx(Kazu0, t) = 20
                ch_Jiki1_1_Op1_1_Val5nh_1_1_0_dy(Kazu0, t) = 20
                ch_Jiki1_1_Op1_1_Val5nh_1_1_0_acnt(Kazu0, t) = 0
                ' hcnt and hcn are cleared so each launched shot starts its wave at phase 0 with
                ' no vertical offset. Parking does not clear them, so without this a relaunched
                ' shot would resume the previous flight's wave.
                ch_Jiki1_1_Op1_1_Val5nh_1_1_0_hcnt(Kazu0, t) = 0
                ch_Jiki1_1_Op1_1_Val5nh_1_1_0_hcn(Kazu0, t) = 0
                ch_Jiki1_1_Op1_1_Val5nh_1_1_0_active(Kazu0, t) = 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same 50-call schedule as the other pod fans.
    ''' </summary>
    Public Sub SetJiki1_1_Op1_1_Val5nh_1_1_0()
        ' Pod 0's wave-fan counter, stepped once per call. Its table matches the other pod fans,
        ' from slot 0 at count 50 to slot 34 at count 46.
        ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St + 1
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 50 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(0)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 1 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(1)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 2 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(2)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 3 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(3)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 4 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(4)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 5 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(5)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 6 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(6)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 10 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(7)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 11 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(8)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 12 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(9)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 13 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(10)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 14 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(11)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 15 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(12)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 16 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(13)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 20 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(14)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 21 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(15)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 22 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(16)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 23 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(17)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 24 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(18)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 25 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(19)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 26 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(20)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 30 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(21)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 31 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(22)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 32 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(23)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 33 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(24)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 34 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(25)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 35 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(26)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 36 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(27)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 40 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(28)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 41 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(29)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 42 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(30)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 43 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(31)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 44 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(32)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 45 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(33)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 46 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_0(34)
        End If
        ' Only values of 50 or above reset St, so a counter already above 50 restarts without
        ' launching slot 0.
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St >= 50 Then
            ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 0
        End If
    End Sub
    ''' <summary>
    ''' The six-column fan of Val5n with the wave of Val5nth: hcn rises by 7 for five frames, falls back
    ''' and below, and returns to 0 every 20 frames, and is added into y before the angled step.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_Val5nh_1_1_0()
        Dim m As Integer
        Dim t As Integer
        ' For each active shot the order is: advance the wave, add hcn to y, take the angled step,
        ' test shot 5, then scan the enemies.
        For m = 0 To 34
            For t = 0 To 5
                If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_active(m, t) = 1 Then
                    ' hcnt is kept per shot, so shots of one slot share a wave phase, while slots
                    ' launched on different calls are out of phase with each other.
                    ch_Jiki1_1_Op1_1_Val5nh_1_1_0_hcnt(m, t) = ch_Jiki1_1_Op1_1_Val5nh_1_1_0_hcnt(m, t) + 1
                    If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_hcnt(m, t) >= 1 And ch_Jiki1_1_Op1_1_Val5nh_1_1_0_hcnt(m, t) <= 5 Then
                        ch_Jiki1_1_Op1_1_Val5nh_1_1_0_hcn(m, t) = ch_Jiki1_1_Op1_1_Val5nh_1_1_0_hcn(m, t) + 7
                    End If
                    If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_hcnt(m, t) >= 6 And ch_Jiki1_1_Op1_1_Val5nh_1_1_0_hcnt(m, t) <= 10 Then
                        ch_Jiki1_1_Op1_1_Val5nh_1_1_0_hcn(m, t) = ch_Jiki1_1_Op1_1_Val5nh_1_1_0_hcn(m, t) - 7
                    End If
                    If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_hcnt(m, t) >= 11 And ch_Jiki1_1_Op1_1_Val5nh_1_1_0_hcnt(m, t) <= 15 Then
                        ch_Jiki1_1_Op1_1_Val5nh_1_1_0_hcn(m, t) = ch_Jiki1_1_Op1_1_Val5nh_1_1_0_hcn(m, t) - 7
                    End If
                    If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_hcnt(m, t) >= 16 And ch_Jiki1_1_Op1_1_Val5nh_1_1_0_hcnt(m, t) <= 20 Then
                        ch_Jiki1_1_Op1_1_Val5nh_1_1_0_hcn(m, t) = ch_Jiki1_1_Op1_1_Val5nh_1_1_0_hcn(m, t) + 7
                    End If
                    ' At hcnt 20 the last +7 runs before the wrap, leaving hcn at 0, and the next
                    ' call starts the rise again at 1.
                    If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_hcnt(m, t) >= 20 Then
                        ch_Jiki1_1_Op1_1_Val5nh_1_1_0_hcnt(m, t) = 0
                    End If
                    ' Summing hcn gives the extra y offset: 105 after 5 calls, 175 after 10, 70
                    ' after 15 and 0 after 20, so each 20-call cycle ends back on the straight
                    ' path.
                    ch_Jiki1_1_Op1_1_Val5nh_1_1_0_y(m, t) = ch_Jiki1_1_Op1_1_Val5nh_1_1_0_y(m, t) + ch_Jiki1_1_Op1_1_Val5nh_1_1_0_hcn(m, t)
                    ch_Jiki1_1_Op1_1_Val5nh_1_1_0_x(m, t) = ch_Jiki1_1_Op1_1_Val5nh_1_1_0_x(m, t) + CInt(ch_Jiki1_1_Op1_1_Val5nh_1_1_0_dx(m, t) * Math.Cos(-10 * Math.PI / 180 + (4 * t * Math.PI / 180)))
                    ' The angled step is the fan's x +20 per call and y -3 to +3 by shot, added on
                    ' top of the wave offset.
                    ch_Jiki1_1_Op1_1_Val5nh_1_1_0_y(m, t) = ch_Jiki1_1_Op1_1_Val5nh_1_1_0_y(m, t) + CInt(ch_Jiki1_1_Op1_1_Val5nh_1_1_0_dy(m, t) * Math.Sin(-10 * Math.PI / 180 + (4 * t * Math.PI / 180)))
                    ' Shot 5's y includes the wave, up to 175 larger than its straight path, so
                    ' the bottom limit can be reached sooner than in the plain fan.
                    If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_x(m, 5) <= -1630 Or ch_Jiki1_1_Op1_1_Val5nh_1_1_0_x(m, 5) >= ScreenWidth + 30 + 1600 Or ch_Jiki1_1_Op1_1_Val5nh_1_1_0_y(m, 5) <= -1630 Or ch_Jiki1_1_Op1_1_Val5nh_1_1_0_y(m, 5) >= ScreenHeight + 30 + 1600 Then
                        ch_Jiki1_1_Op1_1_Val5nh_1_1_0_x(m, t) = -2550
                        ch_Jiki1_1_Op1_1_Val5nh_1_1_0_y(m, t) = -3550
                        ch_Jiki1_1_Op1_1_Val5nh_1_1_0_dx(m, t) = 0
                        ch_Jiki1_1_Op1_1_Val5nh_1_1_0_dy(m, t) = 0
                        ch_Jiki1_1_Op1_1_Val5nh_1_1_0_active(m, t) = 0
                    End If
                    Dim n As Integer
                    For n = 0 To ch_Teki1_1_MAX
                        If ch_Teki1_1_Px(n) <= ScreenWidth - 200 Then
                            If ch_Teki1_1_Active(n) = 1 Or ch_Teki1_1_BonBon(n) = 0 Then
                                ' The box test uses the waved position, so a shot can pass over or
                                ' under an enemy that its straight path would have hit.
                                If 10 <= ch_Jiki1_1_Op1_1_Val5nh_1_1_0_x(m, t) - ch_Teki1_1_Px(n) And ch_Jiki1_1_Op1_1_Val5nh_1_1_0_x(m, t) - ch_Teki1_1_Px(n) <= 30 Then
                                    If 10 <= ch_Jiki1_1_Op1_1_Val5nh_1_1_0_y(m, t) - ch_Teki1_1_Py(n) And ch_Jiki1_1_Op1_1_Val5nh_1_1_0_y(m, t) - ch_Teki1_1_Py(n) <= 30 Then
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
    ''' Same as PutJiki1_1_Op1_1_Val5nh_1_1_0, but from pod 1.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_Val5nh_1_1_1(Kazu0 As Integer)
        ' Loop over shots 0 to 5 of slot Kazu0, refilling only those that are idle.
        Dim t As Integer
        For t = 0 To 5
            If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_active(Kazu0, t) = 0 Then
                ch_Jiki1_1_Op1_1_Val5nh_1_1_1_x(Kazu0, t) = ch_Jiki1_1_Op1_1_Px(1) + 24
                ch_Jiki1_1_Op1_1_Val5nh_1_1_1_y(Kazu0, t) = ch_Jiki1_1_Op1_1_Py(1) + 9
                ch_Jiki1_1_Op1_1_Val5nh_1_1_1_dx(Kazu0, t) = 20
                ch_Jiki1_1_Op1_1_Val5nh_1_1_1_dy(Kazu0, t) = 20
                ch_Jiki1_1_Op1_1_Val5nh_1_1_1_acnt(Kazu0, t) = 0
                ' As for pod 0, the wave counters are reset so a relaunch starts at phase 0 rather
                ' than mid-cycle.
                ch_Jiki1_1_Op1_1_Val5nh_1_1_1_hcnt(Kazu0, t) = 0
                ch_Jiki1_1_Op1_1_Val5nh_1_1_1_hcn(Kazu0, t) = 0
                ch_Jiki1_1_Op1_1_Val5nh_1_1_1_active(Kazu0, t) = 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same schedule as SetJiki1_1_Op1_1_Val5nh_1_1_0, for the shots of pod 1.
    ''' </summary>
    Public Sub SetJiki1_1_Op1_1_Val5nh_1_1_1()
        ' Pod 1's wave-fan counter is separate from pod 0's, so the two opposite waves stay paired
        ' only while both counters advance together.
        ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St + 1
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 50 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(0)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 1 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(1)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 2 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(2)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 3 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(3)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 4 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(4)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 5 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(5)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 6 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(6)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 10 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(7)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 11 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(8)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 12 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(9)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 13 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(10)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 14 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(11)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 15 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(12)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 16 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(13)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 20 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(14)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 21 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(15)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 22 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(16)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 23 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(17)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 24 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(18)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 25 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(19)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 26 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(20)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 30 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(21)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 31 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(22)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 32 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(23)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 33 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(24)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 34 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(25)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 35 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(26)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 36 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(27)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 40 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(28)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 41 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(29)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 42 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(30)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 43 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(31)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 44 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(32)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 45 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(33)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 46 Then
            PutJiki1_1_Op1_1_Val5nh_1_1_1(34)
        End If
        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St >= 50 Then
            ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 0
        End If
    End Sub
    ''' <summary>
    ''' Mirror of MoveJiki1_1_Op1_1_Val5nh_1_1_0: the wave starts with -7 steps, so pod 1's fan swings
    ''' the other way.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_Val5nh_1_1_1()
        Dim m As Integer
        Dim t As Integer
        For m = 0 To 34
            For t = 0 To 5
                If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_active(m, t) = 1 Then
                    ch_Jiki1_1_Op1_1_Val5nh_1_1_1_hcnt(m, t) = ch_Jiki1_1_Op1_1_Val5nh_1_1_1_hcnt(m, t) + 1
                    If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_hcnt(m, t) >= 1 And ch_Jiki1_1_Op1_1_Val5nh_1_1_1_hcnt(m, t) <= 5 Then
                        ch_Jiki1_1_Op1_1_Val5nh_1_1_1_hcn(m, t) = ch_Jiki1_1_Op1_1_Val5nh_1_1_1_hcn(m, t) - 7
                    End If
                    If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_hcnt(m, t) >= 6 And ch_Jiki1_1_Op1_1_Val5nh_1_1_1_hcnt(m, t) <= 10 Then
                        ch_Jiki1_1_Op1_1_Val5nh_1_1_1_hcn(m, t) = ch_Jiki1_1_Op1_1_Val5nh_1_1_1_hcn(m, t) + 7
                    End If
                    If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_hcnt(m, t) >= 11 And ch_Jiki1_1_Op1_1_Val5nh_1_1_1_hcnt(m, t) <= 15 Then
                        ch_Jiki1_1_Op1_1_Val5nh_1_1_1_hcn(m, t) = ch_Jiki1_1_Op1_1_Val5nh_1_1_1_hcn(m, t) + 7
                    End If
                    If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_hcnt(m, t) >= 16 And ch_Jiki1_1_Op1_1_Val5nh_1_1_1_hcnt(m, t) <= 20 Then
                        ch_Jiki1_1_Op1_1_Val5nh_1_1_1_hcn(m, t) = ch_Jiki1_1_Op1_1_Val5nh_1_1_1_hcn(m, t) - 7
                    End If
                    ' At hcnt 20 the last -7 runs before the wrap, leaving hcn at 0 for the next
                    ' cycle.
                    If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_hcnt(m, t) >= 20 Then
                        ch_Jiki1_1_Op1_1_Val5nh_1_1_1_hcnt(m, t) = 0
                    End If
                    ' The summed offsets mirror pod 0's: -105 after 5 calls, -175 after 10, -70
                    ' after 15 and 0 after 20.
                    ch_Jiki1_1_Op1_1_Val5nh_1_1_1_y(m, t) = ch_Jiki1_1_Op1_1_Val5nh_1_1_1_y(m, t) + ch_Jiki1_1_Op1_1_Val5nh_1_1_1_hcn(m, t)
                    ch_Jiki1_1_Op1_1_Val5nh_1_1_1_x(m, t) = ch_Jiki1_1_Op1_1_Val5nh_1_1_1_x(m, t) + CInt(ch_Jiki1_1_Op1_1_Val5nh_1_1_1_dx(m, t) * Math.Cos(-10 * Math.PI / 180 + (4 * t * Math.PI / 180)))
                    ch_Jiki1_1_Op1_1_Val5nh_1_1_1_y(m, t) = ch_Jiki1_1_Op1_1_Val5nh_1_1_1_y(m, t) + CInt(ch_Jiki1_1_Op1_1_Val5nh_1_1_1_dy(m, t) * Math.Sin(-10 * Math.PI / 180 + (4 * t * Math.PI / 180)))
                    ' The bounds test sees shot 5's waved y, which can be up to 175 smaller than
                    ' its straight path, so the top limit can be reached sooner.
                    If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_x(m, 5) <= -1630 Or ch_Jiki1_1_Op1_1_Val5nh_1_1_1_x(m, 5) >= ScreenWidth + 30 + 1600 Or ch_Jiki1_1_Op1_1_Val5nh_1_1_1_y(m, 5) <= -1630 Or ch_Jiki1_1_Op1_1_Val5nh_1_1_1_y(m, 5) >= ScreenHeight + 30 + 1600 Then
                        ch_Jiki1_1_Op1_1_Val5nh_1_1_1_x(m, t) = -2550
                        ch_Jiki1_1_Op1_1_Val5nh_1_1_1_y(m, t) = -3550
                        ch_Jiki1_1_Op1_1_Val5nh_1_1_1_dx(m, t) = 0
                        ch_Jiki1_1_Op1_1_Val5nh_1_1_1_dy(m, t) = 0
                        ch_Jiki1_1_Op1_1_Val5nh_1_1_1_active(m, t) = 0
                    End If
                    Dim n As Integer
                    For n = 0 To ch_Teki1_1_MAX
                        If ch_Teki1_1_Px(n) <= ScreenWidth - 200 Then
                            If ch_Teki1_1_Active(n) = 1 Or ch_Teki1_1_BonBon(n) = 0 Then
                                If 10 <= ch_Jiki1_1_Op1_1_Val5nh_1_1_1_x(m, t) - ch_Teki1_1_Px(n) And ch_Jiki1_1_Op1_1_Val5nh_1_1_1_x(m, t) - ch_Teki1_1_Px(n) <= 30 Then
                                    If 10 <= ch_Jiki1_1_Op1_1_Val5nh_1_1_1_y(m, t) - ch_Teki1_1_Py(n) And ch_Jiki1_1_Op1_1_Val5nh_1_1_1_y(m, t) - ch_Teki1_1_Py(n) <= 30 Then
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
    ''' Same as PutJiki1_1_Op1_1_Val5nt_1_1_1, but from pod 0.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_Val5nt_1_1_0(Kazu0 As Integer)
        Dim t As Integer
        ' Only shots 0 to 4 are launched, one fewer than the Val5n and Val5nh fans, so the Val5nt
        ' arrays need a second dimension of at least five.
        For t = 0 To 4
            If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_active(Kazu0, t) = 0 Then
                ch_Jiki1_1_Op1_1_Val5nt_1_1_0_x(Kazu0, t) = ch_Jiki1_1_Op1_1_Px(0) + 24
                ch_Jiki1_1_Op1_1_Val5nt_1_1_0_y(Kazu0, t) = ch_Jiki1_1_Op1_1_Py(0) + 9
                ch_Jiki1_1_Op1_1_Val5nt_1_1_0_dx(Kazu0, t) = 20
                ch_Jiki1_1_Op1_1_Val5nt_1_1_0_dy(Kazu0, t) = 20
                ch_Jiki1_1_Op1_1_Val5nt_1_1_0_acnt(Kazu0, t) = 0
                ' hcnt and hcn are cleared with the rest, so a relaunched shot starts them from 0
                ' rather than from the last flight's values.
                ch_Jiki1_1_Op1_1_Val5nt_1_1_0_hcnt(Kazu0, t) = 0
                ch_Jiki1_1_Op1_1_Val5nt_1_1_0_hcn(Kazu0, t) = 0
                ch_Jiki1_1_Op1_1_Val5nt_1_1_0_active(Kazu0, t) = 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same 50-call schedule as SetJiki1_1_Op1_1_Val5nt_1_1_1, launching the shots of pod 0.
    ''' </summary>
    Public Sub SetJiki1_1_Op1_1_Val5nt_1_1_0()
        ' Pod 0's own Val5nt counter. Its table matches the other pod fans, covering slots 0 to
        ' 34, with no launch on counts 7 to 9, 17 to 19, 27 to 29, 37 to 39 and 47 to 49.
        ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St + 1
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 50 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(0)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 1 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(1)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 2 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(2)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 3 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(3)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 4 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(4)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 5 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(5)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 6 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(6)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 10 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(7)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 11 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(8)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 12 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(9)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 13 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(10)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 14 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(11)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 15 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(12)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 16 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(13)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 20 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(14)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 21 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(15)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 22 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(16)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 23 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(17)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 24 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(18)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 25 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(19)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 26 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(20)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 30 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(21)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 31 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(22)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 32 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(23)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 33 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(24)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 34 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(25)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 35 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(26)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 36 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(27)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 40 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(28)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 41 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(29)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 42 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(30)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 43 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(31)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 44 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(32)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 45 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(33)
        End If
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 46 Then
            PutJiki1_1_Op1_1_Val5nt_1_1_0(34)
        End If
        ' The reset happens after the slot 0 launch at 50, so the following call launches slot 1.
        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St >= 50 Then
            ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 0
        End If
    End Sub

End Class
