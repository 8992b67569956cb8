' Spawns, schedules and moves player shots: two streams of single shots, plus five-direction
' spreads that start from those shots. All their state lives in Form1 arrays indexed by wave (0 to
' 5). A Set method bumps its own St counter on each call and calls the matching Put at fixed
' counts. Put fills inactive slots with a start point and a speed. Move then steps each active
' slot, retires slots whose wave has left a wide box around the screen, and sets ch_Teki1_1_BonBon
' to 1 on enemies inside a shot's hit window. A spread starts wherever the same wave of its
' single-shot stream is at that moment, so the order of these calls changes where spreads appear.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Advances every active shot of the _1_1_0 stream by one step, retires it once its wave is out
    ''' of bounds, then tests it against every enemy and flags hits through ch_Teki1_1_BonBon.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_Val1nt1d_1_1_0()
        Dim Num1 As Integer
        Dim Num2 As Integer
        Dim Teki_No As Integer
        Dim PX0 As Integer
        Dim PY0 As Integer
        Dim Q0 As Boolean

        Dim Num3 As Integer
        Dim Num4 As Integer
        Dim Temp1 As Integer
        Dim Temp2 As Integer
        Dim Q1 As Boolean

        ' Six waves with one slot each; Num4 only ever takes 0.
        For Num3 = 0 To 5
            For Num4 = 0 To 0
                If (ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_active(Num3, Num4) = 1) Then
                    ' hcnt counts up from 1 and is zeroed on reaching 20 below, so it runs 1 to 20
                    ' and the next call starts again at 1.
                    ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_hcnt(Num3, Num4) += 1
                    ' Each of the four bands adds or subtracts 0, so hcn keeps whatever value it
                    ' already had and the y offset below stays the same every call.
                    If (ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_hcnt(Num3, Num4) >= 1 And ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_hcnt(Num3, Num4) <= 5) Then
                        ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_hcn(Num3, Num4) += 0
                    End If
                    If (ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_hcnt(Num3, Num4) >= 6 And ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_hcnt(Num3, Num4) <= 10) Then
                        ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_hcn(Num3, Num4) -= 0
                    End If
                    If (ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_hcnt(Num3, Num4) >= 11 And ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_hcnt(Num3, Num4) <= 15) Then
                        ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_hcn(Num3, Num4) -= 0
                    End If
                    If (ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_hcnt(Num3, Num4) >= 16 And ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_hcnt(Num3, Num4) <= 20) Then
                        ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_hcn(Num3, Num4) += 0
                    End If
                    If (ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_hcnt(Num3, Num4) >= 20) Then
                        ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_hcnt(Num3, Num4) = 0
                    End If
                    ' hcn is added to y before the directional step, as a fixed extra y offset per
                    ' call.
                    ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_y(Num3, Num4) += ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_hcn(Num3, Num4)
                    ' With Num4 = 0 the angle is 0 degrees: the cosine is 1, so x gains exactly
                    ' dx, and the sine is 0, so dy adds nothing and the shot flies level. CInt
                    ' rounds halves to the nearest even integer.
                    ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_x(Num3, Num4) += CInt(ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_dx(Num3, Num4) * Math.Cos(0D + 4 * Num4 * Math.PI / 180))
                    ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_y(Num3, Num4) += CInt(ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_dy(Num3, Num4) * Math.Sin(0D + 4 * Num4 * Math.PI / 180))
                    ' The test reads column 0 of the wave. The box runs from -1630 to ScreenWidth + 630
                    ' in x and from -1630 to ScreenHeight + 1630 in y.
                    If (ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_x(Num3, 0) <= -1630 Or ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_x(Num3, 0) >= ScreenWidth + 30 + 600 Or ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_y(Num3, 0) <= -1630 Or ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_y(Num3, 0) >= ScreenHeight + 30 + 1600) Then
                        ' Parking the slot far off screen with zero speed and active 0 stops later
                        ' Move calls from stepping it until a Put call fills the slot again.
                        ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_x(Num3, Num4) = -2550
                        ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_y(Num3, Num4) = -3550
                        ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_dx(Num3, Num4) = 0
                        ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_dy(Num3, Num4) = 0
                        ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_active(Num3, Num4) = 0

                    End If

                    'Collision with Enemy
                    For Num1 = 0 To ch_Teki1_1_MAX
                        ' This pass runs even on the frame the shot was retired, using the parked
                        ' coordinates. Only enemies with Px at most ScreenWidth - 200 are tested.
                        If (ch_Teki1_1_Px(Num1) <= ScreenWidth - 200) Then
                            'Teki not dead or Teki is Bonbon
                            If (ch_Teki1_1_Active(Num1) = 1 Or ch_Teki1_1_BonBon(Num1) = 0) Then
                                ' The window is offset from the enemy's origin: x must be 10 to 30
                                ' past Px and y 10 to 30 past Py, both inclusive. For an enemy at
                                ' (100, 50), a hit needs x 110 to 130 and y 60 to 80. A hit does
                                ' not retire the shot, so one shot can flag several enemies in one
                                ' call and keep flagging as it moves on.
                                If (10 <= ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_x(Num3, Num4) - ch_Teki1_1_Px(Num1) And ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_x(Num3, Num4) - ch_Teki1_1_Px(Num1) <= 30) Then
                                    If (10 <= ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_y(Num3, Num4) - ch_Teki1_1_Py(Num1) And ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_y(Num3, Num4) - ch_Teki1_1_Py(Num1) <= 30) Then
                                        ' Indices 0 to 54 and 56 up to ch_Teki1_1_MAX are flagged
                                        ' on any hit. Index 55 is flagged only once m_GameTime
                                        ' reaches 1970, so earlier hits on it leave its BonBon
                                        ' unchanged.
                                        If (Num1 >= 0 And Num1 <= 54) Then
                                            ch_Teki1_1_BonBon(Num1) = 1
                                        End If

                                        If (Num1 = 55 And m_GameTime >= 1970) Then
                                            ch_Teki1_1_BonBon(Num1) = 1
                                        End If

                                        If (Num1 >= 56 And Num1 <= ch_Teki1_1_MAX) Then
                                            ch_Teki1_1_BonBon(Num1) = 1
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
    ''' Spawns wave Kazu0 of the _1_1_1 stream in its single slot, 24 right of and 9 below
    ''' ch_Jiki1_1_Op1_1_Px(1) and Py(1), with speed 12 and zeroed counters. Set passes 0 to 5, the
    ''' waves that Move walks.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_Val1nt1d_1_1_1(ByVal Kazu0 As Integer)
        Dim Px1 As Integer
        Dim Py1 As Integer
        Dim Num1 As Integer
        Dim Num2 As Integer

        For Num1 = 0 To 0
            ' An active slot is left alone, so a call while the wave is still flying does nothing
            ' and the wave skips that turn.
            If (ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_active(Kazu0, Num1) = 0) Then
                ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_x(Kazu0, Num1) = ch_Jiki1_1_Op1_1_Px(1) + 24
                ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_y(Kazu0, Num1) = ch_Jiki1_1_Op1_1_Py(1) + 9
                ' Only dx affects motion, because Move multiplies dy by the sine of 0. The shot
                ' moves 12 to the right per Move call.
                ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_dx(Kazu0, Num1) = 12
                ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_dy(Kazu0, Num1) = 12
                ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_acnt(Kazu0, Num1) = 0
                ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_hcnt(Kazu0, Num1) = 0
                ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_hcn(Kazu0, Num1) = 0
                ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_active(Kazu0, Num1) = 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each call advances St by one, giving a 50-call cycle. Waves 1 to 5 fire at counts 7, 14, 21,
    ''' 28 and 35, and wave 0 fires at 50.
    ''' </summary>
    Public Sub SetJiki1_1_Op1_1_Val1nt1d_1_1_1()
        ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_St += 1
        ' St is incremented before these tests, so this branch runs at 50, on the call that resets
        ' St. After the reset below, the next call sees 1.
        If (ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_St = 50) Then
            PutJiki1_1_Op1_1_Val1nt1d_1_1_1(0)
        End If
        ' Waves 1 to 5 are spaced 7 calls apart, and there is a 15-call gap from wave 5 at 35 to
        ' wave 0 at 50.
        If (ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_St = 7) Then
            PutJiki1_1_Op1_1_Val1nt1d_1_1_1(1)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_St = 14) Then
            PutJiki1_1_Op1_1_Val1nt1d_1_1_1(2)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_St = 21) Then
            PutJiki1_1_Op1_1_Val1nt1d_1_1_1(3)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_St = 28) Then
            PutJiki1_1_Op1_1_Val1nt1d_1_1_1(4)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_St = 35) Then
            PutJiki1_1_Op1_1_Val1nt1d_1_1_1(5)
        End If

        If (ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_St >= 50) Then
            ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_St = 0
        End If
    End Sub

    ''' <summary>
    ''' Applies the same stepping, retirement and hit rules as the _1_1_0 stream to the _1_1_1
    ''' arrays. The hcn bands differ only in sign, and every amount is still 0.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_Val1nt1d_1_1_1()
        Dim Num1 As Integer
        Dim Num2 As Integer
        Dim Teki_No As Integer
        Dim PX0 As Integer
        Dim PY0 As Integer
        Dim Q0 As Boolean

        Dim Num3 As Integer
        Dim Num4 As Integer
        Dim Temp1 As Integer
        Dim Temp2 As Integer
        Dim Q1 As Boolean

        For Num3 = 0 To 5
            For Num4 = 0 To 0
                If (ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_active(Num3, Num4) = 1) Then
                    ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_hcnt(Num3, Num4) += 1
                    If (ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_hcnt(Num3, Num4) >= 1 And ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_hcnt(Num3, Num4) <= 5) Then
                        ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_hcn(Num3, Num4) -= 0
                    End If
                    If (ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_hcnt(Num3, Num4) >= 6 And ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_hcnt(Num3, Num4) <= 10) Then
                        ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_hcn(Num3, Num4) += 0
                    End If
                    If (ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_hcnt(Num3, Num4) >= 11 And ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_hcnt(Num3, Num4) <= 15) Then
                        ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_hcn(Num3, Num4) += 0
                    End If
                    If (ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_hcnt(Num3, Num4) >= 16 And ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_hcnt(Num3, Num4) <= 20) Then
                        ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_hcn(Num3, Num4) -= 0
                    End If
                    If (ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_hcnt(Num3, Num4) >= 20) Then
                        ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_hcnt(Num3, Num4) = 0
                    End If
                    ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_y(Num3, Num4) += ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_hcn(Num3, Num4)
                    ' With dx at 12, x gains 12 per call: a shot spawned at x = 124 reaches 244
                    ' after ten calls, while y stays where it started.
                    ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_x(Num3, Num4) += CInt(ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_dx(Num3, Num4) * Math.Cos(0D + 4 * Num4 * Math.PI / 180))
                    ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_y(Num3, Num4) += CInt(ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_dy(Num3, Num4) * Math.Sin(0D + 4 * Num4 * Math.PI / 180))
                    ' Retires the wave once column 0 reaches the same box as the _1_1_0 stream.
                    ' With ScreenWidth 800 the x limit is 1430, so a shot from x = 124 is retired
                    ' on its 109th call, at 124 + 12·109 = 1432.
                    If (ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_x(Num3, 0) <= -1630 Or ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_x(Num3, 0) >= ScreenWidth + 30 + 600 Or ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_y(Num3, 0) <= -1630 Or ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_y(Num3, 0) >= ScreenHeight + 30 + 1600) Then
                        ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_x(Num3, Num4) = -2550
                        ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_y(Num3, Num4) = -3550
                        ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_dx(Num3, Num4) = 0
                        ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_dy(Num3, Num4) = 0
                        ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_active(Num3, Num4) = 0
                    End If

                    'Collision with Enemy
                    For Num1 = 0 To ch_Teki1_1_MAX
                        ' Same enemy filter and 10-to-30 hit window as the _1_1_0 stream,
                        ' including the later start for index 55.
                        If (ch_Teki1_1_Px(Num1) <= ScreenWidth - 200) Then
                            'Teki not dead or Teki is Bonbon
                            If (ch_Teki1_1_Active(Num1) = 1 Or ch_Teki1_1_BonBon(Num1) = 0) Then
                                If (10 <= ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_x(Num3, Num4) - ch_Teki1_1_Px(Num1) And ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_x(Num3, Num4) - ch_Teki1_1_Px(Num1) <= 30) Then
                                    If (10 <= ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_y(Num3, Num4) - ch_Teki1_1_Py(Num1) And ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_y(Num3, Num4) - ch_Teki1_1_Py(Num1) <= 30) Then
                                        If (Num1 >= 0 And Num1 <= 54) Then
                                            ch_Teki1_1_BonBon(Num1) = 1
                                        End If

                                        If (Num1 = 55 And m_GameTime >= 1970) Then
                                            ch_Teki1_1_BonBon(Num1) = 1
                                        End If

                                        If (Num1 >= 56 And Num1 <= ch_Teki1_1_MAX) Then
                                            ch_Teki1_1_BonBon(Num1) = 1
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
    ''' Spawns wave Kazu0 of the spread: 5 directions by 6 slots, 30 in all. Each inactive slot
    ''' starts 24 right of and 9 below the current position of single shot _1_1_0 wave Kazu0, with
    ''' speed 20.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_Val1nt1d5w_1_1_0(ByVal Kazu0 As Integer)
        Dim Px1 As Integer
        Dim Py1 As Integer
        Dim Num1 As Integer
        Dim Num2 As Integer
        Dim Num3 As Integer
        Dim Num4 As Integer

        For Num1 = 0 To 4
            For Num2 = 0 To 5
                ' Only inactive slots are refilled. Move retires all active slots of a wave in the
                ' same call, so after a retirement all 30 slots are refilled together.
                If (ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_active(Kazu0, Num1, Num2) = 0) Then
                    For Num3 = 0 To 0
                        ' The source shot is read whether or not it is active. If it has been
                        ' retired, its parked point gives a start of (-2526, -3541), which is
                        ' still below -1630 after the first step, so Move retires this wave on its
                        ' first call.
                        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_x(Kazu0, Num1, Num2) = ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_x(Kazu0, Num3) + 24
                        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_y(Kazu0, Num1, Num2) = ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_y(Kazu0, Num3) + 9
                    Next
                    ' Speed 20 on both axes; Move splits it into x and y steps by each slot's
                    ' direction.
                    ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_dx(Kazu0, Num1, Num2) = 20
                    ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_dy(Kazu0, Num1, Num2) = 20
                    ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_acnt(Kazu0, Num1, Num2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_hcnt(Kazu0, Num1, Num2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_hcn(Kazu0, Num1, Num2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_active(Kazu0, Num1, Num2) = 1
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Each call advances St by one, giving a 20-call cycle. Waves 1 to 5 fire on counts 1 to 5,
    ''' five calls in a row, and wave 0 fires on count 20.
    ''' </summary>
    Public Sub SetJiki1_1_Op1_1_Val1nt1d5w_1_1_0()
        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_St += 1
        If (ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_St = 20) Then
            PutJiki1_1_Op1_1_Val1nt1d5w_1_1_0(0)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_St = 1) Then
            PutJiki1_1_Op1_1_Val1nt1d5w_1_1_0(1)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_St = 2) Then
            PutJiki1_1_Op1_1_Val1nt1d5w_1_1_0(2)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_St = 3) Then
            PutJiki1_1_Op1_1_Val1nt1d5w_1_1_0(3)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_St = 4) Then
            PutJiki1_1_Op1_1_Val1nt1d5w_1_1_0(4)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_St = 5) Then
            PutJiki1_1_Op1_1_Val1nt1d5w_1_1_0(5)
        End If

        ' Resetting at 20 makes the cycle 20 calls long, and slot 0 fires on the call that resets.
        If (ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_St >= 20) Then
            ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_St = 0
        End If
    End Sub

    ''' <summary>
    ''' Advances the _1_1_0 spread: 6 waves by 5 directions by 6 slots, 180 slots per call. Each
    ''' active slot is checked against every enemy, with the same hcn, parking and hit rules as the
    ''' single shots.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_Val1nt1d5w_1_1_0()
        Dim Num1 As Integer
        Dim Num2 As Integer
        Dim Teki_No As Integer
        Dim PX0 As Integer
        Dim PY0 As Integer
        Dim Q0 As Boolean

        Dim Num3 As Integer
        Dim Num4 As Integer
        Dim Num5 As Integer
        Dim Temp1 As Integer
        Dim Temp2 As Integer
        Dim Q1 As Boolean

        For Num3 = 0 To 5
            For Num4 = 0 To 4
                For Num5 = 0 To 5
                    If (ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_active(Num3, Num4, Num5) = 1) Then
                        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_hcnt(Num3, Num4, Num5) += 1
                        If (ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_hcnt(Num3, Num4, Num5) >= 1 And ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_hcnt(Num3, Num4, Num5) <= 5) Then
                            ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_hcn(Num3, Num4, Num5) += 0
                        End If
                        If (ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_hcnt(Num3, Num4, Num5) >= 6 And ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_hcnt(Num3, Num4, Num5) <= 10) Then
                            ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_hcn(Num3, Num4, Num5) -= 0
                        End If
                        If (ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_hcnt(Num3, Num4, Num5) >= 11 And ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_hcnt(Num3, Num4, Num5) <= 15) Then
                            ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_hcn(Num3, Num4, Num5) -= 0
                        End If
                        If (ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_hcnt(Num3, Num4, Num5) >= 16 And ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_hcnt(Num3, Num4, Num5) <= 20) Then
                            ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_hcn(Num3, Num4, Num5) += 0
                        End If
                        If (ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_hcnt(Num3, Num4, Num5) >= 20) Then
                            ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_hcnt(Num3, Num4, Num5) = 0
                        End If
                        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_y(Num3, Num4, Num5) += ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_hcn(Num3, Num4, Num5)
                        ' Direction Num4 aims at -20° + 10°·Num4 (-0.3490658503988659 rad is
                        ' -20°), giving -20, -10, 0, 10 and 20 degrees. At speed 20, Num4 = 0
                        ' steps x by CInt(18.79) = 19 and y by CInt(-6.84) = -7. Num4 = 1 steps by
                        ' 20 and -3, Num4 = 2 by 20 and 0, and Num4 = 3 and 4 mirror 1 and 0 with
                        ' positive y.
                        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_x(Num3, Num4, Num5) += CInt(ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_dx(Num3, Num4, Num5) * Math.Cos(-0.3490658503988659 + 10 * Num4 * Math.PI / 180))
                        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_y(Num3, Num4, Num5) += CInt(ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_dy(Num3, Num4, Num5) * Math.Sin(-0.3490658503988659 + 10 * Num4 * Math.PI / 180))
                        ' Only element (Num3, 0, 0) is tested, so once it leaves, every slot of
                        ' that wave is retired as the loop reaches it. The x limit here is ScreenWidth +
                        ' 1630, wider than for the single shots.
                        If (ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_x(Num3, 0, 0) <= -1630 Or ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_x(Num3, 0, 0) >= ScreenWidth + 30 + 1600 Or ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_y(Num3, 0, 0) <= -1630 Or ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_y(Num3, 0, 0) >= ScreenHeight + 30 + 1600) Then
                            ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_x(Num3, Num4, Num5) = -2550
                            ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_y(Num3, Num4, Num5) = -3550
                            ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_dx(Num3, Num4, Num5) = 0
                            ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_dy(Num3, Num4, Num5) = 0
                            ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_active(Num3, Num4, Num5) = 0
                        End If

                        'Collision with Enemy
                        For Num1 = 0 To ch_Teki1_1_MAX
                            ' Same hit window and index rules as the single shots. The six slots
                            ' of one direction that were spawned together share a position and
                            ' velocity, so they flag the same enemies on the same calls.
                            If (ch_Teki1_1_Px(Num1) <= ScreenWidth - 200) Then
                                'Teki not dead or Teki is Bonbon
                                If (ch_Teki1_1_Active(Num1) = 1 Or ch_Teki1_1_BonBon(Num1) = 0) Then
                                    If (10 <= ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_x(Num3, Num4, Num5) - ch_Teki1_1_Px(Num1) And ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_x(Num3, Num4, Num5) - ch_Teki1_1_Px(Num1) <= 30) Then
                                        If (10 <= ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_y(Num3, Num4, Num5) - ch_Teki1_1_Py(Num1) And ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_y(Num3, Num4, Num5) - ch_Teki1_1_Py(Num1) <= 30) Then
                                            If (Num1 >= 0 And Num1 <= 54) Then
                                                ch_Teki1_1_BonBon(Num1) = 1
                                            End If

                                            If (Num1 = 55 And m_GameTime >= 1970) Then
                                                ch_Teki1_1_BonBon(Num1) = 1
                                            End If

                                            If (Num1 >= 56 And Num1 <= ch_Teki1_1_MAX) Then
                                                ch_Teki1_1_BonBon(Num1) = 1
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
    ''' Works like the _1_1_0 spread, but takes its start from single shot _1_1_1: wave Kazu0 begins
    ''' at that shot's column-0 position plus (24, 9), with speed 20.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_Val1nt1d5w_1_1_1(ByVal Kazu0 As Integer)
        Dim Px1 As Integer
        Dim Py1 As Integer
        Dim Num1 As Integer
        Dim Num2 As Integer
        Dim Num3 As Integer
        Dim Num4 As Integer

        For Num1 = 0 To 4
            For Num2 = 0 To 5
                ' As with the other spread, a slot still in flight is skipped and keeps its
                ' current position and speed.
                If (ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_active(Kazu0, Num1, Num2) = 0) Then
                    For Num3 = 0 To 0
                        ' The source coordinates are copied as they stand when this call runs, so
                        ' the spread starts wherever the _1_1_1 shot of the same wave has reached.
                        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_x(Kazu0, Num1, Num2) = ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_x(Kazu0, Num3) + 24
                        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_y(Kazu0, Num1, Num2) = ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_y(Kazu0, Num3) + 9
                    Next
                    ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_dx(Kazu0, Num1, Num2) = 20
                    ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_dy(Kazu0, Num1, Num2) = 20
                    ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_acnt(Kazu0, Num1, Num2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_hcnt(Kazu0, Num1, Num2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_hcn(Kazu0, Num1, Num2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_active(Kazu0, Num1, Num2) = 1
                End If
            Next
        Next
    End Sub

End Class
