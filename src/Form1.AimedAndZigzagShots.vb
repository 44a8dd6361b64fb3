' Spawns, moves and hit-tests enemy shots for each enemy index from 0 to ch_Teki1_1_MAX, keeping
' each shot in parallel two-dimensional form arrays indexed by enemy and slot: position, per-axis
' speed, angle, angle timer and an active flag, plus one spawn counter per enemy. Each call to a
' Set method advances that enemy's counter and, at fixed counts, asks the matching Put method to
' fill a slot from the enemy's current position. The Move methods step active shots along their
' angle, park shots that leave the margins at -5550 and set ch_Jiki1_1_BonBon to 1 on a hit.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Steps each active shot by dx times the cosine and dy times the sine of dr with no offset
    ''' added, so dr is the heading itself: 0 moves only along +x and π/2 only along +y.
    ''' </summary>
    Public Sub MoveTeki1_1_E_Val0_1_0()
        Dim i As Integer
        Dim j As Integer
        ' Both loops include their upper bounds, so every array here must hold indices 0 to
        ' ch_Teki1_1_MAX and 0 to the pattern's _MAX.
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_E_Val0_1_0_MAX
                If ch_Teki1_1_E_Val0_1_0_active(i, j) = 1 Then
                    ch_Teki1_1_E_Val0_1_0_x(i, j) += ch_Teki1_1_E_Val0_1_0_dx(i, j) * Math.Cos(0 + ch_Teki1_1_E_Val0_1_0_dr(i, j))
                    ch_Teki1_1_E_Val0_1_0_y(i, j) += ch_Teki1_1_E_Val0_1_0_dy(i, j) * Math.Sin(0 + ch_Teki1_1_E_Val0_1_0_dr(i, j))
                End If
                If ch_Teki1_1_E_Val0_1_0_x(i, 4) <= 0 - 30 Or ch_Teki1_1_E_Val0_1_0_x(i, 4) >= B270 + 30 _
                Or ch_Teki1_1_E_Val0_1_0_y(i, 4) <= 0 - 60 Or ch_Teki1_1_E_Val0_1_0_y(i, 4) >= B480 + 60 Then
                    ' Parking at -5550 makes the x > 0 test below fail, so a cleared slot is never
                    ' hit-tested. The enemy's spawn counter is reset to 0 here as well.
                    ch_Teki1_1_E_Val0_1_0_x(i, j) = 0 - 5550
                    ch_Teki1_1_E_Val0_1_0_y(i, j) = 0 - 5550
                    ch_Teki1_1_E_Val0_1_0_dx(i, j) = 0
                    ch_Teki1_1_E_Val0_1_0_dy(i, j) = 0
                    ch_Teki1_1_E_Val0_1_0_cnt(i) = 0
                    ch_Teki1_1_E_Val0_1_0_active(i, j) = 0
                End If
                ' Only shots with x above 0 are hit-tested, which skips parked slots but also live
                ' shots at or left of x = 0.
                If ch_Teki1_1_E_Val0_1_0_x(i, j) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' A hit needs the shot to lie 10 to 30 units, inclusive, right of
                        ' ch_Jiki1_1_Px and below ch_Jiki1_1_Py. For example, Px = 100 with shot x
                        ' = 115 gives 15, which is inside the window, while x = 105 gives 5 and
                        ' misses.
                        If 10 <= ch_Teki1_1_E_Val0_1_0_x(i, j) - ch_Jiki1_1_Px And ch_Teki1_1_E_Val0_1_0_x(i, j) - ch_Jiki1_1_Px <= 30 Then
                            If 10 <= ch_Teki1_1_E_Val0_1_0_y(i, j) - ch_Jiki1_1_Py And ch_Teki1_1_E_Val0_1_0_y(i, j) - ch_Jiki1_1_Py <= 30 Then
                                ' Nothing in these methods sets the flag back to 0, so later hits
                                ' in the same loop leave it at 1.
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Fills slot Kazu1 of enemy Kazu0 only when that slot is inactive; a call for a busy slot
    ''' changes nothing, not even the counter. The heading is fixed here from where the player is at
    ''' spawn time and is never re-aimed by the Move method.
    ''' </summary>
    Public Sub PutTeki1_1_E_Val1_1_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_E_Val1_1_0_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_E_Val1_1_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
            ch_Teki1_1_E_Val1_1_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            ch_Teki1_1_E_Val1_1_0_dx(Kazu0, Kazu1) = 10
            ch_Teki1_1_E_Val1_1_0_dy(Kazu0, Kazu1) = 10
            ' Atan2 of the shot point minus the player point gives the angle from the player to
            ' the shot. For example, a shot at (110,110) and a player at (100,100) give
            ' atan2(115-125, 115-125) = -3π/4.
            ch_Teki1_1_E_Val1_1_0_dr(Kazu0, Kazu1) = Math.Atan2((ch_Teki1_1_E_Val1_1_0_y(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Py + 25), (ch_Teki1_1_E_Val1_1_0_x(Kazu0, Kazu1) + 5) - (ch_Jiki1_1_Px + 25))
            ch_Teki1_1_E_Val1_1_0_drt(Kazu0, Kazu1) = 0
            ' Restarting the enemy's counter on every successful fill is what spaces out the
            ' volley in SetTeki1_1_E_Val1_1_0.
            ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 0
            ch_Teki1_1_E_Val1_1_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Slot k is tried when the count equals k + 1, for slots 1 to 6. Because Put resets the count
    ''' to 0 on each fill, the count starts over after every placement. After slot 1 fills at a
    ''' count of 2, the count must climb from 0 to 3 before slot 2 fills, and it passes 2 on the way
    ''' with no effect while slot 1 is still active.
    ''' </summary>
    Public Sub SetTeki1_1_E_Val1_1_0(ByVal Kazu0 As Integer)
        ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) += 1
        If ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 2 Then
            PutTeki1_1_E_Val1_1_0(Kazu0, 1)
        End If
        If ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 3 Then
            PutTeki1_1_E_Val1_1_0(Kazu0, 2)
        End If
        If ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 4 Then
            PutTeki1_1_E_Val1_1_0(Kazu0, 3)
        End If
        If ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 5 Then
            PutTeki1_1_E_Val1_1_0(Kazu0, 4)
        End If
        If ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 6 Then
            PutTeki1_1_E_Val1_1_0(Kazu0, 5)
        End If
        If ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 7 Then
            PutTeki1_1_E_Val1_1_0(Kazu0, 6)
        End If
        ' Counts above 7 try no slot, so when all six slots stay busy the count keeps rising and
        ' wraps to 0 at 80. Slot 1 is then tried again at a count of 2.
        If ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) >= 80 Then
            ch_Teki1_1_E_Val1_1_0_cnt(Kazu0) = 0
        End If

    End Sub
    Public Sub MoveTeki1_1_E_Val1_1_0()
        Dim i As Integer
        Dim j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_E_Val1_1_0_MAX
                If ch_Teki1_1_E_Val1_1_0_active(i, j) = 1 Then
                    ' Adding π turns the player-to-shot angle stored by Put around, so the shot
                    ' heads toward where the player was at spawn. With the (110,110) example,
                    ' -3π/4 + π = π/4, which moves about +7.07 on each axis per call at speed 10.
                    ch_Teki1_1_E_Val1_1_0_x(i, j) += ch_Teki1_1_E_Val1_1_0_dx(i, j) * Math.Cos(Math.PI + ch_Teki1_1_E_Val1_1_0_dr(i, j))
                    ch_Teki1_1_E_Val1_1_0_y(i, j) += ch_Teki1_1_E_Val1_1_0_dy(i, j) * Math.Sin(Math.PI + ch_Teki1_1_E_Val1_1_0_dr(i, j))
                End If
                ' Each shot is tested on its own, so it is cleared as soon as it leaves.
                If ch_Teki1_1_E_Val1_1_0_x(i, j) <= 0 - 30 Or ch_Teki1_1_E_Val1_1_0_x(i, j) >= B270 + 30 _
                Or ch_Teki1_1_E_Val1_1_0_y(i, j) <= 0 - 60 Or ch_Teki1_1_E_Val1_1_0_y(i, j) >= B480 + 60 Then
                    ' Clearing here leaves the enemy's spawn counter alone, and dr and drt keep
                    ' their old values until Put overwrites them on the next fill.
                    ch_Teki1_1_E_Val1_1_0_x(i, j) = 0 - 5550
                    ch_Teki1_1_E_Val1_1_0_y(i, j) = 0 - 5550
                    ch_Teki1_1_E_Val1_1_0_dx(i, j) = 0
                    ch_Teki1_1_E_Val1_1_0_dy(i, j) = 0
                    ch_Teki1_1_E_Val1_1_0_active(i, j) = 0
                End If
                ' Uses the same 10-to-30 hit window as MoveTeki1_1_E_Val0_1_0, again only for x
                ' above 0.
                If ch_Teki1_1_E_Val1_1_0_x(i, j) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If 10 <= ch_Teki1_1_E_Val1_1_0_x(i, j) - ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_1_0_x(i, j) - ch_Jiki1_1_Px <= 30 Then
                            If 10 <= ch_Teki1_1_E_Val1_1_0_y(i, j) - ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_1_0_y(i, j) - ch_Jiki1_1_Py <= 30 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Starts the shot 5 units right of and 65 below the enemy with speed 8 per axis. The π/2
    ''' heading is never used for movement, because MoveTeki1_1_E_Val1_36_1_0 raises drt to 1 and
    ''' replaces dr with 3π/4 before its first step.
    ''' </summary>
    Public Sub PutTeki1_1_E_Val1_36_1_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_E_Val1_36_1_0_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_E_Val1_36_1_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 5
            ch_Teki1_1_E_Val1_36_1_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 5 + 60
            ch_Teki1_1_E_Val1_36_1_0_dx(Kazu0, Kazu1) = 8
            ch_Teki1_1_E_Val1_36_1_0_dy(Kazu0, Kazu1) = 8
            ch_Teki1_1_E_Val1_36_1_0_dr(Kazu0, Kazu1) = (Math.PI / 2)
            ch_Teki1_1_E_Val1_36_1_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 0
            ch_Teki1_1_E_Val1_36_1_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Uses the same scheme as SetTeki1_1_E_Val1_1_0 over slots 1 to 36, trying slot k at a count
    ''' of k + 1. While the earlier slots stay active, slot k therefore fills k + 1 calls after the
    ''' previous fill, so the gaps widen across the volley. An earlier slot that has gone inactive
    ''' is refilled when the count passes its number, which resets the count again.
    ''' </summary>
    Public Sub SetTeki1_1_E_Val1_36_1_0(ByVal Kazu0 As Integer)
        ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) += 1
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 2 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 1)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 3 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 2)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 4 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 3)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 5 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 4)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 6 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 5)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 7 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 6)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 8 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 7)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 9 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 8)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 10 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 9)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 11 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 10)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 12 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 11)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 13 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 12)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 14 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 13)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 15 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 14)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 16 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 15)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 17 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 16)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 18 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 17)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 19 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 18)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 20 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 19)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 21 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 20)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 22 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 21)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 23 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 22)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 24 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 23)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 25 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 24)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 26 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 25)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 27 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 26)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 28 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 27)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 29 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 28)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 30 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 29)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 31 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 30)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 32 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 31)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 33 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 32)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 34 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 33)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 35 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 34)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 36 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 35)
        End If
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 37 Then
            PutTeki1_1_E_Val1_36_1_0(Kazu0, 36)
        End If

        ' Counts 38 to 179 try no slot; at 180 the count wraps and the cycle starts again from
        ' slot 1.
        If ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) >= 180 Then
            ch_Teki1_1_E_Val1_36_1_0_cnt(Kazu0) = 0
        End If

    End Sub
    ''' <summary>
    ''' Moves each shot in a zig-zag and bounds-tests each slot on its own position.
    ''' </summary>
    Public Sub MoveTeki1_1_E_Val1_36_1_0()
        Dim i As Integer
        Dim j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_E_Val1_36_1_0_MAX
                If ch_Teki1_1_E_Val1_36_1_0_active(i, j) = 1 Then
                    ' drt runs 1 to 20: values 1 to 10 select 3π/4 and values 11 to 20 select π/4.
                    ' Reaching 20 resets drt to 0 only after that call's angle is set, so the next
                    ' call starts again at 1.
                    ch_Teki1_1_E_Val1_36_1_0_drt(i, j) = ch_Teki1_1_E_Val1_36_1_0_drt(i, j) + 1
                    If ch_Teki1_1_E_Val1_36_1_0_drt(i, j) >= 1 And ch_Teki1_1_E_Val1_36_1_0_drt(i, j) <= 10 Then
                        ch_Teki1_1_E_Val1_36_1_0_dr(i, j) = Math.PI * 3 / 4
                    End If
                    If ch_Teki1_1_E_Val1_36_1_0_drt(i, j) >= 11 And ch_Teki1_1_E_Val1_36_1_0_drt(i, j) <= 20 Then
                        ch_Teki1_1_E_Val1_36_1_0_dr(i, j) = Math.PI * 1 / 4
                    End If
                    If ch_Teki1_1_E_Val1_36_1_0_drt(i, j) >= 20 Then
                        ch_Teki1_1_E_Val1_36_1_0_drt(i, j) = 0
                    End If
                    ' At speed 8, 3π/4 moves about -5.66 in x and +5.66 in y, and π/4 moves about
                    ' +5.66 on both axes. Each 20-call cycle therefore returns x to its start and
                    ' advances y by about 113.
                    ch_Teki1_1_E_Val1_36_1_0_x(i, j) += ch_Teki1_1_E_Val1_36_1_0_dx(i, j) * Math.Cos(0 + ch_Teki1_1_E_Val1_36_1_0_dr(i, j))
                    ch_Teki1_1_E_Val1_36_1_0_y(i, j) += ch_Teki1_1_E_Val1_36_1_0_dy(i, j) * Math.Sin(0 + ch_Teki1_1_E_Val1_36_1_0_dr(i, j))
                End If
                ' The first half of each cycle drifts left by up to about 56.6. A shot spawned at
                ' x = 20 dips to about -36.6 and survives, because the left limit is -100.
                If ch_Teki1_1_E_Val1_36_1_0_x(i, j) <= 0 - 100 Or ch_Teki1_1_E_Val1_36_1_0_x(i, j) >= B270 + 40 _
                Or ch_Teki1_1_E_Val1_36_1_0_y(i, j) <= 0 - 60 Or ch_Teki1_1_E_Val1_36_1_0_y(i, j) >= B480 + 60 Then
                    ch_Teki1_1_E_Val1_36_1_0_x(i, j) = 0 - 5550
                    ch_Teki1_1_E_Val1_36_1_0_y(i, j) = 0 - 5550
                    ch_Teki1_1_E_Val1_36_1_0_dx(i, j) = 0
                    ch_Teki1_1_E_Val1_36_1_0_dy(i, j) = 0
                    ch_Teki1_1_E_Val1_36_1_0_active(i, j) = 0
                End If
                If ch_Teki1_1_E_Val1_36_1_0_x(i, j) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' This window starts at 0 rather than 10, so offsets from 0 to 30 on each
                        ' axis count. For example, Px = 100 with shot x = 103 hits here but would
                        ' miss in the other two Move methods.
                        If 0 <= ch_Teki1_1_E_Val1_36_1_0_x(i, j) - ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_36_1_0_x(i, j) - ch_Jiki1_1_Px <= 30 Then
                            If 0 <= ch_Teki1_1_E_Val1_36_1_0_y(i, j) - ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_36_1_0_y(i, j) - ch_Jiki1_1_Py <= 30 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Mirrors PutTeki1_1_E_Val1_36_1_0 exactly but writes to the separate _1_1 arrays, so the two
    ''' volleys keep independent slots, flags and counters.
    ''' </summary>
    Public Sub PutTeki1_1_E_Val1_36_1_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_E_Val1_36_1_1_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_E_Val1_36_1_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 5
            ch_Teki1_1_E_Val1_36_1_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 5 + 60
            ch_Teki1_1_E_Val1_36_1_1_dx(Kazu0, Kazu1) = 8
            ch_Teki1_1_E_Val1_36_1_1_dy(Kazu0, Kazu1) = 8
            ch_Teki1_1_E_Val1_36_1_1_dr(Kazu0, Kazu1) = (Math.PI / 2)
            ch_Teki1_1_E_Val1_36_1_1_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 0
            ch_Teki1_1_E_Val1_36_1_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Follows the same 36-slot schedule as SetTeki1_1_E_Val1_36_1_0, driven by its own counter,
    ''' which PutTeki1_1_E_Val1_36_1_1 resets on each fill.
    ''' </summary>
    Public Sub SetTeki1_1_E_Val1_36_1_1(ByVal Kazu0 As Integer)
        ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) += 1
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 2 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 1)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 3 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 2)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 4 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 3)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 5 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 4)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 6 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 5)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 7 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 6)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 8 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 7)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 9 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 8)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 10 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 9)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 11 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 10)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 12 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 11)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 13 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 12)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 14 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 13)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 15 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 14)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 16 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 15)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 17 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 16)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 18 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 17)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 19 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 18)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 20 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 19)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 21 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 20)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 22 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 21)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 23 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 22)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 24 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 23)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 25 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 24)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 26 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 25)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 27 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 26)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 28 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 27)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 29 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 28)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 30 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 29)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 31 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 30)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 32 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 31)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 33 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 32)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 34 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 33)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 35 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 34)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 36 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 35)
        End If
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 37 Then
            PutTeki1_1_E_Val1_36_1_1(Kazu0, 36)
        End If

        ' As in the _1_0 volley, counts 38 to 179 try no slot, and the wrap at 180 lets slot 1 be
        ' tried again.
        If ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) >= 180 Then
            ch_Teki1_1_E_Val1_36_1_1_cnt(Kazu0) = 0
        End If

    End Sub

End Class
