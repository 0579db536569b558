Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Me.PicSt3_Fbs0_9.TabIndex = 442
        Me.PicSt3_Fbs0_9.TabStop = False
        Me.PicSt3_Fbs0_9.Visible = False
        '
        'PicSt3_Fbs0_10
        '
        Me.PicSt3_Fbs0_10.Location = New System.Drawing.Point(1084, 147)
        Me.PicSt3_Fbs0_10.Name = "PicSt3_Fbs0_10"
        Me.PicSt3_Fbs0_10.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Fbs0_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_10.TabIndex = 443
        Me.PicSt3_Fbs0_10.TabStop = False
        Me.PicSt3_Fbs0_10.Visible = False
        '
        'PicSt3_Fbs0_11
        '
        Me.PicSt3_Fbs0_11.Location = New System.Drawing.Point(1104, 147)
        Me.PicSt3_Fbs0_11.Name = "PicSt3_Fbs0_11"
        Me.PicSt3_Fbs0_11.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Fbs0_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_11.TabIndex = 444
        Me.PicSt3_Fbs0_11.TabStop = False
        Me.PicSt3_Fbs0_11.Visible = False
        '
        'PicSt3_Fbs0_12
        '
        Me.PicSt3_Fbs0_12.Location = New System.Drawing.Point(1123, 147)
        Me.PicSt3_Fbs0_12.Name = "PicSt3_Fbs0_12"
        Me.PicSt3_Fbs0_12.Size = New System.Drawing.Size(11, 11)
        Me.PicSt3_Fbs0_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_12.TabIndex = 445
        Me.PicSt3_Fbs0_12.TabStop = False
        Me.PicSt3_Fbs0_12.Visible = False
        '
        'PicSt3_Fbs0_13
        '
        Me.PicSt3_Fbs0_13.Location = New System.Drawing.Point(1140, 147)
        Me.PicSt3_Fbs0_13.Name = "PicSt3_Fbs0_13"
        Me.PicSt3_Fbs0_13.Size = New System.Drawing.Size(15, 11)
        Me.PicSt3_Fbs0_13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_13.TabIndex = 446
        Me.PicSt3_Fbs0_13.TabStop = False
        Me.PicSt3_Fbs0_13.Visible = False
        '
        'PicSt3_Fbs0_14
        '
        Me.PicSt3_Fbs0_14.Location = New System.Drawing.Point(1161, 147)
        Me.PicSt3_Fbs0_14.Name = "PicSt3_Fbs0_14"
        Me.PicSt3_Fbs0_14.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Fbs0_14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_14.TabIndex = 447
        Me.PicSt3_Fbs0_14.TabStop = False
        Me.PicSt3_Fbs0_14.Visible = False
        '
        'PicSt3_Fbs0_15
        '
        Me.PicSt3_Fbs0_15.Location = New System.Drawing.Point(1181, 147)
        Me.PicSt3_Fbs0_15.Name = "PicSt3_Fbs0_15"
        Me.PicSt3_Fbs0_15.Size = New System.Drawing.Size(11, 11)
        Me.PicSt3_Fbs0_15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_15.TabIndex = 448
        Me.PicSt3_Fbs0_15.TabStop = False
        Me.PicSt3_Fbs0_15.Visible = False
        '
        'PicSt3_Fbs0_2_Bkf00
        '
        Me.PicSt3_Fbs0_2_Bkf00.Location = New System.Drawing.Point(1197, 147)
        Me.PicSt3_Fbs0_2_Bkf00.Name = "PicSt3_Fbs0_2_Bkf00"
        Me.PicSt3_Fbs0_2_Bkf00.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Fbs0_2_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_2_Bkf00.TabIndex = 449
        Me.PicSt3_Fbs0_2_Bkf00.TabStop = False
        Me.PicSt3_Fbs0_2_Bkf00.Visible = False
        '
        'PicSt3_Fbs0_6_Bkf00
        '
        Me.PicSt3_Fbs0_6_Bkf00.Location = New System.Drawing.Point(1219, 147)
        Me.PicSt3_Fbs0_6_Bkf00.Name = "PicSt3_Fbs0_6_Bkf00"
        Me.PicSt3_Fbs0_6_Bkf00.Size = New System.Drawing.Size(13, 11)
        Me.PicSt3_Fbs0_6_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_6_Bkf00.TabIndex = 450
        Me.PicSt3_Fbs0_6_Bkf00.TabStop = False
        Me.PicSt3_Fbs0_6_Bkf00.Visible = False
        '
        'PicSt3_Fbs0_0_Val00
        '
        Me.PicSt3_Fbs0_0_Val00.Location = New System.Drawing.Point(-1, 164)
        Me.PicSt3_Fbs0_0_Val00.Name = "PicSt3_Fbs0_0_Val00"
        Me.PicSt3_Fbs0_0_Val00.Size = New System.Drawing.Size(19, 12)
        Me.PicSt3_Fbs0_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_0_Val00.TabIndex = 451
        Me.PicSt3_Fbs0_0_Val00.TabStop = False
        Me.PicSt3_Fbs0_0_Val00.Visible = False
        '
        'PicSt3_Fbs0_0_Val01
        '
        Me.PicSt3_Fbs0_0_Val01.Location = New System.Drawing.Point(23, 164)
        Me.PicSt3_Fbs0_0_Val01.Name = "PicSt3_Fbs0_0_Val01"
        Me.PicSt3_Fbs0_0_Val01.Size = New System.Drawing.Size(17, 12)
        Me.PicSt3_Fbs0_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_0_Val01.TabIndex = 452
        Me.PicSt3_Fbs0_0_Val01.TabStop = False
        Me.PicSt3_Fbs0_0_Val01.Visible = False
        '
        'PicSt3_Fbs0_6_Val00
        '
        Me.PicSt3_Fbs0_6_Val00.Location = New System.Drawing.Point(45, 164)
        Me.PicSt3_Fbs0_6_Val00.Name = "PicSt3_Fbs0_6_Val00"
        Me.PicSt3_Fbs0_6_Val00.Size = New System.Drawing.Size(16, 12)
        Me.PicSt3_Fbs0_6_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_6_Val00.TabIndex = 453
        Me.PicSt3_Fbs0_6_Val00.TabStop = False
        Me.PicSt3_Fbs0_6_Val00.Visible = False
        '
        'PicSt3_Fbs0_6_Val01
        '
        Me.PicSt3_Fbs0_6_Val01.Location = New System.Drawing.Point(68, 164)
        Me.PicSt3_Fbs0_6_Val01.Name = "PicSt3_Fbs0_6_Val01"
        Me.PicSt3_Fbs0_6_Val01.Size = New System.Drawing.Size(16, 12)
        Me.PicSt3_Fbs0_6_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_6_Val01.TabIndex = 454
        Me.PicSt3_Fbs0_6_Val01.TabStop = False
        Me.PicSt3_Fbs0_6_Val01.Visible = False
        '
        'PicSt3_Fbs0_8_Val00
        '
        Me.PicSt3_Fbs0_8_Val00.Location = New System.Drawing.Point(91, 164)
        Me.PicSt3_Fbs0_8_Val00.Name = "PicSt3_Fbs0_8_Val00"
        Me.PicSt3_Fbs0_8_Val00.Size = New System.Drawing.Size(16, 12)
        Me.PicSt3_Fbs0_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_8_Val00.TabIndex = 455
        Me.PicSt3_Fbs0_8_Val00.TabStop = False
        Me.PicSt3_Fbs0_8_Val00.Visible = False
        '
        'PicSt3_Fbs0_1_Val00
        '
        Me.PicSt3_Fbs0_1_Val00.Location = New System.Drawing.Point(111, 164)
        Me.PicSt3_Fbs0_1_Val00.Name = "PicSt3_Fbs0_1_Val00"
        Me.PicSt3_Fbs0_1_Val00.Size = New System.Drawing.Size(15, 12)
        Me.PicSt3_Fbs0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_1_Val00.TabIndex = 456
        Me.PicSt3_Fbs0_1_Val00.TabStop = False
        Me.PicSt3_Fbs0_1_Val00.Visible = False
        '
        'PicSt3_Fbs0_7_Val00
        '
        Me.PicSt3_Fbs0_7_Val00.Location = New System.Drawing.Point(133, 164)
        Me.PicSt3_Fbs0_7_Val00.Name = "PicSt3_Fbs0_7_Val00"
        Me.PicSt3_Fbs0_7_Val00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Fbs0_7_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_7_Val00.TabIndex = 457
        Me.PicSt3_Fbs0_7_Val00.TabStop = False
        Me.PicSt3_Fbs0_7_Val00.Visible = False
        '
        'PicSt3_Fbs0_8_Val01
        '
        Me.PicSt3_Fbs0_8_Val01.Location = New System.Drawing.Point(152, 164)
        Me.PicSt3_Fbs0_8_Val01.Name = "PicSt3_Fbs0_8_Val01"
        Me.PicSt3_Fbs0_8_Val01.Size = New System.Drawing.Size(12, 12)
        Me.PicSt3_Fbs0_8_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_8_Val01.TabIndex = 458
        Me.PicSt3_Fbs0_8_Val01.TabStop = False
        Me.PicSt3_Fbs0_8_Val01.Visible = False
        '
        'PicSt3_Fbs0_8_Val02
        '
        Me.PicSt3_Fbs0_8_Val02.Location = New System.Drawing.Point(171, 164)
        Me.PicSt3_Fbs0_8_Val02.Name = "PicSt3_Fbs0_8_Val02"
        Me.PicSt3_Fbs0_8_Val02.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Fbs0_8_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_8_Val02.TabIndex = 459
        Me.PicSt3_Fbs0_8_Val02.TabStop = False
        Me.PicSt3_Fbs0_8_Val02.Visible = False
        '
        'PicSt3_Fbs0_10_Val00
        '
        Me.PicSt3_Fbs0_10_Val00.Location = New System.Drawing.Point(189, 164)
        Me.PicSt3_Fbs0_10_Val00.Name = "PicSt3_Fbs0_10_Val00"
        Me.PicSt3_Fbs0_10_Val00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Fbs0_10_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_10_Val00.TabIndex = 460
        Me.PicSt3_Fbs0_10_Val00.TabStop = False
        Me.PicSt3_Fbs0_10_Val00.Visible = False
        '
        'PicSt3_Fbs0_15_Val00
        '
        Me.PicSt3_Fbs0_15_Val00.Location = New System.Drawing.Point(208, 164)
        Me.PicSt3_Fbs0_15_Val00.Name = "PicSt3_Fbs0_15_Val00"
        Me.PicSt3_Fbs0_15_Val00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Fbs0_15_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_15_Val00.TabIndex = 461
        Me.PicSt3_Fbs0_15_Val00.TabStop = False
        Me.PicSt3_Fbs0_15_Val00.Visible = False
        '
        'PicSt3_Fbs0_13_Val00
        '
        Me.PicSt3_Fbs0_13_Val00.Location = New System.Drawing.Point(227, 164)
        Me.PicSt3_Fbs0_13_Val00.Name = "PicSt3_Fbs0_13_Val00"
        Me.PicSt3_Fbs0_13_Val00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt3_Fbs0_13_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_13_Val00.TabIndex = 462
        Me.PicSt3_Fbs0_13_Val00.TabStop = False
        Me.PicSt3_Fbs0_13_Val00.Visible = False
        '
        'PicSt3_Fbs0_6_Val02
        '
        Me.PicSt3_Fbs0_6_Val02.Location = New System.Drawing.Point(245, 164)
        Me.PicSt3_Fbs0_6_Val02.Name = "PicSt3_Fbs0_6_Val02"
        Me.PicSt3_Fbs0_6_Val02.Size = New System.Drawing.Size(12, 12)
        Me.PicSt3_Fbs0_6_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_6_Val02.TabIndex = 463
        Me.PicSt3_Fbs0_6_Val02.TabStop = False
        Me.PicSt3_Fbs0_6_Val02.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1261, 672)
        Me.Controls.Add(Me.PicSt3_Fbs0_6_Val02)
        Me.Controls.Add(Me.PicSt3_Fbs0_13_Val00)
        Me.Controls.Add(Me.PicSt3_Fbs0_15_Val00)
        Me.Controls.Add(Me.PicSt3_Fbs0_10_Val00)
        Me.Controls.Add(Me.PicSt3_Fbs0_8_Val02)
        Me.Controls.Add(Me.PicSt3_Fbs0_8_Val01)
        Me.Controls.Add(Me.PicSt3_Fbs0_7_Val00)
        Me.Controls.Add(Me.PicSt3_Fbs0_1_Val00)
        Me.Controls.Add(Me.PicSt3_Fbs0_8_Val00)
        Me.Controls.Add(Me.PicSt3_Fbs0_6_Val01)
        Me.Controls.Add(Me.PicSt3_Fbs0_6_Val00)
        Me.Controls.Add(Me.PicSt3_Fbs0_0_Val01)
        Me.Controls.Add(Me.PicSt3_Fbs0_0_Val00)
        Me.Controls.Add(Me.PicSt3_Fbs0_6_Bkf00)
        Me.Controls.Add(Me.PicSt3_Fbs0_2_Bkf00)
        Me.Controls.Add(Me.PicSt3_Fbs0_15)
        Me.Controls.Add(Me.PicSt3_Fbs0_14)
        Me.Controls.Add(Me.PicSt3_Fbs0_13)
        Me.Controls.Add(Me.PicSt3_Fbs0_12)
        Me.Controls.Add(Me.PicSt3_Fbs0_11)
        Me.Controls.Add(Me.PicSt3_Fbs0_10)
        Me.Controls.Add(Me.PicSt3_Fbs0_9)
        Me.Controls.Add(Me.PicSt3_Fbs0_8)
        Me.Controls.Add(Me.PicSt3_Fbs0_7)
        Me.Controls.Add(Me.PicSt3_Fbs0_6)
        Me.Controls.Add(Me.PicSt3_Fbs0_5)
        Me.Controls.Add(Me.PicSt3_Fbs0_4)
        Me.Controls.Add(Me.PicSt3_Fbs0_3)
        Me.Controls.Add(Me.PicSt3_Fbs0_2)
        Me.Controls.Add(Me.PicSt3_Fbs0_1)
        Me.Controls.Add(Me.PicSt3_Sfs2_14_Val00)
        Me.Controls.Add(Me.PicSt3_Sfs2_16)
        Me.Controls.Add(Me.PicSt3_Sfs2_15)
        Me.Controls.Add(Me.PicSt3_Sfs2_14)
        Me.Controls.Add(Me.PicSt3_Sfs2_13)
        Me.Controls.Add(Me.PicSt3_Sfs2_12)
        Me.Controls.Add(Me.PicSt3_Sfs2_11)
        Me.Controls.Add(Me.PicSt3_Sfs1_6_Val01)
        Me.Controls.Add(Me.PicSt3_Sfs1_6_Val00)
        Me.Controls.Add(Me.PicSt3_Sfs1_7_Val01)
        Me.Controls.Add(Me.PicSt3_Sfs1_5_Val01)
        Me.Controls.Add(Me.PicSt3_Sfs1_10_Val00)
        Me.Controls.Add(Me.PicSt3_Sfs1_5_Val00)
        Me.Controls.Add(Me.PicSt3_Sfs1_7_Val00)
        Me.Controls.Add(Me.PicSt3_Sfs1_4_Val00)
        Me.Controls.Add(Me.PicSt3_Sfs1_2_Val00)
        Me.Controls.Add(Me.PicSt3_Sfs1_0_Val01)
        Me.Controls.Add(Me.PicSt3_Sfs1_1_Val00)
        Me.Controls.Add(Me.PicSt3_Sfs1_0_Val00)
        Me.Controls.Add(Me.PicSt3_Sfs1_10)
        Me.Controls.Add(Me.PicSt3_Sfs1_9)
        Me.Controls.Add(Me.PicSt3_Sfs1_8)
        Me.Controls.Add(Me.PicSt3_Sfs1_7)
        Me.Controls.Add(Me.PicSt3_Sfs1_6)
        Me.Controls.Add(Me.PicSt3_Sfs1_5)
        Me.Controls.Add(Me.PicSt3_Sfs0_2_Val03)
        Me.Controls.Add(Me.PicSt3_Sfs0_2_Val02)
        Me.Controls.Add(Me.PicSt3_Sfs0_2_Val01)
        Me.Controls.Add(Me.PicSt3_Sfs0_4_Val00)
        Me.Controls.Add(Me.PicSt3_Sfs0_0_Val01)
        Me.Controls.Add(Me.PicSt3_Sfs0_2_Val00)
        Me.Controls.Add(Me.PicSt3_Sfs0_1_Val00)
        Me.Controls.Add(Me.PicSt3_Sfs0_0_Val00)
        Me.Controls.Add(Me.PicSt3_Sfs0_2_Bkf00)
        Me.Controls.Add(Me.PicSt3_Sfs0_0_Bkf01)
        Me.Controls.Add(Me.PicSt3_Sfs0_0_Bkf00)
        Me.Controls.Add(Me.PicSt3_Sfs0_4)
        Me.Controls.Add(Me.PicSt3_Sfs0_3)
        Me.Controls.Add(Me.PicSt3_Sfs0_2)
        Me.Controls.Add(Me.PicSt3_Sfs0_1)
        Me.Controls.Add(Me.PicSt3_Sfs0_0)
        Me.Controls.Add(Me.PicSt3_Robo0_5_Val01)
        Me.Controls.Add(Me.PicSt3_Robo0_8_Val01)
        Me.Controls.Add(Me.PicSt3_Robo0_5_Val00)
        Me.Controls.Add(Me.PicSt3_Robo0_13_Val00)
        Me.Controls.Add(Me.PicSt3_Robo0_8_Val00)
        Me.Controls.Add(Me.PicSt3_Robo0_11_Val01)
        Me.Controls.Add(Me.PicSt3_Robo0_11_Val00)
        Me.Controls.Add(Me.PicSt3_Robo0_8_Bkf00)
        Me.Controls.Add(Me.PicSt3_Robo0_7_Bkf00)
        Me.Controls.Add(Me.PicSt3_Robo0_13)
        Me.Controls.Add(Me.PicSt3_Robo0_12)
        Me.Controls.Add(Me.PicSt3_Robo0_11)
        Me.Controls.Add(Me.PicSt3_Robo0_10)
        Me.Controls.Add(Me.PicSt3_Robo0_9)
        Me.Controls.Add(Me.PicSt3_Robo0_8)
        Me.Controls.Add(Me.PicSt3_Robo0_7)
        Me.Controls.Add(Me.PicSt3_Robo0_6)
        Me.Controls.Add(Me.PicSt3_Robo0_5)
        Me.Controls.Add(Me.PicSt3_Robo0_4)
        Me.Controls.Add(Me.PicSt3_Robo0_3)
        Me.Controls.Add(Me.PicSt3_Robo0_2)
        Me.Controls.Add(Me.PicSt3_Robo0_1)
        Me.Controls.Add(Me.PicSt3_Robo0_0)
        Me.Controls.Add(Me.PicSt3_HouDai0_3_Val00)
        Me.Controls.Add(Me.PicSt3_HouDai0_7_Val00)
        Me.Controls.Add(Me.PicSt3_HouDai0_7)
        Me.Controls.Add(Me.PicSt3_HouDai0_6)
        Me.Controls.Add(Me.PicSt3_HouDai0_5)
        Me.Controls.Add(Me.PicSt3_HouDai0_4)
        Me.Controls.Add(Me.PicSt3_HouDai0_3)
        Me.Controls.Add(Me.PicSt3_HouDai0_1_Val02)
        Me.Controls.Add(Me.PicSt3_HouDai0_1_Val01)
        Me.Controls.Add(Me.PicSt3_HouDai0_1_Val00)
        Me.Controls.Add(Me.PicSt3_HouDai0_2_Val00)
        Me.Controls.Add(Me.PicSt3_HouDai0_1_Bkf00)
        Me.Controls.Add(Me.PicSt3_HouDai0_0_Bkf00)
        Me.Controls.Add(Me.PicSt3_HouDai0_2)
        Me.Controls.Add(Me.PicSt3_HouDai0_1)
        Me.Controls.Add(Me.PicSt3_HouDai0_0)
        Me.Controls.Add(Me.PicSt3_Hou2_4_Val00)
        Me.Controls.Add(Me.PicSt3_Hou2_0_Val01)
        Me.Controls.Add(Me.PicSt3_Hou2_0_Val00)
        Me.Controls.Add(Me.PicSt3_Hou2_1_Val00)
        Me.Controls.Add(Me.PicSt3_Hou2_4_Bkf00)
        Me.Controls.Add(Me.PicSt3_Hou2_4)
        Me.Controls.Add(Me.PicSt3_Hou2_3)
        Me.Controls.Add(Me.PicSt3_Hou2_2)
        Me.Controls.Add(Me.PicSt3_Hou2_1)
        Me.Controls.Add(Me.PicSt3_Hou0_3_Bkf00)
        Me.Controls.Add(Me.PicSt3_Hou0_2_Val00)
        Me.Controls.Add(Me.PicSt3_Hou0_0_Val01)
        Me.Controls.Add(Me.PicSt3_Hou0_0_Val00)
        Me.Controls.Add(Me.PicSt3_Hou0_1_Val00)
        Me.Controls.Add(Me.PicSt3_Hou0_0_Bkf00)
        Me.Controls.Add(Me.PicSt3_Hou0_3)
        Me.Controls.Add(Me.PicSt3_Hou0_2)
        Me.Controls.Add(Me.PicSt3_Hou0_1)
        Me.Controls.Add(Me.PicSt3_Huch_0_4_Val00)
        Me.Controls.Add(Me.PicSt3_Huch_0_4)
        Me.Controls.Add(Me.PicSt3_Huch_0_3)
        Me.Controls.Add(Me.PicSt3_Huch_0_2)
        Me.Controls.Add(Me.PicSt3_Huch_0_1)
        Me.Controls.Add(Me.PicSt3_Huch_0_0)
        Me.Controls.Add(Me.PicGameSelect0_2)
        Me.Controls.Add(Me.PicGameSelect0_1)
        Me.Controls.Add(Me.PicGameSelect0_0)
        Me.Controls.Add(Me.PicSt2_Fbs0_6_Val03)
        Me.Controls.Add(Me.PicSt2_Fbs0_5_Val03)
        Me.Controls.Add(Me.PicSt2_Fbs0_6_Val02)
        Me.Controls.Add(Me.PicSt2_Fbs0_6_Val01)
        Me.Controls.Add(Me.PicSt2_Fbs0_5_Val02)
        Me.Controls.Add(Me.PicSt2_Fbs0_5_Val01)
        Me.Controls.Add(Me.PicSt2_Fbs0_9_Val00)
        Me.Controls.Add(Me.PicSt2_Fbs0_1_Val00)
        Me.Controls.Add(Me.PicSt2_Fbs0_5_Val00)
        Me.Controls.Add(Me.PicSt2_Fbs0_8_Val00)
        Me.Controls.Add(Me.PicSt2_Fbs0_6_Val00)
        Me.Controls.Add(Me.PicSt2_Fbs0_6_Bkf00)
        Me.Controls.Add(Me.PicSt2_Fbs0_5_Bkf00)
        Me.Controls.Add(Me.PicSt2_Fbs0_2_Bkf00)
        Me.Controls.Add(Me.PicSt2_Fbs0_9)
        Me.Controls.Add(Me.PicSt2_Fbs0_8)
        Me.Controls.Add(Me.PicSt2_Fbs0_7)
        Me.Controls.Add(Me.PicSt2_Fbs0_6)
        Me.Controls.Add(Me.PicSt2_Fbs0_5)
        Me.Controls.Add(Me.PicSt2_Fbs0_4)
        Me.Controls.Add(Me.PicSt2_Fbs0_3)
        Me.Controls.Add(Me.PicSt2_Fbs0_2)
        Me.Controls.Add(Me.PicSt2_Fbs0_1)
        Me.Controls.Add(Me.PicSt2_Sfs2_8_Val03)
        Me.Controls.Add(Me.PicSt2_Sfs2_8_Val02)
        Me.Controls.Add(Me.PicSt2_Sfs2_8_Val01)
        Me.Controls.Add(Me.PicSt2_Sfs2_5_Val01)
        Me.Controls.Add(Me.PicSt2_Sfs2_5_Val00)
        Me.Controls.Add(Me.PicSt2_Sfs2_13_Val00)
        Me.Controls.Add(Me.PicSt2_Sfs2_8_Val00)
        Me.Controls.Add(Me.PicSt2_Sfs2_11_Val01)
        Me.Controls.Add(Me.PicSt2_Sfs2_11_Val00)
        Me.Controls.Add(Me.PicSt2_Sfs2_8_Bkf00)
        Me.Controls.Add(Me.PicSt2_Sfs2_7_Bkf00)
        Me.Controls.Add(Me.PicSt2_Sfs2_13)
        Me.Controls.Add(Me.PicSt2_Sfs2_12)
        Me.Controls.Add(Me.PicSt2_Sfs2_11)
        Me.Controls.Add(Me.PicSt2_Sfs2_10)
        Me.Controls.Add(Me.PicSt2_Sfs2_9)
        Me.Controls.Add(Me.PicSt2_Sfs2_8)
        Me.Controls.Add(Me.PicSt2_Sfs2_7)
        Me.Controls.Add(Me.PicSt2_Sfs2_6)
        Me.Controls.Add(Me.PicSt2_Sfs2_5)
        Me.Controls.Add(Me.PicSt2_Sfs2_4)
        Me.Controls.Add(Me.PicSt2_Sfs2_3)
        Me.Controls.Add(Me.PicSt2_Sfs2_2)
        Me.Controls.Add(Me.PicSt2_Sfs1_5_Val04)
        Me.Controls.Add(Me.PicSt2_Sfs1_5_Val03)
        Me.Controls.Add(Me.PicSt2_Sfs1_4_Val01)
        Me.Controls.Add(Me.PicSt2_Sfs1_5_Val02)
        Me.Controls.Add(Me.PicSt2_Sfs1_0_Val01)
        Me.Controls.Add(Me.PicSt2_Sfs1_7_Val00)
        Me.Controls.Add(Me.PicSt2_Sfs1_5_Val01)
        Me.Controls.Add(Me.PicSt2_Sfs1_5_Val00)
        Me.Controls.Add(Me.PicSt2_Sfs1_4_Val00)
        Me.Controls.Add(Me.PicSt2_Sfs1_1_Val00)
        Me.Controls.Add(Me.PicSt2_Sfs1_0_Val00)
        Me.Controls.Add(Me.PicSt2_Sfs1_4_Bkf00)
        Me.Controls.Add(Me.PicSt2_Sfs1_3_Bkf00)
        Me.Controls.Add(Me.PicSt2_Sfs1_7)
        Me.Controls.Add(Me.PicSt2_Sfs1_6)
        Me.Controls.Add(Me.PicSt2_Sfs1_5)
        Me.Controls.Add(Me.PicSt2_Sfs1_4)
        Me.Controls.Add(Me.PicSt2_Sfs1_3)
        Me.Controls.Add(Me.PicSt2_Sfs1_2)
        Me.Controls.Add(Me.PicSt2_Sfs1_1)
        Me.Controls.Add(Me.PicSt2_Hou1_2_Val00)
        Me.Controls.Add(Me.PicSt2_Hou1_0_Val02)
        Me.Controls.Add(Me.PicSt2_Hou1_0_Val01)
        Me.Controls.Add(Me.PicSt2_Hou1_1_Val00)
        Me.Controls.Add(Me.PicSt2_Hou1_0_Val00)
        Me.Controls.Add(Me.PicSt2_Hou1_0_Bkf00)
        Me.Controls.Add(Me.PicSt2_Hou1_2)
        Me.Controls.Add(Me.PicSt2_Hou1_1)
        Me.Controls.Add(Me.PicSt2_Huch_0_3_Val02)
        Me.Controls.Add(Me.PicSt2_Huch_0_3_Val01)
        Me.Controls.Add(Me.PicSt2_Huch_0_3_Val00)
        Me.Controls.Add(Me.PicSt2_Huch_0_4_Val00)
        Me.Controls.Add(Me.PicSt2_Huch_0_4)
        Me.Controls.Add(Me.PicSt2_Huch_0_3)
        Me.Controls.Add(Me.PicSt2_Huch_0_2)
        Me.Controls.Add(Me.PicSt2_Huch_0_1)
        Me.Controls.Add(Me.PicSt2_Huch_0_0)
        Me.Controls.Add(Me.PicSt2_Sfs0_4_Val03)
        Me.Controls.Add(Me.PicSt2_Sfs0_2_Val00)
        Me.Controls.Add(Me.PicSt2_Sfs0_3_Val00)
        Me.Controls.Add(Me.PicSt2_Sfs0_4_Val02)
        Me.Controls.Add(Me.PicSt2_Sfs0_3_Val01)
        Me.Controls.Add(Me.PicSt2_Sfs0_2_Val01)
        Me.Controls.Add(Me.PicSt2_Sfs0_4_Val01)
        Me.Controls.Add(Me.PicSt2_Sfs0_4_Val00)
        Me.Controls.Add(Me.PicSt2_Sfs0_7_Val00)
        Me.Controls.Add(Me.PicSt2_Sfs0_1_Val00)
        Me.Controls.Add(Me.PicSt2_Sfs0_7)
        Me.Controls.Add(Me.PicSt2_Sfs0_6)
        Me.Controls.Add(Me.PicSt2_Sfs0_5)
        Me.Controls.Add(Me.PicSt2_Sfs0_4)
        Me.Controls.Add(Me.PicSt2_Sfs0_3)
        Me.Controls.Add(Me.PicSt2_Sfs0_2)
        Me.Controls.Add(Me.PicSt2_HouDai1_5_Val00)
        Me.Controls.Add(Me.PicSt2_HouDai1_0_Val00)
        Me.Controls.Add(Me.PicSt2_HouDai1_5)
        Me.Controls.Add(Me.PicSt2_HouDai1_4)
        Me.Controls.Add(Me.PicSt2_HouDai1_3)
        Me.Controls.Add(Me.PicSt2_HouDai1_2)
        Me.Controls.Add(Me.PicSt2_HouDai0_0_Val01)
        Me.Controls.Add(Me.PicSt2_HouDai0_2_Val00)
        Me.Controls.Add(Me.PicSt2_HouDai0_1_Val00)
        Me.Controls.Add(Me.PicSt2_HouDai0_0_Val00)
        Me.Controls.Add(Me.PicSt2_HouDai0_0_Bkf00)
        Me.Controls.Add(Me.PicSt2_HouDai0_3)
        Me.Controls.Add(Me.PicSt2_HouDai0_2)
        Me.Controls.Add(Me.PicSt2_HouDai0_1)
        Me.Controls.Add(Me.PicSt2_Hou0_3_Val00)
        Me.Controls.Add(Me.PicSt2_Hou0_1_Val00)
        Me.Controls.Add(Me.PicSt2_Hou0_0_Val00)
        Me.Controls.Add(Me.PicSt2_Hou0_3_Bkf00)
        Me.Controls.Add(Me.PicSt2_Hou0_3)
        Me.Controls.Add(Me.PicSt2_Hou0_2)
        Me.Controls.Add(Me.PicSt2_Hou0_1)
        Me.Controls.Add(Me.PicSt2_Hou0_0)
        Me.Controls.Add(Me.PicPlay_Text_0_1)
        Me.Controls.Add(Me.PicPlay_Text_0_0)
        Me.Controls.Add(Me.PicStart_Text_0_1)
        Me.Controls.Add(Me.PicStart_Text_0_0)
        Me.Controls.Add(Me.PicItem0_0)
        Me.Controls.Add(Me.PicGameOver_J04)
        Me.Controls.Add(Me.PicGameOver_J03)
        Me.Controls.Add(Me.PicGameOver_J02)
        Me.Controls.Add(Me.PicGameOver_J01)
        Me.Controls.Add(Me.PicBack_Wide_6_0_0)
        Me.Controls.Add(Me.PicBack_Wide_5_0_0)
        Me.Controls.Add(Me.PicBack_Wide_4_0_0)
        Me.Controls.Add(Me.PicText_CGCA_1_1)
        Me.Controls.Add(Me.PicText_EndEnemyRoll_1_1)
        Me.Controls.Add(Me.PicText_FinalEnemy_1_1)
        Me.Controls.Add(Me.PicText_EnemyRoll_1_1)
        Me.Controls.Add(Me.PicText_VulcanFighter_1_1)
        Me.Controls.Add(Me.PicText_SRSG_1_1)
        Me.Controls.Add(Me.PicText_ThankYou_1_1)
        Me.Controls.Add(Me.PicText_GoodShooter_1_1)
        Me.Controls.Add(Me.PicText_AllClear_1_1)
        Me.Controls.Add(Me.PicText_CGOA_1_1)
        Me.Controls.Add(Me.PicText_EiroStage_1_1)
        Me.Controls.Add(Me.PicBack_Wide_3_0_0)
        Me.Controls.Add(Me.PicBack_Wide_2_0_0)
        Me.Controls.Add(Me.PicText_EndCd00)
        Me.Controls.Add(Me.PicText_CdCg00)
        Me.Controls.Add(Me.PicCdCg01_CFR05)
        Me.Controls.Add(Me.PicCdCg01_CFR04)
        Me.Controls.Add(Me.PicCdCg01_CFR03)
        Me.Controls.Add(Me.PicCdCg01_CFR02)
        Me.Controls.Add(Me.PicCdCg15)
        Me.Controls.Add(Me.PicCdCg14)
        Me.Controls.Add(Me.PicCdCg13)
        Me.Controls.Add(Me.PicCdCg12)
        Me.Controls.Add(Me.PicCdCg11)
        Me.Controls.Add(Me.PicCdCg10)
        Me.Controls.Add(Me.PicCdCg09)
        Me.Controls.Add(Me.PicCdCg08)
        Me.Controls.Add(Me.PicCdCg07)
        Me.Controls.Add(Me.PicCdCg06)
        Me.Controls.Add(Me.PicCdCg05)
        Me.Controls.Add(Me.PicCdCg04)
        Me.Controls.Add(Me.PicCdCg03)
        Me.Controls.Add(Me.PicCdCg02)
        Me.Controls.Add(Me.PicCdCg01)
        Me.Controls.Add(Me.PicCdCg00)
        Me.Controls.Add(Me.PicLayerCg14_03)
        Me.Controls.Add(Me.PicLayerCg14_02)
        Me.Controls.Add(Me.PicLayerCg14_01)
        Me.Controls.Add(Me.PicLayerCg14_04)
        Me.Controls.Add(Me.PicJikiSelect01)
        Me.Controls.Add(Me.PicBack_Wide_1_0_0)
        Me.Controls.Add(Me.PicBack_Wide_0_0_0)
        Me.Controls.Add(Me.PicText_NextStage_1_1)
        Me.Controls.Add(Me.PicText_GameClear_1_1)
        Me.Controls.Add(Me.PicSt1_Fbs1_2_Val00)
        Me.Controls.Add(Me.PicSt1_Fbs1_4_Val04)
        Me.Controls.Add(Me.PicSt1_Fbs1_4_Val03)
        Me.Controls.Add(Me.PicSt1_Fbs1_4_Val02)
        Me.Controls.Add(Me.PicSt1_Fbs1_4_Val01)
        Me.Controls.Add(Me.PicSt1_Fbs1_6_Val01)
        Me.Controls.Add(Me.PicSt1_Fbs1_6_Val00)
        Me.Controls.Add(Me.PicSt1_Fbs1_9_Val00)
        Me.Controls.Add(Me.PicSt1_Fbs1_5_Val00)
        Me.Controls.Add(Me.PicSt1_Fbs1_4_Val00)
        Me.Controls.Add(Me.PicSt1_Fbs1_1_Val01)
        Me.Controls.Add(Me.PicSt1_Fbs1_1_Val00)
        Me.Controls.Add(Me.PicSt1_Fbs1_3_Bkf00)
        Me.Controls.Add(Me.PicSt1_Fbs1_2_Bkf00)
        Me.Controls.Add(Me.PicSt1_Fbs1_9)
        Me.Controls.Add(Me.PicSt1_Fbs1_8)
        Me.Controls.Add(Me.PicSt1_Fbs1_7)
        Me.Controls.Add(Me.PicSt1_Fbs1_6)
        Me.Controls.Add(Me.PicSt1_Fbs1_5)
        Me.Controls.Add(Me.PicSt1_Fbs1_4)
        Me.Controls.Add(Me.PicSt1_Fbs1_3)
        Me.Controls.Add(Me.PicSt1_Fbs1_2)
        Me.Controls.Add(Me.PicSt1_Fbs1_1)
        Me.Controls.Add(Me.PicSt1_Fbs1_0)
        Me.Controls.Add(Me.PicSt1_Sfs3_4_Val01)
        Me.Controls.Add(Me.PicSt1_Sfs3_2_Val02)
        Me.Controls.Add(Me.PicSt1_Sfs3_4_Val00)
        Me.Controls.Add(Me.PicSt1_Sfs3_2_Val01)
        Me.Controls.Add(Me.PicSt1_Sfs3_1_Val02)
        Me.Controls.Add(Me.PicSt1_Sfs3_2_Val00)
        Me.Controls.Add(Me.PicSt1_Sfs3_1_Val01)
        Me.Controls.Add(Me.PicSt1_Sfs3_1_Val00)
        Me.Controls.Add(Me.PicSt1_Sfs3_3_Bkf00)
        Me.Controls.Add(Me.PicSt1_Sfs3_5)
        Me.Controls.Add(Me.PicSt1_Sfs3_4)
        Me.Controls.Add(Me.PicSt1_Sfs3_3)
        Me.Controls.Add(Me.PicSt1_Sfs3_2)
        Me.Controls.Add(Me.PicSt1_Sfs3_1)
        Me.Controls.Add(Me.PicSt1_Sfs2_6_Val02)
        Me.Controls.Add(Me.PicSt1_Sfs2_9_Val01)
        Me.Controls.Add(Me.PicSt1_Sfs2_9_Val00)
        Me.Controls.Add(Me.PicSt1_Sfs2_8_Val02)
        Me.Controls.Add(Me.PicSt1_Sfs2_8_Val01)
        Me.Controls.Add(Me.PicSt1_Sfs2_6_Val01)
        Me.Controls.Add(Me.PicSt1_Sfs2_6_Val00)
        Me.Controls.Add(Me.PicSt1_Sfs2_8_Val00)
        Me.Controls.Add(Me.PicSt1_Sfs2_13_Val01)
        Me.Controls.Add(Me.PicSt1_Sfs2_13_Val00)
        Me.Controls.Add(Me.PicSt1_Sfs2_8_Bkf00)
        Me.Controls.Add(Me.PicSt1_Sfs2_5_Bkf00)
        Me.Controls.Add(Me.PicSt1_Sfs2_13)
        Me.Controls.Add(Me.PicSt1_Sfs2_12)
        Me.Controls.Add(Me.PicSt1_Sfs2_11)
        Me.Controls.Add(Me.PicSt1_Sfs2_10)
        Me.Controls.Add(Me.PicSt1_Sfs2_9)
        Me.Controls.Add(Me.PicSt1_Sfs2_8)
        Me.Controls.Add(Me.PicSt1_Sfs2_7)
        Me.Controls.Add(Me.PicSt1_Sfs2_6)
        Me.Controls.Add(Me.PicSt1_Sfs2_5)
        Me.Controls.Add(Me.PicSt1_Sfs2_4)
        Me.Controls.Add(Me.PicSt1_Sfs2_3)
        Me.Controls.Add(Me.PicSt1_Sfs2_2)
        Me.Controls.Add(Me.PicSt1_Sfs2_1)
        Me.Controls.Add(Me.PicText_Warning_1_1)
        Me.Controls.Add(Me.PicSt1_Hou0_7_Val00)
        Me.Controls.Add(Me.PicSt1_Hou0_7)
        Me.Controls.Add(Me.PicSt1_Sfs1_2_Val01)
        Me.Controls.Add(Me.PicSt1_Sfs1_2_Val00)
        Me.Controls.Add(Me.PicSt1_Sfs1_3_Val01)
        Me.Controls.Add(Me.PicSt1_Sfs1_3_Val00)
        Me.Controls.Add(Me.PicSt1_Sfs1_4_Val01)
        Me.Controls.Add(Me.PicSt1_Sfs1_4_Val00)
        Me.Controls.Add(Me.PicSt1_Sfs1_2_Bkf00)
        Me.Controls.Add(Me.PicSt1_Sfs1_0_Bkf00)
        Me.Controls.Add(Me.PicSt1_Sfs1_4)
        Me.Controls.Add(Me.PicSt1_Sfs1_3)
        Me.Controls.Add(Me.PicSt1_Sfs0_2_Val04)
        Me.Controls.Add(Me.PicSt1_Sfs0_2_Val03)
        Me.Controls.Add(Me.PicSt1_Sfs0_2_Val02)
        Me.Controls.Add(Me.PicSt1_Sfs0_2_Val01)
        Me.Controls.Add(Me.PicSt1_Sfs0_2_Val00)
        Me.Controls.Add(Me.PicSt1_Sfs0_0_Val01)
        Me.Controls.Add(Me.PicSt1_Sfs0_1_Val00)
        Me.Controls.Add(Me.PicSt1_Sfs0_0_Val00)
        Me.Controls.Add(Me.PicSt1_Sfs0_2_Bkf00)
        Me.Controls.Add(Me.PicSt1_Sfs0_0_Bkf00)
        Me.Controls.Add(Me.PicSt1_Sfs0_2)
        Me.Controls.Add(Me.PicSt1_Sfs0_1)
        Me.Controls.Add(Me.PicSt1_Hou0_5_Val00)
        Me.Controls.Add(Me.PicSt1_Hou0_4_Val00)
        Me.Controls.Add(Me.PicSt1_Hou0_0_Val01)
        Me.Controls.Add(Me.PicSt1_Hou0_0_Bkf01)
        Me.Controls.Add(Me.PicSt1_Hou0_6)
        Me.Controls.Add(Me.PicSt1_Hou0_5)
        Me.Controls.Add(Me.PicSt1_Hou0_4)
        Me.Controls.Add(Me.PicSt1_Hou0_3_Val02)
        Me.Controls.Add(Me.PicSt1_Hou0_3_Val01)
        Me.Controls.Add(Me.PicSt1_Hou0_3_Val00)
        Me.Controls.Add(Me.PicSt1_Hou0_3)
        Me.Controls.Add(Me.PicSt1_Hou0_2)
        Me.Controls.Add(Me.PicSt1_Hou0_0_Val00)
        Me.Controls.Add(Me.PicSt1_Hou0_1_Val00)
        Me.Controls.Add(Me.PicZbak5bb)
        Me.Controls.Add(Me.PicZbak5b_y)
        Me.Controls.Add(Me.PicZbak5b)
        Me.Controls.Add(Me.PicSt1_Hou0_0_Bkf00)
        Me.Controls.Add(Me.PicSt1_Hou0_1)
        Me.Controls.Add(Me.PicSt1_Hou0_0)
        Me.Controls.Add(Me.PicJikiSuu1234)
        Me.Controls.Add(Me.PicText_StageNo_1_1)
        Me.Controls.Add(Me.PicText_GameStart_1_1)
        Me.Controls.Add(Me.PicShot4_0_Stf00)
        Me.Controls.Add(Me.PicShot4_0)
        Me.Controls.Add(Me.PicShot3_1)
        Me.Controls.Add(Me.PicShot3_0_Stf00)
        Me.Controls.Add(Me.PicShot3_0)
        Me.Controls.Add(Me.PicShot2_0_Stf00)
        Me.Controls.Add(Me.PicShot2_1)
        Me.Controls.Add(Me.PicShot2_0)
        Me.Controls.Add(Me.PicJiki2_1)
        Me.Controls.Add(Me.PicShot1_3)
        Me.Controls.Add(Me.PicShot1_2)
        Me.Controls.Add(Me.PicShot1_1)
        Me.Controls.Add(Me.PicShot1_0_Stf00)
        Me.Controls.Add(Me.PicShot1_0)
        Me.Controls.Add(Me.PicHahenen_0_7)
        Me.Controls.Add(Me.PicMyshot1ygy)
        Me.Controls.Add(Me.PicJiki4_Bkf00)
        Me.Controls.Add(Me.PicJiki3_Bkf00)
        Me.Controls.Add(Me.PicJiki2_Bkf00)
        Me.Controls.Add(Me.PicJiki1_Bkf00)
        Me.Controls.Add(Me.PicJiki4)
        Me.Controls.Add(Me.PicJiki3)
        Me.Controls.Add(Me.PicJiki2)
        Me.Controls.Add(Me.PicJiki1)
        Me.Controls.Add(Me.PicText_GoodLuck_1_1)
        Me.Controls.Add(Me.PicJikiSelect00)
        Me.Controls.Add(Me.PicBack6_0_0)
        Me.Controls.Add(Me.PicBack5_0_0)
        Me.Controls.Add(Me.PicBack4_0_0_Frm00)
        Me.Controls.Add(Me.PicBack4_0_0)
        Me.Controls.Add(Me.PicBack3_0_0)
        Me.Controls.Add(Me.PicBack2_0_0)
        Me.Controls.Add(Me.PicBack1_0_0)
        Me.Controls.Add(Me.PicBack0_0_0)
        Me.Controls.Add(Me.PicTitle00)
        Me.Controls.Add(Me.PicKabegami00)
        Me.DoubleBuffered = True
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VULCAN FIGHTER SF RETRO SHOOTING GAME 3STAGE VB2026 FENNEFEN GAME WORLD LAYER R" &
    "AY -Free Game Trial Edition-"
        CType(Me.PicKabegami00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicTitle00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack0_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack1_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack2_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack3_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack4_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack4_0_0_Frm00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack5_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack6_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJikiSelect00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicText_GoodLuck_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki1_Bkf00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki2_Bkf00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki3_Bkf00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki4_Bkf00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicMyshot1ygy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicHahenen_0_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicShot1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicShot1_0_Stf00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicShot1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicShot1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicShot1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicShot2_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicShot2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicShot2_0_Stf00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicShot3_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicShot3_0_Stf00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicShot3_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicShot4_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicShot4_0_Stf00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicText_GameStart_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicText_StageNo_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJikiSuu1234, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Hou0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Hou0_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Hou0_0_Bkf00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZbak5b, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZbak5b_y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZbak5bb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Hou0_1_Val00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Hou0_0_Val00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Hou0_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Hou0_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Hou0_3_Val00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Hou0_3_Val01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Hou0_3_Val02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Hou0_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Hou0_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Hou0_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Hou0_0_Bkf01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Hou0_0_Val01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Hou0_4_Val00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Hou0_5_Val00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Sfs0_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Sfs0_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Sfs0_0_Bkf00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Sfs0_2_Bkf00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Sfs0_0_Val00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Sfs0_1_Val00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Sfs0_0_Val01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Sfs0_2_Val00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Sfs0_2_Val01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Sfs0_2_Val02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Sfs0_2_Val03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Sfs0_2_Val04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Sfs1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Sfs1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Sfs1_0_Bkf00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Sfs1_2_Bkf00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Sfs1_4_Val00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Sfs1_4_Val01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Sfs1_3_Val00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Sfs1_3_Val01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Sfs1_2_Val00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Sfs1_2_Val01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Hou0_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSt1_Hou0_7_Val00, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
