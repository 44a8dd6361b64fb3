''' <summary>
''' DisplayImage: each tick's frame in picOnScreen1, the ship choice, the turned layouts and the
''' score text.
''' </summary>
<TestFixture>
Public Class DisplayTests
    Inherits GameFixture

    <SetUp>
    Public Sub BringTheShipIn()
        ' Every test in this fixture starts from game time 222.
        Game.TickTo(f, 222)
    End Sub

    ''' <summary>Ship 1's placeholder is blue above red, ship 2's red above blue.</summary>
    Private Function ShipNo(ByVal c As Color) As Integer
        ' The 60 margin makes any pixel whose blue and red are close count as neither ship. For
        ' example, R 200 and B 100 give 2, while R 120 and B 100 give 0.
        If c.B > c.R + 60 Then Return 1
        If c.R > c.B + 60 Then Return 2
        Return 0
    End Function

    <Test>
    Public Sub TheFrameShowsTheChosenShip()
        ' The sample point is 25 pixels past the ship's Px and Py. Pressing X is expected to
        ' switch the frame to ship 2, and pressing Z to switch it back to ship 1.
        Dim x As Integer = f.ch_Jiki1_1_Px + 25
        Dim y As Integer = f.ch_Jiki1_1_Py + 25
        Game.Tick(f)
        Assert.That(Game.Frame(f).Size, [Is].EqualTo(New Size(270, 480)))
        Assert.That(ShipNo(Game.Frame(f).GetPixel(x, y)), [Is].EqualTo(1))
        Game.Press(f, Keys.X)
        Game.Tick(f)
        Assert.That(ShipNo(Game.Frame(f).GetPixel(x, y)), [Is].EqualTo(2))
        Game.Press(f, Keys.Z)
        Game.Tick(f)
        Assert.That(ShipNo(Game.Frame(f).GetPixel(x, y)), [Is].EqualTo(1))
    End Sub

    <Test>
    Public Sub LandscapeLayoutsTurnTheFrameAndUpMovesTheShipUp()
        ' Six clicks on the screen are expected to reach a turned layout, where the frame is 480
        ' by 270.
        For i As Integer = 1 To 6
            Game.Run(f, "picOnScreen1_Click", f, EventArgs.Empty)
        Next
        Game.Tick(f)
        Assert.That(Game.Frame(f).Size, [Is].EqualTo(New Size(480, 270)))
        Dim before As Integer = f.ch_Jiki1_1_Px
        Game.Press(f, Keys.Up)
        Game.Tick(f, 5)
        ' In this layout Up is expected to give a negative Dx, so it moves the ship along the
        ' field's x axis.
        Assert.That(f.ch_Jiki1_1_Dx, [Is].LessThan(0))
        Dim x As Integer = f.ch_Jiki1_1_Px
        Dim y As Integer = f.ch_Jiki1_1_Py
        Game.Tick(f)
        ' Turned clockwise, the field's (x, y) shows at (479 - y, x): its left is the screen's top.
        Assert.That(ShipNo(Game.Frame(f).GetPixel(479 - (y + 25), x + 25)), [Is].EqualTo(1))
        Assert.That(x, [Is].LessThan(before))
    End Sub

    <Test>
    Public Sub TheScoreTextFollowsTheScore()
        Game.Tick(f)
        ' The top 16 rows are compared before and after the score changes. The next tick with an
        ' unchanged score must then give the same rows.
        Dim a As String = TopRows(Game.Frame(f))
        f.m_Score = 12345
        Game.Tick(f)
        Dim b As String = TopRows(Game.Frame(f))
        Game.Tick(f)
        Assert.That(b, [Is].Not.EqualTo(a))
        Assert.That(TopRows(Game.Frame(f)), [Is].EqualTo(b))
    End Sub

    Private Function TopRows(ByVal frame As Bitmap) As String
        Dim s As New Text.StringBuilder
        For y As Integer = 0 To 15
            For x As Integer = 0 To frame.Width - 1
                ' Every pixel's ARGB value is appended with a comma separator, so a change to any
                ' pixel in rows 0 to 15 changes the string.
                s.Append(frame.GetPixel(x, y).ToArgb()).Append(","c)
            Next
        Next
        Return s.ToString()
    End Function

End Class
