''' <summary>
''' The counters that the Move routines advance: explosions and drops, the score, the ship's loss,
''' the cannons, the side units and the boss beams.
''' </summary>
<TestFixture>
Public Class CounterTests
    Inherits GameFixture

    ''' <summary>
    ''' Ticks until enemy 20 is flagged as hit, with game time capped at 1200 so the loop always
    ''' ends; if no hit comes, the assert that follows fails instead of the test hanging.
    ''' </summary>
    <Test>
    Public Sub ALaserHitEnemyExplodesDropsItsItemAndCoinsAndGoesOut()
        While f.ch_Teki1_1_BonBon(20) = 0 And f.m_GameTime < 1200
            Game.Tick(f)
        End While
        Assert.That(f.ch_Teki1_1_BonBon(20), [Is].EqualTo(1))
        ' The explosion count must reach 20 before the drops are checked, and a second cap of 1300
        ' bounds this wait.
        While f.ch_Teki1_1_BonBon_Cnt(20) < 20 And f.m_GameTime < 1300
            Game.Tick(f)
        End While
        ' At that point enemy 20's item slot 0 and all eight coin slots, 0 to 7, are expected to
        ' be active.
        Assert.That(f.ch_Item1_1_Active(20, 0), [Is].EqualTo(1))
        For j As Integer = 0 To 7
            Assert.That(f.ch_CoinItem1_1_Active(20, j), [Is].EqualTo(1))
        Next
        ' The enemy is still active on the tick its drops appear, and it is expected to go out
        ' only on the next tick.
        Assert.That(f.ch_Teki1_1_Active(20), [Is].EqualTo(1))
        Game.Tick(f)
        Assert.That(f.ch_Teki1_1_Active(20), [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub PickupsScoreOnceAndTheWrapKeepsTheHighScore()
        Game.TickTo(f, 230)
        ' An item and a coin are both placed on the ship's Px and Py. A total of exactly 110 after
        ' 40 ticks shows that each pickup counts once, not once for every tick it overlaps.
        f.ch_Item1_1_x(0, 0) = f.ch_Jiki1_1_Px
        f.ch_Item1_1_y(0, 0) = f.ch_Jiki1_1_Py
        f.ch_Item1_1_Active(0, 0) = 1
        f.ch_CoinItem1_1_x(0, 0) = f.ch_Jiki1_1_Px
        f.ch_CoinItem1_1_y(0, 0) = f.ch_Jiki1_1_Py
        f.ch_CoinItem1_1_Active(0, 0) = 1
        Game.Tick(f, 40)
        Assert.That(f.m_Score, [Is].EqualTo(110))
        ' Setting game time to 11399 puts the next tick at the wrap, and the high score is
        ' expected to keep the 110.
        f.m_GameTime = 11399
        Game.Tick(f)
        Assert.That(f.m_HiScore, [Is].EqualTo(110))
    End Sub

    <Test>
    Public Sub AHitShipExplodesStaysOutAndTheNextStageBringsItBack()
        Game.TickTo(f, 230)
        ' The enemy shot starts 10 pixels past Px and Py on both axes, and one tick is expected to
        ' set BonBon.
        f.ch_Teki1_1_E_K_Val0_1_0_x(0, 0) = f.ch_Jiki1_1_Px + 10
        f.ch_Teki1_1_E_K_Val0_1_0_y(0, 0) = f.ch_Jiki1_1_Py + 10
        f.ch_Teki1_1_E_K_Val0_1_0_active(0, 0) = 1
        Game.Tick(f)
        Assert.That(f.ch_Jiki1_1_BonBon, [Is].EqualTo(1))
        ' Twenty-five more ticks are expected to finish the explosion and leave the ship inactive.
        Game.Tick(f, 25)
        Assert.That(f.ch_Jiki1_1_Active, [Is].EqualTo(0))
        ' Meanwhile the frame shows the game-over pictures across the field.
        Assert.That(Game.Frame(f).GetPixel(f.B270 \ 2, 200), [Is].EqualTo(CType(f.picOver1_1.Image, Bitmap).GetPixel(0, 0)))
        ' While the ship is out, holding Right for 3 ticks must leave Px unchanged.
        Dim x As Integer = f.ch_Jiki1_1_Px
        Game.Press(f, Keys.Right)
        Game.Tick(f, 3)
        Assert.That(f.ch_Jiki1_1_Px, [Is].EqualTo(x))
        ' Nothing is picked up in its column: a coin falls through it and the score stays.
        Dim score As Integer = f.m_Score
        f.ch_CoinItem1_1_x(0, 0) = x
        f.ch_CoinItem1_1_y(0, 0) = 0
        f.ch_CoinItem1_1_dx(0, 0) = 0
        f.ch_CoinItem1_1_dy(0, 0) = 10
        f.ch_CoinItem1_1_Active(0, 0) = 1
        Game.Tick(f, 60)
        Assert.That(f.m_Score, [Is].EqualTo(score))
        ' Jumping game time to 2000 is expected to make the ship active again on the next tick.
        f.m_GameTime = 2000
        Game.Tick(f)
        Assert.That(f.ch_Jiki1_1_Active, [Is].EqualTo(1))
    End Sub

    <Test>
    Public Sub AnEnemyCannonFiresWithinOneCycle()
        Game.TickTo(f, 230)
        ' Enemy 0 is spawned at (100, 100), and 61 ticks are watched, so its first shot in slot
        ' (0, 0) must appear within that window.
        Game.Run(f, "PutTeki1_1p", 0, 100, 100, 0, 0)
        Dim fired As Boolean = False
        For i As Integer = 1 To 61
            Game.Tick(f)
            If f.ch_Teki1_1_E_K_Val0_1_0_active(0, 0) = 1 Then fired = True
        Next
        Assert.That(fired, [Is].True)
    End Sub

    <Test>
    Public Sub AShotTakesOutASideUnit()
        Game.TickTo(f, 230)
        ' The side unit stands still at (100, 200) with a shot 30 pixels below it. It is expected
        ' to be flagged on the first tick, stay active while exploding, and be gone 12 ticks
        ' later.
        f.ch_Teki1_1_M_Val1_1_0_x(0, 0) = 100
        f.ch_Teki1_1_M_Val1_1_0_y(0, 0) = 200
        f.ch_Teki1_1_M_Val1_1_0_dx(0, 0) = 0
        f.ch_Teki1_1_M_Val1_1_0_dy(0, 0) = 0
        f.ch_Teki1_1_M_Val1_1_0_active(0, 0) = 1
        f.ch_Jiki1_1_Shot1_1_Px(0) = 100
        f.ch_Jiki1_1_Shot1_1_Py(0) = 230
        f.ch_Jiki1_1_Shot1_1_Active(0) = 1
        Game.Tick(f)
        Assert.That(f.ch_Teki1_1_M_Val1_1_0_bonbon(0, 0), [Is].EqualTo(1))
        Assert.That(f.ch_Teki1_1_M_Val1_1_0_active(0, 0), [Is].EqualTo(1))
        Game.Tick(f, 12)
        Assert.That(f.ch_Teki1_1_M_Val1_1_0_active(0, 0), [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub ABossBeamGrowsDownToTheShip()
        Game.TickTo(f, 230)
        ' Enemy 51 is placed at the ship's Px, and after 2 ticks the beam length acnt is sampled
        ' so the next tick can show it growing.
        Game.Run(f, "PutTeki1_1p", 51, f.ch_Jiki1_1_Px, 100, 0, 0)
        Game.Tick(f, 2)
        Dim reach As Integer = f.ch_Teki1_1_E51_B_Laser1_1_acnt
        Game.Tick(f)
        Assert.That(f.ch_Teki1_1_E51_B_Laser1_1_acnt, [Is].GreaterThan(reach))
        For i As Integer = 1 To 20
            If f.ch_Jiki1_1_BonBon = 1 Then Exit For
            Game.Tick(f)
        Next
        ' The beam tip is the beam's Py plus acnt, and it is expected to lie 10 to 50 pixels below
        ' the ship's Py.
        Dim tip As Integer = f.ch_Teki1_1_E51_B_Laser1_1_Py + f.ch_Teki1_1_E51_B_Laser1_1_acnt
        Assert.That(f.ch_Jiki1_1_BonBon, [Is].EqualTo(1))
        Assert.That(tip, [Is].InRange(f.ch_Jiki1_1_Py + 10, f.ch_Jiki1_1_Py + 50))
        ' It stops growing at the beam picture's height.
        Game.Tick(f, 20)
        Assert.That(f.ch_Teki1_1_E51_B_Laser1_1_acnt, [Is].EqualTo(f.picB_Laser1_1.Image.Height))
    End Sub

End Class
