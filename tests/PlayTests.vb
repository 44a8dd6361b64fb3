''' <summary>
''' The start and what the player steers: the ship, firing, pause, the enemies' pulse, the
''' border styles, and the stage timeline.
''' </summary>
<TestFixture>
Public Class PlayTests
    Inherits GameFixture

    ''' <summary>
    ''' The fixture's Start has already run New and Show, and so Form1_Load, so this test reads the
    ''' state that loading leaves behind without any tick.
    ''' </summary>
    <Test>
    Public Sub TheWindowOpensWithEveryPictureAndTheTimerRunning()
        Assert.That(f.Size, [Is].EqualTo(New Size(286, 519)))
        Assert.That(f.Text, [Is].EqualTo("AIR FORCE SF SHOOTING GAME VB2008 FENNEFEN GAME WORLD"))
        Assert.That(f.BackgroundImage, [Is].Not.Null)
        For Each c As Control In f.Controls
            ' Every control other than the two screen boxes is cast to PictureBox, so a control of
            ' another kind on the form makes CType throw rather than fail the assertion.
            If c IsNot f.picOnScreen1 And c IsNot f.picOffScreen1 Then
                Assert.That(CType(c, PictureBox).Image, [Is].Not.Null, c.Name)
            End If
        Next
        Assert.That(f.Timer1.Enabled, [Is].True)
    End Sub

    <Test>
    Public Sub ArrowKeysMoveTheShipInsideTheLowerField()
        Game.TickTo(f, 222)
        Dim x As Integer = f.ch_Jiki1_1_Px
        Game.Press(f, Keys.Left)
        Game.Tick(f)
        ' Each tick with Left held moves the ship 8 pixels, so 30 more ticks are enough to push it
        ' to the clamp at 0.
        Assert.That(f.ch_Jiki1_1_Px, [Is].EqualTo(x - 8))
        Game.Tick(f, 30)
        Assert.That(f.ch_Jiki1_1_Px, [Is].EqualTo(0))
        Game.Release(f, Keys.Left)
        Game.Press(f, Keys.Right)
        Game.Tick(f, 40)
        ' 40 ticks at 8 pixels cover 320, more than the field's width, so the ship must rest
        ' clamped 50 short of B270.
        Assert.That(f.ch_Jiki1_1_Px, [Is].EqualTo(f.B270 - 50))
        Game.Release(f, Keys.Right)
        Game.Press(f, Keys.Up)
        Game.Tick(f, 40)
        ' Up stops at 240, so the ship stays in the lower field.
        Assert.That(f.ch_Jiki1_1_Py, [Is].EqualTo(240))
        Game.Release(f, Keys.Up)
        Game.Press(f, Keys.Down)
        Game.Tick(f, 40)
        Assert.That(f.ch_Jiki1_1_Py, [Is].EqualTo(f.B480 - 50))
    End Sub

    <Test>
    Public Sub SpaceHeldFiresClimbingShotsAndReleasingItStops()
        Game.TickTo(f, 222)
        Game.Press(f, Keys.Space)
        Game.Tick(f, 3)
        Assert.That(f.ch_Jiki1_1_Shot1_1_Active(1), [Is].EqualTo(1))
        Dim y As Integer = f.ch_Jiki1_1_Shot1_1_Py(1)
        Game.Tick(f)
        ' Shot slot 1 climbs 30 pixels per tick once active.
        Assert.That(f.ch_Jiki1_1_Shot1_1_Py(1), [Is].EqualTo(y - 30))
        Game.Release(f, Keys.Space)
        Game.Tick(f, 20)
        ' After 20 ticks with Space released, no slot may still hold 1.
        Assert.That(f.ch_Jiki1_1_Shot1_1_Active, Has.None.EqualTo(1))
    End Sub

    <Test>
    Public Sub SPausesAndAResumes()
        Game.Press(f, Keys.S)
        Assert.That(f.Timer1.Enabled, [Is].False)
        Game.Press(f, Keys.A)
        Assert.That(f.Timer1.Enabled, [Is].True)
    End Sub

    <Test>
    Public Sub QAndWSwitchTheEnemiesPulse()
        ' At time 302 enemy slot 0 is in use; after W its Sx1_1 value holds for five ticks, and
        ' after Q it changes.
        Game.TickTo(f, 302)
        Game.Press(f, Keys.W)
        Dim sx As Integer = f.ch_Teki1_1_Sx1_1(0)
        Game.Tick(f, 5)
        Assert.That(f.ch_Teki1_1_Sx1_1(0), [Is].EqualTo(sx))
        Game.Press(f, Keys.Q)
        Game.Tick(f, 5)
        Assert.That(f.ch_Teki1_1_Sx1_1(0), [Is].Not.EqualTo(sx))
    End Sub

    <Test>
    Public Sub ClicksOnTheWindowStepItsBorder()
        Dim styles As New List(Of FormBorderStyle)
        For i As Integer = 1 To 3
            Game.Run(f, "Form1_Click", f, EventArgs.Empty)
            styles.Add(f.FormBorderStyle)
        Next
        ' Three direct clicks must alternate the border None, Sizable, None.
        Assert.That(styles, [Is].EqualTo({FormBorderStyle.None, FormBorderStyle.Sizable, FormBorderStyle.None}))
    End Sub

    <Test>
    Public Sub TheTimelineStepsThroughSixStagesAndWraps()
        For stage As Integer = 1 To 6
            ' Stage 3 sets time 4000: the first tick leaves m_Back_No at 2 and the second makes it
            ' 3, while stage 1 shows 0 first.
            f.m_GameTime = (stage - 1) * 2000
            Game.Tick(f)
            Assert.That(f.m_Back_No, [Is].EqualTo(If(stage = 1, 0, stage - 1)))
            Game.Tick(f)
            Assert.That(f.m_Back_No, [Is].EqualTo(stage))
        Next
        f.m_GameTime = 11399
        Game.Tick(f)
        ' One tick from 11399 wraps the game time back to 0.
        Assert.That(f.m_GameTime, [Is].EqualTo(0))
    End Sub

End Class
