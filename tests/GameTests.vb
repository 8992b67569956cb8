<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' One test a job, through Form1 as the program joins it.
''' </summary>
Public Class GameTests

    <Fact>
    Public Sub LoadFillsEverySpriteBoxAndStartsTheTimer()
        ' Game's constructor raises Load first, so every control is already filled when this loop
        ' runs; picOnScreen1 and PictureBox2 are the only controls excused from needing an image.
        Using g As New Game()
            For Each c As Control In g.Form.Controls
                If c.Name <> "picOnScreen1" And c.Name <> "PictureBox2" Then
                    ' The cast throws for any other control type, so this also requires every
                    ' remaining control on the form to be a PictureBox.
                    Assert.True(CType(c, PictureBox).Image IsNot Nothing, c.Name)
                End If
            Next
            ' Load leaves Timer1 running; Game.Dispose switches it off before the form is
            ' disposed.
            Assert.True(CType(g.F("Timer1"), Timer).Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub EachFrameShowsTheSceneWithTheShipWhereItStands()
        Using g As New Game()
            ' With no key held the ship stays put, so the position read at 205 is where the next
            ' frame draws it.
            g.TickTo(205)
            Dim x As Integer = g.F("ch_Jiki1_1_Px"), y As Integer = g.F("ch_Jiki1_1_Py")
            g.Tick()
            ' The composed frame is 896 by 504, the size the movement clamps below are measured
            ' against.
            Assert.Equal(New Size(896, 504), g.Frame().Size)
            ' The point 40 right and 25 below Px and Py must match the centre pixel that
            ' Game.Colour samples from the ship sprite.
            Assert.Equal(g.Colour("picJiki1_1"), g.Frame().GetPixel(x + 40, y + 25))
        End Using
    End Sub

    <Fact>
    Public Sub ArrowKeysMoveTheShipInsideItsClampAndReleaseStopsIt()
        Using g As New Game()
            g.TickTo(201)
            ' Two held frames, then a release: Px reads 132 after three idle frames, so the ship
            ' stops on release instead of drifting.
            g.Down(Keys.Right) : g.Tick(2) : g.Up(Keys.Right) : g.Tick(3)
            Assert.Equal(132, g.F("ch_Jiki1_1_Px"))
            g.Down(Keys.Right) : g.Tick(30)
            ' Thirty frames of Right reach the right clamp, 896 - 500 = 396.
            Assert.Equal(896 - 500, g.F("ch_Jiki1_1_Px"))
            g.Up(Keys.Right) : g.Down(Keys.Left) : g.Tick(30)
            ' Thirty frames of Left reach the left clamp at 0.
            Assert.Equal(0, g.F("ch_Jiki1_1_Px"))
            g.Up(Keys.Left) : g.Down(Keys.Up) : g.Tick(20)
            ' Up stops at Py 100, not at the top edge of the frame.
            Assert.Equal(100, g.F("ch_Jiki1_1_Py"))
            g.Up(Keys.Up) : g.Down(Keys.Down) : g.Tick(30)
            ' Down stops at 504 - 40 - 100 = 364: the frame height less 40 and less the same 100
            ' margin as the top.
            Assert.Equal(504 - 40 - 100, g.F("ch_Jiki1_1_Py"))
            g.Up(Keys.Down) : g.Tick(3)
            ' After release both axes stay where the clamps left them; the vertical keys never
            ' changed Px.
            Assert.Equal(364, g.F("ch_Jiki1_1_Py"))
            Assert.Equal(0, g.F("ch_Jiki1_1_Px"))
        End Using
    End Sub

    <Fact>
    Public Sub ZAndXChooseTheShipDrawnAndQAndWSwitchThePulse()
        Using g As New Game()
            g.TickTo(240)
            ' The sample point is the ship's centre, fixed because no arrow key is held.
            Dim x As Integer = g.F("ch_Jiki1_1_Px") + 40, y As Integer = g.F("ch_Jiki1_1_Py") + 25
            ' X is pressed and never released in this test.
            g.Down(Keys.X) : g.Tick()
            Assert.Equal(g.Colour("picJiki1_2"), g.Frame().GetPixel(x, y))
            ' Z, pressed while X is still down, brings back picJiki1_1, so the choice follows the
            ' last of the two pressed rather than which one is held.
            g.Down(Keys.Z) : g.Tick()
            Assert.Equal(g.Colour("picJiki1_1"), g.Frame().GetPixel(x, y))

            ' F returns the form's own array, so sx shows later ticks as long as the form keeps
            ' writing into this array object.
            Dim sx As Integer() = g.F("ch_Teki1_1_Sx1_1")
            g.Tick(3)
            ' Before Q, element 0 stays 0 over three frames.
            Assert.Equal(0, sx(0))
            g.Down(Keys.Q) : g.Tick(3)
            ' Three frames after Q, element 0 reads 6.
            Assert.Equal(6, sx(0))
            g.Down(Keys.W) : g.Tick(3)
            ' W, pressed after Q, leaves element 0 at 6 over these three frames.
            Assert.Equal(6, sx(0))
        End Using
    End Sub

    <Fact>
    Public Sub ShotKeysFireTheMainPatternWithTheChosenSpriteUntilReleased()
        ' The key's index plus one is the sprite number the main shot takes, read back through
        ' ch_Jiki1_1_Shot1_1_No.
        Dim shotKeys As Keys() = {Keys.Space, Keys.C, Keys.V, Keys.B, Keys.N, Keys.M}
        ' The ship's main pool and two option pools; each must launch under every shot key.
        Dim pools As String() = {"ch_Jiki1_1_Shot1_1_Active", "ch_Jiki1_1_Op1_0_Shot1_1_Active", "ch_Jiki1_1_OP1_1_Shot1_1_Active"}
        Using g As New Game()
            g.TickTo(201)
            g.Down(Keys.Up) : g.Tick(5) : g.Up(Keys.Up)
            For n As Integer = 1 To 6
                ' The previous key was released at the end of the last pass, so only this key is
                ' held for these two frames.
                g.Down(shotKeys(n - 1)) : g.Tick(2)
                Assert.Equal(n, g.F("ch_Jiki1_1_Shot1_1_No"))
                For Each pool As String In pools
                    Assert.True(g.Count(pool) > 0, pool)
                Next
                ' Values returns copies, so these snapshots do not change with the next tick.
                Dim active As Integer() = g.Values(pools(0)), px As Integer() = g.Values("ch_Jiki1_1_Shot1_1_Px")
                ' Picks the leftmost active shot among the first 30 slots.
                Dim i As Integer = Enumerable.Range(0, 30).Where(Function(k) active(k) = 1).OrderBy(Function(k) px(k)).First()
                Dim x As Integer = px(i), y As Integer = g.F("ch_Jiki1_1_Shot1_1_Py")(i)
                g.Tick()
                ' The coordinates were read before the tick, so this needs that shot to still
                ' cover (x + 2, y + 2) in the drawn frame, compared with the centre of sprite
                ' picJiki1_1Shot1_n.
                Assert.Equal(g.Colour("picJiki1_1Shot1_" & n), g.Frame().GetPixel(x + 2, y + 2))
                g.Up(shotKeys(n - 1))
                ' A snapshot of every pool taken right after release.
                Dim idle As Integer()() = pools.Select(Function(p) g.Values(p)).ToArray()
                g.Tick(2)
                For k As Integer = 0 To 2
                    Dim now As Integer() = g.Values(pools(k))
                    ' No slot may turn from 0 to 1 in the two frames after release: shots in
                    ' flight may retire, but none is launched.
                    Assert.All(Enumerable.Range(0, 30), Sub(m) Assert.True(now(m) <= idle(k)(m)))
                Next
            Next
        End Using
    End Sub

    <Theory>
    <InlineData(Keys.D, "ch_Jiki1_1_Val9n_1_1_")>
    <InlineData(Keys.F, "ch_Jiki1_1_Val36e_1_1_")>
    <InlineData(Keys.G, "ch_Jiki1_1_J_Laser1_1_")>
    <InlineData(Keys.H, "ch_Jiki1_1_Op1_1_0_J_Laser1_1_ ch_Jiki1_1_Op1_1_1_J_Laser1_1_")>
    <InlineData(Keys.J, "ch_Jiki1_1_J_Laser1_1_ ch_Jiki1_1_Op1_1_0_J_Laser1_1_ ch_Jiki1_1_Op1_1_1_J_Laser1_1_")>
    <InlineData(Keys.K, "ch_Jiki1_1_Op1_1_Val5n_1_1_0_ ch_Jiki1_1_Op1_1_Val5n_1_1_1_")>
    <InlineData(Keys.L, "ch_Jiki1_1_Op1_1_Val5nh_1_1_0_ ch_Jiki1_1_Op1_1_Val5nh_1_1_1_")>
    <InlineData(Keys.E, "ch_Jiki1_1_Op1_1_Val5nt_1_1_0_ ch_Jiki1_1_Op1_1_Val5nt_1_1_1_")>
    <InlineData(Keys.R, "ch_Jiki1_1_Op1_1_Val5nth_1_1_0_ ch_Jiki1_1_Op1_1_Val5nth_1_1_1_")>
    <InlineData(Keys.T, "ch_Jiki1_1_Op1_1_Val1nt_1_1_0_ ch_Jiki1_1_Op1_1_Val1nt_1_1_1_ ch_Jiki1_1_Op1_1_Val1nt_1_1_2_ ch_Jiki1_1_Op1_1_Val1nt_1_1_3_")>
    <InlineData(Keys.Y, "ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_ ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_ ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_ ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_")>
    <InlineData(Keys.U, "ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_ ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_ ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_ ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_")>
    <InlineData(Keys.I, "ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_ ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_ ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_ ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_")>
    <InlineData(Keys.O, "ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_ ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_ ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_ ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_")>
    <InlineData(Keys.P, "ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_ ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_ ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_ ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_")>
    Public Sub SpecialKeyLaunchesItsFamilyAndItsShotsMove(ByVal key As Keys, ByVal families As String)
        Using g As New Game()
            g.TickTo(201)
            Dim start As Integer = g.F("m_GameTime")
            ' Twenty-five frames of the special key; Right is then held as well, and the special
            ' key is never released in this test.
            g.Down(key) : g.Tick(25) : g.Down(Keys.Right)
            For Each f As String In families.Split(" "c)
                ' Each family prefix ends in an underscore, so the name becomes, for example,
                ' ch_Jiki1_1_J_Laser1_1_Px for a laser and ch_Jiki1_1_Val9n_1_1_x otherwise.
                Dim x As String = f & If(f.Contains("Laser"), "Px", "x")
                ' The lower-case "active" still finds its field because Game.F matches field names
                ' while ignoring case.
                Assert.True(g.Count(f & "active") > 0, f)
                Dim before As Integer() = g.Values(x)
                g.Tick()
                ' Arrays are compared element by element, so a single moved entry within one frame
                ' passes.
                Assert.NotEqual(before, g.Values(x))
            Next
            ' A spread's option 0 launches from its stream's shot 0 on a call that wraps the spread's
            ' counter, by the 100th frame.
            g.TickTo(start + 100)
            ' Only the 5w families, which come with the Y, U, I, O and P keys, are checked here.
            For Each f As String In families.Split(" "c).Where(Function(n) n.Contains("5w"))
                Dim active As Array = g.F(f & "active")
                ' Length divided by the first dimension is the size of one slice, and the
                ' flattened copy runs in row-major order, so Take keeps exactly the entries whose
                ' first index is 0; a 10 by 4 table would give Take(4).
                Assert.Contains(1, g.Values(f & "active").Take(active.Length \ active.GetLength(0)))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub SPausesAndAResumesTheTimer()
        Using g As New Game()
            Dim timer As Timer = g.F("Timer1")
            ' S disables the timer inside the key handler itself, with no tick needed.
            g.Down(Keys.S)
            Assert.False(timer.Enabled)
            ' A re-enables it the same way.
            g.Down(Keys.A)
            Assert.True(timer.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ClickStepsThroughTheWindowSizesAndTheBorderAndWraps()
        Dim big As New Size(1366, 768), small As New Size(896, 504)
        ' Eleven clicks walk ten states and then wrap: 1024x576, 1280x720, three at 1366x768, five
        ' at 896x504, then 1024x576 again.
        Dim sizes As Size() = {New Size(1024, 576), New Size(1280, 720), big, big, big, small, small, small, small, small, New Size(1024, 576)}
        ' The border is dropped from the fourth click through the seventh, so both 1366x768 and
        ' 896x504 are seen with and without it.
        Dim borders As FormBorderStyle() = {FormBorderStyle.Sizable, FormBorderStyle.Sizable, FormBorderStyle.Sizable, FormBorderStyle.None, FormBorderStyle.None,
                                            FormBorderStyle.None, FormBorderStyle.None, FormBorderStyle.Sizable, FormBorderStyle.Sizable, FormBorderStyle.Sizable, FormBorderStyle.Sizable}
        Using g As New Game()
            For i As Integer = 0 To sizes.Length - 1
                g.Click()
                ' The size checked is picOnScreen1's, the drawing surface, and not the form's.
                Assert.Equal(sizes(i), g.Pic("picOnScreen1").Size)
                Assert.Equal(borders(i), g.Form.FormBorderStyle)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub StagesRunTheirScriptEndAt3500AndCycleWithTheHighScore()
        Using g As New Game()
            g.TickTo(300)
            ' By time 300, stage 1's script has at least 10 enemies active and at least one
            ' missile in flight.
            Assert.True(g.Count("ch_Teki1_1_Active") >= 10)
            Assert.True(g.Count("ch_Teki1_1_M_Val1_1_0_active") > 0)

            ' A stage ends on reaching 3500, so two frames from 3498 are enough, and a score above
            ' the stored high score is copied into m_HiScore.
            g.SetF("m_Score", 1234) : g.SetF("m_GameTime", 3498) : g.Tick(2)
            Assert.Equal(2, g.F("m_Back_No"))
            ' The clock restarts from 0 for stage 2.
            Assert.Equal(0, g.F("m_GameTime"))
            Assert.Equal(1234, g.F("m_HiScore"))
            ' Three frames let stage 2 run before the clock is pushed forward again.
            g.Tick(3)
            ' 1000 is below the stored 1234, so the high score keeps its value.
            g.SetF("m_Score", 1000) : g.SetF("m_GameTime", 3498) : g.Tick(2)
            Assert.Equal(3, g.F("m_Back_No"))
            Assert.Equal(1234, g.F("m_HiScore"))
            g.Tick(3)
            g.SetF("m_GameTime", 3498) : g.Tick(2)
            ' The end of stage 3 wraps back to stage 1.
            Assert.Equal(1, g.F("m_Back_No"))

            g.TickTo(201)
            ' The score has survived the stage changes and stage 1's opening up to time 201.
            Assert.Equal(1000, g.F("m_Score"))
            g.Tick()
            ' It is cleared on the frame after 201.
            Assert.Equal(0, g.F("m_Score"))
        End Using
    End Sub

    <Fact>
    Public Sub AShotEnemyExplodesDropsItemAndCoinsIsClearedAndScoresAndTheShipPicksUpTheItem()
        Using g As New Game()
            g.TickTo(201)
            ' Ten frames of Up set the ship's height, and the shot key then stays held until slot
            ' 101 explodes.
            g.Down(Keys.Up) : g.Tick(10) : g.Up(Keys.Up)
            g.Down(Keys.Space)
            ' Both arrays alias the form's own arrays, so they follow it as it ticks.
            Dim bonbon As Integer() = g.F("ch_Teki1_1_BonBon"), cnt As Integer() = g.F("ch_Teki1_1_BonBon_Cnt")
            While bonbon(101) = 0
                g.Tick()
                ' Bounds the wait, so a miss fails at time 500 instead of looping forever.
                Assert.True(CInt(g.F("m_GameTime")) < 500)
            End While
            g.Up(Keys.Space)
            ' Position read before the next tick; the explosion's centre is drawn 24 right and 24
            ' below it.
            Dim x As Integer = g.F("ch_Teki1_1_Px")(101), y As Integer = g.F("ch_Teki1_1_Py")(101)
            g.Tick()
            ' The explosion counter is 1 on the first frame after the hit.
            Assert.Equal(1, cnt(101))
            Assert.Equal(g.Colour("picBakuhatu1_1"), g.Frame().GetPixel(x + 24, y + 24))

            g.Tick(16)
            ' At count 17 no item has been dropped yet.
            Assert.Equal(0, g.F("ch_Item1_1_Active")(101, 0))
            g.Tick()
            Assert.Equal(18, cnt(101))
            ' At count 18 the item appears in slot [101, 0].
            Assert.Equal(1, g.F("ch_Item1_1_Active")(101, 0))
            g.Tick()
            Assert.Equal(0, g.F("ch_CoinItem1_1_Active")(101, 0))
            g.Tick()
            ' The coin follows two frames later, at count 20.
            Assert.Equal(1, g.F("ch_CoinItem1_1_Active")(101, 0))

            Dim score As Integer = g.F("m_Score")
            g.Tick()
            ' On the next frame the enemy is cleared: it becomes inactive, is parked at Px 2550,
            ' and both of its explosion fields are reset.
            Assert.Equal(0, g.F("ch_Teki1_1_Active")(101))
            Assert.Equal(2550, g.F("ch_Teki1_1_Px")(101))
            Assert.Equal(0, bonbon(101))
            Assert.Equal(0, cnt(101))
            ' Destroying the enemy adds at least 100 to the score.
            Assert.True(CInt(g.F("m_Score")) >= score + 100)

            Dim active2 As Integer(,) = g.F("ch_Item1_1_Active2")
            ' Waits, bounded by time 700, for ch_Item1_1_Active2 at [101, 0] to become 1.
            While active2(101, 0) <> 1
                g.Tick()
                Assert.True(CInt(g.F("m_GameTime")) < 700)
            End While

            ' A coin the ship picks up frees its slot once the pickup has played.
            Dim coinX As Integer(,) = g.F("ch_CoinItem1_1_x"), coinY As Integer(,) = g.F("ch_CoinItem1_1_y")
            Dim coinDx As Integer(,) = g.F("ch_CoinItem1_1_dx"), coinDy As Integer(,) = g.F("ch_CoinItem1_1_dy")
            ' Writing through the aliased arrays puts the coin 10 right of the ship at its height
            ' and stops it, so it overlaps the ship.
            coinX(101, 0) = CInt(g.F("ch_Jiki1_1_Px")) + 10 : coinY(101, 0) = g.F("ch_Jiki1_1_Py")
            coinDx(101, 0) = 0 : coinDy(101, 0) = 0
            g.Tick(25)
            ' Twenty-five frames later the coin's slot is free again.
            Assert.Equal(0, g.F("ch_CoinItem1_1_Active")(101, 0))
        End Using
    End Sub

    <Fact>
    Public Sub AnEnemyBulletThatReachesTheShipPlaysTheShipsExplosion()
        Using g As New Game()
            g.TickTo(201)
            Dim px As Integer() = g.F("ch_Teki1_1_Px"), py As Integer() = g.F("ch_Teki1_1_Py")
            Dim x As Integer = g.F("ch_Jiki1_1_Px"), y As Integer = g.F("ch_Jiki1_1_Py")
            ' Bullet 0 of slot 100 is launched 100 right of the ship and 10 below it; the enemy is
            ' then parked at 2550, so only the bullet can reach the ship.
            px(100) = x + 100 : py(100) = y + 10
            g.Form.PutTeki1_1_E_Val1_1_0(100, 0)
            px(100) = 2550
            g.Tick()
            ' A single frame is enough for the hit: the ship's explosion flag is 1.
            Assert.Equal(1, g.F("ch_Jiki1_1_BonBon"))
            g.Tick()
            ' The next frame draws the explosion over the ship's centre.
            Assert.Equal(g.Colour("picBakuhatu1_1"), g.Frame().GetPixel(x + 40, y + 25))
            g.Tick(25)
            ' Twenty-five frames later the flag is back to 0 and the ship sprite is drawn again at
            ' the same point.
            Assert.Equal(0, g.F("ch_Jiki1_1_BonBon"))
            Assert.Equal(g.Colour("picJiki1_1"), g.Frame().GetPixel(x + 40, y + 25))
        End Using
    End Sub

End Class
