' Drives several enemy bullet patterns for every enemy, with all state held in arrays indexed by
' enemy and bullet slot. Each Put method fills one free slot at a fixed offset from the enemy's
' current ch_Teki1_1_Px/Py, so enemy positions must be up to date before it runs. Each Set method
' counts calls for one enemy and chooses which slot to fill on each call. Each Move method steps
' every active bullet, parks any that pass the edges set by B270 and B480, and sets
' ch_Jiki1_1_BonBon when a bullet comes near the ship at ch_Jiki1_1_Px/Py.
Option Strict Off
Option Explicit On

Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Advances every 7-bullet row of each enemy, parks each bullet that leaves the play area, and
	''' flags the ship as hit. The arrays need bounds of at least (ch_Teki1_1_MAX, 6).
	''' </summary>
	Public Sub MoveTeki1_1_E_Val1_6_2_1()
		Dim i As Integer
        Dim j As Integer

        ' Every slot is visited, active or not. A parked slot at -5550 is re-parked by the edge
        ' test on each call and then fails the x > 0 test, so it never counts as a hit.
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_E_Val1_6_2_1_MAX
                If ch_Teki1_1_E_Val1_6_2_1_active(i, j) = 1 Then
                    ' GameCnt * 0 is always 0, so the angle is just dr and each bullet keeps one
                    ' straight heading. dx scales the cosine and dy the sine, so different values
                    ' for them would stretch the path.
                    ch_Teki1_1_E_Val1_6_2_1_x(i, j) = ch_Teki1_1_E_Val1_6_2_1_x(i, j) + ch_Teki1_1_E_Val1_6_2_1_dx(i, j) * Math.Cos(GameCnt * 0 + ch_Teki1_1_E_Val1_6_2_1_dr(i, j))
                    ch_Teki1_1_E_Val1_6_2_1_y(i, j) = ch_Teki1_1_E_Val1_6_2_1_y(i, j) + ch_Teki1_1_E_Val1_6_2_1_dy(i, j) * Math.Sin(GameCnt * 0 + ch_Teki1_1_E_Val1_6_2_1_dr(i, j))
                End If
                ' The edge test reads slot j, so each bullet is parked as soon as it leaves.
                If ch_Teki1_1_E_Val1_6_2_1_x(i, j) <= -100 Or ch_Teki1_1_E_Val1_6_2_1_x(i, j) >= B270 + 40 Or ch_Teki1_1_E_Val1_6_2_1_y(i, j) <= -60 Or ch_Teki1_1_E_Val1_6_2_1_y(i, j) >= B480 + 60 Then
                    ' Parking far off the field keeps x below 0. That keeps the hit test below
                    ' from acting on the slot until Put places it again.
                    ch_Teki1_1_E_Val1_6_2_1_x(i, j) = -5550
                    ch_Teki1_1_E_Val1_6_2_1_y(i, j) = -5550
                    ch_Teki1_1_E_Val1_6_2_1_dx(i, j) = 0
                    ch_Teki1_1_E_Val1_6_2_1_dy(i, j) = 0
                    ch_Teki1_1_E_Val1_6_2_1_active(i, j) = 0
                End If
                'ボンボン爆発
                If ch_Teki1_1_E_Val1_6_2_1_x(i, j) > 0 Then
                    ' This passes whenever the ship is active or not yet flagged. Only a ship that
                    ' is both inactive and already flagged is skipped.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' The hit box runs from 20 left to 30 right of the ship's x, and the next
                        ' line uses the same range on y. For example, a ship at x 100 and a bullet
                        ' at 125 gives 25, which is inside.
                        If -20 <= ch_Teki1_1_E_Val1_6_2_1_x(i, j) - ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_6_2_1_x(i, j) - ch_Jiki1_1_Px <= 30 Then
                            If -20 <= ch_Teki1_1_E_Val1_6_2_1_y(i, j) - ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_6_2_1_y(i, j) - ch_Jiki1_1_Py <= 30 Then
                                ' These methods only ever set the flag to 1. A later hit in the
                                ' same pass leaves it at 1.
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next j
        Next i

	End Sub
	''' <summary>
	''' Fills slot Kazu1 of enemy Kazu0 only while that slot is inactive. A bullet in flight is
	''' never pulled back to the enemy.
	''' </summary>
	Public Sub PutTeki1_1_E_Val1_6_2_2(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

		
		If ch_Teki1_1_E_Val1_6_2_2_active(Kazu0, Kazu1) = 0 Then
			' Spawn point is 85 right of and 5 above the enemy's Px/Py. The other E_Val Put
			' methods below use the same point.
			ch_Teki1_1_E_Val1_6_2_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + -5 + 90
			ch_Teki1_1_E_Val1_6_2_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + -5
			ch_Teki1_1_E_Val1_6_2_2_dx(Kazu0, Kazu1) = 16
			ch_Teki1_1_E_Val1_6_2_2_dy(Kazu0, Kazu1) = 16
			' 5π/8 is 112.5 degrees. With dx = dy = 16, each Move call shifts x by about -6.12 and
			' y by about +14.78.
			ch_Teki1_1_E_Val1_6_2_2_dr(Kazu0, Kazu1) = 5 * Math.PI / 8
			ch_Teki1_1_E_Val1_6_2_2_drt(Kazu0, Kazu1) = 0
			' Resetting this enemy's counter on every spawn ties Put to the Set method's schedule:
			' each new bullet restarts the count.
			ch_Teki1_1_E_Val1_6_2_2_cnt(Kazu0) = 0
			ch_Teki1_1_E_Val1_6_2_2_active(Kazu0, Kazu1) = 1
		End If
		
	End Sub
	''' <summary>
	''' Because each successful Put sets cnt back to 0, slot k fires only once the count climbs from
	''' 0 to k+1. Starting from 0, slot 1 spawns on call 2. On call 4 the count is 2 again, and if
	''' slot 1 is still active nothing happens. Slot 2 then spawns on call 5, so the gaps widen
	''' while earlier bullets are in flight. Set never chooses slot 0.
	''' </summary>
	Public Sub SetTeki1_1_E_Val1_6_2_2(ByVal Kazu0 As Integer)
        ch_Teki1_1_E_Val1_6_2_2_cnt(Kazu0) = ch_Teki1_1_E_Val1_6_2_2_cnt(Kazu0) + 1
        If ch_Teki1_1_E_Val1_6_2_2_cnt(Kazu0) = 2 Then
            PutTeki1_1_E_Val1_6_2_2(Kazu0, 1)
        End If
        If ch_Teki1_1_E_Val1_6_2_2_cnt(Kazu0) = 3 Then
            PutTeki1_1_E_Val1_6_2_2(Kazu0, 2)
        End If
        If ch_Teki1_1_E_Val1_6_2_2_cnt(Kazu0) = 4 Then
            PutTeki1_1_E_Val1_6_2_2(Kazu0, 3)
        End If
        If ch_Teki1_1_E_Val1_6_2_2_cnt(Kazu0) = 5 Then
            PutTeki1_1_E_Val1_6_2_2(Kazu0, 4)
        End If
        If ch_Teki1_1_E_Val1_6_2_2_cnt(Kazu0) = 6 Then
            PutTeki1_1_E_Val1_6_2_2(Kazu0, 5)
        End If
        If ch_Teki1_1_E_Val1_6_2_2_cnt(Kazu0) = 7 Then
            PutTeki1_1_E_Val1_6_2_2(Kazu0, 6)
        End If
        ' The count reaches 80 only when every slot it reaches is already active and none resets
        ' it. It then wraps to 0 and the cycle starts again.
        If ch_Teki1_1_E_Val1_6_2_2_cnt(Kazu0) >= 80 Then
            ch_Teki1_1_E_Val1_6_2_2_cnt(Kazu0) = 0
        End If
    End Sub
	''' <summary>
	''' Same stepping, parking and hit test as the first row, applied to this row's arrays.
	''' </summary>
	Public Sub MoveTeki1_1_E_Val1_6_2_2()
		Dim i As Integer
        Dim j As Integer

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_E_Val1_6_2_2_MAX
                If ch_Teki1_1_E_Val1_6_2_2_active(i, j) = 1 Then
                    ' dr holds 5π/8 from Put, so active bullets drift left and down the y axis in
                    ' a straight line.
                    ch_Teki1_1_E_Val1_6_2_2_x(i, j) = ch_Teki1_1_E_Val1_6_2_2_x(i, j) + ch_Teki1_1_E_Val1_6_2_2_dx(i, j) * Math.Cos(GameCnt * 0 + ch_Teki1_1_E_Val1_6_2_2_dr(i, j))
                    ch_Teki1_1_E_Val1_6_2_2_y(i, j) = ch_Teki1_1_E_Val1_6_2_2_y(i, j) + ch_Teki1_1_E_Val1_6_2_2_dy(i, j) * Math.Sin(GameCnt * 0 + ch_Teki1_1_E_Val1_6_2_2_dr(i, j))
                End If
                ' A bullet stays live while x is above -100 and below B270 + 40, and y is above
                ' -60 and below B480 + 60.
                If ch_Teki1_1_E_Val1_6_2_2_x(i, j) <= -100 Or ch_Teki1_1_E_Val1_6_2_2_x(i, j) >= B270 + 40 Or ch_Teki1_1_E_Val1_6_2_2_y(i, j) <= -60 Or ch_Teki1_1_E_Val1_6_2_2_y(i, j) >= B480 + 60 Then
                    ch_Teki1_1_E_Val1_6_2_2_x(i, j) = -5550
                    ch_Teki1_1_E_Val1_6_2_2_y(i, j) = -5550
                    ch_Teki1_1_E_Val1_6_2_2_dx(i, j) = 0
                    ch_Teki1_1_E_Val1_6_2_2_dy(i, j) = 0
                    ch_Teki1_1_E_Val1_6_2_2_active(i, j) = 0
                End If
                'ボンボン爆発
                If ch_Teki1_1_E_Val1_6_2_2_x(i, j) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If -20 <= ch_Teki1_1_E_Val1_6_2_2_x(i, j) - ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_6_2_2_x(i, j) - ch_Jiki1_1_Px <= 30 Then
                            If -20 <= ch_Teki1_1_E_Val1_6_2_2_y(i, j) - ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_6_2_2_y(i, j) - ch_Jiki1_1_Py <= 30 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next j
        Next i

    End Sub
	''' <summary>
	''' Matches the previous Put except for the heading.
	''' </summary>
	Public Sub PutTeki1_1_E_Val1_6_2_3(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

		
		If ch_Teki1_1_E_Val1_6_2_3_active(Kazu0, Kazu1) = 0 Then
			ch_Teki1_1_E_Val1_6_2_3_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + -5 + 90
			ch_Teki1_1_E_Val1_6_2_3_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + -5
			ch_Teki1_1_E_Val1_6_2_3_dx(Kazu0, Kazu1) = 16
			ch_Teki1_1_E_Val1_6_2_3_dy(Kazu0, Kazu1) = 16
			' 11π/16 is 123.75 degrees. Each Move call shifts x by about -8.89 and y by about
			' +13.30, which is π/16 further round than the previous row.
			ch_Teki1_1_E_Val1_6_2_3_dr(Kazu0, Kazu1) = 11 * Math.PI / 16
			ch_Teki1_1_E_Val1_6_2_3_drt(Kazu0, Kazu1) = 0
			' As in the other Put methods, a spawn restarts this enemy's counter for this row.
			ch_Teki1_1_E_Val1_6_2_3_cnt(Kazu0) = 0
			ch_Teki1_1_E_Val1_6_2_3_active(Kazu0, Kazu1) = 1
		End If
		
	End Sub
	''' <summary>
	''' Same widening schedule as the previous Set, driven by this row's own counter, so the two
	''' rows can fall out of step.
	''' </summary>
	Public Sub SetTeki1_1_E_Val1_6_2_3(ByVal Kazu0 As Integer)
        ch_Teki1_1_E_Val1_6_2_3_cnt(Kazu0) = ch_Teki1_1_E_Val1_6_2_3_cnt(Kazu0) + 1
        If ch_Teki1_1_E_Val1_6_2_3_cnt(Kazu0) = 2 Then
            PutTeki1_1_E_Val1_6_2_3(Kazu0, 1)
        End If
        If ch_Teki1_1_E_Val1_6_2_3_cnt(Kazu0) = 3 Then
            PutTeki1_1_E_Val1_6_2_3(Kazu0, 2)
        End If
        If ch_Teki1_1_E_Val1_6_2_3_cnt(Kazu0) = 4 Then
            PutTeki1_1_E_Val1_6_2_3(Kazu0, 3)
        End If
        If ch_Teki1_1_E_Val1_6_2_3_cnt(Kazu0) = 5 Then
            PutTeki1_1_E_Val1_6_2_3(Kazu0, 4)
        End If
        If ch_Teki1_1_E_Val1_6_2_3_cnt(Kazu0) = 6 Then
            PutTeki1_1_E_Val1_6_2_3(Kazu0, 5)
        End If
        If ch_Teki1_1_E_Val1_6_2_3_cnt(Kazu0) = 7 Then
            PutTeki1_1_E_Val1_6_2_3(Kazu0, 6)
        End If
        If ch_Teki1_1_E_Val1_6_2_3_cnt(Kazu0) >= 80 Then
            ch_Teki1_1_E_Val1_6_2_3_cnt(Kazu0) = 0
        End If
    End Sub
	''' <summary>
	''' Moves this row's bullets along the 11π/16 heading set by Put. It then parks and hit-tests
	''' them with the same bounds and box as the other rows.
	''' </summary>
	Public Sub MoveTeki1_1_E_Val1_6_2_3()
		Dim i As Integer
        Dim j As Integer

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_E_Val1_6_2_3_MAX
                If ch_Teki1_1_E_Val1_6_2_3_active(i, j) = 1 Then
                    ch_Teki1_1_E_Val1_6_2_3_x(i, j) = ch_Teki1_1_E_Val1_6_2_3_x(i, j) + ch_Teki1_1_E_Val1_6_2_3_dx(i, j) * Math.Cos(GameCnt * 0 + ch_Teki1_1_E_Val1_6_2_3_dr(i, j))
                    ch_Teki1_1_E_Val1_6_2_3_y(i, j) = ch_Teki1_1_E_Val1_6_2_3_y(i, j) + ch_Teki1_1_E_Val1_6_2_3_dy(i, j) * Math.Sin(GameCnt * 0 + ch_Teki1_1_E_Val1_6_2_3_dr(i, j))
                End If
                If ch_Teki1_1_E_Val1_6_2_3_x(i, j) <= -100 Or ch_Teki1_1_E_Val1_6_2_3_x(i, j) >= B270 + 40 Or ch_Teki1_1_E_Val1_6_2_3_y(i, j) <= -60 Or ch_Teki1_1_E_Val1_6_2_3_y(i, j) >= B480 + 60 Then
                    ch_Teki1_1_E_Val1_6_2_3_x(i, j) = -5550
                    ch_Teki1_1_E_Val1_6_2_3_y(i, j) = -5550
                    ch_Teki1_1_E_Val1_6_2_3_dx(i, j) = 0
                    ch_Teki1_1_E_Val1_6_2_3_dy(i, j) = 0
                    ch_Teki1_1_E_Val1_6_2_3_active(i, j) = 0
                End If
                'ボンボン爆発
                If ch_Teki1_1_E_Val1_6_2_3_x(i, j) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If -20 <= ch_Teki1_1_E_Val1_6_2_3_x(i, j) - ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_6_2_3_x(i, j) - ch_Jiki1_1_Px <= 30 Then
                            If -20 <= ch_Teki1_1_E_Val1_6_2_3_y(i, j) - ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_6_2_3_y(i, j) - ch_Jiki1_1_Py <= 30 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next j
        Next i
	End Sub
	''' <summary>
	''' Matches the other E_Val Put methods, but with the widest heading of the three shown.
	''' </summary>
	Public Sub PutTeki1_1_E_Val1_6_2_4(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

		
		If ch_Teki1_1_E_Val1_6_2_4_active(Kazu0, Kazu1) = 0 Then
			ch_Teki1_1_E_Val1_6_2_4_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + -5 + 90
			ch_Teki1_1_E_Val1_6_2_4_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + -5
			ch_Teki1_1_E_Val1_6_2_4_dx(Kazu0, Kazu1) = 16
			ch_Teki1_1_E_Val1_6_2_4_dy(Kazu0, Kazu1) = 16
			' 3π/4 is 135 degrees. Each Move call shifts x by about -11.31 and y by about +11.31.
			ch_Teki1_1_E_Val1_6_2_4_dr(Kazu0, Kazu1) = 3 * Math.PI / 4
			ch_Teki1_1_E_Val1_6_2_4_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_E_Val1_6_2_4_cnt(Kazu0) = 0
			ch_Teki1_1_E_Val1_6_2_4_active(Kazu0, Kazu1) = 1
		End If
		
	End Sub
	''' <summary>
	''' Fires slots 1 to 6 when this row's counter reaches 2 to 7. Each spawn resets the counter
	''' through Put.
	''' </summary>
	Public Sub SetTeki1_1_E_Val1_6_2_4(ByVal Kazu0 As Integer)
        ch_Teki1_1_E_Val1_6_2_4_cnt(Kazu0) = ch_Teki1_1_E_Val1_6_2_4_cnt(Kazu0) + 1
        If ch_Teki1_1_E_Val1_6_2_4_cnt(Kazu0) = 2 Then
            PutTeki1_1_E_Val1_6_2_4(Kazu0, 1)
        End If
        If ch_Teki1_1_E_Val1_6_2_4_cnt(Kazu0) = 3 Then
            PutTeki1_1_E_Val1_6_2_4(Kazu0, 2)
        End If
        If ch_Teki1_1_E_Val1_6_2_4_cnt(Kazu0) = 4 Then
            PutTeki1_1_E_Val1_6_2_4(Kazu0, 3)
        End If
        If ch_Teki1_1_E_Val1_6_2_4_cnt(Kazu0) = 5 Then
            PutTeki1_1_E_Val1_6_2_4(Kazu0, 4)
        End If
        If ch_Teki1_1_E_Val1_6_2_4_cnt(Kazu0) = 6 Then
            PutTeki1_1_E_Val1_6_2_4(Kazu0, 5)
        End If
        If ch_Teki1_1_E_Val1_6_2_4_cnt(Kazu0) = 7 Then
            PutTeki1_1_E_Val1_6_2_4(Kazu0, 6)
        End If
        If ch_Teki1_1_E_Val1_6_2_4_cnt(Kazu0) >= 80 Then
            ch_Teki1_1_E_Val1_6_2_4_cnt(Kazu0) = 0
        End If
    End Sub
	''' <summary>
	''' Moves this row's bullets along the 3π/4 heading set by Put. It then parks and hit-tests them
	''' with the same bounds and box as the other rows.
	''' </summary>
	Public Sub MoveTeki1_1_E_Val1_6_2_4()
		Dim i As Integer
        Dim j As Integer

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_E_Val1_6_2_4_MAX
                If ch_Teki1_1_E_Val1_6_2_4_active(i, j) = 1 Then
                    ch_Teki1_1_E_Val1_6_2_4_x(i, j) = ch_Teki1_1_E_Val1_6_2_4_x(i, j) + ch_Teki1_1_E_Val1_6_2_4_dx(i, j) * Math.Cos(GameCnt * 0 + ch_Teki1_1_E_Val1_6_2_4_dr(i, j))
                    ch_Teki1_1_E_Val1_6_2_4_y(i, j) = ch_Teki1_1_E_Val1_6_2_4_y(i, j) + ch_Teki1_1_E_Val1_6_2_4_dy(i, j) * Math.Sin(GameCnt * 0 + ch_Teki1_1_E_Val1_6_2_4_dr(i, j))
                End If
                If ch_Teki1_1_E_Val1_6_2_4_x(i, j) <= -100 Or ch_Teki1_1_E_Val1_6_2_4_x(i, j) >= B270 + 40 Or ch_Teki1_1_E_Val1_6_2_4_y(i, j) <= -60 Or ch_Teki1_1_E_Val1_6_2_4_y(i, j) >= B480 + 60 Then
                    ch_Teki1_1_E_Val1_6_2_4_x(i, j) = -5550
                    ch_Teki1_1_E_Val1_6_2_4_y(i, j) = -5550
                    ch_Teki1_1_E_Val1_6_2_4_dx(i, j) = 0
                    ch_Teki1_1_E_Val1_6_2_4_dy(i, j) = 0
                    ch_Teki1_1_E_Val1_6_2_4_active(i, j) = 0
                End If
                'ボンボン爆発
                If ch_Teki1_1_E_Val1_6_2_4_x(i, j) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If -20 <= ch_Teki1_1_E_Val1_6_2_4_x(i, j) - ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_6_2_4_x(i, j) - ch_Jiki1_1_Px <= 30 Then
                            If -20 <= ch_Teki1_1_E_Val1_6_2_4_y(i, j) - ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_6_2_4_y(i, j) - ch_Jiki1_1_Py <= 30 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next j
        Next i

    End Sub
	
	
	
	
	''' <summary>
	''' No heading is stored here. Move derives each bullet's direction from its slot index, so the
	''' slot number alone sets where the bullet goes.
	''' </summary>
	Public Sub PutTeki1_1Val36_1_1_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
		If ch_Teki1_1_Val36_1_1_1_active(Kazu0, Kazu1) = 0 Then
			' The spawn point is 40 left of and 30 below the enemy's Px/Py.
			ch_Teki1_1_Val36_1_1_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 - 50
			ch_Teki1_1_Val36_1_1_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 + 20
			ch_Teki1_1_Val36_1_1_1_dx(Kazu0, Kazu1) = 16
			ch_Teki1_1_Val36_1_1_1_dy(Kazu0, Kazu1) = 16
			' Unlike the E_Val Put methods, this one leaves the counter alone, so the Set schedule
			' is fixed at one attempt per slot per cycle.
			ch_Teki1_1_Val36_1_1_1_active(Kazu0, Kazu1) = 1
		End If
		
	End Sub
	''' <summary>
	''' Since cnt is raised after the checks, slots 0 to 36 fire every second call at counts 0 to
	''' 72. A slot still active at its count is skipped for that cycle.
	''' </summary>
	Public Sub SetTeki1_1Val36_1_1_1(ByVal Kazu0 As Integer)
		
		' The counter is read before it is raised, so on a counter starting at 0, slot 0 fires on
		' the very first call.
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 0 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 0)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 2 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 1)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 4 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 2)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 6 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 3)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 8 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 4)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 10 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 5)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 12 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 6)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 14 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 7)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 16 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 8)
		End If
		
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 18 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 9)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 20 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 10)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 22 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 11)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 24 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 12)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 26 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 13)
		End If
		
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 28 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 14)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 30 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 15)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 32 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 16)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 34 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 17)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 36 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 18)
		End If
		
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 38 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 19)
		End If
		
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 40 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 20)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 42 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 21)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 44 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 22)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 46 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 23)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 48 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 24)
		End If
		
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 50 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 25)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 52 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 26)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 54 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 27)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 56 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 28)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 58 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 29)
		End If
		
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 60 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 30)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 62 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 31)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 64 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 32)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 66 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 33)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 68 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 34)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 70 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 35)
		End If
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 72 Then
			PutTeki1_1Val36_1_1_1(Kazu0, 36)
		End If
		
		' This runs after the cnt = 72 check, so slot 36 is fired before the counter wraps. The
		' cycle is 73 calls long.
		ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) + 1
		' Wrapping only above 72 keeps 72 reachable for slot 36. The count then restarts at 0 on
		' the following call.
		If ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) > 72 Then
			ch_Teki1_1_Val36_1_1_1_cnt(Kazu0) = 0
		End If
	End Sub
	''' <summary>
	''' The slot loop is fixed at 0 to 36, so the arrays need a second bound of at least 36 whatever
	''' their MAX constants say.
	''' </summary>
	Public Sub MoveTeki1_1Val36_1_1_1()
		Dim i As Integer
        Dim j As Integer

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To 36
                If ch_Teki1_1_Val36_1_1_1_active(i, j) = 1 Then
                    ' Each slot j moves at 10·j degrees, so slots 0 to 36 sweep a full turn. Slots
                    ' 0 and 36 share the same heading. x is subtracted, so slot 0 moves left and
                    ' slot 18 moves right.
                    If m_Back_No = 0 Then
                        ' CInt rounds the cosine and sine to -1, 0 or 1, so this mode moves in
                        ' whole steps of 16. For example, j = 4 (40 degrees) rounds cos 0.766 and
                        ' sin 0.643 both to 1, giving x -16 and y +16.
                        ch_Teki1_1_Val36_1_1_1_x(i, j) = ch_Teki1_1_Val36_1_1_1_x(i, j) - ch_Teki1_1_Val36_1_1_1_dx(i, j) * CInt(Math.Cos(10 * j * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_1_y(i, j) = ch_Teki1_1_Val36_1_1_1_y(i, j) + ch_Teki1_1_Val36_1_1_1_dy(i, j) * CInt(Math.Sin(10 * j * Math.PI / 180))
                    End If
                    ' Here the unrounded trig is used, so j = 4 moves x by about -12.26 and y by
                    ' about +10.28. For m_Back_No values outside 0 to 5, active bullets stay still
                    ' but are still edge-tested and hit-tested.
                    If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 5 Then
                        ch_Teki1_1_Val36_1_1_1_x(i, j) = ch_Teki1_1_Val36_1_1_1_x(i, j) - ch_Teki1_1_Val36_1_1_1_dx(i, j) * Math.Cos(10 * j * Math.PI / 180)
                        ch_Teki1_1_Val36_1_1_1_y(i, j) = ch_Teki1_1_Val36_1_1_1_y(i, j) + ch_Teki1_1_Val36_1_1_1_dy(i, j) * Math.Sin(10 * j * Math.PI / 180)
                    End If
                End If
                ' This pattern uses a tighter 30-unit margin on every side than the E_Val rows.
                If ch_Teki1_1_Val36_1_1_1_x(i, j) <= -30 Or ch_Teki1_1_Val36_1_1_1_x(i, j) >= B270 + 30 Or ch_Teki1_1_Val36_1_1_1_y(i, j) <= -30 Or ch_Teki1_1_Val36_1_1_1_y(i, j) >= B480 + 30 Then
                    ' The parking point has a negative x, so the x > 0 test below ignores parked
                    ' slots.
                    ch_Teki1_1_Val36_1_1_1_x(i, j) = -2550
                    ch_Teki1_1_Val36_1_1_1_y(i, j) = -3550
                    ch_Teki1_1_Val36_1_1_1_dx(i, j) = 0
                    ch_Teki1_1_Val36_1_1_1_dy(i, j) = 0
                    ch_Teki1_1_Val36_1_1_1_active(i, j) = 0
                End If
                If ch_Teki1_1_Val36_1_1_1_x(i, j) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' This box is offset from the ship's Px/Py: a hit needs the bullet 10 to
                        ' 30 right of the ship and, on the next line, 10 to 30 below it. A bullet
                        ' level with the ship therefore never counts.
                        If 10 <= ch_Teki1_1_Val36_1_1_1_x(i, j) - ch_Jiki1_1_Px And ch_Teki1_1_Val36_1_1_1_x(i, j) - ch_Jiki1_1_Px <= 30 Then
                            If 10 <= ch_Teki1_1_Val36_1_1_1_y(i, j) - ch_Jiki1_1_Py And ch_Teki1_1_Val36_1_1_1_y(i, j) - ch_Jiki1_1_Py <= 30 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next
	End Sub
End Class
