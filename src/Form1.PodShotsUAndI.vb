' Runs three shot patterns on the form: for each, a Set routine counts its own calls and launches
' shots into six slot groups through a Put routine, and a Move routine advances every active shot,
' clears shots past a limit and marks enemies a shot touches. The spread pattern uses 3D arrays
' indexed by group, direction and sub-slot, and its five directions run from -20 to +20 degrees in
' 10 degree steps. The two straight patterns use 2D arrays and start next to entry 0 and entry 1
' of ch_Jiki1_1_Op1_1_Px/Py. Move acts only on slots whose active flag is 1, and the 2D Put
' routines are what set that flag. All routines share form fields with the enemy code:
' ch_Teki1_1_Px/Py/Active/BonBon and m_GameTime.
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'フォーム全体で使う変数を宣言する(極力使わない方がいい)

    Public Sub SetJiki1_1_Op1_1_Val1nt1d5w_1_1_1()
        '定期的にシューティングを配置する
        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_St += 1
        ' The counter goes up before the checks, so after the reset to 0 the next call sees 1. One
        ' cycle is 20 calls, and PutJiki1_1_Op1_1_Val1nt1d5w_1_1_1 is called for slot 0 on count 20,
        ' before the reset, and for slots 1 to 5 on counts 1 to 5.
        If ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_St = 20 Then
            ' Slot 0 fires on count 20 and slots 1 to 5 on the five calls right after the reset,
            ' so the six groups go out on six calls in a row, followed by 14 quiet calls.
            PutJiki1_1_Op1_1_Val1nt1d5w_1_1_1(0)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_St = 1 Then
            PutJiki1_1_Op1_1_Val1nt1d5w_1_1_1(1)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_St = 2 Then
            PutJiki1_1_Op1_1_Val1nt1d5w_1_1_1(2)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_St = 3 Then
            PutJiki1_1_Op1_1_Val1nt1d5w_1_1_1(3)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_St = 4 Then
            PutJiki1_1_Op1_1_Val1nt1d5w_1_1_1(4)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_St = 5 Then
            PutJiki1_1_Op1_1_Val1nt1d5w_1_1_1(5)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_St >= 20 Then
            ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_St = 0
        End If
    End Sub 'SetJiki1_1_O...
    ''' <summary>
    ''' Walks every element in three nested loops: Kazu0 is the group 0 to 5, Kazu1 the direction 0
    ''' to 4 and Kazu2 the sub-slot 0 to 5. Elements whose active flag is not 1 are skipped
    ''' entirely.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_Val1nt1d5w_1_1_1()
        'ショットを移動する
        '移動中のショットを移動
        For Kazu0 As Integer = 0 To 5
            ' Five directions, and Kazu1 also sets the angle, -20 + 10 * Kazu1 degrees: -20, -10,
            ' 0, 10 and 20.
            For Kazu1 As Integer = 0 To 5 - 1
                For Kazu2 As Integer = 0 To 5
                    If ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_active(Kazu0, Kazu1, Kazu2) = 1 Then
                        ' hcnt climbs 1 to 20 and then wraps. The four range checks below split
                        ' that cycle into four stretches of five frames each, and each stretch
                        ' adjusts hcn.
                        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_hcnt(Kazu0, Kazu1, Kazu2) += 1
                        If ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_hcnt(Kazu0, Kazu1, Kazu2) >= 1 And ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_hcnt(Kazu0, Kazu1, Kazu2) <= 5 Then
                            ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_hcn(Kazu0, Kazu1, Kazu2) -= 0
                        End If
                        If ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_hcnt(Kazu0, Kazu1, Kazu2) >= 6 And ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_hcnt(Kazu0, Kazu1, Kazu2) <= 10 Then
                            ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_hcn(Kazu0, Kazu1, Kazu2) += 0
                        End If
                        If ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_hcnt(Kazu0, Kazu1, Kazu2) >= 11 And ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_hcnt(Kazu0, Kazu1, Kazu2) <= 15 Then
                            ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_hcn(Kazu0, Kazu1, Kazu2) += 0
                        End If
                        If ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_hcnt(Kazu0, Kazu1, Kazu2) >= 16 And ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_hcnt(Kazu0, Kazu1, Kazu2) <= 20 Then
                            ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_hcn(Kazu0, Kazu1, Kazu2) -= 0
                        End If
                        ' Resetting at 20 makes the next frame read 1, so a frame count of 20
                        ' falls only in the 16 to 20 stretch.
                        If ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_hcnt(Kazu0, Kazu1, Kazu2) >= 20 Then
                            ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_hcnt(Kazu0, Kazu1, Kazu2) = 0
                        End If

                        ' hcn is added to y before the angled step, as a vertical offset that is
                        ' separate from dy.
                        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_y(Kazu0, Kazu1, Kazu2) += ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_hcn(Kazu0, Kazu1, Kazu2)

                        ' CInt rounds each step to a whole pixel. If dx and dy were 12, direction
                        ' 0 at -20 degrees would move 11 across and -4 down, and direction 1 at
                        ' -10 degrees would move 12 and -2.
                        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_x(Kazu0, Kazu1, Kazu2) +=
                            CInt(ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_dx(Kazu0, Kazu1, Kazu2) * Math.Cos(-20 * 3.141592653589793 / 180 + 10 * Kazu1 * 3.141592653589793 / 180))
                        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_y(Kazu0, Kazu1, Kazu2) +=
                            CInt(ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_dy(Kazu0, Kazu1, Kazu2) * Math.Sin(-20 * 3.141592653589793 / 180 + 10 * Kazu1 * 3.141592653589793 / 180))

                        ' The test reads only element (Kazu0, 0, 0), the -20 degree shot, so every
                        ' direction and sub-slot of group Kazu0 is cleared together once that one
                        ' shot passes a limit. If ScreenWidth is 1280, the right-hand limit is 1280 + 30
                        ' + 1600 = 2910.
                        If ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_x(Kazu0, 0, 0) <= -1630 Or ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_x(Kazu0, 0, 0) >= ScreenWidth + 30 + 1600 Or ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_y(Kazu0, 0, 0) <= -1630 Or ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_y(Kazu0, 0, 0) >= ScreenHeight + 30 + 1600 Then
                            '画面外
                            ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_x(Kazu0, Kazu1, Kazu2) = -2550
                            ' The parked coordinates are past the -1630 limit. While element
                            ' (Kazu0, 0, 0) stays parked, any other active shot in that group is
                            ' cleared on its next pass through this test.
                            ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_y(Kazu0, Kazu1, Kazu2) = -3550
                            ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_dx(Kazu0, Kazu1, Kazu2) = 0
                            ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_dy(Kazu0, Kazu1, Kazu2) = 0
                            ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_active(Kazu0, Kazu1, Kazu2) = 0
                        End If

                        ' The hit scan still runs for a shot that was cleared just above, using
                        ' its parked coordinates. A shot stays active after a hit, so one shot can
                        ' mark several enemies on the same frame or on later frames.
                        For Kazu01 As Integer = 0 To ch_Teki1_1_MAX
                            ' Enemies with Px above ScreenWidth - 200 are skipped, so no hit is
                            ' registered on them near the right side of the area.
                            If ch_Teki1_1_Px(Kazu01) <= ScreenWidth - 200 Then
                                ' An enemy passes this check if it is active or if its BonBon flag
                                ' is still 0. An inactive enemy with BonBon 0 is therefore still
                                ' tested.
                                If ch_Teki1_1_Active(Kazu01) = 1 Or ch_Teki1_1_BonBon(Kazu01) = 0 Then
                                    ' A hit needs the shot to sit 10 to 30 pixels right of and
                                    ' below the enemy's Px and Py. With an enemy at (100, 200), a
                                    ' shot at (115, 220) hits, but a shot at (105, 220) misses
                                    ' because 5 is under 10.
                                    If 10 <= ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_x(Kazu0, Kazu1, Kazu2) - ch_Teki1_1_Px(Kazu01) And ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_x(Kazu0, Kazu1, Kazu2) - ch_Teki1_1_Px(Kazu01) <= 30 Then
                                        If 10 <= ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_y(Kazu0, Kazu1, Kazu2) - ch_Teki1_1_Py(Kazu01) And ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_y(Kazu0, Kazu1, Kazu2) - ch_Teki1_1_Py(Kazu01) <= 30 Then
                                            '当たり
                                            '敵は消える
                                            If 0 <= Kazu01 And Kazu01 <= 54 Then
                                                ' Indexes 0 to 54 are marked on any hit. Marking an
                                                ' enemy whose flag is already 1 changes nothing.
                                                ch_Teki1_1_BonBon(Kazu01) = 1
                                            End If
                                            ' Index 55 is marked only once m_GameTime is at least
                                            ' 1970. At 1969 a hit on it leaves BonBon unchanged.
                                            If Kazu01 = 55 And m_GameTime >= 1970 Then
                                                ch_Teki1_1_BonBon(Kazu01) = 1
                                            End If
                                            ' If ch_Teki1_1_MAX is below 56, this range is empty
                                            ' and the loop never reaches it.
                                            If 56 <= Kazu01 And Kazu01 <= ch_Teki1_1_MAX Then
                                                ch_Teki1_1_BonBon(Kazu01) = 1
                                            End If
                                        End If
                                    End If
                                End If 'Active
                            End If
                        Next 'Kazu01

                    End If 'アクティブ[Kazu0]
                Next Kazu2
            Next Kazu1
        Next Kazu0
    End Sub 'MoveJiki1

    ''' <summary>
    ''' Places the straight shot for slot Kazu0 at entry 0 of ch_Jiki1_1_Op1_1_Px/Py. A slot that is
    ''' still active is left as it is, so a call for a busy slot does nothing.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_Val1nt2d_1_1_0(Kazu0 As Integer)
        ' Kazu1 takes only 0, so each slot holds a single shot.
        For Kazu1 As Integer = 0 To 0
            'ショットを配置
            If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_active(Kazu0, Kazu1) = 0 Then
                ' Starts the shot 24 right of and 9 below the source point. A source at (300, 400)
                ' gives a shot at (324, 409).
                ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_x(Kazu0, Kazu1) = ch_Jiki1_1_Op1_1_Px(0) + 24
                ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_y(Kazu0, Kazu1) = ch_Jiki1_1_Op1_1_Py(0) + 9
                ' Move multiplies dx by cos 0 and dy by sin 0. Only dx moves the shot, 12 pixels
                ' right per call.
                ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_dx(Kazu0, Kazu1) = 12
                ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_dy(Kazu0, Kazu1) = 12

                ' Clearing the counters makes Move's 20-frame cycle start at 1 again for a reused
                ' slot.
                ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_acnt(Kazu0, Kazu1) = 0
                ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_hcnt(Kazu0, Kazu1) = 0
                ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_hcn(Kazu0, Kazu1) = 0
                ' Sets the active flag last, after every field it covers has been written.
                ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_active(Kazu0, Kazu1) = 1
            End If
        Next Kazu1

    End Sub 'PutJiki1_1_Op1_1_Val1nt2d...

    Public Sub SetJiki1_1_Op1_1_Val1nt2d_1_1_0()
        '定期的にショットを配置
        '発射
        ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_St += 1
        ' The counter goes up before the checks, so after the reset to 0 the next call sees 1. One
        ' cycle is 50 calls, firing slot 0 at count 50, before the reset, and slots 1 to 5 at
        ' counts 7, 14, 21, 28 and 35.
        If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_St = 50 Then
            ' A slot only refires when its earlier shot is gone. If ScreenWidth is 1280, a shot
            ' from x 324 needs 133 calls to pass 1910, longer than one 50-call cycle, so that slot
            ' skips a cycle or more.
            PutJiki1_1_Op1_1_Val1nt2d_1_1_0(0)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_St = 7 Then
            PutJiki1_1_Op1_1_Val1nt2d_1_1_0(1)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_St = 14 Then
            PutJiki1_1_Op1_1_Val1nt2d_1_1_0(2)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_St = 21 Then
            PutJiki1_1_Op1_1_Val1nt2d_1_1_0(3)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_St = 28 Then
            PutJiki1_1_Op1_1_Val1nt2d_1_1_0(4)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_St = 35 Then
            PutJiki1_1_Op1_1_Val1nt2d_1_1_0(5)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_St >= 50 Then
            ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_St = 0
        End If
    End Sub 'SetJiki1_1_O...

    ''' <summary>
    ''' Same update and hit rules as the spread shot, over six slots with one shot each.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_Val1nt2d_1_1_0()
        '発射されたショットを移動する
        '動かす場所を決める（発射中のショットを移動させる）
        For Kazu0 As Integer = 0 To 5
            ' With Kazu1 fixed at 0, the angle 0 + 4 * Kazu1 is always 0 degrees.
            For Kazu1 As Integer = 0 To 0
                If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_active(Kazu0, Kazu1) = 1 Then
                    ' hcnt runs the same 1 to 20 cycle as in the spread shot and wraps on reaching
                    ' 20.
                    ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_hcnt(Kazu0, Kazu1) += 1
                    If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_hcnt(Kazu0, Kazu1) >= 1 And ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_hcnt(Kazu0, Kazu1) <= 5 Then
                        ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_hcn(Kazu0, Kazu1) += 0
                    End If
                    If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_hcnt(Kazu0, Kazu1) >= 6 And ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_hcnt(Kazu0, Kazu1) <= 10 Then
                        ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_hcn(Kazu0, Kazu1) -= 0
                    End If
                    If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_hcnt(Kazu0, Kazu1) >= 11 And ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_hcnt(Kazu0, Kazu1) <= 15 Then
                        ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_hcn(Kazu0, Kazu1) -= 0
                    End If
                    If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_hcnt(Kazu0, Kazu1) >= 16 And ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_hcnt(Kazu0, Kazu1) <= 20 Then
                        ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_hcn(Kazu0, Kazu1) += 0
                    End If
                    If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_hcnt(Kazu0, Kazu1) >= 20 Then
                        ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_hcnt(Kazu0, Kazu1) = 0
                    End If

                    ' hcn starts at 0 from Put, and this adds it to y.
                    ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_y(Kazu0, Kazu1) += ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_hcn(Kazu0, Kazu1)

                    ' With dx 12 the shot moves 12 right each call. The dy term adds CInt(12 * 0)
                    ' = 0.
                    ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_x(Kazu0, Kazu1) +=
                        CInt(ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_dx(Kazu0, Kazu1) * Math.Cos(0 + 4 * Kazu1 * 3.141592653589793 / 180))
                    ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_y(Kazu0, Kazu1) +=
                            CInt(ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_dy(Kazu0, Kazu1) * Math.Sin(0 + 4 * Kazu1 * 3.141592653589793 / 180))
                    ' The right-hand limit is ScreenWidth + 630, tighter than the 1630 margins on the
                    ' other sides. As with the spread shot, only element (Kazu0, 0) is tested.
                    If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_x(Kazu0, 0) <= -1630 Or ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_x(Kazu0, 0) >= ScreenWidth + 30 + 600 Or ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_y(Kazu0, 0) <= -1630 Or ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_y(Kazu0, 0) >= ScreenHeight + 30 + 1600 Then
                        '画面外
                        ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_x(Kazu0, Kazu1) = -2550
                        ' Because Kazu1 is always 0, the tested element (Kazu0, 0) is the shot
                        ' being moved, so each shot is cleared on its own.
                        ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_y(Kazu0, Kazu1) = -3550
                        ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_dx(Kazu0, Kazu1) = 0
                        ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_dy(Kazu0, Kazu1) = 0
                        ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_active(Kazu0, Kazu1) = 0
                    End If

                    ' The enemy scan is the same as in the spread shot: same Px cutoff, same 10 to
                    ' 30 pixel window and same index rules.
                    For Kazu01 As Integer = 0 To ch_Teki1_1_MAX
                        If ch_Teki1_1_Px(Kazu01) <= ScreenWidth - 200 Then
                            If ch_Teki1_1_Active(Kazu01) = 1 Or ch_Teki1_1_BonBon(Kazu01) = 0 Then
                                If 10 <= ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_x(Kazu0, Kazu1) - ch_Teki1_1_Px(Kazu01) And ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_x(Kazu0, Kazu1) - ch_Teki1_1_Px(Kazu01) <= 30 Then
                                    If 10 <= ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_y(Kazu0, Kazu1) - ch_Teki1_1_Py(Kazu01) And ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_y(Kazu0, Kazu1) - ch_Teki1_1_Py(Kazu01) <= 30 Then
                                        '当たり
                                        '敵は消える
                                        If 0 <= Kazu01 And Kazu01 <= 54 Then
                                            ch_Teki1_1_BonBon(Kazu01) = 1
                                        End If
                                        ' As in the spread shot, index 55 is marked only when
                                        ' m_GameTime is at least 1970.
                                        If Kazu01 = 55 And m_GameTime >= 1970 Then
                                            ch_Teki1_1_BonBon(Kazu01) = 1
                                        End If
                                        If 56 <= Kazu01 And Kazu01 <= ch_Teki1_1_MAX Then
                                            ch_Teki1_1_BonBon(Kazu01) = 1
                                        End If

                                    End If 'y
                                End If 'x
                            End If 'BonBon
                        End If 'Px
                    Next Kazu01

                End If 'アクティブ
            Next Kazu1
        Next Kazu0
    End Sub 'MoveJiki1_1_O...

    ''' <summary>
    ''' Works like PutJiki1_1_Op1_1_Val1nt2d_1_1_0 but reads entry 1 of ch_Jiki1_1_Op1_1_Px/Py and
    ''' fills its own arrays. Busy slots are skipped here too.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_Val1nt2d_1_1_1(Kazu0 As Integer)
        For Kazu1 As Integer = 0 To 0
            'ショットを配置
            If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_active(Kazu0, Kazu1) = 0 Then
                ' A source entry at (500, 120) gives a start of (524, 129).
                ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_x(Kazu0, Kazu1) = ch_Jiki1_1_Op1_1_Px(1) + 24
                ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_y(Kazu0, Kazu1) = ch_Jiki1_1_Op1_1_Py(1) + 9
                ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_dx(Kazu0, Kazu1) = 12
                ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_dy(Kazu0, Kazu1) = 12

                ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_acnt(Kazu0, Kazu1) = 0
                ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_hcnt(Kazu0, Kazu1) = 0
                ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_hcn(Kazu0, Kazu1) = 0
                ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_active(Kazu0, Kazu1) = 1
            End If
        Next Kazu1

    End Sub 'PutJiki1_1_Op1_1_Val1nt2d...

    ''' <summary>
    ''' Keeps its own counter, ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_St, apart from the entry-0 pattern.
    ''' The two schedules line up only if both counters hold the same value.
    ''' </summary>
    Public Sub SetJiki1_1_Op1_1_Val1nt2d_1_1_1()
        '定期的にショットを配置
        '発射
        ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_St += 1
        ' One cycle is 50 calls. Slot 0 fires at count 50 and slots 1 to 5 every 7 calls from 7 to
        ' 35, so 15 calls pass between slot 5 and slot 0.
        If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_St = 50 Then
            PutJiki1_1_Op1_1_Val1nt2d_1_1_1(0)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_St = 7 Then
            PutJiki1_1_Op1_1_Val1nt2d_1_1_1(1)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_St = 14 Then
            PutJiki1_1_Op1_1_Val1nt2d_1_1_1(2)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_St = 21 Then
            PutJiki1_1_Op1_1_Val1nt2d_1_1_1(3)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_St = 28 Then
            PutJiki1_1_Op1_1_Val1nt2d_1_1_1(4)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_St = 35 Then
            PutJiki1_1_Op1_1_Val1nt2d_1_1_1(5)
        End If
        If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_St >= 50 Then
            ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_St = 0
        End If
    End Sub 'SetJiki1_1_O...

    ''' <summary>
    ''' Moves and hit-tests the entry-1 straight shots. The logic matches
    ''' MoveJiki1_1_Op1_1_Val1nt2d_1_1_0 but works on the _1_1_1 arrays.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_Val1nt2d_1_1_1()
        '発射されたショットを移動する
        '動かす場所を決める（発射中のショットを移動させる）
        For Kazu0 As Integer = 0 To 5
            For Kazu1 As Integer = 0 To 0
                If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_active(Kazu0, Kazu1) = 1 Then
                    ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_hcnt(Kazu0, Kazu1) += 1
                    ' The counter advances only while the shot is active, wrapping from 20 back to
                    ' 0.
                    If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_hcnt(Kazu0, Kazu1) >= 1 And ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_hcnt(Kazu0, Kazu1) <= 5 Then
                        ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_hcn(Kazu0, Kazu1) -= 0
                    End If
                    If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_hcnt(Kazu0, Kazu1) >= 6 And ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_hcnt(Kazu0, Kazu1) <= 10 Then
                        ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_hcn(Kazu0, Kazu1) += 0
                    End If
                    If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_hcnt(Kazu0, Kazu1) >= 11 And ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_hcnt(Kazu0, Kazu1) <= 15 Then
                        ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_hcn(Kazu0, Kazu1) += 0
                    End If
                    If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_hcnt(Kazu0, Kazu1) >= 16 And ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_hcnt(Kazu0, Kazu1) <= 20 Then
                        ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_hcn(Kazu0, Kazu1) -= 0
                    End If
                    If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_hcnt(Kazu0, Kazu1) >= 20 Then
                        ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_hcnt(Kazu0, Kazu1) = 0
                    End If

                    ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_y(Kazu0, Kazu1) += ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_hcn(Kazu0, Kazu1)

                    ' The angle is 0 degrees, so the shot moves dx right per call and nothing from
                    ' dy.
                    ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_x(Kazu0, Kazu1) +=
                        CInt(ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_dx(Kazu0, Kazu1) * Math.Cos(0 + 4 * Kazu1 * 3.141592653589793 / 180))
                    ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_y(Kazu0, Kazu1) +=
                            CInt(ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_dy(Kazu0, Kazu1) * Math.Sin(0 + 4 * Kazu1 * 3.141592653589793 / 180))
                    ' If ScreenWidth is 1280, the shot clears once x reaches 1910. The top, left
                    ' and bottom limits sit 1630 past the area.
                    If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_x(Kazu0, 0) <= -1630 Or ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_x(Kazu0, 0) >= ScreenWidth + 30 + 600 Or ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_y(Kazu0, 0) <= -1630 Or ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_y(Kazu0, 0) >= ScreenHeight + 30 + 1600 Then
                        '画面外
                        ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_x(Kazu0, Kazu1) = -2550
                        ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_y(Kazu0, Kazu1) = -3550
                        ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_dx(Kazu0, Kazu1) = 0
                        ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_dy(Kazu0, Kazu1) = 0
                        ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_active(Kazu0, Kazu1) = 0
                    End If

                    ' Every enemy from 0 to ch_Teki1_1_MAX is checked against this shot, and the
                    ' shot stays active after a hit.
                    For Kazu01 As Integer = 0 To ch_Teki1_1_MAX
                        If ch_Teki1_1_Px(Kazu01) <= ScreenWidth - 200 Then
                            If ch_Teki1_1_Active(Kazu01) = 1 Or ch_Teki1_1_BonBon(Kazu01) = 0 Then
                                If 10 <= ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_x(Kazu0, Kazu1) - ch_Teki1_1_Px(Kazu01) And ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_x(Kazu0, Kazu1) - ch_Teki1_1_Px(Kazu01) <= 30 Then
                                    If 10 <= ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_y(Kazu0, Kazu1) - ch_Teki1_1_Py(Kazu01) And ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_y(Kazu0, Kazu1) - ch_Teki1_1_Py(Kazu01) <= 30 Then
                                        '当たり
                                        '敵は消える
                                        If 0 <= Kazu01 And Kazu01 <= 54 Then
                                            ch_Teki1_1_BonBon(Kazu01) = 1
                                        End If
                                        ' Index 55 needs m_GameTime of at least 1970 before a hit
                                        ' marks it.
                                        If Kazu01 = 55 And m_GameTime >= 1970 Then
                                            ch_Teki1_1_BonBon(Kazu01) = 1
                                        End If
                                        ' Indexes 56 up to ch_Teki1_1_MAX are marked on any hit,
                                        ' the same as 0 to 54.
                                        If 56 <= Kazu01 And Kazu01 <= ch_Teki1_1_MAX Then
                                            ch_Teki1_1_BonBon(Kazu01) = 1
                                        End If

                                    End If 'y
                                End If 'x
                            End If 'BonBon
                        End If 'Px
                    Next Kazu01

                End If 'アクティブ
            Next Kazu1
        Next Kazu0
    End Sub 'MoveJiki1_1_O...

End Class 'Form1
