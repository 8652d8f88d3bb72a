Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Visual Basic runs every field initializer of Form1, including each array allocation below,
    ''' after the base Form constructor and before InitializeComponent. All of these arrays
    ''' therefore already exist, filled with zeros, by the time the designer code runs and by the
    ''' time any handler it hooks up can fire.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Declared with Dim, so this field and every other Dim field here is Private to Form1. The
    ''' Public fields further down can also be read and written from outside the form. The explicit
    ''' 0 equals the Integer default, so removing it changes nothing.
    ''' </summary>
    Dim m_Back_No As Integer = 0


    ''' <summary>
    ''' These four fields start at 1 rather than the Integer default of 0, so code that reads them
    ''' before any assignment sees 1. A reset that simply clears them to 0 would not bring back this
    ''' starting state.
    ''' </summary>
    Dim m_Jiki_No As Integer = 1
    Dim m_Lock_On As Integer = 1
    Dim m_Lock_On_No As Integer = 1
    Dim m_Laser_On As Integer = 1
    Dim m_Laser_On_No As Integer = 1

    ''' <summary>
    ''' These counters are Integer, with a maximum of 2,147,483,647. Under the default Visual Basic
    ''' project setting, integer overflow checks are on. An addition that goes past that limit then
    ''' throws OverflowException instead of wrapping to a negative number.
    ''' </summary>
    Dim m_GameTime As Integer = 0
    Dim m_Score As Integer = 0
    Dim m_Gekituisuu As Integer = 0
    Dim m_Itemusuu As Integer = 0
    Dim m_CoinItemusuu As Integer = 0
    Dim m_Totalsuu As Integer = 0
    Dim m_HiScore As Integer = 0

    ''' <summary>
    ''' Both are ordinary Private fields, not Const, so any code in Form1 can reassign them. Their
    ''' names contain their starting values, and a name no longer matches once its value is changed.
    ''' </summary>
    Dim WG1366 As Integer = 1366
    Dim HG768 As Integer = 768

    ''' <summary>
    ''' This second size pair, 550 and 720, is kept apart from WG1366 and HG768. Like them, these
    ''' are mutable Integer fields, read at run time rather than fixed when the code is compiled.
    ''' </summary>
    Dim m_Screen_Width As Integer = 550
    Dim m_Screen_Height As Integer = 720


    ''' <summary>
    ''' Starts at -1, so it differs from every zero-initialized field and from every freshly
    ''' allocated array slot. A test for a value of 0 or more is false until something assigns this
    ''' field.
    ''' </summary>
    Public Layout_No As Integer = -1

    ''' <summary>
    ''' Both start at 0, the Integer default. Because they are Public, code outside Form1 can change
    ''' them as well as code inside.
    ''' </summary>
    Public igs_max1_1 As Integer = 0
    Public Border_No As Integer = 0


    ''' <summary>
    ''' Starts at 1, while Click_Shot_No below starts at 0, so the two do not share a resting value.
    ''' </summary>
    Public Pulse_On As Integer = 1

    Public Click_Shot_No As Integer = 0

    ''' <summary>
    ''' Er5550 and Er6550 hold negative values that repeat the digits of their names. They are
    ''' Private instance fields rather than constants, so every Form1 instance gets its own copy,
    ''' and any method of the class can overwrite them.
    ''' </summary>
    Dim Er5550 As Integer = -5550

    Dim Er6550 As Integer = -6550

    ''' <summary>
    ''' Starts at 0 and is Private, so only code inside Form1 can change it.
    ''' </summary>
    Dim m_Version_No As Integer = 0


    ''' <summary>
    ''' The bound is the named value ch_Jiki1_1_Bkf1_1_MAX rather than a literal. Each of these five
    ''' arrays therefore holds that value plus one slots, 0 to MAX, and the five stay the same
    ''' length as one another. A loop over them must run to ch_Jiki1_1_Bkf1_1_MAX inclusive, or it
    ''' skips the last slot.
    ''' </summary>
    Public ch_Jiki1_1_Bkf1_1_Px(ch_Jiki1_1_Bkf1_1_MAX) As Integer
    Public ch_Jiki1_1_Bkf1_1_Py(ch_Jiki1_1_Bkf1_1_MAX) As Integer
    Public ch_Jiki1_1_Bkf1_1_Dx(ch_Jiki1_1_Bkf1_1_MAX) As Integer
    Public ch_Jiki1_1_Bkf1_1_Dy(ch_Jiki1_1_Bkf1_1_MAX) As Integer
    Public ch_Jiki1_1_Bkf1_1_Active(ch_Jiki1_1_Bkf1_1_MAX) As Integer

    ''' <summary>
    ''' Bound 9 gives ten shot slots, 0 to 9. One index is shared by the seven one-dimensional
    ''' arrays of this block and by the first index of Stb. Positions and steps are Integer, so a
    ''' fractional step cannot be stored here.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Px(9) As Integer
    Public ch_Jiki1_1_Shot1_1_Py(9) As Integer
    Public ch_Jiki1_1_Shot1_1_Dx(9) As Integer
    Public ch_Jiki1_1_Shot1_1_Dy(9) As Integer
    Public ch_Jiki1_1_Shot1_1_Active(9) As Integer
    Public ch_Jiki1_1_Shot1_1_Acnt(9) As Integer
    ''' <summary>
    ''' Stf holds one value per shot, while Stb just below holds 126 values per shot. For ten shots
    ''' that is 10 values against 1,260.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Stf(9) As Integer
    ''' <summary>
    ''' The second index runs 0 to 125, the same range as the ch_Teki1_1 and lock-on arrays declared
    ''' with bound 125. The shot index comes first.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Stb(9, 125) As Integer
    ''' <summary>
    ''' The name Jiki1_2 appears only on these _No fields, and every array in the class carries the
    ''' Jiki1_1 name. Both counters in each such pair start at 1, not 0.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_No As Integer = 1
    Public ch_Jiki1_2_Shot1_1_No As Integer = 1


    ''' <summary>
    ''' The four Op1_1 to Op1_4 blocks copy the layout of the player shot block above. Their bounds
    ''' are literals and have to be changed in every group by hand.
    ''' </summary>
    Public ch_Jiki1_1_Op1_1_Shot1_1_Px(9) As Integer
    ''' <summary>
    ''' Py to Stf in this block have the same ten-slot shape as the player shot arrays above. A shot
    ''' index valid there is valid here.
    ''' </summary>
    Public ch_Jiki1_1_Op1_1_Shot1_1_Py(9) As Integer
    Public ch_Jiki1_1_Op1_1_Shot1_1_Dx(9) As Integer
    Public ch_Jiki1_1_Op1_1_Shot1_1_Dy(9) As Integer
    Public ch_Jiki1_1_Op1_1_Shot1_1_Active(9) As Integer
    Public ch_Jiki1_1_Op1_1_Shot1_1_Acnt(9) As Integer
    Public ch_Jiki1_1_Op1_1_Shot1_1_Stf(9) As Integer
    ''' <summary>
    ''' Each Op block's Stb is 10 by 126, or 1,260 Integers. The player block and the four Op blocks
    ''' together therefore hold 6,300 Stb entries.
    ''' </summary>
    Public ch_Jiki1_1_Op1_1_Shot1_1_Stb(9, 125) As Integer
    ''' <summary>
    ''' Each Op block ends with its own pair of _No counters, starting at 1 and named like the
    ''' player pair. No block shares a counter with another.
    ''' </summary>
    Public ch_Jiki1_1_Op1_1_Shot1_1_No As Integer = 1
    Public ch_Jiki1_2_Op1_1_Shot1_1_No As Integer = 1


    ''' <summary>
    ''' The Op1_2 block repeats Op1_1 field for field with ten declarations: seven ten-slot arrays,
    ''' one 10 by 126 array and two counters.
    ''' </summary>
    Public ch_Jiki1_1_Op1_2_Shot1_1_Px(9) As Integer
    Public ch_Jiki1_1_Op1_2_Shot1_1_Py(9) As Integer
    Public ch_Jiki1_1_Op1_2_Shot1_1_Dx(9) As Integer
    Public ch_Jiki1_1_Op1_2_Shot1_1_Dy(9) As Integer
    Public ch_Jiki1_1_Op1_2_Shot1_1_Active(9) As Integer
    Public ch_Jiki1_1_Op1_2_Shot1_1_Acnt(9) As Integer
    Public ch_Jiki1_1_Op1_2_Shot1_1_Stf(9) As Integer
    Public ch_Jiki1_1_Op1_2_Shot1_1_Stb(9, 125) As Integer
    Public ch_Jiki1_1_Op1_2_Shot1_1_No As Integer = 1
    Public ch_Jiki1_2_Op1_2_Shot1_1_No As Integer = 1


    ''' <summary>
    ''' Op1_3 keeps the same shape, so code copied from one Op block to another needs only the block
    ''' number in each name changed.
    ''' </summary>
    Public ch_Jiki1_1_Op1_3_Shot1_1_Px(9) As Integer
    Public ch_Jiki1_1_Op1_3_Shot1_1_Py(9) As Integer
    Public ch_Jiki1_1_Op1_3_Shot1_1_Dx(9) As Integer
    Public ch_Jiki1_1_Op1_3_Shot1_1_Dy(9) As Integer
    Public ch_Jiki1_1_Op1_3_Shot1_1_Active(9) As Integer
    Public ch_Jiki1_1_Op1_3_Shot1_1_Acnt(9) As Integer
    Public ch_Jiki1_1_Op1_3_Shot1_1_Stf(9) As Integer
    Public ch_Jiki1_1_Op1_3_Shot1_1_Stb(9, 125) As Integer
    Public ch_Jiki1_1_Op1_3_Shot1_1_No As Integer = 1
    Public ch_Jiki1_2_Op1_3_Shot1_1_No As Integer = 1


    ''' <summary>
    ''' Op1_4 is the last of the four blocks. No array groups the blocks, so code that handles all
    ''' of them has to name Op1_1 through Op1_4 one by one.
    ''' </summary>
    Public ch_Jiki1_1_Op1_4_Shot1_1_Px(9) As Integer
    Public ch_Jiki1_1_Op1_4_Shot1_1_Py(9) As Integer
    Public ch_Jiki1_1_Op1_4_Shot1_1_Dx(9) As Integer
    Public ch_Jiki1_1_Op1_4_Shot1_1_Dy(9) As Integer
    Public ch_Jiki1_1_Op1_4_Shot1_1_Active(9) As Integer
    Public ch_Jiki1_1_Op1_4_Shot1_1_Acnt(9) As Integer
    Public ch_Jiki1_1_Op1_4_Shot1_1_Stf(9) As Integer
    Public ch_Jiki1_1_Op1_4_Shot1_1_Stb(9, 125) As Integer
    Public ch_Jiki1_1_Op1_4_Shot1_1_No As Integer = 1
    Public ch_Jiki1_2_Op1_4_Shot1_1_No As Integer = 1


    ''' <summary>
    ''' The lock-on arrays hold 126 slots, 0 to 125, the same bound as the ch_Teki1_1 arrays. Any
    ''' ch_Teki1_1 index is therefore also a valid index here.
    ''' </summary>
    Public ch_Jiki1_1_Lock1_1_x(125) As Integer
    Public ch_Jiki1_1_Lock1_1_y(125) As Integer
    ''' <summary>
    ''' cnt and cn are separate arrays despite their close names, and writing one leaves the other
    ''' unchanged. Both start at 0 in every slot, as does Active.
    ''' </summary>
    Public ch_Jiki1_1_Lock1_1_cnt(125) As Integer
    Public ch_Jiki1_1_Lock1_1_cn(125) As Integer
    Public ch_Jiki1_1_Lock1_1_Active(125) As Integer

    '4DRayCu

    Public sp_bl_1y_Ray2_ww1_x(95, 21) As Double
    ''' <summary>
    ''' The ray arrays are 96 by 22 (bounds 95 and 21). The per-row arrays below, such as
    ''' bl_Ray2_ww1_St and ch_jiki1_Ray2_ww1_x, have 96 slots and line up with the first index only.
    ''' </summary>
    Public sp_bl_1y_Ray2_ww1_y(95, 21) As Double
    ''' <summary>
    ''' active is the only Integer among the two-dimensional ray arrays. The positions, angles and
    ''' steps around it are Double and keep fractional values.
    ''' </summary>
    Public sp_bl_1y_Ray2_ww1_active(95, 21) As Integer
    Public bl_Ray2_ww1_Dr(95, 21) As Double
    Public bl_Ray2_ww1_Dr2(95, 21) As Double
    Public bl_Ray2_ww1_D_Mt(95, 21) As Double
    Public sp_bl_1y_Ray2_ww1_rot(95, 21) As Double
    Public bl_Ray2_ww1_dx(95, 21) As Double
    Public bl_Ray2_ww1_dy(95, 21) As Double
    Public bl_Ray2_ww1_D_Mv(95, 21) As Double
    ''' <summary>
    ''' St and Set_Active are Integer, while On, Suugi100 and Suugi100_2 beside them are Double. Any
    ''' comparison against On is made with a floating-point value.
    ''' </summary>
    Public bl_Ray2_ww1_St(95) As Integer
    Public bl_Ray2_ww1_Set_Active(95) As Integer
    Public bl_Ray2_ww1_On(95) As Double
    Public bl_Ray2_ww1_Suugi100(95) As Double
    Public bl_Ray2_ww1_Suugi100_2(95) As Double

    ''' <summary>
    ''' This pair is Double, unlike the Integer player shot and lock-on arrays. An implicit
    ''' conversion from these to Integer rounds to the nearest whole number.
    ''' </summary>
    Public ch_jiki1_Ray2_ww1_x(95) As Double
    Public ch_jiki1_Ray2_ww1_y(95) As Double

    '	TEKI1_VAL1_1

    Public ch_Teki1_1_Px(125) As Integer
    ''' <summary>
    ''' Every ch_Teki1_1 array has bound 125, giving 126 enemy slots, 0 to 125, that all share one
    ''' index. The M_Val, E_Val and Val36 arrays below use that same bound for their first index.
    ''' </summary>
    Public ch_Teki1_1_Py(125) As Integer
    ''' <summary>
    ''' Dx and Dy are Integer, so assigning a Double rounds it by Visual Basic's rule, with halves
    ''' going to the even neighbour. For example, 2.5 becomes 2 and 3.5 becomes 4, so steps of the
    ''' same fraction do not always round the same way.
    ''' </summary>
    Public ch_Teki1_1_Dx(125) As Integer
    Public ch_Teki1_1_Dy(125) As Integer
    ''' <summary>
    ''' BonBon and BonBon_Cnt form a pair. The same pair reappears as bonbon and bonbon_cnt in each
    ''' M_Val, E_Val, Val36 and C_Val set below.
    ''' </summary>
    Public ch_Teki1_1_BonBon(125) As Integer
    Public ch_Teki1_1_BonBon_Cnt(125) As Integer
    ''' <summary>
    ''' Active starts at 0 in all 126 slots, because a new Integer array is filled with zeros.
    ''' </summary>
    Public ch_Teki1_1_Active(125) As Integer
    ''' <summary>
    ''' Mrt1_1 with Mr1_1 and Drt1_1 with Dr1_1 form two pairs. Here Dr1_1 is Integer, although the
    ''' dr arrays of the M_Val and E_Val sets are Double.
    ''' </summary>
    Public ch_Teki1_1_Mrt1_1(125) As Integer
    Public ch_Teki1_1_Mr1_1(125) As Integer
    Public ch_Teki1_1_Drt1_1(125) As Integer
    Public ch_Teki1_1_Dr1_1(125) As Integer
    ''' <summary>
    ''' Rt1_1 to Rt1_3 each have a matching Rot array, Rot1_1 to Rot1_3, placed directly after it.
    ''' </summary>
    Public ch_Teki1_1_Rt1_1(125) As Integer
    Public ch_Teki1_1_Rot1_1(125) As Integer
    Public ch_Teki1_1_Rt1_2(125) As Integer
    Public ch_Teki1_1_Rot1_2(125) As Integer
    Public ch_Teki1_1_Rt1_3(125) As Integer
    Public ch_Teki1_1_Rot1_3(125) As Integer

    ''' <summary>
    ''' Rt1_4 to Rt1_8 have no Rot partner, unlike Rt1_1 to Rt1_3 above.
    ''' </summary>
    Public ch_Teki1_1_Rt1_4(125) As Integer
    Public ch_Teki1_1_Rt1_5(125) As Integer
    Public ch_Teki1_1_Rt1_6(125) As Integer
    Public ch_Teki1_1_Rt1_7(125) As Integer

    Public ch_Teki1_1_Rt1_8(125) As Integer
    ''' <summary>
    ''' Sxyt1_1 is a single array, while the x and y values come two each: Sx1_1, Sx1_2, Sy1_1 and
    ''' Sy1_2.
    ''' </summary>
    Public ch_Teki1_1_Sxyt1_1(125) As Integer
    Public ch_Teki1_1_Sx1_1(125) As Integer
    Public ch_Teki1_1_Sx1_2(125) As Integer
    Public ch_Teki1_1_Sy1_1(125) As Integer
    Public ch_Teki1_1_Sy1_2(125) As Integer
    ''' <summary>
    ''' BkfCt1_1 and BkfCnt1_1 are separate per-enemy arrays with near-identical names.
    ''' </summary>
    Public ch_Teki1_1_BkfCt1_1(125) As Integer
    Public ch_Teki1_1_BkfCnt1_1(125) As Integer


    'M_Val1_1

    Public ch_Teki1_1_M_Val1_1_0_x(125, 4) As Integer
    Public ch_Teki1_1_M_Val1_1_0_y(125, 4) As Integer
    Public ch_Teki1_1_M_Val1_1_0_dx(125, 4) As Integer
    Public ch_Teki1_1_M_Val1_1_0_dy(125, 4) As Integer
    Public ch_Teki1_1_M_Val1_1_0_dr(125, 4) As Double
    Public ch_Teki1_1_M_Val1_1_0_drt(125, 4) As Integer
    Public ch_Teki1_1_M_Val1_1_0_acnt(125, 4) As Integer
    Public ch_Teki1_1_M_Val1_1_0_bonbon(125, 4) As Integer
    Public ch_Teki1_1_M_Val1_1_0_bonbon_cnt(125, 4) As Integer
    Public ch_Teki1_1_M_Val1_1_0_active(125, 4) As Integer

    ''' <summary>
    ''' The _cnt arrays are one-dimensional, so they hold one value per enemy slot rather than one
    ''' per entry of the second dimension.
    ''' </summary>
    Public ch_Teki1_1_M_Val1_1_0_cnt(125) As Integer

    ''' <summary>
    ''' The _1 and _3 sets have second bound 5 (6 slots), while the _0 and _2 sets have bound 4 (5
    ''' slots). A loop shared between sets has to use each set's own UBound(array, 2), or it reads
    ''' past the end of the smaller ones.
    ''' </summary>
    Public ch_Teki1_1_M_Val1_1_1_x(125, 5) As Integer
    Public ch_Teki1_1_M_Val1_1_1_y(125, 5) As Integer
    Public ch_Teki1_1_M_Val1_1_1_dx(125, 5) As Integer
    Public ch_Teki1_1_M_Val1_1_1_dy(125, 5) As Integer
    Public ch_Teki1_1_M_Val1_1_1_dr(125, 5) As Double
    Public ch_Teki1_1_M_Val1_1_1_drt(125, 5) As Integer
    Public ch_Teki1_1_M_Val1_1_1_acnt(125, 5) As Integer
    Public ch_Teki1_1_M_Val1_1_1_bonbon(125, 5) As Integer
    Public ch_Teki1_1_M_Val1_1_1_bonbon_cnt(125, 5) As Integer
    Public ch_Teki1_1_M_Val1_1_1_active(125, 5) As Integer
    ''' <summary>
    ''' Like the _0 set, the _1 set keeps one cnt value per enemy. Its ten two-dimensional arrays
    ''' hold 756 entries each.
    ''' </summary>
    Public ch_Teki1_1_M_Val1_1_1_cnt(125) As Integer


    ''' <summary>
    ''' The _2 set repeats the _0 shape exactly: ten arrays of 126 by 5, plus a one-dimensional cnt.
    ''' </summary>
    Public ch_Teki1_1_M_Val1_1_2_x(125, 4) As Integer
    Public ch_Teki1_1_M_Val1_1_2_y(125, 4) As Integer
    Public ch_Teki1_1_M_Val1_1_2_dx(125, 4) As Integer
    Public ch_Teki1_1_M_Val1_1_2_dy(125, 4) As Integer
    Public ch_Teki1_1_M_Val1_1_2_dr(125, 4) As Double
    Public ch_Teki1_1_M_Val1_1_2_drt(125, 4) As Integer
    Public ch_Teki1_1_M_Val1_1_2_acnt(125, 4) As Integer
    Public ch_Teki1_1_M_Val1_1_2_bonbon(125, 4) As Integer
    Public ch_Teki1_1_M_Val1_1_2_bonbon_cnt(125, 4) As Integer
    Public ch_Teki1_1_M_Val1_1_2_active(125, 4) As Integer

    Public ch_Teki1_1_M_Val1_1_2_cnt(125) As Integer

    ''' <summary>
    ''' The _3 set matches the _1 set's shape of 126 by 6, so it shares that set's inner bound of 5.
    ''' </summary>
    Public ch_Teki1_1_M_Val1_1_3_x(125, 5) As Integer
    Public ch_Teki1_1_M_Val1_1_3_y(125, 5) As Integer
    Public ch_Teki1_1_M_Val1_1_3_dx(125, 5) As Integer
    Public ch_Teki1_1_M_Val1_1_3_dy(125, 5) As Integer
    Public ch_Teki1_1_M_Val1_1_3_dr(125, 5) As Double
    Public ch_Teki1_1_M_Val1_1_3_drt(125, 5) As Integer
    Public ch_Teki1_1_M_Val1_1_3_acnt(125, 5) As Integer
    Public ch_Teki1_1_M_Val1_1_3_bonbon(125, 5) As Integer
    Public ch_Teki1_1_M_Val1_1_3_bonbon_cnt(125, 5) As Integer
    Public ch_Teki1_1_M_Val1_1_3_active(125, 5) As Integer
    Public ch_Teki1_1_M_Val1_1_3_cnt(125) As Integer


    'E_Val1_1

    Public ch_Teki1_1_E_Val1_1_0_x(125, 5) As Integer
    ''' <summary>
    ''' All five E_Val sets, _0 to _4, use second bound 5 (6 slots each), unlike the M_Val sets,
    ''' which mix 4 and 5.
    ''' </summary>
    Public ch_Teki1_1_E_Val1_1_0_y(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_0_dx(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_0_dy(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_0_dr(125, 5) As Double
    Public ch_Teki1_1_E_Val1_1_0_drt(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_0_acnt(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_0_bonbon(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_0_bonbon_cnt(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_0_active(125, 5) As Integer
    ''' <summary>
    ''' A one-dimensional cnt closes each E_Val set, holding one value per enemy slot.
    ''' </summary>
    Public ch_Teki1_1_E_Val1_1_0_cnt(125) As Integer

    ''' <summary>
    ''' Each E_Val set has ten two-dimensional arrays of 756 entries. Across the five sets that
    ''' comes to 37,800 entries, plus five cnt arrays of 126.
    ''' </summary>
    Public ch_Teki1_1_E_Val1_1_1_x(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_1_y(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_1_dx(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_1_dy(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_1_dr(125, 5) As Double
    Public ch_Teki1_1_E_Val1_1_1_drt(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_1_acnt(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_1_bonbon(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_1_bonbon_cnt(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_1_active(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_1_cnt(125) As Integer

    Public ch_Teki1_1_E_Val1_1_2_x(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_2_y(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_2_dx(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_2_dy(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_2_dr(125, 5) As Double
    Public ch_Teki1_1_E_Val1_1_2_drt(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_2_acnt(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_2_bonbon(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_2_bonbon_cnt(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_2_active(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_2_cnt(125) As Integer

    Public ch_Teki1_1_E_Val1_1_3_x(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_3_y(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_3_dx(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_3_dy(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_3_dr(125, 5) As Double
    Public ch_Teki1_1_E_Val1_1_3_drt(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_3_acnt(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_3_bonbon(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_3_bonbon_cnt(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_3_active(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_3_cnt(125) As Integer


    ''' <summary>
    ''' _4 is the last E_Val set. None of the five sets is smaller, so a loop over all of them can
    ''' share one inner bound of 5.
    ''' </summary>
    Public ch_Teki1_1_E_Val1_1_4_x(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_4_y(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_4_dx(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_4_dy(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_4_dr(125, 5) As Double
    Public ch_Teki1_1_E_Val1_1_4_drt(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_4_acnt(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_4_bonbon(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_4_bonbon_cnt(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_4_active(125, 5) As Integer
    Public ch_Teki1_1_E_Val1_1_4_cnt(125) As Integer

    ''' <summary>
    ''' Second bound 36 gives 37 slots, 0 to 36, so each Val36 array holds 126 times 37, or 4,662,
    ''' Integers. Unlike the M_Val and E_Val sets, the Val36 sets have no dr or drt arrays.
    ''' </summary>
    Public ch_Teki1_1_Val36_1_1_1_x(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_1_y(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_1_dx(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_1_dy(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_1_acnt(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_1_bonbon(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_1_bonbon_cnt(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_1_active(125, 36) As Integer
    ''' <summary>
    ''' As in the other enemy groups, cnt has one value per enemy rather than one per entry.
    ''' </summary>
    Public ch_Teki1_1_Val36_1_1_1_cnt(125) As Integer


    ''' <summary>
    ''' There are eight Val36 sets, 1_1_1 to 1_1_4 and 1_2_1 to 1_2_4, each with eight
    ''' two-dimensional arrays. Those 64 arrays come to 298,368 Integers, about 1.19 million bytes
    ''' at four bytes each, all allocated when the form is constructed.
    ''' </summary>
    Public ch_Teki1_1_Val36_1_1_2_x(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_2_y(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_2_dx(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_2_dy(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_2_acnt(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_2_bonbon(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_2_bonbon_cnt(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_2_active(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_2_cnt(125) As Integer

    Public ch_Teki1_1_Val36_1_1_3_x(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_3_y(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_3_dx(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_3_dy(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_3_acnt(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_3_bonbon(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_3_bonbon_cnt(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_3_active(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_3_cnt(125) As Integer


    Public ch_Teki1_1_Val36_1_1_4_x(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_4_y(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_4_dx(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_4_dy(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_4_acnt(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_4_bonbon(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_4_bonbon_cnt(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_4_active(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_4_cnt(125) As Integer


    ''' <summary>
    ''' The 1_2 sets repeat the 1_1 layout: the same 126 by 37 shape, each with its own cnt.
    ''' </summary>
    Public ch_Teki1_1_Val36_1_2_1_x(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_1_y(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_1_dx(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_1_dy(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_1_acnt(125, 36) As Integer

    Public ch_Teki1_1_Val36_1_2_1_bonbon(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_1_bonbon_cnt(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_1_active(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_1_cnt(125) As Integer

    Public ch_Teki1_1_Val36_1_2_2_x(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_2_y(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_2_dx(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_2_dy(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_2_acnt(125, 36) As Integer

    Public ch_Teki1_1_Val36_1_2_2_bonbon(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_2_bonbon_cnt(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_2_active(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_2_cnt(125) As Integer


    Public ch_Teki1_1_Val36_1_2_3_x(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_3_y(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_3_dx(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_3_dy(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_3_acnt(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_3_bonbon(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_3_bonbon_cnt(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_3_active(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_3_cnt(125) As Integer

    Public ch_Teki1_1_Val36_1_2_4_x(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_4_y(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_4_dx(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_4_dy(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_4_acnt(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_4_bonbon(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_4_bonbon_cnt(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_4_active(125, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_4_cnt(125) As Integer

    ' 36e
    Public ch_Teki1_1_55_Val36e_1_1_1_x(3, 36) As Integer
    ''' <summary>
    ''' The _55_ Val36e arrays have only 4 rows (bound 3) rather than 126. An enemy slot index above
    ''' 3 is out of range here.
    ''' </summary>
    Public ch_Teki1_1_55_Val36e_1_1_1_y(3, 36) As Integer
    ''' <summary>
    ''' Each Val36e set keeps only x, y, dx, dy and active, at 4 by 37, or 148 entries per array.
    ''' These sets have no acnt, bonbon or cnt arrays.
    ''' </summary>
    Public ch_Teki1_1_55_Val36e_1_1_1_dx(3, 36) As Integer
    Public ch_Teki1_1_55_Val36e_1_1_1_dy(3, 36) As Integer
    Public ch_Teki1_1_55_Val36e_1_1_1_active(3, 36) As Integer

    ''' <summary>
    ''' The second Val36e set has the same 4 by 37 shape, so its rows also stop at index 3.
    ''' </summary>
    Public ch_Teki1_1_55_Val36e_1_1_2_x(3, 36) As Integer
    Public ch_Teki1_1_55_Val36e_1_1_2_y(3, 36) As Integer
    Public ch_Teki1_1_55_Val36e_1_1_2_dx(3, 36) As Integer
    Public ch_Teki1_1_55_Val36e_1_1_2_dy(3, 36) As Integer
    Public ch_Teki1_1_55_Val36e_1_1_2_active(3, 36) As Integer


    'E_Val1_1_55_

    Public ch_Teki1_1_55_E_Val1_1_0_x(6) As Integer
    ''' <summary>
    ''' The _55_ E_Val arrays are one-dimensional with 7 slots (bound 6). Unlike the E_Val sets
    ''' above, they have no enemy index.
    ''' </summary>
    Public ch_Teki1_1_55_E_Val1_1_0_y(6) As Integer
    ''' <summary>
    ''' Each _55_ E_Val set has ten seven-slot arrays, indices 0 to 6. dr is Double and the rest are
    ''' Integer, and there is no cnt array.
    ''' </summary>
    Public ch_Teki1_1_55_E_Val1_1_0_dx(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_0_dy(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_0_dr(6) As Double
    Public ch_Teki1_1_55_E_Val1_1_0_drt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_0_acnt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_0_bonbon(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_0_bonbon_cnt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_0_active(6) As Integer

    ''' <summary>
    ''' The 1_1 group holds five sets, _0 to _4, and the 1_2 group below holds another five. The ten
    ''' sets come to 700 entries.
    ''' </summary>
    Public ch_Teki1_1_55_E_Val1_1_1_x(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_1_y(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_1_dx(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_1_dy(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_1_dr(6) As Double
    Public ch_Teki1_1_55_E_Val1_1_1_drt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_1_acnt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_1_bonbon(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_1_bonbon_cnt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_1_active(6) As Integer

    Public ch_Teki1_1_55_E_Val1_1_2_x(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_2_y(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_2_dx(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_2_dy(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_2_dr(6) As Double
    Public ch_Teki1_1_55_E_Val1_1_2_drt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_2_acnt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_2_bonbon(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_2_bonbon_cnt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_2_active(6) As Integer

    Public ch_Teki1_1_55_E_Val1_1_3_x(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_3_y(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_3_dx(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_3_dy(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_3_dr(6) As Double
    Public ch_Teki1_1_55_E_Val1_1_3_drt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_3_acnt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_3_bonbon(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_3_bonbon_cnt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_3_active(6) As Integer

    Public ch_Teki1_1_55_E_Val1_1_4_x(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_4_y(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_4_dx(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_4_dy(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_4_dr(6) As Double
    Public ch_Teki1_1_55_E_Val1_1_4_drt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_4_acnt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_4_bonbon(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_4_bonbon_cnt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_1_4_active(6) As Integer
    'E_Val1_2_

    Public ch_Teki1_1_55_E_Val1_2_0_x(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_0_y(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_0_dx(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_0_dy(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_0_dr(6) As Double
    Public ch_Teki1_1_55_E_Val1_2_0_drt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_0_acnt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_0_bonbon(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_0_bonbon_cnt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_0_active(6) As Integer


    Public ch_Teki1_1_55_E_Val1_2_1_x(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_1_y(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_1_dx(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_1_dy(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_1_dr(6) As Double
    Public ch_Teki1_1_55_E_Val1_2_1_drt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_1_acnt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_1_bonbon(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_1_bonbon_cnt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_1_active(6) As Integer

    Public ch_Teki1_1_55_E_Val1_2_2_x(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_2_y(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_2_dx(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_2_dy(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_2_dr(6) As Double
    Public ch_Teki1_1_55_E_Val1_2_2_drt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_2_acnt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_2_bonbon(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_2_bonbon_cnt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_2_active(6) As Integer

    Public ch_Teki1_1_55_E_Val1_2_3_x(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_3_y(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_3_dx(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_3_dy(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_3_dr(6) As Double
    Public ch_Teki1_1_55_E_Val1_2_3_drt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_3_acnt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_3_bonbon(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_3_bonbon_cnt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_3_active(6) As Integer

    Public ch_Teki1_1_55_E_Val1_2_4_x(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_4_y(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_4_dx(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_4_dy(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_4_dr(6) As Double
    Public ch_Teki1_1_55_E_Val1_2_4_drt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_4_acnt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_4_bonbon(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_4_bonbon_cnt(6) As Integer
    Public ch_Teki1_1_55_E_Val1_2_4_active(6) As Integer

    'C_Val1_1_55_
    Public ch_Teki1_1_55_C_Val1_1_0_x(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_0_y(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_0_dx(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_0_dy(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_0_dr(12) As Double
    Public ch_Teki1_1_55_C_Val1_1_0_drt(12) As Integer
    ''' <summary>
    ''' Each C_Val set adds dr2 and drt2 beside dr and drt. Every set has 13 slots (bound 12), and
    ''' there are ten sets, _0 to _9.
    ''' </summary>
    Public ch_Teki1_1_55_C_Val1_1_0_dr2(12) As Double
    Public ch_Teki1_1_55_C_Val1_1_0_drt2(12) As Integer

    ''' <summary>
    ''' acnt, bonbon, bonbon_cnt and active follow in the same order as in the E_Val sets.
    ''' </summary>
    Public ch_Teki1_1_55_C_Val1_1_0_acnt(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_0_bonbon(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_0_bonbon_cnt(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_0_active(12) As Integer

    Public ch_Teki1_1_55_C_Val1_1_1_x(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_1_y(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_1_dx(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_1_dy(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_1_dr(12) As Double
    Public ch_Teki1_1_55_C_Val1_1_1_drt(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_1_dr2(12) As Double
    Public ch_Teki1_1_55_C_Val1_1_1_drt2(12) As Integer

    Public ch_Teki1_1_55_C_Val1_1_1_acnt(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_1_bonbon(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_1_bonbon_cnt(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_1_active(12) As Integer

    ''' <summary>
    ''' Each C_Val set has twelve 13-slot arrays, or 156 entries. The ten sets hold 1,560 entries in
    ''' all.
    ''' </summary>
    Public ch_Teki1_1_55_C_Val1_1_2_x(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_2_y(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_2_dx(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_2_dy(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_2_dr(12) As Double
    Public ch_Teki1_1_55_C_Val1_1_2_drt(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_2_dr2(12) As Double
    Public ch_Teki1_1_55_C_Val1_1_2_drt2(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_2_acnt(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_2_bonbon(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_2_bonbon_cnt(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_2_active(12) As Integer


    Public ch_Teki1_1_55_C_Val1_1_3_x(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_3_y(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_3_dx(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_3_dy(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_3_dr(12) As Double
    Public ch_Teki1_1_55_C_Val1_1_3_drt(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_3_dr2(12) As Double
    Public ch_Teki1_1_55_C_Val1_1_3_drt2(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_3_acnt(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_3_bonbon(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_3_bonbon_cnt(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_3_active(12) As Integer


    Public ch_Teki1_1_55_C_Val1_1_4_x(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_4_y(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_4_dx(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_4_dy(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_4_dr(12) As Double
    Public ch_Teki1_1_55_C_Val1_1_4_drt(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_4_dr2(12) As Double
    Public ch_Teki1_1_55_C_Val1_1_4_drt2(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_4_acnt(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_4_bonbon(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_4_bonbon_cnt(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_4_active(12) As Integer


    Public ch_Teki1_1_55_C_Val1_1_5_x(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_5_y(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_5_dx(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_5_dy(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_5_dr(12) As Double
    Public ch_Teki1_1_55_C_Val1_1_5_drt(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_5_dr2(12) As Double
    Public ch_Teki1_1_55_C_Val1_1_5_drt2(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_5_acnt(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_5_bonbon(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_5_bonbon_cnt(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_5_active(12) As Integer


    Public ch_Teki1_1_55_C_Val1_1_6_x(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_6_y(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_6_dx(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_6_dy(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_6_dr(12) As Double
    Public ch_Teki1_1_55_C_Val1_1_6_drt(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_6_dr2(12) As Double
    Public ch_Teki1_1_55_C_Val1_1_6_drt2(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_6_acnt(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_6_bonbon(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_6_bonbon_cnt(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_6_active(12) As Integer


    Public ch_Teki1_1_55_C_Val1_1_7_x(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_7_y(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_7_dx(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_7_dy(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_7_dr(12) As Double
    Public ch_Teki1_1_55_C_Val1_1_7_drt(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_7_dr2(12) As Double
    Public ch_Teki1_1_55_C_Val1_1_7_drt2(12) As Integer

    Public ch_Teki1_1_55_C_Val1_1_7_acnt(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_7_bonbon(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_7_bonbon_cnt(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_7_active(12) As Integer


    Public ch_Teki1_1_55_C_Val1_1_8_x(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_8_y(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_8_dx(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_8_dy(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_8_dr(12) As Double
    Public ch_Teki1_1_55_C_Val1_1_8_drt(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_8_dr2(12) As Double
    Public ch_Teki1_1_55_C_Val1_1_8_drt2(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_8_acnt(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_8_bonbon(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_8_bonbon_cnt(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_8_active(12) As Integer

    ''' <summary>
    ''' _9 is the last set. In every C_Val set, dr and dr2 are Double and the other ten arrays are
    ''' Integer.
    ''' </summary>
    Public ch_Teki1_1_55_C_Val1_1_9_x(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_9_y(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_9_dx(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_9_dy(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_9_dr(12) As Double
    Public ch_Teki1_1_55_C_Val1_1_9_drt(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_9_dr2(12) As Double
    Public ch_Teki1_1_55_C_Val1_1_9_drt2(12) As Integer

    Public ch_Teki1_1_55_C_Val1_1_9_acnt(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_9_bonbon(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_9_bonbon_cnt(12) As Integer
    Public ch_Teki1_1_55_C_Val1_1_9_active(12) As Integer

    ''' <summary>
    ''' The item arrays have second bound 0, so each of the 126 rows holds a single slot and 0 is
    ''' the only valid second index.
    ''' </summary>
    Public ch_Item1_1_x(125, 0) As Integer
    ''' <summary>
    ''' (125, 0) is the last valid position in each item array. An index such as (0, 1) already
    ''' falls outside the array and raises IndexOutOfRangeException.
    ''' </summary>
    Public ch_Item1_1_y(125, 0) As Integer
    Public ch_Item1_1_dx(125, 0) As Integer
    Public ch_Item1_1_dy(125, 0) As Integer
    Public ch_Item1_1_cnt1_1(125, 0) As Integer
    Public ch_Item1_1_cn1_1(125, 0) As Integer
    Public ch_Item1_1_dr1_1(125, 0) As Integer
    ''' <summary>
    ''' Active and Active2 are two separate flags for each slot, and both are 0 until something
    ''' assigns them.
    ''' </summary>
    Public ch_Item1_1_Active(125, 0) As Integer
    Public ch_Item1_1_Active2(125, 0) As Integer


    ''' <summary>
    ''' The coin arrays have second bound 5, which gives six slots in each of the 126 rows, or 756
    ''' in all.
    ''' </summary>
    Public ch_CoinItem1_1_x(125, 5) As Integer
    ''' <summary>
    ''' The coin positions and steps are Integer, like the item ones. (125, 5) is the last valid
    ''' position.
    ''' </summary>
    Public ch_CoinItem1_1_y(125, 5) As Integer
    Public ch_CoinItem1_1_dx(125, 5) As Integer
    Public ch_CoinItem1_1_dy(125, 5) As Integer
    Public ch_CoinItem1_1_cnt1_1(125, 5) As Integer
    Public ch_CoinItem1_1_cn1_1(125, 5) As Integer
    Public ch_CoinItem1_1_dr1_1(125, 5) As Integer
    ''' <summary>
    ''' Active and Active2 repeat the item flag pair, one of each per coin slot.
    ''' </summary>
    Public ch_CoinItem1_1_Active(125, 5) As Integer
    Public ch_CoinItem1_1_Active2(125, 5) As Integer
End Class
