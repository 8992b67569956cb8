Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Runs every tick and tests each time with a plain If and no Else, so every block whose time
	''' equals m_GameTime runs, in source order. A spawn fires only on an exact match: a skipped
	''' tick loses its enemies and a repeated tick places them again.
	''' </summary>
	Sub Put_Game_No_2()
		'ゲーム画面（モード２：タイトル画面、モード８：ゲーム中）
		
		If m_GameTime = 2 Then
			m_Back_No = 2 '背景の種類
			InitData1_1()
		End If
		
		If m_GameTime = 320 Then
			'１−１面
			PutTeki1_1p(101, B1280 + 100, (B720 - 30) / 2 - 120, -10, 0)
			PutTeki1_1p(106, B1280 + 100, (B720 - 30) / 2 + 120, -10, 0)
		End If
		If m_GameTime = 340 Then
			'１−１面
			PutTeki1_1p(102, B1280 + 100, (B720 - 30) / 2 - 120, -10, 0)
			PutTeki1_1p(107, B1280 + 100, (B720 - 30) / 2 + 120, -10, 0)
		End If
		If m_GameTime = 360 Then
			'１−１面
			PutTeki1_1p(103, B1280 + 100, (B720 - 30) / 2 - 120, -10, 0)
			PutTeki1_1p(108, B1280 + 100, (B720 - 30) / 2 + 120, -10, 0)
		End If
		If m_GameTime = 380 Then
			'１−１面
			PutTeki1_1p(104, B1280 + 100, (B720 - 30) / 2 - 120, -10, 0)
			PutTeki1_1p(109, B1280 + 100, (B720 - 30) / 2 + 120, -10, 0)
		End If
		If m_GameTime = 400 Then
			'１−１面
			PutTeki1_1p(105, B1280 + 100, (B720 - 30) / 2 - 120, -10, 0)
			PutTeki1_1p(ch_Teki1_1_MAX, B1280 + 100, (B720 - 30) / 2 + 120, -10, 0)
		End If
		
		If m_GameTime = 220 Then
			'１−１面
			PutTeki1_1p(0, B1280 + 100, (B720 - 30) / 2 - 270, -10, 0)
			PutTeki1_1p(1, B1280 + 100, (B720 - 30) / 2 + 270, -10, 0)
		End If
		If m_GameTime = 230 Then
			'１−１面
			PutTeki1_1p(2, B1280 + 100, (B720 - 30) / 2 - 270, -10, 0)
			PutTeki1_1p(3, B1280 + 100, (B720 - 30) / 2 + 270, -10, 0)
		End If
		If m_GameTime = 240 Then
			'１−１面
			PutTeki1_1p(4, B1280 + 100, (B720 - 30) / 2 - 270, -10, 0)
			PutTeki1_1p(5, B1280 + 100, (B720 - 30) / 2 + 270, -10, 0)
		End If
		If m_GameTime = 250 Then
			'１−１面
			PutTeki1_1p(6, B1280 + 100, (B720 - 30) / 2 - 270, -10, 0)
			PutTeki1_1p(7, B1280 + 100, (B720 - 30) / 2 + 270, -10, 0)
		End If
		If m_GameTime = 260 Then
			'１−１面
			PutTeki1_1p(8, B1280 + 100, (B720 - 30) / 2 - 270, -10, 0)
			PutTeki1_1p(9, B1280 + 100, (B720 - 30) / 2 + 270, -10, 0)
		End If
		
		
		' / is floating-point division in VB, so the Y argument is a Double. With Option Strict
		' Off, it converts implicitly if the parameter is a narrower type.
		If m_GameTime = 301 Then
			PutTeki1_1p(20, B1280 + 100, (B720 - 30) / 2, -4, 0)
		End If
		' The two blocks for tick 321 both run on that tick, upper enemy first.
		If m_GameTime = 321 Then
			PutTeki1_1p(21, B1280 + 100, (B720 - 30) / 2 - 50, -4, 0)
		End If
		If m_GameTime = 321 Then
			PutTeki1_1p(22, B1280 + 100, (B720 - 30) / 2 + 50, -4, 0)
		End If
		
		If m_GameTime = 361 Then
			PutTeki1_1p(23, B1280 + 100, (B720 - 30) / 2 - 131, -4, 0)
		End If
		If m_GameTime = 381 Then
			PutTeki1_1p(24, B1280 + 100, (B720 - 30) / 2 - 50 - 131, -4, 0)
		End If
		If m_GameTime = 391 Then
			PutTeki1_1p(25, B1280 + 100, (B720 - 30) / 2 + 50 - 131, -4, 0)
		End If
		
		If m_GameTime = 401 Then
			PutTeki1_1p(26, B1280 + 100, (B720 - 30) / 2 + 101, -4, 0)
		End If
		If m_GameTime = 421 Then
			PutTeki1_1p(27, B1280 + 100, (B720 - 30) / 2 - 50 + 101, -4, 0)
		End If
		If m_GameTime = 441 Then
			PutTeki1_1p(28, B1280 + 100, (B720 - 30) / 2 + 50 + 101, -4, 0)
		End If
		
		If m_GameTime = 451 Then
			PutTeki1_1p(12, B1280 + 100, (B720 - 30) / 2 + 50, -8, 0)
		End If
		If m_GameTime = 461 Then
			PutTeki1_1p(13, B1280 + 100, (B720 - 30) / 2 - 50, -9, 0)
		End If
		If m_GameTime = 471 Then
			PutTeki1_1p(14, B1280 + 100, (B720 - 30) / 2 - 70, -10, 0)
		End If
		If m_GameTime = 481 Then
			PutTeki1_1p(15, B1280 + 100, (B720 - 30) / 2 + 70, -11, 0)
		End If
		If m_GameTime = 491 Then
			PutTeki1_1p(16, B1280 + 100, (B720 - 30) / 2 + 50, -12, 0)
		End If
		If m_GameTime = 501 Then
			PutTeki1_1p(17, B1280 + 100, (B720 - 30) / 2 - 50, -13, 0)
		End If
		If m_GameTime = 511 Then
			PutTeki1_1p(18, B1280 + 100, (B720 - 30) / 2 + 100, -14, 0)
		End If
		If m_GameTime = 521 Then
			PutTeki1_1p(19, B1280 + 100, (B720 - 30) / 2 - 100, -15, 0)
		End If
		
		If m_GameTime = 531 Then
			PutTeki1_1p(30, B1280 + 100, (B720 - 30) / 2 - 80, -14, 0)
		End If
		If m_GameTime = 541 Then
			PutTeki1_1p(31, B1280 + 100, (B720 - 30) / 2 + 80, -15, 0)
		End If
		If m_GameTime = 551 Then
			PutTeki1_1p(29, B1280 + 100, (B720 - 30) / 2 - 110, -6, 0)
		End If
		
		If m_GameTime = 601 Then
			PutTeki1_1p(33, B1280 + 100, (B720 - 30) / 2 - 90 - 40, -3, 0)
		End If
		If m_GameTime = 611 Then
			PutTeki1_1p(34, B1280 + 100, (B720 - 30) / 2 + 90 - 40, -4, 0)
		End If
		' This block is out of time order in the source. The order doesn't matter here because
		' each block tests for an exact tick.
		If m_GameTime = 581 Then
			PutTeki1_1p(32, B1280 + 100, (B720 - 30) / 2 - 110 - 40, -6, 0)
		End If
		
		If m_GameTime = 731 Then
			PutTeki1_1p(36, B1280 + 100, (B720 - 30) / 2 - 90 - 40, -5, 0)
		End If
		If m_GameTime = 741 Then
			PutTeki1_1p(37, B1280 + 100, (B720 - 30) / 2 + 90 - 40, -6, 0)
		End If
		If m_GameTime = 701 Then
			PutTeki1_1p(35, B1280 + 100, (B720 - 30) / 2 - 110 - 40, -7, 0)
		End If
		
		If m_GameTime = 791 Then
			PutTeki1_1p(39, B1280 + 100, (B720 - 30) / 2 - 90 - 40, -4, 0)
		End If
		If m_GameTime = 801 Then
			PutTeki1_1p(40, B1280 + 100, (B720 - 30) / 2 + 90 - 40, -5, 0)
		End If
		If m_GameTime = 781 Then
			PutTeki1_1p(38, B1280 + 100, (B720 - 30) / 2 - 110 - 40, -7, 0)
		End If
		
		If m_GameTime = 880 Then
			PutTeki1_1p(41, B1280 + 100, (B720 - 30) / 2, -10, 0)
		End If
		If m_GameTime = 890 Then
			PutTeki1_1p(42, B1280 + 100, (B720 - 30) / 2 - 170, -10, 0)
			PutTeki1_1p(43, B1280 + 100, (B720 - 30) / 2 + 100, -10, 0)
		End If
		If m_GameTime = 900 Then
			PutTeki1_1p(44, B1280 + 100, (B720 - 30) / 2 - 170, -10, 0)
			PutTeki1_1p(45, B1280 + 100, (B720 - 30) / 2 + 100, -10, 0)
		End If
		If m_GameTime = 910 Then
			PutTeki1_1p(46, B1280 + 100, (B720 - 30) / 2 - 170, -10, 0)
			PutTeki1_1p(47, B1280 + 100, (B720 - 30) / 2 + 100, -10, 0)
		End If
		If m_GameTime = 920 Then
			' This pair starts only 10 past B1280, not 100, so it appears sooner than the rest of
			' this wave.
			PutTeki1_1p(48, B1280 + 10, (B720 - 30) / 2 - 170, -10, 0)
			PutTeki1_1p(49, B1280 + 10, (B720 - 30) / 2 + 100, -10, 0)
		End If
		
		If m_GameTime = 530 Then
			PutTeki1_1p(96, B1280 + 100, (B720 - 30) / 2, -10, 0)
		End If
		If m_GameTime = 590 Then
			PutTeki1_1p(97, B1280 + 100, (B720 - 30) / 2, -10, 0)
		End If
		If m_GameTime = 650 Then
			PutTeki1_1p(98, B1280 + 100, (B720 - 30) / 2, -10, 0)
		End If
		If m_GameTime = 710 Then
			PutTeki1_1p(99, B1280 + 100, (B720 - 30) / 2, -10, 0)
		End If
		If m_GameTime = 770 Then
			PutTeki1_1p(100, B1280 + 100, (B720 - 30) / 2, -10, 0)
		End If
		
		' InitData1_1 runs again here, after the stage 1-1 waves. The spawns from tick 1046 on
		' reuse indices 20 to 25, 29, 31, 32 and 34, which stage 1-1 already placed.
		If m_GameTime = 1020 Then
			'１−１面
			InitData1_1()
		End If
		
		
		If m_GameTime = 1220 Then
			'１-２面
			PutTeki1_1p(56, B1280 + 100, (B720 - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(61, B1280 + 100, (B720 - 30) / 2 + 270, -6, 0)
		End If
		
		' Each step of this wave comes 21 ticks later and starts 3 further right (103, 106, 109,
		' 112 past B1280) at the same speed.
		If m_GameTime = 1241 Then
			PutTeki1_1p(57, B1280 + 100 + 3, (B720 - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(62, B1280 + 100 + 3, (B720 - 30) / 2 + 270, -6, 0)
		End If
		If m_GameTime = 1262 Then
			PutTeki1_1p(58, B1280 + 100 + 6, (B720 - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(63, B1280 + 100 + 6, (B720 - 30) / 2 + 270, -6, 0)
		End If
		If m_GameTime = 1283 Then
			PutTeki1_1p(59, B1280 + 100 + 9, (B720 - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(64, B1280 + 100 + 9, (B720 - 30) / 2 + 270, -6, 0)
		End If
		If m_GameTime = 1304 Then
			PutTeki1_1p(60, B1280 + 100 + 12, (B720 - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(65, B1280 + 100 + 12, (B720 - 30) / 2 + 270, -6, 0)
		End If
		
		If m_GameTime = 1450 Then
			PutTeki1_1p(66, B1280 + 32 + 100, (B720 - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(71, B1280 + 32 + 100, (B720 - 30) / 2 + 270, -6, 0)
		End If
		If m_GameTime = 1471 Then
			PutTeki1_1p(67, B1280 + 32 + 100 + 3, (B720 - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(72, B1280 + 32 + 100 + 3, (B720 - 30) / 2 + 270, -6, 0)
		End If
		If m_GameTime = 1492 Then
			PutTeki1_1p(68, B1280 + 32 + 100 + 6, (B720 - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(73, B1280 + 32 + 100 + 6, (B720 - 30) / 2 + 270, -6, 0)
		End If
		If m_GameTime = 1513 Then
			PutTeki1_1p(69, B1280 + 32 + 100 + 9, (B720 - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(74, B1280 + 32 + 100 + 9, (B720 - 30) / 2 + 270, -6, 0)
		End If
		If m_GameTime = 1534 Then
			PutTeki1_1p(70, B1280 + 32 + 100 + 12, (B720 - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(75, B1280 + 32 + 100 + 12, (B720 - 30) / 2 + 270, -6, 0)
		End If
		
		If m_GameTime = 1680 Then
			PutTeki1_1p(76, B1280 + 32 + 35 + 100, (B720 - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(81, B1280 + 32 + 35 + 100, (B720 - 30) / 2 + 270, -6, 0)
		End If
		If m_GameTime = 1701 Then
			PutTeki1_1p(77, B1280 + 32 + 35 + 100 + 3, (B720 - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(82, B1280 + 32 + 35 + 100 + 3, (B720 - 30) / 2 + 270, -6, 0)
		End If
		If m_GameTime = 1722 Then
			PutTeki1_1p(78, B1280 + 32 + 35 + 100 + 6, (B720 - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(83, B1280 + 32 + 35 + 100 + 6, (B720 - 30) / 2 + 270, -6, 0)
		End If
		If m_GameTime = 1743 Then
			PutTeki1_1p(79, B1280 + 32 + 35 + 100 + 9, (B720 - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(84, B1280 + 32 + 35 + 100 + 9, (B720 - 30) / 2 + 270, -6, 0)
		End If
		If m_GameTime = 1764 Then
			PutTeki1_1p(80, B1280 + 32 + 35 + 100 + 12, (B720 - 30) / 2 - 270, -6, 0)
			PutTeki1_1p(85, B1280 + 32 + 35 + 100 + 12, (B720 - 30) / 2 + 270, -6, 0)
		End If
		
		' Tick 1680 also matches the block above, so four enemies are placed on that tick.
		If m_GameTime = 1680 Then
			PutTeki1_1p(86, B1280 + 114 + 32, (B720 - 30) / 2 - 270, -4, 0)
			PutTeki1_1p(91, B1280 + 114 + 32, (B720 - 30) / 2 + 270, -4, 0)
		End If
		' This wave uses a 31-tick gap and 4-unit X steps at speed -4.
		If m_GameTime = 1711 Then
			PutTeki1_1p(87, B1280 + 114 + 32 + 4, (B720 - 30) / 2 - 270, -4, 0)
			PutTeki1_1p(92, B1280 + 114 + 32 + 4, (B720 - 30) / 2 + 270, -4, 0)
		End If
		If m_GameTime = 1742 Then
			PutTeki1_1p(88, B1280 + 114 + 32 + 8, (B720 - 30) / 2 - 270, -4, 0)
			PutTeki1_1p(93, B1280 + 114 + 32 + 8, (B720 - 30) / 2 + 270, -4, 0)
		End If
		If m_GameTime = 1773 Then
			PutTeki1_1p(89, B1280 + 114 + 32 + 12, (B720 - 30) / 2 - 270, -4, 0)
			PutTeki1_1p(94, B1280 + 114 + 32 + 12, (B720 - 30) / 2 + 270, -4, 0)
		End If
		If m_GameTime = 1804 Then
			PutTeki1_1p(90, B1280 + 114 + 32 + 16, (B720 - 30) / 2 - 270, -4, 0)
			PutTeki1_1p(95, B1280 + 114 + 32 + 16, (B720 - 30) / 2 + 270, -4, 0)
		End If
		
		
		' These reuse stage 1-1 enemy indices with new times and speeds.
		If m_GameTime = 1046 Then
			PutTeki1_1p(20, B1280 + 100, (B720 - 30) / 2, -9, 0)
		End If
		If m_GameTime = 1048 Then
			PutTeki1_1p(21, B1280 + 100, (B720 - 30) / 2 - 50, -8, 0)
		End If
		If m_GameTime = 1049 Then
			PutTeki1_1p(22, B1280 + 100, (B720 - 30) / 2 + 50, -8, 0)
		End If
		
		If m_GameTime = 1066 Then
			PutTeki1_1p(23, B1280 + 100, (B720 - 30) / 2, -4, 0)
		End If
		If m_GameTime = 1068 Then
			PutTeki1_1p(24, B1280 + 100, (B720 - 30) / 2 - 50, -4, 0)
		End If
		If m_GameTime = 1069 Then
			PutTeki1_1p(25, B1280 + 100, (B720 - 30) / 2 + 50, -4, 0)
		End If
		If m_GameTime = 1070 Then
			' This enemy starts 600 past B1280. At -10 per tick, if speed is applied once per
			' tick, it reaches B1280 after 60 ticks, about 3 s.
			PutTeki1_1p(55, B1280 + 600, (B720 - 30) / 2, -10, 0)
		End If
		' Ticks 1066 and 1068 each match two blocks, so each places two enemies.
		If m_GameTime = 1066 Then
			PutTeki1_1p(31, B1280 + 100, (B720 - 30) / 2 + 80, -15, 0)
		End If
		If m_GameTime = 1068 Then
			PutTeki1_1p(29, B1280 + 100, (B720 - 30) / 2 - 110, -6, 0)
		End If
		If m_GameTime = 1108 Then
			PutTeki1_1p(34, B1280 + 100, (B720 - 30) / 2 + 90 + 0, -4, 0)
		End If
		' Tick 1108 matches the block above too, so enemies 34 and 32 are placed together.
		If m_GameTime = 1108 Then
			PutTeki1_1p(32, B1280 + 100, (B720 - 30) / 2 - 110 - 80, -5, 0)
		End If
		
		
	End Sub
End Class
