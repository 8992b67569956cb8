' Enemy shot routines for Form1 that run on shared per-enemy arrays indexed by enemy number i (0
' to ch_Teki1_1_MAX) and shot slot j. Each pattern has an Init that zeroes its slots, a Set that
' counts calls per enemy and asks Put to launch slots one at a time, a Put that spawns a shot at
' the enemy's position when its slot is free, and a Move that steps live shots. Move also parks
' shots that leave the screen and sets ch_Jiki1_1_BonBon to 1 when a shot overlaps the player. Put
' reads ch_Teki1_1_Px/Py, so enemy positions must be current before Set runs.
Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Steps the 37-shot ring (j = 0 to 36, 10 degrees apart), parks shots that leave the screen
    ''' and checks each shot against the player. The movement formula depends on m_Back_No; for
    ''' values outside 0 to 5 live shots stay still, but the exit and hit tests still run.
    ''' </summary>
    Sub MoveTeki1_1Val36_B_1_2_1()
        Dim i As Integer, j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To 36
                If (ch_Teki1_1_Val36_B_1_2_1_active(i, j) = 1) Then
                    ' CInt is applied to the cosine and sine alone, so each factor rounds to -1, 0
                    ' or 1 and shots move straight or diagonally at the full dx/dy. Example j = 4,
                    ' angle 130 degrees: cos -0.64 rounds to -1, so x grows by dx; sin 0.77 rounds
                    ' to 1, so y shrinks by dy. At j = 0 the cosine is near 0, so the shot moves
                    ' along y only.
                    If (m_Back_No = 0) Then
                        ch_Teki1_1_Val36_B_1_2_1_x(i, j) = ch_Teki1_1_Val36_B_1_2_1_x(i, j) - ch_Teki1_1_Val36_B_1_2_1_dx(i, j) * CInt(Math.Cos(1.5707963267948966 + 10 * j * Math.PI / 180))
                        ch_Teki1_1_Val36_B_1_2_1_y(i, j) = ch_Teki1_1_Val36_B_1_2_1_y(i, j) - ch_Teki1_1_Val36_B_1_2_1_dy(i, j) * CInt(Math.Sin(1.5707963267948966 + 10 * j * Math.PI / 180))
                    End If
                    ' This branch rounds the whole product, so direction keeps full angle
                    ' resolution, starting at pi for j = 0. Example j = 4, angle 220 degrees, dx =
                    ' dy = 10: x changes by CInt(-7.66) = -8 and y by CInt(-6.43) = -6.
                    If (m_Back_No = 1) Or (m_Back_No = 2) Or (m_Back_No = 3) Or (m_Back_No = 4) Or (m_Back_No = 5) Then
                        ch_Teki1_1_Val36_B_1_2_1_x(i, j) = ch_Teki1_1_Val36_B_1_2_1_x(i, j) + CInt(ch_Teki1_1_Val36_B_1_2_1_dx(i, j) * Math.Cos(Math.PI + 10 * j * Math.PI / 180))
                        ch_Teki1_1_Val36_B_1_2_1_y(i, j) = ch_Teki1_1_Val36_B_1_2_1_y(i, j) + CInt(ch_Teki1_1_Val36_B_1_2_1_dy(i, j) * Math.Sin(Math.PI + 10 * j * Math.PI / 180))
                    End If
                End If
                ' Runs for every slot, active or not. A shot more than 30 px outside any edge is
                ' parked far off-screen with zero speed and freed for reuse. The parked x stays
                ' below -30, so the slot matches here again on later ticks and is simply
                ' rewritten.
                If (ch_Teki1_1_Val36_B_1_2_1_x(i, j) <= -30) Or (ch_Teki1_1_Val36_B_1_2_1_x(i, j) >= ScreenWidth + 30) Or (ch_Teki1_1_Val36_B_1_2_1_y(i, j) <= -30) Or (ch_Teki1_1_Val36_B_1_2_1_y(i, j) >= ScreenHeight + 30) Then
                    ch_Teki1_1_Val36_B_1_2_1_x(i, j) = -2550
                    ch_Teki1_1_Val36_B_1_2_1_y(i, j) = -3550
                    ch_Teki1_1_Val36_B_1_2_1_dx(i, j) = 0
                    ch_Teki1_1_Val36_B_1_2_1_dy(i, j) = 0
                    ch_Teki1_1_Val36_B_1_2_1_active(i, j) = 0
                End If
                ' Requiring x > 0 skips parked and zeroed slots, which sit at x <= 0, so they
                ' never trigger a hit.
                If (ch_Teki1_1_Val36_B_1_2_1_x(i, j) > 0) Then
                    ' The test runs when ch_Jiki1_1_Active is 1 or ch_Jiki1_1_BonBon is still 0; a
                    ' hit only sets the flag, so repeated hits leave it at 1.
                    If (ch_Jiki1_1_Active = 1) Or (ch_Jiki1_1_BonBon = 0) Then
                        ' A hit needs the shot's x and y each 10 to 30 px past the player's
                        ' corner, inclusive. Example Px = 100, Py = 200: a shot at (115, 225)
                        ' hits; one at (105, 225) does not.
                        If (10 <= ch_Teki1_1_Val36_B_1_2_1_x(i, j) - ch_Jiki1_1_Px) And (ch_Teki1_1_Val36_B_1_2_1_x(i, j) - ch_Jiki1_1_Px <= 30) Then
                            If (10 <= ch_Teki1_1_Val36_B_1_2_1_y(i, j) - ch_Jiki1_1_Py) And (ch_Teki1_1_Val36_B_1_2_1_y(i, j) - ch_Jiki1_1_Py <= 30) Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Clears all seven slots and the launch counter of every enemy. A zeroed slot sits at (0, 0),
    ''' which passes Move's exit test and fails its x &gt; 0 hit test, so it stays idle until Put
    ''' fills it.
    ''' </summary>
    Sub InitTeki1_1_L_Val1_8_b_1_1_0()
        Dim i As Integer, j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To 6
                ch_Teki1_1_L_Val1_8_b_1_1_0_x(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_0_y(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_0_dx(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_0_dy(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_0_dr(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_0_drt(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_0_active(i, j) = 0
            Next j
            ch_Teki1_1_L_Val1_8_b_1_1_0_cnt(i) = 0
        Next i
    End Sub

    ''' <summary>
    ''' Launches shot slot Kazu1 of enemy Kazu0 only if the slot is free; a busy slot is left
    ''' untouched and the counter is not reset.
    ''' </summary>
    Sub PutTeki1_1_L_Val1_8_b_1_1_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If (ch_Teki1_1_L_Val1_8_b_1_1_0_active(Kazu0, Kazu1) = 0) Then
            ch_Teki1_1_L_Val1_8_b_1_1_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
            ch_Teki1_1_L_Val1_8_b_1_1_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            ' Speed grows with m_Back_No, e.g. 34 at 0 and 36 at 2, and is the same on both axes
            ' so dr alone sets the heading.
            ch_Teki1_1_L_Val1_8_b_1_1_0_dx(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_L_Val1_8_b_1_1_0_dy(Kazu0, Kazu1) = 34 + m_Back_No
            ' Heading pi points straight along negative x; sin(pi) is about 1e-16, so CInt makes
            ' the y step 0.
            ch_Teki1_1_L_Val1_8_b_1_1_0_dr(Kazu0, Kazu1) = 1 * Math.PI
            ch_Teki1_1_L_Val1_8_b_1_1_0_drt(Kazu0, Kazu1) = 0
            ' Resetting the enemy's counter here is what paces the volley: Set must count up again
            ' before the next slot can launch.
            ch_Teki1_1_L_Val1_8_b_1_1_0_cnt(Kazu0) = 0
            ch_Teki1_1_L_Val1_8_b_1_1_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Call once per tick for enemy Kazu0. Counter value k asks for slot k - 1, and each successful
    ''' Put sets the counter back to 0.
    ''' </summary>
    Sub SetTeki1_1_L_Val1_8_b_1_1_0(ByVal Kazu0 As Integer)
        ' Trace from a fresh start: call 1 launches slot 0 and resets. Calls 2 and 3 reach slot 1
        ' on call 3, because slot 0 is still busy on call 2. Calls 4 to 6 launch slot 2, and so
        ' on. A slot that has left the screen by the time the count reaches it is launched again.
        ch_Teki1_1_L_Val1_8_b_1_1_0_cnt(Kazu0) = ch_Teki1_1_L_Val1_8_b_1_1_0_cnt(Kazu0) + 1

        If (ch_Teki1_1_L_Val1_8_b_1_1_0_cnt(Kazu0) = 1) Then Call PutTeki1_1_L_Val1_8_b_1_1_0(Kazu0, 0)
        If (ch_Teki1_1_L_Val1_8_b_1_1_0_cnt(Kazu0) = 2) Then Call PutTeki1_1_L_Val1_8_b_1_1_0(Kazu0, 1)
        If (ch_Teki1_1_L_Val1_8_b_1_1_0_cnt(Kazu0) = 3) Then Call PutTeki1_1_L_Val1_8_b_1_1_0(Kazu0, 2)
        If (ch_Teki1_1_L_Val1_8_b_1_1_0_cnt(Kazu0) = 4) Then Call PutTeki1_1_L_Val1_8_b_1_1_0(Kazu0, 3)
        If (ch_Teki1_1_L_Val1_8_b_1_1_0_cnt(Kazu0) = 5) Then Call PutTeki1_1_L_Val1_8_b_1_1_0(Kazu0, 4)
        If (ch_Teki1_1_L_Val1_8_b_1_1_0_cnt(Kazu0) = 6) Then Call PutTeki1_1_L_Val1_8_b_1_1_0(Kazu0, 5)
        If (ch_Teki1_1_L_Val1_8_b_1_1_0_cnt(Kazu0) = 7) Then Call PutTeki1_1_L_Val1_8_b_1_1_0(Kazu0, 6)

        ' Past 7 no slot is asked for, so with all seven busy the counter climbs to 80 and wraps
        ' to 0 to restart the cycle.
        If (ch_Teki1_1_L_Val1_8_b_1_1_0_cnt(Kazu0) >= 80) Then ch_Teki1_1_L_Val1_8_b_1_1_0_cnt(Kazu0) = 0
    End Sub

    ''' <summary>
    ''' Steps each live shot by its speed along heading dr, then runs the exit and hit tests for
    ''' every slot, as the ring routine above does.
    ''' </summary>
    Sub MoveTeki1_1_L_Val1_8_b_1_1_0()
        Dim i As Integer, j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To 6
                If (ch_Teki1_1_L_Val1_8_b_1_1_0_active(i, j) = 1) Then
                    ch_Teki1_1_L_Val1_8_b_1_1_0_x(i, j) = ch_Teki1_1_L_Val1_8_b_1_1_0_x(i, j) + CInt(ch_Teki1_1_L_Val1_8_b_1_1_0_dx(i, j) * Math.Cos(ch_Teki1_1_L_Val1_8_b_1_1_0_dr(i, j)))
                    ch_Teki1_1_L_Val1_8_b_1_1_0_y(i, j) = ch_Teki1_1_L_Val1_8_b_1_1_0_y(i, j) + CInt(ch_Teki1_1_L_Val1_8_b_1_1_0_dy(i, j) * Math.Sin(ch_Teki1_1_L_Val1_8_b_1_1_0_dr(i, j)))
                End If
                ' The exit test reads slot j itself, so each slot of an enemy is cleared once it
                ' is more than 30 px outside horizontally or 60 px outside vertically.
                If (ch_Teki1_1_L_Val1_8_b_1_1_0_x(i, j) <= -30) Or (ch_Teki1_1_L_Val1_8_b_1_1_0_x(i, j) >= ScreenWidth + 30) Or (ch_Teki1_1_L_Val1_8_b_1_1_0_y(i, j) <= -60) Or (ch_Teki1_1_L_Val1_8_b_1_1_0_y(i, j) >= ScreenHeight + 60) Then
                    ' The parked position is negative, so the x > 0 guard below keeps the parked
                    ' slot out of collision checks.
                    ch_Teki1_1_L_Val1_8_b_1_1_0_x(i, j) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_0_y(i, j) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_0_dx(i, j) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_0_dy(i, j) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_0_active(i, j) = 0
                End If
                ' Only shots at positive x are tested, which excludes parked and zeroed slots.
                If (ch_Teki1_1_L_Val1_8_b_1_1_0_x(i, j) > 0) Then
                    If (ch_Jiki1_1_Active = 1) Or (ch_Jiki1_1_BonBon = 0) Then
                        ' The shot's point (x + 5, y + 5) must fall inside an 80 by 40 box from
                        ' the player's corner. Example Px = 200, Py = 300: a shot at (250, 330)
                        ' gives (255, 335), inside both ranges, so it hits.
                        If ((ch_Teki1_1_L_Val1_8_b_1_1_0_x(i, j) + 5 >= ch_Jiki1_1_Px) And (ch_Teki1_1_L_Val1_8_b_1_1_0_x(i, j) + 5 <= ch_Jiki1_1_Px + 80)) Then
                            If ((ch_Teki1_1_L_Val1_8_b_1_1_0_y(i, j) + 5 >= ch_Jiki1_1_Py) And (ch_Teki1_1_L_Val1_8_b_1_1_0_y(i, j) + 5 <= ch_Jiki1_1_Py + 40)) Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next j
        Next i
    End Sub

    ''' <summary>
    ''' Resets this second seven-slot pattern the same way as the first, so its slots idle at (0,
    ''' 0).
    ''' </summary>
    Sub InitTeki1_1_L_Val1_8_b_1_1_1()
        Dim i As Integer, j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To 6
                ch_Teki1_1_L_Val1_8_b_1_1_1_x(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_1_y(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_1_dx(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_1_dy(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_1_dr(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_1_drt(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_1_active(i, j) = 0
            Next j
            ch_Teki1_1_L_Val1_8_b_1_1_1_cnt(i) = 0
        Next i
    End Sub

    ''' <summary>
    ''' Same launch rule as the first pattern; only the heading differs.
    ''' </summary>
    Sub PutTeki1_1_L_Val1_8_b_1_1_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If (ch_Teki1_1_L_Val1_8_b_1_1_1_active(Kazu0, Kazu1) = 0) Then
            ch_Teki1_1_L_Val1_8_b_1_1_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
            ch_Teki1_1_L_Val1_8_b_1_1_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            ch_Teki1_1_L_Val1_8_b_1_1_1_dx(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_L_Val1_8_b_1_1_1_dy(Kazu0, Kazu1) = 34 + m_Back_No
            ' Heading 190 degrees: with speed 34, x changes by CInt(-33.48) = -33 and y by
            ' CInt(-5.90) = -6 each tick.
            ch_Teki1_1_L_Val1_8_b_1_1_1_dr(Kazu0, Kazu1) = 19 / 18 * Math.PI
            ch_Teki1_1_L_Val1_8_b_1_1_1_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_L_Val1_8_b_1_1_1_cnt(Kazu0) = 0
            ch_Teki1_1_L_Val1_8_b_1_1_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Same counter pacing as the first pattern, kept in this pattern's own counter array.
    ''' </summary>
    Sub SetTeki1_1_L_Val1_8_b_1_1_1(ByVal Kazu0 As Integer)
        ch_Teki1_1_L_Val1_8_b_1_1_1_cnt(Kazu0) = ch_Teki1_1_L_Val1_8_b_1_1_1_cnt(Kazu0) + 1

        If (ch_Teki1_1_L_Val1_8_b_1_1_1_cnt(Kazu0) = 1) Then Call PutTeki1_1_L_Val1_8_b_1_1_1(Kazu0, 0)
        If (ch_Teki1_1_L_Val1_8_b_1_1_1_cnt(Kazu0) = 2) Then Call PutTeki1_1_L_Val1_8_b_1_1_1(Kazu0, 1)
        If (ch_Teki1_1_L_Val1_8_b_1_1_1_cnt(Kazu0) = 3) Then Call PutTeki1_1_L_Val1_8_b_1_1_1(Kazu0, 2)
        If (ch_Teki1_1_L_Val1_8_b_1_1_1_cnt(Kazu0) = 4) Then Call PutTeki1_1_L_Val1_8_b_1_1_1(Kazu0, 3)
        If (ch_Teki1_1_L_Val1_8_b_1_1_1_cnt(Kazu0) = 5) Then Call PutTeki1_1_L_Val1_8_b_1_1_1(Kazu0, 4)
        If (ch_Teki1_1_L_Val1_8_b_1_1_1_cnt(Kazu0) = 6) Then Call PutTeki1_1_L_Val1_8_b_1_1_1(Kazu0, 5)
        If (ch_Teki1_1_L_Val1_8_b_1_1_1_cnt(Kazu0) = 7) Then Call PutTeki1_1_L_Val1_8_b_1_1_1(Kazu0, 6)

        ' With all seven slots busy, the counter runs from 8 up to 80 before wrapping and asking
        ' for slot 0 again.
        If (ch_Teki1_1_L_Val1_8_b_1_1_1_cnt(Kazu0) >= 80) Then ch_Teki1_1_L_Val1_8_b_1_1_1_cnt(Kazu0) = 0
    End Sub

    ''' <summary>
    ''' Moves this pattern's shots with the same exit margins (30 px on x, 60 px on y) and the same
    ''' 80 by 40 player box.
    ''' </summary>
    Sub MoveTeki1_1_L_Val1_8_b_1_1_1()
        Dim i As Integer, j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To 6
                If (ch_Teki1_1_L_Val1_8_b_1_1_1_active(i, j) = 1) Then
                    ' The product is rounded after multiplying, so at speed 34 the step is (-33,
                    ' -6) per tick.
                    ch_Teki1_1_L_Val1_8_b_1_1_1_x(i, j) = ch_Teki1_1_L_Val1_8_b_1_1_1_x(i, j) + CInt(ch_Teki1_1_L_Val1_8_b_1_1_1_dx(i, j) * Math.Cos(ch_Teki1_1_L_Val1_8_b_1_1_1_dr(i, j)))
                    ch_Teki1_1_L_Val1_8_b_1_1_1_y(i, j) = ch_Teki1_1_L_Val1_8_b_1_1_1_y(i, j) + CInt(ch_Teki1_1_L_Val1_8_b_1_1_1_dy(i, j) * Math.Sin(ch_Teki1_1_L_Val1_8_b_1_1_1_dr(i, j)))
                End If
                ' Exit margins are wider vertically (60 px) than horizontally (30 px), the same as
                ' in the first pattern.
                If (ch_Teki1_1_L_Val1_8_b_1_1_1_x(i, j) <= -30) Or (ch_Teki1_1_L_Val1_8_b_1_1_1_x(i, j) >= ScreenWidth + 30) Or (ch_Teki1_1_L_Val1_8_b_1_1_1_y(i, j) <= -60) Or (ch_Teki1_1_L_Val1_8_b_1_1_1_y(i, j) >= ScreenHeight + 60) Then
                    ch_Teki1_1_L_Val1_8_b_1_1_1_x(i, j) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_1_y(i, j) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_1_dx(i, j) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_1_dy(i, j) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_1_active(i, j) = 0
                End If
                ' The x > 0 guard keeps parked slots at -5550 out of the hit test.
                If (ch_Teki1_1_L_Val1_8_b_1_1_1_x(i, j) > 0) Then
                    If (ch_Jiki1_1_Active = 1) Or (ch_Jiki1_1_BonBon = 0) Then
                        If ((ch_Teki1_1_L_Val1_8_b_1_1_1_x(i, j) + 5 >= ch_Jiki1_1_Px) And (ch_Teki1_1_L_Val1_8_b_1_1_1_x(i, j) + 5 <= ch_Jiki1_1_Px + 80)) Then
                            If ((ch_Teki1_1_L_Val1_8_b_1_1_1_y(i, j) + 5 >= ch_Jiki1_1_Py) And (ch_Teki1_1_L_Val1_8_b_1_1_1_y(i, j) + 5 <= ch_Jiki1_1_Py + 40)) Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next j
        Next i
    End Sub

    ''' <summary>
    ''' Resets the third pattern's slots and counter, leaving every slot idle at (0, 0).
    ''' </summary>
    Sub InitTeki1_1_L_Val1_8_b_1_1_2()
        Dim i As Integer, j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To 6
                ch_Teki1_1_L_Val1_8_b_1_1_2_x(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_2_y(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_2_dx(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_2_dy(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_2_dr(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_2_drt(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_2_active(i, j) = 0
            Next j
            ch_Teki1_1_L_Val1_8_b_1_1_2_cnt(i) = 0
        Next i
    End Sub

    ''' <summary>
    ''' Launches a free slot from the enemy's position plus 10 px; a busy slot is skipped.
    ''' </summary>
    Sub PutTeki1_1_L_Val1_8_b_1_1_2(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If (ch_Teki1_1_L_Val1_8_b_1_1_2_active(Kazu0, Kazu1) = 0) Then
            ch_Teki1_1_L_Val1_8_b_1_1_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
            ch_Teki1_1_L_Val1_8_b_1_1_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            ch_Teki1_1_L_Val1_8_b_1_1_2_dx(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_L_Val1_8_b_1_1_2_dy(Kazu0, Kazu1) = 34 + m_Back_No
            ' Heading 170 degrees, mirroring the 190-degree pattern: at speed 34 the step is (-33,
            ' +6) per tick.
            ch_Teki1_1_L_Val1_8_b_1_1_2_dr(Kazu0, Kazu1) = 17 / 18 * Math.PI
            ch_Teki1_1_L_Val1_8_b_1_1_2_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_L_Val1_8_b_1_1_2_cnt(Kazu0) = 0
            ch_Teki1_1_L_Val1_8_b_1_1_2_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Same counter pacing as the other patterns: each successful launch resets the count, so slot
    ''' k goes out on the (k + 1)-th call after the previous launch.
    ''' </summary>
    Sub SetTeki1_1_L_Val1_8_b_1_1_2(ByVal Kazu0 As Integer)
        ch_Teki1_1_L_Val1_8_b_1_1_2_cnt(Kazu0) = ch_Teki1_1_L_Val1_8_b_1_1_2_cnt(Kazu0) + 1

        If (ch_Teki1_1_L_Val1_8_b_1_1_2_cnt(Kazu0) = 1) Then Call PutTeki1_1_L_Val1_8_b_1_1_2(Kazu0, 0)
        If (ch_Teki1_1_L_Val1_8_b_1_1_2_cnt(Kazu0) = 2) Then Call PutTeki1_1_L_Val1_8_b_1_1_2(Kazu0, 1)
        If (ch_Teki1_1_L_Val1_8_b_1_1_2_cnt(Kazu0) = 3) Then Call PutTeki1_1_L_Val1_8_b_1_1_2(Kazu0, 2)
        If (ch_Teki1_1_L_Val1_8_b_1_1_2_cnt(Kazu0) = 4) Then Call PutTeki1_1_L_Val1_8_b_1_1_2(Kazu0, 3)
        If (ch_Teki1_1_L_Val1_8_b_1_1_2_cnt(Kazu0) = 5) Then Call PutTeki1_1_L_Val1_8_b_1_1_2(Kazu0, 4)
        If (ch_Teki1_1_L_Val1_8_b_1_1_2_cnt(Kazu0) = 6) Then Call PutTeki1_1_L_Val1_8_b_1_1_2(Kazu0, 5)
        If (ch_Teki1_1_L_Val1_8_b_1_1_2_cnt(Kazu0) = 7) Then Call PutTeki1_1_L_Val1_8_b_1_1_2(Kazu0, 6)

        If (ch_Teki1_1_L_Val1_8_b_1_1_2_cnt(Kazu0) >= 80) Then ch_Teki1_1_L_Val1_8_b_1_1_2_cnt(Kazu0) = 0
    End Sub

    ''' <summary>
    ''' Moves the third pattern's shots, parking those past the margins and flagging a hit inside
    ''' the player's 80 by 40 box.
    ''' </summary>
    Sub MoveTeki1_1_L_Val1_8_b_1_1_2()
        Dim i As Integer, j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To 6
                If (ch_Teki1_1_L_Val1_8_b_1_1_2_active(i, j) = 1) Then
                    ' At speed 34 and 170 degrees, x changes by CInt(-33.48) = -33 and y by
                    ' CInt(5.90) = 6.
                    ch_Teki1_1_L_Val1_8_b_1_1_2_x(i, j) = ch_Teki1_1_L_Val1_8_b_1_1_2_x(i, j) + CInt(ch_Teki1_1_L_Val1_8_b_1_1_2_dx(i, j) * Math.Cos(ch_Teki1_1_L_Val1_8_b_1_1_2_dr(i, j)))
                    ch_Teki1_1_L_Val1_8_b_1_1_2_y(i, j) = ch_Teki1_1_L_Val1_8_b_1_1_2_y(i, j) + CInt(ch_Teki1_1_L_Val1_8_b_1_1_2_dy(i, j) * Math.Sin(ch_Teki1_1_L_Val1_8_b_1_1_2_dr(i, j)))
                End If
                If (ch_Teki1_1_L_Val1_8_b_1_1_2_x(i, j) <= -30) Or (ch_Teki1_1_L_Val1_8_b_1_1_2_x(i, j) >= ScreenWidth + 30) Or (ch_Teki1_1_L_Val1_8_b_1_1_2_y(i, j) <= -60) Or (ch_Teki1_1_L_Val1_8_b_1_1_2_y(i, j) >= ScreenHeight + 60) Then
                    ch_Teki1_1_L_Val1_8_b_1_1_2_x(i, j) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_2_y(i, j) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_2_dx(i, j) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_2_dy(i, j) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_2_active(i, j) = 0
                End If
                ' Parked and zeroed slots fail x > 0, so only live on-screen shots reach the box
                ' test.
                If (ch_Teki1_1_L_Val1_8_b_1_1_2_x(i, j) > 0) Then
                    If (ch_Jiki1_1_Active = 1) Or (ch_Jiki1_1_BonBon = 0) Then
                        If ((ch_Teki1_1_L_Val1_8_b_1_1_2_x(i, j) + 5 >= ch_Jiki1_1_Px) And (ch_Teki1_1_L_Val1_8_b_1_1_2_x(i, j) + 5 <= ch_Jiki1_1_Px + 80)) Then
                            If ((ch_Teki1_1_L_Val1_8_b_1_1_2_y(i, j) + 5 >= ch_Jiki1_1_Py) And (ch_Teki1_1_L_Val1_8_b_1_1_2_y(i, j) + 5 <= ch_Jiki1_1_Py + 40)) Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next j
        Next i
    End Sub

    ''' <summary>
    ''' Resets the fourth pattern's seven slots and its per-enemy launch counter.
    ''' </summary>
    Sub InitTeki1_1_L_Val1_8_b_1_1_3()
        Dim i As Integer, j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To 6
                ch_Teki1_1_L_Val1_8_b_1_1_3_x(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_3_y(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_3_dx(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_3_dy(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_3_dr(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_3_drt(i, j) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_3_active(i, j) = 0
            Next j
            ch_Teki1_1_L_Val1_8_b_1_1_3_cnt(i) = 0
        Next i
    End Sub

    ''' <summary>
    ''' Same launch rule as the other patterns, from the enemy's position plus 10 px.
    ''' </summary>
    Sub PutTeki1_1_L_Val1_8_b_1_1_3(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If (ch_Teki1_1_L_Val1_8_b_1_1_3_active(Kazu0, Kazu1) = 0) Then
            ch_Teki1_1_L_Val1_8_b_1_1_3_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
            ch_Teki1_1_L_Val1_8_b_1_1_3_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            ch_Teki1_1_L_Val1_8_b_1_1_3_dx(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_L_Val1_8_b_1_1_3_dy(Kazu0, Kazu1) = 34 + m_Back_No
            ' Heading 200 degrees: at speed 34, x changes by CInt(-31.95) = -32 and y by
            ' CInt(-11.63) = -12 per tick.
            ch_Teki1_1_L_Val1_8_b_1_1_3_dr(Kazu0, Kazu1) = 20 / 18 * Math.PI
            ch_Teki1_1_L_Val1_8_b_1_1_3_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_L_Val1_8_b_1_1_3_cnt(Kazu0) = 0
            ch_Teki1_1_L_Val1_8_b_1_1_3_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Same counter pacing: a count of k asks for slot k - 1, and a successful Put resets the count
    ''' to 0.
    ''' </summary>
    Sub SetTeki1_1_L_Val1_8_b_1_1_3(ByVal Kazu0 As Integer)
        ch_Teki1_1_L_Val1_8_b_1_1_3_cnt(Kazu0) = ch_Teki1_1_L_Val1_8_b_1_1_3_cnt(Kazu0) + 1

        If (ch_Teki1_1_L_Val1_8_b_1_1_3_cnt(Kazu0) = 1) Then Call PutTeki1_1_L_Val1_8_b_1_1_3(Kazu0, 0)
        If (ch_Teki1_1_L_Val1_8_b_1_1_3_cnt(Kazu0) = 2) Then Call PutTeki1_1_L_Val1_8_b_1_1_3(Kazu0, 1)
        If (ch_Teki1_1_L_Val1_8_b_1_1_3_cnt(Kazu0) = 3) Then Call PutTeki1_1_L_Val1_8_b_1_1_3(Kazu0, 2)
        If (ch_Teki1_1_L_Val1_8_b_1_1_3_cnt(Kazu0) = 4) Then Call PutTeki1_1_L_Val1_8_b_1_1_3(Kazu0, 3)
        If (ch_Teki1_1_L_Val1_8_b_1_1_3_cnt(Kazu0) = 5) Then Call PutTeki1_1_L_Val1_8_b_1_1_3(Kazu0, 4)
        If (ch_Teki1_1_L_Val1_8_b_1_1_3_cnt(Kazu0) = 6) Then Call PutTeki1_1_L_Val1_8_b_1_1_3(Kazu0, 5)
        If (ch_Teki1_1_L_Val1_8_b_1_1_3_cnt(Kazu0) = 7) Then Call PutTeki1_1_L_Val1_8_b_1_1_3(Kazu0, 6)

        ' The count only reaches 80 when no Put has succeeded for 80 calls, for example with all
        ' seven slots busy; then it wraps to 0.
        If (ch_Teki1_1_L_Val1_8_b_1_1_3_cnt(Kazu0) >= 80) Then ch_Teki1_1_L_Val1_8_b_1_1_3_cnt(Kazu0) = 0
    End Sub

End Class
