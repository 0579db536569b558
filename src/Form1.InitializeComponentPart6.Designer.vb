Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'メモ:　以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使用して変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.PicSt2_Fbs0_5_Val03.Location = New System.Drawing.Point(45, 128)
        Me.PicSt2_Fbs0_5_Val03.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Fbs0_5_Val03.Name = "PicSt2_Fbs0_5_Val03"
        Me.PicSt2_Fbs0_5_Val03.Size = New System.Drawing.Size(16, 12)
        Me.PicSt2_Fbs0_5_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_5_Val03.TabIndex = 325
        Me.PicSt2_Fbs0_5_Val03.TabStop = False
        Me.PicSt2_Fbs0_5_Val03.Visible = False
        '
        'PicSt2_Fbs0_6_Val03
        '
        Me.PicSt2_Fbs0_6_Val03.Location = New System.Drawing.Point(68, 128)
        Me.PicSt2_Fbs0_6_Val03.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Fbs0_6_Val03.Name = "PicSt2_Fbs0_6_Val03"
        Me.PicSt2_Fbs0_6_Val03.Size = New System.Drawing.Size(16, 12)
        Me.PicSt2_Fbs0_6_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_6_Val03.TabIndex = 326
        Me.PicSt2_Fbs0_6_Val03.TabStop = False
        Me.PicSt2_Fbs0_6_Val03.Visible = False
        '
        'PicGameSelect0_0
        '
        Me.PicGameSelect0_0.Location = New System.Drawing.Point(91, 128)
        Me.PicGameSelect0_0.Margin = New System.Windows.Forms.Padding(4)
        Me.PicGameSelect0_0.Name = "PicGameSelect0_0"
        Me.PicGameSelect0_0.Size = New System.Drawing.Size(16, 12)
        Me.PicGameSelect0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicGameSelect0_0.TabIndex = 327
        Me.PicGameSelect0_0.TabStop = False
        Me.PicGameSelect0_0.Visible = False
        '
        'PicGameSelect0_1
        '
        Me.PicGameSelect0_1.Location = New System.Drawing.Point(111, 128)
        Me.PicGameSelect0_1.Margin = New System.Windows.Forms.Padding(4)
        Me.PicGameSelect0_1.Name = "PicGameSelect0_1"
        Me.PicGameSelect0_1.Size = New System.Drawing.Size(15, 12)
        Me.PicGameSelect0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicGameSelect0_1.TabIndex = 328
        Me.PicGameSelect0_1.TabStop = False
        Me.PicGameSelect0_1.Visible = False
        '
        'PicGameSelect0_2
        '
        Me.PicGameSelect0_2.Location = New System.Drawing.Point(133, 128)
        Me.PicGameSelect0_2.Margin = New System.Windows.Forms.Padding(4)
        Me.PicGameSelect0_2.Name = "PicGameSelect0_2"
        Me.PicGameSelect0_2.Size = New System.Drawing.Size(13, 12)
        Me.PicGameSelect0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicGameSelect0_2.TabIndex = 329
        Me.PicGameSelect0_2.TabStop = False
        Me.PicGameSelect0_2.Visible = False
        '
        'PicSt3_Huch_0_0
        '
        Me.PicSt3_Huch_0_0.Location = New System.Drawing.Point(152, 128)
        Me.PicSt3_Huch_0_0.Name = "PicSt3_Huch_0_0"
        Me.PicSt3_Huch_0_0.Size = New System.Drawing.Size(12, 12)
        Me.PicSt3_Huch_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Huch_0_0.TabIndex = 330
        Me.PicSt3_Huch_0_0.TabStop = False
        Me.PicSt3_Huch_0_0.Visible = False
        '
        'PicSt3_Huch_0_1
        '
        Me.PicSt3_Huch_0_1.Location = New System.Drawing.Point(171, 128)
        Me.PicSt3_Huch_0_1.Name = "PicSt3_Huch_0_1"
        Me.PicSt3_Huch_0_1.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Huch_0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Huch_0_1.TabIndex = 331
        Me.PicSt3_Huch_0_1.TabStop = False
        Me.PicSt3_Huch_0_1.Visible = False
        '
        'PicSt3_Huch_0_2
        '
        Me.PicSt3_Huch_0_2.Location = New System.Drawing.Point(189, 128)
        Me.PicSt3_Huch_0_2.Name = "PicSt3_Huch_0_2"
        Me.PicSt3_Huch_0_2.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Huch_0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Huch_0_2.TabIndex = 332
        Me.PicSt3_Huch_0_2.TabStop = False
        Me.PicSt3_Huch_0_2.Visible = False
        '
        'PicSt3_Huch_0_3
        '
        Me.PicSt3_Huch_0_3.Location = New System.Drawing.Point(208, 128)
        Me.PicSt3_Huch_0_3.Name = "PicSt3_Huch_0_3"
        Me.PicSt3_Huch_0_3.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Huch_0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Huch_0_3.TabIndex = 333
        Me.PicSt3_Huch_0_3.TabStop = False
        Me.PicSt3_Huch_0_3.Visible = False
        '
        'PicSt3_Huch_0_4
        '
        Me.PicSt3_Huch_0_4.Location = New System.Drawing.Point(227, 128)
        Me.PicSt3_Huch_0_4.Name = "PicSt3_Huch_0_4"
        Me.PicSt3_Huch_0_4.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Huch_0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Huch_0_4.TabIndex = 334
        Me.PicSt3_Huch_0_4.TabStop = False
        Me.PicSt3_Huch_0_4.Visible = False
        '
        'PicSt3_Huch_0_4_Val00
        '
        Me.PicSt3_Huch_0_4_Val00.Location = New System.Drawing.Point(245, 128)
        Me.PicSt3_Huch_0_4_Val00.Name = "PicSt3_Huch_0_4_Val00"
        Me.PicSt3_Huch_0_4_Val00.Size = New System.Drawing.Size(12, 12)
        Me.PicSt3_Huch_0_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Huch_0_4_Val00.TabIndex = 335
        Me.PicSt3_Huch_0_4_Val00.TabStop = False
        Me.PicSt3_Huch_0_4_Val00.Visible = False
        '
        'PicSt3_Hou0_1
        '
        Me.PicSt3_Hou0_1.Location = New System.Drawing.Point(264, 128)
        Me.PicSt3_Hou0_1.Name = "PicSt3_Hou0_1"
        Me.PicSt3_Hou0_1.Size = New System.Drawing.Size(12, 12)
        Me.PicSt3_Hou0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Hou0_1.TabIndex = 336
        Me.PicSt3_Hou0_1.TabStop = False
        Me.PicSt3_Hou0_1.Visible = False
        '
        'PicSt3_Hou0_2
        '
        Me.PicSt3_Hou0_2.Location = New System.Drawing.Point(283, 128)
        Me.PicSt3_Hou0_2.Name = "PicSt3_Hou0_2"
        Me.PicSt3_Hou0_2.Size = New System.Drawing.Size(12, 12)
        Me.PicSt3_Hou0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Hou0_2.TabIndex = 337
        Me.PicSt3_Hou0_2.TabStop = False
        Me.PicSt3_Hou0_2.Visible = False
        '
        'PicSt3_Hou0_3
        '
        Me.PicSt3_Hou0_3.Location = New System.Drawing.Point(300, 128)
        Me.PicSt3_Hou0_3.Name = "PicSt3_Hou0_3"
        Me.PicSt3_Hou0_3.Size = New System.Drawing.Size(12, 12)
        Me.PicSt3_Hou0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Hou0_3.TabIndex = 338
        Me.PicSt3_Hou0_3.TabStop = False
        Me.PicSt3_Hou0_3.Visible = False
        '
        'PicSt3_Hou0_0_Bkf00
        '
        Me.PicSt3_Hou0_0_Bkf00.Location = New System.Drawing.Point(317, 128)
        Me.PicSt3_Hou0_0_Bkf00.Name = "PicSt3_Hou0_0_Bkf00"
        Me.PicSt3_Hou0_0_Bkf00.Size = New System.Drawing.Size(12, 12)
        Me.PicSt3_Hou0_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Hou0_0_Bkf00.TabIndex = 339
        Me.PicSt3_Hou0_0_Bkf00.TabStop = False
        Me.PicSt3_Hou0_0_Bkf00.Visible = False
        '
        'PicSt3_Hou0_1_Val00
        '
        Me.PicSt3_Hou0_1_Val00.Location = New System.Drawing.Point(336, 128)
        Me.PicSt3_Hou0_1_Val00.Name = "PicSt3_Hou0_1_Val00"
        Me.PicSt3_Hou0_1_Val00.Size = New System.Drawing.Size(12, 12)
        Me.PicSt3_Hou0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Hou0_1_Val00.TabIndex = 340
        Me.PicSt3_Hou0_1_Val00.TabStop = False
        Me.PicSt3_Hou0_1_Val00.Visible = False
        '
        'PicSt3_Hou0_0_Val00
        '
        Me.PicSt3_Hou0_0_Val00.Location = New System.Drawing.Point(355, 128)
        Me.PicSt3_Hou0_0_Val00.Name = "PicSt3_Hou0_0_Val00"
        Me.PicSt3_Hou0_0_Val00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Hou0_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Hou0_0_Val00.TabIndex = 341
        Me.PicSt3_Hou0_0_Val00.TabStop = False
        Me.PicSt3_Hou0_0_Val00.Visible = False
        '
        'PicSt3_Hou0_0_Val01
        '
        Me.PicSt3_Hou0_0_Val01.Location = New System.Drawing.Point(373, 128)
        Me.PicSt3_Hou0_0_Val01.Name = "PicSt3_Hou0_0_Val01"
        Me.PicSt3_Hou0_0_Val01.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Hou0_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Hou0_0_Val01.TabIndex = 342
        Me.PicSt3_Hou0_0_Val01.TabStop = False
        Me.PicSt3_Hou0_0_Val01.Visible = False
        '
        'PicSt3_Hou0_2_Val00
        '
        Me.PicSt3_Hou0_2_Val00.Location = New System.Drawing.Point(395, 128)
        Me.PicSt3_Hou0_2_Val00.Name = "PicSt3_Hou0_2_Val00"
        Me.PicSt3_Hou0_2_Val00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Hou0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Hou0_2_Val00.TabIndex = 343
        Me.PicSt3_Hou0_2_Val00.TabStop = False
        Me.PicSt3_Hou0_2_Val00.Visible = False
        '
        'PicSt3_Hou0_3_Bkf00
        '
        Me.PicSt3_Hou0_3_Bkf00.Location = New System.Drawing.Point(413, 128)
        Me.PicSt3_Hou0_3_Bkf00.Name = "PicSt3_Hou0_3_Bkf00"
        Me.PicSt3_Hou0_3_Bkf00.Size = New System.Drawing.Size(15, 12)
        Me.PicSt3_Hou0_3_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Hou0_3_Bkf00.TabIndex = 344
        Me.PicSt3_Hou0_3_Bkf00.TabStop = False
        Me.PicSt3_Hou0_3_Bkf00.Visible = False
        '
        'PicSt3_Hou2_1
        '
        Me.PicSt3_Hou2_1.Location = New System.Drawing.Point(435, 128)
        Me.PicSt3_Hou2_1.Name = "PicSt3_Hou2_1"
        Me.PicSt3_Hou2_1.Size = New System.Drawing.Size(15, 12)
        Me.PicSt3_Hou2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Hou2_1.TabIndex = 345
        Me.PicSt3_Hou2_1.TabStop = False
        Me.PicSt3_Hou2_1.Visible = False
        '
        'PicSt3_Hou2_2
        '
        Me.PicSt3_Hou2_2.Location = New System.Drawing.Point(455, 128)
        Me.PicSt3_Hou2_2.Name = "PicSt3_Hou2_2"
        Me.PicSt3_Hou2_2.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Hou2_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Hou2_2.TabIndex = 346
        Me.PicSt3_Hou2_2.TabStop = False
        Me.PicSt3_Hou2_2.Visible = False
        '
        'PicSt3_Hou2_3
        '
        Me.PicSt3_Hou2_3.Location = New System.Drawing.Point(475, 128)
        Me.PicSt3_Hou2_3.Name = "PicSt3_Hou2_3"
        Me.PicSt3_Hou2_3.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Hou2_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Hou2_3.TabIndex = 347
        Me.PicSt3_Hou2_3.TabStop = False
        Me.PicSt3_Hou2_3.Visible = False
        '
        'PicSt3_Hou2_4
        '
        Me.PicSt3_Hou2_4.Location = New System.Drawing.Point(495, 128)
        Me.PicSt3_Hou2_4.Name = "PicSt3_Hou2_4"
        Me.PicSt3_Hou2_4.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Hou2_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Hou2_4.TabIndex = 348
        Me.PicSt3_Hou2_4.TabStop = False
        Me.PicSt3_Hou2_4.Visible = False
        '
        'PicSt3_Hou2_4_Bkf00
        '
        Me.PicSt3_Hou2_4_Bkf00.Location = New System.Drawing.Point(515, 128)
        Me.PicSt3_Hou2_4_Bkf00.Name = "PicSt3_Hou2_4_Bkf00"
        Me.PicSt3_Hou2_4_Bkf00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Hou2_4_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Hou2_4_Bkf00.TabIndex = 349
        Me.PicSt3_Hou2_4_Bkf00.TabStop = False
        Me.PicSt3_Hou2_4_Bkf00.Visible = False
        '
        'PicSt3_Hou2_1_Val00
        '
        Me.PicSt3_Hou2_1_Val00.Location = New System.Drawing.Point(535, 128)
        Me.PicSt3_Hou2_1_Val00.Name = "PicSt3_Hou2_1_Val00"
        Me.PicSt3_Hou2_1_Val00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Hou2_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Hou2_1_Val00.TabIndex = 350
        Me.PicSt3_Hou2_1_Val00.TabStop = False
        Me.PicSt3_Hou2_1_Val00.Visible = False
        '
        'PicSt3_Hou2_0_Val00
        '
        Me.PicSt3_Hou2_0_Val00.Location = New System.Drawing.Point(555, 128)
        Me.PicSt3_Hou2_0_Val00.Name = "PicSt3_Hou2_0_Val00"
        Me.PicSt3_Hou2_0_Val00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Hou2_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Hou2_0_Val00.TabIndex = 351
        Me.PicSt3_Hou2_0_Val00.TabStop = False
        Me.PicSt3_Hou2_0_Val00.Visible = False
        '
        'PicSt3_Hou2_0_Val01
        '
        Me.PicSt3_Hou2_0_Val01.Location = New System.Drawing.Point(575, 128)
        Me.PicSt3_Hou2_0_Val01.Name = "PicSt3_Hou2_0_Val01"
        Me.PicSt3_Hou2_0_Val01.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Hou2_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Hou2_0_Val01.TabIndex = 352
        Me.PicSt3_Hou2_0_Val01.TabStop = False
        Me.PicSt3_Hou2_0_Val01.Visible = False
        '
        'PicSt3_Hou2_4_Val00
        '
        Me.PicSt3_Hou2_4_Val00.Location = New System.Drawing.Point(595, 128)
        Me.PicSt3_Hou2_4_Val00.Name = "PicSt3_Hou2_4_Val00"
        Me.PicSt3_Hou2_4_Val00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Hou2_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Hou2_4_Val00.TabIndex = 353
        Me.PicSt3_Hou2_4_Val00.TabStop = False
        Me.PicSt3_Hou2_4_Val00.Visible = False
        '
        'PicSt3_HouDai0_0
        '
        Me.PicSt3_HouDai0_0.Location = New System.Drawing.Point(613, 128)
        Me.PicSt3_HouDai0_0.Name = "PicSt3_HouDai0_0"
        Me.PicSt3_HouDai0_0.Size = New System.Drawing.Size(15, 12)
        Me.PicSt3_HouDai0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_HouDai0_0.TabIndex = 354
        Me.PicSt3_HouDai0_0.TabStop = False
        Me.PicSt3_HouDai0_0.Visible = False
        '
        'PicSt3_HouDai0_1
        '
        Me.PicSt3_HouDai0_1.Location = New System.Drawing.Point(635, 128)
        Me.PicSt3_HouDai0_1.Name = "PicSt3_HouDai0_1"
        Me.PicSt3_HouDai0_1.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_HouDai0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_HouDai0_1.TabIndex = 355
        Me.PicSt3_HouDai0_1.TabStop = False
        Me.PicSt3_HouDai0_1.Visible = False
        '
        'PicSt3_HouDai0_2
        '
        Me.PicSt3_HouDai0_2.Location = New System.Drawing.Point(653, 128)
        Me.PicSt3_HouDai0_2.Name = "PicSt3_HouDai0_2"
        Me.PicSt3_HouDai0_2.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_HouDai0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_HouDai0_2.TabIndex = 356
        Me.PicSt3_HouDai0_2.TabStop = False
        Me.PicSt3_HouDai0_2.Visible = False
        '
        'PicSt3_HouDai0_0_Bkf00
        '
        Me.PicSt3_HouDai0_0_Bkf00.Location = New System.Drawing.Point(672, 128)
        Me.PicSt3_HouDai0_0_Bkf00.Name = "PicSt3_HouDai0_0_Bkf00"
        Me.PicSt3_HouDai0_0_Bkf00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_HouDai0_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_HouDai0_0_Bkf00.TabIndex = 357
        Me.PicSt3_HouDai0_0_Bkf00.TabStop = False
        Me.PicSt3_HouDai0_0_Bkf00.Visible = False
        '
        'PicSt3_HouDai0_1_Bkf00
        '
        Me.PicSt3_HouDai0_1_Bkf00.Location = New System.Drawing.Point(691, 128)
        Me.PicSt3_HouDai0_1_Bkf00.Name = "PicSt3_HouDai0_1_Bkf00"
        Me.PicSt3_HouDai0_1_Bkf00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_HouDai0_1_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_HouDai0_1_Bkf00.TabIndex = 358
        Me.PicSt3_HouDai0_1_Bkf00.TabStop = False
        Me.PicSt3_HouDai0_1_Bkf00.Visible = False
        '
        'PicSt3_HouDai0_2_Val00
        '
        Me.PicSt3_HouDai0_2_Val00.Location = New System.Drawing.Point(709, 128)
        Me.PicSt3_HouDai0_2_Val00.Name = "PicSt3_HouDai0_2_Val00"
        Me.PicSt3_HouDai0_2_Val00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_HouDai0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_HouDai0_2_Val00.TabIndex = 359
        Me.PicSt3_HouDai0_2_Val00.TabStop = False
        Me.PicSt3_HouDai0_2_Val00.Visible = False
        '
        'PicSt3_HouDai0_1_Val00
        '
        Me.PicSt3_HouDai0_1_Val00.Location = New System.Drawing.Point(729, 128)
        Me.PicSt3_HouDai0_1_Val00.Name = "PicSt3_HouDai0_1_Val00"
        Me.PicSt3_HouDai0_1_Val00.Size = New System.Drawing.Size(12, 12)
        Me.PicSt3_HouDai0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_HouDai0_1_Val00.TabIndex = 360
        Me.PicSt3_HouDai0_1_Val00.TabStop = False
        Me.PicSt3_HouDai0_1_Val00.Visible = False
        '
        'PicSt3_HouDai0_1_Val01
        '
        Me.PicSt3_HouDai0_1_Val01.Location = New System.Drawing.Point(747, 128)
        Me.PicSt3_HouDai0_1_Val01.Name = "PicSt3_HouDai0_1_Val01"
        Me.PicSt3_HouDai0_1_Val01.Size = New System.Drawing.Size(12, 12)
        Me.PicSt3_HouDai0_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_HouDai0_1_Val01.TabIndex = 361
        Me.PicSt3_HouDai0_1_Val01.TabStop = False
        Me.PicSt3_HouDai0_1_Val01.Visible = False
        '
        'PicSt3_HouDai0_1_Val02
        '
        Me.PicSt3_HouDai0_1_Val02.Location = New System.Drawing.Point(765, 128)
        Me.PicSt3_HouDai0_1_Val02.Name = "PicSt3_HouDai0_1_Val02"
        Me.PicSt3_HouDai0_1_Val02.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_HouDai0_1_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_HouDai0_1_Val02.TabIndex = 362
        Me.PicSt3_HouDai0_1_Val02.TabStop = False
        Me.PicSt3_HouDai0_1_Val02.Visible = False
        '
        'PicSt3_HouDai0_3
        '
        Me.PicSt3_HouDai0_3.Location = New System.Drawing.Point(784, 128)
        Me.PicSt3_HouDai0_3.Name = "PicSt3_HouDai0_3"
        Me.PicSt3_HouDai0_3.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_HouDai0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_HouDai0_3.TabIndex = 363
        Me.PicSt3_HouDai0_3.TabStop = False
        Me.PicSt3_HouDai0_3.Visible = False
        '
        'PicSt3_HouDai0_4
        '
        Me.PicSt3_HouDai0_4.Location = New System.Drawing.Point(803, 128)
        Me.PicSt3_HouDai0_4.Name = "PicSt3_HouDai0_4"
        Me.PicSt3_HouDai0_4.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_HouDai0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_HouDai0_4.TabIndex = 364
        Me.PicSt3_HouDai0_4.TabStop = False
        Me.PicSt3_HouDai0_4.Visible = False
        '
        'PicSt3_HouDai0_5
        '
        Me.PicSt3_HouDai0_5.Location = New System.Drawing.Point(821, 128)
        Me.PicSt3_HouDai0_5.Name = "PicSt3_HouDai0_5"
        Me.PicSt3_HouDai0_5.Size = New System.Drawing.Size(11, 12)
        Me.PicSt3_HouDai0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_HouDai0_5.TabIndex = 365
        Me.PicSt3_HouDai0_5.TabStop = False
        Me.PicSt3_HouDai0_5.Visible = False
        '
        'PicSt3_HouDai0_6
        '
        Me.PicSt3_HouDai0_6.Location = New System.Drawing.Point(839, 128)
        Me.PicSt3_HouDai0_6.Name = "PicSt3_HouDai0_6"
        Me.PicSt3_HouDai0_6.Size = New System.Drawing.Size(12, 12)
        Me.PicSt3_HouDai0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_HouDai0_6.TabIndex = 366
        Me.PicSt3_HouDai0_6.TabStop = False
        Me.PicSt3_HouDai0_6.Visible = False
        '
        'PicSt3_HouDai0_7
        '
        Me.PicSt3_HouDai0_7.Location = New System.Drawing.Point(857, 128)
        Me.PicSt3_HouDai0_7.Name = "PicSt3_HouDai0_7"
        Me.PicSt3_HouDai0_7.Size = New System.Drawing.Size(12, 12)
        Me.PicSt3_HouDai0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_HouDai0_7.TabIndex = 367
        Me.PicSt3_HouDai0_7.TabStop = False
        Me.PicSt3_HouDai0_7.Visible = False
        '
        'PicSt3_HouDai0_7_Val00
        '
        Me.PicSt3_HouDai0_7_Val00.Location = New System.Drawing.Point(875, 128)
        Me.PicSt3_HouDai0_7_Val00.Name = "PicSt3_HouDai0_7_Val00"
        Me.PicSt3_HouDai0_7_Val00.Size = New System.Drawing.Size(12, 12)
        Me.PicSt3_HouDai0_7_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_HouDai0_7_Val00.TabIndex = 368
        Me.PicSt3_HouDai0_7_Val00.TabStop = False
        Me.PicSt3_HouDai0_7_Val00.Visible = False
        '
        'PicSt3_HouDai0_3_Val00
        '
        Me.PicSt3_HouDai0_3_Val00.Location = New System.Drawing.Point(893, 128)
        Me.PicSt3_HouDai0_3_Val00.Name = "PicSt3_HouDai0_3_Val00"
        Me.PicSt3_HouDai0_3_Val00.Size = New System.Drawing.Size(12, 12)
        Me.PicSt3_HouDai0_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_HouDai0_3_Val00.TabIndex = 369
        Me.PicSt3_HouDai0_3_Val00.TabStop = False
        Me.PicSt3_HouDai0_3_Val00.Visible = False
        '
        'PicSt3_Robo0_0
        '
        Me.PicSt3_Robo0_0.Location = New System.Drawing.Point(911, 128)
        Me.PicSt3_Robo0_0.Name = "PicSt3_Robo0_0"
        Me.PicSt3_Robo0_0.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Robo0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Robo0_0.TabIndex = 370
        Me.PicSt3_Robo0_0.TabStop = False
        Me.PicSt3_Robo0_0.Visible = False
        '
        'PicSt3_Robo0_1
        '
        Me.PicSt3_Robo0_1.Location = New System.Drawing.Point(931, 128)
        Me.PicSt3_Robo0_1.Name = "PicSt3_Robo0_1"
        Me.PicSt3_Robo0_1.Size = New System.Drawing.Size(12, 12)
        Me.PicSt3_Robo0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Robo0_1.TabIndex = 371
        Me.PicSt3_Robo0_1.TabStop = False
        Me.PicSt3_Robo0_1.Visible = False
        '
        'PicSt3_Robo0_2
        '
        Me.PicSt3_Robo0_2.Location = New System.Drawing.Point(948, 128)
        Me.PicSt3_Robo0_2.Name = "PicSt3_Robo0_2"
        Me.PicSt3_Robo0_2.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Robo0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Robo0_2.TabIndex = 372
        Me.PicSt3_Robo0_2.TabStop = False
        Me.PicSt3_Robo0_2.Visible = False
        '
        'PicSt3_Robo0_3
        '
        Me.PicSt3_Robo0_3.Location = New System.Drawing.Point(967, 128)
        Me.PicSt3_Robo0_3.Name = "PicSt3_Robo0_3"
        Me.PicSt3_Robo0_3.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Robo0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Robo0_3.TabIndex = 373
        Me.PicSt3_Robo0_3.TabStop = False
        Me.PicSt3_Robo0_3.Visible = False
        '
        'PicSt3_Robo0_4
        '
        Me.PicSt3_Robo0_4.Location = New System.Drawing.Point(987, 128)
        Me.PicSt3_Robo0_4.Name = "PicSt3_Robo0_4"
        Me.PicSt3_Robo0_4.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Robo0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Robo0_4.TabIndex = 374
        Me.PicSt3_Robo0_4.TabStop = False
        Me.PicSt3_Robo0_4.Visible = False
        '
        'PicSt3_Robo0_5
        '
        Me.PicSt3_Robo0_5.Location = New System.Drawing.Point(1005, 128)
        Me.PicSt3_Robo0_5.Name = "PicSt3_Robo0_5"
        Me.PicSt3_Robo0_5.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Robo0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Robo0_5.TabIndex = 375
        Me.PicSt3_Robo0_5.TabStop = False
        Me.PicSt3_Robo0_5.Visible = False
        '
        'PicSt3_Robo0_6
        '
        Me.PicSt3_Robo0_6.Location = New System.Drawing.Point(1027, 128)
        Me.PicSt3_Robo0_6.Name = "PicSt3_Robo0_6"
        Me.PicSt3_Robo0_6.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Robo0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Robo0_6.TabIndex = 376
        Me.PicSt3_Robo0_6.TabStop = False
        Me.PicSt3_Robo0_6.Visible = False
        '
        'PicSt3_Robo0_7
        '
        Me.PicSt3_Robo0_7.Location = New System.Drawing.Point(1045, 128)
        Me.PicSt3_Robo0_7.Name = "PicSt3_Robo0_7"
        Me.PicSt3_Robo0_7.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Robo0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Robo0_7.TabIndex = 377
        Me.PicSt3_Robo0_7.TabStop = False
        Me.PicSt3_Robo0_7.Visible = False
        '
        'PicSt3_Robo0_8
        '
        Me.PicSt3_Robo0_8.Location = New System.Drawing.Point(1065, 128)
        Me.PicSt3_Robo0_8.Name = "PicSt3_Robo0_8"
        Me.PicSt3_Robo0_8.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Robo0_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Robo0_8.TabIndex = 378
        Me.PicSt3_Robo0_8.TabStop = False
        Me.PicSt3_Robo0_8.Visible = False
        '
        'PicSt3_Robo0_9
        '
        Me.PicSt3_Robo0_9.Location = New System.Drawing.Point(1084, 128)
        Me.PicSt3_Robo0_9.Name = "PicSt3_Robo0_9"
        Me.PicSt3_Robo0_9.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Robo0_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Robo0_9.TabIndex = 379
        Me.PicSt3_Robo0_9.TabStop = False
        Me.PicSt3_Robo0_9.Visible = False
        '
        'PicSt3_Robo0_10
        '
        Me.PicSt3_Robo0_10.Location = New System.Drawing.Point(1104, 128)
        Me.PicSt3_Robo0_10.Name = "PicSt3_Robo0_10"
        Me.PicSt3_Robo0_10.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Robo0_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Robo0_10.TabIndex = 380
        Me.PicSt3_Robo0_10.TabStop = False
        Me.PicSt3_Robo0_10.Visible = False
        '
        'PicSt3_Robo0_11
        '
        Me.PicSt3_Robo0_11.Location = New System.Drawing.Point(1123, 128)
        Me.PicSt3_Robo0_11.Name = "PicSt3_Robo0_11"
        Me.PicSt3_Robo0_11.Size = New System.Drawing.Size(11, 12)
        Me.PicSt3_Robo0_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Robo0_11.TabIndex = 381
        Me.PicSt3_Robo0_11.TabStop = False
        Me.PicSt3_Robo0_11.Visible = False
        '
        'PicSt3_Robo0_12
        '
        Me.PicSt3_Robo0_12.Location = New System.Drawing.Point(1140, 128)
        Me.PicSt3_Robo0_12.Name = "PicSt3_Robo0_12"
        Me.PicSt3_Robo0_12.Size = New System.Drawing.Size(15, 12)
        Me.PicSt3_Robo0_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Robo0_12.TabIndex = 382
        Me.PicSt3_Robo0_12.TabStop = False
        Me.PicSt3_Robo0_12.Visible = False
        '
        'PicSt3_Robo0_13
        '
        Me.PicSt3_Robo0_13.Location = New System.Drawing.Point(1161, 128)
        Me.PicSt3_Robo0_13.Name = "PicSt3_Robo0_13"
        Me.PicSt3_Robo0_13.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Robo0_13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Robo0_13.TabIndex = 383
        Me.PicSt3_Robo0_13.TabStop = False
        Me.PicSt3_Robo0_13.Visible = False
        '
        'PicSt3_Robo0_7_Bkf00
        '
        Me.PicSt3_Robo0_7_Bkf00.Location = New System.Drawing.Point(1181, 128)
        Me.PicSt3_Robo0_7_Bkf00.Name = "PicSt3_Robo0_7_Bkf00"
        Me.PicSt3_Robo0_7_Bkf00.Size = New System.Drawing.Size(11, 12)
        Me.PicSt3_Robo0_7_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Robo0_7_Bkf00.TabIndex = 384
        Me.PicSt3_Robo0_7_Bkf00.TabStop = False
        Me.PicSt3_Robo0_7_Bkf00.Visible = False
        '
        'PicSt3_Robo0_8_Bkf00
        '
        Me.PicSt3_Robo0_8_Bkf00.Location = New System.Drawing.Point(1197, 128)
        Me.PicSt3_Robo0_8_Bkf00.Name = "PicSt3_Robo0_8_Bkf00"
        Me.PicSt3_Robo0_8_Bkf00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Robo0_8_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Robo0_8_Bkf00.TabIndex = 385
        Me.PicSt3_Robo0_8_Bkf00.TabStop = False
        Me.PicSt3_Robo0_8_Bkf00.Visible = False
        '
        'PicSt3_Robo0_11_Val00
        '
        Me.PicSt3_Robo0_11_Val00.Location = New System.Drawing.Point(1219, 128)
        Me.PicSt3_Robo0_11_Val00.Name = "PicSt3_Robo0_11_Val00"
        Me.PicSt3_Robo0_11_Val00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Robo0_11_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Robo0_11_Val00.TabIndex = 386
        Me.PicSt3_Robo0_11_Val00.TabStop = False
        Me.PicSt3_Robo0_11_Val00.Visible = False
        '
        'PicSt3_Robo0_11_Val01
        '
        Me.PicSt3_Robo0_11_Val01.Location = New System.Drawing.Point(-1, 147)
        Me.PicSt3_Robo0_11_Val01.Name = "PicSt3_Robo0_11_Val01"
        Me.PicSt3_Robo0_11_Val01.Size = New System.Drawing.Size(19, 11)
        Me.PicSt3_Robo0_11_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Robo0_11_Val01.TabIndex = 387
        Me.PicSt3_Robo0_11_Val01.TabStop = False
        Me.PicSt3_Robo0_11_Val01.Visible = False
        '
        'PicSt3_Robo0_8_Val00
        '
        Me.PicSt3_Robo0_8_Val00.Location = New System.Drawing.Point(23, 147)
        Me.PicSt3_Robo0_8_Val00.Name = "PicSt3_Robo0_8_Val00"
        Me.PicSt3_Robo0_8_Val00.Size = New System.Drawing.Size(17, 11)
        Me.PicSt3_Robo0_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Robo0_8_Val00.TabIndex = 388
        Me.PicSt3_Robo0_8_Val00.TabStop = False
        Me.PicSt3_Robo0_8_Val00.Visible = False
        '
        'PicSt3_Robo0_13_Val00
        '
        Me.PicSt3_Robo0_13_Val00.Location = New System.Drawing.Point(45, 147)
        Me.PicSt3_Robo0_13_Val00.Name = "PicSt3_Robo0_13_Val00"
        Me.PicSt3_Robo0_13_Val00.Size = New System.Drawing.Size(16, 11)
        Me.PicSt3_Robo0_13_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Robo0_13_Val00.TabIndex = 389
        Me.PicSt3_Robo0_13_Val00.TabStop = False
        Me.PicSt3_Robo0_13_Val00.Visible = False
        '
        'PicSt3_Robo0_5_Val00
        '
        Me.PicSt3_Robo0_5_Val00.Location = New System.Drawing.Point(68, 147)
        Me.PicSt3_Robo0_5_Val00.Name = "PicSt3_Robo0_5_Val00"
        Me.PicSt3_Robo0_5_Val00.Size = New System.Drawing.Size(16, 11)
        Me.PicSt3_Robo0_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Robo0_5_Val00.TabIndex = 390
        Me.PicSt3_Robo0_5_Val00.TabStop = False
        Me.PicSt3_Robo0_5_Val00.Visible = False
        '
        'PicSt3_Robo0_8_Val01
        '
        Me.PicSt3_Robo0_8_Val01.Location = New System.Drawing.Point(91, 147)
        Me.PicSt3_Robo0_8_Val01.Name = "PicSt3_Robo0_8_Val01"
        Me.PicSt3_Robo0_8_Val01.Size = New System.Drawing.Size(16, 11)
        Me.PicSt3_Robo0_8_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Robo0_8_Val01.TabIndex = 391
        Me.PicSt3_Robo0_8_Val01.TabStop = False
        Me.PicSt3_Robo0_8_Val01.Visible = False
        '
        'PicSt3_Robo0_5_Val01
        '
        Me.PicSt3_Robo0_5_Val01.Location = New System.Drawing.Point(111, 147)
        Me.PicSt3_Robo0_5_Val01.Name = "PicSt3_Robo0_5_Val01"
        Me.PicSt3_Robo0_5_Val01.Size = New System.Drawing.Size(15, 11)
        Me.PicSt3_Robo0_5_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Robo0_5_Val01.TabIndex = 392
        Me.PicSt3_Robo0_5_Val01.TabStop = False
        Me.PicSt3_Robo0_5_Val01.Visible = False
        '
        'PicSt3_Sfs0_0
        '
        Me.PicSt3_Sfs0_0.Location = New System.Drawing.Point(133, 147)
        Me.PicSt3_Sfs0_0.Name = "PicSt3_Sfs0_0"
        Me.PicSt3_Sfs0_0.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Sfs0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_0.TabIndex = 393
        Me.PicSt3_Sfs0_0.TabStop = False
        Me.PicSt3_Sfs0_0.Visible = False
        '
        'PicSt3_Sfs0_1
        '
        Me.PicSt3_Sfs0_1.Location = New System.Drawing.Point(152, 147)
        Me.PicSt3_Sfs0_1.Name = "PicSt3_Sfs0_1"
        Me.PicSt3_Sfs0_1.Size = New System.Drawing.Size(12, 11)
        Me.PicSt3_Sfs0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_1.TabIndex = 394
        Me.PicSt3_Sfs0_1.TabStop = False
        Me.PicSt3_Sfs0_1.Visible = False
        '
        'PicSt3_Sfs0_2
        '
        Me.PicSt3_Sfs0_2.Location = New System.Drawing.Point(171, 147)
        Me.PicSt3_Sfs0_2.Name = "PicSt3_Sfs0_2"
        Me.PicSt3_Sfs0_2.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Sfs0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_2.TabIndex = 395
        Me.PicSt3_Sfs0_2.TabStop = False
        Me.PicSt3_Sfs0_2.Visible = False
        '
        'PicSt3_Sfs0_3
        '
        Me.PicSt3_Sfs0_3.Location = New System.Drawing.Point(189, 147)
        Me.PicSt3_Sfs0_3.Name = "PicSt3_Sfs0_3"
        Me.PicSt3_Sfs0_3.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Sfs0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_3.TabIndex = 396
        Me.PicSt3_Sfs0_3.TabStop = False
        Me.PicSt3_Sfs0_3.Visible = False
        '
        'PicSt3_Sfs0_4
        '
        Me.PicSt3_Sfs0_4.Location = New System.Drawing.Point(208, 147)
        Me.PicSt3_Sfs0_4.Name = "PicSt3_Sfs0_4"
        Me.PicSt3_Sfs0_4.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Sfs0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_4.TabIndex = 397
        Me.PicSt3_Sfs0_4.TabStop = False
        Me.PicSt3_Sfs0_4.Visible = False
        '
        'PicSt3_Sfs0_0_Bkf00
        '
        Me.PicSt3_Sfs0_0_Bkf00.Location = New System.Drawing.Point(227, 147)
        Me.PicSt3_Sfs0_0_Bkf00.Name = "PicSt3_Sfs0_0_Bkf00"
        Me.PicSt3_Sfs0_0_Bkf00.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Sfs0_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_0_Bkf00.TabIndex = 398
        Me.PicSt3_Sfs0_0_Bkf00.TabStop = False
        Me.PicSt3_Sfs0_0_Bkf00.Visible = False
        '
        'PicSt3_Sfs0_0_Bkf01
        '
        Me.PicSt3_Sfs0_0_Bkf01.Location = New System.Drawing.Point(245, 147)
        Me.PicSt3_Sfs0_0_Bkf01.Name = "PicSt3_Sfs0_0_Bkf01"
        Me.PicSt3_Sfs0_0_Bkf01.Size = New System.Drawing.Size(12, 11)
        Me.PicSt3_Sfs0_0_Bkf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_0_Bkf01.TabIndex = 399
        Me.PicSt3_Sfs0_0_Bkf01.TabStop = False
        Me.PicSt3_Sfs0_0_Bkf01.Visible = False
        '
        'PicSt3_Sfs0_2_Bkf00
        '
        Me.PicSt3_Sfs0_2_Bkf00.Location = New System.Drawing.Point(264, 147)
        Me.PicSt3_Sfs0_2_Bkf00.Name = "PicSt3_Sfs0_2_Bkf00"
        Me.PicSt3_Sfs0_2_Bkf00.Size = New System.Drawing.Size(12, 11)
        Me.PicSt3_Sfs0_2_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_2_Bkf00.TabIndex = 400
        Me.PicSt3_Sfs0_2_Bkf00.TabStop = False
        Me.PicSt3_Sfs0_2_Bkf00.Visible = False
        '
        'PicSt3_Sfs0_0_Val00
        '
        Me.PicSt3_Sfs0_0_Val00.Location = New System.Drawing.Point(283, 147)
        Me.PicSt3_Sfs0_0_Val00.Name = "PicSt3_Sfs0_0_Val00"
        Me.PicSt3_Sfs0_0_Val00.Size = New System.Drawing.Size(12, 11)
        Me.PicSt3_Sfs0_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_0_Val00.TabIndex = 401
        Me.PicSt3_Sfs0_0_Val00.TabStop = False
        Me.PicSt3_Sfs0_0_Val00.Visible = False
        '
        'PicSt3_Sfs0_1_Val00
        '
        Me.PicSt3_Sfs0_1_Val00.Location = New System.Drawing.Point(300, 147)
        Me.PicSt3_Sfs0_1_Val00.Name = "PicSt3_Sfs0_1_Val00"
        Me.PicSt3_Sfs0_1_Val00.Size = New System.Drawing.Size(12, 11)
        Me.PicSt3_Sfs0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_1_Val00.TabIndex = 402
        Me.PicSt3_Sfs0_1_Val00.TabStop = False
        Me.PicSt3_Sfs0_1_Val00.Visible = False
        '
        'PicSt3_Sfs0_2_Val00
        '
        Me.PicSt3_Sfs0_2_Val00.Location = New System.Drawing.Point(317, 147)
        Me.PicSt3_Sfs0_2_Val00.Name = "PicSt3_Sfs0_2_Val00"
        Me.PicSt3_Sfs0_2_Val00.Size = New System.Drawing.Size(12, 11)
        Me.PicSt3_Sfs0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_2_Val00.TabIndex = 403
        Me.PicSt3_Sfs0_2_Val00.TabStop = False
        Me.PicSt3_Sfs0_2_Val00.Visible = False
        '
        'PicSt3_Sfs0_0_Val01
        '
        Me.PicSt3_Sfs0_0_Val01.Location = New System.Drawing.Point(336, 147)
        Me.PicSt3_Sfs0_0_Val01.Name = "PicSt3_Sfs0_0_Val01"
        Me.PicSt3_Sfs0_0_Val01.Size = New System.Drawing.Size(12, 11)
        Me.PicSt3_Sfs0_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_0_Val01.TabIndex = 404
        Me.PicSt3_Sfs0_0_Val01.TabStop = False
        Me.PicSt3_Sfs0_0_Val01.Visible = False
        '
        'PicSt3_Sfs0_4_Val00
        '
        Me.PicSt3_Sfs0_4_Val00.Location = New System.Drawing.Point(355, 147)
        Me.PicSt3_Sfs0_4_Val00.Name = "PicSt3_Sfs0_4_Val00"
        Me.PicSt3_Sfs0_4_Val00.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Sfs0_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_4_Val00.TabIndex = 405
        Me.PicSt3_Sfs0_4_Val00.TabStop = False
        Me.PicSt3_Sfs0_4_Val00.Visible = False
        '
        'PicSt3_Sfs0_2_Val01
        '
        Me.PicSt3_Sfs0_2_Val01.Location = New System.Drawing.Point(373, 147)
        Me.PicSt3_Sfs0_2_Val01.Name = "PicSt3_Sfs0_2_Val01"
        Me.PicSt3_Sfs0_2_Val01.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Sfs0_2_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_2_Val01.TabIndex = 406
        Me.PicSt3_Sfs0_2_Val01.TabStop = False
        Me.PicSt3_Sfs0_2_Val01.Visible = False
        '
        'PicSt3_Sfs0_2_Val02
        '
        Me.PicSt3_Sfs0_2_Val02.Location = New System.Drawing.Point(395, 147)
        Me.PicSt3_Sfs0_2_Val02.Name = "PicSt3_Sfs0_2_Val02"
        Me.PicSt3_Sfs0_2_Val02.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Sfs0_2_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_2_Val02.TabIndex = 407
        Me.PicSt3_Sfs0_2_Val02.TabStop = False
        Me.PicSt3_Sfs0_2_Val02.Visible = False
        '
        'PicSt3_Sfs0_2_Val03
        '
        Me.PicSt3_Sfs0_2_Val03.Location = New System.Drawing.Point(413, 147)
        Me.PicSt3_Sfs0_2_Val03.Name = "PicSt3_Sfs0_2_Val03"
        Me.PicSt3_Sfs0_2_Val03.Size = New System.Drawing.Size(15, 11)
        Me.PicSt3_Sfs0_2_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_2_Val03.TabIndex = 408
        Me.PicSt3_Sfs0_2_Val03.TabStop = False
        Me.PicSt3_Sfs0_2_Val03.Visible = False
        '
        'PicSt3_Sfs1_5
        '
        Me.PicSt3_Sfs1_5.Location = New System.Drawing.Point(435, 147)
        Me.PicSt3_Sfs1_5.Name = "PicSt3_Sfs1_5"
        Me.PicSt3_Sfs1_5.Size = New System.Drawing.Size(15, 11)
        Me.PicSt3_Sfs1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_5.TabIndex = 409
        Me.PicSt3_Sfs1_5.TabStop = False
        Me.PicSt3_Sfs1_5.Visible = False
        '
        'PicSt3_Sfs1_6
        '
        Me.PicSt3_Sfs1_6.Location = New System.Drawing.Point(455, 147)
        Me.PicSt3_Sfs1_6.Name = "PicSt3_Sfs1_6"
        Me.PicSt3_Sfs1_6.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Sfs1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_6.TabIndex = 410
        Me.PicSt3_Sfs1_6.TabStop = False
        Me.PicSt3_Sfs1_6.Visible = False
        '
        'PicSt3_Sfs1_7
        '
        Me.PicSt3_Sfs1_7.Location = New System.Drawing.Point(475, 147)
        Me.PicSt3_Sfs1_7.Name = "PicSt3_Sfs1_7"
        Me.PicSt3_Sfs1_7.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Sfs1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_7.TabIndex = 411
        Me.PicSt3_Sfs1_7.TabStop = False
        Me.PicSt3_Sfs1_7.Visible = False
        '
        'PicSt3_Sfs1_8
        '
        Me.PicSt3_Sfs1_8.Location = New System.Drawing.Point(495, 147)
        Me.PicSt3_Sfs1_8.Name = "PicSt3_Sfs1_8"
        Me.PicSt3_Sfs1_8.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Sfs1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_8.TabIndex = 412
        Me.PicSt3_Sfs1_8.TabStop = False
        Me.PicSt3_Sfs1_8.Visible = False
        '
        'PicSt3_Sfs1_9
        '
        Me.PicSt3_Sfs1_9.Location = New System.Drawing.Point(515, 147)
        Me.PicSt3_Sfs1_9.Name = "PicSt3_Sfs1_9"
        Me.PicSt3_Sfs1_9.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Sfs1_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_9.TabIndex = 413
        Me.PicSt3_Sfs1_9.TabStop = False
        Me.PicSt3_Sfs1_9.Visible = False
        '
        'PicSt3_Sfs1_10
        '
        Me.PicSt3_Sfs1_10.Location = New System.Drawing.Point(535, 147)
        Me.PicSt3_Sfs1_10.Name = "PicSt3_Sfs1_10"
        Me.PicSt3_Sfs1_10.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Sfs1_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_10.TabIndex = 414
        Me.PicSt3_Sfs1_10.TabStop = False
        Me.PicSt3_Sfs1_10.Visible = False
        '
        'PicSt3_Sfs1_0_Val00
        '
        Me.PicSt3_Sfs1_0_Val00.Location = New System.Drawing.Point(555, 147)
        Me.PicSt3_Sfs1_0_Val00.Name = "PicSt3_Sfs1_0_Val00"
        Me.PicSt3_Sfs1_0_Val00.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Sfs1_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_0_Val00.TabIndex = 415
        Me.PicSt3_Sfs1_0_Val00.TabStop = False
        Me.PicSt3_Sfs1_0_Val00.Visible = False
        '
        'PicSt3_Sfs1_1_Val00
        '
        Me.PicSt3_Sfs1_1_Val00.Location = New System.Drawing.Point(575, 147)
        Me.PicSt3_Sfs1_1_Val00.Name = "PicSt3_Sfs1_1_Val00"
        Me.PicSt3_Sfs1_1_Val00.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Sfs1_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_1_Val00.TabIndex = 416
        Me.PicSt3_Sfs1_1_Val00.TabStop = False
        Me.PicSt3_Sfs1_1_Val00.Visible = False
        '
        'PicSt3_Sfs1_0_Val01
        '
        Me.PicSt3_Sfs1_0_Val01.Location = New System.Drawing.Point(595, 147)
        Me.PicSt3_Sfs1_0_Val01.Name = "PicSt3_Sfs1_0_Val01"
        Me.PicSt3_Sfs1_0_Val01.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Sfs1_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_0_Val01.TabIndex = 417
        Me.PicSt3_Sfs1_0_Val01.TabStop = False
        Me.PicSt3_Sfs1_0_Val01.Visible = False
        '
        'PicSt3_Sfs1_2_Val00
        '
        Me.PicSt3_Sfs1_2_Val00.Location = New System.Drawing.Point(613, 147)
        Me.PicSt3_Sfs1_2_Val00.Name = "PicSt3_Sfs1_2_Val00"
        Me.PicSt3_Sfs1_2_Val00.Size = New System.Drawing.Size(15, 11)
        Me.PicSt3_Sfs1_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_2_Val00.TabIndex = 418
        Me.PicSt3_Sfs1_2_Val00.TabStop = False
        Me.PicSt3_Sfs1_2_Val00.Visible = False
        '
        'PicSt3_Sfs1_4_Val00
        '
        Me.PicSt3_Sfs1_4_Val00.Location = New System.Drawing.Point(635, 147)
        Me.PicSt3_Sfs1_4_Val00.Name = "PicSt3_Sfs1_4_Val00"
        Me.PicSt3_Sfs1_4_Val00.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Sfs1_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_4_Val00.TabIndex = 419
        Me.PicSt3_Sfs1_4_Val00.TabStop = False
        Me.PicSt3_Sfs1_4_Val00.Visible = False
        '
        'PicSt3_Sfs1_7_Val00
        '
        Me.PicSt3_Sfs1_7_Val00.Location = New System.Drawing.Point(653, 147)
        Me.PicSt3_Sfs1_7_Val00.Name = "PicSt3_Sfs1_7_Val00"
        Me.PicSt3_Sfs1_7_Val00.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Sfs1_7_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_7_Val00.TabIndex = 420
        Me.PicSt3_Sfs1_7_Val00.TabStop = False
        Me.PicSt3_Sfs1_7_Val00.Visible = False
        '
        'PicSt3_Sfs1_5_Val00
        '
        Me.PicSt3_Sfs1_5_Val00.Location = New System.Drawing.Point(672, 147)
        Me.PicSt3_Sfs1_5_Val00.Name = "PicSt3_Sfs1_5_Val00"
        Me.PicSt3_Sfs1_5_Val00.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Sfs1_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_5_Val00.TabIndex = 421
        Me.PicSt3_Sfs1_5_Val00.TabStop = False
        Me.PicSt3_Sfs1_5_Val00.Visible = False
        '
        'PicSt3_Sfs1_10_Val00
        '
        Me.PicSt3_Sfs1_10_Val00.Location = New System.Drawing.Point(691, 147)
        Me.PicSt3_Sfs1_10_Val00.Name = "PicSt3_Sfs1_10_Val00"
        Me.PicSt3_Sfs1_10_Val00.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Sfs1_10_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_10_Val00.TabIndex = 422
        Me.PicSt3_Sfs1_10_Val00.TabStop = False
        Me.PicSt3_Sfs1_10_Val00.Visible = False
        '
        'PicSt3_Sfs1_5_Val01
        '
        Me.PicSt3_Sfs1_5_Val01.Location = New System.Drawing.Point(709, 147)
        Me.PicSt3_Sfs1_5_Val01.Name = "PicSt3_Sfs1_5_Val01"
        Me.PicSt3_Sfs1_5_Val01.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Sfs1_5_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_5_Val01.TabIndex = 423
        Me.PicSt3_Sfs1_5_Val01.TabStop = False
        Me.PicSt3_Sfs1_5_Val01.Visible = False
        '
        'PicSt3_Sfs1_7_Val01
        '
        Me.PicSt3_Sfs1_7_Val01.Location = New System.Drawing.Point(729, 147)
        Me.PicSt3_Sfs1_7_Val01.Name = "PicSt3_Sfs1_7_Val01"
        Me.PicSt3_Sfs1_7_Val01.Size = New System.Drawing.Size(12, 11)
        Me.PicSt3_Sfs1_7_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_7_Val01.TabIndex = 424
        Me.PicSt3_Sfs1_7_Val01.TabStop = False
        Me.PicSt3_Sfs1_7_Val01.Visible = False
        '
        'PicSt3_Sfs1_6_Val00
        '
        Me.PicSt3_Sfs1_6_Val00.Location = New System.Drawing.Point(747, 147)
        Me.PicSt3_Sfs1_6_Val00.Name = "PicSt3_Sfs1_6_Val00"
        Me.PicSt3_Sfs1_6_Val00.Size = New System.Drawing.Size(12, 11)
        Me.PicSt3_Sfs1_6_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_6_Val00.TabIndex = 425
        Me.PicSt3_Sfs1_6_Val00.TabStop = False
        Me.PicSt3_Sfs1_6_Val00.Visible = False
        '
        'PicSt3_Sfs1_6_Val01
        '
        Me.PicSt3_Sfs1_6_Val01.Location = New System.Drawing.Point(765, 147)
        Me.PicSt3_Sfs1_6_Val01.Name = "PicSt3_Sfs1_6_Val01"
        Me.PicSt3_Sfs1_6_Val01.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Sfs1_6_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs1_6_Val01.TabIndex = 426
        Me.PicSt3_Sfs1_6_Val01.TabStop = False
        Me.PicSt3_Sfs1_6_Val01.Visible = False
        '
        'PicSt3_Sfs2_11
        '
        Me.PicSt3_Sfs2_11.Location = New System.Drawing.Point(784, 147)
        Me.PicSt3_Sfs2_11.Name = "PicSt3_Sfs2_11"
        Me.PicSt3_Sfs2_11.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Sfs2_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_11.TabIndex = 427
        Me.PicSt3_Sfs2_11.TabStop = False
        Me.PicSt3_Sfs2_11.Visible = False
        '
        'PicSt3_Sfs2_12
        '
        Me.PicSt3_Sfs2_12.Location = New System.Drawing.Point(803, 147)
        Me.PicSt3_Sfs2_12.Name = "PicSt3_Sfs2_12"
        Me.PicSt3_Sfs2_12.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Sfs2_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_12.TabIndex = 428
        Me.PicSt3_Sfs2_12.TabStop = False
        Me.PicSt3_Sfs2_12.Visible = False
        '
        'PicSt3_Sfs2_13
        '
        Me.PicSt3_Sfs2_13.Location = New System.Drawing.Point(821, 147)
        Me.PicSt3_Sfs2_13.Name = "PicSt3_Sfs2_13"
        Me.PicSt3_Sfs2_13.Size = New System.Drawing.Size(11, 11)
        Me.PicSt3_Sfs2_13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_13.TabIndex = 429
        Me.PicSt3_Sfs2_13.TabStop = False
        Me.PicSt3_Sfs2_13.Visible = False
        '
        'PicSt3_Sfs2_14
        '
        Me.PicSt3_Sfs2_14.Location = New System.Drawing.Point(839, 147)
        Me.PicSt3_Sfs2_14.Name = "PicSt3_Sfs2_14"
        Me.PicSt3_Sfs2_14.Size = New System.Drawing.Size(12, 11)
        Me.PicSt3_Sfs2_14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_14.TabIndex = 430
        Me.PicSt3_Sfs2_14.TabStop = False
        Me.PicSt3_Sfs2_14.Visible = False
        '
        'PicSt3_Sfs2_15
        '
        Me.PicSt3_Sfs2_15.Location = New System.Drawing.Point(857, 147)
        Me.PicSt3_Sfs2_15.Name = "PicSt3_Sfs2_15"
        Me.PicSt3_Sfs2_15.Size = New System.Drawing.Size(12, 11)
        Me.PicSt3_Sfs2_15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_15.TabIndex = 431
        Me.PicSt3_Sfs2_15.TabStop = False
        Me.PicSt3_Sfs2_15.Visible = False
        '
        'PicSt3_Sfs2_16
        '
        Me.PicSt3_Sfs2_16.Location = New System.Drawing.Point(875, 147)
        Me.PicSt3_Sfs2_16.Name = "PicSt3_Sfs2_16"
        Me.PicSt3_Sfs2_16.Size = New System.Drawing.Size(12, 11)
        Me.PicSt3_Sfs2_16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_16.TabIndex = 432
        Me.PicSt3_Sfs2_16.TabStop = False
        Me.PicSt3_Sfs2_16.Visible = False
        '
        'PicSt3_Sfs2_14_Val00
        '
        Me.PicSt3_Sfs2_14_Val00.Location = New System.Drawing.Point(893, 147)
        Me.PicSt3_Sfs2_14_Val00.Name = "PicSt3_Sfs2_14_Val00"
        Me.PicSt3_Sfs2_14_Val00.Size = New System.Drawing.Size(12, 11)
        Me.PicSt3_Sfs2_14_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_14_Val00.TabIndex = 433
        Me.PicSt3_Sfs2_14_Val00.TabStop = False
        Me.PicSt3_Sfs2_14_Val00.Visible = False
        '
        'PicSt3_Fbs0_1
        '
        Me.PicSt3_Fbs0_1.Location = New System.Drawing.Point(911, 147)
        Me.PicSt3_Fbs0_1.Name = "PicSt3_Fbs0_1"
        Me.PicSt3_Fbs0_1.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Fbs0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_1.TabIndex = 434
        Me.PicSt3_Fbs0_1.TabStop = False
        Me.PicSt3_Fbs0_1.Visible = False
        '
        'PicSt3_Fbs0_2
        '
        Me.PicSt3_Fbs0_2.Location = New System.Drawing.Point(931, 147)
        Me.PicSt3_Fbs0_2.Name = "PicSt3_Fbs0_2"
        Me.PicSt3_Fbs0_2.Size = New System.Drawing.Size(12, 11)
        Me.PicSt3_Fbs0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_2.TabIndex = 435
        Me.PicSt3_Fbs0_2.TabStop = False
        Me.PicSt3_Fbs0_2.Visible = False
        '
        'PicSt3_Fbs0_3
        '
        Me.PicSt3_Fbs0_3.Location = New System.Drawing.Point(948, 147)
        Me.PicSt3_Fbs0_3.Name = "PicSt3_Fbs0_3"
        Me.PicSt3_Fbs0_3.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Fbs0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_3.TabIndex = 436
        Me.PicSt3_Fbs0_3.TabStop = False
        Me.PicSt3_Fbs0_3.Visible = False
        '
        'PicSt3_Fbs0_4
        '
        Me.PicSt3_Fbs0_4.Location = New System.Drawing.Point(967, 147)
        Me.PicSt3_Fbs0_4.Name = "PicSt3_Fbs0_4"
        Me.PicSt3_Fbs0_4.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Fbs0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_4.TabIndex = 437
        Me.PicSt3_Fbs0_4.TabStop = False
        Me.PicSt3_Fbs0_4.Visible = False
        '
        'PicSt3_Fbs0_5
        '
        Me.PicSt3_Fbs0_5.Location = New System.Drawing.Point(987, 147)
        Me.PicSt3_Fbs0_5.Name = "PicSt3_Fbs0_5"
        Me.PicSt3_Fbs0_5.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Fbs0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_5.TabIndex = 438
        Me.PicSt3_Fbs0_5.TabStop = False
        Me.PicSt3_Fbs0_5.Visible = False
        '
        'PicSt3_Fbs0_6
        '
        Me.PicSt3_Fbs0_6.Location = New System.Drawing.Point(1005, 147)
        Me.PicSt3_Fbs0_6.Name = "PicSt3_Fbs0_6"
        Me.PicSt3_Fbs0_6.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Fbs0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_6.TabIndex = 439
        Me.PicSt3_Fbs0_6.TabStop = False
        Me.PicSt3_Fbs0_6.Visible = False
        '
        'PicSt3_Fbs0_7
        '
        Me.PicSt3_Fbs0_7.Location = New System.Drawing.Point(1027, 147)
        Me.PicSt3_Fbs0_7.Name = "PicSt3_Fbs0_7"
        Me.PicSt3_Fbs0_7.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Fbs0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_7.TabIndex = 440
        Me.PicSt3_Fbs0_7.TabStop = False
        Me.PicSt3_Fbs0_7.Visible = False
        '
        'PicSt3_Fbs0_8
        '
        Me.PicSt3_Fbs0_8.Location = New System.Drawing.Point(1045, 147)
        Me.PicSt3_Fbs0_8.Name = "PicSt3_Fbs0_8"
        Me.PicSt3_Fbs0_8.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Fbs0_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_8.TabIndex = 441
        Me.PicSt3_Fbs0_8.TabStop = False
        Me.PicSt3_Fbs0_8.Visible = False
        '
        'PicSt3_Fbs0_9
        '
        Me.PicSt3_Fbs0_9.Location = New System.Drawing.Point(1065, 147)
        Me.PicSt3_Fbs0_9.Name = "PicSt3_Fbs0_9"
        Me.PicSt3_Fbs0_9.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Fbs0_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage

    End Sub

End Class
