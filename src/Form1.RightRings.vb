' Fires and moves rings of 37 enemy bullets, one slot every 10 degrees, for several patterns. Each
' pattern keeps its own arrays indexed by enemy i and slot j, and all patterns share the enemy
' positions, the player fields and m_Back_No. A Put method starts one slot from its enemy's
' current position, but only if that slot is inactive. A Set method decides when to call Put: over
' a counter, or all at once. The matching Move method then steps each active slot, parks slots
' that leave the bounds, and sets ch_Jiki1_1_BonBon when a bullet sits in the player's hit box.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "定義"

#Region "フィールド"
#End Region

#End Region

#Region "メソッド"

#Region "Sub"
    ''' <summary>
    ''' Advances the 1_2_2 ring once per call. The direction is 10·j degrees plus a base angle that
    ''' m_Back_No selects. The slot steps by minus (dx·cos, dy·sin), so the base angle turns the
    ''' whole ring. Range culling and hit testing run for every slot, active or not.
    ''' </summary>
    Sub MoveTeki1_1Val36_1_2_2()
        ' Slots j run from 0 to 36, which is 37 slots. At 10 degrees each, slot 36 sits at 360
        ' degrees and so has the same heading as slot 0.
        Const Kazu1_MAX As Integer = 36

        Dim i As Integer
        Dim j As Integer
        ' ch_Teki1_1_MAX is an inclusive upper bound, so it must match the first dimension of
        ' every ch_Teki1_1_Val36 array used here.
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To Kazu1_MAX
                If ch_Teki1_1_Val36_1_2_2_active(i, j) = 1 Then
                    ' キャラを動かす
                    ' Active が 0 でない場合のみ、キャラが動く

                    ' キャラを動かす
                    If m_Back_No = 0 Then
                        ' In this branch CInt rounds cos and sin before they are multiplied, so
                        ' each step is dx or dy times -1, 0 or 1. For j=0 the angle is π: cos
                        ' rounds to -1, so x grows by dx, and sin rounds to 0, so y stays put. For
                        ' j=4 the angle is 220°: cos is -0.766 and sin is -0.643, both round to
                        ' -1, so x and y both grow.
                        ch_Teki1_1_Val36_1_2_2_x(i, j) = ch_Teki1_1_Val36_1_2_2_x(i, j) - ch_Teki1_1_Val36_1_2_2_dx(i, j) * CInt(Math.Cos(2 * Math.PI / 2 + 10 * j * Math.PI / 180))
                        ch_Teki1_1_Val36_1_2_2_y(i, j) = ch_Teki1_1_Val36_1_2_2_y(i, j) - ch_Teki1_1_Val36_1_2_2_dy(i, j) * CInt(Math.Sin(2 * Math.PI / 2 + 10 * j * Math.PI / 180))
                    End If
                    ' These branches round the product, not the factor, so the steps follow the
                    ' true angle. With base 3π/2 and j=0, cos is near 0, so x is unchanged, and
                    ' sin is -1, so y grows by dy.
                    If m_Back_No = 1 Or m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Then
                        ch_Teki1_1_Val36_1_2_2_x(i, j) = ch_Teki1_1_Val36_1_2_2_x(i, j) - CInt(ch_Teki1_1_Val36_1_2_2_dx(i, j) * Math.Cos(3 * Math.PI / 2 + 10 * j * Math.PI / 180))
                        ch_Teki1_1_Val36_1_2_2_y(i, j) = ch_Teki1_1_Val36_1_2_2_y(i, j) - CInt(ch_Teki1_1_Val36_1_2_2_dy(i, j) * Math.Sin(3 * Math.PI / 2 + 10 * j * Math.PI / 180))
                    End If
                    If m_Back_No = 5 Then
                        ' 5π/3 is 300°. For j=0, cos is 0.5 and sin is -0.866, so x falls by about
                        ' half of dx and y grows by about 0.87 of dy after rounding.
                        ch_Teki1_1_Val36_1_2_2_x(i, j) = ch_Teki1_1_Val36_1_2_2_x(i, j) - CInt(ch_Teki1_1_Val36_1_2_2_dx(i, j) * Math.Cos(5 * Math.PI / 3 + 10 * j * Math.PI / 180))
                        ch_Teki1_1_Val36_1_2_2_y(i, j) = ch_Teki1_1_Val36_1_2_2_y(i, j) - CInt(ch_Teki1_1_Val36_1_2_2_dy(i, j) * Math.Sin(5 * Math.PI / 3 + 10 * j * Math.PI / 180))
                    End If
                End If
                ' A slot that goes 30 or more past either edge is parked at (-2550, -3550) with
                ' zero speed, and active is cleared so its Put can use it again. The parked x is
                ' negative, so the x > 0 test below skips its hit check. The parked point keeps
                ' meeting this condition, so later calls just rewrite the same values.
                If ch_Teki1_1_Val36_1_2_2_x(i, j) <= -30 Or ch_Teki1_1_Val36_1_2_2_x(i, j) >= B270 + 30 Or ch_Teki1_1_Val36_1_2_2_y(i, j) <= -30 Or ch_Teki1_1_Val36_1_2_2_y(i, j) >= B480 + 30 Then
                    ch_Teki1_1_Val36_1_2_2_x(i, j) = -2550
                    ch_Teki1_1_Val36_1_2_2_y(i, j) = -3550
                    ch_Teki1_1_Val36_1_2_2_dx(i, j) = 0
                    ch_Teki1_1_Val36_1_2_2_dy(i, j) = 0
                    ch_Teki1_1_Val36_1_2_2_active(i, j) = 0
                End If
                ' キャラとの衝突チェック
                ' キャラ画面内に存在するときのみ当たり判定を行う
                If ch_Teki1_1_Val36_1_2_2_x(i, j) > 0 Then
                    ' 自機を倒している時は判定しない
                    ' 自機が動いてないときは判定しない（パターン１）
                    ' 自機がうごいているときは判定する（パターン２）
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' 自機に触れたらボッとする
                        If 10 <= ch_Teki1_1_Val36_1_2_2_x(i, j) - ch_Jiki1_1_Px And ch_Teki1_1_Val36_1_2_2_x(i, j) - ch_Jiki1_1_Px <= 30 Then
                            ' A hit needs the bullet to be 10 to 30 units right of the player and
                            ' 10 to 30 units below on y. For example, with the player at (100,
                            ' 200), a bullet at (125, 215) gives offsets 25 and 15 and counts as a
                            ' hit. A bullet at (105, 215) does not.
                            If 10 <= ch_Teki1_1_Val36_1_2_2_y(i, j) - ch_Jiki1_1_Py And ch_Teki1_1_Val36_1_2_2_y(i, j) - ch_Jiki1_1_Py <= 30 Then
                                ' Once BonBon is 1, later bullets are tested only while
                                ' ch_Jiki1_1_Active is 1, and setting it again changes nothing
                                ' here.
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Places slot Kazu1 of enemy Kazu0 at 60 right of and 30 below the enemy's position, with
    ''' speed 16 on both axes. If the slot is still active, the call does nothing, so that scheduled
    ''' shot is skipped for the current cycle.
    ''' </summary>
    Sub PutTeki1_1Val36_1_2_3(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_Val36_1_2_3_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_Val36_1_2_3_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 + 50
            ch_Teki1_1_Val36_1_2_3_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 + 20
            ch_Teki1_1_Val36_1_2_3_dx(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_2_3_dy(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_2_3_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Kazu0 picks both the counter and the enemy whose position Put reads. Slots placed at
    ''' different counts therefore start from wherever that enemy is at each call.
    ''' </summary>
    Sub SetTeki1_1Val36_1_2_3(ByVal Kazu0 As Integer)
        ' The counter is raised after the checks. Slot k goes out when the count is 2k; for
        ' example, count 10 places slot 5. So one bullet leaves every two calls.
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 0 Then PutTeki1_1Val36_1_2_3(Kazu0, 0)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 2 Then PutTeki1_1Val36_1_2_3(Kazu0, 1)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 4 Then PutTeki1_1Val36_1_2_3(Kazu0, 2)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 6 Then PutTeki1_1Val36_1_2_3(Kazu0, 3)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 8 Then PutTeki1_1Val36_1_2_3(Kazu0, 4)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 10 Then PutTeki1_1Val36_1_2_3(Kazu0, 5)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 12 Then PutTeki1_1Val36_1_2_3(Kazu0, 6)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 14 Then PutTeki1_1Val36_1_2_3(Kazu0, 7)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 16 Then PutTeki1_1Val36_1_2_3(Kazu0, 8)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 18 Then PutTeki1_1Val36_1_2_3(Kazu0, 9)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 20 Then PutTeki1_1Val36_1_2_3(Kazu0, 10)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 22 Then PutTeki1_1Val36_1_2_3(Kazu0, 11)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 24 Then PutTeki1_1Val36_1_2_3(Kazu0, 12)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 26 Then PutTeki1_1Val36_1_2_3(Kazu0, 13)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 28 Then PutTeki1_1Val36_1_2_3(Kazu0, 14)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 30 Then PutTeki1_1Val36_1_2_3(Kazu0, 15)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 32 Then PutTeki1_1Val36_1_2_3(Kazu0, 16)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 34 Then PutTeki1_1Val36_1_2_3(Kazu0, 17)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 36 Then PutTeki1_1Val36_1_2_3(Kazu0, 18)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 38 Then PutTeki1_1Val36_1_2_3(Kazu0, 19)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 40 Then PutTeki1_1Val36_1_2_3(Kazu0, 20)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 42 Then PutTeki1_1Val36_1_2_3(Kazu0, 21)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 44 Then PutTeki1_1Val36_1_2_3(Kazu0, 22)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 46 Then PutTeki1_1Val36_1_2_3(Kazu0, 23)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 48 Then PutTeki1_1Val36_1_2_3(Kazu0, 24)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 50 Then PutTeki1_1Val36_1_2_3(Kazu0, 25)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 52 Then PutTeki1_1Val36_1_2_3(Kazu0, 26)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 54 Then PutTeki1_1Val36_1_2_3(Kazu0, 27)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 56 Then PutTeki1_1Val36_1_2_3(Kazu0, 28)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 58 Then PutTeki1_1Val36_1_2_3(Kazu0, 29)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 60 Then PutTeki1_1Val36_1_2_3(Kazu0, 30)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 62 Then PutTeki1_1Val36_1_2_3(Kazu0, 31)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 64 Then PutTeki1_1Val36_1_2_3(Kazu0, 32)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 66 Then PutTeki1_1Val36_1_2_3(Kazu0, 33)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 68 Then PutTeki1_1Val36_1_2_3(Kazu0, 34)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 70 Then PutTeki1_1Val36_1_2_3(Kazu0, 35)
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 72 Then PutTeki1_1Val36_1_2_3(Kazu0, 36)
        ' At 72, slot 36 is placed first and then the counter returns to 0, so each cycle lasts 73
        ' calls.
        ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) + 1
        If ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) > 72 Then ch_Teki1_1_Val36_1_2_3_cnt(Kazu0) = 0
    End Sub

    ''' <summary>
    ''' Same structure as the 1_2_2 mover, but the branches map differently. When m_Back_No is 0, or
    ''' any value outside 1 to 5, no branch runs and active slots stay where they are.
    ''' </summary>
    Sub MoveTeki1_1Val36_1_2_3()
        Const Kazu1_MAX As Integer = 36

        Dim i As Integer
        Dim j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To Kazu1_MAX
                If ch_Teki1_1_Val36_1_2_3_active(i, j) = 1 Then
                    ' キャラを動かす
                    ' Active が 0 でない場合のみ、キャラが動く

                    ' キャラを動かす
                    If m_Back_No = 1 Then
                        ' Rounds cos and sin first, as in the 1_2_2 base-π branch. With the speed
                        ' of 16 from Put, slot 0 moves x up by 16 per call and leaves y unchanged.
                        ch_Teki1_1_Val36_1_2_3_x(i, j) = ch_Teki1_1_Val36_1_2_3_x(i, j) - ch_Teki1_1_Val36_1_2_3_dx(i, j) * CInt(Math.Cos(2 * Math.PI / 2 + 10 * j * Math.PI / 180))
                        ch_Teki1_1_Val36_1_2_3_y(i, j) = ch_Teki1_1_Val36_1_2_3_y(i, j) - ch_Teki1_1_Val36_1_2_3_dy(i, j) * CInt(Math.Sin(2 * Math.PI / 2 + 10 * j * Math.PI / 180))
                    End If
                    If m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Then
                        ' 4π/2 is a full turn, so the heading is just 10·j degrees. Slot 0 moves x
                        ' down by 16, and slot 9, at 90°, moves y down by 16.
                        ch_Teki1_1_Val36_1_2_3_x(i, j) = ch_Teki1_1_Val36_1_2_3_x(i, j) - CInt(ch_Teki1_1_Val36_1_2_3_dx(i, j) * Math.Cos(4 * Math.PI / 2 + 10 * j * Math.PI / 180))
                        ch_Teki1_1_Val36_1_2_3_y(i, j) = ch_Teki1_1_Val36_1_2_3_y(i, j) - CInt(ch_Teki1_1_Val36_1_2_3_dy(i, j) * Math.Sin(4 * Math.PI / 2 + 10 * j * Math.PI / 180))
                    End If
                    If m_Back_No = 5 Then
                        ' 7π/3 acts as a 60° base. For j=0, 16·0.5 gives 8 and 16·0.866 gives
                        ' 13.86, which rounds to 14. So x falls by 8 and y falls by 14 each call.
                        ch_Teki1_1_Val36_1_2_3_x(i, j) = ch_Teki1_1_Val36_1_2_3_x(i, j) - CInt(ch_Teki1_1_Val36_1_2_3_dx(i, j) * Math.Cos(7 * Math.PI / 3 + 10 * j * Math.PI / 180))
                        ch_Teki1_1_Val36_1_2_3_y(i, j) = ch_Teki1_1_Val36_1_2_3_y(i, j) - CInt(ch_Teki1_1_Val36_1_2_3_dy(i, j) * Math.Sin(7 * Math.PI / 3 + 10 * j * Math.PI / 180))
                    End If
                End If
                ' Same culling as in the 1_2_2 mover: park out of range, stop, and free the slot
                ' for Put.
                If ch_Teki1_1_Val36_1_2_3_x(i, j) <= -30 Or ch_Teki1_1_Val36_1_2_3_x(i, j) >= B270 + 30 Or ch_Teki1_1_Val36_1_2_3_y(i, j) <= -30 Or ch_Teki1_1_Val36_1_2_3_y(i, j) >= B480 + 30 Then
                    ch_Teki1_1_Val36_1_2_3_x(i, j) = -2550
                    ch_Teki1_1_Val36_1_2_3_y(i, j) = -3550
                    ch_Teki1_1_Val36_1_2_3_dx(i, j) = 0
                    ch_Teki1_1_Val36_1_2_3_dy(i, j) = 0
                    ch_Teki1_1_Val36_1_2_3_active(i, j) = 0
                End If
                ' キャラとの衝突チェック
                ' キャラ画面内に存在するときのみ当たり判定を行う
                If ch_Teki1_1_Val36_1_2_3_x(i, j) > 0 Then
                    ' 自機を倒している時は判定しない
                    ' 自機が動いてないときは判定しない（パターン１）
                    ' 自機がうごいているときは判定する（パターン２）
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' 自機に触れたらボッとする
                        If 10 <= ch_Teki1_1_Val36_1_2_3_x(i, j) - ch_Jiki1_1_Px And ch_Teki1_1_Val36_1_2_3_x(i, j) - ch_Jiki1_1_Px <= 30 Then
                            If 10 <= ch_Teki1_1_Val36_1_2_3_y(i, j) - ch_Jiki1_1_Py And ch_Teki1_1_Val36_1_2_3_y(i, j) - ch_Jiki1_1_Py <= 30 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Identical placement to the 1_2_3 Put, but on the separate 1_2_4 arrays, so the two rings
    ''' never block each other's slots.
    ''' </summary>
    Sub PutTeki1_1Val36_1_2_4(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_Val36_1_2_4_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_Val36_1_2_4_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 + 50
            ch_Teki1_1_Val36_1_2_4_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 + 20
            ch_Teki1_1_Val36_1_2_4_dx(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_2_4_dy(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_2_4_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' This follows the same timing as SetTeki1_1Val36_1_2_3: one slot every two calls and 73 calls
    ''' per cycle.
    ''' </summary>
    Sub SetTeki1_1Val36_1_2_4(ByVal Kazu0 As Integer)
        ' The counter is compared with distinct even values, so at most one slot is placed per
        ' call. Odd counts place nothing.
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 0 Then PutTeki1_1Val36_1_2_4(Kazu0, 0)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 2 Then PutTeki1_1Val36_1_2_4(Kazu0, 1)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 4 Then PutTeki1_1Val36_1_2_4(Kazu0, 2)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 6 Then PutTeki1_1Val36_1_2_4(Kazu0, 3)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 8 Then PutTeki1_1Val36_1_2_4(Kazu0, 4)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 10 Then PutTeki1_1Val36_1_2_4(Kazu0, 5)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 12 Then PutTeki1_1Val36_1_2_4(Kazu0, 6)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 14 Then PutTeki1_1Val36_1_2_4(Kazu0, 7)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 16 Then PutTeki1_1Val36_1_2_4(Kazu0, 8)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 18 Then PutTeki1_1Val36_1_2_4(Kazu0, 9)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 20 Then PutTeki1_1Val36_1_2_4(Kazu0, 10)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 22 Then PutTeki1_1Val36_1_2_4(Kazu0, 11)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 24 Then PutTeki1_1Val36_1_2_4(Kazu0, 12)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 26 Then PutTeki1_1Val36_1_2_4(Kazu0, 13)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 28 Then PutTeki1_1Val36_1_2_4(Kazu0, 14)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 30 Then PutTeki1_1Val36_1_2_4(Kazu0, 15)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 32 Then PutTeki1_1Val36_1_2_4(Kazu0, 16)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 34 Then PutTeki1_1Val36_1_2_4(Kazu0, 17)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 36 Then PutTeki1_1Val36_1_2_4(Kazu0, 18)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 38 Then PutTeki1_1Val36_1_2_4(Kazu0, 19)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 40 Then PutTeki1_1Val36_1_2_4(Kazu0, 20)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 42 Then PutTeki1_1Val36_1_2_4(Kazu0, 21)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 44 Then PutTeki1_1Val36_1_2_4(Kazu0, 22)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 46 Then PutTeki1_1Val36_1_2_4(Kazu0, 23)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 48 Then PutTeki1_1Val36_1_2_4(Kazu0, 24)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 50 Then PutTeki1_1Val36_1_2_4(Kazu0, 25)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 52 Then PutTeki1_1Val36_1_2_4(Kazu0, 26)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 54 Then PutTeki1_1Val36_1_2_4(Kazu0, 27)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 56 Then PutTeki1_1Val36_1_2_4(Kazu0, 28)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 58 Then PutTeki1_1Val36_1_2_4(Kazu0, 29)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 60 Then PutTeki1_1Val36_1_2_4(Kazu0, 30)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 62 Then PutTeki1_1Val36_1_2_4(Kazu0, 31)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 64 Then PutTeki1_1Val36_1_2_4(Kazu0, 32)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 66 Then PutTeki1_1Val36_1_2_4(Kazu0, 33)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 68 Then PutTeki1_1Val36_1_2_4(Kazu0, 34)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 70 Then PutTeki1_1Val36_1_2_4(Kazu0, 35)
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 72 Then PutTeki1_1Val36_1_2_4(Kazu0, 36)
        ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) + 1
        ' The counter wraps to 0 only after it passes 72, which gives 73 calls per cycle.
        If ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) > 72 Then ch_Teki1_1_Val36_1_2_4_cnt(Kazu0) = 0
    End Sub

    ''' <summary>
    ''' Steps the 1_2_4 ring. Here m_Back_No 5 shares the rounded-product branch with 2 to 4, and a
    ''' value of 0 leaves active slots unmoved.
    ''' </summary>
    Sub MoveTeki1_1Val36_1_2_4()
        Const Kazu1_MAX As Integer = 36

        Dim i As Integer
        Dim j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To Kazu1_MAX
                If ch_Teki1_1_Val36_1_2_4_active(i, j) = 1 Then
                    ' キャラを動かす
                    ' Active が 0 でない場合のみ、キャラが動く

                    ' キャラを動かす
                    If m_Back_No = 1 Then
                        ' Rounds before multiplying, so with speed 16 slot 0 moves x up by 16 and
                        ' slot 9 moves y up by 16.
                        ch_Teki1_1_Val36_1_2_4_x(i, j) = ch_Teki1_1_Val36_1_2_4_x(i, j) - ch_Teki1_1_Val36_1_2_4_dx(i, j) * CInt(Math.Cos(2 * Math.PI / 2 + 10 * j * Math.PI / 180))
                        ch_Teki1_1_Val36_1_2_4_y(i, j) = ch_Teki1_1_Val36_1_2_4_y(i, j) - ch_Teki1_1_Val36_1_2_4_dy(i, j) * CInt(Math.Sin(2 * Math.PI / 2 + 10 * j * Math.PI / 180))
                    End If
                    If m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Or m_Back_No = 5 Then
                        ' 5π/2 acts as a 90° base, so the heading is 90 + 10·j degrees. For j=0,
                        ' cos is near 0 and sin is 1, so y falls by 16. For j=18, at 270°, y grows
                        ' by 16.
                        ch_Teki1_1_Val36_1_2_4_x(i, j) = ch_Teki1_1_Val36_1_2_4_x(i, j) - CInt(ch_Teki1_1_Val36_1_2_4_dx(i, j) * Math.Cos(5 * Math.PI / 2 + 10 * j * Math.PI / 180))
                        ch_Teki1_1_Val36_1_2_4_y(i, j) = ch_Teki1_1_Val36_1_2_4_y(i, j) - CInt(ch_Teki1_1_Val36_1_2_4_dy(i, j) * Math.Sin(5 * Math.PI / 2 + 10 * j * Math.PI / 180))
                    End If
                End If
                ' Same out-of-range parking as the other movers. A freed slot can be placed again
                ' by PutTeki1_1Val36_1_2_4.
                If ch_Teki1_1_Val36_1_2_4_x(i, j) <= -30 Or ch_Teki1_1_Val36_1_2_4_x(i, j) >= B270 + 30 Or ch_Teki1_1_Val36_1_2_4_y(i, j) <= -30 Or ch_Teki1_1_Val36_1_2_4_y(i, j) >= B480 + 30 Then
                    ch_Teki1_1_Val36_1_2_4_x(i, j) = -2550
                    ch_Teki1_1_Val36_1_2_4_y(i, j) = -3550
                    ch_Teki1_1_Val36_1_2_4_dx(i, j) = 0
                    ch_Teki1_1_Val36_1_2_4_dy(i, j) = 0
                    ch_Teki1_1_Val36_1_2_4_active(i, j) = 0
                End If
                ' キャラとの衝突チェック
                ' キャラ画面内に存在するときのみ当たり判定を行う
                If ch_Teki1_1_Val36_1_2_4_x(i, j) > 0 Then
                    ' 自機を倒している時は判定しない
                    ' 自機が動いてないときは判定しない（パターン１）
                    ' 自機がうごいているときは判定する（パターン２）
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' 自機に触れたらボッとする
                        If 10 <= ch_Teki1_1_Val36_1_2_4_x(i, j) - ch_Jiki1_1_Px And ch_Teki1_1_Val36_1_2_4_x(i, j) - ch_Jiki1_1_Px <= 30 Then
                            If 10 <= ch_Teki1_1_Val36_1_2_4_y(i, j) - ch_Jiki1_1_Py And ch_Teki1_1_Val36_1_2_4_y(i, j) - ch_Jiki1_1_Py <= 30 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Starts this pattern closer to the enemy than the other Put methods, at 10 right and 10
    ''' below, with speed 10 on both axes. It skips any slot that is still active.
    ''' </summary>
    Sub PutTeki1_1Val36e_1_1(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_Val36e_1_1_active(Kazu0, Kazu1) = 0 Then
            ch_Teki1_1_Val36e_1_1_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10
            ch_Teki1_1_Val36e_1_1_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10
            ch_Teki1_1_Val36e_1_1_dx(Kazu0, Kazu1) = 10
            ch_Teki1_1_Val36e_1_1_dy(Kazu0, Kazu1) = 10
            ch_Teki1_1_Val36e_1_1_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Tries every slot from 0 to 36 in one call, so a full ring leaves at once instead of one slot
    ''' every two calls. Slots still in flight are skipped one by one, so a repeat call can leave
    ''' only a partial ring.
    ''' </summary>
    Sub SetTeki1_1Val36e_1_1(ByVal Kazu0 As Integer)
        Dim Kazu1 As Integer

        ' Loop 文
        For Kazu1 = 0 To 36
            PutTeki1_1Val36e_1_1(Kazu0, Kazu1)
        Next Kazu1
    End Sub

#End Region

#End Region

End Class
