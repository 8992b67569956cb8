' Spawns, moves and hit-tests straight-line enemy bullets for several volleys. Each volley is
' stored as parallel arrays indexed by enemy (0 to ch_Teki1_1_MAX) and by one of seven slots (0 to
' 6), plus one shot counter per enemy. Init zeroes a volley, so it must run before Set or Move
' rely on its arrays. Set is called repeatedly for an enemy and passes one slot at a time to Put,
' which fires that slot from the enemy's ch_Teki1_1_Px/Py with speed 34 + m_Back_No and a fixed
' heading; volleys 4 to 7 differ only in that heading. Move advances each active slot, parks
' bullets that pass the screen margin, and sets ch_Jiki1_1_BonBon to 1 when a bullet lands in the
' 80 by 40 box at ch_Jiki1_1_Px/Py.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Visits every slot of every enemy, active or not, so the bounds and hit tests also see idle
    ''' slots; their x of 0 or -5550 keeps them out of the hit test.
    ''' </summary>
    Public Sub MoveTeki1_1_L_Val1_8_b_1_1_3()
        Dim i0, i1 As Integer
        For i0 = 0 To ch_Teki1_1_MAX
            For i1 = 0 To 6
                If ch_Teki1_1_L_Val1_8_b_1_1_3_active(i0, i1) = 1 Then
                    ' Each step adds speed times the cosine or sine of the fixed heading, rounded
                    ' by CInt to the nearest integer (halves go to the even one), so a bullet
                    ' moves in a straight line by a constant whole-pixel step.
                    ch_Teki1_1_L_Val1_8_b_1_1_3_x(i0, i1) += CInt(ch_Teki1_1_L_Val1_8_b_1_1_3_dx(i0, i1) * Math.Cos(ch_Teki1_1_L_Val1_8_b_1_1_3_dr(i0, i1)))
                    ch_Teki1_1_L_Val1_8_b_1_1_3_y(i0, i1) += CInt(ch_Teki1_1_L_Val1_8_b_1_1_3_dy(i0, i1) * Math.Sin(ch_Teki1_1_L_Val1_8_b_1_1_3_dr(i0, i1)))
                End If
                ' The bounds test reads slot i1 itself, so each slot of a row is cleared once its
                ' bullet is 30 px past either side or 60 px past the top or bottom. After Init, a
                ' slot sits at 0,0, inside the bounds, so a fresh row is never cleared.
                If ch_Teki1_1_L_Val1_8_b_1_1_3_x(i0, i1) <= -30 Or ch_Teki1_1_L_Val1_8_b_1_1_3_x(i0, i1) >= ScreenWidth + 30 Or _
                ch_Teki1_1_L_Val1_8_b_1_1_3_y(i0, i1) <= -60 Or ch_Teki1_1_L_Val1_8_b_1_1_3_y(i0, i1) >= ScreenHeight + 60 Then
                    ' -5550 lies outside the bounds, so a parked slot falls into this branch again
                    ' on every later step and stays parked, and the x > 0 test below skips it.
                    ch_Teki1_1_L_Val1_8_b_1_1_3_x(i0, i1) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_3_y(i0, i1) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_3_dx(i0, i1) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_3_dy(i0, i1) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_3_active(i0, i1) = 0
                End If
                ' The x > 0 guard excludes parked slots and fresh slots at 0,0; it also skips a
                ' live bullet whose x is 0 or less but still inside the -30 margin.
                If ch_Teki1_1_L_Val1_8_b_1_1_3_x(i0, i1) > 0 Then
                    ' The Or runs the test whenever ch_Jiki1_1_Active is 1, even if BonBon is
                    ' already 1, and whenever BonBon is 0, whatever Active holds; only Active not
                    ' 1 together with BonBon not 0 skips it.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' The bullet counts as the single point x + 5, y + 5, and hits when that
                        ' point lies within Px..Px + 80 and Py..Py + 40, edges included. Example:
                        ' with Px 100, bullet x 175 gives 180, inside; x 176 gives 181, outside.
                        If ch_Teki1_1_L_Val1_8_b_1_1_3_x(i0, i1) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_L_Val1_8_b_1_1_3_x(i0, i1) + 5 <= ch_Jiki1_1_Px + 80 Then
                            If ch_Teki1_1_L_Val1_8_b_1_1_3_y(i0, i1) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_L_Val1_8_b_1_1_3_y(i0, i1) + 5 <= ch_Jiki1_1_Py + 40 Then
                                ' Only the flag is set: the bullet stays active and keeps moving,
                                ' so it can set the flag again on later steps while it overlaps
                                ' the box.
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next i1
        Next i0
    End Sub

    ''' <summary>
    ''' Resets volley 4 for every enemy: all seven slots go back to 0,0, inactive, with zero speed
    ''' and angle. The counter goes to 0, so the enemy's next Set call fires slot 0.
    ''' </summary>
    Public Sub InitTeki1_1_L_Val1_8_b_1_1_4()
        Dim i0, i1 As Integer
        For i0 = 0 To ch_Teki1_1_MAX
            For i1 = 0 To 6
                ch_Teki1_1_L_Val1_8_b_1_1_4_x(i0, i1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_4_y(i0, i1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_4_dx(i0, i1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_4_dy(i0, i1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_4_dr(i0, i1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_4_drt(i0, i1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_4_active(i0, i1) = 0
            Next i1
            ' One counter per enemy is shared by all seven slots, so it sequences the slots rather
            ' than timing any one bullet.
            ch_Teki1_1_L_Val1_8_b_1_1_4_cnt(i0) = 0
        Next i0
    End Sub

    ''' <summary>
    ''' Fires slot Kazu1 of enemy Kazu0 only if that slot is idle. On a busy slot nothing changes,
    ''' not even the counter, and that is what lets Set step past bullets still in flight.
    ''' </summary>
    Public Sub PutTeki1_1_L_Val1_8_b_1_1_4(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_L_Val1_8_b_1_1_4_active(Kazu0, Kazu1) = 0 Then
            ' The bullet starts offset by +10 on each axis from the enemy's position, rounded by
            ' CInt.
            ch_Teki1_1_L_Val1_8_b_1_1_4_x(Kazu0, Kazu1) = CInt(ch_Teki1_1_Px(Kazu0) + 10)
            ch_Teki1_1_L_Val1_8_b_1_1_4_y(Kazu0, Kazu1) = CInt(ch_Teki1_1_Py(Kazu0) + 10)
            ' Both speed components are 34 + m_Back_No; with m_Back_No 2 each is 36. In Move, dx
            ' scales the cosine and dy scales the sine.
            ch_Teki1_1_L_Val1_8_b_1_1_4_dx(Kazu0, Kazu1) = CInt(28 + 6 + m_Back_No)
            ch_Teki1_1_L_Val1_8_b_1_1_4_dy(Kazu0, Kazu1) = CInt(28 + 6 + m_Back_No)
            ' Heading 8 * 20 = 160 degrees, stored in radians (about 2.793). At speed 34, Move
            ' adds CInt(34 * cos 160°) = CInt(-31.95) = -32 to x and CInt(34 * sin 160°) =
            ' CInt(11.63) = 12 to y on each step.
            ch_Teki1_1_L_Val1_8_b_1_1_4_dr(Kazu0, Kazu1) = (8 * 20) * (Math.PI / 180)
            ch_Teki1_1_L_Val1_8_b_1_1_4_drt(Kazu0, Kazu1) = 0
            ' Resetting the shared counter on each successful fire makes the next slot wait until
            ' the counter climbs back to its number.
            ch_Teki1_1_L_Val1_8_b_1_1_4_cnt(Kazu0) = 0
            ch_Teki1_1_L_Val1_8_b_1_1_4_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' From Init: call 1 makes cnt 1, fires slot 0, and Put resets cnt to 0. Call 2 makes cnt 1,
    ''' but slot 0 is busy, so nothing happens. Call 3 makes cnt 2 and fires slot 1, leaving cnt 0.
    ''' Slot 2 then fires three calls later. While earlier bullets stay active, the gap grows by one
    ''' call per slot.
    ''' </summary>
    Public Sub SetTeki1_1_L_Val1_8_b_1_1_4(ByVal Kazu0 As Integer)
        ch_Teki1_1_L_Val1_8_b_1_1_4_cnt(Kazu0) += 1
        ' After a fire the counter is 0, so none of the later tests match in the same call; at
        ' most one slot fires per call, the one whose number matches the counter.
        If ch_Teki1_1_L_Val1_8_b_1_1_4_cnt(Kazu0) = 1 Then PutTeki1_1_L_Val1_8_b_1_1_4(Kazu0, 0)
        If ch_Teki1_1_L_Val1_8_b_1_1_4_cnt(Kazu0) = 2 Then PutTeki1_1_L_Val1_8_b_1_1_4(Kazu0, 1)
        If ch_Teki1_1_L_Val1_8_b_1_1_4_cnt(Kazu0) = 3 Then PutTeki1_1_L_Val1_8_b_1_1_4(Kazu0, 2)
        If ch_Teki1_1_L_Val1_8_b_1_1_4_cnt(Kazu0) = 4 Then PutTeki1_1_L_Val1_8_b_1_1_4(Kazu0, 3)
        If ch_Teki1_1_L_Val1_8_b_1_1_4_cnt(Kazu0) = 5 Then PutTeki1_1_L_Val1_8_b_1_1_4(Kazu0, 4)
        If ch_Teki1_1_L_Val1_8_b_1_1_4_cnt(Kazu0) = 6 Then PutTeki1_1_L_Val1_8_b_1_1_4(Kazu0, 5)
        If ch_Teki1_1_L_Val1_8_b_1_1_4_cnt(Kazu0) = 7 Then PutTeki1_1_L_Val1_8_b_1_1_4(Kazu0, 6)
        ' If all seven slots are busy, calls 1 to 7 do nothing and the counter climbs to 80 and
        ' restarts at 0, so the enemy retries from slot 0 every 80 calls until a slot is freed.
        ' After each call the counter stays between 0 and 79.
        If ch_Teki1_1_L_Val1_8_b_1_1_4_cnt(Kazu0) >= 80 Then ch_Teki1_1_L_Val1_8_b_1_1_4_cnt(Kazu0) = 0
    End Sub

    ''' <summary>
    ''' Same steps as volley 3: move, clear each slot on leaving the area, then the hit test.
    ''' </summary>
    Public Sub MoveTeki1_1_L_Val1_8_b_1_1_4()
        Dim i0, i1 As Integer
        For i0 = 0 To ch_Teki1_1_MAX
            For i1 = 0 To 6
                If ch_Teki1_1_L_Val1_8_b_1_1_4_active(i0, i1) = 1 Then
                    ch_Teki1_1_L_Val1_8_b_1_1_4_x(i0, i1) += CInt(ch_Teki1_1_L_Val1_8_b_1_1_4_dx(i0, i1) * Math.Cos(ch_Teki1_1_L_Val1_8_b_1_1_4_dr(i0, i1)))
                    ch_Teki1_1_L_Val1_8_b_1_1_4_y(i0, i1) += CInt(ch_Teki1_1_L_Val1_8_b_1_1_4_dy(i0, i1) * Math.Sin(ch_Teki1_1_L_Val1_8_b_1_1_4_dr(i0, i1)))
                End If
                ' As in volley 3, each slot is cleared on its own.
                If ch_Teki1_1_L_Val1_8_b_1_1_4_x(i0, i1) <= -30 Or ch_Teki1_1_L_Val1_8_b_1_1_4_x(i0, i1) >= ScreenWidth + 30 Or _
                ch_Teki1_1_L_Val1_8_b_1_1_4_y(i0, i1) <= -60 Or ch_Teki1_1_L_Val1_8_b_1_1_4_y(i0, i1) >= ScreenHeight + 60 Then
                    ' A bullet is tested after it moves, so one spawned from an enemy already
                    ' beyond the margin is parked on its first Move.
                    ch_Teki1_1_L_Val1_8_b_1_1_4_x(i0, i1) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_4_y(i0, i1) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_4_dx(i0, i1) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_4_dy(i0, i1) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_4_active(i0, i1) = 0
                End If
                If ch_Teki1_1_L_Val1_8_b_1_1_4_x(i0, i1) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If ch_Teki1_1_L_Val1_8_b_1_1_4_x(i0, i1) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_L_Val1_8_b_1_1_4_x(i0, i1) + 5 <= ch_Jiki1_1_Px + 80 Then
                            If ch_Teki1_1_L_Val1_8_b_1_1_4_y(i0, i1) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_L_Val1_8_b_1_1_4_y(i0, i1) + 5 <= ch_Jiki1_1_Py + 40 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next i1
        Next i0
    End Sub

    ''' <summary>
    ''' Resets volley 5 the same way as volley 4: slots to 0,0 and inactive, counter 0.
    ''' </summary>
    Public Sub InitTeki1_1_L_Val1_8_b_1_1_5()
        Dim i0, i1 As Integer
        For i0 = 0 To ch_Teki1_1_MAX
            For i1 = 0 To 6
                ch_Teki1_1_L_Val1_8_b_1_1_5_x(i0, i1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_5_y(i0, i1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_5_dx(i0, i1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_5_dy(i0, i1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_5_dr(i0, i1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_5_drt(i0, i1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_5_active(i0, i1) = 0
            Next i1
            ch_Teki1_1_L_Val1_8_b_1_1_5_cnt(i0) = 0
        Next i0
    End Sub

    ''' <summary>
    ''' Matches volley 4's Put apart from the heading; firing an idle slot resets only this volley's
    ''' counter for that enemy.
    ''' </summary>
    Public Sub PutTeki1_1_L_Val1_8_b_1_1_5(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_L_Val1_8_b_1_1_5_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_L_Val1_8_b_1_1_5_x(Kazu0, Kazu1) = CInt(ch_Teki1_1_Px(Kazu0) + 10)
            ch_Teki1_1_L_Val1_8_b_1_1_5_y(Kazu0, Kazu1) = CInt(ch_Teki1_1_Py(Kazu0) + 10)
            ch_Teki1_1_L_Val1_8_b_1_1_5_dx(Kazu0, Kazu1) = CInt(28 + 6 + m_Back_No)
            ch_Teki1_1_L_Val1_8_b_1_1_5_dy(Kazu0, Kazu1) = CInt(28 + 6 + m_Back_No)
            ' Heading 21 * 10 = 210 degrees. At speed 34, each Move adds CInt(-29.44) = -29 to x
            ' and -17 to y, so both coordinates fall.
            ch_Teki1_1_L_Val1_8_b_1_1_5_dr(Kazu0, Kazu1) = (21 * 10) * (Math.PI / 180)
            ch_Teki1_1_L_Val1_8_b_1_1_5_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_L_Val1_8_b_1_1_5_cnt(Kazu0) = 0
            ch_Teki1_1_L_Val1_8_b_1_1_5_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Same sequencing as volley 4: at most one slot per call, busy slots skipped, and the counter
    ''' back to 0 after a fire or on reaching 80.
    ''' </summary>
    Public Sub SetTeki1_1_L_Val1_8_b_1_1_5(ByVal Kazu0 As Integer)
        ch_Teki1_1_L_Val1_8_b_1_1_5_cnt(Kazu0) += 1
        If ch_Teki1_1_L_Val1_8_b_1_1_5_cnt(Kazu0) = 1 Then PutTeki1_1_L_Val1_8_b_1_1_5(Kazu0, 0)
        If ch_Teki1_1_L_Val1_8_b_1_1_5_cnt(Kazu0) = 2 Then PutTeki1_1_L_Val1_8_b_1_1_5(Kazu0, 1)
        If ch_Teki1_1_L_Val1_8_b_1_1_5_cnt(Kazu0) = 3 Then PutTeki1_1_L_Val1_8_b_1_1_5(Kazu0, 2)
        If ch_Teki1_1_L_Val1_8_b_1_1_5_cnt(Kazu0) = 4 Then PutTeki1_1_L_Val1_8_b_1_1_5(Kazu0, 3)
        If ch_Teki1_1_L_Val1_8_b_1_1_5_cnt(Kazu0) = 5 Then PutTeki1_1_L_Val1_8_b_1_1_5(Kazu0, 4)
        If ch_Teki1_1_L_Val1_8_b_1_1_5_cnt(Kazu0) = 6 Then PutTeki1_1_L_Val1_8_b_1_1_5(Kazu0, 5)
        If ch_Teki1_1_L_Val1_8_b_1_1_5_cnt(Kazu0) = 7 Then PutTeki1_1_L_Val1_8_b_1_1_5(Kazu0, 6)
        If ch_Teki1_1_L_Val1_8_b_1_1_5_cnt(Kazu0) >= 80 Then ch_Teki1_1_L_Val1_8_b_1_1_5_cnt(Kazu0) = 0
    End Sub

    ''' <summary>
    ''' Same steps as volley 3. Each slot is cleared on its own.
    ''' </summary>
    Public Sub MoveTeki1_1_L_Val1_8_b_1_1_5()
        Dim i0, i1 As Integer
        For i0 = 0 To ch_Teki1_1_MAX
            For i1 = 0 To 6
                If ch_Teki1_1_L_Val1_8_b_1_1_5_active(i0, i1) = 1 Then
                    ' With m_Back_No raising the speed to 36, volley 5 steps CInt(-31.18) = -31 on
                    ' x and -18 on y.
                    ch_Teki1_1_L_Val1_8_b_1_1_5_x(i0, i1) += CInt(ch_Teki1_1_L_Val1_8_b_1_1_5_dx(i0, i1) * Math.Cos(ch_Teki1_1_L_Val1_8_b_1_1_5_dr(i0, i1)))
                    ch_Teki1_1_L_Val1_8_b_1_1_5_y(i0, i1) += CInt(ch_Teki1_1_L_Val1_8_b_1_1_5_dy(i0, i1) * Math.Sin(ch_Teki1_1_L_Val1_8_b_1_1_5_dr(i0, i1)))
                End If
                If ch_Teki1_1_L_Val1_8_b_1_1_5_x(i0, i1) <= -30 Or ch_Teki1_1_L_Val1_8_b_1_1_5_x(i0, i1) >= ScreenWidth + 30 Or _
                ch_Teki1_1_L_Val1_8_b_1_1_5_y(i0, i1) <= -60 Or ch_Teki1_1_L_Val1_8_b_1_1_5_y(i0, i1) >= ScreenHeight + 60 Then
                    ch_Teki1_1_L_Val1_8_b_1_1_5_x(i0, i1) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_5_y(i0, i1) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_5_dx(i0, i1) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_5_dy(i0, i1) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_5_active(i0, i1) = 0
                End If
                ' A volley 5 bullet stops counting for hits once its x reaches 0 or below, yet it
                ' stays active until x reaches -30.
                If ch_Teki1_1_L_Val1_8_b_1_1_5_x(i0, i1) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If ch_Teki1_1_L_Val1_8_b_1_1_5_x(i0, i1) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_L_Val1_8_b_1_1_5_x(i0, i1) + 5 <= ch_Jiki1_1_Px + 80 Then
                            If ch_Teki1_1_L_Val1_8_b_1_1_5_y(i0, i1) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_L_Val1_8_b_1_1_5_y(i0, i1) + 5 <= ch_Jiki1_1_Py + 40 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next i1
        Next i0
    End Sub

    ''' <summary>
    ''' Resets volley 6 with the same zeroing as volleys 4 and 5.
    ''' </summary>
    Public Sub InitTeki1_1_L_Val1_8_b_1_1_6()
        Dim i0, i1 As Integer
        For i0 = 0 To ch_Teki1_1_MAX
            For i1 = 0 To 6
                ch_Teki1_1_L_Val1_8_b_1_1_6_x(i0, i1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_6_y(i0, i1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_6_dx(i0, i1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_6_dy(i0, i1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_6_dr(i0, i1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_6_drt(i0, i1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_6_active(i0, i1) = 0
            Next i1
            ch_Teki1_1_L_Val1_8_b_1_1_6_cnt(i0) = 0
        Next i0
    End Sub

    Public Sub PutTeki1_1_L_Val1_8_b_1_1_6(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_L_Val1_8_b_1_1_6_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_L_Val1_8_b_1_1_6_x(Kazu0, Kazu1) = CInt(ch_Teki1_1_Px(Kazu0) + 10)
            ch_Teki1_1_L_Val1_8_b_1_1_6_y(Kazu0, Kazu1) = CInt(ch_Teki1_1_Py(Kazu0) + 10)
            ch_Teki1_1_L_Val1_8_b_1_1_6_dx(Kazu0, Kazu1) = CInt(28 + 6 + m_Back_No)
            ch_Teki1_1_L_Val1_8_b_1_1_6_dy(Kazu0, Kazu1) = CInt(28 + 6 + m_Back_No)
            ' Heading 15 * 10 = 150 degrees. At speed 34, x changes by CInt(-29.44) = -29 and y by
            ' 17 on each Move, the same as volley 5 but with y reversed.
            ch_Teki1_1_L_Val1_8_b_1_1_6_dr(Kazu0, Kazu1) = (15 * 10) * (Math.PI / 180)
            ch_Teki1_1_L_Val1_8_b_1_1_6_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_L_Val1_8_b_1_1_6_cnt(Kazu0) = 0
            ch_Teki1_1_L_Val1_8_b_1_1_6_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Same sequencing as volley 4. This counter is separate from the other volleys' counters, so
    ''' each volley spaces its own slots.
    ''' </summary>
    Public Sub SetTeki1_1_L_Val1_8_b_1_1_6(ByVal Kazu0 As Integer)
        ch_Teki1_1_L_Val1_8_b_1_1_6_cnt(Kazu0) += 1
        If ch_Teki1_1_L_Val1_8_b_1_1_6_cnt(Kazu0) = 1 Then PutTeki1_1_L_Val1_8_b_1_1_6(Kazu0, 0)
        If ch_Teki1_1_L_Val1_8_b_1_1_6_cnt(Kazu0) = 2 Then PutTeki1_1_L_Val1_8_b_1_1_6(Kazu0, 1)
        If ch_Teki1_1_L_Val1_8_b_1_1_6_cnt(Kazu0) = 3 Then PutTeki1_1_L_Val1_8_b_1_1_6(Kazu0, 2)
        If ch_Teki1_1_L_Val1_8_b_1_1_6_cnt(Kazu0) = 4 Then PutTeki1_1_L_Val1_8_b_1_1_6(Kazu0, 3)
        If ch_Teki1_1_L_Val1_8_b_1_1_6_cnt(Kazu0) = 5 Then PutTeki1_1_L_Val1_8_b_1_1_6(Kazu0, 4)
        If ch_Teki1_1_L_Val1_8_b_1_1_6_cnt(Kazu0) = 6 Then PutTeki1_1_L_Val1_8_b_1_1_6(Kazu0, 5)
        If ch_Teki1_1_L_Val1_8_b_1_1_6_cnt(Kazu0) = 7 Then PutTeki1_1_L_Val1_8_b_1_1_6(Kazu0, 6)
        If ch_Teki1_1_L_Val1_8_b_1_1_6_cnt(Kazu0) >= 80 Then ch_Teki1_1_L_Val1_8_b_1_1_6_cnt(Kazu0) = 0
    End Sub

    ''' <summary>
    ''' Same steps as volley 3. Each slot is cleared on its own.
    ''' </summary>
    Public Sub MoveTeki1_1_L_Val1_8_b_1_1_6()
        Dim i0, i1 As Integer
        For i0 = 0 To ch_Teki1_1_MAX
            For i1 = 0 To 6
                If ch_Teki1_1_L_Val1_8_b_1_1_6_active(i0, i1) = 1 Then
                    ' At -29 on x and +17 on y per step, a volley 6 bullet is parked once x
                    ' reaches -30 or y reaches ScreenHeight + 60.
                    ch_Teki1_1_L_Val1_8_b_1_1_6_x(i0, i1) += CInt(ch_Teki1_1_L_Val1_8_b_1_1_6_dx(i0, i1) * Math.Cos(ch_Teki1_1_L_Val1_8_b_1_1_6_dr(i0, i1)))
                    ch_Teki1_1_L_Val1_8_b_1_1_6_y(i0, i1) += CInt(ch_Teki1_1_L_Val1_8_b_1_1_6_dy(i0, i1) * Math.Sin(ch_Teki1_1_L_Val1_8_b_1_1_6_dr(i0, i1)))
                End If
                If ch_Teki1_1_L_Val1_8_b_1_1_6_x(i0, i1) <= -30 Or ch_Teki1_1_L_Val1_8_b_1_1_6_x(i0, i1) >= ScreenWidth + 30 Or _
                ch_Teki1_1_L_Val1_8_b_1_1_6_y(i0, i1) <= -60 Or ch_Teki1_1_L_Val1_8_b_1_1_6_y(i0, i1) >= ScreenHeight + 60 Then
                    ch_Teki1_1_L_Val1_8_b_1_1_6_x(i0, i1) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_6_y(i0, i1) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_6_dx(i0, i1) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_6_dy(i0, i1) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_6_active(i0, i1) = 0
                End If
                If ch_Teki1_1_L_Val1_8_b_1_1_6_x(i0, i1) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If ch_Teki1_1_L_Val1_8_b_1_1_6_x(i0, i1) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_L_Val1_8_b_1_1_6_x(i0, i1) + 5 <= ch_Jiki1_1_Px + 80 Then
                            If ch_Teki1_1_L_Val1_8_b_1_1_6_y(i0, i1) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_L_Val1_8_b_1_1_6_y(i0, i1) + 5 <= ch_Jiki1_1_Py + 40 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next i1
        Next i0
    End Sub

    ''' <summary>
    ''' Resets volley 7 the same way as volley 4.
    ''' </summary>
    Public Sub InitTeki1_1_L_Val1_8_b_1_1_7()
        Dim i0, i1 As Integer
        For i0 = 0 To ch_Teki1_1_MAX
            For i1 = 0 To 6
                ch_Teki1_1_L_Val1_8_b_1_1_7_x(i0, i1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_7_y(i0, i1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_7_dx(i0, i1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_7_dy(i0, i1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_7_dr(i0, i1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_7_drt(i0, i1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_7_active(i0, i1) = 0
            Next i1
            ch_Teki1_1_L_Val1_8_b_1_1_7_cnt(i0) = 0
        Next i0
    End Sub

    ''' <summary>
    ''' Matches volley 4's Put apart from the heading.
    ''' </summary>
    Public Sub PutTeki1_1_L_Val1_8_b_1_1_7(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_L_Val1_8_b_1_1_7_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_L_Val1_8_b_1_1_7_x(Kazu0, Kazu1) = CInt(ch_Teki1_1_Px(Kazu0) + 10)
            ch_Teki1_1_L_Val1_8_b_1_1_7_y(Kazu0, Kazu1) = CInt(ch_Teki1_1_Py(Kazu0) + 10)
            ch_Teki1_1_L_Val1_8_b_1_1_7_dx(Kazu0, Kazu1) = CInt(28 + 6 + m_Back_No)
            ch_Teki1_1_L_Val1_8_b_1_1_7_dy(Kazu0, Kazu1) = CInt(28 + 6 + m_Back_No)
            ' Heading 22 * 10 = 220 degrees. At speed 34, x changes by CInt(-26.05) = -26 and y by
            ' CInt(-21.86) = -22 on each step.
            ch_Teki1_1_L_Val1_8_b_1_1_7_dr(Kazu0, Kazu1) = (22 * 10) * (Math.PI / 180)
            ch_Teki1_1_L_Val1_8_b_1_1_7_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_L_Val1_8_b_1_1_7_cnt(Kazu0) = 0
            ch_Teki1_1_L_Val1_8_b_1_1_7_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Same counter sequencing as volley 4: seven slots, at most one fire per call, and a reset at
    ''' 80.
    ''' </summary>
    Public Sub SetTeki1_1_L_Val1_8_b_1_1_7(ByVal Kazu0 As Integer)
        ch_Teki1_1_L_Val1_8_b_1_1_7_cnt(Kazu0) += 1
        If ch_Teki1_1_L_Val1_8_b_1_1_7_cnt(Kazu0) = 1 Then PutTeki1_1_L_Val1_8_b_1_1_7(Kazu0, 0)
        If ch_Teki1_1_L_Val1_8_b_1_1_7_cnt(Kazu0) = 2 Then PutTeki1_1_L_Val1_8_b_1_1_7(Kazu0, 1)
        If ch_Teki1_1_L_Val1_8_b_1_1_7_cnt(Kazu0) = 3 Then PutTeki1_1_L_Val1_8_b_1_1_7(Kazu0, 2)
        If ch_Teki1_1_L_Val1_8_b_1_1_7_cnt(Kazu0) = 4 Then PutTeki1_1_L_Val1_8_b_1_1_7(Kazu0, 3)
        If ch_Teki1_1_L_Val1_8_b_1_1_7_cnt(Kazu0) = 5 Then PutTeki1_1_L_Val1_8_b_1_1_7(Kazu0, 4)
        If ch_Teki1_1_L_Val1_8_b_1_1_7_cnt(Kazu0) = 6 Then PutTeki1_1_L_Val1_8_b_1_1_7(Kazu0, 5)
        If ch_Teki1_1_L_Val1_8_b_1_1_7_cnt(Kazu0) = 7 Then PutTeki1_1_L_Val1_8_b_1_1_7(Kazu0, 6)
        If ch_Teki1_1_L_Val1_8_b_1_1_7_cnt(Kazu0) >= 80 Then ch_Teki1_1_L_Val1_8_b_1_1_7_cnt(Kazu0) = 0
    End Sub

End Class
