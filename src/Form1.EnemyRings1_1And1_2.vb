' Fires rings of enemy shots, with 37 slots per enemy numbered 0 to 36 and each slot aimed 10
' degrees further round the circle than the one before. Each call to a Set routine advances a
' per-enemy counter and, on every second call, has the matching Put routine arm the next slot at
' that enemy's current position. Move routines step every armed slot of every enemy, choosing the
' heading formula from m_Back_No, and then test each shot against the player, raising
' ch_Jiki1_1_BonBon on a hit. All routines share parallel two-dimensional arrays indexed by
' (enemy, slot) for position, speed and an active flag, and a slot is armed again only after Move
' has parked it off screen and cleared that flag.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' Teki1 Val36_1_1_3

    ' Teki1 Val36_1_1_4

    ' Teki1 Val36_1_2_1

    ' Teki1 Val36_1_2_2

    ' Teki1 Val36_1_1_3
    Public Sub MoveTeki1_1Val36_1_1_3()
        Dim T_No0, T_No1 As Integer
        ' Walks every enemy index from 0 to ch_Teki1_1_MAX and all 37 ring slots; slot T_No1 is
        ' aimed at 10*T_No1 degrees, so slot 9 points at 90 degrees and slot 36 comes round to
        ' 360.
        For T_No0 = 0 To ch_Teki1_1_MAX
            For T_No1 = 0 To 36
                If ch_Teki1_1_Val36_1_1_3_active(T_No0, T_No1) = 1 Then
                    ' With m_Back_No 0, CInt rounds the cosine and sine themselves to -1, 0 or 1
                    ' before they scale the speed, so headings snap to eight directions. Slot 4
                    ' (40 degrees) rounds both to 1 and gives x -= dx and y += dy, while slot 9
                    ' has a cosine of about 6e-17, which rounds to 0, so only y moves.
                    If m_Back_No = 0 Then
                        ch_Teki1_1_Val36_1_1_3_x(T_No0, T_No1) = ch_Teki1_1_Val36_1_1_3_x(T_No0, T_No1) - ch_Teki1_1_Val36_1_1_3_dx(T_No0, T_No1) * CInt(Math.Cos(10 * T_No1 * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_3_y(T_No0, T_No1) = ch_Teki1_1_Val36_1_1_3_y(T_No0, T_No1) + ch_Teki1_1_Val36_1_1_3_dy(T_No0, T_No1) * CInt(Math.Sin(10 * T_No1 * Math.PI / 180))
                    End If
                    ' Backgrounds 1 to 4 turn the heading by a further 90 degrees and round only
                    ' the product, so finer angles survive. For slot 0, cos(90 degrees) times dx
                    ' rounds to 0 and sin is 1, so x stays put and y grows by dy on each pass.
                    If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Then
                        ch_Teki1_1_Val36_1_1_3_x(T_No0, T_No1) = ch_Teki1_1_Val36_1_1_3_x(T_No0, T_No1) - CInt(ch_Teki1_1_Val36_1_1_3_dx(T_No0, T_No1) * Math.Cos(Math.PI / 2 + 10 * T_No1 * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_3_y(T_No0, T_No1) = ch_Teki1_1_Val36_1_1_3_y(T_No0, T_No1) + CInt(ch_Teki1_1_Val36_1_1_3_dy(T_No0, T_No1) * Math.Sin(Math.PI / 2 + 10 * T_No1 * Math.PI / 180))
                    End If
                    ' Background 5 uses a 30 degree offset instead. A value of m_Back_No outside 0
                    ' to 5 matches no branch and leaves active shots where they are.
                    If m_Back_No = 5 Then
                        ch_Teki1_1_Val36_1_1_3_x(T_No0, T_No1) = ch_Teki1_1_Val36_1_1_3_x(T_No0, T_No1) - CInt(ch_Teki1_1_Val36_1_1_3_dx(T_No0, T_No1) * Math.Cos(Math.PI / 6 + 10 * T_No1 * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_3_y(T_No0, T_No1) = ch_Teki1_1_Val36_1_1_3_y(T_No0, T_No1) + CInt(ch_Teki1_1_Val36_1_1_3_dy(T_No0, T_No1) * Math.Sin(Math.PI / 6 + 10 * T_No1 * Math.PI / 180))
                    End If
                End If
                ' Runs for inactive slots as well. Any shot 30 pixels or more beyond a screen edge
                ' is parked at (-2550, -3550) with zero speed and its active flag cleared, which
                ' lets a Put routine reuse the slot. A parked slot already lies past the left
                ' edge, so it meets this test again on each pass and is simply parked again.
                If ch_Teki1_1_Val36_1_1_3_x(T_No0, T_No1) <= -30 Or ch_Teki1_1_Val36_1_1_3_x(T_No0, T_No1) >= ScreenWidth + 30 Or ch_Teki1_1_Val36_1_1_3_y(T_No0, T_No1) <= -30 Or ch_Teki1_1_Val36_1_1_3_y(T_No0, T_No1) >= ScreenHeight + 30 Then
                    ch_Teki1_1_Val36_1_1_3_x(T_No0, T_No1) = -2550
                    ch_Teki1_1_Val36_1_1_3_y(T_No0, T_No1) = -3550
                    ch_Teki1_1_Val36_1_1_3_dx(T_No0, T_No1) = 0
                    ch_Teki1_1_Val36_1_1_3_dy(T_No0, T_No1) = 0
                    ch_Teki1_1_Val36_1_1_3_active(T_No0, T_No1) = 0
                End If
                ' Parked slots have a negative x, so x > 0 keeps them out of the hit test. A hit
                ' needs the shot to lie 10 to 30 pixels right of and below the player's Px and Py;
                ' for example, Px 100 and a shot x of 125 give 25, which is inside the range.
                If ch_Teki1_1_Val36_1_1_3_x(T_No0, T_No1) > 0 Then
                    ' The test runs when the player is active or ch_Jiki1_1_BonBon is still 0. A
                    ' hit only sets the flag to 1 and changes nothing else in this routine.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If (10 <= ch_Teki1_1_Val36_1_1_3_x(T_No0, T_No1) - ch_Jiki1_1_Px And ch_Teki1_1_Val36_1_1_3_x(T_No0, T_No1) - ch_Jiki1_1_Px <= 30) Then
                            If (10 <= ch_Teki1_1_Val36_1_1_3_y(T_No0, T_No1) - ch_Jiki1_1_Py And ch_Teki1_1_Val36_1_1_3_y(T_No0, T_No1) - ch_Jiki1_1_Py <= 30) Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub

    ' Teki1 Val36_1_1_4
    Public Sub PutTeki1_1Val36_1_1_4(Kazu0 As Integer, Kazu1 As Integer)
        ' Arms the slot only when it is free, so a shot still in flight is never pulled back to
        ' the enemy and the call is otherwise ignored. The shot starts 30 pixels right of and 40
        ' pixels above the enemy's ch_Teki1_1_Px and ch_Teki1_1_Py, with a speed of 16 on both
        ' axes.
        If ch_Teki1_1_Val36_1_1_4_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_Val36_1_1_4_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 + 20
            ch_Teki1_1_Val36_1_1_4_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 - 50
            ch_Teki1_1_Val36_1_1_4_dx(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_1_4_dy(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_1_4_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    Public Sub SetTeki1_1Val36_1_1_4(Kazu0 As Integer)
        ' The counter is incremented before any test, so after the reset to 0 the next call reads
        ' 1, and the branch for 0 fires only when the counter held -1 on entry. Slot k is armed
        ' when the counter reaches 2k, so one slot is armed on every second call.
        ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) += 1
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 0 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 0)
        End If
        ' For example, a counter of 9 becomes 10 on entry and arms slot 5, while odd values arm
        ' nothing.
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 2 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 1)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 4 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 2)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 6 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 3)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 8 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 4)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 10 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 5)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 12 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 6)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 14 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 7)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 16 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 8)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 18 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 9)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 20 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 10)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 22 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 11)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 24 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 12)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 26 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 13)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 28 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 14)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 30 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 15)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 32 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 16)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 34 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 17)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 36 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 18)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 38 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 19)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 40 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 20)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 42 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 21)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 44 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 22)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 46 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 23)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 48 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 24)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 50 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 25)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 52 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 26)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 54 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 27)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 56 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 28)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 58 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 29)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 60 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 30)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 62 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 31)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 64 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 32)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 66 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 33)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 68 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 34)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 70 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 35)
        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 72 Then
            PutTeki1_1Val36_1_1_4(Kazu0, 36)
        End If
        ' At 72, slot 36 has just been armed and the counter goes back to 0, so one full ring
        ' takes 72 calls for each enemy.
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) >= 72 Then
            ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 0
        End If
    End Sub

    Public Sub MoveTeki1_1Val36_1_1_4()
        Dim T_No0, T_No1 As Integer
        For T_No0 = 0 To ch_Teki1_1_MAX
            For T_No1 = 0 To 36
                If ch_Teki1_1_Val36_1_1_4_active(T_No0, T_No1) = 1 Then
                    ' Mode 0 uses the same snapped eight-direction stepping as
                    ' MoveTeki1_1Val36_1_1_3.
                    If m_Back_No = 0 Then
                        ch_Teki1_1_Val36_1_1_4_x(T_No0, T_No1) = ch_Teki1_1_Val36_1_1_4_x(T_No0, T_No1) - ch_Teki1_1_Val36_1_1_4_dx(T_No0, T_No1) * CInt(Math.Cos(10 * T_No1 * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_4_y(T_No0, T_No1) = ch_Teki1_1_Val36_1_1_4_y(T_No0, T_No1) + ch_Teki1_1_Val36_1_1_4_dy(T_No0, T_No1) * CInt(Math.Sin(10 * T_No1 * Math.PI / 180))
                    End If
                    ' Backgrounds 1 to 5 all share one formula with no offset: x -= dx*cos and y
                    ' += dy*sin at 10*T_No1 degrees. At speed 16, slot 0 moves 16 pixels left on
                    ' each pass, and slot 9 rounds the x step to 0 and moves 16 pixels down.
                    If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 5 Then
                        ch_Teki1_1_Val36_1_1_4_x(T_No0, T_No1) = ch_Teki1_1_Val36_1_1_4_x(T_No0, T_No1) - CInt(ch_Teki1_1_Val36_1_1_4_dx(T_No0, T_No1) * Math.Cos(0 + 10 * T_No1 * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_4_y(T_No0, T_No1) = ch_Teki1_1_Val36_1_1_4_y(T_No0, T_No1) + CInt(ch_Teki1_1_Val36_1_1_4_dy(T_No0, T_No1) * Math.Sin(0 + 10 * T_No1 * Math.PI / 180))
                    End If
                End If
                ' Same off-screen parking and slot release as in the other Move routines; the
                ' parked coordinates keep x at or below -30.
                If ch_Teki1_1_Val36_1_1_4_x(T_No0, T_No1) <= -30 Or ch_Teki1_1_Val36_1_1_4_x(T_No0, T_No1) >= ScreenWidth + 30 Or ch_Teki1_1_Val36_1_1_4_y(T_No0, T_No1) <= -30 Or ch_Teki1_1_Val36_1_1_4_y(T_No0, T_No1) >= ScreenHeight + 30 Then
                    ch_Teki1_1_Val36_1_1_4_x(T_No0, T_No1) = -2550
                    ch_Teki1_1_Val36_1_1_4_y(T_No0, T_No1) = -3550
                    ch_Teki1_1_Val36_1_1_4_dx(T_No0, T_No1) = 0
                    ch_Teki1_1_Val36_1_1_4_dy(T_No0, T_No1) = 0
                    ch_Teki1_1_Val36_1_1_4_active(T_No0, T_No1) = 0
                End If
                ' Uses the same 10 to 30 pixel offset window against the player as the other
                ' rings.
                If ch_Teki1_1_Val36_1_1_4_x(T_No0, T_No1) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If (10 <= ch_Teki1_1_Val36_1_1_4_x(T_No0, T_No1) - ch_Jiki1_1_Px And ch_Teki1_1_Val36_1_1_4_x(T_No0, T_No1) - ch_Jiki1_1_Px <= 30) Then
                            If (10 <= ch_Teki1_1_Val36_1_1_4_y(T_No0, T_No1) - ch_Jiki1_1_Py And ch_Teki1_1_Val36_1_1_4_y(T_No0, T_No1) - ch_Jiki1_1_Py <= 30) Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub

    ' Teki1 Val36_1_2_1
    Public Sub PutTeki1_1Val36_1_2_1(Kazu0 As Integer, Kazu1 As Integer)
        ' Unlike the 1_1_4 shots, this one starts 30 pixels right of and 30 pixels below the enemy
        ' and moves at 26 per axis. It also resets the slot's acnt entry to 0.
        If ch_Teki1_1_Val36_1_2_1_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_Val36_1_2_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 + 20
            ch_Teki1_1_Val36_1_2_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 + 20
            ch_Teki1_1_Val36_1_2_1_dx(Kazu0, Kazu1) = 26
            ch_Teki1_1_Val36_1_2_1_dy(Kazu0, Kazu1) = 26
            ch_Teki1_1_Val36_1_2_1_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Val36_1_2_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    Public Sub SetTeki1_1Val36_1_2_1(Kazu0 As Integer)
        ' Follows the same two-calls-per-slot schedule as SetTeki1_1Val36_1_1_4 but on its own
        ' counter array, so the two rings can run out of step for the same enemy.
        ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) += 1
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 0 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 0)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 2 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 1)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 4 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 2)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 6 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 3)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 8 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 4)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 10 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 5)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 12 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 6)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 14 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 7)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 16 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 8)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 18 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 9)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 20 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 10)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 22 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 11)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 24 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 12)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 26 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 13)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 28 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 14)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 30 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 15)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 32 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 16)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 34 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 17)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 36 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 18)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 38 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 19)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 40 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 20)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 42 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 21)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 44 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 22)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 46 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 23)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 48 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 24)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 50 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 25)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 52 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 26)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 54 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 27)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 56 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 28)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 58 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 29)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 60 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 30)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 62 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 31)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 64 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 32)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 66 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 33)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 68 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 34)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 70 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 35)
        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 72 Then
            PutTeki1_1Val36_1_2_1(Kazu0, 36)
        End If
        ' Returns the counter to 0 once slot 36 has been armed at 72.
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) >= 72 Then
            ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 0
        End If
    End Sub

    Public Sub MoveTeki1_1Val36_1_2_1()
        Dim T_No0, T_No1 As Integer
        For T_No0 = 0 To ch_Teki1_1_MAX
            For T_No1 = 0 To 36
                If ch_Teki1_1_Val36_1_2_1_active(T_No0, T_No1) = 1 Then
                    ' In mode 0 both axes subtract the rounded cosine and sine of 90 + 10*T_No1
                    ' degrees, while modes 1 to 5 add the rounded products, so the same slot heads
                    ' roughly the opposite way, snapped to eight directions in mode 0. At speed
                    ' 26, slot 0 moves y by -26 in mode 0 and by +26 otherwise, and x by 0 in
                    ' both.
                    If m_Back_No = 0 Then
                        ch_Teki1_1_Val36_1_2_1_x(T_No0, T_No1) = ch_Teki1_1_Val36_1_2_1_x(T_No0, T_No1) - ch_Teki1_1_Val36_1_2_1_dx(T_No0, T_No1) * CInt(Math.Cos(Math.PI / 2 + 10 * T_No1 * Math.PI / 180))
                        ch_Teki1_1_Val36_1_2_1_y(T_No0, T_No1) = ch_Teki1_1_Val36_1_2_1_y(T_No0, T_No1) - ch_Teki1_1_Val36_1_2_1_dy(T_No0, T_No1) * CInt(Math.Sin(Math.PI / 2 + 10 * T_No1 * Math.PI / 180))
                    End If
                    If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 5 Then
                        ch_Teki1_1_Val36_1_2_1_x(T_No0, T_No1) = ch_Teki1_1_Val36_1_2_1_x(T_No0, T_No1) + CInt(ch_Teki1_1_Val36_1_2_1_dx(T_No0, T_No1) * Math.Cos(Math.PI / 2 + 10 * T_No1 * Math.PI / 180))
                        ch_Teki1_1_Val36_1_2_1_y(T_No0, T_No1) = ch_Teki1_1_Val36_1_2_1_y(T_No0, T_No1) + CInt(ch_Teki1_1_Val36_1_2_1_dy(T_No0, T_No1) * Math.Sin(Math.PI / 2 + 10 * T_No1 * Math.PI / 180))
                    End If
                End If
                ' Parks and frees the slot once it is 30 pixels past any edge, as in the other
                ' rings.
                If ch_Teki1_1_Val36_1_2_1_x(T_No0, T_No1) <= -30 Or ch_Teki1_1_Val36_1_2_1_x(T_No0, T_No1) >= ScreenWidth + 30 Or ch_Teki1_1_Val36_1_2_1_y(T_No0, T_No1) <= -30 Or ch_Teki1_1_Val36_1_2_1_y(T_No0, T_No1) >= ScreenHeight + 30 Then
                    ch_Teki1_1_Val36_1_2_1_x(T_No0, T_No1) = -2550
                    ch_Teki1_1_Val36_1_2_1_y(T_No0, T_No1) = -3550
                    ch_Teki1_1_Val36_1_2_1_dx(T_No0, T_No1) = 0
                    ch_Teki1_1_Val36_1_2_1_dy(T_No0, T_No1) = 0
                    ch_Teki1_1_Val36_1_2_1_active(T_No0, T_No1) = 0
                End If
                ' Shares the positive-x guard and the 10 to 30 pixel hit window used above.
                If ch_Teki1_1_Val36_1_2_1_x(T_No0, T_No1) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If (10 <= ch_Teki1_1_Val36_1_2_1_x(T_No0, T_No1) - ch_Jiki1_1_Px And ch_Teki1_1_Val36_1_2_1_x(T_No0, T_No1) - ch_Jiki1_1_Px <= 30) Then
                            If (10 <= ch_Teki1_1_Val36_1_2_1_y(T_No0, T_No1) - ch_Jiki1_1_Py And ch_Teki1_1_Val36_1_2_1_y(T_No0, T_No1) - ch_Jiki1_1_Py <= 30) Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub

    ' Teki1 Val36_1_2_2
    Public Sub PutTeki1_1Val36_1_2_2(Kazu0 As Integer, Kazu1 As Integer)
        ' Same free-slot guard and spawn point as PutTeki1_1Val36_1_2_1, but at speed 16 and
        ' without resetting an acnt entry.
        If ch_Teki1_1_Val36_1_2_2_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_Val36_1_2_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 + 20
            ch_Teki1_1_Val36_1_2_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 + 20
            ch_Teki1_1_Val36_1_2_2_dx(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_2_2_dy(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_2_2_active(Kazu0, Kazu1) = 1
        End If
    End Sub

End Class
