Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        CType(Me.PicCdCg15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCdCg01_CFR02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCdCg01_CFR03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCdCg01_CFR04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCdCg01_CFR05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_CdCg00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_EndCd00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack_Wide_2_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack_Wide_3_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_EiroStage_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_CGOA_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_AllClear_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_GoodShooter_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_ThankYou_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_SRSG_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_VulcanFighter_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_EnemyRoll_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_FinalEnemy_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_EndEnemyRoll_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_CGCA_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack_Wide_4_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack_Wide_5_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack_Wide_6_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicGameOver_J01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicGameOver_J02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicGameOver_J03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicGameOver_J04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicItem0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PicStart_Text_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicStart_Text_0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicPlay_Text_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicPlay_Text_0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou0_3_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou0_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou0_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou0_3_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_HouDai0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_HouDai0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_HouDai0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_HouDai0_0_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_HouDai0_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_HouDai0_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_HouDai0_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_HouDai0_0_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_HouDai1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_HouDai1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_HouDai1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_HouDai1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_HouDai1_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_HouDai1_5_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs0_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs0_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs0_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs0_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs0_7_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs0_4_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs0_4_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs0_2_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs0_3_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs0_4_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs0_3_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs0_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs0_4_Val03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Huch_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Huch_0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Huch_0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Huch_0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Huch_0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Huch_0_4_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Huch_0_3_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Huch_0_3_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Huch_0_3_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou1_0_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou1_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou1_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou1_0_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou1_0_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou1_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs1_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs1_3_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs1_4_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs1_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs1_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs1_4_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs1_5_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs1_5_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs1_7_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs1_0_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs1_5_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs1_4_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs1_5_Val03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs1_5_Val04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs2_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs2_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs2_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs2_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs2_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs2_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs2_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs2_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs2_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs2_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs2_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs2_7_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs2_8_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs2_11_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs2_11_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs2_8_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs2_13_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs2_5_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs2_5_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs2_8_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs2_8_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Sfs2_8_Val03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs0_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs0_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs0_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs0_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs0_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs0_2_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs0_5_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs0_6_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs0_6_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs0_8_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs0_5_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs0_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs0_9_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs0_5_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs0_5_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs0_6_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs0_6_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs0_5_Val03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs0_6_Val03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicGameSelect0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicGameSelect0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicGameSelect0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Huch_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Huch_0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Huch_0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Huch_0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Huch_0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Huch_0_4_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Hou0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Hou0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Hou0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Hou0_0_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Hou0_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Hou0_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Hou0_0_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Hou0_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Hou0_3_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Hou2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Hou2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Hou2_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Hou2_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Hou2_4_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Hou2_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Hou2_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Hou2_0_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Hou2_4_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_HouDai0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_HouDai0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_HouDai0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_HouDai0_0_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_HouDai0_1_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_HouDai0_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_HouDai0_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_HouDai0_1_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_HouDai0_1_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_HouDai0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_HouDai0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_HouDai0_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_HouDai0_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_HouDai0_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_HouDai0_7_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_HouDai0_3_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Robo0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Robo0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Robo0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Robo0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Robo0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Robo0_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Robo0_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Robo0_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Robo0_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Robo0_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Robo0_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Robo0_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Robo0_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Robo0_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Robo0_7_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Robo0_8_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Robo0_11_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Robo0_11_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Robo0_8_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Robo0_13_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Robo0_5_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Robo0_8_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Robo0_5_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs0_0_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs0_0_Bkf01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs0_2_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs0_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs0_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs0_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs0_0_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs0_4_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs0_2_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs0_2_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs0_2_Val03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs1_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs1_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs1_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs1_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs1_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs1_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs1_0_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs1_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs1_4_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs1_7_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs1_5_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs1_10_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs1_5_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs1_7_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs1_6_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs1_6_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs2_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs2_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs2_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs2_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs2_15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs2_16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs2_14_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_2_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_6_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_0_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_6_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_6_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_8_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_7_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_8_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_8_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_10_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_15_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_13_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_6_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 40
        '
        'PicKabegami00
        '
        Me.PicKabegami00.Location = New System.Drawing.Point(-1, 31)
        Me.PicKabegami00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicKabegami00.Name = "PicKabegami00"
        Me.PicKabegami00.Size = New System.Drawing.Size(19, 15)
        Me.PicKabegami00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicKabegami00.TabIndex = 0
        Me.PicKabegami00.TabStop = False
        Me.PicKabegami00.Visible = False
        '
        'PicTitle00
        '
        Me.PicTitle00.Location = New System.Drawing.Point(23, 31)
        Me.PicTitle00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicTitle00.Name = "PicTitle00"
        Me.PicTitle00.Size = New System.Drawing.Size(17, 15)
        Me.PicTitle00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTitle00.TabIndex = 1
        Me.PicTitle00.TabStop = False
        Me.PicTitle00.Visible = False
        '
        'PicBack0_0_0
        '
        Me.PicBack0_0_0.Location = New System.Drawing.Point(45, 31)
        Me.PicBack0_0_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicBack0_0_0.Name = "PicBack0_0_0"
        Me.PicBack0_0_0.Size = New System.Drawing.Size(16, 15)
        Me.PicBack0_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack0_0_0.TabIndex = 2
        Me.PicBack0_0_0.TabStop = False
        Me.PicBack0_0_0.Visible = False
        '
        'PicBack1_0_0
        '
        Me.PicBack1_0_0.Location = New System.Drawing.Point(68, 31)
        Me.PicBack1_0_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicBack1_0_0.Name = "PicBack1_0_0"
        Me.PicBack1_0_0.Size = New System.Drawing.Size(16, 15)
        Me.PicBack1_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack1_0_0.TabIndex = 3
        Me.PicBack1_0_0.TabStop = False
        Me.PicBack1_0_0.Visible = False
        '
        'PicBack2_0_0
        '
        Me.PicBack2_0_0.Location = New System.Drawing.Point(91, 31)
        Me.PicBack2_0_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicBack2_0_0.Name = "PicBack2_0_0"
        Me.PicBack2_0_0.Size = New System.Drawing.Size(15, 15)
        Me.PicBack2_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack2_0_0.TabIndex = 4
        Me.PicBack2_0_0.TabStop = False
        Me.PicBack2_0_0.Visible = False
        '
        'PicBack3_0_0
        '
        Me.PicBack3_0_0.Location = New System.Drawing.Point(111, 31)
        Me.PicBack3_0_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicBack3_0_0.Name = "PicBack3_0_0"
        Me.PicBack3_0_0.Size = New System.Drawing.Size(15, 15)
        Me.PicBack3_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack3_0_0.TabIndex = 5
        Me.PicBack3_0_0.TabStop = False
        Me.PicBack3_0_0.Visible = False
        '
        'PicBack4_0_0
        '
        Me.PicBack4_0_0.Location = New System.Drawing.Point(132, 31)
        Me.PicBack4_0_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicBack4_0_0.Name = "PicBack4_0_0"
        Me.PicBack4_0_0.Size = New System.Drawing.Size(13, 15)
        Me.PicBack4_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack4_0_0.TabIndex = 6
        Me.PicBack4_0_0.TabStop = False
        Me.PicBack4_0_0.Visible = False
        '
        'PicBack4_0_0_Frm00
        '
        Me.PicBack4_0_0_Frm00.Location = New System.Drawing.Point(152, 31)
        Me.PicBack4_0_0_Frm00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicBack4_0_0_Frm00.Name = "PicBack4_0_0_Frm00"
        Me.PicBack4_0_0_Frm00.Size = New System.Drawing.Size(12, 15)
        Me.PicBack4_0_0_Frm00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack4_0_0_Frm00.TabIndex = 7
        Me.PicBack4_0_0_Frm00.TabStop = False
        Me.PicBack4_0_0_Frm00.Visible = False
        '
        'PicBack5_0_0
        '
        Me.PicBack5_0_0.Location = New System.Drawing.Point(171, 31)
        Me.PicBack5_0_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicBack5_0_0.Name = "PicBack5_0_0"
        Me.PicBack5_0_0.Size = New System.Drawing.Size(13, 15)
        Me.PicBack5_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack5_0_0.TabIndex = 8
        Me.PicBack5_0_0.TabStop = False
        Me.PicBack5_0_0.Visible = False
        '
        'PicBack6_0_0
        '
        Me.PicBack6_0_0.Location = New System.Drawing.Point(189, 31)
        Me.PicBack6_0_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicBack6_0_0.Name = "PicBack6_0_0"
        Me.PicBack6_0_0.Size = New System.Drawing.Size(13, 15)
        Me.PicBack6_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack6_0_0.TabIndex = 9
        Me.PicBack6_0_0.TabStop = False
        Me.PicBack6_0_0.Visible = False
        '
        'PicJikiSelect00
        '
        Me.PicJikiSelect00.Location = New System.Drawing.Point(208, 31)
        Me.PicJikiSelect00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicJikiSelect00.Name = "PicJikiSelect00"
        Me.PicJikiSelect00.Size = New System.Drawing.Size(13, 15)
        Me.PicJikiSelect00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJikiSelect00.TabIndex = 10
        Me.PicJikiSelect00.TabStop = False
        Me.PicJikiSelect00.Visible = False
        '
        'PicText_GoodLuck_1_1
        '
        Me.PicText_GoodLuck_1_1.Location = New System.Drawing.Point(227, 31)
        Me.PicText_GoodLuck_1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_GoodLuck_1_1.Name = "PicText_GoodLuck_1_1"
        Me.PicText_GoodLuck_1_1.Size = New System.Drawing.Size(13, 15)
        Me.PicText_GoodLuck_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_GoodLuck_1_1.TabIndex = 11
        Me.PicText_GoodLuck_1_1.TabStop = False
        Me.PicText_GoodLuck_1_1.Visible = False
        '
        'PicJiki1
        '
        Me.PicJiki1.Location = New System.Drawing.Point(245, 31)
        Me.PicJiki1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicJiki1.Name = "PicJiki1"
        Me.PicJiki1.Size = New System.Drawing.Size(12, 15)
        Me.PicJiki1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki1.TabIndex = 12
        Me.PicJiki1.TabStop = False
        Me.PicJiki1.Visible = False
        '
        'PicJiki2
        '
        Me.PicJiki2.Location = New System.Drawing.Point(264, 31)
        Me.PicJiki2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicJiki2.Name = "PicJiki2"
        Me.PicJiki2.Size = New System.Drawing.Size(12, 15)
        Me.PicJiki2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki2.TabIndex = 13
        Me.PicJiki2.TabStop = False
        Me.PicJiki2.Visible = False
        '
        'PicJiki3
        '
        Me.PicJiki3.Location = New System.Drawing.Point(283, 31)
        Me.PicJiki3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicJiki3.Name = "PicJiki3"
        Me.PicJiki3.Size = New System.Drawing.Size(12, 15)
        Me.PicJiki3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki3.TabIndex = 14
        Me.PicJiki3.TabStop = False
        Me.PicJiki3.Visible = False
        '
        'PicJiki4
        '
        Me.PicJiki4.Location = New System.Drawing.Point(300, 31)
        Me.PicJiki4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicJiki4.Name = "PicJiki4"
        Me.PicJiki4.Size = New System.Drawing.Size(12, 15)
        Me.PicJiki4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki4.TabIndex = 15
        Me.PicJiki4.TabStop = False
        Me.PicJiki4.Visible = False
        '
        'PicJiki1_Bkf00
        '
        Me.PicJiki1_Bkf00.Location = New System.Drawing.Point(317, 31)
        Me.PicJiki1_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicJiki1_Bkf00.Name = "PicJiki1_Bkf00"
        Me.PicJiki1_Bkf00.Size = New System.Drawing.Size(12, 15)
        Me.PicJiki1_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki1_Bkf00.TabIndex = 16
        Me.PicJiki1_Bkf00.TabStop = False
        Me.PicJiki1_Bkf00.Visible = False
        '
        'PicJiki2_Bkf00
        '
        Me.PicJiki2_Bkf00.Location = New System.Drawing.Point(336, 31)
        Me.PicJiki2_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicJiki2_Bkf00.Name = "PicJiki2_Bkf00"
        Me.PicJiki2_Bkf00.Size = New System.Drawing.Size(12, 15)
        Me.PicJiki2_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki2_Bkf00.TabIndex = 17
        Me.PicJiki2_Bkf00.TabStop = False
        Me.PicJiki2_Bkf00.Visible = False
        '
        'PicJiki3_Bkf00
        '
        Me.PicJiki3_Bkf00.Location = New System.Drawing.Point(355, 31)
        Me.PicJiki3_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicJiki3_Bkf00.Name = "PicJiki3_Bkf00"
        Me.PicJiki3_Bkf00.Size = New System.Drawing.Size(13, 15)
        Me.PicJiki3_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki3_Bkf00.TabIndex = 18
        Me.PicJiki3_Bkf00.TabStop = False
        Me.PicJiki3_Bkf00.Visible = False
        '
        'PicJiki4_Bkf00
        '
        Me.PicJiki4_Bkf00.Location = New System.Drawing.Point(373, 31)
        Me.PicJiki4_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicJiki4_Bkf00.Name = "PicJiki4_Bkf00"
        Me.PicJiki4_Bkf00.Size = New System.Drawing.Size(13, 15)
        Me.PicJiki4_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki4_Bkf00.TabIndex = 19
        Me.PicJiki4_Bkf00.TabStop = False
        Me.PicJiki4_Bkf00.Visible = False
        '
        'PicMyshot1ygy
        '
        Me.PicMyshot1ygy.Location = New System.Drawing.Point(395, 31)
        Me.PicMyshot1ygy.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicMyshot1ygy.Name = "PicMyshot1ygy"
        Me.PicMyshot1ygy.Size = New System.Drawing.Size(13, 15)
        Me.PicMyshot1ygy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicMyshot1ygy.TabIndex = 20
        Me.PicMyshot1ygy.TabStop = False
        Me.PicMyshot1ygy.Visible = False
        '
        'PicHahenen_0_7
        '
        Me.PicHahenen_0_7.Location = New System.Drawing.Point(413, 31)
        Me.PicHahenen_0_7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicHahenen_0_7.Name = "PicHahenen_0_7"
        Me.PicHahenen_0_7.Size = New System.Drawing.Size(15, 15)
        Me.PicHahenen_0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicHahenen_0_7.TabIndex = 21
        Me.PicHahenen_0_7.TabStop = False
        Me.PicHahenen_0_7.Visible = False
        '
        'PicShot1_0
        '
        Me.PicShot1_0.Location = New System.Drawing.Point(435, 31)
        Me.PicShot1_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicShot1_0.Name = "PicShot1_0"
        Me.PicShot1_0.Size = New System.Drawing.Size(15, 15)
        Me.PicShot1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_0.TabIndex = 22
        Me.PicShot1_0.TabStop = False
        Me.PicShot1_0.Visible = False
        '
        'PicShot1_0_Stf00
        '
        Me.PicShot1_0_Stf00.Location = New System.Drawing.Point(455, 31)
        Me.PicShot1_0_Stf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicShot1_0_Stf00.Name = "PicShot1_0_Stf00"
        Me.PicShot1_0_Stf00.Size = New System.Drawing.Size(13, 15)
        Me.PicShot1_0_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_0_Stf00.TabIndex = 23
        Me.PicShot1_0_Stf00.TabStop = False
        Me.PicShot1_0_Stf00.Visible = False
        '
        'PicShot1_1
        '
        Me.PicShot1_1.Location = New System.Drawing.Point(475, 31)
        Me.PicShot1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicShot1_1.Name = "PicShot1_1"
        Me.PicShot1_1.Size = New System.Drawing.Size(13, 15)
        Me.PicShot1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_1.TabIndex = 24
        Me.PicShot1_1.TabStop = False
        Me.PicShot1_1.Visible = False
        '
        'PicShot1_2
        '
        Me.PicShot1_2.Location = New System.Drawing.Point(495, 31)
        Me.PicShot1_2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicShot1_2.Name = "PicShot1_2"
        Me.PicShot1_2.Size = New System.Drawing.Size(13, 15)
        Me.PicShot1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_2.TabIndex = 25
        Me.PicShot1_2.TabStop = False
        Me.PicShot1_2.Visible = False
        '
        'PicShot1_3
        '
        Me.PicShot1_3.Location = New System.Drawing.Point(515, 31)
        Me.PicShot1_3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicShot1_3.Name = "PicShot1_3"
        Me.PicShot1_3.Size = New System.Drawing.Size(13, 15)
        Me.PicShot1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot1_3.TabIndex = 26
        Me.PicShot1_3.TabStop = False
        Me.PicShot1_3.Visible = False
        '
        'PicJiki2_1
        '
        Me.PicJiki2_1.Location = New System.Drawing.Point(535, 31)
        Me.PicJiki2_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicJiki2_1.Name = "PicJiki2_1"
        Me.PicJiki2_1.Size = New System.Drawing.Size(13, 15)
        Me.PicJiki2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki2_1.TabIndex = 27
        Me.PicJiki2_1.TabStop = False
        Me.PicJiki2_1.Visible = False
        '
        'PicShot2_0
        '
        Me.PicShot2_0.Location = New System.Drawing.Point(555, 31)
        Me.PicShot2_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicShot2_0.Name = "PicShot2_0"
        Me.PicShot2_0.Size = New System.Drawing.Size(13, 15)
        Me.PicShot2_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_0.TabIndex = 28
        Me.PicShot2_0.TabStop = False
        Me.PicShot2_0.Visible = False
        '
        'PicShot2_1
        '
        Me.PicShot2_1.Location = New System.Drawing.Point(575, 31)
        Me.PicShot2_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicShot2_1.Name = "PicShot2_1"
        Me.PicShot2_1.Size = New System.Drawing.Size(13, 15)
        Me.PicShot2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_1.TabIndex = 29
        Me.PicShot2_1.TabStop = False
        Me.PicShot2_1.Visible = False
        '
        'PicShot2_0_Stf00
        '
        Me.PicShot2_0_Stf00.Location = New System.Drawing.Point(595, 31)
        Me.PicShot2_0_Stf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicShot2_0_Stf00.Name = "PicShot2_0_Stf00"
        Me.PicShot2_0_Stf00.Size = New System.Drawing.Size(13, 15)
        Me.PicShot2_0_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot2_0_Stf00.TabIndex = 30
        Me.PicShot2_0_Stf00.TabStop = False
        Me.PicShot2_0_Stf00.Visible = False
        '
        'PicShot3_0
        '
        Me.PicShot3_0.Location = New System.Drawing.Point(613, 31)
        Me.PicShot3_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicShot3_0.Name = "PicShot3_0"
        Me.PicShot3_0.Size = New System.Drawing.Size(15, 15)
        Me.PicShot3_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot3_0.TabIndex = 31
        Me.PicShot3_0.TabStop = False
        Me.PicShot3_0.Visible = False
        '
        'PicShot3_0_Stf00
        '
        Me.PicShot3_0_Stf00.Location = New System.Drawing.Point(635, 31)
        Me.PicShot3_0_Stf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicShot3_0_Stf00.Name = "PicShot3_0_Stf00"
        Me.PicShot3_0_Stf00.Size = New System.Drawing.Size(13, 15)
        Me.PicShot3_0_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot3_0_Stf00.TabIndex = 32
        Me.PicShot3_0_Stf00.TabStop = False
        Me.PicShot3_0_Stf00.Visible = False
        '
        'PicShot3_1
        '
        Me.PicShot3_1.Location = New System.Drawing.Point(653, 31)
        Me.PicShot3_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicShot3_1.Name = "PicShot3_1"
        Me.PicShot3_1.Size = New System.Drawing.Size(13, 15)
        Me.PicShot3_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot3_1.TabIndex = 33
        Me.PicShot3_1.TabStop = False
        Me.PicShot3_1.Visible = False
        '
        'PicShot4_0
        '
        Me.PicShot4_0.Location = New System.Drawing.Point(672, 31)
        Me.PicShot4_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicShot4_0.Name = "PicShot4_0"
        Me.PicShot4_0.Size = New System.Drawing.Size(13, 15)
        Me.PicShot4_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot4_0.TabIndex = 34
        Me.PicShot4_0.TabStop = False
        Me.PicShot4_0.Visible = False
        '
        'PicShot4_0_Stf00
        '
        Me.PicShot4_0_Stf00.Location = New System.Drawing.Point(691, 31)
        Me.PicShot4_0_Stf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicShot4_0_Stf00.Name = "PicShot4_0_Stf00"
        Me.PicShot4_0_Stf00.Size = New System.Drawing.Size(13, 15)
        Me.PicShot4_0_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicShot4_0_Stf00.TabIndex = 35
        Me.PicShot4_0_Stf00.TabStop = False
        Me.PicShot4_0_Stf00.Visible = False
        '
        'PicText_GameStart_1_1
        '
        Me.PicText_GameStart_1_1.Location = New System.Drawing.Point(709, 31)
        Me.PicText_GameStart_1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_GameStart_1_1.Name = "PicText_GameStart_1_1"
        Me.PicText_GameStart_1_1.Size = New System.Drawing.Size(13, 15)
        Me.PicText_GameStart_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_GameStart_1_1.TabIndex = 36
        Me.PicText_GameStart_1_1.TabStop = False
        Me.PicText_GameStart_1_1.Visible = False
        '
        'PicText_StageNo_1_1
        '
        Me.PicText_StageNo_1_1.Location = New System.Drawing.Point(729, 31)
        Me.PicText_StageNo_1_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicText_StageNo_1_1.Name = "PicText_StageNo_1_1"
        Me.PicText_StageNo_1_1.Size = New System.Drawing.Size(12, 15)
        Me.PicText_StageNo_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_StageNo_1_1.TabIndex = 37
        Me.PicText_StageNo_1_1.TabStop = False
        Me.PicText_StageNo_1_1.Visible = False
        '
        'PicJikiSuu1234
        '
        Me.PicJikiSuu1234.Location = New System.Drawing.Point(747, 31)
        Me.PicJikiSuu1234.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicJikiSuu1234.Name = "PicJikiSuu1234"
        Me.PicJikiSuu1234.Size = New System.Drawing.Size(12, 15)
        Me.PicJikiSuu1234.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJikiSuu1234.TabIndex = 38
        Me.PicJikiSuu1234.TabStop = False
        Me.PicJikiSuu1234.Visible = False
        '
        'PicSt1_Hou0_0
        '
        Me.PicSt1_Hou0_0.Location = New System.Drawing.Point(765, 31)
        Me.PicSt1_Hou0_0.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Hou0_0.Name = "PicSt1_Hou0_0"
        Me.PicSt1_Hou0_0.Size = New System.Drawing.Size(13, 15)
        Me.PicSt1_Hou0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Hou0_0.TabIndex = 39
        Me.PicSt1_Hou0_0.TabStop = False
        Me.PicSt1_Hou0_0.Visible = False
        '
        'PicSt1_Hou0_1
        '
        Me.PicSt1_Hou0_1.Location = New System.Drawing.Point(784, 31)
        Me.PicSt1_Hou0_1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Hou0_1.Name = "PicSt1_Hou0_1"
        Me.PicSt1_Hou0_1.Size = New System.Drawing.Size(13, 15)
        Me.PicSt1_Hou0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Hou0_1.TabIndex = 40
        Me.PicSt1_Hou0_1.TabStop = False
        Me.PicSt1_Hou0_1.Visible = False
        '
        'PicSt1_Hou0_0_Bkf00
        '
        Me.PicSt1_Hou0_0_Bkf00.Location = New System.Drawing.Point(803, 31)
        Me.PicSt1_Hou0_0_Bkf00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Hou0_0_Bkf00.Name = "PicSt1_Hou0_0_Bkf00"
        Me.PicSt1_Hou0_0_Bkf00.Size = New System.Drawing.Size(13, 15)
        Me.PicSt1_Hou0_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Hou0_0_Bkf00.TabIndex = 41
        Me.PicSt1_Hou0_0_Bkf00.TabStop = False
        Me.PicSt1_Hou0_0_Bkf00.Visible = False
        '
        'PicZbak5b
        '
        Me.PicZbak5b.Location = New System.Drawing.Point(821, 31)
        Me.PicZbak5b.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicZbak5b.Name = "PicZbak5b"
        Me.PicZbak5b.Size = New System.Drawing.Size(11, 15)
        Me.PicZbak5b.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZbak5b.TabIndex = 42
        Me.PicZbak5b.TabStop = False
        Me.PicZbak5b.Visible = False
        '
        'PicZbak5b_y
        '
        Me.PicZbak5b_y.Location = New System.Drawing.Point(839, 31)
        Me.PicZbak5b_y.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicZbak5b_y.Name = "PicZbak5b_y"
        Me.PicZbak5b_y.Size = New System.Drawing.Size(12, 15)
        Me.PicZbak5b_y.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZbak5b_y.TabIndex = 43
        Me.PicZbak5b_y.TabStop = False
        Me.PicZbak5b_y.Visible = False
        '
        'PicZbak5bb
        '
        Me.PicZbak5bb.Location = New System.Drawing.Point(857, 31)
        Me.PicZbak5bb.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicZbak5bb.Name = "PicZbak5bb"
        Me.PicZbak5bb.Size = New System.Drawing.Size(12, 15)
        Me.PicZbak5bb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZbak5bb.TabIndex = 44
        Me.PicZbak5bb.TabStop = False
        Me.PicZbak5bb.Visible = False
        '
        'PicSt1_Hou0_1_Val00
        '
        Me.PicSt1_Hou0_1_Val00.Location = New System.Drawing.Point(875, 31)
        Me.PicSt1_Hou0_1_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Hou0_1_Val00.Name = "PicSt1_Hou0_1_Val00"
        Me.PicSt1_Hou0_1_Val00.Size = New System.Drawing.Size(12, 15)
        Me.PicSt1_Hou0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Hou0_1_Val00.TabIndex = 45
        Me.PicSt1_Hou0_1_Val00.TabStop = False
        Me.PicSt1_Hou0_1_Val00.Visible = False
        '
        'PicSt1_Hou0_0_Val00
        '
        Me.PicSt1_Hou0_0_Val00.Location = New System.Drawing.Point(893, 31)
        Me.PicSt1_Hou0_0_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Hou0_0_Val00.Name = "PicSt1_Hou0_0_Val00"
        Me.PicSt1_Hou0_0_Val00.Size = New System.Drawing.Size(12, 15)
        Me.PicSt1_Hou0_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Hou0_0_Val00.TabIndex = 46
        Me.PicSt1_Hou0_0_Val00.TabStop = False
        Me.PicSt1_Hou0_0_Val00.Visible = False
        '
        'PicSt1_Hou0_2
        '
        Me.PicSt1_Hou0_2.Location = New System.Drawing.Point(911, 31)
        Me.PicSt1_Hou0_2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Hou0_2.Name = "PicSt1_Hou0_2"
        Me.PicSt1_Hou0_2.Size = New System.Drawing.Size(13, 15)
        Me.PicSt1_Hou0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Hou0_2.TabIndex = 47
        Me.PicSt1_Hou0_2.TabStop = False
        Me.PicSt1_Hou0_2.Visible = False
        '
        'PicSt1_Hou0_3
        '
        Me.PicSt1_Hou0_3.Location = New System.Drawing.Point(931, 31)
        Me.PicSt1_Hou0_3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Hou0_3.Name = "PicSt1_Hou0_3"
        Me.PicSt1_Hou0_3.Size = New System.Drawing.Size(12, 15)
        Me.PicSt1_Hou0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Hou0_3.TabIndex = 48
        Me.PicSt1_Hou0_3.TabStop = False
        Me.PicSt1_Hou0_3.Visible = False
        '
        'PicSt1_Hou0_3_Val00
        '
        Me.PicSt1_Hou0_3_Val00.Location = New System.Drawing.Point(948, 31)
        Me.PicSt1_Hou0_3_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Hou0_3_Val00.Name = "PicSt1_Hou0_3_Val00"
        Me.PicSt1_Hou0_3_Val00.Size = New System.Drawing.Size(13, 15)
        Me.PicSt1_Hou0_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Hou0_3_Val00.TabIndex = 49
        Me.PicSt1_Hou0_3_Val00.TabStop = False
        Me.PicSt1_Hou0_3_Val00.Visible = False
        '
        'PicSt1_Hou0_3_Val01
        '
        Me.PicSt1_Hou0_3_Val01.Location = New System.Drawing.Point(967, 31)
        Me.PicSt1_Hou0_3_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Hou0_3_Val01.Name = "PicSt1_Hou0_3_Val01"
        Me.PicSt1_Hou0_3_Val01.Size = New System.Drawing.Size(13, 15)
        Me.PicSt1_Hou0_3_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Hou0_3_Val01.TabIndex = 50
        Me.PicSt1_Hou0_3_Val01.TabStop = False
        Me.PicSt1_Hou0_3_Val01.Visible = False
        '
        'PicSt1_Hou0_3_Val02
        '
        Me.PicSt1_Hou0_3_Val02.Location = New System.Drawing.Point(987, 31)
        Me.PicSt1_Hou0_3_Val02.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Hou0_3_Val02.Name = "PicSt1_Hou0_3_Val02"
        Me.PicSt1_Hou0_3_Val02.Size = New System.Drawing.Size(13, 15)
        Me.PicSt1_Hou0_3_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Hou0_3_Val02.TabIndex = 51
        Me.PicSt1_Hou0_3_Val02.TabStop = False
        Me.PicSt1_Hou0_3_Val02.Visible = False
        '
        'PicSt1_Hou0_4
        '
        Me.PicSt1_Hou0_4.Location = New System.Drawing.Point(1005, 31)
        Me.PicSt1_Hou0_4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Hou0_4.Name = "PicSt1_Hou0_4"
        Me.PicSt1_Hou0_4.Size = New System.Drawing.Size(13, 15)
        Me.PicSt1_Hou0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Hou0_4.TabIndex = 52
        Me.PicSt1_Hou0_4.TabStop = False
        Me.PicSt1_Hou0_4.Visible = False
        '
        'PicSt1_Hou0_5
        '
        Me.PicSt1_Hou0_5.Location = New System.Drawing.Point(1027, 31)
        Me.PicSt1_Hou0_5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Hou0_5.Name = "PicSt1_Hou0_5"
        Me.PicSt1_Hou0_5.Size = New System.Drawing.Size(13, 15)
        Me.PicSt1_Hou0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Hou0_5.TabIndex = 53
        Me.PicSt1_Hou0_5.TabStop = False
        Me.PicSt1_Hou0_5.Visible = False
        '
        'PicSt1_Hou0_6
        '
        Me.PicSt1_Hou0_6.Location = New System.Drawing.Point(1045, 31)
        Me.PicSt1_Hou0_6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Hou0_6.Name = "PicSt1_Hou0_6"
        Me.PicSt1_Hou0_6.Size = New System.Drawing.Size(13, 15)
        Me.PicSt1_Hou0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Hou0_6.TabIndex = 54
        Me.PicSt1_Hou0_6.TabStop = False
        Me.PicSt1_Hou0_6.Visible = False
        '
        'PicSt1_Hou0_0_Bkf01
        '
        Me.PicSt1_Hou0_0_Bkf01.Location = New System.Drawing.Point(1065, 31)
        Me.PicSt1_Hou0_0_Bkf01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Hou0_0_Bkf01.Name = "PicSt1_Hou0_0_Bkf01"
        Me.PicSt1_Hou0_0_Bkf01.Size = New System.Drawing.Size(13, 15)
        Me.PicSt1_Hou0_0_Bkf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Hou0_0_Bkf01.TabIndex = 55
        Me.PicSt1_Hou0_0_Bkf01.TabStop = False
        Me.PicSt1_Hou0_0_Bkf01.Visible = False
        '
        'PicSt1_Hou0_0_Val01
        '
        Me.PicSt1_Hou0_0_Val01.Location = New System.Drawing.Point(1084, 31)
        Me.PicSt1_Hou0_0_Val01.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Hou0_0_Val01.Name = "PicSt1_Hou0_0_Val01"
        Me.PicSt1_Hou0_0_Val01.Size = New System.Drawing.Size(13, 15)
        Me.PicSt1_Hou0_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Hou0_0_Val01.TabIndex = 56
        Me.PicSt1_Hou0_0_Val01.TabStop = False
        Me.PicSt1_Hou0_0_Val01.Visible = False
        '
        'PicSt1_Hou0_4_Val00
        '
        Me.PicSt1_Hou0_4_Val00.Location = New System.Drawing.Point(1104, 31)
        Me.PicSt1_Hou0_4_Val00.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSt1_Hou0_4_Val00.Name = "PicSt1_Hou0_4_Val00"
        Me.PicSt1_Hou0_4_Val00.Size = New System.Drawing.Size(13, 15)

    End Sub

End Class
