' Updates enemy shots and beams once per tick and checks each one against the ch_Jiki1_1 box. The
' shot groups are a 37-shot ring fired in 10° steps and two mirrored sets of units that follow a
' fixed turn schedule; the beams are anchored to enemies 51 to 54. Each group follows the same
' cycle: Init parks every slot outside the field and clears it, Put fills a free slot from its
' enemy's position, Set is the per-tick spawner that calls Put, and Move advances the group, parks
' slots that leave a margin around the B270 by B480 field and sets ch_Jiki1_1_BonBon to 1 on
' contact. Init must run before Set or Move so that the slots start inactive and Put will accept
' them.
Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shot j of ring i travels at 10*j degrees, with the x step subtracted, so j = 0 moves toward
    ''' smaller x, j = 9 toward larger y, and j = 36 repeats the direction of j = 0. Nothing here
    ''' activates a shot; the active flags and dx/dy arrive already set.
    ''' </summary>
    Public Sub MoveTeki1_1Val36e_1_1()
        Dim i As Integer
        Dim j As Integer

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To 36
                If ch_Teki1_1_Val36e_1_1_active(i, j) = 1 Then
                    ' Each step is rounded with CInt, which rounds halves to even. With dx = dy =
                    ' 5 and j = 3, x changes by 5*cos 30° = 4.33, which rounds to 4, and y changes
                    ' by 5*sin 30° = 2.5, which rounds to 2. A small speed at a steep angle can
                    ' round to 0: with dx = 1 and j = 7, cos 70° = 0.34 rounds to 0, so x never
                    ' moves.
                    ch_Teki1_1_Val36e_1_1_x(i, j) = ch_Teki1_1_Val36e_1_1_x(i, j) - CInt(ch_Teki1_1_Val36e_1_1_dx(i, j) * Math.Cos(10 * j * Math.PI / 180))
                    ch_Teki1_1_Val36e_1_1_y(i, j) = ch_Teki1_1_Val36e_1_1_y(i, j) + CInt(ch_Teki1_1_Val36e_1_1_dy(i, j) * Math.Sin(10 * j * Math.PI / 180))
                End If
                ' The bound test reads shot 0 of ring i, not shot j, so the whole ring is retired
                ' together once shot 0 passes the wide margin (530 beyond the left and right
                ' edges, 1030 beyond the top and bottom). Shot 0 is reset first and parked at x =
                ' -2550, which is itself past the margin, so every later j in the same pass is
                ' reset as well.
                If ch_Teki1_1_Val36e_1_1_x(i, 0) <= -530 Or ch_Teki1_1_Val36e_1_1_x(i, 0) >= B270 + 30 + 500 Or ch_Teki1_1_Val36e_1_1_y(i, 0) <= -1030 Or ch_Teki1_1_Val36e_1_1_y(i, 0) >= B480 + 30 + 1000 Then
                    ch_Teki1_1_Val36e_1_1_x(i, j) = -2550
                    ch_Teki1_1_Val36e_1_1_y(i, j) = -3550
                    ch_Teki1_1_Val36e_1_1_dx(i, j) = 0
                    ch_Teki1_1_Val36e_1_1_dy(i, j) = 0
                    ch_Teki1_1_Val36e_1_1_active(i, j) = 0
                End If
                ' Parked shots have a negative x and are skipped. A hit needs the shot's offset
                ' from ch_Jiki1_1_Px/Py to lie in 10..30 on both axes. For example, with Px = 100,
                ' a shot at x = 115 gives an offset of 15 and passes the x test.
                If ch_Teki1_1_Val36e_1_1_x(i, j) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If 10 <= ch_Teki1_1_Val36e_1_1_x(i, j) - ch_Jiki1_1_Px And ch_Teki1_1_Val36e_1_1_x(i, j) - ch_Jiki1_1_Px <= 30 Then
                            If 10 <= ch_Teki1_1_Val36e_1_1_y(i, j) - ch_Jiki1_1_Py And ch_Teki1_1_Val36e_1_1_y(i, j) - ch_Jiki1_1_Py <= 30 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next i
    End Sub


    ''' <summary>
    ''' Parks every slot far to the right at x = B270 + 2550 and half height, clears motion and
    ''' explosion state, and zeroes each enemy's spawn count.
    ''' </summary>
    Public Sub InitTeki1_1_M_Val1_1_0()
        Dim i As Integer
        Dim j As Integer

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_M_Val1_1_0_MAX
                ch_Teki1_1_M_Val1_1_0_x(i, j) = B270 + 2550
                ch_Teki1_1_M_Val1_1_0_y(i, j) = (B480 - 10) / 2
                ch_Teki1_1_M_Val1_1_0_dx(i, j) = 0
                ch_Teki1_1_M_Val1_1_0_dy(i, j) = 0
                ch_Teki1_1_M_Val1_1_0_dr(i, j) = 0
                ch_Teki1_1_M_Val1_1_0_drt(i, j) = 0
                ch_Teki1_1_M_Val1_1_0_acnt(i, j) = 0
                ch_Teki1_1_M_Val1_1_0_bonbon(i, j) = 0
                ch_Teki1_1_M_Val1_1_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_M_Val1_1_0_active(i, j) = 0
            Next j
            ch_Teki1_1_M_Val1_1_0_cnt(i) = 0
        Next i
    End Sub
    ''' <summary>
    ''' Fills slot (Kazu0, Kazu1) only if it is inactive, so a call on a busy slot changes nothing,
    ''' not even the count. The unit starts at the enemy's Px (the +10 and -10 cancel) and Py + 10,
    ''' with speed 12 + m_Back_No on both axes. dr = pi heads it toward smaller x. A successful fill
    ''' resets the enemy's spawn count to 0.
    ''' </summary>
    Public Sub PutTeki1_1_M_Val1_1_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_M_Val1_1_0_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_M_Val1_1_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 - 10
            ch_Teki1_1_M_Val1_1_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            ch_Teki1_1_M_Val1_1_0_dx(Kazu0, Kazu1) = 12 + m_Back_No
            ch_Teki1_1_M_Val1_1_0_dy(Kazu0, Kazu1) = 12 + m_Back_No
            ch_Teki1_1_M_Val1_1_0_dr(Kazu0, Kazu1) = Math.PI
            ch_Teki1_1_M_Val1_1_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_M_Val1_1_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 0
            ch_Teki1_1_M_Val1_1_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_M_Val1_1_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_M_Val1_1_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Called once per tick per enemy. Each successful Put zeroes cnt, so every spawn restarts the
    ''' count, and the next try begins again at slot 0. After Init, slot 0 fills at count 10. Ten
    ''' ticks later slot 0 is still busy, so the count runs on to 20 and fills slot 1. Only slots 0
    ''' to 5 are ever tried.
    ''' </summary>
    Public Sub SetTeki1_1_M_Val1_1_0(ByVal Kazu0 As Integer)
        ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) + 1
        If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 10 Then
            PutTeki1_1_M_Val1_1_0(Kazu0, 0)
        End If
        If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 20 Then
            PutTeki1_1_M_Val1_1_0(Kazu0, 1)
        End If
        If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 30 Then
            PutTeki1_1_M_Val1_1_0(Kazu0, 2)
        End If
        If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 40 Then
            PutTeki1_1_M_Val1_1_0(Kazu0, 3)
        End If
        If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 50 Then
            PutTeki1_1_M_Val1_1_0(Kazu0, 4)
        End If
        If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 60 Then
            PutTeki1_1_M_Val1_1_0(Kazu0, 5)
        End If
        ' The count reaches 780 only when the tries at 10 through 60 all met busy slots. Wrapping
        ' to 0 starts the slot tries over.
        If ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) >= 780 Then
            ch_Teki1_1_M_Val1_1_0_cnt(Kazu0) = 0
        End If
    End Sub

    ''' <summary>
    ''' Each active unit runs a turn schedule driven by drt, which counts its ticks alive. Units
    ''' with an explosion in progress are pushed below the field so that the bound test retires
    ''' them.
    ''' </summary>
    Public Sub MoveTeki1_1_M_Val1_1_0()
        Dim i As Integer
        Dim j As Integer

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_M_Val1_1_0_MAX
                If ch_Teki1_1_M_Val1_1_0_active(i, j) = 1 Then
                    ch_Teki1_1_M_Val1_1_0_drt(i, j) = ch_Teki1_1_M_Val1_1_0_drt(i, j) + 1
                    ' Ticks 1–6 head toward smaller x (pi), ticks 7–15 toward larger y (pi/2), and
                    ' tick 16 onward at 85°, mostly along y with a slight drift toward larger x.
                    If ch_Teki1_1_M_Val1_1_0_drt(i, j) >= 1 And ch_Teki1_1_M_Val1_1_0_drt(i, j) <= 6 Then
                        ch_Teki1_1_M_Val1_1_0_dr(i, j) = Math.PI
                    End If
                    If ch_Teki1_1_M_Val1_1_0_drt(i, j) >= 7 And ch_Teki1_1_M_Val1_1_0_drt(i, j) <= 15 Then
                        ch_Teki1_1_M_Val1_1_0_dr(i, j) = Math.PI / 2
                    End If
                    If ch_Teki1_1_M_Val1_1_0_drt(i, j) >= 16 And ch_Teki1_1_M_Val1_1_0_drt(i, j) <= 60 Then
                        ch_Teki1_1_M_Val1_1_0_dr(i, j) = (Math.PI / 180) * 85
                    End If
                    ' Clamping to 61 keeps drt bounded. On the next tick drt becomes 62, which
                    ' matches no range, so dr keeps its 85° value and drt returns to 61.
                    If ch_Teki1_1_M_Val1_1_0_drt(i, j) >= 60 Then
                        ch_Teki1_1_M_Val1_1_0_drt(i, j) = 61
                    End If
                    ' At speed 12: on ticks 1–6, x drops by 12. On ticks 7–15, 12*cos(pi/2) rounds
                    ' to 0 and y rises by 12. From tick 16, x rises by 1 (12*0.087 = 1.04) and y
                    ' by 12 (11.95 rounded).
                    ch_Teki1_1_M_Val1_1_0_x(i, j) = ch_Teki1_1_M_Val1_1_0_x(i, j) + CInt(ch_Teki1_1_M_Val1_1_0_dx(i, j) * Math.Cos(ch_Teki1_1_M_Val1_1_0_dr(i, j)))
                    ch_Teki1_1_M_Val1_1_0_y(i, j) = ch_Teki1_1_M_Val1_1_0_y(i, j) + CInt(ch_Teki1_1_M_Val1_1_0_dy(i, j) * Math.Sin(ch_Teki1_1_M_Val1_1_0_dr(i, j)))
                    ' A unit hit by a shot (bonbon) explodes for ten ticks, then is moved below the
                    ' field, so the test below clears it.
                    If ch_Teki1_1_M_Val1_1_0_bonbon(i, j) = 1 Then
                        ch_Teki1_1_M_Val1_1_0_bonbon_cnt(i, j) = ch_Teki1_1_M_Val1_1_0_bonbon_cnt(i, j) + 1
                        If ch_Teki1_1_M_Val1_1_0_bonbon_cnt(i, j) > 10 Then ch_Teki1_1_M_Val1_1_0_y(i, j) = B480 + 2550
                    End If
                End If
                ' The margin is 30 horizontally and 60 vertically. A retired unit is parked at
                ' mid-width, far below the field, and made inactive, which frees the slot for Put.
                If ch_Teki1_1_M_Val1_1_0_x(i, j) <= -30 Or ch_Teki1_1_M_Val1_1_0_x(i, j) >= B270 + 30 Or ch_Teki1_1_M_Val1_1_0_y(i, j) <= -60 Or ch_Teki1_1_M_Val1_1_0_y(i, j) >= B480 + 60 Then
                    ch_Teki1_1_M_Val1_1_0_x(i, j) = (B270 - 10) / 2
                    ch_Teki1_1_M_Val1_1_0_y(i, j) = B480 + 2550
                    ch_Teki1_1_M_Val1_1_0_dx(i, j) = 0
                    ch_Teki1_1_M_Val1_1_0_dy(i, j) = 0
                    ch_Teki1_1_M_Val1_1_0_active(i, j) = 0
                End If
                ' The unit's point (x+5, y+5) must fall inside the 50 by 50 square that starts at
                ' ch_Jiki1_1_Px/Py. Neither active nor bonbon is checked here, so a unit that is
                ' still in its ten explosion ticks can still score a hit. Parked units pass x > 0,
                ' but their y lies far below.
                If ch_Teki1_1_M_Val1_1_0_x(i, j) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If ch_Teki1_1_M_Val1_1_0_x(i, j) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_M_Val1_1_0_x(i, j) + 5 <= ch_Jiki1_1_Px + 50 Then
                            If ch_Teki1_1_M_Val1_1_0_y(i, j) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_M_Val1_1_0_y(i, j) + 5 <= ch_Jiki1_1_Py + 50 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next i
    End Sub

    ''' <summary>
    ''' Same parking and clearing as InitTeki1_1_M_Val1_1_0, applied to the second, mirrored set.
    ''' </summary>
    Public Sub InitTeki1_1_M_Val1_1_1()
        Dim i As Integer
        Dim j As Integer

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_M_Val1_1_1_MAX
                ch_Teki1_1_M_Val1_1_1_x(i, j) = B270 + 2550
                ch_Teki1_1_M_Val1_1_1_y(i, j) = (B480 - 10) / 2
                ch_Teki1_1_M_Val1_1_1_dx(i, j) = 0
                ch_Teki1_1_M_Val1_1_1_dy(i, j) = 0
                ch_Teki1_1_M_Val1_1_1_dr(i, j) = 0
                ch_Teki1_1_M_Val1_1_1_drt(i, j) = 0
                ch_Teki1_1_M_Val1_1_1_acnt(i, j) = 0
                ch_Teki1_1_M_Val1_1_1_bonbon(i, j) = 0
                ch_Teki1_1_M_Val1_1_1_bonbon_cnt(i, j) = 0
                ch_Teki1_1_M_Val1_1_1_active(i, j) = 0
            Next j
            ch_Teki1_1_M_Val1_1_1_cnt(i) = 0
        Next i
    End Sub
    ''' <summary>
    ''' Differs from PutTeki1_1_M_Val1_1_0 in two ways: the unit starts at the enemy's Px + 20, and
    ''' its dr = 0 heads it toward larger x. It takes the same speed and also resets this set's
    ''' spawn count on success.
    ''' </summary>
    Public Sub PutTeki1_1_M_Val1_1_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_M_Val1_1_1_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_M_Val1_1_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 + 10
            ch_Teki1_1_M_Val1_1_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            ch_Teki1_1_M_Val1_1_1_dx(Kazu0, Kazu1) = 12 + m_Back_No
            ch_Teki1_1_M_Val1_1_1_dy(Kazu0, Kazu1) = 12 + m_Back_No
            ch_Teki1_1_M_Val1_1_1_dr(Kazu0, Kazu1) = 0
            ch_Teki1_1_M_Val1_1_1_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_M_Val1_1_1_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_M_Val1_1_1_cnt(Kazu0) = 0
            ch_Teki1_1_M_Val1_1_1_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_M_Val1_1_1_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_M_Val1_1_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Uses the same slot schedule, and the same count reset on a successful Put, as
    ''' SetTeki1_1_M_Val1_1_0, but with this set's own counter.
    ''' </summary>
    Public Sub SetTeki1_1_M_Val1_1_1(ByVal Kazu0 As Integer)
        ch_Teki1_1_M_Val1_1_1_cnt(Kazu0) = ch_Teki1_1_M_Val1_1_1_cnt(Kazu0) + 1
        If ch_Teki1_1_M_Val1_1_1_cnt(Kazu0) = 10 Then
            PutTeki1_1_M_Val1_1_1(Kazu0, 0)
        End If
        If ch_Teki1_1_M_Val1_1_1_cnt(Kazu0) = 20 Then
            PutTeki1_1_M_Val1_1_1(Kazu0, 1)
        End If
        If ch_Teki1_1_M_Val1_1_1_cnt(Kazu0) = 30 Then
            PutTeki1_1_M_Val1_1_1(Kazu0, 2)
        End If
        If ch_Teki1_1_M_Val1_1_1_cnt(Kazu0) = 40 Then
            PutTeki1_1_M_Val1_1_1(Kazu0, 3)
        End If
        If ch_Teki1_1_M_Val1_1_1_cnt(Kazu0) = 50 Then
            PutTeki1_1_M_Val1_1_1(Kazu0, 4)
        End If
        If ch_Teki1_1_M_Val1_1_1_cnt(Kazu0) = 60 Then
            PutTeki1_1_M_Val1_1_1(Kazu0, 5)
        End If
        If ch_Teki1_1_M_Val1_1_1_cnt(Kazu0) >= 780 Then
            ch_Teki1_1_M_Val1_1_1_cnt(Kazu0) = 0
        End If
    End Sub

    ''' <summary>
    ''' Mirrors MoveTeki1_1_M_Val1_1_0. The unit heads toward larger x for ticks 1–6, toward larger
    ''' y for ticks 7–15, then at 95°, so at speed 12 x drifts by -1 and y rises by 12 per tick.
    ''' </summary>
    Public Sub MoveTeki1_1_M_Val1_1_1()
        Dim i As Integer
        Dim j As Integer

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_M_Val1_1_1_MAX
                If ch_Teki1_1_M_Val1_1_1_active(i, j) = 1 Then
                    ch_Teki1_1_M_Val1_1_1_drt(i, j) = ch_Teki1_1_M_Val1_1_1_drt(i, j) + 1
                    If ch_Teki1_1_M_Val1_1_1_drt(i, j) >= 1 And ch_Teki1_1_M_Val1_1_1_drt(i, j) <= 6 Then
                        ch_Teki1_1_M_Val1_1_1_dr(i, j) = 0
                    End If
                    If ch_Teki1_1_M_Val1_1_1_drt(i, j) >= 7 And ch_Teki1_1_M_Val1_1_1_drt(i, j) <= 15 Then
                        ch_Teki1_1_M_Val1_1_1_dr(i, j) = Math.PI / 2
                    End If
                    If ch_Teki1_1_M_Val1_1_1_drt(i, j) >= 16 And ch_Teki1_1_M_Val1_1_1_drt(i, j) <= 60 Then
                        ch_Teki1_1_M_Val1_1_1_dr(i, j) = (Math.PI / 180) * 95
                    End If
                    If ch_Teki1_1_M_Val1_1_1_drt(i, j) >= 60 Then
                        ch_Teki1_1_M_Val1_1_1_drt(i, j) = 61
                    End If
                    ch_Teki1_1_M_Val1_1_1_x(i, j) = ch_Teki1_1_M_Val1_1_1_x(i, j) + CInt(ch_Teki1_1_M_Val1_1_1_dx(i, j) * Math.Cos(ch_Teki1_1_M_Val1_1_1_dr(i, j)))
                    ch_Teki1_1_M_Val1_1_1_y(i, j) = ch_Teki1_1_M_Val1_1_1_y(i, j) + CInt(ch_Teki1_1_M_Val1_1_1_dy(i, j) * Math.Sin(ch_Teki1_1_M_Val1_1_1_dr(i, j)))
                    ' A unit hit by a shot (bonbon) explodes for ten ticks, then is moved below the
                    ' field, so the test below clears it.
                    If ch_Teki1_1_M_Val1_1_1_bonbon(i, j) = 1 Then
                        ch_Teki1_1_M_Val1_1_1_bonbon_cnt(i, j) = ch_Teki1_1_M_Val1_1_1_bonbon_cnt(i, j) + 1
                        If ch_Teki1_1_M_Val1_1_1_bonbon_cnt(i, j) > 10 Then ch_Teki1_1_M_Val1_1_1_y(i, j) = B480 + 2550
                    End If
                End If
                ' Same 30 and 60 margins and the same parking as the first set.
                If ch_Teki1_1_M_Val1_1_1_x(i, j) <= -30 Or ch_Teki1_1_M_Val1_1_1_x(i, j) >= B270 + 30 Or ch_Teki1_1_M_Val1_1_1_y(i, j) <= -60 Or ch_Teki1_1_M_Val1_1_1_y(i, j) >= B480 + 60 Then
                    ch_Teki1_1_M_Val1_1_1_x(i, j) = (B270 - 10) / 2
                    ch_Teki1_1_M_Val1_1_1_y(i, j) = B480 + 2550
                    ch_Teki1_1_M_Val1_1_1_dx(i, j) = 0
                    ch_Teki1_1_M_Val1_1_1_dy(i, j) = 0
                    ch_Teki1_1_M_Val1_1_1_active(i, j) = 0
                End If
                ' Same 50 by 50 point-in-box hit test as the first set, again with no check of
                ' active or bonbon.
                If ch_Teki1_1_M_Val1_1_1_x(i, j) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If ch_Teki1_1_M_Val1_1_1_x(i, j) + 5 >= ch_Jiki1_1_Px And ch_Teki1_1_M_Val1_1_1_x(i, j) + 5 <= ch_Jiki1_1_Px + 50 Then
                            If ch_Teki1_1_M_Val1_1_1_y(i, j) + 5 >= ch_Jiki1_1_Py And ch_Teki1_1_M_Val1_1_1_y(i, j) + 5 <= ch_Jiki1_1_Py + 50 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next i
    End Sub

    ''' <summary>
    ''' Parks the beam at -5550, inactive, with zero length. That spot is past the -200 limit in
    ''' Move, so while the beam is idle each Move call re-runs this Init, keeping it parked.
    ''' </summary>
    Public Sub InitTeki1_1_E51_B_Laser1_1()
        ch_Teki1_1_E51_B_Laser1_1_Px = -5550
        ch_Teki1_1_E51_B_Laser1_1_Py = -5550
        ch_Teki1_1_E51_B_Laser1_1_Dx = 0
        ch_Teki1_1_E51_B_Laser1_1_Dy = 0
        ch_Teki1_1_E51_B_Laser1_1_Active = 0
        ch_Teki1_1_E51_B_Laser1_1_acnt = 0
        ch_Teki1_1_E51_B_Laser1_1_acnt2 = 0
        ch_Teki1_1_E51_B_Laser1_1_cnt = 0
    End Sub

    ''' <summary>
    ''' Acts only when the beam is inactive, so calling it every tick is harmless. The beam is
    ''' anchored 49 left of and 46 below enemy 51's position, and starts with zero length because
    ''' acnt is 0.
    ''' </summary>
    Public Sub PutTeki1_1_E51_B_Laser1_1()
        If ch_Teki1_1_E51_B_Laser1_1_Active = 0 Then
            ch_Teki1_1_E51_B_Laser1_1_Px = ch_Teki1_1_Px(51) + -25 - 24
            ch_Teki1_1_E51_B_Laser1_1_Py = ch_Teki1_1_Py(51) + 15 + 31
            ch_Teki1_1_E51_B_Laser1_1_Dx = 0
            ch_Teki1_1_E51_B_Laser1_1_Dy = 0
            ch_Teki1_1_E51_B_Laser1_1_acnt = 0
            ch_Teki1_1_E51_B_Laser1_1_acnt2 = 0
            ch_Teki1_1_E51_B_Laser1_1_cnt = 0
            ch_Teki1_1_E51_B_Laser1_1_Active = 1
        End If
    End Sub
    ''' <summary>
    ''' Has no timer: every call tries to start the beam, and the call succeeds only while the beam
    ''' is parked.
    ''' </summary>
    Public Sub SetTeki1_1_E51_B_Laser1_1()
        Call PutTeki1_1_E51_B_Laser1_1()
    End Sub

    ''' <summary>
    ''' While active, the beam is re-anchored to enemy 51 every tick, so it moves with that enemy
    ''' rather than by Dx/Dy, which stay 0. acnt grows by 20 per tick up to the picture height. If
    ''' the picture were 300 high, the beam would reach full length after 15 ticks.
    ''' </summary>
    Public Sub MoveTeki1_1_E51_B_Laser1_1()
        If ch_Teki1_1_E51_B_Laser1_1_Active = 1 Then
            ch_Teki1_1_E51_B_Laser1_1_Px = ch_Teki1_1_Px(51) + -25 - 24
            ch_Teki1_1_E51_B_Laser1_1_Py = ch_Teki1_1_Py(51) + 15 + 31
            ch_Teki1_1_E51_B_Laser1_1_acnt = Math.Min(ch_Teki1_1_E51_B_Laser1_1_acnt + 20, picB_Laser1_1.Image.Height)
        End If

        ' Active is cleared only here, through Init, once the anchor leaves the 200 margin around
        ' the field.
        If ch_Teki1_1_E51_B_Laser1_1_Px <= -200 Or ch_Teki1_1_E51_B_Laser1_1_Px >= B270 + 200 Or ch_Teki1_1_E51_B_Laser1_1_Py <= -200 Or ch_Teki1_1_E51_B_Laser1_1_Py >= B480 + 200 Then
            Call InitTeki1_1_E51_B_Laser1_1()
        End If

        ' This test does not depend on Active or on the ship's state. The beam covers Px to Px +
        ' 128 horizontally. Vertically only the row Py + acnt is tested, against the ship's Py +
        ' 10 to Py + 50. acnt grows by 20 a tick while the beam is active, up to the beam
        ' picture's height.
        If ch_Teki1_1_E51_B_Laser1_1_Px + 128 >= ch_Jiki1_1_Px And ch_Teki1_1_E51_B_Laser1_1_Px <= ch_Jiki1_1_Px + 50 And ch_Teki1_1_E51_B_Laser1_1_Py + ch_Teki1_1_E51_B_Laser1_1_acnt >= ch_Jiki1_1_Py + 10 And ch_Teki1_1_E51_B_Laser1_1_Py + ch_Teki1_1_E51_B_Laser1_1_acnt <= ch_Jiki1_1_Py + 50 Then
            ' Example: with the beam at Py = 100 and acnt = 60, the tested row is 160. With
            ' ch_Jiki1_1_Py = 120, the window is 130..170, so the beam hits.
            ch_Jiki1_1_BonBon = 1
        End If

    End Sub

    ''' <summary>
    ''' Same parking as the enemy 51 beam, for the enemy 52 beam.
    ''' </summary>
    Public Sub InitTeki1_1_E52_B_Laser1_1()
        ch_Teki1_1_E52_B_Laser1_1_Px = -5550
        ch_Teki1_1_E52_B_Laser1_1_Py = -5550
        ch_Teki1_1_E52_B_Laser1_1_Dx = 0
        ch_Teki1_1_E52_B_Laser1_1_Dy = 0
        ch_Teki1_1_E52_B_Laser1_1_Active = 0
        ch_Teki1_1_E52_B_Laser1_1_acnt = 0
        ch_Teki1_1_E52_B_Laser1_1_acnt2 = 0
        ch_Teki1_1_E52_B_Laser1_1_cnt = 0
    End Sub

    ''' <summary>
    ''' Starts the enemy 52 beam at the same offset, (-49, +46), but only when the beam is inactive.
    ''' </summary>
    Public Sub PutTeki1_1_E52_B_Laser1_1()
        If ch_Teki1_1_E52_B_Laser1_1_Active = 0 Then
            ch_Teki1_1_E52_B_Laser1_1_Px = ch_Teki1_1_Px(52) + -25 - 24
            ch_Teki1_1_E52_B_Laser1_1_Py = ch_Teki1_1_Py(52) + 15 + 31
            ch_Teki1_1_E52_B_Laser1_1_Dx = 0
            ch_Teki1_1_E52_B_Laser1_1_Dy = 0
            ch_Teki1_1_E52_B_Laser1_1_acnt = 0
            ch_Teki1_1_E52_B_Laser1_1_acnt2 = 0
            ch_Teki1_1_E52_B_Laser1_1_cnt = 0
            ch_Teki1_1_E52_B_Laser1_1_Active = 1
        End If
    End Sub
    ''' <summary>
    ''' Like the enemy 51 beam, has no timer and only calls Put.
    ''' </summary>
    Public Sub SetTeki1_1_E52_B_Laser1_1()
        Call PutTeki1_1_E52_B_Laser1_1()
    End Sub

    ''' <summary>
    ''' Same per-tick re-anchoring, growth by 20 per tick and 200 margin as the enemy 51 beam, using
    ''' enemy 52 and this beam's own fields.
    ''' </summary>
    Public Sub MoveTeki1_1_E52_B_Laser1_1()
        If ch_Teki1_1_E52_B_Laser1_1_Active = 1 Then
            ch_Teki1_1_E52_B_Laser1_1_Px = ch_Teki1_1_Px(52) + -25 - 24
            ch_Teki1_1_E52_B_Laser1_1_Py = ch_Teki1_1_Py(52) + 15 + 31
            ch_Teki1_1_E52_B_Laser1_1_acnt = Math.Min(ch_Teki1_1_E52_B_Laser1_1_acnt + 20, picB_Laser1_1.Image.Height)
        End If

        If ch_Teki1_1_E52_B_Laser1_1_Px <= -200 Or ch_Teki1_1_E52_B_Laser1_1_Px >= B270 + 200 Or ch_Teki1_1_E52_B_Laser1_1_Py <= -200 Or ch_Teki1_1_E52_B_Laser1_1_Py >= B480 + 200 Then
            Call InitTeki1_1_E52_B_Laser1_1()
        End If

        ' The same single-row test as the enemy 51 beam: the row Py + acnt must lie within
        ' ch_Jiki1_1_Py + 10 to + 50.
        If ch_Teki1_1_E52_B_Laser1_1_Px + 128 >= ch_Jiki1_1_Px And ch_Teki1_1_E52_B_Laser1_1_Px <= ch_Jiki1_1_Px + 50 And ch_Teki1_1_E52_B_Laser1_1_Py + ch_Teki1_1_E52_B_Laser1_1_acnt >= ch_Jiki1_1_Py + 10 And ch_Teki1_1_E52_B_Laser1_1_Py + ch_Teki1_1_E52_B_Laser1_1_acnt <= ch_Jiki1_1_Py + 50 Then
            ch_Jiki1_1_BonBon = 1
        End If

    End Sub

    ''' <summary>
    ''' Parks the enemy 53 beam at -5550, inactive, with zero length.
    ''' </summary>
    Public Sub InitTeki1_1_E53_B_Laser1_1()
        ch_Teki1_1_E53_B_Laser1_1_Px = -5550
        ch_Teki1_1_E53_B_Laser1_1_Py = -5550
        ch_Teki1_1_E53_B_Laser1_1_Dx = 0
        ch_Teki1_1_E53_B_Laser1_1_Dy = 0
        ch_Teki1_1_E53_B_Laser1_1_Active = 0
        ch_Teki1_1_E53_B_Laser1_1_acnt = 0
        ch_Teki1_1_E53_B_Laser1_1_acnt2 = 0
        ch_Teki1_1_E53_B_Laser1_1_cnt = 0
    End Sub

    ''' <summary>
    ''' Anchors the enemy 53 beam at the shared offset when it is inactive.
    ''' </summary>
    Public Sub PutTeki1_1_E53_B_Laser1_1()
        If ch_Teki1_1_E53_B_Laser1_1_Active = 0 Then
            ch_Teki1_1_E53_B_Laser1_1_Px = ch_Teki1_1_Px(53) + -25 - 24
            ch_Teki1_1_E53_B_Laser1_1_Py = ch_Teki1_1_Py(53) + 15 + 31
            ch_Teki1_1_E53_B_Laser1_1_Dx = 0
            ch_Teki1_1_E53_B_Laser1_1_Dy = 0
            ch_Teki1_1_E53_B_Laser1_1_acnt = 0
            ch_Teki1_1_E53_B_Laser1_1_acnt2 = 0
            ch_Teki1_1_E53_B_Laser1_1_cnt = 0
            ch_Teki1_1_E53_B_Laser1_1_Active = 1
        End If
    End Sub
    Public Sub SetTeki1_1_E53_B_Laser1_1()
        Call PutTeki1_1_E53_B_Laser1_1()
    End Sub

    ''' <summary>
    ''' Follows enemy 53 and grows by 20 per tick. The beam is retired past the 200 margin and
    ''' tested on one row, all as for enemy 51.
    ''' </summary>
    Public Sub MoveTeki1_1_E53_B_Laser1_1()
        If ch_Teki1_1_E53_B_Laser1_1_Active = 1 Then
            ch_Teki1_1_E53_B_Laser1_1_Px = ch_Teki1_1_Px(53) + -25 - 24
            ch_Teki1_1_E53_B_Laser1_1_Py = ch_Teki1_1_Py(53) + 15 + 31
            ch_Teki1_1_E53_B_Laser1_1_acnt = Math.Min(ch_Teki1_1_E53_B_Laser1_1_acnt + 20, picB_Laser1_1.Image.Height)
        End If

        If ch_Teki1_1_E53_B_Laser1_1_Px <= -200 Or ch_Teki1_1_E53_B_Laser1_1_Px >= B270 + 200 Or ch_Teki1_1_E53_B_Laser1_1_Py <= -200 Or ch_Teki1_1_E53_B_Laser1_1_Py >= B480 + 200 Then
            Call InitTeki1_1_E53_B_Laser1_1()
        End If

        If ch_Teki1_1_E53_B_Laser1_1_Px + 128 >= ch_Jiki1_1_Px And ch_Teki1_1_E53_B_Laser1_1_Px <= ch_Jiki1_1_Px + 50 And ch_Teki1_1_E53_B_Laser1_1_Py + ch_Teki1_1_E53_B_Laser1_1_acnt >= ch_Jiki1_1_Py + 10 And ch_Teki1_1_E53_B_Laser1_1_Py + ch_Teki1_1_E53_B_Laser1_1_acnt <= ch_Jiki1_1_Py + 50 Then
            ch_Jiki1_1_BonBon = 1
        End If

    End Sub

    ''' <summary>
    ''' Parks the enemy 54 beam at -5550, inactive, with zero length.
    ''' </summary>
    Public Sub InitTeki1_1_E54_B_Laser1_1()
        ch_Teki1_1_E54_B_Laser1_1_Px = -5550
        ch_Teki1_1_E54_B_Laser1_1_Py = -5550
        ch_Teki1_1_E54_B_Laser1_1_Dx = 0
        ch_Teki1_1_E54_B_Laser1_1_Dy = 0
        ch_Teki1_1_E54_B_Laser1_1_Active = 0
        ch_Teki1_1_E54_B_Laser1_1_acnt = 0
        ch_Teki1_1_E54_B_Laser1_1_acnt2 = 0
        ch_Teki1_1_E54_B_Laser1_1_cnt = 0
    End Sub

    ''' <summary>
    ''' Anchors the enemy 54 beam 49 left of and 46 below enemy 54, but only when it is inactive.
    ''' </summary>
    Public Sub PutTeki1_1_E54_B_Laser1_1()
        If ch_Teki1_1_E54_B_Laser1_1_Active = 0 Then
            ch_Teki1_1_E54_B_Laser1_1_Px = ch_Teki1_1_Px(54) + -25 - 24
            ch_Teki1_1_E54_B_Laser1_1_Py = ch_Teki1_1_Py(54) + 15 + 31
            ch_Teki1_1_E54_B_Laser1_1_Dx = 0
            ch_Teki1_1_E54_B_Laser1_1_Dy = 0
            ch_Teki1_1_E54_B_Laser1_1_acnt = 0
            ch_Teki1_1_E54_B_Laser1_1_acnt2 = 0
            ch_Teki1_1_E54_B_Laser1_1_cnt = 0
            ch_Teki1_1_E54_B_Laser1_1_Active = 1
        End If
    End Sub
    ''' <summary>
    ''' Has no timer: it only tries to start the enemy 54 beam.
    ''' </summary>
    Public Sub SetTeki1_1_E54_B_Laser1_1()
        Call PutTeki1_1_E54_B_Laser1_1()
    End Sub

End Class
