' Prepares the game window when it first loads. It sizes and centres the form, shows it, then
' gives each picture box a bitmap read from the images folder. After all images are loaded it
' calls InitData1_1, enables Timer1 and starts sound/bgm01.wav looping in the background, so
' InitData1_1 finishes before the timer is switched on. Every path is relative, so it resolves
' against the process's current working directory, not necessarily the executable's folder. Each
' Image.FromFile call creates its own Image object and keeps its source file locked until that
' image is disposed.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form first loads. Me.Show() is called inside the handler, so the window
    ''' is already visible while the many image files below are read. If any Image.FromFile call
    ''' throws, for example FileNotFoundException for a missing file or OutOfMemoryException for an
    ''' unreadable one, the rest of this handler is skipped. That includes InitData1_1, the timer
    ''' start and the music.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'ウィンドウサイズ
        Me.Size = New System.Drawing.Size(286, 519)

        'Form表示位置
        Me.StartPosition = FormStartPosition.CenterScreen

        'Form表示
        Me.Show()

        ' The screen picture box is pinned to the top-left corner of the client area. The form's
        ' outer size of 286 by 519 is 16 by 39 pixels larger than this box's 270 by 480, because
        ' Form.Size includes the border and caption.
        picOnScreen1.Location = New Point(0, 0)
        picOnScreen1.Size = New Size(270, 480)

        '背景画像設定
        Me.BackgroundImage = Image.FromFile("images/img61kb1.jpg")
        ' From here on, each assignment replaces a picture box's Image with a freshly loaded
        ' bitmap. The assignments don't depend on each other, so their order doesn't matter, but
        ' every listed file must exist under the working directory.
        picTitle01.Image = Image.FromFile("images/Op1.png")
        picJikiSelect1_1.Image = Image.FromFile("images/Jiki_Select1_1.png")
        picJikiSelect1_2.Image = Image.FromFile("images/Jiki_Select1_2.png")

        ' Background layers come in pairs of a box and a file with matching suffixes. Renaming
        ' either side alone breaks the load.
        picBack1_1.Image = Image.FromFile("images/Back1_1.png")
        picBack2_1.Image = Image.FromFile("images/Back2_1.png")
        picBack3_1.Image = Image.FromFile("images/Back3_1.png")
        picBack3_2.Image = Image.FromFile("images/Back3_2.png")

        picBack1_2.Image = Image.FromFile("images/Back1_2.png")
        picBack1_3.Image = Image.FromFile("images/Back1_3.png")

        picRaystar1_1.Image = Image.FromFile("images/Raystar1.png")

        ' The two Jiki boxes take Jiki1_1.png and Jiki1_2.png, one file each.
        picJiki1_1.Image = Image.FromFile("images/Jiki1_1.png")
        picJiki1_2.Image = Image.FromFile("images/Jiki1_2.png")

        ' Both shot boxes read files with the Jiki1_1 prefix. picJiki1_2Shot1_1 gets
        ' Jiki1_1_Shot1_2_R1_1.png, so only the _Shot1_2 part of the file name matches its box.
        picJiki1_1Shot1_1.Image = Image.FromFile("images/Jiki1_1_Shot1_1_R1_1.png")
        picJiki1_2Shot1_1.Image = Image.FromFile("images/Jiki1_1_Shot1_2_R1_1.png")

        picLockMk1_1.Image = Image.FromFile("images/Jiki1_Lc1_1.png")
        picLockMk1_1_Txt1_1.Image = Image.FromFile("images/Jiki1_Lc1_1_tx1_1.png")

        picMyshot1yg.Image = Image.FromFile("images/Myshot1yg.png")
        picMyshot1ygy.Image = Image.FromFile("images/Myshot1ygy.png")

        picBack1_1_01l_add1_1.Image = Image.FromFile("images/Back1_1_01l_add1_1.png")
        picBack1_1_01l.Image = Image.FromFile("images/Back1_1_01l.png")

        ' Frames ZBon1 to ZBon10 go into separate boxes. picBakuhatu1_0 and picBakuhatu1_1 both
        ' read ZBon1.png, which produces two distinct Image objects rather than one shared image.
        picBakuhatu1_0.Image = Image.FromFile("images/ZBon1.png")
        picBakuhatu1_1.Image = Image.FromFile("images/ZBon1.png")
        picBakuhatu1_2.Image = Image.FromFile("images/ZBon2.png")
        picBakuhatu1_3.Image = Image.FromFile("images/ZBon3.png")
        picBakuhatu1_4.Image = Image.FromFile("images/ZBon4.png")
        picBakuhatu1_5.Image = Image.FromFile("images/ZBon5.png")
        picBakuhatu1_6.Image = Image.FromFile("images/ZBon6.png")
        picBakuhatu1_7.Image = Image.FromFile("images/ZBon7.png")
        picBakuhatu1_8.Image = Image.FromFile("images/ZBon8.png")
        picBakuhatu1_9.Image = Image.FromFile("images/ZBon9.png")
        picBakuhatu1_10.Image = Image.FromFile("images/ZBon10.png")

        ' In this group the suffixes _00, _0 to _4 and the _3_Val1_1_3 variant each map to the
        ' Zak1_1_kd1_1 file with the same ending.
        picK1_1_Hou1_1_00.Image = Image.FromFile("images/Zak1_1_kd1_1_00.png")
        picK1_1_Hou1_1_0.Image = Image.FromFile("images/Zak1_1_kd1_1_0.png")
        picK1_1_Hou1_1_1.Image = Image.FromFile("images/Zak1_1_kd1_1_1.png")
        picK1_1_Hou1_1_2.Image = Image.FromFile("images/Zak1_1_kd1_1_2.png")
        picK1_1_Hou1_1_3.Image = Image.FromFile("images/Zak1_1_kd1_1_3.png")
        picK1_1_Hou1_1_4.Image = Image.FromFile("images/Zak1_1_kd1_1_4.png")
        picK1_1_Hou1_1_3_Val1_1_3.Image = Image.FromFile("images/Zak1_1_kd1_1_3_val1_1_3.png")

        ' picK1_1_Hou1_2_00 reuses the kd1_1_00 file that picK1_1_Hou1_1_00 also loads. The other
        ' boxes in this group read their own kd1_2 files.
        picK1_1_Hou1_2_00.Image = Image.FromFile("images/Zak1_1_kd1_1_00.png")
        picK1_1_Hou1_2_0.Image = Image.FromFile("images/Zak1_1_kd1_2_0.png")
        picK1_1_Hou1_2_1.Image = Image.FromFile("images/Zak1_1_kd1_2_1.png")
        picK1_1_Hou1_2_2.Image = Image.FromFile("images/Zak1_1_kd1_2_2.png")
        picK1_1_Hou1_2_3.Image = Image.FromFile("images/Zak1_1_kd1_2_3.png")
        picK1_1_Hou1_2_4.Image = Image.FromFile("images/Zak1_1_kd1_2_4.png")
        picK1_1_Hou1_2_3_Val1_1_3.Image = Image.FromFile("images/Zak1_1_kd1_2_3_val1_1_3.png")

        ' Enemy boxes picTeki1_1 to picTeki1_4 read Zak1_1 to Zak1_4. The single-frame boxes below
        ' follow the same number-to-file pattern.
        picTeki1_1.Image = Image.FromFile("images/Zak1_1.png")
        picTeki1_2.Image = Image.FromFile("images/Zak1_2.png")
        picTeki1_3.Image = Image.FromFile("images/Zak1_3.png")
        picTeki1_4.Image = Image.FromFile("images/Zak1_4.png")

        picTeki2_1.Image = Image.FromFile("images/Zak2_1.png")
        picTeki3_1.Image = Image.FromFile("images/Zak3_1.png")
        picTeki4_1.Image = Image.FromFile("images/Zak4_1.png")
        picTeki5_1.Image = Image.FromFile("images/Zak5_1.png")
        picTeki6_1.Image = Image.FromFile("images/Zak6_1.png")

        ' The B_Zak boxes repeat the four-file layout of picTeki1_1 to picTeki1_4, using the B_
        ' prefix on the file names.
        picBsTeki1_1.Image = Image.FromFile("images/B_Zak1_1.png")
        picBsTeki1_2.Image = Image.FromFile("images/B_Zak1_2.png")
        picBsTeki1_3.Image = Image.FromFile("images/B_Zak1_3.png")
        picBsTeki1_4.Image = Image.FromFile("images/B_Zak1_4.png")

        picJBack0_1.Image = Image.FromFile("images/Back0_1.png")

        ' No picE_Val1_2 box or E_Val1_2 file is loaded here. The sequence goes from _1 straight
        ' to _3.
        picE_Val1_1.Image = Image.FromFile("images/E_Val1_1.png")
        picE_Val1_3.Image = Image.FromFile("images/E_Val1_3.png")
        picE_Val1_4.Image = Image.FromFile("images/E_Val1_4.png")
        picE_Val1_5.Image = Image.FromFile("images/E_Val1_5.png")
        picE_Val1_6.Image = Image.FromFile("images/E_Val1_6.png")

        ' This set runs _0 to _4, while the _2 set below starts at _1. Each box keeps the same
        ' suffix as its file.
        picE_Val1_6_1_0.Image = Image.FromFile("images/E_Val1_6_1_0.png")
        picE_Val1_6_1_1.Image = Image.FromFile("images/E_Val1_6_1_1.png")
        picE_Val1_6_1_2.Image = Image.FromFile("images/E_Val1_6_1_2.png")
        picE_Val1_6_1_3.Image = Image.FromFile("images/E_Val1_6_1_3.png")
        picE_Val1_6_1_4.Image = Image.FromFile("images/E_Val1_6_1_4.png")

        picE_Val1_6_2_1.Image = Image.FromFile("images/E_Val1_6_2_1.png")
        picE_Val1_6_2_2.Image = Image.FromFile("images/E_Val1_6_2_2.png")
        picE_Val1_6_2_3.Image = Image.FromFile("images/E_Val1_6_2_3.png")
        picE_Val1_6_2_4.Image = Image.FromFile("images/E_Val1_6_2_4.png")

        picE_Val36_1_1.Image = Image.FromFile("images/E_Val36_1_1.png")

        ' Four parallel sets of ten boxes, suffixed _0 to _9, differ only in the 36 or 36r and 1_1
        ' or 1_2 parts of their names. Each box loads the file with the same suffix, so a new set
        ' needs a picture box and a matching file.
        picE_Val1_36_1_1_1_0.Image = Image.FromFile("images/E_Val1_36_1_1_1_0.png")
        picE_Val1_36_1_1_1_1.Image = Image.FromFile("images/E_Val1_36_1_1_1_1.png")
        picE_Val1_36_1_1_1_2.Image = Image.FromFile("images/E_Val1_36_1_1_1_2.png")
        picE_Val1_36_1_1_1_3.Image = Image.FromFile("images/E_Val1_36_1_1_1_3.png")
        picE_Val1_36_1_1_1_4.Image = Image.FromFile("images/E_Val1_36_1_1_1_4.png")
        picE_Val1_36_1_1_1_5.Image = Image.FromFile("images/E_Val1_36_1_1_1_5.png")
        picE_Val1_36_1_1_1_6.Image = Image.FromFile("images/E_Val1_36_1_1_1_6.png")
        picE_Val1_36_1_1_1_7.Image = Image.FromFile("images/E_Val1_36_1_1_1_7.png")
        picE_Val1_36_1_1_1_8.Image = Image.FromFile("images/E_Val1_36_1_1_1_8.png")
        picE_Val1_36_1_1_1_9.Image = Image.FromFile("images/E_Val1_36_1_1_1_9.png")

        picE_Val1_36_1_2_1_0.Image = Image.FromFile("images/E_Val1_36_1_2_1_0.png")
        picE_Val1_36_1_2_1_1.Image = Image.FromFile("images/E_Val1_36_1_2_1_1.png")
        picE_Val1_36_1_2_1_2.Image = Image.FromFile("images/E_Val1_36_1_2_1_2.png")
        picE_Val1_36_1_2_1_3.Image = Image.FromFile("images/E_Val1_36_1_2_1_3.png")
        picE_Val1_36_1_2_1_4.Image = Image.FromFile("images/E_Val1_36_1_2_1_4.png")
        picE_Val1_36_1_2_1_5.Image = Image.FromFile("images/E_Val1_36_1_2_1_5.png")
        picE_Val1_36_1_2_1_6.Image = Image.FromFile("images/E_Val1_36_1_2_1_6.png")
        picE_Val1_36_1_2_1_7.Image = Image.FromFile("images/E_Val1_36_1_2_1_7.png")
        picE_Val1_36_1_2_1_8.Image = Image.FromFile("images/E_Val1_36_1_2_1_8.png")
        picE_Val1_36_1_2_1_9.Image = Image.FromFile("images/E_Val1_36_1_2_1_9.png")

        ' The 36r sets mirror the 36 sets above one for one, with an r added in both box and file
        ' names.
        picE_Val1_36r_1_1_1_0.Image = Image.FromFile("images/E_Val1_36r_1_1_1_0.png")
        picE_Val1_36r_1_1_1_1.Image = Image.FromFile("images/E_Val1_36r_1_1_1_1.png")
        picE_Val1_36r_1_1_1_2.Image = Image.FromFile("images/E_Val1_36r_1_1_1_2.png")
        picE_Val1_36r_1_1_1_3.Image = Image.FromFile("images/E_Val1_36r_1_1_1_3.png")
        picE_Val1_36r_1_1_1_4.Image = Image.FromFile("images/E_Val1_36r_1_1_1_4.png")
        picE_Val1_36r_1_1_1_5.Image = Image.FromFile("images/E_Val1_36r_1_1_1_5.png")
        picE_Val1_36r_1_1_1_6.Image = Image.FromFile("images/E_Val1_36r_1_1_1_6.png")
        picE_Val1_36r_1_1_1_7.Image = Image.FromFile("images/E_Val1_36r_1_1_1_7.png")
        picE_Val1_36r_1_1_1_8.Image = Image.FromFile("images/E_Val1_36r_1_1_1_8.png")
        picE_Val1_36r_1_1_1_9.Image = Image.FromFile("images/E_Val1_36r_1_1_1_9.png")

        picE_Val1_36r_1_2_1_0.Image = Image.FromFile("images/E_Val1_36r_1_2_1_0.png")
        picE_Val1_36r_1_2_1_1.Image = Image.FromFile("images/E_Val1_36r_1_2_1_1.png")
        picE_Val1_36r_1_2_1_2.Image = Image.FromFile("images/E_Val1_36r_1_2_1_2.png")
        picE_Val1_36r_1_2_1_3.Image = Image.FromFile("images/E_Val1_36r_1_2_1_3.png")
        picE_Val1_36r_1_2_1_4.Image = Image.FromFile("images/E_Val1_36r_1_2_1_4.png")
        picE_Val1_36r_1_2_1_5.Image = Image.FromFile("images/E_Val1_36r_1_2_1_5.png")
        picE_Val1_36r_1_2_1_6.Image = Image.FromFile("images/E_Val1_36r_1_2_1_6.png")
        picE_Val1_36r_1_2_1_7.Image = Image.FromFile("images/E_Val1_36r_1_2_1_7.png")
        picE_Val1_36r_1_2_1_8.Image = Image.FromFile("images/E_Val1_36r_1_2_1_8.png")
        picE_Val1_36r_1_2_1_9.Image = Image.FromFile("images/E_Val1_36r_1_2_1_9.png")

        ' picB_Laser1_1 takes its bitmap from B_Laser1_4.png. Unlike most lines here, the box
        ' suffix and the file suffix differ.
        picB_Laser1_1.Image = Image.FromFile("images/B_Laser1_4.png")

        ' picZak52_M1_1_0 and the four ZayBon boxes each read the file whose name matches the box
        ' after the pic prefix.
        picZak52_M1_1_0.Image = Image.FromFile("images/Zak52_M1_1_0.png")
        picZayBon1.Image = Image.FromFile("images/ZayBon1.png")
        picZayBon2.Image = Image.FromFile("images/ZayBon2.png")
        picZayBon3.Image = Image.FromFile("images/ZayBon3.png")
        picZayBon4.Image = Image.FromFile("images/ZayBon4.png")

        ' Coin and item boxes are loaded here like the others. Nothing in this handler positions
        ' or hides them.
        picCoin1_1.Image = Image.FromFile("images/Coin1_1.png")
        picItem1_1.Image = Image.FromFile("images/Item1_1.png")
        picItem1_2.Image = Image.FromFile("images/Item1_2.png")

        ' Start, warning, clear and game-over banners are read from T_ files. Their numbered
        ' suffixes do not line up with the box names, so check the file name when replacing one.
        picStart1_1.Image = Image.FromFile("images/T_GameStart01.png")
        picWarning1_1.Image = Image.FromFile("images/T_Warning01.png")
        picClear1_1.Image = Image.FromFile("images/T_GameClear01.png")
        picOver1_1.Image = Image.FromFile("images/T_GameOver01.png")
        ' This is the last banner load before the layer image, InitData1_1, Timer1 and the looping
        ' music. A failure on this line still stops all of those from running.
        picOver1_2.Image = Image.FromFile("images/T_GameOver02.png")

        '透過描画
        picLayerImage1_1.Image = Image.FromFile("images/LayerCg14.png")

        '初期処理
        InitData1_1()

        'タイマー開始
        Timer1.Enabled = True

        '音楽再生
        My.Computer.Audio.Play("sound/bgm01.wav", AudioPlayMode.BackgroundLoop)


    End Sub
End Class
