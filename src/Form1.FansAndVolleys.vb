' Launches and moves fans of shots for each ch_Teki1_1 index, and sets ch_Jiki1_1_BonBon when a
' shot overlaps the ch_Jiki1_1 position. Each Set call tests the counter of one index, asks its
' Put routine to fill the slot that the counter value selects, then steps the counter by 2. Put
' writes the start position, speed and angle into shared arrays indexed by (index, slot) and marks
' the slot active. Move later advances, retires and hit-tests every slot from those arrays. Put
' also zeroes the counter that Set steps, so launches space out as slots fill; the _0 and _1
' variants mirror each other left and right.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
    '変数宣言


#Region " teki1 function"
    '総計数1-1〜総計数1-nのうちの攻撃パターン１-１のうちの攻撃要素１－１－１－１のうちの攻撃方向１－１＝STAY36方向の方向弾の動作
    Public Sub MoveTeki1_1_E_Val1_36_1_1_1_1()

        ' Each call runs three steps per (i, k) slot in a fixed order: advance it if active,
        ' retire it if far outside the limits, then hit-test it. Retiring comes before the hit
        ' test, so a slot parked during this call can no longer register a hit.
        Dim i As Integer

        For i = 0 To ch_Teki1_1_MAX
            Dim k As Integer
            For k = 0 To ch_Teki1_1_E_Val1_36_1_1_1_1_MAX
                If ch_Teki1_1_E_Val1_36_1_1_1_1_active(i, k) = 1 Then
                    ' The step is dx·cos(dr) along x and dy·sin(dr) along y, each rounded by CInt
                    ' before it is added. For dx = dy = 24 and dr of 140 degrees (about 2.443
                    ' radians), the raw steps are about -18.38 and 15.43, so x moves by -18 and y
                    ' by 15. Unequal dx and dy would skew the path away from the direction dr
                    ' gives.
                    ch_Teki1_1_E_Val1_36_1_1_1_1_x(i, k) = ch_Teki1_1_E_Val1_36_1_1_1_1_x(i, k) + CInt(ch_Teki1_1_E_Val1_36_1_1_1_1_dx(i, k) * Math.Cos(ch_Teki1_1_E_Val1_36_1_1_1_1_dr(i, k)))
                    ch_Teki1_1_E_Val1_36_1_1_1_1_y(i, k) = ch_Teki1_1_E_Val1_36_1_1_1_1_y(i, k) + CInt(ch_Teki1_1_E_Val1_36_1_1_1_1_dy(i, k) * Math.Sin(ch_Teki1_1_E_Val1_36_1_1_1_1_dr(i, k)))
                End If
                ' This test runs for every slot, active or not. A slot is retired only once it
                ' passes x <= -20100, x >= B270 + 20040, y <= -20060 or y >= B480 + 20060, so it
                ' keeps moving and stays active far beyond those base values.
                If (ch_Teki1_1_E_Val1_36_1_1_1_1_x(i, k) <= -10000 - 10100 Or ch_Teki1_1_E_Val1_36_1_1_1_1_x(i, k) >= B270 + 40 + 20000 _
                    Or ch_Teki1_1_E_Val1_36_1_1_1_1_y(i, k) <= -10000 - 10060 Or ch_Teki1_1_E_Val1_36_1_1_1_1_y(i, k) >= B480 + 60 + 20000) _
                Then
                    ' Parking at -5550 with zero speed stops the slot moving. Because -5550 fails
                    ' the x > 0 test below, a parked slot never sets the hit flag. Active goes to
                    ' 0, which lets Put reuse the slot.
                    ch_Teki1_1_E_Val1_36_1_1_1_1_x(i, k) = -5550
                    ch_Teki1_1_E_Val1_36_1_1_1_1_y(i, k) = -5550
                    ch_Teki1_1_E_Val1_36_1_1_1_1_dx(i, k) = 0
                    ch_Teki1_1_E_Val1_36_1_1_1_1_dy(i, k) = 0
                    ch_Teki1_1_E_Val1_36_1_1_1_1_active(i, k) = 0
                End If
                ' Only slots with a positive x are hit-tested, whatever their active flag says; a
                ' shot at x = 0 or left of it never counts.
                If ch_Teki1_1_E_Val1_36_1_1_1_1_x(i, k) > 0 Then
                    ' VB's Or evaluates both sides. The test passes when ch_Jiki1_1_Active is 1 or
                    ' ch_Jiki1_1_BonBon is still 0, and it is skipped only when both fail.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' The box is asymmetric: the offset from ch_Jiki1_1_Px here, and from
                        ' ch_Jiki1_1_Py below, must lie in -20..30 inclusive, and both axes must
                        ' pass. With ch_Jiki1_1_Px = 100, x = 80 and x = 130 pass but x = 131
                        ' fails.
                        If -20 <= ch_Teki1_1_E_Val1_36_1_1_1_1_x(i, k) - ch_Jiki1_1_Px And _
                        ch_Teki1_1_E_Val1_36_1_1_1_1_x(i, k) - ch_Jiki1_1_Px <= 30 Then
                            If -20 <= ch_Teki1_1_E_Val1_36_1_1_1_1_y(i, k) - ch_Jiki1_1_Py And _
                            ch_Teki1_1_E_Val1_36_1_1_1_1_y(i, k) - ch_Jiki1_1_Py <= 30 Then
                                ' The flag is only ever set to 1 here, so several overlaps in one
                                ' call have the same effect as one; nothing in this file clears
                                ' it.
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next

    End Sub


    '総計数1-1〜総計数1-nのうちの攻撃パターン１-１のうちの攻撃要素１－１－１－０のうちの攻撃方向１－０＝STAY36方向の方向弾の発射
    Sub PutTeki1_1_E_Val1_S1_36_1_1_1_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        ' A call for a slot that is already active does nothing at all, not even the counter reset
        ' below. Set relies on this when its counter reaches the value of an occupied slot.
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_active(Kazu0, Kazu1) = 0 Then
            ' The spawn point is 25 left of ch_Teki1_1_Px and 5 along y from ch_Teki1_1_Py for
            ' index Kazu0. Option Strict Off lets these Double sums be stored into the x and y
            ' arrays without an explicit conversion.
            ch_Teki1_1_E_Val1_S1_36_1_1_1_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + -5.0 - 20
            ch_Teki1_1_E_Val1_S1_36_1_1_1_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + -5.0 + 10
            ' Both speeds are 24, so each Move call covers about 24 units in the chosen direction
            ' before rounding.
            ch_Teki1_1_E_Val1_S1_36_1_1_1_0_dx(Kazu0, Kazu1) = 12 + 12
            ch_Teki1_1_E_Val1_S1_36_1_1_1_0_dy(Kazu0, Kazu1) = 12 + 12

            ' Kazu1 values 0 to 8 get 140, 130, 120, 110, 100, 110, 120, 130 and 140 degrees.
            ' Slots 9-17, 18-26 and 27-35 repeat that sweep, so four identical fans come out as
            ' the slot number climbs, and slot 36 also gets 140. A Kazu1 outside 0..36 matches no
            ' test and keeps whatever dr the slot already held.
            If Kazu1 = 0 Or Kazu1 = 17 Or Kazu1 = 18 Or Kazu1 = 35 Or Kazu1 = 36 Then
                ' Degrees are turned into radians as 2π·deg/360, so 140 degrees gives about 2.443.
                ch_Teki1_1_E_Val1_S1_36_1_1_1_0_dr(Kazu0, Kazu1) = (2 * Math.PI) * (140 / 360)
            End If
            If Kazu1 = 1 Or Kazu1 = 16 Or Kazu1 = 19 Or Kazu1 = 34 Then
                ch_Teki1_1_E_Val1_S1_36_1_1_1_0_dr(Kazu0, Kazu1) = (2 * Math.PI) * (130 / 360)
            End If
            If Kazu1 = 2 Or Kazu1 = 15 Or Kazu1 = 20 Or Kazu1 = 33 Then
                ch_Teki1_1_E_Val1_S1_36_1_1_1_0_dr(Kazu0, Kazu1) = (2 * Math.PI) * (120 / 360)
            End If
            If Kazu1 = 3 Or Kazu1 = 14 Or Kazu1 = 21 Or Kazu1 = 32 Then
                ch_Teki1_1_E_Val1_S1_36_1_1_1_0_dr(Kazu0, Kazu1) = (2 * Math.PI) * (110 / 360)
            End If
            If Kazu1 = 4 Or Kazu1 = 13 Or Kazu1 = 22 Or Kazu1 = 31 Then
                ch_Teki1_1_E_Val1_S1_36_1_1_1_0_dr(Kazu0, Kazu1) = (2 * Math.PI) * (100 / 360)
            End If
            If Kazu1 = 5 Or Kazu1 = 12 Or Kazu1 = 23 Or Kazu1 = 30 Then
                ch_Teki1_1_E_Val1_S1_36_1_1_1_0_dr(Kazu0, Kazu1) = (2 * Math.PI) * (110 / 360)
            End If
            If Kazu1 = 6 Or Kazu1 = 11 Or Kazu1 = 24 Or Kazu1 = 29 Then
                ch_Teki1_1_E_Val1_S1_36_1_1_1_0_dr(Kazu0, Kazu1) = (2 * Math.PI) * (120 / 360)
            End If
            If Kazu1 = 7 Or Kazu1 = 10 Or Kazu1 = 25 Or Kazu1 = 28 Then
                ch_Teki1_1_E_Val1_S1_36_1_1_1_0_dr(Kazu0, Kazu1) = (2 * Math.PI) * (130 / 360)
            End If
            If Kazu1 = 8 Or Kazu1 = 9 Or Kazu1 = 26 Or Kazu1 = 27 Then
                ch_Teki1_1_E_Val1_S1_36_1_1_1_0_dr(Kazu0, Kazu1) = (2 * Math.PI) * (140 / 360)
            End If

            ch_Teki1_1_E_Val1_S1_36_1_1_1_0_drt(Kazu0, Kazu1) = 0

            ' Zeroing the counter shared with SetTeki1_1_E_Val1_S1_36_1_1_1_0 restarts its
            ' stepping from 0 after every launch, and this is what spaces out later launches in
            ' that routine.
            ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 0
            ch_Teki1_1_E_Val1_S1_36_1_1_1_0_active(Kazu0, Kazu1) = 1
        End If

    End Sub


    '総計数1-1〜総計数1-nのうちの攻撃パターン１-１のうちの攻撃要素１－１－１－０のうちの攻撃方向１－０＝STAY36方向の方向弾のカウンタからの呼び出し
    Sub SetTeki1_1_E_Val1_S1_36_1_1_1_0(ByVal Kazu0 As Integer)

        ' The counter steps by 2 after the tests, so from 0 the first value tested is 0. Put may
        ' reset the counter to 0 during this call, but the test for 0 comes first, so at most one
        ' slot launches per call.
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 0 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 0)
        End If
        ' A counter value of 2n selects slot n, so 0 through 72 cover slots 0 through 36. Odd
        ' values, and values from 74 up to 270, select nothing.
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 2 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 1)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 4 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 2)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 6 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 3)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 8 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 4)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 10 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 5)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 12 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 6)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 14 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 7)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 16 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 8)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 18 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 9)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 20 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 10)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 22 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 11)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 24 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 12)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 26 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 13)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 28 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 14)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 30 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 15)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 32 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 16)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 34 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 17)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 36 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 18)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 38 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 19)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 40 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 20)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 42 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 21)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 44 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 22)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 46 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 23)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 48 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 24)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 50 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 25)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 52 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 26)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 54 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 27)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 56 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 28)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 58 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 29)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 60 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 30)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 62 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 31)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 64 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 32)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 66 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 33)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 68 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 34)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 70 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 35)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 72 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_0(Kazu0, 36)
        End If

        ' A worked trace, starting with the counter at 0 and every slot free and then staying
        ' active: slot 0 launches on call 1, and the reset plus this step leave 2. Slot 1 launches
        ' on call 2. After that the counter must climb past the occupied slots 1..n-1 each time,
        ' so slot 2 launches on call 4, slot 3 on call 7 and slot 4 on call 11. Slot n waits n
        ' calls after slot n-1.
        ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) + 2
        ' When no launch intervenes, the counter runs 0, 2, ..., 270 and wraps to 0 at 272, a
        ' 136-call cycle once all slots are busy. An odd counter matches no test and only becomes
        ' even again through this wrap.
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) >= 272 Then
            ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(Kazu0) = 0
        End If

    End Sub

    '総計数1-1〜総計数1-nのうちの攻撃パターン１-１のうちの攻撃要素１－１－１－０のうちの攻撃方向１－０＝STAY36方向の方向弾の動作
    Public Sub MoveTeki1_1_E_Val1_S1_36_1_1_1_0()

        ' Same three steps as MoveTeki1_1_E_Val1_36_1_1_1_1, applied to the arrays that
        ' PutTeki1_1_E_Val1_S1_36_1_1_1_0 fills. With its speed of 24, the per-call (x, y) steps
        ' by angle are 140°: (-18, 15), 130°: (-15, 18), 120°: (-12, 21), 110°: (-8, 23) and 100°:
        ' (-4, 24).
        Dim i As Integer

        For i = 0 To ch_Teki1_1_MAX
            Dim k As Integer
            For k = 0 To ch_Teki1_1_E_Val1_S1_36_1_1_1_0_MAX
                If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_active(i, k) = 1 Then
                    ' Rounding happens on each call, so the error builds up. At 140 degrees the
                    ' exact x step is about -18.38 but -18 is added, so after 10 calls x has moved
                    ' 180 instead of about 183.8.
                    ch_Teki1_1_E_Val1_S1_36_1_1_1_0_x(i, k) = ch_Teki1_1_E_Val1_S1_36_1_1_1_0_x(i, k) + CInt(ch_Teki1_1_E_Val1_S1_36_1_1_1_0_dx(i, k) * Math.Cos(ch_Teki1_1_E_Val1_S1_36_1_1_1_0_dr(i, k)))
                    ch_Teki1_1_E_Val1_S1_36_1_1_1_0_y(i, k) = ch_Teki1_1_E_Val1_S1_36_1_1_1_0_y(i, k) + CInt(ch_Teki1_1_E_Val1_S1_36_1_1_1_0_dy(i, k) * Math.Sin(ch_Teki1_1_E_Val1_S1_36_1_1_1_0_dr(i, k)))
                End If
                ' The wide margin keeps a shot active long after it leaves the base area. On x
                ' alone, a 140-degree shot starting at x = 500 and moving -18 per call needs 1145
                ' calls to pass -20100. An active slot blocks its Put, so this lifetime governs
                ' when a slot can fire again.
                If (ch_Teki1_1_E_Val1_S1_36_1_1_1_0_x(i, k) <= -10000 - 10100 Or ch_Teki1_1_E_Val1_S1_36_1_1_1_0_x(i, k) >= B270 + 40 + 20000 _
                    Or ch_Teki1_1_E_Val1_S1_36_1_1_1_0_y(i, k) <= -10000 - 10060 Or ch_Teki1_1_E_Val1_S1_36_1_1_1_0_y(i, k) >= B480 + 60 + 20000) _
                Then
                    ch_Teki1_1_E_Val1_S1_36_1_1_1_0_x(i, k) = -5550
                    ch_Teki1_1_E_Val1_S1_36_1_1_1_0_y(i, k) = -5550
                    ch_Teki1_1_E_Val1_S1_36_1_1_1_0_dx(i, k) = 0
                    ch_Teki1_1_E_Val1_S1_36_1_1_1_0_dy(i, k) = 0
                    ch_Teki1_1_E_Val1_S1_36_1_1_1_0_active(i, k) = 0
                End If
                ' Same box test as the other Move routine, run against positions already moved,
                ' and possibly parked, during this call.
                If ch_Teki1_1_E_Val1_S1_36_1_1_1_0_x(i, k) > 0 Then
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If -20 <= ch_Teki1_1_E_Val1_S1_36_1_1_1_0_x(i, k) - ch_Jiki1_1_Px And _
                        ch_Teki1_1_E_Val1_S1_36_1_1_1_0_x(i, k) - ch_Jiki1_1_Px <= 30 Then
                            If -20 <= ch_Teki1_1_E_Val1_S1_36_1_1_1_0_y(i, k) - ch_Jiki1_1_Py And _
                            ch_Teki1_1_E_Val1_S1_36_1_1_1_0_y(i, k) - ch_Jiki1_1_Py <= 30 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next

    End Sub

    '総計数1-1〜総計数1-nのうちの攻撃パターン１-１のうちの攻撃要素１－１－１－１のうちの攻撃方向１－１＝STAY36方向の方向弾の発射
    Sub PutTeki1_1_E_Val1_S1_36_1_1_1_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        ' Mirror of PutTeki1_1_E_Val1_S1_36_1_1_1_0 across the vertical. It keeps the same slot
        ' guard, speed and counter reset, but spawns on the right and uses angles of 180 degrees
        ' minus the left-hand ones, which flips the sign of cos and keeps sin.
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_active(Kazu0, Kazu1) = 0 Then
            ' -5.0 + 20 gives an x offset of +15, against -25 in the left variant, so the two
            ' spawn points are 40 apart; y gets +5 as on the left.
            ch_Teki1_1_E_Val1_S1_36_1_1_1_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + -5.0 + 20
            ch_Teki1_1_E_Val1_S1_36_1_1_1_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + -5.0 + 10
            ch_Teki1_1_E_Val1_S1_36_1_1_1_1_dx(Kazu0, Kazu1) = 12 + 12
            ch_Teki1_1_E_Val1_S1_36_1_1_1_1_dy(Kazu0, Kazu1) = 12 + 12

            ' Slots 0 to 8 sweep 40, 50, 60, 70, 80, 70, 60, 50 and 40 degrees, the sweep repeats
            ' for 9-17, 18-26 and 27-35, and slot 36 takes 40. At speed 24 a 40-degree slot steps
            ' (18, 15) per Move call, the mirror of the left variant's (-18, 15).
            If Kazu1 = 0 Or Kazu1 = 17 Or Kazu1 = 18 Or Kazu1 = 35 Or Kazu1 = 36 Then
                ch_Teki1_1_E_Val1_S1_36_1_1_1_1_dr(Kazu0, Kazu1) = (2 * Math.PI) * (40 / 360)
            End If
            If Kazu1 = 1 Or Kazu1 = 16 Or Kazu1 = 19 Or Kazu1 = 34 Then
                ch_Teki1_1_E_Val1_S1_36_1_1_1_1_dr(Kazu0, Kazu1) = (2 * Math.PI) * (50 / 360)
            End If
            If Kazu1 = 2 Or Kazu1 = 15 Or Kazu1 = 20 Or Kazu1 = 33 Then
                ch_Teki1_1_E_Val1_S1_36_1_1_1_1_dr(Kazu0, Kazu1) = (2 * Math.PI) * (60 / 360)
            End If
            If Kazu1 = 3 Or Kazu1 = 14 Or Kazu1 = 21 Or Kazu1 = 32 Then
                ch_Teki1_1_E_Val1_S1_36_1_1_1_1_dr(Kazu0, Kazu1) = (2 * Math.PI) * (70 / 360)
            End If
            If Kazu1 = 4 Or Kazu1 = 13 Or Kazu1 = 22 Or Kazu1 = 31 Then
                ch_Teki1_1_E_Val1_S1_36_1_1_1_1_dr(Kazu0, Kazu1) = (2 * Math.PI) * (80 / 360)
            End If
            If Kazu1 = 5 Or Kazu1 = 12 Or Kazu1 = 23 Or Kazu1 = 30 Then
                ch_Teki1_1_E_Val1_S1_36_1_1_1_1_dr(Kazu0, Kazu1) = (2 * Math.PI) * (70 / 360)
            End If
            If Kazu1 = 6 Or Kazu1 = 11 Or Kazu1 = 24 Or Kazu1 = 29 Then
                ch_Teki1_1_E_Val1_S1_36_1_1_1_1_dr(Kazu0, Kazu1) = (2 * Math.PI) * (60 / 360)
            End If
            If Kazu1 = 7 Or Kazu1 = 10 Or Kazu1 = 25 Or Kazu1 = 28 Then
                ch_Teki1_1_E_Val1_S1_36_1_1_1_1_dr(Kazu0, Kazu1) = (2 * Math.PI) * (50 / 360)
            End If
            If Kazu1 = 8 Or Kazu1 = 9 Or Kazu1 = 26 Or Kazu1 = 27 Then
                ch_Teki1_1_E_Val1_S1_36_1_1_1_1_dr(Kazu0, Kazu1) = (2 * Math.PI) * (40 / 360)
            End If

            ch_Teki1_1_E_Val1_S1_36_1_1_1_1_drt(Kazu0, Kazu1) = 0

            ' This resets only the _1 counter. The _0 routines use their own counter array, so the
            ' two fans keep separate launch timing per index.
            ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 0
            ch_Teki1_1_E_Val1_S1_36_1_1_1_1_active(Kazu0, Kazu1) = 1
        End If

    End Sub


    '総計数1-1〜総計数1-nのうちの攻撃パターン１-１のうちの攻撃要素１－１－１－１のうちの攻撃方向１－１＝STAY36方向の方向弾のカウンタからの呼び出し
    Sub SetTeki1_1_E_Val1_S1_36_1_1_1_1(ByVal Kazu0 As Integer)

        ' Same pacing rules as SetTeki1_1_E_Val1_S1_36_1_1_1_0, applied to the _1 counter. A value
        ' of 2n offers slot n, a launch resets the counter inside Put so at most one slot fires
        ' per call, and occupied slots are skipped without a reset.
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 0 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 0)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 2 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 1)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 4 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 2)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 6 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 3)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 8 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 4)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 10 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 5)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 12 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 6)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 14 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 7)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 16 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 8)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 18 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 9)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 20 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 10)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 22 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 11)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 24 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 12)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 26 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 13)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 28 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 14)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 30 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 15)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 32 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 16)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 34 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 17)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 36 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 18)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 38 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 19)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 40 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 20)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 42 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 21)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 44 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 22)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 46 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 23)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 48 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 24)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 50 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 25)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 52 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 26)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 54 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 27)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 56 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 28)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 58 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 29)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 60 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 30)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 62 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 31)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 64 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 32)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 66 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 33)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 68 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 34)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 70 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 35)
        End If
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 72 Then
            Call PutTeki1_1_E_Val1_S1_36_1_1_1_1(Kazu0, 36)
        End If

        ' Steps by 2 and wraps at 272 as in the left variant; with all 37 slots busy, the counter
        ' cycles every 136 calls.
        ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) + 2
        If ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) >= 272 Then
            ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(Kazu0) = 0
        End If

    End Sub


#End Region

End Class
