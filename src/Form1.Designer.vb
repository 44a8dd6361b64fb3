Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.picOnScreen1 = New System.Windows.Forms.PictureBox
        Me.picOffScreen1 = New System.Windows.Forms.PictureBox
        Me.picTitle01 = New System.Windows.Forms.PictureBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.picJikiSelect1_1 = New System.Windows.Forms.PictureBox
        Me.picJikiSelect1_2 = New System.Windows.Forms.PictureBox
        Me.picBack1_1 = New System.Windows.Forms.PictureBox
        Me.picBack2_1 = New System.Windows.Forms.PictureBox
        Me.picBack3_1 = New System.Windows.Forms.PictureBox
        Me.picBack1_2 = New System.Windows.Forms.PictureBox
        Me.picBack1_3 = New System.Windows.Forms.PictureBox
        Me.picJiki1_1 = New System.Windows.Forms.PictureBox
        Me.picJiki1_2 = New System.Windows.Forms.PictureBox
        Me.picJiki1_1Shot1_1 = New System.Windows.Forms.PictureBox
        Me.picJiki1_2Shot1_1 = New System.Windows.Forms.PictureBox
        Me.picBack1_1_01l_add1_1 = New System.Windows.Forms.PictureBox
        Me.picBack1_1_01l = New System.Windows.Forms.PictureBox
        Me.picBakuhatu1_0 = New System.Windows.Forms.PictureBox
        Me.picBakuhatu1_1 = New System.Windows.Forms.PictureBox
        Me.picBakuhatu1_2 = New System.Windows.Forms.PictureBox
        Me.picBakuhatu1_3 = New System.Windows.Forms.PictureBox
        Me.picBakuhatu1_4 = New System.Windows.Forms.PictureBox
        Me.picBakuhatu1_5 = New System.Windows.Forms.PictureBox
        Me.picBakuhatu1_6 = New System.Windows.Forms.PictureBox
        Me.picBakuhatu1_7 = New System.Windows.Forms.PictureBox
        Me.picBakuhatu1_8 = New System.Windows.Forms.PictureBox
        Me.picBakuhatu1_9 = New System.Windows.Forms.PictureBox
        Me.picBakuhatu1_10 = New System.Windows.Forms.PictureBox
        Me.picK1_1_Hou1_1_00 = New System.Windows.Forms.PictureBox
        Me.picK1_1_Hou1_1_1 = New System.Windows.Forms.PictureBox
        Me.picK1_1_Hou1_1_2 = New System.Windows.Forms.PictureBox
        Me.picK1_1_Hou1_1_3 = New System.Windows.Forms.PictureBox
        Me.picK1_1_Hou1_1_4 = New System.Windows.Forms.PictureBox
        Me.picK1_1_Hou1_1_3_Val1_1_3 = New System.Windows.Forms.PictureBox
        Me.picK1_1_Hou1_2_00 = New System.Windows.Forms.PictureBox
        Me.picK1_1_Hou1_2_1 = New System.Windows.Forms.PictureBox
        Me.picK1_1_Hou1_2_2 = New System.Windows.Forms.PictureBox
        Me.picK1_1_Hou1_2_3 = New System.Windows.Forms.PictureBox
        Me.picK1_1_Hou1_2_4 = New System.Windows.Forms.PictureBox
        Me.picK1_1_Hou1_2_3_Val1_1_3 = New System.Windows.Forms.PictureBox
        Me.picTeki1_1 = New System.Windows.Forms.PictureBox
        Me.picTeki1_2 = New System.Windows.Forms.PictureBox
        Me.picTeki1_3 = New System.Windows.Forms.PictureBox
        Me.picTeki2_1 = New System.Windows.Forms.PictureBox
        Me.picTeki3_1 = New System.Windows.Forms.PictureBox
        Me.picTeki4_1 = New System.Windows.Forms.PictureBox
        Me.picTeki5_1 = New System.Windows.Forms.PictureBox
        Me.picTeki6_1 = New System.Windows.Forms.PictureBox
        Me.picTeki1_4 = New System.Windows.Forms.PictureBox
        Me.picBsTeki1_1 = New System.Windows.Forms.PictureBox
        Me.picBsTeki1_2 = New System.Windows.Forms.PictureBox
        Me.picBsTeki1_3 = New System.Windows.Forms.PictureBox
        Me.picBsTeki1_4 = New System.Windows.Forms.PictureBox
        Me.picK1_1_Hou1_1_0 = New System.Windows.Forms.PictureBox
        Me.picK1_1_Hou1_2_0 = New System.Windows.Forms.PictureBox
        Me.picBack3_2 = New System.Windows.Forms.PictureBox
        Me.picRaystar1_1 = New System.Windows.Forms.PictureBox
        Me.picJBack0_1 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_1 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_3 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_4 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_5 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_6 = New System.Windows.Forms.PictureBox
        Me.picLayerImage1_1 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_6_1_0 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_6_1_1 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_6_1_2 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_6_1_3 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_6_1_4 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_6_2_1 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_6_2_2 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_6_2_3 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_6_2_4 = New System.Windows.Forms.PictureBox
        Me.picE_Val36_1_1 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36_1_1_1_0 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36_1_1_1_1 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36_1_1_1_2 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36_1_1_1_3 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36_1_1_1_4 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36_1_1_1_5 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36_1_1_1_6 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36_1_1_1_7 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36_1_1_1_8 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36_1_1_1_9 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36_1_2_1_0 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36_1_2_1_1 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36_1_2_1_2 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36_1_2_1_3 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36_1_2_1_4 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36_1_2_1_5 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36_1_2_1_6 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36_1_2_1_7 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36_1_2_1_8 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36_1_2_1_9 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36r_1_1_1_0 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36r_1_1_1_1 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36r_1_1_1_2 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36r_1_1_1_3 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36r_1_1_1_4 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36r_1_1_1_5 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36r_1_1_1_6 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36r_1_1_1_7 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36r_1_1_1_8 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36r_1_1_1_9 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36r_1_2_1_0 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36r_1_2_1_1 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36r_1_2_1_2 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36r_1_2_1_3 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36r_1_2_1_4 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36r_1_2_1_5 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36r_1_2_1_6 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36r_1_2_1_7 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36r_1_2_1_8 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_36r_1_2_1_9 = New System.Windows.Forms.PictureBox
        Me.picMyshot1yg = New System.Windows.Forms.PictureBox
        Me.picMyshot1ygy = New System.Windows.Forms.PictureBox
        Me.picItem1_1 = New System.Windows.Forms.PictureBox
        Me.picItem1_2 = New System.Windows.Forms.PictureBox
        Me.picCoin1_1 = New System.Windows.Forms.PictureBox
        Me.picStart1_1 = New System.Windows.Forms.PictureBox
        Me.picWarning1_1 = New System.Windows.Forms.PictureBox
        Me.picClear1_1 = New System.Windows.Forms.PictureBox
        Me.picOver1_1 = New System.Windows.Forms.PictureBox
        Me.picOver1_2 = New System.Windows.Forms.PictureBox
        Me.picZayBon1 = New System.Windows.Forms.PictureBox
        Me.picZayBon2 = New System.Windows.Forms.PictureBox
        Me.picZayBon3 = New System.Windows.Forms.PictureBox
        Me.picZayBon4 = New System.Windows.Forms.PictureBox
        Me.picZak52_M1_1_0 = New System.Windows.Forms.PictureBox
        Me.picB_Laser1_1 = New System.Windows.Forms.PictureBox
        Me.picLockMk1_1 = New System.Windows.Forms.PictureBox
        Me.picLockMk1_1_Txt1_1 = New System.Windows.Forms.PictureBox
        CType(Me.picOnScreen1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOffScreen1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTitle01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJikiSelect1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJikiSelect1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack3_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_2Shot1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack1_1_01l_add1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack1_1_01l, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBakuhatu1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBakuhatu1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBakuhatu1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBakuhatu1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBakuhatu1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBakuhatu1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBakuhatu1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBakuhatu1_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBakuhatu1_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBakuhatu1_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBakuhatu1_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picK1_1_Hou1_1_00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picK1_1_Hou1_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picK1_1_Hou1_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picK1_1_Hou1_1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picK1_1_Hou1_1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picK1_1_Hou1_1_3_Val1_1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picK1_1_Hou1_2_00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picK1_1_Hou1_2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picK1_1_Hou1_2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picK1_1_Hou1_2_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picK1_1_Hou1_2_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picK1_1_Hou1_2_3_Val1_1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki3_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki4_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki5_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki6_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBsTeki1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBsTeki1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBsTeki1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBsTeki1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picK1_1_Hou1_1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picK1_1_Hou1_2_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack3_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRaystar1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJBack0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLayerImage1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_6_1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_6_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_6_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_6_1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_6_1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_6_2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_6_2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_6_2_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_6_2_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val36_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36_1_1_1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36_1_1_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36_1_1_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36_1_1_1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36_1_1_1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36_1_1_1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36_1_1_1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36_1_1_1_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36_1_1_1_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36_1_1_1_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36_1_2_1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36_1_2_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36_1_2_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36_1_2_1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36_1_2_1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36_1_2_1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36_1_2_1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36_1_2_1_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36_1_2_1_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36_1_2_1_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36r_1_1_1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36r_1_1_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36r_1_1_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36r_1_1_1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36r_1_1_1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36r_1_1_1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36r_1_1_1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36r_1_1_1_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36r_1_1_1_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36r_1_1_1_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36r_1_2_1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36r_1_2_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36r_1_2_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36r_1_2_1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36r_1_2_1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36r_1_2_1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36r_1_2_1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36r_1_2_1_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36r_1_2_1_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_36r_1_2_1_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1yg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1ygy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picItem1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picItem1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCoin1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStart1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picWarning1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClear1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOver1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOver1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZayBon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZayBon2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZayBon3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZayBon4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZak52_M1_1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picB_Laser1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLockMk1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLockMk1_1_Txt1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picOnScreen1
        '
        Me.picOnScreen1.Location = New System.Drawing.Point(548, 144)
        Me.picOnScreen1.Name = "picOnScreen1"
        Me.picOnScreen1.Size = New System.Drawing.Size(270, 480)
        Me.picOnScreen1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picOnScreen1.TabIndex = 0
        Me.picOnScreen1.TabStop = False
        '
        'picOffScreen1
        '
        Me.picOffScreen1.Location = New System.Drawing.Point(390, 0)
        Me.picOffScreen1.Name = "picOffScreen1"
        Me.picOffScreen1.Size = New System.Drawing.Size(50, 50)
        Me.picOffScreen1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picOffScreen1.TabIndex = 1
        Me.picOffScreen1.TabStop = False
        Me.picOffScreen1.Visible = False
        '
        'picTitle01
        '
        Me.picTitle01.Location = New System.Drawing.Point(446, 0)
        Me.picTitle01.Name = "picTitle01"
        Me.picTitle01.Size = New System.Drawing.Size(44, 50)
        Me.picTitle01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTitle01.TabIndex = 2
        Me.picTitle01.TabStop = False
        Me.picTitle01.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 40
        '
        'picJikiSelect1_1
        '
        Me.picJikiSelect1_1.Location = New System.Drawing.Point(496, 0)
        Me.picJikiSelect1_1.Name = "picJikiSelect1_1"
        Me.picJikiSelect1_1.Size = New System.Drawing.Size(46, 50)
        Me.picJikiSelect1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJikiSelect1_1.TabIndex = 3
        Me.picJikiSelect1_1.TabStop = False
        Me.picJikiSelect1_1.Visible = False
        '
        'picJikiSelect1_2
        '
        Me.picJikiSelect1_2.Location = New System.Drawing.Point(548, 0)
        Me.picJikiSelect1_2.Name = "picJikiSelect1_2"
        Me.picJikiSelect1_2.Size = New System.Drawing.Size(48, 50)
        Me.picJikiSelect1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJikiSelect1_2.TabIndex = 4
        Me.picJikiSelect1_2.TabStop = False
        Me.picJikiSelect1_2.Visible = False
        '
        'picBack1_1
        '
        Me.picBack1_1.Location = New System.Drawing.Point(602, 0)
        Me.picBack1_1.Name = "picBack1_1"
        Me.picBack1_1.Size = New System.Drawing.Size(48, 50)
        Me.picBack1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack1_1.TabIndex = 5
        Me.picBack1_1.TabStop = False
        Me.picBack1_1.Visible = False
        '
        'picBack2_1
        '
        Me.picBack2_1.Location = New System.Drawing.Point(656, 0)
        Me.picBack2_1.Name = "picBack2_1"
        Me.picBack2_1.Size = New System.Drawing.Size(46, 50)
        Me.picBack2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack2_1.TabIndex = 6
        Me.picBack2_1.TabStop = False
        Me.picBack2_1.Visible = False
        '
        'picBack3_1
        '
        Me.picBack3_1.Location = New System.Drawing.Point(708, 0)
        Me.picBack3_1.Name = "picBack3_1"
        Me.picBack3_1.Size = New System.Drawing.Size(44, 50)
        Me.picBack3_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack3_1.TabIndex = 7
        Me.picBack3_1.TabStop = False
        Me.picBack3_1.Visible = False
        '
        'picBack1_2
        '
        Me.picBack1_2.Location = New System.Drawing.Point(758, 0)
        Me.picBack1_2.Name = "picBack1_2"
        Me.picBack1_2.Size = New System.Drawing.Size(50, 50)
        Me.picBack1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack1_2.TabIndex = 8
        Me.picBack1_2.TabStop = False
        Me.picBack1_2.Visible = False
        '
        'picBack1_3
        '
        Me.picBack1_3.Location = New System.Drawing.Point(814, 0)
        Me.picBack1_3.Name = "picBack1_3"
        Me.picBack1_3.Size = New System.Drawing.Size(46, 50)
        Me.picBack1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack1_3.TabIndex = 9
        Me.picBack1_3.TabStop = False
        Me.picBack1_3.Visible = False
        '
        'picJiki1_1
        '
        Me.picJiki1_1.Location = New System.Drawing.Point(866, 0)
        Me.picJiki1_1.Name = "picJiki1_1"
        Me.picJiki1_1.Size = New System.Drawing.Size(48, 50)
        Me.picJiki1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1.TabIndex = 10
        Me.picJiki1_1.TabStop = False
        Me.picJiki1_1.Visible = False
        '
        'picJiki1_2
        '
        Me.picJiki1_2.Location = New System.Drawing.Point(920, 0)
        Me.picJiki1_2.Name = "picJiki1_2"
        Me.picJiki1_2.Size = New System.Drawing.Size(47, 50)
        Me.picJiki1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_2.TabIndex = 11
        Me.picJiki1_2.TabStop = False
        Me.picJiki1_2.Visible = False
        '
        'picJiki1_1Shot1_1
        '
        Me.picJiki1_1Shot1_1.Location = New System.Drawing.Point(973, 0)
        Me.picJiki1_1Shot1_1.Name = "picJiki1_1Shot1_1"
        Me.picJiki1_1Shot1_1.Size = New System.Drawing.Size(47, 50)
        Me.picJiki1_1Shot1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_1.TabIndex = 12
        Me.picJiki1_1Shot1_1.TabStop = False
        Me.picJiki1_1Shot1_1.Visible = False
        '
        'picJiki1_2Shot1_1
        '
        Me.picJiki1_2Shot1_1.Location = New System.Drawing.Point(390, 56)
        Me.picJiki1_2Shot1_1.Name = "picJiki1_2Shot1_1"
        Me.picJiki1_2Shot1_1.Size = New System.Drawing.Size(50, 50)
        Me.picJiki1_2Shot1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_2Shot1_1.TabIndex = 13
        Me.picJiki1_2Shot1_1.TabStop = False
        Me.picJiki1_2Shot1_1.Visible = False
        '
        'picBack1_1_01l_add1_1
        '
        Me.picBack1_1_01l_add1_1.Location = New System.Drawing.Point(446, 56)
        Me.picBack1_1_01l_add1_1.Name = "picBack1_1_01l_add1_1"
        Me.picBack1_1_01l_add1_1.Size = New System.Drawing.Size(44, 50)
        Me.picBack1_1_01l_add1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack1_1_01l_add1_1.TabIndex = 14
        Me.picBack1_1_01l_add1_1.TabStop = False
        Me.picBack1_1_01l_add1_1.Visible = False
        '
        'picBack1_1_01l
        '
        Me.picBack1_1_01l.Location = New System.Drawing.Point(496, 56)
        Me.picBack1_1_01l.Name = "picBack1_1_01l"
        Me.picBack1_1_01l.Size = New System.Drawing.Size(46, 50)
        Me.picBack1_1_01l.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack1_1_01l.TabIndex = 15
        Me.picBack1_1_01l.TabStop = False
        Me.picBack1_1_01l.Visible = False
        '
        'picBakuhatu1_0
        '
        Me.picBakuhatu1_0.Location = New System.Drawing.Point(550, 56)
        Me.picBakuhatu1_0.Name = "picBakuhatu1_0"
        Me.picBakuhatu1_0.Size = New System.Drawing.Size(46, 50)
        Me.picBakuhatu1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_0.TabIndex = 16
        Me.picBakuhatu1_0.TabStop = False
        Me.picBakuhatu1_0.Visible = False
        '
        'picBakuhatu1_1
        '
        Me.picBakuhatu1_1.Location = New System.Drawing.Point(602, 56)
        Me.picBakuhatu1_1.Name = "picBakuhatu1_1"
        Me.picBakuhatu1_1.Size = New System.Drawing.Size(48, 50)
        Me.picBakuhatu1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_1.TabIndex = 17
        Me.picBakuhatu1_1.TabStop = False
        Me.picBakuhatu1_1.Visible = False
        '
        'picBakuhatu1_2
        '
        Me.picBakuhatu1_2.Location = New System.Drawing.Point(656, 56)
        Me.picBakuhatu1_2.Name = "picBakuhatu1_2"
        Me.picBakuhatu1_2.Size = New System.Drawing.Size(46, 50)
        Me.picBakuhatu1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_2.TabIndex = 18
        Me.picBakuhatu1_2.TabStop = False
        Me.picBakuhatu1_2.Visible = False
        '
        'picBakuhatu1_3
        '
        Me.picBakuhatu1_3.Location = New System.Drawing.Point(708, 56)
        Me.picBakuhatu1_3.Name = "picBakuhatu1_3"
        Me.picBakuhatu1_3.Size = New System.Drawing.Size(44, 50)
        Me.picBakuhatu1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_3.TabIndex = 19
        Me.picBakuhatu1_3.TabStop = False
        Me.picBakuhatu1_3.Visible = False
        '
        'picBakuhatu1_4
        '
        Me.picBakuhatu1_4.Location = New System.Drawing.Point(758, 56)
        Me.picBakuhatu1_4.Name = "picBakuhatu1_4"
        Me.picBakuhatu1_4.Size = New System.Drawing.Size(50, 50)
        Me.picBakuhatu1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_4.TabIndex = 20
        Me.picBakuhatu1_4.TabStop = False
        Me.picBakuhatu1_4.Visible = False
        '
        'picBakuhatu1_5
        '
        Me.picBakuhatu1_5.Location = New System.Drawing.Point(814, 56)
        Me.picBakuhatu1_5.Name = "picBakuhatu1_5"
        Me.picBakuhatu1_5.Size = New System.Drawing.Size(46, 50)
        Me.picBakuhatu1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_5.TabIndex = 21
        Me.picBakuhatu1_5.TabStop = False
        Me.picBakuhatu1_5.Visible = False
        '
        'picBakuhatu1_6
        '
        Me.picBakuhatu1_6.Location = New System.Drawing.Point(866, 56)
        Me.picBakuhatu1_6.Name = "picBakuhatu1_6"
        Me.picBakuhatu1_6.Size = New System.Drawing.Size(48, 50)
        Me.picBakuhatu1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_6.TabIndex = 22
        Me.picBakuhatu1_6.TabStop = False
        Me.picBakuhatu1_6.Visible = False
        '
        'picBakuhatu1_7
        '
        Me.picBakuhatu1_7.Location = New System.Drawing.Point(920, 56)
        Me.picBakuhatu1_7.Name = "picBakuhatu1_7"
        Me.picBakuhatu1_7.Size = New System.Drawing.Size(47, 50)
        Me.picBakuhatu1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_7.TabIndex = 23
        Me.picBakuhatu1_7.TabStop = False
        Me.picBakuhatu1_7.Visible = False
        '
        'picBakuhatu1_8
        '
        Me.picBakuhatu1_8.Location = New System.Drawing.Point(973, 56)
        Me.picBakuhatu1_8.Name = "picBakuhatu1_8"
        Me.picBakuhatu1_8.Size = New System.Drawing.Size(47, 50)
        Me.picBakuhatu1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_8.TabIndex = 24
        Me.picBakuhatu1_8.TabStop = False
        Me.picBakuhatu1_8.Visible = False
        '
        'picBakuhatu1_9
        '
        Me.picBakuhatu1_9.Location = New System.Drawing.Point(390, 112)
        Me.picBakuhatu1_9.Name = "picBakuhatu1_9"
        Me.picBakuhatu1_9.Size = New System.Drawing.Size(50, 50)
        Me.picBakuhatu1_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_9.TabIndex = 25
        Me.picBakuhatu1_9.TabStop = False
        Me.picBakuhatu1_9.Visible = False
        '
        'picBakuhatu1_10
        '
        Me.picBakuhatu1_10.Location = New System.Drawing.Point(446, 112)
        Me.picBakuhatu1_10.Name = "picBakuhatu1_10"
        Me.picBakuhatu1_10.Size = New System.Drawing.Size(44, 50)
        Me.picBakuhatu1_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_10.TabIndex = 26
        Me.picBakuhatu1_10.TabStop = False
        Me.picBakuhatu1_10.Visible = False
        '
        'picK1_1_Hou1_1_00
        '
        Me.picK1_1_Hou1_1_00.Location = New System.Drawing.Point(496, 112)
        Me.picK1_1_Hou1_1_00.Name = "picK1_1_Hou1_1_00"
        Me.picK1_1_Hou1_1_00.Size = New System.Drawing.Size(46, 50)
        Me.picK1_1_Hou1_1_00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picK1_1_Hou1_1_00.TabIndex = 27
        Me.picK1_1_Hou1_1_00.TabStop = False
        Me.picK1_1_Hou1_1_00.Visible = False
        '
        'picK1_1_Hou1_1_1
        '
        Me.picK1_1_Hou1_1_1.Location = New System.Drawing.Point(550, 112)
        Me.picK1_1_Hou1_1_1.Name = "picK1_1_Hou1_1_1"
        Me.picK1_1_Hou1_1_1.Size = New System.Drawing.Size(46, 50)
        Me.picK1_1_Hou1_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picK1_1_Hou1_1_1.TabIndex = 28
        Me.picK1_1_Hou1_1_1.TabStop = False
        Me.picK1_1_Hou1_1_1.Visible = False
        '
        'picK1_1_Hou1_1_2
        '
        Me.picK1_1_Hou1_1_2.Location = New System.Drawing.Point(602, 112)
        Me.picK1_1_Hou1_1_2.Name = "picK1_1_Hou1_1_2"
        Me.picK1_1_Hou1_1_2.Size = New System.Drawing.Size(48, 50)
        Me.picK1_1_Hou1_1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picK1_1_Hou1_1_2.TabIndex = 29
        Me.picK1_1_Hou1_1_2.TabStop = False
        Me.picK1_1_Hou1_1_2.Visible = False
        '
        'picK1_1_Hou1_1_3
        '
        Me.picK1_1_Hou1_1_3.Location = New System.Drawing.Point(656, 112)
        Me.picK1_1_Hou1_1_3.Name = "picK1_1_Hou1_1_3"
        Me.picK1_1_Hou1_1_3.Size = New System.Drawing.Size(46, 50)
        Me.picK1_1_Hou1_1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picK1_1_Hou1_1_3.TabIndex = 30
        Me.picK1_1_Hou1_1_3.TabStop = False
        Me.picK1_1_Hou1_1_3.Visible = False
        '
        'picK1_1_Hou1_1_4
        '
        Me.picK1_1_Hou1_1_4.Location = New System.Drawing.Point(708, 112)
        Me.picK1_1_Hou1_1_4.Name = "picK1_1_Hou1_1_4"
        Me.picK1_1_Hou1_1_4.Size = New System.Drawing.Size(44, 50)
        Me.picK1_1_Hou1_1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picK1_1_Hou1_1_4.TabIndex = 31
        Me.picK1_1_Hou1_1_4.TabStop = False
        Me.picK1_1_Hou1_1_4.Visible = False
        '
        'picK1_1_Hou1_1_3_Val1_1_3
        '
        Me.picK1_1_Hou1_1_3_Val1_1_3.Location = New System.Drawing.Point(760, 112)
        Me.picK1_1_Hou1_1_3_Val1_1_3.Name = "picK1_1_Hou1_1_3_Val1_1_3"
        Me.picK1_1_Hou1_1_3_Val1_1_3.Size = New System.Drawing.Size(48, 50)
        Me.picK1_1_Hou1_1_3_Val1_1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picK1_1_Hou1_1_3_Val1_1_3.TabIndex = 32
        Me.picK1_1_Hou1_1_3_Val1_1_3.TabStop = False
        Me.picK1_1_Hou1_1_3_Val1_1_3.Visible = False
        '
        'picK1_1_Hou1_2_00
        '
        Me.picK1_1_Hou1_2_00.Location = New System.Drawing.Point(814, 112)
        Me.picK1_1_Hou1_2_00.Name = "picK1_1_Hou1_2_00"
        Me.picK1_1_Hou1_2_00.Size = New System.Drawing.Size(46, 50)
        Me.picK1_1_Hou1_2_00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picK1_1_Hou1_2_00.TabIndex = 33
        Me.picK1_1_Hou1_2_00.TabStop = False
        Me.picK1_1_Hou1_2_00.Visible = False
        '
        'picK1_1_Hou1_2_1
        '
        Me.picK1_1_Hou1_2_1.Location = New System.Drawing.Point(867, 112)
        Me.picK1_1_Hou1_2_1.Name = "picK1_1_Hou1_2_1"
        Me.picK1_1_Hou1_2_1.Size = New System.Drawing.Size(47, 50)
        Me.picK1_1_Hou1_2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picK1_1_Hou1_2_1.TabIndex = 34
        Me.picK1_1_Hou1_2_1.TabStop = False
        Me.picK1_1_Hou1_2_1.Visible = False
        '
        'picK1_1_Hou1_2_2
        '
        Me.picK1_1_Hou1_2_2.Location = New System.Drawing.Point(920, 112)
        Me.picK1_1_Hou1_2_2.Name = "picK1_1_Hou1_2_2"
        Me.picK1_1_Hou1_2_2.Size = New System.Drawing.Size(47, 50)
        Me.picK1_1_Hou1_2_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picK1_1_Hou1_2_2.TabIndex = 35
        Me.picK1_1_Hou1_2_2.TabStop = False
        Me.picK1_1_Hou1_2_2.Visible = False
        '
        'picK1_1_Hou1_2_3
        '
        Me.picK1_1_Hou1_2_3.Location = New System.Drawing.Point(973, 112)
        Me.picK1_1_Hou1_2_3.Name = "picK1_1_Hou1_2_3"
        Me.picK1_1_Hou1_2_3.Size = New System.Drawing.Size(47, 50)
        Me.picK1_1_Hou1_2_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picK1_1_Hou1_2_3.TabIndex = 36
        Me.picK1_1_Hou1_2_3.TabStop = False
        Me.picK1_1_Hou1_2_3.Visible = False
        '
        'picK1_1_Hou1_2_4
        '
        Me.picK1_1_Hou1_2_4.Location = New System.Drawing.Point(390, 168)
        Me.picK1_1_Hou1_2_4.Name = "picK1_1_Hou1_2_4"
        Me.picK1_1_Hou1_2_4.Size = New System.Drawing.Size(50, 50)
        Me.picK1_1_Hou1_2_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picK1_1_Hou1_2_4.TabIndex = 37
        Me.picK1_1_Hou1_2_4.TabStop = False
        Me.picK1_1_Hou1_2_4.Visible = False
        '
        'picK1_1_Hou1_2_3_Val1_1_3
        '
        Me.picK1_1_Hou1_2_3_Val1_1_3.Location = New System.Drawing.Point(446, 168)
        Me.picK1_1_Hou1_2_3_Val1_1_3.Name = "picK1_1_Hou1_2_3_Val1_1_3"
        Me.picK1_1_Hou1_2_3_Val1_1_3.Size = New System.Drawing.Size(44, 50)
        Me.picK1_1_Hou1_2_3_Val1_1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picK1_1_Hou1_2_3_Val1_1_3.TabIndex = 38
        Me.picK1_1_Hou1_2_3_Val1_1_3.TabStop = False
        Me.picK1_1_Hou1_2_3_Val1_1_3.Visible = False
        '
        'picTeki1_1
        '
        Me.picTeki1_1.Location = New System.Drawing.Point(496, 168)
        Me.picTeki1_1.Name = "picTeki1_1"
        Me.picTeki1_1.Size = New System.Drawing.Size(46, 50)
        Me.picTeki1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_1.TabIndex = 39
        Me.picTeki1_1.TabStop = False
        Me.picTeki1_1.Visible = False
        '
        'picTeki1_2
        '
        Me.picTeki1_2.Location = New System.Drawing.Point(550, 168)
        Me.picTeki1_2.Name = "picTeki1_2"
        Me.picTeki1_2.Size = New System.Drawing.Size(46, 50)
        Me.picTeki1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_2.TabIndex = 40
        Me.picTeki1_2.TabStop = False
        Me.picTeki1_2.Visible = False
        '
        'picTeki1_3
        '
        Me.picTeki1_3.Location = New System.Drawing.Point(602, 168)
        Me.picTeki1_3.Name = "picTeki1_3"
        Me.picTeki1_3.Size = New System.Drawing.Size(48, 50)
        Me.picTeki1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_3.TabIndex = 41
        Me.picTeki1_3.TabStop = False
        Me.picTeki1_3.Visible = False
        '
        'picTeki2_1
        '
        Me.picTeki2_1.Location = New System.Drawing.Point(706, 168)
        Me.picTeki2_1.Name = "picTeki2_1"
        Me.picTeki2_1.Size = New System.Drawing.Size(46, 50)
        Me.picTeki2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki2_1.TabIndex = 42
        Me.picTeki2_1.TabStop = False
        Me.picTeki2_1.Visible = False
        '
        'picTeki3_1
        '
        Me.picTeki3_1.Location = New System.Drawing.Point(758, 168)
        Me.picTeki3_1.Name = "picTeki3_1"
        Me.picTeki3_1.Size = New System.Drawing.Size(44, 50)
        Me.picTeki3_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki3_1.TabIndex = 43
        Me.picTeki3_1.TabStop = False
        Me.picTeki3_1.Visible = False
        '
        'picTeki4_1
        '
        Me.picTeki4_1.Location = New System.Drawing.Point(812, 168)
        Me.picTeki4_1.Name = "picTeki4_1"
        Me.picTeki4_1.Size = New System.Drawing.Size(48, 50)
        Me.picTeki4_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki4_1.TabIndex = 44
        Me.picTeki4_1.TabStop = False
        Me.picTeki4_1.Visible = False
        '
        'picTeki5_1
        '
        Me.picTeki5_1.Location = New System.Drawing.Point(866, 168)
        Me.picTeki5_1.Name = "picTeki5_1"
        Me.picTeki5_1.Size = New System.Drawing.Size(46, 50)
        Me.picTeki5_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki5_1.TabIndex = 45
        Me.picTeki5_1.TabStop = False
        Me.picTeki5_1.Visible = False
        '
        'picTeki6_1
        '
        Me.picTeki6_1.Location = New System.Drawing.Point(919, 168)
        Me.picTeki6_1.Name = "picTeki6_1"
        Me.picTeki6_1.Size = New System.Drawing.Size(48, 50)
        Me.picTeki6_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki6_1.TabIndex = 46
        Me.picTeki6_1.TabStop = False
        Me.picTeki6_1.Visible = False
        '
        'picTeki1_4
        '
        Me.picTeki1_4.Location = New System.Drawing.Point(656, 168)
        Me.picTeki1_4.Name = "picTeki1_4"
        Me.picTeki1_4.Size = New System.Drawing.Size(46, 50)
        Me.picTeki1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_4.TabIndex = 47
        Me.picTeki1_4.TabStop = False
        Me.picTeki1_4.Visible = False
        '
        'picBsTeki1_1
        '
        Me.picBsTeki1_1.Location = New System.Drawing.Point(973, 168)
        Me.picBsTeki1_1.Name = "picBsTeki1_1"
        Me.picBsTeki1_1.Size = New System.Drawing.Size(47, 50)
        Me.picBsTeki1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBsTeki1_1.TabIndex = 48
        Me.picBsTeki1_1.TabStop = False
        Me.picBsTeki1_1.Visible = False
        '
        'picBsTeki1_2
        '
        Me.picBsTeki1_2.Location = New System.Drawing.Point(390, 224)
        Me.picBsTeki1_2.Name = "picBsTeki1_2"
        Me.picBsTeki1_2.Size = New System.Drawing.Size(50, 50)
        Me.picBsTeki1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBsTeki1_2.TabIndex = 49
        Me.picBsTeki1_2.TabStop = False
        Me.picBsTeki1_2.Visible = False
        '
        'picBsTeki1_3
        '
        Me.picBsTeki1_3.Location = New System.Drawing.Point(446, 224)
        Me.picBsTeki1_3.Name = "picBsTeki1_3"
        Me.picBsTeki1_3.Size = New System.Drawing.Size(44, 50)
        Me.picBsTeki1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBsTeki1_3.TabIndex = 50
        Me.picBsTeki1_3.TabStop = False
        Me.picBsTeki1_3.Visible = False
        '
        'picBsTeki1_4
        '
        Me.picBsTeki1_4.Location = New System.Drawing.Point(496, 224)
        Me.picBsTeki1_4.Name = "picBsTeki1_4"
        Me.picBsTeki1_4.Size = New System.Drawing.Size(46, 50)
        Me.picBsTeki1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBsTeki1_4.TabIndex = 51
        Me.picBsTeki1_4.TabStop = False
        Me.picBsTeki1_4.Visible = False
        '
        'picK1_1_Hou1_1_0
        '
        Me.picK1_1_Hou1_1_0.Location = New System.Drawing.Point(548, 224)
        Me.picK1_1_Hou1_1_0.Name = "picK1_1_Hou1_1_0"
        Me.picK1_1_Hou1_1_0.Size = New System.Drawing.Size(48, 50)
        Me.picK1_1_Hou1_1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picK1_1_Hou1_1_0.TabIndex = 52
        Me.picK1_1_Hou1_1_0.TabStop = False
        Me.picK1_1_Hou1_1_0.Visible = False
        '
        'picK1_1_Hou1_2_0
        '
        Me.picK1_1_Hou1_2_0.Location = New System.Drawing.Point(602, 224)
        Me.picK1_1_Hou1_2_0.Name = "picK1_1_Hou1_2_0"
        Me.picK1_1_Hou1_2_0.Size = New System.Drawing.Size(48, 50)
        Me.picK1_1_Hou1_2_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picK1_1_Hou1_2_0.TabIndex = 53
        Me.picK1_1_Hou1_2_0.TabStop = False
        Me.picK1_1_Hou1_2_0.Visible = False
        '
        'picBack3_2
        '
        Me.picBack3_2.Location = New System.Drawing.Point(656, 224)
        Me.picBack3_2.Name = "picBack3_2"
        Me.picBack3_2.Size = New System.Drawing.Size(46, 50)
        Me.picBack3_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack3_2.TabIndex = 54
        Me.picBack3_2.TabStop = False
        Me.picBack3_2.Visible = False
        '
        'picRaystar1_1
        '
        Me.picRaystar1_1.Location = New System.Drawing.Point(708, 224)
        Me.picRaystar1_1.Name = "picRaystar1_1"
        Me.picRaystar1_1.Size = New System.Drawing.Size(44, 50)
        Me.picRaystar1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRaystar1_1.TabIndex = ch_Teki1_1_MAX
        Me.picRaystar1_1.TabStop = False
        Me.picRaystar1_1.Visible = False
        '
        'picJBack0_1
        '
        Me.picJBack0_1.Location = New System.Drawing.Point(758, 224)
        Me.picJBack0_1.Name = "picJBack0_1"
        Me.picJBack0_1.Size = New System.Drawing.Size(44, 50)
        Me.picJBack0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJBack0_1.TabIndex = 56
        Me.picJBack0_1.TabStop = False
        Me.picJBack0_1.Visible = False
        '
        'picE_Val1_1
        '
        Me.picE_Val1_1.Location = New System.Drawing.Point(812, 224)
        Me.picE_Val1_1.Name = "picE_Val1_1"
        Me.picE_Val1_1.Size = New System.Drawing.Size(47, 49)
        Me.picE_Val1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_1.TabIndex = 57
        Me.picE_Val1_1.TabStop = False
        Me.picE_Val1_1.Visible = False
        '
        'picE_Val1_3
        '
        Me.picE_Val1_3.Location = New System.Drawing.Point(867, 224)
        Me.picE_Val1_3.Name = "picE_Val1_3"
        Me.picE_Val1_3.Size = New System.Drawing.Size(47, 50)
        Me.picE_Val1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_3.TabIndex = 58
        Me.picE_Val1_3.TabStop = False
        Me.picE_Val1_3.Visible = False
        '
        'picE_Val1_4
        '
        Me.picE_Val1_4.Location = New System.Drawing.Point(920, 224)
        Me.picE_Val1_4.Name = "picE_Val1_4"
        Me.picE_Val1_4.Size = New System.Drawing.Size(47, 50)
        Me.picE_Val1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_4.TabIndex = 59
        Me.picE_Val1_4.TabStop = False
        Me.picE_Val1_4.Visible = False
        '
        'picE_Val1_5
        '
        Me.picE_Val1_5.Location = New System.Drawing.Point(973, 223)
        Me.picE_Val1_5.Name = "picE_Val1_5"
        Me.picE_Val1_5.Size = New System.Drawing.Size(47, 50)
        Me.picE_Val1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_5.TabIndex = 60
        Me.picE_Val1_5.TabStop = False
        Me.picE_Val1_5.Visible = False
        '
        'picE_Val1_6
        '
        Me.picE_Val1_6.Location = New System.Drawing.Point(390, 280)
        Me.picE_Val1_6.Name = "picE_Val1_6"
        Me.picE_Val1_6.Size = New System.Drawing.Size(50, 50)
        Me.picE_Val1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_6.TabIndex = 61
        Me.picE_Val1_6.TabStop = False
        Me.picE_Val1_6.Visible = False
        '
        'picLayerImage1_1
        '
        Me.picLayerImage1_1.Location = New System.Drawing.Point(446, 280)
        Me.picLayerImage1_1.Name = "picLayerImage1_1"
        Me.picLayerImage1_1.Size = New System.Drawing.Size(44, 50)
        Me.picLayerImage1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLayerImage1_1.TabIndex = 62
        Me.picLayerImage1_1.TabStop = False
        Me.picLayerImage1_1.Visible = False
        '
        'picE_Val1_6_1_0
        '
        Me.picE_Val1_6_1_0.Location = New System.Drawing.Point(496, 280)
        Me.picE_Val1_6_1_0.Name = "picE_Val1_6_1_0"
        Me.picE_Val1_6_1_0.Size = New System.Drawing.Size(46, 50)
        Me.picE_Val1_6_1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_6_1_0.TabIndex = 63
        Me.picE_Val1_6_1_0.TabStop = False
        Me.picE_Val1_6_1_0.Visible = False
        '
        'picE_Val1_6_1_1
        '
        Me.picE_Val1_6_1_1.Location = New System.Drawing.Point(550, 280)
        Me.picE_Val1_6_1_1.Name = "picE_Val1_6_1_1"
        Me.picE_Val1_6_1_1.Size = New System.Drawing.Size(46, 50)
        Me.picE_Val1_6_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_6_1_1.TabIndex = 64
        Me.picE_Val1_6_1_1.TabStop = False
        Me.picE_Val1_6_1_1.Visible = False
        '
        'picE_Val1_6_1_2
        '
        Me.picE_Val1_6_1_2.Location = New System.Drawing.Point(602, 280)
        Me.picE_Val1_6_1_2.Name = "picE_Val1_6_1_2"
        Me.picE_Val1_6_1_2.Size = New System.Drawing.Size(48, 50)
        Me.picE_Val1_6_1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_6_1_2.TabIndex = 65
        Me.picE_Val1_6_1_2.TabStop = False
        Me.picE_Val1_6_1_2.Visible = False
        '
        'picE_Val1_6_1_3
        '
        Me.picE_Val1_6_1_3.Location = New System.Drawing.Point(656, 280)
        Me.picE_Val1_6_1_3.Name = "picE_Val1_6_1_3"
        Me.picE_Val1_6_1_3.Size = New System.Drawing.Size(46, 50)
        Me.picE_Val1_6_1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_6_1_3.TabIndex = 66
        Me.picE_Val1_6_1_3.TabStop = False
        Me.picE_Val1_6_1_3.Visible = False
        '
        'picE_Val1_6_1_4
        '
        Me.picE_Val1_6_1_4.Location = New System.Drawing.Point(708, 280)
        Me.picE_Val1_6_1_4.Name = "picE_Val1_6_1_4"
        Me.picE_Val1_6_1_4.Size = New System.Drawing.Size(44, 50)
        Me.picE_Val1_6_1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_6_1_4.TabIndex = 67
        Me.picE_Val1_6_1_4.TabStop = False
        Me.picE_Val1_6_1_4.Visible = False
        '
        'picE_Val1_6_2_1
        '
        Me.picE_Val1_6_2_1.Location = New System.Drawing.Point(760, 279)
        Me.picE_Val1_6_2_1.Name = "picE_Val1_6_2_1"
        Me.picE_Val1_6_2_1.Size = New System.Drawing.Size(42, 50)
        Me.picE_Val1_6_2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_6_2_1.TabIndex = 68
        Me.picE_Val1_6_2_1.TabStop = False
        Me.picE_Val1_6_2_1.Visible = False
        '
        'picE_Val1_6_2_2
        '
        Me.picE_Val1_6_2_2.Location = New System.Drawing.Point(812, 280)
        Me.picE_Val1_6_2_2.Name = "picE_Val1_6_2_2"
        Me.picE_Val1_6_2_2.Size = New System.Drawing.Size(48, 50)
        Me.picE_Val1_6_2_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_6_2_2.TabIndex = 69
        Me.picE_Val1_6_2_2.TabStop = False
        Me.picE_Val1_6_2_2.Visible = False
        '
        'picE_Val1_6_2_3
        '
        Me.picE_Val1_6_2_3.Location = New System.Drawing.Point(867, 280)
        Me.picE_Val1_6_2_3.Name = "picE_Val1_6_2_3"
        Me.picE_Val1_6_2_3.Size = New System.Drawing.Size(47, 50)
        Me.picE_Val1_6_2_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_6_2_3.TabIndex = 70
        Me.picE_Val1_6_2_3.TabStop = False
        Me.picE_Val1_6_2_3.Visible = False
        '
        'picE_Val1_6_2_4
        '
        Me.picE_Val1_6_2_4.Location = New System.Drawing.Point(919, 279)
        Me.picE_Val1_6_2_4.Name = "picE_Val1_6_2_4"
        Me.picE_Val1_6_2_4.Size = New System.Drawing.Size(48, 50)
        Me.picE_Val1_6_2_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_6_2_4.TabIndex = 71
        Me.picE_Val1_6_2_4.TabStop = False
        Me.picE_Val1_6_2_4.Visible = False
        '
        'picE_Val36_1_1
        '
        Me.picE_Val36_1_1.Location = New System.Drawing.Point(973, 279)
        Me.picE_Val36_1_1.Name = "picE_Val36_1_1"
        Me.picE_Val36_1_1.Size = New System.Drawing.Size(47, 50)
        Me.picE_Val36_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val36_1_1.TabIndex = 72
        Me.picE_Val36_1_1.TabStop = False
        Me.picE_Val36_1_1.Visible = False
        '
        'picE_Val1_36_1_1_1_0
        '
        Me.picE_Val1_36_1_1_1_0.Location = New System.Drawing.Point(391, 336)
        Me.picE_Val1_36_1_1_1_0.Name = "picE_Val1_36_1_1_1_0"
        Me.picE_Val1_36_1_1_1_0.Size = New System.Drawing.Size(48, 35)
        Me.picE_Val1_36_1_1_1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36_1_1_1_0.TabIndex = 73
        Me.picE_Val1_36_1_1_1_0.TabStop = False
        Me.picE_Val1_36_1_1_1_0.Visible = False
        '
        'picE_Val1_36_1_1_1_1
        '
        Me.picE_Val1_36_1_1_1_1.Location = New System.Drawing.Point(446, 336)
        Me.picE_Val1_36_1_1_1_1.Name = "picE_Val1_36_1_1_1_1"
        Me.picE_Val1_36_1_1_1_1.Size = New System.Drawing.Size(44, 35)
        Me.picE_Val1_36_1_1_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36_1_1_1_1.TabIndex = 74
        Me.picE_Val1_36_1_1_1_1.TabStop = False
        Me.picE_Val1_36_1_1_1_1.Visible = False
        '
        'picE_Val1_36_1_1_1_2
        '
        Me.picE_Val1_36_1_1_1_2.Location = New System.Drawing.Point(496, 336)
        Me.picE_Val1_36_1_1_1_2.Name = "picE_Val1_36_1_1_1_2"
        Me.picE_Val1_36_1_1_1_2.Size = New System.Drawing.Size(46, 35)
        Me.picE_Val1_36_1_1_1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36_1_1_1_2.TabIndex = 75
        Me.picE_Val1_36_1_1_1_2.TabStop = False
        Me.picE_Val1_36_1_1_1_2.Visible = False
        '
        'picE_Val1_36_1_1_1_3
        '
        Me.picE_Val1_36_1_1_1_3.Location = New System.Drawing.Point(550, 336)
        Me.picE_Val1_36_1_1_1_3.Name = "picE_Val1_36_1_1_1_3"
        Me.picE_Val1_36_1_1_1_3.Size = New System.Drawing.Size(46, 35)
        Me.picE_Val1_36_1_1_1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36_1_1_1_3.TabIndex = 76
        Me.picE_Val1_36_1_1_1_3.TabStop = False
        Me.picE_Val1_36_1_1_1_3.Visible = False
        '
        'picE_Val1_36_1_1_1_4
        '
        Me.picE_Val1_36_1_1_1_4.Location = New System.Drawing.Point(602, 336)
        Me.picE_Val1_36_1_1_1_4.Name = "picE_Val1_36_1_1_1_4"
        Me.picE_Val1_36_1_1_1_4.Size = New System.Drawing.Size(48, 35)
        Me.picE_Val1_36_1_1_1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36_1_1_1_4.TabIndex = 77
        Me.picE_Val1_36_1_1_1_4.TabStop = False
        Me.picE_Val1_36_1_1_1_4.Visible = False
        '
        'picE_Val1_36_1_1_1_5
        '
        Me.picE_Val1_36_1_1_1_5.Location = New System.Drawing.Point(656, 336)
        Me.picE_Val1_36_1_1_1_5.Name = "picE_Val1_36_1_1_1_5"
        Me.picE_Val1_36_1_1_1_5.Size = New System.Drawing.Size(46, 35)
        Me.picE_Val1_36_1_1_1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36_1_1_1_5.TabIndex = 78
        Me.picE_Val1_36_1_1_1_5.TabStop = False
        Me.picE_Val1_36_1_1_1_5.Visible = False
        '
        'picE_Val1_36_1_1_1_6
        '
        Me.picE_Val1_36_1_1_1_6.Location = New System.Drawing.Point(708, 336)
        Me.picE_Val1_36_1_1_1_6.Name = "picE_Val1_36_1_1_1_6"
        Me.picE_Val1_36_1_1_1_6.Size = New System.Drawing.Size(44, 35)
        Me.picE_Val1_36_1_1_1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36_1_1_1_6.TabIndex = 79
        Me.picE_Val1_36_1_1_1_6.TabStop = False
        Me.picE_Val1_36_1_1_1_6.Visible = False
        '
        'picE_Val1_36_1_1_1_7
        '
        Me.picE_Val1_36_1_1_1_7.Location = New System.Drawing.Point(760, 335)
        Me.picE_Val1_36_1_1_1_7.Name = "picE_Val1_36_1_1_1_7"
        Me.picE_Val1_36_1_1_1_7.Size = New System.Drawing.Size(42, 36)
        Me.picE_Val1_36_1_1_1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36_1_1_1_7.TabIndex = 80
        Me.picE_Val1_36_1_1_1_7.TabStop = False
        Me.picE_Val1_36_1_1_1_7.Visible = False
        '
        'picE_Val1_36_1_1_1_8
        '
        Me.picE_Val1_36_1_1_1_8.Location = New System.Drawing.Point(812, 335)
        Me.picE_Val1_36_1_1_1_8.Name = "picE_Val1_36_1_1_1_8"
        Me.picE_Val1_36_1_1_1_8.Size = New System.Drawing.Size(48, 36)
        Me.picE_Val1_36_1_1_1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36_1_1_1_8.TabIndex = 81
        Me.picE_Val1_36_1_1_1_8.TabStop = False
        Me.picE_Val1_36_1_1_1_8.Visible = False
        '
        'picE_Val1_36_1_1_1_9
        '
        Me.picE_Val1_36_1_1_1_9.Location = New System.Drawing.Point(866, 335)
        Me.picE_Val1_36_1_1_1_9.Name = "picE_Val1_36_1_1_1_9"
        Me.picE_Val1_36_1_1_1_9.Size = New System.Drawing.Size(48, 36)
        Me.picE_Val1_36_1_1_1_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36_1_1_1_9.TabIndex = 82
        Me.picE_Val1_36_1_1_1_9.TabStop = False
        Me.picE_Val1_36_1_1_1_9.Visible = False
        '
        'picE_Val1_36_1_2_1_0
        '
        Me.picE_Val1_36_1_2_1_0.Location = New System.Drawing.Point(390, 378)
        Me.picE_Val1_36_1_2_1_0.Name = "picE_Val1_36_1_2_1_0"
        Me.picE_Val1_36_1_2_1_0.Size = New System.Drawing.Size(49, 31)
        Me.picE_Val1_36_1_2_1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36_1_2_1_0.TabIndex = 83
        Me.picE_Val1_36_1_2_1_0.TabStop = False
        Me.picE_Val1_36_1_2_1_0.Visible = False
        '
        'picE_Val1_36_1_2_1_1
        '
        Me.picE_Val1_36_1_2_1_1.Location = New System.Drawing.Point(445, 377)
        Me.picE_Val1_36_1_2_1_1.Name = "picE_Val1_36_1_2_1_1"
        Me.picE_Val1_36_1_2_1_1.Size = New System.Drawing.Size(45, 32)
        Me.picE_Val1_36_1_2_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36_1_2_1_1.TabIndex = 84
        Me.picE_Val1_36_1_2_1_1.TabStop = False
        Me.picE_Val1_36_1_2_1_1.Visible = False
        '
        'picE_Val1_36_1_2_1_2
        '
        Me.picE_Val1_36_1_2_1_2.Location = New System.Drawing.Point(496, 378)
        Me.picE_Val1_36_1_2_1_2.Name = "picE_Val1_36_1_2_1_2"
        Me.picE_Val1_36_1_2_1_2.Size = New System.Drawing.Size(46, 31)
        Me.picE_Val1_36_1_2_1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36_1_2_1_2.TabIndex = 85
        Me.picE_Val1_36_1_2_1_2.TabStop = False
        Me.picE_Val1_36_1_2_1_2.Visible = False
        '
        'picE_Val1_36_1_2_1_3
        '
        Me.picE_Val1_36_1_2_1_3.Location = New System.Drawing.Point(550, 378)
        Me.picE_Val1_36_1_2_1_3.Name = "picE_Val1_36_1_2_1_3"
        Me.picE_Val1_36_1_2_1_3.Size = New System.Drawing.Size(46, 31)
        Me.picE_Val1_36_1_2_1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36_1_2_1_3.TabIndex = 86
        Me.picE_Val1_36_1_2_1_3.TabStop = False
        Me.picE_Val1_36_1_2_1_3.Visible = False
        '
        'picE_Val1_36_1_2_1_4
        '
        Me.picE_Val1_36_1_2_1_4.Location = New System.Drawing.Point(602, 377)
        Me.picE_Val1_36_1_2_1_4.Name = "picE_Val1_36_1_2_1_4"
        Me.picE_Val1_36_1_2_1_4.Size = New System.Drawing.Size(48, 32)
        Me.picE_Val1_36_1_2_1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36_1_2_1_4.TabIndex = 87
        Me.picE_Val1_36_1_2_1_4.TabStop = False
        Me.picE_Val1_36_1_2_1_4.Visible = False
        '
        'picE_Val1_36_1_2_1_5
        '
        Me.picE_Val1_36_1_2_1_5.Location = New System.Drawing.Point(656, 377)
        Me.picE_Val1_36_1_2_1_5.Name = "picE_Val1_36_1_2_1_5"
        Me.picE_Val1_36_1_2_1_5.Size = New System.Drawing.Size(46, 32)
        Me.picE_Val1_36_1_2_1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36_1_2_1_5.TabIndex = 88
        Me.picE_Val1_36_1_2_1_5.TabStop = False
        Me.picE_Val1_36_1_2_1_5.Visible = False
        '
        'picE_Val1_36_1_2_1_6
        '
        Me.picE_Val1_36_1_2_1_6.Location = New System.Drawing.Point(708, 377)
        Me.picE_Val1_36_1_2_1_6.Name = "picE_Val1_36_1_2_1_6"
        Me.picE_Val1_36_1_2_1_6.Size = New System.Drawing.Size(44, 32)
        Me.picE_Val1_36_1_2_1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36_1_2_1_6.TabIndex = 89
        Me.picE_Val1_36_1_2_1_6.TabStop = False
        Me.picE_Val1_36_1_2_1_6.Visible = False
        '
        'picE_Val1_36_1_2_1_7
        '
        Me.picE_Val1_36_1_2_1_7.Location = New System.Drawing.Point(760, 378)
        Me.picE_Val1_36_1_2_1_7.Name = "picE_Val1_36_1_2_1_7"
        Me.picE_Val1_36_1_2_1_7.Size = New System.Drawing.Size(42, 31)
        Me.picE_Val1_36_1_2_1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36_1_2_1_7.TabIndex = 90
        Me.picE_Val1_36_1_2_1_7.TabStop = False
        Me.picE_Val1_36_1_2_1_7.Visible = False
        '
        'picE_Val1_36_1_2_1_8
        '
        Me.picE_Val1_36_1_2_1_8.Location = New System.Drawing.Point(812, 377)
        Me.picE_Val1_36_1_2_1_8.Name = "picE_Val1_36_1_2_1_8"
        Me.picE_Val1_36_1_2_1_8.Size = New System.Drawing.Size(48, 32)
        Me.picE_Val1_36_1_2_1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36_1_2_1_8.TabIndex = 91
        Me.picE_Val1_36_1_2_1_8.TabStop = False
        Me.picE_Val1_36_1_2_1_8.Visible = False
        '
        'picE_Val1_36_1_2_1_9
        '
        Me.picE_Val1_36_1_2_1_9.Location = New System.Drawing.Point(867, 377)
        Me.picE_Val1_36_1_2_1_9.Name = "picE_Val1_36_1_2_1_9"
        Me.picE_Val1_36_1_2_1_9.Size = New System.Drawing.Size(47, 32)
        Me.picE_Val1_36_1_2_1_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36_1_2_1_9.TabIndex = 92
        Me.picE_Val1_36_1_2_1_9.TabStop = False
        Me.picE_Val1_36_1_2_1_9.Visible = False
        '
        'picE_Val1_36r_1_1_1_0
        '
        Me.picE_Val1_36r_1_1_1_0.Location = New System.Drawing.Point(391, 415)
        Me.picE_Val1_36r_1_1_1_0.Name = "picE_Val1_36r_1_1_1_0"
        Me.picE_Val1_36r_1_1_1_0.Size = New System.Drawing.Size(49, 21)
        Me.picE_Val1_36r_1_1_1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36r_1_1_1_0.TabIndex = 93
        Me.picE_Val1_36r_1_1_1_0.TabStop = False
        Me.picE_Val1_36r_1_1_1_0.Visible = False
        '
        'picE_Val1_36r_1_1_1_1
        '
        Me.picE_Val1_36r_1_1_1_1.Location = New System.Drawing.Point(445, 415)
        Me.picE_Val1_36r_1_1_1_1.Name = "picE_Val1_36r_1_1_1_1"
        Me.picE_Val1_36r_1_1_1_1.Size = New System.Drawing.Size(45, 21)
        Me.picE_Val1_36r_1_1_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36r_1_1_1_1.TabIndex = 94
        Me.picE_Val1_36r_1_1_1_1.TabStop = False
        Me.picE_Val1_36r_1_1_1_1.Visible = False
        '
        'picE_Val1_36r_1_1_1_2
        '
        Me.picE_Val1_36r_1_1_1_2.Location = New System.Drawing.Point(496, 415)
        Me.picE_Val1_36r_1_1_1_2.Name = "picE_Val1_36r_1_1_1_2"
        Me.picE_Val1_36r_1_1_1_2.Size = New System.Drawing.Size(46, 21)
        Me.picE_Val1_36r_1_1_1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36r_1_1_1_2.TabIndex = 95
        Me.picE_Val1_36r_1_1_1_2.TabStop = False
        Me.picE_Val1_36r_1_1_1_2.Visible = False
        '
        'picE_Val1_36r_1_1_1_3
        '
        Me.picE_Val1_36r_1_1_1_3.Location = New System.Drawing.Point(550, 415)
        Me.picE_Val1_36r_1_1_1_3.Name = "picE_Val1_36r_1_1_1_3"
        Me.picE_Val1_36r_1_1_1_3.Size = New System.Drawing.Size(46, 21)
        Me.picE_Val1_36r_1_1_1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36r_1_1_1_3.TabIndex = 96
        Me.picE_Val1_36r_1_1_1_3.TabStop = False
        Me.picE_Val1_36r_1_1_1_3.Visible = False
        '
        'picE_Val1_36r_1_1_1_4
        '
        Me.picE_Val1_36r_1_1_1_4.Location = New System.Drawing.Point(602, 415)
        Me.picE_Val1_36r_1_1_1_4.Name = "picE_Val1_36r_1_1_1_4"
        Me.picE_Val1_36r_1_1_1_4.Size = New System.Drawing.Size(48, 21)
        Me.picE_Val1_36r_1_1_1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36r_1_1_1_4.TabIndex = 97
        Me.picE_Val1_36r_1_1_1_4.TabStop = False
        Me.picE_Val1_36r_1_1_1_4.Visible = False
        '
        'picE_Val1_36r_1_1_1_5
        '
        Me.picE_Val1_36r_1_1_1_5.Location = New System.Drawing.Point(656, 415)
        Me.picE_Val1_36r_1_1_1_5.Name = "picE_Val1_36r_1_1_1_5"
        Me.picE_Val1_36r_1_1_1_5.Size = New System.Drawing.Size(46, 21)
        Me.picE_Val1_36r_1_1_1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36r_1_1_1_5.TabIndex = 98
        Me.picE_Val1_36r_1_1_1_5.TabStop = False
        Me.picE_Val1_36r_1_1_1_5.Visible = False
        '
        'picE_Val1_36r_1_1_1_6
        '
        Me.picE_Val1_36r_1_1_1_6.Location = New System.Drawing.Point(708, 415)
        Me.picE_Val1_36r_1_1_1_6.Name = "picE_Val1_36r_1_1_1_6"
        Me.picE_Val1_36r_1_1_1_6.Size = New System.Drawing.Size(44, 21)
        Me.picE_Val1_36r_1_1_1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36r_1_1_1_6.TabIndex = 99
        Me.picE_Val1_36r_1_1_1_6.TabStop = False
        Me.picE_Val1_36r_1_1_1_6.Visible = False
        '
        'picE_Val1_36r_1_1_1_7
        '
        Me.picE_Val1_36r_1_1_1_7.Location = New System.Drawing.Point(758, 415)
        Me.picE_Val1_36r_1_1_1_7.Name = "picE_Val1_36r_1_1_1_7"
        Me.picE_Val1_36r_1_1_1_7.Size = New System.Drawing.Size(44, 21)
        Me.picE_Val1_36r_1_1_1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36r_1_1_1_7.TabIndex = 100
        Me.picE_Val1_36r_1_1_1_7.TabStop = False
        Me.picE_Val1_36r_1_1_1_7.Visible = False
        '
        'picE_Val1_36r_1_1_1_8
        '
        Me.picE_Val1_36r_1_1_1_8.Location = New System.Drawing.Point(812, 415)
        Me.picE_Val1_36r_1_1_1_8.Name = "picE_Val1_36r_1_1_1_8"
        Me.picE_Val1_36r_1_1_1_8.Size = New System.Drawing.Size(47, 21)
        Me.picE_Val1_36r_1_1_1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36r_1_1_1_8.TabIndex = 101
        Me.picE_Val1_36r_1_1_1_8.TabStop = False
        Me.picE_Val1_36r_1_1_1_8.Visible = False
        '
        'picE_Val1_36r_1_1_1_9
        '
        Me.picE_Val1_36r_1_1_1_9.Location = New System.Drawing.Point(867, 415)
        Me.picE_Val1_36r_1_1_1_9.Name = "picE_Val1_36r_1_1_1_9"
        Me.picE_Val1_36r_1_1_1_9.Size = New System.Drawing.Size(47, 21)
        Me.picE_Val1_36r_1_1_1_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36r_1_1_1_9.TabIndex = 102
        Me.picE_Val1_36r_1_1_1_9.TabStop = False
        Me.picE_Val1_36r_1_1_1_9.Visible = False
        '
        'picE_Val1_36r_1_2_1_0
        '
        Me.picE_Val1_36r_1_2_1_0.Location = New System.Drawing.Point(391, 442)
        Me.picE_Val1_36r_1_2_1_0.Name = "picE_Val1_36r_1_2_1_0"
        Me.picE_Val1_36r_1_2_1_0.Size = New System.Drawing.Size(49, 16)
        Me.picE_Val1_36r_1_2_1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36r_1_2_1_0.TabIndex = 103
        Me.picE_Val1_36r_1_2_1_0.TabStop = False
        Me.picE_Val1_36r_1_2_1_0.Visible = False
        '
        'picE_Val1_36r_1_2_1_1
        '
        Me.picE_Val1_36r_1_2_1_1.Location = New System.Drawing.Point(446, 442)
        Me.picE_Val1_36r_1_2_1_1.Name = "picE_Val1_36r_1_2_1_1"
        Me.picE_Val1_36r_1_2_1_1.Size = New System.Drawing.Size(44, 16)
        Me.picE_Val1_36r_1_2_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36r_1_2_1_1.TabIndex = 104
        Me.picE_Val1_36r_1_2_1_1.TabStop = False
        Me.picE_Val1_36r_1_2_1_1.Visible = False
        '
        'picE_Val1_36r_1_2_1_2
        '
        Me.picE_Val1_36r_1_2_1_2.Location = New System.Drawing.Point(496, 442)
        Me.picE_Val1_36r_1_2_1_2.Name = "picE_Val1_36r_1_2_1_2"
        Me.picE_Val1_36r_1_2_1_2.Size = New System.Drawing.Size(46, 16)
        Me.picE_Val1_36r_1_2_1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36r_1_2_1_2.TabIndex = 105
        Me.picE_Val1_36r_1_2_1_2.TabStop = False
        Me.picE_Val1_36r_1_2_1_2.Visible = False
        '
        'picE_Val1_36r_1_2_1_3
        '
        Me.picE_Val1_36r_1_2_1_3.Location = New System.Drawing.Point(548, 442)
        Me.picE_Val1_36r_1_2_1_3.Name = "picE_Val1_36r_1_2_1_3"
        Me.picE_Val1_36r_1_2_1_3.Size = New System.Drawing.Size(48, 16)
        Me.picE_Val1_36r_1_2_1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36r_1_2_1_3.TabIndex = 106
        Me.picE_Val1_36r_1_2_1_3.TabStop = False
        Me.picE_Val1_36r_1_2_1_3.Visible = False
        '
        'picE_Val1_36r_1_2_1_4
        '
        Me.picE_Val1_36r_1_2_1_4.Location = New System.Drawing.Point(602, 442)
        Me.picE_Val1_36r_1_2_1_4.Name = "picE_Val1_36r_1_2_1_4"
        Me.picE_Val1_36r_1_2_1_4.Size = New System.Drawing.Size(48, 16)
        Me.picE_Val1_36r_1_2_1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36r_1_2_1_4.TabIndex = 107
        Me.picE_Val1_36r_1_2_1_4.TabStop = False
        Me.picE_Val1_36r_1_2_1_4.Visible = False
        '
        'picE_Val1_36r_1_2_1_5
        '
        Me.picE_Val1_36r_1_2_1_5.Location = New System.Drawing.Point(656, 442)
        Me.picE_Val1_36r_1_2_1_5.Name = "picE_Val1_36r_1_2_1_5"
        Me.picE_Val1_36r_1_2_1_5.Size = New System.Drawing.Size(46, 16)
        Me.picE_Val1_36r_1_2_1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36r_1_2_1_5.TabIndex = 108
        Me.picE_Val1_36r_1_2_1_5.TabStop = False
        Me.picE_Val1_36r_1_2_1_5.Visible = False
        '
        'picE_Val1_36r_1_2_1_6
        '
        Me.picE_Val1_36r_1_2_1_6.Location = New System.Drawing.Point(708, 442)
        Me.picE_Val1_36r_1_2_1_6.Name = "picE_Val1_36r_1_2_1_6"
        Me.picE_Val1_36r_1_2_1_6.Size = New System.Drawing.Size(44, 16)
        Me.picE_Val1_36r_1_2_1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36r_1_2_1_6.TabIndex = 109
        Me.picE_Val1_36r_1_2_1_6.TabStop = False
        Me.picE_Val1_36r_1_2_1_6.Visible = False
        '
        'picE_Val1_36r_1_2_1_7
        '
        Me.picE_Val1_36r_1_2_1_7.Location = New System.Drawing.Point(760, 442)
        Me.picE_Val1_36r_1_2_1_7.Name = "picE_Val1_36r_1_2_1_7"
        Me.picE_Val1_36r_1_2_1_7.Size = New System.Drawing.Size(42, 16)
        Me.picE_Val1_36r_1_2_1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36r_1_2_1_7.TabIndex = 110
        Me.picE_Val1_36r_1_2_1_7.TabStop = False
        Me.picE_Val1_36r_1_2_1_7.Visible = False
        '
        'picE_Val1_36r_1_2_1_8
        '
        Me.picE_Val1_36r_1_2_1_8.Location = New System.Drawing.Point(812, 442)
        Me.picE_Val1_36r_1_2_1_8.Name = "picE_Val1_36r_1_2_1_8"
        Me.picE_Val1_36r_1_2_1_8.Size = New System.Drawing.Size(47, 16)
        Me.picE_Val1_36r_1_2_1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36r_1_2_1_8.TabIndex = 111
        Me.picE_Val1_36r_1_2_1_8.TabStop = False
        Me.picE_Val1_36r_1_2_1_8.Visible = False
        '
        'picE_Val1_36r_1_2_1_9
        '
        Me.picE_Val1_36r_1_2_1_9.Location = New System.Drawing.Point(867, 442)
        Me.picE_Val1_36r_1_2_1_9.Name = "picE_Val1_36r_1_2_1_9"
        Me.picE_Val1_36r_1_2_1_9.Size = New System.Drawing.Size(47, 16)
        Me.picE_Val1_36r_1_2_1_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_36r_1_2_1_9.TabIndex = 112
        Me.picE_Val1_36r_1_2_1_9.TabStop = False
        Me.picE_Val1_36r_1_2_1_9.Visible = False
        '
        'picMyshot1yg
        '
        Me.picMyshot1yg.Location = New System.Drawing.Point(919, 335)
        Me.picMyshot1yg.Name = "picMyshot1yg"
        Me.picMyshot1yg.Size = New System.Drawing.Size(23, 36)
        Me.picMyshot1yg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1yg.TabIndex = 113
        Me.picMyshot1yg.TabStop = False
        Me.picMyshot1yg.Visible = False
        '
        'picMyshot1ygy
        '
        Me.picMyshot1ygy.Location = New System.Drawing.Point(948, 335)
        Me.picMyshot1ygy.Name = "picMyshot1ygy"
        Me.picMyshot1ygy.Size = New System.Drawing.Size(19, 36)
        Me.picMyshot1ygy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygy.TabIndex = 114
        Me.picMyshot1ygy.TabStop = False
        Me.picMyshot1ygy.Visible = False
        '
        'picItem1_1
        '
        Me.picItem1_1.Location = New System.Drawing.Point(920, 378)
        Me.picItem1_1.Name = "picItem1_1"
        Me.picItem1_1.Size = New System.Drawing.Size(22, 31)
        Me.picItem1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picItem1_1.TabIndex = 115
        Me.picItem1_1.TabStop = False
        Me.picItem1_1.Visible = False
        '
        'picItem1_2
        '
        Me.picItem1_2.Location = New System.Drawing.Point(948, 378)
        Me.picItem1_2.Name = "picItem1_2"
        Me.picItem1_2.Size = New System.Drawing.Size(19, 31)
        Me.picItem1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picItem1_2.TabIndex = 116
        Me.picItem1_2.TabStop = False
        Me.picItem1_2.Visible = False
        '
        'picCoin1_1
        '
        Me.picCoin1_1.Location = New System.Drawing.Point(973, 378)
        Me.picCoin1_1.Name = "picCoin1_1"
        Me.picCoin1_1.Size = New System.Drawing.Size(18, 31)
        Me.picCoin1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCoin1_1.TabIndex = 117
        Me.picCoin1_1.TabStop = False
        Me.picCoin1_1.Visible = False
        '
        'picStart1_1
        '
        Me.picStart1_1.Location = New System.Drawing.Point(976, 336)
        Me.picStart1_1.Name = "picStart1_1"
        Me.picStart1_1.Size = New System.Drawing.Size(14, 16)
        Me.picStart1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picStart1_1.TabIndex = 118
        Me.picStart1_1.TabStop = False
        Me.picStart1_1.Visible = False
        '
        'picWarning1_1
        '
        Me.picWarning1_1.Location = New System.Drawing.Point(996, 338)
        Me.picWarning1_1.Name = "picWarning1_1"
        Me.picWarning1_1.Size = New System.Drawing.Size(10, 14)
        Me.picWarning1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picWarning1_1.TabIndex = 119
        Me.picWarning1_1.TabStop = False
        Me.picWarning1_1.Visible = False
        '
        'picClear1_1
        '
        Me.picClear1_1.Location = New System.Drawing.Point(1013, 337)
        Me.picClear1_1.Name = "picClear1_1"
        Me.picClear1_1.Size = New System.Drawing.Size(8, 14)
        Me.picClear1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picClear1_1.TabIndex = 120
        Me.picClear1_1.TabStop = False
        Me.picClear1_1.Visible = False
        '
        'picOver1_1
        '
        Me.picOver1_1.Location = New System.Drawing.Point(977, 358)
        Me.picOver1_1.Name = "picOver1_1"
        Me.picOver1_1.Size = New System.Drawing.Size(13, 13)
        Me.picOver1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picOver1_1.TabIndex = 121
        Me.picOver1_1.TabStop = False
        Me.picOver1_1.Visible = False
        '
        'picOver1_2
        '
        Me.picOver1_2.Location = New System.Drawing.Point(996, 360)
        Me.picOver1_2.Name = "picOver1_2"
        Me.picOver1_2.Size = New System.Drawing.Size(10, 11)
        Me.picOver1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picOver1_2.TabIndex = 122
        Me.picOver1_2.TabStop = False
        Me.picOver1_2.Visible = False
        '
        'picZayBon1
        '
        Me.picZayBon1.Location = New System.Drawing.Point(919, 418)
        Me.picZayBon1.Name = "picZayBon1"
        Me.picZayBon1.Size = New System.Drawing.Size(22, 18)
        Me.picZayBon1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZayBon1.TabIndex = 123
        Me.picZayBon1.TabStop = False
        Me.picZayBon1.Visible = False
        '
        'picZayBon2
        '
        Me.picZayBon2.Location = New System.Drawing.Point(950, 416)
        Me.picZayBon2.Name = "picZayBon2"
        Me.picZayBon2.Size = New System.Drawing.Size(16, 19)
        Me.picZayBon2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZayBon2.TabIndex = 124
        Me.picZayBon2.TabStop = False
        Me.picZayBon2.Visible = False
        '
        'picZayBon3
        '
        Me.picZayBon3.Location = New System.Drawing.Point(976, 414)
        Me.picZayBon3.Name = "picZayBon3"
        Me.picZayBon3.Size = New System.Drawing.Size(13, 21)
        Me.picZayBon3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZayBon3.TabIndex = 125
        Me.picZayBon3.TabStop = False
        Me.picZayBon3.Visible = False
        '
        'picZayBon4
        '
        Me.picZayBon4.Location = New System.Drawing.Point(998, 420)
        Me.picZayBon4.Name = "picZayBon4"
        Me.picZayBon4.Size = New System.Drawing.Size(22, 16)
        Me.picZayBon4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZayBon4.TabIndex = 126
        Me.picZayBon4.TabStop = False
        Me.picZayBon4.Visible = False
        '
        'picZak52_M1_1_0
        '
        Me.picZak52_M1_1_0.Location = New System.Drawing.Point(998, 381)
        Me.picZak52_M1_1_0.Name = "picZak52_M1_1_0"
        Me.picZak52_M1_1_0.Size = New System.Drawing.Size(21, 27)
        Me.picZak52_M1_1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZak52_M1_1_0.TabIndex = 127
        Me.picZak52_M1_1_0.TabStop = False
        Me.picZak52_M1_1_0.Visible = False
        '
        'picB_Laser1_1
        '
        Me.picB_Laser1_1.Location = New System.Drawing.Point(920, 445)
        Me.picB_Laser1_1.Name = "picB_Laser1_1"
        Me.picB_Laser1_1.Size = New System.Drawing.Size(8, 12)
        Me.picB_Laser1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picB_Laser1_1.TabIndex = 128
        Me.picB_Laser1_1.TabStop = False
        Me.picB_Laser1_1.Visible = False
        '
        'picLockMk1_1
        '
        Me.picLockMk1_1.Location = New System.Drawing.Point(931, 447)
        Me.picLockMk1_1.Name = "picLockMk1_1"
        Me.picLockMk1_1.Size = New System.Drawing.Size(10, 11)
        Me.picLockMk1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLockMk1_1.TabIndex = 129
        Me.picLockMk1_1.TabStop = False
        Me.picLockMk1_1.Visible = False
        '
        'picLockMk1_1_Txt1_1
        '
        Me.picLockMk1_1_Txt1_1.Location = New System.Drawing.Point(948, 442)
        Me.picLockMk1_1_Txt1_1.Name = "picLockMk1_1_Txt1_1"
        Me.picLockMk1_1_Txt1_1.Size = New System.Drawing.Size(19, 15)
        Me.picLockMk1_1_Txt1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLockMk1_1_Txt1_1.TabIndex = 130
        Me.picLockMk1_1_Txt1_1.TabStop = False
        Me.picLockMk1_1_Txt1_1.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(270, 480)
        Me.Controls.Add(Me.picLockMk1_1_Txt1_1)
        Me.Controls.Add(Me.picLockMk1_1)
        Me.Controls.Add(Me.picB_Laser1_1)
        Me.Controls.Add(Me.picZak52_M1_1_0)
        Me.Controls.Add(Me.picZayBon4)
        Me.Controls.Add(Me.picZayBon3)
        Me.Controls.Add(Me.picZayBon2)
        Me.Controls.Add(Me.picZayBon1)
        Me.Controls.Add(Me.picOver1_2)
        Me.Controls.Add(Me.picOver1_1)
        Me.Controls.Add(Me.picClear1_1)
        Me.Controls.Add(Me.picWarning1_1)
        Me.Controls.Add(Me.picStart1_1)
        Me.Controls.Add(Me.picCoin1_1)
        Me.Controls.Add(Me.picItem1_2)
        Me.Controls.Add(Me.picItem1_1)
        Me.Controls.Add(Me.picMyshot1ygy)
        Me.Controls.Add(Me.picMyshot1yg)
        Me.Controls.Add(Me.picE_Val1_36r_1_2_1_9)
        Me.Controls.Add(Me.picE_Val1_36r_1_2_1_8)
        Me.Controls.Add(Me.picE_Val1_36r_1_2_1_7)
        Me.Controls.Add(Me.picE_Val1_36r_1_2_1_6)
        Me.Controls.Add(Me.picE_Val1_36r_1_2_1_5)
        Me.Controls.Add(Me.picE_Val1_36r_1_2_1_4)
        Me.Controls.Add(Me.picE_Val1_36r_1_2_1_3)
        Me.Controls.Add(Me.picE_Val1_36r_1_2_1_2)
        Me.Controls.Add(Me.picE_Val1_36r_1_2_1_1)
        Me.Controls.Add(Me.picE_Val1_36r_1_2_1_0)
        Me.Controls.Add(Me.picE_Val1_36r_1_1_1_9)
        Me.Controls.Add(Me.picE_Val1_36r_1_1_1_8)
        Me.Controls.Add(Me.picE_Val1_36r_1_1_1_7)
        Me.Controls.Add(Me.picE_Val1_36r_1_1_1_6)
        Me.Controls.Add(Me.picE_Val1_36r_1_1_1_5)
        Me.Controls.Add(Me.picE_Val1_36r_1_1_1_4)
        Me.Controls.Add(Me.picE_Val1_36r_1_1_1_3)
        Me.Controls.Add(Me.picE_Val1_36r_1_1_1_2)
        Me.Controls.Add(Me.picE_Val1_36r_1_1_1_1)
        Me.Controls.Add(Me.picE_Val1_36r_1_1_1_0)
        Me.Controls.Add(Me.picE_Val1_36_1_2_1_9)
        Me.Controls.Add(Me.picE_Val1_36_1_2_1_8)
        Me.Controls.Add(Me.picE_Val1_36_1_2_1_7)
        Me.Controls.Add(Me.picE_Val1_36_1_2_1_6)
        Me.Controls.Add(Me.picE_Val1_36_1_2_1_5)
        Me.Controls.Add(Me.picE_Val1_36_1_2_1_4)
        Me.Controls.Add(Me.picE_Val1_36_1_2_1_3)
        Me.Controls.Add(Me.picE_Val1_36_1_2_1_2)
        Me.Controls.Add(Me.picE_Val1_36_1_2_1_1)
        Me.Controls.Add(Me.picE_Val1_36_1_2_1_0)
        Me.Controls.Add(Me.picE_Val1_36_1_1_1_9)
        Me.Controls.Add(Me.picE_Val1_36_1_1_1_8)
        Me.Controls.Add(Me.picE_Val1_36_1_1_1_7)
        Me.Controls.Add(Me.picE_Val1_36_1_1_1_6)
        Me.Controls.Add(Me.picE_Val1_36_1_1_1_5)
        Me.Controls.Add(Me.picE_Val1_36_1_1_1_4)
        Me.Controls.Add(Me.picE_Val1_36_1_1_1_3)
        Me.Controls.Add(Me.picE_Val1_36_1_1_1_2)
        Me.Controls.Add(Me.picE_Val1_36_1_1_1_1)
        Me.Controls.Add(Me.picE_Val1_36_1_1_1_0)
        Me.Controls.Add(Me.picE_Val36_1_1)
        Me.Controls.Add(Me.picE_Val1_6_2_4)
        Me.Controls.Add(Me.picE_Val1_6_2_3)
        Me.Controls.Add(Me.picE_Val1_6_2_2)
        Me.Controls.Add(Me.picE_Val1_6_2_1)
        Me.Controls.Add(Me.picE_Val1_6_1_4)
        Me.Controls.Add(Me.picE_Val1_6_1_3)
        Me.Controls.Add(Me.picE_Val1_6_1_2)
        Me.Controls.Add(Me.picE_Val1_6_1_1)
        Me.Controls.Add(Me.picE_Val1_6_1_0)
        Me.Controls.Add(Me.picLayerImage1_1)
        Me.Controls.Add(Me.picE_Val1_6)
        Me.Controls.Add(Me.picE_Val1_5)
        Me.Controls.Add(Me.picE_Val1_4)
        Me.Controls.Add(Me.picE_Val1_3)
        Me.Controls.Add(Me.picE_Val1_1)
        Me.Controls.Add(Me.picJBack0_1)
        Me.Controls.Add(Me.picRaystar1_1)
        Me.Controls.Add(Me.picBack3_2)
        Me.Controls.Add(Me.picK1_1_Hou1_2_0)
        Me.Controls.Add(Me.picK1_1_Hou1_1_0)
        Me.Controls.Add(Me.picBsTeki1_4)
        Me.Controls.Add(Me.picBsTeki1_3)
        Me.Controls.Add(Me.picBsTeki1_2)
        Me.Controls.Add(Me.picBsTeki1_1)
        Me.Controls.Add(Me.picTeki1_4)
        Me.Controls.Add(Me.picTeki6_1)
        Me.Controls.Add(Me.picTeki5_1)
        Me.Controls.Add(Me.picTeki4_1)
        Me.Controls.Add(Me.picTeki3_1)
        Me.Controls.Add(Me.picTeki2_1)
        Me.Controls.Add(Me.picTeki1_3)
        Me.Controls.Add(Me.picTeki1_2)
        Me.Controls.Add(Me.picTeki1_1)
        Me.Controls.Add(Me.picK1_1_Hou1_2_3_Val1_1_3)
        Me.Controls.Add(Me.picK1_1_Hou1_2_4)
        Me.Controls.Add(Me.picK1_1_Hou1_2_3)
        Me.Controls.Add(Me.picK1_1_Hou1_2_2)
        Me.Controls.Add(Me.picK1_1_Hou1_2_1)
        Me.Controls.Add(Me.picK1_1_Hou1_2_00)
        Me.Controls.Add(Me.picK1_1_Hou1_1_3_Val1_1_3)
        Me.Controls.Add(Me.picK1_1_Hou1_1_4)
        Me.Controls.Add(Me.picK1_1_Hou1_1_3)
        Me.Controls.Add(Me.picK1_1_Hou1_1_2)
        Me.Controls.Add(Me.picK1_1_Hou1_1_1)
        Me.Controls.Add(Me.picK1_1_Hou1_1_00)
        Me.Controls.Add(Me.picBakuhatu1_10)
        Me.Controls.Add(Me.picBakuhatu1_9)
        Me.Controls.Add(Me.picBakuhatu1_8)
        Me.Controls.Add(Me.picBakuhatu1_7)
        Me.Controls.Add(Me.picBakuhatu1_6)
        Me.Controls.Add(Me.picBakuhatu1_5)
        Me.Controls.Add(Me.picBakuhatu1_4)
        Me.Controls.Add(Me.picBakuhatu1_3)
        Me.Controls.Add(Me.picBakuhatu1_2)
        Me.Controls.Add(Me.picBakuhatu1_1)
        Me.Controls.Add(Me.picBakuhatu1_0)
        Me.Controls.Add(Me.picBack1_1_01l)
        Me.Controls.Add(Me.picBack1_1_01l_add1_1)
        Me.Controls.Add(Me.picJiki1_2Shot1_1)
        Me.Controls.Add(Me.picJiki1_1Shot1_1)
        Me.Controls.Add(Me.picJiki1_2)
        Me.Controls.Add(Me.picJiki1_1)
        Me.Controls.Add(Me.picBack1_3)
        Me.Controls.Add(Me.picBack1_2)
        Me.Controls.Add(Me.picBack3_1)
        Me.Controls.Add(Me.picBack2_1)
        Me.Controls.Add(Me.picBack1_1)
        Me.Controls.Add(Me.picJikiSelect1_2)
        Me.Controls.Add(Me.picJikiSelect1_1)
        Me.Controls.Add(Me.picTitle01)
        Me.Controls.Add(Me.picOffScreen1)
        Me.Controls.Add(Me.picOnScreen1)
        Me.KeyPreview = True
        Me.MaximumSize = New System.Drawing.Size(1366, 768)
        Me.MinimumSize = New System.Drawing.Size(286, 519)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AIR FORCE SF SHOOTING GAME VB2008 FENNEFEN GAME WORLD"
        CType(Me.picOnScreen1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOffScreen1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTitle01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJikiSelect1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJikiSelect1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack3_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_2Shot1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack1_1_01l_add1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack1_1_01l, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBakuhatu1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBakuhatu1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBakuhatu1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBakuhatu1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBakuhatu1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBakuhatu1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBakuhatu1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBakuhatu1_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBakuhatu1_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBakuhatu1_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBakuhatu1_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picK1_1_Hou1_1_00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picK1_1_Hou1_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picK1_1_Hou1_1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picK1_1_Hou1_1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picK1_1_Hou1_1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picK1_1_Hou1_1_3_Val1_1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picK1_1_Hou1_2_00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picK1_1_Hou1_2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picK1_1_Hou1_2_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picK1_1_Hou1_2_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picK1_1_Hou1_2_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picK1_1_Hou1_2_3_Val1_1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki3_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki4_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki5_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki6_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBsTeki1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBsTeki1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBsTeki1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBsTeki1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picK1_1_Hou1_1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picK1_1_Hou1_2_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack3_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRaystar1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJBack0_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLayerImage1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_6_1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_6_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_6_1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_6_1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_6_1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_6_2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_6_2_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_6_2_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_6_2_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val36_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36_1_1_1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36_1_1_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36_1_1_1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36_1_1_1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36_1_1_1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36_1_1_1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36_1_1_1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36_1_1_1_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36_1_1_1_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36_1_1_1_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36_1_2_1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36_1_2_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36_1_2_1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36_1_2_1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36_1_2_1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36_1_2_1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36_1_2_1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36_1_2_1_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36_1_2_1_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36_1_2_1_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36r_1_1_1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36r_1_1_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36r_1_1_1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36r_1_1_1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36r_1_1_1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36r_1_1_1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36r_1_1_1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36r_1_1_1_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36r_1_1_1_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36r_1_1_1_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36r_1_2_1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36r_1_2_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36r_1_2_1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36r_1_2_1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36r_1_2_1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36r_1_2_1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36r_1_2_1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36r_1_2_1_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36r_1_2_1_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_36r_1_2_1_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1yg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1ygy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picItem1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picItem1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCoin1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStart1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picWarning1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClear1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOver1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOver1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZayBon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZayBon2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZayBon3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZayBon4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZak52_M1_1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picB_Laser1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLockMk1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLockMk1_1_Txt1_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
