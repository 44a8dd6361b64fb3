' Builds rings of 37 bullets and moves them, with each bullet being one slot in form-level arrays
' indexed by (Kazu0, slot): x, y, dx, dy, an active flag, and a per-Kazu0 counter for each
' pattern. Each Set routine is called repeatedly for one Kazu0. It steps its own counter, and on
' every second call it has a Put routine fill the next slot from the current ch_Teki1_1_Px/Py
' position. The Move routines visit every slot of every Kazu0 once per call. For each slot they
' advance the active ones at 10 degrees per slot index plus a pattern offset, retire any that
' leave the area bounded by B270 and B480 with a 30-unit margin, and set ch_Jiki1_1_BonBon to 1 on
' an overlap. How far a bullet steps depends on m_Back_No, so that value must be set before Move
' is called.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

    'クラスの時のケース用の宣言（必ずしも、前にDimを付ける必要は無いのか？）

    '2014/01/07 Adc Start
    '2014/01/07 Adc End





    '////////////////////////////5///// SetTeki1_1Val1_3_2_1 Start ////////////////////////////





    '////////////////////////////4 SetTeki1_1Val1_3_2_1 End ////////////////////////////
    Sub SetTeki1_1Val36_1_1_4(ByVal Kazu0 As Integer)

        ''(P,x,x)
        ' The counter is incremented after the tests, so this branch fires on the first call and
        ' again after each reset below.
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 0 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 0)

        End If

        ' Each even count from 2 to 72 launches bullet count/2, so with bullet 0 one ring of 37
        ' bullets builds over 73 calls, one new bullet every second call, each 10 degrees further
        ' round.
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 2 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 1)

        End If

        ' Only one of these tests can match per call, because the counter holds a single value.
        ' Odd counts match none of them and launch nothing, which is what spaces launches two
        ' calls apart. Kazu0 is not range-checked, so it must be a valid index into the counter
        ' array and the first dimension of the bullet arrays.
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 4 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 2)

        End If

        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 6 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 3)

        End If

        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 8 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 4)

        End If

        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 10 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 5)

        End If

        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 12 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 6)

        End If

        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 14 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 7)

        End If

        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 16 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 8)

        End If

        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 18 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 9)

        End If

        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 20 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 10)

        End If

        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 22 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 11)

        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 24 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 12)

        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 26 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 13)

        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 28 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 14)

        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 30 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 15)

        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 32 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 16)

        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 34 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 17)

        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 36 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 18)

        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 38 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 19)

        End If

        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 40 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 20)

        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 42 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 21)

        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 44 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 22)

        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 46 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 23)

        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 48 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 24)

        End If

        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 50 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 25)

        End If

        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 52 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 26)

        End If

        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 54 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 27)

        End If

        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 56 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 28)

        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 58 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 29)

        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 60 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 30)

        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 62 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 31)

        End If
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 64 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 32)

        End If

        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 66 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 33)

        End If

        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 68 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 34)

        End If

        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 70 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 35)

        End If

        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 72 Then
            Call PutTeki1_1Val36_1_1_4(Kazu0, 36)

        End If

        ' The step and the reset come after the launch checks, so bullet 36 still fires on count 72
        ' before the counter wraps. Any count above 72 wraps to 0, and the next call then sees 0.
        ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) + 1
        If ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) > 72 Then
            ch_Teki1_1_Val36_1_1_4_cnt(Kazu0) = 0
        End If


    End Sub


    ''' <summary>
    ''' Moves every slot of every Kazu0 by one step. Each bullet's heading is not stored: it is
    ''' recomputed on each call from the slot index j as 10*j degrees. Only the per-axis speeds dx
    ''' and dy come from the arrays.
    ''' </summary>
    Sub MoveTeki1_1Val36_1_1_4()

        Dim i As Integer
        Dim j As Integer


        ' Both bounds are inclusive. The 0 To 36 range covers the 37 slots that the Set routine
        ' fills.
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To 36

                ' Only active slots move. Inactive slots still go through the bounds cull and the
                ' overlap test below, and their position decides the outcome there.
                If ch_Teki1_1_Val36_1_1_4_active(i, j) = 1 Then
                    ' In this branch CInt rounds the bare cosine and sine to -1, 0 or 1 before
                    ' scaling, so each axis moves a full dx or dy or not at all. For j=3 (30
                    ' degrees), CInt(0.866)=1 and CInt(0.5)=0, because VB rounds halves to even.
                    ' The bullet steps left by dx with no vertical motion. For j=5 (50 degrees),
                    ' both round to 1, giving a diagonal step left by dx and down by dy.
                    If m_Back_No = 1 Then
                        ch_Teki1_1_Val36_1_1_4_x(i, j) = ch_Teki1_1_Val36_1_1_4_x(i, j) - ch_Teki1_1_Val36_1_1_4_dx(i, j) * CInt(Math.Cos(10 * j * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_4_y(i, j) = ch_Teki1_1_Val36_1_1_4_y(i, j) + ch_Teki1_1_Val36_1_1_4_dy(i, j) * CInt(Math.Sin(10 * j * Math.PI / 180))
                    End If
                    ' Here the product is rounded, so the step follows the true angle, which is
                    ' 270 degrees plus 10*j. For j=0, cos 270 is about 0 and sin 270 is -1, so x
                    ' holds and y falls by dy. For j=9 the angle is 360, so x falls by dx and y
                    ' holds. Any m_Back_No outside 1 to 5 leaves active bullets where they are.
                    If m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 5 Then
                        ch_Teki1_1_Val36_1_1_4_x(i, j) = ch_Teki1_1_Val36_1_1_4_x(i, j) - CInt(ch_Teki1_1_Val36_1_1_4_dx(i, j) * Math.Cos(270 * Math.PI / 180 + 10 * j * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_4_y(i, j) = ch_Teki1_1_Val36_1_1_4_y(i, j) + CInt(ch_Teki1_1_Val36_1_1_4_dy(i, j) * Math.Sin(270 * Math.PI / 180 + 10 * j * Math.PI / 180))
                    End If
                End If

                ''画面外では消すよう

                If ch_Teki1_1_Val36_1_1_4_x(i, j) <= -30 Or ch_Teki1_1_Val36_1_1_4_x(i, j) >= B270 + 30 Or ch_Teki1_1_Val36_1_1_4_y(i, j) <= -30 Or ch_Teki1_1_Val36_1_1_4_y(i, j) >= B480 + 30 Then '自機やられた時点でもダメ

                    ' A slot past the margin is parked far below zero. That makes the x > 0 test
                    ' below skip it. Because -2550 is still at or below -30, the cull matches
                    ' again on every later call, which only rewrites the same values.
                    ch_Teki1_1_Val36_1_1_4_x(i, j) = -2550
                    ch_Teki1_1_Val36_1_1_4_y(i, j) = -3550

                    ch_Teki1_1_Val36_1_1_4_dx(i, j) = 0
                    ch_Teki1_1_Val36_1_1_4_dy(i, j) = 0

                    ' Zeroing the speeds and clearing active returns the slot to the free state
                    ' that the Put routines test for.
                    ch_Teki1_1_Val36_1_1_4_active(i, j) = 0
                End If


                ' The x > 0 guard keeps parked slots out of the overlap test. The active flag
                ' itself is not checked here.
                If ch_Teki1_1_Val36_1_1_4_x(i, j) > 0 Then
                    ' The test passes when ch_Jiki1_1_Active is 1 even if BonBon is already set,
                    ' or when BonBon is 0 whatever Active holds.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' A hit needs the bullet to lie 10 to 30 units past ch_Jiki1_1_Px and also
                        ' past ch_Jiki1_1_Py. With Px=100 and Py=200, a bullet at (115, 215) gives
                        ' offsets of 15 and 15 and sets BonBon. A bullet at (105, 215) has an x
                        ' offset of 5 and misses. BonBon is only ever set here, never cleared.
                        If (10 <= ch_Teki1_1_Val36_1_1_4_x(i, j) - ch_Jiki1_1_Px) And (ch_Teki1_1_Val36_1_1_4_x(i, j) - ch_Jiki1_1_Px <= 30) Then
                            If (10 <= ch_Teki1_1_Val36_1_1_4_y(i, j) - ch_Jiki1_1_Py) And (ch_Teki1_1_Val36_1_1_4_y(i, j) - ch_Jiki1_1_Py <= 30) Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If

            Next
        Next

    End Sub


    '////////////////////////////1///// SetTeki1_1Val1_3_2_1_1 Start ////////////////////////////



    '////////////////////////////1_1_1 SetTeki1_1Val1_3_2_1_1 End ////////////////////////////
    Sub PutTeki1_1Val36_1_2_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)


        ' A slot is filled only while it is free. If the bullet from the previous cycle is still
        ' in flight, it keeps its position and speed, and this launch is skipped until the next
        ' cycle reaches the slot.
        If ch_Teki1_1_Val36_1_2_1_active(Kazu0, Kazu1) = 0 Then
            ' The spawn point is the current ch_Teki1_1 position plus (60, 30). A position of (40,
            ' 100) puts the bullet at (100, 130). Because the position is read at each call, a
            ' moving source spreads the ring's starting points along its path.
            ch_Teki1_1_Val36_1_2_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 + 50
            ch_Teki1_1_Val36_1_2_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 + 20

            ' The speed is a fixed 16 on each axis. The Move routine scales it by the cosine and
            ' sine of the slot's angle.
            ch_Teki1_1_Val36_1_2_1_dx(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_2_1_dy(Kazu0, Kazu1) = 16

            ' Active is set after the position and speed, and it stays 1 until Move retires the
            ' slot.
            ch_Teki1_1_Val36_1_2_1_active(Kazu0, Kazu1) = 1
        End If

    End Sub


    ''' <summary>
    ''' Same schedule as SetTeki1_1Val36_1_1_4: bullet count/2 launches on each even count from 0 to
    ''' 72, then the counter wraps.
    ''' </summary>
    Sub SetTeki1_1Val36_1_2_1(ByVal Kazu0 As Integer)

        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 0 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 0)

        End If

        ' This counter is separate from ch_Teki1_1_Val36_1_1_4_cnt, so this pattern and that one
        ' run independently even for the same Kazu0.
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 2 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 1)

        End If

        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 4 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 2)

        End If

        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 6 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 3)

        End If

        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 8 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 4)

        End If

        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 10 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 5)

        End If

        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 12 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 6)

        End If

        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 14 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 7)

        End If

        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 16 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 8)

        End If

        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 18 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 9)

        End If

        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 20 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 10)

        End If

        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 22 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 11)

        End If

        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 24 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 12)

        End If

        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 26 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 13)

        End If

        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 28 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 14)

        End If

        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 30 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 15)

        End If

        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 32 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 16)

        End If

        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 34 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 17)

        End If

        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 36 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 18)

        End If

        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 38 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 19)

        End If


        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 40 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 20)

        End If

        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 42 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 21)

        End If

        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 44 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 22)

        End If

        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 46 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 23)

        End If


        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 48 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 24)

        End If

        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 50 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 25)

        End If

        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 52 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 26)

        End If

        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 54 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 27)

        End If


        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 56 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 28)

        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 58 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 29)

        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 60 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 30)

        End If
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 62 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 31)

        End If


        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 64 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 32)

        End If

        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 66 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 33)

        End If

        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 68 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 34)

        End If


        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 70 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 35)

        End If


        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 72 Then
            Call PutTeki1_1Val36_1_2_1(Kazu0, 36)

        End If


        ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) + 1
        If ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) > 72 Then
            ch_Teki1_1_Val36_1_2_1_cnt(Kazu0) = 0
        End If



    End Sub

    ''' <summary>
    ''' Same loop, cull and overlap test as MoveTeki1_1Val36_1_1_4, but the angle is 180 degrees
    ''' plus 10*j and both axes subtract. The net effect is x += dx·cos(10j) and y += dy·sin(10j).
    ''' Slot 0 heads right, slot 9 down, slot 18 left and slot 27 up, which is the reverse sweep of
    ''' the other pattern's branch for m_Back_No 2 to 5.
    ''' </summary>
    Sub MoveTeki1_1Val36_1_2_1()
        Dim i As Integer
        Dim j As Integer


        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To 36

                If ch_Teki1_1_Val36_1_2_1_active(i, j) = 1 Then

                    ' For m_Back_No 0 the bare cosine and sine are rounded to -1, 0 or 1. For j=3
                    ' (210 degrees), CInt(-0.866)=-1, so x grows by 16. CInt(-0.5)=0, so y stays
                    ' put.
                    If m_Back_No = 0 Then
                        ch_Teki1_1_Val36_1_2_1_x(i, j) = ch_Teki1_1_Val36_1_2_1_x(i, j) - ch_Teki1_1_Val36_1_2_1_dx(i, j) * CInt(Math.Cos(Math.PI + 10 * j * Math.PI / 180))
                        ch_Teki1_1_Val36_1_2_1_y(i, j) = ch_Teki1_1_Val36_1_2_1_y(i, j) - ch_Teki1_1_Val36_1_2_1_dy(i, j) * CInt(Math.Sin(Math.PI + 10 * j * Math.PI / 180))
                    End If

                    ' For m_Back_No 1 to 5 the product is rounded. For j=3, 16 × -0.866 = -13.86
                    ' rounds to -14, so x grows by 14, and 16 × -0.5 = -8, so y grows by 8. Any
                    ' other m_Back_No leaves the bullet still.
                    If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 5 Then
                        ch_Teki1_1_Val36_1_2_1_x(i, j) = ch_Teki1_1_Val36_1_2_1_x(i, j) - CInt(ch_Teki1_1_Val36_1_2_1_dx(i, j) * Math.Cos(Math.PI + 10 * j * Math.PI / 180))
                        ch_Teki1_1_Val36_1_2_1_y(i, j) = ch_Teki1_1_Val36_1_2_1_y(i, j) - CInt(ch_Teki1_1_Val36_1_2_1_dy(i, j) * Math.Sin(Math.PI + 10 * j * Math.PI / 180))
                    End If




                End If

                '画面外では消すよう

                If ch_Teki1_1_Val36_1_2_1_x(i, j) <= -30 Or ch_Teki1_1_Val36_1_2_1_x(i, j) >= B270 + 30 Or ch_Teki1_1_Val36_1_2_1_y(i, j) <= -30 Or ch_Teki1_1_Val36_1_2_1_y(i, j) >= B480 + 30 Then '自機やられた時点でもダメ

                    ' Parking the slot clears active, so PutTeki1_1Val36_1_2_1's active = 0 test
                    ' passes again the next time the counter reaches this slot.
                    ch_Teki1_1_Val36_1_2_1_x(i, j) = -2550
                    ch_Teki1_1_Val36_1_2_1_y(i, j) = -3550

                    ch_Teki1_1_Val36_1_2_1_dx(i, j) = 0
                    ch_Teki1_1_Val36_1_2_1_dy(i, j) = 0

                    ch_Teki1_1_Val36_1_2_1_active(i, j) = 0
                End If




                '(x,x,B)
                If ch_Teki1_1_Val36_1_2_1_x(i, j) > 0 Then
                    ' This uses the same 10-to-30-unit box as the other pattern. Slots parked at
                    ' -2550 fail the x > 0 test just above.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If (10 <= ch_Teki1_1_Val36_1_2_1_x(i, j) - ch_Jiki1_1_Px) And (ch_Teki1_1_Val36_1_2_1_x(i, j) - ch_Jiki1_1_Px <= 30) Then
                            If (10 <= ch_Teki1_1_Val36_1_2_1_y(i, j) - ch_Jiki1_1_Py) And (ch_Teki1_1_Val36_1_2_1_y(i, j) - ch_Jiki1_1_Py <= 30) Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If

            Next
        Next

    End Sub

    '////////////////////////////2///// SetTeki1_1Val1_3_2_2_1 Start ////////////////////////////


    '////////////////////////////2_1_1_2_1 SetTeki1_1Val1_3_2_2_1 End ////////////////////////////


    Sub PutTeki1_1Val36_1_2_2(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        ' The offset (60, 30) and speed 16 match PutTeki1_1Val36_1_2_1, but every write goes to
        ' the _1_2_2 arrays. Slots here are therefore freed and reused separately from that
        ' pattern's slots.
        If ch_Teki1_1_Val36_1_2_2_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_Val36_1_2_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 + 50
            ch_Teki1_1_Val36_1_2_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 + 20

            ch_Teki1_1_Val36_1_2_2_dx(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_2_2_dy(Kazu0, Kazu1) = 16

            ch_Teki1_1_Val36_1_2_2_active(Kazu0, Kazu1) = 1
        End If

    End Sub


    ''' <summary>
    ''' Same 73-call schedule as the other two patterns, and it uses its own per-enemy counter.
    ''' </summary>
    Sub SetTeki1_1Val36_1_2_2(ByVal Kazu0 As Integer)

        ' All 37 slots are free on the first cycle, so counts 0, 2, …, 72 fill slots 0 through 36
        ' in order.
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 0 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 0)

        End If

        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 2 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 1)

        End If

        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 4 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 2)

        End If

        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 6 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 3)

        End If

        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 8 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 4)

        End If

        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 10 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 5)

        End If

        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 12 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 6)

        End If

        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 14 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 7)

        End If

        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 16 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 8)

        End If

        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 18 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 9)

        End If

        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 20 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 10)

        End If

        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 22 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 11)

        End If

        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 24 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 12)

        End If

        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 26 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 13)

        End If

        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 28 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 14)

        End If

        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 30 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 15)

        End If

        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 32 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 16)

        End If

        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 34 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 17)

        End If

        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 36 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 18)

        End If

        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 38 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 19)

        End If


        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 40 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 20)

        End If

        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 42 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 21)

        End If

        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 44 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 22)

        End If

        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 46 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 23)

        End If


        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 48 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 24)

        End If

        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 50 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 25)

        End If

        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 52 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 26)

        End If

        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 54 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 27)

        End If


        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 56 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 28)

        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 58 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 29)

        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 60 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 30)

        End If
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 62 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 31)

        End If


        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 64 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 32)

        End If

        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 66 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 33)

        End If

        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 68 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 34)

        End If


        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 70 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 35)

        End If


        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 72 Then
            Call PutTeki1_1Val36_1_2_2(Kazu0, 36)

        End If

        ' Count 72 fires slot 36, the step takes the counter to 73, and the wrap sets it back to
        ' 0. The next call then refills slot 0 if it is free, which makes the cycle 73 calls long.
        ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) + 1
        If ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) > 72 Then
            ch_Teki1_1_Val36_1_2_2_cnt(Kazu0) = 0
        End If


    End Sub


End Class
