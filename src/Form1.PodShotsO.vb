' Runs the player's option shots: two families of single shots with six slots each, and two spread
' families of six slots, each slot a 17-by-2 grid of shots that start from a single shot's current
' position. Each Set method raises its own counter once per call and, at fixed counts, calls its
' Put method to arm one slot. Put writes only to cells whose active flag is 0, and Move only
' processes cells whose flag is 1, so the flag passes each cell between them. Each Move advances
' every active shot by one step and parks it at (-2550, -3550) with zero speed and active 0 once
' it leaves a bounding area. Each Move also sets ch_Teki1_1_BonBon to 1 for any enemy whose box
' the shot overlaps.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "プレイヤー"

    ''' <summary>
    ''' Moves every active shot of the first single family by one frame, then tests it against the
    ''' area limits and against every enemy.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_Val1nt3d_1_1_0()
        Dim Kazu1 As Integer
        Dim Kazu2 As Integer
        Dim Kazu6 As Integer

        ' Kazu1 walks slots 0 to 5, and Kazu2 only ever takes 0, so the angle fed to Cos and Sin
        ' below is always 0.
        For Kazu1 = 0 To 5
            For Kazu2 = 0 To 0
                If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_active(Kazu1, Kazu2) = 1 Then
                    ' hcnt counts frames per shot and picks one of four five-frame bands below.
                    ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_hcnt(Kazu1, Kazu2) += 1
                    If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_hcnt(Kazu1, Kazu2) >= 1 And ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_hcnt(Kazu1, Kazu2) <= 5 Then
                        ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_hcn(Kazu1, Kazu2) += 0
                    End If
                    If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_hcnt(Kazu1, Kazu2) >= 6 And ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_hcnt(Kazu1, Kazu2) <= 10 Then
                        ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_hcn(Kazu1, Kazu2) -= 0
                    End If
                    If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_hcnt(Kazu1, Kazu2) >= 11 And ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_hcnt(Kazu1, Kazu2) <= 15 Then
                        ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_hcn(Kazu1, Kazu2) -= 0
                    End If
                    If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_hcnt(Kazu1, Kazu2) >= 16 And ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_hcnt(Kazu1, Kazu2) <= 20 Then
                        ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_hcn(Kazu1, Kazu2) += 0
                    End If
                    ' The reset uses >= 20, so count 20 still falls in the 16 to 20 band above
                    ' before it returns to 0, and the next frame starts again at 1.
                    If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_hcnt(Kazu1, Kazu2) >= 20 Then ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_hcnt(Kazu1, Kazu2) = 0

                    ' y takes the hcn offset first, then the direction step on the lines below.
                    ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_y(Kazu1, Kazu2) += ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_hcn(Kazu1, Kazu2)

                    ' With the angle fixed at 0, Cos gives 1 and Sin gives 0, so x grows by dx
                    ' each frame and the next line adds CInt(0) = 0 to y; a shot with dx 12 moves
                    ' 12 px right per call.
                    ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_x(Kazu1, Kazu2) += CInt(ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_dx(Kazu1, Kazu2) * Math.Cos(0 + 4 * Kazu2 * Math.PI / 180))
                    ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_y(Kazu1, Kazu2) += CInt(ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_dy(Kazu1, Kazu2) * Math.Sin(0 + 4 * Kazu2 * Math.PI / 180))

                    ' The area test reads column 0, which equals Kazu2 here. The far-right limit
                    ' is ScreenWidth + 630 and the far-bottom limit is ScreenHeight + 1630.
                    If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_x(Kazu1, 0) <= -1630 _
                    Or ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_x(Kazu1, 0) >= ScreenWidth + 30 + 600 _
                    Or ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_y(Kazu1, 0) <= -1630 _
                    Or ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_y(Kazu1, 0) >= ScreenHeight + 30 + 1600 Then
                        ' Zeroing the speed and clearing active frees the slot, so the matching
                        ' Put method can arm it again.
                        ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_x(Kazu1, Kazu2) = -2550
                        ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_y(Kazu1, Kazu2) = -3550
                        ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_dx(Kazu1, Kazu2) = 0
                        ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_dy(Kazu1, Kazu2) = 0
                        ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_active(Kazu1, Kazu2) = 0
                    End If
                    ' Each active shot is tested against every enemy index from 0 to
                    ' ch_Teki1_1_MAX, so the work per frame is shots times enemies.
                    For Kazu6 = 0 To ch_Teki1_1_MAX
                        ' Enemies are only tested once their Px is at or left of ScreenWidth - 200.
                        If ch_Teki1_1_Px(Kazu6) <= ScreenWidth - 200 Then
                            ' Because this test uses Or, an enemy passes when its active flag is 1
                            ' or when its BonBon is still 0.
                            If ch_Teki1_1_Active(Kazu6) = 1 Or ch_Teki1_1_BonBon(Kazu6) = 0 Then
                                ' A hit needs the shot's x to lie 10 to 30 past the enemy's Px,
                                ' ends included, and the same for y against Py. With Px 100 and Py
                                ' 50, a shot at (115, 75) hits, but a shot at (135, 75) misses
                                ' because 35 > 30.
                                If 10 <= ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_x(Kazu1, Kazu2) - ch_Teki1_1_Px(Kazu6) And ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_x(Kazu1, Kazu2) - ch_Teki1_1_Px(Kazu6) <= 30 Then
                                    If 10 <= ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_y(Kazu1, Kazu2) - ch_Teki1_1_Py(Kazu6) And ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_y(Kazu1, Kazu2) - ch_Teki1_1_Py(Kazu6) <= 30 Then
                                        ' The three ranges split the indexes 0 to ch_Teki1_1_MAX
                                        ' at 55. Index 55 is marked only once m_GameTime reaches
                                        ' 1970, and every other index is marked whenever the box
                                        ' test holds.
                                        If 0 <= Kazu6 And Kazu6 <= 54 Then
                                            ' The shot stays active after a hit, so it keeps
                                            ' flying and can mark further enemies on later frames.
                                            ch_Teki1_1_BonBon(Kazu6) = 1
                                        End If
                                        If Kazu6 = 55 And m_GameTime >= 1970 Then
                                            ch_Teki1_1_BonBon(Kazu6) = 1
                                        End If
                                        If 56 <= Kazu6 And Kazu6 <= ch_Teki1_1_MAX Then
                                            ch_Teki1_1_BonBon(Kazu6) = 1
                                        End If

                                    End If
                                End If

                            End If
                        End If
                    Next Kazu6
                End If
            Next Kazu2
        Next Kazu1
    End Sub


    ''' <summary>
    ''' Arms slot Kazu0 of the second single family, but only if that slot is inactive. A call for a
    ''' slot still in flight does nothing, so no shot is restarted midway.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_Val1nt3d_1_1_1(ByVal Kazu0 As Integer)
        Dim Kazu2 As Integer
        For Kazu2 = 0 To 0
            If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_active(Kazu0, Kazu2) = 0 Then
                ' The start point is the position of ch_Jiki1_1_Op1_1 entry 1, offset by 24 in x
                ' and 9 in y.
                ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_x(Kazu0, Kazu2) = ch_Jiki1_1_Op1_1_Px(1) + 24
                ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_y(Kazu0, Kazu2) = ch_Jiki1_1_Op1_1_Py(1) + 9
                ' Both speeds are 12, but the mover's angle is 0, so only dx changes the position:
                ' 12 px to the right per frame.
                ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_dx(Kazu0, Kazu2) = 12
                ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_dy(Kazu0, Kazu2) = 12
                ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_acnt(Kazu0, Kazu2) = 0
                ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_hcnt(Kazu0, Kazu2) = 0
                ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_hcn(Kazu0, Kazu2) = 0
                ' The flag is set last, after every other field of the slot has its start value.
                ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_active(Kazu0, Kazu2) = 1
            End If

        Next Kazu2
    End Sub

    ''' <summary>
    ''' Call once per frame. The counter is incremented before the checks and spawns slot 1 at 7,
    ''' slot 2 at 14, and so on up to slot 5 at 35, and slot 0 at 50, before the reset.
    ''' </summary>
    Public Sub SetJiki1_1_Op1_1_Val1nt3d_1_1_1()
        ' The counter is raised before any check, so the first call after a reset sees 1.
        ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_St += 1

        ' Count 50 is tested before the reset at the end, so slot 0 fires on the final call of
        ' each 50-call cycle.
        If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_St = 50 Then
            PutJiki1_1_Op1_1_Val1nt3d_1_1_1(0)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_St = 7 Then
            PutJiki1_1_Op1_1_Val1nt3d_1_1_1(1)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_St = 14 Then
            PutJiki1_1_Op1_1_Val1nt3d_1_1_1(2)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_St = 21 Then
            PutJiki1_1_Op1_1_Val1nt3d_1_1_1(3)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_St = 28 Then
            PutJiki1_1_Op1_1_Val1nt3d_1_1_1(4)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_St = 35 Then
            PutJiki1_1_Op1_1_Val1nt3d_1_1_1(5)
        End If
        ' The test uses >=, so a counter that starts above 50 is also cleared on the next call.
        If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_St >= 50 Then
            ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_St = 0
        End If
    End Sub

    ''' <summary>
    ''' Runs the same per-frame step, band logic, area test and hit test as the first mover, on the
    ''' arrays of the second single family.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_Val1nt3d_1_1_1()
        Dim Kazu1 As Integer
        Dim Kazu2 As Integer
        Dim Kazu6 As Integer

        For Kazu1 = 0 To 5
            For Kazu2 = 0 To 0
                If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_active(Kazu1, Kazu2) = 1 Then
                    ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_hcnt(Kazu1, Kazu2) += 1
                    If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_hcnt(Kazu1, Kazu2) >= 1 And ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_hcnt(Kazu1, Kazu2) <= 5 Then
                        ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_hcn(Kazu1, Kazu2) -= 0
                    End If
                    If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_hcnt(Kazu1, Kazu2) >= 6 And ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_hcnt(Kazu1, Kazu2) <= 10 Then
                        ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_hcn(Kazu1, Kazu2) += 0
                    End If
                    If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_hcnt(Kazu1, Kazu2) >= 11 And ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_hcnt(Kazu1, Kazu2) <= 15 Then
                        ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_hcn(Kazu1, Kazu2) += 0
                    End If
                    If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_hcnt(Kazu1, Kazu2) >= 16 And ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_hcnt(Kazu1, Kazu2) <= 20 Then
                        ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_hcn(Kazu1, Kazu2) -= 0
                    End If
                    ' As in the first mover, count 20 is handled by the 16 to 20 band before this
                    ' reset.
                    If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_hcnt(Kazu1, Kazu2) >= 20 Then ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_hcnt(Kazu1, Kazu2) = 0

                    ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_y(Kazu1, Kazu2) += ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_hcn(Kazu1, Kazu2)

                    ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_x(Kazu1, Kazu2) += CInt(ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_dx(Kazu1, Kazu2) * Math.Cos(0 + 4 * Kazu2 * Math.PI / 180))
                    ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_y(Kazu1, Kazu2) += CInt(ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_dy(Kazu1, Kazu2) * Math.Sin(0 + 4 * Kazu2 * Math.PI / 180))

                    ' This mover uses the same bounds as the first: x from -1630 to ScreenWidth +
                    ' 630, and y from -1630 to ScreenHeight + 1630.
                    If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_x(Kazu1, 0) <= -1630 _
                    Or ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_x(Kazu1, 0) >= ScreenWidth + 30 + 600 _
                    Or ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_y(Kazu1, 0) <= -1630 _
                    Or ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_y(Kazu1, 0) >= ScreenHeight + 30 + 1600 Then
                        ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_x(Kazu1, Kazu2) = -2550
                        ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_y(Kazu1, Kazu2) = -3550
                        ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_dx(Kazu1, Kazu2) = 0
                        ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_dy(Kazu1, Kazu2) = 0
                        ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_active(Kazu1, Kazu2) = 0
                    End If
                    ' The hit test matches the first mover. The same enemy index split at 55 and
                    ' the same 10 to 30 box apply.
                    For Kazu6 = 0 To ch_Teki1_1_MAX
                        If ch_Teki1_1_Px(Kazu6) <= ScreenWidth - 200 Then
                            If ch_Teki1_1_Active(Kazu6) = 1 Or ch_Teki1_1_BonBon(Kazu6) = 0 Then
                                If 10 <= ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_x(Kazu1, Kazu2) - ch_Teki1_1_Px(Kazu6) And ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_x(Kazu1, Kazu2) - ch_Teki1_1_Px(Kazu6) <= 30 Then
                                    If 10 <= ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_y(Kazu1, Kazu2) - ch_Teki1_1_Py(Kazu6) And ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_y(Kazu1, Kazu2) - ch_Teki1_1_Py(Kazu6) <= 30 Then
                                        If 0 <= Kazu6 And Kazu6 <= 54 Then
                                            ch_Teki1_1_BonBon(Kazu6) = 1
                                        End If
                                        If Kazu6 = 55 And m_GameTime >= 1970 Then
                                            ch_Teki1_1_BonBon(Kazu6) = 1
                                        End If
                                        If 56 <= Kazu6 And Kazu6 <= ch_Teki1_1_MAX Then
                                            ch_Teki1_1_BonBon(Kazu6) = 1
                                        End If

                                    End If
                                End If

                            End If
                        End If
                    Next Kazu6
                End If
            Next Kazu2
        Next Kazu1
    End Sub


    ''' <summary>
    ''' Arms the 34 shots of slot Kazu0 in the first spread family: 17 rows times 2 columns. Each
    ''' cell is armed only if it is inactive.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_Val1nt3d5w_1_1_0(ByVal Kazu0 As Integer)
        Dim Kazu1 As Integer
        Dim Kazu2 As Integer
        Dim Kazu3 As Integer
        For Kazu1 = 0 To 16
            For Kazu2 = 0 To 1
                If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_active(Kazu0, Kazu1, Kazu2) = 0 Then
                    ' This inner loop runs once, with Kazu3 = 0. It copies column 0 of the first
                    ' single family's slot Kazu0 and adds (24, 9), so every cell starts at the
                    ' same point.
                    For Kazu3 = 0 To 0
                        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_x(Kazu0, Kazu1, Kazu2) = ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_x(Kazu0, Kazu3) + 24
                        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_y(Kazu0, Kazu1, Kazu2) = ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_y(Kazu0, Kazu3) + 9
                    Next Kazu3
                    ' The base speed is 20, and the mover multiplies it by the row number plus
                    ' one.
                    ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_dx(Kazu0, Kazu1, Kazu2) = 20
                    ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_dy(Kazu0, Kazu1, Kazu2) = 20
                    ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_acnt(Kazu0, Kazu1, Kazu2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_hcnt(Kazu0, Kazu1, Kazu2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_hcn(Kazu0, Kazu1, Kazu2) = 0
                    ' Active is set last, so Move sees each cell only after all its fields are
                    ' filled.
                    ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_active(Kazu0, Kazu1, Kazu2) = 1
                End If
            Next Kazu2
        Next Kazu1
    End Sub


    ''' <summary>
    ''' Spawns slot 0 at count 20, before the reset, and slots 1 to 5 on the next five calls. The
    ''' counter wraps at 20, so a new burst of spreads starts every 20 calls.
    ''' </summary>
    Public Sub SetJiki1_1_Op1_1_Val1nt3d5w_1_1_0()
        ' Raising the counter first means slot 1 arms on the first call after a reset.
        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_St += 1

        ' Count 20 is tested before the reset at the end, so slot 0 arms on the last call of each
        ' cycle.
        If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_St = 20 Then
            PutJiki1_1_Op1_1_Val1nt3d5w_1_1_0(0)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_St = 1 Then
            PutJiki1_1_Op1_1_Val1nt3d5w_1_1_0(1)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_St = 2 Then
            PutJiki1_1_Op1_1_Val1nt3d5w_1_1_0(2)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_St = 3 Then
            PutJiki1_1_Op1_1_Val1nt3d5w_1_1_0(3)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_St = 4 Then
            PutJiki1_1_Op1_1_Val1nt3d5w_1_1_0(4)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_St = 5 Then
            PutJiki1_1_Op1_1_Val1nt3d5w_1_1_0(5)
        End If
        ' Using >= keeps the counter within 0 to 20.
        If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_St >= 20 Then
            ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_St = 0
        End If
    End Sub

    ''' <summary>
    ''' Moves every active shot of the first spread family by one frame, with a wave offset, random
    ''' vertical jitter, a speed that grows by row, and then the area and hit tests.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_Val1nt3d5w_1_1_0()

        Dim rndmv As System.Random = New System.Random()


        Dim Kazu1 As Integer
        Dim Kazu2 As Integer
        Dim Kazu3 As Integer
        Dim Kazu6 As Integer

        For Kazu1 = 0 To 5
            For Kazu2 = 0 To 16
                For Kazu3 = 0 To 1
                    If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_active(Kazu1, Kazu2, Kazu3) = 1 Then
                        ' hcnt runs 1 to 8 in two-frame bands. Over frames 1 to 8, hcn takes 40,
                        ' 80, 40, 0, -40, -80, -40, 0, so it returns to 0 at the end of each
                        ' cycle.
                        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_hcnt(Kazu1, Kazu2, Kazu3) += 1
                        If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_hcnt(Kazu1, Kazu2, Kazu3) >= 1 And ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_hcnt(Kazu1, Kazu2, Kazu3) <= 2 Then
                            ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_hcn(Kazu1, Kazu2, Kazu3) += 40
                        End If
                        If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_hcnt(Kazu1, Kazu2, Kazu3) >= 3 And ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_hcnt(Kazu1, Kazu2, Kazu3) <= 4 Then
                            ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_hcn(Kazu1, Kazu2, Kazu3) -= 40
                        End If
                        If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_hcnt(Kazu1, Kazu2, Kazu3) >= 5 And ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_hcnt(Kazu1, Kazu2, Kazu3) <= 6 Then
                            ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_hcn(Kazu1, Kazu2, Kazu3) -= 40
                        End If
                        If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_hcnt(Kazu1, Kazu2, Kazu3) >= 7 And ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_hcnt(Kazu1, Kazu2, Kazu3) <= 8 Then
                            ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_hcn(Kazu1, Kazu2, Kazu3) += 40
                        End If
                        ' The test is >= 8, so count 8 is still used in the 7 to 8 band above
                        ' before the counter goes back to 0.
                        If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_hcnt(Kazu1, Kazu2, Kazu3) >= 8 Then ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_hcnt(Kazu1, Kazu2, Kazu3) = 0

                        ' Next(30) returns 0 to 29, so the difference ranges from -29 to 29. Each
                        ' shot's y shifts by that much in either direction, drawn on its own,
                        ' every frame.
                        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_y(Kazu1, Kazu2, Kazu3) = Convert.ToInt32(ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_y(Kazu1, Kazu2, Kazu3) + (Math.Floor(rndmv.Next(30) - rndmv.Next(30))))

                        ' The step scales with the row: dx * (1 + Kazu2) is 20 for row 0 and 340
                        ' for row 16. Column 1 adds 40 degrees to the angle of column 0. The 9 *
                        ' hcn * π / 180 term sits outside Cos and Sin and is added to the step as
                        ' is, so hcn 80 adds about 12.57 before CInt, on both x and y.
                        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_x(Kazu1, Kazu2, Kazu3) += CInt(ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_dx(Kazu1, Kazu2, Kazu3) * (1 + Kazu2) * Math.Cos(-0.3490658503988659 + 40 * Kazu3 * Math.PI / 180) + 9 * ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_hcn(Kazu1, Kazu2, Kazu3) * Math.PI / 180)
                        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_y(Kazu1, Kazu2, Kazu3) += CInt(ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_dy(Kazu1, Kazu2, Kazu3) * (1 + Kazu2) * Math.Sin(-0.3490658503988659 + 40 * Kazu3 * Math.PI / 180) + 9 * ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_hcn(Kazu1, Kazu2, Kazu3) * Math.PI / 180)

                        ' The test uses the shot at (Kazu1, 0, 0) for every row and column. All 34
                        ' shots of a slot are parked in the same frame that shot 0 leaves the
                        ' area. The right limit here is ScreenWidth + 1630.
                        If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_x(Kazu1, 0, 0) <= -1630 _
                        Or ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_x(Kazu1, 0, 0) >= ScreenWidth + 30 + 1600 _
                        Or ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_y(Kazu1, 0, 0) <= -1630 _
                        Or ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_y(Kazu1, 0, 0) >= ScreenHeight + 30 + 1600 Then
                            ' Cell (0, 0) comes first in loop order. Once it is parked at x -2550,
                            ' this test is true for every later cell in the slot, which clears the
                            ' whole slot in one frame.
                            ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_x(Kazu1, Kazu2, Kazu3) = -2550
                            ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_y(Kazu1, Kazu2, Kazu3) = -3550
                            ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_dx(Kazu1, Kazu2, Kazu3) = 0
                            ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_dy(Kazu1, Kazu2, Kazu3) = 0
                            ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_active(Kazu1, Kazu2, Kazu3) = 0
                        End If
                        ' The hit test matches the single-shot movers: a box 10 to 30 past the
                        ' enemy on both axes, and index 55 gated by m_GameTime.
                        For Kazu6 = 0 To ch_Teki1_1_MAX
                            If ch_Teki1_1_Px(Kazu6) <= ScreenWidth - 200 Then
                                If ch_Teki1_1_Active(Kazu6) = 1 Or ch_Teki1_1_BonBon(Kazu6) = 0 Then
                                    If 10 <= ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_x(Kazu1, Kazu2, Kazu3) - ch_Teki1_1_Px(Kazu6) And ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_x(Kazu1, Kazu2, Kazu3) - ch_Teki1_1_Px(Kazu6) <= 30 Then
                                        If 10 <= ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_y(Kazu1, Kazu2, Kazu3) - ch_Teki1_1_Py(Kazu6) And ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_y(Kazu1, Kazu2, Kazu3) - ch_Teki1_1_Py(Kazu6) <= 30 Then
                                            If 0 <= Kazu6 And Kazu6 <= 54 Then
                                                ch_Teki1_1_BonBon(Kazu6) = 1
                                            End If
                                            If Kazu6 = 55 And m_GameTime >= 1970 Then
                                                ch_Teki1_1_BonBon(Kazu6) = 1
                                            End If
                                            If 56 <= Kazu6 And Kazu6 <= ch_Teki1_1_MAX Then
                                                ch_Teki1_1_BonBon(Kazu6) = 1
                                            End If

                                        End If
                                    End If

                                End If
                            End If
                        Next Kazu6
                    End If
                Next Kazu3
            Next Kazu2
        Next Kazu1
    End Sub


    ''' <summary>
    ''' Arms slot Kazu0 of the second spread family the same way as the first. The only difference
    ''' is the source: the start point comes from the second single family's slot Kazu0, column 0,
    ''' plus (24, 9).
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_Val1nt3d5w_1_1_1(ByVal Kazu0 As Integer)
        Dim Kazu1 As Integer
        Dim Kazu2 As Integer
        Dim Kazu3 As Integer
        For Kazu1 = 0 To 16
            For Kazu2 = 0 To 1
                ' Only inactive cells are rewritten, so cells of this slot that are still flying
                ' keep their current state.
                If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_active(Kazu0, Kazu1, Kazu2) = 0 Then
                    For Kazu3 = 0 To 0
                        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_x(Kazu0, Kazu1, Kazu2) = ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_x(Kazu0, Kazu3) + 24
                        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_y(Kazu0, Kazu1, Kazu2) = ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_y(Kazu0, Kazu3) + 9
                    Next Kazu3
                    ' The speed of 20 is a base value, scaled by the row in the same way as in the
                    ' first spread family's mover.
                    ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_dx(Kazu0, Kazu1, Kazu2) = 20
                    ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_dy(Kazu0, Kazu1, Kazu2) = 20
                    ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_acnt(Kazu0, Kazu1, Kazu2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_hcnt(Kazu0, Kazu1, Kazu2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_hcn(Kazu0, Kazu1, Kazu2) = 0
                    ' The flag is raised last, after the position, speeds and counters are set.
                    ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_active(Kazu0, Kazu1, Kazu2) = 1
                End If
            Next Kazu2
        Next Kazu1
    End Sub

#End Region

End Class
