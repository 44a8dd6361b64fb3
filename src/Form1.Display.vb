Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '画面表示

    ''' <summary>
    ''' Draws one frame of the B270 x B480 field, back to front, into the bitmap of picOffScreen1
    ''' and hands a copy to picOnScreen1, turned 90 degrees clockwise for the landscape layouts 6
    ''' to 8. The copy it replaces is disposed, so each tick leaves one frame alive.
    ''' </summary>
    Private Sub DisplayImage()
        Dim i As Integer
        Dim j As Integer

        ' The off-screen bitmap is created on the first call only, at the field size B270 x B480,
        ' and is then reused every tick. Clearing it to black below means nothing from the
        ' previous frame shows through wherever a layer leaves gaps.
        If picOffScreen1.Image Is Nothing Then picOffScreen1.Image = New Bitmap(B270, B480)
        Dim g As Graphics = Graphics.FromImage(picOffScreen1.Image)
        g.Clear(Color.Black)

        '背景 (drawn twice, one above the other, as MoveBack1_1 scrolls it down)
        Dim back() As PictureBox = {Nothing, picBack1_1, picBack2_1, picBack3_1, picBack3_2, picBack1_2, picBack1_3}
        ' Entry 0 of back is Nothing, and the range check keeps m_Back_No from ever picking it or
        ' an index past the array. Any other value draws no backdrop. The two copies sit B480
        ' apart and meet at ch_Back1_1_Py, so as Py grows the upper copy slides in from above. For
        ' example, with Py = 100 one copy starts at y 100 and the other at -380.
        If m_Back_No >= 1 And m_Back_No <= 6 Then
            DrawPic(g, back(m_Back_No), 0, ch_Back1_1_Py)
            DrawPic(g, back(m_Back_No), 0, ch_Back1_1_Py - B480)
        End If
        ' Backdrop 1 adds two overlay pictures at the same two offsets, so they scroll with the
        ' backdrop.
        If m_Back_No = 1 Then
            DrawPic(g, picBack1_1_01l, 0, ch_Back1_1_Py)
            DrawPic(g, picBack1_1_01l, 0, ch_Back1_1_Py - B480)
            DrawPic(g, picBack1_1_01l_add1_1, 0, ch_Back1_1_Py)
            DrawPic(g, picBack1_1_01l_add1_1, 0, ch_Back1_1_Py - B480)
        End If

        'タイトル
        If m_GameTime < 200 Then
            ' Centring uses integer division, so an odd leftover width puts the extra pixel on the
            ' right.
            DrawPic(g, picTitle01, (B270 - picTitle01.Image.Width) \ 2, 80)
            ' Only m_Jiki_No = 2 selects the second picture, and every other value shows the
            ' first.
            If m_Jiki_No = 2 Then DrawPic(g, picJikiSelect1_2, (B270 - picJikiSelect1_2.Image.Width) \ 2, 300) Else DrawPic(g, picJikiSelect1_1, (B270 - picJikiSelect1_1.Image.Width) \ 2, 300)
        End If

        'バック (the banner fades by BkfCnt1_1, 0 to 10)
        DrawPic(g, picJBack0_1, ch_Back0_1_Px, ch_Back0_1_Py, ch_Back0_1_Sx1_1, ch_Back0_1_Sx1_2, ch_Back0_1_Sy1_1, ch_Back0_1_Sy1_2, 0, ch_Back0_1_BkfCnt1_1 / 10)
        Dim txt As PictureBox = picStart1_1
        ' The clear text replaces the start text in the last 100 ticks of each 2000-tick cycle, or
        ' on backdrop 6. For example, m_GameTime 3950 gives 3950 Mod 2000 = 1950, which is 1900 or
        ' more, so the clear text is shown.
        If m_GameTime Mod 2000 >= 1900 Or m_Back_No = 6 Then txt = picClear1_1
        ' The text is centred on the banner and takes the same fade. The division is a floating
        ' one, so a count of 5 gives an opacity of 0.5.
        DrawPic(g, txt, ch_Back0_1_Px + (picJBack0_1.Image.Width - txt.Image.Width) \ 2, ch_Back0_1_Py + (picJBack0_1.Image.Height - txt.Image.Height) \ 2, 0, 0, 0, 0, 0, ch_Back0_1_BkfCnt1_1 / 10)

        '敵支援機
        For i = 0 To ch_Teki1_1_MAX
            ' Both support-craft families are walked with the bound of the first, so the second's
            ' arrays must be at least that wide in their second dimension.
            For j = 0 To ch_Teki1_1_M_Val1_1_0_MAX
                If ch_Teki1_1_M_Val1_1_0_active(i, j) = 1 Then
                    ' The explosion frame follows bonbon_cnt but is capped at 10, so longer counts
                    ' hold picBakuhatu1_10. The frame is looked up by name through Pic.
                    If ch_Teki1_1_M_Val1_1_0_bonbon(i, j) = 1 Then DrawPic(g, Pic("picBakuhatu1_" & Math.Min(ch_Teki1_1_M_Val1_1_0_bonbon_cnt(i, j), 10)), ch_Teki1_1_M_Val1_1_0_x(i, j), ch_Teki1_1_M_Val1_1_0_y(i, j)) Else DrawPic(g, picZak52_M1_1_0, ch_Teki1_1_M_Val1_1_0_x(i, j), ch_Teki1_1_M_Val1_1_0_y(i, j))
                End If
                If ch_Teki1_1_M_Val1_1_1_active(i, j) = 1 Then
                    If ch_Teki1_1_M_Val1_1_1_bonbon(i, j) = 1 Then DrawPic(g, Pic("picBakuhatu1_" & Math.Min(ch_Teki1_1_M_Val1_1_1_bonbon_cnt(i, j), 10)), ch_Teki1_1_M_Val1_1_1_x(i, j), ch_Teki1_1_M_Val1_1_1_y(i, j)) Else DrawPic(g, picZak52_M1_1_0, ch_Teki1_1_M_Val1_1_1_x(i, j), ch_Teki1_1_M_Val1_1_1_y(i, j))
                End If
            Next j
        Next i

        '敵キャラ
        Dim hou1() As PictureBox = {picK1_1_Hou1_1_00, picK1_1_Hou1_1_0, picK1_1_Hou1_1_1, picK1_1_Hou1_1_2, picK1_1_Hou1_1_3, picK1_1_Hou1_1_4, picK1_1_Hou1_1_3_Val1_1_3}
        Dim hou2() As PictureBox = {picK1_1_Hou1_2_00, picK1_1_Hou1_2_0, picK1_1_Hou1_2_1, picK1_1_Hou1_2_2, picK1_1_Hou1_2_3, picK1_1_Hou1_2_4, picK1_1_Hou1_2_3_Val1_1_3}
        For i = 0 To ch_Teki1_1_MAX
            If ch_Teki1_1_Active(i) = 1 And ch_Teki1_1_BonBon(i) = 0 Then
                Dim teki As PictureBox
                ' The enemy index alone chooses the picture. Indexes 54 and above all fall to the
                ' last boss picture.
                Select Case i
                    Case 0 To 19 : teki = picTeki1_1
                    Case 20 To 28 : teki = picTeki1_2
                    Case 29 : teki = picTeki1_3
                    Case 30, 31 : teki = picTeki1_4
                    Case 32 To 37 : teki = picTeki2_1
                    Case 38 To 40 : teki = picTeki3_1
                    Case 41 To 43 : teki = picTeki4_1
                    Case 44 To 46 : teki = picTeki5_1
                    Case 47 To 50 : teki = picTeki6_1
                    Case 51 : teki = picBsTeki1_1
                    Case 52 : teki = picBsTeki1_2
                    Case 53 : teki = picBsTeki1_3
                    Case Else : teki = picBsTeki1_4
                End Select
                DrawPic(g, teki, ch_Teki1_1_Px(i), ch_Teki1_1_Py(i), ch_Teki1_1_Sx1_1(i), ch_Teki1_1_Sx1_2(i), ch_Teki1_1_Sy1_1(i), ch_Teki1_1_Sy1_2(i), ch_Teki1_1_BkfCnt1_1(i))
                ' Cannons: even slots fire down-right, odd slots down-left; Rot1_1 is the frame.
                If i <= 19 Then
                    If i Mod 2 = 0 Then teki = hou1(ch_Teki1_1_Rot1_1(i)) Else teki = hou2(ch_Teki1_1_Rot1_1(i))
                    ' The cannon is centred on a 30 px square at the enemy's corner. A cannon
                    ' wider than 30 px gets a negative offset and still stays centred.
                    DrawPic(g, teki, ch_Teki1_1_Px(i) + (30 - teki.Image.Width) \ 2, ch_Teki1_1_Py(i) + (30 - teki.Image.Height) \ 2)
                End If
            End If
            If ch_Teki1_1_Active(i) = 1 And ch_Teki1_1_BonBon(i) = 1 Then
                ' Halving the count shows each explosion frame for two ticks. For example, count 7
                ' gives frame 3, and count 25 is capped to frame 10.
                DrawPic(g, Pic("picBakuhatu1_" & Math.Min(ch_Teki1_1_BonBon_Cnt(i) \ 2, 10)), ch_Teki1_1_Px(i), ch_Teki1_1_Py(i))
            End If
        Next i

        'ボスレーザー (drawn as far down as acnt reaches)
        DrawBeam(g, ch_Teki1_1_E51_B_Laser1_1_Active, ch_Teki1_1_E51_B_Laser1_1_Px, ch_Teki1_1_E51_B_Laser1_1_Py, ch_Teki1_1_E51_B_Laser1_1_acnt)
        DrawBeam(g, ch_Teki1_1_E52_B_Laser1_1_Active, ch_Teki1_1_E52_B_Laser1_1_Px, ch_Teki1_1_E52_B_Laser1_1_Py, ch_Teki1_1_E52_B_Laser1_1_acnt)
        DrawBeam(g, ch_Teki1_1_E53_B_Laser1_1_Active, ch_Teki1_1_E53_B_Laser1_1_Px, ch_Teki1_1_E53_B_Laser1_1_Py, ch_Teki1_1_E53_B_Laser1_1_acnt)
        DrawBeam(g, ch_Teki1_1_E54_B_Laser1_1_Active, ch_Teki1_1_E54_B_Laser1_1_Px, ch_Teki1_1_E54_B_Laser1_1_Py, ch_Teki1_1_E54_B_Laser1_1_acnt)
        DrawBeam(g, ch_Teki1_1_E55_B_Laser1_1_Active, ch_Teki1_1_E55_B_Laser1_1_Px, ch_Teki1_1_E55_B_Laser1_1_Py, ch_Teki1_1_E55_B_Laser1_1_acnt)

        '敵弾 (the framed families step one frame a tick)
        DrawVal(g, ch_Teki1_1_E_K_Val0_1_0_x, ch_Teki1_1_E_K_Val0_1_0_y, ch_Teki1_1_E_K_Val0_1_0_active, picE_Val1_1)
        DrawVal(g, ch_Teki1_1_E_Val0_1_0_x, ch_Teki1_1_E_Val0_1_0_y, ch_Teki1_1_E_Val0_1_0_active, picE_Val1_3)
        DrawVal(g, ch_Teki1_1_E_Val1_1_0_x, ch_Teki1_1_E_Val1_1_0_y, ch_Teki1_1_E_Val1_1_0_active, picE_Val1_4)
        DrawVal(g, ch_Teki1_1_E_Val1_36_1_0_x, ch_Teki1_1_E_Val1_36_1_0_y, ch_Teki1_1_E_Val1_36_1_0_active, picE_Val1_5)
        DrawVal(g, ch_Teki1_1_E_Val1_36_1_1_x, ch_Teki1_1_E_Val1_36_1_1_y, ch_Teki1_1_E_Val1_36_1_1_active, picE_Val1_6)
        ' One picture is chosen per tick and shared by all four families, so every one of their
        ' shots shows the same frame. The frame cycles through 0 to 4, and Mod binds tighter than
        ' the concatenation.
        Dim f61 As PictureBox = Pic("picE_Val1_6_1_" & m_GameTime Mod 5)
        DrawVal(g, ch_Teki1_1_E_Val1_6_1_1_x, ch_Teki1_1_E_Val1_6_1_1_y, ch_Teki1_1_E_Val1_6_1_1_active, f61)
        DrawVal(g, ch_Teki1_1_E_Val1_6_1_2_x, ch_Teki1_1_E_Val1_6_1_2_y, ch_Teki1_1_E_Val1_6_1_2_active, f61)
        DrawVal(g, ch_Teki1_1_E_Val1_6_1_3_x, ch_Teki1_1_E_Val1_6_1_3_y, ch_Teki1_1_E_Val1_6_1_3_active, f61)
        DrawVal(g, ch_Teki1_1_E_Val1_6_1_4_x, ch_Teki1_1_E_Val1_6_1_4_y, ch_Teki1_1_E_Val1_6_1_4_active, f61)
        ' Adding 1 before concatenating gives frame names 1 to 4 rather than 0 to 3.
        Dim f62 As PictureBox = Pic("picE_Val1_6_2_" & 1 + m_GameTime Mod 4)
        DrawVal(g, ch_Teki1_1_E_Val1_6_2_1_x, ch_Teki1_1_E_Val1_6_2_1_y, ch_Teki1_1_E_Val1_6_2_1_active, f62)
        DrawVal(g, ch_Teki1_1_E_Val1_6_2_2_x, ch_Teki1_1_E_Val1_6_2_2_y, ch_Teki1_1_E_Val1_6_2_2_active, f62)
        DrawVal(g, ch_Teki1_1_E_Val1_6_2_3_x, ch_Teki1_1_E_Val1_6_2_3_y, ch_Teki1_1_E_Val1_6_2_3_active, f62)
        DrawVal(g, ch_Teki1_1_E_Val1_6_2_4_x, ch_Teki1_1_E_Val1_6_2_4_y, ch_Teki1_1_E_Val1_6_2_4_active, f62)
        Dim f36 As PictureBox = Pic("picE_Val1_36_1_1_1_" & m_GameTime Mod 10)
        DrawVal(g, ch_Teki1_1_E_Val1_36_1_1_1_0_x, ch_Teki1_1_E_Val1_36_1_1_1_0_y, ch_Teki1_1_E_Val1_36_1_1_1_0_active, f36)
        DrawVal(g, ch_Teki1_1_E_Val1_S1_36_1_1_1_0_x, ch_Teki1_1_E_Val1_S1_36_1_1_1_0_y, ch_Teki1_1_E_Val1_S1_36_1_1_1_0_active, f36)
        ' f36 is reused for the second set only after the first set's two families are drawn, so
        ' this order must be kept.
        f36 = Pic("picE_Val1_36_1_2_1_" & m_GameTime Mod 10)
        DrawVal(g, ch_Teki1_1_E_Val1_36_1_1_1_1_x, ch_Teki1_1_E_Val1_36_1_1_1_1_y, ch_Teki1_1_E_Val1_36_1_1_1_1_active, f36)
        DrawVal(g, ch_Teki1_1_E_Val1_S1_36_1_1_1_1_x, ch_Teki1_1_E_Val1_S1_36_1_1_1_1_y, ch_Teki1_1_E_Val1_S1_36_1_1_1_1_active, f36)
        DrawVal(g, ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_x, ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_y, ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_active, Pic("picE_Val1_36r_1_1_1_" & m_GameTime Mod 10))
        DrawVal(g, ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_x, ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_y, ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_active, Pic("picE_Val1_36r_1_2_1_" & m_GameTime Mod 10))
        ' All nine of these families share one still picture.
        DrawVal(g, ch_Teki1_1_Val36_1_1_1_x, ch_Teki1_1_Val36_1_1_1_y, ch_Teki1_1_Val36_1_1_1_active, picE_Val36_1_1)
        DrawVal(g, ch_Teki1_1_Val36_1_1_2_x, ch_Teki1_1_Val36_1_1_2_y, ch_Teki1_1_Val36_1_1_2_active, picE_Val36_1_1)
        DrawVal(g, ch_Teki1_1_Val36_1_1_3_x, ch_Teki1_1_Val36_1_1_3_y, ch_Teki1_1_Val36_1_1_3_active, picE_Val36_1_1)
        DrawVal(g, ch_Teki1_1_Val36_1_1_4_x, ch_Teki1_1_Val36_1_1_4_y, ch_Teki1_1_Val36_1_1_4_active, picE_Val36_1_1)
        DrawVal(g, ch_Teki1_1_Val36_1_2_1_x, ch_Teki1_1_Val36_1_2_1_y, ch_Teki1_1_Val36_1_2_1_active, picE_Val36_1_1)
        DrawVal(g, ch_Teki1_1_Val36_1_2_2_x, ch_Teki1_1_Val36_1_2_2_y, ch_Teki1_1_Val36_1_2_2_active, picE_Val36_1_1)
        DrawVal(g, ch_Teki1_1_Val36_1_2_3_x, ch_Teki1_1_Val36_1_2_3_y, ch_Teki1_1_Val36_1_2_3_active, picE_Val36_1_1)
        DrawVal(g, ch_Teki1_1_Val36_1_2_4_x, ch_Teki1_1_Val36_1_2_4_y, ch_Teki1_1_Val36_1_2_4_active, picE_Val36_1_1)
        DrawVal(g, ch_Teki1_1_Val36e_1_1_x, ch_Teki1_1_Val36e_1_1_y, ch_Teki1_1_Val36e_1_1_active, picE_Val36_1_1)

        '得点アイテム (raised by cn1_1 once picked up)
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Item1_1_MAX
                If ch_Item1_1_Active(i, j) = 1 Then
                    ' Items rise by cn1_1 pixels above their resting y, and Active2 switches them
                    ' to the second picture.
                    If ch_Item1_1_Active2(i, j) = 1 Then DrawPic(g, picItem1_2, ch_Item1_1_x(i, j), ch_Item1_1_y(i, j) - ch_Item1_1_cn1_1(i, j)) Else DrawPic(g, picItem1_1, ch_Item1_1_x(i, j), ch_Item1_1_y(i, j) - ch_Item1_1_cn1_1(i, j))
                End If
            Next j
            For j = 0 To ch_CoinItem1_1_MAX
                If ch_CoinItem1_1_Active(i, j) = 1 Then DrawPic(g, picCoin1_1, ch_CoinItem1_1_x(i, j), ch_CoinItem1_1_y(i, j) - ch_CoinItem1_1_cn1_1(i, j))
            Next j
        Next i

        'ループショット and タッチロックオン
        For i = 0 To ch_Teki1_1_MAX
            ' The bound is fixed at 19 rather than read from the array, so these arrays need a
            ' second dimension of at least 20.
            For j = 0 To 19
                ' DrawRot passes rot to RotateTransform, which takes degrees.
                If sp_bl_1y_Ray2_ww1_active(i, j) = 1 Then DrawRot(g, picRaystar1_1, sp_bl_1y_Ray2_ww1_x(i, j), sp_bl_1y_Ray2_ww1_y(i, j), sp_bl_1y_Ray2_ww1_rot(i, j))
            Next j
        Next i
        For i = 0 To ch_Teki1_1_MAX
            If ch_Jiki1_1_Lock1_1_Active(i) = 1 Then
                ' The marker spins by its cn value, and its label is drawn just right of the
                ' marker's width.
                DrawRot(g, picLockMk1_1, ch_Jiki1_1_Lock1_1_x(i), ch_Jiki1_1_Lock1_1_y(i), ch_Jiki1_1_Lock1_1_cn(i))
                DrawPic(g, picLockMk1_1_Txt1_1, ch_Jiki1_1_Lock1_1_x(i) + picLockMk1_1.Image.Width, ch_Jiki1_1_Lock1_1_y(i))
            End If
        Next i

        '自機ショット
        Dim shot As PictureBox = picJiki1_1Shot1_1
        If m_Jiki_No = 2 Then shot = picJiki1_2Shot1_1
        ' The bound comes from the array itself, so resizing the shot pool needs no change here.
        For i = 0 To ch_Jiki1_1_Shot1_1_Active.GetUpperBound(0)
            If ch_Jiki1_1_Shot1_1_Active(i) = 1 Then DrawPic(g, shot, ch_Jiki1_1_Shot1_1_Px(i), ch_Jiki1_1_Shot1_1_Py(i))
        Next i
        If ch_Jiki1_1_Shot1_1_Py_Ft = 1 Then
            If m_GameTime Mod 2 = 0 Then shot = picMyshot1yg Else shot = picMyshot1ygy
            ' The alternating muzzle picture is centred on a 50 px wide player and drawn so that
            ' its bottom edge touches the player's top.
            DrawPic(g, shot, ch_Jiki1_1_Px + (50 - shot.Image.Width) \ 2, ch_Jiki1_1_Py - shot.Image.Height)
        End If

        '自機
        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
            Dim jiki As PictureBox = picJiki1_1
            If m_Jiki_No = 2 Then jiki = picJiki1_2
            DrawPic(g, jiki, ch_Jiki1_1_Px, ch_Jiki1_1_Py, ch_Jiki1_1_Sx1_1, ch_Jiki1_1_Sx1_2, ch_Jiki1_1_Sy1_1, ch_Jiki1_1_Sy1_2, ch_Jiki1_1_BkfCnt1_1)
        End If
        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 1 Then
            ' Each player explosion frame lasts five ticks, and the name runs from picZayBon1 to
            ' picZayBon4. For example, count 12 gives 12 \ 5 = 2, so picZayBon3 is shown.
            DrawPic(g, Pic("picZayBon" & 1 + Math.Min(ch_Jiki1_1_BonBon_Cnt \ 5, 3)), ch_Jiki1_1_Px, ch_Jiki1_1_Py)
        End If

        'ワーニング and ゲームオーバー
        For i = 51 To ch_Teki1_1_MAX
            If ch_Teki1_1_Active(i) = 1 And ch_Teki1_1_Py(i) < 0 Then
                DrawPic(g, picWarning1_1, (B270 - picWarning1_1.Image.Width) \ 2, (B480 - picWarning1_1.Image.Height) \ 2)
                Exit For
            End If
        Next i
        If ch_Jiki1_1_Active = 0 Then
            DrawPic(g, picOver1_1, (B270 - picOver1_1.Image.Width) \ 2, 180)
            ' The second game-over picture sits 10 px below the first.
            DrawPic(g, picOver1_2, (B270 - picOver1_2.Image.Width) \ 2, 180 + picOver1_1.Image.Height + 10)
        End If

        'スコア
        g.DrawString("SCORE " & m_Score, Me.Font, Brushes.White, 4, 2)
        g.DrawString("HI-SCORE " & m_HiScore, Me.Font, Brushes.White, B270 \ 2, 2)

        '透過描画
        DrawPic(g, picLayerImage1_1, 0, 0, 0, 0, 0, 0, 0, 0.5)
        ' The Graphics is released before the bitmap is copied, so the copy holds the finished
        ' frame.
        g.Dispose()

        ' The copy leaves the off-screen bitmap upright for the next tick. The rotation applies to
        ' the copy only, which then measures B480 x B270.
        Dim frame As New Bitmap(picOffScreen1.Image)
        If igs1_1 >= 6 And igs1_1 <= 8 Then frame.RotateFlip(RotateFlipType.Rotate90FlipNone)
        Dim old As Image = picOnScreen1.Image
        ' The new frame is assigned before the old one is disposed, so the control never holds a
        ' disposed image.
        picOnScreen1.Image = frame
        If old IsNot Nothing Then old.Dispose()
    End Sub

    ''' <summary>
    ''' Draws a picture at its own size with its top-left corner at x, y. Sx1_1 and Sy1_1 move the
    ''' right and bottom edges, Sx1_2 and Sy1_2 the left and top ones. BkfCnt brightens it and
    ''' alpha sets its opacity.
    ''' </summary>
    Private Sub DrawPic(ByVal g As Graphics, ByVal pic As PictureBox, ByVal x As Integer, ByVal y As Integer, Optional ByVal Sx1_1 As Integer = 0, Optional ByVal Sx1_2 As Integer = 0, Optional ByVal Sy1_1 As Integer = 0, Optional ByVal Sy1_2 As Integer = 0, Optional ByVal BkfCnt As Integer = 0, Optional ByVal alpha As Single = 1)
        Dim img As Image = pic.Image
        ' Sx1_2 and Sy1_2 shift the left and top edges, and the size absorbs both pairs, so the
        ' picture is stretched to fit. For example, a 30 px wide picture with Sx1_1 = 4 and Sx1_2
        ' = -4 starts at x - 4 and is drawn 38 px wide.
        Dim dest As New Rectangle(x + Sx1_2, y + Sy1_2, img.Width + Sx1_1 - Sx1_2, img.Height + Sy1_1 - Sy1_2)
        ' When there is no brightening and full opacity, the plain draw is used without image
        ' attributes.
        If BkfCnt = 0 And alpha = 1 Then
            g.DrawImage(img, dest)
            Return
        End If
        Dim cm As New ColorMatrix()
        ' Row 4 of the matrix adds a constant to the red, green and blue channels. For example,
        ' BkfCnt 10 adds 0.3 on the 0 to 1 scale, pushing the picture toward white.
        cm.Matrix40 = BkfCnt * 0.03F
        cm.Matrix41 = BkfCnt * 0.03F
        cm.Matrix42 = BkfCnt * 0.03F
        ' Matrix33 scales each pixel's own alpha, so already transparent pixels stay transparent.
        cm.Matrix33 = alpha
        Using ia As New ImageAttributes()
            ia.SetColorMatrix(cm)
            g.DrawImage(img, dest, 0, 0, img.Width, img.Height, GraphicsUnit.Pixel, ia)
        End Using
    End Sub

    ''' <summary>
    ''' Draws a picture turned by rot degrees about its centre, its top-left corner at x, y.
    ''' </summary>
    Private Sub DrawRot(ByVal g As Graphics, ByVal pic As PictureBox, ByVal x As Double, ByVal y As Double, ByVal rot As Double)
        Dim w As Integer = pic.Image.Width
        Dim h As Integer = pic.Image.Height
        ' The picture is moved to its centre, turned there, and drawn back by half its size, so it
        ' rotates in place.
        g.TranslateTransform(x + w / 2, y + h / 2)
        g.RotateTransform(rot)
        g.DrawImage(pic.Image, -w \ 2, -h \ 2, w, h)
        ' Resetting restores the identity transform. DisplayImage sets no other transform, so the
        ' draws after this one are unaffected.
        g.ResetTransform()
    End Sub

    ''' <summary>
    ''' Draws the picture at every active slot of one bullet family.
    ''' </summary>
    Private Sub DrawVal(ByVal g As Graphics, ByVal x(,) As Integer, ByVal y(,) As Integer, ByVal active(,) As Integer, ByVal pic As PictureBox)
        ' The bounds come from active, so x and y must be at least as large in both dimensions.
        For i As Integer = 0 To active.GetUpperBound(0)
            For j As Integer = 0 To active.GetUpperBound(1)
                If active(i, j) = 1 Then DrawPic(g, pic, x(i, j), y(i, j))
            Next j
        Next i
    End Sub

    ''' <summary>
    ''' Draws the top acnt rows of the boss beam picture while the beam is active.
    ''' </summary>
    Private Sub DrawBeam(ByVal g As Graphics, ByVal Active As Integer, ByVal Px As Integer, ByVal Py As Integer, ByVal acnt As Integer)
        ' The acnt > 0 test skips the draw entirely while the beam has no length yet.
        If Active = 1 And acnt > 0 Then
            Dim w As Integer = picB_Laser1_1.Image.Width
            ' The source and destination rectangles are the same size, so the top acnt rows are
            ' copied unscaled and the beam lengthens as acnt grows.
            g.DrawImage(picB_Laser1_1.Image, New Rectangle(Px, Py, w, acnt), New Rectangle(0, 0, w, acnt), GraphicsUnit.Pixel)
        End If
    End Sub

    ''' <summary>
    ''' The picture box of that name; the frame sets are named by their frame number.
    ''' </summary>
    Private Function Pic(ByVal name As String) As PictureBox
        ' Only the form's own controls are searched by name, so every picture box fetched this way
        ' must sit directly on the form.
        Return CType(Controls(name), PictureBox)
    End Function

End Class
