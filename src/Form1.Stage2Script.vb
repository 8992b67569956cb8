' Holds the enemy spawn timeline: Put_Game_No_2 compares the shared tick counter m_GameTime
' against fixed values and, on a matching tick, calls PutTeki1_1p with a slot number, a start
' position and two speed values. Every test is an equality check, so each block fires only on the
' one tick it names, and the method relies on its caller passing through each tick value without
' skipping any. Positions are built from ScreenWidth and ScreenHeight, so the waves follow the
' screen size. InitData1_1 is called at ticks 2 and 1020, and several slot numbers are used again
' after the second call.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Blocks are not in time order and do not depend on each other, so a spawn can be added
	''' anywhere. Only where two blocks share a tick (321, 1066, 1068, 1108, 1680) does their order
	''' in the text set the order of the calls.
	''' </summary>
	Sub Put_Game_No_2()
		'ゲーム画面（モード２：タイトル画面、モード８：ゲーム中）
		
		If m_GameTime = 2 Then
			m_Back_No = 2 '背景の種類
			InitData1_1()
		End If
		
		' Five pairs, 20 ticks apart, start 120 above and below the middle value (ScreenHeight -
		' 30) / 2. For example, with ScreenHeight 600 the rows are 165 and 405. Top slots run 101
		' to 105, and bottom slots run 106 to 109 and then ch_Teki1_1_MAX.
		If m_GameTime = 320 Then
			'１−１面
			PutTeki1_1p(101, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 120, -10, 0)
			PutTeki1_1p(106, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 120, -10, 0)
		End If
		If m_GameTime = 340 Then
			'１−１面
			PutTeki1_1p(102, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 120, -10, 0)
			PutTeki1_1p(107, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 120, -10, 0)
		End If
		If m_GameTime = 360 Then
			'１−１面
			PutTeki1_1p(103, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 120, -10, 0)
			PutTeki1_1p(108, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 120, -10, 0)
		End If
		If m_GameTime = 380 Then
			'１−１面
			PutTeki1_1p(104, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 120, -10, 0)
			PutTeki1_1p(109, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 120, -10, 0)
		End If
		If m_GameTime = 400 Then
			'１−１面
			PutTeki1_1p(105, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 120, -10, 0)
			PutTeki1_1p(ch_Teki1_1_MAX, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 120, -10, 0)
		End If
		
		' Although it is listed after tick 320, this wave runs first: ten enemies in pairs every
		' 10 ticks from 220 to 260, 270 above and below the middle, with even slots on top and odd
		' slots below.
		If m_GameTime = 220 Then
			'１−１面
			PutTeki1_1p(0, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 270, -10, 0)
			PutTeki1_1p(1, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 270, -10, 0)
		End If
		If m_GameTime = 230 Then
			'１−１面
			PutTeki1_1p(2, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 270, -10, 0)
			PutTeki1_1p(3, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 270, -10, 0)
		End If
		If m_GameTime = 240 Then
			'１−１面
			PutTeki1_1p(4, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 270, -10, 0)
			PutTeki1_1p(5, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 270, -10, 0)
		End If
		If m_GameTime = 250 Then
			'１−１面
			PutTeki1_1p(6, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 270, -10, 0)
			PutTeki1_1p(7, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 270, -10, 0)
		End If
		If m_GameTime = 260 Then
			'１−１面
			PutTeki1_1p(8, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 270, -10, 0)
			PutTeki1_1p(9, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 270, -10, 0)
		End If
		
		
		' From 301 to 441, slower enemies (-4) enter one at a time in three groups of three
		' (20-22, 23-25, 26-28). Each group is set around a different row: the middle, 131 above
		' it and 101 below it.
		If m_GameTime = 301 Then
			PutTeki1_1p(20, ScreenWidth + 100, (ScreenHeight - 30) / 2, -4, 0)
		End If
		' Two separate If blocks share tick 321, so slots 21 and 22 are placed together, 50 above
		' and below the middle.
		If m_GameTime = 321 Then
			PutTeki1_1p(21, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 50, -4, 0)
		End If
		If m_GameTime = 321 Then
			PutTeki1_1p(22, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 50, -4, 0)
		End If
		
		If m_GameTime = 361 Then
			PutTeki1_1p(23, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 131, -4, 0)
		End If
		If m_GameTime = 381 Then
			PutTeki1_1p(24, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 50 - 131, -4, 0)
		End If
		If m_GameTime = 391 Then
			PutTeki1_1p(25, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 50 - 131, -4, 0)
		End If
		
		If m_GameTime = 401 Then
			PutTeki1_1p(26, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 101, -4, 0)
		End If
		If m_GameTime = 421 Then
			PutTeki1_1p(27, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 50 + 101, -4, 0)
		End If
		If m_GameTime = 441 Then
			PutTeki1_1p(28, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 50 + 101, -4, 0)
		End If
		
		' Slots 12 to 19 enter every 10 ticks with the fourth argument going from -8 to -15, one
		' step faster each time, at rows that switch between ±50, ±70 and ±100.
		If m_GameTime = 451 Then
			PutTeki1_1p(12, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 50, -8, 0)
		End If
		If m_GameTime = 461 Then
			PutTeki1_1p(13, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 50, -9, 0)
		End If
		If m_GameTime = 471 Then
			PutTeki1_1p(14, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 70, -10, 0)
		End If
		If m_GameTime = 481 Then
			PutTeki1_1p(15, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 70, -11, 0)
		End If
		If m_GameTime = 491 Then
			PutTeki1_1p(16, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 50, -12, 0)
		End If
		If m_GameTime = 501 Then
			PutTeki1_1p(17, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 50, -13, 0)
		End If
		If m_GameTime = 511 Then
			PutTeki1_1p(18, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 100, -14, 0)
		End If
		If m_GameTime = 521 Then
			PutTeki1_1p(19, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 100, -15, 0)
		End If
		
		If m_GameTime = 531 Then
			PutTeki1_1p(30, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 80, -14, 0)
		End If
		If m_GameTime = 541 Then
			PutTeki1_1p(31, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 80, -15, 0)
		End If
		If m_GameTime = 551 Then
			PutTeki1_1p(29, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 110, -6, 0)
		End If
		
		' Each of the next three groups lists its earliest tick last (581, 701, 781). In spawn
		' order, each group enters 150 above, then 130 above, then 50 below the middle, and only
		' the speeds differ between groups.
		If m_GameTime = 601 Then
			PutTeki1_1p(33, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 90 - 40, -3, 0)
		End If
		If m_GameTime = 611 Then
			PutTeki1_1p(34, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 90 - 40, -4, 0)
		End If
		If m_GameTime = 581 Then
			PutTeki1_1p(32, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 110 - 40, -6, 0)
		End If
		
		If m_GameTime = 731 Then
			PutTeki1_1p(36, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 90 - 40, -5, 0)
		End If
		If m_GameTime = 741 Then
			PutTeki1_1p(37, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 90 - 40, -6, 0)
		End If
		If m_GameTime = 701 Then
			PutTeki1_1p(35, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 110 - 40, -7, 0)
		End If
		
		If m_GameTime = 791 Then
			PutTeki1_1p(39, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 90 - 40, -4, 0)
		End If
		If m_GameTime = 801 Then
			PutTeki1_1p(40, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 90 - 40, -5, 0)
		End If
		If m_GameTime = 781 Then
			PutTeki1_1p(38, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 110 - 40, -7, 0)
		End If
		
		' Slot 41 enters alone at the middle at 880, then pairs 42/43 through 48/49 follow every
		' 10 ticks at 170 above and 100 below.
		If m_GameTime = 880 Then
			PutTeki1_1p(41, ScreenWidth + 100, (ScreenHeight - 30) / 2, -10, 0)
		End If
		If m_GameTime = 890 Then
			PutTeki1_1p(42, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 170, -10, 0)
			PutTeki1_1p(43, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 100, -10, 0)
		End If
		If m_GameTime = 900 Then
			PutTeki1_1p(44, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 170, -10, 0)
			PutTeki1_1p(45, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 100, -10, 0)
		End If
		If m_GameTime = 910 Then
			PutTeki1_1p(46, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 170, -10, 0)
			PutTeki1_1p(47, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 100, -10, 0)
		End If
		If m_GameTime = 920 Then
			' This pair starts only 10 past ScreenWidth, not 100, so it appears sooner than the rest of
			' this wave.
			PutTeki1_1p(48, ScreenWidth + 10, (ScreenHeight - 30) / 2 - 170, -10, 0)
			PutTeki1_1p(49, ScreenWidth + 10, (ScreenHeight - 30) / 2 + 100, -10, 0)
		End If
		
		' Slots 96 to 100 enter at the middle every 60 ticks from 530 to 770, alongside the waves
		' above. At 530 and 531 this places slot 96 and slot 30 one tick apart.
		If m_GameTime = 530 Then
			PutTeki1_1p(96, ScreenWidth + 100, (ScreenHeight - 30) / 2, -10, 0)
		End If
		If m_GameTime = 590 Then
			PutTeki1_1p(97, ScreenWidth + 100, (ScreenHeight - 30) / 2, -10, 0)
		End If
		If m_GameTime = 650 Then
			PutTeki1_1p(98, ScreenWidth + 100, (ScreenHeight - 30) / 2, -10, 0)
		End If
		If m_GameTime = 710 Then
			PutTeki1_1p(99, ScreenWidth + 100, (ScreenHeight - 30) / 2, -10, 0)
		End If
		If m_GameTime = 770 Then
			PutTeki1_1p(100, ScreenWidth + 100, (ScreenHeight - 30) / 2, -10, 0)
		End If
		
		' This second call falls between the last spawn at 920 and the next at 1046. Slots 20-25,
		' 29, 31, 32 and 34 are passed again after it.
		If m_GameTime = 1020 Then
			'１−１面
			InitData1_1()
		End If
		
		
		' Slots 56-60 go on top and 61-65 below, 270 from the middle at speed -6. With the
		' 21-tick, 3-unit steps noted below, the fifth pair starts at ScreenWidth + 112 on tick
		' 1304.
		If m_GameTime = 1220 Then
			'１-２面
			PutTeki1_1p(56, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(61, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 270, -6, 0)
		End If
		
		' Each step of this wave comes 21 ticks later and starts 3 further right (103, 106, 109,
		' 112 past ScreenWidth) at the same speed.
		If m_GameTime = 1241 Then
			PutTeki1_1p(57, ScreenWidth + 100 + 3, (ScreenHeight - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(62, ScreenWidth + 100 + 3, (ScreenHeight - 30) / 2 + 270, -6, 0)
		End If
		If m_GameTime = 1262 Then
			PutTeki1_1p(58, ScreenWidth + 100 + 6, (ScreenHeight - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(63, ScreenWidth + 100 + 6, (ScreenHeight - 30) / 2 + 270, -6, 0)
		End If
		If m_GameTime = 1283 Then
			PutTeki1_1p(59, ScreenWidth + 100 + 9, (ScreenHeight - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(64, ScreenWidth + 100 + 9, (ScreenHeight - 30) / 2 + 270, -6, 0)
		End If
		If m_GameTime = 1304 Then
			PutTeki1_1p(60, ScreenWidth + 100 + 12, (ScreenHeight - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(65, ScreenWidth + 100 + 12, (ScreenHeight - 30) / 2 + 270, -6, 0)
		End If
		
		' The same five-pair pattern repeats 230 ticks later with slots 66-75 and a base 32
		' further right. The first pair starts at ScreenWidth + 132 and the last at ScreenWidth +
		' 144 on tick 1534.
		If m_GameTime = 1450 Then
			PutTeki1_1p(66, ScreenWidth + 32 + 100, (ScreenHeight - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(71, ScreenWidth + 32 + 100, (ScreenHeight - 30) / 2 + 270, -6, 0)
		End If
		If m_GameTime = 1471 Then
			PutTeki1_1p(67, ScreenWidth + 32 + 100 + 3, (ScreenHeight - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(72, ScreenWidth + 32 + 100 + 3, (ScreenHeight - 30) / 2 + 270, -6, 0)
		End If
		If m_GameTime = 1492 Then
			PutTeki1_1p(68, ScreenWidth + 32 + 100 + 6, (ScreenHeight - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(73, ScreenWidth + 32 + 100 + 6, (ScreenHeight - 30) / 2 + 270, -6, 0)
		End If
		If m_GameTime = 1513 Then
			PutTeki1_1p(69, ScreenWidth + 32 + 100 + 9, (ScreenHeight - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(74, ScreenWidth + 32 + 100 + 9, (ScreenHeight - 30) / 2 + 270, -6, 0)
		End If
		If m_GameTime = 1534 Then
			PutTeki1_1p(70, ScreenWidth + 32 + 100 + 12, (ScreenHeight - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(75, ScreenWidth + 32 + 100 + 12, (ScreenHeight - 30) / 2 + 270, -6, 0)
		End If
		
		' A third repeat uses slots 76-85 with base ScreenWidth + 167 (32 + 35 + 100), stepping 21
		' ticks and 3 units up to ScreenWidth + 179 at tick 1764.
		If m_GameTime = 1680 Then
			PutTeki1_1p(76, ScreenWidth + 32 + 35 + 100, (ScreenHeight - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(81, ScreenWidth + 32 + 35 + 100, (ScreenHeight - 30) / 2 + 270, -6, 0)
		End If
		If m_GameTime = 1701 Then
			PutTeki1_1p(77, ScreenWidth + 32 + 35 + 100 + 3, (ScreenHeight - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(82, ScreenWidth + 32 + 35 + 100 + 3, (ScreenHeight - 30) / 2 + 270, -6, 0)
		End If
		If m_GameTime = 1722 Then
			PutTeki1_1p(78, ScreenWidth + 32 + 35 + 100 + 6, (ScreenHeight - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(83, ScreenWidth + 32 + 35 + 100 + 6, (ScreenHeight - 30) / 2 + 270, -6, 0)
		End If
		If m_GameTime = 1743 Then
			PutTeki1_1p(79, ScreenWidth + 32 + 35 + 100 + 9, (ScreenHeight - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(84, ScreenWidth + 32 + 35 + 100 + 9, (ScreenHeight - 30) / 2 + 270, -6, 0)
		End If
		If m_GameTime = 1764 Then
			PutTeki1_1p(80, ScreenWidth + 32 + 35 + 100 + 12, (ScreenHeight - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(85, ScreenWidth + 32 + 35 + 100 + 12, (ScreenHeight - 30) / 2 + 270, -6, 0)
		End If
		
		' This wave matches the same tick 1680 as the block above and is called after it. Slots
		' 86-95 move slower at -4 with a wider step of 31 ticks and 4 units, from ScreenWidth +
		' 146 to ScreenWidth + 162 at tick 1804.
		If m_GameTime = 1680 Then
			PutTeki1_1p(86, ScreenWidth + 114 + 32, (ScreenHeight - 30) / 2 - 270, -4, 0)
			PutTeki1_1p(91, ScreenWidth + 114 + 32, (ScreenHeight - 30) / 2 + 270, -4, 0)
		End If
		If m_GameTime = 1711 Then
			PutTeki1_1p(87, ScreenWidth + 114 + 32 + 4, (ScreenHeight - 30) / 2 - 270, -4, 0)
			PutTeki1_1p(92, ScreenWidth + 114 + 32 + 4, (ScreenHeight - 30) / 2 + 270, -4, 0)
		End If
		If m_GameTime = 1742 Then
			PutTeki1_1p(88, ScreenWidth + 114 + 32 + 8, (ScreenHeight - 30) / 2 - 270, -4, 0)
			PutTeki1_1p(93, ScreenWidth + 114 + 32 + 8, (ScreenHeight - 30) / 2 + 270, -4, 0)
		End If
		If m_GameTime = 1773 Then
			PutTeki1_1p(89, ScreenWidth + 114 + 32 + 12, (ScreenHeight - 30) / 2 - 270, -4, 0)
			PutTeki1_1p(94, ScreenWidth + 114 + 32 + 12, (ScreenHeight - 30) / 2 + 270, -4, 0)
		End If
		If m_GameTime = 1804 Then
			PutTeki1_1p(90, ScreenWidth + 114 + 32 + 16, (ScreenHeight - 30) / 2 - 270, -4, 0)
			PutTeki1_1p(95, ScreenWidth + 114 + 32 + 16, (ScreenHeight - 30) / 2 + 270, -4, 0)
		End If
		
		
		' Though placed last, these blocks run between 1046 and 1108, before the 1220 wave. Slots
		' 20-22 are sent out again at -9 and -8, two of them only one tick apart.
		If m_GameTime = 1046 Then
			PutTeki1_1p(20, ScreenWidth + 100, (ScreenHeight - 30) / 2, -9, 0)
		End If
		If m_GameTime = 1048 Then
			PutTeki1_1p(21, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 50, -8, 0)
		End If
		If m_GameTime = 1049 Then
			PutTeki1_1p(22, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 50, -8, 0)
		End If
		
		' Slots 23-25 follow 20 ticks later at -4, now set around the middle instead of 131 above
		' it.
		If m_GameTime = 1066 Then
			PutTeki1_1p(23, ScreenWidth + 100, (ScreenHeight - 30) / 2, -4, 0)
		End If
		If m_GameTime = 1068 Then
			PutTeki1_1p(24, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 50, -4, 0)
		End If
		If m_GameTime = 1069 Then
			PutTeki1_1p(25, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 50, -4, 0)
		End If
		If m_GameTime = 1070 Then
			' This enemy starts 600 past ScreenWidth. At -10 per tick, if speed is applied once per
			' tick, it reaches ScreenWidth after 60 ticks, about 3 s.
			PutTeki1_1p(55, ScreenWidth + 600, (ScreenHeight - 30) / 2, -10, 0)
		End If
		' Ticks 1066 and 1068 each match two blocks. Because of their order in the text, slot 23
		' is placed before 31, and slot 24 before 29.
		If m_GameTime = 1066 Then
			PutTeki1_1p(31, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 80, -15, 0)
		End If
		If m_GameTime = 1068 Then
			PutTeki1_1p(29, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 110, -6, 0)
		End If
		' Both 1108 blocks fire on the same tick: slot 34 at 90 below the middle and slot 32 at
		' 190 above it.
		If m_GameTime = 1108 Then
			PutTeki1_1p(34, ScreenWidth + 100, (ScreenHeight - 30) / 2 + 90 + 0, -4, 0)
		End If
		If m_GameTime = 1108 Then
			PutTeki1_1p(32, ScreenWidth + 100, (ScreenHeight - 30) / 2 - 110 - 80, -5, 0)
		End If
		
		
	End Sub
End Class
