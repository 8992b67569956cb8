Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the stage state before a stage starts. The background and player parts run only for
    ''' the m_Back_No / m_GameTime combination checked below. Enemies, their trails, bullets and
    ''' lasers are reset on every call, and items and coins whenever m_GameTime is 2.
    ''' </summary>
    Private Sub InitData1_1()

        ' Shared loop indices. i3 is used only by the three-dimensional pattern arrays.
        Dim i1, i2, i3 As Integer

        ' Background layers 1_0 to 1_2 are zeroed only when m_Back_No is 1 and m_GameTime is 2. On
        ' any other call they keep their current position and speed, so scrolling carries on
        ' across the reset. VB "And" evaluates both operands, which is harmless here because both
        ' are plain fields.
        If m_Back_No = 1 And m_GameTime = 2 Then

            ' The three layer groups are cleared independently. Each gets Px and Py, its position,
            ' and Dx and Dy, its speed, set to 0. No Active flag or counter is written for any of
            ' these layers, so those fields keep whatever values they already held.
            ch_Back1_0_Px = 0
            ch_Back1_0_Py = 0
            ch_Back1_0_Dx = 0
            ch_Back1_0_Dy = 0

            ' Layer 1_1 takes the same four zeroed fields as layer 1_0. Reordering the three
            ' groups changes nothing, because none of them reads another's values.
            ch_Back1_1_Px = 0
            ch_Back1_1_Py = 0
            ch_Back1_1_Dx = 0
            ch_Back1_1_Dy = 0

            ' Layer 1_2 completes the set. After this branch all twelve position and speed fields
            ' of layers 1_0 to 1_2 are 0.
            ch_Back1_2_Px = 0
            ch_Back1_2_Py = 0
            ch_Back1_2_Dx = 0
            ch_Back1_2_Dy = 0

        End If

        ' Back0_1 is reset on every call, outside the condition. Its Y is centred using its
        ' height: with ScreenHeight at 720, (720 - 100) / 2 = 310. "/" is floating division in VB, so an
        ' odd difference such as 721 - 100 = 621 gives 310.5, which rounds to even if stored in an
        ' Integer.
        ch_Back0_1_Px = -300
        ch_Back0_1_Py = (ScreenHeight - 100) / 2
        ' Unlike layers 1_0 to 1_2, Back0_1 starts at X -300 rather than 0. Its speed, its Sx/Sy
        ' fields and both Bkf counters are cleared too. No Active field is written for this layer
        ' in this method.
        ch_Back0_1_Dx = 0
        ch_Back0_1_Dy = 0
        ' Sxyt1_1 and the four Sx/Sy fields are zeroed as a group. Back0_1 is the only background
        ' layer here whose Sx/Sy and Bkf fields this method touches.
        ch_Back0_1_Sxyt1_1 = 0
        ch_Back0_1_Sx1_1 = 0
        ch_Back0_1_Sx1_2 = 0
        ch_Back0_1_Sy1_1 = 0
        ch_Back0_1_Sy1_2 = 0
        ' BkfCt1_1 and BkfCnt1_1 are a counter pair and are cleared together. The ship, each
        ' option and each enemy slot have the same pair, and this method resets it to 0 for each
        ' of them.
        ch_Back0_1_BkfCt1_1 = 0
        ch_Back0_1_BkfCnt1_1 = 0

        ' The player ship, its options, all of their shots and lasers, and every player bullet
        ' pattern below are reset only under the same condition as the background layers. On other
        ' calls the player's state survives, while the enemies further down are reset on every
        ' call.
        If m_Back_No = 1 And m_GameTime = 2 Then

            '====================
            ch_Jiki1_1_Bk1_1_Px = -50
            ' Centres a 480-high backdrop vertically. With ScreenHeight at 720 this gives (720 - 480) / 2
            ' = 120.
            ch_Jiki1_1_Bk1_1_Py = (ScreenHeight - 480) / 2
            ' The backdrop is given zero speed and Active 1. Its X of -50 sits to the left of the
            ' origin, like the ship's start X, though less far.
            ch_Jiki1_1_Bk1_1_Dx = 0
            ch_Jiki1_1_Bk1_1_Dy = 0
            ' The backdrop and the ship both end this branch with Active 1. The enemy slots are
            ' the opposite: later in this method every one of them is left at Active 0.
            ch_Jiki1_1_Bk1_1_Active = 1

            ch_Jiki1_1_Px = -200
            ' Centres the 50-high ship vertically, and the X of -200 starts it left of the origin.
            ' With ScreenHeight at 720 this gives Y = (720 - 50) / 2 = 335.
            ch_Jiki1_1_Py = (ScreenHeight - 50) / 2
            ' The ship's speed, its four Sx/Sy fields and its Bkf counters are cleared. Only the
            ' position set just above and Active 1 below carry non-zero values out of this block.
            ch_Jiki1_1_Dx = 0
            ch_Jiki1_1_Dy = 0
            ch_Jiki1_1_Sx1_1 = 0
            ch_Jiki1_1_Sx1_2 = 0
            ch_Jiki1_1_Sy1_1 = 0
            ch_Jiki1_1_Sy1_2 = 0
            ch_Jiki1_1_BkfCt1_1 = 0
            ch_Jiki1_1_BkfCnt1_1 = 0

            ' BonBon and BonBon_Cnt are cleared as a pair. The same pair exists per option and per
            ' enemy slot, and this method resets all of them to 0.
            ch_Jiki1_1_BonBon = 0
            ch_Jiki1_1_BonBon_Cnt = 0

            ' The ship is marked live with Active 1, in contrast to the enemies, which this method
            ' leaves inactive.
            ch_Jiki1_1_Active = 1

            '----------------------------
            '自機のショットデータの初期化開始

            For i1 = 0 To 29
                ' Each of the 30 shot slots, indices 0 to 29, is parked at X -5550 and Y -5550
                ' with zero speed and Active 0. A slot therefore starts inactive even though its
                ' coordinates are set.
                ch_Jiki1_1_Shot1_1_Px(i1) = -5550
                ch_Jiki1_1_Shot1_1_Py(i1) = -5550
                ch_Jiki1_1_Shot1_1_Dx(i1) = 0
                ch_Jiki1_1_Shot1_1_Dy(i1) = 0
                ch_Jiki1_1_Shot1_1_Active(i1) = 0
                ch_Jiki1_1_Shot1_1_Stf(i1) = 0
                ' Stf and Ant are cleared per slot together with position and flag. A reused slot
                ' therefore starts with no leftover value in either field.
                ch_Jiki1_1_Shot1_1_Ant(i1) = 0
                ' The second index of Stb runs over enemy slots, so Stb's second dimension must
                ' reach ch_Teki1_1_MAX. If the enemy count is raised without resizing the three
                ' Stb arrays, this loop throws IndexOutOfRangeException on the first shot slot.
                For i2 = 0 To ch_Teki1_1_MAX
                    ' The Stb table for this pool is 30 rows of ch_Teki1_1_MAX + 1 entries. If
                    ' ch_Teki1_1_MAX is 19, this clears 30 × 20 = 600 entries.
                    ch_Jiki1_1_Shot1_1_Stb(i1, i2) = 0
                Next
            Next
            ' Reset after the slot loop. They are per-pool values, not per-slot values.
            ch_Jiki1_1_Shot1_1_Py_Ft = 0
            ch_Jiki1_1_Shot1_1_Py_St = 0
            '自機のショットデータの初期化終了
            '----------------------------

            For i1 = 0 To 3
                ' Four options, indices 0 to 3, are parked at X -2550 and Y -3550. These differ
                ' from the -5550 used for shots, and the X and Y values also differ from each
                ' other.
                ch_Jiki1_1_Op1_1_Px(i1) = -2550
                ch_Jiki1_1_Op1_1_Py(i1) = -3550
                ch_Jiki1_1_Op1_1_Dx(i1) = 0
                ch_Jiki1_1_Op1_1_Dy(i1) = 0
                ' Each option has its own four Sx/Sy fields and Bkf counters, cleared the same way
                ' as the ship's single set above.
                ch_Jiki1_1_Op1_1_Sx1_1(i1) = 0
                ch_Jiki1_1_Op1_1_Sx1_2(i1) = 0
                ch_Jiki1_1_Op1_1_Sy1_1(i1) = 0
                ch_Jiki1_1_Op1_1_Sy1_2(i1) = 0
                ch_Jiki1_1_Op1_1_BkfCt1_1(i1) = 0
                ch_Jiki1_1_Op1_1_BkfCnt1_1(i1) = 0
                ' The per-option BonBon pair is cleared like the ship's, one pair per option
                ' index.
                ch_Jiki1_1_Op1_1_BonBon(i1) = 0
                ch_Jiki1_1_Op1_1_BonBon_Cnt(i1) = 0
                ' Every option is set to Active 1 even though it sits at the parking position. All
                ' four therefore start live, while every slot in their shot pools below starts at
                ' Active 0.
                ch_Jiki1_1_Op1_1_Active(i1) = 1
            Next

            '----------------------------
            '自機のサブ自機のショットデータの初期化開始

            For i1 = 0 To 29
                ' The second shot pool copies the ship pool's layout: 30 slots at X and Y -5550,
                ' inactive, each with its own Stb row of ch_Teki1_1_MAX + 1 entries.
                ch_Jiki1_1_Op1_0_Shot1_1_Px(i1) = -5550
                ch_Jiki1_1_Op1_0_Shot1_1_Py(i1) = -5550
                ch_Jiki1_1_Op1_0_Shot1_1_Dx(i1) = 0
                ch_Jiki1_1_Op1_0_Shot1_1_Dy(i1) = 0
                ch_Jiki1_1_Op1_0_Shot1_1_Active(i1) = 0
                ch_Jiki1_1_Op1_0_Shot1_1_Stf(i1) = 0
                ' Ant is cleared per slot here as in the ship pool, so none of the three shot
                ' pools keeps an Ant value across this branch.
                ch_Jiki1_1_Op1_0_Shot1_1_Ant(i1) = 0
                For i2 = 0 To ch_Teki1_1_MAX
                    ch_Jiki1_1_Op1_0_Shot1_1_Stb(i1, i2) = 0
                Next
            Next
            ' Py_Ft and Py_St for this pool are separate from the ship pool's pair and are cleared
            ' once after its slot loop.
            ch_Jiki1_1_Op1_0_Shot1_1_Py_Ft = 0
            ch_Jiki1_1_Op1_0_Shot1_1_Py_St = 0
            '自機のサブ自機のショットデータの初期化終了
            '----------------------------

            '----------------------------
            '自機のサブ自機2のショットデータの初期化開始

            For i1 = 0 To 29
                ' VB identifiers are not case-sensitive. The OP1_1 spelling in this pool and the
                ' Op1_1 spelling on its Ant line therefore name the same arrays, and changing only
                ' the case renames nothing.
                ch_Jiki1_1_OP1_1_Shot1_1_Px(i1) = -5550
                ch_Jiki1_1_OP1_1_Shot1_1_Py(i1) = -5550
                ch_Jiki1_1_OP1_1_Shot1_1_Dx(i1) = 0
                ch_Jiki1_1_OP1_1_Shot1_1_Dy(i1) = 0
                ch_Jiki1_1_OP1_1_Shot1_1_Active(i1) = 0
                ch_Jiki1_1_OP1_1_Shot1_1_Stf(i1) = 0
                ch_Jiki1_1_Op1_1_Shot1_1_Ant(i1) = 0
                ' This third pool needs the same Stb width as the other two: a second dimension
                ' that reaches ch_Teki1_1_MAX.
                For i2 = 0 To ch_Teki1_1_MAX
                    ch_Jiki1_1_OP1_1_Shot1_1_Stb(i1, i2) = 0
                Next
            Next
            ' As with the two pools above, these two per-pool values are cleared once, after the
            ' slot loop.
            ch_Jiki1_1_OP1_1_Shot1_1_Py_Ft = 0
            ch_Jiki1_1_OP1_1_Shot1_1_Py_St = 0
            '自機のサブ自機2のショットデータの初期化終了
            '----------------------------

            '自機のレーザーの初期化
            InitJiki1_1_J_Laser1_1()
            ' The three player laser resets run in the order ship, Op 0, Op 1. They come after all
            ' three shot pools are cleared and before the pattern sets below. Because they sit
            ' inside this branch, player lasers are not reset when the condition fails.
            InitJiki1_1_Op1_1_0_J_Laser1_1()
            InitJiki1_1_Op1_1_1_J_Laser1_1()

            '============================

            For i1 = 0 To 6
                For i2 = 0 To 36
                    ' Seven groups of 37 entries, 7 × 37 = 259 per array. Each entry is parked at
                    ' X -2550 and Y -3550, with zero speed, acnt 0 and Active 0.
                    ch_Jiki1_1_Val36e_1_1_x(i1, i2) = -2550
                    ch_Jiki1_1_Val36e_1_1_y(i1, i2) = -3550
                    ch_Jiki1_1_Val36e_1_1_dx(i1, i2) = 0
                    ch_Jiki1_1_Val36e_1_1_dy(i1, i2) = 0
                    ch_Jiki1_1_Val36e_1_1_acnt(i1, i2) = 0
                    ch_Jiki1_1_Val36e_1_1_active(i1, i2) = 0
                Next
                ' cnt holds one value per group, so it is cleared in the outer loop after that
                ' group's 37 entries.
                ch_Jiki1_1_Val36e_1_1_cnt(i1) = 0
            Next
            ' St and Ft are single values for the whole set. Each player pattern set has its own
            ' pair, cleared once after both loops.
            ch_Jiki1_1_Val36e_1_1_St = 0
            ch_Jiki1_1_Val36e_1_1_Ft = 0

            '============================

            For i1 = 0 To 34
                For i2 = 0 To 9
                    ' 35 groups of 10 entries, 35 × 10 = 350 per array. Every player pattern set
                    ' in this branch clears acnt along with position, speed and Active.
                    ch_Jiki1_1_Val9n_1_1_x(i1, i2) = -2550
                    ch_Jiki1_1_Val9n_1_1_y(i1, i2) = -3550
                    ch_Jiki1_1_Val9n_1_1_dx(i1, i2) = 0
                    ch_Jiki1_1_Val9n_1_1_dy(i1, i2) = 0
                    ch_Jiki1_1_Val9n_1_1_acnt(i1, i2) = 0
                    ch_Jiki1_1_Val9n_1_1_active(i1, i2) = 0
                Next
                ' Like every player set, Val9n keeps cnt per group, indexed 0 to 34 here.
                ch_Jiki1_1_Val9n_1_1_cnt(i1) = 0
            Next
            ch_Jiki1_1_Val9n_1_1_St = 0
            ch_Jiki1_1_Val9n_1_1_Ft = 0

            '============================

            For i1 = 0 To 34
                For i2 = 0 To 5
                    ' 35 × 6 = 210 entries. The _0 set here and the _1 set next have identical
                    ' bounds, and each keeps its own cnt, St and Ft.
                    ch_Jiki1_1_Op1_1_Val5n_1_1_0_x(i1, i2) = -2550
                    ch_Jiki1_1_Op1_1_Val5n_1_1_0_y(i1, i2) = -3550
                    ch_Jiki1_1_Op1_1_Val5n_1_1_0_dx(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5n_1_1_0_dy(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5n_1_1_0_acnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5n_1_1_0_active(i1, i2) = 0
                Next
                ch_Jiki1_1_Op1_1_Val5n_1_1_0_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val5n_1_1_0_St = 0
            ch_Jiki1_1_Op1_1_Val5n_1_1_0_Ft = 0

            '============================

            For i1 = 0 To 34
                For i2 = 0 To 5
                    ' The second copy of the 35 × 6 set is cleared exactly as the _0 copy, with
                    ' the same parking values and zeroed fields.
                    ch_Jiki1_1_Op1_1_Val5n_1_1_1_x(i1, i2) = -2550
                    ch_Jiki1_1_Op1_1_Val5n_1_1_1_y(i1, i2) = -3550
                    ch_Jiki1_1_Op1_1_Val5n_1_1_1_dx(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5n_1_1_1_dy(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5n_1_1_1_acnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5n_1_1_1_active(i1, i2) = 0
                Next
                ch_Jiki1_1_Op1_1_Val5n_1_1_1_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val5n_1_1_1_St = 0
            ch_Jiki1_1_Op1_1_Val5n_1_1_1_Ft = 0

            '============================

            For i1 = 0 To 34
                ' The "h" sets add hcnt and hcn per entry; both are zeroed together with the
                ' position and speed.
                For i2 = 0 To 5
                    ch_Jiki1_1_Op1_1_Val5nh_1_1_0_x(i1, i2) = -2550
                    ch_Jiki1_1_Op1_1_Val5nh_1_1_0_y(i1, i2) = -3550
                    ch_Jiki1_1_Op1_1_Val5nh_1_1_0_dx(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5nh_1_1_0_dy(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5nh_1_1_0_acnt(i1, i2) = 0
                    ' For the h sets, acnt, hcnt and hcn are three separate counters per entry,
                    ' and all start at 0.
                    ch_Jiki1_1_Op1_1_Val5nh_1_1_0_hcnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5nh_1_1_0_hcn(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5nh_1_1_0_active(i1, i2) = 0
                Next
                ch_Jiki1_1_Op1_1_Val5nh_1_1_0_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St = 0
            ch_Jiki1_1_Op1_1_Val5nh_1_1_0_Ft = 0

            '============================

            For i1 = 0 To 34
                For i2 = 0 To 5
                    ' The _1 copy of the h set has the same 35 × 6 bounds and the same eight
                    ' fields as the _0 copy.
                    ch_Jiki1_1_Op1_1_Val5nh_1_1_1_x(i1, i2) = -2550
                    ch_Jiki1_1_Op1_1_Val5nh_1_1_1_y(i1, i2) = -3550
                    ch_Jiki1_1_Op1_1_Val5nh_1_1_1_dx(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5nh_1_1_1_dy(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5nh_1_1_1_acnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5nh_1_1_1_hcnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5nh_1_1_1_hcn(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5nh_1_1_1_active(i1, i2) = 0
                Next
                ch_Jiki1_1_Op1_1_Val5nh_1_1_1_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St = 0
            ch_Jiki1_1_Op1_1_Val5nh_1_1_1_Ft = 0

            '============================

            For i1 = 0 To 34
                ' Thirty-five groups of five entries each, indices 0 to 4.
                For i2 = 0 To 4
                    ' 35 × 5 = 175 entries per array. From here to the end of the branch, every
                    ' player set clears hcnt and hcn along with acnt.
                    ch_Jiki1_1_Op1_1_Val5nt_1_1_0_x(i1, i2) = -2550
                    ch_Jiki1_1_Op1_1_Val5nt_1_1_0_y(i1, i2) = -3550
                    ch_Jiki1_1_Op1_1_Val5nt_1_1_0_dx(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5nt_1_1_0_dy(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5nt_1_1_0_acnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5nt_1_1_0_hcnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5nt_1_1_0_hcn(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5nt_1_1_0_active(i1, i2) = 0
                Next
                ch_Jiki1_1_Op1_1_Val5nt_1_1_0_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St = 0
            ch_Jiki1_1_Op1_1_Val5nt_1_1_0_Ft = 0

            '============================

            For i1 = 0 To 34
                For i2 = 0 To 4
                    ' The _1 copy of the nt set matches _0 in shape and values.
                    ch_Jiki1_1_Op1_1_Val5nt_1_1_1_x(i1, i2) = -2550
                    ch_Jiki1_1_Op1_1_Val5nt_1_1_1_y(i1, i2) = -3550
                    ch_Jiki1_1_Op1_1_Val5nt_1_1_1_dx(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5nt_1_1_1_dy(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5nt_1_1_1_acnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5nt_1_1_1_hcnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5nt_1_1_1_hcn(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5nt_1_1_1_active(i1, i2) = 0
                Next
                ch_Jiki1_1_Op1_1_Val5nt_1_1_1_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St = 0
            ch_Jiki1_1_Op1_1_Val5nt_1_1_1_Ft = 0

            '============================

            For i1 = 0 To 34
                For i2 = 0 To 4
                    ' The nth sets have the same 35 × 5 shape and the same eight fields as the nt
                    ' sets, so each array holds 175 entries.
                    ch_Jiki1_1_Op1_1_Val5nth_1_1_0_x(i1, i2) = -2550
                    ch_Jiki1_1_Op1_1_Val5nth_1_1_0_y(i1, i2) = -3550
                    ch_Jiki1_1_Op1_1_Val5nth_1_1_0_dx(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5nth_1_1_0_dy(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5nth_1_1_0_acnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5nth_1_1_0_hcnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5nth_1_1_0_hcn(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5nth_1_1_0_active(i1, i2) = 0
                Next
                ch_Jiki1_1_Op1_1_Val5nth_1_1_0_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St = 0
            ch_Jiki1_1_Op1_1_Val5nth_1_1_0_Ft = 0

            '============================

            For i1 = 0 To 34
                For i2 = 0 To 4
                    ' The _1 copy of the nth set is cleared with the same bounds as _0.
                    ch_Jiki1_1_Op1_1_Val5nth_1_1_1_x(i1, i2) = -2550
                    ch_Jiki1_1_Op1_1_Val5nth_1_1_1_y(i1, i2) = -3550
                    ch_Jiki1_1_Op1_1_Val5nth_1_1_1_dx(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5nth_1_1_1_dy(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5nth_1_1_1_acnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5nth_1_1_1_hcnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5nth_1_1_1_hcn(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val5nth_1_1_1_active(i1, i2) = 0
                Next
                ch_Jiki1_1_Op1_1_Val5nth_1_1_1_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St = 0
            ch_Jiki1_1_Op1_1_Val5nth_1_1_1_Ft = 0

            '============================

            For i1 = 0 To 34
                ' The inner range 0 To 0 is a single entry. It keeps the two-index layout shared
                ' with the larger pattern sets.
                For i2 = 0 To 0
                    ' Each Val1nt array holds 35 single-entry groups. The numbered copies that
                    ' follow use identical bounds.
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_0_x(i1, i2) = -2550
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_0_y(i1, i2) = -3550
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_0_dx(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_0_dy(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_0_acnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_0_hcnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_0_hcn(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_0_active(i1, i2) = 0
                Next
                ch_Jiki1_1_Op1_1_Val1nt_1_1_0_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St = 0
            ch_Jiki1_1_Op1_1_Val1nt_1_1_0_Ft = 0

            '============================

            For i1 = 0 To 34
                For i2 = 0 To 0
                    ' The _1 copy has the same 35 × 1 shape, and its cnt, St and Ft are cleared
                    ' after the loop like every other set.
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_1_x(i1, i2) = -2550
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_1_y(i1, i2) = -3550
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_1_dx(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_1_dy(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_1_acnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_1_hcnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_1_hcn(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_1_active(i1, i2) = 0
                Next
                ch_Jiki1_1_Op1_1_Val1nt_1_1_1_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 0
            ch_Jiki1_1_Op1_1_Val1nt_1_1_1_Ft = 0

            '============================

            For i1 = 0 To 34
                For i2 = 0 To 0
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_1_x(i1, i2) = -2550
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_1_y(i1, i2) = -3550
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_1_dx(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_1_dy(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_1_acnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_1_hcnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_1_hcn(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_1_active(i1, i2) = 0
                Next
                ch_Jiki1_1_Op1_1_Val1nt_1_1_1_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St = 0
            ch_Jiki1_1_Op1_1_Val1nt_1_1_1_Ft = 0

            '============================

            For i1 = 0 To 34
                For i2 = 0 To 0
                    ' The _2 copy repeats the 35 × 1 layout with the same parking values.
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_2_x(i1, i2) = -2550
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_2_y(i1, i2) = -3550
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_2_dx(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_2_dy(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_2_acnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_2_hcnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_2_hcn(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_2_active(i1, i2) = 0
                Next
                ch_Jiki1_1_Op1_1_Val1nt_1_1_2_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St = 0
            ch_Jiki1_1_Op1_1_Val1nt_1_1_2_Ft = 0

            '============================

            For i1 = 0 To 34
                For i2 = 0 To 0
                    ' The _3 copy is the last Val1nt set, again 35 single entries.
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_3_x(i1, i2) = -2550
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_3_y(i1, i2) = -3550
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_3_dx(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_3_dy(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_3_acnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_3_hcnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_3_hcn(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt_1_1_3_active(i1, i2) = 0
                Next
                ch_Jiki1_1_Op1_1_Val1nt_1_1_3_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St = 0
            ch_Jiki1_1_Op1_1_Val1nt_1_1_3_Ft = 0

            '============================

            For i1 = 0 To 5
                For i2 = 0 To 0
                    ' The d sets drop to six groups, 0 to 5, of one entry each, so each array
                    ' holds 6 entries and cnt holds 6.
                    ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_x(i1, i2) = -2550
                    ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_y(i1, i2) = -3550
                    ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_dx(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_dy(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_acnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_hcnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_hcn(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_active(i1, i2) = 0
                Next
                ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_St = 0
            ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_Ft = 0

            '============================

            For i1 = 0 To 5
                For i2 = 0 To 0
                    ' The _1 copy of the d set matches _0 at 6 × 1.
                    ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_x(i1, i2) = -2550
                    ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_y(i1, i2) = -3550
                    ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_dx(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_dy(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_acnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_hcnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_hcn(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_active(i1, i2) = 0
                Next
                ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_St = 0
            ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_Ft = 0

            '============================

            For i1 = 0 To 5
                ' Six groups of 37 entries each.
                For i2 = 0 To 36
                    ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_x(i1, i2) = -2550
                    ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_y(i1, i2) = -3550
                    ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_dx(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_dy(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_acnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_hcnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_hcn(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_active(i1, i2) = 0
                Next
                ' The per-group cnt is cleared after the 37 entries of its group, the same order
                ' as in the 35-group sets.
                ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_St = 0
            ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_Ft = 0

            '============================

            For i1 = 0 To 5
                For i2 = 0 To 36
                    ' The _1 copy repeats the 6 × 37 = 222-entry layout.
                    ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_x(i1, i2) = -2550
                    ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_y(i1, i2) = -3550
                    ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_dx(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_dy(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_acnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_hcnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_hcn(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_active(i1, i2) = 0
                Next
                ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_St = 0
            ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_Ft = 0

            '============================

            For i1 = 0 To 5
                For i2 = 0 To 0
                    ' The 1d sets are 6 × 1, like the plain d sets, and are cleared with the same
                    ' eight fields.
                    ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_x(i1, i2) = -2550
                    ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_y(i1, i2) = -3550
                    ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_dx(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_dy(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_acnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_hcnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_hcn(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_active(i1, i2) = 0
                Next
                ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_St = 0
            ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_Ft = 0

            '============================

            For i1 = 0 To 5
                For i2 = 0 To 0
                    ' The _1 copy of the 1d set uses the same bounds.
                    ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_x(i1, i2) = -2550
                    ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_y(i1, i2) = -3550
                    ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_dx(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_dy(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_acnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_hcnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_hcn(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_active(i1, i2) = 0
                Next
                ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_St = 0
            ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_Ft = 0

            '============================

            For i1 = 0 To 5
                ' Three-dimensional set of 6 × 5 × 6 = 180 entries. cnt is kept per first index
                ' only, so it is cleared once per i1, after both inner loops.
                For i2 = 0 To 4
                    For i3 = 0 To 5
                        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_x(i1, i2, i3) = -2550
                        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_y(i1, i2, i3) = -3550
                        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_dx(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_dy(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_acnt(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_hcnt(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_hcn(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_active(i1, i2, i3) = 0
                    Next
                Next
                ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_St = 0
            ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_Ft = 0

            '============================

            For i1 = 0 To 5
                For i2 = 0 To 4
                    For i3 = 0 To 5
                        ' The _1 copy of this three-index set has the same 6 × 5 × 6 bounds. Its
                        ' cnt, St and Ft are cleared like the two-index sets.
                        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_x(i1, i2, i3) = -2550
                        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_y(i1, i2, i3) = -3550
                        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_dx(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_dy(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_acnt(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_hcnt(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_hcn(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_active(i1, i2, i3) = 0
                    Next
                Next
                ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_St = 0
            ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_Ft = 0

            '============================

            For i1 = 0 To 5
                For i2 = 0 To 0
                    ' The 2d sets return to two indices, six single-entry groups.
                    ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_x(i1, i2) = -2550
                    ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_y(i1, i2) = -3550
                    ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_dx(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_dy(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_acnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_hcnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_hcn(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_active(i1, i2) = 0
                Next
                ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_St = 0
            ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_Ft = 0

            '============================

            For i1 = 0 To 5
                For i2 = 0 To 0
                    ' The _1 copy of the 2d set matches _0.
                    ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_x(i1, i2) = -2550
                    ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_y(i1, i2) = -3550
                    ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_dx(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_dy(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_acnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_hcnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_hcn(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_active(i1, i2) = 0
                Next
                ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_St = 0
            ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_Ft = 0

            '============================

            For i1 = 0 To 5
                ' 6 × 17 × 5 = 510 entries, with the middle index running 0 to 16.
                For i2 = 0 To 16
                    For i3 = 0 To 4
                        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_x(i1, i2, i3) = -2550
                        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_y(i1, i2, i3) = -3550
                        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_dx(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_dy(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_acnt(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_hcnt(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_hcn(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_active(i1, i2, i3) = 0
                    Next
                Next
                ' cnt is indexed by the first index only, so each of the six values covers all 17
                ' × 5 = 85 entries of its group.
                ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_St = 0
            ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_Ft = 0

            '============================

            For i1 = 0 To 5
                For i2 = 0 To 16
                    For i3 = 0 To 4
                        ' The _1 copy repeats the 6 × 17 × 5 layout of _0.
                        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_x(i1, i2, i3) = -2550
                        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_y(i1, i2, i3) = -3550
                        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_dx(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_dy(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_acnt(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_hcnt(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_hcn(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_active(i1, i2, i3) = 0
                    Next
                Next
                ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_St = 0
            ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_Ft = 0

            '============================

            For i1 = 0 To 5
                For i2 = 0 To 0
                    ' The 3d sets are six single-entry groups, like the 1d and 2d sets.
                    ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_x(i1, i2) = -2550
                    ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_y(i1, i2) = -3550
                    ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_dx(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_dy(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_acnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_hcnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_hcn(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_active(i1, i2) = 0
                Next
                ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_St = 0
            ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_Ft = 0

            '============================

            For i1 = 0 To 5
                For i2 = 0 To 0
                    ' The _1 copy of the 3d set matches _0.
                    ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_x(i1, i2) = -2550
                    ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_y(i1, i2) = -3550
                    ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_dx(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_dy(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_acnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_hcnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_hcn(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_active(i1, i2) = 0
                Next
                ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_St = 0
            ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_Ft = 0

            '============================

            For i1 = 0 To 5
                ' 6 × 17 × 2 = 204 entries.
                For i2 = 0 To 16
                    For i3 = 0 To 1
                        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_x(i1, i2, i3) = -2550
                        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_y(i1, i2, i3) = -3550
                        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_dx(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_dy(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_acnt(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_hcnt(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_hcn(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_active(i1, i2, i3) = 0

                    Next
                Next
                ' One cnt per group covers 17 × 2 = 34 entries here.
                ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_St = 0
            ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_Ft = 0

            '============================

            For i1 = 0 To 5
                For i2 = 0 To 16
                    For i3 = 0 To 1
                        ' The _1 copy uses the same 6 × 17 × 2 bounds.
                        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_x(i1, i2, i3) = -2550
                        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_y(i1, i2, i3) = -3550
                        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_dx(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_dy(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_acnt(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_hcnt(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_hcn(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_active(i1, i2, i3) = 0
                    Next
                Next
                ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_St = 0
            ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_Ft = 0

            '============================

            For i1 = 0 To 5
                For i2 = 0 To 0
                    ' The 4d sets repeat the six single-entry layout once more.
                    ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_x(i1, i2) = -2550
                    ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_y(i1, i2) = -3550
                    ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_dx(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_dy(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_acnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_hcnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_hcn(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_active(i1, i2) = 0
                Next
                ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_St = 0
            ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_Ft = 0

            '============================

            For i1 = 0 To 5
                For i2 = 0 To 0
                    ' The _1 copy of the 4d set matches _0.
                    ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_x(i1, i2) = -2550
                    ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_y(i1, i2) = -3550
                    ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_dx(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_dy(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_acnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_hcnt(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_hcn(i1, i2) = 0
                    ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_active(i1, i2) = 0
                Next
                ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_St = 0
            ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_Ft = 0

            '============================

            For i1 = 0 To 5
                ' 6 × 17 × 3 = 306 entries.
                For i2 = 0 To 16
                    For i3 = 0 To 2

                        ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_x(i1, i2, i3) = -2550
                        ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_y(i1, i2, i3) = -3550
                        ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_dx(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_dy(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_acnt(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_hcnt(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_hcn(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_active(i1, i2, i3) = 0

                    Next
                Next
                ' Each group's cnt covers 17 × 3 = 51 entries.
                ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_St = 0
            ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_Ft = 0

            '============================

            For i1 = 0 To 5
                For i2 = 0 To 16
                    For i3 = 0 To 2

                        ' The _1 copy is the last player pattern set cleared inside this branch,
                        ' with the same 6 × 17 × 3 bounds as _0.
                        ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_x(i1, i2, i3) = -2550
                        ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_y(i1, i2, i3) = -3550
                        ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_dx(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_dy(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_acnt(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_hcnt(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_hcn(i1, i2, i3) = 0
                        ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_active(i1, i2, i3) = 0

                    Next
                Next
                ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_cnt(i1) = 0
            Next
            ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_St = 0
            ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_Ft = 0


            '=================

        End If

        '------------------------

        For i1 = 0 To ch_Teki1_1_MAX
            ' X is set to a positive 2550, unlike the negative parking values used for bullets.
            ' Enemy slots are parked on the opposite side.
            ch_Teki1_1_Px(i1) = 2550
            ' Every enemy slot starts at X 2550 and vertical centre with Active 0, so no enemy is
            ' live until something sets Active again. With ScreenHeight at 720 the 30-high sprite gets Y =
            ' (720 - 30) / 2 = 345.
            ch_Teki1_1_Py(i1) = (ScreenHeight - 30) / 2
            ' The rest of each enemy slot's fields are cleared to 0: speed, the BonBon pair, the
            ' Mrt/Mr, Drt/Dr and Rt/Rot pairs, Sxyt, the Sx/Sy fields and both Bkf counters. A
            ' reused slot therefore starts from the same state as an untouched one.
            ch_Teki1_1_Dx(i1) = 0
            ch_Teki1_1_Dy(i1) = 0
            ch_Teki1_1_BonBon(i1) = 0
            ch_Teki1_1_BonBon_Cnt(i1) = 0

            ' An enemy slot becomes live only when another part of the program sets this back to a
            ' non-zero value.
            ch_Teki1_1_Active(i1) = 0

            ' Every index from 0 through ch_Teki1_1_MAX inclusive is written, so each enemy array
            ' needs ch_Teki1_1_MAX + 1 elements. If MAX is 19, that is 20 slots.
            ch_Teki1_1_Mrt1_1(i1) = 0
            ch_Teki1_1_Mr1_1(i1) = 0

            ch_Teki1_1_Drt1_1(i1) = 0
            ch_Teki1_1_Dr1_1(i1) = 0

            ch_Teki1_1_Drt1_1(i1) = 0
            ch_Teki1_1_Dr1_1(i1) = 0

            ' The three Rt/Rot pairs, suffixes 1_1, 1_2 and 1_3, are each cleared as a pair.
            ch_Teki1_1_Rt1_1(i1) = 0
            ch_Teki1_1_Rot1_1(i1) = 0

            ch_Teki1_1_Rt1_2(i1) = 0
            ch_Teki1_1_Rot1_2(i1) = 0

            ch_Teki1_1_Rt1_3(i1) = 0
            ch_Teki1_1_Rot1_3(i1) = 0

            ' Sxyt1_1 and the four Sx/Sy fields are cleared per slot, matching what Back0_1
            ' receives above.
            ch_Teki1_1_Sxyt1_1(i1) = 0

            ch_Teki1_1_Sx1_1(i1) = 0
            ch_Teki1_1_Sx1_2(i1) = 0

            ch_Teki1_1_Sy1_1(i1) = 0
            ch_Teki1_1_Sy1_2(i1) = 0
            ' The Bkf counter pair per enemy is cleared here. The trail entries it goes with are
            ' reset in the next loop.
            ch_Teki1_1_BkfCt1_1(i1) = 0
            ch_Teki1_1_BkfCnt1_1(i1) = 0

        Next
        '---------------------------------

        For i1 = 0 To ch_Teki1_1_MAX
            ' Eight trail entries per enemy, indices 0 to 7. They use the same start position and
            ' inactive flag as their owner enemy.
            For i2 = 0 To 7
                ' The trail table is (ch_Teki1_1_MAX + 1) × 8. If MAX is 19, each trail array has
                ' 20 × 8 = 160 entries cleared.
                ch_Teki1_1_Bkf1_1_Px(i1, i2) = 2550
                ' The Y uses the enemy's 30-high centring: with ScreenHeight at 720, (720 - 30) /
                ' 2 = 345.
                ch_Teki1_1_Bkf1_1_Py(i1, i2) = (ScreenHeight - 30) / 2
                ch_Teki1_1_Bkf1_1_Dx(i1, i2) = 0
                ch_Teki1_1_Bkf1_1_Dy(i1, i2) = 0
                ' Each trail entry is left inactive regardless of its owner slot, since every
                ' owner was also set to Active 0 in the loop above.
                ch_Teki1_1_Bkf1_1_Active(i1, i2) = 0
            Next
        Next
        '-------------------------

        '---------------------------------
        '敵機の追加

        InitTeki1_1_M_Val1_1_0()

        '------------------------------
        InitTeki1_1_E55_B_Laser1_1()
        ' The three E55 laser resets run in the order 1, 2, 3 on every call. This differs from the
        ' player laser resets, which sit inside the condition above.
        InitTeki1_1_E55_B_Laser1_2()
        InitTeki1_1_E55_B_Laser1_3()

        ' The nine E_Val routines are called in index order, 0 to 8.
        InitTeki1_1_E_Val1_1_0()
        ' These calls come before the Val36 loop below. Whatever they write to the Val36 arrays is
        ' overwritten by that loop.
        InitTeki1_1_E_Val1_1_1()
        InitTeki1_1_E_Val1_1_2()
        InitTeki1_1_E_Val1_1_3()
        InitTeki1_1_E_Val1_1_4()
        InitTeki1_1_E_Val1_1_5()
        InitTeki1_1_E_Val1_1_6()
        InitTeki1_1_E_Val1_1_7()
        InitTeki1_1_E_Val1_1_8()

        '------------------------------

        For i1 = 0 To ch_Teki1_1_MAX

            ' All eleven Val36 families share this one inner loop. Each must have a second
            ' dimension of at least 36 and a first dimension of at least ch_Teki1_1_MAX.
            For i2 = 0 To 36
                ' Each enemy slot has 37 entries, 0 to 36, per Val36 set. If MAX is 19, each array
                ' is written at 20 × 37 = 740 positions. X and Y use the same parking values as
                ' the player sets.
                ch_Teki1_1_Val36_1_1_1_x(i1, i2) = -2550
                ch_Teki1_1_Val36_1_1_1_y(i1, i2) = -3550
                ch_Teki1_1_Val36_1_1_1_dx(i1, i2) = 0
                ch_Teki1_1_Val36_1_1_1_dy(i1, i2) = 0
                ' Here acnt is cleared only for the _1_1_1, _1_2_1, e and B_1_1_1 sets. The other
                ' sets get position, speed and flag only.
                ch_Teki1_1_Val36_1_1_1_acnt(i1, i2) = 0
                ch_Teki1_1_Val36_1_1_1_active(i1, i2) = 0

                ' The _1_1_2 to _1_1_4 sets are cleared with position, speed and Active only. Any
                ' acnt field they hold is left as it was.
                ch_Teki1_1_Val36_1_1_2_x(i1, i2) = -2550
                ch_Teki1_1_Val36_1_1_2_y(i1, i2) = -3550
                ch_Teki1_1_Val36_1_1_2_dx(i1, i2) = 0
                ch_Teki1_1_Val36_1_1_2_dy(i1, i2) = 0
                ch_Teki1_1_Val36_1_1_2_active(i1, i2) = 0

                ch_Teki1_1_Val36_1_1_3_x(i1, i2) = -2550
                ch_Teki1_1_Val36_1_1_3_y(i1, i2) = -3550
                ch_Teki1_1_Val36_1_1_3_dx(i1, i2) = 0
                ch_Teki1_1_Val36_1_1_3_dy(i1, i2) = 0
                ch_Teki1_1_Val36_1_1_3_active(i1, i2) = 0

                ch_Teki1_1_Val36_1_1_4_x(i1, i2) = -2550
                ch_Teki1_1_Val36_1_1_4_y(i1, i2) = -3550
                ch_Teki1_1_Val36_1_1_4_dx(i1, i2) = 0
                ch_Teki1_1_Val36_1_1_4_dy(i1, i2) = 0
                ch_Teki1_1_Val36_1_1_4_active(i1, i2) = 0

                '-------------------

                ch_Teki1_1_Val36_1_2_1_x(i1, i2) = -2550
                ch_Teki1_1_Val36_1_2_1_y(i1, i2) = -3550
                ch_Teki1_1_Val36_1_2_1_dx(i1, i2) = 0
                ch_Teki1_1_Val36_1_2_1_dy(i1, i2) = 0
                ch_Teki1_1_Val36_1_2_1_acnt(i1, i2) = 0
                ch_Teki1_1_Val36_1_2_1_active(i1, i2) = 0

                ch_Teki1_1_Val36_1_2_2_x(i1, i2) = -2550
                ch_Teki1_1_Val36_1_2_2_y(i1, i2) = -3550
                ch_Teki1_1_Val36_1_2_2_dx(i1, i2) = 0
                ch_Teki1_1_Val36_1_2_2_dy(i1, i2) = 0
                ch_Teki1_1_Val36_1_2_2_active(i1, i2) = 0

                ch_Teki1_1_Val36_1_2_3_x(i1, i2) = -2550
                ch_Teki1_1_Val36_1_2_3_y(i1, i2) = -3550
                ch_Teki1_1_Val36_1_2_3_dx(i1, i2) = 0
                ch_Teki1_1_Val36_1_2_3_dy(i1, i2) = 0
                ch_Teki1_1_Val36_1_2_3_active(i1, i2) = 0

                ch_Teki1_1_Val36_1_2_4_x(i1, i2) = -2550
                ch_Teki1_1_Val36_1_2_4_y(i1, i2) = -3550
                ch_Teki1_1_Val36_1_2_4_dx(i1, i2) = 0
                ch_Teki1_1_Val36_1_2_4_dy(i1, i2) = 0
                ch_Teki1_1_Val36_1_2_4_active(i1, i2) = 0

                '-------------------

                ch_Teki1_1_Val36e_1_1_x(i1, i2) = -2550
                ch_Teki1_1_Val36e_1_1_y(i1, i2) = -3550
                ch_Teki1_1_Val36e_1_1_dx(i1, i2) = 0
                ch_Teki1_1_Val36e_1_1_dy(i1, i2) = 0
                ch_Teki1_1_Val36e_1_1_acnt(i1, i2) = 0
                ch_Teki1_1_Val36e_1_1_active(i1, i2) = 0

                '-------------------

                ch_Teki1_1_Val36_B_1_1_1_x(i1, i2) = -2550
                ch_Teki1_1_Val36_B_1_1_1_y(i1, i2) = -3550
                ch_Teki1_1_Val36_B_1_1_1_dx(i1, i2) = 0
                ch_Teki1_1_Val36_B_1_1_1_dy(i1, i2) = 0
                ch_Teki1_1_Val36_B_1_1_1_acnt(i1, i2) = 0
                ch_Teki1_1_Val36_B_1_1_1_active(i1, i2) = 0

                ch_Teki1_1_Val36_B_1_2_1_x(i1, i2) = -2550
                ch_Teki1_1_Val36_B_1_2_1_y(i1, i2) = -3550
                ch_Teki1_1_Val36_B_1_2_1_dx(i1, i2) = 0
                ch_Teki1_1_Val36_B_1_2_1_dy(i1, i2) = 0
                ch_Teki1_1_Val36_B_1_2_1_active(i1, i2) = 0

            Next

            '-------------------

            ch_Teki1_1_Val36_1_1_1_cnt(i1) = 0
            ch_Teki1_1_Val36_1_1_2_cnt(i1) = 0
            ch_Teki1_1_Val36_1_1_3_cnt(i1) = 0
            ch_Teki1_1_Val36_1_1_4_cnt(i1) = 0

            ch_Teki1_1_Val36_1_2_1_cnt(i1) = 0
            ch_Teki1_1_Val36_1_2_2_cnt(i1) = 0
            ch_Teki1_1_Val36_1_2_3_cnt(i1) = 0
            ch_Teki1_1_Val36_1_2_4_cnt(i1) = 0

            '-------------------

            ch_Teki1_1_Val36e_1_1_cnt(i1) = 0

            '-------------------

            ch_Teki1_1_Val36_B_1_1_1_cnt(i1) = 0
            ch_Teki1_1_Val36_B_1_2_1_cnt(i1) = 0

        Next

        ' The enemy L_Val routines run after the enemy bullet arrays are cleared, in index order 0
        ' to 8.
        InitTeki1_1_L_Val1_8_b_1_1_0()
        ' These calls come after the Val36 arrays and their cnt values have been cleared, so they
        ' run against a fully reset enemy bullet state.
        InitTeki1_1_L_Val1_8_b_1_1_1()
        InitTeki1_1_L_Val1_8_b_1_1_2()
        InitTeki1_1_L_Val1_8_b_1_1_3()
        InitTeki1_1_L_Val1_8_b_1_1_4()
        InitTeki1_1_L_Val1_8_b_1_1_5()
        InitTeki1_1_L_Val1_8_b_1_1_6()
        InitTeki1_1_L_Val1_8_b_1_1_7()
        InitTeki1_1_L_Val1_8_b_1_1_8()

        '========================================================================================
        '========================================================================================
        If m_GameTime = 2 Then

            '-------------------------------------------------

            For ch As Integer = 0 To ch_Teki1_1_MAX
                ' One item slot per enemy, cnt 0 only. The range 0 To 0 keeps the same two-index
                ' shape as the coin table below.
                For cnt As Integer = 0 To 0
                    ' Items are parked at X -5550 and Y +5550, with both Active flags cleared.
                    ch_Item1_1_x(ch, cnt) = -5550
                    ' Items are parked at Y +5550, the opposite sign to their X and to the Y used
                    ' for player shots.
                    ch_Item1_1_y(ch, cnt) = 5550
                    ch_Item1_1_dx(ch, cnt) = 0
                    ch_Item1_1_dy(ch, cnt) = 0
                    ' cnt1_1 and cn1_1 are two separate per-item counters, both started at 0.
                    ch_Item1_1_cnt1_1(ch, cnt) = 0
                    ch_Item1_1_cn1_1(ch, cnt) = 0
                    ch_Item1_1_Active(ch, cnt) = 0
                    ' Active and Active2 are two separate flags, and both must be zero for a slot
                    ' to count as fully reset.
                    ch_Item1_1_Active2(ch, cnt) = 0
                Next
            Next

            ' This block tests only m_GameTime, so items and coins are cleared for every value of
            ' m_Back_No. ch and cnt are declared in each For statement, so they are local to their
            ' loops and do not touch i1 or i2. The coin table is (ch_Teki1_1_MAX + 1) × 8: 160
            ' slots if MAX is 19.
            For ch As Integer = 0 To ch_Teki1_1_MAX
                ' Up to eight coins per enemy, indices 0 to 7, parked like the items.
                For cnt As Integer = 0 To 7
                    ch_CoinItem1_1_x(ch, cnt) = -5550
                    ' Coins use the same parking values as items: X -5550 and Y +5550.
                    ch_CoinItem1_1_y(ch, cnt) = 5550
                    ch_CoinItem1_1_dx(ch, cnt) = 0
                    ch_CoinItem1_1_dy(ch, cnt) = 0
                    ch_CoinItem1_1_cnt1_1(ch, cnt) = 0
                    ch_CoinItem1_1_cn1_1(ch, cnt) = 0
                    ch_CoinItem1_1_Active(ch, cnt) = 0
                    ' Like items, each coin clears both Active and Active2, so a coin counts as
                    ' fully reset only after both are 0.
                    ch_CoinItem1_1_Active2(ch, cnt) = 0
                Next
            Next

            '-------------------------------------------------
            '========================================================================================
            '========================================================================================

        End If

    End Sub

End Class
