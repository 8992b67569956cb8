Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.picOnScreen1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.picTitle01 = New System.Windows.Forms.PictureBox
        Me.picBack1_0 = New System.Windows.Forms.PictureBox
        Me.picBack1_1 = New System.Windows.Forms.PictureBox
        Me.picBack1_2 = New System.Windows.Forms.PictureBox
        Me.picJiki1_1 = New System.Windows.Forms.PictureBox
        Me.picJiki1_2 = New System.Windows.Forms.PictureBox
        Me.picJiki1_1_Op1_1 = New System.Windows.Forms.PictureBox
        Me.picJiki1_2_Op1_1 = New System.Windows.Forms.PictureBox
        Me.picJiki1_1Shot1_1 = New System.Windows.Forms.PictureBox
        Me.picMyshot1yg = New System.Windows.Forms.PictureBox
        Me.picTeki1_1 = New System.Windows.Forms.PictureBox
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
        Me.picTeki1_2 = New System.Windows.Forms.PictureBox
        Me.picTeki1_3 = New System.Windows.Forms.PictureBox
        Me.picTeki1_4 = New System.Windows.Forms.PictureBox
        Me.picTeki1_5 = New System.Windows.Forms.PictureBox
        Me.picTzak_Op1_1 = New System.Windows.Forms.PictureBox
        Me.picTzak_Op1_2 = New System.Windows.Forms.PictureBox
        Me.picTzak_Op1_3 = New System.Windows.Forms.PictureBox
        Me.picTzak_Op1_4 = New System.Windows.Forms.PictureBox
        Me.picTzak_Zero1_1 = New System.Windows.Forms.PictureBox
        Me.picTzak_Zero1_2 = New System.Windows.Forms.PictureBox
        Me.picTzak_Zero1_3 = New System.Windows.Forms.PictureBox
        Me.picE_Val1_1 = New System.Windows.Forms.PictureBox
        Me.picMyshot1ygy_k1_1 = New System.Windows.Forms.PictureBox
        Me.picBack1_3 = New System.Windows.Forms.PictureBox
        Me.picBack1_4 = New System.Windows.Forms.PictureBox
        Me.picB_Laser1_4 = New System.Windows.Forms.PictureBox
        Me.picB_Laser1_5 = New System.Windows.Forms.PictureBox
        Me.picB_Laser1_6 = New System.Windows.Forms.PictureBox
        Me.picMyshot1ygb = New System.Windows.Forms.PictureBox
        Me.picMyshot1ygy = New System.Windows.Forms.PictureBox
        Me.picM_Val1_1 = New System.Windows.Forms.PictureBox
        Me.picMyshot1ygr_k1_1 = New System.Windows.Forms.PictureBox
        Me.picMyshot1ygb_k1_1 = New System.Windows.Forms.PictureBox
        Me.picM_Val1_2 = New System.Windows.Forms.PictureBox
        Me.picMyshot1ygr_k1_2 = New System.Windows.Forms.PictureBox
        Me.picTitle02 = New System.Windows.Forms.PictureBox
        Me.picTitle03 = New System.Windows.Forms.PictureBox
        Me.picTitle04 = New System.Windows.Forms.PictureBox
        Me.picTitle05 = New System.Windows.Forms.PictureBox
        Me.picTitle06 = New System.Windows.Forms.PictureBox
        Me.picTitle07 = New System.Windows.Forms.PictureBox
        Me.picZayBon3 = New System.Windows.Forms.PictureBox
        Me.picZak52_M1_1_0 = New System.Windows.Forms.PictureBox
        Me.picJiki1_1Shot1_2 = New System.Windows.Forms.PictureBox
        Me.picJiki1_1Shot1_3 = New System.Windows.Forms.PictureBox
        Me.picJiki1_1Shot1_4 = New System.Windows.Forms.PictureBox
        Me.picJiki1_1Shot1_5 = New System.Windows.Forms.PictureBox
        Me.picJiki1_1Shot1_6 = New System.Windows.Forms.PictureBox
        Me.picWarning1_1 = New System.Windows.Forms.PictureBox
        Me.picClear1_1 = New System.Windows.Forms.PictureBox
        Me.picStart1_1 = New System.Windows.Forms.PictureBox
        Me.picL_Val1_8_b_1_1_0 = New System.Windows.Forms.PictureBox
        Me.picL_Val1_8_b_1_1_1 = New System.Windows.Forms.PictureBox
        Me.picL_Val1_8_b_1_1_2 = New System.Windows.Forms.PictureBox
        Me.picL_Val1_8_b_1_1_3 = New System.Windows.Forms.PictureBox
        Me.picL_Val1_8_b_1_1_4 = New System.Windows.Forms.PictureBox
        Me.picL_Val1_8_b_1_1_5 = New System.Windows.Forms.PictureBox
        Me.picL_Val1_8_b_1_1_6 = New System.Windows.Forms.PictureBox
        Me.picL_Val1_8_b_1_1_7 = New System.Windows.Forms.PictureBox
        Me.picL_Val1_8_b_1_1_8 = New System.Windows.Forms.PictureBox
        Me.picV36_B_1_1 = New System.Windows.Forms.PictureBox
        Me.picV36_B_1_2 = New System.Windows.Forms.PictureBox
        Me.picJiki1_1_Bk1_1 = New System.Windows.Forms.PictureBox
        Me.picBack1_2_Ptn1_1 = New System.Windows.Forms.PictureBox
        Me.picBack1_2_Ptn1_2 = New System.Windows.Forms.PictureBox
        Me.picBack1_2_Ptn2_1 = New System.Windows.Forms.PictureBox
        Me.picBack1_2_Ptn2_2 = New System.Windows.Forms.PictureBox
        Me.picBack1_0_Ob1_1 = New System.Windows.Forms.PictureBox
        Me.picBack1_1_Ob1_1 = New System.Windows.Forms.PictureBox
        Me.picCoin1_1 = New System.Windows.Forms.PictureBox
        Me.picItem1_1 = New System.Windows.Forms.PictureBox
        Me.picItem1_2 = New System.Windows.Forms.PictureBox
        Me.picZayBonG1 = New System.Windows.Forms.PictureBox
        Me.picMyshot1ygg = New System.Windows.Forms.PictureBox
        Me.picJ_Laser1_4 = New System.Windows.Forms.PictureBox
        Me.picMyshot1yg_k1_1 = New System.Windows.Forms.PictureBox
        Me.picMyshot1yg_k1_2 = New System.Windows.Forms.PictureBox
        CType(Me.picOnScreen1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTitle01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1_Op1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_2_Op1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1yg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.picTeki1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTzak_Op1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTzak_Op1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTzak_Op1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTzak_Op1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTzak_Zero1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTzak_Zero1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTzak_Zero1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picE_Val1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1ygy_k1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picB_Laser1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picB_Laser1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picB_Laser1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1ygb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1ygy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picM_Val1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1ygr_k1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1ygb_k1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picM_Val1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1ygr_k1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTitle02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTitle03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTitle04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTitle05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTitle06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTitle07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZayBon3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZak52_M1_1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picWarning1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClear1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStart1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picL_Val1_8_b_1_1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picL_Val1_8_b_1_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picL_Val1_8_b_1_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picL_Val1_8_b_1_1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picL_Val1_8_b_1_1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picL_Val1_8_b_1_1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picL_Val1_8_b_1_1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picL_Val1_8_b_1_1_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picL_Val1_8_b_1_1_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picV36_B_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picV36_B_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1_Bk1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack1_2_Ptn1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack1_2_Ptn1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack1_2_Ptn2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack1_2_Ptn2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack1_0_Ob1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack1_1_Ob1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCoin1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picItem1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picItem1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZayBonG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1ygg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJ_Laser1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1yg_k1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1yg_k1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 40
        '
        'picOnScreen1
        '
        Me.picOnScreen1.Location = New System.Drawing.Point(0, 0)
        Me.picOnScreen1.Name = "picOnScreen1"
        Me.picOnScreen1.Size = New System.Drawing.Size(896, 504)
        Me.picOnScreen1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picOnScreen1.TabIndex = 0
        Me.picOnScreen1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(57, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(43, 50)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'picTitle01
        '
        Me.picTitle01.Location = New System.Drawing.Point(106, 0)
        Me.picTitle01.Name = "picTitle01"
        Me.picTitle01.Size = New System.Drawing.Size(47, 50)
        Me.picTitle01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTitle01.TabIndex = 2
        Me.picTitle01.TabStop = False
        Me.picTitle01.Visible = False
        '
        'picBack1_0
        '
        Me.picBack1_0.Location = New System.Drawing.Point(159, 0)
        Me.picBack1_0.Name = "picBack1_0"
        Me.picBack1_0.Size = New System.Drawing.Size(47, 50)
        Me.picBack1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack1_0.TabIndex = 3
        Me.picBack1_0.TabStop = False
        Me.picBack1_0.Visible = False
        '
        'picBack1_1
        '
        Me.picBack1_1.Location = New System.Drawing.Point(211, 0)
        Me.picBack1_1.Name = "picBack1_1"
        Me.picBack1_1.Size = New System.Drawing.Size(44, 50)
        Me.picBack1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack1_1.TabIndex = 4
        Me.picBack1_1.TabStop = False
        Me.picBack1_1.Visible = False
        '
        'picBack1_2
        '
        Me.picBack1_2.Location = New System.Drawing.Point(261, 0)
        Me.picBack1_2.Name = "picBack1_2"
        Me.picBack1_2.Size = New System.Drawing.Size(50, 50)
        Me.picBack1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack1_2.TabIndex = 5
        Me.picBack1_2.TabStop = False
        Me.picBack1_2.Visible = False
        '
        'picJiki1_1
        '
        Me.picJiki1_1.Location = New System.Drawing.Point(318, 0)
        Me.picJiki1_1.Name = "picJiki1_1"
        Me.picJiki1_1.Size = New System.Drawing.Size(49, 50)
        Me.picJiki1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1.TabIndex = 6
        Me.picJiki1_1.TabStop = False
        Me.picJiki1_1.Visible = False
        '
        'picJiki1_2
        '
        Me.picJiki1_2.Location = New System.Drawing.Point(373, 0)
        Me.picJiki1_2.Name = "picJiki1_2"
        Me.picJiki1_2.Size = New System.Drawing.Size(23, 50)
        Me.picJiki1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_2.TabIndex = 7
        Me.picJiki1_2.TabStop = False
        Me.picJiki1_2.Visible = False
        '
        'picJiki1_1_Op1_1
        '
        Me.picJiki1_1_Op1_1.Location = New System.Drawing.Point(0, 56)
        Me.picJiki1_1_Op1_1.Name = "picJiki1_1_Op1_1"
        Me.picJiki1_1_Op1_1.Size = New System.Drawing.Size(51, 50)
        Me.picJiki1_1_Op1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1_Op1_1.TabIndex = 8
        Me.picJiki1_1_Op1_1.TabStop = False
        Me.picJiki1_1_Op1_1.Visible = False
        '
        'picJiki1_2_Op1_1
        '
        Me.picJiki1_2_Op1_1.Location = New System.Drawing.Point(57, 56)
        Me.picJiki1_2_Op1_1.Name = "picJiki1_2_Op1_1"
        Me.picJiki1_2_Op1_1.Size = New System.Drawing.Size(43, 50)
        Me.picJiki1_2_Op1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_2_Op1_1.TabIndex = 9
        Me.picJiki1_2_Op1_1.TabStop = False
        Me.picJiki1_2_Op1_1.Visible = False
        '
        'picJiki1_1Shot1_1
        '
        Me.picJiki1_1Shot1_1.Location = New System.Drawing.Point(106, 56)
        Me.picJiki1_1Shot1_1.Name = "picJiki1_1Shot1_1"
        Me.picJiki1_1Shot1_1.Size = New System.Drawing.Size(47, 50)
        Me.picJiki1_1Shot1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_1.TabIndex = 10
        Me.picJiki1_1Shot1_1.TabStop = False
        Me.picJiki1_1Shot1_1.Visible = False
        '
        'picMyshot1yg
        '
        Me.picMyshot1yg.Location = New System.Drawing.Point(159, 56)
        Me.picMyshot1yg.Name = "picMyshot1yg"
        Me.picMyshot1yg.Size = New System.Drawing.Size(47, 50)
        Me.picMyshot1yg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1yg.TabIndex = 11
        Me.picMyshot1yg.TabStop = False
        Me.picMyshot1yg.Visible = False
        '
        'picTeki1_1
        '
        Me.picTeki1_1.Location = New System.Drawing.Point(212, 56)
        Me.picTeki1_1.Name = "picTeki1_1"
        Me.picTeki1_1.Size = New System.Drawing.Size(43, 50)
        Me.picTeki1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_1.TabIndex = 12
        Me.picTeki1_1.TabStop = False
        Me.picTeki1_1.Visible = False
        '
        'picBakuhatu1_1
        '
        Me.picBakuhatu1_1.Location = New System.Drawing.Point(261, 56)
        Me.picBakuhatu1_1.Name = "picBakuhatu1_1"
        Me.picBakuhatu1_1.Size = New System.Drawing.Size(51, 50)
        Me.picBakuhatu1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_1.TabIndex = 13
        Me.picBakuhatu1_1.TabStop = False
        Me.picBakuhatu1_1.Visible = False
        '
        'picBakuhatu1_2
        '
        Me.picBakuhatu1_2.Location = New System.Drawing.Point(318, 56)
        Me.picBakuhatu1_2.Name = "picBakuhatu1_2"
        Me.picBakuhatu1_2.Size = New System.Drawing.Size(49, 50)
        Me.picBakuhatu1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_2.TabIndex = 14
        Me.picBakuhatu1_2.TabStop = False
        Me.picBakuhatu1_2.Visible = False
        '
        'picBakuhatu1_3
        '
        Me.picBakuhatu1_3.Location = New System.Drawing.Point(373, 56)
        Me.picBakuhatu1_3.Name = "picBakuhatu1_3"
        Me.picBakuhatu1_3.Size = New System.Drawing.Size(23, 50)
        Me.picBakuhatu1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_3.TabIndex = 15
        Me.picBakuhatu1_3.TabStop = False
        Me.picBakuhatu1_3.Visible = False
        '
        'picBakuhatu1_4
        '
        Me.picBakuhatu1_4.Location = New System.Drawing.Point(0, 112)
        Me.picBakuhatu1_4.Name = "picBakuhatu1_4"
        Me.picBakuhatu1_4.Size = New System.Drawing.Size(51, 50)
        Me.picBakuhatu1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_4.TabIndex = 16
        Me.picBakuhatu1_4.TabStop = False
        Me.picBakuhatu1_4.Visible = False
        '
        'picBakuhatu1_5
        '
        Me.picBakuhatu1_5.Location = New System.Drawing.Point(57, 112)
        Me.picBakuhatu1_5.Name = "picBakuhatu1_5"
        Me.picBakuhatu1_5.Size = New System.Drawing.Size(43, 50)
        Me.picBakuhatu1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_5.TabIndex = 17
        Me.picBakuhatu1_5.TabStop = False
        Me.picBakuhatu1_5.Visible = False
        '
        'picBakuhatu1_6
        '
        Me.picBakuhatu1_6.Location = New System.Drawing.Point(106, 112)
        Me.picBakuhatu1_6.Name = "picBakuhatu1_6"
        Me.picBakuhatu1_6.Size = New System.Drawing.Size(47, 50)
        Me.picBakuhatu1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_6.TabIndex = 18
        Me.picBakuhatu1_6.TabStop = False
        Me.picBakuhatu1_6.Visible = False
        '
        'picBakuhatu1_7
        '
        Me.picBakuhatu1_7.Location = New System.Drawing.Point(159, 112)
        Me.picBakuhatu1_7.Name = "picBakuhatu1_7"
        Me.picBakuhatu1_7.Size = New System.Drawing.Size(47, 50)
        Me.picBakuhatu1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_7.TabIndex = 19
        Me.picBakuhatu1_7.TabStop = False
        Me.picBakuhatu1_7.Visible = False
        '
        'picBakuhatu1_8
        '
        Me.picBakuhatu1_8.Location = New System.Drawing.Point(212, 112)
        Me.picBakuhatu1_8.Name = "picBakuhatu1_8"
        Me.picBakuhatu1_8.Size = New System.Drawing.Size(43, 50)
        Me.picBakuhatu1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_8.TabIndex = 20
        Me.picBakuhatu1_8.TabStop = False
        Me.picBakuhatu1_8.Visible = False
        '
        'picBakuhatu1_9
        '
        Me.picBakuhatu1_9.Location = New System.Drawing.Point(261, 112)
        Me.picBakuhatu1_9.Name = "picBakuhatu1_9"
        Me.picBakuhatu1_9.Size = New System.Drawing.Size(51, 50)
        Me.picBakuhatu1_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_9.TabIndex = 21
        Me.picBakuhatu1_9.TabStop = False
        Me.picBakuhatu1_9.Visible = False
        '
        'picBakuhatu1_10
        '
        Me.picBakuhatu1_10.Location = New System.Drawing.Point(318, 112)
        Me.picBakuhatu1_10.Name = "picBakuhatu1_10"
        Me.picBakuhatu1_10.Size = New System.Drawing.Size(49, 50)
        Me.picBakuhatu1_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBakuhatu1_10.TabIndex = 22
        Me.picBakuhatu1_10.TabStop = False
        Me.picBakuhatu1_10.Visible = False
        '
        'picTeki1_2
        '
        Me.picTeki1_2.Location = New System.Drawing.Point(373, 112)
        Me.picTeki1_2.Name = "picTeki1_2"
        Me.picTeki1_2.Size = New System.Drawing.Size(23, 50)
        Me.picTeki1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_2.TabIndex = 23
        Me.picTeki1_2.TabStop = False
        Me.picTeki1_2.Visible = False
        '
        'picTeki1_3
        '
        Me.picTeki1_3.Location = New System.Drawing.Point(0, 168)
        Me.picTeki1_3.Name = "picTeki1_3"
        Me.picTeki1_3.Size = New System.Drawing.Size(51, 50)
        Me.picTeki1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_3.TabIndex = 24
        Me.picTeki1_3.TabStop = False
        Me.picTeki1_3.Visible = False
        '
        'picTeki1_4
        '
        Me.picTeki1_4.Location = New System.Drawing.Point(57, 168)
        Me.picTeki1_4.Name = "picTeki1_4"
        Me.picTeki1_4.Size = New System.Drawing.Size(43, 50)
        Me.picTeki1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_4.TabIndex = 25
        Me.picTeki1_4.TabStop = False
        Me.picTeki1_4.Visible = False
        '
        'picTeki1_5
        '
        Me.picTeki1_5.Location = New System.Drawing.Point(105, 168)
        Me.picTeki1_5.Name = "picTeki1_5"
        Me.picTeki1_5.Size = New System.Drawing.Size(48, 50)
        Me.picTeki1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_5.TabIndex = 26
        Me.picTeki1_5.TabStop = False
        Me.picTeki1_5.Visible = False
        '
        'picTzak_Op1_1
        '
        Me.picTzak_Op1_1.Location = New System.Drawing.Point(159, 168)
        Me.picTzak_Op1_1.Name = "picTzak_Op1_1"
        Me.picTzak_Op1_1.Size = New System.Drawing.Size(47, 50)
        Me.picTzak_Op1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTzak_Op1_1.TabIndex = 27
        Me.picTzak_Op1_1.TabStop = False
        Me.picTzak_Op1_1.Visible = False
        '
        'picTzak_Op1_2
        '
        Me.picTzak_Op1_2.Location = New System.Drawing.Point(211, 168)
        Me.picTzak_Op1_2.Name = "picTzak_Op1_2"
        Me.picTzak_Op1_2.Size = New System.Drawing.Size(44, 50)
        Me.picTzak_Op1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTzak_Op1_2.TabIndex = 28
        Me.picTzak_Op1_2.TabStop = False
        Me.picTzak_Op1_2.Visible = False
        '
        'picTzak_Op1_3
        '
        Me.picTzak_Op1_3.Location = New System.Drawing.Point(261, 168)
        Me.picTzak_Op1_3.Name = "picTzak_Op1_3"
        Me.picTzak_Op1_3.Size = New System.Drawing.Size(51, 50)
        Me.picTzak_Op1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTzak_Op1_3.TabIndex = 29
        Me.picTzak_Op1_3.TabStop = False
        Me.picTzak_Op1_3.Visible = False
        '
        'picTzak_Op1_4
        '
        Me.picTzak_Op1_4.Location = New System.Drawing.Point(318, 168)
        Me.picTzak_Op1_4.Name = "picTzak_Op1_4"
        Me.picTzak_Op1_4.Size = New System.Drawing.Size(49, 50)
        Me.picTzak_Op1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTzak_Op1_4.TabIndex = 30
        Me.picTzak_Op1_4.TabStop = False
        Me.picTzak_Op1_4.Visible = False
        '
        'picTzak_Zero1_1
        '
        Me.picTzak_Zero1_1.Location = New System.Drawing.Point(373, 168)
        Me.picTzak_Zero1_1.Name = "picTzak_Zero1_1"
        Me.picTzak_Zero1_1.Size = New System.Drawing.Size(23, 50)
        Me.picTzak_Zero1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTzak_Zero1_1.TabIndex = 31
        Me.picTzak_Zero1_1.TabStop = False
        Me.picTzak_Zero1_1.Visible = False
        '
        'picTzak_Zero1_2
        '
        Me.picTzak_Zero1_2.Location = New System.Drawing.Point(0, 224)
        Me.picTzak_Zero1_2.Name = "picTzak_Zero1_2"
        Me.picTzak_Zero1_2.Size = New System.Drawing.Size(51, 50)
        Me.picTzak_Zero1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTzak_Zero1_2.TabIndex = 32
        Me.picTzak_Zero1_2.TabStop = False
        Me.picTzak_Zero1_2.Visible = False
        '
        'picTzak_Zero1_3
        '
        Me.picTzak_Zero1_3.Location = New System.Drawing.Point(57, 224)
        Me.picTzak_Zero1_3.Name = "picTzak_Zero1_3"
        Me.picTzak_Zero1_3.Size = New System.Drawing.Size(43, 50)
        Me.picTzak_Zero1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTzak_Zero1_3.TabIndex = 33
        Me.picTzak_Zero1_3.TabStop = False
        Me.picTzak_Zero1_3.Visible = False
        '
        'picE_Val1_1
        '
        Me.picE_Val1_1.Location = New System.Drawing.Point(105, 224)
        Me.picE_Val1_1.Name = "picE_Val1_1"
        Me.picE_Val1_1.Size = New System.Drawing.Size(48, 50)
        Me.picE_Val1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picE_Val1_1.TabIndex = 34
        Me.picE_Val1_1.TabStop = False
        Me.picE_Val1_1.Visible = False
        '
        'picMyshot1ygy_k1_1
        '
        Me.picMyshot1ygy_k1_1.Location = New System.Drawing.Point(159, 224)
        Me.picMyshot1ygy_k1_1.Name = "picMyshot1ygy_k1_1"
        Me.picMyshot1ygy_k1_1.Size = New System.Drawing.Size(47, 50)
        Me.picMyshot1ygy_k1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygy_k1_1.TabIndex = 35
        Me.picMyshot1ygy_k1_1.TabStop = False
        Me.picMyshot1ygy_k1_1.Visible = False
        '
        'picBack1_3
        '
        Me.picBack1_3.Location = New System.Drawing.Point(211, 224)
        Me.picBack1_3.Name = "picBack1_3"
        Me.picBack1_3.Size = New System.Drawing.Size(44, 50)
        Me.picBack1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack1_3.TabIndex = 36
        Me.picBack1_3.TabStop = False
        Me.picBack1_3.Visible = False
        '
        'picBack1_4
        '
        Me.picBack1_4.Location = New System.Drawing.Point(261, 224)
        Me.picBack1_4.Name = "picBack1_4"
        Me.picBack1_4.Size = New System.Drawing.Size(51, 50)
        Me.picBack1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack1_4.TabIndex = 37
        Me.picBack1_4.TabStop = False
        Me.picBack1_4.Visible = False
        '
        'picB_Laser1_4
        '
        Me.picB_Laser1_4.Location = New System.Drawing.Point(318, 224)
        Me.picB_Laser1_4.Name = "picB_Laser1_4"
        Me.picB_Laser1_4.Size = New System.Drawing.Size(49, 50)
        Me.picB_Laser1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picB_Laser1_4.TabIndex = 38
        Me.picB_Laser1_4.TabStop = False
        Me.picB_Laser1_4.Visible = False
        '
        'picB_Laser1_5
        '
        Me.picB_Laser1_5.Location = New System.Drawing.Point(373, 224)
        Me.picB_Laser1_5.Name = "picB_Laser1_5"
        Me.picB_Laser1_5.Size = New System.Drawing.Size(23, 50)
        Me.picB_Laser1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picB_Laser1_5.TabIndex = 39
        Me.picB_Laser1_5.TabStop = False
        Me.picB_Laser1_5.Visible = False
        '
        'picB_Laser1_6
        '
        Me.picB_Laser1_6.Location = New System.Drawing.Point(0, 280)
        Me.picB_Laser1_6.Name = "picB_Laser1_6"
        Me.picB_Laser1_6.Size = New System.Drawing.Size(51, 50)
        Me.picB_Laser1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picB_Laser1_6.TabIndex = 40
        Me.picB_Laser1_6.TabStop = False
        Me.picB_Laser1_6.Visible = False
        '
        'picMyshot1ygb
        '
        Me.picMyshot1ygb.Location = New System.Drawing.Point(57, 280)
        Me.picMyshot1ygb.Name = "picMyshot1ygb"
        Me.picMyshot1ygb.Size = New System.Drawing.Size(43, 50)
        Me.picMyshot1ygb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygb.TabIndex = 41
        Me.picMyshot1ygb.TabStop = False
        Me.picMyshot1ygb.Visible = False
        '
        'picMyshot1ygy
        '
        Me.picMyshot1ygy.Location = New System.Drawing.Point(106, 280)
        Me.picMyshot1ygy.Name = "picMyshot1ygy"
        Me.picMyshot1ygy.Size = New System.Drawing.Size(47, 50)
        Me.picMyshot1ygy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygy.TabIndex = 42
        Me.picMyshot1ygy.TabStop = False
        Me.picMyshot1ygy.Visible = False
        '
        'picM_Val1_1
        '
        Me.picM_Val1_1.Location = New System.Drawing.Point(159, 280)
        Me.picM_Val1_1.Name = "picM_Val1_1"
        Me.picM_Val1_1.Size = New System.Drawing.Size(47, 50)
        Me.picM_Val1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picM_Val1_1.TabIndex = 43
        Me.picM_Val1_1.TabStop = False
        Me.picM_Val1_1.Visible = False
        '
        'picMyshot1ygr_k1_1
        '
        Me.picMyshot1ygr_k1_1.Location = New System.Drawing.Point(212, 280)
        Me.picMyshot1ygr_k1_1.Name = "picMyshot1ygr_k1_1"
        Me.picMyshot1ygr_k1_1.Size = New System.Drawing.Size(43, 50)
        Me.picMyshot1ygr_k1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygr_k1_1.TabIndex = 44
        Me.picMyshot1ygr_k1_1.TabStop = False
        Me.picMyshot1ygr_k1_1.Visible = False
        '
        'picMyshot1ygb_k1_1
        '
        Me.picMyshot1ygb_k1_1.Location = New System.Drawing.Point(261, 280)
        Me.picMyshot1ygb_k1_1.Name = "picMyshot1ygb_k1_1"
        Me.picMyshot1ygb_k1_1.Size = New System.Drawing.Size(51, 50)
        Me.picMyshot1ygb_k1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygb_k1_1.TabIndex = 45
        Me.picMyshot1ygb_k1_1.TabStop = False
        Me.picMyshot1ygb_k1_1.Visible = False
        '
        'picM_Val1_2
        '
        Me.picM_Val1_2.Location = New System.Drawing.Point(318, 280)
        Me.picM_Val1_2.Name = "picM_Val1_2"
        Me.picM_Val1_2.Size = New System.Drawing.Size(49, 50)
        Me.picM_Val1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picM_Val1_2.TabIndex = 46
        Me.picM_Val1_2.TabStop = False
        Me.picM_Val1_2.Visible = False
        '
        'picMyshot1ygr_k1_2
        '
        Me.picMyshot1ygr_k1_2.Location = New System.Drawing.Point(373, 280)
        Me.picMyshot1ygr_k1_2.Name = "picMyshot1ygr_k1_2"
        Me.picMyshot1ygr_k1_2.Size = New System.Drawing.Size(23, 50)
        Me.picMyshot1ygr_k1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygr_k1_2.TabIndex = 47
        Me.picMyshot1ygr_k1_2.TabStop = False
        Me.picMyshot1ygr_k1_2.Visible = False
        '
        'picTitle02
        '
        Me.picTitle02.Location = New System.Drawing.Point(0, 336)
        Me.picTitle02.Name = "picTitle02"
        Me.picTitle02.Size = New System.Drawing.Size(51, 50)
        Me.picTitle02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTitle02.TabIndex = 48
        Me.picTitle02.TabStop = False
        Me.picTitle02.Visible = False
        '
        'picTitle03
        '
        Me.picTitle03.Location = New System.Drawing.Point(57, 336)
        Me.picTitle03.Name = "picTitle03"
        Me.picTitle03.Size = New System.Drawing.Size(43, 50)
        Me.picTitle03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTitle03.TabIndex = 49
        Me.picTitle03.TabStop = False
        Me.picTitle03.Visible = False
        '
        'picTitle04
        '
        Me.picTitle04.Location = New System.Drawing.Point(106, 336)
        Me.picTitle04.Name = "picTitle04"
        Me.picTitle04.Size = New System.Drawing.Size(47, 50)
        Me.picTitle04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTitle04.TabIndex = 50
        Me.picTitle04.TabStop = False
        Me.picTitle04.Visible = False
        '
        'picTitle05
        '
        Me.picTitle05.Location = New System.Drawing.Point(159, 336)
        Me.picTitle05.Name = "picTitle05"
        Me.picTitle05.Size = New System.Drawing.Size(47, 50)
        Me.picTitle05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTitle05.TabIndex = 51
        Me.picTitle05.TabStop = False
        Me.picTitle05.Visible = False
        '
        'picTitle06
        '
        Me.picTitle06.Location = New System.Drawing.Point(211, 336)
        Me.picTitle06.Name = "picTitle06"
        Me.picTitle06.Size = New System.Drawing.Size(44, 50)
        Me.picTitle06.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTitle06.TabIndex = 52
        Me.picTitle06.TabStop = False
        Me.picTitle06.Visible = False
        '
        'picTitle07
        '
        Me.picTitle07.Location = New System.Drawing.Point(261, 336)
        Me.picTitle07.Name = "picTitle07"
        Me.picTitle07.Size = New System.Drawing.Size(51, 50)
        Me.picTitle07.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTitle07.TabIndex = 53
        Me.picTitle07.TabStop = False
        Me.picTitle07.Visible = False
        '
        'picZayBon3
        '
        Me.picZayBon3.Location = New System.Drawing.Point(318, 336)
        Me.picZayBon3.Name = "picZayBon3"
        Me.picZayBon3.Size = New System.Drawing.Size(49, 50)
        Me.picZayBon3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZayBon3.TabIndex = 54
        Me.picZayBon3.TabStop = False
        Me.picZayBon3.Visible = False
        '
        'picZak52_M1_1_0
        '
        Me.picZak52_M1_1_0.Location = New System.Drawing.Point(373, 336)
        Me.picZak52_M1_1_0.Name = "picZak52_M1_1_0"
        Me.picZak52_M1_1_0.Size = New System.Drawing.Size(23, 50)
        Me.picZak52_M1_1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZak52_M1_1_0.TabIndex = 55
        Me.picZak52_M1_1_0.TabStop = False
        Me.picZak52_M1_1_0.Visible = False
        '
        'picJiki1_1Shot1_2
        '
        Me.picJiki1_1Shot1_2.Location = New System.Drawing.Point(0, 392)
        Me.picJiki1_1Shot1_2.Name = "picJiki1_1Shot1_2"
        Me.picJiki1_1Shot1_2.Size = New System.Drawing.Size(51, 50)
        Me.picJiki1_1Shot1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_2.TabIndex = 56
        Me.picJiki1_1Shot1_2.TabStop = False
        Me.picJiki1_1Shot1_2.Visible = False
        '
        'picJiki1_1Shot1_3
        '
        Me.picJiki1_1Shot1_3.Location = New System.Drawing.Point(57, 392)
        Me.picJiki1_1Shot1_3.Name = "picJiki1_1Shot1_3"
        Me.picJiki1_1Shot1_3.Size = New System.Drawing.Size(43, 50)
        Me.picJiki1_1Shot1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_3.TabIndex = 57
        Me.picJiki1_1Shot1_3.TabStop = False
        Me.picJiki1_1Shot1_3.Visible = False
        '
        'picJiki1_1Shot1_4
        '
        Me.picJiki1_1Shot1_4.Location = New System.Drawing.Point(106, 392)
        Me.picJiki1_1Shot1_4.Name = "picJiki1_1Shot1_4"
        Me.picJiki1_1Shot1_4.Size = New System.Drawing.Size(47, 50)
        Me.picJiki1_1Shot1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_4.TabIndex = 58
        Me.picJiki1_1Shot1_4.TabStop = False
        Me.picJiki1_1Shot1_4.Visible = False
        '
        'picJiki1_1Shot1_5
        '
        Me.picJiki1_1Shot1_5.Location = New System.Drawing.Point(159, 392)
        Me.picJiki1_1Shot1_5.Name = "picJiki1_1Shot1_5"
        Me.picJiki1_1Shot1_5.Size = New System.Drawing.Size(47, 50)
        Me.picJiki1_1Shot1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_5.TabIndex = 59
        Me.picJiki1_1Shot1_5.TabStop = False
        Me.picJiki1_1Shot1_5.Visible = False
        '
        'picJiki1_1Shot1_6
        '
        Me.picJiki1_1Shot1_6.Location = New System.Drawing.Point(212, 392)
        Me.picJiki1_1Shot1_6.Name = "picJiki1_1Shot1_6"
        Me.picJiki1_1Shot1_6.Size = New System.Drawing.Size(43, 50)
        Me.picJiki1_1Shot1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_6.TabIndex = 60
        Me.picJiki1_1Shot1_6.TabStop = False
        Me.picJiki1_1Shot1_6.Visible = False
        '
        'picWarning1_1
        '
        Me.picWarning1_1.Location = New System.Drawing.Point(261, 392)
        Me.picWarning1_1.Name = "picWarning1_1"
        Me.picWarning1_1.Size = New System.Drawing.Size(51, 50)
        Me.picWarning1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picWarning1_1.TabIndex = 61
        Me.picWarning1_1.TabStop = False
        Me.picWarning1_1.Visible = False
        '
        'picClear1_1
        '
        Me.picClear1_1.Location = New System.Drawing.Point(318, 392)
        Me.picClear1_1.Name = "picClear1_1"
        Me.picClear1_1.Size = New System.Drawing.Size(49, 50)
        Me.picClear1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picClear1_1.TabIndex = 62
        Me.picClear1_1.TabStop = False
        Me.picClear1_1.Visible = False
        '
        'picStart1_1
        '
        Me.picStart1_1.Location = New System.Drawing.Point(373, 392)
        Me.picStart1_1.Name = "picStart1_1"
        Me.picStart1_1.Size = New System.Drawing.Size(23, 50)
        Me.picStart1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picStart1_1.TabIndex = 63
        Me.picStart1_1.TabStop = False
        Me.picStart1_1.Visible = False
        '
        'picL_Val1_8_b_1_1_0
        '
        Me.picL_Val1_8_b_1_1_0.Location = New System.Drawing.Point(402, 0)
        Me.picL_Val1_8_b_1_1_0.Name = "picL_Val1_8_b_1_1_0"
        Me.picL_Val1_8_b_1_1_0.Size = New System.Drawing.Size(45, 50)
        Me.picL_Val1_8_b_1_1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picL_Val1_8_b_1_1_0.TabIndex = 64
        Me.picL_Val1_8_b_1_1_0.TabStop = False
        Me.picL_Val1_8_b_1_1_0.Visible = False
        '
        'picL_Val1_8_b_1_1_1
        '
        Me.picL_Val1_8_b_1_1_1.Location = New System.Drawing.Point(453, 0)
        Me.picL_Val1_8_b_1_1_1.Name = "picL_Val1_8_b_1_1_1"
        Me.picL_Val1_8_b_1_1_1.Size = New System.Drawing.Size(49, 50)
        Me.picL_Val1_8_b_1_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picL_Val1_8_b_1_1_1.TabIndex = 65
        Me.picL_Val1_8_b_1_1_1.TabStop = False
        Me.picL_Val1_8_b_1_1_1.Visible = False
        '
        'picL_Val1_8_b_1_1_2
        '
        Me.picL_Val1_8_b_1_1_2.Location = New System.Drawing.Point(508, 0)
        Me.picL_Val1_8_b_1_1_2.Name = "picL_Val1_8_b_1_1_2"
        Me.picL_Val1_8_b_1_1_2.Size = New System.Drawing.Size(46, 50)
        Me.picL_Val1_8_b_1_1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picL_Val1_8_b_1_1_2.TabIndex = 66
        Me.picL_Val1_8_b_1_1_2.TabStop = False
        Me.picL_Val1_8_b_1_1_2.Visible = False
        '
        'picL_Val1_8_b_1_1_3
        '
        Me.picL_Val1_8_b_1_1_3.Location = New System.Drawing.Point(560, 0)
        Me.picL_Val1_8_b_1_1_3.Name = "picL_Val1_8_b_1_1_3"
        Me.picL_Val1_8_b_1_1_3.Size = New System.Drawing.Size(48, 50)
        Me.picL_Val1_8_b_1_1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picL_Val1_8_b_1_1_3.TabIndex = 67
        Me.picL_Val1_8_b_1_1_3.TabStop = False
        Me.picL_Val1_8_b_1_1_3.Visible = False
        '
        'picL_Val1_8_b_1_1_4
        '
        Me.picL_Val1_8_b_1_1_4.Location = New System.Drawing.Point(614, 0)
        Me.picL_Val1_8_b_1_1_4.Name = "picL_Val1_8_b_1_1_4"
        Me.picL_Val1_8_b_1_1_4.Size = New System.Drawing.Size(44, 50)
        Me.picL_Val1_8_b_1_1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picL_Val1_8_b_1_1_4.TabIndex = 68
        Me.picL_Val1_8_b_1_1_4.TabStop = False
        Me.picL_Val1_8_b_1_1_4.Visible = False
        '
        'picL_Val1_8_b_1_1_5
        '
        Me.picL_Val1_8_b_1_1_5.Location = New System.Drawing.Point(664, 0)
        Me.picL_Val1_8_b_1_1_5.Name = "picL_Val1_8_b_1_1_5"
        Me.picL_Val1_8_b_1_1_5.Size = New System.Drawing.Size(50, 50)
        Me.picL_Val1_8_b_1_1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picL_Val1_8_b_1_1_5.TabIndex = 69
        Me.picL_Val1_8_b_1_1_5.TabStop = False
        Me.picL_Val1_8_b_1_1_5.Visible = False
        '
        'picL_Val1_8_b_1_1_6
        '
        Me.picL_Val1_8_b_1_1_6.Location = New System.Drawing.Point(720, 0)
        Me.picL_Val1_8_b_1_1_6.Name = "picL_Val1_8_b_1_1_6"
        Me.picL_Val1_8_b_1_1_6.Size = New System.Drawing.Size(48, 50)
        Me.picL_Val1_8_b_1_1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picL_Val1_8_b_1_1_6.TabIndex = 70
        Me.picL_Val1_8_b_1_1_6.TabStop = False
        Me.picL_Val1_8_b_1_1_6.Visible = False
        '
        'picL_Val1_8_b_1_1_7
        '
        Me.picL_Val1_8_b_1_1_7.Location = New System.Drawing.Point(826, 0)
        Me.picL_Val1_8_b_1_1_7.Name = "picL_Val1_8_b_1_1_7"
        Me.picL_Val1_8_b_1_1_7.Size = New System.Drawing.Size(46, 50)
        Me.picL_Val1_8_b_1_1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picL_Val1_8_b_1_1_7.TabIndex = 71
        Me.picL_Val1_8_b_1_1_7.TabStop = False
        Me.picL_Val1_8_b_1_1_7.Visible = False
        '
        'picL_Val1_8_b_1_1_8
        '
        Me.picL_Val1_8_b_1_1_8.Location = New System.Drawing.Point(774, 0)
        Me.picL_Val1_8_b_1_1_8.Name = "picL_Val1_8_b_1_1_8"
        Me.picL_Val1_8_b_1_1_8.Size = New System.Drawing.Size(46, 50)
        Me.picL_Val1_8_b_1_1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picL_Val1_8_b_1_1_8.TabIndex = 72
        Me.picL_Val1_8_b_1_1_8.TabStop = False
        Me.picL_Val1_8_b_1_1_8.Visible = False
        '
        'picV36_B_1_1
        '
        Me.picV36_B_1_1.Location = New System.Drawing.Point(402, 56)
        Me.picV36_B_1_1.Name = "picV36_B_1_1"
        Me.picV36_B_1_1.Size = New System.Drawing.Size(45, 50)
        Me.picV36_B_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picV36_B_1_1.TabIndex = 73
        Me.picV36_B_1_1.TabStop = False
        Me.picV36_B_1_1.Visible = False
        '
        'picV36_B_1_2
        '
        Me.picV36_B_1_2.Location = New System.Drawing.Point(454, 56)
        Me.picV36_B_1_2.Name = "picV36_B_1_2"
        Me.picV36_B_1_2.Size = New System.Drawing.Size(48, 50)
        Me.picV36_B_1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picV36_B_1_2.TabIndex = 74
        Me.picV36_B_1_2.TabStop = False
        Me.picV36_B_1_2.Visible = False
        '
        'picJiki1_1_Bk1_1
        '
        Me.picJiki1_1_Bk1_1.Location = New System.Drawing.Point(508, 56)
        Me.picJiki1_1_Bk1_1.Name = "picJiki1_1_Bk1_1"
        Me.picJiki1_1_Bk1_1.Size = New System.Drawing.Size(46, 50)
        Me.picJiki1_1_Bk1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1_Bk1_1.TabIndex = 75
        Me.picJiki1_1_Bk1_1.TabStop = False
        Me.picJiki1_1_Bk1_1.Visible = False
        '
        'picBack1_2_Ptn1_1
        '
        Me.picBack1_2_Ptn1_1.Location = New System.Drawing.Point(558, 56)
        Me.picBack1_2_Ptn1_1.Name = "picBack1_2_Ptn1_1"
        Me.picBack1_2_Ptn1_1.Size = New System.Drawing.Size(50, 50)
        Me.picBack1_2_Ptn1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack1_2_Ptn1_1.TabIndex = 76
        Me.picBack1_2_Ptn1_1.TabStop = False
        Me.picBack1_2_Ptn1_1.Visible = False
        '
        'picBack1_2_Ptn1_2
        '
        Me.picBack1_2_Ptn1_2.Location = New System.Drawing.Point(614, 56)
        Me.picBack1_2_Ptn1_2.Name = "picBack1_2_Ptn1_2"
        Me.picBack1_2_Ptn1_2.Size = New System.Drawing.Size(44, 50)
        Me.picBack1_2_Ptn1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack1_2_Ptn1_2.TabIndex = 77
        Me.picBack1_2_Ptn1_2.TabStop = False
        Me.picBack1_2_Ptn1_2.Visible = False
        '
        'picBack1_2_Ptn2_1
        '
        Me.picBack1_2_Ptn2_1.Location = New System.Drawing.Point(664, 56)
        Me.picBack1_2_Ptn2_1.Name = "picBack1_2_Ptn2_1"
        Me.picBack1_2_Ptn2_1.Size = New System.Drawing.Size(50, 50)
        Me.picBack1_2_Ptn2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack1_2_Ptn2_1.TabIndex = 78
        Me.picBack1_2_Ptn2_1.TabStop = False
        Me.picBack1_2_Ptn2_1.Visible = False
        '
        'picBack1_2_Ptn2_2
        '
        Me.picBack1_2_Ptn2_2.Location = New System.Drawing.Point(720, 56)
        Me.picBack1_2_Ptn2_2.Name = "picBack1_2_Ptn2_2"
        Me.picBack1_2_Ptn2_2.Size = New System.Drawing.Size(48, 50)
        Me.picBack1_2_Ptn2_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack1_2_Ptn2_2.TabIndex = 79
        Me.picBack1_2_Ptn2_2.TabStop = False
        Me.picBack1_2_Ptn2_2.Visible = False
        '
        'picBack1_0_Ob1_1
        '
        Me.picBack1_0_Ob1_1.Location = New System.Drawing.Point(774, 56)
        Me.picBack1_0_Ob1_1.Name = "picBack1_0_Ob1_1"
        Me.picBack1_0_Ob1_1.Size = New System.Drawing.Size(46, 50)
        Me.picBack1_0_Ob1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack1_0_Ob1_1.TabIndex = 80
        Me.picBack1_0_Ob1_1.TabStop = False
        Me.picBack1_0_Ob1_1.Visible = False
        '
        'picBack1_1_Ob1_1
        '
        Me.picBack1_1_Ob1_1.Location = New System.Drawing.Point(826, 56)
        Me.picBack1_1_Ob1_1.Name = "picBack1_1_Ob1_1"
        Me.picBack1_1_Ob1_1.Size = New System.Drawing.Size(46, 50)
        Me.picBack1_1_Ob1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack1_1_Ob1_1.TabIndex = 81
        Me.picBack1_1_Ob1_1.TabStop = False
        Me.picBack1_1_Ob1_1.Visible = False
        '
        'picCoin1_1
        '
        Me.picCoin1_1.Location = New System.Drawing.Point(402, 112)
        Me.picCoin1_1.Name = "picCoin1_1"
        Me.picCoin1_1.Size = New System.Drawing.Size(45, 50)
        Me.picCoin1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCoin1_1.TabIndex = 82
        Me.picCoin1_1.TabStop = False
        Me.picCoin1_1.Visible = False
        '
        'picItem1_1
        '
        Me.picItem1_1.Location = New System.Drawing.Point(454, 112)
        Me.picItem1_1.Name = "picItem1_1"
        Me.picItem1_1.Size = New System.Drawing.Size(48, 50)
        Me.picItem1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picItem1_1.TabIndex = 83
        Me.picItem1_1.TabStop = False
        Me.picItem1_1.Visible = False
        '
        'picItem1_2
        '
        Me.picItem1_2.Location = New System.Drawing.Point(508, 112)
        Me.picItem1_2.Name = "picItem1_2"
        Me.picItem1_2.Size = New System.Drawing.Size(46, 50)
        Me.picItem1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picItem1_2.TabIndex = 84
        Me.picItem1_2.TabStop = False
        Me.picItem1_2.Visible = False
        '
        'picZayBonG1
        '
        Me.picZayBonG1.Location = New System.Drawing.Point(558, 112)
        Me.picZayBonG1.Name = "picZayBonG1"
        Me.picZayBonG1.Size = New System.Drawing.Size(50, 50)
        Me.picZayBonG1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZayBonG1.TabIndex = 85
        Me.picZayBonG1.TabStop = False
        Me.picZayBonG1.Visible = False
        '
        'picMyshot1ygg
        '
        Me.picMyshot1ygg.Location = New System.Drawing.Point(614, 112)
        Me.picMyshot1ygg.Name = "picMyshot1ygg"
        Me.picMyshot1ygg.Size = New System.Drawing.Size(44, 50)
        Me.picMyshot1ygg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygg.TabIndex = 86
        Me.picMyshot1ygg.TabStop = False
        Me.picMyshot1ygg.Visible = False
        '
        'picJ_Laser1_4
        '
        Me.picJ_Laser1_4.Location = New System.Drawing.Point(664, 112)
        Me.picJ_Laser1_4.Name = "picJ_Laser1_4"
        Me.picJ_Laser1_4.Size = New System.Drawing.Size(50, 50)
        Me.picJ_Laser1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJ_Laser1_4.TabIndex = 87
        Me.picJ_Laser1_4.TabStop = False
        Me.picJ_Laser1_4.Visible = False
        '
        'picMyshot1yg_k1_1
        '
        Me.picMyshot1yg_k1_1.Location = New System.Drawing.Point(720, 112)
        Me.picMyshot1yg_k1_1.Name = "picMyshot1yg_k1_1"
        Me.picMyshot1yg_k1_1.Size = New System.Drawing.Size(48, 50)
        Me.picMyshot1yg_k1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1yg_k1_1.TabIndex = 88
        Me.picMyshot1yg_k1_1.TabStop = False
        Me.picMyshot1yg_k1_1.Visible = False
        '
        'picMyshot1yg_k1_2
        '
        Me.picMyshot1yg_k1_2.Location = New System.Drawing.Point(774, 112)
        Me.picMyshot1yg_k1_2.Name = "picMyshot1yg_k1_2"
        Me.picMyshot1yg_k1_2.Size = New System.Drawing.Size(46, 50)
        Me.picMyshot1yg_k1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1yg_k1_2.TabIndex = 89
        Me.picMyshot1yg_k1_2.TabStop = False
        Me.picMyshot1yg_k1_2.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(880, 465)
        Me.Controls.Add(Me.picMyshot1yg_k1_2)
        Me.Controls.Add(Me.picMyshot1yg_k1_1)
        Me.Controls.Add(Me.picJ_Laser1_4)
        Me.Controls.Add(Me.picMyshot1ygg)
        Me.Controls.Add(Me.picZayBonG1)
        Me.Controls.Add(Me.picItem1_2)
        Me.Controls.Add(Me.picItem1_1)
        Me.Controls.Add(Me.picCoin1_1)
        Me.Controls.Add(Me.picBack1_1_Ob1_1)
        Me.Controls.Add(Me.picBack1_0_Ob1_1)
        Me.Controls.Add(Me.picBack1_2_Ptn2_2)
        Me.Controls.Add(Me.picBack1_2_Ptn2_1)
        Me.Controls.Add(Me.picBack1_2_Ptn1_2)
        Me.Controls.Add(Me.picBack1_2_Ptn1_1)
        Me.Controls.Add(Me.picJiki1_1_Bk1_1)
        Me.Controls.Add(Me.picV36_B_1_2)
        Me.Controls.Add(Me.picV36_B_1_1)
        Me.Controls.Add(Me.picL_Val1_8_b_1_1_8)
        Me.Controls.Add(Me.picL_Val1_8_b_1_1_7)
        Me.Controls.Add(Me.picL_Val1_8_b_1_1_6)
        Me.Controls.Add(Me.picL_Val1_8_b_1_1_5)
        Me.Controls.Add(Me.picL_Val1_8_b_1_1_4)
        Me.Controls.Add(Me.picL_Val1_8_b_1_1_3)
        Me.Controls.Add(Me.picL_Val1_8_b_1_1_2)
        Me.Controls.Add(Me.picL_Val1_8_b_1_1_1)
        Me.Controls.Add(Me.picL_Val1_8_b_1_1_0)
        Me.Controls.Add(Me.picStart1_1)
        Me.Controls.Add(Me.picClear1_1)
        Me.Controls.Add(Me.picWarning1_1)
        Me.Controls.Add(Me.picJiki1_1Shot1_6)
        Me.Controls.Add(Me.picJiki1_1Shot1_5)
        Me.Controls.Add(Me.picJiki1_1Shot1_4)
        Me.Controls.Add(Me.picJiki1_1Shot1_3)
        Me.Controls.Add(Me.picJiki1_1Shot1_2)
        Me.Controls.Add(Me.picZak52_M1_1_0)
        Me.Controls.Add(Me.picZayBon3)
        Me.Controls.Add(Me.picTitle07)
        Me.Controls.Add(Me.picTitle06)
        Me.Controls.Add(Me.picTitle05)
        Me.Controls.Add(Me.picTitle04)
        Me.Controls.Add(Me.picTitle03)
        Me.Controls.Add(Me.picTitle02)
        Me.Controls.Add(Me.picMyshot1ygr_k1_2)
        Me.Controls.Add(Me.picM_Val1_2)
        Me.Controls.Add(Me.picMyshot1ygb_k1_1)
        Me.Controls.Add(Me.picMyshot1ygr_k1_1)
        Me.Controls.Add(Me.picM_Val1_1)
        Me.Controls.Add(Me.picMyshot1ygy)
        Me.Controls.Add(Me.picMyshot1ygb)
        Me.Controls.Add(Me.picB_Laser1_6)
        Me.Controls.Add(Me.picB_Laser1_5)
        Me.Controls.Add(Me.picB_Laser1_4)
        Me.Controls.Add(Me.picBack1_4)
        Me.Controls.Add(Me.picBack1_3)
        Me.Controls.Add(Me.picMyshot1ygy_k1_1)
        Me.Controls.Add(Me.picE_Val1_1)
        Me.Controls.Add(Me.picTzak_Zero1_3)
        Me.Controls.Add(Me.picTzak_Zero1_2)
        Me.Controls.Add(Me.picTzak_Zero1_1)
        Me.Controls.Add(Me.picTzak_Op1_4)
        Me.Controls.Add(Me.picTzak_Op1_3)
        Me.Controls.Add(Me.picTzak_Op1_2)
        Me.Controls.Add(Me.picTzak_Op1_1)
        Me.Controls.Add(Me.picTeki1_5)
        Me.Controls.Add(Me.picTeki1_4)
        Me.Controls.Add(Me.picTeki1_3)
        Me.Controls.Add(Me.picTeki1_2)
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
        Me.Controls.Add(Me.picTeki1_1)
        Me.Controls.Add(Me.picMyshot1yg)
        Me.Controls.Add(Me.picJiki1_1Shot1_1)
        Me.Controls.Add(Me.picJiki1_2_Op1_1)
        Me.Controls.Add(Me.picJiki1_1_Op1_1)
        Me.Controls.Add(Me.picJiki1_2)
        Me.Controls.Add(Me.picJiki1_1)
        Me.Controls.Add(Me.picBack1_2)
        Me.Controls.Add(Me.picBack1_1)
        Me.Controls.Add(Me.picBack1_0)
        Me.Controls.Add(Me.picTitle01)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.picOnScreen1)
        Me.KeyPreview = True
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SF SHOOTING GAME VB2008 FENNEFEN GAME WORLD"
        CType(Me.picOnScreen1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTitle01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1_Op1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_2_Op1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1yg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_1, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.picTeki1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTzak_Op1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTzak_Op1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTzak_Op1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTzak_Op1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTzak_Zero1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTzak_Zero1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTzak_Zero1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picE_Val1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1ygy_k1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picB_Laser1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picB_Laser1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picB_Laser1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1ygb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1ygy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picM_Val1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1ygr_k1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1ygb_k1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picM_Val1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1ygr_k1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTitle02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTitle03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTitle04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTitle05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTitle06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTitle07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZayBon3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZak52_M1_1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picWarning1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClear1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStart1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picL_Val1_8_b_1_1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picL_Val1_8_b_1_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picL_Val1_8_b_1_1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picL_Val1_8_b_1_1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picL_Val1_8_b_1_1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picL_Val1_8_b_1_1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picL_Val1_8_b_1_1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picL_Val1_8_b_1_1_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picL_Val1_8_b_1_1_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picV36_B_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picV36_B_1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1_Bk1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack1_2_Ptn1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack1_2_Ptn1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack1_2_Ptn2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack1_2_Ptn2_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack1_0_Ob1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack1_1_Ob1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCoin1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picItem1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picItem1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZayBonG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1ygg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJ_Laser1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1yg_k1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1yg_k1_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
