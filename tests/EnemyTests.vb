''' <summary>
''' The enemies' bullet patterns and the stage scripts that move them.
''' </summary>
<TestFixture>
Public Class EnemyTests
    Inherits GameFixture

    <Test>
    Public Sub EveryFanAndTheAimedBurstFireAgainOnceTheirLastShotHasLeft()
        f.m_Laser_On = 0
        Game.TickTo(f, 230)
        f.m_Back_No = 4
        Game.Run(f, "PutTeki1_1p", 47, 120, 100, 0, 0)
        Dim patterns() As String = {"6_1_1", "6_1_2", "6_1_3", "6_1_4", "6_2_1", "6_2_2", "6_2_3", "6_2_4", "1_0"}
        Dim firedAgain As New List(Of String)
        For t As Integer = 1 To 150
            Game.Tick(f)
            For Each p As String In patterns
                Dim x(,) As Integer = Shots(p & "_x"), y(,) As Integer = Shots(p & "_y"), active(,) As Integer = Shots(p & "_active")
                ' Slot 6, the last of a volley, has left and slot 1 of a later volley is in the field.
                If x(47, 6) = -5550 And active(47, 1) = 1 And y(47, 1) < f.B480 And Not firedAgain.Contains(p) Then firedAgain.Add(p)
            Next
        Next
        Assert.That(firedAgain, [Is].EquivalentTo(patterns))
    End Sub

    Private Function Shots(ByVal name As String) As Integer(,)
        Return CType(GetType(Form1).GetField("ch_Teki1_1_E_Val1_" & name).GetValue(f), Integer(,))
    End Function

    <Test>
    Public Sub EachTwinShipStopsItsSlideOnlyWhenItIsHitItself()
        f.m_Laser_On = 0
        Game.TickTo(f, 1390)
        ' In stage 1 ship 31 slides 4 a tick against its own drift of -4, so it holds its x.
        Dim x As Integer = f.ch_Teki1_1_Px(31)
        Game.Tick(f, 10)
        Assert.That(f.ch_Teki1_1_Px(31), [Is].EqualTo(x))
        f.ch_Teki1_1_BonBon(30) = 1
        Game.Tick(f, 10)
        Assert.That(f.ch_Teki1_1_Px(31), [Is].EqualTo(x))
        f.ch_Teki1_1_BonBon(31) = 1
        Game.Tick(f, 10)
        Assert.That(f.ch_Teki1_1_Px(31), [Is].LessThan(x))
    End Sub

End Class
