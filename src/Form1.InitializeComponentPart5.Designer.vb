Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.PicSt2_HouDai1_2.TabStop = False
        Me.PicSt2_HouDai1_2.Visible = False
        '
        'PicSt2_HouDai1_3
        '
        Me.PicSt2_HouDai1_3.Location = New System.Drawing.Point(555, 91)
        Me.PicSt2_HouDai1_3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_HouDai1_3.Name = "PicSt2_HouDai1_3"
        Me.PicSt2_HouDai1_3.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_HouDai1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_HouDai1_3.TabIndex = 220
        Me.PicSt2_HouDai1_3.TabStop = False
        Me.PicSt2_HouDai1_3.Visible = False
        '
        'PicSt2_HouDai1_4
        '
        Me.PicSt2_HouDai1_4.Location = New System.Drawing.Point(575, 91)
        Me.PicSt2_HouDai1_4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_HouDai1_4.Name = "PicSt2_HouDai1_4"
        Me.PicSt2_HouDai1_4.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_HouDai1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_HouDai1_4.TabIndex = 221
        Me.PicSt2_HouDai1_4.TabStop = False
        Me.PicSt2_HouDai1_4.Visible = False
        '
        'PicSt2_HouDai1_5
        '
        Me.PicSt2_HouDai1_5.Location = New System.Drawing.Point(595, 91)
        Me.PicSt2_HouDai1_5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_HouDai1_5.Name = "PicSt2_HouDai1_5"
        Me.PicSt2_HouDai1_5.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_HouDai1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_HouDai1_5.TabIndex = 222
        Me.PicSt2_HouDai1_5.TabStop = False
        Me.PicSt2_HouDai1_5.Visible = False
        '
        'PicSt2_HouDai1_0_Val00
        '
        Me.PicSt2_HouDai1_0_Val00.Location = New System.Drawing.Point(613, 91)
        Me.PicSt2_HouDai1_0_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_HouDai1_0_Val00.Name = "PicSt2_HouDai1_0_Val00"
        Me.PicSt2_HouDai1_0_Val00.Size = New System.Drawing.Size(15, 12)
        Me.PicSt2_HouDai1_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_HouDai1_0_Val00.TabIndex = 223
        Me.PicSt2_HouDai1_0_Val00.TabStop = False
        Me.PicSt2_HouDai1_0_Val00.Visible = False
        '
        'PicSt2_HouDai1_5_Val00
        '
        Me.PicSt2_HouDai1_5_Val00.Location = New System.Drawing.Point(635, 91)
        Me.PicSt2_HouDai1_5_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_HouDai1_5_Val00.Name = "PicSt2_HouDai1_5_Val00"
        Me.PicSt2_HouDai1_5_Val00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_HouDai1_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_HouDai1_5_Val00.TabIndex = 224
        Me.PicSt2_HouDai1_5_Val00.TabStop = False
        Me.PicSt2_HouDai1_5_Val00.Visible = False
        '
        'PicSt2_Sfs0_2
        '
        Me.PicSt2_Sfs0_2.Location = New System.Drawing.Point(653, 91)
        Me.PicSt2_Sfs0_2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs0_2.Name = "PicSt2_Sfs0_2"
        Me.PicSt2_Sfs0_2.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_Sfs0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_2.TabIndex = 225
        Me.PicSt2_Sfs0_2.TabStop = False
        Me.PicSt2_Sfs0_2.Visible = False
        '
        'PicSt2_Sfs0_3
        '
        Me.PicSt2_Sfs0_3.Location = New System.Drawing.Point(672, 91)
        Me.PicSt2_Sfs0_3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs0_3.Name = "PicSt2_Sfs0_3"
        Me.PicSt2_Sfs0_3.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_Sfs0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_3.TabIndex = 226
        Me.PicSt2_Sfs0_3.TabStop = False
        Me.PicSt2_Sfs0_3.Visible = False
        '
        'PicSt2_Sfs0_4
        '
        Me.PicSt2_Sfs0_4.Location = New System.Drawing.Point(691, 91)
        Me.PicSt2_Sfs0_4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs0_4.Name = "PicSt2_Sfs0_4"
        Me.PicSt2_Sfs0_4.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_Sfs0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_4.TabIndex = 227
        Me.PicSt2_Sfs0_4.TabStop = False
        Me.PicSt2_Sfs0_4.Visible = False
        '
        'PicSt2_Sfs0_5
        '
        Me.PicSt2_Sfs0_5.Location = New System.Drawing.Point(709, 91)
        Me.PicSt2_Sfs0_5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs0_5.Name = "PicSt2_Sfs0_5"
        Me.PicSt2_Sfs0_5.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_Sfs0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_5.TabIndex = 228
        Me.PicSt2_Sfs0_5.TabStop = False
        Me.PicSt2_Sfs0_5.Visible = False
        '
        'PicSt2_Sfs0_6
        '
        Me.PicSt2_Sfs0_6.Location = New System.Drawing.Point(729, 91)
        Me.PicSt2_Sfs0_6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs0_6.Name = "PicSt2_Sfs0_6"
        Me.PicSt2_Sfs0_6.Size = New System.Drawing.Size(12, 12)
        Me.PicSt2_Sfs0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_6.TabIndex = 229
        Me.PicSt2_Sfs0_6.TabStop = False
        Me.PicSt2_Sfs0_6.Visible = False
        '
        'PicSt2_Sfs0_7
        '
        Me.PicSt2_Sfs0_7.Location = New System.Drawing.Point(747, 91)
        Me.PicSt2_Sfs0_7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs0_7.Name = "PicSt2_Sfs0_7"
        Me.PicSt2_Sfs0_7.Size = New System.Drawing.Size(12, 12)
        Me.PicSt2_Sfs0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_7.TabIndex = 230
        Me.PicSt2_Sfs0_7.TabStop = False
        Me.PicSt2_Sfs0_7.Visible = False
        '
        'PicSt2_Sfs0_1_Val00
        '
        Me.PicSt2_Sfs0_1_Val00.Location = New System.Drawing.Point(765, 91)
        Me.PicSt2_Sfs0_1_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs0_1_Val00.Name = "PicSt2_Sfs0_1_Val00"
        Me.PicSt2_Sfs0_1_Val00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_Sfs0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_1_Val00.TabIndex = 231
        Me.PicSt2_Sfs0_1_Val00.TabStop = False
        Me.PicSt2_Sfs0_1_Val00.Visible = False
        '
        'PicSt2_Sfs0_7_Val00
        '
        Me.PicSt2_Sfs0_7_Val00.Location = New System.Drawing.Point(784, 91)
        Me.PicSt2_Sfs0_7_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs0_7_Val00.Name = "PicSt2_Sfs0_7_Val00"
        Me.PicSt2_Sfs0_7_Val00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_Sfs0_7_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_7_Val00.TabIndex = 232
        Me.PicSt2_Sfs0_7_Val00.TabStop = False
        Me.PicSt2_Sfs0_7_Val00.Visible = False
        '
        'PicSt2_Sfs0_4_Val00
        '
        Me.PicSt2_Sfs0_4_Val00.Location = New System.Drawing.Point(803, 91)
        Me.PicSt2_Sfs0_4_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs0_4_Val00.Name = "PicSt2_Sfs0_4_Val00"
        Me.PicSt2_Sfs0_4_Val00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_Sfs0_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_4_Val00.TabIndex = 233
        Me.PicSt2_Sfs0_4_Val00.TabStop = False
        Me.PicSt2_Sfs0_4_Val00.Visible = False
        '
        'PicSt2_Sfs0_4_Val01
        '
        Me.PicSt2_Sfs0_4_Val01.Location = New System.Drawing.Point(821, 91)
        Me.PicSt2_Sfs0_4_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs0_4_Val01.Name = "PicSt2_Sfs0_4_Val01"
        Me.PicSt2_Sfs0_4_Val01.Size = New System.Drawing.Size(11, 12)
        Me.PicSt2_Sfs0_4_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_4_Val01.TabIndex = 234
        Me.PicSt2_Sfs0_4_Val01.TabStop = False
        Me.PicSt2_Sfs0_4_Val01.Visible = False
        '
        'PicSt2_Sfs0_2_Val01
        '
        Me.PicSt2_Sfs0_2_Val01.Location = New System.Drawing.Point(839, 91)
        Me.PicSt2_Sfs0_2_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs0_2_Val01.Name = "PicSt2_Sfs0_2_Val01"
        Me.PicSt2_Sfs0_2_Val01.Size = New System.Drawing.Size(12, 12)
        Me.PicSt2_Sfs0_2_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_2_Val01.TabIndex = 235
        Me.PicSt2_Sfs0_2_Val01.TabStop = False
        Me.PicSt2_Sfs0_2_Val01.Visible = False
        '
        'PicSt2_Sfs0_3_Val01
        '
        Me.PicSt2_Sfs0_3_Val01.Location = New System.Drawing.Point(857, 91)
        Me.PicSt2_Sfs0_3_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs0_3_Val01.Name = "PicSt2_Sfs0_3_Val01"
        Me.PicSt2_Sfs0_3_Val01.Size = New System.Drawing.Size(12, 12)
        Me.PicSt2_Sfs0_3_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_3_Val01.TabIndex = 236
        Me.PicSt2_Sfs0_3_Val01.TabStop = False
        Me.PicSt2_Sfs0_3_Val01.Visible = False
        '
        'PicSt2_Sfs0_4_Val02
        '
        Me.PicSt2_Sfs0_4_Val02.Location = New System.Drawing.Point(875, 91)
        Me.PicSt2_Sfs0_4_Val02.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs0_4_Val02.Name = "PicSt2_Sfs0_4_Val02"
        Me.PicSt2_Sfs0_4_Val02.Size = New System.Drawing.Size(12, 12)
        Me.PicSt2_Sfs0_4_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_4_Val02.TabIndex = 237
        Me.PicSt2_Sfs0_4_Val02.TabStop = False
        Me.PicSt2_Sfs0_4_Val02.Visible = False
        '
        'PicSt2_Sfs0_3_Val00
        '
        Me.PicSt2_Sfs0_3_Val00.Location = New System.Drawing.Point(893, 91)
        Me.PicSt2_Sfs0_3_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs0_3_Val00.Name = "PicSt2_Sfs0_3_Val00"
        Me.PicSt2_Sfs0_3_Val00.Size = New System.Drawing.Size(12, 12)
        Me.PicSt2_Sfs0_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_3_Val00.TabIndex = 239
        Me.PicSt2_Sfs0_3_Val00.TabStop = False
        Me.PicSt2_Sfs0_3_Val00.Visible = False
        '
        'PicSt2_Sfs0_2_Val00
        '
        Me.PicSt2_Sfs0_2_Val00.Location = New System.Drawing.Point(911, 91)
        Me.PicSt2_Sfs0_2_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs0_2_Val00.Name = "PicSt2_Sfs0_2_Val00"
        Me.PicSt2_Sfs0_2_Val00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_Sfs0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_2_Val00.TabIndex = 240
        Me.PicSt2_Sfs0_2_Val00.TabStop = False
        Me.PicSt2_Sfs0_2_Val00.Visible = False
        '
        'PicSt2_Sfs0_4_Val03
        '
        Me.PicSt2_Sfs0_4_Val03.Location = New System.Drawing.Point(931, 91)
        Me.PicSt2_Sfs0_4_Val03.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs0_4_Val03.Name = "PicSt2_Sfs0_4_Val03"
        Me.PicSt2_Sfs0_4_Val03.Size = New System.Drawing.Size(12, 12)
        Me.PicSt2_Sfs0_4_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_4_Val03.TabIndex = 242
        Me.PicSt2_Sfs0_4_Val03.TabStop = False
        Me.PicSt2_Sfs0_4_Val03.Visible = False
        '
        'PicSt2_Huch_0_0
        '
        Me.PicSt2_Huch_0_0.Location = New System.Drawing.Point(948, 91)
        Me.PicSt2_Huch_0_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Huch_0_0.Name = "PicSt2_Huch_0_0"
        Me.PicSt2_Huch_0_0.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_Huch_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Huch_0_0.TabIndex = 243
        Me.PicSt2_Huch_0_0.TabStop = False
        Me.PicSt2_Huch_0_0.Visible = False
        '
        'PicSt2_Huch_0_1
        '
        Me.PicSt2_Huch_0_1.Location = New System.Drawing.Point(967, 91)
        Me.PicSt2_Huch_0_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Huch_0_1.Name = "PicSt2_Huch_0_1"
        Me.PicSt2_Huch_0_1.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_Huch_0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Huch_0_1.TabIndex = 244
        Me.PicSt2_Huch_0_1.TabStop = False
        Me.PicSt2_Huch_0_1.Visible = False
        '
        'PicSt2_Huch_0_2
        '
        Me.PicSt2_Huch_0_2.Location = New System.Drawing.Point(987, 91)
        Me.PicSt2_Huch_0_2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Huch_0_2.Name = "PicSt2_Huch_0_2"
        Me.PicSt2_Huch_0_2.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_Huch_0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Huch_0_2.TabIndex = 245
        Me.PicSt2_Huch_0_2.TabStop = False
        Me.PicSt2_Huch_0_2.Visible = False
        '
        'PicSt2_Huch_0_3
        '
        Me.PicSt2_Huch_0_3.Location = New System.Drawing.Point(1005, 91)
        Me.PicSt2_Huch_0_3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Huch_0_3.Name = "PicSt2_Huch_0_3"
        Me.PicSt2_Huch_0_3.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_Huch_0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Huch_0_3.TabIndex = 246
        Me.PicSt2_Huch_0_3.TabStop = False
        Me.PicSt2_Huch_0_3.Visible = False
        '
        'PicSt2_Huch_0_4
        '
        Me.PicSt2_Huch_0_4.Location = New System.Drawing.Point(1027, 91)
        Me.PicSt2_Huch_0_4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Huch_0_4.Name = "PicSt2_Huch_0_4"
        Me.PicSt2_Huch_0_4.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_Huch_0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Huch_0_4.TabIndex = 247
        Me.PicSt2_Huch_0_4.TabStop = False
        Me.PicSt2_Huch_0_4.Visible = False
        '
        'PicSt2_Huch_0_4_Val00
        '
        Me.PicSt2_Huch_0_4_Val00.Location = New System.Drawing.Point(1045, 91)
        Me.PicSt2_Huch_0_4_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Huch_0_4_Val00.Name = "PicSt2_Huch_0_4_Val00"
        Me.PicSt2_Huch_0_4_Val00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_Huch_0_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Huch_0_4_Val00.TabIndex = 248
        Me.PicSt2_Huch_0_4_Val00.TabStop = False
        Me.PicSt2_Huch_0_4_Val00.Visible = False
        '
        'PicSt2_Huch_0_3_Val00
        '
        Me.PicSt2_Huch_0_3_Val00.Location = New System.Drawing.Point(1065, 91)
        Me.PicSt2_Huch_0_3_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Huch_0_3_Val00.Name = "PicSt2_Huch_0_3_Val00"
        Me.PicSt2_Huch_0_3_Val00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_Huch_0_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Huch_0_3_Val00.TabIndex = 249
        Me.PicSt2_Huch_0_3_Val00.TabStop = False
        Me.PicSt2_Huch_0_3_Val00.Visible = False
        '
        'PicSt2_Huch_0_3_Val01
        '
        Me.PicSt2_Huch_0_3_Val01.Location = New System.Drawing.Point(1084, 91)
        Me.PicSt2_Huch_0_3_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Huch_0_3_Val01.Name = "PicSt2_Huch_0_3_Val01"
        Me.PicSt2_Huch_0_3_Val01.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_Huch_0_3_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Huch_0_3_Val01.TabIndex = 250
        Me.PicSt2_Huch_0_3_Val01.TabStop = False
        Me.PicSt2_Huch_0_3_Val01.Visible = False
        '
        'PicSt2_Huch_0_3_Val02
        '
        Me.PicSt2_Huch_0_3_Val02.Location = New System.Drawing.Point(1104, 91)
        Me.PicSt2_Huch_0_3_Val02.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Huch_0_3_Val02.Name = "PicSt2_Huch_0_3_Val02"
        Me.PicSt2_Huch_0_3_Val02.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_Huch_0_3_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Huch_0_3_Val02.TabIndex = 251
        Me.PicSt2_Huch_0_3_Val02.TabStop = False
        Me.PicSt2_Huch_0_3_Val02.Visible = False
        '
        'PicSt2_Hou1_1
        '
        Me.PicSt2_Hou1_1.Location = New System.Drawing.Point(1123, 91)
        Me.PicSt2_Hou1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Hou1_1.Name = "PicSt2_Hou1_1"
        Me.PicSt2_Hou1_1.Size = New System.Drawing.Size(11, 12)
        Me.PicSt2_Hou1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou1_1.TabIndex = 252
        Me.PicSt2_Hou1_1.TabStop = False
        Me.PicSt2_Hou1_1.Visible = False
        '
        'PicSt2_Hou1_2
        '
        Me.PicSt2_Hou1_2.Location = New System.Drawing.Point(1140, 91)
        Me.PicSt2_Hou1_2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Hou1_2.Name = "PicSt2_Hou1_2"
        Me.PicSt2_Hou1_2.Size = New System.Drawing.Size(15, 12)
        Me.PicSt2_Hou1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou1_2.TabIndex = 253
        Me.PicSt2_Hou1_2.TabStop = False
        Me.PicSt2_Hou1_2.Visible = False
        '
        'PicSt2_Hou1_0_Bkf00
        '
        Me.PicSt2_Hou1_0_Bkf00.Location = New System.Drawing.Point(1161, 91)
        Me.PicSt2_Hou1_0_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Hou1_0_Bkf00.Name = "PicSt2_Hou1_0_Bkf00"
        Me.PicSt2_Hou1_0_Bkf00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_Hou1_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou1_0_Bkf00.TabIndex = 254
        Me.PicSt2_Hou1_0_Bkf00.TabStop = False
        Me.PicSt2_Hou1_0_Bkf00.Visible = False
        '
        'PicSt2_Hou1_0_Val00
        '
        Me.PicSt2_Hou1_0_Val00.Location = New System.Drawing.Point(1181, 91)
        Me.PicSt2_Hou1_0_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Hou1_0_Val00.Name = "PicSt2_Hou1_0_Val00"
        Me.PicSt2_Hou1_0_Val00.Size = New System.Drawing.Size(11, 12)
        Me.PicSt2_Hou1_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou1_0_Val00.TabIndex = 255
        Me.PicSt2_Hou1_0_Val00.TabStop = False
        Me.PicSt2_Hou1_0_Val00.Visible = False
        '
        'PicSt2_Hou1_1_Val00
        '
        Me.PicSt2_Hou1_1_Val00.Location = New System.Drawing.Point(1197, 91)
        Me.PicSt2_Hou1_1_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Hou1_1_Val00.Name = "PicSt2_Hou1_1_Val00"
        Me.PicSt2_Hou1_1_Val00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_Hou1_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou1_1_Val00.TabIndex = 256
        Me.PicSt2_Hou1_1_Val00.TabStop = False
        Me.PicSt2_Hou1_1_Val00.Visible = False
        '
        'PicSt2_Hou1_0_Val01
        '
        Me.PicSt2_Hou1_0_Val01.Location = New System.Drawing.Point(1219, 91)
        Me.PicSt2_Hou1_0_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Hou1_0_Val01.Name = "PicSt2_Hou1_0_Val01"
        Me.PicSt2_Hou1_0_Val01.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_Hou1_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou1_0_Val01.TabIndex = 257
        Me.PicSt2_Hou1_0_Val01.TabStop = False
        Me.PicSt2_Hou1_0_Val01.Visible = False
        '
        'PicSt2_Hou1_0_Val02
        '
        Me.PicSt2_Hou1_0_Val02.Location = New System.Drawing.Point(-1, 110)
        Me.PicSt2_Hou1_0_Val02.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Hou1_0_Val02.Name = "PicSt2_Hou1_0_Val02"
        Me.PicSt2_Hou1_0_Val02.Size = New System.Drawing.Size(19, 11)
        Me.PicSt2_Hou1_0_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou1_0_Val02.TabIndex = 258
        Me.PicSt2_Hou1_0_Val02.TabStop = False
        Me.PicSt2_Hou1_0_Val02.Visible = False
        '
        'PicSt2_Hou1_2_Val00
        '
        Me.PicSt2_Hou1_2_Val00.Location = New System.Drawing.Point(23, 110)
        Me.PicSt2_Hou1_2_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Hou1_2_Val00.Name = "PicSt2_Hou1_2_Val00"
        Me.PicSt2_Hou1_2_Val00.Size = New System.Drawing.Size(17, 11)
        Me.PicSt2_Hou1_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou1_2_Val00.TabIndex = 259
        Me.PicSt2_Hou1_2_Val00.TabStop = False
        Me.PicSt2_Hou1_2_Val00.Visible = False
        '
        'PicSt2_Sfs1_1
        '
        Me.PicSt2_Sfs1_1.Location = New System.Drawing.Point(45, 110)
        Me.PicSt2_Sfs1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs1_1.Name = "PicSt2_Sfs1_1"
        Me.PicSt2_Sfs1_1.Size = New System.Drawing.Size(16, 11)
        Me.PicSt2_Sfs1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_1.TabIndex = 260
        Me.PicSt2_Sfs1_1.TabStop = False
        Me.PicSt2_Sfs1_1.Visible = False
        '
        'PicSt2_Sfs1_2
        '
        Me.PicSt2_Sfs1_2.Location = New System.Drawing.Point(68, 110)
        Me.PicSt2_Sfs1_2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs1_2.Name = "PicSt2_Sfs1_2"
        Me.PicSt2_Sfs1_2.Size = New System.Drawing.Size(16, 11)
        Me.PicSt2_Sfs1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_2.TabIndex = 261
        Me.PicSt2_Sfs1_2.TabStop = False
        Me.PicSt2_Sfs1_2.Visible = False
        '
        'PicSt2_Sfs1_3
        '
        Me.PicSt2_Sfs1_3.Location = New System.Drawing.Point(91, 110)
        Me.PicSt2_Sfs1_3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs1_3.Name = "PicSt2_Sfs1_3"
        Me.PicSt2_Sfs1_3.Size = New System.Drawing.Size(15, 11)
        Me.PicSt2_Sfs1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_3.TabIndex = 262
        Me.PicSt2_Sfs1_3.TabStop = False
        Me.PicSt2_Sfs1_3.Visible = False
        '
        'PicSt2_Sfs1_4
        '
        Me.PicSt2_Sfs1_4.Location = New System.Drawing.Point(111, 110)
        Me.PicSt2_Sfs1_4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs1_4.Name = "PicSt2_Sfs1_4"
        Me.PicSt2_Sfs1_4.Size = New System.Drawing.Size(15, 11)
        Me.PicSt2_Sfs1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_4.TabIndex = 263
        Me.PicSt2_Sfs1_4.TabStop = False
        Me.PicSt2_Sfs1_4.Visible = False
        '
        'PicSt2_Sfs1_5
        '
        Me.PicSt2_Sfs1_5.Location = New System.Drawing.Point(132, 110)
        Me.PicSt2_Sfs1_5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs1_5.Name = "PicSt2_Sfs1_5"
        Me.PicSt2_Sfs1_5.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Sfs1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_5.TabIndex = 264
        Me.PicSt2_Sfs1_5.TabStop = False
        Me.PicSt2_Sfs1_5.Visible = False
        '
        'PicSt2_Sfs1_6
        '
        Me.PicSt2_Sfs1_6.Location = New System.Drawing.Point(152, 110)
        Me.PicSt2_Sfs1_6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs1_6.Name = "PicSt2_Sfs1_6"
        Me.PicSt2_Sfs1_6.Size = New System.Drawing.Size(12, 11)
        Me.PicSt2_Sfs1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_6.TabIndex = 265
        Me.PicSt2_Sfs1_6.TabStop = False
        Me.PicSt2_Sfs1_6.Visible = False
        '
        'PicSt2_Sfs1_7
        '
        Me.PicSt2_Sfs1_7.Location = New System.Drawing.Point(171, 110)
        Me.PicSt2_Sfs1_7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs1_7.Name = "PicSt2_Sfs1_7"
        Me.PicSt2_Sfs1_7.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Sfs1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_7.TabIndex = 266
        Me.PicSt2_Sfs1_7.TabStop = False
        Me.PicSt2_Sfs1_7.Visible = False
        '
        'PicSt2_Sfs1_3_Bkf00
        '
        Me.PicSt2_Sfs1_3_Bkf00.Location = New System.Drawing.Point(189, 110)
        Me.PicSt2_Sfs1_3_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs1_3_Bkf00.Name = "PicSt2_Sfs1_3_Bkf00"
        Me.PicSt2_Sfs1_3_Bkf00.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Sfs1_3_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_3_Bkf00.TabIndex = 267
        Me.PicSt2_Sfs1_3_Bkf00.TabStop = False
        Me.PicSt2_Sfs1_3_Bkf00.Visible = False
        '
        'PicSt2_Sfs1_4_Bkf00
        '
        Me.PicSt2_Sfs1_4_Bkf00.Location = New System.Drawing.Point(208, 110)
        Me.PicSt2_Sfs1_4_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs1_4_Bkf00.Name = "PicSt2_Sfs1_4_Bkf00"
        Me.PicSt2_Sfs1_4_Bkf00.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Sfs1_4_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_4_Bkf00.TabIndex = 268
        Me.PicSt2_Sfs1_4_Bkf00.TabStop = False
        Me.PicSt2_Sfs1_4_Bkf00.Visible = False
        '
        'PicSt2_Sfs1_0_Val00
        '
        Me.PicSt2_Sfs1_0_Val00.Location = New System.Drawing.Point(227, 110)
        Me.PicSt2_Sfs1_0_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs1_0_Val00.Name = "PicSt2_Sfs1_0_Val00"
        Me.PicSt2_Sfs1_0_Val00.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Sfs1_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_0_Val00.TabIndex = 269
        Me.PicSt2_Sfs1_0_Val00.TabStop = False
        Me.PicSt2_Sfs1_0_Val00.Visible = False
        '
        'PicSt2_Sfs1_1_Val00
        '
        Me.PicSt2_Sfs1_1_Val00.Location = New System.Drawing.Point(245, 110)
        Me.PicSt2_Sfs1_1_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs1_1_Val00.Name = "PicSt2_Sfs1_1_Val00"
        Me.PicSt2_Sfs1_1_Val00.Size = New System.Drawing.Size(12, 11)
        Me.PicSt2_Sfs1_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_1_Val00.TabIndex = 270
        Me.PicSt2_Sfs1_1_Val00.TabStop = False
        Me.PicSt2_Sfs1_1_Val00.Visible = False
        '
        'PicSt2_Sfs1_4_Val00
        '
        Me.PicSt2_Sfs1_4_Val00.Location = New System.Drawing.Point(264, 110)
        Me.PicSt2_Sfs1_4_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs1_4_Val00.Name = "PicSt2_Sfs1_4_Val00"
        Me.PicSt2_Sfs1_4_Val00.Size = New System.Drawing.Size(12, 11)
        Me.PicSt2_Sfs1_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_4_Val00.TabIndex = 271
        Me.PicSt2_Sfs1_4_Val00.TabStop = False
        Me.PicSt2_Sfs1_4_Val00.Visible = False
        '
        'PicSt2_Sfs1_5_Val00
        '
        Me.PicSt2_Sfs1_5_Val00.Location = New System.Drawing.Point(283, 110)
        Me.PicSt2_Sfs1_5_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs1_5_Val00.Name = "PicSt2_Sfs1_5_Val00"
        Me.PicSt2_Sfs1_5_Val00.Size = New System.Drawing.Size(12, 11)
        Me.PicSt2_Sfs1_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_5_Val00.TabIndex = 272
        Me.PicSt2_Sfs1_5_Val00.TabStop = False
        Me.PicSt2_Sfs1_5_Val00.Visible = False
        '
        'PicSt2_Sfs1_5_Val01
        '
        Me.PicSt2_Sfs1_5_Val01.Location = New System.Drawing.Point(300, 110)
        Me.PicSt2_Sfs1_5_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs1_5_Val01.Name = "PicSt2_Sfs1_5_Val01"
        Me.PicSt2_Sfs1_5_Val01.Size = New System.Drawing.Size(12, 11)
        Me.PicSt2_Sfs1_5_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_5_Val01.TabIndex = 273
        Me.PicSt2_Sfs1_5_Val01.TabStop = False
        Me.PicSt2_Sfs1_5_Val01.Visible = False
        '
        'PicSt2_Sfs1_7_Val00
        '
        Me.PicSt2_Sfs1_7_Val00.Location = New System.Drawing.Point(317, 110)
        Me.PicSt2_Sfs1_7_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs1_7_Val00.Name = "PicSt2_Sfs1_7_Val00"
        Me.PicSt2_Sfs1_7_Val00.Size = New System.Drawing.Size(12, 11)
        Me.PicSt2_Sfs1_7_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_7_Val00.TabIndex = 274
        Me.PicSt2_Sfs1_7_Val00.TabStop = False
        Me.PicSt2_Sfs1_7_Val00.Visible = False
        '
        'PicSt2_Sfs1_0_Val01
        '
        Me.PicSt2_Sfs1_0_Val01.Location = New System.Drawing.Point(336, 110)
        Me.PicSt2_Sfs1_0_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs1_0_Val01.Name = "PicSt2_Sfs1_0_Val01"
        Me.PicSt2_Sfs1_0_Val01.Size = New System.Drawing.Size(12, 11)
        Me.PicSt2_Sfs1_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_0_Val01.TabIndex = 275
        Me.PicSt2_Sfs1_0_Val01.TabStop = False
        Me.PicSt2_Sfs1_0_Val01.Visible = False
        '
        'PicSt2_Sfs1_5_Val02
        '
        Me.PicSt2_Sfs1_5_Val02.Location = New System.Drawing.Point(355, 110)
        Me.PicSt2_Sfs1_5_Val02.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs1_5_Val02.Name = "PicSt2_Sfs1_5_Val02"
        Me.PicSt2_Sfs1_5_Val02.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Sfs1_5_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_5_Val02.TabIndex = 276
        Me.PicSt2_Sfs1_5_Val02.TabStop = False
        Me.PicSt2_Sfs1_5_Val02.Visible = False
        '
        'PicSt2_Sfs1_4_Val01
        '
        Me.PicSt2_Sfs1_4_Val01.Location = New System.Drawing.Point(373, 110)
        Me.PicSt2_Sfs1_4_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs1_4_Val01.Name = "PicSt2_Sfs1_4_Val01"
        Me.PicSt2_Sfs1_4_Val01.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Sfs1_4_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_4_Val01.TabIndex = 277
        Me.PicSt2_Sfs1_4_Val01.TabStop = False
        Me.PicSt2_Sfs1_4_Val01.Visible = False
        '
        'PicSt2_Sfs1_5_Val03
        '
        Me.PicSt2_Sfs1_5_Val03.Location = New System.Drawing.Point(395, 110)
        Me.PicSt2_Sfs1_5_Val03.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs1_5_Val03.Name = "PicSt2_Sfs1_5_Val03"
        Me.PicSt2_Sfs1_5_Val03.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Sfs1_5_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_5_Val03.TabIndex = 278
        Me.PicSt2_Sfs1_5_Val03.TabStop = False
        Me.PicSt2_Sfs1_5_Val03.Visible = False
        '
        'PicSt2_Sfs1_5_Val04
        '
        Me.PicSt2_Sfs1_5_Val04.Location = New System.Drawing.Point(413, 110)
        Me.PicSt2_Sfs1_5_Val04.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs1_5_Val04.Name = "PicSt2_Sfs1_5_Val04"
        Me.PicSt2_Sfs1_5_Val04.Size = New System.Drawing.Size(15, 11)
        Me.PicSt2_Sfs1_5_Val04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_5_Val04.TabIndex = 279
        Me.PicSt2_Sfs1_5_Val04.TabStop = False
        Me.PicSt2_Sfs1_5_Val04.Visible = False
        '
        'PicSt2_Sfs2_2
        '
        Me.PicSt2_Sfs2_2.Location = New System.Drawing.Point(435, 110)
        Me.PicSt2_Sfs2_2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs2_2.Name = "PicSt2_Sfs2_2"
        Me.PicSt2_Sfs2_2.Size = New System.Drawing.Size(15, 11)
        Me.PicSt2_Sfs2_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_2.TabIndex = 280
        Me.PicSt2_Sfs2_2.TabStop = False
        Me.PicSt2_Sfs2_2.Visible = False
        '
        'PicSt2_Sfs2_3
        '
        Me.PicSt2_Sfs2_3.Location = New System.Drawing.Point(455, 110)
        Me.PicSt2_Sfs2_3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs2_3.Name = "PicSt2_Sfs2_3"
        Me.PicSt2_Sfs2_3.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Sfs2_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_3.TabIndex = 281
        Me.PicSt2_Sfs2_3.TabStop = False
        Me.PicSt2_Sfs2_3.Visible = False
        '
        'PicSt2_Sfs2_4
        '
        Me.PicSt2_Sfs2_4.Location = New System.Drawing.Point(475, 110)
        Me.PicSt2_Sfs2_4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs2_4.Name = "PicSt2_Sfs2_4"
        Me.PicSt2_Sfs2_4.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Sfs2_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_4.TabIndex = 282
        Me.PicSt2_Sfs2_4.TabStop = False
        Me.PicSt2_Sfs2_4.Visible = False
        '
        'PicSt2_Sfs2_5
        '
        Me.PicSt2_Sfs2_5.Location = New System.Drawing.Point(495, 110)
        Me.PicSt2_Sfs2_5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs2_5.Name = "PicSt2_Sfs2_5"
        Me.PicSt2_Sfs2_5.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Sfs2_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_5.TabIndex = 283
        Me.PicSt2_Sfs2_5.TabStop = False
        Me.PicSt2_Sfs2_5.Visible = False
        '
        'PicSt2_Sfs2_6
        '
        Me.PicSt2_Sfs2_6.Location = New System.Drawing.Point(515, 110)
        Me.PicSt2_Sfs2_6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs2_6.Name = "PicSt2_Sfs2_6"
        Me.PicSt2_Sfs2_6.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Sfs2_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_6.TabIndex = 284
        Me.PicSt2_Sfs2_6.TabStop = False
        Me.PicSt2_Sfs2_6.Visible = False
        '
        'PicSt2_Sfs2_7
        '
        Me.PicSt2_Sfs2_7.Location = New System.Drawing.Point(535, 110)
        Me.PicSt2_Sfs2_7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs2_7.Name = "PicSt2_Sfs2_7"
        Me.PicSt2_Sfs2_7.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Sfs2_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_7.TabIndex = 285
        Me.PicSt2_Sfs2_7.TabStop = False
        Me.PicSt2_Sfs2_7.Visible = False
        '
        'PicSt2_Sfs2_8
        '
        Me.PicSt2_Sfs2_8.Location = New System.Drawing.Point(555, 110)
        Me.PicSt2_Sfs2_8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs2_8.Name = "PicSt2_Sfs2_8"
        Me.PicSt2_Sfs2_8.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Sfs2_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_8.TabIndex = 286
        Me.PicSt2_Sfs2_8.TabStop = False
        Me.PicSt2_Sfs2_8.Visible = False
        '
        'PicSt2_Sfs2_9
        '
        Me.PicSt2_Sfs2_9.Location = New System.Drawing.Point(575, 110)
        Me.PicSt2_Sfs2_9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs2_9.Name = "PicSt2_Sfs2_9"
        Me.PicSt2_Sfs2_9.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Sfs2_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_9.TabIndex = 287
        Me.PicSt2_Sfs2_9.TabStop = False
        Me.PicSt2_Sfs2_9.Visible = False
        '
        'PicSt2_Sfs2_10
        '
        Me.PicSt2_Sfs2_10.Location = New System.Drawing.Point(595, 110)
        Me.PicSt2_Sfs2_10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs2_10.Name = "PicSt2_Sfs2_10"
        Me.PicSt2_Sfs2_10.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Sfs2_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_10.TabIndex = 288
        Me.PicSt2_Sfs2_10.TabStop = False
        Me.PicSt2_Sfs2_10.Visible = False
        '
        'PicSt2_Sfs2_11
        '
        Me.PicSt2_Sfs2_11.Location = New System.Drawing.Point(613, 110)
        Me.PicSt2_Sfs2_11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs2_11.Name = "PicSt2_Sfs2_11"
        Me.PicSt2_Sfs2_11.Size = New System.Drawing.Size(15, 11)
        Me.PicSt2_Sfs2_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_11.TabIndex = 289
        Me.PicSt2_Sfs2_11.TabStop = False
        Me.PicSt2_Sfs2_11.Visible = False
        '
        'PicSt2_Sfs2_12
        '
        Me.PicSt2_Sfs2_12.Location = New System.Drawing.Point(635, 110)
        Me.PicSt2_Sfs2_12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs2_12.Name = "PicSt2_Sfs2_12"
        Me.PicSt2_Sfs2_12.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Sfs2_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_12.TabIndex = 290
        Me.PicSt2_Sfs2_12.TabStop = False
        Me.PicSt2_Sfs2_12.Visible = False
        '
        'PicSt2_Sfs2_13
        '
        Me.PicSt2_Sfs2_13.Location = New System.Drawing.Point(653, 110)
        Me.PicSt2_Sfs2_13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs2_13.Name = "PicSt2_Sfs2_13"
        Me.PicSt2_Sfs2_13.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Sfs2_13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_13.TabIndex = 291
        Me.PicSt2_Sfs2_13.TabStop = False
        Me.PicSt2_Sfs2_13.Visible = False
        '
        'PicSt2_Sfs2_7_Bkf00
        '
        Me.PicSt2_Sfs2_7_Bkf00.Location = New System.Drawing.Point(672, 110)
        Me.PicSt2_Sfs2_7_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs2_7_Bkf00.Name = "PicSt2_Sfs2_7_Bkf00"
        Me.PicSt2_Sfs2_7_Bkf00.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Sfs2_7_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_7_Bkf00.TabIndex = 292
        Me.PicSt2_Sfs2_7_Bkf00.TabStop = False
        Me.PicSt2_Sfs2_7_Bkf00.Visible = False
        '
        'PicSt2_Sfs2_8_Bkf00
        '
        Me.PicSt2_Sfs2_8_Bkf00.Location = New System.Drawing.Point(691, 110)
        Me.PicSt2_Sfs2_8_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs2_8_Bkf00.Name = "PicSt2_Sfs2_8_Bkf00"
        Me.PicSt2_Sfs2_8_Bkf00.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Sfs2_8_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_8_Bkf00.TabIndex = 293
        Me.PicSt2_Sfs2_8_Bkf00.TabStop = False
        Me.PicSt2_Sfs2_8_Bkf00.Visible = False
        '
        'PicSt2_Sfs2_11_Val00
        '
        Me.PicSt2_Sfs2_11_Val00.Location = New System.Drawing.Point(729, 110)
        Me.PicSt2_Sfs2_11_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs2_11_Val00.Name = "PicSt2_Sfs2_11_Val00"
        Me.PicSt2_Sfs2_11_Val00.Size = New System.Drawing.Size(12, 11)
        Me.PicSt2_Sfs2_11_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_11_Val00.TabIndex = 295
        Me.PicSt2_Sfs2_11_Val00.TabStop = False
        Me.PicSt2_Sfs2_11_Val00.Visible = False
        '
        'PicSt2_Sfs2_11_Val01
        '
        Me.PicSt2_Sfs2_11_Val01.Location = New System.Drawing.Point(747, 110)
        Me.PicSt2_Sfs2_11_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs2_11_Val01.Name = "PicSt2_Sfs2_11_Val01"
        Me.PicSt2_Sfs2_11_Val01.Size = New System.Drawing.Size(12, 11)
        Me.PicSt2_Sfs2_11_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_11_Val01.TabIndex = 296
        Me.PicSt2_Sfs2_11_Val01.TabStop = False
        Me.PicSt2_Sfs2_11_Val01.Visible = False
        '
        'PicSt2_Sfs2_8_Val00
        '
        Me.PicSt2_Sfs2_8_Val00.Location = New System.Drawing.Point(765, 110)
        Me.PicSt2_Sfs2_8_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs2_8_Val00.Name = "PicSt2_Sfs2_8_Val00"
        Me.PicSt2_Sfs2_8_Val00.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Sfs2_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_8_Val00.TabIndex = 297
        Me.PicSt2_Sfs2_8_Val00.TabStop = False
        Me.PicSt2_Sfs2_8_Val00.Visible = False
        '
        'PicSt2_Sfs2_13_Val00
        '
        Me.PicSt2_Sfs2_13_Val00.Location = New System.Drawing.Point(784, 110)
        Me.PicSt2_Sfs2_13_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs2_13_Val00.Name = "PicSt2_Sfs2_13_Val00"
        Me.PicSt2_Sfs2_13_Val00.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Sfs2_13_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_13_Val00.TabIndex = 298
        Me.PicSt2_Sfs2_13_Val00.TabStop = False
        Me.PicSt2_Sfs2_13_Val00.Visible = False
        '
        'PicSt2_Sfs2_5_Val00
        '
        Me.PicSt2_Sfs2_5_Val00.Location = New System.Drawing.Point(803, 110)
        Me.PicSt2_Sfs2_5_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs2_5_Val00.Name = "PicSt2_Sfs2_5_Val00"
        Me.PicSt2_Sfs2_5_Val00.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Sfs2_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_5_Val00.TabIndex = 299
        Me.PicSt2_Sfs2_5_Val00.TabStop = False
        Me.PicSt2_Sfs2_5_Val00.Visible = False
        '
        'PicSt2_Sfs2_5_Val01
        '
        Me.PicSt2_Sfs2_5_Val01.Location = New System.Drawing.Point(821, 110)
        Me.PicSt2_Sfs2_5_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs2_5_Val01.Name = "PicSt2_Sfs2_5_Val01"
        Me.PicSt2_Sfs2_5_Val01.Size = New System.Drawing.Size(11, 11)
        Me.PicSt2_Sfs2_5_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_5_Val01.TabIndex = 300
        Me.PicSt2_Sfs2_5_Val01.TabStop = False
        Me.PicSt2_Sfs2_5_Val01.Visible = False
        '
        'PicSt2_Sfs2_8_Val01
        '
        Me.PicSt2_Sfs2_8_Val01.Location = New System.Drawing.Point(839, 110)
        Me.PicSt2_Sfs2_8_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs2_8_Val01.Name = "PicSt2_Sfs2_8_Val01"
        Me.PicSt2_Sfs2_8_Val01.Size = New System.Drawing.Size(12, 11)
        Me.PicSt2_Sfs2_8_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_8_Val01.TabIndex = 301
        Me.PicSt2_Sfs2_8_Val01.TabStop = False
        Me.PicSt2_Sfs2_8_Val01.Visible = False
        '
        'PicSt2_Sfs2_8_Val02
        '
        Me.PicSt2_Sfs2_8_Val02.Location = New System.Drawing.Point(857, 110)
        Me.PicSt2_Sfs2_8_Val02.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs2_8_Val02.Name = "PicSt2_Sfs2_8_Val02"
        Me.PicSt2_Sfs2_8_Val02.Size = New System.Drawing.Size(12, 11)
        Me.PicSt2_Sfs2_8_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_8_Val02.TabIndex = 302
        Me.PicSt2_Sfs2_8_Val02.TabStop = False
        Me.PicSt2_Sfs2_8_Val02.Visible = False
        '
        'PicSt2_Sfs2_8_Val03
        '
        Me.PicSt2_Sfs2_8_Val03.Location = New System.Drawing.Point(875, 110)
        Me.PicSt2_Sfs2_8_Val03.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Sfs2_8_Val03.Name = "PicSt2_Sfs2_8_Val03"
        Me.PicSt2_Sfs2_8_Val03.Size = New System.Drawing.Size(12, 11)
        Me.PicSt2_Sfs2_8_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_8_Val03.TabIndex = 303
        Me.PicSt2_Sfs2_8_Val03.TabStop = False
        Me.PicSt2_Sfs2_8_Val03.Visible = False
        '
        'PicSt2_Fbs0_1
        '
        Me.PicSt2_Fbs0_1.Location = New System.Drawing.Point(893, 110)
        Me.PicSt2_Fbs0_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Fbs0_1.Name = "PicSt2_Fbs0_1"
        Me.PicSt2_Fbs0_1.Size = New System.Drawing.Size(12, 11)
        Me.PicSt2_Fbs0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_1.TabIndex = 304
        Me.PicSt2_Fbs0_1.TabStop = False
        Me.PicSt2_Fbs0_1.Visible = False
        '
        'PicSt2_Fbs0_2
        '
        Me.PicSt2_Fbs0_2.Location = New System.Drawing.Point(911, 110)
        Me.PicSt2_Fbs0_2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Fbs0_2.Name = "PicSt2_Fbs0_2"
        Me.PicSt2_Fbs0_2.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Fbs0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_2.TabIndex = 305
        Me.PicSt2_Fbs0_2.TabStop = False
        Me.PicSt2_Fbs0_2.Visible = False
        '
        'PicSt2_Fbs0_3
        '
        Me.PicSt2_Fbs0_3.Location = New System.Drawing.Point(931, 110)
        Me.PicSt2_Fbs0_3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Fbs0_3.Name = "PicSt2_Fbs0_3"
        Me.PicSt2_Fbs0_3.Size = New System.Drawing.Size(12, 11)
        Me.PicSt2_Fbs0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_3.TabIndex = 306
        Me.PicSt2_Fbs0_3.TabStop = False
        Me.PicSt2_Fbs0_3.Visible = False
        '
        'PicSt2_Fbs0_4
        '
        Me.PicSt2_Fbs0_4.Location = New System.Drawing.Point(948, 110)
        Me.PicSt2_Fbs0_4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Fbs0_4.Name = "PicSt2_Fbs0_4"
        Me.PicSt2_Fbs0_4.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Fbs0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_4.TabIndex = 307
        Me.PicSt2_Fbs0_4.TabStop = False
        Me.PicSt2_Fbs0_4.Visible = False
        '
        'PicSt2_Fbs0_5
        '
        Me.PicSt2_Fbs0_5.Location = New System.Drawing.Point(967, 110)
        Me.PicSt2_Fbs0_5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Fbs0_5.Name = "PicSt2_Fbs0_5"
        Me.PicSt2_Fbs0_5.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Fbs0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_5.TabIndex = 308
        Me.PicSt2_Fbs0_5.TabStop = False
        Me.PicSt2_Fbs0_5.Visible = False
        '
        'PicSt2_Fbs0_6
        '
        Me.PicSt2_Fbs0_6.Location = New System.Drawing.Point(987, 110)
        Me.PicSt2_Fbs0_6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Fbs0_6.Name = "PicSt2_Fbs0_6"
        Me.PicSt2_Fbs0_6.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Fbs0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_6.TabIndex = 309
        Me.PicSt2_Fbs0_6.TabStop = False
        Me.PicSt2_Fbs0_6.Visible = False
        '
        'PicSt2_Fbs0_7
        '
        Me.PicSt2_Fbs0_7.Location = New System.Drawing.Point(1005, 110)
        Me.PicSt2_Fbs0_7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Fbs0_7.Name = "PicSt2_Fbs0_7"
        Me.PicSt2_Fbs0_7.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Fbs0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_7.TabIndex = 310
        Me.PicSt2_Fbs0_7.TabStop = False
        Me.PicSt2_Fbs0_7.Visible = False
        '
        'PicSt2_Fbs0_8
        '
        Me.PicSt2_Fbs0_8.Location = New System.Drawing.Point(1027, 110)
        Me.PicSt2_Fbs0_8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Fbs0_8.Name = "PicSt2_Fbs0_8"
        Me.PicSt2_Fbs0_8.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Fbs0_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_8.TabIndex = 311
        Me.PicSt2_Fbs0_8.TabStop = False
        Me.PicSt2_Fbs0_8.Visible = False
        '
        'PicSt2_Fbs0_9
        '
        Me.PicSt2_Fbs0_9.Location = New System.Drawing.Point(1045, 110)
        Me.PicSt2_Fbs0_9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Fbs0_9.Name = "PicSt2_Fbs0_9"
        Me.PicSt2_Fbs0_9.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Fbs0_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_9.TabIndex = 312
        Me.PicSt2_Fbs0_9.TabStop = False
        Me.PicSt2_Fbs0_9.Visible = False
        '
        'PicSt2_Fbs0_2_Bkf00
        '
        Me.PicSt2_Fbs0_2_Bkf00.Location = New System.Drawing.Point(1065, 110)
        Me.PicSt2_Fbs0_2_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Fbs0_2_Bkf00.Name = "PicSt2_Fbs0_2_Bkf00"
        Me.PicSt2_Fbs0_2_Bkf00.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Fbs0_2_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_2_Bkf00.TabIndex = 313
        Me.PicSt2_Fbs0_2_Bkf00.TabStop = False
        Me.PicSt2_Fbs0_2_Bkf00.Visible = False
        '
        'PicSt2_Fbs0_5_Bkf00
        '
        Me.PicSt2_Fbs0_5_Bkf00.Location = New System.Drawing.Point(1084, 110)
        Me.PicSt2_Fbs0_5_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Fbs0_5_Bkf00.Name = "PicSt2_Fbs0_5_Bkf00"
        Me.PicSt2_Fbs0_5_Bkf00.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Fbs0_5_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_5_Bkf00.TabIndex = 314
        Me.PicSt2_Fbs0_5_Bkf00.TabStop = False
        Me.PicSt2_Fbs0_5_Bkf00.Visible = False
        '
        'PicSt2_Fbs0_6_Bkf00
        '
        Me.PicSt2_Fbs0_6_Bkf00.Location = New System.Drawing.Point(709, 110)
        Me.PicSt2_Fbs0_6_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Fbs0_6_Bkf00.Name = "PicSt2_Fbs0_6_Bkf00"
        Me.PicSt2_Fbs0_6_Bkf00.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Fbs0_6_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_6_Bkf00.TabIndex = 315
        Me.PicSt2_Fbs0_6_Bkf00.TabStop = False
        Me.PicSt2_Fbs0_6_Bkf00.Visible = False
        '
        'PicSt2_Fbs0_6_Val00
        '
        Me.PicSt2_Fbs0_6_Val00.Location = New System.Drawing.Point(1104, 110)
        Me.PicSt2_Fbs0_6_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Fbs0_6_Val00.Name = "PicSt2_Fbs0_6_Val00"
        Me.PicSt2_Fbs0_6_Val00.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Fbs0_6_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_6_Val00.TabIndex = 316
        Me.PicSt2_Fbs0_6_Val00.TabStop = False
        Me.PicSt2_Fbs0_6_Val00.Visible = False
        '
        'PicSt2_Fbs0_8_Val00
        '
        Me.PicSt2_Fbs0_8_Val00.Location = New System.Drawing.Point(1123, 110)
        Me.PicSt2_Fbs0_8_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Fbs0_8_Val00.Name = "PicSt2_Fbs0_8_Val00"
        Me.PicSt2_Fbs0_8_Val00.Size = New System.Drawing.Size(11, 11)
        Me.PicSt2_Fbs0_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_8_Val00.TabIndex = 317
        Me.PicSt2_Fbs0_8_Val00.TabStop = False
        Me.PicSt2_Fbs0_8_Val00.Visible = False
        '
        'PicSt2_Fbs0_5_Val00
        '
        Me.PicSt2_Fbs0_5_Val00.Location = New System.Drawing.Point(1140, 110)
        Me.PicSt2_Fbs0_5_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Fbs0_5_Val00.Name = "PicSt2_Fbs0_5_Val00"
        Me.PicSt2_Fbs0_5_Val00.Size = New System.Drawing.Size(15, 11)
        Me.PicSt2_Fbs0_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_5_Val00.TabIndex = 318
        Me.PicSt2_Fbs0_5_Val00.TabStop = False
        Me.PicSt2_Fbs0_5_Val00.Visible = False
        '
        'PicSt2_Fbs0_1_Val00
        '
        Me.PicSt2_Fbs0_1_Val00.Location = New System.Drawing.Point(1161, 110)
        Me.PicSt2_Fbs0_1_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Fbs0_1_Val00.Name = "PicSt2_Fbs0_1_Val00"
        Me.PicSt2_Fbs0_1_Val00.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Fbs0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_1_Val00.TabIndex = 319
        Me.PicSt2_Fbs0_1_Val00.TabStop = False
        Me.PicSt2_Fbs0_1_Val00.Visible = False
        '
        'PicSt2_Fbs0_9_Val00
        '
        Me.PicSt2_Fbs0_9_Val00.Location = New System.Drawing.Point(1181, 110)
        Me.PicSt2_Fbs0_9_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Fbs0_9_Val00.Name = "PicSt2_Fbs0_9_Val00"
        Me.PicSt2_Fbs0_9_Val00.Size = New System.Drawing.Size(11, 11)
        Me.PicSt2_Fbs0_9_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_9_Val00.TabIndex = 320
        Me.PicSt2_Fbs0_9_Val00.TabStop = False
        Me.PicSt2_Fbs0_9_Val00.Visible = False
        '
        'PicSt2_Fbs0_5_Val01
        '
        Me.PicSt2_Fbs0_5_Val01.Location = New System.Drawing.Point(1197, 110)
        Me.PicSt2_Fbs0_5_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Fbs0_5_Val01.Name = "PicSt2_Fbs0_5_Val01"
        Me.PicSt2_Fbs0_5_Val01.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Fbs0_5_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_5_Val01.TabIndex = 321
        Me.PicSt2_Fbs0_5_Val01.TabStop = False
        Me.PicSt2_Fbs0_5_Val01.Visible = False
        '
        'PicSt2_Fbs0_5_Val02
        '
        Me.PicSt2_Fbs0_5_Val02.Location = New System.Drawing.Point(1219, 110)
        Me.PicSt2_Fbs0_5_Val02.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Fbs0_5_Val02.Name = "PicSt2_Fbs0_5_Val02"
        Me.PicSt2_Fbs0_5_Val02.Size = New System.Drawing.Size(13, 11)
        Me.PicSt2_Fbs0_5_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_5_Val02.TabIndex = 322
        Me.PicSt2_Fbs0_5_Val02.TabStop = False
        Me.PicSt2_Fbs0_5_Val02.Visible = False
        '
        'PicSt2_Fbs0_6_Val01
        '
        Me.PicSt2_Fbs0_6_Val01.Location = New System.Drawing.Point(-1, 128)
        Me.PicSt2_Fbs0_6_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Fbs0_6_Val01.Name = "PicSt2_Fbs0_6_Val01"
        Me.PicSt2_Fbs0_6_Val01.Size = New System.Drawing.Size(19, 12)
        Me.PicSt2_Fbs0_6_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_6_Val01.TabIndex = 323
        Me.PicSt2_Fbs0_6_Val01.TabStop = False
        Me.PicSt2_Fbs0_6_Val01.Visible = False
        '
        'PicSt2_Fbs0_6_Val02
        '
        Me.PicSt2_Fbs0_6_Val02.Location = New System.Drawing.Point(23, 128)
        Me.PicSt2_Fbs0_6_Val02.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Fbs0_6_Val02.Name = "PicSt2_Fbs0_6_Val02"
        Me.PicSt2_Fbs0_6_Val02.Size = New System.Drawing.Size(17, 12)
        Me.PicSt2_Fbs0_6_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs0_6_Val02.TabIndex = 324
        Me.PicSt2_Fbs0_6_Val02.TabStop = False
        Me.PicSt2_Fbs0_6_Val02.Visible = False
        '
    End Sub

End Class
