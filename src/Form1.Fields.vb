' Holds the state of Form1 as fields: a private drawing bitmap with a few size values, public
' Integer counters, scores and switches, and many fixed-size arrays grouped by shared name prefix
' and identical bounds. Within a group, one index reaches the matching element in every array.
' Field initializers run in declaration order when Form1 is constructed, so every array exists at
' full size before the constructor body or any event handler runs. Together the 2D groups, the
' Teki1_1 Bakuhatuen set and the 3D Stb1_1 set hold more than 18 million bytes of element data.
' The Public fields can be read and assigned by any code holding the form, and the Dim fields only
' by code inside Form1, including its other Partial declarations.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Dim"

    ''' <summary>
    ''' A class-level Dim is a Private field, so this value and the other Dim fields are invisible
    ''' outside Form1, unlike the Public fields further down.
    ''' </summary>
    Dim B1280 As Integer = 1280
    Dim B720 As Integer = 720     '伸ばしたキャンバス

    ''' <summary>
    ''' Holds 640, exactly half of B1280. Like the other Dim fields it is Private and only an
    ''' Integer variable, not a Const, so an assignment inside Form1 can change it later.
    ''' </summary>
    Dim B640 As Integer = 640


    ''' <summary>
    ''' Holds 320 at construction. The initializer of ch_Back0_0_0_Dx further down reads it, and
    ''' that works only because initializers run top to bottom. If this declaration moved below that
    ''' field, Dx would copy the Integer default 0 instead of 320.
    ''' </summary>
    Dim WG As Integer = 320
    ''' <summary>
    ''' Starts at 0, unlike its neighbour above. No initializer in this part reads it, so changing
    ''' its start value does not change any other field's start value.
    ''' </summary>
    Dim HG As Integer = 0
    ''' <summary>
    ''' These two Private fields hold 1366 and 768. Nothing shown here reads them during
    ''' construction, so unlike WG, their position among the fields does not affect any other
    ''' initial value.
    ''' </summary>
    Dim WG1366 As Integer = 1366
    Dim HG768 As Integer = 768
    ''' <summary>
    ''' Field initializers run top to bottom when Form1 is constructed, so B1280 and B720 already
    ''' hold 1280 and 720 here. If this line moved above them, both would still be 0 and the Bitmap
    ''' constructor would throw ArgumentException. The canvas stays 1280 by 720 even if either field
    ''' changes later. At the default 32bpp ARGB format it takes 1280 × 720 × 4 = 3,686,400 bytes.
    ''' </summary>
    Dim CanvasWork As New Bitmap(B1280, B720)

    ''' <summary>
    ''' From here on the fields are Public, so any code holding a Form1 reference can read or
    ''' overwrite them. An explicit "= 0" gives the same start value an Integer field gets without
    ''' an initializer; it only makes the start value visible.
    ''' </summary>
    Public m_Back_No As Integer = 0
    Public m_Jiki_No As Integer = 1  'シングルモード構え位置
    Public m_Jiki_Suu As Integer = 5 '自機数
    Public m_Jiki_Suu_Gage_On As Integer = 1 '自機数が０人になりそうなゲージ
    ''' <summary>
    ''' Each _On field in this block starts at 0, and its matching _No field starts at 1. Both are
    ''' plain Integers with no range check, so any value can be stored in them.
    ''' </summary>
    Public m_Lock_On As Integer = 0
    Public m_Lock_On_No As Integer = 1
    Public m_Laser_On As Integer = 0
    Public m_Laser_On_No As Integer = 1
    ''' <summary>
    ''' Starts at 0 like m_Lock_On, but it has no matching _No field.
    ''' </summary>
    Public m_Lock_Panel_On As Integer = 0
    ''' <summary>
    ''' Starts well below zero. If some code adds 1 to it each time, it needs 1200 increments to
    ''' reach 0, so tests such as "m_GameTime &gt;= 0" stay false until then. Under Visual Basic's
    ''' default checked arithmetic, an Integer that passes 2,147,483,647 throws OverflowException
    ''' instead of wrapping.
    ''' </summary>
    Public m_GameTime As Integer = -1200
    ''' <summary>
    ''' m_Score and the four _p fields below are separate Integers. Nothing here keeps them in step,
    ''' so any total built from them has to be computed where it is used. Each one holds at most
    ''' 2,147,483,647 before checked addition throws OverflowException.
    ''' </summary>
    Public m_Score As Integer = 0
    Public m_Score_p1 As Integer = 0
    Public m_Score_p2 As Integer = 0
    Public m_Score_p3 As Integer = 0
    Public m_Score_p4 As Integer = 0
    ''' <summary>
    ''' Starts at 1, unlike the score values above, which start at 0.
    ''' </summary>
    Public m_Score_On As Integer = 1
    ''' <summary>
    ''' These counters start at 0. m_Totalsuu is a separate field and is not derived from the three
    ''' above it, so it changes only when it is assigned directly.
    ''' </summary>
    Public m_Gekituisuu As Integer = 0
    Public m_Itemusuu As Integer = 0
    Public m_CoinItemusuu As Integer = 0
    Public m_Totalsuu As Integer = 0
    ''' <summary>
    ''' Each new Form1 instance starts all four hi-score fields at 0. None of these initializers
    ''' reads a stored value, so a value kept between runs would have to be assigned after
    ''' construction.
    ''' </summary>
    Public m_HiScore_p1 As Integer = 0
    Public m_HiScore_p2 As Integer = 0
    Public m_HiScore_p3 As Integer = 0
    Public m_HiScore_p4 As Integer = 0
    ''' <summary>
    ''' Starts at -1, which is below the lower bound 0 of every array declared here. Using it as an
    ''' index before it is reassigned throws IndexOutOfRangeException.
    ''' </summary>
    Public igs1_1 As Integer = -1
    ''' <summary>
    ''' These two start at 0, while igs1_1 starts at -1.
    ''' </summary>
    Public igs_max1_1 As Integer = 0
    Public iwfs1_1 As Integer = 0
    ''' <summary>
    ''' Starts at 1.
    ''' </summary>
    Public D2_1D As Integer = 1
    ''' <summary>
    ''' The three Click_ fields start at 0 and are independent Integers. Setting one does not reset
    ''' the others.
    ''' </summary>
    Public Click_Boss_Game_On_No As Integer = 0
    Public Click_Jiki_No As Integer = 0
    Public Click_Shot_No As Integer = 0
    ''' <summary>
    ''' Starts at 1, while m_Jiki_Tenmetu further down starts at 0. The two are separate fields.
    ''' </summary>
    Public Tenmetu As Integer = 1
    ''' <summary>
    ''' Starts at 0, while m_SpeedUp_On and m_BackFire_On below start at 1.
    ''' </summary>
    Public m_Muteki_Mode As Integer = 0
    Public m_SpeedUp_On As Integer = 1
    Public m_BackFire_On As Integer = 1


    ''' <summary>
    ''' Both are ordinary Public Integer fields, not Const, so any code holding the form can
    ''' overwrite them. Other code gets -5550 and -6550 from them only while no such assignment has
    ''' happened.
    ''' </summary>
    Public Er5550 As Integer = -5550
    Public Er6550 As Integer = -6550
    ''' <summary>
    ''' Copies Math.PI into a writable Double at construction. Reading pai gives exactly the same
    ''' value as Math.PI, about 3.14159265358979, until something assigns the field.
    ''' </summary>
    Public pai As Double = Math.PI


    ''' <summary>
    ''' On_Cnt is an Integer, but On_Px and On_Py are Doubles. The two Doubles can hold fractional
    ''' values, and those must be rounded or truncated when converted to an Integer.
    ''' </summary>
    Public On_Cnt As Integer = 0
    Public On_Px As Double = 0
    Public On_Py As Double = 0


    ''' <summary>
    ''' These switches and levels are plain Integers, not Booleans or enums. Nothing here limits
    ''' them to 0 and 1, so what a value like 2 means depends entirely on the code that reads them.
    ''' </summary>
    Public m_Di_Blend_On As Integer = 0
    Public m_Gage_On As Integer = 0
    ''' <summary>
    ''' Starts at 0 like m_Gage_On, but it is a separate value and is not tied to m_Jiki_Suu_Gage_On
    ''' above.
    ''' </summary>
    Public m_Gage_Y As Integer = 0
    ''' <summary>
    ''' Starts at 1, unlike the neighbouring flags here, which start at 0.
    ''' </summary>
    Public m_Mouse_On As Integer = 1
    ''' <summary>
    ''' Starts at 5, the highest initial value among the level fields in this block. m_Blend_Level
    ''' starts at 2, m_Back_Object_Level at 4, and the two speed levels at 0.
    ''' </summary>
    Public m_Game_Level As Integer = 5
    ''' <summary>
    ''' The autoplay and both replay fields all start at 0 and are independent Integers. No
    ''' initializer ties one to another.
    ''' </summary>
    Public m_AutoPlay_On As Integer = 0
    Public m_RePlay_Memo_On As Integer = 0
    Public m_RePlay_On As Integer = 0

    ''' <summary>
    ''' This run of _On fields starts at 1, with m_Jiki_Tenmetu and m_Boss_Game_On as the exceptions
    ''' at 0. A maintainer changing defaults should check each line, because the block is not
    ''' uniform.
    ''' </summary>
    Public m_Teki_Bakuen_On As Integer = 1
    Public m_Blend_Level As Integer = 2
    ''' <summary>
    ''' Starts at 0, while m_Back_Object_Level on the next line starts at 4. Both are Public
    ''' Integers with no declared range.
    ''' </summary>
    Public m_Back_Speed_Level As Integer = 0
    Public m_Back_Object_Level As Integer = 4
    Public m_Jiki_Speed_Level As Integer = 0
    Public m_Itemu_On As Integer = 1
    ''' <summary>
    ''' Starts at 1 like the other _On style fields near it.
    ''' </summary>
    Public m_Jiki_BladeCircle As Integer = 1
    Public m_Kz_Stfr_On As Integer = 1
    Public m_CdCg_Lf_On As Integer = 1
    Public m_Jiki_Tenmetu As Integer = 0
    Public m_Back_On As Integer = 1
    ''' <summary>
    ''' Starts at 1, while m_Boss_Game_On below starts at 0.
    ''' </summary>
    Public m_Kabegami00_On As Integer = 1
    Public m_Boss_Game_On As Integer = 0
    ''' <summary>
    ''' m_Screen_No and S_WG both start at 0. S_WG has no initializer link to WG; unlike
    ''' ch_Back0_0_0_Dx, it does not copy WG's value.
    ''' </summary>
    Public m_Screen_No As Integer = 0
    Public S_WG As Integer = 0
    ''' <summary>
    ''' Starts at 1.
    ''' </summary>
    Public m_Version_No As Integer = 1
    ''' <summary>
    ''' A single Random instance created at construction and shared by every caller in the form, so
    ''' all draws come from one sequence. Inside Form1 an unqualified Rnd refers to this field
    ''' rather than to Visual Basic's built-in Rnd function, so "Rnd()" there does not mean the
    ''' built-in function.
    ''' </summary>
    Public Rnd As New Random()

    ''' <summary>
    ''' The four ch_Back0_0_0 fields start at -2550, 3550, WG and 0. Dx is evaluated once during
    ''' construction: it takes WG's value of 320 then and does not follow later changes to WG.
    ''' </summary>
    Public ch_Back0_0_0_Px As Integer = -2550
    Public ch_Back0_0_0_Py As Integer = 3550
    Public ch_Back0_0_0_Dx As Integer = WG
    Public ch_Back0_0_0_Dy As Integer = 0

    ''' <summary>
    ''' Both start at 0 and are Integers, unlike the Double arrays used for Shot1_1 positions below.
    ''' </summary>
    Public ch_Back1_0_0_Obj00_Rt1_1 As Integer = 0
    Public ch_Back1_0_0_Obj00_Rt1_2 As Integer = 0

    ''' <summary>
    ''' VB array declarations give the upper bound, not the length. Writing "300 - 1" makes each
    ''' Shot1_1 array hold exactly 300 elements, indices 0 to 299; index 300 throws
    ''' IndexOutOfRangeException. All the Shot1_1 arrays below share this bound, so one index
    ''' selects the same slot in each.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Px(300 - 1) As Double
    Public ch_Jiki1_1_Shot1_1_Py(300 - 1) As Double
    ''' <summary>
    ''' Dx and Dy are Integers while Px and Py above are Doubles. Adding a Dx to a Px gives a
    ''' Double, and storing that into an Integer array needs rounding.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Dx(300 - 1) As Integer
    Public ch_Jiki1_1_Shot1_1_Dy(300 - 1) As Integer
    ''' <summary>
    ''' Each Drt array is Integer and each Dr array is Double, in two pairs, Drt/Dr and Drt2/Dr2.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Drt(300 - 1) As Integer
    Public ch_Jiki1_1_Shot1_1_Dr(300 - 1) As Double
    Public ch_Jiki1_1_Shot1_1_Drt2(300 - 1) As Integer
    Public ch_Jiki1_1_Shot1_1_Dr2(300 - 1) As Double
    ''' <summary>
    ''' Active and Acnt are per-slot Integers. With 300 slots, a search for a free slot in 0 to 299
    ''' finds nothing once all 300 are in use.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Active(300 - 1) As Integer
    Public ch_Jiki1_1_Shot1_1_Acnt(300 - 1) As Integer
    ''' <summary>
    ''' Per slot, the nine one-dimensional Shot1_1 arrays hold four Doubles and five Integers, 52
    ''' bytes of data. Across 300 slots that is 15,600 bytes.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Stf(300 - 1) As Integer
    ''' <summary>
    ''' A 2D table with 300 rows, matching the Shot1_1 slots, and 65 columns, indices 0 to 64. That
    ''' gives 300 × 65 = 19,500 Integers, or 78,000 bytes. The column count of 65 matches the first
    ''' dimension of the Stb1_1 arrays below.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Stb(300 - 1, 65 - 1) As Integer
    ''' <summary>
    ''' Both counters start at 1, not 0. They are plain Integers, so nothing here keeps either one
    ''' within 0 to 299.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_No As Integer = 1
    ''' <summary>
    ''' Separate from ch_Jiki1_1_Shot1_1_No above, and also starts at 1. Changing one does not
    ''' change the other.
    ''' </summary>
    Public ch_Jiki1_2_Shot1_1_No As Integer = 1

    ''' <summary>
    ''' A 3D array of 65 × 300 × 8 = 156,000 Integers, 624,000 bytes. The order of the bounds is
    ''' reversed from ch_Jiki1_1_Shot1_1_Stb: here the 0 to 64 index comes first and the 0 to 299
    ''' index second, with a third index of 0 to 7. Swapping the first two indices throws
    ''' IndexOutOfRangeException once either one goes past 64.
    ''' </summary>
    Public ch_Jiki1_1_Stb1_1_Shot1_1_Px(65 - 1, 300 - 1, 8 - 1) As Integer
    Public ch_Jiki1_1_Stb1_1_Shot1_1_Py(65 - 1, 300 - 1, 8 - 1) As Integer
    ''' <summary>
    ''' Px, Py, Dx and Dy here are all Integers, unlike the Double Px and Py of the one-dimensional
    ''' Shot1_1 arrays. Values copied from those arrays lose their fractions.
    ''' </summary>
    Public ch_Jiki1_1_Stb1_1_Shot1_1_Dx(65 - 1, 300 - 1, 8 - 1) As Integer
    Public ch_Jiki1_1_Stb1_1_Shot1_1_Dy(65 - 1, 300 - 1, 8 - 1) As Integer
    Public ch_Jiki1_1_Stb1_1_Shot1_1_Active(65 - 1, 300 - 1, 8 - 1) As Integer
    ''' <summary>
    ''' The six 3D arrays together hold 3,744,000 bytes of data. That is more than CanvasWork needs,
    ''' and all of it is allocated when Form1 is built, whether or not it is used.
    ''' </summary>
    Public ch_Jiki1_1_Stb1_1_Shot1_1_Sxyct(65 - 1, 300 - 1, 8 - 1) As Integer

    ''' <summary>
    ''' An upper bound of 128 gives 129 elements, indices 0 to 128, unlike the "300 - 1" style
    ''' above. x, y, dx and dy are Integers; only dr is a Double.
    ''' </summary>
    Public ch_Jiki1_1_Bakuhatuen1_1_0_x(128) As Integer        'X
    Public ch_Jiki1_1_Bakuhatuen1_1_0_y(128) As Integer     'X
    Public ch_Jiki1_1_Bakuhatuen1_1_0_dx(128) As Integer     'X
    Public ch_Jiki1_1_Bakuhatuen1_1_0_dy(128) As Integer     'X
    ''' <summary>
    ''' The only Double in this group. Each slot holds nine Integers and one Double, 44 bytes, so
    ''' the 129 slots take 5,676 bytes.
    ''' </summary>
    Public ch_Jiki1_1_Bakuhatuen1_1_0_dr(128) As Double      'X
    Public ch_Jiki1_1_Bakuhatuen1_1_0_drt(128) As Integer     'X
    Public ch_Jiki1_1_Bakuhatuen1_1_0_acnt(128) As Integer     'X
    ''' <summary>
    ''' bonbon and bonbon_cnt are separate Integers per slot. Resetting one does not reset the
    ''' other.
    ''' </summary>
    Public ch_Jiki1_1_Bakuhatuen1_1_0_bonbon(128) As Integer    'X
    Public ch_Jiki1_1_Bakuhatuen1_1_0_bonbon_cnt(128) As Integer    'X
    Public ch_Jiki1_1_Bakuhatuen1_1_0_active(128) As Integer    'X

    ''' <summary>
    ''' An upper bound of 64 gives 65 slots, indices 0 to 64. Every ch_Teki1_1 1D array in this
    ''' block uses the same bound, so one index selects the matching slot across all of them, and
    ''' index 65 throws.
    ''' </summary>
    Public ch_Teki1_1_Px(64) As Integer
    Public ch_Teki1_1_Py(64) As Integer
    Public ch_Teki1_1_Dx(64) As Integer
    Public ch_Teki1_1_Dy(64) As Integer
    Public ch_Teki1_1_BonBon(64) As Integer
    Public ch_Teki1_1_BonBon_Cnt(64) As Integer
    Public ch_Teki1_1_Active(64) As Integer
    ''' <summary>
    ''' The Mrt/Mr pairs, and the Drt/Dr pair below, are all Integers here, unlike the Double dr
    ''' arrays in the Bakuhatuen groups.
    ''' </summary>
    Public ch_Teki1_1_Mrt1_1(64) As Integer
    Public ch_Teki1_1_Mr1_1(64) As Integer
    Public ch_Teki1_1_Mrt1_2(64) As Integer
    Public ch_Teki1_1_Mr1_2(64) As Integer
    Public ch_Teki1_1_Mrt1_3(64) As Integer
    Public ch_Teki1_1_Mr1_3(64) As Integer
    Public ch_Teki1_1_Drt1_1(64) As Integer
    Public ch_Teki1_1_Dr1_1(64) As Integer
    ''' <summary>
    ''' Rt1_1 to Rt1_3 each have a matching Rot array, but Rt1_4 to Rt1_10 do not. Code that updates
    ''' all rotation values together must treat the two sets differently.
    ''' </summary>
    Public ch_Teki1_1_Rt1_1(64) As Integer
    Public ch_Teki1_1_Rot1_1(64) As Integer
    Public ch_Teki1_1_Rt1_2(64) As Integer
    Public ch_Teki1_1_Rot1_2(64) As Integer
    Public ch_Teki1_1_Rt1_3(64) As Integer
    Public ch_Teki1_1_Rot1_3(64) As Integer
    Public ch_Teki1_1_Rt1_4(64) As Integer
    Public ch_Teki1_1_Rt1_5(64) As Integer
    Public ch_Teki1_1_Rt1_6(64) As Integer
    Public ch_Teki1_1_Rt1_7(64) As Integer
    Public ch_Teki1_1_Rt1_8(64) As Integer
    Public ch_Teki1_1_Rt1_9(64) As Integer
    Public ch_Teki1_1_Rt1_10(64) As Integer
    ''' <summary>
    ''' The Sxyt, Sx and Sy values are Integers for each of the 65 slots.
    ''' </summary>
    Public ch_Teki1_1_Sxyt1_1(64) As Integer
    Public ch_Teki1_1_Sx1_1(64) As Integer
    Public ch_Teki1_1_Sx1_2(64) As Integer
    Public ch_Teki1_1_Sy1_1(64) As Integer
    Public ch_Teki1_1_Sy1_2(64) As Integer
    ''' <summary>
    ''' BkfCt1_1 and BkfCnt1_1 are two separate Integers per slot, as are Acnt1_1 and Acn1_1 below.
    ''' Each pair keeps its own value.
    ''' </summary>
    Public ch_Teki1_1_BkfCt1_1(64) As Integer
    Public ch_Teki1_1_BkfCnt1_1(64) As Integer
    Public ch_Teki1_1_Acnt1_1(64) As Integer
    Public ch_Teki1_1_Acn1_1(64) As Integer

    ''' <summary>
    ''' A 2D array with both bounds 64, so 65 × 65 = 4,225 elements. The first index shares the 0 to
    ''' 64 range of the ch_Teki1_1 1D arrays. Here x and y are Integers, while most other 2D groups
    ''' below use Doubles.
    ''' </summary>
    Public ch_Teki1_1_Bakuhatuen1_1_0_x(64, 64) As Integer        'X
    Public ch_Teki1_1_Bakuhatuen1_1_0_y(64, 64) As Integer     'X
    Public ch_Teki1_1_Bakuhatuen1_1_0_dx(64, 64) As Integer     'X
    Public ch_Teki1_1_Bakuhatuen1_1_0_dy(64, 64) As Integer     'X
    ''' <summary>
    ''' The only Double in this group. At 44 bytes per slot, the ten 2D arrays hold 185,900 bytes.
    ''' </summary>
    Public ch_Teki1_1_Bakuhatuen1_1_0_dr(64, 64) As Double      'X
    Public ch_Teki1_1_Bakuhatuen1_1_0_drt(64, 64) As Integer     'X
    Public ch_Teki1_1_Bakuhatuen1_1_0_acnt(64, 64) As Integer     'X
    Public ch_Teki1_1_Bakuhatuen1_1_0_bonbon(64, 64) As Integer    'X
    Public ch_Teki1_1_Bakuhatuen1_1_0_bonbon_cnt(64, 64) As Integer    'X
    Public ch_Teki1_1_Bakuhatuen1_1_0_active(64, 64) As Integer    'X
    ''' <summary>
    ''' One Integer per first-dimension index, so each of the 65 rows of the 2D arrays above has one
    ''' counter beside it. It is sized by the rows, not the 65 columns.
    ''' </summary>
    Public ch_Teki1_1_Bakuhatuen1_1_0_cnt(64) As Integer

    ''' <summary>
    ''' This group is 65 rows by 20 columns, indices 0 to 19, which gives 1,300 slots. x, y and dr
    ''' are Doubles and the other eight arrays are Integers, 56 bytes per slot, so the group holds
    ''' 72,800 bytes.
    ''' </summary>
    Public ch_Teki1_1_C_V1_Val0_0_0_x(64, 19) As Double        'X
    Public ch_Teki1_1_C_V1_Val0_0_0_y(64, 19) As Double     'X
    Public ch_Teki1_1_C_V1_Val0_0_0_dx(64, 19) As Integer     'X
    Public ch_Teki1_1_C_V1_Val0_0_0_dy(64, 19) As Integer     'X
    Public ch_Teki1_1_C_V1_Val0_0_0_dr(64, 19) As Double      'X
    Public ch_Teki1_1_C_V1_Val0_0_0_drt(64, 19) As Integer     'X
    Public ch_Teki1_1_C_V1_Val0_0_0_acnt(64, 19) As Integer     'X
    ''' <summary>
    ''' An stf array exists in this group and in most groups below, but not in the Bakuhatuen groups
    ''' or the two V36 groups. Code written for one group shape does not fit the other without
    ''' change.
    ''' </summary>
    Public ch_Teki1_1_C_V1_Val0_0_0_stf(64, 19) As Integer     'X
    Public ch_Teki1_1_C_V1_Val0_0_0_bonbon(64, 19) As Integer    'X
    Public ch_Teki1_1_C_V1_Val0_0_0_bonbon_cnt(64, 19) As Integer    'X
    Public ch_Teki1_1_C_V1_Val0_0_0_active(64, 19) As Integer    'X
    ''' <summary>
    ''' One counter per row, like the Bakuhatuen cnt array. It is sized 65 regardless of how many
    ''' columns the group has.
    ''' </summary>
    Public ch_Teki1_1_C_V1_Val0_0_0_cnt(64) As Integer

    ''' <summary>
    ''' 65 rows by 40 columns give 2,600 slots, or 145,600 bytes at 56 bytes each. Across the C_V
    ''' groups the column count is 20 times the digit after V: V1 has 20, V2 has 40, V3 has 60, V4
    ''' has 80, V5 has 100, and the BW V7 groups have 140.
    ''' </summary>
    Public ch_Teki1_1_C_V2_Val0_0_0_x(64, 39) As Double        'X
    Public ch_Teki1_1_C_V2_Val0_0_0_y(64, 39) As Double     'X
    Public ch_Teki1_1_C_V2_Val0_0_0_dx(64, 39) As Integer     'X
    Public ch_Teki1_1_C_V2_Val0_0_0_dy(64, 39) As Integer     'X
    Public ch_Teki1_1_C_V2_Val0_0_0_dr(64, 39) As Double      'X
    Public ch_Teki1_1_C_V2_Val0_0_0_drt(64, 39) As Integer     'X
    Public ch_Teki1_1_C_V2_Val0_0_0_acnt(64, 39) As Integer     'X
    Public ch_Teki1_1_C_V2_Val0_0_0_stf(64, 39) As Integer     'X
    Public ch_Teki1_1_C_V2_Val0_0_0_bonbon(64, 39) As Integer    'X
    Public ch_Teki1_1_C_V2_Val0_0_0_bonbon_cnt(64, 39) As Integer    'X
    Public ch_Teki1_1_C_V2_Val0_0_0_active(64, 39) As Integer    'X
    Public ch_Teki1_1_C_V2_Val0_0_0_cnt(64) As Integer

    ''' <summary>
    ''' Same bounds and types as the Val0 group above, so any index pair valid in one is valid in
    ''' the other. The two sets are separate storage, though, and writing to one leaves the other
    ''' unchanged.
    ''' </summary>
    Public ch_Teki1_1_C_V2_Val1_0_0_x(64, 39) As Double        'X
    Public ch_Teki1_1_C_V2_Val1_0_0_y(64, 39) As Double     'X
    Public ch_Teki1_1_C_V2_Val1_0_0_dx(64, 39) As Integer     'X
    Public ch_Teki1_1_C_V2_Val1_0_0_dy(64, 39) As Integer     'X
    Public ch_Teki1_1_C_V2_Val1_0_0_dr(64, 39) As Double      'X
    Public ch_Teki1_1_C_V2_Val1_0_0_drt(64, 39) As Integer     'X
    Public ch_Teki1_1_C_V2_Val1_0_0_acnt(64, 39) As Integer     'X
    Public ch_Teki1_1_C_V2_Val1_0_0_stf(64, 39) As Integer     'X
    Public ch_Teki1_1_C_V2_Val1_0_0_bonbon(64, 39) As Integer    'X
    Public ch_Teki1_1_C_V2_Val1_0_0_bonbon_cnt(64, 39) As Integer    'X
    Public ch_Teki1_1_C_V2_Val1_0_0_active(64, 39) As Integer    'X
    Public ch_Teki1_1_C_V2_Val1_0_0_cnt(64) As Integer

    ''' <summary>
    ''' 65 rows by 60 columns give 3,900 slots, or 218,400 bytes. Nineteen groups in this file share
    ''' this V3 shape.
    ''' </summary>
    Public ch_Teki1_1_C_V3_Val0_0_0_x(64, 59) As Double        'X
    Public ch_Teki1_1_C_V3_Val0_0_0_y(64, 59) As Double     'X
    Public ch_Teki1_1_C_V3_Val0_0_0_dx(64, 59) As Integer     'X
    Public ch_Teki1_1_C_V3_Val0_0_0_dy(64, 59) As Integer     'X
    Public ch_Teki1_1_C_V3_Val0_0_0_dr(64, 59) As Double      'X
    Public ch_Teki1_1_C_V3_Val0_0_0_drt(64, 59) As Integer     'X
    Public ch_Teki1_1_C_V3_Val0_0_0_acnt(64, 59) As Integer     'X
    Public ch_Teki1_1_C_V3_Val0_0_0_stf(64, 59) As Integer     'X
    Public ch_Teki1_1_C_V3_Val0_0_0_bonbon(64, 59) As Integer    'X
    Public ch_Teki1_1_C_V3_Val0_0_0_bonbon_cnt(64, 59) As Integer    'X
    Public ch_Teki1_1_C_V3_Val0_0_0_active(64, 59) As Integer    'X
    Public ch_Teki1_1_C_V3_Val0_0_0_cnt(64) As Integer

    ''' <summary>
    ''' The three C_L_V3 groups, Val0 to Val2, have identical shapes. A loop over column indices 0
    ''' to 59 fits all of them.
    ''' </summary>
    Public ch_Teki1_1_C_L_V3_Val0_0_0_x(64, 59) As Double        'X
    Public ch_Teki1_1_C_L_V3_Val0_0_0_y(64, 59) As Double     'X
    Public ch_Teki1_1_C_L_V3_Val0_0_0_dx(64, 59) As Integer     'X
    Public ch_Teki1_1_C_L_V3_Val0_0_0_dy(64, 59) As Integer     'X
    Public ch_Teki1_1_C_L_V3_Val0_0_0_dr(64, 59) As Double      'X
    Public ch_Teki1_1_C_L_V3_Val0_0_0_drt(64, 59) As Integer     'X
    Public ch_Teki1_1_C_L_V3_Val0_0_0_acnt(64, 59) As Integer     'X
    Public ch_Teki1_1_C_L_V3_Val0_0_0_stf(64, 59) As Integer     'X
    Public ch_Teki1_1_C_L_V3_Val0_0_0_bonbon(64, 59) As Integer    'X
    Public ch_Teki1_1_C_L_V3_Val0_0_0_bonbon_cnt(64, 59) As Integer    'X
    Public ch_Teki1_1_C_L_V3_Val0_0_0_active(64, 59) As Integer    'X
    Public ch_Teki1_1_C_L_V3_Val0_0_0_cnt(64) As Integer

    Public ch_Teki1_1_C_L_V3_Val1_0_0_x(64, 59) As Double        'X
    Public ch_Teki1_1_C_L_V3_Val1_0_0_y(64, 59) As Double     'X
    Public ch_Teki1_1_C_L_V3_Val1_0_0_dx(64, 59) As Integer     'X
    Public ch_Teki1_1_C_L_V3_Val1_0_0_dy(64, 59) As Integer     'X
    Public ch_Teki1_1_C_L_V3_Val1_0_0_dr(64, 59) As Double      'X
    Public ch_Teki1_1_C_L_V3_Val1_0_0_drt(64, 59) As Integer     'X
    Public ch_Teki1_1_C_L_V3_Val1_0_0_acnt(64, 59) As Integer     'X
    Public ch_Teki1_1_C_L_V3_Val1_0_0_stf(64, 59) As Integer     'X
    Public ch_Teki1_1_C_L_V3_Val1_0_0_bonbon(64, 59) As Integer    'X
    Public ch_Teki1_1_C_L_V3_Val1_0_0_bonbon_cnt(64, 59) As Integer    'X
    Public ch_Teki1_1_C_L_V3_Val1_0_0_active(64, 59) As Integer    'X
    Public ch_Teki1_1_C_L_V3_Val1_0_0_cnt(64) As Integer

    Public ch_Teki1_1_C_L_V3_Val2_0_0_x(64, 59) As Double        'X
    Public ch_Teki1_1_C_L_V3_Val2_0_0_y(64, 59) As Double     'X
    Public ch_Teki1_1_C_L_V3_Val2_0_0_dx(64, 59) As Integer     'X
    Public ch_Teki1_1_C_L_V3_Val2_0_0_dy(64, 59) As Integer     'X
    Public ch_Teki1_1_C_L_V3_Val2_0_0_dr(64, 59) As Double      'X
    Public ch_Teki1_1_C_L_V3_Val2_0_0_drt(64, 59) As Integer     'X
    Public ch_Teki1_1_C_L_V3_Val2_0_0_acnt(64, 59) As Integer     'X
    Public ch_Teki1_1_C_L_V3_Val2_0_0_stf(64, 59) As Integer     'X
    Public ch_Teki1_1_C_L_V3_Val2_0_0_bonbon(64, 59) As Integer    'X
    Public ch_Teki1_1_C_L_V3_Val2_0_0_bonbon_cnt(64, 59) As Integer    'X
    Public ch_Teki1_1_C_L_V3_Val2_0_0_active(64, 59) As Integer    'X
    Public ch_Teki1_1_C_L_V3_Val2_0_0_cnt(64) As Integer

    ''' <summary>
    ''' The C_R_V3 groups repeat the bounds of the C_L_V3 groups exactly, so the same row and column
    ''' indices work on either side.
    ''' </summary>
    Public ch_Teki1_1_C_R_V3_Val0_0_0_x(64, 59) As Double        'X
    Public ch_Teki1_1_C_R_V3_Val0_0_0_y(64, 59) As Double     'X
    Public ch_Teki1_1_C_R_V3_Val0_0_0_dx(64, 59) As Integer     'X
    Public ch_Teki1_1_C_R_V3_Val0_0_0_dy(64, 59) As Integer     'X
    Public ch_Teki1_1_C_R_V3_Val0_0_0_dr(64, 59) As Double      'X
    Public ch_Teki1_1_C_R_V3_Val0_0_0_drt(64, 59) As Integer     'X
    Public ch_Teki1_1_C_R_V3_Val0_0_0_acnt(64, 59) As Integer     'X
    Public ch_Teki1_1_C_R_V3_Val0_0_0_stf(64, 59) As Integer     'X
    Public ch_Teki1_1_C_R_V3_Val0_0_0_bonbon(64, 59) As Integer    'X
    Public ch_Teki1_1_C_R_V3_Val0_0_0_bonbon_cnt(64, 59) As Integer    'X
    Public ch_Teki1_1_C_R_V3_Val0_0_0_active(64, 59) As Integer    'X
    Public ch_Teki1_1_C_R_V3_Val0_0_0_cnt(64) As Integer

    Public ch_Teki1_1_C_R_V3_Val1_0_0_x(64, 59) As Double        'X
    Public ch_Teki1_1_C_R_V3_Val1_0_0_y(64, 59) As Double     'X
    Public ch_Teki1_1_C_R_V3_Val1_0_0_dx(64, 59) As Integer     'X
    Public ch_Teki1_1_C_R_V3_Val1_0_0_dy(64, 59) As Integer     'X
    Public ch_Teki1_1_C_R_V3_Val1_0_0_dr(64, 59) As Double      'X
    Public ch_Teki1_1_C_R_V3_Val1_0_0_drt(64, 59) As Integer     'X
    Public ch_Teki1_1_C_R_V3_Val1_0_0_acnt(64, 59) As Integer     'X
    Public ch_Teki1_1_C_R_V3_Val1_0_0_stf(64, 59) As Integer     'X
    Public ch_Teki1_1_C_R_V3_Val1_0_0_bonbon(64, 59) As Integer    'X
    Public ch_Teki1_1_C_R_V3_Val1_0_0_bonbon_cnt(64, 59) As Integer    'X
    Public ch_Teki1_1_C_R_V3_Val1_0_0_active(64, 59) As Integer    'X
    Public ch_Teki1_1_C_R_V3_Val1_0_0_cnt(64) As Integer

    Public ch_Teki1_1_C_R_V3_Val2_0_0_x(64, 59) As Double        'X
    Public ch_Teki1_1_C_R_V3_Val2_0_0_y(64, 59) As Double     'X
    Public ch_Teki1_1_C_R_V3_Val2_0_0_dx(64, 59) As Integer     'X
    Public ch_Teki1_1_C_R_V3_Val2_0_0_dy(64, 59) As Integer     'X
    Public ch_Teki1_1_C_R_V3_Val2_0_0_dr(64, 59) As Double      'X
    Public ch_Teki1_1_C_R_V3_Val2_0_0_drt(64, 59) As Integer     'X
    Public ch_Teki1_1_C_R_V3_Val2_0_0_acnt(64, 59) As Integer     'X
    Public ch_Teki1_1_C_R_V3_Val2_0_0_stf(64, 59) As Integer     'X
    Public ch_Teki1_1_C_R_V3_Val2_0_0_bonbon(64, 59) As Integer    'X
    Public ch_Teki1_1_C_R_V3_Val2_0_0_bonbon_cnt(64, 59) As Integer    'X
    Public ch_Teki1_1_C_R_V3_Val2_0_0_active(64, 59) As Integer    'X
    Public ch_Teki1_1_C_R_V3_Val2_0_0_cnt(64) As Integer


    ''' <summary>
    ''' 65 rows by 80 columns give 5,200 slots, or 291,200 bytes per group. Five groups use this
    ''' shape: C_V4 and two each for C_L_V4 and C_R_V4.
    ''' </summary>
    Public ch_Teki1_1_C_V4_Val0_0_0_x(64, 79) As Double        'X
    Public ch_Teki1_1_C_V4_Val0_0_0_y(64, 79) As Double     'X
    Public ch_Teki1_1_C_V4_Val0_0_0_dx(64, 79) As Integer     'X
    Public ch_Teki1_1_C_V4_Val0_0_0_dy(64, 79) As Integer     'X
    Public ch_Teki1_1_C_V4_Val0_0_0_dr(64, 79) As Double      'X
    Public ch_Teki1_1_C_V4_Val0_0_0_drt(64, 79) As Integer     'X
    Public ch_Teki1_1_C_V4_Val0_0_0_acnt(64, 79) As Integer     'X
    Public ch_Teki1_1_C_V4_Val0_0_0_stf(64, 79) As Integer     'X
    Public ch_Teki1_1_C_V4_Val0_0_0_bonbon(64, 79) As Integer    'X
    Public ch_Teki1_1_C_V4_Val0_0_0_bonbon_cnt(64, 79) As Integer    'X
    Public ch_Teki1_1_C_V4_Val0_0_0_active(64, 79) As Integer    'X
    Public ch_Teki1_1_C_V4_Val0_0_0_cnt(64) As Integer

    ''' <summary>
    ''' The C_L_V4 and C_R_V4 groups each have Val0 and Val1, all with column indices 0 to 79.
    ''' </summary>
    Public ch_Teki1_1_C_L_V4_Val0_0_0_x(64, 79) As Double        'X
    Public ch_Teki1_1_C_L_V4_Val0_0_0_y(64, 79) As Double     'X
    Public ch_Teki1_1_C_L_V4_Val0_0_0_dx(64, 79) As Integer     'X
    Public ch_Teki1_1_C_L_V4_Val0_0_0_dy(64, 79) As Integer     'X
    Public ch_Teki1_1_C_L_V4_Val0_0_0_dr(64, 79) As Double      'X
    Public ch_Teki1_1_C_L_V4_Val0_0_0_drt(64, 79) As Integer     'X
    Public ch_Teki1_1_C_L_V4_Val0_0_0_acnt(64, 79) As Integer     'X
    Public ch_Teki1_1_C_L_V4_Val0_0_0_stf(64, 79) As Integer     'X
    Public ch_Teki1_1_C_L_V4_Val0_0_0_bonbon(64, 79) As Integer    'X
    Public ch_Teki1_1_C_L_V4_Val0_0_0_bonbon_cnt(64, 79) As Integer    'X
    Public ch_Teki1_1_C_L_V4_Val0_0_0_active(64, 79) As Integer    'X
    Public ch_Teki1_1_C_L_V4_Val0_0_0_cnt(64) As Integer

    Public ch_Teki1_1_C_L_V4_Val1_0_0_x(64, 79) As Double        'X
    Public ch_Teki1_1_C_L_V4_Val1_0_0_y(64, 79) As Double     'X
    Public ch_Teki1_1_C_L_V4_Val1_0_0_dx(64, 79) As Integer     'X
    Public ch_Teki1_1_C_L_V4_Val1_0_0_dy(64, 79) As Integer     'X
    Public ch_Teki1_1_C_L_V4_Val1_0_0_dr(64, 79) As Double      'X
    Public ch_Teki1_1_C_L_V4_Val1_0_0_drt(64, 79) As Integer     'X
    Public ch_Teki1_1_C_L_V4_Val1_0_0_acnt(64, 79) As Integer     'X
    Public ch_Teki1_1_C_L_V4_Val1_0_0_stf(64, 79) As Integer     'X
    Public ch_Teki1_1_C_L_V4_Val1_0_0_bonbon(64, 79) As Integer    'X
    Public ch_Teki1_1_C_L_V4_Val1_0_0_bonbon_cnt(64, 79) As Integer    'X
    Public ch_Teki1_1_C_L_V4_Val1_0_0_active(64, 79) As Integer    'X
    Public ch_Teki1_1_C_L_V4_Val1_0_0_cnt(64) As Integer

    Public ch_Teki1_1_C_R_V4_Val0_0_0_x(64, 79) As Double        'X
    Public ch_Teki1_1_C_R_V4_Val0_0_0_y(64, 79) As Double     'X
    Public ch_Teki1_1_C_R_V4_Val0_0_0_dx(64, 79) As Integer     'X
    Public ch_Teki1_1_C_R_V4_Val0_0_0_dy(64, 79) As Integer     'X
    Public ch_Teki1_1_C_R_V4_Val0_0_0_dr(64, 79) As Double      'X
    Public ch_Teki1_1_C_R_V4_Val0_0_0_drt(64, 79) As Integer     'X
    Public ch_Teki1_1_C_R_V4_Val0_0_0_acnt(64, 79) As Integer     'X
    Public ch_Teki1_1_C_R_V4_Val0_0_0_stf(64, 79) As Integer     'X
    Public ch_Teki1_1_C_R_V4_Val0_0_0_bonbon(64, 79) As Integer    'X
    Public ch_Teki1_1_C_R_V4_Val0_0_0_bonbon_cnt(64, 79) As Integer    'X
    Public ch_Teki1_1_C_R_V4_Val0_0_0_active(64, 79) As Integer    'X
    Public ch_Teki1_1_C_R_V4_Val0_0_0_cnt(64) As Integer

    Public ch_Teki1_1_C_R_V4_Val1_0_0_x(64, 79) As Double        'X
    Public ch_Teki1_1_C_R_V4_Val1_0_0_y(64, 79) As Double     'X
    Public ch_Teki1_1_C_R_V4_Val1_0_0_dx(64, 79) As Integer     'X
    Public ch_Teki1_1_C_R_V4_Val1_0_0_dy(64, 79) As Integer     'X
    Public ch_Teki1_1_C_R_V4_Val1_0_0_dr(64, 79) As Double      'X
    Public ch_Teki1_1_C_R_V4_Val1_0_0_drt(64, 79) As Integer     'X
    Public ch_Teki1_1_C_R_V4_Val1_0_0_acnt(64, 79) As Integer     'X
    Public ch_Teki1_1_C_R_V4_Val1_0_0_stf(64, 79) As Integer     'X
    Public ch_Teki1_1_C_R_V4_Val1_0_0_bonbon(64, 79) As Integer    'X
    Public ch_Teki1_1_C_R_V4_Val1_0_0_bonbon_cnt(64, 79) As Integer    'X
    Public ch_Teki1_1_C_R_V4_Val1_0_0_active(64, 79) As Integer    'X
    Public ch_Teki1_1_C_R_V4_Val1_0_0_cnt(64) As Integer

    ''' <summary>
    ''' 65 rows by 100 columns give 6,500 slots, or 364,000 bytes per group. Nine groups use this V5
    ''' shape, including the Arm and BW groups further down.
    ''' </summary>
    Public ch_Teki1_1_C_V5_Val0_0_0_x(64, 99) As Double        'X
    Public ch_Teki1_1_C_V5_Val0_0_0_y(64, 99) As Double     'X
    Public ch_Teki1_1_C_V5_Val0_0_0_dx(64, 99) As Integer     'X
    Public ch_Teki1_1_C_V5_Val0_0_0_dy(64, 99) As Integer     'X
    Public ch_Teki1_1_C_V5_Val0_0_0_dr(64, 99) As Double      'X
    Public ch_Teki1_1_C_V5_Val0_0_0_drt(64, 99) As Integer     'X
    Public ch_Teki1_1_C_V5_Val0_0_0_acnt(64, 99) As Integer     'X
    Public ch_Teki1_1_C_V5_Val0_0_0_stf(64, 99) As Integer     'X
    Public ch_Teki1_1_C_V5_Val0_0_0_bonbon(64, 99) As Integer    'X
    Public ch_Teki1_1_C_V5_Val0_0_0_bonbon_cnt(64, 99) As Integer    'X
    Public ch_Teki1_1_C_V5_Val0_0_0_active(64, 99) As Integer    'X
    Public ch_Teki1_1_C_V5_Val0_0_0_cnt(64) As Integer

    ''' <summary>
    ''' The C_L_V5 and C_R_V5 groups have only Val0, unlike C_L_V3, which has Val0 to Val2.
    ''' </summary>
    Public ch_Teki1_1_C_L_V5_Val0_0_0_x(64, 99) As Double        'X
    Public ch_Teki1_1_C_L_V5_Val0_0_0_y(64, 99) As Double     'X
    Public ch_Teki1_1_C_L_V5_Val0_0_0_dx(64, 99) As Integer     'X
    Public ch_Teki1_1_C_L_V5_Val0_0_0_dy(64, 99) As Integer     'X
    Public ch_Teki1_1_C_L_V5_Val0_0_0_dr(64, 99) As Double      'X
    Public ch_Teki1_1_C_L_V5_Val0_0_0_drt(64, 99) As Integer     'X
    Public ch_Teki1_1_C_L_V5_Val0_0_0_acnt(64, 99) As Integer     'X
    Public ch_Teki1_1_C_L_V5_Val0_0_0_stf(64, 99) As Integer     'X
    Public ch_Teki1_1_C_L_V5_Val0_0_0_bonbon(64, 99) As Integer    'X
    Public ch_Teki1_1_C_L_V5_Val0_0_0_bonbon_cnt(64, 99) As Integer    'X
    Public ch_Teki1_1_C_L_V5_Val0_0_0_active(64, 99) As Integer    'X
    Public ch_Teki1_1_C_L_V5_Val0_0_0_cnt(64) As Integer

    Public ch_Teki1_1_C_R_V5_Val0_0_0_x(64, 99) As Double        'X
    Public ch_Teki1_1_C_R_V5_Val0_0_0_y(64, 99) As Double     'X
    Public ch_Teki1_1_C_R_V5_Val0_0_0_dx(64, 99) As Integer     'X
    Public ch_Teki1_1_C_R_V5_Val0_0_0_dy(64, 99) As Integer     'X
    Public ch_Teki1_1_C_R_V5_Val0_0_0_dr(64, 99) As Double      'X
    Public ch_Teki1_1_C_R_V5_Val0_0_0_drt(64, 99) As Integer     'X
    Public ch_Teki1_1_C_R_V5_Val0_0_0_acnt(64, 99) As Integer     'X
    Public ch_Teki1_1_C_R_V5_Val0_0_0_stf(64, 99) As Integer     'X
    Public ch_Teki1_1_C_R_V5_Val0_0_0_bonbon(64, 99) As Integer    'X
    Public ch_Teki1_1_C_R_V5_Val0_0_0_bonbon_cnt(64, 99) As Integer    'X
    Public ch_Teki1_1_C_R_V5_Val0_0_0_active(64, 99) As Integer    'X
    Public ch_Teki1_1_C_R_V5_Val0_0_0_cnt(64) As Integer

    ''' <summary>
    ''' The Arm_L_V5 groups, Val0 and Val1, have the same V5 shape as C_V5, with columns 0 to 99.
    ''' They are independent arrays, so the two sets never alias each other.
    ''' </summary>
    Public ch_Teki1_1_Arm_L_V5_Val0_0_0_x(64, 99) As Double        'X
    Public ch_Teki1_1_Arm_L_V5_Val0_0_0_y(64, 99) As Double     'X
    Public ch_Teki1_1_Arm_L_V5_Val0_0_0_dx(64, 99) As Integer     'X
    Public ch_Teki1_1_Arm_L_V5_Val0_0_0_dy(64, 99) As Integer     'X
    Public ch_Teki1_1_Arm_L_V5_Val0_0_0_dr(64, 99) As Double      'X
    Public ch_Teki1_1_Arm_L_V5_Val0_0_0_drt(64, 99) As Integer     'X
    Public ch_Teki1_1_Arm_L_V5_Val0_0_0_acnt(64, 99) As Integer     'X
    Public ch_Teki1_1_Arm_L_V5_Val0_0_0_stf(64, 99) As Integer     'X
    Public ch_Teki1_1_Arm_L_V5_Val0_0_0_bonbon(64, 99) As Integer    'X
    Public ch_Teki1_1_Arm_L_V5_Val0_0_0_bonbon_cnt(64, 99) As Integer    'X
    Public ch_Teki1_1_Arm_L_V5_Val0_0_0_active(64, 99) As Integer    'X
    Public ch_Teki1_1_Arm_L_V5_Val0_0_0_cnt(64) As Integer

    Public ch_Teki1_1_Arm_L_V5_Val1_0_0_x(64, 99) As Double        'X
    Public ch_Teki1_1_Arm_L_V5_Val1_0_0_y(64, 99) As Double     'X
    Public ch_Teki1_1_Arm_L_V5_Val1_0_0_dx(64, 99) As Integer     'X
    Public ch_Teki1_1_Arm_L_V5_Val1_0_0_dy(64, 99) As Integer     'X
    Public ch_Teki1_1_Arm_L_V5_Val1_0_0_dr(64, 99) As Double      'X
    Public ch_Teki1_1_Arm_L_V5_Val1_0_0_drt(64, 99) As Integer     'X
    Public ch_Teki1_1_Arm_L_V5_Val1_0_0_acnt(64, 99) As Integer     'X
    Public ch_Teki1_1_Arm_L_V5_Val1_0_0_stf(64, 99) As Integer     'X
    Public ch_Teki1_1_Arm_L_V5_Val1_0_0_bonbon(64, 99) As Integer    'X
    Public ch_Teki1_1_Arm_L_V5_Val1_0_0_bonbon_cnt(64, 99) As Integer    'X
    Public ch_Teki1_1_Arm_L_V5_Val1_0_0_active(64, 99) As Integer    'X
    Public ch_Teki1_1_Arm_L_V5_Val1_0_0_cnt(64) As Integer

    ''' <summary>
    ''' The Arm_R_V5 groups repeat the Arm_L bounds exactly.
    ''' </summary>
    Public ch_Teki1_1_Arm_R_V5_Val0_0_0_x(64, 99) As Double        'X
    Public ch_Teki1_1_Arm_R_V5_Val0_0_0_y(64, 99) As Double     'X
    Public ch_Teki1_1_Arm_R_V5_Val0_0_0_dx(64, 99) As Integer     'X
    Public ch_Teki1_1_Arm_R_V5_Val0_0_0_dy(64, 99) As Integer     'X
    Public ch_Teki1_1_Arm_R_V5_Val0_0_0_dr(64, 99) As Double      'X
    Public ch_Teki1_1_Arm_R_V5_Val0_0_0_drt(64, 99) As Integer     'X
    Public ch_Teki1_1_Arm_R_V5_Val0_0_0_acnt(64, 99) As Integer     'X
    Public ch_Teki1_1_Arm_R_V5_Val0_0_0_stf(64, 99) As Integer     'X
    Public ch_Teki1_1_Arm_R_V5_Val0_0_0_bonbon(64, 99) As Integer    'X
    Public ch_Teki1_1_Arm_R_V5_Val0_0_0_bonbon_cnt(64, 99) As Integer    'X
    Public ch_Teki1_1_Arm_R_V5_Val0_0_0_active(64, 99) As Integer    'X
    Public ch_Teki1_1_Arm_R_V5_Val0_0_0_cnt(64) As Integer

    Public ch_Teki1_1_Arm_R_V5_Val1_0_0_x(64, 99) As Double        'X
    Public ch_Teki1_1_Arm_R_V5_Val1_0_0_y(64, 99) As Double     'X
    Public ch_Teki1_1_Arm_R_V5_Val1_0_0_dx(64, 99) As Integer     'X
    Public ch_Teki1_1_Arm_R_V5_Val1_0_0_dy(64, 99) As Integer     'X
    Public ch_Teki1_1_Arm_R_V5_Val1_0_0_dr(64, 99) As Double      'X
    Public ch_Teki1_1_Arm_R_V5_Val1_0_0_drt(64, 99) As Integer     'X
    Public ch_Teki1_1_Arm_R_V5_Val1_0_0_acnt(64, 99) As Integer     'X
    Public ch_Teki1_1_Arm_R_V5_Val1_0_0_stf(64, 99) As Integer     'X
    Public ch_Teki1_1_Arm_R_V5_Val1_0_0_bonbon(64, 99) As Integer    'X
    Public ch_Teki1_1_Arm_R_V5_Val1_0_0_bonbon_cnt(64, 99) As Integer    'X
    Public ch_Teki1_1_Arm_R_V5_Val1_0_0_active(64, 99) As Integer    'X
    Public ch_Teki1_1_Arm_R_V5_Val1_0_0_cnt(64) As Integer

    ''' <summary>
    ''' The Hou_L_V3 and Hou_R_V3 groups, Val0 and Val1 each, use the V3 shape of 65 rows by 60
    ''' columns.
    ''' </summary>
    Public ch_Teki1_1_Hou_L_V3_Val0_0_0_x(64, 59) As Double        'X
    Public ch_Teki1_1_Hou_L_V3_Val0_0_0_y(64, 59) As Double     'X
    Public ch_Teki1_1_Hou_L_V3_Val0_0_0_dx(64, 59) As Integer     'X
    Public ch_Teki1_1_Hou_L_V3_Val0_0_0_dy(64, 59) As Integer     'X
    Public ch_Teki1_1_Hou_L_V3_Val0_0_0_dr(64, 59) As Double      'X
    Public ch_Teki1_1_Hou_L_V3_Val0_0_0_drt(64, 59) As Integer     'X
    Public ch_Teki1_1_Hou_L_V3_Val0_0_0_acnt(64, 59) As Integer     'X
    Public ch_Teki1_1_Hou_L_V3_Val0_0_0_stf(64, 59) As Integer     'X
    Public ch_Teki1_1_Hou_L_V3_Val0_0_0_bonbon(64, 59) As Integer    'X
    Public ch_Teki1_1_Hou_L_V3_Val0_0_0_bonbon_cnt(64, 59) As Integer    'X
    Public ch_Teki1_1_Hou_L_V3_Val0_0_0_active(64, 59) As Integer    'X
    Public ch_Teki1_1_Hou_L_V3_Val0_0_0_cnt(64) As Integer

    Public ch_Teki1_1_Hou_L_V3_Val1_0_0_x(64, 59) As Double        'X
    Public ch_Teki1_1_Hou_L_V3_Val1_0_0_y(64, 59) As Double     'X
    Public ch_Teki1_1_Hou_L_V3_Val1_0_0_dx(64, 59) As Integer     'X
    Public ch_Teki1_1_Hou_L_V3_Val1_0_0_dy(64, 59) As Integer     'X
    Public ch_Teki1_1_Hou_L_V3_Val1_0_0_dr(64, 59) As Double      'X
    Public ch_Teki1_1_Hou_L_V3_Val1_0_0_drt(64, 59) As Integer     'X
    Public ch_Teki1_1_Hou_L_V3_Val1_0_0_acnt(64, 59) As Integer     'X
    Public ch_Teki1_1_Hou_L_V3_Val1_0_0_stf(64, 59) As Integer     'X
    Public ch_Teki1_1_Hou_L_V3_Val1_0_0_bonbon(64, 59) As Integer    'X
    Public ch_Teki1_1_Hou_L_V3_Val1_0_0_bonbon_cnt(64, 59) As Integer    'X
    Public ch_Teki1_1_Hou_L_V3_Val1_0_0_active(64, 59) As Integer    'X
    Public ch_Teki1_1_Hou_L_V3_Val1_0_0_cnt(64) As Integer

    Public ch_Teki1_1_Hou_R_V3_Val0_0_0_x(64, 59) As Double        'X
    Public ch_Teki1_1_Hou_R_V3_Val0_0_0_y(64, 59) As Double     'X
    Public ch_Teki1_1_Hou_R_V3_Val0_0_0_dx(64, 59) As Integer     'X
    Public ch_Teki1_1_Hou_R_V3_Val0_0_0_dy(64, 59) As Integer     'X
    Public ch_Teki1_1_Hou_R_V3_Val0_0_0_dr(64, 59) As Double      'X
    Public ch_Teki1_1_Hou_R_V3_Val0_0_0_drt(64, 59) As Integer     'X
    Public ch_Teki1_1_Hou_R_V3_Val0_0_0_acnt(64, 59) As Integer     'X
    Public ch_Teki1_1_Hou_R_V3_Val0_0_0_stf(64, 59) As Integer     'X
    Public ch_Teki1_1_Hou_R_V3_Val0_0_0_bonbon(64, 59) As Integer    'X
    Public ch_Teki1_1_Hou_R_V3_Val0_0_0_bonbon_cnt(64, 59) As Integer    'X
    Public ch_Teki1_1_Hou_R_V3_Val0_0_0_active(64, 59) As Integer    'X
    Public ch_Teki1_1_Hou_R_V3_Val0_0_0_cnt(64) As Integer

    Public ch_Teki1_1_Hou_R_V3_Val1_0_0_x(64, 59) As Double        'X
    Public ch_Teki1_1_Hou_R_V3_Val1_0_0_y(64, 59) As Double     'X
    Public ch_Teki1_1_Hou_R_V3_Val1_0_0_dx(64, 59) As Integer     'X
    Public ch_Teki1_1_Hou_R_V3_Val1_0_0_dy(64, 59) As Integer     'X
    Public ch_Teki1_1_Hou_R_V3_Val1_0_0_dr(64, 59) As Double      'X
    Public ch_Teki1_1_Hou_R_V3_Val1_0_0_drt(64, 59) As Integer     'X
    Public ch_Teki1_1_Hou_R_V3_Val1_0_0_acnt(64, 59) As Integer     'X
    Public ch_Teki1_1_Hou_R_V3_Val1_0_0_stf(64, 59) As Integer     'X
    Public ch_Teki1_1_Hou_R_V3_Val1_0_0_bonbon(64, 59) As Integer    'X
    Public ch_Teki1_1_Hou_R_V3_Val1_0_0_bonbon_cnt(64, 59) As Integer    'X
    Public ch_Teki1_1_Hou_R_V3_Val1_0_0_active(64, 59) As Integer    'X
    Public ch_Teki1_1_Hou_R_V3_Val1_0_0_cnt(64) As Integer

    ''' <summary>
    ''' The YW_V2 group and the YW_BW_V2 group below both use the V2 shape of 65 rows by 40 columns,
    ''' and they are separate storage.
    ''' </summary>
    Public ch_Teki1_1_YW_V2_Val0_0_0_x(64, 39) As Double        'X
    Public ch_Teki1_1_YW_V2_Val0_0_0_y(64, 39) As Double     'X
    Public ch_Teki1_1_YW_V2_Val0_0_0_dx(64, 39) As Integer     'X
    Public ch_Teki1_1_YW_V2_Val0_0_0_dy(64, 39) As Integer     'X
    Public ch_Teki1_1_YW_V2_Val0_0_0_dr(64, 39) As Double      'X
    Public ch_Teki1_1_YW_V2_Val0_0_0_drt(64, 39) As Integer     'X
    Public ch_Teki1_1_YW_V2_Val0_0_0_acnt(64, 39) As Integer     'X
    Public ch_Teki1_1_YW_V2_Val0_0_0_stf(64, 39) As Integer     'X
    Public ch_Teki1_1_YW_V2_Val0_0_0_bonbon(64, 39) As Integer    'X
    Public ch_Teki1_1_YW_V2_Val0_0_0_bonbon_cnt(64, 39) As Integer    'X
    Public ch_Teki1_1_YW_V2_Val0_0_0_active(64, 39) As Integer    'X
    Public ch_Teki1_1_YW_V2_Val0_0_0_cnt(64) As Integer

    Public ch_Teki1_1_YW_BW_V2_Val0_0_0_x(64, 39) As Double        'X
    Public ch_Teki1_1_YW_BW_V2_Val0_0_0_y(64, 39) As Double     'X
    Public ch_Teki1_1_YW_BW_V2_Val0_0_0_dx(64, 39) As Integer     'X
    Public ch_Teki1_1_YW_BW_V2_Val0_0_0_dy(64, 39) As Integer     'X
    Public ch_Teki1_1_YW_BW_V2_Val0_0_0_dr(64, 39) As Double      'X
    Public ch_Teki1_1_YW_BW_V2_Val0_0_0_drt(64, 39) As Integer     'X
    Public ch_Teki1_1_YW_BW_V2_Val0_0_0_acnt(64, 39) As Integer     'X
    Public ch_Teki1_1_YW_BW_V2_Val0_0_0_stf(64, 39) As Integer     'X
    Public ch_Teki1_1_YW_BW_V2_Val0_0_0_bonbon(64, 39) As Integer    'X
    Public ch_Teki1_1_YW_BW_V2_Val0_0_0_bonbon_cnt(64, 39) As Integer    'X
    Public ch_Teki1_1_YW_BW_V2_Val0_0_0_active(64, 39) As Integer    'X
    Public ch_Teki1_1_YW_BW_V2_Val0_0_0_cnt(64) As Integer

    ''' <summary>
    ''' 65 rows by 36 columns, indices 0 to 35. This does not follow the 20-per-step column rule of
    ''' the Vn groups. There is no stf array here, so each slot holds three Doubles and seven
    ''' Integers, 52 bytes, and the 2,340 slots take 121,680 bytes.
    ''' </summary>
    Public ch_Teki1_1_V36_Val0_0_0_x(64, 35) As Double        'X
    Public ch_Teki1_1_V36_Val0_0_0_y(64, 35) As Double     'X
    Public ch_Teki1_1_V36_Val0_0_0_dx(64, 35) As Integer     'X
    Public ch_Teki1_1_V36_Val0_0_0_dy(64, 35) As Integer     'X
    Public ch_Teki1_1_V36_Val0_0_0_dr(64, 35) As Double      'X
    Public ch_Teki1_1_V36_Val0_0_0_drt(64, 35) As Integer     'X
    Public ch_Teki1_1_V36_Val0_0_0_acnt(64, 35) As Integer     'X
    Public ch_Teki1_1_V36_Val0_0_0_bonbon(64, 35) As Integer    'X
    Public ch_Teki1_1_V36_Val0_0_0_bonbon_cnt(64, 35) As Integer    'X
    Public ch_Teki1_1_V36_Val0_0_0_active(64, 35) As Integer    'X
    Public ch_Teki1_1_V36_Val0_0_0_cnt(64) As Integer

    ''' <summary>
    ''' Same bounds and ten-array layout as the group above. The two differ only in the last digit
    ''' of the name (0_0_1 versus 0_0_0), not in the Val digit.
    ''' </summary>
    Public ch_Teki1_1_V36_Val0_0_1_x(64, 35) As Double        'X
    Public ch_Teki1_1_V36_Val0_0_1_y(64, 35) As Double     'X
    Public ch_Teki1_1_V36_Val0_0_1_dx(64, 35) As Integer     'X
    Public ch_Teki1_1_V36_Val0_0_1_dy(64, 35) As Integer     'X
    Public ch_Teki1_1_V36_Val0_0_1_dr(64, 35) As Double      'X
    Public ch_Teki1_1_V36_Val0_0_1_drt(64, 35) As Integer     'X
    Public ch_Teki1_1_V36_Val0_0_1_acnt(64, 35) As Integer     'X
    Public ch_Teki1_1_V36_Val0_0_1_bonbon(64, 35) As Integer    'X
    Public ch_Teki1_1_V36_Val0_0_1_bonbon_cnt(64, 35) As Integer    'X
    Public ch_Teki1_1_V36_Val0_0_1_active(64, 35) As Integer    'X
    Public ch_Teki1_1_V36_Val0_0_1_cnt(64) As Integer

    ''' <summary>
    ''' 65 rows by 108 columns, indices 0 to 107, which gives 7,020 slots at 56 bytes, or 393,120
    ''' bytes per group. Seven groups use this shape: En_C, En_L Val0 to Val2 and En_R Val0 to Val2.
    ''' Together they hold 2,751,840 bytes.
    ''' </summary>
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_x(64, 107) As Double        'X
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_y(64, 107) As Double     'X
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_dx(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_dy(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_dr(64, 107) As Double      'X
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_drt(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_acnt(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_stf(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_bonbon(64, 107) As Integer    'X
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_bonbon_cnt(64, 107) As Integer    'X
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_active(64, 107) As Integer    'X
    Public ch_Teki1_1_V18_108_En_C_Val0_0_0_cnt(64) As Integer

    ''' <summary>
    ''' The three En_L groups share the bounds of En_C, so one row and column pair with a column up
    ''' to 107 is valid in all seven V18_108 groups.
    ''' </summary>
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_x(64, 107) As Double        'X
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_y(64, 107) As Double     'X
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_dx(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_dy(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_dr(64, 107) As Double      'X
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_drt(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_acnt(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_stf(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_bonbon(64, 107) As Integer    'X
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_bonbon_cnt(64, 107) As Integer    'X
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_active(64, 107) As Integer    'X
    Public ch_Teki1_1_V18_108_En_L_Val0_0_0_cnt(64) As Integer

    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_x(64, 107) As Double        'X
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_y(64, 107) As Double     'X
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_dx(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_dy(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_dr(64, 107) As Double      'X
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_drt(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_acnt(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_stf(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_bonbon(64, 107) As Integer    'X
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_bonbon_cnt(64, 107) As Integer    'X
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_active(64, 107) As Integer    'X
    Public ch_Teki1_1_V18_108_En_L_Val1_0_0_cnt(64) As Integer

    Public ch_Teki1_1_V18_108_En_L_Val2_0_0_x(64, 107) As Double        'X
    Public ch_Teki1_1_V18_108_En_L_Val2_0_0_y(64, 107) As Double     'X
    Public ch_Teki1_1_V18_108_En_L_Val2_0_0_dx(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_L_Val2_0_0_dy(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_L_Val2_0_0_dr(64, 107) As Double      'X
    Public ch_Teki1_1_V18_108_En_L_Val2_0_0_drt(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_L_Val2_0_0_acnt(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_L_Val2_0_0_stf(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_L_Val2_0_0_bonbon(64, 107) As Integer    'X
    Public ch_Teki1_1_V18_108_En_L_Val2_0_0_bonbon_cnt(64, 107) As Integer    'X
    Public ch_Teki1_1_V18_108_En_L_Val2_0_0_active(64, 107) As Integer    'X
    Public ch_Teki1_1_V18_108_En_L_Val2_0_0_cnt(64) As Integer

    ''' <summary>
    ''' The En_R groups repeat the En_L bounds for Val0 to Val2.
    ''' </summary>
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_x(64, 107) As Double        'X
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_y(64, 107) As Double     'X
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_dx(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_dy(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_dr(64, 107) As Double      'X
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_drt(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_acnt(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_stf(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_bonbon(64, 107) As Integer    'X
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_bonbon_cnt(64, 107) As Integer    'X
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_active(64, 107) As Integer    'X
    Public ch_Teki1_1_V18_108_En_R_Val0_0_0_cnt(64) As Integer

    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_x(64, 107) As Double        'X
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_y(64, 107) As Double     'X
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_dx(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_dy(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_dr(64, 107) As Double      'X
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_drt(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_acnt(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_stf(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_bonbon(64, 107) As Integer    'X
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_bonbon_cnt(64, 107) As Integer    'X
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_active(64, 107) As Integer    'X
    Public ch_Teki1_1_V18_108_En_R_Val1_0_0_cnt(64) As Integer

    Public ch_Teki1_1_V18_108_En_R_Val2_0_0_x(64, 107) As Double        'X
    Public ch_Teki1_1_V18_108_En_R_Val2_0_0_y(64, 107) As Double     'X
    Public ch_Teki1_1_V18_108_En_R_Val2_0_0_dx(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_R_Val2_0_0_dy(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_R_Val2_0_0_dr(64, 107) As Double      'X
    Public ch_Teki1_1_V18_108_En_R_Val2_0_0_drt(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_R_Val2_0_0_acnt(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_R_Val2_0_0_stf(64, 107) As Integer     'X
    Public ch_Teki1_1_V18_108_En_R_Val2_0_0_bonbon(64, 107) As Integer    'X
    Public ch_Teki1_1_V18_108_En_R_Val2_0_0_bonbon_cnt(64, 107) As Integer    'X
    Public ch_Teki1_1_V18_108_En_R_Val2_0_0_active(64, 107) As Integer    'X
    Public ch_Teki1_1_V18_108_En_R_Val2_0_0_cnt(64) As Integer

    ''' <summary>
    ''' The Setuno_L_V3 and Setuno_R_V3 groups, and the Setuno_Hou groups below, each have only
    ''' Val0. All use the V3 shape of 65 rows by 60 columns.
    ''' </summary>
    Public ch_Teki1_1_Setuno_L_V3_Val0_0_0_x(64, 59) As Double        'X
    Public ch_Teki1_1_Setuno_L_V3_Val0_0_0_y(64, 59) As Double     'X
    Public ch_Teki1_1_Setuno_L_V3_Val0_0_0_dx(64, 59) As Integer     'X
    Public ch_Teki1_1_Setuno_L_V3_Val0_0_0_dy(64, 59) As Integer     'X
    Public ch_Teki1_1_Setuno_L_V3_Val0_0_0_dr(64, 59) As Double      'X
    Public ch_Teki1_1_Setuno_L_V3_Val0_0_0_drt(64, 59) As Integer     'X
    Public ch_Teki1_1_Setuno_L_V3_Val0_0_0_acnt(64, 59) As Integer     'X
    Public ch_Teki1_1_Setuno_L_V3_Val0_0_0_stf(64, 59) As Integer     'X
    Public ch_Teki1_1_Setuno_L_V3_Val0_0_0_bonbon(64, 59) As Integer    'X
    Public ch_Teki1_1_Setuno_L_V3_Val0_0_0_bonbon_cnt(64, 59) As Integer    'X
    Public ch_Teki1_1_Setuno_L_V3_Val0_0_0_active(64, 59) As Integer    'X
    Public ch_Teki1_1_Setuno_L_V3_Val0_0_0_cnt(64) As Integer

    Public ch_Teki1_1_Setuno_R_V3_Val0_0_0_x(64, 59) As Double        'X
    Public ch_Teki1_1_Setuno_R_V3_Val0_0_0_y(64, 59) As Double     'X
    Public ch_Teki1_1_Setuno_R_V3_Val0_0_0_dx(64, 59) As Integer     'X
    Public ch_Teki1_1_Setuno_R_V3_Val0_0_0_dy(64, 59) As Integer     'X
    Public ch_Teki1_1_Setuno_R_V3_Val0_0_0_dr(64, 59) As Double      'X
    Public ch_Teki1_1_Setuno_R_V3_Val0_0_0_drt(64, 59) As Integer     'X
    Public ch_Teki1_1_Setuno_R_V3_Val0_0_0_acnt(64, 59) As Integer     'X
    Public ch_Teki1_1_Setuno_R_V3_Val0_0_0_stf(64, 59) As Integer     'X
    Public ch_Teki1_1_Setuno_R_V3_Val0_0_0_bonbon(64, 59) As Integer    'X
    Public ch_Teki1_1_Setuno_R_V3_Val0_0_0_bonbon_cnt(64, 59) As Integer    'X
    Public ch_Teki1_1_Setuno_R_V3_Val0_0_0_active(64, 59) As Integer    'X
    Public ch_Teki1_1_Setuno_R_V3_Val0_0_0_cnt(64) As Integer

    ''' <summary>
    ''' The Setuno_Hou_L and Setuno_Hou_R groups are separate from the Hou_L_V3 and Hou_R_V3 groups
    ''' above, even though their bounds and types match.
    ''' </summary>
    Public ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_x(64, 59) As Double        'X
    Public ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_y(64, 59) As Double     'X
    Public ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_dx(64, 59) As Integer     'X
    Public ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_dy(64, 59) As Integer     'X
    Public ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_dr(64, 59) As Double      'X
    Public ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_drt(64, 59) As Integer     'X
    Public ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_acnt(64, 59) As Integer     'X
    Public ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_stf(64, 59) As Integer     'X
    Public ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_bonbon(64, 59) As Integer    'X
    Public ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_bonbon_cnt(64, 59) As Integer    'X
    Public ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_active(64, 59) As Integer    'X
    Public ch_Teki1_1_Setuno_Hou_L_V3_Val0_0_0_cnt(64) As Integer

    Public ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_x(64, 59) As Double        'X
    Public ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_y(64, 59) As Double     'X
    Public ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_dx(64, 59) As Integer     'X
    Public ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_dy(64, 59) As Integer     'X
    Public ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_dr(64, 59) As Double      'X
    Public ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_drt(64, 59) As Integer     'X
    Public ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_acnt(64, 59) As Integer     'X
    Public ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_stf(64, 59) As Integer     'X
    Public ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_bonbon(64, 59) As Integer    'X
    Public ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_bonbon_cnt(64, 59) As Integer    'X
    Public ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_active(64, 59) As Integer    'X
    Public ch_Teki1_1_Setuno_Hou_R_V3_Val0_0_0_cnt(64) As Integer

    ''' <summary>
    ''' The four BW_Setuno_V2 groups, Val0 to Val3, all have 65 rows by 40 columns. Each takes
    ''' 145,600 bytes, or 582,400 bytes for the four.
    ''' </summary>
    Public ch_Teki1_1_BW_Setuno_V2_Val0_0_0_x(64, 39) As Double        'X
    Public ch_Teki1_1_BW_Setuno_V2_Val0_0_0_y(64, 39) As Double     'X
    Public ch_Teki1_1_BW_Setuno_V2_Val0_0_0_dx(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_Setuno_V2_Val0_0_0_dy(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_Setuno_V2_Val0_0_0_dr(64, 39) As Double      'X
    Public ch_Teki1_1_BW_Setuno_V2_Val0_0_0_drt(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_Setuno_V2_Val0_0_0_acnt(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_Setuno_V2_Val0_0_0_stf(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_Setuno_V2_Val0_0_0_bonbon(64, 39) As Integer    'X
    Public ch_Teki1_1_BW_Setuno_V2_Val0_0_0_bonbon_cnt(64, 39) As Integer    'X
    Public ch_Teki1_1_BW_Setuno_V2_Val0_0_0_active(64, 39) As Integer    'X
    Public ch_Teki1_1_BW_Setuno_V2_Val0_0_0_cnt(64) As Integer

    Public ch_Teki1_1_BW_Setuno_V2_Val1_0_0_x(64, 39) As Double        'X
    Public ch_Teki1_1_BW_Setuno_V2_Val1_0_0_y(64, 39) As Double     'X
    Public ch_Teki1_1_BW_Setuno_V2_Val1_0_0_dx(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_Setuno_V2_Val1_0_0_dy(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_Setuno_V2_Val1_0_0_dr(64, 39) As Double      'X
    Public ch_Teki1_1_BW_Setuno_V2_Val1_0_0_drt(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_Setuno_V2_Val1_0_0_acnt(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_Setuno_V2_Val1_0_0_stf(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_Setuno_V2_Val1_0_0_bonbon(64, 39) As Integer    'X
    Public ch_Teki1_1_BW_Setuno_V2_Val1_0_0_bonbon_cnt(64, 39) As Integer    'X
    Public ch_Teki1_1_BW_Setuno_V2_Val1_0_0_active(64, 39) As Integer    'X
    Public ch_Teki1_1_BW_Setuno_V2_Val1_0_0_cnt(64) As Integer

    Public ch_Teki1_1_BW_Setuno_V2_Val2_0_0_x(64, 39) As Double        'X
    Public ch_Teki1_1_BW_Setuno_V2_Val2_0_0_y(64, 39) As Double     'X
    Public ch_Teki1_1_BW_Setuno_V2_Val2_0_0_dx(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_Setuno_V2_Val2_0_0_dy(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_Setuno_V2_Val2_0_0_dr(64, 39) As Double      'X
    Public ch_Teki1_1_BW_Setuno_V2_Val2_0_0_drt(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_Setuno_V2_Val2_0_0_acnt(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_Setuno_V2_Val2_0_0_stf(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_Setuno_V2_Val2_0_0_bonbon(64, 39) As Integer    'X
    Public ch_Teki1_1_BW_Setuno_V2_Val2_0_0_bonbon_cnt(64, 39) As Integer    'X
    Public ch_Teki1_1_BW_Setuno_V2_Val2_0_0_active(64, 39) As Integer    'X
    Public ch_Teki1_1_BW_Setuno_V2_Val2_0_0_cnt(64) As Integer

    Public ch_Teki1_1_BW_Setuno_V2_Val3_0_0_x(64, 39) As Double        'X
    Public ch_Teki1_1_BW_Setuno_V2_Val3_0_0_y(64, 39) As Double     'X
    Public ch_Teki1_1_BW_Setuno_V2_Val3_0_0_dx(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_Setuno_V2_Val3_0_0_dy(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_Setuno_V2_Val3_0_0_dr(64, 39) As Double      'X
    Public ch_Teki1_1_BW_Setuno_V2_Val3_0_0_drt(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_Setuno_V2_Val3_0_0_acnt(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_Setuno_V2_Val3_0_0_stf(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_Setuno_V2_Val3_0_0_bonbon(64, 39) As Integer    'X
    Public ch_Teki1_1_BW_Setuno_V2_Val3_0_0_bonbon_cnt(64, 39) As Integer    'X
    Public ch_Teki1_1_BW_Setuno_V2_Val3_0_0_active(64, 39) As Integer    'X
    Public ch_Teki1_1_BW_Setuno_V2_Val3_0_0_cnt(64) As Integer

    ''' <summary>
    ''' The three BW_V2 groups, Val0 to Val2, share the V2 shape with BW_Setuno_V2 but are separate
    ''' storage.
    ''' </summary>
    Public ch_Teki1_1_BW_V2_Val0_0_0_x(64, 39) As Double        'X
    Public ch_Teki1_1_BW_V2_Val0_0_0_y(64, 39) As Double     'X
    Public ch_Teki1_1_BW_V2_Val0_0_0_dx(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_V2_Val0_0_0_dy(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_V2_Val0_0_0_dr(64, 39) As Double      'X
    Public ch_Teki1_1_BW_V2_Val0_0_0_drt(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_V2_Val0_0_0_acnt(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_V2_Val0_0_0_stf(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_V2_Val0_0_0_bonbon(64, 39) As Integer    'X
    Public ch_Teki1_1_BW_V2_Val0_0_0_bonbon_cnt(64, 39) As Integer    'X
    Public ch_Teki1_1_BW_V2_Val0_0_0_active(64, 39) As Integer    'X
    Public ch_Teki1_1_BW_V2_Val0_0_0_cnt(64) As Integer

    Public ch_Teki1_1_BW_V2_Val1_0_0_x(64, 39) As Double        'X
    Public ch_Teki1_1_BW_V2_Val1_0_0_y(64, 39) As Double     'X
    Public ch_Teki1_1_BW_V2_Val1_0_0_dx(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_V2_Val1_0_0_dy(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_V2_Val1_0_0_dr(64, 39) As Double      'X
    Public ch_Teki1_1_BW_V2_Val1_0_0_drt(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_V2_Val1_0_0_acnt(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_V2_Val1_0_0_stf(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_V2_Val1_0_0_bonbon(64, 39) As Integer    'X
    Public ch_Teki1_1_BW_V2_Val1_0_0_bonbon_cnt(64, 39) As Integer    'X
    Public ch_Teki1_1_BW_V2_Val1_0_0_active(64, 39) As Integer    'X
    Public ch_Teki1_1_BW_V2_Val1_0_0_cnt(64) As Integer

    Public ch_Teki1_1_BW_V2_Val2_0_0_x(64, 39) As Double        'X
    Public ch_Teki1_1_BW_V2_Val2_0_0_y(64, 39) As Double     'X
    Public ch_Teki1_1_BW_V2_Val2_0_0_dx(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_V2_Val2_0_0_dy(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_V2_Val2_0_0_dr(64, 39) As Double      'X
    Public ch_Teki1_1_BW_V2_Val2_0_0_drt(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_V2_Val2_0_0_acnt(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_V2_Val2_0_0_stf(64, 39) As Integer     'X
    Public ch_Teki1_1_BW_V2_Val2_0_0_bonbon(64, 39) As Integer    'X
    Public ch_Teki1_1_BW_V2_Val2_0_0_bonbon_cnt(64, 39) As Integer    'X
    Public ch_Teki1_1_BW_V2_Val2_0_0_active(64, 39) As Integer    'X
    Public ch_Teki1_1_BW_V2_Val2_0_0_cnt(64) As Integer

    ''' <summary>
    ''' The BW_L_V3 and BW_R_V3 groups, Val0 and Val1 each, use columns 0 to 59.
    ''' </summary>
    Public ch_Teki1_1_BW_L_V3_Val0_0_0_x(64, 59) As Double        'X
    Public ch_Teki1_1_BW_L_V3_Val0_0_0_y(64, 59) As Double     'X
    Public ch_Teki1_1_BW_L_V3_Val0_0_0_dx(64, 59) As Integer     'X
    Public ch_Teki1_1_BW_L_V3_Val0_0_0_dy(64, 59) As Integer     'X
    Public ch_Teki1_1_BW_L_V3_Val0_0_0_dr(64, 59) As Double      'X
    Public ch_Teki1_1_BW_L_V3_Val0_0_0_drt(64, 59) As Integer     'X
    Public ch_Teki1_1_BW_L_V3_Val0_0_0_acnt(64, 59) As Integer     'X
    Public ch_Teki1_1_BW_L_V3_Val0_0_0_stf(64, 59) As Integer     'X
    Public ch_Teki1_1_BW_L_V3_Val0_0_0_bonbon(64, 59) As Integer    'X
    Public ch_Teki1_1_BW_L_V3_Val0_0_0_bonbon_cnt(64, 59) As Integer    'X
    Public ch_Teki1_1_BW_L_V3_Val0_0_0_active(64, 59) As Integer    'X
    Public ch_Teki1_1_BW_L_V3_Val0_0_0_cnt(64) As Integer

    Public ch_Teki1_1_BW_L_V3_Val1_0_0_x(64, 59) As Double        'X
    Public ch_Teki1_1_BW_L_V3_Val1_0_0_y(64, 59) As Double     'X
    Public ch_Teki1_1_BW_L_V3_Val1_0_0_dx(64, 59) As Integer     'X
    Public ch_Teki1_1_BW_L_V3_Val1_0_0_dy(64, 59) As Integer     'X
    Public ch_Teki1_1_BW_L_V3_Val1_0_0_dr(64, 59) As Double      'X
    Public ch_Teki1_1_BW_L_V3_Val1_0_0_drt(64, 59) As Integer     'X
    Public ch_Teki1_1_BW_L_V3_Val1_0_0_acnt(64, 59) As Integer     'X
    Public ch_Teki1_1_BW_L_V3_Val1_0_0_stf(64, 59) As Integer     'X
    Public ch_Teki1_1_BW_L_V3_Val1_0_0_bonbon(64, 59) As Integer    'X
    Public ch_Teki1_1_BW_L_V3_Val1_0_0_bonbon_cnt(64, 59) As Integer    'X
    Public ch_Teki1_1_BW_L_V3_Val1_0_0_active(64, 59) As Integer    'X
    Public ch_Teki1_1_BW_L_V3_Val1_0_0_cnt(64) As Integer

    Public ch_Teki1_1_BW_R_V3_Val0_0_0_x(64, 59) As Double        'X
    Public ch_Teki1_1_BW_R_V3_Val0_0_0_y(64, 59) As Double     'X
    Public ch_Teki1_1_BW_R_V3_Val0_0_0_dx(64, 59) As Integer     'X
    Public ch_Teki1_1_BW_R_V3_Val0_0_0_dy(64, 59) As Integer     'X
    Public ch_Teki1_1_BW_R_V3_Val0_0_0_dr(64, 59) As Double      'X
    Public ch_Teki1_1_BW_R_V3_Val0_0_0_drt(64, 59) As Integer     'X
    Public ch_Teki1_1_BW_R_V3_Val0_0_0_acnt(64, 59) As Integer     'X
    Public ch_Teki1_1_BW_R_V3_Val0_0_0_stf(64, 59) As Integer     'X
    Public ch_Teki1_1_BW_R_V3_Val0_0_0_bonbon(64, 59) As Integer    'X
    Public ch_Teki1_1_BW_R_V3_Val0_0_0_bonbon_cnt(64, 59) As Integer    'X
    Public ch_Teki1_1_BW_R_V3_Val0_0_0_active(64, 59) As Integer    'X
    Public ch_Teki1_1_BW_R_V3_Val0_0_0_cnt(64) As Integer

    Public ch_Teki1_1_BW_R_V3_Val1_0_0_x(64, 59) As Double        'X
    Public ch_Teki1_1_BW_R_V3_Val1_0_0_y(64, 59) As Double     'X
    Public ch_Teki1_1_BW_R_V3_Val1_0_0_dx(64, 59) As Integer     'X
    Public ch_Teki1_1_BW_R_V3_Val1_0_0_dy(64, 59) As Integer     'X
    Public ch_Teki1_1_BW_R_V3_Val1_0_0_dr(64, 59) As Double      'X
    Public ch_Teki1_1_BW_R_V3_Val1_0_0_drt(64, 59) As Integer     'X
    Public ch_Teki1_1_BW_R_V3_Val1_0_0_acnt(64, 59) As Integer     'X
    Public ch_Teki1_1_BW_R_V3_Val1_0_0_stf(64, 59) As Integer     'X
    Public ch_Teki1_1_BW_R_V3_Val1_0_0_bonbon(64, 59) As Integer    'X
    Public ch_Teki1_1_BW_R_V3_Val1_0_0_bonbon_cnt(64, 59) As Integer    'X
    Public ch_Teki1_1_BW_R_V3_Val1_0_0_active(64, 59) As Integer    'X
    Public ch_Teki1_1_BW_R_V3_Val1_0_0_cnt(64) As Integer

    ''' <summary>
    ''' The BW_L_V5 and BW_R_V5 groups have only Val0, with columns 0 to 99, 364,000 bytes each.
    ''' </summary>
    Public ch_Teki1_1_BW_L_V5_Val0_0_0_x(64, 99) As Double        'X
    Public ch_Teki1_1_BW_L_V5_Val0_0_0_y(64, 99) As Double     'X
    Public ch_Teki1_1_BW_L_V5_Val0_0_0_dx(64, 99) As Integer     'X
    Public ch_Teki1_1_BW_L_V5_Val0_0_0_dy(64, 99) As Integer     'X
    Public ch_Teki1_1_BW_L_V5_Val0_0_0_dr(64, 99) As Double      'X
    Public ch_Teki1_1_BW_L_V5_Val0_0_0_drt(64, 99) As Integer     'X
    Public ch_Teki1_1_BW_L_V5_Val0_0_0_acnt(64, 99) As Integer     'X
    Public ch_Teki1_1_BW_L_V5_Val0_0_0_stf(64, 99) As Integer     'X
    Public ch_Teki1_1_BW_L_V5_Val0_0_0_bonbon(64, 99) As Integer    'X
    Public ch_Teki1_1_BW_L_V5_Val0_0_0_bonbon_cnt(64, 99) As Integer    'X
    Public ch_Teki1_1_BW_L_V5_Val0_0_0_active(64, 99) As Integer    'X
    Public ch_Teki1_1_BW_L_V5_Val0_0_0_cnt(64) As Integer

    Public ch_Teki1_1_BW_R_V5_Val0_0_0_x(64, 99) As Double        'X
    Public ch_Teki1_1_BW_R_V5_Val0_0_0_y(64, 99) As Double     'X
    Public ch_Teki1_1_BW_R_V5_Val0_0_0_dx(64, 99) As Integer     'X
    Public ch_Teki1_1_BW_R_V5_Val0_0_0_dy(64, 99) As Integer     'X
    Public ch_Teki1_1_BW_R_V5_Val0_0_0_dr(64, 99) As Double      'X
    Public ch_Teki1_1_BW_R_V5_Val0_0_0_drt(64, 99) As Integer     'X
    Public ch_Teki1_1_BW_R_V5_Val0_0_0_acnt(64, 99) As Integer     'X
    Public ch_Teki1_1_BW_R_V5_Val0_0_0_stf(64, 99) As Integer     'X
    Public ch_Teki1_1_BW_R_V5_Val0_0_0_bonbon(64, 99) As Integer    'X
    Public ch_Teki1_1_BW_R_V5_Val0_0_0_bonbon_cnt(64, 99) As Integer    'X
    Public ch_Teki1_1_BW_R_V5_Val0_0_0_active(64, 99) As Integer    'X
    Public ch_Teki1_1_BW_R_V5_Val0_0_0_cnt(64) As Integer

    ''' <summary>
    ''' 65 rows by 140 columns, indices 0 to 139. This is the largest column bound among the 2D
    ''' groups: 9,100 slots at 56 bytes give 509,600 bytes per group, and BW_L_V7 and BW_R_V7
    ''' together take 1,019,200 bytes.
    ''' </summary>
    Public ch_Teki1_1_BW_L_V7_Val0_0_0_x(64, 139) As Double        'X
    Public ch_Teki1_1_BW_L_V7_Val0_0_0_y(64, 139) As Double     'X
    Public ch_Teki1_1_BW_L_V7_Val0_0_0_dx(64, 139) As Integer     'X
    Public ch_Teki1_1_BW_L_V7_Val0_0_0_dy(64, 139) As Integer     'X
    Public ch_Teki1_1_BW_L_V7_Val0_0_0_dr(64, 139) As Double      'X
    Public ch_Teki1_1_BW_L_V7_Val0_0_0_drt(64, 139) As Integer     'X
    Public ch_Teki1_1_BW_L_V7_Val0_0_0_acnt(64, 139) As Integer     'X
    Public ch_Teki1_1_BW_L_V7_Val0_0_0_stf(64, 139) As Integer     'X
    Public ch_Teki1_1_BW_L_V7_Val0_0_0_bonbon(64, 139) As Integer    'X
    Public ch_Teki1_1_BW_L_V7_Val0_0_0_bonbon_cnt(64, 139) As Integer    'X
    Public ch_Teki1_1_BW_L_V7_Val0_0_0_active(64, 139) As Integer    'X
    Public ch_Teki1_1_BW_L_V7_Val0_0_0_cnt(64) As Integer

    ''' <summary>
    ''' Same bounds and types as BW_L_V7, so one index pair is valid for both.
    ''' </summary>
    Public ch_Teki1_1_BW_R_V7_Val0_0_0_x(64, 139) As Double        'X
    Public ch_Teki1_1_BW_R_V7_Val0_0_0_y(64, 139) As Double     'X
    Public ch_Teki1_1_BW_R_V7_Val0_0_0_dx(64, 139) As Integer     'X
    Public ch_Teki1_1_BW_R_V7_Val0_0_0_dy(64, 139) As Integer     'X
    Public ch_Teki1_1_BW_R_V7_Val0_0_0_dr(64, 139) As Double      'X
    Public ch_Teki1_1_BW_R_V7_Val0_0_0_drt(64, 139) As Integer     'X
    Public ch_Teki1_1_BW_R_V7_Val0_0_0_acnt(64, 139) As Integer     'X
    Public ch_Teki1_1_BW_R_V7_Val0_0_0_stf(64, 139) As Integer     'X
    Public ch_Teki1_1_BW_R_V7_Val0_0_0_bonbon(64, 139) As Integer    'X
    Public ch_Teki1_1_BW_R_V7_Val0_0_0_bonbon_cnt(64, 139) As Integer    'X
    Public ch_Teki1_1_BW_R_V7_Val0_0_0_active(64, 139) As Integer    'X
    ''' <summary>
    ''' Like every other cnt array here, it has 65 entries, one per row.
    ''' </summary>
    Public ch_Teki1_1_BW_R_V7_Val0_0_0_cnt(64) As Integer

    ''' <summary>
    ''' A single Integer starting at 0, not an array, unlike the rest of the ch_Item1_1 fields.
    ''' </summary>
    Public ch_Item1_1_Jiki1_1_Speed As Integer = 0
    ''' <summary>
    ''' 65 rows, matching the 0 to 64 slots of the ch_Teki1_1 arrays, by 9 columns, indices 0 to 8.
    ''' That gives 585 elements per array. A row index that is valid for ch_Teki1_1 is valid here
    ''' too.
    ''' </summary>
    Public ch_Item1_1_x(64, 8) As Integer
    Public ch_Item1_1_y(64, 8) As Integer
    Public ch_Item1_1_dx(64, 8) As Integer
    Public ch_Item1_1_dy(64, 8) As Integer
    Public ch_Item1_1_cnt1_1(64, 8) As Integer
    ''' <summary>
    ''' cnt1_1 and cn1_1, and acnt and acn below, are separate Integer arrays with the same bounds.
    ''' Each pair keeps two independent values per slot.
    ''' </summary>
    Public ch_Item1_1_cn1_1(64, 8) As Integer
    Public ch_Item1_1_drt1_1(64, 8) As Integer
    ''' <summary>
    ''' The only Double in the Item group. Each slot holds eleven Integers and this one Double, 52
    ''' bytes, so the twelve arrays take 30,420 bytes.
    ''' </summary>
    Public ch_Item1_1_dr1_1(64, 8) As Double
    Public ch_Item1_1_acnt(64, 8) As Integer
    Public ch_Item1_1_acn(64, 8) As Integer
    ''' <summary>
    ''' Active and Active2 are two separate Integer flags per slot. Clearing one leaves the other as
    ''' it was.
    ''' </summary>
    Public ch_Item1_1_Active(64, 8) As Integer
    Public ch_Item1_1_Active2(64, 8) As Integer

    ''' <summary>
    ''' A single Integer starting at 0. It is independent of m_GameTime and every other counter
    ''' above, so resetting those does not reset it.
    ''' </summary>
    Public ch_GameOver_Scnt As Integer = 0

#End Region


End Class
