' Runs the enemies' aimed shot volleys and their debris sprays, all kept in Form1's shared arrays
' indexed by enemy (0 to ch_Teki1_1_MAX) and slot. For each numbered shot set, Init clears the
' seven slots and the per-enemy counter. Set is called repeatedly for one enemy and uses that
' counter to choose the slot Put may fill. Put aims the new shot at the player's current position.
' The Move routines for sets 0 to 2 advance active shots, park shots that leave the screen, and
' set ch_Jiki1_1_BonBon when a shot overlaps the player box. MoveTeki1_1_Bkf1_1 separately keeps
' eight debris pieces per active enemy streaming rightward from a given point.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Zeroes all seven slots of every enemy and its spawn counter. A slot left at x = 0 is neither
    ''' parked by Move, whose bounds start at -30, nor hit-tested, since that test needs x &gt; 0.
    ''' </summary>
    Public Sub InitTeki1_1_E_Val1_1_0()

        For ti1_1 As Integer = 0 To ch_Teki1_1_MAX
            For i As Integer = 0 To 6
                ch_Teki1_1_E_Val1_1_0_x(ti1_1, i) = 0
                ch_Teki1_1_E_Val1_1_0_y(ti1_1, i) = 0
                ch_Teki1_1_E_Val1_1_0_dx(ti1_1, i) = 0
                ch_Teki1_1_E_Val1_1_0_dy(ti1_1, i) = 0
                ch_Teki1_1_E_Val1_1_0_dr(ti1_1, i) = 0
                ch_Teki1_1_E_Val1_1_0_drt(ti1_1, i) = 0
                ch_Teki1_1_E_Val1_1_0_acnt(ti1_1, i) = 0
                ch_Teki1_1_E_Val1_1_0_active(ti1_1, i) = 0
            Next
            ch_Teki1_1_E_Val1_1_0_cnt(ti1_1) = 0
        Next

    End Sub
    ''' <summary>
    ''' Arms slot Kazu1 of enemy Kazu0 only when it is free. A busy slot is left untouched and the
    ''' counter is not reset, which is what lets Set's count keep rising past it.
    ''' </summary>
    Public Sub PutTeki1_1_E_Val1_1_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_E_Val1_1_0_active(Kazu0, Kazu1) = 0 Then
            ' The spawn point is offset 10 px from the enemy's origin on both axes.
            ch_Teki1_1_E_Val1_1_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
            ch_Teki1_1_E_Val1_1_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            ' dx and dy are equal, so each step is 34 + m_Back_No px long before rounding,
            ' whatever the direction.
            ch_Teki1_1_E_Val1_1_0_dx(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_E_Val1_1_0_dy(Kazu0, Kazu1) = 34 + m_Back_No
            ' dr is the angle of the vector from the player point (Px+40, Py+20) to the shot point
            ' (x+5, y+5), fixed at spawn. Example: shot point (500,300) and player point (100,300)
            ' give dr = 0, and Move then steps x by -(34+m_Back_No) and y by 0.
            ch_Teki1_1_E_Val1_1_0_dr(Kazu0, Kazu1) = Math.Atan2(ch_Teki1_1_E_Val1_1_0_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 20), ch_Teki1_1_E_Val1_1_0_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 40))
            ch_Teki1_1_E_Val1_1_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_E_Val1_1_0_acnt(Kazu0, Kazu1) = 0
            ' Each successful spawn restarts the enemy's count from zero, so Set waits one call
            ' longer before each following slot.
            ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 0
            ch_Teki1_1_E_Val1_1_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Any free piece is respawned at (PX, PY) with a random speed and moved in the same call, so a
    ''' piece parked on one call reappears at the source on the next. Nothing spawns or moves while
    ''' ch_Teki1_1_Active of the enemy is not 1.
    ''' </summary>
    Private Sub MoveTeki1_1_Bkf1_1(ByVal ti1_1 As Integer, ByVal PX As Integer, ByVal PY As Integer)
        ' One Random object serves all eight pieces handled in this call.
        Dim r As New Random

        For i As Integer = 0 To 7
            If ch_Teki1_1_Bkf1_1_Active(ti1_1, i) = 0 And ch_Teki1_1_Active(ti1_1) = 1 Then
                ch_Teki1_1_Bkf1_1_Px(ti1_1, i) = PX
                ch_Teki1_1_Bkf1_1_Py(ti1_1, i) = PY
                ' Enemies 0 to 28 and 41 to 49 get Dx = r.Next(14)+6, which is 6 to 19 px per
                ' call. Dy = r.Next(2)-r.Next(2) gives -1, 0 or 1, and 0 comes up half the time.
                If (ti1_1 >= 0 And ti1_1 <= 28) Or (ti1_1 >= 41 And ti1_1 <= 49) Then
                    ch_Teki1_1_Bkf1_1_Dx(ti1_1, i) = CType(Math.Floor(CType(r.Next(14) + 6, Decimal)), Integer)
                    ch_Teki1_1_Bkf1_1_Dy(ti1_1, i) = CType(Math.Floor(CType(r.Next(2) - r.Next(2), Decimal)), Integer)
                End If
                ' Enemies 29 to 40 spray faster, with Dx from 6 to 35 px per call.
                If ti1_1 >= 29 And ti1_1 <= 40 Then
                    ch_Teki1_1_Bkf1_1_Dx(ti1_1, i) = CType(Math.Floor(CType(r.Next(30) + 6, Decimal)), Integer)
                    ch_Teki1_1_Bkf1_1_Dy(ti1_1, i) = CType(Math.Floor(CType(r.Next(2) - r.Next(2), Decimal)), Integer)
                End If
                ch_Teki1_1_Bkf1_1_Active(ti1_1, i) = 1
            End If
            If (ti1_1 >= 0 And ti1_1 <= 28) Or (ti1_1 >= 41 And ti1_1 <= 49) Then
                If ch_Teki1_1_Bkf1_1_Active(ti1_1, i) = 1 And ch_Teki1_1_Active(ti1_1) = 1 Then
                    ch_Teki1_1_Bkf1_1_Px(ti1_1, i) += ch_Teki1_1_Bkf1_1_Dx(ti1_1, i)
                    ch_Teki1_1_Bkf1_1_Py(ti1_1, i) += ch_Teki1_1_Bkf1_1_Dy(ti1_1, i)
                    ' A piece is parked once x reaches -400 or below, or the enemy's Px plus
                    ' ch_Teki1_1_MAX or beyond, or once y leaves -200 to ScreenHeight+200. Dx is
                    ' never below 6, so x only grows.
                    If ch_Teki1_1_Bkf1_1_Px(ti1_1, i) <= -400 Or ch_Teki1_1_Bkf1_1_Px(ti1_1, i) >= ch_Teki1_1_Px(ti1_1) + ch_Teki1_1_MAX _
                     Or ch_Teki1_1_Bkf1_1_Py(ti1_1, i) <= -200 Or ch_Teki1_1_Bkf1_1_Py(ti1_1, i) >= ScreenHeight + 200 Then
                        ch_Teki1_1_Bkf1_1_Active(ti1_1, i) = 0
                        ' Parking puts the piece far outside every bound tested here.
                        ch_Teki1_1_Bkf1_1_Px(ti1_1, i) = -2550
                        ch_Teki1_1_Bkf1_1_Py(ti1_1, i) = -3550
                    End If
                End If
            End If
            If ti1_1 >= 29 And ti1_1 <= 40 Then
                If ch_Teki1_1_Bkf1_1_Active(ti1_1, i) = 1 And ch_Teki1_1_Active(ti1_1) = 1 Then
                    ch_Teki1_1_Bkf1_1_Px(ti1_1, i) += ch_Teki1_1_Bkf1_1_Dx(ti1_1, i)
                    ch_Teki1_1_Bkf1_1_Py(ti1_1, i) += ch_Teki1_1_Bkf1_1_Dy(ti1_1, i)
                    ' The same parking rule applies, but the right limit is the enemy's Px plus
                    ' 260. At Dx = 35, a piece starting at the enemy's Px passes that limit on its
                    ' 8th call.
                    If ch_Teki1_1_Bkf1_1_Px(ti1_1, i) <= -400 Or ch_Teki1_1_Bkf1_1_Px(ti1_1, i) >= ch_Teki1_1_Px(ti1_1) + 260 _
                     Or ch_Teki1_1_Bkf1_1_Py(ti1_1, i) <= -200 Or ch_Teki1_1_Bkf1_1_Py(ti1_1, i) >= ScreenHeight + 200 Then
                        ch_Teki1_1_Bkf1_1_Active(ti1_1, i) = 0
                        ch_Teki1_1_Bkf1_1_Px(ti1_1, i) = -2550
                        ch_Teki1_1_Bkf1_1_Py(ti1_1, i) = -3550
                    End If
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' The counter value picks which slot Put may fill, and Put sets it back to 0 on success. With
    ''' all slots free, calls 1, 3, 6, 10, 15, 21 and 28 fill slots 0 to 6 in turn. When a value
    ''' finds its slot busy, the counter just keeps rising.
    ''' </summary>
    Public Sub SetTeki1_1_E_Val1_1_0(ByVal Kazu0 As Integer)

        ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) += 1

        If ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 1 Then PutTeki1_1_E_Val1_1_0(Kazu0, 0)
        If ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 2 Then PutTeki1_1_E_Val1_1_0(Kazu0, 1)
        If ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 3 Then PutTeki1_1_E_Val1_1_0(Kazu0, 2)
        If ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 4 Then PutTeki1_1_E_Val1_1_0(Kazu0, 3)
        If ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 5 Then PutTeki1_1_E_Val1_1_0(Kazu0, 4)
        If ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 6 Then PutTeki1_1_E_Val1_1_0(Kazu0, 5)
        If ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 7 Then PutTeki1_1_E_Val1_1_0(Kazu0, 6)

        ' Wrapping at 80 brings values 1 to 7 round again, so a slot freed by Move is retried
        ' within 80 calls while no spawn resets the count.
        If ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) >= 80 Then
            ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 0
        End If

    End Sub

    ''' <summary>
    ''' Sweeps every enemy and slot of set 0 each call. It moves active shots, parks any slot
    ''' outside the bounds, and hit-tests against the player.
    ''' </summary>
    Public Sub MoveTeki1_1_E_Val1_1_0()
        For ti1_1 As Integer = 0 To ch_Teki1_1_MAX
            For i As Integer = 0 To 6
                If ch_Teki1_1_E_Val1_1_0_active(ti1_1, i) = 1 Then
                    ' cos(PI + dr) equals -cos(dr), so the step runs from the shot toward where
                    ' the player was at spawn. CInt rounds each component to a whole pixel on
                    ' every call.
                    ch_Teki1_1_E_Val1_1_0_x(ti1_1, i) += CInt(ch_Teki1_1_E_Val1_1_0_dx(ti1_1, i) * Math.Cos(Math.PI + ch_Teki1_1_E_Val1_1_0_dr(ti1_1, i)))
                    ch_Teki1_1_E_Val1_1_0_y(ti1_1, i) += CInt(ch_Teki1_1_E_Val1_1_0_dy(ti1_1, i) * Math.Sin(Math.PI + ch_Teki1_1_E_Val1_1_0_dr(ti1_1, i)))
                End If
                ' Each slot's own position decides its clearing. A slot is parked when it is more
                ' than 30 px outside the ScreenWidth width or 60 px outside the ScreenHeight height.
                If ch_Teki1_1_E_Val1_1_0_x(ti1_1, i) <= -30 Or ch_Teki1_1_E_Val1_1_0_x(ti1_1, i) >= ScreenWidth + 30 _
                 Or ch_Teki1_1_E_Val1_1_0_y(ti1_1, i) <= -60 Or ch_Teki1_1_E_Val1_1_0_y(ti1_1, i) >= ScreenHeight + 60 Then
                    ' -5550 fails the x > 0 test below, so a parked slot never registers a hit.
                    ' Its zeroed dx and dy and cleared active flag keep it from moving until Put
                    ' rearms it.
                    ch_Teki1_1_E_Val1_1_0_x(ti1_1, i) = -5550
                    ch_Teki1_1_E_Val1_1_0_y(ti1_1, i) = -5550
                    ch_Teki1_1_E_Val1_1_0_dx(ti1_1, i) = 0
                    ch_Teki1_1_E_Val1_1_0_dy(ti1_1, i) = 0
                    ch_Teki1_1_E_Val1_1_0_active(ti1_1, i) = 0
                End If
                ' Only shots with x > 0 are hit-tested, which leaves out parked slots and shots at
                ' or beyond the left edge.
                If ch_Teki1_1_E_Val1_1_0_x(ti1_1, i) > 0 Then
                    ' The test runs while the player is active or ch_Jiki1_1_BonBon is still 0.
                    ' When both conditions fail, shots pass through.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' The shot point (x+5, y+5) is checked against an 80 by 50 box starting at
                        ' the player's Px, Py. A hit only sets ch_Jiki1_1_BonBon to 1, and the
                        ' shot stays active and keeps moving.
                        If ch_Teki1_1_E_Val1_1_0_x(ti1_1, i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_1_0_x(ti1_1, i) + 5 <= ch_Jiki1_1_Px + 80 Then
                            If ch_Teki1_1_E_Val1_1_0_y(ti1_1, i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_1_0_y(ti1_1, i) + 5 <= ch_Jiki1_1_Py + 50 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Performs the same reset as set 0, on set 1's own arrays and counter.
    ''' </summary>
    Public Sub InitTeki1_1_E_Val1_1_1()

        For ti1_1 As Integer = 0 To ch_Teki1_1_MAX
            For i As Integer = 0 To 6
                ch_Teki1_1_E_Val1_1_1_x(ti1_1, i) = 0
                ch_Teki1_1_E_Val1_1_1_y(ti1_1, i) = 0
                ch_Teki1_1_E_Val1_1_1_dx(ti1_1, i) = 0
                ch_Teki1_1_E_Val1_1_1_dy(ti1_1, i) = 0
                ch_Teki1_1_E_Val1_1_1_dr(ti1_1, i) = 0
                ch_Teki1_1_E_Val1_1_1_drt(ti1_1, i) = 0
                ch_Teki1_1_E_Val1_1_1_acnt(ti1_1, i) = 0
                ch_Teki1_1_E_Val1_1_1_active(ti1_1, i) = 0
            Next
            ch_Teki1_1_E_Val1_1_1_cnt(ti1_1) = 0
        Next

    End Sub
    ''' <summary>
    ''' Spawns and aims exactly as set 0 does. Set 1 differs only in the angle its Move routine
    ''' adds.
    ''' </summary>
    Public Sub PutTeki1_1_E_Val1_1_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_E_Val1_1_1_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_E_Val1_1_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
            ch_Teki1_1_E_Val1_1_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            ch_Teki1_1_E_Val1_1_1_dx(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_E_Val1_1_1_dy(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_E_Val1_1_1_dr(Kazu0, Kazu1) = Math.Atan2(ch_Teki1_1_E_Val1_1_1_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 20), ch_Teki1_1_E_Val1_1_1_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 40))
            ch_Teki1_1_E_Val1_1_1_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_E_Val1_1_1_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) = 0
            ch_Teki1_1_E_Val1_1_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Runs the same slot schedule as set 0, driven by set 1's own counter.
    ''' </summary>
    Public Sub SetTeki1_1_E_Val1_1_1(ByVal Kazu0 As Integer)

        ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) += 1

        If ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) = 1 Then PutTeki1_1_E_Val1_1_1(Kazu0, 0)
        If ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) = 2 Then PutTeki1_1_E_Val1_1_1(Kazu0, 1)
        If ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) = 3 Then PutTeki1_1_E_Val1_1_1(Kazu0, 2)
        If ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) = 4 Then PutTeki1_1_E_Val1_1_1(Kazu0, 3)
        If ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) = 5 Then PutTeki1_1_E_Val1_1_1(Kazu0, 4)
        If ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) = 6 Then PutTeki1_1_E_Val1_1_1(Kazu0, 5)
        If ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) = 7 Then PutTeki1_1_E_Val1_1_1(Kazu0, 6)

        If ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) >= 80 Then
            ch_Teki1_1_E_Val1_1_1_cnt(Kazu0) = 0
        End If

    End Sub

    ''' <summary>
    ''' Uses the same sweep, parking bounds and hit test as set 0, with a different heading.
    ''' </summary>
    Public Sub MoveTeki1_1_E_Val1_1_1()
        For ti1_1 As Integer = 0 To ch_Teki1_1_MAX
            For i As Integer = 0 To 6
                If ch_Teki1_1_E_Val1_1_1_active(ti1_1, i) = 1 Then
                    ' 2.9670597283903604 is a little less than Math.PI, and set 2 uses
                    ' 3.316125578789226, which is greater by the same amount. Each shot therefore
                    ' leaves the aim line at a fixed angle to one side, and together with set 0
                    ' the three sets fan out around it.
                    ch_Teki1_1_E_Val1_1_1_x(ti1_1, i) += CInt(ch_Teki1_1_E_Val1_1_1_dx(ti1_1, i) * Math.Cos(2.9670597283903604 + ch_Teki1_1_E_Val1_1_1_dr(ti1_1, i)))
                    ch_Teki1_1_E_Val1_1_1_y(ti1_1, i) += CInt(ch_Teki1_1_E_Val1_1_1_dy(ti1_1, i) * Math.Sin(2.9670597283903604 + ch_Teki1_1_E_Val1_1_1_dr(ti1_1, i)))
                End If
                ' This is the same parking check as set 0. It applies to every slot, active or
                ' not.
                If ch_Teki1_1_E_Val1_1_1_x(ti1_1, i) <= -30 Or ch_Teki1_1_E_Val1_1_1_x(ti1_1, i) >= ScreenWidth + 30 _
                 Or ch_Teki1_1_E_Val1_1_1_y(ti1_1, i) <= -60 Or ch_Teki1_1_E_Val1_1_1_y(ti1_1, i) >= ScreenHeight + 60 Then
                    ch_Teki1_1_E_Val1_1_1_x(ti1_1, i) = -5550
                    ch_Teki1_1_E_Val1_1_1_y(ti1_1, i) = -5550
                    ch_Teki1_1_E_Val1_1_1_dx(ti1_1, i) = 0
                    ch_Teki1_1_E_Val1_1_1_dy(ti1_1, i) = 0
                    ch_Teki1_1_E_Val1_1_1_active(ti1_1, i) = 0
                End If
                ' Parked slots sit at x = -5550, which keeps them out of this hit test.
                If ch_Teki1_1_E_Val1_1_1_x(ti1_1, i) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If ch_Teki1_1_E_Val1_1_1_x(ti1_1, i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_1_1_x(ti1_1, i) + 5 <= ch_Jiki1_1_Px + 80 Then
                            If ch_Teki1_1_E_Val1_1_1_y(ti1_1, i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_1_1_y(ti1_1, i) + 5 <= ch_Jiki1_1_Py + 50 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Performs the same reset as set 0, on set 2's arrays and counter.
    ''' </summary>
    Public Sub InitTeki1_1_E_Val1_1_2()

        For ti1_1 As Integer = 0 To ch_Teki1_1_MAX
            For i As Integer = 0 To 6
                ch_Teki1_1_E_Val1_1_2_x(ti1_1, i) = 0
                ch_Teki1_1_E_Val1_1_2_y(ti1_1, i) = 0
                ch_Teki1_1_E_Val1_1_2_dx(ti1_1, i) = 0
                ch_Teki1_1_E_Val1_1_2_dy(ti1_1, i) = 0
                ch_Teki1_1_E_Val1_1_2_dr(ti1_1, i) = 0
                ch_Teki1_1_E_Val1_1_2_drt(ti1_1, i) = 0
                ch_Teki1_1_E_Val1_1_2_acnt(ti1_1, i) = 0
                ch_Teki1_1_E_Val1_1_2_active(ti1_1, i) = 0
            Next
            ch_Teki1_1_E_Val1_1_2_cnt(ti1_1) = 0
        Next

    End Sub
    ''' <summary>
    ''' Spawns and aims exactly as set 0 does. Only the angle added in Move differs.
    ''' </summary>
    Public Sub PutTeki1_1_E_Val1_1_2(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_E_Val1_1_2_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_E_Val1_1_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
            ch_Teki1_1_E_Val1_1_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            ch_Teki1_1_E_Val1_1_2_dx(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_E_Val1_1_2_dy(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_E_Val1_1_2_dr(Kazu0, Kazu1) = Math.Atan2(ch_Teki1_1_E_Val1_1_2_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 20), ch_Teki1_1_E_Val1_1_2_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 40))
            ch_Teki1_1_E_Val1_1_2_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_E_Val1_1_2_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) = 0
            ch_Teki1_1_E_Val1_1_2_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Runs the same slot schedule as set 0, on set 2's own counter.
    ''' </summary>
    Public Sub SetTeki1_1_E_Val1_1_2(ByVal Kazu0 As Integer)

        ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) += 1

        If ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) = 1 Then PutTeki1_1_E_Val1_1_2(Kazu0, 0)
        If ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) = 2 Then PutTeki1_1_E_Val1_1_2(Kazu0, 1)
        If ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) = 3 Then PutTeki1_1_E_Val1_1_2(Kazu0, 2)
        If ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) = 4 Then PutTeki1_1_E_Val1_1_2(Kazu0, 3)
        If ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) = 5 Then PutTeki1_1_E_Val1_1_2(Kazu0, 4)
        If ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) = 6 Then PutTeki1_1_E_Val1_1_2(Kazu0, 5)
        If ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) = 7 Then PutTeki1_1_E_Val1_1_2(Kazu0, 6)

        If ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) >= 80 Then
            ch_Teki1_1_E_Val1_1_2_cnt(Kazu0) = 0
        End If

    End Sub
    ''' <summary>
    ''' Uses the same sweep as set 0, with the heading turned the other way from set 1's.
    ''' </summary>
    Public Sub MoveTeki1_1_E_Val1_1_2()
        For ti1_1 As Integer = 0 To ch_Teki1_1_MAX
            For i As Integer = 0 To 6
                If ch_Teki1_1_E_Val1_1_2_active(ti1_1, i) = 1 Then
                    ' 3.316125578789226 is a little more than Math.PI, so the step turns away from
                    ' the aim line to the side opposite set 1.
                    ch_Teki1_1_E_Val1_1_2_x(ti1_1, i) += CInt(ch_Teki1_1_E_Val1_1_2_dx(ti1_1, i) * Math.Cos(3.316125578789226 + ch_Teki1_1_E_Val1_1_2_dr(ti1_1, i)))
                    ch_Teki1_1_E_Val1_1_2_y(ti1_1, i) += CInt(ch_Teki1_1_E_Val1_1_2_dy(ti1_1, i) * Math.Sin(3.316125578789226 + ch_Teki1_1_E_Val1_1_2_dr(ti1_1, i)))
                End If
                ' The parking bounds are 30 px beyond the screen width and 60 px beyond its
                ' height, as in sets 0 and 1.
                If ch_Teki1_1_E_Val1_1_2_x(ti1_1, i) <= -30 Or ch_Teki1_1_E_Val1_1_2_x(ti1_1, i) >= ScreenWidth + 30 _
                 Or ch_Teki1_1_E_Val1_1_2_y(ti1_1, i) <= -60 Or ch_Teki1_1_E_Val1_1_2_y(ti1_1, i) >= ScreenHeight + 60 Then
                    ch_Teki1_1_E_Val1_1_2_x(ti1_1, i) = -5550
                    ch_Teki1_1_E_Val1_1_2_y(ti1_1, i) = -5550
                    ch_Teki1_1_E_Val1_1_2_dx(ti1_1, i) = 0
                    ch_Teki1_1_E_Val1_1_2_dy(ti1_1, i) = 0
                    ch_Teki1_1_E_Val1_1_2_active(ti1_1, i) = 0
                End If
                If ch_Teki1_1_E_Val1_1_2_x(ti1_1, i) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If ch_Teki1_1_E_Val1_1_2_x(ti1_1, i) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_1_2_x(ti1_1, i) + 5 <= ch_Jiki1_1_Px + 80 Then
                            If ch_Teki1_1_E_Val1_1_2_y(ti1_1, i) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_1_2_y(ti1_1, i) + 5 <= ch_Jiki1_1_Py + 50 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Performs the same reset as set 0, on set 3's arrays and counter.
    ''' </summary>
    Public Sub InitTeki1_1_E_Val1_1_3()

        For ti1_1 As Integer = 0 To ch_Teki1_1_MAX
            For i As Integer = 0 To 6
                ch_Teki1_1_E_Val1_1_3_x(ti1_1, i) = 0
                ch_Teki1_1_E_Val1_1_3_y(ti1_1, i) = 0
                ch_Teki1_1_E_Val1_1_3_dx(ti1_1, i) = 0
                ch_Teki1_1_E_Val1_1_3_dy(ti1_1, i) = 0
                ch_Teki1_1_E_Val1_1_3_dr(ti1_1, i) = 0
                ch_Teki1_1_E_Val1_1_3_drt(ti1_1, i) = 0
                ch_Teki1_1_E_Val1_1_3_acnt(ti1_1, i) = 0
                ch_Teki1_1_E_Val1_1_3_active(ti1_1, i) = 0
            Next
            ch_Teki1_1_E_Val1_1_3_cnt(ti1_1) = 0
        Next

    End Sub
    ''' <summary>
    ''' Spawns and aims exactly as set 0 does. It fills the slot only when it is free and resets set
    ''' 3's counter on success.
    ''' </summary>
    Public Sub PutTeki1_1_E_Val1_1_3(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_E_Val1_1_3_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_E_Val1_1_3_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
            ch_Teki1_1_E_Val1_1_3_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            ch_Teki1_1_E_Val1_1_3_dx(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_E_Val1_1_3_dy(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_E_Val1_1_3_dr(Kazu0, Kazu1) = Math.Atan2(ch_Teki1_1_E_Val1_1_3_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 20), ch_Teki1_1_E_Val1_1_3_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 40))
            ch_Teki1_1_E_Val1_1_3_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_E_Val1_1_3_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) = 0
            ch_Teki1_1_E_Val1_1_3_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Runs the same schedule as set 0. With all slots free, calls 1, 3, 6, 10, 15, 21 and 28 fill
    ''' slots 0 to 6, and the counter wraps at 80.
    ''' </summary>
    Public Sub SetTeki1_1_E_Val1_1_3(ByVal Kazu0 As Integer)

        ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) += 1

        If ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) = 1 Then PutTeki1_1_E_Val1_1_3(Kazu0, 0)
        If ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) = 2 Then PutTeki1_1_E_Val1_1_3(Kazu0, 1)
        If ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) = 3 Then PutTeki1_1_E_Val1_1_3(Kazu0, 2)
        If ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) = 4 Then PutTeki1_1_E_Val1_1_3(Kazu0, 3)
        If ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) = 5 Then PutTeki1_1_E_Val1_1_3(Kazu0, 4)
        If ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) = 6 Then PutTeki1_1_E_Val1_1_3(Kazu0, 5)
        If ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) = 7 Then PutTeki1_1_E_Val1_1_3(Kazu0, 6)

        If ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) >= 80 Then
            ch_Teki1_1_E_Val1_1_3_cnt(Kazu0) = 0
        End If

    End Sub


End Class
