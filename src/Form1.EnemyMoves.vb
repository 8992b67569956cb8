' Advances one enemy slot of the ch_Teki1_1 arrays by one tick. MoveTeki1_1 updates that slot's
' phase counters and oscillators, moves its Px and Py by a pattern chosen from its index band, and
' then parks and deactivates it if it has left a wide box around the screen. All state lives in
' parallel arrays on Form1 indexed by the slot, and the choice of pattern also reads the shared
' m_Back_No, m_GameTime, D2_1D, ScreenWidth and ScreenHeight. Each counter keeps its value between
' calls, so the waves and loops only progress when the method is called again for the same slot.
' Option Strict Off lets the Double results of /, Math.Cos and Math.Sin be assigned straight into
' the arrays.
Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "＜ Enemy1_1 ＞"

    ''' <summary>
    ''' The caller passes one index, and only that slot is advanced. The index picks a band (0 to
    ''' 19, 20 to 55, 56 to 95, 96 to ch_Teki1_1_MAX). Within a band, index lists, m_Back_No and
    ''' m_GameTime windows pick the pattern. A slot whose conditions don't match on this call keeps
    ''' its position; only the final bounds check still applies to it.
    ''' </summary>
    Private Sub MoveTeki1_1(ByVal ti1_1 As Integer)

        ' All animation and movement steps are skipped unless the slot's Active flag is exactly 1.
        If ch_Teki1_1_Active(ti1_1) = 1 Then

            ' BkfCt1_1 is a 20-tick phase counter. It only advances while it is in 0 to 20, and
            ' the reset below returns it to 0 once it reaches 20, so a negative value would never
            ' advance.
            If ch_Teki1_1_BkfCt1_1(ti1_1) >= 0 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 20 Then
                ch_Teki1_1_BkfCt1_1(ti1_1) += 1
            End If

            ' Ticks 1 to 10 raise BkfCnt1_1 by one each and ticks 11 to 20 lower it by one. Over a
            ' full cycle it climbs 10 above where it started and comes back, netting zero.
            If ch_Teki1_1_BkfCt1_1(ti1_1) >= 1 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 10 Then
                ch_Teki1_1_BkfCnt1_1(ti1_1) += 1
            End If
            If ch_Teki1_1_BkfCt1_1(ti1_1) >= 11 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 20 Then
                ch_Teki1_1_BkfCnt1_1(ti1_1) -= 1
            End If

            ' The reset comes after the tick-20 decrement has already been applied, so the next
            ' call counts from 1 again and the period is exactly 20 calls.
            If ch_Teki1_1_BkfCt1_1(ti1_1) >= 20 Then
                ch_Teki1_1_BkfCt1_1(ti1_1) = 0
            End If


            ' While D2_1D is 1, Sxyt1_1 runs a 40-tick cycle split into four quarters of 10 ticks,
            ' advanced and reset the same way as BkfCt1_1.
            If D2_1D = 1 Then
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 0 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 40 Then
                    ch_Teki1_1_Sxyt1_1(ti1_1) += 1
                End If

                ' Sx1_1 and Sy1_1 step together by +2, -2, -2, +2 per tick across the quarters, so
                ' from 0 they reach +20, fall back to 0, reach -20 and return to 0. Sx1_2 and
                ' Sy1_2 always take the opposite step and mirror them.
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 1 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 10 Then
                    ch_Teki1_1_Sx1_1(ti1_1) += 2
                    ch_Teki1_1_Sy1_1(ti1_1) += 2
                    ch_Teki1_1_Sx1_2(ti1_1) -= 2
                    ch_Teki1_1_Sy1_2(ti1_1) -= 2
                End If
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 11 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 20 Then
                    ch_Teki1_1_Sx1_1(ti1_1) -= 2
                    ch_Teki1_1_Sy1_1(ti1_1) -= 2
                    ch_Teki1_1_Sx1_2(ti1_1) += 2
                    ch_Teki1_1_Sy1_2(ti1_1) += 2
                End If
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 21 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 30 Then
                    ch_Teki1_1_Sx1_1(ti1_1) -= 2
                    ch_Teki1_1_Sy1_1(ti1_1) -= 2
                    ch_Teki1_1_Sx1_2(ti1_1) += 2
                    ch_Teki1_1_Sy1_2(ti1_1) += 2
                End If
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 31 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 40 Then
                    ch_Teki1_1_Sx1_1(ti1_1) += 2
                    ch_Teki1_1_Sy1_1(ti1_1) += 2
                    ch_Teki1_1_Sx1_2(ti1_1) -= 2
                    ch_Teki1_1_Sy1_2(ti1_1) -= 2
                End If

                ' As with BkfCt1_1, this reset follows the tick-40 step, giving a period of
                ' exactly 40 calls with no net drift.
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 40 Then
                    ch_Teki1_1_Sxyt1_1(ti1_1) = 0
                End If
            End If


            ' Slots 0 to 19 have two separate behaviours. The first runs only while m_Back_No is
            ' -20. The second runs only while m_Back_No is 1 or more and m_GameTime is 201 to 800.
            If ti1_1 >= 0 And ti1_1 <= 19 Then  'Jump Type A


                If m_Back_No = -20 Then
                    ' In Visual Basic And binds tighter than Or, so this reads as five separate
                    ' windows: 641 to 1000, 2641 to 3000 and so on, one every 2000 ticks. Inside a
                    ' window the slot just drifts by Dx and Dy.
                    If m_GameTime >= 641 And m_GameTime <= 1000 Or m_GameTime >= 2641 And m_GameTime <= 3000 Or m_GameTime >= 4641 And m_GameTime <= 5000 Or m_GameTime >= 6641 And m_GameTime <= 7000 Or m_GameTime >= 8641 And m_GameTime <= 9000 Then
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)

                        If m_Back_No = 3 Or m_Back_No = 5 Then
                            If ti1_1 = 0 Or ti1_1 = 2 Or ti1_1 = 4 Or ti1_1 = 6 Or ti1_1 = 8 Or ti1_1 = 10 Or ti1_1 = 12 Or ti1_1 = 14 Or ti1_1 = 16 Or ti1_1 = 18 Or ti1_1 = 20 Then
                                If ch_Teki1_1_Py(ti1_1) >= ((ScreenHeight - 30) / 2 - 70) Then ch_Teki1_1_Dy(ti1_1) = -3
                                If ch_Teki1_1_Py(ti1_1) <= ((ScreenHeight - 30) / 2 - 70 - 35) Then ch_Teki1_1_Dy(ti1_1) = 3
                            End If
                            If ti1_1 = 1 Or ti1_1 = 3 Or ti1_1 = 5 Or ti1_1 = 7 Or ti1_1 = 9 Or ti1_1 = 11 Or ti1_1 = 13 Or ti1_1 = 15 Or ti1_1 = 17 Or ti1_1 = 19 Then
                                If ch_Teki1_1_Py(ti1_1) <= ((ScreenHeight - 30) / 2 + 70) Then ch_Teki1_1_Dy(ti1_1) = 3
                                If ch_Teki1_1_Py(ti1_1) >= ((ScreenHeight - 30) / 2 + 70 + 35) Then ch_Teki1_1_Dy(ti1_1) = -3
                            End If
                        End If
                    Else
                        ' Outside those windows the step is applied before steering. Any Dx and Dy
                        ' set below therefore only take effect on the next call.
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)

                        ' Steering begins once the enemy is within 200 of ScreenWidth. The checks run in
                        ' order each frame and the last one that matches wins, so the downward
                        ' fall set first is overridden once Py has passed a threshold.
                        If ch_Teki1_1_Px(ti1_1) <= ScreenWidth - 200 Then
                            If ti1_1 = 0 Or ti1_1 = 2 Or ti1_1 = 4 Or ti1_1 = 6 Or ti1_1 = 8 Or ti1_1 = 10 Or ti1_1 = 12 Or ti1_1 = 14 Or ti1_1 = 16 Or ti1_1 = 18 Then
                                If ch_Teki1_1_Px(ti1_1) <= ScreenWidth - 200 Then
                                    ch_Teki1_1_Dx(ti1_1) = 0
                                    ch_Teki1_1_Dy(ti1_1) = 16
                                End If
                                ' Here m_Back_No is -20, so 12 * m_Back_No adds 240. With c =
                                ' (ScreenHeight - 30) / 2, the dive turns diagonal at Py >= c - 50 and
                                ' level at Py >= c + 140.
                                If ch_Teki1_1_Py(ti1_1) >= ((ScreenHeight - 30) / 2 - 290 - 12 * m_Back_No) Then
                                    ch_Teki1_1_Dx(ti1_1) = -8
                                    ch_Teki1_1_Dy(ti1_1) = 16
                                End If
                                If ch_Teki1_1_Py(ti1_1) >= ((ScreenHeight - 30) / 2 - 100 - 12 * m_Back_No) Then
                                    ch_Teki1_1_Dx(ti1_1) = -16
                                    ch_Teki1_1_Dy(ti1_1) = 0
                                End If
                            End If
                            ' Odd slots are steered with the sign of the m_Back_No term flipped
                            ' and compare Py from below. The Dy of 16 set first only stands while
                            ' Py is greater than the next threshold.
                            If ti1_1 = 1 Or ti1_1 = 3 Or ti1_1 = 5 Or ti1_1 = 7 Or ti1_1 = 9 Or ti1_1 = 11 Or ti1_1 = 13 Or ti1_1 = 15 Or ti1_1 = 17 Or ti1_1 = 19 Then
                                If ch_Teki1_1_Px(ti1_1) <= ScreenWidth - 200 Then
                                    ch_Teki1_1_Dx(ti1_1) = 0
                                    ch_Teki1_1_Dy(ti1_1) = 16
                                End If
                                ' Here 12 * m_Back_No is added, so with m_Back_No at -20 and c =
                                ' (ScreenHeight - 30) / 2 this threshold is c + 290 - 240 = c +
                                ' 50. At or above that on screen (Py <= c + 50) the slot heads
                                ' up-left, and at Py <= c - 140 it levels off going left.
                                If ch_Teki1_1_Py(ti1_1) <= ((ScreenHeight - 30) / 2 + 290 + 12 * m_Back_No) Then
                                    ch_Teki1_1_Dx(ti1_1) = -8
                                    ch_Teki1_1_Dy(ti1_1) = -16
                                End If
                                If ch_Teki1_1_Py(ti1_1) <= ((ScreenHeight - 30) / 2 + 100 + 12 * m_Back_No) Then
                                    ch_Teki1_1_Dx(ti1_1) = -16
                                    ch_Teki1_1_Dy(ti1_1) = 0
                                End If
                            End If
                        End If
                    End If
                End If

                ' This branch and the m_Back_No = -20 branch above never both run in one call.
                ' Mrt1_1 is a 120-tick counter split into four 30-tick quarters, advanced and
                ' reset like BkfCt1_1, and shared by every pattern below for the same slot.
                If m_Back_No >= 1 And (m_GameTime >= 201 And m_GameTime <= 800) Then

                    ' For even slots 0 to 10 every quarter adds 3, so Mr1_1 turns 360 degrees per
                    ' 120 ticks and is never wrapped. Only its angle modulo 360 affects Math.Cos
                    ' and Math.Sin.
                    If ti1_1 = 0 Or ti1_1 = 2 Or ti1_1 = 4 Or ti1_1 = 6 Or ti1_1 = 8 Or ti1_1 = 10 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ' After the Dx, Dy drift, the step adds Dx times the unit vector at 270
                        ' degrees plus Mr1_1. This traces a loop whose per-tick size is Dx, so a
                        ' slot with Dx of 0 gets no loop. At Mr1_1 = 0 the extra is (0, -Dx), and
                        ' at 90 it is (Dx, 0).
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * 1 * Math.Cos(1.5 * Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dx(ti1_1) * 1 * Math.Sin(1.5 * Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                    End If
                    ' Odd slots 1 to 9 turn the other way, 3 degrees less per tick, from a
                    ' 90-degree base. At Mr1_1 = 0 the extra step is (0, Dx), the vertical mirror
                    ' of the even slots, and at -90 it is (Dx, 0).
                    If ti1_1 = 1 Or ti1_1 = 3 Or ti1_1 = 5 Or ti1_1 = 7 Or ti1_1 = 9 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * 1 * Math.Cos(0.5 * Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dx(ti1_1) * 1 * Math.Sin(0.5 * Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                    End If

                    ' For slots 12, 14, 16 and 18 the quarters alternate +3 and -3, so Mr1_1
                    ' swings between its start and 90 degrees above it. The position step for
                    ' these slots uses only Dx and Dy, not Mr1_1.
                    If ti1_1 = 12 Or ti1_1 = 14 Or ti1_1 = 16 Or ti1_1 = 18 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If

                    ' Odd slots 11 to 19 swing the opposite way, down to 90 degrees below the
                    ' start, and also move in a straight line by Dx and Dy. Slot 11 gets only this
                    ' pattern, since the loop group above stops at 9.
                    If ti1_1 = 11 Or ti1_1 = 13 Or ti1_1 = 15 Or ti1_1 = 17 Or ti1_1 = 19 Then
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) += 1
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                            ch_Teki1_1_Mr1_1(ti1_1) -= 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                            ch_Teki1_1_Mr1_1(ti1_1) += 3
                        End If
                        If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                            ch_Teki1_1_Mrt1_1(ti1_1) = 0
                        End If
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If

                End If

            End If


            ' Slots 20 to 55 move only when m_Back_No is 1 or more. The sub-range picks the
            ' pattern, and for 20 to 29 and 32 to 46 m_Back_No does as well. When m_Back_No is
            ' above 5, those two sub-ranges don't move in this block.
            If ti1_1 >= 20 And ti1_1 <= 55 Then  'Moving Type A

                If m_Back_No >= 1 Then

                    ' And binds tighter than Or, so this is the union of 20 to 29 and 32 to 46.
                    ' Slots 30 and 31 are left to their own blocks below.
                    If ti1_1 >= 20 And ti1_1 <= 29 Or ti1_1 >= 32 And ti1_1 <= 46 Then

                        If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Then

                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            ' Quarters of +3, -3, -3, +3 swing Mr1_1 from 0 up to 90, back to 0,
                            ' down to -90 and back, one full swing per 120 ticks.
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If
                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                            ' Because cos(180 degrees + a) equals -cos a, this line adds 2 * Dx *
                            ' cos(Mr1_1). The total x step therefore runs from 3 * Dx at Mr1_1 = 0
                            ' to Dx at plus or minus 90. The y line adds -Dx / 2 * sin(Mr1_1). For
                            ' example, with Dx = -2 and Mr1_1 = 90, x moves by -2 and y by Dy + 1.
                            ch_Teki1_1_Px(ti1_1) -= ch_Teki1_1_Dx(ti1_1) * 2 * Math.Cos(1 * Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dx(ti1_1) / 2 * Math.Sin(1 * Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        End If

                        If m_Back_No = 2 Or m_Back_No = 4 Then

                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            ' On m_Back_No 2 and 4 the swing is doubled to 6 degrees per tick, so
                            ' Mr1_1 reaches plus and minus 180 instead of 90.
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 6
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 6
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 6
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 6
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If
                            ' The base x step is tripled here, so x moves by 3 * Dx + 2 * Dx *
                            ' cos(Mr1_1). That gives 5 * Dx at Mr1_1 = 0 and Dx at plus or minus
                            ' 180, where the y term is back to zero.
                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * 3
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                            ch_Teki1_1_Px(ti1_1) -= ch_Teki1_1_Dx(ti1_1) * 2 * Math.Cos(1 * Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dx(ti1_1) / 2 * Math.Sin(1 * Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        End If


                    End If


                    ' Slot 30 swings Mr1_1 between 0 and 90 (+3, -3, +3, -3). On top of Dx and Dy
                    ' it adds a wobble of fixed length 1 that doesn't scale with Dx.
                    If ti1_1 = 30 Then

                        If m_Back_No >= 1 Then

                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If
                            ' The unit vector at 180 degrees plus Mr1_1 adds (-1, 0) at Mr1_1 = 0
                            ' and (0, -1) at 90. It is applied before the Dx, Dy drift, but both
                            ' are plain additions, so the order doesn't change the result.
                            ch_Teki1_1_Px(ti1_1) += 1 * Math.Cos(1 * Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                            ch_Teki1_1_Py(ti1_1) += 1 * Math.Sin(1 * Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                        End If

                    End If

                    ' Slot 31 swings the opposite way, between 0 and -90. At -90 its wobble is (0,
                    ' +1), the vertical mirror of slot 30.
                    If ti1_1 = 31 Then

                        If m_Back_No >= 1 Then

                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If
                            ch_Teki1_1_Px(ti1_1) += 1 * Math.Cos(1 * Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                            ch_Teki1_1_Py(ti1_1) += 1 * Math.Sin(1 * Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                        End If

                    End If


                    ' Slots 47 to 54 use the same +3, -3, -3, +3 swing and the same x and y
                    ' formula as the 20 to 29 group on odd m_Back_No. Unlike that group, they run
                    ' for every m_Back_No of 1 or more.
                    If ti1_1 >= 47 And ti1_1 <= 54 Then

                        If m_Back_No >= 1 Then

                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If
                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                            ch_Teki1_1_Px(ti1_1) -= ch_Teki1_1_Dx(ti1_1) * 2 * Math.Cos(1 * Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dx(ti1_1) / 2 * Math.Sin(1 * Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                        End If

                    End If

                    ' Slot 55 turns by 3 degrees on every tick with no reversal, one full turn per
                    ' 120 ticks.
                    If ti1_1 = 55 Then

                        If m_Back_No >= 1 Then

                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If
                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                            ' From a 270-degree base, cos(270 + a) is sin a and sin(270 + a) is
                            ' -cos a. On top of Dx and Dy, the slot adds -2 * Dx * sin(Mr1_1) in x
                            ' and -Dx / 2 * cos(Mr1_1) in y, an ellipse four times wider than it
                            ' is tall.
                            ch_Teki1_1_Px(ti1_1) -= ch_Teki1_1_Dx(ti1_1) * 2 * Math.Cos(1.5 * Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dx(ti1_1) / 2 * Math.Sin(1.5 * Math.PI + ch_Teki1_1_Mr1_1(ti1_1) * Math.PI / 180)

                            ' The clamp runs after all movement, so slot 55 never ends a frame
                            ' left of ScreenWidth - 280. With Dx below zero it holds that x while still
                            ' moving in y.
                            If ch_Teki1_1_Px(ti1_1) <= ScreenWidth - 280 Then
                                ch_Teki1_1_Px(ti1_1) = ScreenWidth - 280
                            End If

                        End If

                    End If


                End If

            End If

            ' Slots 56 to 95 are handled only while m_Back_No is 1 or more and m_GameTime is 1201
            ' to 3300. Outside that window they don't move in this method at all.
            If m_Back_No >= 1 And (m_GameTime >= 1201 And m_GameTime <= 3300) Then

                ' And binds tighter than Or, so this selects four blocks of five slots: 56 to 60,
                ' 66 to 70, 76 to 80 and 86 to 90. The interleaved blocks of five go to the next
                ' branch.
                If ti1_1 >= 56 And ti1_1 <= 60 Or ti1_1 >= 66 And ti1_1 <= 70 Or ti1_1 >= 76 And ti1_1 <= 80 Or ti1_1 >= 86 And ti1_1 <= 90 Then
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                        ch_Teki1_1_Mrt1_1(ti1_1) += 1
                    End If
                    ' Quarters of +2, +2, -2, -2 take Mr1_1 from 0 up to 120 and back to 0 over
                    ' the 120-tick cycle.
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                        ch_Teki1_1_Mr1_1(ti1_1) += 2
                    End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                        ch_Teki1_1_Mr1_1(ti1_1) += 2
                    End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                        ch_Teki1_1_Mr1_1(ti1_1) -= 2
                    End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                        ch_Teki1_1_Mr1_1(ti1_1) -= 2
                    End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                        ch_Teki1_1_Mrt1_1(ti1_1) = 0
                    End If
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                    ' Py is overwritten rather than stepped, so Dy has no effect here and Py
                    ' equals Mr1_1 + 287. With Mr1_1 starting at 0, these slots sweep between 287
                    ' and 407 regardless of ScreenHeight.
                    ch_Teki1_1_Py(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 252 + 35
                End If

                ' The interleaved blocks 61 to 65, 71 to 75, 81 to 85 and 91 to 95 use the
                ' reversed swing, taking Mr1_1 from 0 down to -120 and back.
                If ti1_1 >= 61 And ti1_1 <= 65 Or ti1_1 >= 71 And ti1_1 <= 75 Or ti1_1 >= 81 And ti1_1 <= 85 Or ti1_1 >= 91 And ti1_1 <= 95 Then
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                        ch_Teki1_1_Mrt1_1(ti1_1) += 1
                    End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                        ch_Teki1_1_Mr1_1(ti1_1) -= 2
                    End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                        ch_Teki1_1_Mr1_1(ti1_1) -= 2
                    End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                        ch_Teki1_1_Mr1_1(ti1_1) += 2
                    End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                        ch_Teki1_1_Mr1_1(ti1_1) += 2
                    End If
                    If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                        ch_Teki1_1_Mrt1_1(ti1_1) = 0
                    End If
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                    ' Here Py equals Mr1_1 + 187, so from 0 these slots sweep between 187 and 67.
                    ' When the two groups' counters are in step, this group moves up while the
                    ' other moves down.
                    ch_Teki1_1_Py(ti1_1) = ch_Teki1_1_Mr1_1(ti1_1) + 252 - 65
                End If

            End If


            ' Slots from 96 to ch_Teki1_1_MAX run on every call while active, with no m_Back_No or
            ' m_GameTime test. Mr1_1 swings between 0 and -120, but the step below is a straight
            ' Dx, Dy move.
            If ti1_1 >= 96 And ti1_1 <= ch_Teki1_1_MAX Then

                If ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                    ch_Teki1_1_Mrt1_1(ti1_1) += 1
                End If
                If ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30 Then
                    ch_Teki1_1_Mr1_1(ti1_1) -= 2
                End If
                If ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60 Then
                    ch_Teki1_1_Mr1_1(ti1_1) -= 2
                End If
                If ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90 Then
                    ch_Teki1_1_Mr1_1(ti1_1) += 2
                End If
                If ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120 Then
                    ch_Teki1_1_Mr1_1(ti1_1) += 2
                End If
                If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                    ch_Teki1_1_Mrt1_1(ti1_1) = 0
                End If
                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
            End If

        End If


        ' This bounds check sits outside the Active test, so it also runs for inactive slots; a
        ' parked slot that is still out of bounds is re-parked each frame with the same values.
        ' The margins are lopsided: 800 to the left, 2000 past ScreenWidth on the right and 1500 above
        ' and below.
        If ch_Teki1_1_Px(ti1_1) <= -800 Or ch_Teki1_1_Px(ti1_1) >= (ScreenWidth + 2000) Or ch_Teki1_1_Py(ti1_1) <= -1500 Or ch_Teki1_1_Py(ti1_1) >= (ScreenHeight + 1500) Then
            ' The parking point is x = 2550 at the vertical centre (ScreenHeight - 30) / 2. Active is
            ' cleared, so the slot stops moving until it is set again.
            ch_Teki1_1_Px(ti1_1) = 2550
            ch_Teki1_1_Py(ti1_1) = (ScreenHeight - 30) / 2
            ch_Teki1_1_Active(ti1_1) = 0
        End If

    End Sub

#End Region


End Class
