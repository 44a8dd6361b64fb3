' Runs per-frame items and coins that drop from enemy slots, and places enemies into free slots.
' MoveItem1_1 and MoveCoinItem1_1 scan every enemy slot and every drop slot of that enemy. Each
' drop slot goes through the same steps: launch from the enemy's position when that enemy's BonBon
' counter equals a trigger value, move by its velocity, test against the player's box, play a
' pickup count that ends in a score, and recycle once it falls below the screen. InitCoinItem1_1
' parks all coin slots. PutTeki1_1 and PutTeki1_1p fill a free enemy slot and zero its BonBon
' counter, which is what later triggers the drops.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Updates every item slot of every enemy once per call. Items are launched when the owning
    ''' enemy's BonBon_Cnt is 18, and a pickup adds 100 to m_Score.
    ''' </summary>
    Public Sub MoveItem1_1()
        For Ti1_1 = 0 To ch_Teki1_1_MAX
            For Ti1_1_i = 0 To ch_Item1_1_MAX 'アイテムの数

                ' The test does not depend on the slot index beyond Active. So every inactive item
                ' slot of this enemy launches in the same pass, all from the same point with the
                ' same straight-down speed of 6.
                If ch_Item1_1_Active(Ti1_1, Ti1_1_i) = 0 And ch_Teki1_1_BonBon_Cnt(Ti1_1) = 18 Then
                    ch_Item1_1_x(Ti1_1, Ti1_1_i) = ch_Teki1_1_Px(Ti1_1) - 1
                    ch_Item1_1_y(Ti1_1, Ti1_1_i) = ch_Teki1_1_Py(Ti1_1) + 7
                    ch_Item1_1_dx(Ti1_1, Ti1_1_i) = 0
                    ch_Item1_1_dy(Ti1_1, Ti1_1_i) = 6
                    ch_Item1_1_cnt1_1(Ti1_1, Ti1_1_i) = 0
                    ch_Item1_1_cn1_1(Ti1_1, Ti1_1_i) = 0
                    ch_Item1_1_Active2(Ti1_1, Ti1_1_i) = 0
                    ch_Item1_1_Active(Ti1_1, Ti1_1_i) = 1

                End If

                ' Only launched items move. After a pickup, dx and dy are zeroed below, so the
                ' item stays frozen while its pickup count runs.
                If ch_Item1_1_Active(Ti1_1, Ti1_1_i) = 1 Then
                    ch_Item1_1_x(Ti1_1, Ti1_1_i) = ch_Item1_1_x(Ti1_1, Ti1_1_i) + ch_Item1_1_dx(Ti1_1, Ti1_1_i)
                    ch_Item1_1_y(Ti1_1, Ti1_1_i) = ch_Item1_1_y(Ti1_1, Ti1_1_i) + ch_Item1_1_dy(Ti1_1, Ti1_1_i)
                End If

                ' Pickup count: cnt runs 1..20 while cn rises by 2 for ten passes (0 to 20) and
                ' then falls by 4 for ten passes (20 to -20).
                If ch_Item1_1_Active2(Ti1_1, Ti1_1_i) = 1 Then

                    ch_Item1_1_dx(Ti1_1, Ti1_1_i) = 0
                    ch_Item1_1_dy(Ti1_1, Ti1_1_i) = 0
                    If ch_Item1_1_cnt1_1(Ti1_1, Ti1_1_i) >= 0 And ch_Item1_1_cnt1_1(Ti1_1, Ti1_1_i) <= 20 Then
                        ch_Item1_1_cnt1_1(Ti1_1, Ti1_1_i) = ch_Item1_1_cnt1_1(Ti1_1, Ti1_1_i) + 1
                    End If
                    If ch_Item1_1_cnt1_1(Ti1_1, Ti1_1_i) >= 1 And ch_Item1_1_cnt1_1(Ti1_1, Ti1_1_i) <= 10 Then
                        ch_Item1_1_cn1_1(Ti1_1, Ti1_1_i) = ch_Item1_1_cn1_1(Ti1_1, Ti1_1_i) + 2
                    End If
                    If ch_Item1_1_cnt1_1(Ti1_1, Ti1_1_i) >= 11 And ch_Item1_1_cnt1_1(Ti1_1, Ti1_1_i) <= 20 Then
                        ch_Item1_1_cn1_1(Ti1_1, Ti1_1_i) = ch_Item1_1_cn1_1(Ti1_1, Ti1_1_i) - 4
                    End If
                    ' At cnt 20, the -4 step above and this finish step both run in the same pass.
                    ' Setting cnt to 21 stops the increment guard, so the score is added only
                    ' once. The item is parked at (-5550, 5550) and Active2 becomes 2.
                    If ch_Item1_1_cnt1_1(Ti1_1, Ti1_1_i) >= 20 Then
                        ch_Item1_1_cnt1_1(Ti1_1, Ti1_1_i) = 21
                        ch_Item1_1_x(Ti1_1, Ti1_1_i) = -5550
                        ch_Item1_1_y(Ti1_1, Ti1_1_i) = 5550
                        ch_Item1_1_Active2(Ti1_1, Ti1_1_i) = 2
                        m_Score = m_Score + 100
                    End If
                End If

                ' Hit test uses the item's point (x+16, y+8) against the player's box, spanning x
                ' to x+50 and y-10 to y+50. It does not check Active, so only the far-off parking
                ' coordinates keep idle slots from matching.
                If ch_Item1_1_x(Ti1_1, Ti1_1_i) + 16 >= ch_Jiki1_1_Px And _
                   ch_Item1_1_x(Ti1_1, Ti1_1_i) + 16 <= ch_Jiki1_1_Px + 50 And _
                   ch_Item1_1_y(Ti1_1, Ti1_1_i) + 8 >= ch_Jiki1_1_Py - 10 And _
                   ch_Item1_1_y(Ti1_1, Ti1_1_i) + 8 <= ch_Jiki1_1_Py + 50 Then

                    'jikiにあたった時の処理

                    ch_Item1_1_Active2(Ti1_1, Ti1_1_i) = 1

                End If

                ' Recycles the slot once it passes B480+100. Active2 is left unchanged here, but
                ' the next launch resets it to 0. The parked y of 5550 also reaches this branch
                ' whenever it exceeds B480+100.
                If ch_Item1_1_y(Ti1_1, Ti1_1_i) >= B480 + 100 Then

                    ch_Item1_1_x(Ti1_1, Ti1_1_i) = -5550
                    ch_Item1_1_y(Ti1_1, Ti1_1_i) = 5550

                    ch_Item1_1_dx(Ti1_1, Ti1_1_i) = 0
                    ch_Item1_1_dy(Ti1_1, Ti1_1_i) = 0

                    ch_Item1_1_cnt1_1(Ti1_1, Ti1_1_i) = 0
                    ch_Item1_1_cn1_1(Ti1_1, Ti1_1_i) = 0

                    ch_Item1_1_Active(Ti1_1, Ti1_1_i) = 0

                End If

            Next
        Next
    End Sub

    ''' <summary>
    ''' Returns every coin slot of every enemy to the parked idle state, with both flags cleared, so
    ''' the next BonBon_Cnt of 20 can launch all of them.
    ''' </summary>
    Public Sub InitCoinItem1_1()
        For Ti1_1 = 0 To ch_Teki1_1_MAX
            For Ti1_1_i = 0 To ch_CoinItem1_1_MAX 'コインアイテムの数
                ch_CoinItem1_1_x(Ti1_1, Ti1_1_i) = -5550
                ch_CoinItem1_1_y(Ti1_1, Ti1_1_i) = 5550

                ch_CoinItem1_1_dx(Ti1_1, Ti1_1_i) = 0
                ch_CoinItem1_1_dy(Ti1_1, Ti1_1_i) = 0

                ch_CoinItem1_1_cnt1_1(Ti1_1, Ti1_1_i) = 0
                ch_CoinItem1_1_cn1_1(Ti1_1, Ti1_1_i) = 0


                ch_CoinItem1_1_Active(Ti1_1, Ti1_1_i) = 0
                ch_CoinItem1_1_Active2(Ti1_1, Ti1_1_i) = 0

            Next
        Next
    End Sub

    ''' <summary>
    ''' Same flow as MoveItem1_1 for coins, with three differences: the trigger is BonBon_Cnt 20,
    ''' the velocities are random, and a pickup adds 10 to m_Score.
    ''' </summary>
    Public Sub MoveCoinItem1_1()
        Dim rnd As New System.Random
        For Ti1_1 = 0 To ch_Teki1_1_MAX
            For Ti1_1_i = 0 To ch_CoinItem1_1_MAX 'コインアイテムの数

                If ch_CoinItem1_1_Active(Ti1_1, Ti1_1_i) = 0 And ch_Teki1_1_BonBon_Cnt(Ti1_1) = 20 Then
                    ch_CoinItem1_1_x(Ti1_1, Ti1_1_i) = ch_Teki1_1_Px(Ti1_1) + 10
                    ch_CoinItem1_1_y(Ti1_1, Ti1_1_i) = ch_Teki1_1_Py(Ti1_1) + 8
                    ' Random.Next(4) gives 0..3, so dx ranges from -2 to 4 (for example, 3-0+1 =
                    ' 4). dy is 1..19 from two 0..9 draws. Each slot draws its own values, so
                    ' coins launched in the same pass spread apart.
                    ch_CoinItem1_1_dx(Ti1_1, Ti1_1_i) = (rnd.Next(4) - rnd.Next(4)) + 1
                    ch_CoinItem1_1_dy(Ti1_1, Ti1_1_i) = (rnd.Next(10) + rnd.Next(10)) + 1
                    ch_CoinItem1_1_cnt1_1(Ti1_1, Ti1_1_i) = 0
                    ch_CoinItem1_1_cn1_1(Ti1_1, Ti1_1_i) = 0
                    ch_CoinItem1_1_Active2(Ti1_1, Ti1_1_i) = 0
                    ch_CoinItem1_1_Active(Ti1_1, Ti1_1_i) = 1

                End If

                If ch_CoinItem1_1_Active(Ti1_1, Ti1_1_i) = 1 Then
                    ch_CoinItem1_1_x(Ti1_1, Ti1_1_i) = ch_CoinItem1_1_x(Ti1_1, Ti1_1_i) + ch_CoinItem1_1_dx(Ti1_1, Ti1_1_i)
                    ch_CoinItem1_1_y(Ti1_1, Ti1_1_i) = ch_CoinItem1_1_y(Ti1_1, Ti1_1_i) + ch_CoinItem1_1_dy(Ti1_1, Ti1_1_i)
                End If

                If ch_CoinItem1_1_Active2(Ti1_1, Ti1_1_i) = 1 Then

                    ch_CoinItem1_1_dx(Ti1_1, Ti1_1_i) = 0
                    ch_CoinItem1_1_dy(Ti1_1, Ti1_1_i) = 0
                    If ch_CoinItem1_1_cnt1_1(Ti1_1, Ti1_1_i) >= 0 And ch_CoinItem1_1_cnt1_1(Ti1_1, Ti1_1_i) <= 20 Then
                        ch_CoinItem1_1_cnt1_1(Ti1_1, Ti1_1_i) = ch_CoinItem1_1_cnt1_1(Ti1_1, Ti1_1_i) + 1
                    End If
                    If ch_CoinItem1_1_cnt1_1(Ti1_1, Ti1_1_i) >= 1 And ch_CoinItem1_1_cnt1_1(Ti1_1, Ti1_1_i) <= 10 Then
                        ch_CoinItem1_1_cn1_1(Ti1_1, Ti1_1_i) = ch_CoinItem1_1_cn1_1(Ti1_1, Ti1_1_i) + 2
                    End If
                    If ch_CoinItem1_1_cnt1_1(Ti1_1, Ti1_1_i) >= 11 And ch_CoinItem1_1_cnt1_1(Ti1_1, Ti1_1_i) <= 20 Then
                        ch_CoinItem1_1_cn1_1(Ti1_1, Ti1_1_i) = ch_CoinItem1_1_cn1_1(Ti1_1, Ti1_1_i) - 4
                    End If
                    ' Same finish as for items: cnt is forced to 21 so the score is added once,
                    ' and the coin is parked.
                    If ch_CoinItem1_1_cnt1_1(Ti1_1, Ti1_1_i) >= 20 Then
                        ch_CoinItem1_1_cnt1_1(Ti1_1, Ti1_1_i) = 21
                        ch_CoinItem1_1_x(Ti1_1, Ti1_1_i) = -5550
                        ch_CoinItem1_1_y(Ti1_1, Ti1_1_i) = 5550
                        ch_CoinItem1_1_Active2(Ti1_1, Ti1_1_i) = 2
                        m_Score = m_Score + 10
                    End If
                End If

                ' The coin's hit point is offset (x+5, y+7) instead of the item's (x+16, y+8). The
                ' player box is the same.
                If ch_CoinItem1_1_x(Ti1_1, Ti1_1_i) + 5 >= ch_Jiki1_1_Px And _
                   ch_CoinItem1_1_x(Ti1_1, Ti1_1_i) + 5 <= ch_Jiki1_1_Px + 50 And _
                   ch_CoinItem1_1_y(Ti1_1, Ti1_1_i) + 7 >= ch_Jiki1_1_Py - 10 And _
                   ch_CoinItem1_1_y(Ti1_1, Ti1_1_i) + 7 <= ch_Jiki1_1_Py + 50 Then

                    'jikiにあたった時の処理

                    ch_CoinItem1_1_Active2(Ti1_1, Ti1_1_i) = 1

                End If

                ' Off-screen recycle for coins, mirroring the item branch; Active2 is reset on the
                ' next launch.
                If ch_CoinItem1_1_y(Ti1_1, Ti1_1_i) >= B480 + 100 Then

                    ch_CoinItem1_1_x(Ti1_1, Ti1_1_i) = -5550
                    ch_CoinItem1_1_y(Ti1_1, Ti1_1_i) = 5550

                    ch_CoinItem1_1_dx(Ti1_1, Ti1_1_i) = 0
                    ch_CoinItem1_1_dy(Ti1_1, Ti1_1_i) = 0

                    ch_CoinItem1_1_cnt1_1(Ti1_1, Ti1_1_i) = 0
                    ch_CoinItem1_1_cn1_1(Ti1_1, Ti1_1_i) = 0

                    ch_CoinItem1_1_Active(Ti1_1, Ti1_1_i) = 0

                End If

            Next
        Next
    End Sub


