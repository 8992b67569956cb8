' Runs two families of shots and places enemies, all through shared arrays on the form. Each shot
' family keeps its state in arrays indexed by launch point (0 to 5), ring (0 to 16) and lane (0 to
' 2). Its Set method is called repeatedly and picks which launch point to feed. Its Put method
' fills that point's free slots at the point's position. Its Move method then advances every
' active shot, retires shots far off the field and marks overlapped enemies by setting
' ch_Teki1_1_BonBon to 1. PutTeki1_1 and PutTeki1_1p clear an inactive enemy slot's counters and
' activate it, either at a random height past the right edge or at a given position.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Every inactive slot of launch point Kazu0 is filled, not just the first, because the loops
    ''' never exit after a match; each free ring and lane starts at the point's position shifted by
    ''' (24, 9), with step 20 and cleared counters. MoveJiki1_1_Op1_1_Val1nt4d5w_1_1_0 only advances
    ''' points 0 to 5.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_Val1nt4d5w_1_1_0(ByVal Kazu0 As Integer)

        Dim Kazu1, Kazu2, Kazu3 As Integer


        For Kazu1 = 0 To 16
            For Kazu2 = 0 To 2
                If (ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_active(Kazu0, Kazu1, Kazu2) = 0) Then

                    '弾の空きを見つけた！
                    '弾の位置を初期設定（リセット）
                    '武器座標

                    For Kazu3 = 0 To 0
                        ' The single-pass loop reads only column 0 of the launch point's position
                        ' arrays.
                        ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_x(Kazu0, Kazu1, Kazu2) = ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_x(Kazu0, Kazu3) + 24
                        ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_y(Kazu0, Kazu1, Kazu2) = ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_y(Kazu0, Kazu3) + 9

                    Next

                    ' dx and dy are both 20, so the lane angle alone sets the direction; Move
                    ' multiplies this step by the ring index plus one.
                    ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_dx(Kazu0, Kazu1, Kazu2) = 20
                    ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_dy(Kazu0, Kazu1, Kazu2) = 20
                    ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_acnt(Kazu0, Kazu1, Kazu2) = 0

                    ' hcnt and hcn start at 0, so each new shot begins its wobble cycle from the
                    ' first phase.
                    ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_hcnt(Kazu0, Kazu1, Kazu2) = 0

                    ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_hcn(Kazu0, Kazu1, Kazu2) = 0

                    'alive
                    ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_active(Kazu0, Kazu1, Kazu2) = 1

                End If
            Next
        Next

    End Sub

    Public Sub SetJiki1_1_Op1_1_Val1nt4d5w_1_1_0()

        ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_St = ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_St + 1

        ' The counter is raised before the test, so calls with counter 1 to 5 launch options 1 to
        ' 5 in turn and 6 to 19 launch nothing. At 20 option 0 launches and the counter returns to
        ' 0, and the pattern repeats every 20 calls.
        Select Case ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_St

            Case 0
                PutJiki1_1_Op1_1_Val1nt4d5w_1_1_0(0)
            Case 1
                PutJiki1_1_Op1_1_Val1nt4d5w_1_1_0(1)
            Case 2
                PutJiki1_1_Op1_1_Val1nt4d5w_1_1_0(2)
            Case 3
                PutJiki1_1_Op1_1_Val1nt4d5w_1_1_0(3)
            Case 4
                PutJiki1_1_Op1_1_Val1nt4d5w_1_1_0(4)
            Case 5
                PutJiki1_1_Op1_1_Val1nt4d5w_1_1_0(5)

            Case Is >= 20
                PutJiki1_1_Op1_1_Val1nt4d5w_1_1_0(0)
                ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_St = 0

        End Select
    End Sub

    ''' <summary>
    ''' On each call, every active shot of points 0 to 5 is moved, then tested against the
    ''' far-off-field limits, then tested against every enemy index from 0 to ch_Teki1_1_MAX.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_Val1nt4d5w_1_1_0()

        Dim rnd As New Random

        Dim Kazu1 As Integer
        Dim Kazu2 As Integer
        Dim Kazu3 As Integer
        Dim Kazu4 As Integer

        For Kazu1 = 0 To 5

            For Kazu2 = 0 To 16
                For Kazu3 = 0 To 2

                    If (ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_active(Kazu1, Kazu2, Kazu3) = 1) Then
                        '弾の位置変更
                        ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_hcnt(Kazu1, Kazu2, Kazu3) = ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_hcnt(Kazu1, Kazu2, Kazu3) + 1
                        ' hcnt counts 1 to 8 and drives hcn through 40, 80, 40, 0, -40, -80, -40,
                        ' 0. At hcnt 8 the +40 phase still applies, and the reset below then makes
                        ' the next call see 1.
                        If (ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_hcnt(Kazu1, Kazu2, Kazu3) >= 1 And ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_hcnt(Kazu1, Kazu2, Kazu3) <= 2) Then
                            ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_hcn(Kazu1, Kazu2, Kazu3) = ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_hcn(Kazu1, Kazu2, Kazu3) + 40
                        End If

                        If (ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_hcnt(Kazu1, Kazu2, Kazu3) >= 3 And ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_hcnt(Kazu1, Kazu2, Kazu3) <= 4) Then
                            ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_hcn(Kazu1, Kazu2, Kazu3) = ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_hcn(Kazu1, Kazu2, Kazu3) - 40
                        End If

                        If (ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_hcnt(Kazu1, Kazu2, Kazu3) >= 5 And ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_hcnt(Kazu1, Kazu2, Kazu3) <= 6) Then
                            ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_hcn(Kazu1, Kazu2, Kazu3) = ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_hcn(Kazu1, Kazu2, Kazu3) - 40
                        End If

                        If (ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_hcnt(Kazu1, Kazu2, Kazu3) >= 7 And ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_hcnt(Kazu1, Kazu2, Kazu3) <= 8) Then
                            ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_hcn(Kazu1, Kazu2, Kazu3) = ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_hcn(Kazu1, Kazu2, Kazu3) + 40
                        End If

                        ' This reset comes after the four phase tests so that the eighth step is
                        ' applied before hcnt returns to 0.
                        If (ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_hcnt(Kazu1, Kazu2, Kazu3) >= 8) Then
                            ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_hcnt(Kazu1, Kazu2, Kazu3) = 0
                        End If

                        ' Each step is dx*(ring+1)*cos(angle) + 9*hcn*π/180, with angle -20°, 0°
                        ' or +20° for lanes 0, 1 and 2; the wobble term lies outside the cosine
                        ' and sine, so it is added equally to x and y. For example, ring 0, lane 1
                        ' and hcn 40 give x += CInt(20 + 6.28) = 26 and y += CInt(0 + 6.28) = 6.
                        ' Ring 16 moves 340 px along its lane per call.
                        ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_x(Kazu1, Kazu2, Kazu3) = ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_x(Kazu1, Kazu2, Kazu3) + CInt(ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_dx(Kazu1, Kazu2, Kazu3) * (1 + Kazu2) * Math.Cos(-20.0 * (Math.PI / 180.0 * 1.0) + (20 * Kazu3) * Math.PI / 180.0) + 9 * ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_hcn(Kazu1, Kazu2, Kazu3) * Math.PI / 180.0)
                        ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_y(Kazu1, Kazu2, Kazu3) = ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_y(Kazu1, Kazu2, Kazu3) + CInt(ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_dy(Kazu1, Kazu2, Kazu3) * (1 + Kazu2) * Math.Sin(-20.0 * (Math.PI / 180.0 * 1.0) + (20 * Kazu3) * Math.PI / 180.0) + 9 * ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_hcn(Kazu1, Kazu2, Kazu3) * Math.PI / 180.0)

                        ' The limits lie far outside the field: -1630 on the low side, and ScreenWidth +
                        ' 1630 for x and ScreenHeight + 1630 for y on the high side.
                        If (ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_x(Kazu1, 0, 0) <= (-1280 - 350) Or ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_x(Kazu1, 0, 0) >= (ScreenWidth + 30 + 1600) Or ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_y(Kazu1, 0, 0) <= (-1280 - 350) Or ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_y(Kazu1, 0, 0) >= (ScreenHeight + 30 + 1600)) Then
                            ' The test reads slot (Kazu1, 0, 0), not the current slot, so every
                            ' active shot of this point is retired once that first slot is out. A
                            ' retired slot is parked at (-2550, -3550), beyond the low limit, so
                            ' the point's shots keep being retired on each call until Put refills
                            ' slot (0, 0).
                            ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_x(Kazu1, Kazu2, Kazu3) = -2550
                            ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_y(Kazu1, Kazu2, Kazu3) = -3550
                            ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_dx(Kazu1, Kazu2, Kazu3) = 0
                            ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_dy(Kazu1, Kazu2, Kazu3) = 0
                            ' Setting active to 0 frees the slot for the next Put on this launch
                            ' point.
                            ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_active(Kazu1, Kazu2, Kazu3) = 0
                        End If

                        For Kazu4 = 0 To ch_Teki1_1_MAX
                            ' Enemies still within 200 px of the right edge cannot be hit, so one
                            ' placed by PutTeki1_1 at ScreenWidth + 200 must travel 400 px left first.
                            If (ch_Teki1_1_Px(Kazu4) <= ScreenWidth - 200) Then
                                ' Because of the Or, an enemy passes this test while it is active
                                ' or while its BonBon is still 0; it is skipped only when it is
                                ' inactive and already marked.
                                If (ch_Teki1_1_Active(Kazu4) = 1 Or ch_Teki1_1_BonBon(Kazu4) = 0) Then
                                    ' A hit needs the shot to lie 10 to 30 px past the enemy's
                                    ' position on both axes, a 21 by 21 area. With an enemy at
                                    ' (400, 200), a shot at (415, 225) hits, while one at (405,
                                    ' 225) misses on x.
                                    If (10 <= ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_x(Kazu1, Kazu2, Kazu3) - ch_Teki1_1_Px(Kazu4) And ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_x(Kazu1, Kazu2, Kazu3) - ch_Teki1_1_Px(Kazu4) <= 30) Then
                                        If (10 <= ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_y(Kazu1, Kazu2, Kazu3) - ch_Teki1_1_Py(Kazu4) And ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_y(Kazu1, Kazu2, Kazu3) - ch_Teki1_1_Py(Kazu4) <= 30) Then
                                            ' A hit only sets BonBon to 1, and the shot stays
                                            ' active, so it can mark further enemies. Index 55 is
                                            ' marked only once m_GameTime reaches 1970; every
                                            ' other index up to ch_Teki1_1_MAX is marked at once.
                                            If (Kazu4 >= 0 And Kazu4 <= 54) Then
                                                ch_Teki1_1_BonBon(Kazu4) = 1
                                            End If
                                            If (Kazu4 = 55 And m_GameTime >= 1970) Then
                                                ch_Teki1_1_BonBon(Kazu4) = 1
                                            End If
                                            If (Kazu4 >= 56 And Kazu4 <= ch_Teki1_1_MAX) Then
                                                ch_Teki1_1_BonBon(Kazu4) = 1
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        Next

                    End If

                Next
            Next
        Next

    End Sub

    ''' <summary>
    ''' This is the same fill as the _1_1_0 family, using the _1_1_1 arrays and launch points: all
    ''' free slots of point Kazu0 are set in one call.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_Val1nt4d5w_1_1_1(ByVal Kazu0 As Integer)

        Dim Kazu1, Kazu2, Kazu3 As Integer


        For Kazu1 = 0 To 16
            For Kazu2 = 0 To 2
                If (ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_active(Kazu0, Kazu1, Kazu2) = 0) Then

                    '弾の空きを見つけた！
                    '弾の位置を初期設定（リセット）
                    '武器座標

                    For Kazu3 = 0 To 0
                        ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_x(Kazu0, Kazu1, Kazu2) = ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_x(Kazu0, Kazu3) + 24
                        ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_y(Kazu0, Kazu1, Kazu2) = ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_y(Kazu0, Kazu3) + 9

                    Next

                    ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_dx(Kazu0, Kazu1, Kazu2) = 20
                    ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_dy(Kazu0, Kazu1, Kazu2) = 20
                    ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_acnt(Kazu0, Kazu1, Kazu2) = 0

                    ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_hcnt(Kazu0, Kazu1, Kazu2) = 0

                    ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_hcn(Kazu0, Kazu1, Kazu2) = 0

                    'alive
                    ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_active(Kazu0, Kazu1, Kazu2) = 1

                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' It keeps its own counter, with the same 20-call cycle as SetJiki1_1_Op1_1_Val1nt4d5w_1_1_0,
    ''' so the two families advance independently of each other.
    ''' </summary>
    Public Sub SetJiki1_1_Op1_1_Val1nt4d5w_1_1_1()

        ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_St = ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_St + 1

        Select Case ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_St

            Case 0
                PutJiki1_1_Op1_1_Val1nt4d5w_1_1_1(0)
            Case 1
                PutJiki1_1_Op1_1_Val1nt4d5w_1_1_1(1)
            Case 2
                PutJiki1_1_Op1_1_Val1nt4d5w_1_1_1(2)
            Case 3
                PutJiki1_1_Op1_1_Val1nt4d5w_1_1_1(3)
            Case 4
                PutJiki1_1_Op1_1_Val1nt4d5w_1_1_1(4)
            Case 5
                PutJiki1_1_Op1_1_Val1nt4d5w_1_1_1(5)

            Case Is >= 20
                PutJiki1_1_Op1_1_Val1nt4d5w_1_1_1(0)
                ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_St = 0

        End Select
    End Sub

    ''' <summary>
    ''' The motion, bounds and hit rules match MoveJiki1_1_Op1_1_Val1nt4d5w_1_1_0, including the
    ''' bounds test on slot (Kazu1, 0, 0); only the wobble sign differs.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_Val1nt4d5w_1_1_1()

        Dim rnd As New Random

        Dim Kazu1 As Integer
        Dim Kazu2 As Integer
        Dim Kazu3 As Integer
        Dim Kazu4 As Integer

        For Kazu1 = 0 To 5

            For Kazu2 = 0 To 16
                For Kazu3 = 0 To 2

                    If (ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_active(Kazu1, Kazu2, Kazu3) = 1) Then
                        '弾の位置変更
                        ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_hcnt(Kazu1, Kazu2, Kazu3) = ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_hcnt(Kazu1, Kazu2, Kazu3) + 1
                        ' Here hcn runs -40, -80, -40, 0, 40, 80, 40, 0 over hcnt 1 to 8,
                        ' mirroring the _1_1_0 family, so at equal hcnt the two families wobble to
                        ' opposite sides.
                        If (ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_hcnt(Kazu1, Kazu2, Kazu3) >= 1 And ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_hcnt(Kazu1, Kazu2, Kazu3) <= 2) Then
                            ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_hcn(Kazu1, Kazu2, Kazu3) = ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_hcn(Kazu1, Kazu2, Kazu3) - 40
                        End If

                        If (ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_hcnt(Kazu1, Kazu2, Kazu3) >= 3 And ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_hcnt(Kazu1, Kazu2, Kazu3) <= 4) Then
                            ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_hcn(Kazu1, Kazu2, Kazu3) = ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_hcn(Kazu1, Kazu2, Kazu3) + 40
                        End If

                        If (ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_hcnt(Kazu1, Kazu2, Kazu3) >= 5 And ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_hcnt(Kazu1, Kazu2, Kazu3) <= 6) Then
                            ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_hcn(Kazu1, Kazu2, Kazu3) = ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_hcn(Kazu1, Kazu2, Kazu3) + 40
                        End If

                        If (ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_hcnt(Kazu1, Kazu2, Kazu3) >= 7 And ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_hcnt(Kazu1, Kazu2, Kazu3) <= 8) Then
                            ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_hcn(Kazu1, Kazu2, Kazu3) = ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_hcn(Kazu1, Kazu2, Kazu3) - 40
                        End If

                        If (ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_hcnt(Kazu1, Kazu2, Kazu3) >= 8) Then
                            ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_hcnt(Kazu1, Kazu2, Kazu3) = 0
                        End If

                        ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_x(Kazu1, Kazu2, Kazu3) = ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_x(Kazu1, Kazu2, Kazu3) + CInt(ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_dx(Kazu1, Kazu2, Kazu3) * (1 + Kazu2) * Math.Cos(-20.0 * (Math.PI / 180.0 * 1.0) + (20 * Kazu3) * Math.PI / 180.0) + 9 * ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_hcn(Kazu1, Kazu2, Kazu3) * Math.PI / 180.0)
                        ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_y(Kazu1, Kazu2, Kazu3) = ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_y(Kazu1, Kazu2, Kazu3) + CInt(ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_dy(Kazu1, Kazu2, Kazu3) * (1 + Kazu2) * Math.Sin(-20.0 * (Math.PI / 180.0 * 1.0) + (20 * Kazu3) * Math.PI / 180.0) + 9 * ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_hcn(Kazu1, Kazu2, Kazu3) * Math.PI / 180.0)

                        If (ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_x(Kazu1, 0, 0) <= (-1280 - 350) Or ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_x(Kazu1, 0, 0) >= (ScreenWidth + 30 + 1600) Or ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_y(Kazu1, 0, 0) <= (-1280 - 350) Or ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_y(Kazu1, 0, 0) >= (ScreenHeight + 30 + 1600)) Then
                            ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_x(Kazu1, Kazu2, Kazu3) = -2550
                            ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_y(Kazu1, Kazu2, Kazu3) = -3550
                            ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_dx(Kazu1, Kazu2, Kazu3) = 0
                            ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_dy(Kazu1, Kazu2, Kazu3) = 0
                            ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_active(Kazu1, Kazu2, Kazu3) = 0
                        End If

                        For Kazu4 = 0 To ch_Teki1_1_MAX
                            ' The same 200 px entry margin and 21 by 21 hit window as the _1_1_0
                            ' family apply here.
                            If (ch_Teki1_1_Px(Kazu4) <= ScreenWidth - 200) Then
                                If (ch_Teki1_1_Active(Kazu4) = 1 Or ch_Teki1_1_BonBon(Kazu4) = 0) Then
                                    If (10 <= ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_x(Kazu1, Kazu2, Kazu3) - ch_Teki1_1_Px(Kazu4) And ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_x(Kazu1, Kazu2, Kazu3) - ch_Teki1_1_Px(Kazu4) <= 30) Then
                                        If (10 <= ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_y(Kazu1, Kazu2, Kazu3) - ch_Teki1_1_Py(Kazu4) And ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_y(Kazu1, Kazu2, Kazu3) - ch_Teki1_1_Py(Kazu4) <= 30) Then
                                            If (Kazu4 >= 0 And Kazu4 <= 54) Then
                                                ch_Teki1_1_BonBon(Kazu4) = 1
                                            End If
                                            If (Kazu4 = 55 And m_GameTime >= 1970) Then
                                                ch_Teki1_1_BonBon(Kazu4) = 1
                                            End If
                                            If (Kazu4 >= 56 And Kazu4 <= ch_Teki1_1_MAX) Then
                                                ch_Teki1_1_BonBon(Kazu4) = 1
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        Next

                    End If

                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Places enemy ti1_1 just past the right edge at a random height from 0 to ScreenHeight - 31. It does
    ''' nothing if the slot is active. ScreenHeight must be at least 30, or Random.Next throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub PutTeki1_1(ByVal ti1_1 As Integer, ByVal ADD_DX As Integer, ByVal ADD_DY As Integer)
        Dim rnd As New Random

        ' An active slot is left untouched, so calling this for a live index does nothing and the
        ' caller gets no signal.
        If (ch_Teki1_1_Active(ti1_1) = 0) Then

            ch_Teki1_1_Px(ti1_1) = ScreenWidth + 200
            ' Random.Next with one argument excludes its upper bound, so the height stays at least
            ' 30 px above ScreenHeight.
            ch_Teki1_1_Py(ti1_1) = rnd.Next(ScreenHeight - 30)

            ch_Teki1_1_Dx(ti1_1) = ADD_DX
            ch_Teki1_1_Dy(ti1_1) = ADD_DY

            ' All per-enemy counters are cleared so that a reused slot carries nothing over from
            ' the enemy that last held it.
            ch_Teki1_1_Mrt1_1(ti1_1) = 0
            ch_Teki1_1_Mr1_1(ti1_1) = 0
            ch_Teki1_1_Drt1_1(ti1_1) = 0
            ch_Teki1_1_Dr1_1(ti1_1) = 0
            ch_Teki1_1_Rt1_1(ti1_1) = 0
            ch_Teki1_1_Rot1_1(ti1_1) = 0

            ch_Teki1_1_Rt1_2(ti1_1) = 0
            ch_Teki1_1_Rot1_2(ti1_1) = 0
            ch_Teki1_1_Rt1_3(ti1_1) = 0
            ch_Teki1_1_Rot1_3(ti1_1) = 0
            ch_Teki1_1_Sxyt1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_2(ti1_1) = 0
            ch_Teki1_1_Sy1_1(ti1_1) = 0
            ch_Teki1_1_Sy1_2(ti1_1) = 0
            ch_Teki1_1_BkfCt1_1(ti1_1) = 0
            ch_Teki1_1_BkfCnt1_1(ti1_1) = 0

            ' Clearing BonBon removes any hit mark left by the Move methods. Active is set last,
            ' once every other field holds its start value.
            ch_Teki1_1_BonBon(ti1_1) = 0
            ch_Teki1_1_BonBon_Cnt(ti1_1) = 0

            ch_Teki1_1_Active(ti1_1) = 1

        End If
    End Sub

    ''' <summary>
    ''' This performs the same reset as PutTeki1_1, but the enemy starts at the caller's PUT_PX and
    ''' PUT_PY and uses no Random, so ScreenHeight is not constrained here. An enemy placed at or
    ''' left of ScreenWidth - 200 can be hit on the next Move.
    ''' </summary>
    Private Sub PutTeki1_1p(ByVal ti1_1 As Integer,
                                        ByVal PUT_PX As Integer,
                                        ByVal PUT_PY As Integer,
                                        ByVal ADD_DX As Integer,
                                        ByVal ADD_DY As Integer)

        ' An active slot keeps its current position and counters; only a free slot is taken.
        If (ch_Teki1_1_Active(ti1_1) = 0) Then

            ch_Teki1_1_Px(ti1_1) = PUT_PX
            ch_Teki1_1_Py(ti1_1) = PUT_PY

            ch_Teki1_1_Dx(ti1_1) = ADD_DX
            ch_Teki1_1_Dy(ti1_1) = ADD_DY

            ch_Teki1_1_Mrt1_1(ti1_1) = 0
            ch_Teki1_1_Mr1_1(ti1_1) = 0
            ch_Teki1_1_Drt1_1(ti1_1) = 0
            ch_Teki1_1_Dr1_1(ti1_1) = 0
            ch_Teki1_1_Rt1_1(ti1_1) = 0
            ch_Teki1_1_Rot1_1(ti1_1) = 0

            ch_Teki1_1_Rt1_2(ti1_1) = 0
            ch_Teki1_1_Rot1_2(ti1_1) = 0
            ch_Teki1_1_Rt1_3(ti1_1) = 0
            ch_Teki1_1_Rot1_3(ti1_1) = 0
            ch_Teki1_1_Sxyt1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_2(ti1_1) = 0
            ch_Teki1_1_Sy1_1(ti1_1) = 0
            ch_Teki1_1_Sy1_2(ti1_1) = 0
            ch_Teki1_1_BkfCt1_1(ti1_1) = 0
            ch_Teki1_1_BkfCnt1_1(ti1_1) = 0

            ' A reused slot starts unmarked, so the hit tests in the Move methods accept it again.
            ch_Teki1_1_BonBon(ti1_1) = 0
            ch_Teki1_1_BonBon_Cnt(ti1_1) = 0

            ch_Teki1_1_Active(ti1_1) = 1

        End If
    End Sub

End Class
