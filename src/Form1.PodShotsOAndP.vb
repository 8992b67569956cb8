' Drives three shot patterns fired from the player's options. Each pattern has a Set routine that
' counts calls and picks which slot to fill, a Put routine that starts a shot in that slot only
' when it is free, and a Move routine that advances every active shot, retires it past the screen
' limits and marks overlapping enemies. All state lives in Form1 arrays indexed by slot, so a
' pattern's Set, Put and Move share the same active, x, y, dx, dy and counter arrays. The Move
' routines affect enemies only by writing ch_Teki1_1_BonBon, and no shot is deactivated on a hit,
' so one shot can mark several enemies in its path.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
    '●リスト
    '########　 WayShot1(タイプ1)リスト　#########
    '１自機、２アビリティ・オプション、３ウエイト、
    '５Ｐ１発

    '１自機、２アビリティ・オプション、４マルチプル、

    '自機ショット,オプション１、発射タイプ４、マルチプル１、Ｎロー：0、Ｍパターン：0、レベル：0

    '●敵
    '敵
    '１　テキ
    '１　ザコム
    '####################################
    '##      Move      　       ##
    '#####################################
    Public Sub SetJiki1_1_Op1_1_Val1nt3d5w_1_1_1()
        'val1nt3d5w
        '1自機、1優先固定方向、未使用時　全て
        '3w5、3ウエイトする。
        '5方向、3ウエイト、5Ｐ
        '自機,オプション１、発射タイプ3、ウエイト3、Pタイプ5、ローテーション1、パターン1
        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_St = ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_St + 1
        ' St is incremented before these tests, so slot 0 fires at 20, on the call that wraps;
        ' after the wrap below, the next call sees 1.
        If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_St = 20 Then
            PutJiki1_1_Op1_1_Val1nt3d5w_1_1_1(0)
        End If
        ' Slots 1 to 5 fire on calls 1 to 5 in a row, and nothing fires again until St reaches 20.
        ' Each 20-call cycle therefore has a burst of six shots over calls 20 and 1 to 5, with
        ' fourteen quiet calls between bursts.
        If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_St = 1 Then
            PutJiki1_1_Op1_1_Val1nt3d5w_1_1_1(1)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_St = 2 Then
            PutJiki1_1_Op1_1_Val1nt3d5w_1_1_1(2)
        End If
        '３個目
        If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_St = 3 Then
            PutJiki1_1_Op1_1_Val1nt3d5w_1_1_1(3)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_St = 4 Then
            PutJiki1_1_Op1_1_Val1nt3d5w_1_1_1(4)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_St = 5 Then
            PutJiki1_1_Op1_1_Val1nt3d5w_1_1_1(5)
        End If
        ' The test uses >=, so a St already above 20 also restarts at 0 rather than counting on
        ' with no slot ever matching again.
        If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_St >= 20 Then
            ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_St = 0
        End If
    End Sub
    ''' <summary>
    ''' Advances a 6 by 17 by 2 grid of shots: i runs over the six slot numbers Set uses, j scales
    ''' the speed by 1 + j, and k picks one of two directions. Each active shot gets a sway offset
    ''' from hcn, a random vertical shake, a straight step, an off-screen check and an enemy hit
    ''' test, in that order.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_Val1nt3d5w_1_1_1()
        'val1nt3d5w
        '1自機、1優先固定方向、未使用時　全て
        '3w5、3ウエイトする。
        '5方向、3ウエイト、5Ｐ
        Dim RND As New System.Random
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        For i = 0 To 5
            For j = 0 To 16
                For k = 0 To 1
                    If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_active(i, j, k) = 1 Then
                        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_hcnt(i, j, k) = ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_hcnt(i, j, k) + 1
                        ' hcnt runs 1 to 8 and hcn changes by -40, -40, +40, +40, +40, +40, -40,
                        ' -40. Starting from 0 it goes -40, -80, -40, 0, 40, 80, 40, 0, so it ends
                        ' every 8-call cycle where it began.
                        If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_hcnt(i, j, k) >= 1 And ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_hcnt(i, j, k) <= 1 + 1 Then
                            ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_hcn(i, j, k) = ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_hcn(i, j, k) - 40
                        End If
                        If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_hcnt(i, j, k) >= 3 And ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_hcnt(i, j, k) <= 3 + 1 Then
                            ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_hcn(i, j, k) = ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_hcn(i, j, k) + 40
                        End If
                        If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_hcnt(i, j, k) >= 5 And ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_hcnt(i, j, k) <= 5 + 1 Then
                            ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_hcn(i, j, k) = ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_hcn(i, j, k) + 40
                        End If
                        If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_hcnt(i, j, k) >= 7 And ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_hcnt(i, j, k) <= 7 + 1 Then
                            ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_hcn(i, j, k) = ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_hcn(i, j, k) - 40
                        End If
                        ' On hcnt 8 the -40 step above has already run, so the reset comes after
                        ' the last step and the next call starts again at hcnt 1.
                        If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_hcnt(i, j, k) >= 7 + 1 Then
                            ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_hcnt(i, j, k) = 0
                        End If
                        ' Each Next(30) gives 0 to 29, so their difference shakes y by -29 to 29
                        ' on every call; Math.Floor leaves this integer unchanged.
                        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_y(i, j, k) = CInt(ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_y(i, j, k) + Math.Floor(RND.Next(30) - RND.Next(30)))
                        ' The angle is -20 degrees for k = 0 and +20 degrees for k = 1. The hcn
                        ' term sits outside Math.Cos and is added as hcn * pi / 20, so it shifts x
                        ' and y alike. Example with dx = 10, j = 0, k = 0, hcn = -40: 10 * 0.940 -
                        ' 6.28 = 3.11, which CInt rounds to 3.
                        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_x(i, j, k) = ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_x(i, j, k) + CInt(ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_dx(i, j, k) * (1 + j) * Math.Cos((-20 + 0 * 2) * 3.141592653589793 / 180# + 20 * 2 * k * 3.141592653589793 / 180#) + 9 * ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_hcn(i, j, k) * 3.141592653589793 / 180#)
                        ' With dy = 10, j = 0, k = 0 and hcn = 0, sin(-20 degrees) is -0.342, so y
                        ' moves by CInt(-3.42) = -3. With k = 1 the step is +3, so the two k
                        ' streams move apart vertically.
                        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_y(i, j, k) = ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_y(i, j, k) + CInt(ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_dy(i, j, k) * (1 + j) * Math.Sin((-20 + 0 * 2) * 3.141592653589793 / 180# + 20 * 2 * k * 3.141592653589793 / 180#) + 9 * ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_hcn(i, j, k) * 3.141592653589793 / 180#)
                        ' The limits are read from element (i, 0, 0), not from the shot being
                        ' moved. Once that element leaves, it is parked at -2550, which keeps the
                        ' test true while it stays parked, so each later active shot of slot i is
                        ' retired as the loops reach it.
                        If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_x(i, 0, 0) <= -1630 Or ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_x(i, 0, 0) >= ScreenWidth + 30 + 1600 Or ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_y(i, 0, 0) <= -1630 Or ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_y(i, 0, 0) >= ScreenHeight + 30 + 1600 Then
                            ' The parked position -2550, -3550 lies beyond the -1630 limits. With
                            ' dx, dy and active set to 0, the loops skip the shot from then on.
                            ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_x(i, j, k) = -2550 '私用？
                            ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_y(i, j, k) = -3550
                            ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_dx(i, j, k) = 0
                            ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_dy(i, j, k) = 0
                            ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_active(i, j, k) = 0
                        End If
                        '敵０
                        Dim l As Integer
                        ' Each enemy from 0 to ch_Teki1_1_MAX is tested against this shot. A hit
                        ' only sets BonBon; active stays 1, so the shot keeps moving and can hit
                        ' again.
                        For l = 0 To ch_Teki1_1_MAX
                            If ch_Teki1_1_Px(l) <= ScreenWidth - 200 Then
                                ' Only enemies with Px <= ScreenWidth - 200 are tested. They must also
                                ' have Active = 1 or BonBon still 0.
                                If ch_Teki1_1_Active(l) = 1 Or ch_Teki1_1_BonBon(l) = 0 Then
                                    ' A hit needs the shot to be 10 to 30 greater than the enemy's
                                    ' Px and Py on both axes. Example: an enemy at 100, 200 and a
                                    ' shot at 115, 225 give offsets 15 and 25, a hit; a shot at x
                                    ' 105 gives 5 and misses.
                                    If 10 <= ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_x(i, j, k) - ch_Teki1_1_Px(l) And ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_x(i, j, k) - ch_Teki1_1_Px(l) <= 30 Then
                                        If 10 <= ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_y(i, j, k) - ch_Teki1_1_Py(l) And ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_y(i, j, k) - ch_Teki1_1_Py(l) <= 30 Then
                                            ' Enemies 0 to 54 and 56 up to ch_Teki1_1_MAX are
                                            ' marked on any hit; enemy 55 is marked only once
                                            ' m_GameTime has reached 1970.
                                            If l >= 0 And l <= 54 Then
                                                ch_Teki1_1_BonBon(l) = 1
                                            End If
                                            If l = 54 + 1 And m_GameTime >= 1000 + 900 + 70 Then
                                                ch_Teki1_1_BonBon(l) = 1
                                            End If
                                            If l >= 54 + 2 And l <= ch_Teki1_1_MAX Then
                                                ch_Teki1_1_BonBon(l) = 1
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        Next l
                    End If
                Next k
            Next j
        Next i
    End Sub
    ''' <summary>
    ''' Starts a shot in slot Kazu0 at the option 0 position, offset by 24 on x and 9 on y, moving
    ''' at 12 per call. The loop body runs once, for i = 0, matching the single column the Move
    ''' routine reads.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_Val1nt4d_1_1_0(ByVal Kazu0 As Integer)
        Dim i As Integer = 0
        Do While i <= 0
            ' If the slot's shot is still active, the call does nothing, so that firing is skipped
            ' rather than restarting the shot.
            If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_active(Kazu0, i) = 0 Then
                ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_x(Kazu0, i) = ch_Jiki1_1_Op1_1_Px(0) + 12 * 2
                ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_y(Kazu0, i) = ch_Jiki1_1_Op1_1_Py(0) + 9 * 1
                ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_dx(Kazu0, i) = 12
                ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_dy(Kazu0, i) = 12
                ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_acnt(Kazu0, i) = 0
                ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_hcnt(Kazu0, i) = 0
                ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_hcn(Kazu0, i) = 0
                ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_active(Kazu0, i) = 1
            End If
            i = i + 1
        Loop
    End Sub
    ''' <summary>
    ''' Slots 1 to 5 fire on St 7, 14, 21, 28 and 35. The counter wraps at 50, so one cycle is 50
    ''' calls. Slot 0 fires at 50, on the call that wraps.
    ''' </summary>
    Public Sub SetJiki1_1_Op1_1_Val1nt4d_1_1_0()
        ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_St = ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_St + 1
        If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_St = 50 Then
            PutJiki1_1_Op1_1_Val1nt4d_1_1_0(0)
        End If
        ' Slot 5 at 35 and slot 0 at 50 are 15 calls apart. Every other pair of firings is 7
        ' apart, since the next cycle's slot 1 comes 7 calls after the wrap.
        If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_St = 7 Then
            PutJiki1_1_Op1_1_Val1nt4d_1_1_0(1)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_St = 14 Then
            PutJiki1_1_Op1_1_Val1nt4d_1_1_0(2)
        End If
        '３個目
        If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_St = 21 Then
            PutJiki1_1_Op1_1_Val1nt4d_1_1_0(3)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_St = 28 Then
            PutJiki1_1_Op1_1_Val1nt4d_1_1_0(4)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_St = 35 Then
            PutJiki1_1_Op1_1_Val1nt4d_1_1_0(5)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_St >= 50 Then
            ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_St = 0
        End If
    End Sub
    ''' <summary>
    ''' Moves up to six single shots of option 0. With j only 0, the angle 4 * j is 0 degrees, so
    ''' with dx = 12 from Put, x grows by 12 each call and the sin term adds 0 to y.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_Val1nt4d_1_1_0()
        Dim i As Integer
        Dim j As Integer
        For i = 0 To 6 - 1
            For j = 0 To 1 - 1
                If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_active(i, j) = 1 Then
                    ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_hcnt(i, j) = ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_hcnt(i, j) + 1
                    ' Every step here adds or subtracts 0, so hcn keeps the 0 that Put gave it and
                    ' the y += hcn line below does not move the shot; hcnt still cycles 1 to 20.
                    If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_hcnt(i, j) >= 1 And ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_hcnt(i, j) <= 5 Then 'hc1  5
                        ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_hcn(i, j) = ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_hcn(i, j) + 0
                    End If
                    If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_hcnt(i, j) >= 6 And ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_hcnt(i, j) <= 10 Then 'hc2   10
                        ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_hcn(i, j) = ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_hcn(i, j) - 0
                    End If
                    If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_hcnt(i, j) >= 11 And ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_hcnt(i, j) <= 15 Then 'hc3    15
                        ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_hcn(i, j) = ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_hcn(i, j) - 0
                    End If
                    If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_hcnt(i, j) >= 16 And ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_hcnt(i, j) <= 20 Then 'hc4    20
                        ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_hcn(i, j) = ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_hcn(i, j) + 0
                    End If
                    ' hcnt 20 gets the 16-to-20 step before this reset, so the next call begins
                    ' again at 1.
                    If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_hcnt(i, j) >= 20 Then
                        ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_hcnt(i, j) = 0
                    End If
                    ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_y(i, j) = ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_y(i, j) + ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_hcn(i, j)
                    ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_x(i, j) = ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_x(i, j) + CInt(ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_dx(i, j) * Math.Cos((0 + 4 * j) * 3.141592653589793 / 180#))
                    ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_y(i, j) = ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_y(i, j) + CInt(ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_dy(i, j) * Math.Sin((0 + 4 * j) * 3.141592653589793 / 180#))
                    ' The right limit here is ScreenWidth + 630, not the ScreenWidth + 1630 used by the 3d5w
                    ' shots.
                    If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_x(i, 0) <= -1630 Or ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_x(i, 0) >= ScreenWidth + 30 + 600 Or ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_y(i, 0) <= -1630 Or ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_y(i, 0) >= ScreenHeight + 30 + 1600 Then
                        ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_x(i, j) = -2550 '私用？
                        ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_y(i, j) = -3550
                        ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_dx(i, j) = 0
                        ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_dy(i, j) = 0
                        ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_active(i, j) = 0
                    End If
                    '敵０
                    Dim l As Integer
                    ' The hit test matches the 3d5w shots: the same 10 to 30 box, the same enemy
                    ' filters and the same m_GameTime gate on enemy 55. The shot stays active
                    ' after marking an enemy.
                    For l = 0 To ch_Teki1_1_MAX
                        If ch_Teki1_1_Px(l) <= ScreenWidth - 200 Then
                            If ch_Teki1_1_Active(l) = 1 Or ch_Teki1_1_BonBon(l) = 0 Then
                                If 10 <= ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_x(i, j) - ch_Teki1_1_Px(l) And ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_x(i, j) - ch_Teki1_1_Px(l) <= 30 Then
                                    If 10 <= ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_y(i, j) - ch_Teki1_1_Py(l) And ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_y(i, j) - ch_Teki1_1_Py(l) <= 30 Then
                                        If l >= 0 And l <= 54 Then
                                            ch_Teki1_1_BonBon(l) = 1
                                        End If
                                        If l = 54 + 1 And m_GameTime >= 1000 + 900 + 70 Then
                                            ch_Teki1_1_BonBon(l) = 1
                                        End If
                                        If l >= 54 + 2 And l <= ch_Teki1_1_MAX Then
                                            ch_Teki1_1_BonBon(l) = 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next l
                End If
            Next j
        Next i
    End Sub
    ''' <summary>
    ''' Works like the option 0 version but starts from the option 1 position Px(1), Py(1) and fills
    ''' its own arrays, so the two options' shots never share slots.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_Val1nt4d_1_1_1(ByVal Kazu0 As Integer)
        Dim i As Integer = 0
        Do While i <= 0
            If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_active(Kazu0, i) = 0 Then
                ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_x(Kazu0, i) = ch_Jiki1_1_Op1_1_Px(1) + 12 * 2
                ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_y(Kazu0, i) = ch_Jiki1_1_Op1_1_Py(1) + 9 * 1
                ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_dx(Kazu0, i) = 12
                ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_dy(Kazu0, i) = 12
                ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_acnt(Kazu0, i) = 0
                ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_hcnt(Kazu0, i) = 0
                ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_hcn(Kazu0, i) = 0
                ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_active(Kazu0, i) = 1
            End If
            i = i + 1
        Loop
    End Sub
    ''' <summary>
    ''' Uses its own St counter with the same 50-call schedule as the option 0 version; the two fire
    ''' together only while their counters hold the same value.
    ''' </summary>
    Public Sub SetJiki1_1_Op1_1_Val1nt4d_1_1_1()
        ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_St = ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_St + 1
        If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_St = 50 Then
            PutJiki1_1_Op1_1_Val1nt4d_1_1_1(0)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_St = 7 Then
            PutJiki1_1_Op1_1_Val1nt4d_1_1_1(1)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_St = 14 Then
            PutJiki1_1_Op1_1_Val1nt4d_1_1_1(2)
        End If
        '３個目
        If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_St = 21 Then
            PutJiki1_1_Op1_1_Val1nt4d_1_1_1(3)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_St = 28 Then
            PutJiki1_1_Op1_1_Val1nt4d_1_1_1(4)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_St = 35 Then
            PutJiki1_1_Op1_1_Val1nt4d_1_1_1(5)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_St >= 50 Then
            ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_St = 0
        End If
    End Sub
    ''' <summary>
    ''' Mirrors the option 0 Move on the _1_1_1 arrays: a straight run at 12 per call along x,
    ''' retired at the same limits.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_Val1nt4d_1_1_1()
        Dim i As Integer
        Dim j As Integer
        For i = 0 To 6 - 1
            For j = 0 To 1 - 1
                If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_active(i, j) = 1 Then
                    ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_hcnt(i, j) = ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_hcnt(i, j) + 1
                    ' As with option 0, each hcn step is 0, so hcn stays 0 and only the dx, dy
                    ' step moves the shot.
                    If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_hcnt(i, j) >= 1 And ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_hcnt(i, j) <= 5 Then
                        ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_hcn(i, j) = ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_hcn(i, j) - 0
                    End If
                    If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_hcnt(i, j) >= 6 And ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_hcnt(i, j) <= 10 Then
                        ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_hcn(i, j) = ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_hcn(i, j) + 0
                    End If
                    If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_hcnt(i, j) >= 11 And ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_hcnt(i, j) <= 15 Then
                        ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_hcn(i, j) = ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_hcn(i, j) + 0
                    End If
                    If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_hcnt(i, j) >= 16 And ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_hcnt(i, j) <= 20 Then
                        ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_hcn(i, j) = ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_hcn(i, j) - 0
                    End If
                    If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_hcnt(i, j) >= 20 Then
                        ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_hcnt(i, j) = 0
                    End If
                    ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_y(i, j) = ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_y(i, j) + ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_hcn(i, j)
                    ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_x(i, j) = ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_x(i, j) + CInt(ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_dx(i, j) * Math.Cos((0 + 4 * j) * 3.141592653589793 / 180#))
                    ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_y(i, j) = ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_y(i, j) + CInt(ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_dy(i, j) * Math.Sin((0 + 4 * j) * 3.141592653589793 / 180#))
                    ' The off-screen test reads (i, 0), which with j fixed at 0 is the moved shot
                    ' itself.
                    If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_x(i, 0) <= -1630 Or ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_x(i, 0) >= ScreenWidth + 30 + 600 Or ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_y(i, 0) <= -1630 Or ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_y(i, 0) >= ScreenHeight + 30 + 1600 Then
                        ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_x(i, j) = -2550 '私用？
                        ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_y(i, j) = -3550
                        ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_dx(i, j) = 0
                        ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_dy(i, j) = 0
                        ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_active(i, j) = 0
                    End If
                    '敵０
                    Dim l As Integer
                    ' Same enemy loop as above: enemies 0 to 54 and 56 onward are marked on any
                    ' hit, and enemy 55 only from m_GameTime 1970 onward.
                    For l = 0 To ch_Teki1_1_MAX
                        If ch_Teki1_1_Px(l) <= ScreenWidth - 200 Then
                            If ch_Teki1_1_Active(l) = 1 Or ch_Teki1_1_BonBon(l) = 0 Then
                                If 10 <= ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_x(i, j) - ch_Teki1_1_Px(l) And ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_x(i, j) - ch_Teki1_1_Px(l) <= 30 Then
                                    If 10 <= ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_y(i, j) - ch_Teki1_1_Py(l) And ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_y(i, j) - ch_Teki1_1_Py(l) <= 30 Then
                                        If l >= 0 And l <= 54 Then
                                            ch_Teki1_1_BonBon(l) = 1
                                        End If
                                        If l = 54 + 1 And m_GameTime >= 1000 + 900 + 70 Then
                                            ch_Teki1_1_BonBon(l) = 1
                                        End If
                                        If l >= 54 + 2 And l <= ch_Teki1_1_MAX Then
                                            ch_Teki1_1_BonBon(l) = 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next l
                End If
            Next j
        Next i
    End Sub

End Class
