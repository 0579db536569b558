Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'PicCdCg04
        '
        Me.PicCdCg04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg04.TabIndex = 160
        Me.PicCdCg04.TabStop = False
        Me.PicCdCg04.Visible = False
        '
        'PicCdCg05
        '
        Me.PicCdCg05.Location = New System.Drawing.Point(653, 71)
        Me.PicCdCg05.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg05.Name = "PicCdCg05"
        Me.PicCdCg05.Size = New System.Drawing.Size(13, 14)
        Me.PicCdCg05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg05.TabIndex = 161
        Me.PicCdCg05.TabStop = False
        Me.PicCdCg05.Visible = False
        '
        'PicCdCg06
        '
        Me.PicCdCg06.Location = New System.Drawing.Point(672, 71)
        Me.PicCdCg06.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg06.Name = "PicCdCg06"
        Me.PicCdCg06.Size = New System.Drawing.Size(13, 14)
        Me.PicCdCg06.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg06.TabIndex = 162
        Me.PicCdCg06.TabStop = False
        Me.PicCdCg06.Visible = False
        '
        'PicCdCg07
        '
        Me.PicCdCg07.Location = New System.Drawing.Point(691, 71)
        Me.PicCdCg07.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg07.Name = "PicCdCg07"
        Me.PicCdCg07.Size = New System.Drawing.Size(13, 14)
        Me.PicCdCg07.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg07.TabIndex = 163
        Me.PicCdCg07.TabStop = False
        Me.PicCdCg07.Visible = False
        '
        'PicCdCg08
        '
        Me.PicCdCg08.Location = New System.Drawing.Point(709, 71)
        Me.PicCdCg08.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg08.Name = "PicCdCg08"
        Me.PicCdCg08.Size = New System.Drawing.Size(13, 14)
        Me.PicCdCg08.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg08.TabIndex = 164
        Me.PicCdCg08.TabStop = False
        Me.PicCdCg08.Visible = False
        '
        'PicCdCg09
        '
        Me.PicCdCg09.Location = New System.Drawing.Point(729, 71)
        Me.PicCdCg09.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg09.Name = "PicCdCg09"
        Me.PicCdCg09.Size = New System.Drawing.Size(12, 14)
        Me.PicCdCg09.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg09.TabIndex = 165
        Me.PicCdCg09.TabStop = False
        Me.PicCdCg09.Visible = False
        '
        'PicCdCg10
        '
        Me.PicCdCg10.Location = New System.Drawing.Point(747, 71)
        Me.PicCdCg10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg10.Name = "PicCdCg10"
        Me.PicCdCg10.Size = New System.Drawing.Size(12, 14)
        Me.PicCdCg10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg10.TabIndex = 166
        Me.PicCdCg10.TabStop = False
        Me.PicCdCg10.Visible = False
        '
        'PicCdCg11
        '
        Me.PicCdCg11.Location = New System.Drawing.Point(765, 71)
        Me.PicCdCg11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg11.Name = "PicCdCg11"
        Me.PicCdCg11.Size = New System.Drawing.Size(13, 14)
        Me.PicCdCg11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg11.TabIndex = 167
        Me.PicCdCg11.TabStop = False
        Me.PicCdCg11.Visible = False
        '
        'PicCdCg12
        '
        Me.PicCdCg12.Location = New System.Drawing.Point(784, 71)
        Me.PicCdCg12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg12.Name = "PicCdCg12"
        Me.PicCdCg12.Size = New System.Drawing.Size(13, 14)
        Me.PicCdCg12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg12.TabIndex = 168
        Me.PicCdCg12.TabStop = False
        Me.PicCdCg12.Visible = False
        '
        'PicCdCg13
        '
        Me.PicCdCg13.Location = New System.Drawing.Point(803, 71)
        Me.PicCdCg13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg13.Name = "PicCdCg13"
        Me.PicCdCg13.Size = New System.Drawing.Size(13, 14)
        Me.PicCdCg13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg13.TabIndex = 169
        Me.PicCdCg13.TabStop = False
        Me.PicCdCg13.Visible = False
        '
        'PicCdCg14
        '
        Me.PicCdCg14.Location = New System.Drawing.Point(821, 71)
        Me.PicCdCg14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg14.Name = "PicCdCg14"
        Me.PicCdCg14.Size = New System.Drawing.Size(11, 14)
        Me.PicCdCg14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg14.TabIndex = 170
        Me.PicCdCg14.TabStop = False
        Me.PicCdCg14.Visible = False
        '
        'PicCdCg15
        '
        Me.PicCdCg15.Location = New System.Drawing.Point(839, 71)
        Me.PicCdCg15.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg15.Name = "PicCdCg15"
        Me.PicCdCg15.Size = New System.Drawing.Size(12, 14)
        Me.PicCdCg15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg15.TabIndex = 171
        Me.PicCdCg15.TabStop = False
        Me.PicCdCg15.Visible = False
        '
        'PicCdCg01_CFR02
        '
        Me.PicCdCg01_CFR02.Location = New System.Drawing.Point(857, 71)
        Me.PicCdCg01_CFR02.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg01_CFR02.Name = "PicCdCg01_CFR02"
        Me.PicCdCg01_CFR02.Size = New System.Drawing.Size(12, 14)
        Me.PicCdCg01_CFR02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg01_CFR02.TabIndex = 172
        Me.PicCdCg01_CFR02.TabStop = False
        Me.PicCdCg01_CFR02.Visible = False
        '
        'PicCdCg01_CFR03
        '
        Me.PicCdCg01_CFR03.Location = New System.Drawing.Point(875, 71)
        Me.PicCdCg01_CFR03.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg01_CFR03.Name = "PicCdCg01_CFR03"
        Me.PicCdCg01_CFR03.Size = New System.Drawing.Size(12, 14)
        Me.PicCdCg01_CFR03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg01_CFR03.TabIndex = 173
        Me.PicCdCg01_CFR03.TabStop = False
        Me.PicCdCg01_CFR03.Visible = False
        '
        'PicCdCg01_CFR04
        '
        Me.PicCdCg01_CFR04.Location = New System.Drawing.Point(893, 71)
        Me.PicCdCg01_CFR04.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg01_CFR04.Name = "PicCdCg01_CFR04"
        Me.PicCdCg01_CFR04.Size = New System.Drawing.Size(12, 14)
        Me.PicCdCg01_CFR04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg01_CFR04.TabIndex = 174
        Me.PicCdCg01_CFR04.TabStop = False
        Me.PicCdCg01_CFR04.Visible = False
        '
        'PicCdCg01_CFR05
        '
        Me.PicCdCg01_CFR05.Location = New System.Drawing.Point(911, 71)
        Me.PicCdCg01_CFR05.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicCdCg01_CFR05.Name = "PicCdCg01_CFR05"
        Me.PicCdCg01_CFR05.Size = New System.Drawing.Size(13, 14)
        Me.PicCdCg01_CFR05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg01_CFR05.TabIndex = 175
        Me.PicCdCg01_CFR05.TabStop = False
        Me.PicCdCg01_CFR05.Visible = False
        '
        'PicText_CdCg00
        '
        Me.PicText_CdCg00.Location = New System.Drawing.Point(931, 71)
        Me.PicText_CdCg00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_CdCg00.Name = "PicText_CdCg00"
        Me.PicText_CdCg00.Size = New System.Drawing.Size(12, 14)
        Me.PicText_CdCg00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_CdCg00.TabIndex = 176
        Me.PicText_CdCg00.TabStop = False
        Me.PicText_CdCg00.Visible = False
        '
        'PicText_EndCd00
        '
        Me.PicText_EndCd00.Location = New System.Drawing.Point(948, 71)
        Me.PicText_EndCd00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_EndCd00.Name = "PicText_EndCd00"
        Me.PicText_EndCd00.Size = New System.Drawing.Size(13, 14)
        Me.PicText_EndCd00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_EndCd00.TabIndex = 177
        Me.PicText_EndCd00.TabStop = False
        Me.PicText_EndCd00.Visible = False
        '
        'PicBack_Wide_2_0_0
        '
        Me.PicBack_Wide_2_0_0.Location = New System.Drawing.Point(967, 71)
        Me.PicBack_Wide_2_0_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicBack_Wide_2_0_0.Name = "PicBack_Wide_2_0_0"
        Me.PicBack_Wide_2_0_0.Size = New System.Drawing.Size(13, 14)
        Me.PicBack_Wide_2_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack_Wide_2_0_0.TabIndex = 178
        Me.PicBack_Wide_2_0_0.TabStop = False
        Me.PicBack_Wide_2_0_0.Visible = False
        '
        'PicBack_Wide_3_0_0
        '
        Me.PicBack_Wide_3_0_0.Location = New System.Drawing.Point(987, 71)
        Me.PicBack_Wide_3_0_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicBack_Wide_3_0_0.Name = "PicBack_Wide_3_0_0"
        Me.PicBack_Wide_3_0_0.Size = New System.Drawing.Size(13, 14)
        Me.PicBack_Wide_3_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack_Wide_3_0_0.TabIndex = 179
        Me.PicBack_Wide_3_0_0.TabStop = False
        Me.PicBack_Wide_3_0_0.Visible = False
        '
        'PicText_EiroStage_1_1
        '
        Me.PicText_EiroStage_1_1.Location = New System.Drawing.Point(1005, 71)
        Me.PicText_EiroStage_1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_EiroStage_1_1.Name = "PicText_EiroStage_1_1"
        Me.PicText_EiroStage_1_1.Size = New System.Drawing.Size(13, 14)
        Me.PicText_EiroStage_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_EiroStage_1_1.TabIndex = 180
        Me.PicText_EiroStage_1_1.TabStop = False
        Me.PicText_EiroStage_1_1.Visible = False
        '
        'PicText_CGOA_1_1
        '
        Me.PicText_CGOA_1_1.Location = New System.Drawing.Point(1027, 71)
        Me.PicText_CGOA_1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_CGOA_1_1.Name = "PicText_CGOA_1_1"
        Me.PicText_CGOA_1_1.Size = New System.Drawing.Size(13, 14)
        Me.PicText_CGOA_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_CGOA_1_1.TabIndex = 181
        Me.PicText_CGOA_1_1.TabStop = False
        Me.PicText_CGOA_1_1.Visible = False
        '
        'PicText_AllClear_1_1
        '
        Me.PicText_AllClear_1_1.Location = New System.Drawing.Point(1045, 71)
        Me.PicText_AllClear_1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_AllClear_1_1.Name = "PicText_AllClear_1_1"
        Me.PicText_AllClear_1_1.Size = New System.Drawing.Size(13, 14)
        Me.PicText_AllClear_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_AllClear_1_1.TabIndex = 182
        Me.PicText_AllClear_1_1.TabStop = False
        Me.PicText_AllClear_1_1.Visible = False
        '
        'PicText_GoodShooter_1_1
        '
        Me.PicText_GoodShooter_1_1.Location = New System.Drawing.Point(1065, 71)
        Me.PicText_GoodShooter_1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_GoodShooter_1_1.Name = "PicText_GoodShooter_1_1"
        Me.PicText_GoodShooter_1_1.Size = New System.Drawing.Size(13, 14)
        Me.PicText_GoodShooter_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_GoodShooter_1_1.TabIndex = 183
        Me.PicText_GoodShooter_1_1.TabStop = False
        Me.PicText_GoodShooter_1_1.Visible = False
        '
        'PicText_ThankYou_1_1
        '
        Me.PicText_ThankYou_1_1.Location = New System.Drawing.Point(1084, 71)
        Me.PicText_ThankYou_1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_ThankYou_1_1.Name = "PicText_ThankYou_1_1"
        Me.PicText_ThankYou_1_1.Size = New System.Drawing.Size(13, 14)
        Me.PicText_ThankYou_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_ThankYou_1_1.TabIndex = 184
        Me.PicText_ThankYou_1_1.TabStop = False
        Me.PicText_ThankYou_1_1.Visible = False
        '
        'PicText_SRSG_1_1
        '
        Me.PicText_SRSG_1_1.Location = New System.Drawing.Point(1104, 71)
        Me.PicText_SRSG_1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_SRSG_1_1.Name = "PicText_SRSG_1_1"
        Me.PicText_SRSG_1_1.Size = New System.Drawing.Size(13, 14)
        Me.PicText_SRSG_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_SRSG_1_1.TabIndex = 185
        Me.PicText_SRSG_1_1.TabStop = False
        Me.PicText_SRSG_1_1.Visible = False
        '
        'PicText_VulcanFighter_1_1
        '
        Me.PicText_VulcanFighter_1_1.Location = New System.Drawing.Point(1123, 71)
        Me.PicText_VulcanFighter_1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_VulcanFighter_1_1.Name = "PicText_VulcanFighter_1_1"
        Me.PicText_VulcanFighter_1_1.Size = New System.Drawing.Size(11, 14)
        Me.PicText_VulcanFighter_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_VulcanFighter_1_1.TabIndex = 186
        Me.PicText_VulcanFighter_1_1.TabStop = False
        Me.PicText_VulcanFighter_1_1.Visible = False
        '
        'PicText_EnemyRoll_1_1
        '
        Me.PicText_EnemyRoll_1_1.Location = New System.Drawing.Point(1140, 71)
        Me.PicText_EnemyRoll_1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_EnemyRoll_1_1.Name = "PicText_EnemyRoll_1_1"
        Me.PicText_EnemyRoll_1_1.Size = New System.Drawing.Size(15, 14)
        Me.PicText_EnemyRoll_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_EnemyRoll_1_1.TabIndex = 187
        Me.PicText_EnemyRoll_1_1.TabStop = False
        Me.PicText_EnemyRoll_1_1.Visible = False
        '
        'PicText_FinalEnemy_1_1
        '
        Me.PicText_FinalEnemy_1_1.Location = New System.Drawing.Point(1161, 71)
        Me.PicText_FinalEnemy_1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_FinalEnemy_1_1.Name = "PicText_FinalEnemy_1_1"
        Me.PicText_FinalEnemy_1_1.Size = New System.Drawing.Size(13, 14)
        Me.PicText_FinalEnemy_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_FinalEnemy_1_1.TabIndex = 188
        Me.PicText_FinalEnemy_1_1.TabStop = False
        Me.PicText_FinalEnemy_1_1.Visible = False
        '
        'PicText_EndEnemyRoll_1_1
        '
        Me.PicText_EndEnemyRoll_1_1.Location = New System.Drawing.Point(1181, 71)
        Me.PicText_EndEnemyRoll_1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_EndEnemyRoll_1_1.Name = "PicText_EndEnemyRoll_1_1"
        Me.PicText_EndEnemyRoll_1_1.Size = New System.Drawing.Size(11, 14)
        Me.PicText_EndEnemyRoll_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_EndEnemyRoll_1_1.TabIndex = 189
        Me.PicText_EndEnemyRoll_1_1.TabStop = False
        Me.PicText_EndEnemyRoll_1_1.Visible = False
        '
        'PicText_CGCA_1_1
        '
        Me.PicText_CGCA_1_1.Location = New System.Drawing.Point(1197, 71)
        Me.PicText_CGCA_1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_CGCA_1_1.Name = "PicText_CGCA_1_1"
        Me.PicText_CGCA_1_1.Size = New System.Drawing.Size(13, 14)
        Me.PicText_CGCA_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_CGCA_1_1.TabIndex = 190
        Me.PicText_CGCA_1_1.TabStop = False
        Me.PicText_CGCA_1_1.Visible = False
        '
        'PicBack_Wide_4_0_0
        '
        Me.PicBack_Wide_4_0_0.Location = New System.Drawing.Point(1219, 71)
        Me.PicBack_Wide_4_0_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicBack_Wide_4_0_0.Name = "PicBack_Wide_4_0_0"
        Me.PicBack_Wide_4_0_0.Size = New System.Drawing.Size(13, 14)
        Me.PicBack_Wide_4_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack_Wide_4_0_0.TabIndex = 191
        Me.PicBack_Wide_4_0_0.TabStop = False
        Me.PicBack_Wide_4_0_0.Visible = False
        '
        'PicBack_Wide_5_0_0
        '
        Me.PicBack_Wide_5_0_0.Location = New System.Drawing.Point(-1, 91)
        Me.PicBack_Wide_5_0_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicBack_Wide_5_0_0.Name = "PicBack_Wide_5_0_0"
        Me.PicBack_Wide_5_0_0.Size = New System.Drawing.Size(19, 12)
        Me.PicBack_Wide_5_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack_Wide_5_0_0.TabIndex = 192
        Me.PicBack_Wide_5_0_0.TabStop = False
        Me.PicBack_Wide_5_0_0.Visible = False
        '
        'PicBack_Wide_6_0_0
        '
        Me.PicBack_Wide_6_0_0.Location = New System.Drawing.Point(23, 91)
        Me.PicBack_Wide_6_0_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicBack_Wide_6_0_0.Name = "PicBack_Wide_6_0_0"
        Me.PicBack_Wide_6_0_0.Size = New System.Drawing.Size(17, 12)
        Me.PicBack_Wide_6_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack_Wide_6_0_0.TabIndex = 193
        Me.PicBack_Wide_6_0_0.TabStop = False
        Me.PicBack_Wide_6_0_0.Visible = False
        '
        'PicGameOver_J01
        '
        Me.PicGameOver_J01.Location = New System.Drawing.Point(45, 91)
        Me.PicGameOver_J01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicGameOver_J01.Name = "PicGameOver_J01"
        Me.PicGameOver_J01.Size = New System.Drawing.Size(16, 12)
        Me.PicGameOver_J01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicGameOver_J01.TabIndex = 194
        Me.PicGameOver_J01.TabStop = False
        Me.PicGameOver_J01.Visible = False
        '
        'PicGameOver_J02
        '
        Me.PicGameOver_J02.Location = New System.Drawing.Point(68, 91)
        Me.PicGameOver_J02.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicGameOver_J02.Name = "PicGameOver_J02"
        Me.PicGameOver_J02.Size = New System.Drawing.Size(16, 12)
        Me.PicGameOver_J02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicGameOver_J02.TabIndex = 195
        Me.PicGameOver_J02.TabStop = False
        Me.PicGameOver_J02.Visible = False
        '
        'PicGameOver_J03
        '
        Me.PicGameOver_J03.Location = New System.Drawing.Point(91, 91)
        Me.PicGameOver_J03.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicGameOver_J03.Name = "PicGameOver_J03"
        Me.PicGameOver_J03.Size = New System.Drawing.Size(15, 12)
        Me.PicGameOver_J03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicGameOver_J03.TabIndex = 196
        Me.PicGameOver_J03.TabStop = False
        Me.PicGameOver_J03.Visible = False
        '
        'PicGameOver_J04
        '
        Me.PicGameOver_J04.Location = New System.Drawing.Point(111, 91)
        Me.PicGameOver_J04.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicGameOver_J04.Name = "PicGameOver_J04"
        Me.PicGameOver_J04.Size = New System.Drawing.Size(15, 12)
        Me.PicGameOver_J04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicGameOver_J04.TabIndex = 197
        Me.PicGameOver_J04.TabStop = False
        Me.PicGameOver_J04.Visible = False
        '
        'PicItem0_0
        '
        Me.PicItem0_0.Location = New System.Drawing.Point(132, 91)
        Me.PicItem0_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicItem0_0.Name = "PicItem0_0"
        Me.PicItem0_0.Size = New System.Drawing.Size(13, 12)
        Me.PicItem0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicItem0_0.TabIndex = 198
        Me.PicItem0_0.TabStop = False
        Me.PicItem0_0.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.FormToolStripMenuItem, Me.TimerToolStripMenuItem, Me.JikiToolStripMenuItem, Me.ShotToolStripMenuItem, Me.PlayerToolStripMenuItem, Me.MouseToolStripMenuItem, Me.DisplayToolStripMenuItem, Me.KabegamiToolStripMenuItem, Me.BackToolStripMenuItem, Me.ScreenToolStripMenuItem, Me.OptionToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(147, 316)
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Stage1ToolStripMenuItem, Me.Stage2ToolStripMenuItem, Me.Stage3ToolStripMenuItem, Me.StageEiroToolStripMenuItem, Me.StageBossToolStripMenuItem, Me.StageAllToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(146, 24)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'Stage1ToolStripMenuItem
        '
        Me.Stage1ToolStripMenuItem.CheckOnClick = True
        Me.Stage1ToolStripMenuItem.Name = "Stage1ToolStripMenuItem"
        Me.Stage1ToolStripMenuItem.Size = New System.Drawing.Size(164, 26)
        Me.Stage1ToolStripMenuItem.Text = "Stage 1"
        '
        'Stage2ToolStripMenuItem
        '
        Me.Stage2ToolStripMenuItem.CheckOnClick = True
        Me.Stage2ToolStripMenuItem.Name = "Stage2ToolStripMenuItem"
        Me.Stage2ToolStripMenuItem.Size = New System.Drawing.Size(164, 26)
        Me.Stage2ToolStripMenuItem.Text = "Stage 2"
        '
        'Stage3ToolStripMenuItem
        '
        Me.Stage3ToolStripMenuItem.CheckOnClick = True
        Me.Stage3ToolStripMenuItem.Name = "Stage3ToolStripMenuItem"
        Me.Stage3ToolStripMenuItem.Size = New System.Drawing.Size(164, 26)
        Me.Stage3ToolStripMenuItem.Text = "Stage 3"
        '
        'StageEiroToolStripMenuItem
        '
        Me.StageEiroToolStripMenuItem.CheckOnClick = True
        Me.StageEiroToolStripMenuItem.Name = "StageEiroToolStripMenuItem"
        Me.StageEiroToolStripMenuItem.Size = New System.Drawing.Size(164, 26)
        Me.StageEiroToolStripMenuItem.Text = "Stage Eiro"
        '
        'StageBossToolStripMenuItem
        '
        Me.StageBossToolStripMenuItem.CheckOnClick = True
        Me.StageBossToolStripMenuItem.Name = "StageBossToolStripMenuItem"
        Me.StageBossToolStripMenuItem.Size = New System.Drawing.Size(164, 26)
        Me.StageBossToolStripMenuItem.Text = "Stage Boss"
        '
        'StageAllToolStripMenuItem
        '
        Me.StageAllToolStripMenuItem.CheckOnClick = True
        Me.StageAllToolStripMenuItem.Name = "StageAllToolStripMenuItem"
        Me.StageAllToolStripMenuItem.Size = New System.Drawing.Size(164, 26)
        Me.StageAllToolStripMenuItem.Text = "Stage All"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(164, 26)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'FormToolStripMenuItem
        '
        Me.FormToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TitleBarOnToolStripMenuItem, Me.TitleBarOffToolStripMenuItem})
        Me.FormToolStripMenuItem.Name = "FormToolStripMenuItem"
        Me.FormToolStripMenuItem.Size = New System.Drawing.Size(146, 24)
        Me.FormToolStripMenuItem.Text = "Form"
        '
        'TitleBarOnToolStripMenuItem
        '
        Me.TitleBarOnToolStripMenuItem.CheckOnClick = True
        Me.TitleBarOnToolStripMenuItem.Name = "TitleBarOnToolStripMenuItem"
        Me.TitleBarOnToolStripMenuItem.Size = New System.Drawing.Size(171, 26)
        Me.TitleBarOnToolStripMenuItem.Text = "Title Bar On"
        '
        'TitleBarOffToolStripMenuItem
        '
        Me.TitleBarOffToolStripMenuItem.CheckOnClick = True
        Me.TitleBarOffToolStripMenuItem.Name = "TitleBarOffToolStripMenuItem"
        Me.TitleBarOffToolStripMenuItem.Size = New System.Drawing.Size(171, 26)
        Me.TitleBarOffToolStripMenuItem.Text = "Title Bar Off"
        '
        'TimerToolStripMenuItem
        '
        Me.TimerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Timer5ToolStripMenuItem, Me.Timer10ToolStripMenuItem, Me.Timer15ToolStripMenuItem, Me.Timer20ToolStripMenuItem, Me.Timer25ToolStripMenuItem, Me.Timer30ToolStripMenuItem, Me.Timer35ToolStripMenuItem, Me.Timer40ToolStripMenuItem, Me.Timer45ToolStripMenuItem, Me.Timer50ToolStripMenuItem, Me.Timer60ToolStripMenuItem, Me.Timer70ToolStripMenuItem, Me.Timer80ToolStripMenuItem, Me.Timer90ToolStripMenuItem, Me.Timer100ToolStripMenuItem})
        Me.TimerToolStripMenuItem.Name = "TimerToolStripMenuItem"
        Me.TimerToolStripMenuItem.Size = New System.Drawing.Size(146, 24)
        Me.TimerToolStripMenuItem.Text = "Timer"
        '
        'Timer5ToolStripMenuItem
        '
        Me.Timer5ToolStripMenuItem.CheckOnClick = True
        Me.Timer5ToolStripMenuItem.Name = "Timer5ToolStripMenuItem"
        Me.Timer5ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer5ToolStripMenuItem.Text = "Timer 5"
        '
        'Timer10ToolStripMenuItem
        '
        Me.Timer10ToolStripMenuItem.CheckOnClick = True
        Me.Timer10ToolStripMenuItem.Name = "Timer10ToolStripMenuItem"
        Me.Timer10ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer10ToolStripMenuItem.Text = "Timer 10"
        '
        'Timer15ToolStripMenuItem
        '
        Me.Timer15ToolStripMenuItem.CheckOnClick = True
        Me.Timer15ToolStripMenuItem.Name = "Timer15ToolStripMenuItem"
        Me.Timer15ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer15ToolStripMenuItem.Text = "Timer 15"
        '
        'Timer20ToolStripMenuItem
        '
        Me.Timer20ToolStripMenuItem.CheckOnClick = True
        Me.Timer20ToolStripMenuItem.Name = "Timer20ToolStripMenuItem"
        Me.Timer20ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer20ToolStripMenuItem.Text = "Timer 20"
        '
        'Timer25ToolStripMenuItem
        '
        Me.Timer25ToolStripMenuItem.CheckOnClick = True
        Me.Timer25ToolStripMenuItem.Name = "Timer25ToolStripMenuItem"
        Me.Timer25ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer25ToolStripMenuItem.Text = "Timer 25"
        '
        'Timer30ToolStripMenuItem
        '
        Me.Timer30ToolStripMenuItem.CheckOnClick = True
        Me.Timer30ToolStripMenuItem.Name = "Timer30ToolStripMenuItem"
        Me.Timer30ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer30ToolStripMenuItem.Text = "Timer 30"
        '
        'Timer35ToolStripMenuItem
        '
        Me.Timer35ToolStripMenuItem.CheckOnClick = True
        Me.Timer35ToolStripMenuItem.Name = "Timer35ToolStripMenuItem"
        Me.Timer35ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer35ToolStripMenuItem.Text = "Timer 35"
        '
        'Timer40ToolStripMenuItem
        '
        Me.Timer40ToolStripMenuItem.CheckOnClick = True
        Me.Timer40ToolStripMenuItem.Name = "Timer40ToolStripMenuItem"
        Me.Timer40ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer40ToolStripMenuItem.Text = "Timer 40"
        '
        'Timer45ToolStripMenuItem
        '
        Me.Timer45ToolStripMenuItem.CheckOnClick = True
        Me.Timer45ToolStripMenuItem.Name = "Timer45ToolStripMenuItem"
        Me.Timer45ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer45ToolStripMenuItem.Text = "Timer 45"
        '
        'Timer50ToolStripMenuItem
        '
        Me.Timer50ToolStripMenuItem.CheckOnClick = True
        Me.Timer50ToolStripMenuItem.Name = "Timer50ToolStripMenuItem"
        Me.Timer50ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer50ToolStripMenuItem.Text = "Timer 50"
        '
        'Timer60ToolStripMenuItem
        '
        Me.Timer60ToolStripMenuItem.CheckOnClick = True
        Me.Timer60ToolStripMenuItem.Name = "Timer60ToolStripMenuItem"
        Me.Timer60ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer60ToolStripMenuItem.Text = "Timer 60"
        '
        'Timer70ToolStripMenuItem
        '
        Me.Timer70ToolStripMenuItem.CheckOnClick = True
        Me.Timer70ToolStripMenuItem.Name = "Timer70ToolStripMenuItem"
        Me.Timer70ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer70ToolStripMenuItem.Text = "Timer 70"
        '
        'Timer80ToolStripMenuItem
        '
        Me.Timer80ToolStripMenuItem.CheckOnClick = True
        Me.Timer80ToolStripMenuItem.Name = "Timer80ToolStripMenuItem"
        Me.Timer80ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer80ToolStripMenuItem.Text = "Timer 80"
        '
        'Timer90ToolStripMenuItem
        '
        Me.Timer90ToolStripMenuItem.CheckOnClick = True
        Me.Timer90ToolStripMenuItem.Name = "Timer90ToolStripMenuItem"
        Me.Timer90ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer90ToolStripMenuItem.Text = "Timer 90"
        '
        'Timer100ToolStripMenuItem
        '
        Me.Timer100ToolStripMenuItem.CheckOnClick = True
        Me.Timer100ToolStripMenuItem.Name = "Timer100ToolStripMenuItem"
        Me.Timer100ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer100ToolStripMenuItem.Text = "Timer 100"
        '
        'JikiToolStripMenuItem
        '
        Me.JikiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JikiType1ToolStripMenuItem, Me.JikiType2ToolStripMenuItem, Me.JikiType3ToolStripMenuItem, Me.JikiType4ToolStripMenuItem})
        Me.JikiToolStripMenuItem.Name = "JikiToolStripMenuItem"
        Me.JikiToolStripMenuItem.Size = New System.Drawing.Size(146, 24)
        Me.JikiToolStripMenuItem.Text = "Jiki"
        '
        'JikiType1ToolStripMenuItem
        '
        Me.JikiType1ToolStripMenuItem.CheckOnClick = True
        Me.JikiType1ToolStripMenuItem.Name = "JikiType1ToolStripMenuItem"
        Me.JikiType1ToolStripMenuItem.Size = New System.Drawing.Size(161, 26)
        Me.JikiType1ToolStripMenuItem.Text = "Jiki Type-1"
        '
        'JikiType2ToolStripMenuItem
        '
        Me.JikiType2ToolStripMenuItem.CheckOnClick = True
        Me.JikiType2ToolStripMenuItem.Name = "JikiType2ToolStripMenuItem"
        Me.JikiType2ToolStripMenuItem.Size = New System.Drawing.Size(161, 26)
        Me.JikiType2ToolStripMenuItem.Text = "Jiki Type-2"
        '
        'JikiType3ToolStripMenuItem
        '
        Me.JikiType3ToolStripMenuItem.CheckOnClick = True
        Me.JikiType3ToolStripMenuItem.Name = "JikiType3ToolStripMenuItem"
        Me.JikiType3ToolStripMenuItem.Size = New System.Drawing.Size(161, 26)
        Me.JikiType3ToolStripMenuItem.Text = "Jiki Type-3"
        '
        'JikiType4ToolStripMenuItem
        '
        Me.JikiType4ToolStripMenuItem.CheckOnClick = True
        Me.JikiType4ToolStripMenuItem.Name = "JikiType4ToolStripMenuItem"
        Me.JikiType4ToolStripMenuItem.Size = New System.Drawing.Size(161, 26)
        Me.JikiType4ToolStripMenuItem.Text = "Jiki Type-4"
        '
        'ShotToolStripMenuItem
        '
        Me.ShotToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShotOnToolStripMenuItem, Me.ShotOffToolStripMenuItem})
        Me.ShotToolStripMenuItem.Name = "ShotToolStripMenuItem"
        Me.ShotToolStripMenuItem.Size = New System.Drawing.Size(146, 24)
        Me.ShotToolStripMenuItem.Text = "Shot"
        '
        'ShotOnToolStripMenuItem
        '
        Me.ShotOnToolStripMenuItem.CheckOnClick = True
        Me.ShotOnToolStripMenuItem.Name = "ShotOnToolStripMenuItem"
        Me.ShotOnToolStripMenuItem.Size = New System.Drawing.Size(146, 26)
        Me.ShotOnToolStripMenuItem.Text = "Shot On"
        '
        'ShotOffToolStripMenuItem
        '
        Me.ShotOffToolStripMenuItem.CheckOnClick = True
        Me.ShotOffToolStripMenuItem.Name = "ShotOffToolStripMenuItem"
        Me.ShotOffToolStripMenuItem.Size = New System.Drawing.Size(146, 26)
        Me.ShotOffToolStripMenuItem.Text = "Shot Off"
        '
        'PlayerToolStripMenuItem
        '
        Me.PlayerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JikiSuu0ToolStripMenuItem, Me.JikiSuu1ToolStripMenuItem, Me.JikiSuu2ToolStripMenuItem, Me.JikiSuu3ToolStripMenuItem, Me.JikiSuu4ToolStripMenuItem, Me.JikiSuu5ToolStripMenuItem, Me.JikiSuu6ToolStripMenuItem, Me.JikiSuu7ToolStripMenuItem, Me.JikiSuu8ToolStripMenuItem, Me.JikiSuu9ToolStripMenuItem, Me.JikiSuu10ToolStripMenuItem, Me.JikiSuu20ToolStripMenuItem, Me.JikiSuu50ToolStripMenuItem, Me.JIkiSuu100ToolStripMenuItem, Me.JikiSuu500ToolStripMenuItem, Me.JikiSuu1000ToolStripMenuItem})
        Me.PlayerToolStripMenuItem.Name = "PlayerToolStripMenuItem"
        Me.PlayerToolStripMenuItem.Size = New System.Drawing.Size(146, 24)
        Me.PlayerToolStripMenuItem.Text = "Player"
        '
        'JikiSuu0ToolStripMenuItem
        '
        Me.JikiSuu0ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu0ToolStripMenuItem.Name = "JikiSuu0ToolStripMenuItem"
        Me.JikiSuu0ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu0ToolStripMenuItem.Text = "Jiki Suu 0"
        '
        'JikiSuu1ToolStripMenuItem
        '
        Me.JikiSuu1ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu1ToolStripMenuItem.Name = "JikiSuu1ToolStripMenuItem"
        Me.JikiSuu1ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu1ToolStripMenuItem.Text = "Jiki Suu 1"
        '
        'JikiSuu2ToolStripMenuItem
        '
        Me.JikiSuu2ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu2ToolStripMenuItem.Name = "JikiSuu2ToolStripMenuItem"
        Me.JikiSuu2ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu2ToolStripMenuItem.Text = "Jiki Suu 2"
        '
        'JikiSuu3ToolStripMenuItem
        '
        Me.JikiSuu3ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu3ToolStripMenuItem.Name = "JikiSuu3ToolStripMenuItem"
        Me.JikiSuu3ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu3ToolStripMenuItem.Text = "Jiki Suu 3"
        '
        'JikiSuu4ToolStripMenuItem
        '
        Me.JikiSuu4ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu4ToolStripMenuItem.Name = "JikiSuu4ToolStripMenuItem"
        Me.JikiSuu4ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu4ToolStripMenuItem.Text = "Jiki Suu 4"
        '
        'JikiSuu5ToolStripMenuItem
        '
        Me.JikiSuu5ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu5ToolStripMenuItem.Name = "JikiSuu5ToolStripMenuItem"
        Me.JikiSuu5ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu5ToolStripMenuItem.Text = "Jiki Suu 5"
        '
        'JikiSuu6ToolStripMenuItem
        '
        Me.JikiSuu6ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu6ToolStripMenuItem.Name = "JikiSuu6ToolStripMenuItem"
        Me.JikiSuu6ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu6ToolStripMenuItem.Text = "Jiki Suu 6"
        '
        'JikiSuu7ToolStripMenuItem
        '
        Me.JikiSuu7ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu7ToolStripMenuItem.Name = "JikiSuu7ToolStripMenuItem"
        Me.JikiSuu7ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu7ToolStripMenuItem.Text = "Jiki Suu 7"
        '
        'JikiSuu8ToolStripMenuItem
        '
        Me.JikiSuu8ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu8ToolStripMenuItem.Name = "JikiSuu8ToolStripMenuItem"
        Me.JikiSuu8ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu8ToolStripMenuItem.Text = "Jiki Suu 8"
        '
        'JikiSuu9ToolStripMenuItem
        '
        Me.JikiSuu9ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu9ToolStripMenuItem.Name = "JikiSuu9ToolStripMenuItem"
        Me.JikiSuu9ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu9ToolStripMenuItem.Text = "Jiki Suu 9"
        '
        'JikiSuu10ToolStripMenuItem
        '
        Me.JikiSuu10ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu10ToolStripMenuItem.Name = "JikiSuu10ToolStripMenuItem"
        Me.JikiSuu10ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu10ToolStripMenuItem.Text = "Jiki Suu 10"
        '
        'JikiSuu20ToolStripMenuItem
        '
        Me.JikiSuu20ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu20ToolStripMenuItem.Name = "JikiSuu20ToolStripMenuItem"
        Me.JikiSuu20ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu20ToolStripMenuItem.Text = "Jiki Suu 20"
        '
        'JikiSuu50ToolStripMenuItem
        '
        Me.JikiSuu50ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu50ToolStripMenuItem.Name = "JikiSuu50ToolStripMenuItem"
        Me.JikiSuu50ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu50ToolStripMenuItem.Text = "Jiki Suu 50"
        '
        'JIkiSuu100ToolStripMenuItem
        '
        Me.JIkiSuu100ToolStripMenuItem.CheckOnClick = True
        Me.JIkiSuu100ToolStripMenuItem.Name = "JIkiSuu100ToolStripMenuItem"
        Me.JIkiSuu100ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JIkiSuu100ToolStripMenuItem.Text = "JIki Suu 100"
        '
        'JikiSuu500ToolStripMenuItem
        '
        Me.JikiSuu500ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu500ToolStripMenuItem.Name = "JikiSuu500ToolStripMenuItem"
        Me.JikiSuu500ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu500ToolStripMenuItem.Text = "Jiki Suu 500"
        '
        'JikiSuu1000ToolStripMenuItem
        '
        Me.JikiSuu1000ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu1000ToolStripMenuItem.Name = "JikiSuu1000ToolStripMenuItem"
        Me.JikiSuu1000ToolStripMenuItem.Size = New System.Drawing.Size(176, 26)
        Me.JikiSuu1000ToolStripMenuItem.Text = "Jiki Suu 1000"
        '
        'MouseToolStripMenuItem
        '
        Me.MouseToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MousePlayOnToolStripMenuItem, Me.MousePlayOffToolStripMenuItem})
        Me.MouseToolStripMenuItem.Name = "MouseToolStripMenuItem"
        Me.MouseToolStripMenuItem.Size = New System.Drawing.Size(146, 24)
        Me.MouseToolStripMenuItem.Text = "Mouse"
        '
        'MousePlayOnToolStripMenuItem
        '
        Me.MousePlayOnToolStripMenuItem.CheckOnClick = True
        Me.MousePlayOnToolStripMenuItem.Name = "MousePlayOnToolStripMenuItem"
        Me.MousePlayOnToolStripMenuItem.Size = New System.Drawing.Size(191, 26)
        Me.MousePlayOnToolStripMenuItem.Text = "Mouse Play On"
        '
        'MousePlayOffToolStripMenuItem
        '
        Me.MousePlayOffToolStripMenuItem.CheckOnClick = True
        Me.MousePlayOffToolStripMenuItem.Name = "MousePlayOffToolStripMenuItem"
        Me.MousePlayOffToolStripMenuItem.Size = New System.Drawing.Size(191, 26)
        Me.MousePlayOffToolStripMenuItem.Text = "Mouse Play Off"
        '
        'DisplayToolStripMenuItem
        '
        Me.DisplayToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ScoreToolStripMenuItem, Me.JikiSuuGageToolStripMenuItem, Me.CircleLineGageToolStripMenuItem, Me.StopToolStripMenuItem})
        Me.DisplayToolStripMenuItem.Name = "DisplayToolStripMenuItem"
        Me.DisplayToolStripMenuItem.Size = New System.Drawing.Size(146, 24)
        Me.DisplayToolStripMenuItem.Text = "Display"
        '
        'ScoreToolStripMenuItem
        '
        Me.ScoreToolStripMenuItem.CheckOnClick = True
        Me.ScoreToolStripMenuItem.Name = "ScoreToolStripMenuItem"
        Me.ScoreToolStripMenuItem.Size = New System.Drawing.Size(199, 26)
        Me.ScoreToolStripMenuItem.Text = "Score"
        '
        'JikiSuuGageToolStripMenuItem
        '
        Me.JikiSuuGageToolStripMenuItem.CheckOnClick = True
        Me.JikiSuuGageToolStripMenuItem.Name = "JikiSuuGageToolStripMenuItem"
        Me.JikiSuuGageToolStripMenuItem.Size = New System.Drawing.Size(199, 26)
        Me.JikiSuuGageToolStripMenuItem.Text = "Jiki Suu Gage"
        '
        'CircleLineGageToolStripMenuItem
        '
        Me.CircleLineGageToolStripMenuItem.CheckOnClick = True
        Me.CircleLineGageToolStripMenuItem.Name = "CircleLineGageToolStripMenuItem"
        Me.CircleLineGageToolStripMenuItem.Size = New System.Drawing.Size(199, 26)
        Me.CircleLineGageToolStripMenuItem.Text = "Circle Line Gage"
        '
        'StopToolStripMenuItem
        '
        Me.StopToolStripMenuItem.CheckOnClick = True
        Me.StopToolStripMenuItem.Name = "StopToolStripMenuItem"
        Me.StopToolStripMenuItem.Size = New System.Drawing.Size(199, 26)
        Me.StopToolStripMenuItem.Text = "Stop"
        '
        'KabegamiToolStripMenuItem
        '
        Me.KabegamiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KabegamiOnToolStripMenuItem, Me.KabegamiOffToolStripMenuItem})
        Me.KabegamiToolStripMenuItem.Name = "KabegamiToolStripMenuItem"
        Me.KabegamiToolStripMenuItem.Size = New System.Drawing.Size(146, 24)
        Me.KabegamiToolStripMenuItem.Text = "Kabegami"
        '
        'KabegamiOnToolStripMenuItem
        '
        Me.KabegamiOnToolStripMenuItem.CheckOnClick = True
        Me.KabegamiOnToolStripMenuItem.Name = "KabegamiOnToolStripMenuItem"
        Me.KabegamiOnToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.KabegamiOnToolStripMenuItem.Text = "Kabegami On"
        '
        'KabegamiOffToolStripMenuItem
        '
        Me.KabegamiOffToolStripMenuItem.CheckOnClick = True
        Me.KabegamiOffToolStripMenuItem.Name = "KabegamiOffToolStripMenuItem"
        Me.KabegamiOffToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.KabegamiOffToolStripMenuItem.Text = "Kabegami Off"
        '
        'BackToolStripMenuItem
        '
        Me.BackToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackOnToolStripMenuItem, Me.BackOffToolStripMenuItem})
        Me.BackToolStripMenuItem.Name = "BackToolStripMenuItem"
        Me.BackToolStripMenuItem.Size = New System.Drawing.Size(146, 24)
        Me.BackToolStripMenuItem.Text = "Back"
        '
        'BackOnToolStripMenuItem
        '
        Me.BackOnToolStripMenuItem.CheckOnClick = True
        Me.BackOnToolStripMenuItem.Name = "BackOnToolStripMenuItem"
        Me.BackOnToolStripMenuItem.Size = New System.Drawing.Size(148, 26)
        Me.BackOnToolStripMenuItem.Text = "Back_On"
        '
        'BackOffToolStripMenuItem
        '
        Me.BackOffToolStripMenuItem.CheckOnClick = True
        Me.BackOffToolStripMenuItem.Name = "BackOffToolStripMenuItem"
        Me.BackOffToolStripMenuItem.Size = New System.Drawing.Size(148, 26)
        Me.BackOffToolStripMenuItem.Text = "Back Off"
        '
        'ScreenToolStripMenuItem
        '
        Me.ScreenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NormalScreenToolStripMenuItem, Me.WideScreenToolStripMenuItem})
        Me.ScreenToolStripMenuItem.Name = "ScreenToolStripMenuItem"
        Me.ScreenToolStripMenuItem.Size = New System.Drawing.Size(146, 24)
        Me.ScreenToolStripMenuItem.Text = "Screen"
        '
        'NormalScreenToolStripMenuItem
        '
        Me.NormalScreenToolStripMenuItem.CheckOnClick = True
        Me.NormalScreenToolStripMenuItem.Name = "NormalScreenToolStripMenuItem"
        Me.NormalScreenToolStripMenuItem.Size = New System.Drawing.Size(190, 26)
        Me.NormalScreenToolStripMenuItem.Text = "Normal Screen"
        '
        'WideScreenToolStripMenuItem
        '
        Me.WideScreenToolStripMenuItem.CheckOnClick = True
        Me.WideScreenToolStripMenuItem.Name = "WideScreenToolStripMenuItem"
        Me.WideScreenToolStripMenuItem.Size = New System.Drawing.Size(190, 26)
        Me.WideScreenToolStripMenuItem.Text = "Wide Screen"
        '
        'OptionToolStripMenuItem
        '
        Me.OptionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HahenenToolStripMenuItem, Me.SpeedUpToolStripMenuItem, Me.MutekiModeToolStripMenuItem, Me.ItemToolStripMenuItem})
        Me.OptionToolStripMenuItem.Name = "OptionToolStripMenuItem"
        Me.OptionToolStripMenuItem.Size = New System.Drawing.Size(146, 24)
        Me.OptionToolStripMenuItem.Text = "Option"
        '
        'HahenenToolStripMenuItem
        '
        Me.HahenenToolStripMenuItem.CheckOnClick = True
        Me.HahenenToolStripMenuItem.Name = "HahenenToolStripMenuItem"
        Me.HahenenToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.HahenenToolStripMenuItem.Text = "Hahenen"
        '
        'SpeedUpToolStripMenuItem
        '
        Me.SpeedUpToolStripMenuItem.CheckOnClick = True
        Me.SpeedUpToolStripMenuItem.Name = "SpeedUpToolStripMenuItem"
        Me.SpeedUpToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.SpeedUpToolStripMenuItem.Text = "Speed Up"
        '
        'MutekiModeToolStripMenuItem
        '
        Me.MutekiModeToolStripMenuItem.CheckOnClick = True
        Me.MutekiModeToolStripMenuItem.Name = "MutekiModeToolStripMenuItem"
        Me.MutekiModeToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.MutekiModeToolStripMenuItem.Text = "Muteki Mode"
        '
        'ItemToolStripMenuItem
        '
        Me.ItemToolStripMenuItem.CheckOnClick = True
        Me.ItemToolStripMenuItem.Name = "ItemToolStripMenuItem"
        Me.ItemToolStripMenuItem.Size = New System.Drawing.Size(180, 26)
        Me.ItemToolStripMenuItem.Text = "Item"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VersionNoToolStripMenuItem})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(146, 24)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'VersionNoToolStripMenuItem
        '
        Me.VersionNoToolStripMenuItem.Name = "VersionNoToolStripMenuItem"
        Me.VersionNoToolStripMenuItem.Size = New System.Drawing.Size(164, 26)
        Me.VersionNoToolStripMenuItem.Text = "Version No"
        '
        'PicStart_Text_0_0
        '
        Me.PicStart_Text_0_0.Location = New System.Drawing.Point(152, 91)
        Me.PicStart_Text_0_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicStart_Text_0_0.Name = "PicStart_Text_0_0"
        Me.PicStart_Text_0_0.Size = New System.Drawing.Size(12, 12)
        Me.PicStart_Text_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicStart_Text_0_0.TabIndex = 199
        Me.PicStart_Text_0_0.TabStop = False
        Me.PicStart_Text_0_0.Visible = False
        '
        'PicStart_Text_0_1
        '
        Me.PicStart_Text_0_1.Location = New System.Drawing.Point(171, 91)
        Me.PicStart_Text_0_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicStart_Text_0_1.Name = "PicStart_Text_0_1"
        Me.PicStart_Text_0_1.Size = New System.Drawing.Size(13, 12)
        Me.PicStart_Text_0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicStart_Text_0_1.TabIndex = 200
        Me.PicStart_Text_0_1.TabStop = False
        Me.PicStart_Text_0_1.Visible = False
        '
        'PicPlay_Text_0_0
        '
        Me.PicPlay_Text_0_0.Location = New System.Drawing.Point(189, 91)
        Me.PicPlay_Text_0_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicPlay_Text_0_0.Name = "PicPlay_Text_0_0"
        Me.PicPlay_Text_0_0.Size = New System.Drawing.Size(13, 12)
        Me.PicPlay_Text_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicPlay_Text_0_0.TabIndex = 201
        Me.PicPlay_Text_0_0.TabStop = False
        Me.PicPlay_Text_0_0.Visible = False
        '
        'PicPlay_Text_0_1
        '
        Me.PicPlay_Text_0_1.Location = New System.Drawing.Point(208, 91)
        Me.PicPlay_Text_0_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicPlay_Text_0_1.Name = "PicPlay_Text_0_1"
        Me.PicPlay_Text_0_1.Size = New System.Drawing.Size(13, 12)
        Me.PicPlay_Text_0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicPlay_Text_0_1.TabIndex = 202
        Me.PicPlay_Text_0_1.TabStop = False
        Me.PicPlay_Text_0_1.Visible = False
        '
        'PicSt2_Hou0_0
        '
        Me.PicSt2_Hou0_0.Location = New System.Drawing.Point(227, 91)
        Me.PicSt2_Hou0_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Hou0_0.Name = "PicSt2_Hou0_0"
        Me.PicSt2_Hou0_0.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_Hou0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou0_0.TabIndex = 203
        Me.PicSt2_Hou0_0.TabStop = False
        Me.PicSt2_Hou0_0.Visible = False
        '
        'PicSt2_Hou0_1
        '
        Me.PicSt2_Hou0_1.Location = New System.Drawing.Point(245, 91)
        Me.PicSt2_Hou0_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Hou0_1.Name = "PicSt2_Hou0_1"
        Me.PicSt2_Hou0_1.Size = New System.Drawing.Size(12, 12)
        Me.PicSt2_Hou0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou0_1.TabIndex = 204
        Me.PicSt2_Hou0_1.TabStop = False
        Me.PicSt2_Hou0_1.Visible = False
        '
        'PicSt2_Hou0_2
        '
        Me.PicSt2_Hou0_2.Location = New System.Drawing.Point(264, 91)
        Me.PicSt2_Hou0_2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Hou0_2.Name = "PicSt2_Hou0_2"
        Me.PicSt2_Hou0_2.Size = New System.Drawing.Size(12, 12)
        Me.PicSt2_Hou0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou0_2.TabIndex = 205
        Me.PicSt2_Hou0_2.TabStop = False
        Me.PicSt2_Hou0_2.Visible = False
        '
        'PicSt2_Hou0_3
        '
        Me.PicSt2_Hou0_3.Location = New System.Drawing.Point(283, 91)
        Me.PicSt2_Hou0_3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Hou0_3.Name = "PicSt2_Hou0_3"
        Me.PicSt2_Hou0_3.Size = New System.Drawing.Size(12, 12)
        Me.PicSt2_Hou0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou0_3.TabIndex = 206
        Me.PicSt2_Hou0_3.TabStop = False
        Me.PicSt2_Hou0_3.Visible = False
        '
        'PicSt2_Hou0_3_Bkf00
        '
        Me.PicSt2_Hou0_3_Bkf00.Location = New System.Drawing.Point(300, 91)
        Me.PicSt2_Hou0_3_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Hou0_3_Bkf00.Name = "PicSt2_Hou0_3_Bkf00"
        Me.PicSt2_Hou0_3_Bkf00.Size = New System.Drawing.Size(12, 12)
        Me.PicSt2_Hou0_3_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou0_3_Bkf00.TabIndex = 207
        Me.PicSt2_Hou0_3_Bkf00.TabStop = False
        Me.PicSt2_Hou0_3_Bkf00.Visible = False
        '
        'PicSt2_Hou0_0_Val00
        '
        Me.PicSt2_Hou0_0_Val00.Location = New System.Drawing.Point(317, 91)
        Me.PicSt2_Hou0_0_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Hou0_0_Val00.Name = "PicSt2_Hou0_0_Val00"
        Me.PicSt2_Hou0_0_Val00.Size = New System.Drawing.Size(12, 12)
        Me.PicSt2_Hou0_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou0_0_Val00.TabIndex = 208
        Me.PicSt2_Hou0_0_Val00.TabStop = False
        Me.PicSt2_Hou0_0_Val00.Visible = False
        '
        'PicSt2_Hou0_1_Val00
        '
        Me.PicSt2_Hou0_1_Val00.Location = New System.Drawing.Point(336, 91)
        Me.PicSt2_Hou0_1_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Hou0_1_Val00.Name = "PicSt2_Hou0_1_Val00"
        Me.PicSt2_Hou0_1_Val00.Size = New System.Drawing.Size(12, 12)
        Me.PicSt2_Hou0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou0_1_Val00.TabIndex = 209
        Me.PicSt2_Hou0_1_Val00.TabStop = False
        Me.PicSt2_Hou0_1_Val00.Visible = False
        '
        'PicSt2_Hou0_3_Val00
        '
        Me.PicSt2_Hou0_3_Val00.Location = New System.Drawing.Point(355, 91)
        Me.PicSt2_Hou0_3_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_Hou0_3_Val00.Name = "PicSt2_Hou0_3_Val00"
        Me.PicSt2_Hou0_3_Val00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_Hou0_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou0_3_Val00.TabIndex = 210
        Me.PicSt2_Hou0_3_Val00.TabStop = False
        Me.PicSt2_Hou0_3_Val00.Visible = False
        '
        'PicSt2_HouDai0_1
        '
        Me.PicSt2_HouDai0_1.Location = New System.Drawing.Point(373, 91)
        Me.PicSt2_HouDai0_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_HouDai0_1.Name = "PicSt2_HouDai0_1"
        Me.PicSt2_HouDai0_1.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_HouDai0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_HouDai0_1.TabIndex = 211
        Me.PicSt2_HouDai0_1.TabStop = False
        Me.PicSt2_HouDai0_1.Visible = False
        '
        'PicSt2_HouDai0_2
        '
        Me.PicSt2_HouDai0_2.Location = New System.Drawing.Point(395, 91)
        Me.PicSt2_HouDai0_2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_HouDai0_2.Name = "PicSt2_HouDai0_2"
        Me.PicSt2_HouDai0_2.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_HouDai0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_HouDai0_2.TabIndex = 212
        Me.PicSt2_HouDai0_2.TabStop = False
        Me.PicSt2_HouDai0_2.Visible = False
        '
        'PicSt2_HouDai0_3
        '
        Me.PicSt2_HouDai0_3.Location = New System.Drawing.Point(413, 91)
        Me.PicSt2_HouDai0_3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_HouDai0_3.Name = "PicSt2_HouDai0_3"
        Me.PicSt2_HouDai0_3.Size = New System.Drawing.Size(15, 12)
        Me.PicSt2_HouDai0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_HouDai0_3.TabIndex = 213
        Me.PicSt2_HouDai0_3.TabStop = False
        Me.PicSt2_HouDai0_3.Visible = False
        '
        'PicSt2_HouDai0_0_Bkf00
        '
        Me.PicSt2_HouDai0_0_Bkf00.Location = New System.Drawing.Point(435, 91)
        Me.PicSt2_HouDai0_0_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_HouDai0_0_Bkf00.Name = "PicSt2_HouDai0_0_Bkf00"
        Me.PicSt2_HouDai0_0_Bkf00.Size = New System.Drawing.Size(15, 12)
        Me.PicSt2_HouDai0_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_HouDai0_0_Bkf00.TabIndex = 214
        Me.PicSt2_HouDai0_0_Bkf00.TabStop = False
        Me.PicSt2_HouDai0_0_Bkf00.Visible = False
        '
        'PicSt2_HouDai0_0_Val00
        '
        Me.PicSt2_HouDai0_0_Val00.Location = New System.Drawing.Point(455, 91)
        Me.PicSt2_HouDai0_0_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_HouDai0_0_Val00.Name = "PicSt2_HouDai0_0_Val00"
        Me.PicSt2_HouDai0_0_Val00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_HouDai0_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_HouDai0_0_Val00.TabIndex = 215
        Me.PicSt2_HouDai0_0_Val00.TabStop = False
        Me.PicSt2_HouDai0_0_Val00.Visible = False
        '
        'PicSt2_HouDai0_1_Val00
        '
        Me.PicSt2_HouDai0_1_Val00.Location = New System.Drawing.Point(475, 91)
        Me.PicSt2_HouDai0_1_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_HouDai0_1_Val00.Name = "PicSt2_HouDai0_1_Val00"
        Me.PicSt2_HouDai0_1_Val00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_HouDai0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_HouDai0_1_Val00.TabIndex = 216
        Me.PicSt2_HouDai0_1_Val00.TabStop = False
        Me.PicSt2_HouDai0_1_Val00.Visible = False
        '
        'PicSt2_HouDai0_2_Val00
        '
        Me.PicSt2_HouDai0_2_Val00.Location = New System.Drawing.Point(495, 91)
        Me.PicSt2_HouDai0_2_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_HouDai0_2_Val00.Name = "PicSt2_HouDai0_2_Val00"
        Me.PicSt2_HouDai0_2_Val00.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_HouDai0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_HouDai0_2_Val00.TabIndex = 217
        Me.PicSt2_HouDai0_2_Val00.TabStop = False
        Me.PicSt2_HouDai0_2_Val00.Visible = False
        '
        'PicSt2_HouDai0_0_Val01
        '
        Me.PicSt2_HouDai0_0_Val01.Location = New System.Drawing.Point(515, 91)
        Me.PicSt2_HouDai0_0_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_HouDai0_0_Val01.Name = "PicSt2_HouDai0_0_Val01"
        Me.PicSt2_HouDai0_0_Val01.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_HouDai0_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_HouDai0_0_Val01.TabIndex = 218
        Me.PicSt2_HouDai0_0_Val01.TabStop = False
        Me.PicSt2_HouDai0_0_Val01.Visible = False
        '
        'PicSt2_HouDai1_2
        '
        Me.PicSt2_HouDai1_2.Location = New System.Drawing.Point(535, 91)
        Me.PicSt2_HouDai1_2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt2_HouDai1_2.Name = "PicSt2_HouDai1_2"
        Me.PicSt2_HouDai1_2.Size = New System.Drawing.Size(13, 12)
        Me.PicSt2_HouDai1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_HouDai1_2.TabIndex = 219
    End Sub

End Class
