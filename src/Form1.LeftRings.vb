' Drives rings of balls fired by enemies. For each enemy index, a Set routine launches the 37
' balls of a ring one at a time through its Put routine. A Move routine then steps every active
' ball of every enemy, parks balls that leave the play area, and sets ch_Jiki1_1_BonBon when a
' ball reaches the player's ship. The _1_1_2, _1_1_3 and _1_1_4 groups each keep their own x, y,
' dx, dy, active and counter arrays, indexed by enemy (0 to ch_Teki1_1_MAX) and ball (0 to 36).
' Put and Move share the active flag: a slot is reused only after Move has set it back to 0.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'B270は各面の幅

    'こっちは自機関連

    '-------------------------------------
    '敵キャラの数(敵の数):ch_Teki1_1_MAX
    '-------------------------------------

    '-----------------------------------------------------------
    'ボール(A-B)の発射数(36でマルが一個)36*1
    'A:敵の数+5 B:ボールの数
    'ch_Teki1_1_Val36_1_1_2:A1-B1-C1(プログラム上の名前で見分ける)
    '-----------------------------------------------------------
    '-----------------------------------------------------------
    '-----------------------------------------------------------


    '敵キャラを指定の場所へ移動させる
    Public Sub PutTeki1_1Val36_1_1_2(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        '停止中のボールがあったらボールの発射
        If ch_Teki1_1_Val36_1_1_2_active(Kazu0, Kazu1) = 0 Then

            'ボールの場所（はじめは敵キャラの場所）
            ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 - 50
            ' The ball starts offset from the enemy: x = Px - 40 and y = Py + 30. An enemy at
            ' (100, 50) gives a ball at (60, 80).
            ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 + 20
            ' dx and dy are equal, so 16 is the step length per Move call. Move scales it by the
            ' cosine and sine of the ball's angle, then rounds.
            ch_Teki1_1_Val36_1_1_2_dx(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_1_2_dy(Kazu0, Kazu1) = 16
            ' Setting active to 1 makes later Put calls for this slot do nothing. If a ball from
            ' the previous lap is still in flight when its turn comes, it is not relaunched on
            ' this lap.
            ch_Teki1_1_Val36_1_1_2_active(Kazu0, Kazu1) = 1

        End If

    End Sub

    ''' <summary>
    ''' Call once per frame for each enemy. The counter is raised after the checks, so launches
    ''' happen at counts 0, 2 and so on up to 72. That gives balls 0 to 36 in order, one every two
    ''' calls, and the ring then starts over.
    ''' </summary>
    Public Sub SetTeki1_1Val36_1_1_2(ByVal Kazu0 As Integer)

        '敵キャラを指定の場所へ移動させる
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 0 Then PutTeki1_1Val36_1_1_2(Kazu0, 0)
        ' The counter holds one value per call, so at most one check matches. Odd counts launch
        ' nothing.
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 2 Then PutTeki1_1Val36_1_1_2(Kazu0, 1)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 4 Then PutTeki1_1Val36_1_1_2(Kazu0, 2)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 6 Then PutTeki1_1Val36_1_1_2(Kazu0, 3)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 8 Then PutTeki1_1Val36_1_1_2(Kazu0, 4)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 10 Then PutTeki1_1Val36_1_1_2(Kazu0, 5)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 12 Then PutTeki1_1Val36_1_1_2(Kazu0, 6)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 14 Then PutTeki1_1Val36_1_1_2(Kazu0, 7)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 16 Then PutTeki1_1Val36_1_1_2(Kazu0, 8)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 18 Then PutTeki1_1Val36_1_1_2(Kazu0, 9)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 20 Then PutTeki1_1Val36_1_1_2(Kazu0, 10)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 22 Then PutTeki1_1Val36_1_1_2(Kazu0, 11)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 24 Then PutTeki1_1Val36_1_1_2(Kazu0, 12)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 26 Then PutTeki1_1Val36_1_1_2(Kazu0, 13)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 28 Then PutTeki1_1Val36_1_1_2(Kazu0, 14)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 30 Then PutTeki1_1Val36_1_1_2(Kazu0, 15)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 32 Then PutTeki1_1Val36_1_1_2(Kazu0, 16)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 34 Then PutTeki1_1Val36_1_1_2(Kazu0, 17)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 36 Then PutTeki1_1Val36_1_1_2(Kazu0, 18)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 38 Then PutTeki1_1Val36_1_1_2(Kazu0, 19)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 40 Then PutTeki1_1Val36_1_1_2(Kazu0, 20)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 42 Then PutTeki1_1Val36_1_1_2(Kazu0, 21)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 44 Then PutTeki1_1Val36_1_1_2(Kazu0, 22)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 46 Then PutTeki1_1Val36_1_1_2(Kazu0, 23)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 48 Then PutTeki1_1Val36_1_1_2(Kazu0, 24)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 50 Then PutTeki1_1Val36_1_1_2(Kazu0, 25)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 52 Then PutTeki1_1Val36_1_1_2(Kazu0, 26)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 54 Then PutTeki1_1Val36_1_1_2(Kazu0, 27)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 56 Then PutTeki1_1Val36_1_1_2(Kazu0, 28)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 58 Then PutTeki1_1Val36_1_1_2(Kazu0, 29)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 60 Then PutTeki1_1Val36_1_1_2(Kazu0, 30)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 62 Then PutTeki1_1Val36_1_1_2(Kazu0, 31)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 64 Then PutTeki1_1Val36_1_1_2(Kazu0, 32)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 66 Then PutTeki1_1Val36_1_1_2(Kazu0, 33)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 68 Then PutTeki1_1Val36_1_1_2(Kazu0, 34)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 70 Then PutTeki1_1Val36_1_1_2(Kazu0, 35)
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 72 Then PutTeki1_1Val36_1_1_2(Kazu0, 36)
        ' The reset comes after the checks, so ball 36 is still launched on the call that reaches
        ' 72.
        '毎回１ずつ増えていく
        ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) + 1
        ' The counter runs 0 to 72 and then wraps. One lap is 73 calls: 37 calls that launch a
        ' ball and 36 odd-count calls that launch none.
        If ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) > 72 Then ch_Teki1_1_Val36_1_1_2_cnt(Kazu0) = 0

    End Sub

    ''' <summary>
    ''' Steps every ball of every enemy once per call. For each ball it moves it if active, parks it
    ''' if it has left the area, and tests it against the ship. These steps run in that order.
    ''' </summary>
    Public Sub MoveTeki1_1Val36_1_1_2()

        Dim Kazu0 As Integer
        Dim Kazu1 As Integer

        ' Both bounds are inclusive. The first array dimension must reach ch_Teki1_1_MAX and the
        ' second must reach 36.
        For Kazu0 = 0 To ch_Teki1_1_MAX
            For Kazu1 = 0 To 36

                ' Only active balls move. Inactive balls still go through the bounds and hit tests
                ' below.
                If ch_Teki1_1_Val36_1_1_2_active(Kazu0, Kazu1) = 1 Then

                    If m_Back_No = 1 Then
                        ' Ball Kazu1 heads at 10*Kazu1 degrees, so ball 36 (360°) repeats ball 0's
                        ' direction. In this case CInt rounds cos and sin before the multiply, so
                        ' each factor is -1, 0 or 1. For ball 5 (50°), cos 0.64 and sin 0.77 both
                        ' round to 1, so x drops by 16 and y rises by 16.
                        ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) = ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) - ch_Teki1_1_Val36_1_1_2_dx(Kazu0, Kazu1) * CInt(Math.Cos(10 * Kazu1 * Math.PI / 180))
                        ' x subtracts the cosine term while y adds the sine term. For ball 0 (0°),
                        ' x drops by 16 and y is unchanged.
                        ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) = ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) + ch_Teki1_1_Val36_1_1_2_dy(Kazu0, Kazu1) * CInt(Math.Sin(10 * Kazu1 * Math.PI / 180))
                    End If

                    If m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Then
                        ' Here CInt is applied after the multiply, giving finer steps, and the
                        ' ring is turned by 90°. For ball 0, cos 90° is about 0, so x stays put,
                        ' and sin 90° is 1, so y rises by 16.
                        ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) = ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) - CInt(ch_Teki1_1_Val36_1_1_2_dx(Kazu0, Kazu1) * Math.Cos(Math.PI / 2 + 10 * Kazu1 * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) = ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) + CInt(ch_Teki1_1_Val36_1_1_2_dy(Kazu0, Kazu1) * Math.Sin(Math.PI / 2 + 10 * Kazu1 * Math.PI / 180))
                    End If

                    If m_Back_No = 5 Then
                        ' The ring is turned by 120°. For ball 0, 16*cos 120° = -8, so x rises by
                        ' 8. 16*sin 120° ≈ 13.86 rounds to 14, so y rises by 14.
                        ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) = ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) - CInt(ch_Teki1_1_Val36_1_1_2_dx(Kazu0, Kazu1) * Math.Cos(Math.PI * 120 / 180 + 10 * Kazu1 * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) = ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) + CInt(ch_Teki1_1_Val36_1_1_2_dy(Kazu0, Kazu1) * Math.Sin(Math.PI * 120 / 180 + 10 * Kazu1 * Math.PI / 180))
                    End If

                End If

                ' The play area is 0 to B270 in x and 0 to B480 in y, with a 30-unit margin on
                ' each side. This test runs for every ball, active or not.
                If ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) <= -30 Or ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) >= B270 + 30 Or ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) <= -30 Or ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) >= B480 + 30 Then
                    ' Parked coordinates lie far outside the area, so a parked ball is re-parked
                    ' on each later call. Its negative x also keeps it out of the hit test.
                    ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) = -2550
                    ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) = -3550
                    ch_Teki1_1_Val36_1_1_2_dx(Kazu0, Kazu1) = 0
                    ch_Teki1_1_Val36_1_1_2_dy(Kazu0, Kazu1) = 0
                    ' Clearing active lets the next Put for this slot launch it again.
                    ch_Teki1_1_Val36_1_1_2_active(Kazu0, Kazu1) = 0
                End If

                '自機に当たったかどうか
                If ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) > 0 Then
                    ' This passes when the ship is active or when no hit has been recorded yet.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        ' A hit needs the ball 10 to 30 units right of the ship's Px. With the
                        ' ship at (100, 200), a ball at (115, 225) hits on both axes; a ball at
                        ' (105, 225) misses.
                        If 10 <= ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) - ch_Jiki1_1_Px And ch_Teki1_1_Val36_1_1_2_x(Kazu0, Kazu1) - ch_Jiki1_1_Px <= 30 Then
                            If 10 <= ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) - ch_Jiki1_1_Py And ch_Teki1_1_Val36_1_1_2_y(Kazu0, Kazu1) - ch_Jiki1_1_Py <= 30 Then
                                ' The ball is not deactivated on a hit, so it keeps flying. The
                                ' flag is only ever set to 1 here, never cleared.
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If

            Next
        Next


    End Sub


    '敵キャラを指定の場所へ移動させる
    Public Sub PutTeki1_1Val36_1_1_3(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        '停止中のボールがあったらボールの発射
        If ch_Teki1_1_Val36_1_1_3_active(Kazu0, Kazu1) = 0 Then

            'ボールの場所（はじめは敵キャラの場所）
            ch_Teki1_1_Val36_1_1_3_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 - 50
            ' Same start offset and speed as the _1_1_2 ring, but written to the _1_1_3 arrays.
            ch_Teki1_1_Val36_1_1_3_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 + 20
            ch_Teki1_1_Val36_1_1_3_dx(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_1_3_dy(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_1_3_active(Kazu0, Kazu1) = 1

        End If

    End Sub

    ''' <summary>
    ''' Same schedule as SetTeki1_1Val36_1_1_2: balls 0 to 36 launch at even counts 0 to 72. It uses
    ''' this ring's own per-enemy counter, so the two rings can be at different points in their
    ''' laps.
    ''' </summary>
    Public Sub SetTeki1_1Val36_1_1_3(ByVal Kazu0 As Integer)

        '敵キャラを指定の場所へ移動させる
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 0 Then PutTeki1_1Val36_1_1_3(Kazu0, 0)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 2 Then PutTeki1_1Val36_1_1_3(Kazu0, 1)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 4 Then PutTeki1_1Val36_1_1_3(Kazu0, 2)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 6 Then PutTeki1_1Val36_1_1_3(Kazu0, 3)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 8 Then PutTeki1_1Val36_1_1_3(Kazu0, 4)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 10 Then PutTeki1_1Val36_1_1_3(Kazu0, 5)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 12 Then PutTeki1_1Val36_1_1_3(Kazu0, 6)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 14 Then PutTeki1_1Val36_1_1_3(Kazu0, 7)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 16 Then PutTeki1_1Val36_1_1_3(Kazu0, 8)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 18 Then PutTeki1_1Val36_1_1_3(Kazu0, 9)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 20 Then PutTeki1_1Val36_1_1_3(Kazu0, 10)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 22 Then PutTeki1_1Val36_1_1_3(Kazu0, 11)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 24 Then PutTeki1_1Val36_1_1_3(Kazu0, 12)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 26 Then PutTeki1_1Val36_1_1_3(Kazu0, 13)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 28 Then PutTeki1_1Val36_1_1_3(Kazu0, 14)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 30 Then PutTeki1_1Val36_1_1_3(Kazu0, 15)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 32 Then PutTeki1_1Val36_1_1_3(Kazu0, 16)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 34 Then PutTeki1_1Val36_1_1_3(Kazu0, 17)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 36 Then PutTeki1_1Val36_1_1_3(Kazu0, 18)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 38 Then PutTeki1_1Val36_1_1_3(Kazu0, 19)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 40 Then PutTeki1_1Val36_1_1_3(Kazu0, 20)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 42 Then PutTeki1_1Val36_1_1_3(Kazu0, 21)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 44 Then PutTeki1_1Val36_1_1_3(Kazu0, 22)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 46 Then PutTeki1_1Val36_1_1_3(Kazu0, 23)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 48 Then PutTeki1_1Val36_1_1_3(Kazu0, 24)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 50 Then PutTeki1_1Val36_1_1_3(Kazu0, 25)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 52 Then PutTeki1_1Val36_1_1_3(Kazu0, 26)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 54 Then PutTeki1_1Val36_1_1_3(Kazu0, 27)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 56 Then PutTeki1_1Val36_1_1_3(Kazu0, 28)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 58 Then PutTeki1_1Val36_1_1_3(Kazu0, 29)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 60 Then PutTeki1_1Val36_1_1_3(Kazu0, 30)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 62 Then PutTeki1_1Val36_1_1_3(Kazu0, 31)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 64 Then PutTeki1_1Val36_1_1_3(Kazu0, 32)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 66 Then PutTeki1_1Val36_1_1_3(Kazu0, 33)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 68 Then PutTeki1_1Val36_1_1_3(Kazu0, 34)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 70 Then PutTeki1_1Val36_1_1_3(Kazu0, 35)
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 72 Then PutTeki1_1Val36_1_1_3(Kazu0, 36)
        '毎回１ずつ増えていく
        ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) + 1
        ' As in the _1_1_2 ring, the counter wraps after 72, so one lap is 73 calls.
        If ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) > 72 Then ch_Teki1_1_Val36_1_1_3_cnt(Kazu0) = 0

    End Sub

    ''' <summary>
    ''' Same flow as MoveTeki1_1Val36_1_1_2. Only the angle offsets differ: 180° when m_Back_No is
    ''' 2, 3 or 4, and 240° when it is 5. Any other m_Back_No value leaves balls in place while
    ''' still testing bounds and hits.
    ''' </summary>
    Public Sub MoveTeki1_1Val36_1_1_3()

        Dim Kazu0 As Integer
        Dim Kazu1 As Integer

        For Kazu0 = 0 To ch_Teki1_1_MAX
            For Kazu1 = 0 To 36

                If ch_Teki1_1_Val36_1_1_3_active(Kazu0, Kazu1) = 1 Then

                    If m_Back_No = 1 Then
                        ' When m_Back_No is 1 the formula matches the _1_1_2 ring exactly, so two
                        ' balls with the same enemy and index follow the same path.
                        ch_Teki1_1_Val36_1_1_3_x(Kazu0, Kazu1) = ch_Teki1_1_Val36_1_1_3_x(Kazu0, Kazu1) - ch_Teki1_1_Val36_1_1_3_dx(Kazu0, Kazu1) * CInt(Math.Cos(10 * Kazu1 * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_3_y(Kazu0, Kazu1) = ch_Teki1_1_Val36_1_1_3_y(Kazu0, Kazu1) + ch_Teki1_1_Val36_1_1_3_dy(Kazu0, Kazu1) * CInt(Math.Sin(10 * Kazu1 * Math.PI / 180))
                    End If

                    If m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 4 Then
                        ' The 180° offset sends ball 0 the other way: cos 180° = -1, so x rises by
                        ' 16, and y is unchanged.
                        ch_Teki1_1_Val36_1_1_3_x(Kazu0, Kazu1) = ch_Teki1_1_Val36_1_1_3_x(Kazu0, Kazu1) - CInt(ch_Teki1_1_Val36_1_1_3_dx(Kazu0, Kazu1) * Math.Cos(Math.PI + 10 * Kazu1 * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_3_y(Kazu0, Kazu1) = ch_Teki1_1_Val36_1_1_3_y(Kazu0, Kazu1) + CInt(ch_Teki1_1_Val36_1_1_3_dy(Kazu0, Kazu1) * Math.Sin(Math.PI + 10 * Kazu1 * Math.PI / 180))
                    End If

                    If m_Back_No = 5 Then
                        ' With the 240° offset, ball 0 gets 16*cos 240° = -8, so x rises by 8.
                        ' 16*sin 240° ≈ -13.86 rounds to -14, so y drops by 14.
                        ch_Teki1_1_Val36_1_1_3_x(Kazu0, Kazu1) = ch_Teki1_1_Val36_1_1_3_x(Kazu0, Kazu1) - CInt(ch_Teki1_1_Val36_1_1_3_dx(Kazu0, Kazu1) * Math.Cos(Math.PI * 240 / 180 + 10 * Kazu1 * Math.PI / 180))
                        ch_Teki1_1_Val36_1_1_3_y(Kazu0, Kazu1) = ch_Teki1_1_Val36_1_1_3_y(Kazu0, Kazu1) + CInt(ch_Teki1_1_Val36_1_1_3_dy(Kazu0, Kazu1) * Math.Sin(Math.PI * 240 / 180 + 10 * Kazu1 * Math.PI / 180))
                    End If

                End If

                ' Same area bounds and parking values as the _1_1_2 ring.
                If ch_Teki1_1_Val36_1_1_3_x(Kazu0, Kazu1) <= -30 Or ch_Teki1_1_Val36_1_1_3_x(Kazu0, Kazu1) >= B270 + 30 Or ch_Teki1_1_Val36_1_1_3_y(Kazu0, Kazu1) <= -30 Or ch_Teki1_1_Val36_1_1_3_y(Kazu0, Kazu1) >= B480 + 30 Then
                    ch_Teki1_1_Val36_1_1_3_x(Kazu0, Kazu1) = -2550
                    ch_Teki1_1_Val36_1_1_3_y(Kazu0, Kazu1) = -3550
                    ch_Teki1_1_Val36_1_1_3_dx(Kazu0, Kazu1) = 0
                    ch_Teki1_1_Val36_1_1_3_dy(Kazu0, Kazu1) = 0
                    ch_Teki1_1_Val36_1_1_3_active(Kazu0, Kazu1) = 0
                End If

                '自機に当たったかどうか
                If ch_Teki1_1_Val36_1_1_3_x(Kazu0, Kazu1) > 0 Then
                    ' Same hit window as the _1_1_2 ring: the ball must be 10 to 30 units past the
                    ' ship's Px and Py on both axes.
                    If ch_Jiki1_1_Active = 1 Or ch_Jiki1_1_BonBon = 0 Then
                        If 10 <= ch_Teki1_1_Val36_1_1_3_x(Kazu0, Kazu1) - ch_Jiki1_1_Px And ch_Teki1_1_Val36_1_1_3_x(Kazu0, Kazu1) - ch_Jiki1_1_Px <= 30 Then
                            If 10 <= ch_Teki1_1_Val36_1_1_3_y(Kazu0, Kazu1) - ch_Jiki1_1_Py And ch_Teki1_1_Val36_1_1_3_y(Kazu0, Kazu1) - ch_Jiki1_1_Py <= 30 Then
                                ch_Jiki1_1_BonBon = 1
                            End If
                        End If
                    End If
                End If

            Next
        Next


    End Sub

    '敵キャラを指定の場所へ移動させる
    Public Sub PutTeki1_1Val36_1_1_4(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        '停止中のボールがあったらボールの発射
        If ch_Teki1_1_Val36_1_1_4_active(Kazu0, Kazu1) = 0 Then

            'ボールの場所（はじめは敵キャラの場所）
            ch_Teki1_1_Val36_1_1_4_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 10 - 50
            ' The _1_1_4 slots get the same start point (Px - 40, Py + 30) and the same step of 16
            ' as the other rings.
            ch_Teki1_1_Val36_1_1_4_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 10 + 20
            ch_Teki1_1_Val36_1_1_4_dx(Kazu0, Kazu1) = 16
            ch_Teki1_1_Val36_1_1_4_dy(Kazu0, Kazu1) = 16
            ' As in the other Put routines, the slot is filled only when inactive. A ball already
            ' in flight is left as it is.
            ch_Teki1_1_Val36_1_1_4_active(Kazu0, Kazu1) = 1

        End If

    End Sub


End Class
