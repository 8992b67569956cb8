' Runs stage 1's enemy schedule. Put_Game_No_1 compares the shared counter m_GameTime with fixed
' tick values, and on each exact match it calls PutTeki1_1p with a slot number, a start X past the
' right screen edge, a Y taken from ScreenHeight, a leftward X speed and a Y speed of zero. The
' method only reads m_GameTime, so the caller must step it and call this once per tick: a skipped
' value loses its spawns and a repeated value repeats them. Tick 2 sets m_Back_No and runs
' InitData1_1. Tick 1020 runs InitData1_1 again, and slots 20 to 34 are placed a second time after
' that. The blocks are not in time order, and their source order matters only where two blocks
' test the same tick.
Option Strict Off
Option Explicit On


Partial Public Class Form1
	Inherits System.Windows.Forms.Form
    'ゲームの背景番号
    'ゲームTime
    'クライン情報バックアップ

    Public Sub Put_Game_No_1()
		
		' Tick 2 is the earliest value tested, so the background number and InitData1_1 are set up
		' long before the first spawn at tick 220, and ticks 0 and 1 do nothing.
		If m_GameTime = 2 Then
			m_Back_No = 1
			InitData1_1()
        End If

        ' Y is the centre line (ScreenHeight - 30) / 2 plus an offset. If ScreenHeight is 720, that is 345, so
        ' -120 gives 225 and +120 gives 465. The left enemy n pairs with n + 5 on the right.
        If m_GameTime = 320 Then
            ' X of ScreenWidth + 100 starts the enemy past the right edge. The negative speed moves it
            ' left.
            PutTeki1_1p(101, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 120), -10, 0)    'Line1 Left下向き速いスピード課題
            PutTeki1_1p(106, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 120), -10, 0)    'Line6 Right下向き速いスピード課題
        End If
        ' The same two lines repeat every 20 ticks through tick 400, each time with the next slot
        ' on both sides, so slots 101 to 110 are all used by then, all at speed -10.
        If m_GameTime = 340 Then
            PutTeki1_1p(102, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 120), -10, 0)    'Line1 Left下向き課題
            PutTeki1_1p(107, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 120), -10, 0)    'Line6 Right下向き課題
        End If
        If m_GameTime = 360 Then
            PutTeki1_1p(103, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 120), -10, 0)    'Line1 Left下向き少し速いスピード課題
            PutTeki1_1p(108, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 120), -10, 0)    'Line6 Right下向き速いスピード課題
        End If
        If m_GameTime = 380 Then
            PutTeki1_1p(104, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 120), -10, 0)    'Line1 Left下向き少し遅いスピード課題
            PutTeki1_1p(109, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 120), -10, 0)    'Line6 Right下向き速いスピード課題
        End If
        If m_GameTime = 400 Then
            PutTeki1_1p(105, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 120), -10, 0)    'Line1 Left下向き少し遅いスピード課題
            PutTeki1_1p(110, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 120), -10, 0)    'Line6 Right下向き速いスピード課題
        End If
        
        ' This wave comes earlier in time than the one above, despite its place in the source.
        ' Every 10 ticks from 220 to 260, an even slot goes 270 above the centre line and the next
        ' odd slot goes 270 below. With ScreenHeight 720 that is Y 75 and Y 615.
        If m_GameTime = 220 Then
            PutTeki1_1p( 0, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 270), -10, 0)    'Line12 Left下向き
            PutTeki1_1p( 1, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 270), -10, 0)    'Line12 Right下向き
        End If
        If m_GameTime = 230 Then
            PutTeki1_1p( 2, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 270), -10, 0)    'Line12 Left下向き
            PutTeki1_1p( 3, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 270), -10, 0)    'Line12 Right下向き
        End If
        If m_GameTime = 240 Then
            PutTeki1_1p( 4, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 270), -10, 0)    'Line12 Left下向き
            PutTeki1_1p( 5, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 270), -10, 0)    'Line12 Right下向き
        End If
        If m_GameTime = 250 Then
            PutTeki1_1p( 6, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 270), -10, 0)    'Line12 Left下向き
            PutTeki1_1p( 7, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 270), -10, 0)    'Line12 Right下向き
        End If
        If m_GameTime = 260 Then
            PutTeki1_1p( 8, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 270), -10, 0)    'Line12 Left下向き
            PutTeki1_1p( 9, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 270), -10, 0)    'Line12 Right下向き
        End If


        ' The offset sits inside CInt, and "/" is floating division. With an odd ScreenHeight the half
        ' value ends in .5 and CInt rounds to even. So the sum can differ by one from rounding the
        ' centre first when the offset is odd, as with 131 and 101.
        If m_GameTime = 301 Then
            ' Slots 20 to 28 enter one at a time, except for two at tick 321, and all move at the
            ' slower speed -4.
            PutTeki1_1p(20, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2), -4, 0)    'Line6 Center下向き
        End If
        If m_GameTime = 321 Then
            PutTeki1_1p(21, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 50), -4, 0)    'Line6 Center下向き
        End If
        ' This is a second test of tick 321, so slot 21 and then slot 22 are placed on the same
        ' call, 50 above and 50 below the centre.
        If m_GameTime = 321 Then
            PutTeki1_1p(22, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 50), -4, 0)    'Line6 Center下向き
        End If
        If m_GameTime = 361 Then
            PutTeki1_1p(23, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 131), -4, 0)    'Line6 Center下向き
        End If
        If m_GameTime = 381 Then
            ' The offset combines a ±50 step with -131. With ScreenHeight 720, -181 gives Y 164
            ' here, and -81 gives Y 264 for slot 25.
            PutTeki1_1p(24, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 50 - 131), -4, 0)    'Line6 Center下向き
        End If
        If m_GameTime = 391 Then
            PutTeki1_1p(25, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 50 - 131), -4, 0)    'Line6 Center下向き
        End If
        If m_GameTime = 401 Then
            ' The same idea is built around +101. At ScreenHeight 720, slots 26, 27 and 28 get Y
            ' 446, 396 and 496.
            PutTeki1_1p(26, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 101), -4, 0)    'Line6 Center下向き
        End If
        If m_GameTime = 421 Then
            PutTeki1_1p(27, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 50 + 101), -4, 0)    'Line6 Center下向き
        End If
        If m_GameTime = 441 Then
            PutTeki1_1p(28, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 50 + 101), -4, 0)    'Line6 Center下向き
        End If

        ' Slots 12 to 19 enter every 10 ticks from 451 to 521, each one step faster than the last,
        ' from -8 to -15. Y moves above and below the centre by 50, 70 and 100.
        If m_GameTime = 451 Then
            PutTeki1_1p(12, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 50), -8, 0)    '画面Center下向き
        End If
        If m_GameTime = 461 Then
            PutTeki1_1p(13, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 50), -9, 0)    '画面Center下向き
        End If
        If m_GameTime = 471 Then
            PutTeki1_1p(14, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 70), -10, 0)    '画面Center下向き
        End If
        If m_GameTime = 481 Then
            PutTeki1_1p(15, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 70), -11, 0)    '画面Center下向き
        End If
        If m_GameTime = 491 Then
            PutTeki1_1p(16, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 50), -12, 0)    '画面Center下向き
        End If
        If m_GameTime = 501 Then
            PutTeki1_1p(17, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 50), -13, 0)    '画面Center下向き
        End If
        If m_GameTime = 511 Then
            PutTeki1_1p(18, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 100), -14, 0)    '画面Center下向き
        End If
        If m_GameTime = 521 Then
            PutTeki1_1p(19, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 100), -15, 0)    '画面Center下向き
        End If

        ' Slots 30 and 31 mirror each other, 80 above and 80 below the centre, 10 ticks apart, at
        ' speeds -14 and -15.
        If m_GameTime = 531 Then
            PutTeki1_1p(30, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 80), -14, 0)    'Sine4 Left下向き
        End If
        If m_GameTime = 541 Then
            PutTeki1_1p(31, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 80), -15, 0)    'Sine4 Right下向き
        End If

        If m_GameTime = 551 Then
            PutTeki1_1p(29, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 110), -6, 0)    'Sine3 Left下向き
        End If

        ' Slots 32, 33 and 34 form a triple placed at ticks 581, 601 and 611, with offsets -150,
        ' -130 and +50. The source lists 581 last, which changes nothing because no two of these
        ' ticks are equal.
        If m_GameTime = 601 Then
            PutTeki1_1p(33, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 90 - 40), -3, 0)    'Sine3 Left下向き
        End If
        If m_GameTime = 611 Then
            PutTeki1_1p(34, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 90 - 40), -4, 0)    'Sine3 Left下向き
        End If
        If m_GameTime = 581 Then
            PutTeki1_1p(32, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 110 - 40), -6, 0)    'Sine3 Left下向き
        End If

        ' The triples 35 to 37 (ticks 701, 731, 741) and 38 to 40 (ticks 781, 791, 801) reuse the
        ' -150, -130 and +50 offsets of the 32 to 34 triple, each with different speeds.
        If m_GameTime = 731 Then
            PutTeki1_1p(36, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 90 - 40), -5, 0)    'Sine3 Left下向き
        End If
        If m_GameTime = 741 Then
            PutTeki1_1p(37, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 90 - 40), -6, 0)    'Sine3 Left下向き
        End If
        If m_GameTime = 701 Then
            PutTeki1_1p(35, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 110 - 40), -7, 0)    'Sine3 Left下向き
        End If

        If m_GameTime = 791 Then
            PutTeki1_1p(39, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 90 - 40), -4, 0)    'Sine3 Left下向き
        End If
        If m_GameTime = 801 Then
            PutTeki1_1p(40, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 90 - 40), -5, 0)    'Sine3 Left下向き
        End If
        If m_GameTime = 781 Then
            PutTeki1_1p(38, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 110 - 40), -7, 0)    'Sine3 Left下向き
        End If


        ' Slot 41 enters on the centre line. Then three pairs, 10 ticks apart, put one enemy 170
        ' above and one 100 below the centre. At ScreenHeight 720 these are Y 175 and Y 445.
        If m_GameTime = 880 Then
            PutTeki1_1p(41, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2), -10, 0)    '画面センター
        End If
        If m_GameTime = 890 Then
            PutTeki1_1p(42, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 170), -10, 0)    '画面センター
            PutTeki1_1p(43, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 100), -10, 0)    '画面センター
        End If
        If m_GameTime = 900 Then
            PutTeki1_1p(44, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 170), -10, 0)    '画面センター
            PutTeki1_1p(45, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 100), -10, 0)    '画面センター
        End If
        If m_GameTime = 910 Then
            PutTeki1_1p(46, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 170), -10, 0)    '画面センター
            PutTeki1_1p(47, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 100), -10, 0)    '画面センター
        End If

        ' This last pair starts at ScreenWidth + 10, which is 90 nearer the right edge than the
        ' pairs before it, with the same speed and offsets.
        If m_GameTime = 920 Then
            PutTeki1_1p(48, ScreenWidth + 10, CInt((ScreenHeight - 30) / 2 - 170), -10, 0)    '画面センター
            PutTeki1_1p(49, ScreenWidth + 10, CInt((ScreenHeight - 30) / 2 + 100), -10, 0)    '画面センター
        End If

        ' This is the second and last InitData1_1 call in the method. Every spawn from tick 1046
        ' on comes after it, and several of those reuse slots that were already placed before tick
        ' 1020.
        If m_GameTime = 1020 Then
            InitData1_1()
        End If

        ' Slots 96 to 100 enter on the centre line every 60 ticks from 530 to 770, mixed in time
        ' with the slot 30 to 40 waves above.
        If m_GameTime = 530 Then
            PutTeki1_1p(96, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2), -10, 0)    '画面センター
        End If
        If m_GameTime = 590 Then
            PutTeki1_1p(97, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2), -10, 0)    '画面センター
        End If
        If m_GameTime = 650 Then
            PutTeki1_1p(98, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2), -10, 0)    '画面センター
        End If
        If m_GameTime = 710 Then
            PutTeki1_1p(99, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2), -10, 0)    '画面センター
        End If
        If m_GameTime = 770 Then
            PutTeki1_1p(100, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2), -10, 0)    '画面センター
        End If

        If m_GameTime = 1220 Then
            ' Each later pair in this wave starts 3 further right, every 21 ticks. The fifth pair
            ' starts at ScreenWidth + 112.
            PutTeki1_1p(56, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 270), -6, 0)    '画面センター
            PutTeki1_1p(61, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 270), -6, 0)    '画面センター
        End If
        If m_GameTime = 1241 Then
            PutTeki1_1p(57, ScreenWidth + 100 + 3, CInt((ScreenHeight - 30) / 2 - 270), -6, 0)    '画面センター
            PutTeki1_1p(62, ScreenWidth + 100 + 3, CInt((ScreenHeight - 30) / 2 + 270), -6, 0)    '画面センター
        End If
        If m_GameTime = 1262 Then
            PutTeki1_1p(58, ScreenWidth + 100 + 6, CInt((ScreenHeight - 30) / 2 - 270), -6, 0)    '画面センター
            PutTeki1_1p(63, ScreenWidth + 100 + 6, CInt((ScreenHeight - 30) / 2 + 270), -6, 0)    '画面センター
        End If
        If m_GameTime = 1283 Then
            PutTeki1_1p(59, ScreenWidth + 100 + 9, CInt((ScreenHeight - 30) / 2 - 270), -6, 0)    '画面センター
            PutTeki1_1p(64, ScreenWidth + 100 + 9, CInt((ScreenHeight - 30) / 2 + 270), -6, 0)    '画面センター
        End If
        If m_GameTime = 1304 Then
            PutTeki1_1p(60, ScreenWidth + 100 + 12, CInt((ScreenHeight - 30) / 2 - 270), -6, 0)    '画面センター
            PutTeki1_1p(65, ScreenWidth + 100 + 12, CInt((ScreenHeight - 30) / 2 + 270), -6, 0)    '画面センター
        End If

        ' Same pattern as the tick 1220 wave with base 132, so x runs from ScreenWidth + 132 to ScreenWidth +
        ' 144.
        If m_GameTime = 1450 Then
            PutTeki1_1p(66, ScreenWidth + 132, CInt((ScreenHeight - 30) / 2 - 270), -6, 0)    '画面センター
            PutTeki1_1p(71, ScreenWidth + 132, CInt((ScreenHeight - 30) / 2 + 270), -6, 0)    '画面センター
        End If
        If m_GameTime = 1471 Then
            PutTeki1_1p(67, ScreenWidth + 132 + 3, CInt((ScreenHeight - 30) / 2 - 270), -6, 0)    '画面センター
            PutTeki1_1p(72, ScreenWidth + 132 + 3, CInt((ScreenHeight - 30) / 2 + 270), -6, 0)    '画面センター
        End If
        If m_GameTime = 1492 Then
            PutTeki1_1p(68, ScreenWidth + 132 + 6, CInt((ScreenHeight - 30) / 2 - 270), -6, 0)    '画面センター
            PutTeki1_1p(73, ScreenWidth + 132 + 6, CInt((ScreenHeight - 30) / 2 + 270), -6, 0)    '画面センター
        End If
        If m_GameTime = 1513 Then
            PutTeki1_1p(69, ScreenWidth + 132 + 9, CInt((ScreenHeight - 30) / 2 - 270), -6, 0)    '画面センター
            PutTeki1_1p(74, ScreenWidth + 132 + 9, CInt((ScreenHeight - 30) / 2 + 270), -6, 0)    '画面センター
        End If
        If m_GameTime = 1534 Then
            PutTeki1_1p(70, ScreenWidth + 132 + 12, CInt((ScreenHeight - 30) / 2 - 270), -6, 0)    '画面センター
            PutTeki1_1p(75, ScreenWidth + 132 + 12, CInt((ScreenHeight - 30) / 2 + 270), -6, 0)    '画面センター
        End If

        ' This third wave has the same shape with base 167, so X runs from ScreenWidth + 167 to
        ' ScreenWidth + 179.
        If m_GameTime = 1680 Then
            PutTeki1_1p(76, ScreenWidth + 167, CInt((ScreenHeight - 30) / 2 - 270), -6, 0)    '画面センター
            PutTeki1_1p(81, ScreenWidth + 167, CInt((ScreenHeight - 30) / 2 + 270), -6, 0)    '画面センター
        End If
        If m_GameTime = 1701 Then
            PutTeki1_1p(77, ScreenWidth + 167 + 3, CInt((ScreenHeight - 30) / 2 - 270), -6, 0)    '画面センター
            PutTeki1_1p(82, ScreenWidth + 167 + 3, CInt((ScreenHeight - 30) / 2 + 270), -6, 0)    '画面センター
        End If
        If m_GameTime = 1722 Then
            PutTeki1_1p(78, ScreenWidth + 167 + 6, CInt((ScreenHeight - 30) / 2 - 270), -6, 0)    '画面センター
            PutTeki1_1p(83, ScreenWidth + 167 + 6, CInt((ScreenHeight - 30) / 2 + 270), -6, 0)    '画面センター
        End If
        If m_GameTime = 1743 Then
            PutTeki1_1p(79, ScreenWidth + 167 + 9, CInt((ScreenHeight - 30) / 2 - 270), -6, 0)    '画面センター
            PutTeki1_1p(84, ScreenWidth + 167 + 9, CInt((ScreenHeight - 30) / 2 + 270), -6, 0)    '画面センター
        End If
        If m_GameTime = 1764 Then
            PutTeki1_1p(80, ScreenWidth + 167 + 12, CInt((ScreenHeight - 30) / 2 - 270), -6, 0)    '画面センター
            PutTeki1_1p(85, ScreenWidth + 167 + 12, CInt((ScreenHeight - 30) / 2 + 270), -6, 0)    '画面センター
        End If


        ' Slower wave (-4). X grows by 4 every 31 ticks, from ScreenWidth + 146 to ScreenWidth + 162.
        If m_GameTime = 1680 Then
            ' Tick 1680 also starts the 76/81 wave above. Both blocks fire on that call, placing
            ' slots 76 and 81 before slots 86 and 91.
            PutTeki1_1p(86, ScreenWidth + 114 + 32, CInt((ScreenHeight - 30) / 2 - 270), -4, 0)    '画面センター
            PutTeki1_1p(91, ScreenWidth + 114 + 32, CInt((ScreenHeight - 30) / 2 + 270), -4, 0)    '画面センター
        End If
        If m_GameTime = 1711 Then
            PutTeki1_1p(87, ScreenWidth + 114 + 32 + 4, CInt((ScreenHeight - 30) / 2 - 270), -4, 0)    '画面センター
            PutTeki1_1p(92, ScreenWidth + 114 + 32 + 4, CInt((ScreenHeight - 30) / 2 + 270), -4, 0)    '画面センター
        End If
        If m_GameTime = 1742 Then
            PutTeki1_1p(88, ScreenWidth + 114 + 32 + 8, CInt((ScreenHeight - 30) / 2 - 270), -4, 0)    '画面センター
            PutTeki1_1p(93, ScreenWidth + 114 + 32 + 8, CInt((ScreenHeight - 30) / 2 + 270), -4, 0)    '画面センター
        End If
        If m_GameTime = 1773 Then
            PutTeki1_1p(89, ScreenWidth + 114 + 32 + 12, CInt((ScreenHeight - 30) / 2 - 270), -4, 0)    '画面センター
            PutTeki1_1p(94, ScreenWidth + 114 + 32 + 12, CInt((ScreenHeight - 30) / 2 + 270), -4, 0)    '画面センター
        End If
        ' Tick 1804 is the highest value tested anywhere in the method, so from 1805 on every test
        ' fails and a call does nothing.
        If m_GameTime = 1804 Then
            PutTeki1_1p(90, ScreenWidth + 114 + 32 + 16, CInt((ScreenHeight - 30) / 2 - 270), -4, 0)    '画面センター
            PutTeki1_1p(95, ScreenWidth + 114 + 32 + 16, CInt((ScreenHeight - 30) / 2 + 270), -4, 0)    '画面センター
        End If


        ' Slots 20 to 22 are placed again here with faster speeds (-9, -8, -8) than at ticks 301
        ' and 321, and only two ticks and then one tick apart instead of 20.
        If m_GameTime = 1046 Then
            PutTeki1_1p(20, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2), -9, 0)    'Line6 Center下向き
        End If
        If m_GameTime = 1048 Then
            PutTeki1_1p(21, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 50), -8, 0)    'Line6 Center下向き
        End If
        If m_GameTime = 1049 Then
            PutTeki1_1p(22, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 50), -8, 0)    'Line6 Center下向き
        End If

        ' Tick 1066 fires both this block and the slot 31 block further down. Tick 1068 likewise
        ' places slot 24 and then slot 29.
        If m_GameTime = 1066 Then
            PutTeki1_1p(23, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2), -4, 0)    'Line6 Center下向き
        End If
        If m_GameTime = 1068 Then
            PutTeki1_1p(24, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 50), -4, 0)    'Line6 Center下向き
        End If
        If m_GameTime = 1069 Then
            PutTeki1_1p(25, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 50), -4, 0)    'Line6 Center下向き
        End If

        If m_GameTime = 1070 Then
            ' Slot 55 starts 600 past the right edge, so it covers 600 / 10 = 60 steps of its
            ' speed before reaching X = ScreenWidth, much later than slots placed at ScreenWidth +
            ' 100.
            PutTeki1_1p(55, ScreenWidth + 600, CInt((ScreenHeight - 30) / 2), -10, 0)
        End If

        If m_GameTime = 1066 Then
            ' Slot 31 reuses its tick 541 position and speed, and slot 29 below likewise reuses
            ' its tick 551 values.
            PutTeki1_1p(31, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 80), -15, 0)    'Sine4 Right下向き
        End If

        If m_GameTime = 1068 Then
            PutTeki1_1p(29, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 110), -6, 0)    'Sine3 Left下向き
        End If


        If m_GameTime = 1108 Then
            ' At tick 1108 slot 34 is placed first, at +90 with no -40 shift. Slot 32 follows at
            ' -190 with speed -5. Both differ from their values at ticks 611 and 581.
            PutTeki1_1p(34, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 + 90 + 0), -4, 0)    'Sine3 Left下向き
        End If

        If m_GameTime = 1108 Then
            PutTeki1_1p(32, ScreenWidth + 100, CInt((ScreenHeight - 30) / 2 - 110 - 80), -5, 0)    'Sine3 Left下向き
        End If

    End Sub
End Class
