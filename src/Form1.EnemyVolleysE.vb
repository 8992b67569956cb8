' Fires and moves aimed enemy bullet volleys of several kinds, each kept in parallel arrays
' indexed by enemy number and one of seven slots. For each kind, Init clears every slot and the
' per-enemy counter. Set is called with an enemy index to step that counter and pass a slot to
' Put. Put launches an inactive slot from the enemy toward where the player is at that moment.
' Move, called each tick, advances each active bullet along its aim angle plus a fixed offset,
' parks it at -5550 once it leaves the screen margins, and sets ch_Jiki1_1_BonBon to 1 when a
' bullet's point lands inside the player's 80 by 50 box.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	'
	'
	'
	'TCHIKU1_1_JIKI1_1
	'
	'敵1_1
	'
	'エネミーショット1_1_Val1_1_3
	'エネミーショット1_1_Val1_1_4
	'エネミーショット1_1_Val1_1_5
	'エネミーショット1_1_Val1_1_6
	'エネミーショット1_1_Val1_1_7
	'
	'----------------------------------------------------
	Public Sub MoveTeki1_1_E_Val1_1_3()
		' Loops over every enemy index and all seven slots on each call; an inactive slot is not
		' moved but still goes through the bounds and hit tests below.
		Dim Kazu0 As Integer
		Dim Kazu1 As Integer
		For Kazu0 = 0 To ch_Teki1_1_MAX
			For Kazu1 = 0 To 6
				If ch_Teki1_1_E_Val1_1_3_active(Kazu0, Kazu1) = 1 Then
					' The heading is dr plus PI/1.125, which is 160 degrees. dr is the angle from
					' the player point to the bullet, so the heading is 20 degrees short of
					' pointing straight back at the player. Example: with speed 34 and dr = 0
					' (player due left), cos 160 degrees gives -31.95, so CInt moves x by -32; y
					' moves by CInt(34 * 0.342) = 12.
					ch_Teki1_1_E_Val1_1_3_x(Kazu0, Kazu1) += CInt(ch_Teki1_1_E_Val1_1_3_dx(Kazu0, Kazu1) * System.Math.Cos(System.Math.PI / 1.125 + ch_Teki1_1_E_Val1_1_3_dr(Kazu0, Kazu1)))
					' dx and dy are separate per-axis speeds, so equal values keep the path on the
					' angle; CInt rounds each step to the nearest integer, adding up to half a
					' pixel of error per axis per tick.
					ch_Teki1_1_E_Val1_1_3_y(Kazu0, Kazu1) += CInt(ch_Teki1_1_E_Val1_1_3_dy(Kazu0, Kazu1) * System.Math.Sin(System.Math.PI / 1.125 + ch_Teki1_1_E_Val1_1_3_dr(Kazu0, Kazu1)))
				End If
				' Same rule as Val1_1_4: each slot is parked once it leaves the screen.
				If ch_Teki1_1_E_Val1_1_3_x(Kazu0, Kazu1) <= -30 Or ch_Teki1_1_E_Val1_1_3_x(Kazu0, Kazu1) >= ScreenWidth + 30 Or ch_Teki1_1_E_Val1_1_3_y(Kazu0, Kazu1) <= -60 Or ch_Teki1_1_E_Val1_1_3_y(Kazu0, Kazu1) >= ScreenHeight + 60 Then
					' Parking also zeroes both speeds and clears active, so the slot is free for
					' its Put to relaunch.
					ch_Teki1_1_E_Val1_1_3_x(Kazu0, Kazu1) = -5550
					ch_Teki1_1_E_Val1_1_3_y(Kazu0, Kazu1) = -5550
					ch_Teki1_1_E_Val1_1_3_dx(Kazu0, Kazu1) = 0
					ch_Teki1_1_E_Val1_1_3_dy(Kazu0, Kazu1) = 0
					ch_Teki1_1_E_Val1_1_3_active(Kazu0, Kazu1) = 0
				End If
				' The x > 0 gate keeps parked slots (-5550) and zeroed slots out of the hit test;
				' it also means a bullet at x <= 0 never hits, even while still inside the -30
				' margin.
				If ch_Teki1_1_E_Val1_1_3_x(Kazu0, Kazu1) > 0 Then
					' Hits are taken while the player is active, or, whatever the active flag is,
					' while BonBon is still 0.
					If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
						' The bullet is treated as the single point (x + 5, y + 5) and is tested
						' against the player box from (Px, Py) to (Px + 80, Py + 50), with both
						' edges included.
						If ch_Teki1_1_E_Val1_1_3_x(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_1_3_x(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Px + 80 Then
							If ch_Teki1_1_E_Val1_1_3_y(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_1_3_y(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Py + 50 Then
								' This only raises BonBon; nothing here lowers it, and the loop
								' goes on through the remaining bullets.
								ch_Jiki1_1_BonBon = 1
							End If
						End If
					End If
				End If
			Next
		Next
	End Sub
	'
	'----------------------------------------------------
	Public Sub InitTeki1_1_E_Val1_1_4()
		' Zeroes every slot of every enemy. x = 0 is inside the screen bounds, so Move does not
		' park a cleared slot, yet the slot cannot hit the player because of the x > 0 test.
		Dim Kazu0 As Integer
		Dim Kazu1 As Integer
		For Kazu0 = 0 To ch_Teki1_1_MAX
			For Kazu1 = 0 To 6
				ch_Teki1_1_E_Val1_1_4_x(Kazu0, Kazu1) = 0
				ch_Teki1_1_E_Val1_1_4_y(Kazu0, Kazu1) = 0
				ch_Teki1_1_E_Val1_1_4_dx(Kazu0, Kazu1) = 0
				ch_Teki1_1_E_Val1_1_4_dy(Kazu0, Kazu1) = 0
				ch_Teki1_1_E_Val1_1_4_dr(Kazu0, Kazu1) = 0
				ch_Teki1_1_E_Val1_1_4_drt(Kazu0, Kazu1) = 0
				ch_Teki1_1_E_Val1_1_4_acnt(Kazu0, Kazu1) = 0
				ch_Teki1_1_E_Val1_1_4_active(Kazu0, Kazu1) = 0
			Next
			' The launch counter is kept per enemy, not per slot, and it is the value that Set
			' steps.
			ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) = 0
		Next
	End Sub
	'
	'----------------------------------------------------
	Public Sub PutTeki1_1_E_Val1_1_4(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		' A slot already in flight is left alone, so a repeated call for it does nothing and does
		' not touch the counter.
		If ch_Teki1_1_E_Val1_1_4_active(Kazu0, Kazu1) = 0 Then
			' Bullets start 10 pixels right of and 10 pixels below the enemy's Px, Py.
			ch_Teki1_1_E_Val1_1_4_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
			ch_Teki1_1_E_Val1_1_4_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
			' Speed per axis is 34 plus m_Back_No, so it rises with m_Back_No; with m_Back_No = 2,
			' each step is 36 long.
			ch_Teki1_1_E_Val1_1_4_dx(Kazu0, Kazu1) = 34 + m_Back_No
			ch_Teki1_1_E_Val1_1_4_dy(Kazu0, Kazu1) = 34 + m_Back_No
			' Atan2 of the bullet point minus the player point (Px + 40, Py + 20) gives an angle
			' pointing away from the player, and Move adds an offset near PI to turn it back
			' toward the player. The aim is fixed at launch, so the bullet does not follow later
			' player movement.
			ch_Teki1_1_E_Val1_1_4_dr(Kazu0, Kazu1) = System.Math.Atan2(ch_Teki1_1_E_Val1_1_4_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 20), ch_Teki1_1_E_Val1_1_4_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 40))
			ch_Teki1_1_E_Val1_1_4_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_E_Val1_1_4_acnt(Kazu0, Kazu1) = 0
			' Resetting this enemy's counter here makes Set count from zero again after every
			' successful launch.
			ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) = 0
			ch_Teki1_1_E_Val1_1_4_active(Kazu0, Kazu1) = 1
		End If
	End Sub
	'
	'----------------------------------------------------
	Public Sub SetTeki1_1_E_Val1_1_4(ByVal Kazu0 As Integer)
		' Slot k is requested when the counter equals k + 1. A successful Put resets the counter,
		' so the sequence restarts. For example, starting from 0 with all slots free: call 1 fires
		' slot 0 and resets the counter; call 2 reaches 1 and finds slot 0 busy; call 3 reaches 2
		' and fires slot 1. Slot k therefore launches only while slots 0 to k-1 are still in
		' flight.
		ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) += 1
		If ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) = 1 Then
			PutTeki1_1_E_Val1_1_4(Kazu0, 0)
		End If
		If ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) = 2 Then
			PutTeki1_1_E_Val1_1_4(Kazu0, 1)
		End If
		If ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) = 3 Then
			PutTeki1_1_E_Val1_1_4(Kazu0, 2)
		End If
		If ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) = 4 Then
			PutTeki1_1_E_Val1_1_4(Kazu0, 3)
		End If
		If ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) = 5 Then
			PutTeki1_1_E_Val1_1_4(Kazu0, 4)
		End If
		If ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) = 6 Then
			PutTeki1_1_E_Val1_1_4(Kazu0, 5)
		End If
		If ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) = 7 Then
			PutTeki1_1_E_Val1_1_4(Kazu0, 6)
		End If
		' Once the counter passes 7 without a launch, no slot is tried again until the counter
		' reaches 80 and is set back to 0. That means 73 calls go by with no attempt.
		If ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) >= 80 Then
			ch_Teki1_1_E_Val1_1_4_cnt(Kazu0) = 0
		End If
	End Sub
	'
	'----------------------------------------------------
	Public Sub MoveTeki1_1_E_Val1_1_4()
		' Same flow as the Val1_1_3 mover, applied to the Val1_1_4 arrays.
		Dim Kazu0 As Integer
		Dim Kazu1 As Integer
		For Kazu0 = 0 To ch_Teki1_1_MAX
			For Kazu1 = 0 To 6
				If ch_Teki1_1_E_Val1_1_4_active(Kazu0, Kazu1) = 1 Then
					' PI/0.9 is 200 degrees, 20 degrees past the direct line on the side opposite
					' Val1_1_3's 160 degrees, so the two kinds fan out on either side of the
					' player.
					ch_Teki1_1_E_Val1_1_4_x(Kazu0, Kazu1) += CInt(ch_Teki1_1_E_Val1_1_4_dx(Kazu0, Kazu1) * System.Math.Cos(System.Math.PI / 0.9 + ch_Teki1_1_E_Val1_1_4_dr(Kazu0, Kazu1)))
					ch_Teki1_1_E_Val1_1_4_y(Kazu0, Kazu1) += CInt(ch_Teki1_1_E_Val1_1_4_dy(Kazu0, Kazu1) * System.Math.Sin(System.Math.PI / 0.9 + ch_Teki1_1_E_Val1_1_4_dr(Kazu0, Kazu1)))
				End If
				' Each slot is tested on its own, so a bullet is parked once it leaves the screen.
				' Parking puts the slot at -5550, which passes this test again, so it stays parked
				' until it is fired.
				If ch_Teki1_1_E_Val1_1_4_x(Kazu0, Kazu1) <= -30 Or ch_Teki1_1_E_Val1_1_4_x(Kazu0, Kazu1) >= ScreenWidth + 30 Or ch_Teki1_1_E_Val1_1_4_y(Kazu0, Kazu1) <= -60 Or ch_Teki1_1_E_Val1_1_4_y(Kazu0, Kazu1) >= ScreenHeight + 60 Then
					ch_Teki1_1_E_Val1_1_4_x(Kazu0, Kazu1) = -5550
					ch_Teki1_1_E_Val1_1_4_y(Kazu0, Kazu1) = -5550
					ch_Teki1_1_E_Val1_1_4_dx(Kazu0, Kazu1) = 0
					ch_Teki1_1_E_Val1_1_4_dy(Kazu0, Kazu1) = 0
					ch_Teki1_1_E_Val1_1_4_active(Kazu0, Kazu1) = 0
				End If
				' The bounds test runs before this hit test, so a bullet that leaves the screen on
				' this tick is parked first and cannot score a hit from its off-screen position.
				If ch_Teki1_1_E_Val1_1_4_x(Kazu0, Kazu1) > 0 Then
					If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
						If ch_Teki1_1_E_Val1_1_4_x(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_1_4_x(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Px + 80 Then
							If ch_Teki1_1_E_Val1_1_4_y(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_1_4_y(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Py + 50 Then
								ch_Jiki1_1_BonBon = 1
							End If
						End If
					End If
				End If
			Next
		Next
	End Sub
	'
	'----------------------------------------------------
	Public Sub InitTeki1_1_E_Val1_1_5()
		' Clears the Val1_1_5 arrays and counter the same way the Val1_1_4 initializer does.
		Dim Kazu0 As Integer
		Dim Kazu1 As Integer
		For Kazu0 = 0 To ch_Teki1_1_MAX
			For Kazu1 = 0 To 6
				ch_Teki1_1_E_Val1_1_5_x(Kazu0, Kazu1) = 0
				ch_Teki1_1_E_Val1_1_5_y(Kazu0, Kazu1) = 0
				ch_Teki1_1_E_Val1_1_5_dx(Kazu0, Kazu1) = 0
				ch_Teki1_1_E_Val1_1_5_dy(Kazu0, Kazu1) = 0
				ch_Teki1_1_E_Val1_1_5_dr(Kazu0, Kazu1) = 0
				ch_Teki1_1_E_Val1_1_5_drt(Kazu0, Kazu1) = 0
				ch_Teki1_1_E_Val1_1_5_acnt(Kazu0, Kazu1) = 0
				ch_Teki1_1_E_Val1_1_5_active(Kazu0, Kazu1) = 0
			Next
			ch_Teki1_1_E_Val1_1_5_cnt(Kazu0) = 0
		Next
	End Sub
	'
	'----------------------------------------------------
	Public Sub PutTeki1_1_E_Val1_1_5(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		' Same launch rule as Val1_1_4: same start offset, same speed, same aim at the player
		' point, and the same reset of this kind's own counter.
		If ch_Teki1_1_E_Val1_1_5_active(Kazu0, Kazu1) = 0 Then
			ch_Teki1_1_E_Val1_1_5_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
			ch_Teki1_1_E_Val1_1_5_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
			ch_Teki1_1_E_Val1_1_5_dx(Kazu0, Kazu1) = 34 + m_Back_No
			ch_Teki1_1_E_Val1_1_5_dy(Kazu0, Kazu1) = 34 + m_Back_No
			ch_Teki1_1_E_Val1_1_5_dr(Kazu0, Kazu1) = System.Math.Atan2(ch_Teki1_1_E_Val1_1_5_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 20), ch_Teki1_1_E_Val1_1_5_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 40))
			ch_Teki1_1_E_Val1_1_5_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_E_Val1_1_5_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_E_Val1_1_5_cnt(Kazu0) = 0
			ch_Teki1_1_E_Val1_1_5_active(Kazu0, Kazu1) = 1
		End If
	End Sub
	'
	'----------------------------------------------------
	Public Sub SetTeki1_1_E_Val1_1_5(ByVal Kazu0 As Integer)
		' Same stepping as Val1_1_4's Set, but with its own counter, so the two kinds advance
		' independently when both are called.
		ch_Teki1_1_E_Val1_1_5_cnt(Kazu0) += 1
		If ch_Teki1_1_E_Val1_1_5_cnt(Kazu0) = 1 Then
			PutTeki1_1_E_Val1_1_5(Kazu0, 0)
		End If
		If ch_Teki1_1_E_Val1_1_5_cnt(Kazu0) = 2 Then
			PutTeki1_1_E_Val1_1_5(Kazu0, 1)
		End If
		If ch_Teki1_1_E_Val1_1_5_cnt(Kazu0) = 3 Then
			PutTeki1_1_E_Val1_1_5(Kazu0, 2)
		End If
		If ch_Teki1_1_E_Val1_1_5_cnt(Kazu0) = 4 Then
			PutTeki1_1_E_Val1_1_5(Kazu0, 3)
		End If
		If ch_Teki1_1_E_Val1_1_5_cnt(Kazu0) = 5 Then
			PutTeki1_1_E_Val1_1_5(Kazu0, 4)
		End If
		If ch_Teki1_1_E_Val1_1_5_cnt(Kazu0) = 6 Then
			PutTeki1_1_E_Val1_1_5(Kazu0, 5)
		End If
		If ch_Teki1_1_E_Val1_1_5_cnt(Kazu0) = 7 Then
			PutTeki1_1_E_Val1_1_5(Kazu0, 6)
		End If
		If ch_Teki1_1_E_Val1_1_5_cnt(Kazu0) >= 80 Then
			ch_Teki1_1_E_Val1_1_5_cnt(Kazu0) = 0
		End If
	End Sub
	'
	'----------------------------------------------------
	Public Sub MoveTeki1_1_E_Val1_1_5()
		Dim Kazu0 As Integer
		Dim Kazu1 As Integer
		For Kazu0 = 0 To ch_Teki1_1_MAX
			For Kazu1 = 0 To 6
				If ch_Teki1_1_E_Val1_1_5_active(Kazu0, Kazu1) = 1 Then
					' PI/1.2 is 150 degrees, a 30 degree offset from the direct line. That is
					' wider than Val1_1_3's 20 degrees and on the same side.
					ch_Teki1_1_E_Val1_1_5_x(Kazu0, Kazu1) += CInt(ch_Teki1_1_E_Val1_1_5_dx(Kazu0, Kazu1) * System.Math.Cos(System.Math.PI / 1.2 + ch_Teki1_1_E_Val1_1_5_dr(Kazu0, Kazu1)))
					ch_Teki1_1_E_Val1_1_5_y(Kazu0, Kazu1) += CInt(ch_Teki1_1_E_Val1_1_5_dy(Kazu0, Kazu1) * System.Math.Sin(System.Math.PI / 1.2 + ch_Teki1_1_E_Val1_1_5_dr(Kazu0, Kazu1)))
				End If
				' Each slot is parked on its own, as in Val1_1_4.
				If ch_Teki1_1_E_Val1_1_5_x(Kazu0, Kazu1) <= -30 Or ch_Teki1_1_E_Val1_1_5_x(Kazu0, Kazu1) >= ScreenWidth + 30 Or ch_Teki1_1_E_Val1_1_5_y(Kazu0, Kazu1) <= -60 Or ch_Teki1_1_E_Val1_1_5_y(Kazu0, Kazu1) >= ScreenHeight + 60 Then
					ch_Teki1_1_E_Val1_1_5_x(Kazu0, Kazu1) = -5550
					ch_Teki1_1_E_Val1_1_5_y(Kazu0, Kazu1) = -5550
					ch_Teki1_1_E_Val1_1_5_dx(Kazu0, Kazu1) = 0
					ch_Teki1_1_E_Val1_1_5_dy(Kazu0, Kazu1) = 0
					ch_Teki1_1_E_Val1_1_5_active(Kazu0, Kazu1) = 0
				End If
				' The x > 0 gate and the point-in-box test are the same as in the other movers.
				If ch_Teki1_1_E_Val1_1_5_x(Kazu0, Kazu1) > 0 Then
					If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
						If ch_Teki1_1_E_Val1_1_5_x(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_1_5_x(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Px + 80 Then
							If ch_Teki1_1_E_Val1_1_5_y(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_1_5_y(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Py + 50 Then
								ch_Jiki1_1_BonBon = 1
							End If
						End If
					End If
				End If
			Next
		Next
	End Sub
	'
	'----------------------------------------------------
	Public Sub InitTeki1_1_E_Val1_1_6()
		' Clears the Val1_1_6 arrays and counter the same way.
		Dim Kazu0 As Integer
		Dim Kazu1 As Integer
		For Kazu0 = 0 To ch_Teki1_1_MAX
			For Kazu1 = 0 To 6
				ch_Teki1_1_E_Val1_1_6_x(Kazu0, Kazu1) = 0
				ch_Teki1_1_E_Val1_1_6_y(Kazu0, Kazu1) = 0
				ch_Teki1_1_E_Val1_1_6_dx(Kazu0, Kazu1) = 0
				ch_Teki1_1_E_Val1_1_6_dy(Kazu0, Kazu1) = 0
				ch_Teki1_1_E_Val1_1_6_dr(Kazu0, Kazu1) = 0
				ch_Teki1_1_E_Val1_1_6_drt(Kazu0, Kazu1) = 0
				ch_Teki1_1_E_Val1_1_6_acnt(Kazu0, Kazu1) = 0
				ch_Teki1_1_E_Val1_1_6_active(Kazu0, Kazu1) = 0
			Next
			ch_Teki1_1_E_Val1_1_6_cnt(Kazu0) = 0
		Next
	End Sub
	'
	'----------------------------------------------------
	Public Sub PutTeki1_1_E_Val1_1_6(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		' Launches only a free slot, with the same start, speed and aim as the other kinds.
		If ch_Teki1_1_E_Val1_1_6_active(Kazu0, Kazu1) = 0 Then
			ch_Teki1_1_E_Val1_1_6_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
			ch_Teki1_1_E_Val1_1_6_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
			ch_Teki1_1_E_Val1_1_6_dx(Kazu0, Kazu1) = 34 + m_Back_No
			ch_Teki1_1_E_Val1_1_6_dy(Kazu0, Kazu1) = 34 + m_Back_No
			ch_Teki1_1_E_Val1_1_6_dr(Kazu0, Kazu1) = System.Math.Atan2(ch_Teki1_1_E_Val1_1_6_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 20), ch_Teki1_1_E_Val1_1_6_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 40))
			ch_Teki1_1_E_Val1_1_6_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_E_Val1_1_6_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_E_Val1_1_6_cnt(Kazu0) = 0
			ch_Teki1_1_E_Val1_1_6_active(Kazu0, Kazu1) = 1
		End If
	End Sub
	'
	'----------------------------------------------------
	Public Sub SetTeki1_1_E_Val1_1_6(ByVal Kazu0 As Integer)
		' Uses the same restart-on-launch counting as Val1_1_4, on the Val1_1_6 counter.
		ch_Teki1_1_E_Val1_1_6_cnt(Kazu0) += 1
		If ch_Teki1_1_E_Val1_1_6_cnt(Kazu0) = 1 Then
			PutTeki1_1_E_Val1_1_6(Kazu0, 0)
		End If
		If ch_Teki1_1_E_Val1_1_6_cnt(Kazu0) = 2 Then
			PutTeki1_1_E_Val1_1_6(Kazu0, 1)
		End If
		If ch_Teki1_1_E_Val1_1_6_cnt(Kazu0) = 3 Then
			PutTeki1_1_E_Val1_1_6(Kazu0, 2)
		End If
		If ch_Teki1_1_E_Val1_1_6_cnt(Kazu0) = 4 Then
			PutTeki1_1_E_Val1_1_6(Kazu0, 3)
		End If
		If ch_Teki1_1_E_Val1_1_6_cnt(Kazu0) = 5 Then
			PutTeki1_1_E_Val1_1_6(Kazu0, 4)
		End If
		If ch_Teki1_1_E_Val1_1_6_cnt(Kazu0) = 6 Then
			PutTeki1_1_E_Val1_1_6(Kazu0, 5)
		End If
		If ch_Teki1_1_E_Val1_1_6_cnt(Kazu0) = 7 Then
			PutTeki1_1_E_Val1_1_6(Kazu0, 6)
		End If
		If ch_Teki1_1_E_Val1_1_6_cnt(Kazu0) >= 80 Then
			ch_Teki1_1_E_Val1_1_6_cnt(Kazu0) = 0
		End If
	End Sub
	'
	'----------------------------------------------------
	Public Sub MoveTeki1_1_E_Val1_1_6()
		Dim Kazu0 As Integer
		Dim Kazu1 As Integer
		For Kazu0 = 0 To ch_Teki1_1_MAX
			For Kazu1 = 0 To 6
				If ch_Teki1_1_E_Val1_1_6_active(Kazu0, Kazu1) = 1 Then
					' PI * 7 / 6 is 210 degrees, 30 degrees past the direct line, mirroring
					' Val1_1_5 the way Val1_1_4 mirrors Val1_1_3.
					ch_Teki1_1_E_Val1_1_6_x(Kazu0, Kazu1) += CInt(ch_Teki1_1_E_Val1_1_6_dx(Kazu0, Kazu1) * System.Math.Cos(System.Math.PI * 7 / 6 + ch_Teki1_1_E_Val1_1_6_dr(Kazu0, Kazu1)))
					ch_Teki1_1_E_Val1_1_6_y(Kazu0, Kazu1) += CInt(ch_Teki1_1_E_Val1_1_6_dy(Kazu0, Kazu1) * System.Math.Sin(System.Math.PI * 7 / 6 + ch_Teki1_1_E_Val1_1_6_dr(Kazu0, Kazu1)))
				End If
				' Each slot is parked on its own, as in Val1_1_4.
				If ch_Teki1_1_E_Val1_1_6_x(Kazu0, Kazu1) <= -30 Or ch_Teki1_1_E_Val1_1_6_x(Kazu0, Kazu1) >= ScreenWidth + 30 Or ch_Teki1_1_E_Val1_1_6_y(Kazu0, Kazu1) <= -60 Or ch_Teki1_1_E_Val1_1_6_y(Kazu0, Kazu1) >= ScreenHeight + 60 Then
					ch_Teki1_1_E_Val1_1_6_x(Kazu0, Kazu1) = -5550
					ch_Teki1_1_E_Val1_1_6_y(Kazu0, Kazu1) = -5550
					ch_Teki1_1_E_Val1_1_6_dx(Kazu0, Kazu1) = 0
					ch_Teki1_1_E_Val1_1_6_dy(Kazu0, Kazu1) = 0
					ch_Teki1_1_E_Val1_1_6_active(Kazu0, Kazu1) = 0
				End If
				If ch_Teki1_1_E_Val1_1_6_x(Kazu0, Kazu1) > 0 Then
					If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
						If ch_Teki1_1_E_Val1_1_6_x(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_1_6_x(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Px + 80 Then
							If ch_Teki1_1_E_Val1_1_6_y(Kazu0, Kazu1) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_1_6_y(Kazu0, Kazu1) + 5 <= ch_Jiki1_1_Py + 50 Then
								ch_Jiki1_1_BonBon = 1
							End If
						End If
					End If
				End If
			Next
		Next
	End Sub
	'
	'----------------------------------------------------
	Public Sub InitTeki1_1_E_Val1_1_7()
		' Clears the Val1_1_7 arrays and counter; the Put below launches its slots.
		Dim Kazu0 As Integer
		Dim Kazu1 As Integer
		For Kazu0 = 0 To ch_Teki1_1_MAX
			For Kazu1 = 0 To 6
				ch_Teki1_1_E_Val1_1_7_x(Kazu0, Kazu1) = 0
				ch_Teki1_1_E_Val1_1_7_y(Kazu0, Kazu1) = 0
				ch_Teki1_1_E_Val1_1_7_dx(Kazu0, Kazu1) = 0
				ch_Teki1_1_E_Val1_1_7_dy(Kazu0, Kazu1) = 0
				ch_Teki1_1_E_Val1_1_7_dr(Kazu0, Kazu1) = 0
				ch_Teki1_1_E_Val1_1_7_drt(Kazu0, Kazu1) = 0
				ch_Teki1_1_E_Val1_1_7_acnt(Kazu0, Kazu1) = 0
				ch_Teki1_1_E_Val1_1_7_active(Kazu0, Kazu1) = 0
			Next
			ch_Teki1_1_E_Val1_1_7_cnt(Kazu0) = 0
		Next
	End Sub
	'
	'----------------------------------------------------
	Public Sub PutTeki1_1_E_Val1_1_7(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		' Uses the same start offset, speed and aim rule as the other Put methods in this file,
		' and resets the Val1_1_7 counter on success.
		If ch_Teki1_1_E_Val1_1_7_active(Kazu0, Kazu1) = 0 Then
			ch_Teki1_1_E_Val1_1_7_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
			ch_Teki1_1_E_Val1_1_7_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
			ch_Teki1_1_E_Val1_1_7_dx(Kazu0, Kazu1) = 34 + m_Back_No
			ch_Teki1_1_E_Val1_1_7_dy(Kazu0, Kazu1) = 34 + m_Back_No
			ch_Teki1_1_E_Val1_1_7_dr(Kazu0, Kazu1) = System.Math.Atan2(ch_Teki1_1_E_Val1_1_7_y(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Py + 20), ch_Teki1_1_E_Val1_1_7_x(Kazu0, Kazu1) + 5 - (ch_Jiki1_1_Px + 40))
			ch_Teki1_1_E_Val1_1_7_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_E_Val1_1_7_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_E_Val1_1_7_cnt(Kazu0) = 0
			ch_Teki1_1_E_Val1_1_7_active(Kazu0, Kazu1) = 1
		End If
	End Sub
	'
	'----------------------------------------------------
	Public Sub SetTeki1_1_E_Val1_1_7(ByVal Kazu0 As Integer)
		' Steps the Val1_1_7 counter with the same rule described for Val1_1_4: slot k is
		' requested at k + 1, and the counter restarts after each launch.
		ch_Teki1_1_E_Val1_1_7_cnt(Kazu0) += 1
		If ch_Teki1_1_E_Val1_1_7_cnt(Kazu0) = 1 Then
			PutTeki1_1_E_Val1_1_7(Kazu0, 0)
		End If
		If ch_Teki1_1_E_Val1_1_7_cnt(Kazu0) = 2 Then
			PutTeki1_1_E_Val1_1_7(Kazu0, 1)
		End If
		If ch_Teki1_1_E_Val1_1_7_cnt(Kazu0) = 3 Then
			PutTeki1_1_E_Val1_1_7(Kazu0, 2)
		End If
		If ch_Teki1_1_E_Val1_1_7_cnt(Kazu0) = 4 Then
			PutTeki1_1_E_Val1_1_7(Kazu0, 3)
		End If
		If ch_Teki1_1_E_Val1_1_7_cnt(Kazu0) = 5 Then
			PutTeki1_1_E_Val1_1_7(Kazu0, 4)
		End If
		If ch_Teki1_1_E_Val1_1_7_cnt(Kazu0) = 6 Then
			PutTeki1_1_E_Val1_1_7(Kazu0, 5)
		End If
		If ch_Teki1_1_E_Val1_1_7_cnt(Kazu0) = 7 Then
			PutTeki1_1_E_Val1_1_7(Kazu0, 6)
		End If
		' The wrap keeps the stored counter below 80 between calls.
		If ch_Teki1_1_E_Val1_1_7_cnt(Kazu0) >= 80 Then
			ch_Teki1_1_E_Val1_1_7_cnt(Kazu0) = 0
		End If
	End Sub
	'
	'----------------------------------------------------
End Class
