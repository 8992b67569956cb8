' Updates, once per call, two enemy bullet volleys of seven slots each, one drop item per enemy
' and eight coins per enemy. Each is kept in parallel arrays indexed by enemy (0 to
' ch_Teki1_1_MAX) and by slot. Init methods zero or park every slot. The second volley's Set
' method fires its slots one at a time through Put, and each Move method advances the active
' slots, frees those that leave the field and tests them against the player's rectangle. Bullet
' hits only raise ch_Jiki1_1_BonBon, while item and coin hits start a 20-step pickup sequence
' through Active2. Items and coins spawn when an enemy's ch_Teki1_1_BonBon_Cnt equals exactly 18
' or 20, so their Move methods must run on the call where that counter holds the value.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'L_Val1_8

    'Item

    'CoinItem

    ''' <summary>
    ''' Moves every active bullet of each enemy's seven-slot volley, clears each slot once it leaves
    ''' the field, and flags a hit on the player.
    ''' </summary>
    Public Sub MoveTeki1_1_L_Val1_8_b_1_1_7()

        For I0 As Integer = 0 To ch_Teki1_1_MAX
            For I1 As Integer = 0 To 6
                If ch_Teki1_1_L_Val1_8_b_1_1_7_active(I0, I1) = 1 Then
                    ' Each axis has its own speed (dx with cosine, dy with sine), and CInt rounds
                    ' the step to the nearest integer, with halves going to the even number,
                    ' before it is added to the integer position.
                    ch_Teki1_1_L_Val1_8_b_1_1_7_x(I0, I1) += CInt(ch_Teki1_1_L_Val1_8_b_1_1_7_dx(I0, I1) * Math.Cos(ch_Teki1_1_L_Val1_8_b_1_1_7_dr(I0, I1)))
                    ch_Teki1_1_L_Val1_8_b_1_1_7_y(I0, I1) += CInt(ch_Teki1_1_L_Val1_8_b_1_1_7_dy(I0, I1) * Math.Sin(ch_Teki1_1_L_Val1_8_b_1_1_7_dr(I0, I1)))
                End If

                ' Bounds are read from each slot itself, so a bullet is cleared on the frame it
                ' leaves.
                If ch_Teki1_1_L_Val1_8_b_1_1_7_x(I0, I1) <= -30 Or ch_Teki1_1_L_Val1_8_b_1_1_7_x(I0, I1) >= ScreenWidth + 30 Or _
                   ch_Teki1_1_L_Val1_8_b_1_1_7_y(I0, I1) <= -60 Or ch_Teki1_1_L_Val1_8_b_1_1_7_y(I0, I1) >= ScreenHeight + 60 Then
                    ch_Teki1_1_L_Val1_8_b_1_1_7_x(I0, I1) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_7_y(I0, I1) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_7_dx(I0, I1) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_7_dy(I0, I1) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_7_active(I0, I1) = 0
                End If

                ' A cleared slot is parked at x = -5550, so it fails this test and cannot score a
                ' hit. An active bullet at x <= 0 is also skipped.
                If ch_Teki1_1_L_Val1_8_b_1_1_7_x(I0, I1) > 0 Then '画面内にいるキャラのみ
                    ' The test runs while the player's active flag is 1 or BonBon is still 0.
                    ' These methods only ever set BonBon to 1 and never clear it.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' The bullet's point (x+5, y+5) must fall inside the box [Px, Px+80] by
                        ' [Py, Py+40], with the edges included.
                        If ch_Teki1_1_L_Val1_8_b_1_1_7_x(I0, I1) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_L_Val1_8_b_1_1_7_x(I0, I1) + 5 <= ch_Jiki1_1_Px + 80 Then
                            If ch_Teki1_1_L_Val1_8_b_1_1_7_y(I0, I1) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_L_Val1_8_b_1_1_7_y(I0, I1) + 5 <= ch_Jiki1_1_Py + 40 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If

            Next
        Next

    End Sub

    ''' <summary>
    ''' Slots start inactive at (0,0). The move pass leaves them there, because 0 is inside the
    ''' bounds and the x &gt; 0 hit gate fails for them.
    ''' </summary>
    Public Sub InitTeki1_1_L_Val1_8_b_1_1_8()
        For I0 As Integer = 0 To ch_Teki1_1_MAX
            For I1 As Integer = 0 To 6
                ch_Teki1_1_L_Val1_8_b_1_1_8_x(I0, I1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_8_y(I0, I1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_8_dx(I0, I1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_8_dy(I0, I1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_8_dr(I0, I1) = 0.0#
                ch_Teki1_1_L_Val1_8_b_1_1_8_drt(I0, I1) = 0
                ch_Teki1_1_L_Val1_8_b_1_1_8_active(I0, I1) = 0
            Next
            ch_Teki1_1_L_Val1_8_b_1_1_8_cnt(I0) = 0
        Next
    End Sub

    ''' <summary>
    ''' Put does nothing for a slot that is already active. A fired slot starts 10 units right of
    ''' and below the enemy's position, with speed 34 + m_Back_No on both axes.
    ''' </summary>
    Public Sub PutTeki1_1_L_Val1_8_b_1_1_8(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_L_Val1_8_b_1_1_8_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_L_Val1_8_b_1_1_8_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
            ch_Teki1_1_L_Val1_8_b_1_1_8_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            ch_Teki1_1_L_Val1_8_b_1_1_8_dx(Kazu0, Kazu1) = 34 + m_Back_No
            ch_Teki1_1_L_Val1_8_b_1_1_8_dy(Kazu0, Kazu1) = 34 + m_Back_No
            ' With m_Back_No = 0, one move step adds CInt(34 * -0.766) = -26 to x and CInt(34 *
            ' 0.643) = 22 to y.
            ch_Teki1_1_L_Val1_8_b_1_1_8_dr(Kazu0, Kazu1) = 2.443460952792061
            ch_Teki1_1_L_Val1_8_b_1_1_8_drt(Kazu0, Kazu1) = 0
            ' Resetting the shared counter here shapes the cadence in Set. While earlier slots
            ' stay active, slot k fires k+1 calls after slot k-1. Slot 0 fires on the first call,
            ' slot 1 two calls later, slot 2 three calls after that.
            ch_Teki1_1_L_Val1_8_b_1_1_8_cnt(Kazu0) = 0
            ch_Teki1_1_L_Val1_8_b_1_1_8_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    Public Sub SetTeki1_1_L_Val1_8_b_1_1_8(ByVal Kazu0 As Integer)

        ch_Teki1_1_L_Val1_8_b_1_1_8_cnt(Kazu0) += 1

        ' These tests run in sequence. After Put resets cnt to 0, none of the later tests match in
        ' the same call, so at most one slot fires per call.
        If ch_Teki1_1_L_Val1_8_b_1_1_8_cnt(Kazu0) = 1 Then PutTeki1_1_L_Val1_8_b_1_1_8(Kazu0, 0)
        If ch_Teki1_1_L_Val1_8_b_1_1_8_cnt(Kazu0) = 2 Then PutTeki1_1_L_Val1_8_b_1_1_8(Kazu0, 1)
        If ch_Teki1_1_L_Val1_8_b_1_1_8_cnt(Kazu0) = 3 Then PutTeki1_1_L_Val1_8_b_1_1_8(Kazu0, 2)
        If ch_Teki1_1_L_Val1_8_b_1_1_8_cnt(Kazu0) = 4 Then PutTeki1_1_L_Val1_8_b_1_1_8(Kazu0, 3)
        If ch_Teki1_1_L_Val1_8_b_1_1_8_cnt(Kazu0) = 5 Then PutTeki1_1_L_Val1_8_b_1_1_8(Kazu0, 4)
        If ch_Teki1_1_L_Val1_8_b_1_1_8_cnt(Kazu0) = 6 Then PutTeki1_1_L_Val1_8_b_1_1_8(Kazu0, 5)
        If ch_Teki1_1_L_Val1_8_b_1_1_8_cnt(Kazu0) = 7 Then PutTeki1_1_L_Val1_8_b_1_1_8(Kazu0, 6)

        ' If every target slot is still active, cnt keeps climbing. At 80 it wraps to 0, so slot 0
        ' is tried again on the next call.
        If ch_Teki1_1_L_Val1_8_b_1_1_8_cnt(Kazu0) >= 80 Then
            ch_Teki1_1_L_Val1_8_b_1_1_8_cnt(Kazu0) = 0
        End If

    End Sub

    ''' <summary>
    ''' Same movement, clearing and hit test as the first volley, but on the _8 arrays that Set
    ''' fills.
    ''' </summary>
    Public Sub MoveTeki1_1_L_Val1_8_b_1_1_8()

        For I0 As Integer = 0 To ch_Teki1_1_MAX
            For I1 As Integer = 0 To 6
                If ch_Teki1_1_L_Val1_8_b_1_1_8_active(I0, I1) = 1 Then
                    ch_Teki1_1_L_Val1_8_b_1_1_8_x(I0, I1) += CInt(ch_Teki1_1_L_Val1_8_b_1_1_8_dx(I0, I1) * Math.Cos(ch_Teki1_1_L_Val1_8_b_1_1_8_dr(I0, I1)))
                    ch_Teki1_1_L_Val1_8_b_1_1_8_y(I0, I1) += CInt(ch_Teki1_1_L_Val1_8_b_1_1_8_dy(I0, I1) * Math.Sin(ch_Teki1_1_L_Val1_8_b_1_1_8_dr(I0, I1)))
                End If

                ' As in the first volley, each slot is cleared by its own bounds once it leaves
                ' the field.
                If ch_Teki1_1_L_Val1_8_b_1_1_8_x(I0, I1) <= -30 Or ch_Teki1_1_L_Val1_8_b_1_1_8_x(I0, I1) >= ScreenWidth + 30 Or _
                   ch_Teki1_1_L_Val1_8_b_1_1_8_y(I0, I1) <= -60 Or ch_Teki1_1_L_Val1_8_b_1_1_8_y(I0, I1) >= ScreenHeight + 60 Then
                    ch_Teki1_1_L_Val1_8_b_1_1_8_x(I0, I1) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_8_y(I0, I1) = -5550
                    ch_Teki1_1_L_Val1_8_b_1_1_8_dx(I0, I1) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_8_dy(I0, I1) = 0
                    ch_Teki1_1_L_Val1_8_b_1_1_8_active(I0, I1) = 0
                End If

                If ch_Teki1_1_L_Val1_8_b_1_1_8_x(I0, I1) > 0 Then '画面内にいるキャラのみ
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' The hit box is the same as in the first volley: the point (x+5, y+5)
                        ' inside [Px, Px+80] by [Py, Py+40].
                        If ch_Teki1_1_L_Val1_8_b_1_1_8_x(I0, I1) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_L_Val1_8_b_1_1_8_x(I0, I1) + 5 <= ch_Jiki1_1_Px + 80 Then
                            If ch_Teki1_1_L_Val1_8_b_1_1_8_y(I0, I1) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_L_Val1_8_b_1_1_8_y(I0, I1) + 5 <= ch_Jiki1_1_Py + 40 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If

            Next
        Next

    End Sub

    ''' <summary>
    ''' There is one item slot per enemy. It is parked at (-5550, 5550) with both flags at 0, so the
    ''' spawn test in MoveItem1_1 can claim it.
    ''' </summary>
    Public Sub InitItem1_1()

        For I0 As Integer = 0 To ch_Teki1_1_MAX
            For I1 As Integer = 0 To 0
                ch_Item1_1_x(I0, I1) = -5550
                ch_Item1_1_y(I0, I1) = 5550
                ch_Item1_1_dx(I0, I1) = 0
                ch_Item1_1_dy(I0, I1) = 0
                ch_Item1_1_cnt1_1(I0, I1) = 0
                ch_Item1_1_cn1_1(I0, I1) = 0
                ch_Item1_1_Active(I0, I1) = 0
                ch_Item1_1_Active2(I0, I1) = 0
            Next
        Next

    End Sub

    Public Sub MoveItem1_1()
        For I0 As Integer = 0 To ch_Teki1_1_MAX
            For I1 As Integer = 0 To 0

                ' The spawn happens only on the call where the enemy's counter equals 18 and the
                ' slot is free, so an item still in flight blocks a new one.
                If ch_Item1_1_Active(I0, I1) = 0 And ch_Teki1_1_BonBon_Cnt(I0) = 18 Then
                    ch_Item1_1_x(I0, I1) = ch_Teki1_1_Px(I0) - 1
                    ch_Item1_1_y(I0, I1) = ch_Teki1_1_Py(I0) + 7
                    ' The item drifts left 6 per call. From an enemy at Px = 500 it starts at 499
                    ' and reaches -101 after 100 calls, where the bounds check below frees it.
                    ch_Item1_1_dx(I0, I1) = -6
                    ch_Item1_1_dy(I0, I1) = 0
                    ch_Item1_1_cnt1_1(I0, I1) = 0
                    ch_Item1_1_cn1_1(I0, I1) = 0
                    ch_Item1_1_Active2(I0, I1) = 0
                    ch_Item1_1_Active(I0, I1) = 1
                End If

                If ch_Item1_1_Active(I0, I1) = 1 Then
                    ch_Item1_1_x(I0, I1) += ch_Item1_1_dx(I0, I1)
                    ch_Item1_1_y(I0, I1) += ch_Item1_1_dy(I0, I1)
                End If

                ' Once picked up, the item stops moving. cn1_1 rises by 2 for steps 1 to 10,
                ' reaching 20, then falls by 4 for steps 11 to 20, ending at -20.
                If ch_Item1_1_Active2(I0, I1) = 1 Then
                    ch_Item1_1_dx(I0, I1) = 0 '初期化
                    ch_Item1_1_dy(I0, I1) = 0 '初期化
                    If ch_Item1_1_cnt1_1(I0, I1) >= 0 And ch_Item1_1_cnt1_1(I0, I1) <= 20 Then
                        ch_Item1_1_cnt1_1(I0, I1) += 1
                    End If
                    If ch_Item1_1_cnt1_1(I0, I1) >= 1 And ch_Item1_1_cnt1_1(I0, I1) <= 10 Then
                        ch_Item1_1_cn1_1(I0, I1) += 2
                    End If
                    If ch_Item1_1_cnt1_1(I0, I1) >= 11 And ch_Item1_1_cnt1_1(I0, I1) <= 20 Then
                        ch_Item1_1_cn1_1(I0, I1) -= 4
                    End If
                    ' On step 20 the item is parked at x = -5550. The x <= -100 check below then
                    ' frees the slot in the same call. Active2 stays 2 until the next spawn sets
                    ' it back to 0.
                    If ch_Item1_1_cnt1_1(I0, I1) >= 20 Then
                        ch_Item1_1_cnt1_1(I0, I1) = 21
                        ch_Item1_1_x(I0, I1) = -5550
                        ch_Item1_1_y(I0, I1) = 5550
                        ch_Item1_1_Active2(I0, I1) = 2
                    End If
                End If
                ' This test is not gated on Active. The item's point (x+16, y+8) is checked
                ' against the box [Px, Px+120] by [Py, Py+50].
                If ch_Item1_1_x(I0, I1) + 16 >= ch_Jiki1_1_Px And ch_Item1_1_x(I0, I1) + 16 <= ch_Jiki1_1_Px + 120 And _
                   ch_Item1_1_y(I0, I1) + 8 >= ch_Jiki1_1_Py And ch_Item1_1_y(I0, I1) + 8 <= ch_Jiki1_1_Py + 50 Then
                    ch_Item1_1_Active2(I0, I1) = 1 '獲得アイテム処理
                End If

                ' Freeing the slot resets Active but not Active2.
                If ch_Item1_1_x(I0, I1) <= -100 Then
                    ch_Item1_1_x(I0, I1) = -5550
                    ch_Item1_1_y(I0, I1) = 5550
                    ch_Item1_1_dx(I0, I1) = 0
                    ch_Item1_1_dy(I0, I1) = 0
                    ch_Item1_1_cnt1_1(I0, I1) = 0
                    ch_Item1_1_cn1_1(I0, I1) = 0
                    ch_Item1_1_Active(I0, I1) = 0
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' There are eight coin slots per enemy, parked and flagged the same way as the item slot.
    ''' </summary>
    Public Sub InitCoinItem1_1()
        For I0 As Integer = 0 To ch_Teki1_1_MAX
            For I1 As Integer = 0 To 7
                ch_CoinItem1_1_x(I0, I1) = -5550
                ch_CoinItem1_1_y(I0, I1) = 5550
                ch_CoinItem1_1_dx(I0, I1) = 0
                ch_CoinItem1_1_dy(I0, I1) = 0
                ch_CoinItem1_1_cnt1_1(I0, I1) = 0
                ch_CoinItem1_1_cn1_1(I0, I1) = 0
                ch_CoinItem1_1_Active(I0, I1) = 0
                ch_CoinItem1_1_Active2(I0, I1) = 0
            Next
        Next
    End Sub

    Public Sub MoveCoinItem1_1()

        ' A new generator is created on every call and shared by all slots in that call.
        Dim rnd As New Random()

        For I0 As Integer = 0 To ch_Teki1_1_MAX

            For I1 As Integer = 0 To 7

                ' Every free slot of this enemy meets this test on the same call, so up to eight
                ' coins spawn together, each with its own random velocity.
                If ch_CoinItem1_1_Active(I0, I1) = 0 And ch_Teki1_1_BonBon_Cnt(I0) = 20 Then
                    ch_CoinItem1_1_x(I0, I1) = ch_Teki1_1_Px(I0) + 10
                    ch_CoinItem1_1_y(I0, I1) = ch_Teki1_1_Py(I0) + 8
                    ' dx ranges from -19 to -1, so coins always move left. For example, draws of 3
                    ' and 7 give dx = 0 - 3 - 7 - 1 = -11. dy ranges from -2 to 4.
                    ch_CoinItem1_1_dx(I0, I1) = 0 - rnd.Next(10) - rnd.Next(10) - 1
                    ch_CoinItem1_1_dy(I0, I1) = rnd.Next(4) - rnd.Next(4) + 1
                    ch_CoinItem1_1_cnt1_1(I0, I1) = 0
                    ch_CoinItem1_1_cn1_1(I0, I1) = 0
                    ch_CoinItem1_1_Active2(I0, I1) = 0
                    ch_CoinItem1_1_Active(I0, I1) = 1
                End If

                If ch_CoinItem1_1_Active(I0, I1) = 1 Then
                    ch_CoinItem1_1_x(I0, I1) += ch_CoinItem1_1_dx(I0, I1)
                    ch_CoinItem1_1_y(I0, I1) += ch_CoinItem1_1_dy(I0, I1)
                End If

                ' This is the same 20-step pickup sequence as the item: cn1_1 climbs to 20, falls
                ' to -20, and then the coin is parked.
                If ch_CoinItem1_1_Active2(I0, I1) = 1 Then
                    ch_CoinItem1_1_dx(I0, I1) = 0 '初期化
                    ch_CoinItem1_1_dy(I0, I1) = 0 '初期化
                    If ch_CoinItem1_1_cnt1_1(I0, I1) >= 0 And ch_CoinItem1_1_cnt1_1(I0, I1) <= 20 Then
                        ch_CoinItem1_1_cnt1_1(I0, I1) += 1
                    End If
                    If ch_CoinItem1_1_cnt1_1(I0, I1) >= 1 And ch_CoinItem1_1_cnt1_1(I0, I1) <= 10 Then
                        ch_CoinItem1_1_cn1_1(I0, I1) += 2
                    End If
                    If ch_CoinItem1_1_cnt1_1(I0, I1) >= 11 And ch_CoinItem1_1_cnt1_1(I0, I1) <= 20 Then
                        ch_CoinItem1_1_cn1_1(I0, I1) -= 4
                    End If
                    If ch_CoinItem1_1_cnt1_1(I0, I1) >= 20 Then
                        ch_CoinItem1_1_cnt1_1(I0, I1) = 21
                        ch_CoinItem1_1_x(I0, I1) = -5550
                        ch_CoinItem1_1_y(I0, I1) = 5550
                        ch_CoinItem1_1_Active2(I0, I1) = 2
                    End If
                End If
                ' The coin's point (x+5, y+7) is checked against the box [Px, Px+80] by [Py-20,
                ' Py+50]. This box extends 20 units above the player's y.
                If ch_CoinItem1_1_x(I0, I1) + 5 >= ch_Jiki1_1_Px And ch_CoinItem1_1_x(I0, I1) + 5 <= ch_Jiki1_1_Px + 80 And _
                   ch_CoinItem1_1_y(I0, I1) + 7 >= ch_Jiki1_1_Py - 20 And ch_CoinItem1_1_y(I0, I1) + 7 <= ch_Jiki1_1_Py + 50 Then
                    ch_CoinItem1_1_Active2(I0, I1) = 1 '獲得アイテム処理
                End If

                ' Coin slots are freed once x or y reaches -100.
                If ch_CoinItem1_1_x(I0, I1) <= -100 Or ch_CoinItem1_1_y(I0, I1) <= -100 Then
                    ch_CoinItem1_1_x(I0, I1) = -5550
                    ch_CoinItem1_1_y(I0, I1) = 5550
                    ch_CoinItem1_1_dx(I0, I1) = 0
                    ch_CoinItem1_1_dy(I0, I1) = 0
                    ch_CoinItem1_1_cnt1_1(I0, I1) = 0
                    ch_CoinItem1_1_cn1_1(I0, I1) = 0
                    ch_CoinItem1_1_Active(I0, I1) = 0
                End If
            Next
        Next
    End Sub

End Class
