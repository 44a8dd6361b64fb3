' Moves three kinds of shots kept in arrays indexed by Teki number Kazu0 and slot Kazu1: a zigzag
' kind whose heading flips between 45 and 135 degrees every ten moves, and two fan kinds started
' left and right of the Teki position that fly straight at 90 to 180 or 0 to 90 degrees. Each Set
' method steps an even counter per Teki and hands one slot to its Put method. Put fills position,
' speed and angle only for an inactive slot, then activates it. Move methods advance active slots,
' park those past their bounds at -5550 as inactive, and set ch_Jiki1_1_BonBon to 1 on overlap
' with the ch_Jiki1_1 position.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Advances every active zigzag shot of every Teki, then runs the bounds test and the hit test
    ''' for every slot, active or not, in that order. A shot parked in this call already has an x of
    ''' -5550 when the hit test reads it.
    ''' </summary>
    Public Sub MoveTeki1_1_E_Val1_36_1_1()

        For Kazu0 As Integer = 0 To ch_Teki1_1_MAX
            For Kazu1 As Integer = 0 To ch_Teki1_1_E_Val1_36_1_1_MAX

                If ch_Teki1_1_E_Val1_36_1_1_active(Kazu0, Kazu1) = 1 Then

                    ' drt is a per-shot phase counter, and the range tests below read it after
                    ' this increment, so a drt of 0 becomes 1 and selects 45 degrees.
                    ch_Teki1_1_E_Val1_36_1_1_drt(Kazu0, Kazu1) += 1

                    If ch_Teki1_1_E_Val1_36_1_1_drt(Kazu0, Kazu1) >= 1 And ch_Teki1_1_E_Val1_36_1_1_drt(Kazu0, Kazu1) <= 10 Then ch_Teki1_1_E_Val1_36_1_1_dr(Kazu0, Kazu1) = (Math.PI / 180) * 45
                    If ch_Teki1_1_E_Val1_36_1_1_drt(Kazu0, Kazu1) >= 11 And ch_Teki1_1_E_Val1_36_1_1_drt(Kazu0, Kazu1) <= 20 Then ch_Teki1_1_E_Val1_36_1_1_dr(Kazu0, Kazu1) = (Math.PI / 180) * 135
                    ' At 20 the 135 degree line has already run, so the reset only shapes the next
                    ' move: drt goes from 0 to 1 and picks 45 degrees again. The result is a
                    ' 20-move cycle of ten moves at 45 degrees and ten at 135 degrees.
                    If ch_Teki1_1_E_Val1_36_1_1_drt(Kazu0, Kazu1) >= 20 Then ch_Teki1_1_E_Val1_36_1_1_drt(Kazu0, Kazu1) = 0

                    ' Both steps use the same dr, so 45 degrees adds to x and y while 135 degrees
                    ' subtracts from x and adds to y, giving a zigzag toward larger y. The
                    ' zero-degree term adds nothing. CInt rounds each step, so a dx and dy of 10
                    ' move 7 on each axis, since 10 times 0.7071 is 7.07.
                    ch_Teki1_1_E_Val1_36_1_1_x(Kazu0, Kazu1) += CInt(ch_Teki1_1_E_Val1_36_1_1_dx(Kazu0, Kazu1) * Math.Cos((Math.PI / 180) * 0 + ch_Teki1_1_E_Val1_36_1_1_dr(Kazu0, Kazu1)))
                    ch_Teki1_1_E_Val1_36_1_1_y(Kazu0, Kazu1) += CInt(ch_Teki1_1_E_Val1_36_1_1_dy(Kazu0, Kazu1) * Math.Sin((Math.PI / 180) * 0 + ch_Teki1_1_E_Val1_36_1_1_dr(Kazu0, Kazu1)))

                End If

                ' The bounds test also runs for inactive slots. A parked slot has an x of -5550,
                ' which meets x <= -100, so it is parked again with the same values on every call.
                ' B270 and B480 set the right and lower limits, with margins of 40 and 60.
                If ch_Teki1_1_E_Val1_36_1_1_x(Kazu0, Kazu1) <= -100 Or ch_Teki1_1_E_Val1_36_1_1_x(Kazu0, Kazu1) >= B270 + 40 Or ch_Teki1_1_E_Val1_36_1_1_y(Kazu0, Kazu1) <= -60 Or ch_Teki1_1_E_Val1_36_1_1_y(Kazu0, Kazu1) >= B480 + 60 Then
                    ch_Teki1_1_E_Val1_36_1_1_x(Kazu0, Kazu1) = -5550
                    ch_Teki1_1_E_Val1_36_1_1_y(Kazu0, Kazu1) = -5550
                    ch_Teki1_1_E_Val1_36_1_1_dx(Kazu0, Kazu1) = 0
                    ch_Teki1_1_E_Val1_36_1_1_dy(Kazu0, Kazu1) = 0
                    ch_Teki1_1_E_Val1_36_1_1_active(Kazu0, Kazu1) = 0
                End If

                ' A positive x is required, so parked slots at -5550 and any shot at or left of x
                ' 0 never register a hit.
                If ch_Teki1_1_E_Val1_36_1_1_x(Kazu0, Kazu1) > 0 Then
                    ' Because of the Or, the test runs while ch_Jiki1_1_Active is 1 even if BonBon
                    ' is already 1. It also runs when BonBon is 0, whatever Active holds.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' The box is one-sided: the shot must lie 0 to 30 beyond ch_Jiki1_1_Px and
                        ' Py. With a Px of 100, a shot at x 115 gives 15 and passes, while one at
                        ' 95 gives -5 and fails.
                        If 0 <= ch_Teki1_1_E_Val1_36_1_1_x(Kazu0, Kazu1) - ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_36_1_1_x(Kazu0, Kazu1) - ch_Jiki1_1_Px <= 30 Then
                            If 0 <= ch_Teki1_1_E_Val1_36_1_1_y(Kazu0, Kazu1) - ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_36_1_1_y(Kazu0, Kazu1) - ch_Jiki1_1_Py <= 30 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub


    ''' <summary>
    ''' Starts one left-fan shot in slot Kazu1 of Teki Kazu0. An already active slot is left
    ''' untouched, so calling this again for a live slot does nothing.
    ''' </summary>
    Public Sub PutTeki1_1_E_Val1_36_1_1_1_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_active(Kazu0, Kazu1) = 0 Then
            ' The start point is offset from the Teki position by -35 in x and +45 in y, so a Teki
            ' at 200, 100 starts the shot at 165, 145.
            ch_Teki1_1_E_Val1_36_1_1_1_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + -5 - 30
            ch_Teki1_1_E_Val1_36_1_1_1_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + -5 + 50

            ch_Teki1_1_E_Val1_36_1_1_1_0_dx(Kazu0, Kazu1) = 24
            ch_Teki1_1_E_Val1_36_1_1_1_0_dy(Kazu0, Kazu1) = 24
            ' The slot number picks the heading in 10 degree steps that sweep back and forth.
            ' Slots 0 to 9 go from 180 down to 90 degrees, 10 to 19 go back up to 180, 20 to 29 go
            ' down to 90 again, and 30 to 36 go up to 150. A slot outside 0 to 36 matches no line
            ' and keeps its previous dr.
            If Kazu1 = 0 Or Kazu1 = 19 Or Kazu1 = 20 Then ch_Teki1_1_E_Val1_36_1_1_1_0_dr(Kazu0, Kazu1) = ((Math.PI / 180)) * 180
            If Kazu1 = 1 Or Kazu1 = 18 Or Kazu1 = 21 Then ch_Teki1_1_E_Val1_36_1_1_1_0_dr(Kazu0, Kazu1) = ((Math.PI / 180)) * 170
            If Kazu1 = 2 Or Kazu1 = 17 Or Kazu1 = 22 Then ch_Teki1_1_E_Val1_36_1_1_1_0_dr(Kazu0, Kazu1) = ((Math.PI / 180)) * 160
            If Kazu1 = 3 Or Kazu1 = 16 Or Kazu1 = 23 Or Kazu1 = 36 Then ch_Teki1_1_E_Val1_36_1_1_1_0_dr(Kazu0, Kazu1) = ((Math.PI / 180)) * 150
            If Kazu1 = 4 Or Kazu1 = 15 Or Kazu1 = 24 Or Kazu1 = 35 Then ch_Teki1_1_E_Val1_36_1_1_1_0_dr(Kazu0, Kazu1) = ((Math.PI / 180)) * 140
            If Kazu1 = 5 Or Kazu1 = 14 Or Kazu1 = 25 Or Kazu1 = 34 Then ch_Teki1_1_E_Val1_36_1_1_1_0_dr(Kazu0, Kazu1) = ((Math.PI / 180)) * 130
            If Kazu1 = 6 Or Kazu1 = 13 Or Kazu1 = 26 Or Kazu1 = 33 Then ch_Teki1_1_E_Val1_36_1_1_1_0_dr(Kazu0, Kazu1) = ((Math.PI / 180)) * 120
            If Kazu1 = 7 Or Kazu1 = 12 Or Kazu1 = 27 Or Kazu1 = 32 Then ch_Teki1_1_E_Val1_36_1_1_1_0_dr(Kazu0, Kazu1) = ((Math.PI / 180)) * 110
            If Kazu1 = 8 Or Kazu1 = 11 Or Kazu1 = 28 Or Kazu1 = 31 Then ch_Teki1_1_E_Val1_36_1_1_1_0_dr(Kazu0, Kazu1) = ((Math.PI / 180)) * 100
            If Kazu1 = 9 Or Kazu1 = 10 Or Kazu1 = 29 Or Kazu1 = 30 Then ch_Teki1_1_E_Val1_36_1_1_1_0_dr(Kazu0, Kazu1) = ((Math.PI / 180)) * 90

            ch_Teki1_1_E_Val1_36_1_1_1_0_drt(Kazu0, Kazu1) = 0

            ' Zeroing the Teki's counter makes Set restart its walk. After slot n is placed, the
            ' next calls step through slots 1 to n again, skipping active ones, before reaching
            ' slot n+1. With all slots free, slots 0, 1, 2 and 3 are placed on calls 1, 2, 4 and 7
            ' of SetTeki1_1_E_Val1_36_1_1_1_0.
            ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 0

            ' Activation comes last, after position, speed and heading are all set, so the next
            ' Move call finds a complete shot.
            ch_Teki1_1_E_Val1_36_1_1_1_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Schedules the left fan for one Teki from its own counter. The slot checks run in order from
    ''' 0 to 36, and a placement zeroes the counter, so none of the checks after it can match in the
    ''' same call.
    ''' </summary>
    Public Sub SetTeki1_1_E_Val1_36_1_1_1_0(ByVal Kazu0 As Integer)
        ' The counter steps by 2 after the tests, so a value of 2n selects slot n, from slot 0 at 0
        ' up to slot 36 at 72. Each call can place at most one bullet.

        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 0 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 0)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 2 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 1)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 4 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 2)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 6 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 3)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 8 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 4)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 10 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 5)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 12 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 6)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 14 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 7)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 16 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 8)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 18 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 9)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 20 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 10)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 22 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 11)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 24 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 12)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 26 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 13)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 28 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 14)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 30 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 15)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 32 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 16)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 34 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 17)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 36 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 18)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 38 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 19)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 40 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 20)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 42 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 21)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 44 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 22)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 46 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 23)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 48 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 24)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 50 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 25)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 52 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 26)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 54 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 27)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 56 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 28)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 58 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 29)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 60 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 30)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 62 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 31)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 64 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 32)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 66 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 33)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 68 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 34)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 70 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 35)
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 72 Then PutTeki1_1_E_Val1_36_1_1_1_0(Kazu0, 36)
        ' Values from 74 to 270 place nothing. The step and the wrap test come after the slot
        ' checks, so a count that steps to 272 returns to zero and the next call places slot 0.
        ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) += 2
        If ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) >= 272 Then ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(Kazu0) = 0
    End Sub


    ''' <summary>
    ''' Moves every active left-fan shot in a straight line at its fixed heading, then runs the
    ''' bounds test and the hit test for every slot in the same order as the zigzag mover.
    ''' </summary>
    Public Sub MoveTeki1_1_E_Val1_36_1_1_1_0()

        For Kazu0 As Integer = 0 To ch_Teki1_1_MAX
            For Kazu1 As Integer = 0 To ch_Teki1_1_E_Val1_36_1_1_1_0_MAX

                If ch_Teki1_1_E_Val1_36_1_1_1_0_active(Kazu0, Kazu1) = 1 Then
                    ' Speed 24 is split by the heading. At 180 degrees x drops by 24 and y stays
                    ' the same, since 24 times the sine of pi is near zero and CInt gives 0. At
                    ' 150 degrees x drops by 21 and y rises by 12, rounded from -20.78 and 12.0.
                    ch_Teki1_1_E_Val1_36_1_1_1_0_x(Kazu0, Kazu1) += CInt(ch_Teki1_1_E_Val1_36_1_1_1_0_dx(Kazu0, Kazu1) * Math.Cos(ch_Teki1_1_E_Val1_36_1_1_1_0_dr(Kazu0, Kazu1)))
                    ch_Teki1_1_E_Val1_36_1_1_1_0_y(Kazu0, Kazu1) += CInt(ch_Teki1_1_E_Val1_36_1_1_1_0_dy(Kazu0, Kazu1) * Math.Sin(ch_Teki1_1_E_Val1_36_1_1_1_0_dr(Kazu0, Kazu1)))
                End If

                ' These bounds lie 20000 beyond the zigzag limits, so a fan shot keeps moving far
                ' past B270 and B480 before it is parked. Heading at 180 degrees from x 0, it
                ' needs about 838 moves of 24 to reach -20100.
                If ch_Teki1_1_E_Val1_36_1_1_1_0_x(Kazu0, Kazu1) <= -20100 Or ch_Teki1_1_E_Val1_36_1_1_1_0_x(Kazu0, Kazu1) >= B270 + 40 + 20000 Or ch_Teki1_1_E_Val1_36_1_1_1_0_y(Kazu0, Kazu1) <= -20060 Or ch_Teki1_1_E_Val1_36_1_1_1_0_y(Kazu0, Kazu1) >= B480 + 60 + 20000 Then
                    ch_Teki1_1_E_Val1_36_1_1_1_0_x(Kazu0, Kazu1) = -5550
                    ch_Teki1_1_E_Val1_36_1_1_1_0_y(Kazu0, Kazu1) = -5550
                    ch_Teki1_1_E_Val1_36_1_1_1_0_dx(Kazu0, Kazu1) = 0
                    ch_Teki1_1_E_Val1_36_1_1_1_0_dy(Kazu0, Kazu1) = 0
                    ch_Teki1_1_E_Val1_36_1_1_1_0_active(Kazu0, Kazu1) = 0
                End If

                ' As in the zigzag mover, only shots with a positive x are tested, which rules out
                ' parked slots.
                If ch_Teki1_1_E_Val1_36_1_1_1_0_x(Kazu0, Kazu1) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' This hit box is wider than the zigzag one, spanning -20 to 30 on each
                        ' axis around ch_Jiki1_1_Px and Py. A shot 10 left of Px gives -10 and
                        ' still counts.
                        If -20 <= ch_Teki1_1_E_Val1_36_1_1_1_0_x(Kazu0, Kazu1) - ch_Jiki1_1_Px And ch_Teki1_1_E_Val1_36_1_1_1_0_x(Kazu0, Kazu1) - ch_Jiki1_1_Px <= 30 Then
                            If -20 <= ch_Teki1_1_E_Val1_36_1_1_1_0_y(Kazu0, Kazu1) - ch_Jiki1_1_Py And ch_Teki1_1_E_Val1_36_1_1_1_0_y(Kazu0, Kazu1) - ch_Jiki1_1_Py <= 30 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Starts one right-fan shot, the mirror of PutTeki1_1_E_Val1_36_1_1_1_0. It starts 60 further
    ''' right, and each slot's heading is 180 degrees minus the left fan's, so slot 0 flies at 0
    ''' degrees and slot 36 at 30.
    ''' </summary>
    Public Sub PutTeki1_1_E_Val1_36_1_1_1_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_active(Kazu0, Kazu1) = 0 Then
            ' The offsets from the Teki position are +25 in x and +45 in y, so a Teki at 200, 100
            ' starts the shot at 225, 145.
            ch_Teki1_1_E_Val1_36_1_1_1_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + -5 + 30
            ch_Teki1_1_E_Val1_36_1_1_1_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + -5 + 50

            ch_Teki1_1_E_Val1_36_1_1_1_1_dx(Kazu0, Kazu1) = 24
            ch_Teki1_1_E_Val1_36_1_1_1_1_dy(Kazu0, Kazu1) = 24
            ' The sweep runs from 0 up to 90 degrees and back, so slots 9, 10, 29 and 30 get 90
            ' degrees in both fans, where the two sweeps meet. A slot outside 0 to 36 keeps its
            ' previous dr.
            If Kazu1 = 0 Or Kazu1 = 19 Or Kazu1 = 20 Then ch_Teki1_1_E_Val1_36_1_1_1_1_dr(Kazu0, Kazu1) = (Math.PI / 180) * 0
            If Kazu1 = 1 Or Kazu1 = 18 Or Kazu1 = 21 Then ch_Teki1_1_E_Val1_36_1_1_1_1_dr(Kazu0, Kazu1) = (Math.PI / 180) * 10
            If Kazu1 = 2 Or Kazu1 = 17 Or Kazu1 = 22 Then ch_Teki1_1_E_Val1_36_1_1_1_1_dr(Kazu0, Kazu1) = (Math.PI / 180) * 20
            If Kazu1 = 3 Or Kazu1 = 16 Or Kazu1 = 23 Or Kazu1 = 36 Then ch_Teki1_1_E_Val1_36_1_1_1_1_dr(Kazu0, Kazu1) = (Math.PI / 180) * 30
            If Kazu1 = 4 Or Kazu1 = 15 Or Kazu1 = 24 Or Kazu1 = 35 Then ch_Teki1_1_E_Val1_36_1_1_1_1_dr(Kazu0, Kazu1) = (Math.PI / 180) * 40
            If Kazu1 = 5 Or Kazu1 = 14 Or Kazu1 = 25 Or Kazu1 = 34 Then ch_Teki1_1_E_Val1_36_1_1_1_1_dr(Kazu0, Kazu1) = (Math.PI / 180) * 50
            If Kazu1 = 6 Or Kazu1 = 13 Or Kazu1 = 26 Or Kazu1 = 33 Then ch_Teki1_1_E_Val1_36_1_1_1_1_dr(Kazu0, Kazu1) = (Math.PI / 180) * 60
            If Kazu1 = 7 Or Kazu1 = 12 Or Kazu1 = 27 Or Kazu1 = 32 Then ch_Teki1_1_E_Val1_36_1_1_1_1_dr(Kazu0, Kazu1) = (Math.PI / 180) * 70
            If Kazu1 = 8 Or Kazu1 = 11 Or Kazu1 = 28 Or Kazu1 = 31 Then ch_Teki1_1_E_Val1_36_1_1_1_1_dr(Kazu0, Kazu1) = (Math.PI / 180) * 80
            If Kazu1 = 9 Or Kazu1 = 10 Or Kazu1 = 29 Or Kazu1 = 30 Then ch_Teki1_1_E_Val1_36_1_1_1_1_dr(Kazu0, Kazu1) = (Math.PI / 180) * 90

            ch_Teki1_1_E_Val1_36_1_1_1_1_drt(Kazu0, Kazu1) = 0

            ' As with the left fan, placing a slot zeroes this Teki's counter, so
            ' SetTeki1_1_E_Val1_36_1_1_1_1 walks again from slot 1 on its next calls.
            ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 0

            ch_Teki1_1_E_Val1_36_1_1_1_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Drives the right fan with a counter separate from the left fan's, so the two fans of one
    ''' Teki can be at different points in their sequences.
    ''' </summary>
    Public Sub SetTeki1_1_E_Val1_36_1_1_1_1(ByVal Kazu0 As Integer)

        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 0 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 0)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 2 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 1)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 4 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 2)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 6 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 3)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 8 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 4)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 10 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 5)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 12 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 6)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 14 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 7)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 16 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 8)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 18 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 9)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 20 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 10)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 22 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 11)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 24 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 12)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 26 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 13)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 28 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 14)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 30 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 15)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 32 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 16)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 34 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 17)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 36 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 18)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 38 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 19)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 40 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 20)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 42 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 21)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 44 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 22)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 46 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 23)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 48 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 24)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 50 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 25)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 52 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 26)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 54 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 27)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 56 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 28)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 58 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 29)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 60 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 30)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 62 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 31)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 64 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 32)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 66 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 33)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 68 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 34)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 70 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 35)
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 72 Then PutTeki1_1_E_Val1_36_1_1_1_1(Kazu0, 36)
        ' Stepping after the checks means a counter at 270 steps to 272 and is wrapped to 0 here.
        ' The next call then places slot 0 if it is free.
        ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) += 2
        If ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) >= 272 Then ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(Kazu0) = 0
    End Sub

End Class
