' Drives several enemy bullet patterns held in Form1 arrays indexed by enemy number and bullet
' slot. Each Set routine works as a per-enemy counter that calls its Put routine to launch a
' bullet into a free slot. Each Move routine walks every slot of every enemy: it advances active
' bullets, parks any slot outside its limits at -5550 with active = 0, and sets ch_Jiki1_1_BonBon
' when a bullet lands in the box around the player. Patterns 6_1_1 to 6_1_4 start 95 left of the
' enemy at 78.75, 67.5, 56.25 and 45 degrees, and 6_2_1 starts 85 right of it at the mirrored
' 101.25 degrees.
Option Strict Off
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Moves the S1_36r bullets, parks those far outside the area, then tests each one against the
    ''' player. The park and hit tests run for inactive slots too, so they depend on free slots
    ''' sitting at -5550.
    ''' </summary>
    Public Sub MoveTeki1_1_E_Val1_S1_36r_1_1_1_1()
        Dim ih As Integer

        Dim ic As Integer

        'Pを動かす
        For ih = 0 To ch_Teki1_1_MAX
            ' Both loop bounds are inclusive, so each array needs at least MAX + 1 entries in each
            ' dimension.
            For ic = 0 To ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_MAX
                If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_active(ih, ic) = 1) Then
                    '移動
                    ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_x(ih, ic) = ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_x(ih, ic) + CInt(ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_dx(ih, ic) * Math.Cos(ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_dr(ih, ic)))
                    ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_y(ih, ic) = ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_y(ih, ic) + CInt(ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_dy(ih, ic) * Math.Sin(ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_dr(ih, ic)))
                End If
                ' These limits lie 20000 beyond the ones the 6_x movers use. A parked slot at
                ' -5550 is inside them, so this test doesn't catch it again, but it stays still
                ' because only active slots move.
                If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_x(ih, ic) <= -20100 Or ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_x(ih, ic) >= B270 + 40 + 20000 Or ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_y(ih, ic) <= -20060 Or ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_y(ih, ic) >= B480 + 60 + 20000) Then
                    'アクティブ初期化
                    ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_x(ih, ic) = -5550
                    ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_y(ih, ic) = -5550
                    ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_dx(ih, ic) = 0
                    ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_dy(ih, ic) = 0
                    ' Setting active to 0 frees the slot, so the matching Put routine's active = 0
                    ' test can refill it.
                    ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_active(ih, ic) = 0
                End If
                'あたり判定
                If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_x(ih, ic) > 0) Then
                    ' Because of the Or, the test runs on every tick while the player is active,
                    ' even after BonBon is already 1. While the player is inactive, it runs only
                    ' until the first hit.
                    If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                        ' The box is offset and not centred: bullet x minus player x must lie in
                        ' -20..30. For example, with Px = 100, a bullet at x 80 through 130
                        ' passes, and y works the same way.
                        If (-20 <= ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_x(ih, ic) - ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_x(ih, ic) - ch_Jiki1_1_Px <= 30) Then
                            If (-20 <= ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_y(ih, ic) - ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_y(ih, ic) - ch_Jiki1_1_Py <= 30) Then
                                ' This code only ever sets the flag to 1. Two bullets hitting in
                                ' the same tick just set it again.
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next ic
        Next ih
    End Sub

    ''' <summary>
    ''' Fills the given slot only if it is free. If the slot is busy, nothing changes, and that
    ''' includes the enemy's counter.
    ''' </summary>
    Public Sub PutTeki1_1_E_Val1_6_1_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If (ch_Teki1_1_E_Val1_6_1_1_active(Kazu0, Kazu1) = 0) Then
            ' The start point is Px - 95 (-5 then -90) and Py - 5, taken from the firing enemy's
            ' current position.
            ch_Teki1_1_E_Val1_6_1_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + -5 + ((-1) * 90)
            ch_Teki1_1_E_Val1_6_1_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + -5
            ch_Teki1_1_E_Val1_6_1_1_dx(Kazu0, Kazu1) = 16
            ch_Teki1_1_E_Val1_6_1_1_dy(Kazu0, Kazu1) = 16
            ' 78.75 degrees in radians. Move turns this with speed 16 into a step of CInt(16 *
            ' 0.195) = 3 in x and CInt(16 * 0.981) = 16 in y.
            ch_Teki1_1_E_Val1_6_1_1_dr(Kazu0, Kazu1) = (78.75 * (Math.PI) / 180)
            ch_Teki1_1_E_Val1_6_1_1_drt(Kazu0, Kazu1) = 0
            ' Clearing the enemy's counter here means each real launch restarts the Set schedule.
            ch_Teki1_1_E_Val1_6_1_1_cnt(Kazu0) = 0
            ch_Teki1_1_E_Val1_6_1_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Each call adds 1 to this enemy's counter, and counts 2 to 7 try slots 1 to 6. Slot 0 is
    ''' never launched from here.
    ''' </summary>
    Public Sub SetTeki1_1_E_Val1_6_1_1(ByVal Kazu0 As Integer)
        ch_Teki1_1_E_Val1_6_1_1_cnt(Kazu0) += 1
        ' A successful Put sets the counter to 0, so the remaining tests in that same call see 0.
        ' Starting with all slots free, call 2 fills slot 1. Call 4 then finds slot 1 busy, call 5
        ' fills slot 2, call 9 fills slot 3, call 14 fills slot 4, and so on, each gap one call
        ' longer.
        If (ch_Teki1_1_E_Val1_6_1_1_cnt(Kazu0) = 2) Then
            PutTeki1_1_E_Val1_6_1_1(Kazu0, 1)
        End If
        If (ch_Teki1_1_E_Val1_6_1_1_cnt(Kazu0) = 3) Then
            PutTeki1_1_E_Val1_6_1_1(Kazu0, 2)
        End If
        If (ch_Teki1_1_E_Val1_6_1_1_cnt(Kazu0) = 4) Then
            PutTeki1_1_E_Val1_6_1_1(Kazu0, 3)
        End If
        If (ch_Teki1_1_E_Val1_6_1_1_cnt(Kazu0) = 5) Then
            PutTeki1_1_E_Val1_6_1_1(Kazu0, 4)
        End If
        If (ch_Teki1_1_E_Val1_6_1_1_cnt(Kazu0) = 6) Then
            PutTeki1_1_E_Val1_6_1_1(Kazu0, 5)
        End If
        If (ch_Teki1_1_E_Val1_6_1_1_cnt(Kazu0) = 7) Then
            PutTeki1_1_E_Val1_6_1_1(Kazu0, 6)
        End If
        ' If slots 1 to 6 are all busy, no Put resets the counter, so it climbs to 80 and wraps
        ' here. Without the wrap, the = tests could never match again.
        If (ch_Teki1_1_E_Val1_6_1_1_cnt(Kazu0) >= 80) Then
            ch_Teki1_1_E_Val1_6_1_1_cnt(Kazu0) = 0
        End If
    End Sub

    ''' <summary>
    ''' Follows the same steps as the S1_36r mover, but parks bullets just outside the area bounded
    ''' by B270 and B480.
    ''' </summary>
    Public Sub MoveTeki1_1_E_Val1_6_1_1()
        Dim ih As Integer

        Dim ic As Integer

        'Pを動かす
        For ih = 0 To ch_Teki1_1_MAX
            For ic = 0 To ch_Teki1_1_E_Val1_6_1_1_MAX
                If (ch_Teki1_1_E_Val1_6_1_1_active(ih, ic) = 1) Then
                    '移動
                    ch_Teki1_1_E_Val1_6_1_1_x(ih, ic) = ch_Teki1_1_E_Val1_6_1_1_x(ih, ic) + CInt(ch_Teki1_1_E_Val1_6_1_1_dx(ih, ic) * Math.Cos(0 + ch_Teki1_1_E_Val1_6_1_1_dr(ih, ic)))
                    ' Trace: an enemy at (300, 100) launches at (205, 95), which moves to (208,
                    ' 111), then (211, 127), adding 3 and 16 each tick.
                    ch_Teki1_1_E_Val1_6_1_1_y(ih, ic) = ch_Teki1_1_E_Val1_6_1_1_y(ih, ic) + CInt(ch_Teki1_1_E_Val1_6_1_1_dy(ih, ic) * Math.Sin(0 + ch_Teki1_1_E_Val1_6_1_1_dr(ih, ic)))
                End If
                ' Each slot is tested on its own limits. A parked slot at -5550 meets x <= -100
                ' and is simply parked again.
                If (ch_Teki1_1_E_Val1_6_1_1_x(ih, ic) <= -100 Or ch_Teki1_1_E_Val1_6_1_1_x(ih, ic) >= B270 + 40 Or ch_Teki1_1_E_Val1_6_1_1_y(ih, ic) <= -60 Or ch_Teki1_1_E_Val1_6_1_1_y(ih, ic) >= B480 + 60) Then
                    'アクティブ初期化
                    ch_Teki1_1_E_Val1_6_1_1_x(ih, ic) = -5550
                    ' x and y are set to -5550 together. A parked slot then meets x <= -100 on
                    ' every tick and fails the x > 0 hit test.
                    ch_Teki1_1_E_Val1_6_1_1_y(ih, ic) = -5550
                    ch_Teki1_1_E_Val1_6_1_1_dx(ih, ic) = 0
                    ch_Teki1_1_E_Val1_6_1_1_dy(ih, ic) = 0
                    ' Once freed, the slot is refilled only when Set's counter next reaches the
                    ' value that targets this slot.
                    ch_Teki1_1_E_Val1_6_1_1_active(ih, ic) = 0
                End If
                'あたり判定
                If (ch_Teki1_1_E_Val1_6_1_1_x(ih, ic) > 0) Then
                    ' This is the same player test as the S1_36r mover. It compares against the
                    ' player position as it stands when this mover runs.
                    If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                        If (-20 <= ch_Teki1_1_E_Val1_6_1_1_x(ih, ic) - ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_6_1_1_x(ih, ic) - ch_Jiki1_1_Px <= 30) Then
                            If (-20 <= ch_Teki1_1_E_Val1_6_1_1_y(ih, ic) - ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_6_1_1_y(ih, ic) - ch_Jiki1_1_Py <= 30) Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next ic
        Next ih
    End Sub

    ''' <summary>
    ''' This pattern is the same as 6_1_1 except for its launch angle, and it keeps its own slot and
    ''' counter arrays.
    ''' </summary>
    Public Sub PutTeki1_1_E_Val1_6_1_2(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If (ch_Teki1_1_E_Val1_6_1_2_active(Kazu0, Kazu1) = 0) Then
            ch_Teki1_1_E_Val1_6_1_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + -5 + ((-1) * 90)
            ch_Teki1_1_E_Val1_6_1_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + -5
            ch_Teki1_1_E_Val1_6_1_2_dx(Kazu0, Kazu1) = 16
            ch_Teki1_1_E_Val1_6_1_2_dy(Kazu0, Kazu1) = 16
            ' 67.5 degrees gives a step of CInt(16 * 0.383) = 6 in x and CInt(16 * 0.924) = 15 in
            ' y.
            ch_Teki1_1_E_Val1_6_1_2_dr(Kazu0, Kazu1) = (67.5 * (Math.PI) / 180)
            ch_Teki1_1_E_Val1_6_1_2_drt(Kazu0, Kazu1) = 0
            ' This resets only this pattern's counter, so the 6_1_1 schedule is unaffected.
            ch_Teki1_1_E_Val1_6_1_2_cnt(Kazu0) = 0
            ch_Teki1_1_E_Val1_6_1_2_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' This schedule is the same as 6_1_1's. Because the counter array is separate, the two can
    ''' drift apart when their slots free up at different times.
    ''' </summary>
    Public Sub SetTeki1_1_E_Val1_6_1_2(ByVal Kazu0 As Integer)
        ch_Teki1_1_E_Val1_6_1_2_cnt(Kazu0) += 1
        If (ch_Teki1_1_E_Val1_6_1_2_cnt(Kazu0) = 2) Then
            PutTeki1_1_E_Val1_6_1_2(Kazu0, 1)
        End If
        If (ch_Teki1_1_E_Val1_6_1_2_cnt(Kazu0) = 3) Then
            PutTeki1_1_E_Val1_6_1_2(Kazu0, 2)
        End If
        If (ch_Teki1_1_E_Val1_6_1_2_cnt(Kazu0) = 4) Then
            PutTeki1_1_E_Val1_6_1_2(Kazu0, 3)
        End If
        If (ch_Teki1_1_E_Val1_6_1_2_cnt(Kazu0) = 5) Then
            PutTeki1_1_E_Val1_6_1_2(Kazu0, 4)
        End If
        If (ch_Teki1_1_E_Val1_6_1_2_cnt(Kazu0) = 6) Then
            PutTeki1_1_E_Val1_6_1_2(Kazu0, 5)
        End If
        If (ch_Teki1_1_E_Val1_6_1_2_cnt(Kazu0) = 7) Then
            PutTeki1_1_E_Val1_6_1_2(Kazu0, 6)
        End If
        ' The wrap at 80 bounds how long the counter climbs while every slot is busy.
        If (ch_Teki1_1_E_Val1_6_1_2_cnt(Kazu0) >= 80) Then
            ch_Teki1_1_E_Val1_6_1_2_cnt(Kazu0) = 0
        End If
    End Sub

    ''' <summary>
    ''' Moves the 6_1_2 bullets. The park limits and hit box match the 6_1_1 mover.
    ''' </summary>
    Public Sub MoveTeki1_1_E_Val1_6_1_2()
        Dim ih As Integer

        Dim ic As Integer

        'Pを動かす
        For ih = 0 To ch_Teki1_1_MAX
            For ic = 0 To ch_Teki1_1_E_Val1_6_1_2_MAX
                If (ch_Teki1_1_E_Val1_6_1_2_active(ih, ic) = 1) Then
                    '移動
                    ch_Teki1_1_E_Val1_6_1_2_x(ih, ic) = ch_Teki1_1_E_Val1_6_1_2_x(ih, ic) + CInt(ch_Teki1_1_E_Val1_6_1_2_dx(ih, ic) * Math.Cos(0 + ch_Teki1_1_E_Val1_6_1_2_dr(ih, ic)))
                    ' With a step of +6, +15, a bullet starting at Py - 5 reaches B480 + 60 in
                    ' about (B480 + 65 - Py) / 15 ticks, which is when its slot frees.
                    ch_Teki1_1_E_Val1_6_1_2_y(ih, ic) = ch_Teki1_1_E_Val1_6_1_2_y(ih, ic) + CInt(ch_Teki1_1_E_Val1_6_1_2_dy(ih, ic) * Math.Sin(0 + ch_Teki1_1_E_Val1_6_1_2_dr(ih, ic)))
                End If
                ' As in 6_1_1, each slot is tested on its own limits.
                If (ch_Teki1_1_E_Val1_6_1_2_x(ih, ic) <= -100 Or ch_Teki1_1_E_Val1_6_1_2_x(ih, ic) >= B270 + 40 Or ch_Teki1_1_E_Val1_6_1_2_y(ih, ic) <= -60 Or ch_Teki1_1_E_Val1_6_1_2_y(ih, ic) >= B480 + 60) Then
                    'アクティブ初期化
                    ch_Teki1_1_E_Val1_6_1_2_x(ih, ic) = -5550
                    ch_Teki1_1_E_Val1_6_1_2_y(ih, ic) = -5550
                    ch_Teki1_1_E_Val1_6_1_2_dx(ih, ic) = 0
                    ch_Teki1_1_E_Val1_6_1_2_dy(ih, ic) = 0
                    ch_Teki1_1_E_Val1_6_1_2_active(ih, ic) = 0
                End If
                'あたり判定
                If (ch_Teki1_1_E_Val1_6_1_2_x(ih, ic) > 0) Then
                    If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                        ' The hit test uses the same -20..30 window on both axes.
                        If (-20 <= ch_Teki1_1_E_Val1_6_1_2_x(ih, ic) - ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_6_1_2_x(ih, ic) - ch_Jiki1_1_Px <= 30) Then
                            If (-20 <= ch_Teki1_1_E_Val1_6_1_2_y(ih, ic) - ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_6_1_2_y(ih, ic) - ch_Jiki1_1_Py <= 30) Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next ic
        Next ih
    End Sub

    ''' <summary>
    ''' The third angle of the left-side fan.
    ''' </summary>
    Public Sub PutTeki1_1_E_Val1_6_1_3(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If (ch_Teki1_1_E_Val1_6_1_3_active(Kazu0, Kazu1) = 0) Then
            ch_Teki1_1_E_Val1_6_1_3_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + -5 + ((-1) * 90)
            ch_Teki1_1_E_Val1_6_1_3_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + -5
            ch_Teki1_1_E_Val1_6_1_3_dx(Kazu0, Kazu1) = 16
            ch_Teki1_1_E_Val1_6_1_3_dy(Kazu0, Kazu1) = 16
            ' 56.25 degrees gives a step of CInt(16 * 0.556) = 9 in x and CInt(16 * 0.831) = 13 in
            ' y.
            ch_Teki1_1_E_Val1_6_1_3_dr(Kazu0, Kazu1) = (56.25 * (Math.PI) / 180)
            ch_Teki1_1_E_Val1_6_1_3_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_E_Val1_6_1_3_cnt(Kazu0) = 0
            ch_Teki1_1_E_Val1_6_1_3_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Counts 2 to 7 try slots 1 to 6, and each launch sets the counter back to 0.
    ''' </summary>
    Public Sub SetTeki1_1_E_Val1_6_1_3(ByVal Kazu0 As Integer)
        ch_Teki1_1_E_Val1_6_1_3_cnt(Kazu0) += 1
        If (ch_Teki1_1_E_Val1_6_1_3_cnt(Kazu0) = 2) Then
            PutTeki1_1_E_Val1_6_1_3(Kazu0, 1)
        End If
        If (ch_Teki1_1_E_Val1_6_1_3_cnt(Kazu0) = 3) Then
            PutTeki1_1_E_Val1_6_1_3(Kazu0, 2)
        End If
        If (ch_Teki1_1_E_Val1_6_1_3_cnt(Kazu0) = 4) Then
            PutTeki1_1_E_Val1_6_1_3(Kazu0, 3)
        End If
        If (ch_Teki1_1_E_Val1_6_1_3_cnt(Kazu0) = 5) Then
            PutTeki1_1_E_Val1_6_1_3(Kazu0, 4)
        End If
        If (ch_Teki1_1_E_Val1_6_1_3_cnt(Kazu0) = 6) Then
            PutTeki1_1_E_Val1_6_1_3(Kazu0, 5)
        End If
        If (ch_Teki1_1_E_Val1_6_1_3_cnt(Kazu0) = 7) Then
            PutTeki1_1_E_Val1_6_1_3(Kazu0, 6)
        End If
        If (ch_Teki1_1_E_Val1_6_1_3_cnt(Kazu0) >= 80) Then
            ch_Teki1_1_E_Val1_6_1_3_cnt(Kazu0) = 0
        End If
    End Sub

    ''' <summary>
    ''' Moves the 6_1_3 bullets and tests them against the player.
    ''' </summary>
    Public Sub MoveTeki1_1_E_Val1_6_1_3()
        Dim ih As Integer

        Dim ic As Integer

        'Pを動かす
        For ih = 0 To ch_Teki1_1_MAX
            For ic = 0 To ch_Teki1_1_E_Val1_6_1_3_MAX
                If (ch_Teki1_1_E_Val1_6_1_3_active(ih, ic) = 1) Then
                    '移動
                    ch_Teki1_1_E_Val1_6_1_3_x(ih, ic) = ch_Teki1_1_E_Val1_6_1_3_x(ih, ic) + CInt(ch_Teki1_1_E_Val1_6_1_3_dx(ih, ic) * Math.Cos(0 + ch_Teki1_1_E_Val1_6_1_3_dr(ih, ic)))
                    ' With a 9, 13 step, this bullet leaves across x = B270 + 40 sooner than the
                    ' 6_1_1 bullet, if the enemy is near that side.
                    ch_Teki1_1_E_Val1_6_1_3_y(ih, ic) = ch_Teki1_1_E_Val1_6_1_3_y(ih, ic) + CInt(ch_Teki1_1_E_Val1_6_1_3_dy(ih, ic) * Math.Sin(0 + ch_Teki1_1_E_Val1_6_1_3_dr(ih, ic)))
                End If
                ' As in 6_1_1, each slot is tested on its own limits.
                If (ch_Teki1_1_E_Val1_6_1_3_x(ih, ic) <= -100 Or ch_Teki1_1_E_Val1_6_1_3_x(ih, ic) >= B270 + 40 Or ch_Teki1_1_E_Val1_6_1_3_y(ih, ic) <= -60 Or ch_Teki1_1_E_Val1_6_1_3_y(ih, ic) >= B480 + 60) Then
                    'アクティブ初期化
                    ch_Teki1_1_E_Val1_6_1_3_x(ih, ic) = -5550
                    ch_Teki1_1_E_Val1_6_1_3_y(ih, ic) = -5550
                    ch_Teki1_1_E_Val1_6_1_3_dx(ih, ic) = 0
                    ch_Teki1_1_E_Val1_6_1_3_dy(ih, ic) = 0
                    ch_Teki1_1_E_Val1_6_1_3_active(ih, ic) = 0
                End If
                'あたり判定
                If (ch_Teki1_1_E_Val1_6_1_3_x(ih, ic) > 0) Then
                    If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                        ' The hit check requires the bullet x to run from 20 left of to 30 right
                        ' of the player x.
                        If (-20 <= ch_Teki1_1_E_Val1_6_1_3_x(ih, ic) - ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_6_1_3_x(ih, ic) - ch_Jiki1_1_Px <= 30) Then
                            If (-20 <= ch_Teki1_1_E_Val1_6_1_3_y(ih, ic) - ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_6_1_3_y(ih, ic) - ch_Jiki1_1_Py <= 30) Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next ic
        Next ih
    End Sub

    ''' <summary>
    ''' The widest angle of the left-side fan.
    ''' </summary>
    Public Sub PutTeki1_1_E_Val1_6_1_4(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If (ch_Teki1_1_E_Val1_6_1_4_active(Kazu0, Kazu1) = 0) Then
            ch_Teki1_1_E_Val1_6_1_4_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + -5 + ((-1) * 90)
            ch_Teki1_1_E_Val1_6_1_4_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + -5
            ch_Teki1_1_E_Val1_6_1_4_dx(Kazu0, Kazu1) = 16
            ch_Teki1_1_E_Val1_6_1_4_dy(Kazu0, Kazu1) = 16
            ' 45 degrees gives equal steps of CInt(16 * 0.707) = 11 in x and in y.
            ch_Teki1_1_E_Val1_6_1_4_dr(Kazu0, Kazu1) = (45 * (Math.PI) / 180)
            ch_Teki1_1_E_Val1_6_1_4_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_E_Val1_6_1_4_cnt(Kazu0) = 0
            ch_Teki1_1_E_Val1_6_1_4_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' A busy slot leaves the counter running, so the next = test can try the following slot on the
    ''' next call.
    ''' </summary>
    Public Sub SetTeki1_1_E_Val1_6_1_4(ByVal Kazu0 As Integer)
        ch_Teki1_1_E_Val1_6_1_4_cnt(Kazu0) += 1
        If (ch_Teki1_1_E_Val1_6_1_4_cnt(Kazu0) = 2) Then
            PutTeki1_1_E_Val1_6_1_4(Kazu0, 1)
        End If
        If (ch_Teki1_1_E_Val1_6_1_4_cnt(Kazu0) = 3) Then
            PutTeki1_1_E_Val1_6_1_4(Kazu0, 2)
        End If
        If (ch_Teki1_1_E_Val1_6_1_4_cnt(Kazu0) = 4) Then
            PutTeki1_1_E_Val1_6_1_4(Kazu0, 3)
        End If
        If (ch_Teki1_1_E_Val1_6_1_4_cnt(Kazu0) = 5) Then
            PutTeki1_1_E_Val1_6_1_4(Kazu0, 4)
        End If
        If (ch_Teki1_1_E_Val1_6_1_4_cnt(Kazu0) = 6) Then
            PutTeki1_1_E_Val1_6_1_4(Kazu0, 5)
        End If
        If (ch_Teki1_1_E_Val1_6_1_4_cnt(Kazu0) = 7) Then
            PutTeki1_1_E_Val1_6_1_4(Kazu0, 6)
        End If
        If (ch_Teki1_1_E_Val1_6_1_4_cnt(Kazu0) >= 80) Then
            ch_Teki1_1_E_Val1_6_1_4_cnt(Kazu0) = 0
        End If
    End Sub

    ''' <summary>
    ''' Moves the 6_1_4 bullets and tests them against the player.
    ''' </summary>
    Public Sub MoveTeki1_1_E_Val1_6_1_4()
        Dim ih As Integer

        Dim ic As Integer

        'Pを動かす
        For ih = 0 To ch_Teki1_1_MAX
            For ic = 0 To ch_Teki1_1_E_Val1_6_1_4_MAX
                If (ch_Teki1_1_E_Val1_6_1_4_active(ih, ic) = 1) Then
                    '移動
                    ch_Teki1_1_E_Val1_6_1_4_x(ih, ic) = ch_Teki1_1_E_Val1_6_1_4_x(ih, ic) + CInt(ch_Teki1_1_E_Val1_6_1_4_dx(ih, ic) * Math.Cos(0 + ch_Teki1_1_E_Val1_6_1_4_dr(ih, ic)))
                    ' At 11 per tick in x, a bullet starting at Px - 95 reaches B270 + 40 after
                    ' about (B270 + 135 - Px) / 11 ticks.
                    ch_Teki1_1_E_Val1_6_1_4_y(ih, ic) = ch_Teki1_1_E_Val1_6_1_4_y(ih, ic) + CInt(ch_Teki1_1_E_Val1_6_1_4_dy(ih, ic) * Math.Sin(0 + ch_Teki1_1_E_Val1_6_1_4_dr(ih, ic)))
                End If
                ' As in 6_1_1, each slot is tested on its own limits.
                If (ch_Teki1_1_E_Val1_6_1_4_x(ih, ic) <= -100 Or ch_Teki1_1_E_Val1_6_1_4_x(ih, ic) >= B270 + 40 Or ch_Teki1_1_E_Val1_6_1_4_y(ih, ic) <= -60 Or ch_Teki1_1_E_Val1_6_1_4_y(ih, ic) >= B480 + 60) Then
                    'アクティブ初期化
                    ch_Teki1_1_E_Val1_6_1_4_x(ih, ic) = -5550
                    ch_Teki1_1_E_Val1_6_1_4_y(ih, ic) = -5550
                    ch_Teki1_1_E_Val1_6_1_4_dx(ih, ic) = 0
                    ch_Teki1_1_E_Val1_6_1_4_dy(ih, ic) = 0
                    ch_Teki1_1_E_Val1_6_1_4_active(ih, ic) = 0
                End If
                'あたり判定
                If (ch_Teki1_1_E_Val1_6_1_4_x(ih, ic) > 0) Then
                    If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                        ' The box test runs only after the park test, so a bullet parked this tick
                        ' can no longer hit.
                        If (-20 <= ch_Teki1_1_E_Val1_6_1_4_x(ih, ic) - ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_6_1_4_x(ih, ic) - ch_Jiki1_1_Px <= 30) Then
                            If (-20 <= ch_Teki1_1_E_Val1_6_1_4_y(ih, ic) - ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_6_1_4_y(ih, ic) - ch_Jiki1_1_Py <= 30) Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next ic
        Next ih
    End Sub

    Public Sub PutTeki1_1_E_Val1_6_2_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If (ch_Teki1_1_E_Val1_6_2_1_active(Kazu0, Kazu1) = 0) Then
            ' The start point is Px + 85 (-5 then +90), 180 to the right of the 6_1 start point.
            ch_Teki1_1_E_Val1_6_2_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + -5 + ((-1) * -90)
            ch_Teki1_1_E_Val1_6_2_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + -5
            ch_Teki1_1_E_Val1_6_2_1_dx(Kazu0, Kazu1) = 16
            ch_Teki1_1_E_Val1_6_2_1_dy(Kazu0, Kazu1) = 16
            ' 101.25 = 180 - 78.75 mirrors 6_1_1. The step is CInt(16 * -0.195) = -3 in x and 16
            ' in y, so the bullet drifts left.
            ch_Teki1_1_E_Val1_6_2_1_dr(Kazu0, Kazu1) = (101.25 * (Math.PI) / 180)
            ch_Teki1_1_E_Val1_6_2_1_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_E_Val1_6_2_1_cnt(Kazu0) = 0
            ch_Teki1_1_E_Val1_6_2_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' This is the same launch schedule as the other patterns, with the counter wrapping at 80.
    ''' </summary>
    Public Sub SetTeki1_1_E_Val1_6_2_1(ByVal Kazu0 As Integer)
        ch_Teki1_1_E_Val1_6_2_1_cnt(Kazu0) += 1
        If (ch_Teki1_1_E_Val1_6_2_1_cnt(Kazu0) = 2) Then
            PutTeki1_1_E_Val1_6_2_1(Kazu0, 1)
        End If
        If (ch_Teki1_1_E_Val1_6_2_1_cnt(Kazu0) = 3) Then
            PutTeki1_1_E_Val1_6_2_1(Kazu0, 2)
        End If
        If (ch_Teki1_1_E_Val1_6_2_1_cnt(Kazu0) = 4) Then
            PutTeki1_1_E_Val1_6_2_1(Kazu0, 3)
        End If
        If (ch_Teki1_1_E_Val1_6_2_1_cnt(Kazu0) = 5) Then
            PutTeki1_1_E_Val1_6_2_1(Kazu0, 4)
        End If
        If (ch_Teki1_1_E_Val1_6_2_1_cnt(Kazu0) = 6) Then
            PutTeki1_1_E_Val1_6_2_1(Kazu0, 5)
        End If
        If (ch_Teki1_1_E_Val1_6_2_1_cnt(Kazu0) = 7) Then
            PutTeki1_1_E_Val1_6_2_1(Kazu0, 6)
        End If
        ' This wrap keeps the counter from growing past 80 when slots 1 to 6 stay busy.
        If (ch_Teki1_1_E_Val1_6_2_1_cnt(Kazu0) >= 80) Then
            ch_Teki1_1_E_Val1_6_2_1_cnt(Kazu0) = 0
        End If
    End Sub


End Class
