' Fires rings of enemy bullets for three patterns. Each pattern keeps per-enemy, per-slot arrays
' of position, step size and an active flag. On every second count of an enemy's counter, a Set
' routine hands the next slot to a Put routine, which fills that slot from the enemy's position
' only if the slot is free. A Move routine sweeps every enemy and slot. It steps each active
' bullet along its slot's direction, using the rule that m_Back_No selects, and parks bullets that
' leave the padded screen. It sets ch_Jiki1_1_BonBon when a bullet lands in the player's hit box.
Option Strict On

Partial Public Class Form1
    Inherits Form


#Region "  Teki1_1 "
#Region " //// ここで、【輪】の敵のサブルーチン　//// "
    ''' <summary>
    ''' Advances enemy Kazu0's counter by one per call and spawns at most one bullet per call.
    ''' Counts 2, 4, …, 72 place slots 1 through 36, one slot per even count (slot = count / 2). The
    ''' ring therefore builds up over 72 calls, not all at once.
    ''' </summary>
    Public Sub SetTeki1_1Val36_1_1_1(ByVal Kazu0 As Integer)   ' 【輪】

        Dim Kazu1 As Integer

        ' Incrementing before the checks means the value tested below is the count after this
        ' call. A counter entering at 4 becomes 5, and nothing spawns.
        ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) += 1


        ' The reset below sets the counter to 0, so the next call raises it to 1. This branch is
        ' taken only when the counter enters the method at -1.
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 0 Then
            Kazu1 = 0
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        ' Each even count 2k hands slot k to the Put routine. For example, a count of 10 places
        ' slot 5, and odd counts place nothing.
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 2 Then
            Kazu1 = 1
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 4 Then
            Kazu1 = 2
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 6 Then
            Kazu1 = 3
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 8 Then
            Kazu1 = 4
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 10 Then
            Kazu1 = 5
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 12 Then
            Kazu1 = 6
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 14 Then
            Kazu1 = 7
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 16 Then
            Kazu1 = 8
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 18 Then
            Kazu1 = 9
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 20 Then
            Kazu1 = 10
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 22 Then
            Kazu1 = 11
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 24 Then
            Kazu1 = 12
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 26 Then
            Kazu1 = 13
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 28 Then
            Kazu1 = 14
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 30 Then
            Kazu1 = 15
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 32 Then
            Kazu1 = 16
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 34 Then
            Kazu1 = 17
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 36 Then
            Kazu1 = 18
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 38 Then
            Kazu1 = 19
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 40 Then
            Kazu1 = 20
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 42 Then
            Kazu1 = 21
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 44 Then
            Kazu1 = 22
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 46 Then
            Kazu1 = 23
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 48 Then
            Kazu1 = 24
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 50 Then
            Kazu1 = 25
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 52 Then
            Kazu1 = 26
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 54 Then
            Kazu1 = 27
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 56 Then
            Kazu1 = 28
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 58 Then
            Kazu1 = 29
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 60 Then
            Kazu1 = 30
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 62 Then
            Kazu1 = 31
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 64 Then
            Kazu1 = 32
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 66 Then
            Kazu1 = 33
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 68 Then
            Kazu1 = 34
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 70 Then
            Kazu1 = 35
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)
        End If


        ' Count 72 places the last slot, 36. Its direction is 360 degrees past slot 0, so it
        ' travels the same way as slot 0.
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 72 Then
            Kazu1 = 36
            PutTeki1_1Val36_1_1_1(Kazu0, Kazu1)

        End If

        ' Wraps the counter after slot 36 is placed. A counter that somehow exceeds 72 is also
        ' pulled back to 0 rather than left past every spawn test.
        If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) >= 72 Then
            ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 0
        End If

    End Sub

    ''' <summary>
    ''' Runs one movement, cleanup and collision pass over every enemy's 37 slots of this pattern.
    ''' Slot Kazu1 travels at 270 + 10 × Kazu1 degrees. x is decreased by the cosine term and y is
    ''' increased by the sine term.
    ''' </summary>
    Public Sub MoveTeki1_1Val36_1_1_1()   ' 【輪】

        Dim Kazu0 As Integer
        Dim Kazu1 As Integer
        Dim Kazu2 As Integer
        Dim Kazu3 As Integer

        ' Both loop bounds are inclusive, so the slot arrays need at least ch_Teki1_1_MAX + 1 rows
        ' and 37 columns.
        For Kazu0 = 0 To ch_Teki1_1_MAX


            For Kazu1 = 0 To 36
                If ch_Teki1_1_Val36_1_1_1_active(Kazu0, Kazu1) = 1 Then

                    ' In this mode, CInt rounds the cosine and sine to whole numbers before
                    ' scaling, so each factor is -1, 0 or 1. Slot 0 (270°) gives cos ≈ 0 and sin =
                    ' -1: x stays put and y drops by dy. Slot 9 (360°) moves x left by dx and
                    ' leaves y unchanged.
                    If m_Back_No = 0 Then
                        ch_Teki1_1_Val36_1_1_1_x(Kazu0, Kazu1) -= ch_Teki1_1_Val36_1_1_1_dx(Kazu0, Kazu1) * CInt(Math.Cos(3 * System.Math.PI / 2 + (10 * Kazu1) * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_1_y(Kazu0, Kazu1) += ch_Teki1_1_Val36_1_1_1_dy(Kazu0, Kazu1) * CInt(Math.Sin(3 * System.Math.PI / 2 + (10 * Kazu1) * Math.PI / 180))
                    End If

                    ' These modes scale first and round afterwards, which gives finer angles. If
                    ' dx and dy were 16, slot 3 (300°) would give 16 × 0.5 = 8 and 16 × -0.866 ≈
                    ' -13.86, rounding to -14. x would drop by 8 and y by 14. Any other m_Back_No
                    ' leaves active bullets where they are.
                    If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 5 Then

                        ch_Teki1_1_Val36_1_1_1_x(Kazu0, Kazu1) -= CInt(ch_Teki1_1_Val36_1_1_1_dx(Kazu0, Kazu1) * Math.Cos(3 * System.Math.PI / 2 + (10 * Kazu1) * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_1_y(Kazu0, Kazu1) += CInt(ch_Teki1_1_Val36_1_1_1_dy(Kazu0, Kazu1) * Math.Sin(3 * System.Math.PI / 2 + (10 * Kazu1) * Math.PI / 180))
                    End If

                End If

                ' A 30-pixel margin past each edge of the ScreenWidth by ScreenHeight area lets a bullet leave
                ' view fully before it is retired.
                If ch_Teki1_1_Val36_1_1_1_x(Kazu0, Kazu1) <= -30 Or _
                                   ch_Teki1_1_Val36_1_1_1_x(Kazu0, Kazu1) >= ScreenWidth + 30 Or _
                                   ch_Teki1_1_Val36_1_1_1_y(Kazu0, Kazu1) <= -30 Or _
                                   ch_Teki1_1_Val36_1_1_1_y(Kazu0, Kazu1) >= ScreenHeight + 30 Then

                    ' The parking spot is far outside the margin, so the test above keeps matching
                    ' it on later passes. It also keeps x negative, so the x > 0 gate below skips
                    ' the slot. Zeroing dx and dy and clearing active lets Put refill the slot.
                    ch_Teki1_1_Val36_1_1_1_x(Kazu0, Kazu1) = -2550
                    ch_Teki1_1_Val36_1_1_1_y(Kazu0, Kazu1) = -3550
                    ch_Teki1_1_Val36_1_1_1_dx(Kazu0, Kazu1) = 0
                    ch_Teki1_1_Val36_1_1_1_dy(Kazu0, Kazu1) = 0
                    ch_Teki1_1_Val36_1_1_1_active(Kazu0, Kazu1) = 0
                End If


                ' This gate runs for every slot, active or not. A bullet with x at 0 or in the
                ' left margin is not tested against the player.
                If ch_Teki1_1_Val36_1_1_1_x(Kazu0, Kazu1) > 0 Then

                    ' The player is tested while either ch_Jiki1_1_Active is 1 or
                    ' ch_Jiki1_1_BonBon is still 0.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then

                        ' The hit box is a 21-by-21 square whose corner is offset 10 to 30 pixels
                        ' right of and below the player's Px and Py. A player at (100, 200) is hit
                        ' by a bullet at (115, 220), because the offsets 15 and 20 both fall in
                        ' range. A bullet at (105, 220) misses, because 5 is below 10.
                        If 10 <= ch_Teki1_1_Val36_1_1_1_x(Kazu0, Kazu1) - ch_Jiki1_1_Px And ch_Teki1_1_Val36_1_1_1_x(Kazu0, Kazu1) - ch_Jiki1_1_Px <= 30 Then

                            If 10 <= ch_Teki1_1_Val36_1_1_1_y(Kazu0, Kazu1) - ch_Jiki1_1_Py And ch_Teki1_1_Val36_1_1_1_y(Kazu0, Kazu1) - ch_Jiki1_1_Py <= 30 Then
                                ' The bullet is not retired on a hit, and the loop goes on
                                ' checking the rest. Several hits in one pass still leave the flag
                                ' at 1.
                                ch_Jiki1_1_BonBon = 1
                            End If

                        End If

                    End If

                End If

            Next Kazu1


        Next Kazu0


    End Sub
#End Region

#Region " //// ここで、【所】の敵のサブルーチン　//// "
    ''' <summary>
    ''' Fills slot Kazu1 of enemy Kazu0 only when that slot is free. The bullet starts 30 pixels
    ''' right of and 40 above the enemy's Px and Py, since 10 + 20 = 30 and 10 − 50 = −40. An enemy
    ''' at (200, 300) spawns at (230, 260).
    ''' </summary>
    Public Sub PutTeki1_1Val36_1_1_2(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)   ' 【所】

        ' A slot still in flight is left untouched, so a spawn that falls on a busy slot is lost
        ' for that cycle.
        If ch_Teki1_1_Val36_1_1_2_active(Kazu0, Kazu1) = 0 Then

            ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) = CInt(ch_Teki1_1_Px(Kazu0) + 30 / 3 + 60 / 3)
            ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) = CInt(ch_Teki1_1_Py(Kazu0) + 30 / 3 - 150 / 3)
            ' 48 / 3 is 16, so each axis moves by up to 16 pixels per Move pass.
            ch_Teki1_1_Val36_1_1_2_dx(Kazu0, Kazu1) = CInt(48 / 3)
            ch_Teki1_1_Val36_1_1_2_dy(Kazu0, Kazu1) = CInt(48 / 3)
            ch_Teki1_1_Val36_1_1_2_active(Kazu0, Kazu1) = 1

        End If

    End Sub

    ''' <summary>
    ''' Uses the same 72-call cadence as SetTeki1_1Val36_1_1_1 and hands slot count / 2 to
    ''' PutTeki1_1Val36_1_1_2. It keeps its own counter per enemy, so the three patterns can be at
    ''' different points in their cycles.
    ''' </summary>
    Public Sub SetTeki1_1Val36_1_1_2(ByVal Kazu0 As Integer)   ' 【所】

        Dim Kazu1 As Integer

        ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) += 1


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 0 Then
            Kazu1 = 0
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 2 Then
            Kazu1 = 1
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 4 Then
            Kazu1 = 2
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 6 Then
            Kazu1 = 3
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 8 Then
            Kazu1 = 4
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 10 Then
            Kazu1 = 5
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 12 Then
            Kazu1 = 6
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 14 Then
            Kazu1 = 7
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 16 Then
            Kazu1 = 8
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 18 Then
            Kazu1 = 9
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 20 Then
            Kazu1 = 10
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 22 Then
            Kazu1 = 11
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 24 Then
            Kazu1 = 12
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 26 Then
            Kazu1 = 13
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 28 Then
            Kazu1 = 14
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 30 Then
            Kazu1 = 15
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 32 Then
            Kazu1 = 16
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 34 Then
            Kazu1 = 17
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 36 Then
            Kazu1 = 18
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 38 Then
            Kazu1 = 19
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 40 Then
            Kazu1 = 20
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 42 Then
            Kazu1 = 21
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 44 Then
            Kazu1 = 22
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 46 Then
            Kazu1 = 23
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 48 Then
            Kazu1 = 24
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 50 Then
            Kazu1 = 25
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 52 Then
            Kazu1 = 26
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 54 Then
            Kazu1 = 27
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 56 Then
            Kazu1 = 28
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 58 Then
            Kazu1 = 29
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 60 Then
            Kazu1 = 30
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 62 Then
            Kazu1 = 31
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 64 Then
            Kazu1 = 32
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 66 Then
            Kazu1 = 33
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 68 Then
            Kazu1 = 34
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 70 Then
            Kazu1 = 35
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 72 Then
            Kazu1 = 36
            PutTeki1_1Val36_1_1_2(Kazu0, Kazu1)

        End If

        ' Wraps this pattern's counter after slot 36, just as the first pattern's counter wraps.
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) >= 72 Then
            ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 0
        End If

    End Sub

    ''' <summary>
    ''' Moves, retires and hit-tests this pattern's bullets in the same way as the first pattern.
    ''' Here slot Kazu1 starts from 10 × Kazu1 degrees, and modes 1 to 5 add a fixed angle offset.
    ''' </summary>
    Public Sub MoveTeki1_1Val36_1_1_2()   ' 【所】

        Dim Kazu0 As Integer
        Dim Kazu1 As Integer
        Dim Kazu2 As Integer
        Dim Kazu3 As Integer

        For Kazu0 = 0 To ch_Teki1_1_MAX


            For Kazu1 = 0 To 36
                If ch_Teki1_1_Val36_1_1_2_active(Kazu0, Kazu1) = 1 Then

                    ' Mode 0 rounds each trig factor to -1, 0 or 1, as in the first pattern. Slot
                    ' 0 (0°) moves x left by 16 and leaves y unchanged. Slot 9 (90°) leaves x
                    ' unchanged and moves y down by 16.
                    If m_Back_No = 0 Then
                        ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) -= ch_Teki1_1_Val36_1_1_2_dx(Kazu0, Kazu1) * CInt(Math.Cos((10 * Kazu1) * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) += ch_Teki1_1_Val36_1_1_2_dy(Kazu0, Kazu1) * CInt(Math.Sin((10 * Kazu1) * Math.PI / 180))
                    End If

                    ' Adding π reverses every direction from mode 0. Slot 0 gives cos = -1, so x
                    ' rises by 16, while the sine term rounds to 0.
                    If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Then

                        ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) -= CInt(ch_Teki1_1_Val36_1_1_2_dx(Kazu0, Kazu1) * Math.Cos(System.Math.PI + (10 * Kazu1) * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) += CInt(ch_Teki1_1_Val36_1_1_2_dy(Kazu0, Kazu1) * Math.Sin(System.Math.PI + (10 * Kazu1) * Math.PI / 180))
                    End If

                    ' Mode 5 rotates the ring by 150 degrees. Slot 0 gives 16 × -0.866 ≈ -13.86,
                    ' rounding to -14, and 16 × 0.5 = 8. x rises by 14 and y by 8.
                    If m_Back_No = 5 Then

                        ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) -= CInt(ch_Teki1_1_Val36_1_1_2_dx(Kazu0, Kazu1) * Math.Cos(5 * System.Math.PI / 6 + (10 * Kazu1) * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) += CInt(ch_Teki1_1_Val36_1_1_2_dy(Kazu0, Kazu1) * Math.Sin(5 * System.Math.PI / 6 + (10 * Kazu1) * Math.PI / 180))
                    End If

                End If

                ' Applies the same padded-screen retire rule as the first pattern. Because it runs
                ' for inactive slots too, a parked slot is re-parked with the same values on each
                ' pass.
                If ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) <= -30 Or _
                                   ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) >= ScreenWidth + 30 Or _
                                   ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) <= -30 Or _
                                   ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) >= ScreenHeight + 30 Then

                    ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) = -2550
                    ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) = -3550
                    ch_Teki1_1_Val36_1_1_2_dx(Kazu0, Kazu1) = 0
                    ch_Teki1_1_Val36_1_1_2_dy(Kazu0, Kazu1) = 0
                    ch_Teki1_1_Val36_1_1_2_active(Kazu0, Kazu1) = 0
                End If


                ' Uses the same gate and 10-to-30 pixel hit box as the first pattern. Slots parked
                ' at negative x are skipped.
                If ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) > 0 Then

                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then

                        If 10 <= ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) - ch_Jiki1_1_Px And ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) - ch_Jiki1_1_Px <= 30 Then

                            If 10 <= ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) - ch_Jiki1_1_Py And ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) - ch_Jiki1_1_Py <= 30 Then
                                ch_Jiki1_1_BonBon = 1
                            End If

                        End If

                    End If

                End If

            Next Kazu1


        Next Kazu0


    End Sub
