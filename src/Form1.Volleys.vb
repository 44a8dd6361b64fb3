' Runs three enemy shot families for the Teki1_1 enemies. Each family is kept in parallel
' two-dimensional Form fields: the first index is the enemy and the second is the shot slot, and
' the fields hold x, y, a speed in dx/dy, an angle dr in radians and an active flag. For the two
' 36r families, Set schedules shots: it steps a counter for each enemy and asks Put to launch the
' slot that matches the counter, and Put places the shot near ch_Teki1_1_Px/Py with a fixed speed
' and an angle chosen by slot. Each Move routine then advances every active shot along its angle,
' retires shots that pass far outside the B270 by B480 area, and sets ch_Jiki1_1_BonBon when a
' shot lands in a box around the player. The two 36r families mirror each other: one fans out at
' 100 to 140 degrees from a point left of the enemy, the other at 40 to 80 degrees from a point to
' its right.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Visits every slot of every enemy once per call. Only active slots move, but the retire test
    ''' and the hit test run for all slots, and they run after the move.
    ''' </summary>
    Public Sub MoveTeki1_1_E_Val1_S1_36_1_1_1_1()
        Dim i, j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_E_Val1_S1_36_1_1_1_1_MAX
                If (ch_Teki1_1_E_Val1_S1_36_1_1_1_1_active(i, j) = 1) Then
                    ' dx is a speed, not an x step. The step is CInt(dx * Cos(dr)), rounded to the
                    ' nearest integer on each call, so dx = 20 at 140 degrees gives CInt(-15.32) =
                    ' -15 per call and the fraction is dropped rather than carried over.
                    ch_Teki1_1_E_Val1_S1_36_1_1_1_1_x(i, j) = ch_Teki1_1_E_Val1_S1_36_1_1_1_1_x(i, j) + CInt(ch_Teki1_1_E_Val1_S1_36_1_1_1_1_dx(i, j) * Math.Cos(ch_Teki1_1_E_Val1_S1_36_1_1_1_1_dr(i, j)))
                    ' With dy = 20 at 140 degrees, Sin gives 12.86, so y grows by 13 per call; y
                    ' increases whenever dr lies between 0 and 180 degrees.
                    ch_Teki1_1_E_Val1_S1_36_1_1_1_1_y(i, j) = ch_Teki1_1_E_Val1_S1_36_1_1_1_1_y(i, j) + CInt(ch_Teki1_1_E_Val1_S1_36_1_1_1_1_dy(i, j) * Math.Sin(ch_Teki1_1_E_Val1_S1_36_1_1_1_1_dr(i, j)))
                End If
                ' A shot is retired only once it is 20100 units left of x = 0, 20040 beyond B270,
                ' 20060 below y = 0 or 20060 beyond B480, so it keeps flying long after it leaves
                ' the B270 by B480 area.
                If (ch_Teki1_1_E_Val1_S1_36_1_1_1_1_x(i, j) <= -20000 - 100 Or ch_Teki1_1_E_Val1_S1_36_1_1_1_1_x(i, j) >= B270 + 20000 + 40 Or ch_Teki1_1_E_Val1_S1_36_1_1_1_1_y(i, j) <= -20000 - 60 Or ch_Teki1_1_E_Val1_S1_36_1_1_1_1_y(i, j) >= B480 + 20000 + 60) Then
                    ' Parking at -5550 on both axes puts a retired shot where the x > 0 hit test
                    ' below can never match it.
                    ch_Teki1_1_E_Val1_S1_36_1_1_1_1_x(i, j) = -5000 - 550
                    ch_Teki1_1_E_Val1_S1_36_1_1_1_1_y(i, j) = -5000 - 550
                    ch_Teki1_1_E_Val1_S1_36_1_1_1_1_dx(i, j) = 0
                    ch_Teki1_1_E_Val1_S1_36_1_1_1_1_dy(i, j) = 0
                    ' Clearing the flag frees the slot for reuse; the Put routines here only fill
                    ' slots whose flag is 0.
                    ch_Teki1_1_E_Val1_S1_36_1_1_1_1_active(i, j) = 0
                End If

                ' Only shots with positive x are hit-tested, which excludes parked shots and also
                ' any live shot at x <= 0.
                If (ch_Teki1_1_E_Val1_S1_36_1_1_1_1_x(i, j) > 0) Then
                    ' Hit testing runs while ch_Jiki1_1_Active is 1, or while BonBon is still 0
                    ' whatever Active holds.
                    If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                        ' The box is asymmetric: the shot's x must be no more than 20 left and no
                        ' more than 30 right of ch_Jiki1_1_Px, so with Px = 100 any x from 80 to
                        ' 130 passes.
                        If (-20 <= ch_Teki1_1_E_Val1_S1_36_1_1_1_1_x(i, j) - ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_S1_36_1_1_1_1_x(i, j) - ch_Jiki1_1_Px <= 30) Then
                            ' The same -20 to +30 window applies on y, and both axes must pass for
                            ' a hit.
                            If (-20 <= ch_Teki1_1_E_Val1_S1_36_1_1_1_1_y(i, j) - ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_S1_36_1_1_1_1_y(i, j) - ch_Jiki1_1_Py <= 30) Then
                                ' This routine only ever sets BonBon to 1 and never clears it, so
                                ' several hits in one call have the same effect as one.
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Launches slot Kazu1 for enemy Kazu0 only if that slot is free; if the slot is still in
    ''' flight, the call changes nothing, and that includes the counter.
    ''' </summary>
    Public Sub PutTeki1_1_E_Val1_S1_36r_1_1_1_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_active(Kazu0, Kazu1) = 0) Then
            ' The spawn point is 25 left of and 5 below the enemy's position in y, so an enemy at
            ' (200, 100) spawns the shot at (175, 105).
            ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + -5 - 20
            ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + -5 + 10
            ' Both speeds are 20, and Move scales them by Cos and Sin of dr, so the shot covers
            ' roughly 20 units per Move call in any direction.
            ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_dx(Kazu0, Kazu1) = 20
            ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_dy(Kazu0, Kazu1) = 20
            ' Slot angles sweep back and forth in 10 degree steps: 140 to 100 over slots 0 to 4,
            ' back to 140 by slot 8, and the same pattern repeats from slot 18.
            If (Kazu1 = 0 Or Kazu1 = 17 Or Kazu1 = 18 Or Kazu1 = 35 Or Kazu1 = 36) Then
                ' Degrees become radians as 2*PI*deg/360, so 140 degrees is about 2.443. A Kazu1
                ' outside 0 to 36 matches no branch and keeps whatever dr the slot held before.
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_dr(Kazu0, Kazu1) = (2 * Math.PI) * (140 / 360)
            End If
            If (Kazu1 = 1 Or Kazu1 = 16 Or Kazu1 = 19 Or Kazu1 = 34) Then
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_dr(Kazu0, Kazu1) = (2 * Math.PI) * (130 / 360)
            End If
            If (Kazu1 = 2 Or Kazu1 = 15 Or Kazu1 = 20 Or Kazu1 = 33) Then
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_dr(Kazu0, Kazu1) = (2 * Math.PI) * (120 / 360)
            End If
            If (Kazu1 = 3 Or Kazu1 = 14 Or Kazu1 = 21 Or Kazu1 = 32) Then
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_dr(Kazu0, Kazu1) = (2 * Math.PI) * (110 / 360)
            End If
            If (Kazu1 = 4 Or Kazu1 = 13 Or Kazu1 = 22 Or Kazu1 = 31) Then
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_dr(Kazu0, Kazu1) = (2 * Math.PI) * (100 / 360)
            End If
            If (Kazu1 = 5 Or Kazu1 = 12 Or Kazu1 = 23 Or Kazu1 = 30) Then
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_dr(Kazu0, Kazu1) = (2 * Math.PI) * (110 / 360)
            End If
            If (Kazu1 = 6 Or Kazu1 = 11 Or Kazu1 = 24 Or Kazu1 = 29) Then
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_dr(Kazu0, Kazu1) = (2 * Math.PI) * (120 / 360)
            End If
            If (Kazu1 = 7 Or Kazu1 = 10 Or Kazu1 = 25 Or Kazu1 = 28) Then
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_dr(Kazu0, Kazu1) = (2 * Math.PI) * (130 / 360)
            End If
            If (Kazu1 = 8 Or Kazu1 = 9 Or Kazu1 = 26 Or Kazu1 = 27) Then
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_dr(Kazu0, Kazu1) = (2 * Math.PI) * (140 / 360)
            End If
            ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_drt(Kazu0, Kazu1) = 0
            ' A successful launch sets this enemy's cnt back to 0, and Set then adds 2, so the
            ' next Set call retries slot 1 and climbs again past slots that are still active. From
            ' an idle enemy, successive calls launch slot 0, then slot 1, skip once, launch slot
            ' 2, skip twice, then launch slot 3, so the gap grows by one call per slot while the
            ' earlier shots stay active.
            ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 0
            ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Chooses the slot from this enemy's counter: each even value from 0 to 72 maps to slot cnt/2,
    ''' so slots 0 to 36 are tried in order. At most one launch happens per call, because a launch
    ''' resets cnt to 0 and no later test matches 0.
    ''' </summary>
    Public Sub SetTeki1_1_E_Val1_S1_36r_1_1_1_0(ByVal Kazu0 As Integer)
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 0) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 0)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 2) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 1)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 4) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 2)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 6) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 3)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 8) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 4)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 10) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 5)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 12) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 6)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 14) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 7)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 16) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 8)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 18) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 9)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 20) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 10)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 22) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 11)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 24) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 12)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 26) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 13)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 28) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 14)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 30) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 15)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 32) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 16)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 34) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 17)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 36) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 18)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 38) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 19)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 40) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 20)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 42) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 21)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 44) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 22)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 46) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 23)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 48) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 24)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 50) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 25)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 52) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 26)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 54) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 27)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 56) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 28)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 58) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 29)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 60) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 30)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 62) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 31)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 64) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 32)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 66) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 33)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 68) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 34)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 70) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 35)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 72) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_0(Kazu0, 36)
        End If
        ' The counter moves in steps of 2, so only even values reach the launch tests; a counter
        ' holding an odd value would never match one.
        ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) + 2
        ' When no launch resets it, cnt runs from 0 to 270 and then wraps. That gives 37 launching
        ' values (0 to 72) followed by 99 idle calls (74 to 270) before slot 0 is tried again.
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) >= 272) Then
            ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(Kazu0) = 0
        End If
    End Sub
    ''' <summary>
    ''' Uses the same stepping, retirement and player hit test as the first Move routine, applied to
    ''' the left-hand 36r family.
    ''' </summary>
    Public Sub MoveTeki1_1_E_Val1_S1_36r_1_1_1_0()
        Dim i, j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_MAX
                If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_active(i, j) = 1) Then
                    ' At 100 degrees the step is CInt(20 * -0.174) = -3 in x, and at 140 degrees
                    ' it is -15. The fan therefore ranges from nearly straight along +y to a
                    ' strong drift toward -x.
                    ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_x(i, j) = ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_x(i, j) + CInt(ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_dx(i, j) * Math.Cos(ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_dr(i, j)))
                    ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_y(i, j) = ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_y(i, j) + CInt(ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_dy(i, j) * Math.Sin(ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_dr(i, j)))
                End If
                ' This runs for every slot whether it is active or not, so a slot that was never
                ' launched is still tested against whatever x and y it holds.
                If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_x(i, j) <= -20000 - 100 Or ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_x(i, j) >= B270 + 20000 + 40 Or ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_y(i, j) <= -20000 - 60 Or ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_y(i, j) >= B480 + 20000 + 60) Then
                    ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_x(i, j) = -5000 - 550
                    ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_y(i, j) = -5000 - 550
                    ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_dx(i, j) = 0
                    ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_dy(i, j) = 0
                    ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_active(i, j) = 0
                End If
                If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_x(i, j) > 0) Then
                    If (ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0) Then
                        If (-20 <= ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_x(i, j) - ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_x(i, j) - ch_Jiki1_1_Px <= 30) Then
                            If (-20 <= ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_y(i, j) - ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_y(i, j) - ch_Jiki1_1_Py <= 30) Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Mirrors the left-hand Put, with the same free-slot rule, speed and counter reset. It spawns
    ''' 15 right of the enemy instead of 25 left, so an enemy at (200, 100) spawns the shot at (215,
    ''' 105).
    ''' </summary>
    Public Sub PutTeki1_1_E_Val1_S1_36r_1_1_1_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_active(Kazu0, Kazu1) = 0) Then
            ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + -5 + 20
            ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + -5 + 10
            ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_dx(Kazu0, Kazu1) = 20
            ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_dy(Kazu0, Kazu1) = 20
            ' Slot angles sweep 40 to 80 degrees and back in 10 degree steps.
            If (Kazu1 = 0 Or Kazu1 = 17 Or Kazu1 = 18 Or Kazu1 = 35 Or Kazu1 = 36) Then
                ' 40 to 80 degrees mirrors 140 to 100 about 90 degrees, so Cos changes sign and
                ' Sin stays the same: at 40 degrees the step is (+15, +13), against (-15, +13) at
                ' 140 degrees.
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_dr(Kazu0, Kazu1) = (2 * Math.PI) * (40 / 360)
            End If
            If (Kazu1 = 1 Or Kazu1 = 16 Or Kazu1 = 19 Or Kazu1 = 34) Then
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_dr(Kazu0, Kazu1) = (2 * Math.PI) * (50 / 360)
            End If
            If (Kazu1 = 2 Or Kazu1 = 15 Or Kazu1 = 20 Or Kazu1 = 33) Then
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_dr(Kazu0, Kazu1) = (2 * Math.PI) * (60 / 360)
            End If
            If (Kazu1 = 3 Or Kazu1 = 14 Or Kazu1 = 21 Or Kazu1 = 32) Then
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_dr(Kazu0, Kazu1) = (2 * Math.PI) * (70 / 360)
            End If
            If (Kazu1 = 4 Or Kazu1 = 13 Or Kazu1 = 22 Or Kazu1 = 31) Then
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_dr(Kazu0, Kazu1) = (2 * Math.PI) * (80 / 360)
            End If
            If (Kazu1 = 5 Or Kazu1 = 12 Or Kazu1 = 23 Or Kazu1 = 30) Then
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_dr(Kazu0, Kazu1) = (2 * Math.PI) * (70 / 360)
            End If
            If (Kazu1 = 6 Or Kazu1 = 11 Or Kazu1 = 24 Or Kazu1 = 29) Then
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_dr(Kazu0, Kazu1) = (2 * Math.PI) * (60 / 360)
            End If
            If (Kazu1 = 7 Or Kazu1 = 10 Or Kazu1 = 25 Or Kazu1 = 28) Then
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_dr(Kazu0, Kazu1) = (2 * Math.PI) * (50 / 360)
            End If
            If (Kazu1 = 8 Or Kazu1 = 9 Or Kazu1 = 26 Or Kazu1 = 27) Then
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_dr(Kazu0, Kazu1) = (2 * Math.PI) * (40 / 360)
            End If
            ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_drt(Kazu0, Kazu1) = 0
            ' As in the left-hand Put, a successful launch restarts this family's counter for
            ' Kazu0. Each family has its own cnt array, so launches in one family never reset the
            ' other's counter.
            ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 0
            ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Follows the same schedule as the left-hand Set, driving PutTeki1_1_E_Val1_S1_36r_1_1_1_1
    ''' from this family's own counter, including the slower cadence that comes from Put resetting
    ''' cnt.
    ''' </summary>
    Public Sub SetTeki1_1_E_Val1_S1_36r_1_1_1_1(ByVal Kazu0 As Integer)
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 0) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 0)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 2) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 1)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 4) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 2)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 6) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 3)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 8) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 4)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 10) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 5)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 12) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 6)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 14) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 7)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 16) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 8)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 18) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 9)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 20) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 10)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 22) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 11)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 24) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 12)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 26) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 13)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 28) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 14)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 30) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 15)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 32) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 16)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 34) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 17)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 36) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 18)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 38) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 19)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 40) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 20)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 42) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 21)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 44) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 22)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 46) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 23)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 48) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 24)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 50) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 25)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 52) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 26)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 54) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 27)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 56) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 28)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 58) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 29)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 60) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 30)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 62) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 31)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 64) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 32)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 66) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 33)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 68) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 34)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 70) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 35)
        End If
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 72) Then
            PutTeki1_1_E_Val1_S1_36r_1_1_1_1(Kazu0, 36)
        End If
        ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) + 2
        ' Wraps at 272 exactly like the left-hand counter, which gives 136 even values per cycle
        ' when no launch intervenes.
        If (ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) >= 272) Then
            ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(Kazu0) = 0
        End If
    End Sub
End Class
