Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PicOnScreen1 = New System.Windows.Forms.PictureBox()
        Me.picBack0_0_7 = New System.Windows.Forms.PictureBox()
        Me.picBack0_1_0 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_1 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_2 = New System.Windows.Forms.PictureBox()
        Me.picBacks0_0_0 = New System.Windows.Forms.PictureBox()
        Me.picBack0_2_0 = New System.Windows.Forms.PictureBox()
        Me.picBack0_3_0 = New System.Windows.Forms.PictureBox()
        Me.picBack0_4_0 = New System.Windows.Forms.PictureBox()
        Me.picBack0_5_0 = New System.Windows.Forms.PictureBox()
        Me.picBack0_6_0 = New System.Windows.Forms.PictureBox()
        Me.picBack0_7_0 = New System.Windows.Forms.PictureBox()
        Me.picBack0_8_0 = New System.Windows.Forms.PictureBox()
        Me.picBack0_9_0 = New System.Windows.Forms.PictureBox()
        Me.picBack0_10_0 = New System.Windows.Forms.PictureBox()
        Me.picBack0_11_0 = New System.Windows.Forms.PictureBox()
        Me.picBack0_12_0 = New System.Windows.Forms.PictureBox()
        Me.picBack0_3_0_s = New System.Windows.Forms.PictureBox()
        Me.picMyshot1yg = New System.Windows.Forms.PictureBox()
        Me.picMyshot1ygb = New System.Windows.Forms.PictureBox()
        Me.picMyshot1ygg = New System.Windows.Forms.PictureBox()
        Me.picMyshot1ygr = New System.Windows.Forms.PictureBox()
        Me.picMyshot1ygy = New System.Windows.Forms.PictureBox()
        Me.picBakuhatu1_0 = New System.Windows.Forms.PictureBox()
        Me.picBakuhatu1_1 = New System.Windows.Forms.PictureBox()
        Me.picBakuhatu1_2 = New System.Windows.Forms.PictureBox()
        Me.picBakuhatu1_3 = New System.Windows.Forms.PictureBox()
        Me.picBakuhatu1_4 = New System.Windows.Forms.PictureBox()
        Me.picBakuhatu1_5 = New System.Windows.Forms.PictureBox()
        Me.picBakuhatu1_6 = New System.Windows.Forms.PictureBox()
        Me.picBakuhatu1_7 = New System.Windows.Forms.PictureBox()
        Me.picBakuhatu1_8 = New System.Windows.Forms.PictureBox()
        Me.picBakuhatu1_9 = New System.Windows.Forms.PictureBox()
        Me.picBakuhatu1_10 = New System.Windows.Forms.PictureBox()
        Me.picZsBon_h13 = New System.Windows.Forms.PictureBox()
        Me.picZsBon_h14 = New System.Windows.Forms.PictureBox()
        Me.picZbak00 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_1Shot1_1 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_1Shot1_2 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_1Shot1_3 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_1Shot1_4 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_1Shot1_5 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_1Shot1_6 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_1Shot1_7 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_1Shot1_8 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_1Shot1_9 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_1Shot1_10 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_1Shot1_11 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_1Shot1_12 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_1Shot1_13 = New System.Windows.Forms.PictureBox()
        Me.picLayerImage1_1 = New System.Windows.Forms.PictureBox()
        Me.picJBack0_1 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_Ha01 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_Tu01 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_Tu02 = New System.Windows.Forms.PictureBox()
        Me.picJBack0_2 = New System.Windows.Forms.PictureBox()
        Me.picJBack0_3 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_1 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_2 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_3 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_4 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_5 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_6 = New System.Windows.Forms.PictureBox()
        Me.picLockMk1_1 = New System.Windows.Forms.PictureBox()
        Me.picLockMk1_2 = New System.Windows.Forms.PictureBox()
        Me.picLockMk1_3 = New System.Windows.Forms.PictureBox()
        Me.picLockMk1_1_Txt1_1 = New System.Windows.Forms.PictureBox()
        Me.picLockMk1_2_Txt1_1 = New System.Windows.Forms.PictureBox()
        Me.picLockMk1_3_Txt1_1 = New System.Windows.Forms.PictureBox()
        Me.picLockMk1_1_Txt1_2 = New System.Windows.Forms.PictureBox()
        Me.picLmis0_1 = New System.Windows.Forms.PictureBox()
        Me.picLmis0_2 = New System.Windows.Forms.PictureBox()
        Me.picTitle01 = New System.Windows.Forms.PictureBox()
        Me.picJikiSelect1_1 = New System.Windows.Forms.PictureBox()
        Me.picJikiSelect1_2 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_7 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_8 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_9 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_10 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_11 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_12 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_13 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_14 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_15 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_16 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_18 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_19 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_20 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_21 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_23 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_24 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_25 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_26 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_27 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_28 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_29 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_30 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_22 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_17 = New System.Windows.Forms.PictureBox()
        Me.picZak52_M1_1_0 = New System.Windows.Forms.PictureBox()
        Me.picMyshot1ygy_k1_1s = New System.Windows.Forms.PictureBox()
        Me.picMyshot1ygy_k1_2s = New System.Windows.Forms.PictureBox()
        Me.picV36_b1_1_1 = New System.Windows.Forms.PictureBox()
        Me.picV36_b1_1_2 = New System.Windows.Forms.PictureBox()
        Me.picV36_b1_2_1 = New System.Windows.Forms.PictureBox()
        Me.picV36_b1_2_2 = New System.Windows.Forms.PictureBox()
        Me.picItem1_1 = New System.Windows.Forms.PictureBox()
        Me.picItem1_2 = New System.Windows.Forms.PictureBox()
        Me.picBack0_3_0_s0_2 = New System.Windows.Forms.PictureBox()
        Me.picBack0_3_0_s0_3 = New System.Windows.Forms.PictureBox()
        Me.picBack0_3_0_s0_4 = New System.Windows.Forms.PictureBox()
        Me.picE_Val1_1 = New System.Windows.Forms.PictureBox()
        Me.picE_Val1_1_1 = New System.Windows.Forms.PictureBox()
        Me.picWarning1_1 = New System.Windows.Forms.PictureBox()
        Me.picGameClear1_1 = New System.Windows.Forms.PictureBox()
        Me.picGameOver1_1 = New System.Windows.Forms.PictureBox()
        Me.picGameStart1_1 = New System.Windows.Forms.PictureBox()
        Me.picLmis0_3 = New System.Windows.Forms.PictureBox()
        Me.picLmis0_4 = New System.Windows.Forms.PictureBox()
        Me.picLmis0_5 = New System.Windows.Forms.PictureBox()
        Me.picLmis0_6 = New System.Windows.Forms.PictureBox()
        CType(Me.PicOnScreen1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_0_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBacks0_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_2_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_3_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_4_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_5_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_6_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_7_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_8_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_9_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_10_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_11_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_12_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_3_0_s, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1yg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1ygb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1ygg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1ygr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1ygy, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.picZsBon_h13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZsBon_h14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZbak00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLayerImage1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJBack0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_Ha01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_Tu01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_Tu02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJBack0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJBack0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLockMk1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLockMk1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLockMk1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLockMk1_1_Txt1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLockMk1_2_Txt1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLockMk1_3_Txt1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLockMk1_1_Txt1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLmis0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLmis0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTitle01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJikiSelect1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJikiSelect1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZak52_M1_1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1ygy_k1_1s, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1ygy_k1_2s, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picV36_b1_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picV36_b1_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picV36_b1_2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picV36_b1_2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picItem1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picItem1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_3_0_s0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_3_0_s0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_3_0_s0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picWarning1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGameClear1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGameOver1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGameStart1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLmis0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLmis0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLmis0_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLmis0_6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 40
        '
        'PicOnScreen1
        '
        Me.PicOnScreen1.Location = New System.Drawing.Point(0, 0)
        Me.PicOnScreen1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PicOnScreen1.Name = "PicOnScreen1"
        Me.PicOnScreen1.Size = New System.Drawing.Size(29, 24)
        Me.PicOnScreen1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicOnScreen1.TabIndex = 0
        Me.PicOnScreen1.TabStop = False
        '
        'picBack0_0_7
        '
        Me.picBack0_0_7.Location = New System.Drawing.Point(37, 0)
        Me.picBack0_0_7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBack0_0_7.Name = "picBack0_0_7"
        Me.picBack0_0_7.Size = New System.Drawing.Size(29, 24)
        Me.picBack0_0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_0_7.TabIndex = 1
        Me.picBack0_0_7.TabStop = False
        Me.picBack0_0_7.Visible = False
        '
        'picBack0_1_0
        '
        Me.picBack0_1_0.Location = New System.Drawing.Point(75, 0)
        Me.picBack0_1_0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBack0_1_0.Name = "picBack0_1_0"
        Me.picBack0_1_0.Size = New System.Drawing.Size(29, 24)
        Me.picBack0_1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_1_0.TabIndex = 2
        Me.picBack0_1_0.TabStop = False
        Me.picBack0_1_0.Visible = False
        '
        'picJiki1_1
        '
        Me.picJiki1_1.Location = New System.Drawing.Point(0, 31)
        Me.picJiki1_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picJiki1_1.Name = "picJiki1_1"
        Me.picJiki1_1.Size = New System.Drawing.Size(29, 22)
        Me.picJiki1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1.TabIndex = 3
        Me.picJiki1_1.TabStop = False
        Me.picJiki1_1.Visible = False
        '
        'picJiki1_2
        '
        Me.picJiki1_2.Location = New System.Drawing.Point(37, 31)
        Me.picJiki1_2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picJiki1_2.Name = "picJiki1_2"
        Me.picJiki1_2.Size = New System.Drawing.Size(29, 22)
        Me.picJiki1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_2.TabIndex = 4
        Me.picJiki1_2.TabStop = False
        Me.picJiki1_2.Visible = False
        '
        'picBacks0_0_0
        '
        Me.picBacks0_0_0.Location = New System.Drawing.Point(112, 0)
        Me.picBacks0_0_0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBacks0_0_0.Name = "picBacks0_0_0"
        Me.picBacks0_0_0.Size = New System.Drawing.Size(29, 24)
        Me.picBacks0_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBacks0_0_0.TabIndex = 5
        Me.picBacks0_0_0.TabStop = False
        Me.picBacks0_0_0.Visible = False
        '
        'picBack0_2_0
        '
        Me.picBack0_2_0.Location = New System.Drawing.Point(149, 0)
        Me.picBack0_2_0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBack0_2_0.Name = "picBack0_2_0"
        Me.picBack0_2_0.Size = New System.Drawing.Size(29, 24)
        Me.picBack0_2_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_2_0.TabIndex = 6
        Me.picBack0_2_0.TabStop = False
        Me.picBack0_2_0.Visible = False
        '
        'picBack0_3_0
        '
        Me.picBack0_3_0.Location = New System.Drawing.Point(187, 0)
        Me.picBack0_3_0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBack0_3_0.Name = "picBack0_3_0"
        Me.picBack0_3_0.Size = New System.Drawing.Size(31, 24)
        Me.picBack0_3_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_3_0.TabIndex = 7
        Me.picBack0_3_0.TabStop = False
        Me.picBack0_3_0.Visible = False
        '
        'picBack0_4_0
        '
        Me.picBack0_4_0.Location = New System.Drawing.Point(225, 0)
        Me.picBack0_4_0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBack0_4_0.Name = "picBack0_4_0"
        Me.picBack0_4_0.Size = New System.Drawing.Size(32, 24)
        Me.picBack0_4_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_4_0.TabIndex = 8
        Me.picBack0_4_0.TabStop = False
        Me.picBack0_4_0.Visible = False
        '
        'picBack0_5_0
        '
        Me.picBack0_5_0.Location = New System.Drawing.Point(265, 0)
        Me.picBack0_5_0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBack0_5_0.Name = "picBack0_5_0"
        Me.picBack0_5_0.Size = New System.Drawing.Size(32, 24)
        Me.picBack0_5_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_5_0.TabIndex = 9
        Me.picBack0_5_0.TabStop = False
        Me.picBack0_5_0.Visible = False
        '
        'picBack0_6_0
        '
        Me.picBack0_6_0.Location = New System.Drawing.Point(305, 0)
        Me.picBack0_6_0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBack0_6_0.Name = "picBack0_6_0"
        Me.picBack0_6_0.Size = New System.Drawing.Size(32, 24)
        Me.picBack0_6_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_6_0.TabIndex = 10
        Me.picBack0_6_0.TabStop = False
        Me.picBack0_6_0.Visible = False
        '
        'picBack0_7_0
        '
        Me.picBack0_7_0.Location = New System.Drawing.Point(345, 0)
        Me.picBack0_7_0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBack0_7_0.Name = "picBack0_7_0"
        Me.picBack0_7_0.Size = New System.Drawing.Size(32, 24)
        Me.picBack0_7_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_7_0.TabIndex = 11
        Me.picBack0_7_0.TabStop = False
        Me.picBack0_7_0.Visible = False
        '
        'picBack0_8_0
        '
        Me.picBack0_8_0.Location = New System.Drawing.Point(385, 0)
        Me.picBack0_8_0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBack0_8_0.Name = "picBack0_8_0"
        Me.picBack0_8_0.Size = New System.Drawing.Size(32, 24)
        Me.picBack0_8_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_8_0.TabIndex = 12
        Me.picBack0_8_0.TabStop = False
        Me.picBack0_8_0.Visible = False
        '
        'picBack0_9_0
        '
        Me.picBack0_9_0.Location = New System.Drawing.Point(425, 0)
        Me.picBack0_9_0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBack0_9_0.Name = "picBack0_9_0"
        Me.picBack0_9_0.Size = New System.Drawing.Size(32, 24)
        Me.picBack0_9_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_9_0.TabIndex = 13
        Me.picBack0_9_0.TabStop = False
        Me.picBack0_9_0.Visible = False
        '
        'picBack0_10_0
        '
        Me.picBack0_10_0.Location = New System.Drawing.Point(465, 0)
        Me.picBack0_10_0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBack0_10_0.Name = "picBack0_10_0"
        Me.picBack0_10_0.Size = New System.Drawing.Size(31, 24)
        Me.picBack0_10_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_10_0.TabIndex = 14
        Me.picBack0_10_0.TabStop = False
        Me.picBack0_10_0.Visible = False
        '
        'picBack0_11_0
        '
        Me.picBack0_11_0.Location = New System.Drawing.Point(504, 0)
        Me.picBack0_11_0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBack0_11_0.Name = "picBack0_11_0"
        Me.picBack0_11_0.Size = New System.Drawing.Size(32, 24)
        Me.picBack0_11_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_11_0.TabIndex = 15
        Me.picBack0_11_0.TabStop = False
        Me.picBack0_11_0.Visible = False
        '
        'picBack0_12_0
        '
        Me.picBack0_12_0.Location = New System.Drawing.Point(544, 0)
        Me.picBack0_12_0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBack0_12_0.Name = "picBack0_12_0"
        Me.picBack0_12_0.Size = New System.Drawing.Size(33, 24)
        Me.picBack0_12_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_12_0.TabIndex = 16
        Me.picBack0_12_0.TabStop = False
        Me.picBack0_12_0.Visible = False
        '
        'picBack0_3_0_s
        '
        Me.picBack0_3_0_s.Location = New System.Drawing.Point(585, 0)
        Me.picBack0_3_0_s.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBack0_3_0_s.Name = "picBack0_3_0_s"
        Me.picBack0_3_0_s.Size = New System.Drawing.Size(32, 24)
        Me.picBack0_3_0_s.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_3_0_s.TabIndex = 17
        Me.picBack0_3_0_s.TabStop = False
        Me.picBack0_3_0_s.Visible = False
        '
        'picMyshot1yg
        '
        Me.picMyshot1yg.Location = New System.Drawing.Point(0, 61)
        Me.picMyshot1yg.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picMyshot1yg.Name = "picMyshot1yg"
        Me.picMyshot1yg.Size = New System.Drawing.Size(29, 24)
        Me.picMyshot1yg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1yg.TabIndex = 18
        Me.picMyshot1yg.TabStop = False
        Me.picMyshot1yg.Visible = False
        '
        'picMyshot1ygb
        '
        Me.picMyshot1ygb.Location = New System.Drawing.Point(37, 61)
        Me.picMyshot1ygb.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picMyshot1ygb.Name = "picMyshot1ygb"
        Me.picMyshot1ygb.Size = New System.Drawing.Size(29, 24)
        Me.picMyshot1ygb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygb.TabIndex = 19
        Me.picMyshot1ygb.TabStop = False
        Me.picMyshot1ygb.Visible = False
        '
        'picMyshot1ygg
        '
        Me.picMyshot1ygg.Location = New System.Drawing.Point(75, 61)
        Me.picMyshot1ygg.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picMyshot1ygg.Name = "picMyshot1ygg"
        Me.picMyshot1ygg.Size = New System.Drawing.Size(29, 24)
        Me.picMyshot1ygg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygg.TabIndex = 20
        Me.picMyshot1ygg.TabStop = False
        Me.picMyshot1ygg.Visible = False
        '
        'picMyshot1ygr
        '
        Me.picMyshot1ygr.Location = New System.Drawing.Point(112, 61)
        Me.picMyshot1ygr.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picMyshot1ygr.Name = "picMyshot1ygr"
        Me.picMyshot1ygr.Size = New System.Drawing.Size(29, 24)
        Me.picMyshot1ygr.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygr.TabIndex = 21
        Me.picMyshot1ygr.TabStop = False
        Me.picMyshot1ygr.Visible = False
        '
        'picMyshot1ygy
        '
        Me.picMyshot1ygy.Location = New System.Drawing.Point(149, 61)
        Me.picMyshot1ygy.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picMyshot1ygy.Name = "picMyshot1ygy"
        Me.picMyshot1ygy.Size = New System.Drawing.Size(29, 24)
        Me.picMyshot1ygy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygy.TabIndex = 22
        Me.picMyshot1ygy.TabStop = False
        Me.picMyshot1ygy.Visible = False
        '
        'picBakuhatu1_0
        '
        Me.picBakuhatu1_0.Location = New System.Drawing.Point(187, 61)
        Me.picBakuhatu1_0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBakuhatu1_0.Name = "picBakuhatu1_0"
        Me.picBakuhatu1_0.Size = New System.Drawing.Size(31, 24)
        Me.picBakuhatu1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_0.TabIndex = 23
        Me.picBakuhatu1_0.TabStop = False
        Me.picBakuhatu1_0.Visible = False
        '
        'picBakuhatu1_1
        '
        Me.picBakuhatu1_1.Location = New System.Drawing.Point(225, 61)
        Me.picBakuhatu1_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBakuhatu1_1.Name = "picBakuhatu1_1"
        Me.picBakuhatu1_1.Size = New System.Drawing.Size(32, 24)
        Me.picBakuhatu1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_1.TabIndex = 24
        Me.picBakuhatu1_1.TabStop = False
        Me.picBakuhatu1_1.Visible = False
        '
        'picBakuhatu1_2
        '
        Me.picBakuhatu1_2.Location = New System.Drawing.Point(265, 61)
        Me.picBakuhatu1_2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBakuhatu1_2.Name = "picBakuhatu1_2"
        Me.picBakuhatu1_2.Size = New System.Drawing.Size(32, 24)
        Me.picBakuhatu1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_2.TabIndex = 25
        Me.picBakuhatu1_2.TabStop = False
        Me.picBakuhatu1_2.Visible = False
        '
        'picBakuhatu1_3
        '
        Me.picBakuhatu1_3.Location = New System.Drawing.Point(305, 61)
        Me.picBakuhatu1_3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBakuhatu1_3.Name = "picBakuhatu1_3"
        Me.picBakuhatu1_3.Size = New System.Drawing.Size(32, 24)
        Me.picBakuhatu1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_3.TabIndex = 26
        Me.picBakuhatu1_3.TabStop = False
        Me.picBakuhatu1_3.Visible = False
        '
        'picBakuhatu1_4
        '
        Me.picBakuhatu1_4.Location = New System.Drawing.Point(345, 61)
        Me.picBakuhatu1_4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBakuhatu1_4.Name = "picBakuhatu1_4"
        Me.picBakuhatu1_4.Size = New System.Drawing.Size(32, 24)
        Me.picBakuhatu1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_4.TabIndex = 27
        Me.picBakuhatu1_4.TabStop = False
        Me.picBakuhatu1_4.Visible = False
        '
        'picBakuhatu1_5
        '
        Me.picBakuhatu1_5.Location = New System.Drawing.Point(385, 61)
        Me.picBakuhatu1_5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBakuhatu1_5.Name = "picBakuhatu1_5"
        Me.picBakuhatu1_5.Size = New System.Drawing.Size(32, 24)
        Me.picBakuhatu1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_5.TabIndex = 28
        Me.picBakuhatu1_5.TabStop = False
        Me.picBakuhatu1_5.Visible = False
        '
        'picBakuhatu1_6
        '
        Me.picBakuhatu1_6.Location = New System.Drawing.Point(425, 61)
        Me.picBakuhatu1_6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBakuhatu1_6.Name = "picBakuhatu1_6"
        Me.picBakuhatu1_6.Size = New System.Drawing.Size(32, 24)
        Me.picBakuhatu1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_6.TabIndex = 29
        Me.picBakuhatu1_6.TabStop = False
        Me.picBakuhatu1_6.Visible = False
        '
        'picBakuhatu1_7
        '
        Me.picBakuhatu1_7.Location = New System.Drawing.Point(465, 61)
        Me.picBakuhatu1_7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBakuhatu1_7.Name = "picBakuhatu1_7"
        Me.picBakuhatu1_7.Size = New System.Drawing.Size(31, 24)
        Me.picBakuhatu1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_7.TabIndex = 30
        Me.picBakuhatu1_7.TabStop = False
        Me.picBakuhatu1_7.Visible = False
        '
        'picBakuhatu1_8
        '
        Me.picBakuhatu1_8.Location = New System.Drawing.Point(504, 61)
        Me.picBakuhatu1_8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBakuhatu1_8.Name = "picBakuhatu1_8"
        Me.picBakuhatu1_8.Size = New System.Drawing.Size(32, 24)
        Me.picBakuhatu1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_8.TabIndex = 31
        Me.picBakuhatu1_8.TabStop = False
        Me.picBakuhatu1_8.Visible = False
        '
        'picBakuhatu1_9
        '
        Me.picBakuhatu1_9.Location = New System.Drawing.Point(544, 61)
        Me.picBakuhatu1_9.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBakuhatu1_9.Name = "picBakuhatu1_9"
        Me.picBakuhatu1_9.Size = New System.Drawing.Size(33, 24)
        Me.picBakuhatu1_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_9.TabIndex = 32
        Me.picBakuhatu1_9.TabStop = False
        Me.picBakuhatu1_9.Visible = False
        '
        'picBakuhatu1_10
        '
        Me.picBakuhatu1_10.Location = New System.Drawing.Point(585, 61)
        Me.picBakuhatu1_10.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBakuhatu1_10.Name = "picBakuhatu1_10"
        Me.picBakuhatu1_10.Size = New System.Drawing.Size(32, 24)
        Me.picBakuhatu1_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_10.TabIndex = 33
        Me.picBakuhatu1_10.TabStop = False
        Me.picBakuhatu1_10.Visible = False
        '
        'picZsBon_h13
        '
        Me.picZsBon_h13.Location = New System.Drawing.Point(625, 61)
        Me.picZsBon_h13.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picZsBon_h13.Name = "picZsBon_h13"
        Me.picZsBon_h13.Size = New System.Drawing.Size(31, 24)
        Me.picZsBon_h13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZsBon_h13.TabIndex = 34
        Me.picZsBon_h13.TabStop = False
        Me.picZsBon_h13.Visible = False
        '
        'picZsBon_h14
        '
        Me.picZsBon_h14.Location = New System.Drawing.Point(664, 61)
        Me.picZsBon_h14.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picZsBon_h14.Name = "picZsBon_h14"
        Me.picZsBon_h14.Size = New System.Drawing.Size(29, 24)
        Me.picZsBon_h14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZsBon_h14.TabIndex = 35
        Me.picZsBon_h14.TabStop = False
        Me.picZsBon_h14.Visible = False
        '
        'picZbak00
        '
        Me.picZbak00.Location = New System.Drawing.Point(701, 61)
        Me.picZbak00.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picZbak00.Name = "picZbak00"
        Me.picZbak00.Size = New System.Drawing.Size(31, 24)
        Me.picZbak00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZbak00.TabIndex = 36
        Me.picZbak00.TabStop = False
        Me.picZbak00.Visible = False
        '
        'picJiki1_1Shot1_1
        '
        Me.picJiki1_1Shot1_1.Location = New System.Drawing.Point(75, 31)
        Me.picJiki1_1Shot1_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picJiki1_1Shot1_1.Name = "picJiki1_1Shot1_1"
        Me.picJiki1_1Shot1_1.Size = New System.Drawing.Size(29, 22)
        Me.picJiki1_1Shot1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_1.TabIndex = 37
        Me.picJiki1_1Shot1_1.TabStop = False
        Me.picJiki1_1Shot1_1.Visible = False
        '
        'picJiki1_1Shot1_2
        '
        Me.picJiki1_1Shot1_2.Location = New System.Drawing.Point(112, 31)
        Me.picJiki1_1Shot1_2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picJiki1_1Shot1_2.Name = "picJiki1_1Shot1_2"
        Me.picJiki1_1Shot1_2.Size = New System.Drawing.Size(29, 22)
        Me.picJiki1_1Shot1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_2.TabIndex = 38
        Me.picJiki1_1Shot1_2.TabStop = False
        Me.picJiki1_1Shot1_2.Visible = False
        '
        'picJiki1_1Shot1_3
        '
        Me.picJiki1_1Shot1_3.Location = New System.Drawing.Point(149, 31)
        Me.picJiki1_1Shot1_3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picJiki1_1Shot1_3.Name = "picJiki1_1Shot1_3"
        Me.picJiki1_1Shot1_3.Size = New System.Drawing.Size(29, 22)
        Me.picJiki1_1Shot1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_3.TabIndex = 39
        Me.picJiki1_1Shot1_3.TabStop = False
        Me.picJiki1_1Shot1_3.Visible = False
        '
        'picJiki1_1Shot1_4
        '
        Me.picJiki1_1Shot1_4.Location = New System.Drawing.Point(187, 31)
        Me.picJiki1_1Shot1_4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picJiki1_1Shot1_4.Name = "picJiki1_1Shot1_4"
        Me.picJiki1_1Shot1_4.Size = New System.Drawing.Size(31, 22)
        Me.picJiki1_1Shot1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_4.TabIndex = 40
        Me.picJiki1_1Shot1_4.TabStop = False
        Me.picJiki1_1Shot1_4.Visible = False
        '
        'picJiki1_1Shot1_5
        '
        Me.picJiki1_1Shot1_5.Location = New System.Drawing.Point(225, 31)
        Me.picJiki1_1Shot1_5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picJiki1_1Shot1_5.Name = "picJiki1_1Shot1_5"
        Me.picJiki1_1Shot1_5.Size = New System.Drawing.Size(32, 22)
        Me.picJiki1_1Shot1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_5.TabIndex = 41
        Me.picJiki1_1Shot1_5.TabStop = False
        Me.picJiki1_1Shot1_5.Visible = False
        '
        'picJiki1_1Shot1_6
        '
        Me.picJiki1_1Shot1_6.Location = New System.Drawing.Point(265, 31)
        Me.picJiki1_1Shot1_6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picJiki1_1Shot1_6.Name = "picJiki1_1Shot1_6"
        Me.picJiki1_1Shot1_6.Size = New System.Drawing.Size(32, 22)
        Me.picJiki1_1Shot1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_6.TabIndex = 42
        Me.picJiki1_1Shot1_6.TabStop = False
        Me.picJiki1_1Shot1_6.Visible = False
        '
        'picJiki1_1Shot1_7
        '
        Me.picJiki1_1Shot1_7.Location = New System.Drawing.Point(305, 31)
        Me.picJiki1_1Shot1_7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picJiki1_1Shot1_7.Name = "picJiki1_1Shot1_7"
        Me.picJiki1_1Shot1_7.Size = New System.Drawing.Size(32, 22)
        Me.picJiki1_1Shot1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_7.TabIndex = 43
        Me.picJiki1_1Shot1_7.TabStop = False
        Me.picJiki1_1Shot1_7.Visible = False
        '
        'picJiki1_1Shot1_8
        '
        Me.picJiki1_1Shot1_8.Location = New System.Drawing.Point(345, 31)
        Me.picJiki1_1Shot1_8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picJiki1_1Shot1_8.Name = "picJiki1_1Shot1_8"
        Me.picJiki1_1Shot1_8.Size = New System.Drawing.Size(32, 22)
        Me.picJiki1_1Shot1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_8.TabIndex = 44
        Me.picJiki1_1Shot1_8.TabStop = False
        Me.picJiki1_1Shot1_8.Visible = False
        '
        'picJiki1_1Shot1_9
        '
        Me.picJiki1_1Shot1_9.Location = New System.Drawing.Point(385, 31)
        Me.picJiki1_1Shot1_9.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picJiki1_1Shot1_9.Name = "picJiki1_1Shot1_9"
        Me.picJiki1_1Shot1_9.Size = New System.Drawing.Size(32, 22)
        Me.picJiki1_1Shot1_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_9.TabIndex = 45
        Me.picJiki1_1Shot1_9.TabStop = False
        Me.picJiki1_1Shot1_9.Visible = False
        '
        'picJiki1_1Shot1_10
        '
        Me.picJiki1_1Shot1_10.Location = New System.Drawing.Point(425, 31)
        Me.picJiki1_1Shot1_10.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picJiki1_1Shot1_10.Name = "picJiki1_1Shot1_10"
        Me.picJiki1_1Shot1_10.Size = New System.Drawing.Size(32, 22)
        Me.picJiki1_1Shot1_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_10.TabIndex = 46
        Me.picJiki1_1Shot1_10.TabStop = False
        Me.picJiki1_1Shot1_10.Visible = False
        '
        'picJiki1_1Shot1_11
        '
        Me.picJiki1_1Shot1_11.Location = New System.Drawing.Point(465, 31)
        Me.picJiki1_1Shot1_11.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picJiki1_1Shot1_11.Name = "picJiki1_1Shot1_11"
        Me.picJiki1_1Shot1_11.Size = New System.Drawing.Size(31, 22)
        Me.picJiki1_1Shot1_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_11.TabIndex = 47
        Me.picJiki1_1Shot1_11.TabStop = False
        Me.picJiki1_1Shot1_11.Visible = False
        '
        'picJiki1_1Shot1_12
        '
        Me.picJiki1_1Shot1_12.Location = New System.Drawing.Point(504, 31)
        Me.picJiki1_1Shot1_12.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picJiki1_1Shot1_12.Name = "picJiki1_1Shot1_12"
        Me.picJiki1_1Shot1_12.Size = New System.Drawing.Size(32, 22)
        Me.picJiki1_1Shot1_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_12.TabIndex = 48
        Me.picJiki1_1Shot1_12.TabStop = False
        Me.picJiki1_1Shot1_12.Visible = False
        '
        'picJiki1_1Shot1_13
        '
        Me.picJiki1_1Shot1_13.Location = New System.Drawing.Point(544, 31)
        Me.picJiki1_1Shot1_13.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picJiki1_1Shot1_13.Name = "picJiki1_1Shot1_13"
        Me.picJiki1_1Shot1_13.Size = New System.Drawing.Size(33, 22)
        Me.picJiki1_1Shot1_13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_13.TabIndex = 49
        Me.picJiki1_1Shot1_13.TabStop = False
        Me.picJiki1_1Shot1_13.Visible = False
        '
        'picLayerImage1_1
        '
        Me.picLayerImage1_1.Location = New System.Drawing.Point(0, 92)
        Me.picLayerImage1_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picLayerImage1_1.Name = "picLayerImage1_1"
        Me.picLayerImage1_1.Size = New System.Drawing.Size(29, 21)
        Me.picLayerImage1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLayerImage1_1.TabIndex = 50
        Me.picLayerImage1_1.TabStop = False
        Me.picLayerImage1_1.Visible = False
        '
        'picJBack0_1
        '
        Me.picJBack0_1.Location = New System.Drawing.Point(37, 92)
        Me.picJBack0_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picJBack0_1.Name = "picJBack0_1"
        Me.picJBack0_1.Size = New System.Drawing.Size(29, 21)
        Me.picJBack0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJBack0_1.TabIndex = 51
        Me.picJBack0_1.TabStop = False
        Me.picJBack0_1.Visible = False
        '
        'picJiki1_Ha01
        '
        Me.picJiki1_Ha01.Location = New System.Drawing.Point(75, 92)
        Me.picJiki1_Ha01.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picJiki1_Ha01.Name = "picJiki1_Ha01"
        Me.picJiki1_Ha01.Size = New System.Drawing.Size(29, 21)
        Me.picJiki1_Ha01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_Ha01.TabIndex = 52
        Me.picJiki1_Ha01.TabStop = False
        Me.picJiki1_Ha01.Visible = False
        '
        'picJiki1_Tu01
        '
        Me.picJiki1_Tu01.Location = New System.Drawing.Point(112, 92)
        Me.picJiki1_Tu01.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picJiki1_Tu01.Name = "picJiki1_Tu01"
        Me.picJiki1_Tu01.Size = New System.Drawing.Size(29, 21)
        Me.picJiki1_Tu01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_Tu01.TabIndex = 53
        Me.picJiki1_Tu01.TabStop = False
        Me.picJiki1_Tu01.Visible = False
        '
        'picJiki1_Tu02
        '
        Me.picJiki1_Tu02.Location = New System.Drawing.Point(149, 92)
        Me.picJiki1_Tu02.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picJiki1_Tu02.Name = "picJiki1_Tu02"
        Me.picJiki1_Tu02.Size = New System.Drawing.Size(29, 21)
        Me.picJiki1_Tu02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_Tu02.TabIndex = 54
        Me.picJiki1_Tu02.TabStop = False
        Me.picJiki1_Tu02.Visible = False
        '
        'picJBack0_2
        '
        Me.picJBack0_2.Location = New System.Drawing.Point(187, 92)
        Me.picJBack0_2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picJBack0_2.Name = "picJBack0_2"
        Me.picJBack0_2.Size = New System.Drawing.Size(31, 21)
        Me.picJBack0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJBack0_2.TabIndex = 55
        Me.picJBack0_2.TabStop = False
        Me.picJBack0_2.Visible = False
        '
        'picJBack0_3
        '
        Me.picJBack0_3.Location = New System.Drawing.Point(225, 92)
        Me.picJBack0_3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picJBack0_3.Name = "picJBack0_3"
        Me.picJBack0_3.Size = New System.Drawing.Size(32, 21)
        Me.picJBack0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJBack0_3.TabIndex = 56
        Me.picJBack0_3.TabStop = False
        Me.picJBack0_3.Visible = False
        '
        'picTeki1_1
        '
        Me.picTeki1_1.Location = New System.Drawing.Point(0, 121)
        Me.picTeki1_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_1.Name = "picTeki1_1"
        Me.picTeki1_1.Size = New System.Drawing.Size(29, 21)
        Me.picTeki1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_1.TabIndex = 57
        Me.picTeki1_1.TabStop = False
        Me.picTeki1_1.Visible = False
        '
        'picTeki1_2
        '
        Me.picTeki1_2.Location = New System.Drawing.Point(37, 121)
        Me.picTeki1_2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_2.Name = "picTeki1_2"
        Me.picTeki1_2.Size = New System.Drawing.Size(29, 21)
        Me.picTeki1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_2.TabIndex = 58
        Me.picTeki1_2.TabStop = False
        Me.picTeki1_2.Visible = False
        '
        'picTeki1_3
        '
        Me.picTeki1_3.Location = New System.Drawing.Point(75, 121)
        Me.picTeki1_3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_3.Name = "picTeki1_3"
        Me.picTeki1_3.Size = New System.Drawing.Size(29, 21)
        Me.picTeki1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_3.TabIndex = 59
        Me.picTeki1_3.TabStop = False
        Me.picTeki1_3.Visible = False
        '
        'picTeki1_4
        '
        Me.picTeki1_4.Location = New System.Drawing.Point(112, 121)
        Me.picTeki1_4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_4.Name = "picTeki1_4"
        Me.picTeki1_4.Size = New System.Drawing.Size(29, 21)
        Me.picTeki1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_4.TabIndex = 60
        Me.picTeki1_4.TabStop = False
        Me.picTeki1_4.Visible = False
        '
        'picTeki1_5
        '
        Me.picTeki1_5.Location = New System.Drawing.Point(149, 121)
        Me.picTeki1_5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_5.Name = "picTeki1_5"
        Me.picTeki1_5.Size = New System.Drawing.Size(29, 21)
        Me.picTeki1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_5.TabIndex = 61
        Me.picTeki1_5.TabStop = False
        Me.picTeki1_5.Visible = False
        '
        'picTeki1_6
        '
        Me.picTeki1_6.Location = New System.Drawing.Point(187, 121)
        Me.picTeki1_6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_6.Name = "picTeki1_6"
        Me.picTeki1_6.Size = New System.Drawing.Size(31, 21)
        Me.picTeki1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_6.TabIndex = 62
        Me.picTeki1_6.TabStop = False
        Me.picTeki1_6.Visible = False
        '
        'picLockMk1_1
        '
        Me.picLockMk1_1.Location = New System.Drawing.Point(265, 92)
        Me.picLockMk1_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picLockMk1_1.Name = "picLockMk1_1"
        Me.picLockMk1_1.Size = New System.Drawing.Size(32, 21)
        Me.picLockMk1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLockMk1_1.TabIndex = 63
        Me.picLockMk1_1.TabStop = False
        Me.picLockMk1_1.Visible = False
        '
        'picLockMk1_2
        '
        Me.picLockMk1_2.Location = New System.Drawing.Point(305, 92)
        Me.picLockMk1_2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picLockMk1_2.Name = "picLockMk1_2"
        Me.picLockMk1_2.Size = New System.Drawing.Size(32, 21)
        Me.picLockMk1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLockMk1_2.TabIndex = 64
        Me.picLockMk1_2.TabStop = False
        Me.picLockMk1_2.Visible = False
        '
        'picLockMk1_3
        '
        Me.picLockMk1_3.Location = New System.Drawing.Point(345, 92)
        Me.picLockMk1_3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picLockMk1_3.Name = "picLockMk1_3"
        Me.picLockMk1_3.Size = New System.Drawing.Size(32, 21)
        Me.picLockMk1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLockMk1_3.TabIndex = 65
        Me.picLockMk1_3.TabStop = False
        Me.picLockMk1_3.Visible = False
        '
        'picLockMk1_1_Txt1_1
        '
        Me.picLockMk1_1_Txt1_1.Location = New System.Drawing.Point(385, 92)
        Me.picLockMk1_1_Txt1_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picLockMk1_1_Txt1_1.Name = "picLockMk1_1_Txt1_1"
        Me.picLockMk1_1_Txt1_1.Size = New System.Drawing.Size(32, 21)
        Me.picLockMk1_1_Txt1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLockMk1_1_Txt1_1.TabIndex = 66
        Me.picLockMk1_1_Txt1_1.TabStop = False
        Me.picLockMk1_1_Txt1_1.Visible = False
        '
        'picLockMk1_2_Txt1_1
        '
        Me.picLockMk1_2_Txt1_1.Location = New System.Drawing.Point(425, 92)
        Me.picLockMk1_2_Txt1_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picLockMk1_2_Txt1_1.Name = "picLockMk1_2_Txt1_1"
        Me.picLockMk1_2_Txt1_1.Size = New System.Drawing.Size(32, 21)
        Me.picLockMk1_2_Txt1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLockMk1_2_Txt1_1.TabIndex = 67
        Me.picLockMk1_2_Txt1_1.TabStop = False
        Me.picLockMk1_2_Txt1_1.Visible = False
        '
        'picLockMk1_3_Txt1_1
        '
        Me.picLockMk1_3_Txt1_1.Location = New System.Drawing.Point(465, 92)
        Me.picLockMk1_3_Txt1_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picLockMk1_3_Txt1_1.Name = "picLockMk1_3_Txt1_1"
        Me.picLockMk1_3_Txt1_1.Size = New System.Drawing.Size(31, 21)
        Me.picLockMk1_3_Txt1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLockMk1_3_Txt1_1.TabIndex = 68
        Me.picLockMk1_3_Txt1_1.TabStop = False
        Me.picLockMk1_3_Txt1_1.Visible = False
        '
        'picLockMk1_1_Txt1_2
        '
        Me.picLockMk1_1_Txt1_2.Location = New System.Drawing.Point(504, 92)
        Me.picLockMk1_1_Txt1_2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picLockMk1_1_Txt1_2.Name = "picLockMk1_1_Txt1_2"
        Me.picLockMk1_1_Txt1_2.Size = New System.Drawing.Size(32, 21)
        Me.picLockMk1_1_Txt1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLockMk1_1_Txt1_2.TabIndex = 69
        Me.picLockMk1_1_Txt1_2.TabStop = False
        Me.picLockMk1_1_Txt1_2.Visible = False
        '
        'picLmis0_1
        '
        Me.picLmis0_1.Location = New System.Drawing.Point(544, 92)
        Me.picLmis0_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picLmis0_1.Name = "picLmis0_1"
        Me.picLmis0_1.Size = New System.Drawing.Size(33, 21)
        Me.picLmis0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLmis0_1.TabIndex = 70
        Me.picLmis0_1.TabStop = False
        Me.picLmis0_1.Visible = False
        '
        'picLmis0_2
        '
        Me.picLmis0_2.Location = New System.Drawing.Point(585, 92)
        Me.picLmis0_2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picLmis0_2.Name = "picLmis0_2"
        Me.picLmis0_2.Size = New System.Drawing.Size(32, 21)
        Me.picLmis0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLmis0_2.TabIndex = 71
        Me.picLmis0_2.TabStop = False
        Me.picLmis0_2.Visible = False
        '
        'picTitle01
        '
        Me.picTitle01.Location = New System.Drawing.Point(625, 0)
        Me.picTitle01.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTitle01.Name = "picTitle01"
        Me.picTitle01.Size = New System.Drawing.Size(15, 24)
        Me.picTitle01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTitle01.TabIndex = 72
        Me.picTitle01.TabStop = False
        Me.picTitle01.Visible = False
        '
        'picJikiSelect1_1
        '
        Me.picJikiSelect1_1.Location = New System.Drawing.Point(225, 121)
        Me.picJikiSelect1_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picJikiSelect1_1.Name = "picJikiSelect1_1"
        Me.picJikiSelect1_1.Size = New System.Drawing.Size(32, 21)
        Me.picJikiSelect1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJikiSelect1_1.TabIndex = 73
        Me.picJikiSelect1_1.TabStop = False
        Me.picJikiSelect1_1.Visible = False
        '
        'picJikiSelect1_2
        '
        Me.picJikiSelect1_2.Location = New System.Drawing.Point(265, 121)
        Me.picJikiSelect1_2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picJikiSelect1_2.Name = "picJikiSelect1_2"
        Me.picJikiSelect1_2.Size = New System.Drawing.Size(32, 21)
        Me.picJikiSelect1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJikiSelect1_2.TabIndex = 74
        Me.picJikiSelect1_2.TabStop = False
        Me.picJikiSelect1_2.Visible = False
        '
        'picTeki1_7
        '
        Me.picTeki1_7.Location = New System.Drawing.Point(305, 121)
        Me.picTeki1_7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_7.Name = "picTeki1_7"
        Me.picTeki1_7.Size = New System.Drawing.Size(32, 21)
        Me.picTeki1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_7.TabIndex = 75
        Me.picTeki1_7.TabStop = False
        Me.picTeki1_7.Visible = False
        '
        'picTeki1_8
        '
        Me.picTeki1_8.Location = New System.Drawing.Point(345, 121)
        Me.picTeki1_8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_8.Name = "picTeki1_8"
        Me.picTeki1_8.Size = New System.Drawing.Size(32, 21)
        Me.picTeki1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_8.TabIndex = 76
        Me.picTeki1_8.TabStop = False
        Me.picTeki1_8.Visible = False
        '
        'picTeki1_9
        '
        Me.picTeki1_9.Location = New System.Drawing.Point(385, 121)
        Me.picTeki1_9.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_9.Name = "picTeki1_9"
        Me.picTeki1_9.Size = New System.Drawing.Size(32, 21)
        Me.picTeki1_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_9.TabIndex = 77
        Me.picTeki1_9.TabStop = False
        Me.picTeki1_9.Visible = False
        '
        'picTeki1_10
        '
        Me.picTeki1_10.Location = New System.Drawing.Point(425, 121)
        Me.picTeki1_10.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_10.Name = "picTeki1_10"
        Me.picTeki1_10.Size = New System.Drawing.Size(32, 21)
        Me.picTeki1_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_10.TabIndex = 78
        Me.picTeki1_10.TabStop = False
        Me.picTeki1_10.Visible = False
        '
        'picTeki1_11
        '
        Me.picTeki1_11.Location = New System.Drawing.Point(465, 121)
        Me.picTeki1_11.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_11.Name = "picTeki1_11"
        Me.picTeki1_11.Size = New System.Drawing.Size(31, 21)
        Me.picTeki1_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_11.TabIndex = 79
        Me.picTeki1_11.TabStop = False
        Me.picTeki1_11.Visible = False
        '
        'picTeki1_12
        '
        Me.picTeki1_12.Location = New System.Drawing.Point(504, 121)
        Me.picTeki1_12.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_12.Name = "picTeki1_12"
        Me.picTeki1_12.Size = New System.Drawing.Size(32, 21)
        Me.picTeki1_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_12.TabIndex = 80
        Me.picTeki1_12.TabStop = False
        Me.picTeki1_12.Visible = False
        '
        'picTeki1_13
        '
        Me.picTeki1_13.Location = New System.Drawing.Point(544, 121)
        Me.picTeki1_13.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_13.Name = "picTeki1_13"
        Me.picTeki1_13.Size = New System.Drawing.Size(33, 21)
        Me.picTeki1_13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_13.TabIndex = 81
        Me.picTeki1_13.TabStop = False
        Me.picTeki1_13.Visible = False
        '
        'picTeki1_14
        '
        Me.picTeki1_14.Location = New System.Drawing.Point(585, 121)
        Me.picTeki1_14.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_14.Name = "picTeki1_14"
        Me.picTeki1_14.Size = New System.Drawing.Size(32, 21)
        Me.picTeki1_14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_14.TabIndex = 82
        Me.picTeki1_14.TabStop = False
        Me.picTeki1_14.Visible = False
        '
        'picTeki1_15
        '
        Me.picTeki1_15.Location = New System.Drawing.Point(625, 121)
        Me.picTeki1_15.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_15.Name = "picTeki1_15"
        Me.picTeki1_15.Size = New System.Drawing.Size(31, 21)
        Me.picTeki1_15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_15.TabIndex = 83
        Me.picTeki1_15.TabStop = False
        Me.picTeki1_15.Visible = False
        '
        'picTeki1_16
        '
        Me.picTeki1_16.Location = New System.Drawing.Point(664, 121)
        Me.picTeki1_16.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_16.Name = "picTeki1_16"
        Me.picTeki1_16.Size = New System.Drawing.Size(29, 21)
        Me.picTeki1_16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_16.TabIndex = 84
        Me.picTeki1_16.TabStop = False
        Me.picTeki1_16.Visible = False
        '
        'picTeki1_18
        '
        Me.picTeki1_18.Location = New System.Drawing.Point(701, 121)
        Me.picTeki1_18.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_18.Name = "picTeki1_18"
        Me.picTeki1_18.Size = New System.Drawing.Size(31, 21)
        Me.picTeki1_18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_18.TabIndex = 85
        Me.picTeki1_18.TabStop = False
        Me.picTeki1_18.Visible = False
        '
        'picTeki1_19
        '
        Me.picTeki1_19.Location = New System.Drawing.Point(0, 150)
        Me.picTeki1_19.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_19.Name = "picTeki1_19"
        Me.picTeki1_19.Size = New System.Drawing.Size(29, 20)
        Me.picTeki1_19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_19.TabIndex = 86
        Me.picTeki1_19.TabStop = False
        Me.picTeki1_19.Visible = False
        '
        'picTeki1_20
        '
        Me.picTeki1_20.Location = New System.Drawing.Point(37, 150)
        Me.picTeki1_20.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_20.Name = "picTeki1_20"
        Me.picTeki1_20.Size = New System.Drawing.Size(29, 20)
        Me.picTeki1_20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_20.TabIndex = 87
        Me.picTeki1_20.TabStop = False
        Me.picTeki1_20.Visible = False
        '
        'picTeki1_21
        '
        Me.picTeki1_21.Location = New System.Drawing.Point(75, 150)
        Me.picTeki1_21.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_21.Name = "picTeki1_21"
        Me.picTeki1_21.Size = New System.Drawing.Size(29, 20)
        Me.picTeki1_21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_21.TabIndex = 88
        Me.picTeki1_21.TabStop = False
        Me.picTeki1_21.Visible = False
        '
        'picTeki1_23
        '
        Me.picTeki1_23.Location = New System.Drawing.Point(112, 150)
        Me.picTeki1_23.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_23.Name = "picTeki1_23"
        Me.picTeki1_23.Size = New System.Drawing.Size(29, 20)
        Me.picTeki1_23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_23.TabIndex = 89
        Me.picTeki1_23.TabStop = False
        Me.picTeki1_23.Visible = False
        '
        'picTeki1_24
        '
        Me.picTeki1_24.Location = New System.Drawing.Point(149, 150)
        Me.picTeki1_24.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_24.Name = "picTeki1_24"
        Me.picTeki1_24.Size = New System.Drawing.Size(29, 20)
        Me.picTeki1_24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_24.TabIndex = 90
        Me.picTeki1_24.TabStop = False
        Me.picTeki1_24.Visible = False
        '
        'picTeki1_25
        '
        Me.picTeki1_25.Location = New System.Drawing.Point(187, 150)
        Me.picTeki1_25.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_25.Name = "picTeki1_25"
        Me.picTeki1_25.Size = New System.Drawing.Size(31, 20)
        Me.picTeki1_25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_25.TabIndex = 91
        Me.picTeki1_25.TabStop = False
        Me.picTeki1_25.Visible = False
        '
        'picTeki1_26
        '
        Me.picTeki1_26.Location = New System.Drawing.Point(225, 150)
        Me.picTeki1_26.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_26.Name = "picTeki1_26"
        Me.picTeki1_26.Size = New System.Drawing.Size(32, 20)
        Me.picTeki1_26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_26.TabIndex = 92
        Me.picTeki1_26.TabStop = False
        Me.picTeki1_26.Visible = False
        '
        'picTeki1_27
        '
        Me.picTeki1_27.Location = New System.Drawing.Point(265, 150)
        Me.picTeki1_27.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_27.Name = "picTeki1_27"
        Me.picTeki1_27.Size = New System.Drawing.Size(32, 20)
        Me.picTeki1_27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_27.TabIndex = 93
        Me.picTeki1_27.TabStop = False
        Me.picTeki1_27.Visible = False
        '
        'picTeki1_28
        '
        Me.picTeki1_28.Location = New System.Drawing.Point(305, 150)
        Me.picTeki1_28.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_28.Name = "picTeki1_28"
        Me.picTeki1_28.Size = New System.Drawing.Size(32, 20)
        Me.picTeki1_28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_28.TabIndex = 94
        Me.picTeki1_28.TabStop = False
        Me.picTeki1_28.Visible = False
        '
        'picTeki1_29
        '
        Me.picTeki1_29.Location = New System.Drawing.Point(345, 150)
        Me.picTeki1_29.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_29.Name = "picTeki1_29"
        Me.picTeki1_29.Size = New System.Drawing.Size(32, 20)
        Me.picTeki1_29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_29.TabIndex = 95
        Me.picTeki1_29.TabStop = False
        Me.picTeki1_29.Visible = False
        '
        'picTeki1_30
        '
        Me.picTeki1_30.Location = New System.Drawing.Point(385, 150)
        Me.picTeki1_30.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_30.Name = "picTeki1_30"
        Me.picTeki1_30.Size = New System.Drawing.Size(32, 20)
        Me.picTeki1_30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_30.TabIndex = 96
        Me.picTeki1_30.TabStop = False
        Me.picTeki1_30.Visible = False
        '
        'picTeki1_22
        '
        Me.picTeki1_22.Location = New System.Drawing.Point(425, 150)
        Me.picTeki1_22.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_22.Name = "picTeki1_22"
        Me.picTeki1_22.Size = New System.Drawing.Size(32, 20)
        Me.picTeki1_22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_22.TabIndex = 97
        Me.picTeki1_22.TabStop = False
        Me.picTeki1_22.Visible = False
        '
        'picTeki1_17
        '
        Me.picTeki1_17.Location = New System.Drawing.Point(465, 150)
        Me.picTeki1_17.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picTeki1_17.Name = "picTeki1_17"
        Me.picTeki1_17.Size = New System.Drawing.Size(31, 20)
        Me.picTeki1_17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_17.TabIndex = 98
        Me.picTeki1_17.TabStop = False
        Me.picTeki1_17.Visible = False
        '
        'picZak52_M1_1_0
        '
        Me.picZak52_M1_1_0.Location = New System.Drawing.Point(504, 150)
        Me.picZak52_M1_1_0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picZak52_M1_1_0.Name = "picZak52_M1_1_0"
        Me.picZak52_M1_1_0.Size = New System.Drawing.Size(32, 20)
        Me.picZak52_M1_1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZak52_M1_1_0.TabIndex = 99
        Me.picZak52_M1_1_0.TabStop = False
        Me.picZak52_M1_1_0.Visible = False
        '
        'picMyshot1ygy_k1_1s
        '
        Me.picMyshot1ygy_k1_1s.Location = New System.Drawing.Point(0, 178)
        Me.picMyshot1ygy_k1_1s.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picMyshot1ygy_k1_1s.Name = "picMyshot1ygy_k1_1s"
        Me.picMyshot1ygy_k1_1s.Size = New System.Drawing.Size(29, 19)
        Me.picMyshot1ygy_k1_1s.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygy_k1_1s.TabIndex = 100
        Me.picMyshot1ygy_k1_1s.TabStop = False
        Me.picMyshot1ygy_k1_1s.Visible = False
        '
        'picMyshot1ygy_k1_2s
        '
        Me.picMyshot1ygy_k1_2s.Location = New System.Drawing.Point(37, 178)
        Me.picMyshot1ygy_k1_2s.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picMyshot1ygy_k1_2s.Name = "picMyshot1ygy_k1_2s"
        Me.picMyshot1ygy_k1_2s.Size = New System.Drawing.Size(29, 19)
        Me.picMyshot1ygy_k1_2s.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygy_k1_2s.TabIndex = 101
        Me.picMyshot1ygy_k1_2s.TabStop = False
        Me.picMyshot1ygy_k1_2s.Visible = False
        '
        'picV36_b1_1_1
        '
        Me.picV36_b1_1_1.Location = New System.Drawing.Point(75, 178)
        Me.picV36_b1_1_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picV36_b1_1_1.Name = "picV36_b1_1_1"
        Me.picV36_b1_1_1.Size = New System.Drawing.Size(29, 19)
        Me.picV36_b1_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picV36_b1_1_1.TabIndex = 102
        Me.picV36_b1_1_1.TabStop = False
        Me.picV36_b1_1_1.Visible = False
        '
        'picV36_b1_1_2
        '
        Me.picV36_b1_1_2.Location = New System.Drawing.Point(112, 178)
        Me.picV36_b1_1_2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picV36_b1_1_2.Name = "picV36_b1_1_2"
        Me.picV36_b1_1_2.Size = New System.Drawing.Size(29, 19)
        Me.picV36_b1_1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picV36_b1_1_2.TabIndex = 103
        Me.picV36_b1_1_2.TabStop = False
        Me.picV36_b1_1_2.Visible = False
        '
        'picV36_b1_2_1
        '
        Me.picV36_b1_2_1.Location = New System.Drawing.Point(149, 178)
        Me.picV36_b1_2_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picV36_b1_2_1.Name = "picV36_b1_2_1"
        Me.picV36_b1_2_1.Size = New System.Drawing.Size(29, 19)
        Me.picV36_b1_2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picV36_b1_2_1.TabIndex = 104
        Me.picV36_b1_2_1.TabStop = False
        Me.picV36_b1_2_1.Visible = False
        '
        'picV36_b1_2_2
        '
        Me.picV36_b1_2_2.Location = New System.Drawing.Point(187, 178)
        Me.picV36_b1_2_2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picV36_b1_2_2.Name = "picV36_b1_2_2"
        Me.picV36_b1_2_2.Size = New System.Drawing.Size(31, 19)
        Me.picV36_b1_2_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picV36_b1_2_2.TabIndex = 105
        Me.picV36_b1_2_2.TabStop = False
        Me.picV36_b1_2_2.Visible = False
        '
        'picItem1_1
        '
        Me.picItem1_1.Location = New System.Drawing.Point(625, 92)
        Me.picItem1_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picItem1_1.Name = "picItem1_1"
        Me.picItem1_1.Size = New System.Drawing.Size(31, 21)
        Me.picItem1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picItem1_1.TabIndex = 106
        Me.picItem1_1.TabStop = False
        Me.picItem1_1.Visible = False
        '
        'picItem1_2
        '
        Me.picItem1_2.Location = New System.Drawing.Point(664, 92)
        Me.picItem1_2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picItem1_2.Name = "picItem1_2"
        Me.picItem1_2.Size = New System.Drawing.Size(29, 21)
        Me.picItem1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picItem1_2.TabIndex = 107
        Me.picItem1_2.TabStop = False
        Me.picItem1_2.Visible = False
        '
        'picBack0_3_0_s0_2
        '
        Me.picBack0_3_0_s0_2.Location = New System.Drawing.Point(584, 31)
        Me.picBack0_3_0_s0_2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBack0_3_0_s0_2.Name = "picBack0_3_0_s0_2"
        Me.picBack0_3_0_s0_2.Size = New System.Drawing.Size(33, 22)
        Me.picBack0_3_0_s0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_3_0_s0_2.TabIndex = 108
        Me.picBack0_3_0_s0_2.TabStop = False
        Me.picBack0_3_0_s0_2.Visible = False
        '
        'picBack0_3_0_s0_3
        '
        Me.picBack0_3_0_s0_3.Location = New System.Drawing.Point(625, 31)
        Me.picBack0_3_0_s0_3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBack0_3_0_s0_3.Name = "picBack0_3_0_s0_3"
        Me.picBack0_3_0_s0_3.Size = New System.Drawing.Size(31, 22)
        Me.picBack0_3_0_s0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_3_0_s0_3.TabIndex = 109
        Me.picBack0_3_0_s0_3.TabStop = False
        Me.picBack0_3_0_s0_3.Visible = False
        '
        'picBack0_3_0_s0_4
        '
        Me.picBack0_3_0_s0_4.Location = New System.Drawing.Point(664, 31)
        Me.picBack0_3_0_s0_4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picBack0_3_0_s0_4.Name = "picBack0_3_0_s0_4"
        Me.picBack0_3_0_s0_4.Size = New System.Drawing.Size(29, 22)
        Me.picBack0_3_0_s0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_3_0_s0_4.TabIndex = 110
        Me.picBack0_3_0_s0_4.TabStop = False
        Me.picBack0_3_0_s0_4.Visible = False
        '
        'picE_Val1_1
        '
        Me.picE_Val1_1.Location = New System.Drawing.Point(225, 178)
        Me.picE_Val1_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picE_Val1_1.Name = "picE_Val1_1"
        Me.picE_Val1_1.Size = New System.Drawing.Size(32, 19)
        Me.picE_Val1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_1.TabIndex = 111
        Me.picE_Val1_1.TabStop = False
        Me.picE_Val1_1.Visible = False
        '
        'picE_Val1_1_1
        '
        Me.picE_Val1_1_1.Location = New System.Drawing.Point(265, 178)
        Me.picE_Val1_1_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picE_Val1_1_1.Name = "picE_Val1_1_1"
        Me.picE_Val1_1_1.Size = New System.Drawing.Size(32, 19)
        Me.picE_Val1_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_1_1.TabIndex = 112
        Me.picE_Val1_1_1.TabStop = False
        Me.picE_Val1_1_1.Visible = False
        '
        'picWarning1_1
        '
        Me.picWarning1_1.Location = New System.Drawing.Point(0, 204)
        Me.picWarning1_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picWarning1_1.Name = "picWarning1_1"
        Me.picWarning1_1.Size = New System.Drawing.Size(29, 19)
        Me.picWarning1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picWarning1_1.TabIndex = 113
        Me.picWarning1_1.TabStop = False
        Me.picWarning1_1.Visible = False
        '
        'picGameClear1_1
        '
        Me.picGameClear1_1.Location = New System.Drawing.Point(37, 204)
        Me.picGameClear1_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picGameClear1_1.Name = "picGameClear1_1"
        Me.picGameClear1_1.Size = New System.Drawing.Size(29, 19)
        Me.picGameClear1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picGameClear1_1.TabIndex = 114
        Me.picGameClear1_1.TabStop = False
        Me.picGameClear1_1.Visible = False
        '
        'picGameOver1_1
        '
        Me.picGameOver1_1.Location = New System.Drawing.Point(75, 204)
        Me.picGameOver1_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picGameOver1_1.Name = "picGameOver1_1"
        Me.picGameOver1_1.Size = New System.Drawing.Size(29, 19)
        Me.picGameOver1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picGameOver1_1.TabIndex = 115
        Me.picGameOver1_1.TabStop = False
        Me.picGameOver1_1.Visible = False
        '
        'picGameStart1_1
        '
        Me.picGameStart1_1.Location = New System.Drawing.Point(112, 204)
        Me.picGameStart1_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picGameStart1_1.Name = "picGameStart1_1"
        Me.picGameStart1_1.Size = New System.Drawing.Size(29, 19)
        Me.picGameStart1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picGameStart1_1.TabIndex = 116
        Me.picGameStart1_1.TabStop = False
        Me.picGameStart1_1.Visible = False
        '
        'picLmis0_3
        '
        Me.picLmis0_3.Location = New System.Drawing.Point(544, 150)
        Me.picLmis0_3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picLmis0_3.Name = "picLmis0_3"
        Me.picLmis0_3.Size = New System.Drawing.Size(33, 20)
        Me.picLmis0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLmis0_3.TabIndex = 117
        Me.picLmis0_3.TabStop = False
        Me.picLmis0_3.Visible = False
        '
        'picLmis0_4
        '
        Me.picLmis0_4.Location = New System.Drawing.Point(585, 150)
        Me.picLmis0_4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picLmis0_4.Name = "picLmis0_4"
        Me.picLmis0_4.Size = New System.Drawing.Size(32, 20)
        Me.picLmis0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLmis0_4.TabIndex = 118
        Me.picLmis0_4.TabStop = False
        Me.picLmis0_4.Visible = False
        '
        'picLmis0_5
        '
        Me.picLmis0_5.Location = New System.Drawing.Point(625, 150)
        Me.picLmis0_5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picLmis0_5.Name = "picLmis0_5"
        Me.picLmis0_5.Size = New System.Drawing.Size(31, 20)
        Me.picLmis0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLmis0_5.TabIndex = 119
        Me.picLmis0_5.TabStop = False
        Me.picLmis0_5.Visible = False
        '
        'picLmis0_6
        '
        Me.picLmis0_6.Location = New System.Drawing.Point(664, 150)
        Me.picLmis0_6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picLmis0_6.Name = "picLmis0_6"
        Me.picLmis0_6.Size = New System.Drawing.Size(29, 20)
        Me.picLmis0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLmis0_6.TabIndex = 120
        Me.picLmis0_6.TabStop = False
        Me.picLmis0_6.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(733, 876)
        Me.Controls.Add(Me.picLmis0_6)
        Me.Controls.Add(Me.picLmis0_5)
        Me.Controls.Add(Me.picLmis0_4)
        Me.Controls.Add(Me.picLmis0_3)
        Me.Controls.Add(Me.picGameStart1_1)
        Me.Controls.Add(Me.picGameOver1_1)
        Me.Controls.Add(Me.picGameClear1_1)
        Me.Controls.Add(Me.picWarning1_1)
        Me.Controls.Add(Me.picE_Val1_1_1)
        Me.Controls.Add(Me.picE_Val1_1)
        Me.Controls.Add(Me.picBack0_3_0_s0_4)
        Me.Controls.Add(Me.picBack0_3_0_s0_3)
        Me.Controls.Add(Me.picBack0_3_0_s0_2)
        Me.Controls.Add(Me.picItem1_2)
        Me.Controls.Add(Me.picItem1_1)
        Me.Controls.Add(Me.picV36_b1_2_2)
        Me.Controls.Add(Me.picV36_b1_2_1)
        Me.Controls.Add(Me.picV36_b1_1_2)
        Me.Controls.Add(Me.picV36_b1_1_1)
        Me.Controls.Add(Me.picMyshot1ygy_k1_2s)
        Me.Controls.Add(Me.picMyshot1ygy_k1_1s)
        Me.Controls.Add(Me.picZak52_M1_1_0)
        Me.Controls.Add(Me.picTeki1_17)
        Me.Controls.Add(Me.picTeki1_22)
        Me.Controls.Add(Me.picTeki1_30)
        Me.Controls.Add(Me.picTeki1_29)
        Me.Controls.Add(Me.picTeki1_28)
        Me.Controls.Add(Me.picTeki1_27)
        Me.Controls.Add(Me.picTeki1_26)
        Me.Controls.Add(Me.picTeki1_25)
        Me.Controls.Add(Me.picTeki1_24)
        Me.Controls.Add(Me.picTeki1_23)
        Me.Controls.Add(Me.picTeki1_21)
        Me.Controls.Add(Me.picTeki1_20)
        Me.Controls.Add(Me.picTeki1_19)
        Me.Controls.Add(Me.picTeki1_18)
        Me.Controls.Add(Me.picTeki1_16)
        Me.Controls.Add(Me.picTeki1_15)
        Me.Controls.Add(Me.picTeki1_14)
        Me.Controls.Add(Me.picTeki1_13)
        Me.Controls.Add(Me.picTeki1_12)
        Me.Controls.Add(Me.picTeki1_11)
        Me.Controls.Add(Me.picTeki1_10)
        Me.Controls.Add(Me.picTeki1_9)
        Me.Controls.Add(Me.picTeki1_8)
        Me.Controls.Add(Me.picTeki1_7)
        Me.Controls.Add(Me.picJikiSelect1_2)
        Me.Controls.Add(Me.picJikiSelect1_1)
        Me.Controls.Add(Me.picTitle01)
        Me.Controls.Add(Me.picLmis0_2)
        Me.Controls.Add(Me.picLmis0_1)
        Me.Controls.Add(Me.picLockMk1_1_Txt1_2)
        Me.Controls.Add(Me.picLockMk1_3_Txt1_1)
        Me.Controls.Add(Me.picLockMk1_2_Txt1_1)
        Me.Controls.Add(Me.picLockMk1_1_Txt1_1)
        Me.Controls.Add(Me.picLockMk1_3)
        Me.Controls.Add(Me.picLockMk1_2)
        Me.Controls.Add(Me.picLockMk1_1)
        Me.Controls.Add(Me.picTeki1_6)
        Me.Controls.Add(Me.picTeki1_5)
        Me.Controls.Add(Me.picTeki1_4)
        Me.Controls.Add(Me.picTeki1_3)
        Me.Controls.Add(Me.picTeki1_2)
        Me.Controls.Add(Me.picTeki1_1)
        Me.Controls.Add(Me.picJBack0_3)
        Me.Controls.Add(Me.picJBack0_2)
        Me.Controls.Add(Me.picJiki1_Tu02)
        Me.Controls.Add(Me.picJiki1_Tu01)
        Me.Controls.Add(Me.picJiki1_Ha01)
        Me.Controls.Add(Me.picJBack0_1)
        Me.Controls.Add(Me.picLayerImage1_1)
        Me.Controls.Add(Me.picJiki1_1Shot1_13)
        Me.Controls.Add(Me.picJiki1_1Shot1_12)
        Me.Controls.Add(Me.picJiki1_1Shot1_11)
        Me.Controls.Add(Me.picJiki1_1Shot1_10)
        Me.Controls.Add(Me.picJiki1_1Shot1_9)
        Me.Controls.Add(Me.picJiki1_1Shot1_8)
        Me.Controls.Add(Me.picJiki1_1Shot1_7)
        Me.Controls.Add(Me.picJiki1_1Shot1_6)
        Me.Controls.Add(Me.picJiki1_1Shot1_5)
        Me.Controls.Add(Me.picJiki1_1Shot1_4)
        Me.Controls.Add(Me.picJiki1_1Shot1_3)
        Me.Controls.Add(Me.picJiki1_1Shot1_2)
        Me.Controls.Add(Me.picJiki1_1Shot1_1)
        Me.Controls.Add(Me.picZbak00)
        Me.Controls.Add(Me.picZsBon_h14)
        Me.Controls.Add(Me.picZsBon_h13)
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
        Me.Controls.Add(Me.picMyshot1ygy)
        Me.Controls.Add(Me.picMyshot1ygr)
        Me.Controls.Add(Me.picMyshot1ygg)
        Me.Controls.Add(Me.picMyshot1ygb)
        Me.Controls.Add(Me.picMyshot1yg)
        Me.Controls.Add(Me.picBack0_3_0_s)
        Me.Controls.Add(Me.picBack0_12_0)
        Me.Controls.Add(Me.picBack0_11_0)
        Me.Controls.Add(Me.picBack0_10_0)
        Me.Controls.Add(Me.picBack0_9_0)
        Me.Controls.Add(Me.picBack0_8_0)
        Me.Controls.Add(Me.picBack0_7_0)
        Me.Controls.Add(Me.picBack0_6_0)
        Me.Controls.Add(Me.picBack0_5_0)
        Me.Controls.Add(Me.picBack0_4_0)
        Me.Controls.Add(Me.picBack0_3_0)
        Me.Controls.Add(Me.picBack0_2_0)
        Me.Controls.Add(Me.picBacks0_0_0)
        Me.Controls.Add(Me.picJiki1_2)
        Me.Controls.Add(Me.picJiki1_1)
        Me.Controls.Add(Me.picBack0_1_0)
        Me.Controls.Add(Me.picBack0_0_7)
        Me.Controls.Add(Me.PicOnScreen1)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CYBER WING SF RETRO SHOOTING GAME VB2022 BLUE HERON ARCADE"
        CType(Me.PicOnScreen1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_0_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBacks0_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_2_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_3_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_4_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_5_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_6_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_7_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_8_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_9_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_10_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_11_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_12_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_3_0_s, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1yg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1ygb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1ygg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1ygr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1ygy, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.picZsBon_h13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZsBon_h14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZbak00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLayerImage1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJBack0_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_Ha01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_Tu01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_Tu02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJBack0_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJBack0_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLockMk1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLockMk1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLockMk1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLockMk1_1_Txt1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLockMk1_2_Txt1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLockMk1_3_Txt1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLockMk1_1_Txt1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLmis0_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLmis0_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTitle01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJikiSelect1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJikiSelect1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZak52_M1_1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1ygy_k1_1s, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1ygy_k1_2s, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picV36_b1_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picV36_b1_1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picV36_b1_2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picV36_b1_2_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picItem1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picItem1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_3_0_s0_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_3_0_s0_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_3_0_s0_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picWarning1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGameClear1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGameOver1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGameStart1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLmis0_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLmis0_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLmis0_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLmis0_6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
