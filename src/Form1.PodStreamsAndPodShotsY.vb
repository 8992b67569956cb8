Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '自機クラス変数宣言

    'Value
    ''' <summary>
    ''' Launches a single shot into slot Kazu0 from pod 0, only if that slot is free. The even members
    ''' of the family (_1_1_0, _1_1_2) fire from pod 0 and the odd ones (_1_1_1, _1_1_3) from pod 1.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_Val1nt_1_1_0(ByVal Kazu0 As Integer)

        Dim zx As Integer

        ' The loop runs once, with zx = 0, so each call touches the single cell (Kazu0, 0). Move
        ' reads only that same column. A Kazu0 outside the arrays' first dimension throws
        ' IndexOutOfRangeException.
        For zx = 0 To 0

            ' The active flag is the only guard: 0 means free and 1 means in flight. Testing it
            ' first keeps a moving shot from being snapped back to the pod mid-flight. When the
            ' slot is busy the call does nothing, and nothing remembers the missed launch.
            If ch_Jiki1_1_Op1_1_Val1nt_1_1_0_active(Kazu0, zx) = 0 Then
                ' The launch point is the pod position plus 24 in x and 9 in y. CInt rounds to the
                ' nearest integer and sends halves to the even value, so a pod x of 100.5 would
                ' give 124.5 and then 124.
                ch_Jiki1_1_Op1_1_Val1nt_1_1_0_x(Kazu0, zx) = CInt(ch_Jiki1_1_Op1_1_Px(0) + 24.0)
                ch_Jiki1_1_Op1_1_Val1nt_1_1_0_y(Kazu0, zx) = CInt(ch_Jiki1_1_Op1_1_Py(0) + 9.0)

                ' Both speeds are 12, but Move multiplies dx by cos 0 and dy by sin 0, so only dx
                ' has any effect while the angle term stays 0.
                ch_Jiki1_1_Op1_1_Val1nt_1_1_0_dx(Kazu0, zx) = 12
                ch_Jiki1_1_Op1_1_Val1nt_1_1_0_dy(Kazu0, zx) = 12

                ' Resetting hcnt and hcn puts every new shot at count 0 with no vertical velocity,
                ' so its first Move call applies the first wave step. Otherwise a reused slot
                ' would keep its previous shot's count and velocity and start mid-wave, away from
                ' the launch height.
                ch_Jiki1_1_Op1_1_Val1nt_1_1_0_acnt(Kazu0, zx) = 0
                ch_Jiki1_1_Op1_1_Val1nt_1_1_0_hcnt(Kazu0, zx) = 0
                ch_Jiki1_1_Op1_1_Val1nt_1_1_0_hcn(Kazu0, zx) = 0

                ' Active is set after every other field is filled. From the next Move call for
                ' this stream, the slot is advanced and hit-tested.
                ch_Jiki1_1_Op1_1_Val1nt_1_1_0_active(Kazu0, zx) = 1

            End If

        Next zx

    End Sub
    ''' <summary>
    ''' Same schedule as SetJiki1_1_Op1_1_Val1nt_1_1_3: slot n on step n for steps 1 to 34 of a 50-call
    ''' cycle.
    ''' </summary>
    Public Sub SetJiki1_1_Op1_1_Val1nt_1_1_0()
        ' St is a field, so it carries over between calls. It counts calls within the 50-call
        ' cycle, and it is incremented before any test, so a count starting from 0 launches slot 1
        ' on the first call.
        ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St + 1

        ' The reset to 0 comes after this test, so the call that brings St to 50 launches slot 0
        ' and then returns St to 0 for the next cycle.
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 50) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(0)
        End If

        ' Steps 1 to 34 each launch the slot with the same number, one shot per call. With every
        ' slot free, a cycle sends out 35 shots (slots 1 to 34, then slot 0 on step 50), and steps
        ' 35 to 49 send none.
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 1) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(1)
        End If

        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 2) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(2)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 3) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(3)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 4) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(4)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 5) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(5)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 6) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(6)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 7) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(7)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 8) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(8)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 9) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(9)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 10) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(10)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 11) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(11)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 12) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(12)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 13) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(13)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 14) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(14)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 15) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(15)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 16) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(16)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 17) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(17)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 18) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(18)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 19) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(19)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 20) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(20)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 21) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(21)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 22) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(22)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 23) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(23)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 24) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(24)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 25) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(25)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 26) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(26)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 27) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(27)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 28) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(28)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 29) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(29)
        End If

        ' Slots 30 to 34 follow the same one-per-call pattern. 34 is the highest slot launched,
        ' and it is also the upper bound of the slot loop in Move, so every launched slot gets
        ' moved.
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 30) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(30)
        End If

        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 31) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(31)
        End If

        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 32) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(32)
        End If

        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 33) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(33)
        End If

        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 34) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_0(34)
        End If

        ' Using >= rather than = also brings St back to 0 if it holds more than 50 before a call,
        ' in which case no launch test matches on that call.
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St >= 50) Then
            ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 0
        End If

    End Sub
    ''' <summary>
    ''' Same as MoveJiki1_1_Op1_1_Val1nt_1_1_3, but the wave starts with +4 steps, so y first grows by
    ''' 100 (down the screen) and then comes back. The _1_1_0 and _1_1_1 streams start this way and the _1_1_2 and _1_1_3
    ''' streams the other, so each pod fires two streams in opposite phase.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_Val1nt_1_1_0()
        ' zy walks the enemy table, zD0 is the shot slot from 0 to 34, and zD1 is the second array
        ' index, which stays 0.
        Dim zy As Integer
        Dim zD0 As Integer
        Dim zD1 As Integer

        ' The slot range 0 to 34 covers every slot Set can fill. Slots are processed in order
        ' within one call, and each shot's hit scan runs right after its own move.
        For zD0 = 0 To 34 Step 1
            For zD1 = 0 To 0 Step 1
                ' Inactive slots are skipped entirely, so a freed shot is neither moved nor
                ' hit-tested on later calls until Put fills the slot again.
                If ch_Jiki1_1_Op1_1_Val1nt_1_1_0_active(zD0, zD1) = 1 Then

                    ' hcnt belongs to each shot, so shots launched on different steps sit at
                    ' different points of their wave. If Move runs once per Set call, each shot is
                    ' one count behind the shot launched the call before.
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_0_hcnt(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_0_hcnt(zD0, zD1) + 1

                    ' The four bands set the vertical velocity hcn. It runs 4, 8, 12, 16, 20 on
                    ' counts 1 to 5, then 16, 12, 8, 4, 0 on counts 6 to 10, then -4 down to -20
                    ' by count 15, and back to 0 by count 20.
                    If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_hcnt(zD0, zD1) >= 1 And ch_Jiki1_1_Op1_1_Val1nt_1_1_0_hcnt(zD0, zD1) <= 5) Then
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_0_hcn(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_0_hcn(zD0, zD1) + 4
                    End If
                    If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_hcnt(zD0, zD1) >= 6 And ch_Jiki1_1_Op1_1_Val1nt_1_1_0_hcnt(zD0, zD1) <= 10) Then
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_0_hcn(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_0_hcn(zD0, zD1) - 4
                    End If
                    ' Counts 6 to 15 all subtract 4, so hcn passes through 0 at count 10 without
                    ' pausing. The y offset reaches its largest value, +100, on count 9 and holds
                    ' it on count 10.
                    If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_hcnt(zD0, zD1) >= 11 And ch_Jiki1_1_Op1_1_Val1nt_1_1_0_hcnt(zD0, zD1) <= 15) Then
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_0_hcn(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_0_hcn(zD0, zD1) - 4
                    End If
                    If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_hcnt(zD0, zD1) >= 16 And ch_Jiki1_1_Op1_1_Val1nt_1_1_0_hcnt(zD0, zD1) <= 20) Then
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_0_hcn(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_0_hcn(zD0, zD1) + 4
                    End If
                    ' The wrap comes after all band tests, so count 20 still applies its +4 and
                    ' hcn ends the cycle at exactly 0. If the wrap ran first, count 20's step
                    ' would be lost, and hcn would drift by 4 every cycle instead of returning to
                    ' 0.
                    If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_hcnt(zD0, zD1) >= 20) Then
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_0_hcnt(zD0, zD1) = 0
                    End If

                    ' hcn is added separately from the speed terms, so the wave and the
                    ' straight-line motion add up independently. Over each 20-call cycle the wave
                    ' nets 0, which returns the shot to its launch height.
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_0_y(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_0_y(zD0, zD1) + ch_Jiki1_1_Op1_1_Val1nt_1_1_0_hcn(zD0, zD1)
                    ' With dx 12 the shot moves 12 to the right per call. If Move runs once per
                    ' Set call, that is 600 over one 50-call release cycle.
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_0_x(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_0_x(zD0, zD1) + CInt(ch_Jiki1_1_Op1_1_Val1nt_1_1_0_dx(zD0, zD1) * Math.Cos(0 + ((4 * zD1 * 3.141592653589793) / 180)))
                    ' CInt(12 * 0) is 0, so this leaves y unchanged. The angle term is 4 * zD1
                    ' degrees, which is only nonzero for a zD1 above 0, and the loop never reaches
                    ' such a value.
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_0_y(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_0_y(zD0, zD1) + CInt(ch_Jiki1_1_Op1_1_Val1nt_1_1_0_dy(zD0, zD1) * Math.Sin(0 + ((4 * zD1 * 3.141592653589793) / 180)))

                    ' The test reads column 0 rather than zD1, which is the same cell because zD1
                    ' is only ever 0. A shot moving right at 12 per call stays active until x
                    ' reaches ScreenWidth + 1630. With ScreenWidth 800 and launch x 124 that gap
                    ' is 2306, so the shot is freed on its 193rd move. Because the wave keeps y
                    ' within 100 of the launch height, the top and bottom limits only free a shot
                    ' launched that far outside the screen.
                    If (ch_Jiki1_1_Op1_1_Val1nt_1_1_0_x(zD0, 0) <= (0 - 1600 - 30) Or ch_Jiki1_1_Op1_1_Val1nt_1_1_0_x(zD0, 0) >= (ScreenWidth + 30 + 1600) Or ch_Jiki1_1_Op1_1_Val1nt_1_1_0_y(zD0, 0) <= (0 - 1600 - 30) Or ch_Jiki1_1_Op1_1_Val1nt_1_1_0_y(zD0, 0) >= (ScreenHeight + 30 + 1600)) Then
                        ' The hit scan below still runs on this call with the parked point. It can
                        ' only mark an enemy with Px between -2580 and -2560 and Py between -3580
                        ' and -3560.
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_0_x(zD0, zD1) = -2550
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_0_y(zD0, zD1) = -3550
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_0_dx(zD0, zD1) = 0
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_0_dy(zD0, zD1) = 0
                        ' Clearing active hands the slot back to Put. hcnt and hcn keep their old
                        ' values until Put zeroes them on reuse.
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_0_active(zD0, zD1) = 0

                    End If
                    ' Every active shot tests all 111 enemy entries each call, so 35 active slots
                    ' make up to 3885 shot and enemy pairs per call.
                    For zy = 0 To 110 Step 1
                        ' Enemies whose x is greater than ScreenWidth - 200 are skipped whatever
                        ' their y, so only enemies at or left of that line can be marked.
                        If ch_Teki1_1_Px(zy) <= ScreenWidth - 200 Then
                            ' An enemy that is already marked but still active passes this test
                            ' again. Marking it a second time changes nothing.
                            If ch_Teki1_1_Active(zy) = 1 Or ch_Teki1_1_BonBon(zy) = 0 Then

                                ' The box is anchored at the enemy position, not centred on it.
                                ' For an enemy at x 200, a shot at x 205 misses and one at 215 is
                                ' inside. The window is 21 wide and x advances 12 per call, so a
                                ' shot passing a stationary enemy lands inside the x range on at
                                ' least one call.
                                If 10 <= ch_Jiki1_1_Op1_1_Val1nt_1_1_0_x(zD0, zD1) - ch_Teki1_1_Px(zy) And ch_Jiki1_1_Op1_1_Val1nt_1_1_0_x(zD0, zD1) - ch_Teki1_1_Px(zy) <= 30 Then

                                    ' During the wave, y changes by up to 20 per call, which is
                                    ' nearly the whole 21-wide range. A hit needs both offsets
                                    ' inside their ranges on the same call.
                                    If 10 <= ch_Jiki1_1_Op1_1_Val1nt_1_1_0_y(zD0, zD1) - ch_Teki1_1_Py(zy) And ch_Jiki1_1_Op1_1_Val1nt_1_1_0_y(zD0, zD1) - ch_Teki1_1_Py(zy) <= 30 Then
                                        ' Enemies 0 to 54 are marked on any hit. Marking only sets
                                        ' BonBon to 1; nothing here changes Active or frees the
                                        ' shot.
                                        If zy >= 0 _
                                            And zy <= 54 Then
                                            ch_Teki1_1_BonBon(zy) = 1
                                        End If
                                        ' Enemy 55 can only be marked once m_GameTime reaches
                                        ' 1970. Before that, a shot overlapping it passes through
                                        ' without effect and stays in flight.
                                        If zy = 55 _
                                            And m_GameTime >= 1970 Then
                                            ch_Teki1_1_BonBon(zy) = 1
                                        End If
                                        ' For entries from 56 upward, the ceiling is
                                        ' ch_Teki1_1_MAX rather than 110. If that value is below
                                        ' 110, the higher entries are scanned but never marked.
                                        If zy >= 56 _
                                            And zy <= ch_Teki1_1_MAX Then
                                            ch_Teki1_1_BonBon(zy) = 1
                                        End If

                                    End If
                                End If
                            End If
                        End If
                    Next zy
                End If
            Next zD1
        Next zD0
    End Sub
    ''' <summary>
    ''' Same as PutJiki1_1_Op1_1_Val1nt_1_1_0, but from pod 1.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_Val1nt_1_1_1(ByVal Kazu0 As Integer)

        Dim zx As Integer

        For zx = 0 To 0

            ' The _1_1_1 arrays are separate from the _1_1_0 arrays, so the two streams never
            ' share a slot even though both number their slots 0 to 34.
            If ch_Jiki1_1_Op1_1_Val1nt_1_1_1_active(Kazu0, zx) = 0 Then
                ' Index 1 of the pod position arrays makes this stream follow the second pod. The
                ' +24 and +9 offsets match the pod 0 streams, so both pods launch from the same
                ' point relative to themselves.
                ch_Jiki1_1_Op1_1_Val1nt_1_1_1_x(Kazu0, zx) = CInt(ch_Jiki1_1_Op1_1_Px(1) + 24.0)
                ch_Jiki1_1_Op1_1_Val1nt_1_1_1_y(Kazu0, zx) = CInt(ch_Jiki1_1_Op1_1_Py(1) + 9.0)

                ch_Jiki1_1_Op1_1_Val1nt_1_1_1_dx(Kazu0, zx) = 12
                ch_Jiki1_1_Op1_1_Val1nt_1_1_1_dy(Kazu0, zx) = 12

                ch_Jiki1_1_Op1_1_Val1nt_1_1_1_acnt(Kazu0, zx) = 0
                ch_Jiki1_1_Op1_1_Val1nt_1_1_1_hcnt(Kazu0, zx) = 0
                ch_Jiki1_1_Op1_1_Val1nt_1_1_1_hcn(Kazu0, zx) = 0

                ' Until this flag is set, the _1_1_1 Move ignores the slot. The shot first moves
                ' on that method's next call after the launch.
                ch_Jiki1_1_Op1_1_Val1nt_1_1_1_active(Kazu0, zx) = 1

            End If

        Next zx

    End Sub
    ''' <summary>
    ''' Same schedule as SetJiki1_1_Op1_1_Val1nt_1_1_3, for the _1_1_1 stream.
    ''' </summary>
    Public Sub SetJiki1_1_Op1_1_Val1nt_1_1_1()
        ' This counter is separate from the _1_1_0 counter. The two streams release on the same
        ' calls only if both Set methods start from the same St value and are called equally
        ' often.
        ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St + 1

        ' Slot 0 goes out last in each cycle, on the 50th call, after slots 1 to 34 have gone out
        ' earlier in the same cycle.
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 50) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(0)
        End If

        ' Calls that find their slot busy still advance St, so the schedule keeps its timing even
        ' when no shot is launched.
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 1) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(1)
        End If

        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 2) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(2)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 3) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(3)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 4) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(4)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 5) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(5)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 6) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(6)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 7) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(7)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 8) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(8)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 9) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(9)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 10) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(10)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 11) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(11)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 12) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(12)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 13) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(13)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 14) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(14)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 15) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(15)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 16) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(16)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 17) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(17)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 18) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(18)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 19) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(19)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 20) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(20)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 21) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(21)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 22) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(22)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 23) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(23)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 24) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(24)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 25) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(25)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 26) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(26)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 27) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(27)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 28) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(28)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 29) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(29)
        End If

        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 30) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(30)
        End If

        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 31) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(31)
        End If

        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 32) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(32)
        End If

        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 33) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(33)
        End If

        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 34) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_1(34)
        End If

        ' After this reset, the next call makes St 1 and launches slot 1 again, so the 35 launches
        ' and 15 idle calls repeat every 50 calls.
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St >= 50) Then
            ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 0
        End If

    End Sub
    ''' <summary>
    ''' Same wave as MoveJiki1_1_Op1_1_Val1nt_1_1_0, for the shots of pod 1.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_Val1nt_1_1_1()
        Dim zy As Integer
        Dim zD0 As Integer
        Dim zD1 As Integer

        ' This method has its own slot arrays but marks the same enemy arrays as the pod 0
        ' streams, so shots from several streams can mark one enemy in the same tick.
        For zD0 = 0 To 34 Step 1
            For zD1 = 0 To 0 Step 1
                If ch_Jiki1_1_Op1_1_Val1nt_1_1_1_active(zD0, zD1) = 1 Then

                    ' The bands below match the _1_1_0 stream, +4 first. Pod 1 shots from this
                    ' stream therefore follow the same vertical curve as the pod 0 _1_1_0 shots
                    ' launched on the same step.
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_1_hcnt(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_1_hcnt(zD0, zD1) + 1

                    If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_hcnt(zD0, zD1) >= 1 And ch_Jiki1_1_Op1_1_Val1nt_1_1_1_hcnt(zD0, zD1) <= 5) Then
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_1_hcn(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_1_hcn(zD0, zD1) + 4
                    End If
                    If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_hcnt(zD0, zD1) >= 6 And ch_Jiki1_1_Op1_1_Val1nt_1_1_1_hcnt(zD0, zD1) <= 10) Then
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_1_hcn(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_1_hcn(zD0, zD1) - 4
                    End If
                    If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_hcnt(zD0, zD1) >= 11 And ch_Jiki1_1_Op1_1_Val1nt_1_1_1_hcnt(zD0, zD1) <= 15) Then
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_1_hcn(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_1_hcn(zD0, zD1) - 4
                    End If
                    If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_hcnt(zD0, zD1) >= 16 And ch_Jiki1_1_Op1_1_Val1nt_1_1_1_hcnt(zD0, zD1) <= 20) Then
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_1_hcn(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_1_hcn(zD0, zD1) + 4
                    End If
                    If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_hcnt(zD0, zD1) >= 20) Then
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_1_hcnt(zD0, zD1) = 0
                    End If

                    ' Over counts 1 to 20, the y offset after each call runs 4, 12, 24, 40, 60,
                    ' 76, 88, 96, 100, 100, 96, 88, 76, 60, 40, 24, 12, 4, 0, 0.
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_1_y(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_1_y(zD0, zD1) + ch_Jiki1_1_Op1_1_Val1nt_1_1_1_hcn(zD0, zD1)
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_1_x(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_1_x(zD0, zD1) + CInt(ch_Jiki1_1_Op1_1_Val1nt_1_1_1_dx(zD0, zD1) * Math.Cos(0 + ((4 * zD1 * 3.141592653589793) / 180)))
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_1_y(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_1_y(zD0, zD1) + CInt(ch_Jiki1_1_Op1_1_Val1nt_1_1_1_dy(zD0, zD1) * Math.Sin(0 + ((4 * zD1 * 3.141592653589793) / 180)))

                    ' On freeing, x, y, dx and dy are all overwritten. A freed slot only moves
                    ' again after Put gives it fresh values.
                    If (ch_Jiki1_1_Op1_1_Val1nt_1_1_1_x(zD0, 0) <= (0 - 1600 - 30) Or ch_Jiki1_1_Op1_1_Val1nt_1_1_1_x(zD0, 0) >= (ScreenWidth + 30 + 1600) Or ch_Jiki1_1_Op1_1_Val1nt_1_1_1_y(zD0, 0) <= (0 - 1600 - 30) Or ch_Jiki1_1_Op1_1_Val1nt_1_1_1_y(zD0, 0) >= (ScreenHeight + 30 + 1600)) Then
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_1_x(zD0, zD1) = -2550
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_1_y(zD0, zD1) = -3550
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_1_dx(zD0, zD1) = 0
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_1_dy(zD0, zD1) = 0
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_1_active(zD0, zD1) = 0

                    End If
                    ' Hits are tested after the position update, so the shot is checked where it
                    ' ends this call, not where it started.
                    For zy = 0 To 110 Step 1
                        If ch_Teki1_1_Px(zy) <= ScreenWidth - 200 Then
                            If ch_Teki1_1_Active(zy) = 1 Or ch_Teki1_1_BonBon(zy) = 0 Then

                                If 10 <= ch_Jiki1_1_Op1_1_Val1nt_1_1_1_x(zD0, zD1) - ch_Teki1_1_Px(zy) And ch_Jiki1_1_Op1_1_Val1nt_1_1_1_x(zD0, zD1) - ch_Teki1_1_Px(zy) <= 30 Then

                                    If 10 <= ch_Jiki1_1_Op1_1_Val1nt_1_1_1_y(zD0, zD1) - ch_Teki1_1_Py(zy) And ch_Jiki1_1_Op1_1_Val1nt_1_1_1_y(zD0, zD1) - ch_Teki1_1_Py(zy) <= 30 Then
                                        If zy >= 0 _
                                            And zy <= 54 Then
                                            ch_Teki1_1_BonBon(zy) = 1
                                        End If
                                        If zy = 55 _
                                            And m_GameTime >= 1970 Then
                                            ch_Teki1_1_BonBon(zy) = 1
                                        End If
                                        If zy >= 56 _
                                            And zy <= ch_Teki1_1_MAX Then
                                            ch_Teki1_1_BonBon(zy) = 1
                                        End If

                                    End If
                                End If
                            End If
                        End If
                    Next zy
                End If
            Next zD1
        Next zD0
    End Sub
    ''' <summary>
    ''' Same as PutJiki1_1_Op1_1_Val1nt_1_1_0, for the second stream of pod 0.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_Val1nt_1_1_2(ByVal Kazu0 As Integer)

        Dim zx As Integer

        For zx = 0 To 0

            If ch_Jiki1_1_Op1_1_Val1nt_1_1_2_active(Kazu0, zx) = 0 Then
                ' This stream launches from pod 0 like _1_1_0, but into its own arrays. Pod 0 can
                ' therefore have a _1_1_0 shot and a _1_1_2 shot leave the same point on the same
                ' step.
                ch_Jiki1_1_Op1_1_Val1nt_1_1_2_x(Kazu0, zx) = CInt(ch_Jiki1_1_Op1_1_Px(0) + 24.0)
                ch_Jiki1_1_Op1_1_Val1nt_1_1_2_y(Kazu0, zx) = CInt(ch_Jiki1_1_Op1_1_Py(0) + 9.0)

                ch_Jiki1_1_Op1_1_Val1nt_1_1_2_dx(Kazu0, zx) = 12
                ch_Jiki1_1_Op1_1_Val1nt_1_1_2_dy(Kazu0, zx) = 12

                ch_Jiki1_1_Op1_1_Val1nt_1_1_2_acnt(Kazu0, zx) = 0
                ch_Jiki1_1_Op1_1_Val1nt_1_1_2_hcnt(Kazu0, zx) = 0
                ch_Jiki1_1_Op1_1_Val1nt_1_1_2_hcn(Kazu0, zx) = 0

                ' Once set, the slot belongs to the _1_1_2 Move until that method frees it at one
                ' of its screen limits.
                ch_Jiki1_1_Op1_1_Val1nt_1_1_2_active(Kazu0, zx) = 1

            End If

        Next zx

    End Sub
    ''' <summary>
    ''' Same schedule as SetJiki1_1_Op1_1_Val1nt_1_1_3, for the _1_1_2 stream.
    ''' </summary>
    Public Sub SetJiki1_1_Op1_1_Val1nt_1_1_2()
        ' This step counter is independent of the others. The release schedule is identical to
        ' _1_1_0; the opposite vertical phase comes from the Move bands, not from this schedule.
        ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St + 1

        ' As in the other streams, the test for 50 comes before the reset below, so slot 0 goes
        ' out on the last call of each cycle.
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 50) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(0)
        End If

        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 1) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(1)
        End If

        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 2) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(2)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 3) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(3)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 4) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(4)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 5) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(5)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 6) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(6)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 7) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(7)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 8) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(8)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 9) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(9)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 10) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(10)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 11) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(11)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 12) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(12)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 13) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(13)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 14) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(14)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 15) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(15)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 16) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(16)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 17) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(17)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 18) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(18)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 19) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(19)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 20) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(20)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 21) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(21)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 22) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(22)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 23) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(23)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 24) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(24)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 25) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(25)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 26) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(26)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 27) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(27)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 28) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(28)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 29) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(29)
        End If

        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 30) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(30)
        End If

        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 31) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(31)
        End If

        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 32) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(32)
        End If

        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 33) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(33)
        End If

        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 34) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_2(34)
        End If

        ' Resetting to 0 rather than 1 makes the next call's increment land on step 1 and release
        ' slot 1.
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St >= 50) Then
            ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 0
        End If

    End Sub
    ''' <summary>
    ''' Same wave as MoveJiki1_1_Op1_1_Val1nt_1_1_3, starting with -4 steps, for the second stream of
    ''' pod 0.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_Val1nt_1_1_2()
        Dim zy As Integer
        Dim zD0 As Integer
        Dim zD1 As Integer

        For zD0 = 0 To 34 Step 1
            For zD1 = 0 To 0 Step 1
                If ch_Jiki1_1_Op1_1_Val1nt_1_1_2_active(zD0, zD1) = 1 Then

                    ch_Jiki1_1_Op1_1_Val1nt_1_1_2_hcnt(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_2_hcnt(zD0, zD1) + 1

                    ' Here the first band subtracts 4, so hcn runs -4 to -20 and the y offset
                    ' falls to -100 by count 9, mirroring _1_1_0. A pair launched on the same step
                    ' separates by up to 200 in y and comes back together at counts 19 and 20.
                    If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_hcnt(zD0, zD1) >= 1 And ch_Jiki1_1_Op1_1_Val1nt_1_1_2_hcnt(zD0, zD1) <= 5) Then
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_2_hcn(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_2_hcn(zD0, zD1) - 4
                    End If
                    If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_hcnt(zD0, zD1) >= 6 And ch_Jiki1_1_Op1_1_Val1nt_1_1_2_hcnt(zD0, zD1) <= 10) Then
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_2_hcn(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_2_hcn(zD0, zD1) + 4
                    End If
                    If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_hcnt(zD0, zD1) >= 11 And ch_Jiki1_1_Op1_1_Val1nt_1_1_2_hcnt(zD0, zD1) <= 15) Then
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_2_hcn(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_2_hcn(zD0, zD1) + 4
                    End If
                    If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_hcnt(zD0, zD1) >= 16 And ch_Jiki1_1_Op1_1_Val1nt_1_1_2_hcnt(zD0, zD1) <= 20) Then
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_2_hcn(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_2_hcn(zD0, zD1) - 4
                    End If
                    ' The wrap follows the last band here too, so count 20 applies its -4 and hcn
                    ' returns to 0 before the next cycle.
                    If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_hcnt(zD0, zD1) >= 20) Then
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_2_hcnt(zD0, zD1) = 0
                    End If

                    ' The velocity is applied after the bands, so each call's step takes effect on
                    ' the same call it is computed.
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_2_y(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_2_y(zD0, zD1) + ch_Jiki1_1_Op1_1_Val1nt_1_1_2_hcn(zD0, zD1)
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_2_x(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_2_x(zD0, zD1) + CInt(ch_Jiki1_1_Op1_1_Val1nt_1_1_2_dx(zD0, zD1) * Math.Cos(0 + ((4 * zD1 * 3.141592653589793) / 180)))
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_2_y(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_2_y(zD0, zD1) + CInt(ch_Jiki1_1_Op1_1_Val1nt_1_1_2_dy(zD0, zD1) * Math.Sin(0 + ((4 * zD1 * 3.141592653589793) / 180)))

                    If (ch_Jiki1_1_Op1_1_Val1nt_1_1_2_x(zD0, 0) <= (0 - 1600 - 30) Or ch_Jiki1_1_Op1_1_Val1nt_1_1_2_x(zD0, 0) >= (ScreenWidth + 30 + 1600) Or ch_Jiki1_1_Op1_1_Val1nt_1_1_2_y(zD0, 0) <= (0 - 1600 - 30) Or ch_Jiki1_1_Op1_1_Val1nt_1_1_2_y(zD0, 0) >= (ScreenHeight + 30 + 1600)) Then
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_2_x(zD0, zD1) = -2550
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_2_y(zD0, zD1) = -3550
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_2_dx(zD0, zD1) = 0
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_2_dy(zD0, zD1) = 0
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_2_active(zD0, zD1) = 0

                    End If
                    ' The enemy scan matches the other streams: entries 0 to 110, the ScreenWidth
                    ' - 200 cut-off, and the 21 by 21 box placed 10 to 30 right of and below the
                    ' enemy.
                    For zy = 0 To 110 Step 1
                        If ch_Teki1_1_Px(zy) <= ScreenWidth - 200 Then
                            If ch_Teki1_1_Active(zy) = 1 Or ch_Teki1_1_BonBon(zy) = 0 Then

                                If 10 <= ch_Jiki1_1_Op1_1_Val1nt_1_1_2_x(zD0, zD1) - ch_Teki1_1_Px(zy) And ch_Jiki1_1_Op1_1_Val1nt_1_1_2_x(zD0, zD1) - ch_Teki1_1_Px(zy) <= 30 Then

                                    If 10 <= ch_Jiki1_1_Op1_1_Val1nt_1_1_2_y(zD0, zD1) - ch_Teki1_1_Py(zy) And ch_Jiki1_1_Op1_1_Val1nt_1_1_2_y(zD0, zD1) - ch_Teki1_1_Py(zy) <= 30 Then
                                        If zy >= 0 _
                                            And zy <= 54 Then
                                            ch_Teki1_1_BonBon(zy) = 1
                                        End If
                                        ' The m_GameTime condition applies only to entry 55. Every
                                        ' other entry in range is marked on the first overlapping
                                        ' call.
                                        If zy = 55 _
                                            And m_GameTime >= 1970 Then
                                            ch_Teki1_1_BonBon(zy) = 1
                                        End If
                                        If zy >= 56 _
                                            And zy <= ch_Teki1_1_MAX Then
                                            ch_Teki1_1_BonBon(zy) = 1
                                        End If

                                    End If
                                End If
                            End If
                        End If
                    Next zy
                End If
            Next zD1
        Next zD0
    End Sub
    ''' <summary>
    ''' Launches a single shot into slot Kazu0 from pod 1 for the _1_1_3 stream, only if that slot is
    ''' free.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_Val1nt_1_1_3(ByVal Kazu0 As Integer)

        Dim zx As Integer

        For zx = 0 To 0

            If ch_Jiki1_1_Op1_1_Val1nt_1_1_3_active(Kazu0, zx) = 0 Then
                ' Pod 1 position with the common +24, +9 offset. With _1_1_1, pod 1 fires one
                ' stream whose offset goes positive first and one whose offset goes negative
                ' first.
                ch_Jiki1_1_Op1_1_Val1nt_1_1_3_x(Kazu0, zx) = CInt(ch_Jiki1_1_Op1_1_Px(1) + 24.0)
                ch_Jiki1_1_Op1_1_Val1nt_1_1_3_y(Kazu0, zx) = CInt(ch_Jiki1_1_Op1_1_Py(1) + 9.0)

                ch_Jiki1_1_Op1_1_Val1nt_1_1_3_dx(Kazu0, zx) = 12
                ch_Jiki1_1_Op1_1_Val1nt_1_1_3_dy(Kazu0, zx) = 12

                ch_Jiki1_1_Op1_1_Val1nt_1_1_3_acnt(Kazu0, zx) = 0
                ch_Jiki1_1_Op1_1_Val1nt_1_1_3_hcnt(Kazu0, zx) = 0
                ch_Jiki1_1_Op1_1_Val1nt_1_1_3_hcn(Kazu0, zx) = 0

                ' Once set, the slot is moved by MoveJiki1_1_Op1_1_Val1nt_1_1_3 until one of its
                ' screen limits frees it.
                ch_Jiki1_1_Op1_1_Val1nt_1_1_3_active(Kazu0, zx) = 1

            End If

        Next zx

    End Sub
    ''' <summary>
    ''' Called once per tick. It releases slot 1 on step 1, slot 2 on step 2, and so on through slot
    ''' 34 on step 34. Steps 35 to 49 release nothing, and step 50 releases slot 0 and restarts the
    ''' count, so each wave lasts 50 calls.
    ''' </summary>
    Public Sub SetJiki1_1_Op1_1_Val1nt_1_1_3()
        ' Because St is incremented first, it holds a value from 1 to 50 during the launch tests,
        ' assuming it starts at 0 or within the cycle.
        ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St + 1

        ' The cycle length 50 appears both here and in the reset test. If the reset threshold were
        ' lowered without changing this test, St would never reach 50 and slot 0 would never be
        ' launched.
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 50) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(0)
        End If

        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 1) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(1)
        End If

        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 2) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(2)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 3) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(3)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 4) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(4)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 5) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(5)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 6) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(6)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 7) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(7)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 8) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(8)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 9) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(9)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 10) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(10)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 11) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(11)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 12) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(12)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 13) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(13)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 14) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(14)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 15) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(15)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 16) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(16)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 17) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(17)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 18) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(18)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 19) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(19)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 20) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(20)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 21) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(21)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 22) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(22)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 23) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(23)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 24) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(24)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 25) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(25)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 26) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(26)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 27) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(27)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 28) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(28)
        End If
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 29) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(29)
        End If

        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 30) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(30)
        End If

        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 31) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(31)
        End If

        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 32) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(32)
        End If

        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 33) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(33)
        End If

        ' Slot 34 is the last launch before the idle steps 35 to 49, which only advance St.
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 34) Then
            PutJiki1_1_Op1_1_Val1nt_1_1_3(34)
        End If

        ' The reset happens after the release checks, so the call that reaches 50 releases
        ' nothing.
        If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St >= 50) Then
            ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 0
        End If

    End Sub
    ''' <summary>
    ''' Advances every active shot by one tick, frees shots that leave the extended screen area, and
    ''' marks any enemy whose hit box a shot is in.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_Val1nt_1_1_3()
        Dim zy As Integer
        Dim zD0 As Integer
        Dim zD1 As Integer

        ' A shot earlier in the slot order can mark an enemy before later shots in the same call
        ' are tested against it. Marking is idempotent, so the order does not change the outcome.
        For zD0 = 0 To 34 Step 1
            For zD1 = 0 To 0 Step 1
                If ch_Jiki1_1_Op1_1_Val1nt_1_1_3_active(zD0, zD1) = 1 Then

                    ' hcnt runs 1 to 20 and then wraps to 0, so the wave repeats every 20 calls.
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_3_hcnt(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_3_hcnt(zD0, zD1) + 1

                    ' Starting from hcn 0, hcn steps through -4, -8 ... -20 over counts 1 to 5,
                    ' back to 0 by 10, up to +20 by 15 and back to 0 by 20. Because hcn is added
                    ' to y each call, y falls by 100 over the first 10 calls and rises by 100 over
                    ' the next 10.
                    If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_hcnt(zD0, zD1) >= 1 And ch_Jiki1_1_Op1_1_Val1nt_1_1_3_hcnt(zD0, zD1) <= 5) Then
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_3_hcn(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_3_hcn(zD0, zD1) - 4
                    End If
                    '********************************************
                    If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_hcnt(zD0, zD1) >= 6 And ch_Jiki1_1_Op1_1_Val1nt_1_1_3_hcnt(zD0, zD1) <= 10) Then
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_3_hcn(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_3_hcn(zD0, zD1) + 4
                    End If
                    '********************************************
                    If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_hcnt(zD0, zD1) >= 11 And ch_Jiki1_1_Op1_1_Val1nt_1_1_3_hcnt(zD0, zD1) <= 15) Then
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_3_hcn(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_3_hcn(zD0, zD1) + 4
                    End If
                    '********************************************
                    If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_hcnt(zD0, zD1) >= 16 And ch_Jiki1_1_Op1_1_Val1nt_1_1_3_hcnt(zD0, zD1) <= 20) Then
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_3_hcn(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_3_hcn(zD0, zD1) - 4
                    End If
                    '********************************************
                    If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_hcnt(zD0, zD1) >= 20) Then
                        ' Count 20 has already applied its -4 step above, so wrapping here keeps
                        ' hcn at 0 at the start of every cycle.
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_3_hcnt(zD0, zD1) = 0
                    End If

                    '********************************************
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_3_y(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_3_y(zD0, zD1) + ch_Jiki1_1_Op1_1_Val1nt_1_1_3_hcn(zD0, zD1)
                    '********************************************
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_3_x(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_3_x(zD0, zD1) + CInt(ch_Jiki1_1_Op1_1_Val1nt_1_1_3_dx(zD0, zD1) * Math.Cos(0 + ((4 * zD1 * 3.141592653589793) / 180)))
                    ' The angle is 4 * zD1 degrees and zD1 is always 0, so cos is 1 and sin is 0.
                    ' x gains the full dx each call, dy adds nothing, and all vertical motion
                    ' comes from hcn.
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_3_y(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1nt_1_1_3_y(zD0, zD1) + CInt(ch_Jiki1_1_Op1_1_Val1nt_1_1_3_dy(zD0, zD1) * Math.Sin(0 + ((4 * zD1 * 3.141592653589793) / 180)))

                    '********************************************
                    If (ch_Jiki1_1_Op1_1_Val1nt_1_1_3_x(zD0, 0) <= (0 - 1600 - 30) Or ch_Jiki1_1_Op1_1_Val1nt_1_1_3_x(zD0, 0) >= (ScreenWidth + 30 + 1600) Or ch_Jiki1_1_Op1_1_Val1nt_1_1_3_y(zD0, 0) <= (0 - 1600 - 30) Or ch_Jiki1_1_Op1_1_Val1nt_1_1_3_y(zD0, 0) >= (ScreenHeight + 30 + 1600)) Then
                        ' A shot more than 1630 past the left or top edge, or past ScreenWidth + 1630 or
                        ' ScreenHeight + 1630, is parked far off screen, stopped and marked inactive so
                        ' Put can reuse the slot. The hit scan below still runs in this call with
                        ' the parked position.
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_3_x(zD0, zD1) = -2550
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_3_y(zD0, zD1) = -3550
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_3_dx(zD0, zD1) = 0
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_3_dy(zD0, zD1) = 0
                        ch_Jiki1_1_Op1_1_Val1nt_1_1_3_active(zD0, zD1) = 0

                    End If
                    '********************************************
                    For zy = 0 To 110 Step 1
                        ' Scans enemies 0 to 110, which matches ch_Teki1_1_MAX, so the enemy
                        ' arrays need at least 111 entries. Enemies right of ScreenWidth - 200 cannot be
                        ' hit.
                        If ch_Teki1_1_Px(zy) <= ScreenWidth - 200 Then
                            ' VB Or evaluates both sides. An enemy qualifies if it is active or
                            ' not yet marked destroyed.
                            If ch_Teki1_1_Active(zy) = 1 Or ch_Teki1_1_BonBon(zy) = 0 Then


                                ' A hit needs the shot to sit 10 to 30 right of and 10 to 30 below
                                ' the enemy's position, a 21 by 21 box. For example, an enemy at
                                ' (500, 300) is hit by a shot with x 510 to 530 and y 310 to 330.
                                If 10 <= ch_Jiki1_1_Op1_1_Val1nt_1_1_3_x(zD0, zD1) - ch_Teki1_1_Px(zy) And ch_Jiki1_1_Op1_1_Val1nt_1_1_3_x(zD0, zD1) - ch_Teki1_1_Px(zy) <= 30 Then

                                    ' And evaluates all four comparisons, but the y test is only
                                    ' reached once the x offset is already in range.
                                    If 10 <= ch_Jiki1_1_Op1_1_Val1nt_1_1_3_y(zD0, zD1) - ch_Teki1_1_Py(zy) And ch_Jiki1_1_Op1_1_Val1nt_1_1_3_y(zD0, zD1) - ch_Teki1_1_Py(zy) <= 30 Then
                                        ' The shot stays active after a hit, so one shot can mark
                                        ' several enemies in the same call and keep hitting on
                                        ' later calls.
                                        If zy >= 0 _
                                            And zy <= 54 Then
                                            ch_Teki1_1_BonBon(zy) = 1
                                        End If
                                        If zy = 55 _
                                            And m_GameTime >= 1970 Then
                                            ch_Teki1_1_BonBon(zy) = 1
                                        End If
                                        If zy >= 56 _
                                            And zy <= ch_Teki1_1_MAX Then
                                            ch_Teki1_1_BonBon(zy) = 1
                                        End If


                                    End If
                                End If
                            End If
                        End If
                    Next zy
                    '********************************************
                End If
            Next zD1
        Next zD0
    End Sub

    ''' <summary>
    ''' Fills slot Kazu0 only if it is free, so a shot still in flight is not restarted and its turn
    ''' in the wave is skipped. Kazu0 must be 0 to 5 for the move loop to reach the slot.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_Val1ntd_1_1_0(ByVal Kazu0 As Integer)

        Dim zx As Integer

        ' One pass with zx = 0, writing only column 0, which is the column
        ' MoveJiki1_1_Op1_1_Val1ntd_1_1_0 reads.
        For zx = 0 To 0

            If ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_active(Kazu0, zx) = 0 Then
                ' Starts from pod 0 with the same +24, +9 offset as the Val1nt streams, so these
                ' straight shots leave from the same point as the waving ones.
                ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_x(Kazu0, zx) = CInt(ch_Jiki1_1_Op1_1_Px(0) + 24.0)
                ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_y(Kazu0, zx) = CInt(ch_Jiki1_1_Op1_1_Py(0) + 9.0)

                ' Only dx is used by Move, giving 12 per call to the right, the same speed as the
                ' waving streams.
                ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_dx(Kazu0, zx) = 12
                ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_dy(Kazu0, zx) = 12

                ' Zeroing hcnt and hcn starts every shot at the beginning of its wave cycle.
                ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_acnt(Kazu0, zx) = 0
                ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_hcnt(Kazu0, zx) = 0
                ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_hcn(Kazu0, zx) = 0

                ' Once active, the shot is advanced only by MoveJiki1_1_Op1_1_Val1ntd_1_1_0, which
                ' scans slots 0 to 5.
                ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_active(Kazu0, zx) = 1

            End If


        Next zx

    End Sub

    ''' <summary>
    ''' Same 50-call cycle as above, but slots 1 to 5 are released every 7 calls, on steps 7, 14,
    ''' 21, 28 and 35.
    ''' </summary>
    Public Sub SetJiki1_1_Op1_1_Val1ntd_1_1_0()

        ' Six launches per 50-call cycle instead of 35: slots 1 to 5 on every seventh call, then
        ' slot 0 on call 50, which is 15 calls after slot 5.
        ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_St = ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_St + 1


        If (ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_St = 50) Then
            PutJiki1_1_Op1_1_Val1ntd_1_1_0(0)
        End If

        ' Slot 1 waits until the seventh call, so a counter starting at 0 produces no straight
        ' shot for the first six calls. If Move runs once per Set call, a shot moves 600 in a
        ' cycle. A slot whose shot was launched more than 600 short of the right limit is still
        ' busy when its step comes round, and that launch is skipped.
        If (ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_St = 7) Then
            PutJiki1_1_Op1_1_Val1ntd_1_1_0(1)
        End If

        If (ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_St = 14) Then
            PutJiki1_1_Op1_1_Val1ntd_1_1_0(2)
        End If

        If (ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_St = 21) Then
            PutJiki1_1_Op1_1_Val1ntd_1_1_0(3)
        End If

        If (ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_St = 28) Then
            PutJiki1_1_Op1_1_Val1ntd_1_1_0(4)
        End If
        ' Step 35 launches slot 5, the highest slot Move scans, so all six slots used here are
        ' moved.
        If (ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_St = 35) Then
            PutJiki1_1_Op1_1_Val1ntd_1_1_0(5)
        End If

        ' The reset after the tests lets the 50th call launch slot 0 before St returns to 0.
        If (ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_St >= 50) Then
            ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_St = 0
        End If

    End Sub
    ''' <summary>
    ''' Same as the move for Val1nt_1_1_3, but over slots 0 to 5, with zero wave steps and a right
    ''' limit of ScreenWidth + 630.
    ''' </summary>
    Public Sub MoveJiki1_1_Op1_1_Val1ntd_1_1_0()
        Dim zy As Integer
        Dim zD0 As Integer
        Dim zD1 As Integer

        ' Only slots 0 to 5 are scanned, matching the six slots Set fills.
        For zD0 = 0 To 5 Step 1
            For zD1 = 0 To 0 Step 1
                If ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_active(zD0, zD1) = 1 Then

                    ' hcnt still counts 1 to 20 and wraps, but with zero steps it never changes
                    ' the path.
                    ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_hcnt(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_hcnt(zD0, zD1) + 1

                    ' Every step here is 0, so hcn keeps the 0 set by Put and the shot flies
                    ' straight, 12 to the right per call.
                    If (ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_hcnt(zD0, zD1) >= 1 And ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_hcnt(zD0, zD1) <= 5) Then
                        ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_hcn(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_hcn(zD0, zD1) + 0
                    End If
                    '********************************************
                    If (ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_hcnt(zD0, zD1) >= 6 And ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_hcnt(zD0, zD1) <= 10) Then
                        ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_hcn(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_hcn(zD0, zD1) - 0
                    End If
                    '********************************************
                    If (ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_hcnt(zD0, zD1) >= 11 And ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_hcnt(zD0, zD1) <= 15) Then
                        ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_hcn(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_hcn(zD0, zD1) - 0
                    End If
                    '********************************************
                    If (ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_hcnt(zD0, zD1) >= 16 And ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_hcnt(zD0, zD1) <= 20) Then
                        ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_hcn(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_hcn(zD0, zD1) + 0
                    End If
                    '********************************************
                    If (ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_hcnt(zD0, zD1) >= 20) Then
                        ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_hcnt(zD0, zD1) = 0
                    End If

                    '********************************************
                    ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_y(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_y(zD0, zD1) + ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_hcn(zD0, zD1)
                    '********************************************
                    ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_x(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_x(zD0, zD1) + CInt(ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_dx(zD0, zD1) * Math.Cos(0 + ((4 * zD1 * 3.141592653589793) / 180)))
                    ' With hcn at 0 and sin 0, y never changes after launch, so the shot stays at
                    ' the pod's launch y plus 9 for its whole flight.
                    ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_y(zD0, zD1) = ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_y(zD0, zD1) + CInt(ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_dy(zD0, zD1) * Math.Sin(0 + ((4 * zD1 * 3.141592653589793) / 180)))

                    '********************************************
                    If (ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_x(zD0, 0) <= (0 - 1600 - 30) Or ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_x(zD0, 0) >= (ScreenWidth + 30 + 600) Or ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_y(zD0, 0) <= (0 - 1600 - 30) Or ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_y(zD0, 0) >= (ScreenHeight + 30 + 1600)) Then
                        ' The right limit here is ScreenWidth + 30 + 600, so these shots are freed
                        ' sooner on that side than on the others.
                        ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_x(zD0, zD1) = -2550
                        ' The freeing test above puts the right limit at ScreenWidth + 630. A shot
                        ' launched at x 124 on a ScreenWidth of 800 is freed when x reaches 1430,
                        ' on its 109th move, instead of the 193rd for the wave streams.
                        ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_y(zD0, zD1) = -3550
                        ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_dx(zD0, zD1) = 0
                        ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_dy(zD0, zD1) = 0
                        ' Clearing the flag lets the next scheduled Put for this slot launch a
                        ' fresh shot.
                        ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_active(zD0, zD1) = 0

                    End If
                    '********************************************
                    For zy = 0 To 110 Step 1
                        ' The enemy scan is the same as in the wave streams: 111 entries, the
                        ' ScreenWidth - 200 cut-off and the same 21 by 21 box.
                        If ch_Teki1_1_Px(zy) <= ScreenWidth - 200 Then
                            If ch_Teki1_1_Active(zy) = 1 Or ch_Teki1_1_BonBon(zy) = 0 Then


                                ' With y fixed, a straight shot can only hit enemies whose y lies
                                ' 10 to 30 above its own, at whatever x they pass through its
                                ' path.
                                If 10 <= ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_x(zD0, zD1) - ch_Teki1_1_Px(zy) And ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_x(zD0, zD1) - ch_Teki1_1_Px(zy) <= 30 Then

                                    If 10 <= ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_y(zD0, zD1) - ch_Teki1_1_Py(zy) And ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_y(zD0, zD1) - ch_Teki1_1_Py(zy) <= 30 Then
                                        If zy >= 0 _
                                            And zy <= 54 Then
                                            ch_Teki1_1_BonBon(zy) = 1
                                        End If
                                        ' Entry 55 is protected here too until m_GameTime reaches
                                        ' 1970.
                                        If zy = 55 _
                                            And m_GameTime >= 1970 Then
                                            ch_Teki1_1_BonBon(zy) = 1
                                        End If
                                        If zy >= 56 _
                                            And zy <= ch_Teki1_1_MAX Then
                                            ch_Teki1_1_BonBon(zy) = 1
                                        End If


                                    End If
                                End If
                            End If
                        End If
                    Next zy
                    '********************************************
                End If
            Next zD1
        Next zD0
    End Sub
    ''' <summary>
    ''' Same release schedule as Val1ntd_1_1_0: slots 1 to 5 on steps 7, 14, 21, 28 and 35 of each
    ''' 50-call cycle.
    ''' </summary>
    Public Sub SetJiki1_1_Op1_1_Val1ntd_1_1_1()

        ' This counter belongs to the pod 1 straight stream and is separate from the pod 0
        ' counter. The two pods fire on the same steps only if both counters start equal and both
        ' Set methods are called equally often.
        ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_St = ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_St + 1


        ' Slot 0 again goes out on the 50th call, before the reset at the end of the method.
        If (ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_St = 50) Then
            PutJiki1_1_Op1_1_Val1ntd_1_1_1(0)
        End If

        If (ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_St = 7) Then
            PutJiki1_1_Op1_1_Val1ntd_1_1_1(1)
        End If

        If (ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_St = 14) Then
            PutJiki1_1_Op1_1_Val1ntd_1_1_1(2)
        End If

        If (ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_St = 21) Then
            PutJiki1_1_Op1_1_Val1ntd_1_1_1(3)
        End If

        If (ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_St = 28) Then
            PutJiki1_1_Op1_1_Val1ntd_1_1_1(4)
        End If
        ' Step 35 is the last launch in the cycle, and steps 36 to 49 only advance St.
        If (ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_St = 35) Then
            PutJiki1_1_Op1_1_Val1ntd_1_1_1(5)
        End If

        ' Using >= also brings back to 0 any St that holds more than 50 before a call.
        If (ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_St >= 50) Then
            ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_St = 0
        End If

    End Sub
    ''' <summary>
    ''' Same as the Put for Val1ntd_1_1_0, except it starts from option unit 1.
    ''' </summary>
    Public Sub PutJiki1_1_Op1_1_Val1ntd_1_1_1(ByVal Kazu0 As Integer)

        Dim zx As Integer

        For zx = 0 To 0

            ' The _1_1_1 straight arrays are separate from the pod 0 ones, so the two pods never
            ' compete for a slot.
            If ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_active(Kazu0, zx) = 0 Then
                ' Reads pod index 1 with the same +24, +9 offset, so this straight stream follows
                ' the second pod.
                ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_x(Kazu0, zx) = CInt(ch_Jiki1_1_Op1_1_Px(1) + 24.0)
                ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_y(Kazu0, zx) = CInt(ch_Jiki1_1_Op1_1_Py(1) + 9.0)

                ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_dx(Kazu0, zx) = 12
                ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_dy(Kazu0, zx) = 12

                ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_acnt(Kazu0, zx) = 0
                ' hcnt and hcn are zeroed as in the other Put methods, so a reused slot does not
                ' inherit its previous shot's counters.
                ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_hcnt(Kazu0, zx) = 0
                ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_hcn(Kazu0, zx) = 0

                ' Active is set last, after the position, speeds and counters are filled.
                ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_active(Kazu0, zx) = 1

            End If


        Next zx

    End Sub

End Class
