Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the whole scene, back to front, onto one ScreenWidth x ScreenHeight bitmap and shows it in
    ''' picOnScreen1, whose StretchImage mode scales it to the box size that the click handler
    ''' sets. The sprite boxes filled by Form1_Load stay hidden and only lend their images. Each
    ''' sprite is drawn with its top-left corner at its Px, Py (x, y).
    ''' Explosions are advanced here: an enemy whose BonBon is 1 counts BonBon_Cnt up by one a
    ''' frame, two frames a picture, through 18 (item drop) and 20 (coin drop); on the frame after
    ''' 20 it is parked as MoveTeki1_1 parks it and the score rises. Missiles explode the same way
    ''' without score, and the ship's explosion plays over the ship, which carries on after it.
    ''' The lasers' acnt, the beam length that their hit tests read, grows here too.
    ''' </summary>
    Private Sub DisplayImage()
        ' A fresh ScreenWidth x ScreenHeight bitmap is built every frame, and the one it replaces
        ' is disposed once the swap into picOnScreen1 is done at the end.
        Dim bmp As New Bitmap(ScreenWidth, ScreenHeight)
        ' This Graphics only draws into bmp and is disposed before bmp is shown, so every drawing
        ' call must come before that.
        Dim g As Graphics = Graphics.FromImage(bmp)
        Dim i, j As Integer
        Dim pic As PictureBox
        ' The ten explosion pictures, indexed by (count - 1) \ 2: counts 1 and 2 show bon(0), and
        ' counts 19 and 20 show bon(9), so each picture stays up for two frames.
        Dim bon() As PictureBox = {picBakuhatu1_1, picBakuhatu1_2, picBakuhatu1_3, picBakuhatu1_4, picBakuhatu1_5,
                                   picBakuhatu1_6, picBakuhatu1_7, picBakuhatu1_8, picBakuhatu1_9, picBakuhatu1_10}

        '背景 (the middle layer changes with the stage: Back2_1yw in picBack1_3, Back3_1yw in picBack1_4)
        pic = picBack1_1
        ' Any m_Back_No other than 2 or 3, 1 included, keeps picBack1_1 as the middle layer.
        If m_Back_No = 2 Then pic = picBack1_3
        If m_Back_No = 3 Then pic = picBack1_4
        ' Layers go from farthest to nearest, each painting over the last; DisplayImage_Layer
        ' draws every one twice so that its horizontal wrap leaves no gap.
        Call DisplayImage_Layer(g, picBack1_0, ch_Back1_0_Px, ch_Back1_0_Py)
        ' The offset is added to layer 0's own Px and Py, so this object scrolls with that layer
        ' rather than with the screen.
        Call DisplayImage_Layer(g, picBack1_0_Ob1_1, ch_Back1_0_Px + 600, ch_Back1_0_Py + 150)
        Call DisplayImage_Layer(g, pic, ch_Back1_1_Px, ch_Back1_1_Py)
        ' Offsetting by ScreenHeight - 260 keeps the object at the same height above the bottom
        ' edge for any ScreenHeight.
        Call DisplayImage_Layer(g, picBack1_1_Ob1_1, ch_Back1_1_Px + 200, ch_Back1_1_Py + ScreenHeight - 260)
        Call DisplayImage_Layer(g, picBack1_2, ch_Back1_2_Px, ch_Back1_2_Py)
        ' The patterns tile the top and bottom edges of the nearest layer, alternating 1 and 2.
        For i = 0 To ScreenWidth - 1 Step picBack1_2_Ptn1_1.Image.Width
            ' Because i steps by one tile width, i \ width is the tile number; with 64 px tiles, i
            ' = 0 is tile 0 (pattern 1), i = 64 is tile 1 (pattern 2), and i = 128 is pattern 1
            ' again.
            If (i \ picBack1_2_Ptn1_1.Image.Width) Mod 2 = 0 Then
                Call DisplayImage_Layer(g, picBack1_2_Ptn1_1, ch_Back1_2_Px + i, ch_Back1_2_Py)
                ' Taking the tile's own height off ScreenHeight puts the bottom tile flush with
                ' the bottom edge; going through DisplayImage_Layer also repeats each tile one
                ' screen width further right, as the layer itself is repeated.
                Call DisplayImage_Layer(g, picBack1_2_Ptn2_1, ch_Back1_2_Px + i, ch_Back1_2_Py + ScreenHeight - picBack1_2_Ptn2_1.Image.Height)
            Else
                Call DisplayImage_Layer(g, picBack1_2_Ptn1_2, ch_Back1_2_Px + i, ch_Back1_2_Py)
                Call DisplayImage_Layer(g, picBack1_2_Ptn2_2, ch_Back1_2_Px + i, ch_Back1_2_Py + ScreenHeight - picBack1_2_Ptn2_2.Image.Height)
            End If
        Next

        '発進ブースター
        If ch_Jiki1_1_Bk1_1_Active = 1 Then
            ' Drawn before the enemies and everything after them, so the booster always sits under
            ' the other sprites.
            Call DisplayImage_Put(g, picJiki1_1_Bk1_1, ch_Jiki1_1_Bk1_1_Px, ch_Jiki1_1_Bk1_1_Py)
        End If

        '敵 (the size pulse Sx/Sy only moves in 2D mode) and the backfire pieces from its rear
        For i = 0 To ch_Teki1_1_MAX
            ' The same picture decides the backfire anchor and, in the explosion block, where the
            ' explosion is centred.
            pic = DisplayImage_TekiPic(i)
            ' MoveTeki1_1_Bkf1_1 is called from drawing, for every slot whether active or not,
            ' with the sprite's rear point: its right edge and vertical middle.
            Call MoveTeki1_1_Bkf1_1(i, ch_Teki1_1_Px(i) + pic.Image.Width, ch_Teki1_1_Py(i) + pic.Image.Height \ 2)
            For j = 0 To ch_Teki1_1_Bkf1_1_MAX
                If ch_Teki1_1_Bkf1_1_Active(i, j) = 1 Then
                    ' Backfire pieces reuse the last explosion picture, scaled down to 8 x 8.
                    Call DisplayImage_Put(g, picBakuhatu1_10, ch_Teki1_1_Bkf1_1_Px(i, j), ch_Teki1_1_Bkf1_1_Py(i, j), 8, 8)
                End If
            Next
            ' An exploding enemy is left out here, because the explosion block draws its explosion
            ' in its place.
            If ch_Teki1_1_Active(i) = 1 And ch_Teki1_1_BonBon(i) = 0 Then
                ' The size offset is a difference of two counters: for example Sx1_1 = 6 and Sx1_2
                ' = 2 draw the sprite 4 px wider and 2 px further left, so its centre holds.
                Call DisplayImage_Size(g, pic, ch_Teki1_1_Px(i), ch_Teki1_1_Py(i),
                                       ch_Teki1_1_Sx1_1(i) - ch_Teki1_1_Sx1_2(i), ch_Teki1_1_Sy1_1(i) - ch_Teki1_1_Sy1_2(i))
            End If
        Next

        '敵の弾
        Call DisplayImage_Val(g, picE_Val1_1, ch_Teki1_1_E_Val1_1_0_x, ch_Teki1_1_E_Val1_1_0_y, ch_Teki1_1_E_Val1_1_0_active)
        ' These nine families all use picE_Val1_1 and differ only in their tables; each is drawn
        ' whole every frame, and entries whose active flag is not 1 are skipped.
        Call DisplayImage_Val(g, picE_Val1_1, ch_Teki1_1_E_Val1_1_1_x, ch_Teki1_1_E_Val1_1_1_y, ch_Teki1_1_E_Val1_1_1_active)
        Call DisplayImage_Val(g, picE_Val1_1, ch_Teki1_1_E_Val1_1_2_x, ch_Teki1_1_E_Val1_1_2_y, ch_Teki1_1_E_Val1_1_2_active)
        Call DisplayImage_Val(g, picE_Val1_1, ch_Teki1_1_E_Val1_1_3_x, ch_Teki1_1_E_Val1_1_3_y, ch_Teki1_1_E_Val1_1_3_active)
        Call DisplayImage_Val(g, picE_Val1_1, ch_Teki1_1_E_Val1_1_4_x, ch_Teki1_1_E_Val1_1_4_y, ch_Teki1_1_E_Val1_1_4_active)
        Call DisplayImage_Val(g, picE_Val1_1, ch_Teki1_1_E_Val1_1_5_x, ch_Teki1_1_E_Val1_1_5_y, ch_Teki1_1_E_Val1_1_5_active)
        Call DisplayImage_Val(g, picE_Val1_1, ch_Teki1_1_E_Val1_1_6_x, ch_Teki1_1_E_Val1_1_6_y, ch_Teki1_1_E_Val1_1_6_active)
        Call DisplayImage_Val(g, picE_Val1_1, ch_Teki1_1_E_Val1_1_7_x, ch_Teki1_1_E_Val1_1_7_y, ch_Teki1_1_E_Val1_1_7_active)
        Call DisplayImage_Val(g, picE_Val1_1, ch_Teki1_1_E_Val1_1_8_x, ch_Teki1_1_E_Val1_1_8_y, ch_Teki1_1_E_Val1_1_8_active)

        Call DisplayImage_Val(g, picTzak_Op1_1, ch_Teki1_1_Val36_1_1_1_x, ch_Teki1_1_Val36_1_1_1_y, ch_Teki1_1_Val36_1_1_1_active)
        Call DisplayImage_Val(g, picTzak_Op1_2, ch_Teki1_1_Val36_1_1_2_x, ch_Teki1_1_Val36_1_1_2_y, ch_Teki1_1_Val36_1_1_2_active)
        Call DisplayImage_Val(g, picTzak_Op1_3, ch_Teki1_1_Val36_1_1_3_x, ch_Teki1_1_Val36_1_1_3_y, ch_Teki1_1_Val36_1_1_3_active)
        Call DisplayImage_Val(g, picTzak_Op1_4, ch_Teki1_1_Val36_1_1_4_x, ch_Teki1_1_Val36_1_1_4_y, ch_Teki1_1_Val36_1_1_4_active)
        Call DisplayImage_Val(g, picTzak_Zero1_1, ch_Teki1_1_Val36_1_2_1_x, ch_Teki1_1_Val36_1_2_1_y, ch_Teki1_1_Val36_1_2_1_active)
        Call DisplayImage_Val(g, picTzak_Zero1_2, ch_Teki1_1_Val36_1_2_2_x, ch_Teki1_1_Val36_1_2_2_y, ch_Teki1_1_Val36_1_2_2_active)
        Call DisplayImage_Val(g, picTzak_Zero1_3, ch_Teki1_1_Val36_1_2_3_x, ch_Teki1_1_Val36_1_2_3_y, ch_Teki1_1_Val36_1_2_3_active)
        Call DisplayImage_Val(g, picTzak_Zero1_3, ch_Teki1_1_Val36_1_2_4_x, ch_Teki1_1_Val36_1_2_4_y, ch_Teki1_1_Val36_1_2_4_active)
        Call DisplayImage_Val(g, picE_Val1_1, ch_Teki1_1_Val36e_1_1_x, ch_Teki1_1_Val36e_1_1_y, ch_Teki1_1_Val36e_1_1_active)
        Call DisplayImage_Val(g, picV36_B_1_1, ch_Teki1_1_Val36_B_1_1_1_x, ch_Teki1_1_Val36_B_1_1_1_y, ch_Teki1_1_Val36_B_1_1_1_active)
        ' Parked fan slots sit at x -2550 with active 0, so DisplayImage_Val skips them.
        Call DisplayImage_Val(g, picV36_B_1_2, ch_Teki1_1_Val36_B_1_2_1_x, ch_Teki1_1_Val36_B_1_2_1_y, ch_Teki1_1_Val36_B_1_2_1_active)

        ' Each of these volleys is a set of per-enemy slot tables; parked slots have active 0 and
        ' are not drawn.
        Call DisplayImage_Val(g, picL_Val1_8_b_1_1_0, ch_Teki1_1_L_Val1_8_b_1_1_0_x, ch_Teki1_1_L_Val1_8_b_1_1_0_y, ch_Teki1_1_L_Val1_8_b_1_1_0_active)
        Call DisplayImage_Val(g, picL_Val1_8_b_1_1_1, ch_Teki1_1_L_Val1_8_b_1_1_1_x, ch_Teki1_1_L_Val1_8_b_1_1_1_y, ch_Teki1_1_L_Val1_8_b_1_1_1_active)
        Call DisplayImage_Val(g, picL_Val1_8_b_1_1_2, ch_Teki1_1_L_Val1_8_b_1_1_2_x, ch_Teki1_1_L_Val1_8_b_1_1_2_y, ch_Teki1_1_L_Val1_8_b_1_1_2_active)
        Call DisplayImage_Val(g, picL_Val1_8_b_1_1_3, ch_Teki1_1_L_Val1_8_b_1_1_3_x, ch_Teki1_1_L_Val1_8_b_1_1_3_y, ch_Teki1_1_L_Val1_8_b_1_1_3_active)
        Call DisplayImage_Val(g, picL_Val1_8_b_1_1_4, ch_Teki1_1_L_Val1_8_b_1_1_4_x, ch_Teki1_1_L_Val1_8_b_1_1_4_y, ch_Teki1_1_L_Val1_8_b_1_1_4_active)
        Call DisplayImage_Val(g, picL_Val1_8_b_1_1_5, ch_Teki1_1_L_Val1_8_b_1_1_5_x, ch_Teki1_1_L_Val1_8_b_1_1_5_y, ch_Teki1_1_L_Val1_8_b_1_1_5_active)
        Call DisplayImage_Val(g, picL_Val1_8_b_1_1_6, ch_Teki1_1_L_Val1_8_b_1_1_6_x, ch_Teki1_1_L_Val1_8_b_1_1_6_y, ch_Teki1_1_L_Val1_8_b_1_1_6_active)
        Call DisplayImage_Val(g, picL_Val1_8_b_1_1_7, ch_Teki1_1_L_Val1_8_b_1_1_7_x, ch_Teki1_1_L_Val1_8_b_1_1_7_y, ch_Teki1_1_L_Val1_8_b_1_1_7_active)
        Call DisplayImage_Val(g, picL_Val1_8_b_1_1_8, ch_Teki1_1_L_Val1_8_b_1_1_8_x, ch_Teki1_1_L_Val1_8_b_1_1_8_y, ch_Teki1_1_L_Val1_8_b_1_1_8_active)

        'ミサイル (an exploding missile shows its explosion instead, below)
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_M_Val1_1_0_MAX
                ' A missile whose bonbon flag is set is hidden here, and its explosion is drawn in
                ' the explosion block instead.
                If ch_Teki1_1_M_Val1_1_0_active(i, j) = 1 And ch_Teki1_1_M_Val1_1_0_bonbon(i, j) = 0 Then
                    Call DisplayImage_Put(g, picZak52_M1_1_0, ch_Teki1_1_M_Val1_1_0_x(i, j), ch_Teki1_1_M_Val1_1_0_y(i, j))
                End If
            Next
        Next

        'ボスのレーザー: each beam grows 40 a frame leftwards until Px - acnt reaches the screen's
        ' left edge, and is drawn from there to the boss's front, 215 right of its Px.
        If ch_Teki1_1_E55_B_Laser1_1_Active = 1 Then
            ' acnt grows by 40 each frame and is capped at Px, so the beam stops at the left edge:
            ' with Px 300 and acnt 280, Min(320, 300) gives 300, and the beam then starts at x 0.
            ' A negative Px caps it at 0.
            ch_Teki1_1_E55_B_Laser1_1_acnt = Math.Min(ch_Teki1_1_E55_B_Laser1_1_acnt + 40, Math.Max(0, ch_Teki1_1_E55_B_Laser1_1_Px))
            ' Starting at Px - acnt with width acnt + 215 keeps the right end fixed at Px + 215;
            ' with Px 300 and acnt 300, the beam runs from 0 to 515.
            Call DisplayImage_Put(g, picB_Laser1_4, ch_Teki1_1_E55_B_Laser1_1_Px - ch_Teki1_1_E55_B_Laser1_1_acnt, ch_Teki1_1_E55_B_Laser1_1_Py, ch_Teki1_1_E55_B_Laser1_1_acnt + 215)
        End If
        If ch_Teki1_1_E55_B_Laser1_2_Active = 1 Then
            ' Same growth and cap as the first beam, using this beam's own Px.
            ch_Teki1_1_E55_B_Laser1_2_acnt = Math.Min(ch_Teki1_1_E55_B_Laser1_2_acnt + 40, Math.Max(0, ch_Teki1_1_E55_B_Laser1_2_Px))
            Call DisplayImage_Put(g, picB_Laser1_5, ch_Teki1_1_E55_B_Laser1_2_Px - ch_Teki1_1_E55_B_Laser1_2_acnt, ch_Teki1_1_E55_B_Laser1_2_Py, ch_Teki1_1_E55_B_Laser1_2_acnt + 215)
        End If
        If ch_Teki1_1_E55_B_Laser1_3_Active = 1 Then
            ' Same growth and cap as the first beam, using this beam's own Px.
            ch_Teki1_1_E55_B_Laser1_3_acnt = Math.Min(ch_Teki1_1_E55_B_Laser1_3_acnt + 40, Math.Max(0, ch_Teki1_1_E55_B_Laser1_3_Px))
            Call DisplayImage_Put(g, picB_Laser1_6, ch_Teki1_1_E55_B_Laser1_3_Px - ch_Teki1_1_E55_B_Laser1_3_acnt, ch_Teki1_1_E55_B_Laser1_3_Py, ch_Teki1_1_E55_B_Laser1_3_acnt + 215)
        End If

        '自機 (Up and Down change its size) and the two pods
        If ch_Jiki1_1_Active = 1 Then
            pic = picJiki1_1
            ' Any m_Jiki_No other than 2 keeps picJiki1_1.
            If m_Jiki_No = 2 Then pic = picJiki1_2
            ' Same centred size offset as the enemies, taken from the ship's own pair of counters.
            Call DisplayImage_Size(g, pic, ch_Jiki1_1_Px, ch_Jiki1_1_Py,
                                   ch_Jiki1_1_Sx1_1 - ch_Jiki1_1_Sx1_2, ch_Jiki1_1_Sy1_1 - ch_Jiki1_1_Sy1_2)
        End If
        ' The pods are drawn according to their own flags, so one can show while the ship itself
        ' is not active.
        If ch_Jiki1_1_Op1_1_Active(0) = 1 Then
            Call DisplayImage_Put(g, picJiki1_1_Op1_1, ch_Jiki1_1_Op1_1_Px(0), ch_Jiki1_1_Op1_1_Py(0))
        End If
        If ch_Jiki1_1_Op1_1_Active(1) = 1 Then
            Call DisplayImage_Put(g, picJiki1_2_Op1_1, ch_Jiki1_1_Op1_1_Px(1), ch_Jiki1_1_Op1_1_Py(1))
        End If

        '自機のショット
        Call DisplayImage_Val(g, DisplayImage_ShotPic(ch_Jiki1_1_Shot1_1_No), ch_Jiki1_1_Shot1_1_Px, ch_Jiki1_1_Shot1_1_Py, ch_Jiki1_1_Shot1_1_Active)
        ' Each shot looks up its picture from its own No through DisplayImage_ShotPic, so the main
        ' shot and the two pod shots can show different sprites.
        Call DisplayImage_Val(g, DisplayImage_ShotPic(ch_Jiki1_1_Op1_0_Shot1_1_No), ch_Jiki1_1_Op1_0_Shot1_1_Px, ch_Jiki1_1_Op1_0_Shot1_1_Py, ch_Jiki1_1_Op1_0_Shot1_1_Active)
        Call DisplayImage_Val(g, DisplayImage_ShotPic(ch_Jiki1_1_OP1_1_Shot1_1_No), ch_Jiki1_1_OP1_1_Shot1_1_Px, ch_Jiki1_1_OP1_1_Shot1_1_Py, ch_Jiki1_1_OP1_1_Shot1_1_Active)

        ' The lasers grow 40 a frame, the main shot's speed, from Px until Px + acnt reaches the
        ' screen's right edge, and are drawn over that span.
        If ch_Jiki1_1_J_Laser1_1_Active = 1 Then
            ' The cap is ScreenWidth - Px, so the beam ends at the right edge: if that gap is 100,
            ' acnt goes 40, 80, 100 and stays there. The cap is worked out again every frame, so
            ' moving Px right shortens the beam at once, and a Px past the edge makes acnt 0.
            ch_Jiki1_1_J_Laser1_1_acnt = Math.Min(ch_Jiki1_1_J_Laser1_1_acnt + 40, Math.Max(0, ScreenWidth - ch_Jiki1_1_J_Laser1_1_Px))
            Call DisplayImage_Put(g, picJ_Laser1_4, ch_Jiki1_1_J_Laser1_1_Px, ch_Jiki1_1_J_Laser1_1_Py, ch_Jiki1_1_J_Laser1_1_acnt)
        End If
        If ch_Jiki1_1_Op1_1_0_J_Laser1_1_Active = 1 Then
            ' Same growth and cap as the ship's laser, measured from this pod's laser Px.
            ch_Jiki1_1_Op1_1_0_J_Laser1_1_acnt = Math.Min(ch_Jiki1_1_Op1_1_0_J_Laser1_1_acnt + 40, Math.Max(0, ScreenWidth - ch_Jiki1_1_Op1_1_0_J_Laser1_1_Px))
            Call DisplayImage_Put(g, picJ_Laser1_4, ch_Jiki1_1_Op1_1_0_J_Laser1_1_Px, ch_Jiki1_1_Op1_1_0_J_Laser1_1_Py, ch_Jiki1_1_Op1_1_0_J_Laser1_1_acnt)
        End If
        If ch_Jiki1_1_Op1_1_1_J_Laser1_1_Active = 1 Then
            ' Same growth and cap as the ship's laser, measured from this pod's laser Px.
            ch_Jiki1_1_Op1_1_1_J_Laser1_1_acnt = Math.Min(ch_Jiki1_1_Op1_1_1_J_Laser1_1_acnt + 40, Math.Max(0, ScreenWidth - ch_Jiki1_1_Op1_1_1_J_Laser1_1_Px))
            Call DisplayImage_Put(g, picJ_Laser1_4, ch_Jiki1_1_Op1_1_1_J_Laser1_1_Px, ch_Jiki1_1_Op1_1_1_J_Laser1_1_Py, ch_Jiki1_1_Op1_1_1_J_Laser1_1_acnt)
        End If

        Call DisplayImage_Val(g, picMyshot1yg, ch_Jiki1_1_Val36e_1_1_x, ch_Jiki1_1_Val36e_1_1_y, ch_Jiki1_1_Val36e_1_1_active)
        Call DisplayImage_Val(g, picMyshot1ygb, ch_Jiki1_1_Val9n_1_1_x, ch_Jiki1_1_Val9n_1_1_y, ch_Jiki1_1_Val9n_1_1_active)
        ' Families paired as _0 and _1 share one picture; Val1nt is the one exception, with four
        ' tables that alternate between two pictures.
        Call DisplayImage_Val(g, picMyshot1ygy, ch_Jiki1_1_Op1_1_Val5n_1_1_0_x, ch_Jiki1_1_Op1_1_Val5n_1_1_0_y, ch_Jiki1_1_Op1_1_Val5n_1_1_0_active)
        Call DisplayImage_Val(g, picMyshot1ygy, ch_Jiki1_1_Op1_1_Val5n_1_1_1_x, ch_Jiki1_1_Op1_1_Val5n_1_1_1_y, ch_Jiki1_1_Op1_1_Val5n_1_1_1_active)
        Call DisplayImage_Val(g, picMyshot1ygg, ch_Jiki1_1_Op1_1_Val5nh_1_1_0_x, ch_Jiki1_1_Op1_1_Val5nh_1_1_0_y, ch_Jiki1_1_Op1_1_Val5nh_1_1_0_active)
        Call DisplayImage_Val(g, picMyshot1ygg, ch_Jiki1_1_Op1_1_Val5nh_1_1_1_x, ch_Jiki1_1_Op1_1_Val5nh_1_1_1_y, ch_Jiki1_1_Op1_1_Val5nh_1_1_1_active)
        Call DisplayImage_Val(g, picMyshot1yg_k1_1, ch_Jiki1_1_Op1_1_Val5nt_1_1_0_x, ch_Jiki1_1_Op1_1_Val5nt_1_1_0_y, ch_Jiki1_1_Op1_1_Val5nt_1_1_0_active)
        Call DisplayImage_Val(g, picMyshot1yg_k1_1, ch_Jiki1_1_Op1_1_Val5nt_1_1_1_x, ch_Jiki1_1_Op1_1_Val5nt_1_1_1_y, ch_Jiki1_1_Op1_1_Val5nt_1_1_1_active)
        Call DisplayImage_Val(g, picMyshot1yg_k1_2, ch_Jiki1_1_Op1_1_Val5nth_1_1_0_x, ch_Jiki1_1_Op1_1_Val5nth_1_1_0_y, ch_Jiki1_1_Op1_1_Val5nth_1_1_0_active)
        Call DisplayImage_Val(g, picMyshot1yg_k1_2, ch_Jiki1_1_Op1_1_Val5nth_1_1_1_x, ch_Jiki1_1_Op1_1_Val5nth_1_1_1_y, ch_Jiki1_1_Op1_1_Val5nth_1_1_1_active)
        ' Tables 0 and 2 use ygr_k1_1 and tables 1 and 3 use ygr_k1_2.
        Call DisplayImage_Val(g, picMyshot1ygr_k1_1, ch_Jiki1_1_Op1_1_Val1nt_1_1_0_x, ch_Jiki1_1_Op1_1_Val1nt_1_1_0_y, ch_Jiki1_1_Op1_1_Val1nt_1_1_0_active)
        Call DisplayImage_Val(g, picMyshot1ygr_k1_2, ch_Jiki1_1_Op1_1_Val1nt_1_1_1_x, ch_Jiki1_1_Op1_1_Val1nt_1_1_1_y, ch_Jiki1_1_Op1_1_Val1nt_1_1_1_active)
        Call DisplayImage_Val(g, picMyshot1ygr_k1_1, ch_Jiki1_1_Op1_1_Val1nt_1_1_2_x, ch_Jiki1_1_Op1_1_Val1nt_1_1_2_y, ch_Jiki1_1_Op1_1_Val1nt_1_1_2_active)
        Call DisplayImage_Val(g, picMyshot1ygr_k1_2, ch_Jiki1_1_Op1_1_Val1nt_1_1_3_x, ch_Jiki1_1_Op1_1_Val1nt_1_1_3_y, ch_Jiki1_1_Op1_1_Val1nt_1_1_3_active)
        Call DisplayImage_Val(g, picMyshot1ygb_k1_1, ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_x, ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_y, ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_active)
        Call DisplayImage_Val(g, picMyshot1ygb_k1_1, ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_x, ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_y, ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_active)
        Call DisplayImage_Val(g, picMyshot1ygb_k1_1, ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_x, ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_y, ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_active)
        Call DisplayImage_Val(g, picMyshot1ygb_k1_1, ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_x, ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_y, ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_active)
        Call DisplayImage_Val(g, picMyshot1ygy_k1_1, ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_x, ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_y, ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_active)
        Call DisplayImage_Val(g, picMyshot1ygy_k1_1, ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_x, ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_y, ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_active)
        Call DisplayImage_Val(g, picMyshot1ygy_k1_1, ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_x, ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_y, ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_active)
        Call DisplayImage_Val(g, picMyshot1ygy_k1_1, ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_x, ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_y, ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_active)
        Call DisplayImage_Val(g, picM_Val1_1, ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_x, ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_y, ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_active)
        Call DisplayImage_Val(g, picM_Val1_1, ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_x, ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_y, ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_active)
        Call DisplayImage_Val(g, picM_Val1_1, ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_x, ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_y, ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_active)
        Call DisplayImage_Val(g, picM_Val1_1, ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_x, ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_y, ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_active)
        Call DisplayImage_Val(g, picM_Val1_2, ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_x, ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_y, ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_active)
        Call DisplayImage_Val(g, picM_Val1_2, ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_x, ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_y, ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_active)
        Call DisplayImage_Val(g, picM_Val1_2, ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_x, ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_y, ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_active)
        Call DisplayImage_Val(g, picM_Val1_2, ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_x, ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_y, ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_active)
        Call DisplayImage_Val(g, picMyshot1ygg, ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_x, ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_y, ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_active)
        Call DisplayImage_Val(g, picMyshot1ygg, ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_x, ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_y, ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_active)
        Call DisplayImage_Val(g, picMyshot1ygg, ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_x, ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_y, ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_active)
        Call DisplayImage_Val(g, picMyshot1ygg, ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_x, ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_y, ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_active)

        'アイテム (Item1_2 and the bounce of cn1_1 during the pickup animation) and coins
        For i = 0 To ch_Teki1_1_MAX
            ' Each enemy has one item, in column 0; Active2 swaps in the second picture, and
            ' taking cn1_1 off y lifts the sprite, so a larger cn1_1 draws it higher.
            If ch_Item1_1_Active(i, 0) = 1 Then
                pic = picItem1_1
                If ch_Item1_1_Active2(i, 0) = 1 Then pic = picItem1_2
                Call DisplayImage_Put(g, pic, ch_Item1_1_x(i, 0), ch_Item1_1_y(i, 0) - ch_Item1_1_cn1_1(i, 0))
            End If
            For j = 0 To ch_CoinItem1_1_MAX
                ' Coins are lifted by their own cn1_1 in the same way as the item.
                If ch_CoinItem1_1_Active(i, j) = 1 Then
                    Call DisplayImage_Put(g, picCoin1_1, ch_CoinItem1_1_x(i, j), ch_CoinItem1_1_y(i, j) - ch_CoinItem1_1_cn1_1(i, j))
                End If
            Next
        Next

        '爆発
        For i = 0 To ch_Teki1_1_MAX
            ' Explosions are handled after every sprite has been drawn, so they always appear on
            ' top.
            If ch_Teki1_1_BonBon(i) = 1 Then
                ' The test comes before the increment: frames with counts 0 to 19 count up and
                ' draw pictures 0 to 9, and the frame that finds 20 parks the enemy without
                ' drawing, which makes 20 frames of explosion.
                If ch_Teki1_1_BonBon_Cnt(i) >= 20 Then
                    ' Parking puts the enemy at x 2550, mid-height, and clears Active, BonBon and
                    ' the count, so no explosion state carries over.
                    ch_Teki1_1_Px(i) = 2550
                    ch_Teki1_1_Py(i) = (ScreenHeight - 30) / 2
                    ch_Teki1_1_Active(i) = 0
                    ch_Teki1_1_BonBon(i) = 0
                    ch_Teki1_1_BonBon_Cnt(i) = 0
                    ' Because BonBon is cleared in the same step, the 100 points are added once
                    ' for each explosion.
                    m_Score = m_Score + 100
                Else
                    ch_Teki1_1_BonBon_Cnt(i) = ch_Teki1_1_BonBon_Cnt(i) + 1
                    ' The explosion is centred on the enemy's own sprite by half the difference in
                    ' sizes: a 64 px enemy and a 40 px explosion give an offset of 12. Every frame
                    ' is placed using picBakuhatu1_1's size.
                    pic = DisplayImage_TekiPic(i)
                    Call DisplayImage_Put(g, bon((ch_Teki1_1_BonBon_Cnt(i) - 1) \ 2),
                                          ch_Teki1_1_Px(i) + (pic.Image.Width - picBakuhatu1_1.Image.Width) \ 2,
                                          ch_Teki1_1_Py(i) + (pic.Image.Height - picBakuhatu1_1.Image.Height) \ 2)
                End If
            End If
            ' Each enemy's missiles are advanced inside that enemy's pass, with the same 20-frame
            ' count.
            For j = 0 To ch_Teki1_1_M_Val1_1_0_MAX
                If ch_Teki1_1_M_Val1_1_0_bonbon(i, j) = 1 Then
                    If ch_Teki1_1_M_Val1_1_0_bonbon_cnt(i, j) >= 20 Then
                        ' A spent missile is parked at ScreenWidth + 2550, off the right edge,
                        ' with its speed and flags cleared.
                        ch_Teki1_1_M_Val1_1_0_x(i, j) = ScreenWidth + 2550
                        ch_Teki1_1_M_Val1_1_0_y(i, j) = (ScreenHeight - 10) / 2
                        ch_Teki1_1_M_Val1_1_0_dx(i, j) = 0
                        ch_Teki1_1_M_Val1_1_0_dy(i, j) = 0
                        ch_Teki1_1_M_Val1_1_0_active(i, j) = 0
                        ch_Teki1_1_M_Val1_1_0_bonbon(i, j) = 0
                        ch_Teki1_1_M_Val1_1_0_bonbon_cnt(i, j) = 0
                    Else
                        ch_Teki1_1_M_Val1_1_0_bonbon_cnt(i, j) = ch_Teki1_1_M_Val1_1_0_bonbon_cnt(i, j) + 1
                        ' Missile explosions are placed at a fixed offset of -20, -26 from the
                        ' missile, not centred by size.
                        Call DisplayImage_Put(g, bon((ch_Teki1_1_M_Val1_1_0_bonbon_cnt(i, j) - 1) \ 2),
                                              ch_Teki1_1_M_Val1_1_0_x(i, j) - 20, ch_Teki1_1_M_Val1_1_0_y(i, j) - 26)
                    End If
                End If
            Next
        Next
        If ch_Jiki1_1_BonBon = 1 Then
            ' Unlike enemies, reaching 20 only clears the flag and count; Active and position are
            ' left alone, and a later hit test in the Move routines can set BonBon to 1 again.
            If ch_Jiki1_1_BonBon_Cnt >= 20 Then
                ch_Jiki1_1_BonBon = 0
                ch_Jiki1_1_BonBon_Cnt = 0
            Else
                ch_Jiki1_1_BonBon_Cnt = ch_Jiki1_1_BonBon_Cnt + 1
                ' The ship's explosion is drawn at a fixed offset of +8, -7 from the ship.
                Call DisplayImage_Put(g, bon((ch_Jiki1_1_BonBon_Cnt - 1) \ 2), ch_Jiki1_1_Px + 8, ch_Jiki1_1_Py - 7)
            End If
        End If

        'タイトル・発進・警告・クリア
        If m_Back_No = 1 And m_GameTime < 200 Then
            j = 40
            For Each pic In New PictureBox() {picTitle01, picTitle02, picTitle03, picTitle04, picTitle05, picTitle06, picTitle07}
                Call DisplayImage_Put(g, pic, (ScreenWidth - pic.Image.Width) \ 2, j)
                j = j + pic.Image.Height + 12
            Next
        End If
        If ch_Jiki1_1_Bk1_1_Active = 1 Then
            Call DisplayImage_Put(g, picStart1_1, (ScreenWidth - picStart1_1.Image.Width) \ 2, (ScreenHeight - picStart1_1.Image.Height) \ 2)
        End If
        ' The warning shows while the boss in slot 55 is active but still at or past the right
        ' edge.
        If ch_Teki1_1_Active(55) = 1 And ch_Teki1_1_Px(55) >= ScreenWidth Then
            Call DisplayImage_Put(g, picWarning1_1, (ScreenWidth - picWarning1_1.Image.Width) \ 2, (ScreenHeight - picWarning1_1.Image.Height) \ 2)
        End If
        ' Slot 55 can only be destroyed from 1970 on, so from then an inactive slot 55 means the
        ' boss of this stage is gone.
        If m_GameTime >= 1970 And ch_Teki1_1_Active(55) = 0 Then
            Call DisplayImage_Put(g, picClear1_1, (ScreenWidth - picClear1_1.Image.Width) \ 2, (ScreenHeight - picClear1_1.Image.Height) \ 2)
        End If

        'スコア
        Using f As New Font(FontFamily.GenericSansSerif, 14, FontStyle.Bold)
            ' The format pads to eight digits, so 1200 shows as 00001200; the hi-score starts at
            ' the middle of the screen.
            g.DrawString("SCORE " & m_Score.ToString("00000000"), f, Brushes.White, 16, 8)
            g.DrawString("HI-SCORE " & m_HiScore.ToString("00000000"), f, Brushes.White, ScreenWidth \ 2, 8)
        End Using

        g.Dispose()
        ' The old frame is kept long enough to swap in the new one and is disposed only
        ' afterwards; on the first frame there is nothing to dispose.
        Dim old As Image = picOnScreen1.Image
        picOnScreen1.Image = bmp
        If old IsNot Nothing Then old.Dispose()
    End Sub

    ''' <summary>
    ''' The enemy sprite by slot range: 0-19, 20-54, 56-95, 96-100 and 101 up, and the boss in
    ''' slot 55, which shows ZayBonG1 once it can be destroyed (m_GameTime 1970 on).
    ''' </summary>
    Private Function DisplayImage_TekiPic(ByVal ti1_1 As Integer) As PictureBox
        ' Slot 55 is tested first, so the range tests below never see it, and 20-54 and 56-95 fall
        ' on either side of it.
        If ti1_1 = 55 Then
            If m_GameTime >= 1970 Then Return picZayBonG1
            Return picZayBon3
        End If
        ' The ranges are upper bounds taken in order: slot 60 fails 19 and 54 and gets picTeki1_3.
        If ti1_1 <= 19 Then Return picTeki1_1
        If ti1_1 <= 54 Then Return picTeki1_2
        If ti1_1 <= 95 Then Return picTeki1_3
        If ti1_1 <= 100 Then Return picTeki1_4
        Return picTeki1_5
    End Function

    ''' <summary>
    ''' The main shot sprite for a shot number 1 to 6 (Space, C, V, B, N, M).
    ''' </summary>
    Private Function DisplayImage_ShotPic(ByVal No As Integer) As PictureBox
        ' Case 1 and any value outside 2 to 6 fall through to picJiki1_1Shot1_1.
        Select Case No
            Case 2 : Return picJiki1_1Shot1_2
            Case 3 : Return picJiki1_1Shot1_3
            Case 4 : Return picJiki1_1Shot1_4
            Case 5 : Return picJiki1_1Shot1_5
            Case 6 : Return picJiki1_1Shot1_6
        End Select
        Return picJiki1_1Shot1_1
    End Function

    ''' <summary>
    ''' Draws a sprite at its own size, or at w x h when they are given.
    ''' </summary>
    Private Sub DisplayImage_Put(ByVal g As Graphics, ByVal pic As PictureBox, ByVal x As Integer, ByVal y As Integer,
                                 Optional ByVal w As Integer = -1, Optional ByVal h As Integer = -1)
        ' Only a negative w or h means the image's own size, so an explicit 0 is kept as 0.
        If w < 0 Then w = pic.Image.Width
        If h < 0 Then h = pic.Image.Height
        ' A sprite lying wholly outside the screen is skipped: x -50 with width 40 ends at -10 and
        ' is not drawn, while an edge that just touches still counts as inside.
        If x + w < 0 Or x > ScreenWidth Or y + h < 0 Or y > ScreenHeight Then Exit Sub
        g.DrawImage(pic.Image, x, y, w, h)
    End Sub

    ''' <summary>
    ''' Draws a sprite grown by dw x dh (shrunk when negative) about its centre.
    ''' </summary>
    Private Sub DisplayImage_Size(ByVal g As Graphics, ByVal pic As PictureBox, ByVal x As Integer, ByVal y As Integer,
                                  ByVal dw As Integer, ByVal dh As Integer)
        ' The sprite moves by half the offset so that its centre holds. \ truncates toward zero,
        ' so dw -5 shifts by +2 and shrinks by 5, and Math.Max keeps any size at 1 px or more.
        Call DisplayImage_Put(g, pic, x - dw \ 2, y - dh \ 2, Math.Max(1, pic.Image.Width + dw), Math.Max(1, pic.Image.Height + dh))
    End Sub

    ''' <summary>
    ''' Draws a scrolling layer twice, at x and x + ScreenWidth, so that its wrap is seamless.
    ''' </summary>
    Private Sub DisplayImage_Layer(ByVal g As Graphics, ByVal pic As PictureBox, ByVal x As Integer, ByVal y As Integer)
        ' When x has scrolled left, the second copy at x + ScreenWidth fills the right side of the
        ' screen; DisplayImage_Put skips whichever copy is wholly off screen.
        Call DisplayImage_Put(g, pic, x, y)
        Call DisplayImage_Put(g, pic, x + ScreenWidth, y)
    End Sub

    ''' <summary>
    ''' Draws every active entry of a shot or bullet family. The x, y and active tables share one
    ''' shape, of any rank, so their elements line up one to one in enumeration order.
    ''' </summary>
    Private Sub DisplayImage_Val(ByVal g As Graphics, ByVal pic As PictureBox, ByVal x As Array, ByVal y As Array, ByVal active As Array)
        ' The enumerators walk multi-dimensional arrays in row-major order, so entries line up
        ' only if all three tables have the same shape.
        Dim ex As System.Collections.IEnumerator = x.GetEnumerator()
        Dim ey As System.Collections.IEnumerator = y.GetEnumerator()
        Dim ea As System.Collections.IEnumerator = active.GetEnumerator()
        ' The active table drives the loop, and x and y are advanced in step with it.
        While ea.MoveNext()
            ex.MoveNext()
            ey.MoveNext()
            ' CInt converts the boxed element, so any numeric flag type works, and only the value
            ' 1 is drawn.
            If CInt(ea.Current) = 1 Then
                Call DisplayImage_Put(g, pic, CInt(ex.Current), CInt(ey.Current))
            End If
        End While
    End Sub

End Class
