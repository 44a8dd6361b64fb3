' Runs the game one timer tick at a time. Timer1_Tick draws the frame and moves the backgrounds,
' the Jiki and every Teki slot. It then fires and moves each bullet and laser pool. Next it
' advances m_GameTime, and the Put_Game routines spawn Teki when the counter hits exact frame
' values. m_Back_No, set by each stage routine, is the shared switch that decides which firing
' groups run in the tick. At 11400 the counter wraps to 0 after the high score is kept.
' Form1_KeyDown only writes fields that the next ticks read, so input takes effect through the
' timer loop.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the schedule for the stage from 8000 on. Every test is an exact equality on
    ''' m_GameTime, and the counter rises by one before this runs, so each spawn fires once per pass
    ''' of the game loop. The statements are not in time order; only the frame value decides when
    ''' each one runs.
    ''' </summary>
    Private Sub Put_Game_No1_5()

        'GameTime 8000 - 10000 ( 1 - 5 copy ) ( Bgm9 )

        If (m_GameTime = 8000 + 1) Then InitData1_1()
        ' This runs one frame after InitData1_1. A value of 5 passes every m_Back_No threshold in
        ' Timer1_Tick (1, 2, 3 and 4), so every gated firing group is active in this stage.
        If (m_GameTime = 8000 + 2) Then m_Back_No = 5

        ' (B270 - 30) / 2 is the shared base x for all spawns here, and the offsets are added to
        ' it. Every spawn in this stage starts at y -550 with trailing arguments 0 and 4, except
        ' boss slots 30 and 31.
        If (m_GameTime = 8000 + 160) Then Call PutTeki1_1p(44, (B270 - 30) / 2, -550, 0, 4)
        ' Slots 45 and 46 share frame 8200 and sit 80 to either side of the base x, so they appear
        ' as a mirrored pair.
        If (m_GameTime = 8000 + 200) Then Call PutTeki1_1p(45, (B270 - 30) / 2 - 80, -550, 0, 4)
        If (m_GameTime = 8000 + 200) Then Call PutTeki1_1p(46, (B270 - 30) / 2 + 80, -550, 0, 4)

        If (m_GameTime = 8000 + 250) Then Call PutTeki1_1p(20, (B270 - 30) / 2, -550, 0, 4)
        If (m_GameTime = 8000 + 260) Then Call PutTeki1_1p(21, (B270 - 30) / 2 - 60, -550, 0, 4)
        If (m_GameTime = 8000 + 270) Then Call PutTeki1_1p(22, (B270 - 30) / 2 + 60, -550, 0, 4)

        ' Slots 0 to 15 spawn in left/right pairs, 70 either side of the base, every 30 frames
        ' with a 60-frame gap after 8390. The same slots are placed again from 8900, and calling
        ' PutTeki1_1p on a slot simply places it anew.
        If (m_GameTime = 8000 + 300) Then
            Call PutTeki1_1p(0, (B270 - 30) / 2 - 70, -550, 0, 4)
            Call PutTeki1_1p(1, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 8000 + 330) Then
            Call PutTeki1_1p(2, (B270 - 30) / 2 - 70, -550, 0, 4)
            Call PutTeki1_1p(3, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 8000 + 360) Then
            Call PutTeki1_1p(4, (B270 - 30) / 2 - 70, -550, 0, 4)
            Call PutTeki1_1p(5, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 8000 + 390) Then
            Call PutTeki1_1p(6, (B270 - 30) / 2 - 70, -550, 0, 4)
            Call PutTeki1_1p(7, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 8000 + 450) Then
            Call PutTeki1_1p(8, (B270 - 30) / 2 - 70, -550, 0, 4)
            Call PutTeki1_1p(9, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 8000 + 480) Then
            Call PutTeki1_1p(10, (B270 - 30) / 2 - 70, -550, 0, 4)
            Call PutTeki1_1p(11, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 8000 + 510) Then
            Call PutTeki1_1p(12, (B270 - 30) / 2 - 70, -550, 0, 4)
            Call PutTeki1_1p(13, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 8000 + 540) Then
            Call PutTeki1_1p(14, (B270 - 30) / 2 - 70, -550, 0, 4)
            Call PutTeki1_1p(15, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If

        ' Init_Teki1_1_E_Val0_1_0 runs before the spawn on the same frame, so slot 20 is placed
        ' after that reset. The same reset comes again at 9140 before slots 14 and 15.
        If (m_GameTime = 8000 + 580) Then Call Init_Teki1_1_E_Val0_1_0() : Call PutTeki1_1p(20, (B270 - 30) / 2, -550, 0, 4)
        If (m_GameTime = 8000 + 590) Then Call PutTeki1_1p(21, (B270 - 30) / 2 - 60, -550, 0, 4)
        If (m_GameTime = 8000 + 600) Then Call PutTeki1_1p(22, (B270 - 30) / 2 + 60, -550, 0, 4)

        If (m_GameTime = 8000 + 650) Then Call PutTeki1_1p(23, (B270 - 30) / 2 - 70, -550, 0, 4)
        If (m_GameTime = 8000 + 660) Then Call PutTeki1_1p(24, (B270 - 30) / 2 + 70, -550, 0, 4)

        If (m_GameTime = 8000 + 670) Then Call PutTeki1_1p(25, (B270 - 30) / 2, -550, 0, 4)

        If (m_GameTime = 8000 + 720) Then Call PutTeki1_1p(26, (B270 - 30) / 2 - 80, -550, 0, 4)
        If (m_GameTime = 8000 + 720) Then Call PutTeki1_1p(27, (B270 - 30) / 2 + 80, -550, 0, 4)

        If (m_GameTime = 8000 + 740) Then Call PutTeki1_1p(28, (B270 - 30) / 2, -550, 0, 4)

        If (m_GameTime = 8000 + 770) Then Call PutTeki1_1p(44, (B270 - 30) / 2, -550, 0, 4)
        If (m_GameTime = 8000 + 800) Then Call PutTeki1_1p(45, (B270 - 30) / 2 - 80, -550, 0, 4)
        If (m_GameTime = 8000 + 800) Then Call PutTeki1_1p(46, (B270 - 30) / 2 + 80, -550, 0, 4)

        If (m_GameTime = 8000 + 840) Then Call PutTeki1_1p(29, (B270 - 30) / 2, -550, 0, 4)

        If (m_GameTime = 8000 + 900) Then
            Call PutTeki1_1p(0, (B270 - 30) / 2 - 70, -550, 0, 4)
            Call PutTeki1_1p(1, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 8000 + 930) Then
            Call PutTeki1_1p(2, (B270 - 30) / 2 - 70, -550, 0, 4)
            Call PutTeki1_1p(3, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 8000 + 960) Then
            Call PutTeki1_1p(4, (B270 - 30) / 2 - 70, -550, 0, 4)
            Call PutTeki1_1p(5, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 8000 + 990) Then
            Call PutTeki1_1p(6, (B270 - 30) / 2 - 70, -550, 0, 4)
            Call PutTeki1_1p(7, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 8000 + 1050) Then
            Call PutTeki1_1p(8, (B270 - 30) / 2 - 70, -550, 0, 4)
            Call PutTeki1_1p(9, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 8000 + 1080) Then
            Call PutTeki1_1p(10, (B270 - 30) / 2 - 70, -550, 0, 4)
            Call PutTeki1_1p(11, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 8000 + 1110) Then
            Call PutTeki1_1p(12, (B270 - 30) / 2 - 70, -550, 0, 4)
            Call PutTeki1_1p(13, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 8000 + 1140) Then
            Call Init_Teki1_1_E_Val0_1_0()
            Call PutTeki1_1p(14, (B270 - 30) / 2 - 70, -550, 0, 4)
            Call PutTeki1_1p(15, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If

        'Boss 30 31

        If (m_GameTime = 8000 + 1340) Then Call PutTeki1_1p(30, (B270 - 30) / 2 - 220, (B480 - 30) / 2 - 140, 4, 0)
        ' Slot 30 is driven directly on frames 8370 to 8570 inclusive, which is 201 frames. y
        ' gains 1.52 each frame, for 305.52 in all. x drops by 4 each frame only while
        ' ch_Teki1_1_BonBon(30) is 0; the Else branch leaves x as it is.
        If (m_GameTime >= 8000 + 1370 And m_GameTime <= 8000 + 1570) Then
            If (ch_Teki1_1_BonBon(30) = 0) Then ch_Teki1_1_Px(30) -= 4 Else ch_Teki1_1_Px(30) -= 0
            ch_Teki1_1_Py(30) += 1.52
        End If
        ' Slot 31 mirrors slot 30: it is placed 220 right of the base instead of left, with 4th
        ' argument -4, and it moves +4 in x over the same frames.
        If (m_GameTime = 8000 + 1340) Then Call PutTeki1_1p(31, (B270 - 30) / 2 + 220, (B480 - 30) / 2 - 140, -4, 0)
        If (m_GameTime >= 8000 + 1370 And m_GameTime <= 8000 + 1570) Then
            If (ch_Teki1_1_BonBon(31) = 0) Then ch_Teki1_1_Px(31) += 4 Else ch_Teki1_1_Px(31) -= 0
            ch_Teki1_1_Py(31) += 1.52
        End If

        ' Slot 29 comes at 9295, before the bosses at 9340, although it is written after them.
        If (m_GameTime = 8000 + 1295) Then Call PutTeki1_1p(29, (B270 - 30) / 2, -550, 0, 4)

        If (m_GameTime = 8000 + 1330) Then Call PutTeki1_1p(23, (B270 - 30) / 2 - 50, -550, 0, 4)
        If (m_GameTime = 8000 + 1330) Then Call PutTeki1_1p(24, (B270 - 30) / 2 + 50, -550, 0, 4)

        If (m_GameTime = 8000 + 1360) Then Call PutTeki1_1p(20, (B270 - 30) / 2 - 100, -550, 0, 4)
        If (m_GameTime = 8000 + 1360) Then Call PutTeki1_1p(21, (B270 - 30) / 2 + 100, -550, 0, 4)

        If (m_GameTime = 8000 + 1410) Then Call PutTeki1_1p(48, (B270 - 30) / 2 - 130, -550, 0, 4)
        If (m_GameTime = 8000 + 1410) Then Call PutTeki1_1p(49, (B270 - 30) / 2 + 130, -550, 0, 4)

        If (m_GameTime = 8000 + 1500) Then Call PutTeki1_1p(50, (B270 - 30) / 2 - 20, -550, 0, 4)

        ' Slot ch_Teki1_1_MAX is the last one spawned in this stage. The loops in Timer1_Tick end
        ' at this index, and the E55 laser check reads its y.
        If (m_GameTime = 8000 + 1640) Then Call PutTeki1_1p(ch_Teki1_1_MAX, (B270 - 30) / 2, -550, 0, 4)

    End Sub

    ''' <summary>
    ''' Only resets the data at 10001 and sets m_Back_No to 6 at 10002. No spawns follow, and the
    ''' game loop runs on to the wrap at 11400.
    ''' </summary>
    Private Sub Put_Game_No1_6()

        'GameTime 10000 - 10000 END ( 1 - 6 copy ) ( Bgm13 )

        If (m_GameTime = 10000 + 1) Then InitData1_1()
        If (m_GameTime = 10000 + 2) Then m_Back_No = 6

    End Sub

    ''' <summary>
    ''' The order within one tick is: draw, move the scene, fire and move the pools, advance
    ''' m_GameTime, then run the spawn schedules. Anything spawned this tick is drawn and moved only
    ''' from the next tick on.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick

        Dim i As Integer
        Dim j As Integer
        Dim ch As Integer

        ' Sets the window size again on every tick. igs1_1 of 0 gives 286 by 519, and 1 to 8 gives
        ' WG1366 by HG768. Any other value leaves the size alone.
        If (igs1_1 = 0) Then Me.Size = New System.Drawing.Size(286, 519)
        If (igs1_1 >= 1 And igs1_1 <= 8) Then Me.Size = New System.Drawing.Size(WG1366, HG768)

        ' Frame 201 comes once per cycle, after the wrap at 11400 has already copied a higher
        ' score into m_HiScore. Zeroing m_Score here therefore starts each run afresh.
        If (m_GameTime = 201) Then m_Score = 0
        DisplayImage()

        MoveBack1_1()
        MoveJBack0_1()

        MoveJiki1_1Shot1_1()
        MoveJiki1_1()

        'Teki 0 - 44

        MoveTeki1_1(0)
        MoveTeki1_1(1)
        MoveTeki1_1(2)
        MoveTeki1_1(3)
        MoveTeki1_1(4)
        MoveTeki1_1(5)
        MoveTeki1_1(6)
        MoveTeki1_1(7)
        MoveTeki1_1(8)
        MoveTeki1_1(9)
        MoveTeki1_1(10)
        MoveTeki1_1(11)
        MoveTeki1_1(12)
        MoveTeki1_1(13)
        MoveTeki1_1(14)
        MoveTeki1_1(15)

        ' Slots 20 to 44 are moved one by one in index order, and slots 45 to 55 follow below.
        MoveTeki1_1(20)
        MoveTeki1_1(21)
        MoveTeki1_1(22)
        MoveTeki1_1(23)
        MoveTeki1_1(24)
        MoveTeki1_1(25)
        MoveTeki1_1(26)
        MoveTeki1_1(27)
        MoveTeki1_1(28)
        MoveTeki1_1(29)
        MoveTeki1_1(30)
        MoveTeki1_1(31)
        MoveTeki1_1(32)
        MoveTeki1_1(33)
        MoveTeki1_1(34)
        MoveTeki1_1(35)
        MoveTeki1_1(36)
        MoveTeki1_1(37)
        MoveTeki1_1(38)
        MoveTeki1_1(39)
        MoveTeki1_1(40)
        MoveTeki1_1(41)
        MoveTeki1_1(42)
        MoveTeki1_1(43)
        MoveTeki1_1(44)

        'Teki 45 - 55

        MoveTeki1_1(45)
        MoveTeki1_1(46)
        MoveTeki1_1(47)
        MoveTeki1_1(48)
        MoveTeki1_1(49)
        MoveTeki1_1(50)
        MoveTeki1_1(51)
        MoveTeki1_1(52)
        MoveTeki1_1(53)
        MoveTeki1_1(54)
        MoveTeki1_1(55)

        'BossE51 Laser1
        If (ch_Teki1_1_Py(51) >= 0 + 30) Then Call SetTeki1_1_E51_B_Laser1_1()
        ' The Set call fires only while slot 51 is at y 30 or lower on screen. The Move call runs
        ' every tick, so lasers already fired keep moving whatever the slot does next. The pairs
        ' below for 52 to 55 follow the same rule.
        Call MoveTeki1_1_E51_B_Laser1_1()

        'BossE52 Laser2
        If (ch_Teki1_1_Py(52) >= 0 + 30) Then Call SetTeki1_1_E52_B_Laser1_1()
        Call MoveTeki1_1_E52_B_Laser1_1()

        'BossE53 Laser1
        If (ch_Teki1_1_Py(53) >= 0 + 30) Then Call SetTeki1_1_E53_B_Laser1_1()
        Call MoveTeki1_1_E53_B_Laser1_1()

        'BossE54 Laser2
        If (ch_Teki1_1_Py(54) >= 0 + 30) Then Call SetTeki1_1_E54_B_Laser1_1()
        Call MoveTeki1_1_E54_B_Laser1_1()

        'BossE55 Laser1
        If (ch_Teki1_1_Py(ch_Teki1_1_MAX) >= 0 + 30) Then Call SetTeki1_1_E55_B_Laser1_1()
        Call MoveTeki1_1_E55_B_Laser1_1()

        'MoveTeki1_Val1_S1_36_1_1_1_1

        If (m_Back_No >= 3) Then
            ' When m_Back_No is 3 or more, slots 47 to ch_Teki1_1_MAX fire both the 0 and 1
            ' variants. The -30 threshold lets firing start while a slot is still just above y 0.
            For i = 47 To ch_Teki1_1_MAX
                If (ch_Teki1_1_Py(i) >= 0 - 30) Then Call SetTeki1_1_E_Val1_S1_36r_1_1_1_0(i) : Call SetTeki1_1_E_Val1_S1_36r_1_1_1_1(i)
            Next i
        End If
        'MoveTeki1_Val1_S1_36_1_1_1_1

        If (m_Back_No >= 2) Then
            ' This group covers slots 29 to 46 from m_Back_No 2 upward, with the same -30
            ' threshold and paired calls.
            For j = 29 To 46
                If (ch_Teki1_1_Py(j) >= 0 - 30) Then Call SetTeki1_1_E_Val1_S1_36_1_1_1_0(j) : Call SetTeki1_1_E_Val1_S1_36_1_1_1_1(j)
            Next j
        End If

        'MoveTeki1_Val1_36_1_1_1_1

        If (m_Back_No >= 4) Then
            ' This group needs m_Back_No 4 or more, and the slot must have reached y 0 rather than
            ' -30.
            For i = 47 To ch_Teki1_1_MAX
                If (ch_Teki1_1_Py(i) >= 0) Then Call SetTeki1_1_E_Val1_36_1_0(i) : Call SetTeki1_1_E_Val1_36_1_1(i)
            Next i
        End If

        'MoveTeki1_Val1_36_1_1_1_1

        If (m_Back_No >= 1) Then
            ' m_Back_No 1 is enough here, so this group runs in every stage from the first.
            For i = 47 To ch_Teki1_1_MAX
                If (ch_Teki1_1_Py(i) >= 0 - 30) Then Call SetTeki1_1_E_Val1_36_1_1_1_0(i) : Call SetTeki1_1_E_Val1_36_1_1_1_1(i)
            Next i
        End If

        'SetTeki1_Val0_1_0_*

        For i = 0 To 19
            ' For slots 0 to 19 whose ch_Teki1_1_Rt1_1 is 16 to 30 inclusive,
            ' PutTeki1_1_E_K_Val0_1_0 is called once for each j from 0 to
            ' ch_Teki1_1_E_K_Val0_1_0_MAX. That is MAX + 1 calls per slot per tick.
            For j = 0 To ch_Teki1_1_E_K_Val0_1_0_MAX
                If (ch_Teki1_1_Py(i) >= 0 - 30) Then
                    If (ch_Teki1_1_Rt1_1(i) >= 16 And ch_Teki1_1_Rt1_1(i) <= 30) Then

                        'SetTeki1_Val1_1_1_*

                        Call PutTeki1_1_E_K_Val0_1_0(i, j)
                    End If
                End If
            Next j
        Next i

        ' No stage gate here: every slot from 20 up that has reached y -30 calls this Set each
        ' tick.
        For i = 20 To ch_Teki1_1_MAX
            If (ch_Teki1_1_Py(i) >= 0 - 30) Then Call SetTeki1_1_E_Val0_1_0(i)
        Next i

        For i = 20 To ch_Teki1_1_MAX
            If (ch_Teki1_1_Py(i) >= 0 - 30) Then Call SetTeki1_1_E_Val1_1_0(i)
        Next i

        ' Slots 29, 30 and 31 use threshold 0 and run in every stage.
        If (ch_Teki1_1_Py(29) >= 0) Then Call SetTeki1_1Val36e_1_1(29)
        If (ch_Teki1_1_Py(30) >= 0) Then Call SetTeki1_1Val36e_1_1(30)
        If (ch_Teki1_1_Py(31) >= 0) Then Call SetTeki1_1Val36e_1_1(31)

        ' Slot 29 fires this pair in every stage, while slots 30 and 31 need m_Back_No 3 or more.
        If (ch_Teki1_1_Py(29) >= 0) Then Call SetTeki1_1Val36_1_1_1(29) : Call SetTeki1_1Val36_1_2_1(29)

        If (m_Back_No >= 3) Then
            If (ch_Teki1_1_Py(30) >= 0) Then Call SetTeki1_1Val36_1_1_1(30) : Call SetTeki1_1Val36_1_2_1(30)
            If (ch_Teki1_1_Py(31) >= 0) Then Call SetTeki1_1Val36_1_1_1(31) : Call SetTeki1_1Val36_1_2_1(31)
        End If

        ' Slots 47 to 53 each use only variants _1_1_1 and _1_2_1.
        If (ch_Teki1_1_Py(47) >= 0) Then Call SetTeki1_1Val36_1_1_1(47) : Call SetTeki1_1Val36_1_2_1(47)
        If (ch_Teki1_1_Py(48) >= 0) Then Call SetTeki1_1Val36_1_1_1(48) : Call SetTeki1_1Val36_1_2_1(48)
        If (ch_Teki1_1_Py(49) >= 0) Then Call SetTeki1_1Val36_1_1_1(49) : Call SetTeki1_1Val36_1_2_1(49)
        If (ch_Teki1_1_Py(50) >= 0) Then Call SetTeki1_1Val36_1_1_1(50) : Call SetTeki1_1Val36_1_2_1(50)
        If (ch_Teki1_1_Py(51) >= 0) Then Call SetTeki1_1Val36_1_1_1(51) : Call SetTeki1_1Val36_1_2_1(51)
        If (ch_Teki1_1_Py(52) >= 0) Then Call SetTeki1_1Val36_1_1_1(52) : Call SetTeki1_1Val36_1_2_1(52)
        If (ch_Teki1_1_Py(53) >= 0) Then Call SetTeki1_1Val36_1_1_1(53) : Call SetTeki1_1Val36_1_2_1(53)

        ' Slots 54 and ch_Teki1_1_MAX call all eight variants, _1_1_1 to _1_1_4 and _1_2_1 to
        ' _1_2_4, in that order.
        If (ch_Teki1_1_Py(54) >= 0) Then Call SetTeki1_1Val36_1_1_1(54) : Call SetTeki1_1Val36_1_1_2(54) : Call SetTeki1_1Val36_1_1_3(54) : Call SetTeki1_1Val36_1_1_4(54) : Call SetTeki1_1Val36_1_2_1(54) : Call SetTeki1_1Val36_1_2_2(54) : Call SetTeki1_1Val36_1_2_3(54) : Call SetTeki1_1Val36_1_2_4(54)
        If (ch_Teki1_1_Py(ch_Teki1_1_MAX) >= 0) Then Call SetTeki1_1Val36_1_1_1(ch_Teki1_1_MAX) : Call SetTeki1_1Val36_1_1_2(ch_Teki1_1_MAX) : Call SetTeki1_1Val36_1_1_3(ch_Teki1_1_MAX) : Call SetTeki1_1Val36_1_1_4(ch_Teki1_1_MAX) : Call SetTeki1_1Val36_1_2_1(ch_Teki1_1_MAX) : Call SetTeki1_1Val36_1_2_2(ch_Teki1_1_MAX) : Call SetTeki1_1Val36_1_2_3(ch_Teki1_1_MAX) : Call SetTeki1_1Val36_1_2_4(ch_Teki1_1_MAX)

        'MoveTeki1_Val1_6_1_1_1

        For i = 47 To ch_Teki1_1_MAX
            ' For each slot from 47 up, variants 1 to 3 of both series need m_Back_No 2 or more,
            ' and variant 4 needs 4 or more.
            If (m_Back_No >= 2) Then
                If (ch_Teki1_1_Py(i) >= 0 - 30) Then Call SetTeki1_1_E_Val1_6_1_1(i)
                If (ch_Teki1_1_Py(i) >= 0 - 30) Then Call SetTeki1_1_E_Val1_6_1_2(i)
                If (ch_Teki1_1_Py(i) >= 0 - 30) Then Call SetTeki1_1_E_Val1_6_1_3(i)
            End If
            If (m_Back_No >= 4) Then
                If (ch_Teki1_1_Py(i) >= 0 - 30) Then Call SetTeki1_1_E_Val1_6_1_4(i)
            End If
            If (m_Back_No >= 2) Then
                If (ch_Teki1_1_Py(i) >= 0 - 30) Then Call SetTeki1_1_E_Val1_6_2_1(i)
                If (ch_Teki1_1_Py(i) >= 0 - 30) Then Call SetTeki1_1_E_Val1_6_2_2(i)
                If (ch_Teki1_1_Py(i) >= 0 - 30) Then Call SetTeki1_1_E_Val1_6_2_3(i)
            End If
            If (m_Back_No >= 4) Then
                If (ch_Teki1_1_Py(i) >= 0 - 30) Then Call SetTeki1_1_E_Val1_6_2_4(i)
            End If
        Next i

        'Teki 5 - 6

        For ch = 0 To ch_Teki1_1_MAX
            ' The test does not use j, so a qualifying slot calls SetTeki1_1_M_Val1_1_0 six times
            ' each tick.
            For j = 0 To 5
                ' In VB And binds tighter than Or, so the five windows are joined with Or first
                ' and then combined with Py <= 120. The windows are 1400-2000, 3400-4000,
                ' 5400-6000, 7400-8000 and 9400-10000, the last 600 frames of each 2000-frame
                ' block. For example, 3500 passes and 4100 does not.
                If ((m_GameTime >= 1400 And m_GameTime <= 2000 Or m_GameTime >= 1400 + 2000 And m_GameTime <= 4000 Or m_GameTime >= 3400 + 2000 And m_GameTime <= 6000 Or m_GameTime >= 5400 + 2000 And m_GameTime <= 8000 Or m_GameTime >= 7400 + 2000 And m_GameTime <= 10000) And ch_Teki1_1_Py(ch) <= 120) Then Call SetTeki1_1_M_Val1_1_0(ch)
            Next j
        Next ch

        ' This runs between the two Set loops. Items set by the loop above are moved in this same
        ' tick, while those set by the loop below first move on the next tick.
        MoveTeki1_1_M_Val1_1_1()

        For ch = 0 To ch_Teki1_1_MAX
            For j = 0 To 5
                If ((m_GameTime >= 1400 And m_GameTime <= 2000 Or m_GameTime >= 1400 + 2000 And m_GameTime <= 4000 Or m_GameTime >= 3400 + 2000 And m_GameTime <= 6000 Or m_GameTime >= 5400 + 2000 And m_GameTime <= 8000 Or m_GameTime >= 7400 + 2000 And m_GameTime <= 10000) And ch_Teki1_1_Py(ch) <= 120) Then Call SetTeki1_1_M_Val1_1_1(ch)
            Next j
        Next ch

        MoveTeki1_1_M_Val1_1_0()

        ' Every Move call from here down runs each tick with no m_Back_No or y test, so bullets
        ' already fired keep moving after a stage change.
        MoveTeki1_1_E_Val1_S1_36r_1_1_1_0()

        MoveTeki1_1_E_Val1_S1_36r_1_1_1_1()

        MoveTeki1_1_E_Val1_S1_36_1_1_1_0()

        MoveTeki1_1_E_Val1_S1_36_1_1_1_1()

        MoveTeki1_1_E_Val1_36_1_0()

        MoveTeki1_1_E_Val1_36_1_1()

        'MoveTeki1_Val1_36_1_1_1_1

        MoveTeki1_1_E_Val1_36_1_1_1_0()

        MoveTeki1_1_E_Val1_36_1_1_1_1()

        MoveTeki1_1_E_K_Val0_1_0()

        MoveTeki1_1_E_Val0_1_0()

        MoveTeki1_1_E_Val1_1_0()

        MoveTeki1_1Val36e_1_1()

        MoveTeki1_1Val36_1_1_1()

        MoveTeki1_1Val36_1_1_2()

        MoveTeki1_1Val36_1_1_3()

        MoveTeki1_1Val36_1_1_4()

        MoveTeki1_1Val36_1_2_1()

        MoveTeki1_1Val36_1_2_2()

        MoveTeki1_1Val36_1_2_3()

        MoveTeki1_1Val36_1_2_4()

        MoveTeki1_1_E_Val1_6_1_1()
        MoveTeki1_1_E_Val1_6_1_2()
        MoveTeki1_1_E_Val1_6_1_3()
        MoveTeki1_1_E_Val1_6_1_4()
        MoveTeki1_1_E_Val1_6_2_1()
        MoveTeki1_1_E_Val1_6_2_2()
        MoveTeki1_1_E_Val1_6_2_3()
        MoveTeki1_1_E_Val1_6_2_4()

        ' The Jiki ray, coins, items and lock-on run after all the Teki pools in each tick.
        MoveJiki1_1_Ray1_1()

        MoveCoinItem1_1()

        MoveItem1_1()

        PutJiki1_1_Lock1_1()

        ' The counter rises before the schedules run. For example, a tick that starts at 8000
        ' reaches 8001 and runs InitData1_1 in Put_Game_No1_5.
        m_GameTime += 1

        ' All six schedules run on every tick, and each acts only on the frame values it tests.
        Put_Game_No1_1()
        Put_Game_No1_2()
        Put_Game_No1_3()
        Put_Game_No1_4()
        Put_Game_No1_5()
        Put_Game_No1_6()

        ' After the reset the next tick raises the counter to 1 before the schedules run, so frame
        ' 0 is never checked by them.
        If (m_GameTime >= 11400) Then
            If (m_Score > m_HiScore) Then m_HiScore = m_Score
            m_GameTime = 0
        End If

    End Sub

    ''' <summary>
    ''' Writes only velocity, shot, selection and timer fields, which the next ticks then read.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown

        Select Case (e.KeyCode)

            Case Keys.Up
                ' When igs1_1 is 6 to 8 the arrow keys are rotated: Up and Down set Dx to -8 and
                ' +8, and Left and Right set Dy to +8 and -8. Sx counters grow by 4 only while at
                ' 0 to 10, and Sy by 5 while at 0 to 16. From 0, Sx goes 0, 4, 8, 12 and stops; Sy
                ' goes 0, 5, 10, 15, 20 and stops.
                If (igs1_1 >= 6 And igs1_1 <= 8) Then
                    ch_Jiki1_1_Dx = 0 - 8
                    If (ch_Jiki1_1_Sx1_2 >= 0 And ch_Jiki1_1_Sx1_2 <= 10) Then ch_Jiki1_1_Sx1_2 += 4
                    If (ch_Jiki1_1_Sy1_2 >= 0 And ch_Jiki1_1_Sy1_2 <= 16) Then ch_Jiki1_1_Sy1_2 += 5
                Else
                    ch_Jiki1_1_Dy = 0 - 8
                End If

            Case Keys.Down
                If (igs1_1 >= 6 And igs1_1 <= 8) Then
                    ch_Jiki1_1_Dx = 0 + 8
                    If (ch_Jiki1_1_Sx1_1 >= 0 And ch_Jiki1_1_Sx1_1 <= 10) Then ch_Jiki1_1_Sx1_1 += 4
                    If (ch_Jiki1_1_Sy1_1 >= 0 And ch_Jiki1_1_Sy1_1 <= 16) Then ch_Jiki1_1_Sy1_1 += 5
                Else
                    ch_Jiki1_1_Dy = 0 + 8
                End If

            Case Keys.Left
                If (igs1_1 >= 6 And igs1_1 <= 8) Then
                    ch_Jiki1_1_Dy = 0 + 8
                Else
                    ch_Jiki1_1_Dx = 0 - 8
                    If (ch_Jiki1_1_Sx1_2 >= 0 And ch_Jiki1_1_Sx1_2 <= 10) Then ch_Jiki1_1_Sx1_2 += 4
                    If (ch_Jiki1_1_Sy1_2 >= 0 And ch_Jiki1_1_Sy1_2 <= 16) Then ch_Jiki1_1_Sy1_2 += 5
                End If

            Case Keys.Right
                If (igs1_1 >= 6 And igs1_1 <= 8) Then
                    ch_Jiki1_1_Dy = 0 - 8
                Else
                    ch_Jiki1_1_Dx = 0 + 8
                    If (ch_Jiki1_1_Sx1_1 >= 0 And ch_Jiki1_1_Sx1_1 <= 10) Then ch_Jiki1_1_Sx1_1 += 4
                    If (ch_Jiki1_1_Sy1_1 >= 0 And ch_Jiki1_1_Sy1_1 <= 16) Then ch_Jiki1_1_Sy1_1 += 5
                End If

            ' VB Select Case has no fall-through, so B is caught and does nothing; it does not
            ' reach the Z case.
            Case Keys.B
            Case Keys.Z
                m_Jiki_No = 1
            Case Keys.X
                m_Jiki_No = 2

            Case Keys.Q
                D2_1D = 1
            Case Keys.W
                D2_1D = 0

            Case Keys.Space
                ' Only raises the flag; the Jiki shot starts when the next tick's
                ' MoveJiki1_1Shot1_1 reads it.
                ch_Jiki1_1_Shot1_1_Py_Ft = 1

            Case Keys.S
                ' S stops the timer and A restarts it. KeyDown still runs while the timer is
                ' stopped, which is why A can resume play.
                If (Timer1.Enabled) Then Timer1.Enabled = False
            Case Keys.A
                If (Timer1.Enabled = False) Then Timer1.Enabled = True

        End Select

    End Sub

End Class
