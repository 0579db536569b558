' Declares, on the designer-generated partial Form1 that derives from the Windows Forms Form,
' form-wide state as plain Integer fields, size limits as constants, and one PictureBox control.
' Fields that share a prefix belong together. The ch_Jiki1_1 set, five ch_Teki1_1 sets and the
' ch_StaffRoll1_1 set each carry Px, Py, Dx and Dy, and every set except ch_StaffRoll1_1 adds an
' Active field. Every Integer field starts at zero, so nothing is active or placed until code
' assigns it. The constants are fixed at compile time, so changing a limit means rebuilding.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ' 以下で 最高得点を自機のタイプごとに定義する。

    ' 20190325 に追加

    ' 20190522 に追加する
    ' 自機が動く速度を速くするフラグ
    ' 20190529 に追加する
    ' アイテムを取って弾が後ろに戻る事を選ぶフラグ
    ' ここから マウスのon=1 Off状態を見る変数 20191029 に追加
    ' ここまで
    ' 20210131 円形ディスプレイ表示のフラグ変数
    ' 周りが見え難かったので 黒い半透明の壁紙を表示 20210201 に追加

    Dim ch_Jiki1_1_Px As Integer
    ''' <summary>
    ''' Together with the Px field above it, this set starts at zero like every .NET Integer field,
    ''' so Active reads 0 until it is set.
    ''' </summary>
    Dim ch_Jiki1_1_Py As Integer
    Dim ch_Jiki1_1_Dx As Integer
    Dim ch_Jiki1_1_Dy As Integer
    Dim ch_Jiki1_1_Sx1_1 As Integer
    Dim ch_Jiki1_1_Sx1_2 As Integer
    Dim ch_Jiki1_1_Sy1_1 As Integer
    Dim ch_Jiki1_1_Sy1_2 As Integer
    Dim ch_Jiki1_1_Acnt As Integer
    Dim ch_Jiki1_1_Acn As Integer
    Dim ch_Jiki1_1_BkfCt1_1 As Integer
    Dim ch_Jiki1_1_BkfCnt1_1 As Integer
    Dim ch_Jiki1_1_BonBon As Integer
    Dim ch_Jiki1_1_BonBon_Cnt As Integer
    Dim ch_Jiki1_1_Active As Integer

    Dim ch_Jiki1_1_Shot1_1_Py_Ft As Integer
    Dim ch_Jiki1_1_Shot1_1_Py_St As Integer

    Const ch_Jiki1_1_Stb1_1_Shot1_1_MAX = 7

    ''' <summary>
    ''' Paired with the counter declared just below it; the enemy limit with the same suffix further
    ''' down is 64, half of this one.
    ''' </summary>
    Const ch_Jiki1_1_Bakuhatuen1_1_0_MAX = 128
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_cnt As Integer

    ''' <summary>
    ''' Five enemy sets follow, each with the same five fields Px, Py, Dx, Dy and Active, so a
    ''' change to one set's layout should be matched in the others.
    ''' </summary>
    Dim ch_Teki1_1_Damy_Px As Integer
    Dim ch_Teki1_1_Damy_Py As Integer
    Dim ch_Teki1_1_Damy_Dx As Integer
    Dim ch_Teki1_1_Damy_Dy As Integer
    Dim ch_Teki1_1_Damy_Active As Integer
    Dim ch_Teki1_1_Damy0_1_Px As Integer
    Dim ch_Teki1_1_Damy0_1_Py As Integer
    Dim ch_Teki1_1_Damy0_1_Dx As Integer
    Dim ch_Teki1_1_Damy0_1_Dy As Integer
    Dim ch_Teki1_1_Damy0_1_Active As Integer
    Dim ch_Teki1_1_Robo_Damy0_0_Px As Integer
    Dim ch_Teki1_1_Robo_Damy0_0_Py As Integer
    Dim ch_Teki1_1_Robo_Damy0_0_Dx As Integer
    Dim ch_Teki1_1_Robo_Damy0_0_Dy As Integer
    Dim ch_Teki1_1_Robo_Damy0_0_Active As Integer
    Dim ch_Teki1_1_Robo_Damy1_0_Px As Integer
    Dim ch_Teki1_1_Robo_Damy1_0_Py As Integer
    Dim ch_Teki1_1_Robo_Damy1_0_Dx As Integer
    Dim ch_Teki1_1_Robo_Damy1_0_Dy As Integer
    Dim ch_Teki1_1_Robo_Damy1_0_Active As Integer
    Dim ch_Teki1_1_Robo_Damy2_0_Px As Integer
    Dim ch_Teki1_1_Robo_Damy2_0_Py As Integer
    Dim ch_Teki1_1_Robo_Damy2_0_Dx As Integer
    Dim ch_Teki1_1_Robo_Damy2_0_Dy As Integer
    Dim ch_Teki1_1_Robo_Damy2_0_Active As Integer

    Const ch_Teki1_1_MAX = 64

    Const ch_Teki1_1_Bakuhatuen1_1_0_MAX = 64

    ''' <summary>
    ''' Each limit with a V number in its name is twenty times that number, minus one: V2 gives 39,
    ''' V3 gives 59, V4 gives 79, V5 gives 99 and V7 gives 139. Keep that rule when adding a variant
    ''' so its limit lines up with the rest.
    ''' </summary>
    Const ch_Teki1_1_C_V2_Val0_0_0_MAX = 39

    Const ch_Teki1_1_C_V2_Val1_0_0_MAX = 39

    Const ch_Teki1_1_C_V3_Val0_0_0_MAX = 59

    Const ch_Teki1_1_C_L_V3_Val0_0_0_MAX = 59

    Const ch_Teki1_1_C_L_V3_Val1_0_0_MAX = 59

    Const ch_Teki1_1_C_L_V3_Val2_0_0_MAX = 59

    Const ch_Teki1_1_C_R_V3_Val0_0_0_MAX = 59

    Const ch_Teki1_1_C_R_V3_Val1_0_0_MAX = 59

    Const ch_Teki1_1_C_R_V3_Val2_0_0_MAX = 59

    Const ch_Teki1_1_C_V4_Val0_0_0_MAX = 79

    Const ch_Teki1_1_C_L_V4_Val0_0_0_MAX = 79

    Const ch_Teki1_1_C_L_V4_Val1_0_0_MAX = 79

    Const ch_Teki1_1_C_R_V4_Val0_0_0_MAX = 79

    Const ch_Teki1_1_C_R_V4_Val1_0_0_MAX = 79

    Const ch_Teki1_1_C_V5_Val0_0_0_MAX = 99

    Const ch_Teki1_1_C_L_V5_Val0_0_0_MAX = 99

    Const ch_Teki1_1_C_R_V5_Val0_0_0_MAX = 99

    Const ch_Teki1_1_Arm_L_V5_Val0_0_0_MAX = 99

    Const ch_Teki1_1_Arm_L_V5_Val1_0_0_MAX = 99

    Const ch_Teki1_1_Arm_R_V5_Val0_0_0_MAX = 99

    Const ch_Teki1_1_Arm_R_V5_Val1_0_0_MAX = 99

    Const ch_Teki1_1_Hou_L_V3_Val0_0_0_MAX = 59

    Const ch_Teki1_1_Hou_L_V3_Val1_0_0_MAX = 59

    Const ch_Teki1_1_Hou_R_V3_Val0_0_0_MAX = 59

    Const ch_Teki1_1_Hou_R_V3_Val1_0_0_MAX = 59

    Const ch_Teki1_1_YW_V2_Val0_0_0_MAX = 39

    Const ch_Teki1_1_YW_BW_V2_Val0_0_0_MAX = 39

    ''' <summary>
    ''' V36 and V18_108 follow a different rule: the limit is one less than the last number in the
    ''' name, so 36 gives 35 and 108 gives 107.
    ''' </summary>
    Const ch_Teki1_1_V36_Val0_0_0_MAX = 35

    Const ch_Teki1_1_V36_Val0_0_1_MAX = 35

    Const ch_Teki1_1_V18_108_En_C_Val0_0_0_MAX = 107

    Const ch_Teki1_1_V18_108_En_L_Val0_0_0_MAX = 107

    Const ch_Teki1_1_V18_108_En_L_Val1_0_0_MAX = 107

    Const ch_Teki1_1_V18_108_En_L_Val2_0_0_MAX = 107

    Const ch_Teki1_1_V18_108_En_R_Val0_0_0_MAX = 107

    Const ch_Teki1_1_V18_108_En_R_Val1_0_0_MAX = 107

    Const ch_Teki1_1_V18_108_En_R_Val2_0_0_MAX = 107

    Const ch_Teki1_1_Setuno_L_V3_Val0_0_0_MAX = 59

    Const ch_Teki1_1_Setuno_R_V3_Val0_0_0_MAX = 59

    Const ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_MAX = 59

    Const ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_MAX = 59

    Const ch_Teki1_1_BW_Setuno_V2_Val0_0_0_MAX = 39

    Const ch_Teki1_1_BW_Setuno_V2_Val1_0_0_MAX = 39

    Const ch_Teki1_1_BW_Setuno_V2_Val2_0_0_MAX = 39

    Const ch_Teki1_1_BW_Setuno_V2_Val3_0_0_MAX = 39

    Const ch_Teki1_1_BW_V2_Val0_0_0_MAX = 39

    Const ch_Teki1_1_BW_V2_Val1_0_0_MAX = 39

    Const ch_Teki1_1_BW_V2_Val2_0_0_MAX = 39

    Const ch_Teki1_1_BW_L_V3_Val0_0_0_MAX = 59

    Const ch_Teki1_1_BW_L_V3_Val1_0_0_MAX = 59

    Const ch_Teki1_1_BW_R_V3_Val0_0_0_MAX = 59

    Const ch_Teki1_1_BW_R_V3_Val1_0_0_MAX = 59

    Const ch_Teki1_1_BW_L_V5_Val0_0_0_MAX = 99

    Const ch_Teki1_1_BW_R_V5_Val0_0_0_MAX = 99

    Const ch_Teki1_1_BW_L_V7_Val0_0_0_MAX = 139

    Const ch_Teki1_1_BW_R_V7_Val0_0_0_MAX = 139

    Const ch_Item1_1_MAX = 8

    ''' <summary>
    ''' Unlike the player and enemy sets, this set has no Active field, so nothing here switches it
    ''' on or off.
    ''' </summary>
    Dim ch_StaffRoll1_1_Px As Integer
    Dim ch_StaffRoll1_1_Py As Integer
    Dim ch_StaffRoll1_1_Dx As Integer
    Dim ch_StaffRoll1_1_Dy As Integer

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets any code in the assembly reach this control, and WithEvents lets methods bind to
    ''' its events through a Handles clause.
    ''' </summary>
    Friend WithEvents PicText_QUARETRA_1_1 As PictureBox
End Class 'フォーム end *** 20220727