#End Region

#Region " //// ここで、【破】の敵のサブルーチン　//// "
    ''' <summary>
    ''' Uses the same spawn offset of (+30, −40) from the enemy, the same step of 16 and the same
    ''' free-slot guard as PutTeki1_1Val36_1_1_2, but fills this pattern's own arrays.
    ''' </summary>
    Public Sub PutTeki1_1Val36_1_1_3(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)   ' 【破】

        If ch_Teki1_1_Val36_1_1_3_active(Kazu0, Kazu1) = 0 Then

            ch_Teki1_1_Val36_1_1_3_x(Kazu0, Kazu1) = CInt(ch_Teki1_1_Px(Kazu0) + 30 / 3 + 60 / 3)
            ch_Teki1_1_Val36_1_1_3_y(Kazu0, Kazu1) = CInt(ch_Teki1_1_Py(Kazu0) + 30 / 3 - 150 / 3)
            ch_Teki1_1_Val36_1_1_3_dx(Kazu0, Kazu1) = CInt(48 / 3)
            ch_Teki1_1_Val36_1_1_3_dy(Kazu0, Kazu1) = CInt(48 / 3)
            ch_Teki1_1_Val36_1_1_3_active(Kazu0, Kazu1) = 1

        End If

    End Sub

    ''' <summary>
    ''' Drives this pattern's counter with the same even-count cadence and hands slot count / 2 to
    ''' PutTeki1_1Val36_1_1_3.
    ''' </summary>
    Public Sub SetTeki1_1Val36_1_1_3(ByVal Kazu0 As Integer)   ' 【破】

        Dim Kazu1 As Integer

        ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) += 1


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 0 Then
            Kazu1 = 0
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 2 Then
            Kazu1 = 1
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 4 Then
            Kazu1 = 2
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 6 Then
            Kazu1 = 3
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 8 Then
            Kazu1 = 4
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 10 Then
            Kazu1 = 5
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 12 Then
            Kazu1 = 6
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 14 Then
            Kazu1 = 7
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 16 Then
            Kazu1 = 8
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 18 Then
            Kazu1 = 9
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 20 Then
            Kazu1 = 10
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 22 Then
            Kazu1 = 11
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 24 Then
            Kazu1 = 12
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 26 Then
            Kazu1 = 13
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 28 Then
            Kazu1 = 14
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 30 Then
            Kazu1 = 15
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 32 Then
            Kazu1 = 16
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 34 Then
            Kazu1 = 17
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 36 Then
            Kazu1 = 18
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 38 Then
            Kazu1 = 19
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 40 Then
            Kazu1 = 20
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 42 Then
            Kazu1 = 21
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 44 Then
            Kazu1 = 22
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 46 Then
            Kazu1 = 23
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 48 Then
            Kazu1 = 24
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 50 Then
            Kazu1 = 25
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 52 Then
            Kazu1 = 26
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 54 Then
            Kazu1 = 27
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 56 Then
            Kazu1 = 28
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 58 Then
            Kazu1 = 29
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 60 Then
            Kazu1 = 30
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 62 Then
            Kazu1 = 31
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 64 Then
            Kazu1 = 32
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 66 Then
            Kazu1 = 33
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 68 Then
            Kazu1 = 34
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 70 Then
            Kazu1 = 35
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)
        End If


        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 72 Then
            Kazu1 = 36
            PutTeki1_1Val36_1_1_3(Kazu0, Kazu1)

        End If

        ' Wraps the counter after slot 36, so the next call restarts the cycle at 1.
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) >= 72 Then
            ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 0
        End If

    End Sub
#End Region
#End Region

End Class
