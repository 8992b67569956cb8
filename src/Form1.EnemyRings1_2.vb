' Launches and moves staggered volleys of bullet slots for each enemy in the Teki1_1 group, in
' three parallel sets of arrays (_1_2_2, _1_2_3, _1_2_4). Each set is indexed by enemy (0 to
' ch_Teki1_1_MAX) and slot (0 to 36), and each enemy also has its own counter. A Set routine
' advances that counter and, on every second call, hands one slot to a Put routine. Put places an
' idle slot 30 pixels right of and below the enemy, gives it speed 16 and marks it active. A Move
' routine then pushes every active slot along a heading fixed by its slot number and by m_Back_No,
' retires slots that leave the screen margin, and raises ch_Jiki1_1_BonBon when a slot overlaps
' the player's hit box.
Option Strict Off
Option Explicit On

Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	



    ''' <summary>
    ''' Paces launches for enemy Kazu0. Each call bumps its counter, and on an even count 2k (k from
    ''' 0 to 36) it asks PutTeki1_1Val36_1_2_2 to fire slot k, so a full 37-slot volley is spread
    ''' over 72 calls. For example, a counter holding 9 becomes 10 and fires slot 5, while odd
    ''' counts fire nothing.
    ''' </summary>
    Sub SetTeki1_1Val36_1_2_2(ByVal Kazu0 As Integer) '子機

        ' The increment comes first, so the tests below see the new value: the call that moves the
        ' counter from 71 to 72 is the one that fires slot 36.
        ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) + 1
        ' This branch fires slot 0 only if the counter held -1 before the call. After the wrap
        ' below resets it to 0, the next call yields 1, so a wrapped cycle's first launch is slot
        ' 1 at count 2.
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 0 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 0)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 2 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 1)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 4 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 2)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 6 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 3)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 8 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 4)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 10 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 5)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 12 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 6)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 14 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 7)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 16 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 8)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 18 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 9)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 20 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 10)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 22 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 11)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 24 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 12)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 26 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 13)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 28 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 14)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 30 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 15)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 32 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 16)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 34 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 17)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 36 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 18)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 38 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 19)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 40 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 20)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 42 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 21)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 44 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 22)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 46 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 23)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 48 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 24)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 50 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 25)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 52 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 26)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 54 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 27)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 56 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 28)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 58 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 29)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 60 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 30)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 62 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 31)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 64 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 32)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 66 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 33)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 68 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 34)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 70 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 35)
        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 72 Then
            PutTeki1_1Val36_1_2_2(Kazu0, 36)
        End If

        ' At 72 the last slot has just been fired in this same call, so the counter wraps to 0; >=
        ' also pulls back any count that already lies above 72.
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) >= 72 Then
            ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 0
        End If
    End Sub

    ''' <summary>
    ''' Per-call pass over every enemy and slot of the _1_2_2 arrays: moves active slots, retires
    ''' those past the screen margin, and tests every slot with a positive x against the player's
    ''' hit box.
    ''' </summary>
    Sub MoveTeki1_1Val36_1_2_2() '子機
        Dim n As Integer
        Dim i As Integer
        ' n includes ch_Teki1_1_MAX itself and i covers all 37 slots, so every _1_2_2 array must
        ' be sized at least (ch_Teki1_1_MAX, 36) or the loop runs out of bounds.
        For n = 0 To ch_Teki1_1_MAX
            For i = 0 To 36
                ' Only active slots move; inactive slots still go through the bounds and hit tests
                ' below.
                If ch_Teki1_1_Val36_1_2_2_active(n, i) = 1 Then

                    ' Slot i heads at π plus 10·i degrees in radians, so slots 0 to 36 step round
                    ' a full circle and slot 36 points the same way as slot 0. In mode 0, CInt
                    ' rounds the cosine and sine themselves to -1, 0 or 1 before scaling, and the
                    ' step is subtracted. For example, slot 0 (cos π = -1) moves x by +dx, and
                    ' slot 9 (sine -1) moves y by +dy.
                    If m_Back_No = 0 Then
                        ch_Teki1_1_Val36_1_2_2_x(n, i) = ch_Teki1_1_Val36_1_2_2_x(n, i) - ch_Teki1_1_Val36_1_2_2_dx(n, i) * CInt(Math.Cos(1 * Math.PI + 10 * i * Math.PI / 180))
                        ch_Teki1_1_Val36_1_2_2_y(n, i) = ch_Teki1_1_Val36_1_2_2_y(n, i) - ch_Teki1_1_Val36_1_2_2_dy(n, i) * CInt(Math.Sin(1 * Math.PI + 10 * i * Math.PI / 180))
                    End If
                    ' In these modes the scaled product is rounded and the step is added, so a
                    ' slot moves opposite to mode 0. Slot 0 gets x - dx, and slot 9 gets y - dy,
                    ' while its near-zero cosine rounds to no x movement. With speed 16, slot 3
                    ' (cosine about -0.866, sine -0.5) moves x by -14 and y by -8.
                    If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Then
                        ch_Teki1_1_Val36_1_2_2_x(n, i) = ch_Teki1_1_Val36_1_2_2_x(n, i) + CInt(ch_Teki1_1_Val36_1_2_2_dx(n, i) * Math.Cos(1 * Math.PI + 10 * i * Math.PI / 180))
                        ch_Teki1_1_Val36_1_2_2_y(n, i) = ch_Teki1_1_Val36_1_2_2_y(n, i) + CInt(ch_Teki1_1_Val36_1_2_2_dy(n, i) * Math.Sin(1 * Math.PI + 10 * i * Math.PI / 180))
                    End If
                    ' Mode 5 keeps the additive form but starts the circle at a fixed 3.665…
                    ' radian offset instead of π, turning every slot by the same angle. Values of
                    ' m_Back_No outside 0 to 5 leave active slots standing still.
                    If m_Back_No = 5 Then
                        ch_Teki1_1_Val36_1_2_2_x(n, i) = ch_Teki1_1_Val36_1_2_2_x(n, i) + CInt(ch_Teki1_1_Val36_1_2_2_dx(n, i) * Math.Cos(3.6651914291880923 + 10 * i * Math.PI / 180))
                        ch_Teki1_1_Val36_1_2_2_y(n, i) = ch_Teki1_1_Val36_1_2_2_y(n, i) + CInt(ch_Teki1_1_Val36_1_2_2_dy(n, i) * Math.Sin(3.6651914291880923 + 10 * i * Math.PI / 180))
                    End If
                End If

                ' A slot 30 pixels or more beyond any edge is retired: it is parked far
                ' off-screen, its speed is zeroed and active is cleared, so Put can reuse it. The
                ' parked point also fails this test, so parked slots are simply re-parked on each
                ' call.
                If ch_Teki1_1_Val36_1_2_2_x(n, i) <= -30 Or ch_Teki1_1_Val36_1_2_2_x(n, i) >= ScreenWidth + 30 Or ch_Teki1_1_Val36_1_2_2_y(n, i) <= -30 Or ch_Teki1_1_Val36_1_2_2_y(n, i) >= ScreenHeight + 30 Then
                    ch_Teki1_1_Val36_1_2_2_x(n, i) = -2550
                    ch_Teki1_1_Val36_1_2_2_y(n, i) = -3550
                    ch_Teki1_1_Val36_1_2_2_dx(n, i) = 0
                    ch_Teki1_1_Val36_1_2_2_dy(n, i) = 0
                    ch_Teki1_1_Val36_1_2_2_active(n, i) = 0
                End If
                ' x > 0 skips parked slots (x = -2550) and any slot at x of 0 or less, so these
                ' can never hit the player.
                If ch_Teki1_1_Val36_1_2_2_x(n, i) > 0 Then
                    ' The hit test runs when ch_Jiki1_1_Active is 1 or when ch_Jiki1_1_BonBon is
                    ' still 0; either condition alone is enough.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' The hit box is one-sided: the slot must lie 10 to 30 pixels right of and
                        ' below ch_Jiki1_1_Px/Py. For a player at (100, 200), a slot at (125, 215)
                        ' hits, but a slot at (95, 215) does not.
                        If (10 <= ch_Teki1_1_Val36_1_2_2_x(n, i) - ch_Jiki1_1_Px And ch_Teki1_1_Val36_1_2_2_x(n, i) - ch_Jiki1_1_Px <= 30) Then
                            If (10 <= ch_Teki1_1_Val36_1_2_2_y(n, i) - ch_Jiki1_1_Py And ch_Teki1_1_Val36_1_2_2_y(n, i) - ch_Jiki1_1_Py <= 30) Then
                                ' This only sets the flag; the slot stays active and keeps flying,
                                ' and several hits in one pass just set it again.
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If


            Next i
        Next n

    End Sub

    ''' <summary>
    ''' Fires slot Kazu1 of enemy Kazu0 only if that slot is idle. A slot still in flight is not
    ''' restarted, and a launch that finds it busy is skipped for that cycle.
    ''' </summary>
    Sub PutTeki1_1Val36_1_2_3(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        If ch_Teki1_1_Val36_1_2_3_active(Kazu0, Kazu1) = 0 Then

            ' The spawn point is the enemy's origin shifted 30 on both axes, so an enemy at (200,
            ' 50) launches from (230, 80). If that point already lies past the 30-pixel margin,
            ' the next Move retires the slot at once.
            ch_Teki1_1_Val36_1_2_3_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 + 20
            ch_Teki1_1_Val36_1_2_3_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 + 20
            ' Fixed speed 16 on both axes; Move scales it by the heading's cosine and sine, so the
            ' per-call step depends on the slot and on m_Back_No.
            ch_Teki1_1_Val36_1_2_3_dx(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_2_3_dy(Kazu0, Kazu1) = 16
            ' Active is set last and stays 1 until Move retires the slot, which is the only place
            ' shown that clears it.
            ch_Teki1_1_Val36_1_2_3_active(Kazu0, Kazu1) = 1

        End If

    End Sub

    ''' <summary>
    ''' Same 72-call pacing as SetTeki1_1Val36_1_2_2, but it feeds PutTeki1_1Val36_1_2_3 from its
    ''' own per-enemy counter, independent of the other sets.
    ''' </summary>
    Sub SetTeki1_1Val36_1_2_3(ByVal Kazu0 As Integer) '子機

        ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) + 1
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 0 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 0)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 2 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 1)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 4 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 2)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 6 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 3)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 8 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 4)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 10 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 5)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 12 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 6)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 14 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 7)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 16 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 8)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 18 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 9)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 20 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 10)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 22 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 11)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 24 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 12)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 26 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 13)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 28 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 14)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 30 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 15)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 32 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 16)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 34 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 17)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 36 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 18)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 38 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 19)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 40 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 20)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 42 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 21)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 44 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 22)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 46 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 23)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 48 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 24)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 50 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 25)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 52 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 26)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 54 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 27)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 56 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 28)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 58 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 29)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 60 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 30)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 62 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 31)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 64 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 32)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 66 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 33)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 68 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 34)
        End If
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 70 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 35)
        End If
        ' Count 72 fires slot 36, whose heading repeats slot 0's, and the wrap below follows in
        ' the same call.
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 72 Then
            PutTeki1_1Val36_1_2_3(Kazu0, 36)
        End If

        ' The wrap to 0 ends the cycle; as in the _1_2_2 pacing, slot 0 is reached only from a
        ' count of -1.
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) >= 72 Then
            ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 0
        End If
    End Sub

    ''' <summary>
    ''' Same per-call pass as MoveTeki1_1Val36_1_2_2, over the _1_2_3 arrays. It differs only in the
    ''' heading offsets of modes 1 to 5; mode 0 still starts at π with rounded-trig subtraction.
    ''' </summary>
    Sub MoveTeki1_1Val36_1_2_3() '子機
        Dim n As Integer
        Dim i As Integer
        For n = 0 To ch_Teki1_1_MAX
            For i = 0 To 36
                If ch_Teki1_1_Val36_1_2_3_active(n, i) = 1 Then

                    If m_Back_No = 0 Then
                        ch_Teki1_1_Val36_1_2_3_x(n, i) = ch_Teki1_1_Val36_1_2_3_x(n, i) - ch_Teki1_1_Val36_1_2_3_dx(n, i) * CInt(Math.Cos(1 * Math.PI + 10 * i * Math.PI / 180))
                        ch_Teki1_1_Val36_1_2_3_y(n, i) = ch_Teki1_1_Val36_1_2_3_y(n, i) - ch_Teki1_1_Val36_1_2_3_dy(n, i) * CInt(Math.Sin(1 * Math.PI + 10 * i * Math.PI / 180))
                    End If
                    ' The 1.5π offset turns this set a quarter turn from the _1_2_2 set in these
                    ' modes. With speed 16, slot 3 heads at 1.5π plus 30 degrees (cosine 0.5, sine
                    ' about -0.866), so x gains 8 and y loses 14 per call.
                    If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Then
                        ch_Teki1_1_Val36_1_2_3_x(n, i) = ch_Teki1_1_Val36_1_2_3_x(n, i) + CInt(ch_Teki1_1_Val36_1_2_3_dx(n, i) * Math.Cos(1.5 * Math.PI + 10 * i * Math.PI / 180))
                        ch_Teki1_1_Val36_1_2_3_y(n, i) = ch_Teki1_1_Val36_1_2_3_y(n, i) + CInt(ch_Teki1_1_Val36_1_2_3_dy(n, i) * Math.Sin(1.5 * Math.PI + 10 * i * Math.PI / 180))
                    End If
                    ' Mode 5 uses its own 5.759… radian start, again shifting all slots by one
                    ' shared angle.
                    If m_Back_No = 5 Then
                        ch_Teki1_1_Val36_1_2_3_x(n, i) = ch_Teki1_1_Val36_1_2_3_x(n, i) + CInt(ch_Teki1_1_Val36_1_2_3_dx(n, i) * Math.Cos(5.759586531581287 + 10 * i * Math.PI / 180))
                        ch_Teki1_1_Val36_1_2_3_y(n, i) = ch_Teki1_1_Val36_1_2_3_y(n, i) + CInt(ch_Teki1_1_Val36_1_2_3_dy(n, i) * Math.Sin(5.759586531581287 + 10 * i * Math.PI / 180))
                    End If
                End If

                ' Retirement works as in the _1_2_2 pass: beyond a 30-pixel margin, the slot is
                ' parked at (-2550, -3550), its speed is zeroed and it is freed for reuse.
                If ch_Teki1_1_Val36_1_2_3_x(n, i) <= -30 Or ch_Teki1_1_Val36_1_2_3_x(n, i) >= ScreenWidth + 30 Or ch_Teki1_1_Val36_1_2_3_y(n, i) <= -30 Or ch_Teki1_1_Val36_1_2_3_y(n, i) >= ScreenHeight + 30 Then
                    ch_Teki1_1_Val36_1_2_3_x(n, i) = -2550
                    ch_Teki1_1_Val36_1_2_3_y(n, i) = -3550
                    ch_Teki1_1_Val36_1_2_3_dx(n, i) = 0
                    ch_Teki1_1_Val36_1_2_3_dy(n, i) = 0
                    ch_Teki1_1_Val36_1_2_3_active(n, i) = 0
                End If
                ' Parked slots fail x > 0, so they are never tested against the player's
                ' 10-to-30-pixel box.
                If ch_Teki1_1_Val36_1_2_3_x(n, i) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If (10 <= ch_Teki1_1_Val36_1_2_3_x(n, i) - ch_Jiki1_1_Px And ch_Teki1_1_Val36_1_2_3_x(n, i) - ch_Jiki1_1_Px <= 30) Then
                            If (10 <= ch_Teki1_1_Val36_1_2_3_y(n, i) - ch_Jiki1_1_Py And ch_Teki1_1_Val36_1_2_3_y(n, i) - ch_Jiki1_1_Py <= 30) Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If


            Next i
        Next n

    End Sub

    ''' <summary>
    ''' Same launch rule as PutTeki1_1Val36_1_2_3, but writing the _1_2_4 arrays: idle slots only, a
    ''' spawn 30 right of and below the enemy, speed 16, then marked active.
    ''' </summary>
    Sub PutTeki1_1Val36_1_2_4(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        ' A busy slot makes the call a no-op, leaving its position and speed to whatever moves the
        ' _1_2_4 arrays.
        If ch_Teki1_1_Val36_1_2_4_active(Kazu0, Kazu1) = 0 Then

            ch_Teki1_1_Val36_1_2_4_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 + 20
            ch_Teki1_1_Val36_1_2_4_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 + 20
            ch_Teki1_1_Val36_1_2_4_dx(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_2_4_dy(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_2_4_active(Kazu0, Kazu1) = 1

        End If

    End Sub

    ''' <summary>
    ''' Third copy of the 72-call pacing, driving PutTeki1_1Val36_1_2_4 from its own counter;
    ''' calling it once per tick launches at most one slot every second tick.
    ''' </summary>
    Sub SetTeki1_1Val36_1_2_4(ByVal Kazu0 As Integer) '子機

        ' Increment before testing, so a counter at 0 after a wrap reaches 2, and fires slot 1,
        ' only on the second call.
        ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) + 1
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 0 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 0)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 2 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 1)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 4 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 2)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 6 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 3)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 8 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 4)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 10 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 5)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 12 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 6)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 14 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 7)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 16 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 8)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 18 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 9)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 20 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 10)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 22 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 11)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 24 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 12)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 26 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 13)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 28 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 14)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 30 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 15)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 32 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 16)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 34 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 17)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 36 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 18)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 38 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 19)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 40 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 20)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 42 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 21)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 44 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 22)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 46 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 23)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 48 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 24)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 50 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 25)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 52 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 26)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 54 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 27)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 56 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 28)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 58 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 29)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 60 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 30)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 62 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 31)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 64 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 32)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 66 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 33)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 68 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 34)
        End If
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 70 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 35)
        End If
        ' The final launch at 72 happens before the reset below, so slot 36 still fires in the
        ' call that ends the cycle.
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 72 Then
            PutTeki1_1Val36_1_2_4(Kazu0, 36)
        End If

        ' Reset after the 72 test; moving it above the tests would skip slot 36 and restart the
        ' count one call early.
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) >= 72 Then
            ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 0
        End If
    End Sub


End Class
