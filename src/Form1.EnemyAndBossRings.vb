' Fires and moves rings of enemy bullets. Each enemy index from 0 to ch_Teki1_1_MAX owns a ring of
' 37 slots, and slot k is aimed at 10*k degrees. Each slot's state sits in parallel x, y, dx, dy
' and active arrays indexed (enemy, slot). Put methods arm one idle slot at the enemy's
' ch_Teki1_1_Px/Py, and Set methods choose which slots to arm: either the whole ring in one call,
' or one slot every second call using a per-enemy counter. Move methods step each active slot once
' per call, park slots that leave the play area at (-2550, -3550) with active cleared, and set
' ch_Jiki1_1_BonBon to 1 when a bullet lands in the player's hit box; a slot can be armed again
' only after a Move pass has parked it, and m_Back_No selects the movement formula in two of the
' Move methods.
Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '***************

    '1_Teki***********************************************
    '1_Teki***********************************************
    '1_Teki***********************************************
    '1_Teki***********************************************
    '1_Teki***********************************************

    '1_Teki***********************************************


    '1_Teki***********************************************
    Public Sub MoveTeki1_1Val36_1_2_4()
        ' Walks enemies 0 through ch_Teki1_1_MAX inclusive and slots 0 through 36 inclusive, so 37
        ' slots per enemy. Slot k is aimed at 10*k degrees, which means slot 36 (360°) repeats
        ' slot 0's heading. Active bullets move only when m_Back_No is 0 to 5; for any other value
        ' they stay put but are still bounds- and hit-checked.
        Dim Kazu0 As Integer
        Dim Kazu1 As Integer
        Kazu0 = 0
        Do
            Kazu1 = 0
            Do
                If ch_Teki1_1_Val36_1_2_4_active(Kazu0, Kazu1) = 1 Then
                    ' Here CInt rounds the cosine and sine themselves, so each axis steps by a
                    ' whole dx or dy or not at all. For slot 0, cos 180° is -1, so x grows by dx,
                    ' and sin rounds to 0, so y stays. For slot 4 (220°), both values round to -1,
                    ' so x grows by dx and y by dy.
                    If m_Back_No = 0 Then
                        ch_Teki1_1_Val36_1_2_4_x(Kazu0, Kazu1) = ch_Teki1_1_Val36_1_2_4_x(Kazu0, Kazu1) - ch_Teki1_1_Val36_1_2_4_dx(Kazu0, Kazu1) * CInt(Math.Cos(Math.PI + 10 * Kazu1 * Math.PI / 180))
                        ch_Teki1_1_Val36_1_2_4_y(Kazu0, Kazu1) = ch_Teki1_1_Val36_1_2_4_y(Kazu0, Kazu1) - ch_Teki1_1_Val36_1_2_4_dy(Kazu0, Kazu1) * CInt(Math.Sin(Math.PI + 10 * Kazu1 * Math.PI / 180))
                    End If
                    ' For backgrounds 1 to 5 the product is rounded instead, giving a true angle.
                    ' With dx = dy = 20 and slot 3 (30°), x grows by CInt(17.32) = 17 and y by
                    ' CInt(10.0) = 10.
                    If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 5 Then
                        ch_Teki1_1_Val36_1_2_4_x(Kazu0, Kazu1) = ch_Teki1_1_Val36_1_2_4_x(Kazu0, Kazu1) + CInt(ch_Teki1_1_Val36_1_2_4_dx(Kazu0, Kazu1) * Math.Cos(0 + 10 * Kazu1 * Math.PI / 180))
                        ch_Teki1_1_Val36_1_2_4_y(Kazu0, Kazu1) = ch_Teki1_1_Val36_1_2_4_y(Kazu0, Kazu1) + CInt(ch_Teki1_1_Val36_1_2_4_dy(Kazu0, Kazu1) * Math.Sin(0 + 10 * Kazu1 * Math.PI / 180))
                    End If
                End If
                ' This runs for inactive slots too. A parked slot at x = -2550 always meets x <=
                ' -30, so it is reset again each frame and stays parked. Bullets are removed 30 px
                ' past any edge of the ScreenWidth by ScreenHeight field.
                If ch_Teki1_1_Val36_1_2_4_x(Kazu0, Kazu1) <= -30 Or ch_Teki1_1_Val36_1_2_4_x(Kazu0, Kazu1) >= ScreenWidth + 30 Or _
                   ch_Teki1_1_Val36_1_2_4_y(Kazu0, Kazu1) <= -30 Or ch_Teki1_1_Val36_1_2_4_y(Kazu0, Kazu1) >= ScreenHeight + 30 Then
                    ch_Teki1_1_Val36_1_2_4_x(Kazu0, Kazu1) = -2550
                    ch_Teki1_1_Val36_1_2_4_y(Kazu0, Kazu1) = -3550
                    ch_Teki1_1_Val36_1_2_4_dx(Kazu0, Kazu1) = 0
                    ch_Teki1_1_Val36_1_2_4_dy(Kazu0, Kazu1) = 0
                    ' Clearing active is what lets PutTeki1_1Val36_1_2_4's counterpart refill this
                    ' slot, since the Put methods write only to slots whose active is 0.
                    ch_Teki1_1_Val36_1_2_4_active(Kazu0, Kazu1) = 0
                End If
                ' The x > 0 test skips parked slots at -2550, and also any live bullet at or left
                ' of x = 0. The hit box is offset rather than centred: it counts only when the
                ' bullet is 10 to 30 px right of and 10 to 30 px below ch_Jiki1_1_Px/Py.
                If ch_Teki1_1_Val36_1_2_4_x(Kazu0, Kazu1) > 0 Then
                    ' The Or lets the test run when the player's active flag is 1, or when BonBon
                    ' is still 0. A hit only sets BonBon to 1; it never clears it and leaves the
                    ' bullet active and moving.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If 10 <= ch_Teki1_1_Val36_1_2_4_x(Kazu0, Kazu1) - ch_Jiki1_1_Px And _
                               ch_Teki1_1_Val36_1_2_4_x(Kazu0, Kazu1) - ch_Jiki1_1_Px <= 30 Then
                            If 10 <= ch_Teki1_1_Val36_1_2_4_y(Kazu0, Kazu1) - ch_Jiki1_1_Py And _
                               ch_Teki1_1_Val36_1_2_4_y(Kazu0, Kazu1) - ch_Jiki1_1_Py <= 30 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
                Kazu1 = Kazu1 + 1
            Loop Until Kazu1 > 36
            Kazu0 = Kazu0 + 1
        Loop Until Kazu0 > ch_Teki1_1_MAX
    End Sub
    ''' <summary>
    ''' Arms one slot of enemy Kazu0's ring at the enemy position plus 10 px on each axis, with
    ''' speed 20 on both axes and acnt reset. A slot that is still active is left untouched, so
    ''' calling this on an in-flight bullet does nothing.
    ''' </summary>
    Public Sub PutTeki1_1Val36e_1_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_Val36e_1_1_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_Val36e_1_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
            ch_Teki1_1_Val36e_1_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            ch_Teki1_1_Val36e_1_1_dx(Kazu0, Kazu1) = 20
            ch_Teki1_1_Val36e_1_1_dy(Kazu0, Kazu1) = 20
            ch_Teki1_1_Val36e_1_1_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Val36e_1_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Arms all 37 slots in one call, so the whole ring leaves the enemy at once. Slots still
    ''' flying from an earlier ring are skipped by the Put guard and keep their course.
    ''' </summary>
    Public Sub SetTeki1_1Val36e_1_1(ByVal Kazu0 As Integer)
        Dim Kazu1 As Integer

        Kazu1 = 0
        Do
            PutTeki1_1Val36e_1_1(Kazu0, Kazu1)
            Kazu1 = Kazu1 + 1
        Loop Until Kazu1 > 36
    End Sub
    ''' <summary>
    ''' Has the same loop shape as MoveTeki1_1Val36_1_2_4 but no m_Back_No branch, so active slots
    ''' move on every call. X is subtracted and y added: slot 0 moves 20 px left, and slot 9 (90°)
    ''' moves 0 in x, because CInt of the tiny cosine product is 0, and 20 px down in y.
    ''' </summary>
    Public Sub MoveTeki1_1Val36e_1_1()
        Dim Kazu0 As Integer
        Dim Kazu1 As Integer
        Kazu0 = 0
        Do
            Kazu1 = 0
            Do
                If ch_Teki1_1_Val36e_1_1_active(Kazu0, Kazu1) = 1 Then
                    ch_Teki1_1_Val36e_1_1_x(Kazu0, Kazu1) = ch_Teki1_1_Val36e_1_1_x(Kazu0, Kazu1) - CInt(ch_Teki1_1_Val36e_1_1_dx(Kazu0, Kazu1) * Math.Cos(10 * Kazu1 * Math.PI / 180))
                    ch_Teki1_1_Val36e_1_1_y(Kazu0, Kazu1) = ch_Teki1_1_Val36e_1_1_y(Kazu0, Kazu1) + CInt(ch_Teki1_1_Val36e_1_1_dy(Kazu0, Kazu1) * Math.Sin(10 * Kazu1 * Math.PI / 180))
                End If
                ' The bounds test reads slot 0 of the ring, not the current slot, with wide
                ' margins of 530 px sideways and 1030 px vertically. Slot 0 is handled first in
                ' each pass, and once it is parked at -2550 every later slot of that enemy also
                ' meets x <= -530. The whole ring is therefore retired in that same pass, even
                ' slots still on screen.
                If ch_Teki1_1_Val36e_1_1_x(Kazu0, 0) <= -530 Or ch_Teki1_1_Val36e_1_1_x(Kazu0, 0) >= ScreenWidth + 30 + 500 Or _
                    ch_Teki1_1_Val36e_1_1_y(Kazu0, 0) <= -1030 Or ch_Teki1_1_Val36e_1_1_y(Kazu0, 0) >= ScreenHeight + 30 + 1000 Then
                    ch_Teki1_1_Val36e_1_1_x(Kazu0, Kazu1) = -2550
                    ch_Teki1_1_Val36e_1_1_y(Kazu0, Kazu1) = -3550
                    ch_Teki1_1_Val36e_1_1_dx(Kazu0, Kazu1) = 0
                    ch_Teki1_1_Val36e_1_1_dy(Kazu0, Kazu1) = 0
                    ch_Teki1_1_Val36e_1_1_active(Kazu0, Kazu1) = 0
                End If
                If ch_Teki1_1_Val36e_1_1_x(Kazu0, Kazu1) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If 10 <= ch_Teki1_1_Val36e_1_1_x(Kazu0, Kazu1) - ch_Jiki1_1_Px And _
                           ch_Teki1_1_Val36e_1_1_x(Kazu0, Kazu1) - ch_Jiki1_1_Px <= 30 Then
                            If 10 <= ch_Teki1_1_Val36e_1_1_y(Kazu0, Kazu1) - ch_Jiki1_1_Py And _
                               ch_Teki1_1_Val36e_1_1_y(Kazu0, Kazu1) - ch_Jiki1_1_Py <= 30 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
                Kazu1 = Kazu1 + 1
            Loop Until Kazu1 > 36
            Kazu0 = Kazu0 + 1
        Loop Until Kazu0 > ch_Teki1_1_MAX
    End Sub
    '********************************************************** 
    Public Sub PutTeki1_1Val36_B_1_1_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' Spawns at 30 px right of and 40 px above the enemy's Px/Py (10 + 20 and 10 - 50), with
        ' speed 26 and acnt reset. Only idle slots are filled.
        If ch_Teki1_1_Val36_B_1_1_1_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_Val36_B_1_1_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 + 20
            ch_Teki1_1_Val36_B_1_1_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 - 50
            ch_Teki1_1_Val36_B_1_1_1_dx(Kazu0, Kazu1) = 26
            ch_Teki1_1_Val36_B_1_1_1_dy(Kazu0, Kazu1) = 26
            ch_Teki1_1_Val36_B_1_1_1_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Val36_B_1_1_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Staggered emitter. Each call advances enemy Kazu0's counter, and on even counts 2, 4 ... 72
    ''' it fires slot count/2. One bullet therefore leaves every second call and the ring is laid
    ''' out over 72 calls in 10° steps; for example, count 10 fires slot 5 at 50°. The spacing in
    ''' time depends entirely on how often the caller invokes this.
    ''' </summary>
    Public Sub SetTeki1_1Val36_B_1_1_1(ByVal Kazu0 As Integer)
        ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) + 1
        ' The increment comes first, so this branch fires only if the counter held -1 before the
        ' call. After the reset below, the next call sees 1, not 0.
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 0 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 0)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 2 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 1)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 4 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 2)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 6 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 3)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 8 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 4)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 10 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 5)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 12 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 6)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 14 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 7)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 16 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 8)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 18 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 9)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 20 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 10)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 22 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 11)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 24 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 12)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 26 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 13)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 28 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 14)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 30 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 15)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 32 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 16)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 34 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 17)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 36 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 18)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 38 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 19)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 40 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 20)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 42 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 21)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 44 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 22)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 46 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 23)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 48 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 24)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 50 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 25)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 52 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 26)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 54 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 27)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 56 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 28)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 58 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 29)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 60 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 30)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 62 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 31)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 64 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 32)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 66 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 33)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 68 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 34)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 70 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 35)
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 72 Then PutTeki1_1Val36_B_1_1_1(Kazu0, 36)

        ' At 72, slot 36 has just been fired and the counter returns to 0, so slot 1 fires again
        ' two calls later. A counter that somehow exceeds 72 is also brought back to 0.
        If ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) >= 72 Then ch_Teki1_1_Val36_B_1_1_1_cnt(Kazu0) = 0
    End Sub
    ''' <summary>
    ''' Uses the same loop, bounds cull (30 px past each edge, per slot) and hit box as
    ''' MoveTeki1_1Val36_1_2_4. Only the direction formulas differ.
    ''' </summary>
    Public Sub MoveTeki1_1Val36_B_1_1_1()
        Dim Kazu0 As Integer
        Dim Kazu1 As Integer
        Kazu0 = 0
        Do
            Kazu1 = 0
            Do
                If ch_Teki1_1_Val36_B_1_1_1_active(Kazu0, Kazu1) = 1 Then
                    ' With m_Back_No 0 the base angle is 270° and the trig values are rounded to
                    ' -1, 0 or 1. Slot 0 gives cos ≈ 0 and sin = -1, so y drops by dy on each call
                    ' with no x step. Slot 9 (360°) gives cos 1, so x drops by dx with no y step.
                    If m_Back_No = 0 Then
                        ch_Teki1_1_Val36_B_1_1_1_x(Kazu0, Kazu1) = ch_Teki1_1_Val36_B_1_1_1_x(Kazu0, Kazu1) - ch_Teki1_1_Val36_B_1_1_1_dx(Kazu0, Kazu1) * CInt(Math.Cos(3 * Math.PI / 2 + 10 * Kazu1 * Math.PI / 180))
                        ch_Teki1_1_Val36_B_1_1_1_y(Kazu0, Kazu1) = ch_Teki1_1_Val36_B_1_1_1_y(Kazu0, Kazu1) + ch_Teki1_1_Val36_B_1_1_1_dy(Kazu0, Kazu1) * CInt(Math.Sin(3 * Math.PI / 2 + 10 * Kazu1 * Math.PI / 180))
                    End If
                    ' Backgrounds 1 to 5 use angle 10*k with x subtracted and y added, as in
                    ' MoveTeki1_1Val36e_1_1 but at speed 26. Slot 3 changes x by -CInt(22.52) =
                    ' -23 and y by +CInt(13.0) = +13.
                    If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 5 Then
                        ch_Teki1_1_Val36_B_1_1_1_x(Kazu0, Kazu1) = ch_Teki1_1_Val36_B_1_1_1_x(Kazu0, Kazu1) - CInt(ch_Teki1_1_Val36_B_1_1_1_dx(Kazu0, Kazu1) * Math.Cos(0 + 10 * Kazu1 * Math.PI / 180))
                        ch_Teki1_1_Val36_B_1_1_1_y(Kazu0, Kazu1) = ch_Teki1_1_Val36_B_1_1_1_y(Kazu0, Kazu1) + CInt(ch_Teki1_1_Val36_B_1_1_1_dy(Kazu0, Kazu1) * Math.Sin(0 + 10 * Kazu1 * Math.PI / 180))
                    End If
                End If
                If ch_Teki1_1_Val36_B_1_1_1_x(Kazu0, Kazu1) <= -30 Or ch_Teki1_1_Val36_B_1_1_1_x(Kazu0, Kazu1) >= ScreenWidth + 30 Or _
                    ch_Teki1_1_Val36_B_1_1_1_y(Kazu0, Kazu1) <= -30 Or ch_Teki1_1_Val36_B_1_1_1_y(Kazu0, Kazu1) >= ScreenHeight + 30 Then
                    ch_Teki1_1_Val36_B_1_1_1_x(Kazu0, Kazu1) = -2550
                    ch_Teki1_1_Val36_B_1_1_1_y(Kazu0, Kazu1) = -3550
                    ch_Teki1_1_Val36_B_1_1_1_dx(Kazu0, Kazu1) = 0
                    ch_Teki1_1_Val36_B_1_1_1_dy(Kazu0, Kazu1) = 0
                    ch_Teki1_1_Val36_B_1_1_1_active(Kazu0, Kazu1) = 0
                End If
                If ch_Teki1_1_Val36_B_1_1_1_x(Kazu0, Kazu1) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If 10 <= ch_Teki1_1_Val36_B_1_1_1_x(Kazu0, Kazu1) - ch_Jiki1_1_Px And _
                           ch_Teki1_1_Val36_B_1_1_1_x(Kazu0, Kazu1) - ch_Jiki1_1_Px <= 30 Then
                            If 10 <= ch_Teki1_1_Val36_B_1_1_1_y(Kazu0, Kazu1) - ch_Jiki1_1_Py And _
                               ch_Teki1_1_Val36_B_1_1_1_y(Kazu0, Kazu1) - ch_Jiki1_1_Py <= 30 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
                Kazu1 = Kazu1 + 1
            Loop Until Kazu1 > 36
            Kazu0 = Kazu0 + 1
        Loop Until Kazu0 > ch_Teki1_1_MAX
    End Sub
    '********************************************************** 
    Public Sub PutTeki1_1Val36_B_1_2_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' Matches PutTeki1_1Val36_B_1_1_1 except that the spawn point is 30 px right of and 30 px
        ' below the enemy (10 + 20 on both axes).
        If ch_Teki1_1_Val36_B_1_2_1_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_Val36_B_1_2_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 + 20
            ch_Teki1_1_Val36_B_1_2_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 + 20
            ch_Teki1_1_Val36_B_1_2_1_dx(Kazu0, Kazu1) = 26
            ch_Teki1_1_Val36_B_1_2_1_dy(Kazu0, Kazu1) = 26
            ch_Teki1_1_Val36_B_1_2_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Follows the same 72-call schedule and reset as SetTeki1_1Val36_B_1_1_1 but drives its own
    ''' per-enemy counter. The two emitters can therefore run out of step with each other, and the
    ''' cnt = 0 branch fires only when the counter held -1 before the call.
    ''' </summary>
    Public Sub SetTeki1_1Val36_B_1_2_1(ByVal Kazu0 As Integer)
        ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) + 1
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 0 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 0)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 2 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 1)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 4 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 2)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 6 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 3)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 8 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 4)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 10 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 5)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 12 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 6)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 14 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 7)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 16 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 8)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 18 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 9)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 20 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 10)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 22 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 11)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 24 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 12)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 26 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 13)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 28 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 14)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 30 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 15)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 32 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 16)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 34 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 17)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 36 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 18)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 38 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 19)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 40 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 20)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 42 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 21)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 44 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 22)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 46 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 23)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 48 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 24)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 50 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 25)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 52 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 26)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 54 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 27)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 56 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 28)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 58 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 29)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 60 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 30)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 62 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 31)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 64 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 32)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 66 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 33)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 68 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 34)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 70 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 35)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 72 Then PutTeki1_1Val36_B_1_2_1(Kazu0, 36)
        If ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) >= 72 Then ch_Teki1_1_Val36_B_1_2_1_cnt(Kazu0) = 0
    End Sub

End Class
