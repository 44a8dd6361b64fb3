' Two stage scripts for a vertically scrolling shooter, plus the laser logic for two enemy slots.
' Put_Game_No1_1 and Put_Game_No1_2 are timelines: on each call they compare m_GameTime with fixed
' tick values and place enemies through PutTeki1_1p. They also steer the two large enemies in
' slots 30 and 31 directly. The E54 and E55 laser routines share one pattern: Put arms the laser,
' Move keeps it pinned to its owner enemy and lengthens it each call, and Init parks it far
' off-screen. Move also raises ch_Jiki1_1_BonBon when the beam tip overlaps the player box.
Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'ウィンドウサイズ

    '自機*****************
    '*********************

    '敵機*****************
    'キャラクタ位置座標

    'レーザー-*****************

    'レーザー-*****************

    '*********************

    Public Sub MoveTeki1_1_E54_B_Laser1_1()
        'レーザー-

        If (ch_Teki1_1_E54_B_Laser1_1_Active = 1) Then

            ' While active, the beam is re-anchored every call to enemy slot 54 at a fixed offset
            ' of -49 in x (-25 - 24) and +46 in y (15 + 31). It therefore moves with its owner
            ' rather than flying on its own.
            ch_Teki1_1_E54_B_Laser1_1_Px = ch_Teki1_1_Px(54) + -25 - 24
            ch_Teki1_1_E54_B_Laser1_1_Py = ch_Teki1_1_Py(54) + 15 + 31
            ' Beam length grows by 20 per call, capped at the laser image height. For an image 100
            ' high, it reads 20, 40, 60, 80, 100, then stays at 100.
            ch_Teki1_1_E54_B_Laser1_1_acnt = Math.Min(ch_Teki1_1_E54_B_Laser1_1_acnt + 20, picB_Laser1_1.Image.Height)


        End If

        ' A laser outside the -200 margin around 0..B270 and 0..B480 is reset. After Init the
        ' position is -5550, so an inactive laser fails this test again on every call and is
        ' simply reset to the same values.
        If (ch_Teki1_1_E54_B_Laser1_1_Px <= -200 Or ch_Teki1_1_E54_B_Laser1_1_Px >= B270 + 200 Or ch_Teki1_1_E54_B_Laser1_1_Py <= -200 Or ch_Teki1_1_E54_B_Laser1_1_Py >= B480 + 200) Then
            InitTeki1_1_E54_B_Laser1_1()  '初期化 
        End If

        ' Only the beam tip (Py + acnt) is tested vertically, against a band 10 to 50 below the
        ' player's Py. Horizontally, a 128-wide span is tested against a 50-wide span. The test
        ' runs even after the reset above, on the parked coordinates.
        If (ch_Teki1_1_E54_B_Laser1_1_Px + 128 >= ch_Jiki1_1_Px And ch_Teki1_1_E54_B_Laser1_1_Px <= ch_Jiki1_1_Px + 50 And ch_Teki1_1_E54_B_Laser1_1_Py + ch_Teki1_1_E54_B_Laser1_1_acnt >= ch_Jiki1_1_Py + 10 And ch_Teki1_1_E54_B_Laser1_1_Py + ch_Teki1_1_E54_B_Laser1_1_acnt <= ch_Jiki1_1_Py + 50) Then

            ' Only sets the flag; nothing in these routines clears it.
            ch_Jiki1_1_BonBon = 1  '自機ぼんぼん 


        End If

    End Sub

    ''' <summary>
    ''' Returns every E55 laser field to zero and parks it at -5550, -5550, far beyond the reset
    ''' margin used in Move.
    ''' </summary>
    Public Sub InitTeki1_1_E55_B_Laser1_1()
        ch_Teki1_1_E55_B_Laser1_1_Px = -5550
        ch_Teki1_1_E55_B_Laser1_1_Py = -5550
        ch_Teki1_1_E55_B_Laser1_1_Dx = 0
        ch_Teki1_1_E55_B_Laser1_1_Dy = 0
        ch_Teki1_1_E55_B_Laser1_1_Active = 0
        ch_Teki1_1_E55_B_Laser1_1_acnt = 0
        ch_Teki1_1_E55_B_Laser1_1_acnt2 = 0
        ch_Teki1_1_E55_B_Laser1_1_cnt = 0
    End Sub

    '敵-配置
    Public Sub PutTeki1_1_E55_B_Laser1_1()
        'レーザー-
        If (ch_Teki1_1_E55_B_Laser1_1_Active = 0) Then

            ' Because of the Active = 0 guard, repeated Put calls while the laser is live neither
            ' move it nor restart its growth. Unlike E54, the owner is the enemy at index
            ' ch_Teki1_1_MAX rather than a fixed slot.
            ch_Teki1_1_E55_B_Laser1_1_Px = ch_Teki1_1_Px(ch_Teki1_1_MAX) + -25 - 24
            ch_Teki1_1_E55_B_Laser1_1_Py = ch_Teki1_1_Py(ch_Teki1_1_MAX) + 15 + 31

            ch_Teki1_1_E55_B_Laser1_1_Dx = 0
            ch_Teki1_1_E55_B_Laser1_1_Dy = 0
            ch_Teki1_1_E55_B_Laser1_1_acnt = 0
            ch_Teki1_1_E55_B_Laser1_1_acnt2 = 0
            ch_Teki1_1_E55_B_Laser1_1_cnt = 0
            ch_Teki1_1_E55_B_Laser1_1_Active = 1
        End If

    End Sub

    '敵-設定
    Public Sub SetTeki1_1_E55_B_Laser1_1()
        'レーザー-
        PutTeki1_1_E55_B_Laser1_1()
    End Sub

    ''' <summary>
    ''' Same logic as the E54 version, but it follows the enemy at index ch_Teki1_1_MAX, with the
    ''' same -49/+46 offset, 20-per-call growth and tip-only hit test.
    ''' </summary>
    Public Sub MoveTeki1_1_E55_B_Laser1_1()
        'レーザー-

        If (ch_Teki1_1_E55_B_Laser1_1_Active = 1) Then

            ch_Teki1_1_E55_B_Laser1_1_Px = ch_Teki1_1_Px(ch_Teki1_1_MAX) + -25 - 24
            ch_Teki1_1_E55_B_Laser1_1_Py = ch_Teki1_1_Py(ch_Teki1_1_MAX) + 15 + 31
            ' Growth is bounded by the shared image picB_Laser1_1, so both lasers share one
            ' maximum length.
            ch_Teki1_1_E55_B_Laser1_1_acnt = Math.Min(ch_Teki1_1_E55_B_Laser1_1_acnt + 20, picB_Laser1_1.Image.Height)

        End If

        ' Off-screen reset, using the same margins as the E54 laser.
        If (ch_Teki1_1_E55_B_Laser1_1_Px <= -200 Or ch_Teki1_1_E55_B_Laser1_1_Px >= B270 + 200 Or ch_Teki1_1_E55_B_Laser1_1_Py <= -200 Or ch_Teki1_1_E55_B_Laser1_1_Py >= B480 + 200) Then
            InitTeki1_1_E55_B_Laser1_1()  '初期化 
        End If

        ' Hit box identical to the E54 laser: the tip must fall between Py + 10 and Py + 50 of the
        ' player.
        If (ch_Teki1_1_E55_B_Laser1_1_Px + 128 >= ch_Jiki1_1_Px And ch_Teki1_1_E55_B_Laser1_1_Px <= ch_Jiki1_1_Px + 50 And ch_Teki1_1_E55_B_Laser1_1_Py + ch_Teki1_1_E55_B_Laser1_1_acnt >= ch_Jiki1_1_Py + 10 And ch_Teki1_1_E55_B_Laser1_1_Py + ch_Teki1_1_E55_B_Laser1_1_acnt <= ch_Jiki1_1_Py + 50) Then

            ch_Jiki1_1_BonBon = 1  '自機ぼんぼん 


        End If

    End Sub

    ''' <summary>
    ''' Stage 1 timeline. Every event uses exact equality on m_GameTime, so this must run once per
    ''' tick with the counter rising by one. A skipped value loses that event, and a repeated value
    ''' fires it again. Source order does not matter across ticks, only within one tick.
    ''' </summary>
    Private Sub Put_Game_No1_1()

        '画面展開
        If (m_GameTime = 1) Then
            'データ初期化
            InitData1_1()
        End If

        ' The backdrop number is set one tick after the data reset at tick 1, so InitData1_1 runs
        ' first.
        If (m_GameTime = 2) Then
            m_Back_No = 1
        End If

        '雑魚３とリーダー機
        If (m_GameTime = 250) Then
            ' (B270 - 30) / 2 is the centre column used by every wave. For B270 = 270 it gives
            ' 120, so the flanking calls at -60 and +60 land at 60 and 180. Every wave entering
            ' from -550 passes the same trailing arguments 0, 4.
            PutTeki1_1p(20, (B270 - 30) / 2, -550, 0, 4)
        End If
        If (m_GameTime = 260) Then
            PutTeki1_1p(21, (B270 - 30) / 2 - 60, -550, 0, 4)
        End If
        If (m_GameTime = 270) Then
            PutTeki1_1p(22, (B270 - 30) / 2 + 60, -550, 0, 4)
        End If

        'リーダー機周り
        If (m_GameTime = 300) Then
            ' From here, slots 0 to 15 are placed in mirrored pairs 70 to either side of centre,
            ' one pair every 30 ticks with a 60-tick gap after tick 390.
            PutTeki1_1p(0, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(1, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 330) Then
            PutTeki1_1p(2, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(3, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 360) Then
            PutTeki1_1p(4, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(5, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 390) Then
            PutTeki1_1p(6, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(7, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If

        If (m_GameTime = 450) Then
            PutTeki1_1p(8, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(9, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 480) Then
            PutTeki1_1p(10, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(11, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 510) Then
            PutTeki1_1p(12, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(13, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 540) Then
            PutTeki1_1p(14, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(15, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If

        '同時攻撃
        If (m_GameTime = 580) Then
            'E_Val0用カウンタ
            Init_Teki1_1_E_Val0_1_0()
            ' The counter reset is called before slot 20 is placed in the same tick. Slots 20 to
            ' 22 are reused here after their earlier use at ticks 250 to 270.
            PutTeki1_1p(20, (B270 - 30) / 2, -550, 0, 4)
        End If
        If (m_GameTime = 590) Then
            PutTeki1_1p(21, (B270 - 30) / 2 - 60, -550, 0, 4)
        End If
        If (m_GameTime = 600) Then
            PutTeki1_1p(22, (B270 - 30) / 2 + 60, -550, 0, 4)
        End If
        If (m_GameTime = 650) Then
            PutTeki1_1p(23, (B270 - 30) / 2 - 70, -550, 0, 4)
        End If
        If (m_GameTime = 660) Then
            PutTeki1_1p(24, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 670) Then
            PutTeki1_1p(25, (B270 - 30) / 2, -550, 0, 4)
        End If
        ' Two separate checks on the same tick both fire, placing slots 26 and 27 together, 80
        ' either side of centre.
        If (m_GameTime = 720) Then
            PutTeki1_1p(26, (B270 - 30) / 2 - 80, -550, 0, 4)
        End If
        If (m_GameTime = 720) Then
            PutTeki1_1p(27, (B270 - 30) / 2 + 80, -550, 0, 4)
        End If
        If (m_GameTime = 740) Then
            PutTeki1_1p(28, (B270 - 30) / 2, -550, 0, 4)
        End If

        ' Slots 32 to 34 appear only in this stage; the second stage uses 35 to 37 at the matching
        ' ticks.
        If (m_GameTime = 770) Then
            PutTeki1_1p(32, (B270 - 30) / 2, -550, 0, 4)
        End If
        If (m_GameTime = 800) Then
            PutTeki1_1p(33, (B270 - 30) / 2 - 80, -550, 0, 4)
        End If
        If (m_GameTime = 800) Then
            PutTeki1_1p(34, (B270 - 30) / 2 + 80, -550, 0, 4)
        End If
        If (m_GameTime = 840) Then
            PutTeki1_1p(29, (B270 - 30) / 2, -550, 0, 4)
        End If

        'リーダー機周り
        If (m_GameTime = 900) Then
            PutTeki1_1p(0, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(1, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 930) Then
            PutTeki1_1p(2, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(3, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 960) Then
            PutTeki1_1p(4, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(5, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 990) Then
            PutTeki1_1p(6, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(7, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If

        If (m_GameTime = 1050) Then
            PutTeki1_1p(8, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(9, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 1080) Then
            PutTeki1_1p(10, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(11, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 1110) Then
            PutTeki1_1p(12, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(13, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If

        '同時攻撃２
        If (m_GameTime = 1140) Then

            'E_Val0用カウンタ
            Init_Teki1_1_E_Val0_1_0()

            ' Slots 14 and 15 are placed in the same tick as the counter reset, after it.
            PutTeki1_1p(14, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(15, (B270 - 30) / 2 + 70, -550, 0, 4)

        End If

        '最終面
        '大型機２機(レーザーあり)
        If (m_GameTime = 1340) Then
            ' Slots 30 and 31 are placed as a mirrored pair, 220 either side of centre. Unlike the
            ' other waves, they start at a y derived from B480 instead of -550, with trailing
            ' arguments 4, 0 and -4, 0.
            PutTeki1_1p(30, (B270 - 30) / 2 - 220, (B480 - 30) / 2 - 140, 4, 0)
        End If


        ' For ticks 1370 to 1570 inclusive (201 ticks), this method moves slot 30 itself. When
        ' BonBon(30) is 0 it shifts x by -4 per tick; the Else branch leaves x unchanged. Y always
        ' rises by 1.52, for a total of 201 × 1.52 = 305.52, and a total x shift of -804 if the
        ' flag stays 0.
        If (m_GameTime >= 1370 And m_GameTime <= 1570) Then
            If (ch_Teki1_1_BonBon(30) = 0) Then
                ch_Teki1_1_Px(30) = ch_Teki1_1_Px(30) - 4
            Else
                ch_Teki1_1_Px(30) = ch_Teki1_1_Px(30) - 0
            End If
            ch_Teki1_1_Py(30) = ch_Teki1_1_Py(30) + 1.52

        End If

        If (m_GameTime = 1340) Then
            PutTeki1_1p(31, (B270 - 30) / 2 + 220, (B480 - 30) / 2 - 140, -4, 0)
        End If

        ' Mirror of the slot 30 movement: x shifts by +4 per tick while BonBon(31) is 0, and y
        ' rises by 1.52 per tick over the same 201 ticks.
        If (m_GameTime >= 1370 And m_GameTime <= 1570) Then
            If (ch_Teki1_1_BonBon(31) = 0) Then
                ch_Teki1_1_Px(31) = ch_Teki1_1_Px(31) + 4
            Else
                ch_Teki1_1_Px(31) = ch_Teki1_1_Px(31) - 0
            End If
            ch_Teki1_1_Py(31) = ch_Teki1_1_Py(31) + 1.52

        End If
        '----

        'デコイ＆連続攻撃
        If (m_GameTime = 1295) Then
            ' Tick 1295 comes before the large-enemy entry at 1340 even though it appears later in
            ' the source; only the tick values set the order.
            PutTeki1_1p(29, (B270 - 30) / 2, -550, 0, 4)
        End If
        If (m_GameTime = 1330) Then
            PutTeki1_1p(23, (B270 - 30) / 2 - 50, -550, 0, 4)
        End If
        If (m_GameTime = 1330) Then
            PutTeki1_1p(24, (B270 - 30) / 2 + 50, -550, 0, 4)
        End If

        ' Slots 20 and 21 are reused again here, spread 100 either side of centre.
        If (m_GameTime = 1360) Then
            PutTeki1_1p(20, (B270 - 30) / 2 - 100, -550, 0, 4)
        End If
        If (m_GameTime = 1360) Then
            PutTeki1_1p(21, (B270 - 30) / 2 + 100, -550, 0, 4)
        End If

        '最後の敵
        If (m_GameTime = 1440) Then
            ' Slot 47 enters 20 left of centre. Stage 2 uses slot 48, 20 right of centre, at the
            ' matching tick.
            PutTeki1_1p(47, (B270 - 30) / 2 - 20, -550, 0, 4)
        End If

        ' Final placement of stage 1, slot 51, 200 ticks after slot 47.
        If (m_GameTime = 1640) Then
            PutTeki1_1p(51, (B270 - 30) / 2, -550, 0, 4)
        End If

    End Sub


    ''' <summary>
    ''' Stage 2 timeline. It mostly repeats stage 1 with every tick shifted by +2000. The
    ''' differences are backdrop 2, an extra opening wave of slots 35 to 37, slots 35 to 37
    ''' replacing 32 to 34 later, and slots 48 and 52 as the closing enemies. The same InitData1_1
    ''' reset runs at its start.
    ''' </summary>
    Private Sub Put_Game_No1_2()

        '画面展開
        If (m_GameTime = 2001) Then
            'データ初期化
            InitData1_1()
        End If

        If (m_GameTime = 2002) Then
            m_Back_No = 2
        End If

        ' Opening wave with no counterpart in stage 1: slot 35 at centre, then 36 and 37 together
        ' 80 either side 40 ticks later.
        If (m_GameTime = 2160) Then
            PutTeki1_1p(35, (B270 - 30) / 2, -550, 0, 4)
        End If
        If (m_GameTime = 2200) Then
            PutTeki1_1p(36, (B270 - 30) / 2 - 80, -550, 0, 4)
        End If
        If (m_GameTime = 2200) Then
            PutTeki1_1p(37, (B270 - 30) / 2 + 80, -550, 0, 4)
        End If

        '雑魚３とリーダー機
        If (m_GameTime = 2250) Then
            PutTeki1_1p(20, (B270 - 30) / 2, -550, 0, 4)
        End If
        If (m_GameTime = 2260) Then
            PutTeki1_1p(21, (B270 - 30) / 2 - 60, -550, 0, 4)
        End If
        If (m_GameTime = 2270) Then
            PutTeki1_1p(22, (B270 - 30) / 2 + 60, -550, 0, 4)
        End If

        'リーダー機周り
        If (m_GameTime = 2300) Then
            PutTeki1_1p(0, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(1, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 2330) Then
            PutTeki1_1p(2, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(3, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 2360) Then
            PutTeki1_1p(4, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(5, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 2390) Then
            PutTeki1_1p(6, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(7, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If

        If (m_GameTime = 2450) Then
            PutTeki1_1p(8, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(9, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 2480) Then
            PutTeki1_1p(10, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(11, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 2510) Then
            PutTeki1_1p(12, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(13, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 2540) Then
            PutTeki1_1p(14, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(15, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If

        '同時攻撃
        If (m_GameTime = 2580) Then
            'E_Val0用カウンタ
            Init_Teki1_1_E_Val0_1_0()
            ' As in stage 1, the counter reset runs just before slot 20 is placed in this tick.
            PutTeki1_1p(20, (B270 - 30) / 2, -550, 0, 4)
        End If
        If (m_GameTime = 2590) Then
            PutTeki1_1p(21, (B270 - 30) / 2 - 60, -550, 0, 4)
        End If
        If (m_GameTime = 2600) Then
            PutTeki1_1p(22, (B270 - 30) / 2 + 60, -550, 0, 4)
        End If
        If (m_GameTime = 2650) Then
            PutTeki1_1p(23, (B270 - 30) / 2 - 70, -550, 0, 4)
        End If
        If (m_GameTime = 2660) Then
            PutTeki1_1p(24, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 2670) Then
            PutTeki1_1p(25, (B270 - 30) / 2, -550, 0, 4)
        End If
        If (m_GameTime = 2720) Then
            PutTeki1_1p(26, (B270 - 30) / 2 - 80, -550, 0, 4)
        End If
        If (m_GameTime = 2720) Then
            PutTeki1_1p(27, (B270 - 30) / 2 + 80, -550, 0, 4)
        End If
        If (m_GameTime = 2740) Then
            PutTeki1_1p(28, (B270 - 30) / 2, -550, 0, 4)
        End If

        ' These ticks match 770 to 800 in stage 1 but place slots 35 to 37 instead of 32 to 34.
        If (m_GameTime = 2770) Then
            PutTeki1_1p(35, (B270 - 30) / 2, -550, 0, 4)
        End If
        If (m_GameTime = 2800) Then
            PutTeki1_1p(36, (B270 - 30) / 2 - 80, -550, 0, 4)
        End If
        If (m_GameTime = 2800) Then
            PutTeki1_1p(37, (B270 - 30) / 2 + 80, -550, 0, 4)
        End If
        If (m_GameTime = 2840) Then
            PutTeki1_1p(29, (B270 - 30) / 2, -550, 0, 4)
        End If

        'リーダー機周り
        If (m_GameTime = 2900) Then
            PutTeki1_1p(0, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(1, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 2930) Then
            PutTeki1_1p(2, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(3, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 2960) Then
            PutTeki1_1p(4, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(5, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 2990) Then
            PutTeki1_1p(6, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(7, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If

        If (m_GameTime = 3050) Then
            PutTeki1_1p(8, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(9, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 3080) Then
            PutTeki1_1p(10, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(11, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If
        If (m_GameTime = 3110) Then
            PutTeki1_1p(12, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(13, (B270 - 30) / 2 + 70, -550, 0, 4)
        End If

        '同時攻撃２
        If (m_GameTime = 3140) Then

            'E_Val0用カウンタ
            Init_Teki1_1_E_Val0_1_0()

            ' Second counter reset, shared with the placement of slots 14 and 15, 2000 ticks after
            ' its stage 1 twin.
            PutTeki1_1p(14, (B270 - 30) / 2 - 70, -550, 0, 4)
            PutTeki1_1p(15, (B270 - 30) / 2 + 70, -550, 0, 4)

        End If

        '最終面
        '大型機２機(レーザーあり)
        If (m_GameTime = 3340) Then
            ' Large pair entry, identical to stage 1 but at tick 3340.
            PutTeki1_1p(30, (B270 - 30) / 2 - 220, (B480 - 30) / 2 - 140, 4, 0)
        End If

        ' Same per-tick steering of slot 30 as in stage 1, over ticks 3370 to 3570 inclusive.
        If (m_GameTime >= 3370 And m_GameTime <= 3570) Then
            If (ch_Teki1_1_BonBon(30) = 0) Then
                ch_Teki1_1_Px(30) = ch_Teki1_1_Px(30) - 4
            Else
                ch_Teki1_1_Px(30) = ch_Teki1_1_Px(30) - 0
            End If
            ch_Teki1_1_Py(30) = ch_Teki1_1_Py(30) + 1.52

        End If

        If (m_GameTime = 3340) Then
            PutTeki1_1p(31, (B270 - 30) / 2 + 220, (B480 - 30) / 2 - 140, -4, 0)
        End If

        ' Same steering of slot 31, rightward at +4 per tick while its BonBon flag is 0.
        If (m_GameTime >= 3370 And m_GameTime <= 3570) Then
            If (ch_Teki1_1_BonBon(31) = 0) Then
                ch_Teki1_1_Px(31) = ch_Teki1_1_Px(31) + 4
            Else
                ch_Teki1_1_Px(31) = ch_Teki1_1_Px(31) - 0
            End If
            ch_Teki1_1_Py(31) = ch_Teki1_1_Py(31) + 1.52

        End If
        '----

        'デコイ＆連続攻撃
        If (m_GameTime = 3295) Then
            ' Decoy wave. Its ticks precede and overlap the large pair's entry at 3340, as in
            ' stage 1.
            PutTeki1_1p(29, (B270 - 30) / 2, -550, 0, 4)
        End If
        If (m_GameTime = 3330) Then
            PutTeki1_1p(23, (B270 - 30) / 2 - 50, -550, 0, 4)
        End If
        If (m_GameTime = 3330) Then
            PutTeki1_1p(24, (B270 - 30) / 2 + 50, -550, 0, 4)
        End If

        If (m_GameTime = 3360) Then
            PutTeki1_1p(20, (B270 - 30) / 2 - 100, -550, 0, 4)
        End If
        If (m_GameTime = 3360) Then
            PutTeki1_1p(21, (B270 - 30) / 2 + 100, -550, 0, 4)
        End If

        '最後の敵
        If (m_GameTime = 3440) Then
            ' Final enemy of this stage. It uses slot 48 at +20 rather than stage 1's slot 47 at
            ' -20.
            PutTeki1_1p(48, (B270 - 30) / 2 + 20, -550, 0, 4)
        End If

        If (m_GameTime = 3640) Then
            ' Last placement of stage 2, slot 52, 200 ticks after slot 48.
            PutTeki1_1p(52, (B270 - 30) / 2, -550, 0, 4)
        End If

    End Sub


End Class
