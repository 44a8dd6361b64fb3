' Moves the playfield's enemies one step per call and runs two pools of enemy shots, all through
' arrays indexed by enemy number that the class shares. MoveTeki1_1 animates an active enemy's
' counters and moves it by a pattern chosen from its index and m_Back_No. It deactivates the enemy
' once it leaves a box around the field. Cannons 0 to 19 own the E_K pool: Init parks every slot,
' each Set call counts toward a shot, Put fills a free slot from the cannon's position, and Move
' flies the shots, parks them off the field and flags the player as hit. The E_Val pool uses the
' same Init, Set and Put steps for every enemy index.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Advances one enemy by a single frame. Each counter below climbs by one per call inside its
    ''' range and drops to 0 at its top, and every range test reads the value after this call's
    ''' increment. The leave-the-field test at the end runs even for an inactive enemy.
    ''' </summary>
    Private Sub MoveTeki1_1(ByVal ti1_1 As Integer)
        If ch_Teki1_1_Active(ti1_1) = 1 Then
            ' A hit enemy (BonBon) counts its explosion: MoveItem1_1 drops the item at 18 and
            ' MoveCoinItem1_1 the coins at 20. Past 20 it is moved out of the field, so the test at
            ' the end parks it like an enemy that leaves.
            If ch_Teki1_1_BonBon(ti1_1) = 1 Then
                ch_Teki1_1_BonBon_Cnt(ti1_1) += 1
                If ch_Teki1_1_BonBon_Cnt(ti1_1) > 20 Then ch_Teki1_1_Py(ti1_1) = -1050 - 1500
            End If
            ' Pulse: BkfCt1_1 loops 1 to 20, and BkfCnt1_1 rises by 10 over the first half and
            ' falls by 10 over the second, returning to its start every 20 calls. A negative
            ' BkfCt1_1 is never incremented, which freezes the pulse.
            If (ch_Teki1_1_BkfCt1_1(ti1_1) >= 0) And (ch_Teki1_1_BkfCt1_1(ti1_1) <= 20) Then
                ch_Teki1_1_BkfCt1_1(ti1_1) += 1
            End If
            If (ch_Teki1_1_BkfCt1_1(ti1_1) >= 1) And (ch_Teki1_1_BkfCt1_1(ti1_1) <= 10) Then
                ch_Teki1_1_BkfCnt1_1(ti1_1) += 1
            End If
            If (ch_Teki1_1_BkfCt1_1(ti1_1) >= 11) And (ch_Teki1_1_BkfCt1_1(ti1_1) <= 20) Then
                ch_Teki1_1_BkfCnt1_1(ti1_1) -= 1
            End If
            If ch_Teki1_1_BkfCt1_1(ti1_1) >= 20 Then
                ch_Teki1_1_BkfCt1_1(ti1_1) = 0
            End If
            ' With D2_1D at 1, Sxyt1_1 loops 1 to 40 and moves Sx1_1/Sy1_1 by +20, -20, -20, +20
            ' over four quarters of 10 calls, so the pair sways 20 either side of its start and
            ' comes back. Sx1_2/Sy1_2 takes the opposite steps and mirrors it.
            If D2_1D = 1 Then '/2_1D
                If (ch_Teki1_1_Sxyt1_1(ti1_1) >= 0) And (ch_Teki1_1_Sxyt1_1(ti1_1) <= 40) Then
                    ch_Teki1_1_Sxyt1_1(ti1_1) += 1
                End If
                If (ch_Teki1_1_Sxyt1_1(ti1_1) >= 1) And (ch_Teki1_1_Sxyt1_1(ti1_1) <= 10) Then
                    ch_Teki1_1_Sx1_1(ti1_1) += 2 : ch_Teki1_1_Sy1_1(ti1_1) += 2
                    ch_Teki1_1_Sx1_2(ti1_1) -= 2 : ch_Teki1_1_Sy1_2(ti1_1) -= 2
                End If
                If (ch_Teki1_1_Sxyt1_1(ti1_1) >= 11) And (ch_Teki1_1_Sxyt1_1(ti1_1) <= 20) Then
                    ch_Teki1_1_Sx1_1(ti1_1) -= 2 : ch_Teki1_1_Sy1_1(ti1_1) -= 2
                    ch_Teki1_1_Sx1_2(ti1_1) += 2 : ch_Teki1_1_Sy1_2(ti1_1) += 2
                End If
                If (ch_Teki1_1_Sxyt1_1(ti1_1) >= 21) And (ch_Teki1_1_Sxyt1_1(ti1_1) <= 30) Then
                    ch_Teki1_1_Sx1_1(ti1_1) -= 2 : ch_Teki1_1_Sy1_1(ti1_1) -= 2
                    ch_Teki1_1_Sx1_2(ti1_1) += 2 : ch_Teki1_1_Sy1_2(ti1_1) += 2
                End If
                If (ch_Teki1_1_Sxyt1_1(ti1_1) >= 31) And (ch_Teki1_1_Sxyt1_1(ti1_1) <= 40) Then
                    ch_Teki1_1_Sx1_1(ti1_1) += 2 : ch_Teki1_1_Sy1_1(ti1_1) += 2
                    ch_Teki1_1_Sx1_2(ti1_1) -= 2 : ch_Teki1_1_Sy1_2(ti1_1) -= 2
                End If
                If ch_Teki1_1_Sxyt1_1(ti1_1) >= 40 Then
                    ch_Teki1_1_Sxyt1_1(ti1_1) = 0
                End If
            End If
            If (ti1_1 >= 0) And (ti1_1 <= 19) Then
                ' The cannon's Rt1_1 runs 1 to 60 and wraps: it turns over 1-15, fires over 16-30
                ' (Timer1_Tick) and rests after. Rot1_1 is its frame for DisplayImage: 1-5 while it
                ' turns, 6 while it fires, 0 at rest.
                If (ch_Teki1_1_Rt1_1(ti1_1) >= 0) And (ch_Teki1_1_Rt1_1(ti1_1) <= 60) Then ch_Teki1_1_Rt1_1(ti1_1) += 1
                ' Integer division \ maps the turn phase to frames in steps of three: Rt1_1 from 1
                ' to 3 gives 1, 4 gives (4+2)\3 = 2, and 15 gives 17\3 = 5.
                If (ch_Teki1_1_Rt1_1(ti1_1) >= 1) And (ch_Teki1_1_Rt1_1(ti1_1) <= 15) Then ch_Teki1_1_Rot1_1(ti1_1) = (ch_Teki1_1_Rt1_1(ti1_1) + 2) \ 3
                If (ch_Teki1_1_Rt1_1(ti1_1) >= 16) And (ch_Teki1_1_Rt1_1(ti1_1) <= 30) Then ch_Teki1_1_Rot1_1(ti1_1) = 6
                If ch_Teki1_1_Rt1_1(ti1_1) >= 31 Then ch_Teki1_1_Rot1_1(ti1_1) = 0
                If ch_Teki1_1_Rt1_1(ti1_1) >= 60 Then ch_Teki1_1_Rt1_1(ti1_1) = 0
                ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                ' On backgrounds 3 and 5 the cannons patrol around c = (B270-30)/2, the same x
                ' that parked enemies get. Even indices bounce at speed 3 between c-105 and c-70,
                ' and odd indices between c+70 and c+105. A cannon placed outside its band is sent
                ' back toward it.
                If (m_Back_No = 3) Or (m_Back_No = 5) Then
                    If (ti1_1 = 0) Or (ti1_1 = 2) Or (ti1_1 = 4) _
                     Or (ti1_1 = 6) Or (ti1_1 = 8) Or (ti1_1 = 10) _
                     Or (ti1_1 = 12) Or (ti1_1 = 14) Or (ti1_1 = 16) _
                     Or (ti1_1 = 18) Or (ti1_1 = 20) Then
                        If ch_Teki1_1_Px(ti1_1) >= ((B270 - 30) / 2) - 70 Then ch_Teki1_1_Dx(ti1_1) = -3
                        If ch_Teki1_1_Px(ti1_1) <= ((B270 - 30) / 2) - 70 - 35 Then ch_Teki1_1_Dx(ti1_1) = 3
                    End If
                    If (ti1_1 = 1) Or (ti1_1 = 3) Or (ti1_1 = 5) _
                     Or (ti1_1 = 7) Or (ti1_1 = 9) Or (ti1_1 = 11) _
                     Or (ti1_1 = 13) Or (ti1_1 = 15) Or (ti1_1 = 17) _
                     Or (ti1_1 = 19) Then
                        If ch_Teki1_1_Px(ti1_1) <= ((B270 - 30) / 2) + 70 Then ch_Teki1_1_Dx(ti1_1) = 3
                        If ch_Teki1_1_Px(ti1_1) >= ((B270 - 30) / 2) + 70 + 35 Then ch_Teki1_1_Dx(ti1_1) = -3
                    End If
                End If
            End If
            If (ti1_1 >= 20) And (ti1_1 <= ch_Teki1_1_MAX) Then
                If m_Back_No >= 1 Then
                    ' And binds tighter than Or in VB, so this reads (20 to 29) or (32 to 50);
                    ' indices 30 and 31 have their own patterns below.
                    If (ti1_1 >= 20) And (ti1_1 <= 29) Or (ti1_1 >= 32) And (ti1_1 <= 50) Then
                        ' Swing: Mrt1_1 loops 1 to 120 while the angle Mr1_1, in degrees, rises by
                        ' 3 for 60 calls and falls by 3 for 60, a 180-degree sweep out and back.
                        ' Each call steps x by Dy/2·cos and y by 1.54·Dy·sin of that angle, so Dy
                        ' sets the speed. Starting from Mr1_1 = 0, the sine stays at or above 0,
                        ' so y keeps the sign of Dy while x sways.
                        If (m_Back_No = 1) Or (m_Back_No = 3) Or (m_Back_No = 5) Then
                            If (ch_Teki1_1_Mrt1_1(ti1_1) >= 0) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 120) Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            If (ch_Teki1_1_Mrt1_1(ti1_1) >= 1) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 30) Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If (ch_Teki1_1_Mrt1_1(ti1_1) >= 31) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 60) Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If (ch_Teki1_1_Mrt1_1(ti1_1) >= 61) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 90) Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If (ch_Teki1_1_Mrt1_1(ti1_1) >= 91) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 120) Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If

                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If

                            ' Example: Dy 4 at Mr1_1 90 adds 2·cos 90° = 0 to x and 6.16·sin 90° =
                            ' 6.16 to y.
                            ch_Teki1_1_Px(ti1_1) += (ch_Teki1_1_Dy(ti1_1) / 2) * Math.Cos(0 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180)
                            ch_Teki1_1_Py(ti1_1) += (ch_Teki1_1_Dy(ti1_1) * 1.54) * Math.Sin(0 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180)
                        End If
                        ' Mirror of the swing above: the angle sweeps down to -180 and back, and π
                        ' is added. Since cos(π-a) = -cos a and sin(π-a) = sin a, from Mr1_1 = 0
                        ' this path is the left-right mirror of the one on backgrounds 1, 3 and 5.
                        If (m_Back_No = 2) Or (m_Back_No = 4) Then
                            If (ch_Teki1_1_Mrt1_1(ti1_1) >= 0) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 120) Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            If (ch_Teki1_1_Mrt1_1(ti1_1) >= 1) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 30) Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If (ch_Teki1_1_Mrt1_1(ti1_1) >= 31) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 60) Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If (ch_Teki1_1_Mrt1_1(ti1_1) >= 61) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 90) Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If (ch_Teki1_1_Mrt1_1(ti1_1) >= 91) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 120) Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If

                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If

                            ch_Teki1_1_Px(ti1_1) += (ch_Teki1_1_Dy(ti1_1) / 2) * Math.Cos(Math.PI + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180)
                            ch_Teki1_1_Py(ti1_1) += (ch_Teki1_1_Dy(ti1_1) * 1.54) * Math.Sin(Math.PI + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180)
                        End If
                    End If
                    ' Enemy 30 turns by +3 on every call, a full 360 degrees per 120-call cycle.
                    ' Mr1_1 keeps growing because only Mrt1_1 wraps.
                    If (ti1_1 = 30) Then
                        If (m_Back_No >= 1) Then
                            If (ch_Teki1_1_Mrt1_1(ti1_1) >= 0) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 120) Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            If (ch_Teki1_1_Mrt1_1(ti1_1) >= 1) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 30) Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If (ch_Teki1_1_Mrt1_1(ti1_1) >= 31) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 60) Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If (ch_Teki1_1_Mrt1_1(ti1_1) >= 61) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 90) Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If
                            If (ch_Teki1_1_Mrt1_1(ti1_1) >= 91) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 120) Then
                                ch_Teki1_1_Mr1_1(ti1_1) += 3
                            End If

                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If

                            ' A step of length 1 along a steadily turning direction traces a
                            ' circle of radius about 120/(2π) ≈ 19 per cycle, laid over the
                            ' straight Dx/Dy drift. The 3π/2 offset makes the first step at Mr1_1
                            ' = 0 go (0, -1).
                            ch_Teki1_1_Px(ti1_1) += (1 / 1) * Math.Cos(3 * Math.PI / 2 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180)
                            ch_Teki1_1_Py(ti1_1) += (1 / 1) * Math.Sin(3 * Math.PI / 2 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180)
                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                        End If
                    End If
                    ' Enemy 31 repeats enemy 30 with the turn reversed at -3 per call, so it
                    ' circles the other way.
                    If (ti1_1 = 31) Then
                        If (m_Back_No >= 1) Then
                            If (ch_Teki1_1_Mrt1_1(ti1_1) >= 0) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 120) Then
                                ch_Teki1_1_Mrt1_1(ti1_1) += 1
                            End If
                            If (ch_Teki1_1_Mrt1_1(ti1_1) >= 1) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 30) Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If (ch_Teki1_1_Mrt1_1(ti1_1) >= 31) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 60) Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If (ch_Teki1_1_Mrt1_1(ti1_1) >= 61) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 90) Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If
                            If (ch_Teki1_1_Mrt1_1(ti1_1) >= 91) And (ch_Teki1_1_Mrt1_1(ti1_1) <= 120) Then
                                ch_Teki1_1_Mr1_1(ti1_1) -= 3
                            End If

                            If ch_Teki1_1_Mrt1_1(ti1_1) >= 120 Then
                                ch_Teki1_1_Mrt1_1(ti1_1) = 0
                            End If

                            ch_Teki1_1_Px(ti1_1) += (1 / 1) * Math.Cos(3 * Math.PI / 2 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180)
                            ch_Teki1_1_Py(ti1_1) += (1 / 1) * Math.Sin(3 * Math.PI / 2 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180)
                            ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                            ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                        End If
                    End If
                    If (ti1_1 >= 51) And (ti1_1 <= ch_Teki1_1_MAX) Then
                        ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1)
                        ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1)
                    End If
                End If
            End If
        End If

        ' The box reaches 500 left of 0, 470 past B270, 1500 above 0 and 470 past B480, so enemies
        ' up to 1500 above the top are kept. A parked Py of -2550 still meets this test, so an
        ' inactive enemy is re-parked on each call.
        If (ch_Teki1_1_Px(ti1_1) <= -500) Or (ch_Teki1_1_Px(ti1_1) >= B270 + 470) Or (ch_Teki1_1_Py(ti1_1) <= -1500) Or (ch_Teki1_1_Py(ti1_1) >= B480 + 470) Then

            ch_Teki1_1_Px(ti1_1) = (B270 - 30) / 2
            ch_Teki1_1_Py(ti1_1) = -1050 - 1500
            ch_Teki1_1_Active(ti1_1) = 0

        End If

    End Sub


    ''' <summary>
    ''' Each slot of cannons 0 to 19 is parked at (-5550, -5550), well outside the field, and each
    ''' cannon's shot counter is zeroed.
    ''' </summary>
    Public Sub Init_Teki1_1_E_K_Val0_1_0()
        Dim ti1 As Integer
        Dim ti2 As Integer
        For ti1 = 0 To 19
            For ti2 = 0 To ch_Teki1_1_E_K_Val0_1_0_MAX
                ch_Teki1_1_E_K_Val0_1_0_x(ti1, ti2) = -5550
                ch_Teki1_1_E_K_Val0_1_0_y(ti1, ti2) = -5550
                ch_Teki1_1_E_K_Val0_1_0_dx(ti1, ti2) = 0
                ch_Teki1_1_E_K_Val0_1_0_dy(ti1, ti2) = 0
                ch_Teki1_1_E_K_Val0_1_0_dr(ti1, ti2) = 0
                ch_Teki1_1_E_K_Val0_1_0_drt(ti1, ti2) = 0
                ch_Teki1_1_E_K_Val0_1_0_active(ti1, ti2) = 0
            Next
            ch_Teki1_1_E_K_Val0_1_0_cnt(ti1) = 0
        Next
    End Sub

    ''' <summary>
    ''' Fires slot Kazu1 of cannon Kazu0 only if that slot is free, so a flying shot is never
    ''' restarted. The shot starts 15 up and left of the cannon with speed 10 on both axes. Success
    ''' also zeroes the cannon's counter, which SetTeki1_1_E_K_Val0_1_0 uses to time shots.
    ''' </summary>
    Public Sub PutTeki1_1_E_K_Val0_1_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_E_K_Val0_1_0_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_E_K_Val0_1_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15
            ch_Teki1_1_E_K_Val0_1_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15
            ch_Teki1_1_E_K_Val0_1_0_dx(Kazu0, Kazu1) = 2 * 5
            ch_Teki1_1_E_K_Val0_1_0_dy(Kazu0, Kazu1) = 2 * 5
            ' Even cannons aim at π/4 (45°) and odd ones at 3π/4 (135°). Through the mover's CInt
            ' of 10·cos and 10·sin, that is (+7, +7) per call for even and (-7, +7) for odd, since
            ' CInt rounds ±7.07 to ±7.
            If (Kazu0 = 0) Or (Kazu0 = 2) Or (Kazu0 = 4) _
             Or (Kazu0 = 6) Or (Kazu0 = 8) Or (Kazu0 = 10) _
             Or (Kazu0 = 12) Or (Kazu0 = 14) Or (Kazu0 = 16) _
             Or (Kazu0 = 18) Then
                ch_Teki1_1_E_K_Val0_1_0_dr(Kazu0, Kazu1) = (Math.PI * 0.25) * 1
            End If
            If (Kazu0 = 1) Or (Kazu0 = 3) Or (Kazu0 = 5) _
             Or (Kazu0 = 7) Or (Kazu0 = 9) Or (Kazu0 = 11) _
             Or (Kazu0 = 13) Or (Kazu0 = 15) Or (Kazu0 = 17) _
             Or (Kazu0 = 19) Then
                ch_Teki1_1_E_K_Val0_1_0_dr(Kazu0, Kazu1) = (Math.PI * 0.25) * 3
            End If
            ch_Teki1_1_E_K_Val0_1_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_E_K_Val0_1_0_cnt(Kazu0) = 0
            ch_Teki1_1_E_K_Val0_1_0_active(Kazu0, Kazu1) = 1
        End If

    End Sub

    ''' <summary>
    ''' Fills slots 0, 1 and 2 at counts 1, 2 and 3. A successful Put zeroes the count, so the count
    ''' passes a slot's number only once that slot is busy. Traced over Set calls alone with all
    ''' slots free, slot 0 fires on the 1st call, slot 1 on the 3rd and slot 2 on the 6th. Counts of
    ''' 80 or more wrap to 0.
    ''' </summary>
    Public Sub SetTeki1_1_E_K_Val0_1_0(ByVal Kazu0 As Integer)
        ch_Teki1_1_E_K_Val0_1_0_cnt(Kazu0) += 1
        If (ch_Teki1_1_E_K_Val0_1_0_cnt(Kazu0) = 1) Then
            PutTeki1_1_E_K_Val0_1_0(Kazu0, 0)
        End If
        If (ch_Teki1_1_E_K_Val0_1_0_cnt(Kazu0) = 1 + 1) Then
            PutTeki1_1_E_K_Val0_1_0(Kazu0, 1)
        End If
        If (ch_Teki1_1_E_K_Val0_1_0_cnt(Kazu0) = 1 + 2) Then
            PutTeki1_1_E_K_Val0_1_0(Kazu0, 2)
        End If

        If (ch_Teki1_1_E_K_Val0_1_0_cnt(Kazu0) >= 80) Then
            ch_Teki1_1_E_K_Val0_1_0_cnt(Kazu0) = 0
        End If

    End Sub

    ''' <summary>
    ''' Moves each active shot by its speed along dr, parks any slot outside the field, then tests
    ''' the slot against the player.
    ''' </summary>
    Public Sub MoveTeki1_1_E_K_Val0_1_0()
        Dim ti1 As Integer
        Dim ti2 As Integer
        For ti1 = 0 To 19
            For ti2 = 0 To ch_Teki1_1_E_K_Val0_1_0_MAX
                If ch_Teki1_1_E_K_Val0_1_0_active(ti1, ti2) = 1 Then
                    ch_Teki1_1_E_K_Val0_1_0_x(ti1, ti2) += CInt(ch_Teki1_1_E_K_Val0_1_0_dx(ti1, ti2) * Math.Cos(0 + ch_Teki1_1_E_K_Val0_1_0_dr(ti1, ti2)))
                    ch_Teki1_1_E_K_Val0_1_0_y(ti1, ti2) += CInt(ch_Teki1_1_E_K_Val0_1_0_dy(ti1, ti2) * Math.Sin(0 + ch_Teki1_1_E_K_Val0_1_0_dr(ti1, ti2)))
                End If
                ' Limits: x or y at or below -60, x at or above B270, and y at or above B480 + 60.
                ' Parked slots at -5550 also meet this test, so they are re-parked on every call,
                ' and their cannon's counter is zeroed each time.
                If (ch_Teki1_1_E_K_Val0_1_0_x(ti1, ti2) <= (-1 * 12) * 5) Or (ch_Teki1_1_E_K_Val0_1_0_x(ti1, ti2) >= B270 + (0 * 5)) Or (ch_Teki1_1_E_K_Val0_1_0_y(ti1, ti2) <= (-1 * 12) * 5) Or (ch_Teki1_1_E_K_Val0_1_0_y(ti1, ti2) >= B480 + (0 + 1) * 12 * 5) Then

                    ch_Teki1_1_E_K_Val0_1_0_x(ti1, ti2) = -5550
                    ch_Teki1_1_E_K_Val0_1_0_y(ti1, ti2) = -5550
                    ch_Teki1_1_E_K_Val0_1_0_dx(ti1, ti2) = 0
                    ch_Teki1_1_E_K_Val0_1_0_dy(ti1, ti2) = 0
                    ch_Teki1_1_E_K_Val0_1_0_cnt(ti1) = 0
                    ch_Teki1_1_E_K_Val0_1_0_active(ti1, ti2) = 0

                End If
                ' x > 0 keeps parked slots out of the hit test; a live shot at x 0 or less is
                ' skipped as well.
                If ch_Teki1_1_E_K_Val0_1_0_x(ti1, ti2) > 0 Then
                    If (ch_Jiki1_1_Active = 1) Or (ch_Jiki1_1_BonBon = 0) Then
                        ' Hit box: the shot's offset from the player's Px, Py must lie from -40 to
                        ' +30 on both axes. Example: a player at (100, 200) and a shot at (70,
                        ' 220) give offsets -30 and +20, which sets the hit, while the shot stays
                        ' in flight.
                        If ((-10) * 4) <= (ch_Teki1_1_E_K_Val0_1_0_x(ti1, ti2) - ch_Jiki1_1_Px) _
                         And (ch_Teki1_1_E_K_Val0_1_0_x(ti1, ti2) - ch_Jiki1_1_Px) <= (10 + 20) Then
                            If ((-10) * 4) <= (ch_Teki1_1_E_K_Val0_1_0_y(ti1, ti2) - ch_Jiki1_1_Py) _
                             And (ch_Teki1_1_E_K_Val0_1_0_y(ti1, ti2) - ch_Jiki1_1_Py) <= (10 + 20) Then

                                ch_Jiki1_1_BonBon = 1

                            End If

                        End If
                    End If
                End If

            Next
        Next


    End Sub


    ''' <summary>
    ''' Covers every enemy index up to ch_Teki1_1_MAX. Unlike the E_K pool, these slots rest at (0,
    ''' 0).
    ''' </summary>
    Public Sub Init_Teki1_1_E_Val0_1_0()
        Dim ti1 As Integer
        Dim ti2 As Integer
        For ti1 = 0 To ch_Teki1_1_MAX
            For ti2 = 0 To ch_Teki1_1_E_Val0_1_0_MAX
                ch_Teki1_1_E_Val0_1_0_x(ti1, ti2) = 0
                ch_Teki1_1_E_Val0_1_0_y(ti1, ti2) = 0
                ch_Teki1_1_E_Val0_1_0_dx(ti1, ti2) = 0
                ch_Teki1_1_E_Val0_1_0_dy(ti1, ti2) = 0
                ch_Teki1_1_E_Val0_1_0_dr(ti1, ti2) = 0
                ch_Teki1_1_E_Val0_1_0_drt(ti1, ti2) = 0
                ch_Teki1_1_E_Val0_1_0_active(ti1, ti2) = 0
            Next
            ch_Teki1_1_E_Val0_1_0_cnt(ti1) = 0
        Next

    End Sub

    ''' <summary>
    ''' Same free-slot rule as PutTeki1_1_E_K_Val0_1_0, but the shot starts 10 down and right of the
    ''' enemy, and every enemy uses the angle π/2 (90°). Success zeroes the enemy's counter.
    ''' </summary>
    Public Sub PutTeki1_1_E_Val0_1_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_E_Val0_1_0_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_E_Val0_1_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
            ch_Teki1_1_E_Val0_1_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            ch_Teki1_1_E_Val0_1_0_dx(Kazu0, Kazu1) = 2 * 5
            ch_Teki1_1_E_Val0_1_0_dy(Kazu0, Kazu1) = 2 * 5
            ch_Teki1_1_E_Val0_1_0_dr(Kazu0, Kazu1) = (Math.PI * 0.25) * 2
            ch_Teki1_1_E_Val0_1_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_E_Val0_1_0_cnt(Kazu0) = 0
            ch_Teki1_1_E_Val0_1_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Fills slots 1 to 4 at counts 2 to 5; slot 0 is not used here. A successful Put zeroes the
    ''' count, so traced over Set calls alone with all slots free, slot 1 fires on the 2nd call,
    ''' slot 2 on the 5th, slot 3 on the 9th and slot 4 on the 14th.
    ''' </summary>
    Public Sub SetTeki1_1_E_Val0_1_0(ByVal Kazu0 As Integer)
        ch_Teki1_1_E_Val0_1_0_cnt(Kazu0) += 1
        If ch_Teki1_1_E_Val0_1_0_cnt(Kazu0) = 2 Then
            PutTeki1_1_E_Val0_1_0(Kazu0, 1)
        End If
        If ch_Teki1_1_E_Val0_1_0_cnt(Kazu0) = 3 Then
            PutTeki1_1_E_Val0_1_0(Kazu0, 2)
        End If
        If ch_Teki1_1_E_Val0_1_0_cnt(Kazu0) = 4 Then
            PutTeki1_1_E_Val0_1_0(Kazu0, 3)
        End If
        If ch_Teki1_1_E_Val0_1_0_cnt(Kazu0) = 5 Then
            PutTeki1_1_E_Val0_1_0(Kazu0, 4)
        End If
        ' Once slots 1 to 4 are all busy, no Put succeeds, so the count runs on to 80 and wraps
        ' here.
        If (ch_Teki1_1_E_Val0_1_0_cnt(Kazu0) >= 80) Then
            ch_Teki1_1_E_Val0_1_0_cnt(Kazu0) = 0
        End If
    End Sub

End Class
