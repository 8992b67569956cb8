' Spawns, moves and hit-tests enemy projectiles for a Form's per-frame loop: aimed bullets and
' missiles held in (enemy, slot) arrays with seven slots per enemy, three beams pinned to enemy
' 55, and a launcher for one more kind of shot. Each kind follows one pattern: Init clears its
' state, Set counts calls and picks a slot, Put arms an idle slot from the firing enemy's
' position, and Move steps the shot, retires it off the field and tests it against the player.
' Every kind reads the shared player position ch_Jiki1_1_Px/Py and sets ch_Jiki1_1_BonBon to 1 on
' contact, and none of these methods clears that flag. Speeds add m_Back_No to a fixed base, and
' retired shots are parked at fixed off-field coordinates instead of being removed.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves each armed bullet by its speed times the cosine and sine of a fixed angle plus its own
    ''' dr, so dr picks the heading and the constant turns it. CInt rounds each step to the nearest
    ''' whole pixel, so a product of 33.6 moves the bullet 34.
    ''' </summary>
    Public Sub MoveTeki1_1_E_Val1_1_7()
        For i As Integer = 0 To ch_Teki1_1_MAX
            For j As Integer = 0 To 6
                If ch_Teki1_1_E_Val1_1_7_active(i, j) = 1 Then
                    ch_Teki1_1_E_Val1_1_7_x(i, j) += CInt(ch_Teki1_1_E_Val1_1_7_dx(i, j) * Math.Cos(2.443460952792061 + ch_Teki1_1_E_Val1_1_7_dr(i, j)))
                    ch_Teki1_1_E_Val1_1_7_y(i, j) += CInt(ch_Teki1_1_E_Val1_1_7_dy(i, j) * Math.Sin(2.443460952792061 + ch_Teki1_1_E_Val1_1_7_dr(i, j)))
                End If
                ' The bounds test reads bullet j itself, so each bullet of enemy i is cleared on
                ' its own exit from the field.
                If ch_Teki1_1_E_Val1_1_7_x(i, j) <= -30 Or
                   ch_Teki1_1_E_Val1_1_7_x(i, j) >= ScreenWidth + 30 Or
                   ch_Teki1_1_E_Val1_1_7_y(i, j) <= -60 Or
                   ch_Teki1_1_E_Val1_1_7_y(i, j) >= ScreenHeight + 60 Then
                    ' -5550 is past the -30 edge, so an idle bullet meets this test again on every
                    ' call and is cleared again while it stays inactive.
                    ch_Teki1_1_E_Val1_1_7_x(i, j) = -5550
                    ch_Teki1_1_E_Val1_1_7_y(i, j) = -5550
                    ch_Teki1_1_E_Val1_1_7_dx(i, j) = 0
                    ch_Teki1_1_E_Val1_1_7_dy(i, j) = 0
                    ch_Teki1_1_E_Val1_1_7_active(i, j) = 0
                End If
                ' The x > 0 guard keeps parked bullets at -5550 and slots zeroed by Init out of
                ' the hit test.
                If ch_Teki1_1_E_Val1_1_7_x(i, j) > 0 Then
                    ' The hit test runs while the player is active or not yet flagged, and is
                    ' skipped once BonBon is 1 and Active is not 1.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' The bullet's point (x+5, y+5) is tested against the player box Px..Px+80
                        ' by Py..Py+50. For example, a player at (100, 400) and a bullet at (170,
                        ' 430) give the point (175, 435), which lies inside the box, so BonBon is
                        ' set.
                        If ch_Teki1_1_E_Val1_1_7_x(i, j) + 5 >= ch_Jiki1_1_Px And
                           ch_Teki1_1_E_Val1_1_7_x(i, j) + 5 <= ch_Jiki1_1_Px + 80 Then
                            If ch_Teki1_1_E_Val1_1_7_y(i, j) + 5 >= ch_Jiki1_1_Py And
                               ch_Teki1_1_E_Val1_1_7_y(i, j) + 5 <= ch_Jiki1_1_Py + 50 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Puts every slot at (0, 0) with all fields zero. An x of 0 lies inside the field bounds and
    ''' fails Move's x &gt; 0 guard, so these slots are neither reset nor hit-tested until Put arms
    ''' them.
    ''' </summary>
    Public Sub InitTeki1_1_E_Val1_1_8()
        For i As Integer = 0 To ch_Teki1_1_MAX
            For j As Integer = 0 To 6
                ch_Teki1_1_E_Val1_1_8_x(i, j) = 0
                ch_Teki1_1_E_Val1_1_8_y(i, j) = 0
                ch_Teki1_1_E_Val1_1_8_dx(i, j) = 0
                ch_Teki1_1_E_Val1_1_8_dy(i, j) = 0
                ch_Teki1_1_E_Val1_1_8_dr(i, j) = 0
                ch_Teki1_1_E_Val1_1_8_drt(i, j) = 0
                ch_Teki1_1_E_Val1_1_8_acnt(i, j) = 0
                ch_Teki1_1_E_Val1_1_8_active(i, j) = 0
            Next
            ch_Teki1_1_E_Val1_1_8_cnt(i) = 0
        Next
    End Sub
    ''' <summary>
    ''' Arms slot Kazu1 of enemy Kazu0 only while that slot is idle, so a call for a live slot
    ''' changes nothing.
    ''' </summary>
    Public Sub PutTeki1_1_E_Val1_1_8(Kazu0 As Integer, Kazu1 As Integer)
        If ch_Teki1_1_E_Val1_1_8_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_E_Val1_1_8_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
            ch_Teki1_1_E_Val1_1_8_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            ' Both axes get the same speed, 34 + m_Back_No, so the heading depends only on the
            ' angle used in Move.
            ch_Teki1_1_E_Val1_1_8_dx(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_E_Val1_1_8_dy(Kazu0, Kazu1) = 34 + m_Back_No
            ' dr is the angle from the player's point (Px+40, Py+20) to the bullet's point (x+5,
            ' y+5). For a bullet at (500, 300) and a player at (100, 280), this is Atan2(305-300,
            ' 505-140) = Atan2(5, 365), about 0.0137 rad. Move then adds its fixed offset to this
            ' angle.
            ch_Teki1_1_E_Val1_1_8_dr(Kazu0, Kazu1) = Math.Atan2(((ch_Teki1_1_E_Val1_1_8_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 20)), ((ch_Teki1_1_E_Val1_1_8_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 40)))
            ch_Teki1_1_E_Val1_1_8_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_E_Val1_1_8_acnt(Kazu0, Kazu1) = 0
            ' Because this zeroes the enemy's call counter, Set's count starts over from each
            ' successful launch.
            ch_Teki1_1_E_Val1_1_8_cnt(Kazu0) = 0
            ch_Teki1_1_E_Val1_1_8_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Adds one to the enemy's counter on each call. Counts 1 through 7 pass slot count-1 to Put,
    ''' and counts of 80 or more wrap to 0. Put zeroes the same counter when it arms a slot, so
    ''' which count comes next depends on whether the chosen slot was free.
    ''' </summary>
    Public Sub SetTeki1_1_E_Val1_1_8(Kazu0 As Integer)
        ch_Teki1_1_E_Val1_1_8_cnt(Kazu0) += 1
        If ch_Teki1_1_E_Val1_1_8_cnt(Kazu0) = 1 Then
            PutTeki1_1_E_Val1_1_8(Kazu0, 0)
        End If
        If ch_Teki1_1_E_Val1_1_8_cnt(Kazu0) = 2 Then
            PutTeki1_1_E_Val1_1_8(Kazu0, 1)
        End If
        If ch_Teki1_1_E_Val1_1_8_cnt(Kazu0) = 3 Then
            PutTeki1_1_E_Val1_1_8(Kazu0, 2)
        End If
        If ch_Teki1_1_E_Val1_1_8_cnt(Kazu0) = 4 Then
            PutTeki1_1_E_Val1_1_8(Kazu0, 3)
        End If
        If ch_Teki1_1_E_Val1_1_8_cnt(Kazu0) = 5 Then
            PutTeki1_1_E_Val1_1_8(Kazu0, 4)
        End If
        If ch_Teki1_1_E_Val1_1_8_cnt(Kazu0) = 6 Then
            PutTeki1_1_E_Val1_1_8(Kazu0, 5)
        End If
        If ch_Teki1_1_E_Val1_1_8_cnt(Kazu0) = 7 Then
            PutTeki1_1_E_Val1_1_8(Kazu0, 6)
        End If
        If ch_Teki1_1_E_Val1_1_8_cnt(Kazu0) >= 80 Then
            ch_Teki1_1_E_Val1_1_8_cnt(Kazu0) = 0
        End If
    End Sub
    ''' <summary>
    ''' Parks beam 1 at -5550, inactive, with its counters zeroed.
    ''' </summary>
    Public Sub InitTeki1_1_E55_B_Laser1_1()
        ch_Teki1_1_E55_B_Laser1_1_Px = -5550
        ch_Teki1_1_E55_B_Laser1_1_Py = -5550
        ch_Teki1_1_E55_B_Laser1_1_Dx = 0
        ch_Teki1_1_E55_B_Laser1_1_Dy = 0
        ch_Teki1_1_E55_B_Laser1_1_Active = 0
        ch_Teki1_1_E55_B_Laser1_1_acnt = 0
        ch_Teki1_1_E55_B_Laser1_1_acnt2 = 0
        ch_Teki1_1_E55_B_Laser1_1_cnt = 0
    End Sub
    ''' <summary>
    ''' Arms the beam only when it is inactive. It is anchored to enemy 55 at Px - 215 and Py + 25,
    ''' with Dx, Dy and the counters zeroed.
    ''' </summary>
    Public Sub PutTeki1_1_E55_B_Laser1_1()
        If ch_Teki1_1_E55_B_Laser1_1_Active = 0 Then
            ch_Teki1_1_E55_B_Laser1_1_Px = (ch_Teki1_1_Px(55) + 15 - 230)
            ch_Teki1_1_E55_B_Laser1_1_Py = (ch_Teki1_1_Py(55) + 15 + 10)
            ch_Teki1_1_E55_B_Laser1_1_Dx = 0
            ch_Teki1_1_E55_B_Laser1_1_Dy = 0
            ch_Teki1_1_E55_B_Laser1_1_acnt = 0
            ch_Teki1_1_E55_B_Laser1_1_acnt2 = 0
            ch_Teki1_1_E55_B_Laser1_1_cnt = 0
            ch_Teki1_1_E55_B_Laser1_1_Active = 1
        End If
    End Sub
    ''' <summary>
    ''' Launches only while ch_Teki1_1_Rt1_1(55) is between 0 and 10 inclusive. Put's Active check
    ''' means that staying in this range does not re-arm a live beam.
    ''' </summary>
    Public Sub SetTeki1_1_E55_B_Laser1_1()
        If ch_Teki1_1_Rt1_1(55) >= 0 And ch_Teki1_1_Rt1_1(55) <= 10 Then
            PutTeki1_1_E55_B_Laser1_1()
        End If
    End Sub
    ''' <summary>
    ''' An active beam is moved back to enemy 55's anchor on every call, so it follows the enemy
    ''' instead of travelling. Dx and Dy are not used here.
    ''' </summary>
    Public Sub MoveTeki1_1_E55_B_Laser1_1()
        If ch_Teki1_1_E55_B_Laser1_1_Active = 1 Then
            ch_Teki1_1_E55_B_Laser1_1_Px = (ch_Teki1_1_Px(55) + 15 - 230)
            ch_Teki1_1_E55_B_Laser1_1_Py = (ch_Teki1_1_Py(55) + 15 + 10)
        End If
        ' A parked beam at -5550 meets the <= -800 test, so Init runs again on every call while
        ' the beam is idle.
        If ch_Teki1_1_E55_B_Laser1_1_Px <= -800 Or
            ch_Teki1_1_E55_B_Laser1_1_Px >= ScreenWidth + 800 Or
            ch_Teki1_1_E55_B_Laser1_1_Py <= -200 Or
            ch_Teki1_1_E55_B_Laser1_1_Py >= ScreenHeight + 200 Then
            Call InitTeki1_1_E55_B_Laser1_1()
        End If
        ' The hit span runs from x = Px - acnt to Px - 216 at the player's Px+60, and from y =
        ' Py-20 to Py+20 at the player's Py+25. The x span exists only once acnt is at least 216,
        ' and Init and Put set acnt to 0. For example, Px 385 and acnt 300 give Px+60 between 85
        ' and 169, so the player's Px must be 25 to 109. This test checks neither the beam's
        ' Active flag nor the player's state.
        If ch_Teki1_1_E55_B_Laser1_1_Px + 15 - 231 >= ch_Jiki1_1_Px + 60 And
            ch_Teki1_1_E55_B_Laser1_1_Px - ch_Teki1_1_E55_B_Laser1_1_acnt <= ch_Jiki1_1_Px + 60 And
            ch_Teki1_1_E55_B_Laser1_1_Py + 20 >= ch_Jiki1_1_Py + 25 And
            ch_Teki1_1_E55_B_Laser1_1_Py - 20 <= ch_Jiki1_1_Py + 25 Then
            ch_Jiki1_1_BonBon = 1
        End If
    End Sub
    Public Sub InitTeki1_1_E55_B_Laser1_2()
        ch_Teki1_1_E55_B_Laser1_2_Px = -5550
        ch_Teki1_1_E55_B_Laser1_2_Py = -5550
        ch_Teki1_1_E55_B_Laser1_2_Dx = 0
        ch_Teki1_1_E55_B_Laser1_2_Dy = 0
        ch_Teki1_1_E55_B_Laser1_2_Active = 0
        ch_Teki1_1_E55_B_Laser1_2_acnt = 0
        ch_Teki1_1_E55_B_Laser1_2_acnt2 = 0
        ch_Teki1_1_E55_B_Laser1_2_cnt = 0
    End Sub
    ''' <summary>
    ''' Same as beam 1 except the anchor is 30 pixels lower, at Py + 55.
    ''' </summary>
    Public Sub PutTeki1_1_E55_B_Laser1_2()
        If ch_Teki1_1_E55_B_Laser1_2_Active = 0 Then
            ch_Teki1_1_E55_B_Laser1_2_Px = (ch_Teki1_1_Px(55) + 15 - 230)
            ch_Teki1_1_E55_B_Laser1_2_Py = (ch_Teki1_1_Py(55) + 15 + 40)
            ch_Teki1_1_E55_B_Laser1_2_Dx = 0
            ch_Teki1_1_E55_B_Laser1_2_Dy = 0
            ch_Teki1_1_E55_B_Laser1_2_acnt = 0
            ch_Teki1_1_E55_B_Laser1_2_acnt2 = 0
            ch_Teki1_1_E55_B_Laser1_2_cnt = 0
            ch_Teki1_1_E55_B_Laser1_2_Active = 1
        End If
    End Sub
    Public Sub SetTeki1_1_E55_B_Laser1_2()
        If ch_Teki1_1_Rt1_1(55) >= 0 And ch_Teki1_1_Rt1_1(55) <= 10 Then
            PutTeki1_1_E55_B_Laser1_2()
        End If
    End Sub
    ''' <summary>
    ''' Follows enemy 55 at the lower anchor, with the same parking and re-Init behaviour as beam 1.
    ''' </summary>
    Public Sub MoveTeki1_1_E55_B_Laser1_2()
        If ch_Teki1_1_E55_B_Laser1_2_Active = 1 Then
            ch_Teki1_1_E55_B_Laser1_2_Px = (ch_Teki1_1_Px(55) + 15 - 230)
            ch_Teki1_1_E55_B_Laser1_2_Py = (ch_Teki1_1_Py(55) + 15 + 40)
        End If
        If ch_Teki1_1_E55_B_Laser1_2_Px <= -800 Or
            ch_Teki1_1_E55_B_Laser1_2_Px >= ScreenWidth + 800 Or
            ch_Teki1_1_E55_B_Laser1_2_Py <= -200 Or
            ch_Teki1_1_E55_B_Laser1_2_Py >= ScreenHeight + 200 Then
            Call InitTeki1_1_E55_B_Laser1_2()
        End If
        ' Same span rule as beam 1, with the vertical band centred 30 pixels lower because Py is
        ' anchored lower.
        If ch_Teki1_1_E55_B_Laser1_2_Px + 15 - 231 >= ch_Jiki1_1_Px + 60 And
            ch_Teki1_1_E55_B_Laser1_2_Px - ch_Teki1_1_E55_B_Laser1_2_acnt <= ch_Jiki1_1_Px + 60 And
            ch_Teki1_1_E55_B_Laser1_2_Py + 20 >= ch_Jiki1_1_Py + 25 And
            ch_Teki1_1_E55_B_Laser1_2_Py - 20 <= ch_Jiki1_1_Py + 25 Then
            ch_Jiki1_1_BonBon = 1
        End If
    End Sub

    Public Sub InitTeki1_1_E55_B_Laser1_3()
        ch_Teki1_1_E55_B_Laser1_3_Px = -5550
        ch_Teki1_1_E55_B_Laser1_3_Py = -5550
        ch_Teki1_1_E55_B_Laser1_3_Dx = 0
        ch_Teki1_1_E55_B_Laser1_3_Dy = 0
        ch_Teki1_1_E55_B_Laser1_3_Active = 0
        ch_Teki1_1_E55_B_Laser1_3_acnt = 0
        ch_Teki1_1_E55_B_Laser1_3_acnt2 = 0
        ch_Teki1_1_E55_B_Laser1_3_cnt = 0
    End Sub
    ''' <summary>
    ''' Uses the same anchor as beam 1, so when both are active they share one position and one hit
    ''' region.
    ''' </summary>
    Public Sub PutTeki1_1_E55_B_Laser1_3()
        If ch_Teki1_1_E55_B_Laser1_3_Active = 0 Then
            ch_Teki1_1_E55_B_Laser1_3_Px = (ch_Teki1_1_Px(55) + 15 - 230)
            ch_Teki1_1_E55_B_Laser1_3_Py = (ch_Teki1_1_Py(55) + 15 + 10)
            ch_Teki1_1_E55_B_Laser1_3_Dx = 0
            ch_Teki1_1_E55_B_Laser1_3_Dy = 0
            ch_Teki1_1_E55_B_Laser1_3_acnt = 0
            ch_Teki1_1_E55_B_Laser1_3_acnt2 = 0
            ch_Teki1_1_E55_B_Laser1_3_cnt = 0
            ch_Teki1_1_E55_B_Laser1_3_Active = 1
        End If
    End Sub
    Public Sub SetTeki1_1_E55_B_Laser1_3()
        If ch_Teki1_1_Rt1_1(55) >= 0 And ch_Teki1_1_Rt1_1(55) <= 10 Then
            PutTeki1_1_E55_B_Laser1_3()
        End If
    End Sub
    ''' <summary>
    ''' Follows enemy 55 at Py + 25, with the same parking and re-Init behaviour as beam 1.
    ''' </summary>
    Public Sub MoveTeki1_1_E55_B_Laser1_3()
        If ch_Teki1_1_E55_B_Laser1_3_Active = 1 Then
            ch_Teki1_1_E55_B_Laser1_3_Px = (ch_Teki1_1_Px(55) + 15 - 230)
            ch_Teki1_1_E55_B_Laser1_3_Py = (ch_Teki1_1_Py(55) + 15 + 10)
        End If
        If ch_Teki1_1_E55_B_Laser1_3_Px <= -800 Or
            ch_Teki1_1_E55_B_Laser1_3_Px >= ScreenWidth + 800 Or
            ch_Teki1_1_E55_B_Laser1_3_Py <= -200 Or
            ch_Teki1_1_E55_B_Laser1_3_Py >= ScreenHeight + 200 Then
            Call InitTeki1_1_E55_B_Laser1_3()
        End If
        If ch_Teki1_1_E55_B_Laser1_3_Px + 15 - 231 >= ch_Jiki1_1_Px + 60 And
            ch_Teki1_1_E55_B_Laser1_3_Px - ch_Teki1_1_E55_B_Laser1_3_acnt <= ch_Jiki1_1_Px + 60 And
            ch_Teki1_1_E55_B_Laser1_3_Py + 20 >= ch_Jiki1_1_Py + 25 And
            ch_Teki1_1_E55_B_Laser1_3_Py - 20 <= ch_Jiki1_1_Py + 25 Then
            ch_Jiki1_1_BonBon = 1
        End If
    End Sub
    Public Sub InitTeki1_1_M_Val1_1_0()
        For i As Integer = 0 To ch_Teki1_1_MAX
            For j As Integer = 0 To 6
                ' Idle missiles wait at x ScreenWidth + 2550 and y (ScreenHeight - 10) / 2, which is 355 when
                ' ScreenHeight is 720. That x is past the ScreenWidth + 30 edge, so the reset below repeats on
                ' every idle call.
                ch_Teki1_1_M_Val1_1_0_x(i, j) = ScreenWidth + 2550
                ch_Teki1_1_M_Val1_1_0_y(i, j) = (ScreenHeight - 10) / 2
                ch_Teki1_1_M_Val1_1_0_dx(i, j) = 0
                ch_Teki1_1_M_Val1_1_0_dy(i, j) = 0
                ch_Teki1_1_M_Val1_1_0_dr(i, j) = 0
                ch_Teki1_1_M_Val1_1_0_drt(i, j) = 0
                ch_Teki1_1_M_Val1_1_0_acnt(i, j) = 0
                ch_Teki1_1_M_Val1_1_0_bonbon(i, j) = 0
                ch_Teki1_1_M_Val1_1_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_M_Val1_1_0_active(i, j) = 0
            Next
            ch_Teki1_1_M_Val1_1_0_cnt(i) = 0
        Next
    End Sub
    ''' <summary>
    ''' Arms an idle slot at the enemy's Px - 15 and Py, with speed 24 + m_Back_No on both axes.
    ''' </summary>
    Public Sub PutTeki1_1_M_Val1_1_0(Kazu0 As Integer, Kazu1 As Integer)
        If ch_Teki1_1_M_Val1_1_0_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_M_Val1_1_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + -5 - 10
            ch_Teki1_1_M_Val1_1_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 - 10
            ch_Teki1_1_M_Val1_1_0_dx(Kazu0, Kazu1) = 24 + m_Back_No
            ch_Teki1_1_M_Val1_1_0_dy(Kazu0, Kazu1) = 24 + m_Back_No
            ' This heading is never used for movement, because Move raises drt to 1 before it
            ' moves and step 1 replaces dr with 100 degrees.
            ch_Teki1_1_M_Val1_1_0_dr(Kazu0, Kazu1) = Math.PI / 2
            ch_Teki1_1_M_Val1_1_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_M_Val1_1_0_acnt(Kazu0, Kazu1) = 0
            ' As with the aimed bullets, zeroing the counter here restarts Set's count from each
            ' successful launch.
            ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 0
            ch_Teki1_1_M_Val1_1_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_M_Val1_1_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_M_Val1_1_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Counts 10, 20 and so on up to 70 pass slots 0 through 6 to Put, and counts of 780 or more
    ''' wrap the counter to 0.
    ''' </summary>
    Public Sub SetTeki1_1_M_Val1_1_0(Kazu0 As Integer)
        ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) += 1
        If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 10 Then
            PutTeki1_1_M_Val1_1_0(Kazu0, 0)
        End If
        If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 20 Then
            PutTeki1_1_M_Val1_1_0(Kazu0, 1)
        End If
        If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 30 Then
            PutTeki1_1_M_Val1_1_0(Kazu0, 2)
        End If
        If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 40 Then
            PutTeki1_1_M_Val1_1_0(Kazu0, 3)
        End If
        If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 50 Then
            PutTeki1_1_M_Val1_1_0(Kazu0, 4)
        End If
        If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 60 Then
            PutTeki1_1_M_Val1_1_0(Kazu0, 5)
        End If
        If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 70 Then
            PutTeki1_1_M_Val1_1_0(Kazu0, 6)
        End If
        If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) >= 780 Then
            ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 0
        End If
    End Sub
    ''' <summary>
    ''' drt counts the steps since arming and chooses the missile's heading, so the path is a fixed
    ''' curve rather than aimed at the player.
    ''' </summary>
    Public Sub MoveTeki1_1_M_Val1_1_0()
        For i As Integer = 0 To ch_Teki1_1_MAX '' 1-1 追加
            For j As Integer = 0 To 6
                If ch_Teki1_1_M_Val1_1_0_active(i, j) = 1 Then
                    ch_Teki1_1_M_Val1_1_0_drt(i, j) += 1
                    ' On steps 1 to 5 the heading is 100 degrees. With speed 24, x changes by
                    ' CInt(24·cos 100°) = CInt(-4.17) = -4 and y by CInt(24·sin 100°) =
                    ' CInt(23.64) = 24.
                    If ch_Teki1_1_M_Val1_1_0_drt(i, j) >= 1 And
                            ch_Teki1_1_M_Val1_1_0_drt(i, j) <= 5 Then
                        ch_Teki1_1_M_Val1_1_0_dr(i, j) = Math.PI / 180 * 100
                    End If
                    ' From step 6 the heading is PI, so x changes by -24 and y by CInt(24·sin PI),
                    ' which rounds to 0.
                    If ch_Teki1_1_M_Val1_1_0_drt(i, j) >= 6 And
                        ch_Teki1_1_M_Val1_1_0_drt(i, j) <= 15 Then
                        ch_Teki1_1_M_Val1_1_0_dr(i, j) = Math.PI
                    End If
                    If ch_Teki1_1_M_Val1_1_0_drt(i, j) >= 16 And
                        ch_Teki1_1_M_Val1_1_0_drt(i, j) <= 60 Then
                        ch_Teki1_1_M_Val1_1_0_dr(i, j) = Math.PI
                    End If
                    ' Holding drt at 61 keeps it outside every range above, so dr stays PI and the
                    ' counter stops growing.
                    If ch_Teki1_1_M_Val1_1_0_drt(i, j) >= 60 Then
                        ch_Teki1_1_M_Val1_1_0_drt(i, j) = 61
                    End If
                    ch_Teki1_1_M_Val1_1_0_x(i, j) += CInt(ch_Teki1_1_M_Val1_1_0_dx(i, j) * Math.Cos(ch_Teki1_1_M_Val1_1_0_dr(i, j)))
                    ch_Teki1_1_M_Val1_1_0_y(i, j) += CInt(ch_Teki1_1_M_Val1_1_0_dy(i, j) * Math.Sin(ch_Teki1_1_M_Val1_1_0_dr(i, j)))
                End If
                ' The left limit of -130 gives missiles more room past the left edge than the -30
                ' used for the aimed bullets.
                If ch_Teki1_1_M_Val1_1_0_x(i, j) <= -13 * 10 Or
                    ch_Teki1_1_M_Val1_1_0_x(i, j) >= ScreenWidth + 30 Or
                    ch_Teki1_1_M_Val1_1_0_y(i, j) <= -6 * 10 Or
                    ch_Teki1_1_M_Val1_1_0_y(i, j) >= ScreenHeight + 60 Then
                    ch_Teki1_1_M_Val1_1_0_x(i, j) = ScreenWidth + 2550
                    ch_Teki1_1_M_Val1_1_0_y(i, j) = (ScreenHeight - 10) / 2
                    ch_Teki1_1_M_Val1_1_0_dx(i, j) = 0
                    ch_Teki1_1_M_Val1_1_0_dy(i, j) = 0
                    ch_Teki1_1_M_Val1_1_0_active(i, j) = 0
                End If
                ' The parked x of ScreenWidth + 2550 is positive, so it passes this guard, and
                ' only the box test below rules the parked missile out.
                If ch_Teki1_1_M_Val1_1_0_x(i, j) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' The player box is 120 wide by 50 tall, wider than the 80 used for the
                        ' aimed bullets.
                        If ch_Teki1_1_M_Val1_1_0_x(i, j) + 5 >= ch_Jiki1_1_Px And
                           ch_Teki1_1_M_Val1_1_0_x(i, j) + 5 <= ch_Jiki1_1_Px + 12 * 10 Then
                            If ch_Teki1_1_M_Val1_1_0_y(i, j) + 5 >= ch_Jiki1_1_Py And
                               ch_Teki1_1_M_Val1_1_0_y(i, j) + 5 <= ch_Jiki1_1_Py + 5 * 10 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Moves bullets the same way as the first volley, but uses its own arrays and its own fixed
    ''' offset added to the aimed dr from Put.
    ''' </summary>
    Public Sub MoveTeki1_1_E_Val1_1_8()
        For i As Integer = 0 To ch_Teki1_1_MAX
            For j As Integer = 0 To 6
                If ch_Teki1_1_E_Val1_1_8_active(i, j) = 1 Then
                    ch_Teki1_1_E_Val1_1_8_x(i, j) += CInt(ch_Teki1_1_E_Val1_1_8_dx(i, j) * Math.Cos(3.839724354387525 + ch_Teki1_1_E_Val1_1_8_dr(i, j)))
                    ch_Teki1_1_E_Val1_1_8_y(i, j) += CInt(ch_Teki1_1_E_Val1_1_8_dy(i, j) * Math.Sin(3.839724354387525 + ch_Teki1_1_E_Val1_1_8_dr(i, j)))
                End If
                ' As in the other volley, each bullet is cleared on its own exit.
                If ch_Teki1_1_E_Val1_1_8_x(i, j) <= -30 Or
                   ch_Teki1_1_E_Val1_1_8_x(i, j) >= ScreenWidth + 30 Or
                   ch_Teki1_1_E_Val1_1_8_y(i, j) <= -60 Or
                   ch_Teki1_1_E_Val1_1_8_y(i, j) >= ScreenHeight + 60 Then
                    ch_Teki1_1_E_Val1_1_8_x(i, j) = -5550
                    ch_Teki1_1_E_Val1_1_8_y(i, j) = -5550
                    ch_Teki1_1_E_Val1_1_8_dx(i, j) = 0
                    ch_Teki1_1_E_Val1_1_8_dy(i, j) = 0
                    ch_Teki1_1_E_Val1_1_8_active(i, j) = 0
                End If
                ' Slots zeroed by Init, or parked here at -5550, fail this guard and so are never
                ' hit-tested.
                If ch_Teki1_1_E_Val1_1_8_x(i, j) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If ch_Teki1_1_E_Val1_1_8_x(i, j) + 5 >= ch_Jiki1_1_Px And
                           ch_Teki1_1_E_Val1_1_8_x(i, j) + 5 <= ch_Jiki1_1_Px + 80 Then
                            If ch_Teki1_1_E_Val1_1_8_y(i, j) + 5 >= ch_Jiki1_1_Py And
                               ch_Teki1_1_E_Val1_1_8_y(i, j) + 5 <= ch_Jiki1_1_Py + 50 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Arms an idle slot at the enemy's (Px+30, Py-40) with speed 26 on both axes. It sets no dr or
    ''' drt and, unlike the other Put methods here, resets no counter.
    ''' </summary>
    Public Sub PutTeki1_1Val36_1_1_1(Kazu0 As Integer, Kazu1 As Integer)
        If ch_Teki1_1_Val36_1_1_1_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_Val36_1_1_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 + 20
            ch_Teki1_1_Val36_1_1_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 - 50
            ch_Teki1_1_Val36_1_1_1_dx(Kazu0, Kazu1) = 26
            ch_Teki1_1_Val36_1_1_1_dy(Kazu0, Kazu1) = 26
            ch_Teki1_1_Val36_1_1_1_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Val36_1_1_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub

End Class
