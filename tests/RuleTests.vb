''' <summary>
''' The rules that the jobs rest on: the boss's late vulnerability, shots retired at the bounds,
''' the launch cadence and origin of the pods' families, explosions, banners and the lasers' reach.
''' </summary>
Public Class RuleTests

    <Fact>
    Public Sub Slot55TakesHitsOnlyFrom1970()
        Using g As New Game()
            g.TickTo(201)
            Dim px As Integer() = g.F("ch_Teki1_1_Px"), py As Integer() = g.F("ch_Teki1_1_Py"), active As Integer() = g.F("ch_Teki1_1_Active")
            ' Slot 55 is placed at x 616, 10 above the ship, and marked active.
            px(55) = 616 : py(55) = CInt(g.F("ch_Jiki1_1_Py")) - 10 : active(55) = 1
            ' The clock jumps to 1900, before hits on slot 55 are allowed.
            g.SetF("m_GameTime", 1900)
            g.Down(Keys.Space) : g.Tick(30)
            Dim stb As Integer(,) = g.F("ch_Jiki1_1_Shot1_1_Stb")
            ' Some shot has an Stb entry of 1 against slot 55, yet the next assertion finds no
            ' explosion.
            Assert.True(Enumerable.Range(0, 30).Any(Function(m) stb(m, 55) = 1))
            Assert.Equal(0, g.F("ch_Teki1_1_BonBon")(55))
            g.SetF("m_GameTime", 1965)
            ' From 1965, with the key still held, the loop waits for the explosion and fails if
            ' the clock reaches 1990.
            While CInt(g.F("ch_Teki1_1_BonBon")(55)) = 0
                g.Tick()
                Assert.True(CInt(g.F("m_GameTime")) < 1990)
            End While
            ' The explosion starts no earlier than 1970.
            Assert.True(CInt(g.F("m_GameTime")) >= 1970)
        End Using
    End Sub

    <Theory>
    <InlineData(Keys.Space, "ch_Jiki1_1_Shot1_1_Active ch_Jiki1_1_Op1_0_Shot1_1_Active", "ch_Jiki1_1_Shot1_1_Px ch_Jiki1_1_Op1_0_Shot1_1_Px", -5550, 30)>
    <InlineData(Keys.K, "ch_Jiki1_1_Op1_1_Val5n_1_1_0_active ch_Jiki1_1_Op1_1_Val5n_1_1_1_active", "ch_Jiki1_1_Op1_1_Val5n_1_1_0_x ch_Jiki1_1_Op1_1_Val5n_1_1_1_x", -2550, 130)>
    <InlineData(Keys.L, "ch_Jiki1_1_Op1_1_Val5nh_1_1_0_active ch_Jiki1_1_Op1_1_Val5nh_1_1_1_active", "ch_Jiki1_1_Op1_1_Val5nh_1_1_0_x ch_Jiki1_1_Op1_1_Val5nh_1_1_1_x", -2550, 130)>
    <InlineData(Keys.E, "ch_Jiki1_1_Op1_1_Val5nt_1_1_0_active ch_Jiki1_1_Op1_1_Val5nt_1_1_1_active", "ch_Jiki1_1_Op1_1_Val5nt_1_1_0_x ch_Jiki1_1_Op1_1_Val5nt_1_1_1_x", -2550, 130)>
    <InlineData(Keys.R, "ch_Jiki1_1_Op1_1_Val5nth_1_1_0_active ch_Jiki1_1_Op1_1_Val5nth_1_1_1_active", "ch_Jiki1_1_Op1_1_Val5nth_1_1_0_x ch_Jiki1_1_Op1_1_Val5nth_1_1_1_x", -2550, 130)>
    <InlineData(Keys.T, "ch_Jiki1_1_Op1_1_Val1nt_1_1_0_active ch_Jiki1_1_Op1_1_Val1nt_1_1_1_active ch_Jiki1_1_Op1_1_Val1nt_1_1_2_active ch_Jiki1_1_Op1_1_Val1nt_1_1_3_active",
                "ch_Jiki1_1_Op1_1_Val1nt_1_1_0_x ch_Jiki1_1_Op1_1_Val1nt_1_1_1_x ch_Jiki1_1_Op1_1_Val1nt_1_1_2_x ch_Jiki1_1_Op1_1_Val1nt_1_1_3_x", -2550, 210)>
    Public Sub ShotsAreRetiredAndParkedOnceTheyLeaveTheBounds(ByVal key As Keys, ByVal actives As String, ByVal xs As String, ByVal parked As Integer, ByVal ticks As Integer)
        Using g As New Game()
            g.TickTo(201)
            ' Three held frames launch some shots; the key is then released, so no new ones
            ' follow.
            g.Down(key) : g.Tick(3) : g.Up(key)
            Assert.True(actives.Split(" "c).Sum(Function(a) g.Count(a)) > 0)
            ' Enough frames for every shot to leave: 30 for the main shots, 130 for the fans and
            ' 210 for the T streams.
            g.Tick(ticks)
            For Each a As String In actives.Split(" "c)
                Assert.Equal(0, g.Count(a))
            Next
            For Each x As String In xs.Split(" "c)
                ' Every x entry sits at the parked value: -5550 for the main and option shots, and
                ' -2550 for the pods' families.
                Assert.All(g.Values(x), Sub(v) Assert.Equal(parked, v))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub MainShotsLeaveEverySecondFrame()
        Using g As New Game()
            g.TickTo(201)
            g.Down(Keys.Space)
            Dim counts As New List(Of Integer)
            For i As Integer = 1 To 6
                g.Tick()
                counts.Add(g.Count("ch_Jiki1_1_Shot1_1_Active"))
            Next
            ' The first shot appears on the second held frame, then one more every second frame:
            ' 0, 1, 1, 2, 2, 3, with none retired within six frames.
            Assert.Equal({0, 1, 1, 2, 2, 3}, counts.ToArray())
        End Using
    End Sub

    ''' <summary>
    ''' After 6, 9 and 10 frames held: the fans launch rows 1-6, pause on 7-9 and go on at 10;
    ''' the T streams launch a row every frame.
    ''' </summary>
    <Theory>
    <InlineData(Keys.K, "ch_Jiki1_1_Op1_1_Val5n_1_1_", 2, 6, 6, 7)>
    <InlineData(Keys.L, "ch_Jiki1_1_Op1_1_Val5nh_1_1_", 2, 6, 6, 7)>
    <InlineData(Keys.E, "ch_Jiki1_1_Op1_1_Val5nt_1_1_", 2, 5, 6, 7)>
    <InlineData(Keys.R, "ch_Jiki1_1_Op1_1_Val5nth_1_1_", 2, 5, 6, 7)>
    <InlineData(Keys.T, "ch_Jiki1_1_Op1_1_Val1nt_1_1_", 4, 1, 9, 10)>
    Public Sub PodFamiliesLaunchOnTheirCadenceFromTheirPods(ByVal key As Keys, ByVal family As String, ByVal members As Integer, ByVal columns As Integer,
                                                             ByVal rowsAt9 As Integer, ByVal rowsAt10 As Integer)
        Using g As New Game()
            g.TickTo(201)
            ' One held frame launches row 1 of each member.
            g.Down(key) : g.Tick()
            Dim podX As Integer() = g.F("ch_Jiki1_1_Op1_1_Px"), podY As Integer() = g.F("ch_Jiki1_1_Op1_1_Py")
            For m As Integer = 0 To members - 1
                ' Even members fire from pod 0 and odd ones from pod 1, 24 right and 9 below it.
                Dim x As Integer = g.F(family & m & "_x")(1, 0), y As Integer = g.F(family & m & "_y")(1, 0)
                ' Tolerance: x from 0 to 25 past pod x + 24, and y within 15 of pod y + 9.
                Assert.InRange(x - (podX(m Mod 2) + 24), 0, 25)
                Assert.InRange(y - (podY(m Mod 2) + 9), -15, 15)
            Next
            g.Tick(5)
            ' Dividing member 0's active entries by the row width counts rows: for K, 36 active
            ' entries over 6 columns give 6 rows after six frames.
            Assert.Equal(6, g.Count(family & "0_active") \ columns)
            g.Tick(3)
            ' Frames 7 to 9 add no row to the fans, which stay at 6, while T reaches 9.
            Assert.Equal(rowsAt9, g.Count(family & "0_active") \ columns)
            g.Tick()
            ' Frame 10 adds one more row to both.
            Assert.Equal(rowsAt10, g.Count(family & "0_active") \ columns)
            ' Row 0 launches on the 50th frame, the one that wraps the counter.
            g.Tick(39)
            ' Row 0 is still idle after 49 frames.
            Assert.Equal(0, g.F(family & "0_active")(0, 0))
            g.Tick()
            Assert.Equal(1, g.F(family & "0_active")(0, 0))
        End Using
    End Sub

    <Fact>
    Public Sub AnEnemysBulletsAreParkedOneByOneAndItsNextVolleyFlies()
        Using g As New Game()
            g.TickTo(201)
            Dim px As Integer() = g.F("ch_Teki1_1_Px"), py As Integer() = g.F("ch_Teki1_1_Py")
            Dim active As Integer(,) = g.F("ch_Teki1_1_E_Val1_1_0_active")
            ' Slot 100 sits at (700, 100); bullet 0 fires now and bullet 6 five frames later.
            px(100) = 700 : py(100) = 100
            g.Form.PutTeki1_1_E_Val1_1_0(100, 0)
            g.Tick(5)
            g.Form.PutTeki1_1_E_Val1_1_0(100, 6)
            ' Bullet 0 leaves first and is parked while bullet 6 still flies.
            While active(100, 0) = 1
                g.Tick()
                ' Both waits fail if the clock reaches 260.
                Assert.True(CInt(g.F("m_GameTime")) < 260)
            End While
            ' Bullet 6 is still flying when bullet 0 is parked.
            Assert.Equal(1, active(100, 6))
            While active(100, 6) = 1
                g.Tick()
                Assert.True(CInt(g.F("m_GameTime")) < 260)
            End While
            g.Form.PutTeki1_1_E_Val1_1_0(100, 0)
            px(100) = 2550
            g.Tick()
            ' A freed bullet slot can be launched again; it is active one frame later.
            Assert.Equal(1, active(100, 0))
        End Using
    End Sub

    <Fact>
    Public Sub AShotMissileExplodesAndIsParkedWithoutScore()
        Using g As New Game()
            g.TickTo(201)
            Dim px As Integer() = g.F("ch_Teki1_1_Px"), py As Integer() = g.F("ch_Teki1_1_Py")
            ' Slot 100 is placed at x 560, 115 above the ship's Py; the missile is launched and
            ' the enemy is parked right after.
            px(100) = 560 : py(100) = CInt(g.F("ch_Jiki1_1_Py")) + 5 - 120
            g.Form.PutTeki1_1_M_Val1_1_0(100, 0)
            px(100) = 2550
            g.Down(Keys.Space)
            Dim bonbon As Integer(,) = g.F("ch_Teki1_1_M_Val1_1_0_bonbon")
            ' Main shots stay held until the missile's own explosion flag is set, and the wait
            ' fails at time 240.
            While bonbon(100, 0) = 0
                g.Tick()
                Assert.True(CInt(g.F("m_GameTime")) < 240)
            End While
            g.Up(Keys.Space)
            Dim score As Integer = g.F("m_Score")
            g.Tick(20)
            Assert.Equal(1, g.F("ch_Teki1_1_M_Val1_1_0_active")(100, 0))
            ' After twenty frames the missile is still active and its explosion counter reads 20.
            Assert.Equal(20, g.F("ch_Teki1_1_M_Val1_1_0_bonbon_cnt")(100, 0))
            g.Tick()
            ' The 21st frame clears the missile, resets its flag and parks x at 896 + 2550 = 3446.
            Assert.Equal(0, g.F("ch_Teki1_1_M_Val1_1_0_active")(100, 0))
            Assert.Equal(0, bonbon(100, 0))
            Assert.Equal(896 + 2550, g.F("ch_Teki1_1_M_Val1_1_0_x")(100, 0))
            ' Destroying a missile adds no score.
            Assert.Equal(score, g.F("m_Score"))
        End Using
    End Sub

    <Fact>
    Public Sub BannersFollowTheTitleTheLaunchAndTheBoss()
        Using g As New Game()
            ' The centre of the 896 by 504 frame.
            Dim centre As New Point(448, 252)
            g.Tick(5)
            ' The title banner is sampled at (448, 95) five frames in.
            Assert.Equal(g.Colour("picTitle01"), g.Frame().GetPixel(448, 95))
            g.TickTo(201)
            g.Tick()
            ' The start banner shows on the frame after 201.
            Assert.Equal(g.Colour("picStart1_1"), g.Frame().GetPixel(centre.X, centre.Y))
            ' 1069 plus two frames reaches 1071, when the warning banner shows.
            g.SetF("m_GameTime", 1069) : g.Tick(2)
            Assert.Equal(g.Colour("picWarning1_1"), g.Frame().GetPixel(centre.X, centre.Y))
            g.SetF("m_GameTime", 1969) : g.Tick()
            ' At 1970 the clear banner is not drawn while slot 55 is still active.
            Assert.NotEqual(g.Colour("picClear1_1"), g.Frame().GetPixel(centre.X, centre.Y))
            Dim active As Integer() = g.F("ch_Teki1_1_Active")
            ' Deactivating slot 55 directly brings up the clear banner on the next frame.
            active(55) = 0
            g.Tick()
            Assert.Equal(g.Colour("picClear1_1"), g.Frame().GetPixel(centre.X, centre.Y))
        End Using
    End Sub

    <Fact>
    Public Sub LasersGrowToTheScreensEdgeAndHitWhatLiesInTheirLine()
        Using g As New Game()
            g.TickTo(201)
            ' The boss's laser grows leftwards from 216 short of it and reaches the ship on its 11th frame.
            Dim x As Integer = g.F("ch_Jiki1_1_Px"), y As Integer = g.F("ch_Jiki1_1_Py")
            Dim px As Integer() = g.F("ch_Teki1_1_Px"), py As Integer() = g.F("ch_Teki1_1_Py")
            ' The boss stands at ship x + 691, level with the ship.
            px(55) = x + 60 + 416 + 215 : py(55) = y
            g.Form.PutTeki1_1_E55_B_Laser1_1()
            g.Tick(10)
            ' After ten frames the ship is still unhit.
            Assert.Equal(0, g.F("ch_Jiki1_1_BonBon"))
            g.Tick()
            ' The eleventh frame brings the hit.
            Assert.Equal(1, g.F("ch_Jiki1_1_BonBon"))
            ' The boss is parked at 2550 before the ship's own laser is tested.
            px(55) = 2550

            ' The ship's laser, in line with the parked enemies (Px 2550), stops at the screen's edge.
            g.SetF("ch_Jiki1_1_Py", (504 - 30) \ 2 + 15)
            g.Down(Keys.G) : g.Tick(40)
            Dim lx As Integer = g.F("ch_Jiki1_1_J_Laser1_1_Px")
            ' acnt equals the distance from the laser's Px to 896, the frame's right edge.
            Assert.Equal(896 - lx, g.F("ch_Jiki1_1_J_Laser1_1_acnt"))
            ' No enemy explodes, even though the parked ones lie on this line.
            Assert.Equal(0, g.Count("ch_Teki1_1_BonBon"))
            g.Up(Keys.G)
            ' After G is released, slot 100 is placed 300 right of the laser's start and 15 above
            ' the ship's Py.
            px(100) = lx + 300 : py(100) = CInt(g.F("ch_Jiki1_1_Py")) - 15
            g.Tick()
            ' The laser still hits on the first frame after release.
            Assert.Equal(1, g.F("ch_Teki1_1_BonBon")(100))
            g.Tick(5)
            ' Five frames later the laser is no longer active.
            Assert.Equal(0, g.F("ch_Jiki1_1_J_Laser1_1_Active"))
        End Using
    End Sub

End Class
