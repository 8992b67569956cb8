' Runs one frame of the player side: it scrolls three background layers, positions a ship, a
' booster and two pods that orbit the ship, and launches and moves three streams of forward shots.
' Frame 200 of m_GameTime resets the background and the ship's start position. Pod positions are
' computed from the ship's Px and Py, and pod shots spawn at the pod positions, so the order of
' calls decides whether they use this frame's or last frame's coordinates. Each stream has its own
' fire flag, launch counter and 19 slots, and all three run the same hit tests against enemies and
' enemy projectiles. Hits are recorded in the shared BonBon flags and in each stream's Stb table.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Each Dx is reassigned on every call, so a layer's speed can only be changed here; any value
    ''' written to these Dx fields by other code is overwritten before it is used.
    ''' </summary>
    Private Sub MoveBack1_1()
        ' The reset runs before the move step, so on frame 200 layer 0 ends at -2, layer 1 at -4
        ' and layer 2 at -6. The Py values are zeroed but never moved here.
        If m_GameTime = 200 Then
            ch_Back1_0_Px = 0 : ch_Back1_0_Py = 0
            ch_Back1_1_Px = 0 : ch_Back1_1_Py = 0
            ch_Back1_2_Px = 0 : ch_Back1_2_Py = 0
        End If
        ' Layer speeds are 2, 4 and 6 px per frame. Each layer wraps back to 0 once it has moved a
        ' full ScreenWidth left, and any overshoot past -ScreenWidth is dropped on the wrap.
        ch_Back1_0_Dx = -2
        ch_Back1_0_Px = ch_Back1_0_Px + ch_Back1_0_Dx
        ' Example with a ScreenWidth of 800: layer 1 reaches exactly -800 after 200 frames and
        ' jumps to 0, while layer 2 goes from -798 to -804 and resets.
        If ch_Back1_0_Px <= -ScreenWidth Then
            ch_Back1_0_Px = 0
        End If
        ''''''
        ch_Back1_1_Dx = -4
        ch_Back1_1_Px = ch_Back1_1_Px + ch_Back1_1_Dx
        If ch_Back1_1_Px <= -ScreenWidth Then
            ch_Back1_1_Px = 0
        End If
        ''''''
        ch_Back1_2_Dx = -6
        ch_Back1_2_Px = ch_Back1_2_Px + ch_Back1_2_Dx
        If ch_Back1_2_Px <= -ScreenWidth Then
            ch_Back1_2_Px = 0
        End If
        ''''''
    End Sub

    ''' <summary>
    ''' Nothing happens while Active is not 1. Because this method sets Active to 0 itself at frame
    ''' 381, the booster stays frozen at its last position from then on until Active is set back to
    ''' 1.
    ''' </summary>
    Private Sub MoveJiki1_1_Bk1_1()
        If ch_Jiki1_1_Bk1_1_Active = 1 Then
            ' Frames 200 to 250 pin the booster at x -50, y (ScreenHeight - 480) / 2. From 251 to 380 it
            ' slides left 5 px per frame, 130 frames or 650 px, ending near x -700.
            If m_GameTime >= 200 And m_GameTime <= 250 Then
                ' The pin is applied before the Dx and Dy add below. During frames 200 to 250 the
                ' stored position is therefore -50 plus whatever Dx held on entry, not exactly
                ' -50.
                ch_Jiki1_1_Bk1_1_Px = -50
                ch_Jiki1_1_Bk1_1_Py = (ScreenHeight - 480) / 2
            End If
            If m_GameTime >= 251 And m_GameTime <= 380 Then
                ch_Jiki1_1_Bk1_1_Dx = -5
            End If
            ' Dx is cleared on the same frame that Active drops, so the final add moves the
            ' booster by 0 and the sprite stays where the slide ended.
            If m_GameTime >= 381 Then
                ch_Jiki1_1_Bk1_1_Dx = 0
                ch_Jiki1_1_Bk1_1_Active = 0
            End If
            ch_Jiki1_1_Bk1_1_Px = ch_Jiki1_1_Bk1_1_Px + ch_Jiki1_1_Bk1_1_Dx
            ch_Jiki1_1_Bk1_1_Py = ch_Jiki1_1_Bk1_1_Py + ch_Jiki1_1_Bk1_1_Dy
        End If
    End Sub

    ''' <summary>
    ''' Dx and Dy are added on every call. Apart from the scripted entry below, this method only
    ''' writes Dx and never Dy, so vertical movement comes from whatever Dy already holds.
    ''' </summary>
    Private Sub MoveJiki1_1()
        If ch_Jiki1_1_Active = 1 Then
            If m_Back_No = 1 Then
                If m_GameTime = 200 Then
                    ch_Jiki1_1_Px = 100
                    ' This centres a 50 px tall sprite: with a ScreenHeight of 600 the ship starts
                    ' at y 275.
                    ch_Jiki1_1_Py = (ScreenHeight - 50) / 2
                End If
            End If
            ' The clamp further down runs on this same call. With Dx at 0, the -200 start is
            ' pulled to x 0 at once. The 20 frames of Dx 5 from 201 to 220 then carry the ship 100
            ' px, to x 100, which is the start used for background 1.
            If m_Back_No >= 2 Then
                If m_GameTime = 200 Then
                    ch_Jiki1_1_Px = -200
                    ch_Jiki1_1_Py = (ScreenHeight - 50) / 2
                End If
                If m_GameTime >= 201 And m_GameTime <= 220 Then
                    'Dx Up
                    ch_Jiki1_1_Dx = 5
                End If
                ' From frame 221 this method leaves Dx at 0, so any later horizontal speed must
                ' come from code that writes Dx after this point.
                If m_GameTime = 221 Then
                    'Dx Stop
                    ch_Jiki1_1_Dx = 0
                End If
            End If
            'Px Py Set
            ch_Jiki1_1_Px = ch_Jiki1_1_Px + ch_Jiki1_1_Dx
            ch_Jiki1_1_Py = ch_Jiki1_1_Py + ch_Jiki1_1_Dy
            'Px Reset
            If ch_Jiki1_1_Px <= 0 Then
                ch_Jiki1_1_Px = 0
            End If
            If ch_Jiki1_1_Px >= ScreenWidth - 500 Then
                ch_Jiki1_1_Px = ScreenWidth - 500
            End If
            'Py Reset
            If ch_Jiki1_1_Py <= 100 Then
                ch_Jiki1_1_Py = 100
            End If
            If ch_Jiki1_1_Py >= ScreenHeight - 40 - 100 Then
                ch_Jiki1_1_Py = ScreenHeight - 40 - 100
            End If
            'ch_Jiki1_1_Bkup
            If ch_Jiki1_1_BkfCt1_1 >= 0 And ch_Jiki1_1_BkfCt1_1 <= 20 Then
                ch_Jiki1_1_BkfCt1_1 = ch_Jiki1_1_BkfCt1_1 + 1
            End If
            If ch_Jiki1_1_BkfCt1_1 >= 1 And ch_Jiki1_1_BkfCt1_1 <= 10 Then
                'Enlarge
                ch_Jiki1_1_BkfCnt1_1 = ch_Jiki1_1_BkfCnt1_1 + 1
            End If
            If ch_Jiki1_1_BkfCt1_1 >= 11 And ch_Jiki1_1_BkfCt1_1 <= 20 Then
                'ch_Jiki1_1_BkfCt1_1 >= 11 => Shrink
                ch_Jiki1_1_BkfCnt1_1 = ch_Jiki1_1_BkfCnt1_1 - 1
            End If
            If ch_Jiki1_1_BkfCt1_1 >= 20 Then
                ch_Jiki1_1_BkfCt1_1 = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' The pods keep no motion state: each call rebuilds both positions from the ship's current Px
    ''' and Py and m_GameTime. The Dx and Dy entries serve as a 100 px radius.
    ''' </summary>
    Private Sub MoveJiki1_1_Op1_1()
        ch_Jiki1_1_Op1_1_Dx(0) = 100
        ch_Jiki1_1_Op1_1_Dy(0) = 100
        ' The angle advances 6 degrees per frame, so one orbit takes 60 frames. Pod 0 starts at
        ' 270 degrees and pod 1 at 90 degrees, which keeps them opposite each other around the
        ' point (ship Px + 20, ship Py). At m_GameTime 0, pod 0 sits 100 px above that point and
        ' pod 1 sits 100 px below it. Fifteen frames later, pod 0 is 100 px to the right.
        ch_Jiki1_1_Op1_1_Px(0) = Math.Floor(ch_Jiki1_1_Px + 20 + (ch_Jiki1_1_Op1_1_Dx(0) * Math.Cos(3 * Math.PI / 2 + 6 * m_GameTime * Math.PI / 180)))
        ch_Jiki1_1_Op1_1_Py(0) = Math.Floor(ch_Jiki1_1_Py + 0 + (ch_Jiki1_1_Op1_1_Dy(0) * Math.Sin(3 * Math.PI / 2 + 6 * m_GameTime * Math.PI / 180)))
        ch_Jiki1_1_Op1_1_Dx(1) = 100
        ch_Jiki1_1_Op1_1_Dy(1) = 100
        ch_Jiki1_1_Op1_1_Px(1) = Math.Floor(ch_Jiki1_1_Px + 20 + (ch_Jiki1_1_Op1_1_Dx(1) * Math.Cos(1 * Math.PI / 2 + 6 * m_GameTime * Math.PI / 180)))
        ch_Jiki1_1_Op1_1_Py(1) = Math.Floor(ch_Jiki1_1_Py + 0 + (ch_Jiki1_1_Op1_1_Dy(1) * Math.Sin(1 * Math.PI / 2 + 6 * m_GameTime * Math.PI / 180)))
    End Sub
    ''' <summary>
    ''' A launch only fills a slot that is inactive. If the slot is still in flight the request is
    ''' dropped, not queued. A new shot starts 90 px right of and 5 px below the ship's Px and Py.
    ''' </summary>
    Private Sub PutJiki1_1Shot1_1(ByVal m_Suu)
        If ch_Jiki1_1_Shot1_1_Active(m_Suu) = 0 Then
            ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 90
            ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py + 5
            ch_Jiki1_1_Shot1_1_Stf(m_Suu) = 1
            ch_Jiki1_1_Shot1_1_Active(m_Suu) = 1
        End If
    End Sub
    ''' <summary>
    ''' Launching happens only while the fire flag Py_Ft is 1. Movement and hit tests for shots
    ''' already in flight run on every call, whether or not the flag is set.
    ''' </summary>
    Private Sub MoveJiki1_1Shot1_1()
        Dim m_v01, m_v02, m_v03, m_v04, m_v05 As Integer
        If ch_Jiki1_1_Shot1_1_Py_Ft = 1 Then
            '*********** 
            '''''''''''''''''''''''''''''''''''''
            ch_Jiki1_1_Shot1_1_Py_St = ch_Jiki1_1_Shot1_1_Py_St + 1
            ' The counter is incremented before these tests. After a reset to 0 it therefore runs
            ' 1, 2, ... 36. Even counts 2 to 36 launch into slots 1 to 18, one attempt every
            ' second frame, so 18 attempts make up each 36-frame cycle.
            If ch_Jiki1_1_Shot1_1_Py_St = 0 Then
                Call PutJiki1_1Shot1_1(0)
            End If
            If ch_Jiki1_1_Shot1_1_Py_St = 2 Then
                Call PutJiki1_1Shot1_1(1)
            End If
            If ch_Jiki1_1_Shot1_1_Py_St = 4 Then
                Call PutJiki1_1Shot1_1(2)
            End If
            If ch_Jiki1_1_Shot1_1_Py_St = 6 Then
                Call PutJiki1_1Shot1_1(3)
            End If
            If ch_Jiki1_1_Shot1_1_Py_St = 8 Then
                Call PutJiki1_1Shot1_1(4)
            End If
            If ch_Jiki1_1_Shot1_1_Py_St = 10 Then
                Call PutJiki1_1Shot1_1(5)
            End If
            If ch_Jiki1_1_Shot1_1_Py_St = 12 Then
                Call PutJiki1_1Shot1_1(6)
            End If
            If ch_Jiki1_1_Shot1_1_Py_St = 14 Then
                Call PutJiki1_1Shot1_1(7)
            End If
            If ch_Jiki1_1_Shot1_1_Py_St = 16 Then
                Call PutJiki1_1Shot1_1(8)
            End If
            If ch_Jiki1_1_Shot1_1_Py_St = 18 Then
                Call PutJiki1_1Shot1_1(9)
            End If
            If ch_Jiki1_1_Shot1_1_Py_St = 20 Then
                Call PutJiki1_1Shot1_1(10)
            End If

            If ch_Jiki1_1_Shot1_1_Py_St = 22 Then
                Call PutJiki1_1Shot1_1(11)
            End If
            If ch_Jiki1_1_Shot1_1_Py_St = 24 Then
                Call PutJiki1_1Shot1_1(12)
            End If
            If ch_Jiki1_1_Shot1_1_Py_St = 26 Then
                Call PutJiki1_1Shot1_1(13)
            End If
            If ch_Jiki1_1_Shot1_1_Py_St = 28 Then
                Call PutJiki1_1Shot1_1(14)
            End If
            If ch_Jiki1_1_Shot1_1_Py_St = 30 Then
                Call PutJiki1_1Shot1_1(15)
            End If
            If ch_Jiki1_1_Shot1_1_Py_St = 32 Then
                Call PutJiki1_1Shot1_1(16)
            End If
            If ch_Jiki1_1_Shot1_1_Py_St = 34 Then
                Call PutJiki1_1Shot1_1(17)
            End If
            If ch_Jiki1_1_Shot1_1_Py_St = 36 Then
                Call PutJiki1_1Shot1_1(18)
            End If
            ' Slot 18 is launched and the counter reset on the same call, when the count reaches
            ' 36. Using >= also returns any count above 36 to 0.
            If ch_Jiki1_1_Shot1_1_Py_St >= 36 Then
                ch_Jiki1_1_Shot1_1_Py_St = 0
            End If
            '''''''''''''''''''''''''''''''''''''
        End If

        ' Every active slot moves right by 40 px per frame. Dx and Dy are rewritten here on each
        ' frame, so shot speed can only be changed in this loop.
        For m_v01 = 0 To 18
            If ch_Jiki1_1_Shot1_1_Active(m_v01) <> 0 Then
                ch_Jiki1_1_Shot1_1_Dx(m_v01) = 40
                ch_Jiki1_1_Shot1_1_Dy(m_v01) = 0

                ch_Jiki1_1_Shot1_1_Px(m_v01) = ch_Jiki1_1_Shot1_1_Px(m_v01) + ch_Jiki1_1_Shot1_1_Dx(m_v01)
                ch_Jiki1_1_Shot1_1_Py(m_v01) = ch_Jiki1_1_Shot1_1_Py(m_v01) + ch_Jiki1_1_Shot1_1_Dy(m_v01)

                ' At 40 px per frame a shot is retired once it reaches ScreenWidth + 100 and parked at
                ' -5550. The collision tests below still run for it on this frame.
                If ch_Jiki1_1_Shot1_1_Px(m_v01) >= ScreenWidth + 100 Then
                    ch_Jiki1_1_Shot1_1_Px(m_v01) = -5550
                    ch_Jiki1_1_Shot1_1_Py(m_v01) = -5550
                    ch_Jiki1_1_Shot1_1_Active(m_v01) = 0
                End If

                'Teki1_1_Tm01
                For m_v02 = 0 To ch_Teki1_1_MAX
                    ' A hit needs the shot's left edge between enemy Px - 70 and Px + 30, and its
                    ' top between enemy Py - 30 and Py + 60. Enemies at or right of ScreenWidth - 200
                    ' cannot be hit.
                    If ch_Teki1_1_Px(m_v02) <= ScreenWidth - 200 And _
                    ch_Jiki1_1_Shot1_1_Px(m_v01) + 30 >= ch_Teki1_1_Px(m_v02) - 40 And _
                    ch_Jiki1_1_Shot1_1_Px(m_v01) <= ch_Teki1_1_Px(m_v02) + 30 And _
                    ch_Jiki1_1_Shot1_1_Py(m_v01) + 30 >= ch_Teki1_1_Py(m_v02) And _
                    ch_Jiki1_1_Shot1_1_Py(m_v01) <= ch_Teki1_1_Py(m_v02) + 60 Then
                        ' Enemies 0 to 54 and 56 to ch_Teki1_1_MAX are always flagged on a hit.
                        ' Enemy 55 is flagged only from frame 1970 onward. Before that frame it
                        ' still absorbs the shot, because the shot is deactivated and Stb is set
                        ' regardless.
                        If m_v02 >= 0 And m_v02 <= 54 Then
                            ch_Teki1_1_BonBon(m_v02) = 1
                        End If
                        If m_v02 = 55 And m_GameTime >= 1970 Then
                            ch_Teki1_1_BonBon(m_v02) = 1
                        End If
                        If m_v02 >= 56 And m_v02 <= ch_Teki1_1_MAX Then
                            ch_Teki1_1_BonBon(m_v02) = 1
                        End If
                        ' The shot stops at the hit point and is skipped on later frames. The
                        ' enemy loop is not exited, though, so one shot can flag several
                        ' overlapping enemies on the same frame, and the projectile tests below
                        ' still run for it.
                        ch_Jiki1_1_Shot1_1_Active(m_v01) = 0
                        ch_Jiki1_1_Shot1_1_Stb(m_v01, m_v02) = 1
                    End If
                Next m_v02

                'MemoryFixed
                'ch_Teki1_1_M_Val1_1_0_bonbon
                For m_v03 = 0 To ch_Teki1_1_MAX
                    ' Each enemy owns seven projectile entries, indexed 0 to 6, and each entry is
                    ' tested against the current shot.
                    For m_v04 = 0 To 6
                        ' For a projectile hit, the shot's left edge must lie from x - 40 to x +
                        ' 40 and its top from y - 30 to y + 30. Projectiles at or right of ScreenWidth -
                        ' 300 are skipped.
                        If ch_Teki1_1_M_Val1_1_0_x(m_v03, m_v04) <= ScreenWidth - 300 And _
                        ch_Jiki1_1_Shot1_1_Px(m_v01) + 30 >= ch_Teki1_1_M_Val1_1_0_x(m_v03, m_v04) - 10 And _
                        ch_Jiki1_1_Shot1_1_Px(m_v01) <= ch_Teki1_1_M_Val1_1_0_x(m_v03, m_v04) + 40 And _
                        ch_Jiki1_1_Shot1_1_Py(m_v01) + 30 >= ch_Teki1_1_M_Val1_1_0_y(m_v03, m_v04) And _
                        ch_Jiki1_1_Shot1_1_Py(m_v01) <= ch_Teki1_1_M_Val1_1_0_y(m_v03, m_v04) + 30 Then
                            ' A projectile hit flags the projectile but leaves the shot active, so
                            ' one shot can cancel several projectiles along its path and still
                            ' reach an enemy.
                            ch_Teki1_1_M_Val1_1_0_bonbon(m_v03, m_v04) = 1
                            ' Stb is indexed by the enemy number here, just as it is for a body
                            ' hit, so an Stb entry alone does not tell a projectile hit from a
                            ' body hit.
                            ch_Jiki1_1_Shot1_1_Stb(m_v01, m_v03) = 1
                        End If
                    Next m_v04
                Next m_v03

            End If
        Next m_v01


    End Sub


    ''' <summary>
    ''' Pod 0's shots start 50 px right of and 5 px below pod 0's position, which is taken from the
    ''' values MoveJiki1_1_Op1_1 last computed.
    ''' </summary>
    Private Sub PutJiki1_1_Op1_0Shot1_1(ByVal m_Suu)
        If ch_Jiki1_1_Op1_0_Shot1_1_Active(m_Suu) = 0 Then
            ch_Jiki1_1_Op1_0_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_1_Px(0) + 50
            ch_Jiki1_1_Op1_0_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_1_Py(0) + 5
            ch_Jiki1_1_Op1_0_Shot1_1_Stf(m_Suu) = 1
            ch_Jiki1_1_Op1_0_Shot1_1_Active(m_Suu) = 1
        End If
    End Sub
    ''' <summary>
    ''' This stream repeats the ship-shot cadence, speed and hit tests, but it has its own fire
    ''' flag, counter and slot arrays. Its launches can therefore fall out of step with the other
    ''' two streams.
    ''' </summary>
    Private Sub MoveJiki1_1_Op1_0Shot1_1()
        Dim m_v01, m_v02, m_v03, m_v04, m_v05 As Integer
        If ch_Jiki1_1_Op1_0_Shot1_1_Py_Ft = 1 Then
            '*********** 
            '''''''''''''''''''''''''''''''''''''
            ch_Jiki1_1_Op1_0_Shot1_1_Py_St = ch_Jiki1_1_Op1_0_Shot1_1_Py_St + 1
            ' As with the ship's counter, the increment comes first, so counts 2 to 36 launch into
            ' slots 1 to 18.
            If ch_Jiki1_1_Op1_0_Shot1_1_Py_St = 0 Then
                Call PutJiki1_1_Op1_0Shot1_1(0)
            End If
            If ch_Jiki1_1_Op1_0_Shot1_1_Py_St = 2 Then
                Call PutJiki1_1_Op1_0Shot1_1(1)
            End If
            If ch_Jiki1_1_Op1_0_Shot1_1_Py_St = 4 Then
                Call PutJiki1_1_Op1_0Shot1_1(2)
            End If
            If ch_Jiki1_1_Op1_0_Shot1_1_Py_St = 6 Then
                Call PutJiki1_1_Op1_0Shot1_1(3)
            End If
            If ch_Jiki1_1_Op1_0_Shot1_1_Py_St = 8 Then
                Call PutJiki1_1_Op1_0Shot1_1(4)
            End If
            If ch_Jiki1_1_Op1_0_Shot1_1_Py_St = 10 Then
                Call PutJiki1_1_Op1_0Shot1_1(5)
            End If
            If ch_Jiki1_1_Op1_0_Shot1_1_Py_St = 12 Then
                Call PutJiki1_1_Op1_0Shot1_1(6)
            End If
            If ch_Jiki1_1_Op1_0_Shot1_1_Py_St = 14 Then
                Call PutJiki1_1_Op1_0Shot1_1(7)
            End If
            If ch_Jiki1_1_Op1_0_Shot1_1_Py_St = 16 Then
                Call PutJiki1_1_Op1_0Shot1_1(8)
            End If
            If ch_Jiki1_1_Op1_0_Shot1_1_Py_St = 18 Then
                Call PutJiki1_1_Op1_0Shot1_1(9)
            End If
            If ch_Jiki1_1_Op1_0_Shot1_1_Py_St = 20 Then
                Call PutJiki1_1_Op1_0Shot1_1(10)
            End If

            If ch_Jiki1_1_Op1_0_Shot1_1_Py_St = 22 Then
                Call PutJiki1_1_Op1_0Shot1_1(11)
            End If
            If ch_Jiki1_1_Op1_0_Shot1_1_Py_St = 24 Then
                Call PutJiki1_1_Op1_0Shot1_1(12)
            End If
            If ch_Jiki1_1_Op1_0_Shot1_1_Py_St = 26 Then
                Call PutJiki1_1_Op1_0Shot1_1(13)
            End If
            If ch_Jiki1_1_Op1_0_Shot1_1_Py_St = 28 Then
                Call PutJiki1_1_Op1_0Shot1_1(14)
            End If
            If ch_Jiki1_1_Op1_0_Shot1_1_Py_St = 30 Then
                Call PutJiki1_1_Op1_0Shot1_1(15)
            End If
            If ch_Jiki1_1_Op1_0_Shot1_1_Py_St = 32 Then
                Call PutJiki1_1_Op1_0Shot1_1(16)
            End If
            If ch_Jiki1_1_Op1_0_Shot1_1_Py_St = 34 Then
                Call PutJiki1_1_Op1_0Shot1_1(17)
            End If
            If ch_Jiki1_1_Op1_0_Shot1_1_Py_St = 36 Then
                Call PutJiki1_1_Op1_0Shot1_1(18)
            End If
            If ch_Jiki1_1_Op1_0_Shot1_1_Py_St >= 36 Then
                ch_Jiki1_1_Op1_0_Shot1_1_Py_St = 0
            End If
            '''''''''''''''''''''''''''''''''''''
        End If

        ' Active pod 0 shots advance 40 px per frame, and their Dx is reset here on each call.
        For m_v01 = 0 To 18
            If ch_Jiki1_1_Op1_0_Shot1_1_Active(m_v01) <> 0 Then
                ch_Jiki1_1_Op1_0_Shot1_1_Dx(m_v01) = 40
                ch_Jiki1_1_Op1_0_Shot1_1_Dy(m_v01) = 0

                ch_Jiki1_1_Op1_0_Shot1_1_Px(m_v01) = ch_Jiki1_1_Op1_0_Shot1_1_Px(m_v01) + ch_Jiki1_1_Op1_0_Shot1_1_Dx(m_v01)
                ch_Jiki1_1_Op1_0_Shot1_1_Py(m_v01) = ch_Jiki1_1_Op1_0_Shot1_1_Py(m_v01) + ch_Jiki1_1_Op1_0_Shot1_1_Dy(m_v01)

                ' A pod 0 shot is retired at ScreenWidth + 100 and parked at -5550, yet the hit
                ' tests below still run for it on this frame.
                If ch_Jiki1_1_Op1_0_Shot1_1_Px(m_v01) >= ScreenWidth + 100 Then
                    ch_Jiki1_1_Op1_0_Shot1_1_Px(m_v01) = -5550
                    ch_Jiki1_1_Op1_0_Shot1_1_Py(m_v01) = -5550
                    ch_Jiki1_1_Op1_0_Shot1_1_Active(m_v01) = 0
                End If

                'Teki1_1_Tm01
                For m_v02 = 0 To ch_Teki1_1_MAX
                    ' Pod 0's shots use the same enemy hit box as ship shots, including the ScreenWidth
                    ' - 200 cutoff.
                    If ch_Teki1_1_Px(m_v02) <= ScreenWidth - 200 And _
                    ch_Jiki1_1_Op1_0_Shot1_1_Px(m_v01) + 30 >= ch_Teki1_1_Px(m_v02) - 40 And _
                    ch_Jiki1_1_Op1_0_Shot1_1_Px(m_v01) <= ch_Teki1_1_Px(m_v02) + 30 And _
                    ch_Jiki1_1_Op1_0_Shot1_1_Py(m_v01) + 30 >= ch_Teki1_1_Py(m_v02) And _
                    ch_Jiki1_1_Op1_0_Shot1_1_Py(m_v01) <= ch_Teki1_1_Py(m_v02) + 60 Then
                        ' Enemy 55 follows the same rule here: it can be flagged only from frame
                        ' 1970, but it always stops the shot.
                        If m_v02 >= 0 And m_v02 <= 54 Then
                            ch_Teki1_1_BonBon(m_v02) = 1
                        End If
                        If m_v02 = 55 And m_GameTime >= 1970 Then
                            ch_Teki1_1_BonBon(m_v02) = 1
                        End If
                        If m_v02 >= 56 And m_v02 <= ch_Teki1_1_MAX Then
                            ch_Teki1_1_BonBon(m_v02) = 1
                        End If
                        ' Deactivation does not end the enemy loop, so later overlapping enemies
                        ' in the same frame can still be flagged by this shot.
                        ch_Jiki1_1_Op1_0_Shot1_1_Active(m_v01) = 0
                        ch_Jiki1_1_Op1_0_Shot1_1_Stb(m_v01, m_v02) = 1
                    End If
                Next m_v02

                'MemoryFixed
                'ch_Teki1_1_M_Val1_1_0_bonbon
                For m_v03 = 0 To ch_Teki1_1_MAX
                    For m_v04 = 0 To 6
                        ' Projectile hits use the same box as ship shots and likewise leave the
                        ' shot active.
                        If ch_Teki1_1_M_Val1_1_0_x(m_v03, m_v04) <= ScreenWidth - 300 And _
                        ch_Jiki1_1_Op1_0_Shot1_1_Px(m_v01) + 30 >= ch_Teki1_1_M_Val1_1_0_x(m_v03, m_v04) - 10 And _
                        ch_Jiki1_1_Op1_0_Shot1_1_Px(m_v01) <= ch_Teki1_1_M_Val1_1_0_x(m_v03, m_v04) + 40 And _
                        ch_Jiki1_1_Op1_0_Shot1_1_Py(m_v01) + 30 >= ch_Teki1_1_M_Val1_1_0_y(m_v03, m_v04) And _
                        ch_Jiki1_1_Op1_0_Shot1_1_Py(m_v01) <= ch_Teki1_1_M_Val1_1_0_y(m_v03, m_v04) + 30 Then
                            ch_Teki1_1_M_Val1_1_0_bonbon(m_v03, m_v04) = 1
                            ch_Jiki1_1_Op1_0_Shot1_1_Stb(m_v01, m_v03) = 1
                        End If
                    Next m_v04
                Next m_v03

            End If
        Next m_v01

    End Sub


    ''' <summary>
    ''' Pod 1's shots spawn from pod index 1 and use the separate OP1_1 arrays, with the same 50 px
    ''' and 5 px offsets as pod 0.
    ''' </summary>
    Private Sub PutJiki1_1_Op1_1Shot1_1(ByVal m_Suu)
        If ch_Jiki1_1_OP1_1_Shot1_1_Active(m_Suu) = 0 Then
            ch_Jiki1_1_OP1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Op1_1_Px(1) + 50
            ch_Jiki1_1_OP1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Op1_1_Py(1) + 5
            ch_Jiki1_1_OP1_1_Shot1_1_Stf(m_Suu) = 1
            ch_Jiki1_1_OP1_1_Shot1_1_Active(m_Suu) = 1
        End If
    End Sub
    ''' <summary>
    ''' This is the third independent stream. Its flag and counter are separate, so stopping one
    ''' stream's fire flag has no effect on the others.
    ''' </summary>
    Private Sub MoveJiki1_1_Op1_1Shot1_1()
        Dim m_v01, m_v02, m_v03, m_v04, m_v05 As Integer
        If ch_Jiki1_1_OP1_1_Shot1_1_Py_Ft = 1 Then
            '*********** 
            '''''''''''''''''''''''''''''''''''''
            ch_Jiki1_1_OP1_1_Shot1_1_Py_St = ch_Jiki1_1_OP1_1_Shot1_1_Py_St + 1
            ' Counts 2 to 36 launch into slots 1 to 18 after the increment. A count at or above 36
            ' resets to 0.
            If ch_Jiki1_1_OP1_1_Shot1_1_Py_St = 0 Then
                Call PutJiki1_1_Op1_1Shot1_1(0)
            End If
            If ch_Jiki1_1_OP1_1_Shot1_1_Py_St = 2 Then
                Call PutJiki1_1_Op1_1Shot1_1(1)
            End If
            If ch_Jiki1_1_OP1_1_Shot1_1_Py_St = 4 Then
                Call PutJiki1_1_Op1_1Shot1_1(2)
            End If
            If ch_Jiki1_1_OP1_1_Shot1_1_Py_St = 6 Then
                Call PutJiki1_1_Op1_1Shot1_1(3)
            End If
            If ch_Jiki1_1_OP1_1_Shot1_1_Py_St = 8 Then
                Call PutJiki1_1_Op1_1Shot1_1(4)
            End If
            If ch_Jiki1_1_OP1_1_Shot1_1_Py_St = 10 Then
                Call PutJiki1_1_Op1_1Shot1_1(5)
            End If
            If ch_Jiki1_1_OP1_1_Shot1_1_Py_St = 12 Then
                Call PutJiki1_1_Op1_1Shot1_1(6)
            End If
            If ch_Jiki1_1_OP1_1_Shot1_1_Py_St = 14 Then
                Call PutJiki1_1_Op1_1Shot1_1(7)
            End If
            If ch_Jiki1_1_OP1_1_Shot1_1_Py_St = 16 Then
                Call PutJiki1_1_Op1_1Shot1_1(8)
            End If
            If ch_Jiki1_1_OP1_1_Shot1_1_Py_St = 18 Then
                Call PutJiki1_1_Op1_1Shot1_1(9)
            End If
            If ch_Jiki1_1_OP1_1_Shot1_1_Py_St = 20 Then
                Call PutJiki1_1_Op1_1Shot1_1(10)
            End If

            If ch_Jiki1_1_OP1_1_Shot1_1_Py_St = 22 Then
                Call PutJiki1_1_Op1_1Shot1_1(11)
            End If
            If ch_Jiki1_1_OP1_1_Shot1_1_Py_St = 24 Then
                Call PutJiki1_1_Op1_1Shot1_1(12)
            End If
            If ch_Jiki1_1_OP1_1_Shot1_1_Py_St = 26 Then
                Call PutJiki1_1_Op1_1Shot1_1(13)
            End If
            If ch_Jiki1_1_OP1_1_Shot1_1_Py_St = 28 Then
                Call PutJiki1_1_Op1_1Shot1_1(14)
            End If
            If ch_Jiki1_1_OP1_1_Shot1_1_Py_St = 30 Then
                Call PutJiki1_1_Op1_1Shot1_1(15)
            End If
            If ch_Jiki1_1_OP1_1_Shot1_1_Py_St = 32 Then
                Call PutJiki1_1_Op1_1Shot1_1(16)
            End If
            If ch_Jiki1_1_OP1_1_Shot1_1_Py_St = 34 Then
                Call PutJiki1_1_Op1_1Shot1_1(17)
            End If
            If ch_Jiki1_1_OP1_1_Shot1_1_Py_St = 36 Then
                Call PutJiki1_1_Op1_1Shot1_1(18)
            End If
            If ch_Jiki1_1_OP1_1_Shot1_1_Py_St >= 36 Then
                ch_Jiki1_1_OP1_1_Shot1_1_Py_St = 0
            End If
            '''''''''''''''''''''''''''''''''''''
        End If

        ' Each active pod 1 shot moves 40 px right per frame with no vertical motion.
        For m_v01 = 0 To 18
            If ch_Jiki1_1_OP1_1_Shot1_1_Active(m_v01) <> 0 Then
                ch_Jiki1_1_OP1_1_Shot1_1_Dx(m_v01) = 40
                ch_Jiki1_1_OP1_1_Shot1_1_Dy(m_v01) = 0

                ch_Jiki1_1_OP1_1_Shot1_1_Px(m_v01) = ch_Jiki1_1_OP1_1_Shot1_1_Px(m_v01) + ch_Jiki1_1_OP1_1_Shot1_1_Dx(m_v01)
                ch_Jiki1_1_OP1_1_Shot1_1_Py(m_v01) = ch_Jiki1_1_OP1_1_Shot1_1_Py(m_v01) + ch_Jiki1_1_OP1_1_Shot1_1_Dy(m_v01)

                ' Shots reaching ScreenWidth + 100 are parked at -5550 and freed for a later
                ' launch.
                If ch_Jiki1_1_OP1_1_Shot1_1_Px(m_v01) >= ScreenWidth + 100 Then
                    ch_Jiki1_1_OP1_1_Shot1_1_Px(m_v01) = -5550
                    ch_Jiki1_1_OP1_1_Shot1_1_Py(m_v01) = -5550
                    ch_Jiki1_1_OP1_1_Shot1_1_Active(m_v01) = 0
                End If

                'Teki1_1_Tm01
                For m_v02 = 0 To ch_Teki1_1_MAX
                    ' Pod 1's shots use the same enemy hit box and ScreenWidth - 200 cutoff as ship
                    ' shots.
                    If ch_Teki1_1_Px(m_v02) <= ScreenWidth - 200 And _
                    ch_Jiki1_1_OP1_1_Shot1_1_Px(m_v01) + 30 >= ch_Teki1_1_Px(m_v02) - 40 And _
                    ch_Jiki1_1_OP1_1_Shot1_1_Px(m_v01) <= ch_Teki1_1_Px(m_v02) + 30 And _
                    ch_Jiki1_1_OP1_1_Shot1_1_Py(m_v01) + 30 >= ch_Teki1_1_Py(m_v02) And _
                    ch_Jiki1_1_OP1_1_Shot1_1_Py(m_v01) <= ch_Teki1_1_Py(m_v02) + 60 Then
                        ' Enemy 55 is flagged only from frame 1970, while all other indices up to
                        ' ch_Teki1_1_MAX are flagged on any hit.
                        If m_v02 >= 0 And m_v02 <= 54 Then
                            ch_Teki1_1_BonBon(m_v02) = 1
                        End If
                        If m_v02 = 55 And m_GameTime >= 1970 Then
                            ch_Teki1_1_BonBon(m_v02) = 1
                        End If
                        If m_v02 >= 56 And m_v02 <= ch_Teki1_1_MAX Then
                            ch_Teki1_1_BonBon(m_v02) = 1
                        End If
                        ' The shot's last position is kept after deactivation, and the enemy and
                        ' projectile loops continue for it on this frame.
                        ch_Jiki1_1_OP1_1_Shot1_1_Active(m_v01) = 0
                        ch_Jiki1_1_OP1_1_Shot1_1_Stb(m_v01, m_v02) = 1
                    End If
                Next m_v02

                'MemoryFixed
                'ch_Teki1_1_M_Val1_1_0_bonbon
                For m_v03 = 0 To ch_Teki1_1_MAX
                    For m_v04 = 0 To 6
                        ' Projectiles at or right of ScreenWidth - 300 are skipped, matching the
                        ' other two streams.
                        If ch_Teki1_1_M_Val1_1_0_x(m_v03, m_v04) <= ScreenWidth - 300 And _
                        ch_Jiki1_1_OP1_1_Shot1_1_Px(m_v01) + 30 >= ch_Teki1_1_M_Val1_1_0_x(m_v03, m_v04) - 10 And _
                        ch_Jiki1_1_OP1_1_Shot1_1_Px(m_v01) <= ch_Teki1_1_M_Val1_1_0_x(m_v03, m_v04) + 40 And _
                        ch_Jiki1_1_OP1_1_Shot1_1_Py(m_v01) + 30 >= ch_Teki1_1_M_Val1_1_0_y(m_v03, m_v04) And _
                        ch_Jiki1_1_OP1_1_Shot1_1_Py(m_v01) <= ch_Teki1_1_M_Val1_1_0_y(m_v03, m_v04) + 30 Then
                            ch_Teki1_1_M_Val1_1_0_bonbon(m_v03, m_v04) = 1
                            ' As in the other streams, the enemy index m_v03 is stored in Stb and
                            ' the shot remains active after hitting a projectile.
                            ch_Jiki1_1_OP1_1_Shot1_1_Stb(m_v01, m_v03) = 1
                        End If
                    Next m_v04
                Next m_v03

            End If
        Next m_v01

    End Sub

End Class
