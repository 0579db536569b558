Partial Class Form1
    Inherits System.Windows.Forms.Form
#Region "Código generado por el Diseñador de Windows Forms "
    Friend WithEvents PicSt3_Sfs2_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Sfs2_13 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Sfs2_14 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Sfs2_15 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Sfs2_16 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Sfs2_14_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_3 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_4 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_5 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_6 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_7 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_8 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_9 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_13 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_14 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_15 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_2_Bkf00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_6_Bkf00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_0_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_0_Val01 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_6_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_6_Val01 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_8_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_1_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_7_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_8_Val01 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_8_Val02 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_10_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_15_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_13_Val00 As System.Windows.Forms.PictureBox
    Friend WithEvents PicSt3_Fbs0_6_Val02 As System.Windows.Forms.PictureBox
#End Region
End Class
