Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Stage 3 schedule. Each block fires only on the frame where m_GameTime equals its value
    ''' exactly, so a skipped value never spawns its enemies. Blocks may share a frame, and their
    ''' order in the source does not matter.
    ''' </summary>
    Public Sub Put_Game_No_3()
        ' Frame 2 sets background 3 and runs InitData1_1 before the first spawn at frame 220.
        If m_GameTime = 2 Then
            ' Timer1_Tick adds 1 to m_GameTime before it calls this sub, and the end of a stage
            ' resets the clock to 0. The first call of a stage therefore sees 1, and this block
            ' runs on the second tick.
            m_Back_No = 3
            ' InitData1_1 runs again at frame 1020, so whatever it sets up is done twice in this
            ' stage: once before the first waves and once before the slots are reused.
            Call InitData1_1()
        End If
        '１か所に残る複数キャラ
        If m_GameTime = 320 Then
            ' With ScreenWidth = 1280 and ScreenHeight = 720, x = 1380, and y = 345 - 120 = 225 here and 465 for
            ' slot 106. "/" yields a Double, so an odd ScreenHeight - 30 leaves a .5 fraction.
            Call PutTeki1_1p(101, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 120, -10, 0)
            ' If PutTeki1_1p takes an integer y, Option Strict Off converts this Double
            ' implicitly, and Visual Basic rounds a .5 fraction to the nearest even whole number.
            Call PutTeki1_1p(106, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 120, -10, 0)
        End If
        ' Frames 320 to 400 step by 20. Each pair puts slot n at -120 and slot n + 5 at +120, so
        ' slots 101 to 105 form the upper row and 106 to 110 the lower row.
        If m_GameTime = 340 Then
            Call PutTeki1_1p(102, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 120, -10, 0)
            Call PutTeki1_1p(107, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 120, -10, 0)
        End If
        If m_GameTime = 360 Then
            Call PutTeki1_1p(103, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 120, -10, 0)
            Call PutTeki1_1p(108, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 120, -10, 0)
        End If
        If m_GameTime = 380 Then
            Call PutTeki1_1p(104, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 120, -10, 0)
            Call PutTeki1_1p(109, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 120, -10, 0)
        End If
        If m_GameTime = 400 Then
            Call PutTeki1_1p(105, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 120, -10, 0)
            ' Slot 110 is the highest slot, passed through ch_Teki1_1_MAX rather than a literal.
            Call PutTeki1_1p(ch_Teki1_1_MAX, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 120, -10, 0)
        End If
        '１か所に残る複数キャラ（雑魚）
        If m_GameTime = 220 Then
            ' Offsets of ±270 give y = 75 and 615 when ScreenHeight = 720.
            Call PutTeki1_1p(0, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 270, -10, 0)
            ' Slots 0 to 9 lie below both index ranges that Timer1_Tick loops over for its E_Val
            ' routines (20 up) and L_Val routines (26 up). Of those per-index loops, only the
            ' M_Val one, which covers every index, reaches these slots.
            Call PutTeki1_1p(1, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 270, -10, 0)
        End If
        ' Frames 220 to 260 step by 10, with even slots at -270 and odd slots at +270.
        If m_GameTime = 230 Then
            Call PutTeki1_1p(2, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 270, -10, 0)
            Call PutTeki1_1p(3, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 270, -10, 0)
        End If
        If m_GameTime = 240 Then
            Call PutTeki1_1p(4, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 270, -10, 0)
            Call PutTeki1_1p(5, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 270, -10, 0)
        End If
        If m_GameTime = 250 Then
            Call PutTeki1_1p(6, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 270, -10, 0)
            Call PutTeki1_1p(7, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 270, -10, 0)
        End If
        If m_GameTime = 260 Then
            Call PutTeki1_1p(8, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 270, -10, 0)
            Call PutTeki1_1p(9, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 270, -10, 0)
        End If
        '１か所に残る複数キャラ２段（雑魚）
        If m_GameTime = 301 Then
            ' Slots 20–28 form three groups at offsets 0, -131 and +101, each with partners at
            ' ±50.
            Call PutTeki1_1p(20, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 0, -4, 0)
        End If
        ' Frame 321 matches this block and the next one, so slots 21 and 22 are placed on the same
        ' tick, with 21 placed first.
        If m_GameTime = 321 Then
            Call PutTeki1_1p(21, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 50, -4, 0)
        End If
        If m_GameTime = 321 Then
            Call PutTeki1_1p(22, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 50, -4, 0)
        End If
        If m_GameTime = 361 Then
            ' With ScreenHeight = 720, this group's y values are 214 for slot 23, 164 for slot 24
            ' and 264 for slot 25. The group at +101 gives 446, 396 and 496.
            Call PutTeki1_1p(23, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 131, -4, 0)
        End If
        If m_GameTime = 381 Then
            Call PutTeki1_1p(24, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 50 - 131, -4, 0)
        End If
        If m_GameTime = 391 Then
            Call PutTeki1_1p(25, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 50 - 131, -4, 0)
        End If
        If m_GameTime = 401 Then
            ' Slot 26 is the lowest index that Timer1_Tick's L_Val loop (26 to ch_Teki1_1_MAX)
            ' checks, so slots 20 to 25 above never get those routines.
            Call PutTeki1_1p(26, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 101, -4, 0)
        End If
        If m_GameTime = 421 Then
            Call PutTeki1_1p(27, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 50 + 101, -4, 0)
        End If
        If m_GameTime = 441 Then
            Call PutTeki1_1p(28, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 50 + 101, -4, 0)
        End If
        If m_GameTime = 451 Then
            ' Slots 12–19 enter every 10 frames, their speed going from -8 to -15 in steps of one.
            Call PutTeki1_1p(12, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 50, -8, 0)
        End If
        ' Offsets in this run alternate sides: +50, -50, -70, +70, +50, -50, +100 and -100 for
        ' slots 12 to 19. Like slots 0 to 9, these indices fall outside the 20-up and 26-up loops
        ' in Timer1_Tick.
        If m_GameTime = 461 Then
            Call PutTeki1_1p(13, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 50, -9, 0)
        End If
        If m_GameTime = 471 Then
            Call PutTeki1_1p(14, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 70, -10, 0)
        End If
        If m_GameTime = 481 Then
            Call PutTeki1_1p(15, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 70, -11, 0)
        End If
        If m_GameTime = 491 Then
            Call PutTeki1_1p(16, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 50, -12, 0)
        End If
        If m_GameTime = 501 Then
            Call PutTeki1_1p(17, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 50, -13, 0)
        End If
        If m_GameTime = 511 Then
            Call PutTeki1_1p(18, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 100, -14, 0)
        End If
        If m_GameTime = 521 Then
            Call PutTeki1_1p(19, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 100, -15, 0)
        End If
        If m_GameTime = 531 Then
            ' Slots 30 and 31 sit at -80 and +80 with speeds -14 and -15. Together with slot 29,
            ' spawned at 551, they are among the indices Timer1_Tick passes to
            ' SetTeki1_1Val36e_1_1 once Px is within [0, ScreenWidth - 61].
            Call PutTeki1_1p(30, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 80 + 0, -14, 0)
        End If
        If m_GameTime = 541 Then
            Call PutTeki1_1p(31, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 80 + 0, -15, 0)
        End If
        If m_GameTime = 551 Then
            Call PutTeki1_1p(29, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 110, -6, 0)
        End If
        If m_GameTime = 601 Then
            ' Slots 32 to 34 enter at 581, 601 and 611, at offsets -150, -130 and +50. When
            ' ScreenHeight = 720 that is y = 195, 215 and 395.
            Call PutTeki1_1p(33, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 90 - 40, -3, 0)
        End If
        If m_GameTime = 611 Then
            Call PutTeki1_1p(34, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 90 - 40, -4, 0)
        End If
        ' Frame 581 comes between 551 and 601 even though it is written after them.
        If m_GameTime = 581 Then
            Call PutTeki1_1p(32, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 110 - 40, -6, 0)
        End If
        ' Frames 701–741 repeat the 581–611 layout with slots 35–37.
        If m_GameTime = 731 Then
            ' Slots 35 to 37 are not on Timer1_Tick's list for the Val36e routine, but slots 38 to
            ' 40 of the next repeat are.
            Call PutTeki1_1p(36, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 90 - 40, -5, 0)
        End If
        If m_GameTime = 741 Then
            Call PutTeki1_1p(37, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 90 - 40, -6, 0)
        End If
        ' Speeds in this repeat are -7, -5 and -6 for frames 701, 731 and 741. The same layout at
        ' 581, 601 and 611 uses -6, -3 and -4.
        If m_GameTime = 701 Then
            Call PutTeki1_1p(35, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 110 - 40, -7, 0)
        End If
        ' Frames 781–801 repeat the same layout again with slots 38–40.
        If m_GameTime = 791 Then
            Call PutTeki1_1p(39, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 90 - 40, -4, 0)
        End If
        If m_GameTime = 801 Then
            Call PutTeki1_1p(40, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 90 - 40, -5, 0)
        End If
        ' Slots 38, 39 and 40 arrive at 781, 791 and 801 with speeds -7, -4 and -5.
        If m_GameTime = 781 Then
            Call PutTeki1_1p(38, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 110 - 40, -7, 0)
        End If
        '１か所に残る単一キャラ（雑魚）
        If m_GameTime = 880 Then
            ' Slot 41 and slots 42 to 46 below get SetTeki1_1Val36_1_1_1 and SetTeki1_1Val36_1_2_1
            ' from Timer1_Tick once Px is within [0, ScreenWidth - 61]. Slots 47 to 49 are not on
            ' that list.
            Call PutTeki1_1p(41, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 0, -10, 0)
        End If
        '１か所に残る複数キャラ（雑魚）２
        If m_GameTime = 890 Then
            ' Offsets -170 and +100 give y = 175 and 445 when ScreenHeight = 720. The three pairs
            ' are 10 frames apart, with even slots in the upper row and odd slots in the lower
            ' row.
            Call PutTeki1_1p(42, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 170, -10, 0)
            Call PutTeki1_1p(43, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 100, -10, 0)
        End If
        If m_GameTime = 900 Then
            Call PutTeki1_1p(44, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 170, -10, 0)
            Call PutTeki1_1p(45, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 100, -10, 0)
        End If
        If m_GameTime = 910 Then
            Call PutTeki1_1p(46, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 170, -10, 0)
            Call PutTeki1_1p(47, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 100, -10, 0)
        End If
        '１か所に残る複数キャラ（雑魚）２
        If m_GameTime = 920 Then
            ' Here x is ScreenWidth + 10, 90 closer than the other spawns.
            Call PutTeki1_1p(48, ScreenWidth + 10, ((ScreenHeight - 30) / 2) - 170, -10, 0)
            Call PutTeki1_1p(49, ScreenWidth + 10, ((ScreenHeight - 30) / 2) + 100, -10, 0)
        End If
        '１か所に残る単一キャラ（雑魚）２
        If m_GameTime = 1160 - 630 Then
            ' 1160 - 630 is a constant 530, so slot 96 enters between the spawns at 521 and 531.
            ' Slots 97 to 100 follow at 590, 650, 710 and 770, every 60 frames.
            Call PutTeki1_1p(96, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 0, -10, 0)
        End If
        If m_GameTime = 1220 - 630 Then
            Call PutTeki1_1p(97, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 0, -10, 0)
        End If
        If m_GameTime = 1280 - 630 Then
            Call PutTeki1_1p(98, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 0, -10, 0)
        End If
        If m_GameTime = 1340 - 630 Then
            Call PutTeki1_1p(99, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 0, -10, 0)
        End If
        If m_GameTime = 1400 - 630 Then
            Call PutTeki1_1p(100, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 0, -10, 0)
        End If
        ' Frame 1020 comes after every earlier spawn (the last is at 920) and before the next one
        ' at 1046. The later waves reuse slots 20–25, 29, 31, 32 and 34.
        If m_GameTime = 1540 - 520 Then
            Call InitData1_1()
        End If
        '▲イメージ
        If m_GameTime = 1900 - 680 Then
            ' 1900 - 680 = 1220. The five pairs run at 1220, 1241, 1262, 1283 and 1304, 21 frames
            ' apart, and x grows by 3 each time (1380 to 1392 when ScreenWidth = 1280). Slots 56
            ' to 60 take the -270 row and 61 to 65 the +270 row.
            Call PutTeki1_1p(56, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 270, -6, 0)
            Call PutTeki1_1p(61, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 270, -6, 0)
        End If
        If m_GameTime = 1921 - 680 Then
            Call PutTeki1_1p(57, ScreenWidth + 100 + 3, ((ScreenHeight - 30) / 2) - 270, -6, 0)
            Call PutTeki1_1p(62, ScreenWidth + 100 + 3, ((ScreenHeight - 30) / 2) + 270, -6, 0)
        End If
        If m_GameTime = 1942 - 680 Then
            Call PutTeki1_1p(58, ScreenWidth + 100 + 6, ((ScreenHeight - 30) / 2) - 270, -6, 0)
            Call PutTeki1_1p(63, ScreenWidth + 100 + 6, ((ScreenHeight - 30) / 2) + 270, -6, 0)
        End If
        If m_GameTime = 1963 - 680 Then
            Call PutTeki1_1p(59, ScreenWidth + 100 + 9, ((ScreenHeight - 30) / 2) - 270, -6, 0)
            Call PutTeki1_1p(64, ScreenWidth + 100 + 9, ((ScreenHeight - 30) / 2) + 270, -6, 0)
        End If
        If m_GameTime = 1984 - 680 Then
            Call PutTeki1_1p(60, ScreenWidth + 100 + 12, ((ScreenHeight - 30) / 2) - 270, -6, 0)
            Call PutTeki1_1p(65, ScreenWidth + 100 + 12, ((ScreenHeight - 30) / 2) + 270, -6, 0)
        End If
        '▲赤
        If m_GameTime = 1980 + 150 - 680 Then
            ' 1980 + 150 - 680 = 1450, so this set runs from 1450 to 1534 in 21-frame steps,
            ' starting 32 further out than the set at 1220.
            Call PutTeki1_1p(66, ScreenWidth + 100 + 32, ((ScreenHeight - 30) / 2) - 270, -6, 0)
            Call PutTeki1_1p(71, ScreenWidth + 100 + 32, ((ScreenHeight - 30) / 2) + 270, -6, 0)
        End If
        If m_GameTime = 2001 + 150 - 680 Then
            Call PutTeki1_1p(67, ScreenWidth + 100 + 32 + 3, ((ScreenHeight - 30) / 2) - 270, -6, 0)
            Call PutTeki1_1p(72, ScreenWidth + 100 + 32 + 3, ((ScreenHeight - 30) / 2) + 270, -6, 0)
        End If
        If m_GameTime = 2022 + 150 - 680 Then
            Call PutTeki1_1p(68, ScreenWidth + 100 + 32 + 6, ((ScreenHeight - 30) / 2) - 270, -6, 0)
            Call PutTeki1_1p(73, ScreenWidth + 100 + 32 + 6, ((ScreenHeight - 30) / 2) + 270, -6, 0)
        End If
        If m_GameTime = 2043 + 150 - 680 Then
            Call PutTeki1_1p(69, ScreenWidth + 100 + 32 + 9, ((ScreenHeight - 30) / 2) - 270, -6, 0)
            Call PutTeki1_1p(74, ScreenWidth + 100 + 32 + 9, ((ScreenHeight - 30) / 2) + 270, -6, 0)
        End If
        If m_GameTime = 2064 + 150 - 680 Then
            Call PutTeki1_1p(70, ScreenWidth + 100 + 32 + 12, ((ScreenHeight - 30) / 2) - 270, -6, 0)
            Call PutTeki1_1p(75, ScreenWidth + 100 + 32 + 12, ((ScreenHeight - 30) / 2) + 270, -6, 0)
        End If
        '▲緑
        If m_GameTime = 2060 + 300 - 680 Then
            ' 2060 + 300 - 680 = 1680. This set runs from 1680 to 1764 and starts 67 further out.
            ' Its first frame is the same as the first frame of the next set, so four enemies are
            ' placed on tick 1680.
            Call PutTeki1_1p(76, ScreenWidth + 100 + 67, ((ScreenHeight - 30) / 2) - 270, -6, 0)
            Call PutTeki1_1p(81, ScreenWidth + 100 + 67, ((ScreenHeight - 30) / 2) + 270, -6, 0)
        End If
        If m_GameTime = 2081 + 300 - 680 Then
            Call PutTeki1_1p(77, ScreenWidth + 100 + 67 + 3, ((ScreenHeight - 30) / 2) - 270, -6, 0)
            Call PutTeki1_1p(82, ScreenWidth + 100 + 67 + 3, ((ScreenHeight - 30) / 2) + 270, -6, 0)
        End If
        If m_GameTime = 2102 + 300 - 680 Then
            Call PutTeki1_1p(78, ScreenWidth + 100 + 67 + 6, ((ScreenHeight - 30) / 2) - 270, -6, 0)
            Call PutTeki1_1p(83, ScreenWidth + 100 + 67 + 6, ((ScreenHeight - 30) / 2) + 270, -6, 0)
        End If
        If m_GameTime = 2123 + 300 - 680 Then
            Call PutTeki1_1p(79, ScreenWidth + 100 + 67 + 9, ((ScreenHeight - 30) / 2) - 270, -6, 0)
            Call PutTeki1_1p(84, ScreenWidth + 100 + 67 + 9, ((ScreenHeight - 30) / 2) + 270, -6, 0)
        End If
        If m_GameTime = 2144 + 300 - 680 Then
            Call PutTeki1_1p(80, ScreenWidth + 100 + 67 + 12, ((ScreenHeight - 30) / 2) - 270, -6, 0)
            Call PutTeki1_1p(85, ScreenWidth + 100 + 67 + 12, ((ScreenHeight - 30) / 2) + 270, -6, 0)
        End If
        '▲青
        If m_GameTime = 2060 + 300 - 680 Then
            ' This set also starts at 1680, but it steps every 31 frames up to 1804, with x
            ' growing by 4 and speed -4. Frame 1804 is the latest spawn in this sub, and it falls
            ' inside the 200 to 2000 window that Timer1_Tick uses for SetTeki1_1_M_Val1_1_0.
            Call PutTeki1_1p(86, ScreenWidth + 114 + 32, ((ScreenHeight - 30) / 2) - 270, -4, 0)
            Call PutTeki1_1p(91, ScreenWidth + 114 + 32, ((ScreenHeight - 30) / 2) + 270, -4, 0)
        End If
        If m_GameTime = 2091 + 300 - 680 Then
            Call PutTeki1_1p(87, ScreenWidth + 114 + 32 + 4, ((ScreenHeight - 30) / 2) - 270, -4, 0)
            Call PutTeki1_1p(92, ScreenWidth + 114 + 32 + 4, ((ScreenHeight - 30) / 2) + 270, -4, 0)
        End If
        If m_GameTime = 2122 + 300 - 680 Then
            Call PutTeki1_1p(88, ScreenWidth + 114 + 32 + 8, ((ScreenHeight - 30) / 2) - 270, -4, 0)
            Call PutTeki1_1p(93, ScreenWidth + 114 + 32 + 8, ((ScreenHeight - 30) / 2) + 270, -4, 0)
        End If
        If m_GameTime = 2153 + 300 - 680 Then
            Call PutTeki1_1p(89, ScreenWidth + 114 + 32 + 12, ((ScreenHeight - 30) / 2) - 270, -4, 0)
            Call PutTeki1_1p(94, ScreenWidth + 114 + 32 + 12, ((ScreenHeight - 30) / 2) + 270, -4, 0)
        End If
        If m_GameTime = 2184 + 300 - 680 Then
            Call PutTeki1_1p(90, ScreenWidth + 114 + 32 + 16, ((ScreenHeight - 30) / 2) - 270, -4, 0)
            Call PutTeki1_1p(95, ScreenWidth + 114 + 32 + 16, ((ScreenHeight - 30) / 2) + 270, -4, 0)
        End If
        '▲緑
        If m_GameTime = 2700 - 1654 Then
            ' 2700 - 1654 = 1046. Slots 20 to 25 come back at 1046, 1048, 1049, 1066, 1068 and
            ' 1069, after InitData1_1 has run at 1020. The first three use speeds -9, -8 and -8,
            ' and the last three use -4.
            Call PutTeki1_1p(20, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 0, -9, 0)
        End If
        If m_GameTime = 2702 - 1654 Then
            Call PutTeki1_1p(21, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 50, -8, 0)
        End If
        If m_GameTime = 2703 - 1654 Then
            Call PutTeki1_1p(22, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 50, -8, 0)
        End If
        If m_GameTime = 2720 - 1654 Then
            Call PutTeki1_1p(23, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 0, -4, 0)
        End If
        If m_GameTime = 2722 - 1654 Then
            Call PutTeki1_1p(24, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 50, -4, 0)
        End If
        If m_GameTime = 2723 - 1654 Then
            Call PutTeki1_1p(25, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 50, -4, 0)
        End If
        '▲赤
        If m_GameTime = 2724 - 1654 Then
            ' Slot 55 starts 500 further out than the usual ScreenWidth + 100.
            Call PutTeki1_1p(55, ScreenWidth + 100 + 500, ((ScreenHeight - 30) / 2) + 0, -10, 0)
        End If
        '▲おもちゃのケル （２ＤオープニングＣＧ時のみの演出らしい・・・）
        If m_GameTime = 2720 - 1654 Then
            ' 2720 - 1654 = 1066, which is the same tick as slot 23 above. The next block shares
            ' frame 1068 with slot 24, so two enemies enter on each of those ticks.
            Call PutTeki1_1p(31, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 80, -15, 0)
        End If
        If m_GameTime = 2722 - 1654 Then
            Call PutTeki1_1p(29, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 110, -6, 0)
        End If
        ' Frame 1108 places two enemies from two separate tests.
        If m_GameTime = 2762 - 1654 Then
            ' 2762 - 1654 = 1108. Slot 34 sits at +90 and slot 32 at -190, which gives y = 435 and
            ' 155 when ScreenHeight = 720.
            Call PutTeki1_1p(34, ScreenWidth + 100, ((ScreenHeight - 30) / 2) + 90 + 0, -4, 0)
        End If
        If m_GameTime = 2762 - 1654 Then
            Call PutTeki1_1p(32, ScreenWidth + 100, ((ScreenHeight - 30) / 2) - 110 - 80, -5, 0)
        End If
    End Sub
End Class
