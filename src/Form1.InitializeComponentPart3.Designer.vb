Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.PicSt1_Hou0_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Hou0_4_Val00.TabIndex = 57
        Me.PicSt1_Hou0_4_Val00.TabStop = False
        Me.PicSt1_Hou0_4_Val00.Visible = False
        '
        'PicSt1_Hou0_5_Val00
        '
        Me.PicSt1_Hou0_5_Val00.Location = New System.Drawing.Point(1123, 31)
        Me.PicSt1_Hou0_5_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Hou0_5_Val00.Name = "PicSt1_Hou0_5_Val00"
        Me.PicSt1_Hou0_5_Val00.Size = New System.Drawing.Size(11, 15)
        Me.PicSt1_Hou0_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Hou0_5_Val00.TabIndex = 58
        Me.PicSt1_Hou0_5_Val00.TabStop = False
        Me.PicSt1_Hou0_5_Val00.Visible = False
        '
        'PicSt1_Sfs0_1
        '
        Me.PicSt1_Sfs0_1.Location = New System.Drawing.Point(1140, 31)
        Me.PicSt1_Sfs0_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs0_1.Name = "PicSt1_Sfs0_1"
        Me.PicSt1_Sfs0_1.Size = New System.Drawing.Size(15, 15)
        Me.PicSt1_Sfs0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs0_1.TabIndex = 59
        Me.PicSt1_Sfs0_1.TabStop = False
        Me.PicSt1_Sfs0_1.Visible = False
        '
        'PicSt1_Sfs0_2
        '
        Me.PicSt1_Sfs0_2.Location = New System.Drawing.Point(1161, 31)
        Me.PicSt1_Sfs0_2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs0_2.Name = "PicSt1_Sfs0_2"
        Me.PicSt1_Sfs0_2.Size = New System.Drawing.Size(13, 15)
        Me.PicSt1_Sfs0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs0_2.TabIndex = 60
        Me.PicSt1_Sfs0_2.TabStop = False
        Me.PicSt1_Sfs0_2.Visible = False
        '
        'PicSt1_Sfs0_0_Bkf00
        '
        Me.PicSt1_Sfs0_0_Bkf00.Location = New System.Drawing.Point(1181, 31)
        Me.PicSt1_Sfs0_0_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs0_0_Bkf00.Name = "PicSt1_Sfs0_0_Bkf00"
        Me.PicSt1_Sfs0_0_Bkf00.Size = New System.Drawing.Size(11, 15)
        Me.PicSt1_Sfs0_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs0_0_Bkf00.TabIndex = 61
        Me.PicSt1_Sfs0_0_Bkf00.TabStop = False
        Me.PicSt1_Sfs0_0_Bkf00.Visible = False
        '
        'PicSt1_Sfs0_2_Bkf00
        '
        Me.PicSt1_Sfs0_2_Bkf00.Location = New System.Drawing.Point(1197, 31)
        Me.PicSt1_Sfs0_2_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs0_2_Bkf00.Name = "PicSt1_Sfs0_2_Bkf00"
        Me.PicSt1_Sfs0_2_Bkf00.Size = New System.Drawing.Size(13, 15)
        Me.PicSt1_Sfs0_2_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs0_2_Bkf00.TabIndex = 62
        Me.PicSt1_Sfs0_2_Bkf00.TabStop = False
        Me.PicSt1_Sfs0_2_Bkf00.Visible = False
        '
        'PicSt1_Sfs0_0_Val00
        '
        Me.PicSt1_Sfs0_0_Val00.Location = New System.Drawing.Point(1219, 31)
        Me.PicSt1_Sfs0_0_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs0_0_Val00.Name = "PicSt1_Sfs0_0_Val00"
        Me.PicSt1_Sfs0_0_Val00.Size = New System.Drawing.Size(13, 15)
        Me.PicSt1_Sfs0_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs0_0_Val00.TabIndex = 63
        Me.PicSt1_Sfs0_0_Val00.TabStop = False
        Me.PicSt1_Sfs0_0_Val00.Visible = False
        '
        'PicSt1_Sfs0_1_Val00
        '
        Me.PicSt1_Sfs0_1_Val00.Location = New System.Drawing.Point(-1, 52)
        Me.PicSt1_Sfs0_1_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs0_1_Val00.Name = "PicSt1_Sfs0_1_Val00"
        Me.PicSt1_Sfs0_1_Val00.Size = New System.Drawing.Size(19, 12)
        Me.PicSt1_Sfs0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs0_1_Val00.TabIndex = 64
        Me.PicSt1_Sfs0_1_Val00.TabStop = False
        Me.PicSt1_Sfs0_1_Val00.Visible = False
        '
        'PicSt1_Sfs0_0_Val01
        '
        Me.PicSt1_Sfs0_0_Val01.Location = New System.Drawing.Point(23, 52)
        Me.PicSt1_Sfs0_0_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs0_0_Val01.Name = "PicSt1_Sfs0_0_Val01"
        Me.PicSt1_Sfs0_0_Val01.Size = New System.Drawing.Size(17, 12)
        Me.PicSt1_Sfs0_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs0_0_Val01.TabIndex = 65
        Me.PicSt1_Sfs0_0_Val01.TabStop = False
        Me.PicSt1_Sfs0_0_Val01.Visible = False
        '
        'PicSt1_Sfs0_2_Val00
        '
        Me.PicSt1_Sfs0_2_Val00.Location = New System.Drawing.Point(45, 52)
        Me.PicSt1_Sfs0_2_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs0_2_Val00.Name = "PicSt1_Sfs0_2_Val00"
        Me.PicSt1_Sfs0_2_Val00.Size = New System.Drawing.Size(16, 12)
        Me.PicSt1_Sfs0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs0_2_Val00.TabIndex = 66
        Me.PicSt1_Sfs0_2_Val00.TabStop = False
        Me.PicSt1_Sfs0_2_Val00.Visible = False
        '
        'PicSt1_Sfs0_2_Val01
        '
        Me.PicSt1_Sfs0_2_Val01.Location = New System.Drawing.Point(68, 52)
        Me.PicSt1_Sfs0_2_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs0_2_Val01.Name = "PicSt1_Sfs0_2_Val01"
        Me.PicSt1_Sfs0_2_Val01.Size = New System.Drawing.Size(16, 12)
        Me.PicSt1_Sfs0_2_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs0_2_Val01.TabIndex = 67
        Me.PicSt1_Sfs0_2_Val01.TabStop = False
        Me.PicSt1_Sfs0_2_Val01.Visible = False
        '
        'PicSt1_Sfs0_2_Val02
        '
        Me.PicSt1_Sfs0_2_Val02.Location = New System.Drawing.Point(91, 52)
        Me.PicSt1_Sfs0_2_Val02.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs0_2_Val02.Name = "PicSt1_Sfs0_2_Val02"
        Me.PicSt1_Sfs0_2_Val02.Size = New System.Drawing.Size(15, 12)
        Me.PicSt1_Sfs0_2_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs0_2_Val02.TabIndex = 68
        Me.PicSt1_Sfs0_2_Val02.TabStop = False
        Me.PicSt1_Sfs0_2_Val02.Visible = False
        '
        'PicSt1_Sfs0_2_Val03
        '
        Me.PicSt1_Sfs0_2_Val03.Location = New System.Drawing.Point(111, 52)
        Me.PicSt1_Sfs0_2_Val03.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs0_2_Val03.Name = "PicSt1_Sfs0_2_Val03"
        Me.PicSt1_Sfs0_2_Val03.Size = New System.Drawing.Size(15, 12)
        Me.PicSt1_Sfs0_2_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs0_2_Val03.TabIndex = 69
        Me.PicSt1_Sfs0_2_Val03.TabStop = False
        Me.PicSt1_Sfs0_2_Val03.Visible = False
        '
        'PicSt1_Sfs0_2_Val04
        '
        Me.PicSt1_Sfs0_2_Val04.Location = New System.Drawing.Point(132, 52)
        Me.PicSt1_Sfs0_2_Val04.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs0_2_Val04.Name = "PicSt1_Sfs0_2_Val04"
        Me.PicSt1_Sfs0_2_Val04.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs0_2_Val04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs0_2_Val04.TabIndex = 70
        Me.PicSt1_Sfs0_2_Val04.TabStop = False
        Me.PicSt1_Sfs0_2_Val04.Visible = False
        '
        'PicSt1_Sfs1_3
        '
        Me.PicSt1_Sfs1_3.Location = New System.Drawing.Point(152, 52)
        Me.PicSt1_Sfs1_3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs1_3.Name = "PicSt1_Sfs1_3"
        Me.PicSt1_Sfs1_3.Size = New System.Drawing.Size(12, 12)
        Me.PicSt1_Sfs1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs1_3.TabIndex = 71
        Me.PicSt1_Sfs1_3.TabStop = False
        Me.PicSt1_Sfs1_3.Visible = False
        '
        'PicSt1_Sfs1_4
        '
        Me.PicSt1_Sfs1_4.Location = New System.Drawing.Point(171, 52)
        Me.PicSt1_Sfs1_4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs1_4.Name = "PicSt1_Sfs1_4"
        Me.PicSt1_Sfs1_4.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs1_4.TabIndex = 72
        Me.PicSt1_Sfs1_4.TabStop = False
        Me.PicSt1_Sfs1_4.Visible = False
        '
        'PicSt1_Sfs1_0_Bkf00
        '
        Me.PicSt1_Sfs1_0_Bkf00.Location = New System.Drawing.Point(189, 52)
        Me.PicSt1_Sfs1_0_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs1_0_Bkf00.Name = "PicSt1_Sfs1_0_Bkf00"
        Me.PicSt1_Sfs1_0_Bkf00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs1_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs1_0_Bkf00.TabIndex = 73
        Me.PicSt1_Sfs1_0_Bkf00.TabStop = False
        Me.PicSt1_Sfs1_0_Bkf00.Visible = False
        '
        'PicSt1_Sfs1_2_Bkf00
        '
        Me.PicSt1_Sfs1_2_Bkf00.Location = New System.Drawing.Point(208, 52)
        Me.PicSt1_Sfs1_2_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs1_2_Bkf00.Name = "PicSt1_Sfs1_2_Bkf00"
        Me.PicSt1_Sfs1_2_Bkf00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs1_2_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs1_2_Bkf00.TabIndex = 74
        Me.PicSt1_Sfs1_2_Bkf00.TabStop = False
        Me.PicSt1_Sfs1_2_Bkf00.Visible = False
        '
        'PicSt1_Sfs1_4_Val00
        '
        Me.PicSt1_Sfs1_4_Val00.Location = New System.Drawing.Point(227, 52)
        Me.PicSt1_Sfs1_4_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs1_4_Val00.Name = "PicSt1_Sfs1_4_Val00"
        Me.PicSt1_Sfs1_4_Val00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs1_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs1_4_Val00.TabIndex = 75
        Me.PicSt1_Sfs1_4_Val00.TabStop = False
        Me.PicSt1_Sfs1_4_Val00.Visible = False
        '
        'PicSt1_Sfs1_4_Val01
        '
        Me.PicSt1_Sfs1_4_Val01.Location = New System.Drawing.Point(245, 52)
        Me.PicSt1_Sfs1_4_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs1_4_Val01.Name = "PicSt1_Sfs1_4_Val01"
        Me.PicSt1_Sfs1_4_Val01.Size = New System.Drawing.Size(12, 12)
        Me.PicSt1_Sfs1_4_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs1_4_Val01.TabIndex = 76
        Me.PicSt1_Sfs1_4_Val01.TabStop = False
        Me.PicSt1_Sfs1_4_Val01.Visible = False
        '
        'PicSt1_Sfs1_3_Val00
        '
        Me.PicSt1_Sfs1_3_Val00.Location = New System.Drawing.Point(264, 52)
        Me.PicSt1_Sfs1_3_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs1_3_Val00.Name = "PicSt1_Sfs1_3_Val00"
        Me.PicSt1_Sfs1_3_Val00.Size = New System.Drawing.Size(12, 12)
        Me.PicSt1_Sfs1_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs1_3_Val00.TabIndex = 77
        Me.PicSt1_Sfs1_3_Val00.TabStop = False
        Me.PicSt1_Sfs1_3_Val00.Visible = False
        '
        'PicSt1_Sfs1_3_Val01
        '
        Me.PicSt1_Sfs1_3_Val01.Location = New System.Drawing.Point(283, 52)
        Me.PicSt1_Sfs1_3_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs1_3_Val01.Name = "PicSt1_Sfs1_3_Val01"
        Me.PicSt1_Sfs1_3_Val01.Size = New System.Drawing.Size(12, 12)
        Me.PicSt1_Sfs1_3_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs1_3_Val01.TabIndex = 78
        Me.PicSt1_Sfs1_3_Val01.TabStop = False
        Me.PicSt1_Sfs1_3_Val01.Visible = False
        '
        'PicSt1_Sfs1_2_Val00
        '
        Me.PicSt1_Sfs1_2_Val00.Location = New System.Drawing.Point(300, 52)
        Me.PicSt1_Sfs1_2_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs1_2_Val00.Name = "PicSt1_Sfs1_2_Val00"
        Me.PicSt1_Sfs1_2_Val00.Size = New System.Drawing.Size(12, 12)
        Me.PicSt1_Sfs1_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs1_2_Val00.TabIndex = 79
        Me.PicSt1_Sfs1_2_Val00.TabStop = False
        Me.PicSt1_Sfs1_2_Val00.Visible = False
        '
        'PicSt1_Sfs1_2_Val01
        '
        Me.PicSt1_Sfs1_2_Val01.Location = New System.Drawing.Point(317, 52)
        Me.PicSt1_Sfs1_2_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs1_2_Val01.Name = "PicSt1_Sfs1_2_Val01"
        Me.PicSt1_Sfs1_2_Val01.Size = New System.Drawing.Size(12, 12)
        Me.PicSt1_Sfs1_2_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs1_2_Val01.TabIndex = 80
        Me.PicSt1_Sfs1_2_Val01.TabStop = False
        Me.PicSt1_Sfs1_2_Val01.Visible = False
        '
        'PicSt1_Hou0_7
        '
        Me.PicSt1_Hou0_7.Location = New System.Drawing.Point(336, 52)
        Me.PicSt1_Hou0_7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Hou0_7.Name = "PicSt1_Hou0_7"
        Me.PicSt1_Hou0_7.Size = New System.Drawing.Size(12, 12)
        Me.PicSt1_Hou0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Hou0_7.TabIndex = 81
        Me.PicSt1_Hou0_7.TabStop = False
        Me.PicSt1_Hou0_7.Visible = False
        '
        'PicSt1_Hou0_7_Val00
        '
        Me.PicSt1_Hou0_7_Val00.Location = New System.Drawing.Point(355, 52)
        Me.PicSt1_Hou0_7_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Hou0_7_Val00.Name = "PicSt1_Hou0_7_Val00"
        Me.PicSt1_Hou0_7_Val00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Hou0_7_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Hou0_7_Val00.TabIndex = 82
        Me.PicSt1_Hou0_7_Val00.TabStop = False
        Me.PicSt1_Hou0_7_Val00.Visible = False
        '
        'PicText_Warning_1_1
        '
        Me.PicText_Warning_1_1.Location = New System.Drawing.Point(373, 52)
        Me.PicText_Warning_1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_Warning_1_1.Name = "PicText_Warning_1_1"
        Me.PicText_Warning_1_1.Size = New System.Drawing.Size(13, 12)
        Me.PicText_Warning_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_Warning_1_1.TabIndex = 83
        Me.PicText_Warning_1_1.TabStop = False
        Me.PicText_Warning_1_1.Visible = False
        '
        'PicSt1_Sfs2_1
        '
        Me.PicSt1_Sfs2_1.Location = New System.Drawing.Point(395, 52)
        Me.PicSt1_Sfs2_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs2_1.Name = "PicSt1_Sfs2_1"
        Me.PicSt1_Sfs2_1.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_1.TabIndex = 84
        Me.PicSt1_Sfs2_1.TabStop = False
        Me.PicSt1_Sfs2_1.Visible = False
        '
        'PicSt1_Sfs2_2
        '
        Me.PicSt1_Sfs2_2.Location = New System.Drawing.Point(413, 52)
        Me.PicSt1_Sfs2_2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs2_2.Name = "PicSt1_Sfs2_2"
        Me.PicSt1_Sfs2_2.Size = New System.Drawing.Size(15, 12)
        Me.PicSt1_Sfs2_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_2.TabIndex = 85
        Me.PicSt1_Sfs2_2.TabStop = False
        Me.PicSt1_Sfs2_2.Visible = False
        '
        'PicSt1_Sfs2_3
        '
        Me.PicSt1_Sfs2_3.Location = New System.Drawing.Point(435, 52)
        Me.PicSt1_Sfs2_3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs2_3.Name = "PicSt1_Sfs2_3"
        Me.PicSt1_Sfs2_3.Size = New System.Drawing.Size(15, 12)
        Me.PicSt1_Sfs2_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_3.TabIndex = 86
        Me.PicSt1_Sfs2_3.TabStop = False
        Me.PicSt1_Sfs2_3.Visible = False
        '
        'PicSt1_Sfs2_4
        '
        Me.PicSt1_Sfs2_4.Location = New System.Drawing.Point(455, 52)
        Me.PicSt1_Sfs2_4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs2_4.Name = "PicSt1_Sfs2_4"
        Me.PicSt1_Sfs2_4.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs2_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_4.TabIndex = 87
        Me.PicSt1_Sfs2_4.TabStop = False
        Me.PicSt1_Sfs2_4.Visible = False
        '
        'PicSt1_Sfs2_5
        '
        Me.PicSt1_Sfs2_5.Location = New System.Drawing.Point(475, 52)
        Me.PicSt1_Sfs2_5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs2_5.Name = "PicSt1_Sfs2_5"
        Me.PicSt1_Sfs2_5.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs2_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_5.TabIndex = 88
        Me.PicSt1_Sfs2_5.TabStop = False
        Me.PicSt1_Sfs2_5.Visible = False
        '
        'PicSt1_Sfs2_6
        '
        Me.PicSt1_Sfs2_6.Location = New System.Drawing.Point(495, 52)
        Me.PicSt1_Sfs2_6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs2_6.Name = "PicSt1_Sfs2_6"
        Me.PicSt1_Sfs2_6.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs2_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_6.TabIndex = 89
        Me.PicSt1_Sfs2_6.TabStop = False
        Me.PicSt1_Sfs2_6.Visible = False
        '
        'PicSt1_Sfs2_7
        '
        Me.PicSt1_Sfs2_7.Location = New System.Drawing.Point(515, 52)
        Me.PicSt1_Sfs2_7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs2_7.Name = "PicSt1_Sfs2_7"
        Me.PicSt1_Sfs2_7.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs2_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_7.TabIndex = 90
        Me.PicSt1_Sfs2_7.TabStop = False
        Me.PicSt1_Sfs2_7.Visible = False
        '
        'PicSt1_Sfs2_8
        '
        Me.PicSt1_Sfs2_8.Location = New System.Drawing.Point(535, 52)
        Me.PicSt1_Sfs2_8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs2_8.Name = "PicSt1_Sfs2_8"
        Me.PicSt1_Sfs2_8.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs2_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_8.TabIndex = 91
        Me.PicSt1_Sfs2_8.TabStop = False
        Me.PicSt1_Sfs2_8.Visible = False
        '
        'PicSt1_Sfs2_9
        '
        Me.PicSt1_Sfs2_9.Location = New System.Drawing.Point(555, 52)
        Me.PicSt1_Sfs2_9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs2_9.Name = "PicSt1_Sfs2_9"
        Me.PicSt1_Sfs2_9.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs2_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_9.TabIndex = 92
        Me.PicSt1_Sfs2_9.TabStop = False
        Me.PicSt1_Sfs2_9.Visible = False
        '
        'PicSt1_Sfs2_10
        '
        Me.PicSt1_Sfs2_10.Location = New System.Drawing.Point(575, 52)
        Me.PicSt1_Sfs2_10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs2_10.Name = "PicSt1_Sfs2_10"
        Me.PicSt1_Sfs2_10.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs2_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_10.TabIndex = 93
        Me.PicSt1_Sfs2_10.TabStop = False
        Me.PicSt1_Sfs2_10.Visible = False
        '
        'PicSt1_Sfs2_11
        '
        Me.PicSt1_Sfs2_11.Location = New System.Drawing.Point(595, 52)
        Me.PicSt1_Sfs2_11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs2_11.Name = "PicSt1_Sfs2_11"
        Me.PicSt1_Sfs2_11.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs2_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_11.TabIndex = 94
        Me.PicSt1_Sfs2_11.TabStop = False
        Me.PicSt1_Sfs2_11.Visible = False
        '
        'PicSt1_Sfs2_12
        '
        Me.PicSt1_Sfs2_12.Location = New System.Drawing.Point(613, 52)
        Me.PicSt1_Sfs2_12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs2_12.Name = "PicSt1_Sfs2_12"
        Me.PicSt1_Sfs2_12.Size = New System.Drawing.Size(15, 12)
        Me.PicSt1_Sfs2_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_12.TabIndex = 95
        Me.PicSt1_Sfs2_12.TabStop = False
        Me.PicSt1_Sfs2_12.Visible = False
        '
        'PicSt1_Sfs2_13
        '
        Me.PicSt1_Sfs2_13.Location = New System.Drawing.Point(635, 52)
        Me.PicSt1_Sfs2_13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs2_13.Name = "PicSt1_Sfs2_13"
        Me.PicSt1_Sfs2_13.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs2_13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_13.TabIndex = 96
        Me.PicSt1_Sfs2_13.TabStop = False
        Me.PicSt1_Sfs2_13.Visible = False
        '
        'PicSt1_Sfs2_5_Bkf00
        '
        Me.PicSt1_Sfs2_5_Bkf00.Location = New System.Drawing.Point(653, 52)
        Me.PicSt1_Sfs2_5_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs2_5_Bkf00.Name = "PicSt1_Sfs2_5_Bkf00"
        Me.PicSt1_Sfs2_5_Bkf00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs2_5_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_5_Bkf00.TabIndex = 97
        Me.PicSt1_Sfs2_5_Bkf00.TabStop = False
        Me.PicSt1_Sfs2_5_Bkf00.Visible = False
        '
        'PicSt1_Sfs2_8_Bkf00
        '
        Me.PicSt1_Sfs2_8_Bkf00.Location = New System.Drawing.Point(672, 52)
        Me.PicSt1_Sfs2_8_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs2_8_Bkf00.Name = "PicSt1_Sfs2_8_Bkf00"
        Me.PicSt1_Sfs2_8_Bkf00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs2_8_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_8_Bkf00.TabIndex = 98
        Me.PicSt1_Sfs2_8_Bkf00.TabStop = False
        Me.PicSt1_Sfs2_8_Bkf00.Visible = False
        '
        'PicSt1_Sfs2_13_Val00
        '
        Me.PicSt1_Sfs2_13_Val00.Location = New System.Drawing.Point(691, 52)
        Me.PicSt1_Sfs2_13_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs2_13_Val00.Name = "PicSt1_Sfs2_13_Val00"
        Me.PicSt1_Sfs2_13_Val00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs2_13_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_13_Val00.TabIndex = 99
        Me.PicSt1_Sfs2_13_Val00.TabStop = False
        Me.PicSt1_Sfs2_13_Val00.Visible = False
        '
        'PicSt1_Sfs2_13_Val01
        '
        Me.PicSt1_Sfs2_13_Val01.Location = New System.Drawing.Point(709, 52)
        Me.PicSt1_Sfs2_13_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs2_13_Val01.Name = "PicSt1_Sfs2_13_Val01"
        Me.PicSt1_Sfs2_13_Val01.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs2_13_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_13_Val01.TabIndex = 100
        Me.PicSt1_Sfs2_13_Val01.TabStop = False
        Me.PicSt1_Sfs2_13_Val01.Visible = False
        '
        'PicSt1_Sfs2_8_Val00
        '
        Me.PicSt1_Sfs2_8_Val00.Location = New System.Drawing.Point(729, 52)
        Me.PicSt1_Sfs2_8_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs2_8_Val00.Name = "PicSt1_Sfs2_8_Val00"
        Me.PicSt1_Sfs2_8_Val00.Size = New System.Drawing.Size(12, 12)
        Me.PicSt1_Sfs2_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_8_Val00.TabIndex = 101
        Me.PicSt1_Sfs2_8_Val00.TabStop = False
        Me.PicSt1_Sfs2_8_Val00.Visible = False
        '
        'PicSt1_Sfs2_6_Val00
        '
        Me.PicSt1_Sfs2_6_Val00.Location = New System.Drawing.Point(747, 52)
        Me.PicSt1_Sfs2_6_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs2_6_Val00.Name = "PicSt1_Sfs2_6_Val00"
        Me.PicSt1_Sfs2_6_Val00.Size = New System.Drawing.Size(12, 12)
        Me.PicSt1_Sfs2_6_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_6_Val00.TabIndex = 102
        Me.PicSt1_Sfs2_6_Val00.TabStop = False
        Me.PicSt1_Sfs2_6_Val00.Visible = False
        '
        'PicSt1_Sfs2_6_Val01
        '
        Me.PicSt1_Sfs2_6_Val01.Location = New System.Drawing.Point(765, 52)
        Me.PicSt1_Sfs2_6_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs2_6_Val01.Name = "PicSt1_Sfs2_6_Val01"
        Me.PicSt1_Sfs2_6_Val01.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs2_6_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_6_Val01.TabIndex = 103
        Me.PicSt1_Sfs2_6_Val01.TabStop = False
        Me.PicSt1_Sfs2_6_Val01.Visible = False
        '
        'PicSt1_Sfs2_8_Val01
        '
        Me.PicSt1_Sfs2_8_Val01.Location = New System.Drawing.Point(784, 52)
        Me.PicSt1_Sfs2_8_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs2_8_Val01.Name = "PicSt1_Sfs2_8_Val01"
        Me.PicSt1_Sfs2_8_Val01.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs2_8_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_8_Val01.TabIndex = 104
        Me.PicSt1_Sfs2_8_Val01.TabStop = False
        Me.PicSt1_Sfs2_8_Val01.Visible = False
        '
        'PicSt1_Sfs2_8_Val02
        '
        Me.PicSt1_Sfs2_8_Val02.Location = New System.Drawing.Point(803, 52)
        Me.PicSt1_Sfs2_8_Val02.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs2_8_Val02.Name = "PicSt1_Sfs2_8_Val02"
        Me.PicSt1_Sfs2_8_Val02.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs2_8_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_8_Val02.TabIndex = 105
        Me.PicSt1_Sfs2_8_Val02.TabStop = False
        Me.PicSt1_Sfs2_8_Val02.Visible = False
        '
        'PicSt1_Sfs2_9_Val00
        '
        Me.PicSt1_Sfs2_9_Val00.Location = New System.Drawing.Point(821, 52)
        Me.PicSt1_Sfs2_9_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs2_9_Val00.Name = "PicSt1_Sfs2_9_Val00"
        Me.PicSt1_Sfs2_9_Val00.Size = New System.Drawing.Size(11, 12)
        Me.PicSt1_Sfs2_9_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_9_Val00.TabIndex = 106
        Me.PicSt1_Sfs2_9_Val00.TabStop = False
        Me.PicSt1_Sfs2_9_Val00.Visible = False
        '
        'PicSt1_Sfs2_9_Val01
        '
        Me.PicSt1_Sfs2_9_Val01.Location = New System.Drawing.Point(839, 52)
        Me.PicSt1_Sfs2_9_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs2_9_Val01.Name = "PicSt1_Sfs2_9_Val01"
        Me.PicSt1_Sfs2_9_Val01.Size = New System.Drawing.Size(12, 12)
        Me.PicSt1_Sfs2_9_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_9_Val01.TabIndex = 107
        Me.PicSt1_Sfs2_9_Val01.TabStop = False
        Me.PicSt1_Sfs2_9_Val01.Visible = False
        '
        'PicSt1_Sfs2_6_Val02
        '
        Me.PicSt1_Sfs2_6_Val02.Location = New System.Drawing.Point(857, 52)
        Me.PicSt1_Sfs2_6_Val02.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs2_6_Val02.Name = "PicSt1_Sfs2_6_Val02"
        Me.PicSt1_Sfs2_6_Val02.Size = New System.Drawing.Size(12, 12)
        Me.PicSt1_Sfs2_6_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs2_6_Val02.TabIndex = 108
        Me.PicSt1_Sfs2_6_Val02.TabStop = False
        Me.PicSt1_Sfs2_6_Val02.Visible = False
        '
        'PicSt1_Sfs3_1
        '
        Me.PicSt1_Sfs3_1.Location = New System.Drawing.Point(875, 52)
        Me.PicSt1_Sfs3_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs3_1.Name = "PicSt1_Sfs3_1"
        Me.PicSt1_Sfs3_1.Size = New System.Drawing.Size(12, 12)
        Me.PicSt1_Sfs3_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs3_1.TabIndex = 109
        Me.PicSt1_Sfs3_1.TabStop = False
        Me.PicSt1_Sfs3_1.Visible = False
        '
        'PicSt1_Sfs3_2
        '
        Me.PicSt1_Sfs3_2.Location = New System.Drawing.Point(893, 52)
        Me.PicSt1_Sfs3_2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs3_2.Name = "PicSt1_Sfs3_2"
        Me.PicSt1_Sfs3_2.Size = New System.Drawing.Size(12, 12)
        Me.PicSt1_Sfs3_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs3_2.TabIndex = 110
        Me.PicSt1_Sfs3_2.TabStop = False
        Me.PicSt1_Sfs3_2.Visible = False
        '
        'PicSt1_Sfs3_3
        '
        Me.PicSt1_Sfs3_3.Location = New System.Drawing.Point(911, 52)
        Me.PicSt1_Sfs3_3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs3_3.Name = "PicSt1_Sfs3_3"
        Me.PicSt1_Sfs3_3.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs3_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs3_3.TabIndex = 111
        Me.PicSt1_Sfs3_3.TabStop = False
        Me.PicSt1_Sfs3_3.Visible = False
        '
        'PicSt1_Sfs3_4
        '
        Me.PicSt1_Sfs3_4.Location = New System.Drawing.Point(931, 52)
        Me.PicSt1_Sfs3_4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs3_4.Name = "PicSt1_Sfs3_4"
        Me.PicSt1_Sfs3_4.Size = New System.Drawing.Size(12, 12)
        Me.PicSt1_Sfs3_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs3_4.TabIndex = 112
        Me.PicSt1_Sfs3_4.TabStop = False
        Me.PicSt1_Sfs3_4.Visible = False
        '
        'PicSt1_Sfs3_5
        '
        Me.PicSt1_Sfs3_5.Location = New System.Drawing.Point(948, 52)
        Me.PicSt1_Sfs3_5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs3_5.Name = "PicSt1_Sfs3_5"
        Me.PicSt1_Sfs3_5.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs3_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs3_5.TabIndex = 113
        Me.PicSt1_Sfs3_5.TabStop = False
        Me.PicSt1_Sfs3_5.Visible = False
        '
        'PicSt1_Sfs3_3_Bkf00
        '
        Me.PicSt1_Sfs3_3_Bkf00.Location = New System.Drawing.Point(967, 52)
        Me.PicSt1_Sfs3_3_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs3_3_Bkf00.Name = "PicSt1_Sfs3_3_Bkf00"
        Me.PicSt1_Sfs3_3_Bkf00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs3_3_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs3_3_Bkf00.TabIndex = 114
        Me.PicSt1_Sfs3_3_Bkf00.TabStop = False
        Me.PicSt1_Sfs3_3_Bkf00.Visible = False
        '
        'PicSt1_Sfs3_1_Val00
        '
        Me.PicSt1_Sfs3_1_Val00.Location = New System.Drawing.Point(987, 52)
        Me.PicSt1_Sfs3_1_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs3_1_Val00.Name = "PicSt1_Sfs3_1_Val00"
        Me.PicSt1_Sfs3_1_Val00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs3_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs3_1_Val00.TabIndex = 115
        Me.PicSt1_Sfs3_1_Val00.TabStop = False
        Me.PicSt1_Sfs3_1_Val00.Visible = False
        '
        'PicSt1_Sfs3_1_Val01
        '
        Me.PicSt1_Sfs3_1_Val01.Location = New System.Drawing.Point(1005, 52)
        Me.PicSt1_Sfs3_1_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs3_1_Val01.Name = "PicSt1_Sfs3_1_Val01"
        Me.PicSt1_Sfs3_1_Val01.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs3_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs3_1_Val01.TabIndex = 116
        Me.PicSt1_Sfs3_1_Val01.TabStop = False
        Me.PicSt1_Sfs3_1_Val01.Visible = False
        '
        'PicSt1_Sfs3_2_Val00
        '
        Me.PicSt1_Sfs3_2_Val00.Location = New System.Drawing.Point(1027, 52)
        Me.PicSt1_Sfs3_2_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs3_2_Val00.Name = "PicSt1_Sfs3_2_Val00"
        Me.PicSt1_Sfs3_2_Val00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs3_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs3_2_Val00.TabIndex = 117
        Me.PicSt1_Sfs3_2_Val00.TabStop = False
        Me.PicSt1_Sfs3_2_Val00.Visible = False
        '
        'PicSt1_Sfs3_1_Val02
        '
        Me.PicSt1_Sfs3_1_Val02.Location = New System.Drawing.Point(1045, 52)
        Me.PicSt1_Sfs3_1_Val02.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs3_1_Val02.Name = "PicSt1_Sfs3_1_Val02"
        Me.PicSt1_Sfs3_1_Val02.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs3_1_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs3_1_Val02.TabIndex = 118
        Me.PicSt1_Sfs3_1_Val02.TabStop = False
        Me.PicSt1_Sfs3_1_Val02.Visible = False
        '
        'PicSt1_Sfs3_2_Val01
        '
        Me.PicSt1_Sfs3_2_Val01.Location = New System.Drawing.Point(1065, 52)
        Me.PicSt1_Sfs3_2_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs3_2_Val01.Name = "PicSt1_Sfs3_2_Val01"
        Me.PicSt1_Sfs3_2_Val01.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs3_2_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs3_2_Val01.TabIndex = 119
        Me.PicSt1_Sfs3_2_Val01.TabStop = False
        Me.PicSt1_Sfs3_2_Val01.Visible = False
        '
        'PicSt1_Sfs3_4_Val00
        '
        Me.PicSt1_Sfs3_4_Val00.Location = New System.Drawing.Point(1084, 52)
        Me.PicSt1_Sfs3_4_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs3_4_Val00.Name = "PicSt1_Sfs3_4_Val00"
        Me.PicSt1_Sfs3_4_Val00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs3_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs3_4_Val00.TabIndex = 120
        Me.PicSt1_Sfs3_4_Val00.TabStop = False
        Me.PicSt1_Sfs3_4_Val00.Visible = False
        '
        'PicSt1_Sfs3_2_Val02
        '
        Me.PicSt1_Sfs3_2_Val02.Location = New System.Drawing.Point(1104, 52)
        Me.PicSt1_Sfs3_2_Val02.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs3_2_Val02.Name = "PicSt1_Sfs3_2_Val02"
        Me.PicSt1_Sfs3_2_Val02.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Sfs3_2_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs3_2_Val02.TabIndex = 121
        Me.PicSt1_Sfs3_2_Val02.TabStop = False
        Me.PicSt1_Sfs3_2_Val02.Visible = False
        '
        'PicSt1_Sfs3_4_Val01
        '
        Me.PicSt1_Sfs3_4_Val01.Location = New System.Drawing.Point(1123, 52)
        Me.PicSt1_Sfs3_4_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Sfs3_4_Val01.Name = "PicSt1_Sfs3_4_Val01"
        Me.PicSt1_Sfs3_4_Val01.Size = New System.Drawing.Size(11, 12)
        Me.PicSt1_Sfs3_4_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Sfs3_4_Val01.TabIndex = 122
        Me.PicSt1_Sfs3_4_Val01.TabStop = False
        Me.PicSt1_Sfs3_4_Val01.Visible = False
        '
        'PicSt1_Fbs1_0
        '
        Me.PicSt1_Fbs1_0.Location = New System.Drawing.Point(1140, 52)
        Me.PicSt1_Fbs1_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs1_0.Name = "PicSt1_Fbs1_0"
        Me.PicSt1_Fbs1_0.Size = New System.Drawing.Size(15, 12)
        Me.PicSt1_Fbs1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs1_0.TabIndex = 123
        Me.PicSt1_Fbs1_0.TabStop = False
        Me.PicSt1_Fbs1_0.Visible = False
        '
        'PicSt1_Fbs1_1
        '
        Me.PicSt1_Fbs1_1.Location = New System.Drawing.Point(1161, 52)
        Me.PicSt1_Fbs1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs1_1.Name = "PicSt1_Fbs1_1"
        Me.PicSt1_Fbs1_1.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Fbs1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs1_1.TabIndex = 124
        Me.PicSt1_Fbs1_1.TabStop = False
        Me.PicSt1_Fbs1_1.Visible = False
        '
        'PicSt1_Fbs1_2
        '
        Me.PicSt1_Fbs1_2.Location = New System.Drawing.Point(1181, 52)
        Me.PicSt1_Fbs1_2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs1_2.Name = "PicSt1_Fbs1_2"
        Me.PicSt1_Fbs1_2.Size = New System.Drawing.Size(11, 12)
        Me.PicSt1_Fbs1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs1_2.TabIndex = 125
        Me.PicSt1_Fbs1_2.TabStop = False
        Me.PicSt1_Fbs1_2.Visible = False
        '
        'PicSt1_Fbs1_3
        '
        Me.PicSt1_Fbs1_3.Location = New System.Drawing.Point(1197, 52)
        Me.PicSt1_Fbs1_3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs1_3.Name = "PicSt1_Fbs1_3"
        Me.PicSt1_Fbs1_3.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Fbs1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs1_3.TabIndex = 126
        Me.PicSt1_Fbs1_3.TabStop = False
        Me.PicSt1_Fbs1_3.Visible = False
        '
        'PicSt1_Fbs1_4
        '
        Me.PicSt1_Fbs1_4.Location = New System.Drawing.Point(1219, 52)
        Me.PicSt1_Fbs1_4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs1_4.Name = "PicSt1_Fbs1_4"
        Me.PicSt1_Fbs1_4.Size = New System.Drawing.Size(13, 12)
        Me.PicSt1_Fbs1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs1_4.TabIndex = 127
        Me.PicSt1_Fbs1_4.TabStop = False
        Me.PicSt1_Fbs1_4.Visible = False
        '
        'PicSt1_Fbs1_5
        '
        Me.PicSt1_Fbs1_5.Location = New System.Drawing.Point(-1, 71)
        Me.PicSt1_Fbs1_5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs1_5.Name = "PicSt1_Fbs1_5"
        Me.PicSt1_Fbs1_5.Size = New System.Drawing.Size(19, 14)
        Me.PicSt1_Fbs1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs1_5.TabIndex = 128
        Me.PicSt1_Fbs1_5.TabStop = False
        Me.PicSt1_Fbs1_5.Visible = False
        '
        'PicSt1_Fbs1_6
        '
        Me.PicSt1_Fbs1_6.Location = New System.Drawing.Point(23, 71)
        Me.PicSt1_Fbs1_6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs1_6.Name = "PicSt1_Fbs1_6"
        Me.PicSt1_Fbs1_6.Size = New System.Drawing.Size(17, 14)
        Me.PicSt1_Fbs1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs1_6.TabIndex = 129
        Me.PicSt1_Fbs1_6.TabStop = False
        Me.PicSt1_Fbs1_6.Visible = False
        '
        'PicSt1_Fbs1_7
        '
        Me.PicSt1_Fbs1_7.Location = New System.Drawing.Point(45, 71)
        Me.PicSt1_Fbs1_7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs1_7.Name = "PicSt1_Fbs1_7"
        Me.PicSt1_Fbs1_7.Size = New System.Drawing.Size(16, 14)
        Me.PicSt1_Fbs1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs1_7.TabIndex = 130
        Me.PicSt1_Fbs1_7.TabStop = False
        Me.PicSt1_Fbs1_7.Visible = False
        '
        'PicSt1_Fbs1_8
        '
        Me.PicSt1_Fbs1_8.Location = New System.Drawing.Point(68, 71)
        Me.PicSt1_Fbs1_8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs1_8.Name = "PicSt1_Fbs1_8"
        Me.PicSt1_Fbs1_8.Size = New System.Drawing.Size(16, 14)
        Me.PicSt1_Fbs1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs1_8.TabIndex = 131
        Me.PicSt1_Fbs1_8.TabStop = False
        Me.PicSt1_Fbs1_8.Visible = False
        '
        'PicSt1_Fbs1_9
        '
        Me.PicSt1_Fbs1_9.Location = New System.Drawing.Point(91, 71)
        Me.PicSt1_Fbs1_9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs1_9.Name = "PicSt1_Fbs1_9"
        Me.PicSt1_Fbs1_9.Size = New System.Drawing.Size(15, 14)
        Me.PicSt1_Fbs1_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs1_9.TabIndex = 132
        Me.PicSt1_Fbs1_9.TabStop = False
        Me.PicSt1_Fbs1_9.Visible = False
        '
        'PicSt1_Fbs1_2_Bkf00
        '
        Me.PicSt1_Fbs1_2_Bkf00.Location = New System.Drawing.Point(111, 71)
        Me.PicSt1_Fbs1_2_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs1_2_Bkf00.Name = "PicSt1_Fbs1_2_Bkf00"
        Me.PicSt1_Fbs1_2_Bkf00.Size = New System.Drawing.Size(15, 14)
        Me.PicSt1_Fbs1_2_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs1_2_Bkf00.TabIndex = 133
        Me.PicSt1_Fbs1_2_Bkf00.TabStop = False
        Me.PicSt1_Fbs1_2_Bkf00.Visible = False
        '
        'PicSt1_Fbs1_3_Bkf00
        '
        Me.PicSt1_Fbs1_3_Bkf00.Location = New System.Drawing.Point(132, 71)
        Me.PicSt1_Fbs1_3_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs1_3_Bkf00.Name = "PicSt1_Fbs1_3_Bkf00"
        Me.PicSt1_Fbs1_3_Bkf00.Size = New System.Drawing.Size(13, 14)
        Me.PicSt1_Fbs1_3_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs1_3_Bkf00.TabIndex = 134
        Me.PicSt1_Fbs1_3_Bkf00.TabStop = False
        Me.PicSt1_Fbs1_3_Bkf00.Visible = False
        '
        'PicSt1_Fbs1_1_Val00
        '
        Me.PicSt1_Fbs1_1_Val00.Location = New System.Drawing.Point(152, 71)
        Me.PicSt1_Fbs1_1_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs1_1_Val00.Name = "PicSt1_Fbs1_1_Val00"
        Me.PicSt1_Fbs1_1_Val00.Size = New System.Drawing.Size(12, 14)
        Me.PicSt1_Fbs1_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs1_1_Val00.TabIndex = 135
        Me.PicSt1_Fbs1_1_Val00.TabStop = False
        Me.PicSt1_Fbs1_1_Val00.Visible = False
        '
        'PicSt1_Fbs1_1_Val01
        '
        Me.PicSt1_Fbs1_1_Val01.Location = New System.Drawing.Point(171, 71)
        Me.PicSt1_Fbs1_1_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs1_1_Val01.Name = "PicSt1_Fbs1_1_Val01"
        Me.PicSt1_Fbs1_1_Val01.Size = New System.Drawing.Size(13, 14)
        Me.PicSt1_Fbs1_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs1_1_Val01.TabIndex = 136
        Me.PicSt1_Fbs1_1_Val01.TabStop = False
        Me.PicSt1_Fbs1_1_Val01.Visible = False
        '
        'PicSt1_Fbs1_4_Val00
        '
        Me.PicSt1_Fbs1_4_Val00.Location = New System.Drawing.Point(189, 71)
        Me.PicSt1_Fbs1_4_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs1_4_Val00.Name = "PicSt1_Fbs1_4_Val00"
        Me.PicSt1_Fbs1_4_Val00.Size = New System.Drawing.Size(13, 14)
        Me.PicSt1_Fbs1_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs1_4_Val00.TabIndex = 137
        Me.PicSt1_Fbs1_4_Val00.TabStop = False
        Me.PicSt1_Fbs1_4_Val00.Visible = False
        '
        'PicSt1_Fbs1_5_Val00
        '
        Me.PicSt1_Fbs1_5_Val00.Location = New System.Drawing.Point(208, 71)
        Me.PicSt1_Fbs1_5_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs1_5_Val00.Name = "PicSt1_Fbs1_5_Val00"
        Me.PicSt1_Fbs1_5_Val00.Size = New System.Drawing.Size(13, 14)
        Me.PicSt1_Fbs1_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs1_5_Val00.TabIndex = 138
        Me.PicSt1_Fbs1_5_Val00.TabStop = False
        Me.PicSt1_Fbs1_5_Val00.Visible = False
        '
        'PicSt1_Fbs1_9_Val00
        '
        Me.PicSt1_Fbs1_9_Val00.Location = New System.Drawing.Point(227, 71)
        Me.PicSt1_Fbs1_9_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs1_9_Val00.Name = "PicSt1_Fbs1_9_Val00"
        Me.PicSt1_Fbs1_9_Val00.Size = New System.Drawing.Size(13, 14)
        Me.PicSt1_Fbs1_9_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs1_9_Val00.TabIndex = 139
        Me.PicSt1_Fbs1_9_Val00.TabStop = False
        Me.PicSt1_Fbs1_9_Val00.Visible = False
        '
        'PicSt1_Fbs1_6_Val00
        '
        Me.PicSt1_Fbs1_6_Val00.Location = New System.Drawing.Point(245, 71)
        Me.PicSt1_Fbs1_6_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs1_6_Val00.Name = "PicSt1_Fbs1_6_Val00"
        Me.PicSt1_Fbs1_6_Val00.Size = New System.Drawing.Size(12, 14)
        Me.PicSt1_Fbs1_6_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs1_6_Val00.TabIndex = 140
        Me.PicSt1_Fbs1_6_Val00.TabStop = False
        Me.PicSt1_Fbs1_6_Val00.Visible = False
        '
        'PicSt1_Fbs1_6_Val01
        '
        Me.PicSt1_Fbs1_6_Val01.Location = New System.Drawing.Point(264, 71)
        Me.PicSt1_Fbs1_6_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs1_6_Val01.Name = "PicSt1_Fbs1_6_Val01"
        Me.PicSt1_Fbs1_6_Val01.Size = New System.Drawing.Size(12, 14)
        Me.PicSt1_Fbs1_6_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs1_6_Val01.TabIndex = 141
        Me.PicSt1_Fbs1_6_Val01.TabStop = False
        Me.PicSt1_Fbs1_6_Val01.Visible = False
        '
        'PicSt1_Fbs1_4_Val01
        '
        Me.PicSt1_Fbs1_4_Val01.Location = New System.Drawing.Point(283, 71)
        Me.PicSt1_Fbs1_4_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs1_4_Val01.Name = "PicSt1_Fbs1_4_Val01"
        Me.PicSt1_Fbs1_4_Val01.Size = New System.Drawing.Size(12, 14)
        Me.PicSt1_Fbs1_4_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs1_4_Val01.TabIndex = 142
        Me.PicSt1_Fbs1_4_Val01.TabStop = False
        Me.PicSt1_Fbs1_4_Val01.Visible = False
        '
        'PicSt1_Fbs1_4_Val02
        '
        Me.PicSt1_Fbs1_4_Val02.Location = New System.Drawing.Point(300, 71)
        Me.PicSt1_Fbs1_4_Val02.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs1_4_Val02.Name = "PicSt1_Fbs1_4_Val02"
        Me.PicSt1_Fbs1_4_Val02.Size = New System.Drawing.Size(12, 14)
        Me.PicSt1_Fbs1_4_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs1_4_Val02.TabIndex = 143
        Me.PicSt1_Fbs1_4_Val02.TabStop = False
        Me.PicSt1_Fbs1_4_Val02.Visible = False
        '
        'PicSt1_Fbs1_4_Val03
        '
        Me.PicSt1_Fbs1_4_Val03.Location = New System.Drawing.Point(317, 71)
        Me.PicSt1_Fbs1_4_Val03.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs1_4_Val03.Name = "PicSt1_Fbs1_4_Val03"
        Me.PicSt1_Fbs1_4_Val03.Size = New System.Drawing.Size(12, 14)
        Me.PicSt1_Fbs1_4_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs1_4_Val03.TabIndex = 144
        Me.PicSt1_Fbs1_4_Val03.TabStop = False
        Me.PicSt1_Fbs1_4_Val03.Visible = False
        '
        'PicSt1_Fbs1_4_Val04
        '
        Me.PicSt1_Fbs1_4_Val04.Location = New System.Drawing.Point(336, 71)
        Me.PicSt1_Fbs1_4_Val04.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs1_4_Val04.Name = "PicSt1_Fbs1_4_Val04"
        Me.PicSt1_Fbs1_4_Val04.Size = New System.Drawing.Size(12, 14)
        Me.PicSt1_Fbs1_4_Val04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs1_4_Val04.TabIndex = 145
        Me.PicSt1_Fbs1_4_Val04.TabStop = False
        Me.PicSt1_Fbs1_4_Val04.Visible = False
        '
        'PicSt1_Fbs1_2_Val00
        '
        Me.PicSt1_Fbs1_2_Val00.Location = New System.Drawing.Point(355, 71)
        Me.PicSt1_Fbs1_2_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Fbs1_2_Val00.Name = "PicSt1_Fbs1_2_Val00"
        Me.PicSt1_Fbs1_2_Val00.Size = New System.Drawing.Size(13, 14)
        Me.PicSt1_Fbs1_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs1_2_Val00.TabIndex = 146
        Me.PicSt1_Fbs1_2_Val00.TabStop = False
        Me.PicSt1_Fbs1_2_Val00.Visible = False
        '
        'PicText_GameClear_1_1
        '
        Me.PicText_GameClear_1_1.Location = New System.Drawing.Point(373, 71)
        Me.PicText_GameClear_1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_GameClear_1_1.Name = "PicText_GameClear_1_1"
        Me.PicText_GameClear_1_1.Size = New System.Drawing.Size(13, 14)
        Me.PicText_GameClear_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_GameClear_1_1.TabIndex = 147
        Me.PicText_GameClear_1_1.TabStop = False
        Me.PicText_GameClear_1_1.Visible = False
        '
        'PicText_NextStage_1_1
        '
        Me.PicText_NextStage_1_1.Location = New System.Drawing.Point(395, 71)
        Me.PicText_NextStage_1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_NextStage_1_1.Name = "PicText_NextStage_1_1"
        Me.PicText_NextStage_1_1.Size = New System.Drawing.Size(13, 14)
        Me.PicText_NextStage_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_NextStage_1_1.TabIndex = 148
        Me.PicText_NextStage_1_1.TabStop = False
        Me.PicText_NextStage_1_1.Visible = False
        '
        'PicBack_Wide_0_0_0
        '
        Me.PicBack_Wide_0_0_0.Location = New System.Drawing.Point(413, 71)
        Me.PicBack_Wide_0_0_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicBack_Wide_0_0_0.Name = "PicBack_Wide_0_0_0"
        Me.PicBack_Wide_0_0_0.Size = New System.Drawing.Size(15, 14)
        Me.PicBack_Wide_0_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack_Wide_0_0_0.TabIndex = 149
        Me.PicBack_Wide_0_0_0.TabStop = False
        Me.PicBack_Wide_0_0_0.Visible = False
        '
        'PicBack_Wide_1_0_0
        '
        Me.PicBack_Wide_1_0_0.Location = New System.Drawing.Point(435, 71)
        Me.PicBack_Wide_1_0_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicBack_Wide_1_0_0.Name = "PicBack_Wide_1_0_0"
        Me.PicBack_Wide_1_0_0.Size = New System.Drawing.Size(15, 14)
        Me.PicBack_Wide_1_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack_Wide_1_0_0.TabIndex = 150
        Me.PicBack_Wide_1_0_0.TabStop = False
        Me.PicBack_Wide_1_0_0.Visible = False
        '
        'PicJikiSelect01
        '
        Me.PicJikiSelect01.Location = New System.Drawing.Point(455, 71)
        Me.PicJikiSelect01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicJikiSelect01.Name = "PicJikiSelect01"
        Me.PicJikiSelect01.Size = New System.Drawing.Size(13, 14)
        Me.PicJikiSelect01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJikiSelect01.TabIndex = 151
        Me.PicJikiSelect01.TabStop = False
        Me.PicJikiSelect01.Visible = False
        '
        'PicLayerCg14_04
        '
        Me.PicLayerCg14_04.Location = New System.Drawing.Point(475, 71)
        Me.PicLayerCg14_04.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicLayerCg14_04.Name = "PicLayerCg14_04"
        Me.PicLayerCg14_04.Size = New System.Drawing.Size(13, 14)
        Me.PicLayerCg14_04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicLayerCg14_04.TabIndex = 152
        Me.PicLayerCg14_04.TabStop = False
        Me.PicLayerCg14_04.Visible = False
        '
        'PicLayerCg14_01
        '
        Me.PicLayerCg14_01.Location = New System.Drawing.Point(495, 71)
        Me.PicLayerCg14_01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicLayerCg14_01.Name = "PicLayerCg14_01"
        Me.PicLayerCg14_01.Size = New System.Drawing.Size(13, 14)
        Me.PicLayerCg14_01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicLayerCg14_01.TabIndex = 153
        Me.PicLayerCg14_01.TabStop = False
        Me.PicLayerCg14_01.Visible = False
        '
        'PicLayerCg14_02
        '
        Me.PicLayerCg14_02.Location = New System.Drawing.Point(515, 71)
        Me.PicLayerCg14_02.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicLayerCg14_02.Name = "PicLayerCg14_02"
        Me.PicLayerCg14_02.Size = New System.Drawing.Size(13, 14)
        Me.PicLayerCg14_02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicLayerCg14_02.TabIndex = 154
        Me.PicLayerCg14_02.TabStop = False
        Me.PicLayerCg14_02.Visible = False
        '
        'PicLayerCg14_03
        '
        Me.PicLayerCg14_03.Location = New System.Drawing.Point(535, 71)
        Me.PicLayerCg14_03.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicLayerCg14_03.Name = "PicLayerCg14_03"
        Me.PicLayerCg14_03.Size = New System.Drawing.Size(13, 14)
        Me.PicLayerCg14_03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicLayerCg14_03.TabIndex = 155
        Me.PicLayerCg14_03.TabStop = False
        Me.PicLayerCg14_03.Visible = False
        '
        'PicCdCg00
        '
        Me.PicCdCg00.Location = New System.Drawing.Point(555, 71)
        Me.PicCdCg00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg00.Name = "PicCdCg00"
        Me.PicCdCg00.Size = New System.Drawing.Size(13, 14)
        Me.PicCdCg00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg00.TabIndex = 156
        Me.PicCdCg00.TabStop = False
        Me.PicCdCg00.Visible = False
        '
        'PicCdCg01
        '
        Me.PicCdCg01.Location = New System.Drawing.Point(575, 71)
        Me.PicCdCg01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg01.Name = "PicCdCg01"
        Me.PicCdCg01.Size = New System.Drawing.Size(13, 14)
        Me.PicCdCg01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg01.TabIndex = 157
        Me.PicCdCg01.TabStop = False
        Me.PicCdCg01.Visible = False
        '
        'PicCdCg02
        '
        Me.PicCdCg02.Location = New System.Drawing.Point(595, 71)
        Me.PicCdCg02.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg02.Name = "PicCdCg02"
        Me.PicCdCg02.Size = New System.Drawing.Size(13, 14)
        Me.PicCdCg02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg02.TabIndex = 158
        Me.PicCdCg02.TabStop = False
        Me.PicCdCg02.Visible = False
        '
        'PicCdCg03
        '
        Me.PicCdCg03.Location = New System.Drawing.Point(613, 71)
        Me.PicCdCg03.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg03.Name = "PicCdCg03"
        Me.PicCdCg03.Size = New System.Drawing.Size(15, 14)
        Me.PicCdCg03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg03.TabIndex = 159
        Me.PicCdCg03.TabStop = False
        Me.PicCdCg03.Visible = False
        '
        'PicCdCg04
        '
        Me.PicCdCg04.Location = New System.Drawing.Point(635, 71)
        Me.PicCdCg04.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg04.Name = "PicCdCg04"
        Me.PicCdCg04.Size = New System.Drawing.Size(13, 14)

    End Sub

End Class