#Region "PutTeki1_1 敵の配置と動き 1-1"

    ''' <summary>
    ''' Places an enemy at a random x and at y -500. Random.Next(B270 - 30) yields 0 to B270-31 and
    ''' throws if B270-30 is negative.
    ''' </summary>
    Private Sub PutTeki1_1(ByVal ti1_1 As Integer, ByVal ADD_DX As Integer, ByVal ADD_DY As Integer)
        Dim rnd As New System.Random
        ' An occupied slot is left untouched, so calling this for an active enemy does nothing.
        If ch_Teki1_1_Active(ti1_1) = 0 Then
            ch_Teki1_1_Px(ti1_1) = rnd.Next(B270 - 30)
            ch_Teki1_1_Py(ti1_1) = -500

            ch_Teki1_1_Dx(ti1_1) = ADD_DX
            ch_Teki1_1_Dy(ti1_1) = ADD_DY


            ch_Teki1_1_Mrt1_1(ti1_1) = 0
            ch_Teki1_1_Mr1_1(ti1_1) = 0

            ch_Teki1_1_Drt1_1(ti1_1) = 0
            ch_Teki1_1_Dr1_1(ti1_1) = 0

            ch_Teki1_1_Rt1_1(ti1_1) = 0
            ch_Teki1_1_Rot1_1(ti1_1) = 0
            ch_Teki1_1_Rt1_2(ti1_1) = 0
            ch_Teki1_1_Rot1_2(ti1_1) = 0
            ch_Teki1_1_Rt1_3(ti1_1) = 0
            ch_Teki1_1_Rot1_3(ti1_1) = 0

            ch_Teki1_1_Sxyt1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_2(ti1_1) = 0
            ch_Teki1_1_Sy1_1(ti1_1) = 0
            ch_Teki1_1_Sy1_2(ti1_1) = 0


            ch_Teki1_1_BkfCt1_1(ti1_1) = 0
            ch_Teki1_1_BkfCnt1_1(ti1_1) = 0

            ' Zeroing BonBon_Cnt keeps a reused slot from matching the 18 or 20 drop triggers on
            ' its first pass.
            ch_Teki1_1_BonBon(ti1_1) = 0
            ch_Teki1_1_BonBon_Cnt(ti1_1) = 0

            ' Active is set last, after all of the slot's motion, rotation and counter state has
            ' been cleared.
            ch_Teki1_1_Active(ti1_1) = 1

        End If

    End Sub
    ''' <summary>
    ''' Same reset as PutTeki1_1, but the start position comes from the caller and no random value
    ''' is drawn, so placement is repeatable.
    ''' </summary>
    Private Sub PutTeki1_1p(ByVal ti1_1 As Integer, ByVal PUT_PX As Integer, ByVal PUT_PY As Integer, ByVal ADD_DX As Integer, ByVal ADD_DY As Integer)
        If ch_Teki1_1_Active(ti1_1) = 0 Then
            ch_Teki1_1_Px(ti1_1) = PUT_PX
            ch_Teki1_1_Py(ti1_1) = PUT_PY

            ch_Teki1_1_Dx(ti1_1) = ADD_DX
            ch_Teki1_1_Dy(ti1_1) = ADD_DY


            ch_Teki1_1_Mrt1_1(ti1_1) = 0
            ch_Teki1_1_Mr1_1(ti1_1) = 0

            ch_Teki1_1_Drt1_1(ti1_1) = 0
            ch_Teki1_1_Dr1_1(ti1_1) = 0

            ch_Teki1_1_Rt1_1(ti1_1) = 0
            ch_Teki1_1_Rot1_1(ti1_1) = 0
            ch_Teki1_1_Rt1_2(ti1_1) = 0
            ch_Teki1_1_Rot1_2(ti1_1) = 0
            ch_Teki1_1_Rt1_3(ti1_1) = 0
            ch_Teki1_1_Rot1_3(ti1_1) = 0


            ch_Teki1_1_Sxyt1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_2(ti1_1) = 0
            ch_Teki1_1_Sy1_1(ti1_1) = 0
            ch_Teki1_1_Sy1_2(ti1_1) = 0

            ch_Teki1_1_BkfCt1_1(ti1_1) = 0
            ch_Teki1_1_BkfCnt1_1(ti1_1) = 0

            ch_Teki1_1_BonBon(ti1_1) = 0
            ch_Teki1_1_BonBon_Cnt(ti1_1) = 0

            ch_Teki1_1_Active(ti1_1) = 1

        End If

    End Sub

#End Region

End Class
