' Runs one frame of the game on each Timer1 tick: it draws the current state first, advances the
' frame counter m_GameTime, then updates the Jiki1_1 routines, the Put_Game_No routine for the
' current stage, every Teki1_1 index and the routines each index can start, and finally the coin
' and item routines. Nearly every group follows one pattern: a Set routine is called only when an
' _Ft flag, a stage test on m_Back_No or a position test on ch_Teki1_1_Px passes, and the matching
' Move routine runs later on the same tick. m_Back_No selects which groups take part, so later
' stages add routines on top of earlier ones. After 3500 ticks the high score is updated,
' m_Back_No moves on through 1, 2, 3 and back to 1, and m_GameTime restarts from 0.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form




    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim i As Integer
        Dim j As Integer

        ' The test reads m_GameTime before this tick's increment, so the score is cleared on the
        ' tick that raises it from 201 to 202 in stage 1. Counting from the reset to 0 at the end
        ' of stage 3, that is the 202nd tick of the new cycle. By then the score built up over
        ' stages 1 to 3 has already been compared with m_HiScore at the end of stage 3.
        If m_Back_No = 1 And m_GameTime = 201 Then


            m_Score = 0

        End If

        ' Drawing happens before any update, so each frame shows the state left by the previous
        ' tick, and changes made below become visible one tick later.
        Call DisplayImage()

        ' Every time-based test below sees the incremented value, including the 200 to 2000 window
        ' and the 3500 stage end.
        m_GameTime = m_GameTime + 1

        ' The Jiki1_1 routines run in a fixed order: MoveBack1_1, then the Jiki1_1 routine and its
        ' Op1_1 routine, then the three shot routines. The shot routines therefore run after the
        ' other routines of this tick.
        Call MoveBack1_1()

        Call MoveJiki1_1_Bk1_1()

        Call MoveJiki1_1()

        Call MoveJiki1_1_Op1_1()

        Call MoveJiki1_1Shot1_1()
        Call MoveJiki1_1_Op1_0Shot1_1()
        Call MoveJiki1_1_Op1_1Shot1_1()

        ' The m_Back_No >= 1 tests hold in stages 1 to 3. Each Laser group calls its Set only
        ' while its _Ft flag is 1. Its Move is called on every tick of those stages, whether or
        ' not the flag is set.
        If m_Back_No >= 1 Then

            If ch_Jiki1_1_J_Laser1_1_Ft = 1 Then

                Call SetJiki1_1_J_Laser1_1()

            End If

            Call MoveJiki1_1_J_Laser1_1()

        End If

        If m_Back_No >= 1 Then

            If ch_Jiki1_1_Op1_1_0_J_Laser1_1_Ft = 1 Then

                Call SetJiki1_1_Op1_1_0_J_Laser1_1()

            End If

            Call MoveJiki1_1_Op1_1_0_J_Laser1_1()

        End If

        If m_Back_No >= 1 Then

            If ch_Jiki1_1_Op1_1_1_J_Laser1_1_Ft = 1 Then

                Call SetJiki1_1_Op1_1_1_J_Laser1_1()

            End If

            Call MoveJiki1_1_Op1_1_1_J_Laser1_1()

        End If

        ' From here to MoveJiki1_1_Op1_1_Val1nt4d5w_1_1_1, no routine pair has a stage test. Its
        ' Set runs when its own _Ft flag equals 1, and its Move runs unconditionally right after,
        ' before the next pair is considered.
        If ch_Jiki1_1_Val36e_1_1_Ft = 1 Then

            Call SetJiki1_1Val36e_1_1()

        End If

        Call MoveJiki1_1Val36e_1_1()


        If ch_Jiki1_1_Val9n_1_1_Ft = 1 Then

            Call SetJiki1_1Val9n_1_1()

        End If

        Call MoveJiki1_1Val9n_1_1()

        If ch_Jiki1_1_Op1_1_Val5n_1_1_0_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val5n_1_1_0()

        End If

        Call MoveJiki1_1_Op1_1_Val5n_1_1_0()

        If ch_Jiki1_1_Op1_1_Val5n_1_1_1_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val5n_1_1_1()

        End If

        Call MoveJiki1_1_Op1_1_Val5n_1_1_1()

        If ch_Jiki1_1_Op1_1_Val5nh_1_1_0_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val5nh_1_1_0()

        End If

        Call MoveJiki1_1_Op1_1_Val5nh_1_1_0()

        If ch_Jiki1_1_Op1_1_Val5nh_1_1_1_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val5nh_1_1_1()

        End If

        Call MoveJiki1_1_Op1_1_Val5nh_1_1_1()

        If ch_Jiki1_1_Op1_1_Val5nt_1_1_0_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val5nt_1_1_0()

        End If

        Call MoveJiki1_1_Op1_1_Val5nt_1_1_0()

        If ch_Jiki1_1_Op1_1_Val5nt_1_1_1_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val5nt_1_1_1()

        End If

        Call MoveJiki1_1_Op1_1_Val5nt_1_1_1()

        If ch_Jiki1_1_Op1_1_Val5nth_1_1_0_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val5nth_1_1_0()

        End If

        Call MoveJiki1_1_Op1_1_Val5nth_1_1_0()


        If ch_Jiki1_1_Op1_1_Val5nth_1_1_1_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val5nth_1_1_1()

        End If

        Call MoveJiki1_1_Op1_1_Val5nth_1_1_1()

        If ch_Jiki1_1_Op1_1_Val1nt_1_1_0_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val1nt_1_1_0()

        End If

        Call MoveJiki1_1_Op1_1_Val1nt_1_1_0()

        If ch_Jiki1_1_Op1_1_Val1nt_1_1_1_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val1nt_1_1_1()

        End If

        Call MoveJiki1_1_Op1_1_Val1nt_1_1_1()

        If ch_Jiki1_1_Op1_1_Val1nt_1_1_2_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val1nt_1_1_2()

        End If

        Call MoveJiki1_1_Op1_1_Val1nt_1_1_2()

        If ch_Jiki1_1_Op1_1_Val1nt_1_1_3_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val1nt_1_1_3()

        End If

        Call MoveJiki1_1_Op1_1_Val1nt_1_1_3()

        If ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val1ntd_1_1_0()

        End If

        Call MoveJiki1_1_Op1_1_Val1ntd_1_1_0()

        If ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val1ntd_1_1_1()

        End If

        Call MoveJiki1_1_Op1_1_Val1ntd_1_1_1()

        If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val1ntd5w_1_1_0()

        End If

        Call MoveJiki1_1_Op1_1_Val1ntd5w_1_1_0()

        If ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val1ntd5w_1_1_1()

        End If

        Call MoveJiki1_1_Op1_1_Val1ntd5w_1_1_1()

        If ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val1nt1d_1_1_0()

        End If

        Call MoveJiki1_1_Op1_1_Val1nt1d_1_1_0()

        If ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val1nt1d_1_1_1()

        End If

        Call MoveJiki1_1_Op1_1_Val1nt1d_1_1_1()

        If ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val1nt1d5w_1_1_0()

        End If

        Call MoveJiki1_1_Op1_1_Val1nt1d5w_1_1_0()

        If ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val1nt1d5w_1_1_1()

        End If

        Call MoveJiki1_1_Op1_1_Val1nt1d5w_1_1_1()

        If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val1nt2d_1_1_0()

        End If

        Call MoveJiki1_1_Op1_1_Val1nt2d_1_1_0()

        If ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val1nt2d_1_1_1()

        End If

        Call MoveJiki1_1_Op1_1_Val1nt2d_1_1_1()

        If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val1nt2d5w_1_1_0()

        End If

        Call MoveJiki1_1_Op1_1_Val1nt2d5w_1_1_0()

        If ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val1nt2d5w_1_1_1()

        End If

        Call MoveJiki1_1_Op1_1_Val1nt2d5w_1_1_1()

        If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val1nt3d_1_1_0()

        End If

        Call MoveJiki1_1_Op1_1_Val1nt3d_1_1_0()

        If ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val1nt3d_1_1_1()

        End If

        Call MoveJiki1_1_Op1_1_Val1nt3d_1_1_1()

        If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val1nt3d5w_1_1_0()

        End If

        Call MoveJiki1_1_Op1_1_Val1nt3d5w_1_1_0()

        If ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val1nt3d5w_1_1_1()

        End If

        Call MoveJiki1_1_Op1_1_Val1nt3d5w_1_1_1()

        If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val1nt4d_1_1_0()

        End If

        Call MoveJiki1_1_Op1_1_Val1nt4d_1_1_0()

        If ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val1nt4d_1_1_1()

        End If

        Call MoveJiki1_1_Op1_1_Val1nt4d_1_1_1()

        If ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val1nt4d5w_1_1_0()

        End If

        Call MoveJiki1_1_Op1_1_Val1nt4d5w_1_1_0()

        If ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_Ft = 1 Then

            Call SetJiki1_1_Op1_1_Val1nt4d5w_1_1_1()

        End If

        Call MoveJiki1_1_Op1_1_Val1nt4d5w_1_1_1()

        ' At most one of these runs: one each for m_Back_No 1, 2 and 3, and none for any other
        ' value. They run after all Jiki1_1 updates and before any Teki1_1 index is moved.
        If m_Back_No = 1 Then Call Put_Game_No_1()
        If m_Back_No = 2 Then Call Put_Game_No_2()
        If m_Back_No = 3 Then Call Put_Game_No_3()

        ' Each index is moved once per tick, in ascending order. All the ch_Teki1_1_Px tests below
        ' are read only after MoveTeki1_1 has run for every index.
        Call MoveTeki1_1(0)
        Call MoveTeki1_1(1)
        Call MoveTeki1_1(2)
        Call MoveTeki1_1(3)
        Call MoveTeki1_1(4)
        Call MoveTeki1_1(5)
        Call MoveTeki1_1(6)
        Call MoveTeki1_1(7)
        Call MoveTeki1_1(8)
        Call MoveTeki1_1(9)

        Call MoveTeki1_1(10)
        Call MoveTeki1_1(11)
        Call MoveTeki1_1(12)
        Call MoveTeki1_1(13)
        Call MoveTeki1_1(14)
        Call MoveTeki1_1(15)
        Call MoveTeki1_1(16)
        Call MoveTeki1_1(17)
        Call MoveTeki1_1(18)
        Call MoveTeki1_1(19)

        Call MoveTeki1_1(20)
        Call MoveTeki1_1(21)
        Call MoveTeki1_1(22)
        Call MoveTeki1_1(23)
        Call MoveTeki1_1(24)
        Call MoveTeki1_1(25)
        Call MoveTeki1_1(26)
        Call MoveTeki1_1(27)
        Call MoveTeki1_1(28)
        Call MoveTeki1_1(29)


        Call MoveTeki1_1(30)
        Call MoveTeki1_1(31)
        Call MoveTeki1_1(32)
        Call MoveTeki1_1(33)
        Call MoveTeki1_1(34)
        Call MoveTeki1_1(35)
        Call MoveTeki1_1(36)
        Call MoveTeki1_1(37)
        Call MoveTeki1_1(38)
        Call MoveTeki1_1(39)

        Call MoveTeki1_1(40)
        Call MoveTeki1_1(41)
        Call MoveTeki1_1(42)
        Call MoveTeki1_1(43)
        Call MoveTeki1_1(44)
        Call MoveTeki1_1(45)
        Call MoveTeki1_1(46)
        Call MoveTeki1_1(47)
        Call MoveTeki1_1(48)
        Call MoveTeki1_1(49)

        Call MoveTeki1_1(50)
        Call MoveTeki1_1(51)
        Call MoveTeki1_1(52)
        Call MoveTeki1_1(53)
        Call MoveTeki1_1(54)
        Call MoveTeki1_1(55)
        Call MoveTeki1_1(56)
        Call MoveTeki1_1(57)
        Call MoveTeki1_1(58)
        Call MoveTeki1_1(59)

        Call MoveTeki1_1(60)
        Call MoveTeki1_1(61)
        Call MoveTeki1_1(62)
        Call MoveTeki1_1(63)
        Call MoveTeki1_1(64)
        Call MoveTeki1_1(65)
        Call MoveTeki1_1(66)
        Call MoveTeki1_1(67)
        Call MoveTeki1_1(68)
        Call MoveTeki1_1(69)

        Call MoveTeki1_1(70)
        Call MoveTeki1_1(71)
        Call MoveTeki1_1(72)
        Call MoveTeki1_1(73)
        Call MoveTeki1_1(74)
        Call MoveTeki1_1(75)
        Call MoveTeki1_1(76)
        Call MoveTeki1_1(77)
        Call MoveTeki1_1(78)
        Call MoveTeki1_1(79)

        Call MoveTeki1_1(80)
        Call MoveTeki1_1(81)
        Call MoveTeki1_1(82)
        Call MoveTeki1_1(83)
        Call MoveTeki1_1(84)
        Call MoveTeki1_1(85)
        Call MoveTeki1_1(86)
        Call MoveTeki1_1(87)
        Call MoveTeki1_1(88)
        Call MoveTeki1_1(89)

        Call MoveTeki1_1(90)
        Call MoveTeki1_1(91)
        Call MoveTeki1_1(92)
        Call MoveTeki1_1(93)
        Call MoveTeki1_1(94)
        Call MoveTeki1_1(95)
        Call MoveTeki1_1(96)
        Call MoveTeki1_1(97)
        Call MoveTeki1_1(98)
        Call MoveTeki1_1(99)

        Call MoveTeki1_1(100)
        Call MoveTeki1_1(101)
        Call MoveTeki1_1(102)
        Call MoveTeki1_1(103)
        Call MoveTeki1_1(104)
        Call MoveTeki1_1(105)
        Call MoveTeki1_1(106)
        Call MoveTeki1_1(107)
        Call MoveTeki1_1(108)
        Call MoveTeki1_1(109)

        ' The last call uses ch_Teki1_1_MAX rather than a literal, and the loops below run up to
        ' the same bound. When it equals 110, every index from 0 to 110 is moved exactly once.
        Call MoveTeki1_1(ch_Teki1_1_MAX)

        ' Index 55 has a separate Laser pair for each stage, chosen by m_Back_No. The start test
        ' is one-sided: any Px at or below ScreenWidth - 50, negative values included, calls the
        ' Set routine on every tick it holds. For example, with ScreenWidth 640 the test passes
        ' once Px(55) is 590 or less.
        If m_Back_No = 1 Then

            If ch_Teki1_1_Px(55) <= ScreenWidth - 50 Then

                Call SetTeki1_1_E55_B_Laser1_1()

            End If

            Call MoveTeki1_1_E55_B_Laser1_1()

        End If

        If m_Back_No = 2 Then

            If ch_Teki1_1_Px(55) <= ScreenWidth - 50 Then

                Call SetTeki1_1_E55_B_Laser1_2()

            End If

            Call MoveTeki1_1_E55_B_Laser1_2()

        End If

        If m_Back_No = 3 Then

            If ch_Teki1_1_Px(55) <= ScreenWidth - 50 Then

                Call SetTeki1_1_E55_B_Laser1_3()

            End If

            Call MoveTeki1_1_E55_B_Laser1_3()

        End If


        ' Indices below 20 are never tested here. For each index with Px <= ScreenWidth - 60,
        ' routine 0 is set in every stage, routines 1 to 4 from stage 1, 5 and 6 from stage 2, and
        ' 7 and 8 from stage 3. For example, with m_Back_No = 2 each passing index gets routines 0
        ' through 6.
        For i = 20 To ch_Teki1_1_MAX

            If ch_Teki1_1_Px(i) <= ScreenWidth - 60 Then

                Call SetTeki1_1_E_Val1_1_0(i)

                If m_Back_No >= 1 Then

                    Call SetTeki1_1_E_Val1_1_1(i)
                    Call SetTeki1_1_E_Val1_1_2(i)

                End If

                If m_Back_No >= 1 Then

                    Call SetTeki1_1_E_Val1_1_3(i)
                    Call SetTeki1_1_E_Val1_1_4(i)

                End If

                If m_Back_No >= 2 Then

                    Call SetTeki1_1_E_Val1_1_5(i)
                    Call SetTeki1_1_E_Val1_1_6(i)

                End If

                If m_Back_No >= 3 Then

                    Call SetTeki1_1_E_Val1_1_7(i)
                    Call SetTeki1_1_E_Val1_1_8(i)

                End If

            End If

        Next

        ' The Move calls use the same stage gates as the Set calls above, so a routine that cannot
        ' be set in the current stage is not moved either. Each Move is called once per tick, not
        ' once per index.
        Call MoveTeki1_1_E_Val1_1_0()

        If m_Back_No >= 1 Then

            Call MoveTeki1_1_E_Val1_1_1()
            Call MoveTeki1_1_E_Val1_1_2()

        End If

        If m_Back_No >= 1 Then

            Call MoveTeki1_1_E_Val1_1_3()
            Call MoveTeki1_1_E_Val1_1_4()

        End If

        If m_Back_No >= 2 Then

            Call MoveTeki1_1_E_Val1_1_5()
            Call MoveTeki1_1_E_Val1_1_6()

        End If

        If m_Back_No >= 3 Then

            Call MoveTeki1_1_E_Val1_1_7()
            Call MoveTeki1_1_E_Val1_1_8()

        End If

        ' The window [0, ScreenWidth - 61] is inclusive at both ends. A negative Px does not pass,
        ' unlike the one-sided checks used elsewhere in this handler.
        If ch_Teki1_1_Px(29) >= 0 And ch_Teki1_1_Px(29) <= ScreenWidth - 61 Then

            ' Only six indices can start Val36e_1_1: 29 to 31 and 38 to 40. They all share the one
            ' Move call below.
            Call SetTeki1_1Val36e_1_1(29)

        End If

        If ch_Teki1_1_Px(30) >= 0 And ch_Teki1_1_Px(30) <= ScreenWidth - 61 Then

            Call SetTeki1_1Val36e_1_1(30)

        End If

        If ch_Teki1_1_Px(31) >= 0 And ch_Teki1_1_Px(31) <= ScreenWidth - 61 Then

            Call SetTeki1_1Val36e_1_1(31)

        End If


        If ch_Teki1_1_Px(38) >= 0 And ch_Teki1_1_Px(38) <= ScreenWidth - 61 Then

            Call SetTeki1_1Val36e_1_1(38)

        End If

        If ch_Teki1_1_Px(39) >= 0 And ch_Teki1_1_Px(39) <= ScreenWidth - 61 Then

            Call SetTeki1_1Val36e_1_1(39)

        End If

        If ch_Teki1_1_Px(40) >= 0 And ch_Teki1_1_Px(40) <= ScreenWidth - 61 Then

            Call SetTeki1_1Val36e_1_1(40)

        End If


        ' MoveTeki1_1Val36e_1_1 takes no index, so a single call per tick covers every index that
        ' passed a test above.
        Call MoveTeki1_1Val36e_1_1()



        ' Indices 41 to 46 and 50 to 53 each start two routines, Val36_1_1_1 and Val36_1_2_1.
        ' Indices 47 to 49 are not tested.
        If ch_Teki1_1_Px(41) >= 0 And ch_Teki1_1_Px(41) <= ScreenWidth - 61 Then

            Call SetTeki1_1Val36_1_1_1(41)
            Call SetTeki1_1Val36_1_2_1(41)

        End If

        If ch_Teki1_1_Px(42) >= 0 And ch_Teki1_1_Px(42) <= ScreenWidth - 61 Then

            Call SetTeki1_1Val36_1_1_1(42)
            Call SetTeki1_1Val36_1_2_1(42)

        End If

        If ch_Teki1_1_Px(43) >= 0 And ch_Teki1_1_Px(43) <= ScreenWidth - 61 Then

            Call SetTeki1_1Val36_1_1_1(43)
            Call SetTeki1_1Val36_1_2_1(43)

        End If

        If ch_Teki1_1_Px(44) >= 0 And ch_Teki1_1_Px(44) <= ScreenWidth - 61 Then

            Call SetTeki1_1Val36_1_1_1(44)
            Call SetTeki1_1Val36_1_2_1(44)

        End If

        If ch_Teki1_1_Px(45) >= 0 And ch_Teki1_1_Px(45) <= ScreenWidth - 61 Then

            Call SetTeki1_1Val36_1_1_1(45)
            Call SetTeki1_1Val36_1_2_1(45)

        End If

        If ch_Teki1_1_Px(46) >= 0 And ch_Teki1_1_Px(46) <= ScreenWidth - 61 Then

            Call SetTeki1_1Val36_1_1_1(46)
            Call SetTeki1_1Val36_1_2_1(46)

        End If

        If ch_Teki1_1_Px(50) >= 0 And ch_Teki1_1_Px(50) <= ScreenWidth - 61 Then

            Call SetTeki1_1Val36_1_1_1(50)
            Call SetTeki1_1Val36_1_2_1(50)

        End If


        If ch_Teki1_1_Px(51) >= 0 And ch_Teki1_1_Px(51) <= ScreenWidth - 61 Then

            Call SetTeki1_1Val36_1_1_1(51)
            Call SetTeki1_1Val36_1_2_1(51)

        End If

        If ch_Teki1_1_Px(52) >= 0 And ch_Teki1_1_Px(52) <= ScreenWidth - 61 Then

            Call SetTeki1_1Val36_1_1_1(52)
            Call SetTeki1_1Val36_1_2_1(52)

        End If


        If ch_Teki1_1_Px(53) >= 0 And ch_Teki1_1_Px(53) <= ScreenWidth - 61 Then

            Call SetTeki1_1Val36_1_1_1(53)
            Call SetTeki1_1Val36_1_2_1(53)

        End If

        ' Index 54 starts all eight Val36 routines in the same window: the four _1_1_n and the
        ' four _1_2_n.
        If ch_Teki1_1_Px(54) >= 0 And ch_Teki1_1_Px(54) <= ScreenWidth - 61 Then

            Call SetTeki1_1Val36_1_1_1(54)
            Call SetTeki1_1Val36_1_1_2(54)
            Call SetTeki1_1Val36_1_1_3(54)
            Call SetTeki1_1Val36_1_1_4(54)

            Call SetTeki1_1Val36_1_2_1(54)
            Call SetTeki1_1Val36_1_2_2(54)
            Call SetTeki1_1Val36_1_2_3(54)
            Call SetTeki1_1Val36_1_2_4(54)

        End If

        ' Index 55 gets the same eight routines as index 54, but only while m_Back_No is 1, 2 or
        ' 3. With any other stage value, index 55 starts none of them.
        If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Then

            If ch_Teki1_1_Px(55) >= 0 And ch_Teki1_1_Px(55) <= ScreenWidth - 61 Then

                Call SetTeki1_1Val36_1_1_1(55)
                Call SetTeki1_1Val36_1_1_2(55)
                Call SetTeki1_1Val36_1_1_3(55)
                Call SetTeki1_1Val36_1_1_4(55)

                Call SetTeki1_1Val36_1_2_1(55)
                Call SetTeki1_1Val36_1_2_2(55)
                Call SetTeki1_1Val36_1_2_3(55)
                Call SetTeki1_1Val36_1_2_4(55)

            End If

        End If

        ' All eight Move routines run on every tick, whatever the stage or position, after every
        ' Set call for them has been made.
        Call MoveTeki1_1Val36_1_1_1()
        Call MoveTeki1_1Val36_1_1_2()
        Call MoveTeki1_1Val36_1_1_3()
        Call MoveTeki1_1Val36_1_1_4()

        Call MoveTeki1_1Val36_1_2_1()
        Call MoveTeki1_1Val36_1_2_2()
        Call MoveTeki1_1Val36_1_2_3()
        Call MoveTeki1_1Val36_1_2_4()

        ' This window is 100 narrower than the ScreenWidth - 61 one above. The B routines for index 55
        ' therefore start later than its other Val36 routines.
        If ch_Teki1_1_Px(55) >= 0 And ch_Teki1_1_Px(55) <= ScreenWidth - 161 Then

            Call SetTeki1_1Val36_B_1_1_1(55)
            Call SetTeki1_1Val36_B_1_2_1(55)

        End If

        ' These two Move calls run on every tick, even while Px(55) is outside the narrower
        ' window.
        Call MoveTeki1_1Val36_B_1_1_1()
        Call MoveTeki1_1Val36_B_1_2_1()

        If True Then


            ' Only indices 26 to 110 are considered here, with the widest threshold, ScreenWidth - 30.
            ' Because the test is Px <= ScreenWidth - 30, these routines trigger before the ScreenWidth - 60
            ' group above does.
            For i = 26 To ch_Teki1_1_MAX

                If ch_Teki1_1_Px(i) <= ScreenWidth - 30 Then

                    Call SetTeki1_1_L_Val1_8_b_1_1_0(i)


                    ' The stage gates here are one step later than in the E_Val loop: pairs 1-2
                    ' need stage 1, 3-4 stage 2, 5-6 stage 3, and 7-8 an m_Back_No of 4 or more.
                    ' For example, with m_Back_No = 2 each passing index gets routines 0 through
                    ' 4, where the E_Val loop gives 0 through 6.
                    If m_Back_No >= 1 Then

                        Call SetTeki1_1_L_Val1_8_b_1_1_1(i)
                        Call SetTeki1_1_L_Val1_8_b_1_1_2(i)

                    End If

                    If m_Back_No >= 2 Then

                        Call SetTeki1_1_L_Val1_8_b_1_1_3(i)
                        Call SetTeki1_1_L_Val1_8_b_1_1_4(i)

                    End If

                    If m_Back_No >= 3 Then

                        Call SetTeki1_1_L_Val1_8_b_1_1_5(i)
                        Call SetTeki1_1_L_Val1_8_b_1_1_6(i)

                    End If

                    If m_Back_No >= 4 Then

                        Call SetTeki1_1_L_Val1_8_b_1_1_7(i)
                        Call SetTeki1_1_L_Val1_8_b_1_1_8(i)

                    End If

                End If

            Next

            ' As in the E_Val group, the Move calls repeat the Set gates, with one call per
            ' routine per tick.
            Call MoveTeki1_1_L_Val1_8_b_1_1_0()


            If m_Back_No >= 1 Then

                Call MoveTeki1_1_L_Val1_8_b_1_1_1()
                Call MoveTeki1_1_L_Val1_8_b_1_1_2()

            End If


            If m_Back_No >= 2 Then

                Call MoveTeki1_1_L_Val1_8_b_1_1_3()
                Call MoveTeki1_1_L_Val1_8_b_1_1_4()

            End If

            If m_Back_No >= 3 Then

                Call MoveTeki1_1_L_Val1_8_b_1_1_5()
                Call MoveTeki1_1_L_Val1_8_b_1_1_6()

            End If

            If m_Back_No >= 4 Then

                Call MoveTeki1_1_L_Val1_8_b_1_1_7()
                Call MoveTeki1_1_L_Val1_8_b_1_1_8()

            End If

        End If

        ' Every index from 0 to ch_Teki1_1_MAX is tested. The M_Val routine can start only while
        ' m_GameTime is between 200 and 2000 inclusive and Px is at or below ScreenWidth - 200,
        ' the strictest position test in this handler. With 3500 ticks per stage, that is ticks
        ' 200 through 2000 of each stage.
        For i = 0 To ch_Teki1_1_MAX

            ' Neither the condition nor the call uses j, so each index that passes makes seven
            ' calls to SetTeki1_1_M_Val1_1_0 with the same argument on one tick.
            For j = 0 To 6

                If m_GameTime >= 200 And m_GameTime <= 2000 And ch_Teki1_1_Px(i) <= ScreenWidth - 200 Then

                    Call SetTeki1_1_M_Val1_1_0(i)

                End If

            Next

        Next

        Call MoveTeki1_1_M_Val1_1_0()

        ' The coin and item routines run last among the updates, after every Teki1_1 routine of
        ' this tick.
        Call MoveCoinItem1_1()
        Call MoveItem1_1()

        ' m_GameTime was incremented at the top, so when a stage starts from 0 this block runs on
        ' its 3500th tick. Using >= also catches a value that is already past 3500.
        If m_GameTime >= 3500 Then

            ' m_HiScore only rises: it takes m_Score when m_Score is strictly greater, so a tie
            ' leaves it unchanged. The check runs at the end of every stage, not only after stage
            ' 3.
            If m_Score > m_HiScore Then

                m_HiScore = m_Score

            End If

            ' m_Back_No cycles 1, 2, 3, 1: reaching 4 wraps it to 1. Stage 3 is therefore followed
            ' by stage 1, whose tick at m_GameTime 201 clears the score again.
            m_Back_No = m_Back_No + 1

            If m_Back_No = 4 Then

                m_Back_No = 1

            End If

            ' Restarting at 0 makes the next tick see m_GameTime = 1. Every stage then spans the
            ' same 3500 ticks, and the 200 to 2000 window applies again.
            m_GameTime = 0

        End If


    End Sub

End Class
